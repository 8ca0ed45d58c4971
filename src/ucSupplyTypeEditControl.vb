''' <summary>
''' Edits supply types through the single binding source bs_supplyTypes. setDataSources must run
''' before populate: it attaches the shared supply-type list and fills the class dropdown with the
''' eSupplyClass values. populate then moves the binding position to the given item. Selecting class
''' III forces the liquid flag on, and a liquid flag of false disables the weight-per-volume box.
''' allowEdit switches the controls in the layout between edit mode and read-only mode.
''' </summary>
Public Class ucSupplyTypeEditControl

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' OnPropertyChanged writes a new selection back to the current record at once, so the
        ' class change handler sees it straight away.
        comboSupplyClass.DataBindings.Add("SelectedItem", bs_supplyTypes, "supplyClass", True, DataSourceUpdateMode.OnPropertyChanged)


    End Sub

    ''' <summary>
    ''' Set data source.
    ''' </summary>
    Friend Sub setDataSources()
        bs_supplyTypes.DataSource = clsMain.dataManager.SupplyTypes

        'data source for dropdowns
        comboSupplyClass.DataSource = System.Enum.GetValues(GetType(Enumerations.clsEnumerations.eSupplyClass))


    End Sub

    Public Sub populate(ByRef supplyType As clsSupplyType)

        ' Or evaluates both tests, and the method exits if either the list or the item is Nothing.
        If clsMain.dataManager.SupplyTypes Is Nothing Or supplyType Is Nothing Then Exit Sub

        Dim i = bs_supplyTypes.IndexOf(supplyType)

        bs_supplyTypes.Position = i

    End Sub

    Private Sub txtWtPerVol_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtWtPerVol.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then lblName.Select()
    End Sub

    Private Sub TextBoxDescription_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescription.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            lblName.Select()
        End If
    End Sub

    Private Sub chkIsLiquid_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsLiquid.CheckedChanged
        lblName.Select()
        If chkIsLiquid.Checked Then
            txtWtPerVol.Enabled = True
        Else
            ' The box is reset to 0 before it is disabled, so a non-liquid type never shows a
            ' stale weight per volume.
            txtWtPerVol.Text = "0"
            txtWtPerVol.Enabled = False
        End If
    End Sub

    Private Sub comboSupplyClass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboSupplyClass.SelectedIndexChanged
        ' Class III sets IsLiquid on the current record and ticks the box, then locks it so it
        ' cannot be unticked.
        If comboSupplyClass.SelectedItem = Enumerations.clsEnumerations.eSupplyClass.CLASS_III Then
            Dim supplyType = CType(bs_supplyTypes.Current, clsSupplyType)

            supplyType.IsLiquid = True
            chkIsLiquid.Checked = True
            chkIsLiquid.Enabled = False

        Else
            ' Otherwise the checkbox takes the combo's enabled state, so it is editable only in
            ' edit mode.
            chkIsLiquid.Enabled = comboSupplyClass.Enabled
        End If
        lblName.Select()

    End Sub

    Public Sub resetDataBindings()
        bs_supplyTypes.ResetBindings(False)
    End Sub

    Public Sub allowEdit(val As Boolean)
        If val Then
            For Each ctl As Control In TableLayoutPanel1.Controls
                ctl.Enabled = True
            Next
            ' The loop above enables everything, so the class III lock and the weight-box rule are
            ' applied again afterwards.
            If comboSupplyClass.SelectedItem = Enumerations.clsEnumerations.eSupplyClass.CLASS_III Then chkIsLiquid.Enabled = False
            txtWtPerVol.Enabled = chkIsLiquid.Checked
        Else
            For Each ctl As Control In TableLayoutPanel1.Controls
                ' In read-only mode only these three controls stay enabled.
                If ctl.Name = "lblName" Or ctl.Name = "txtDescription" Or ctl.Name = "lblUnitDescription" Then
                    ctl.Enabled = True
                Else
                    ctl.Enabled = False
                End If
            Next
        End If
    End Sub


End Class
