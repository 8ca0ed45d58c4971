''' <summary>
''' A user control that edits one pipeline from the data manager's Pipelines list through binding
''' sources. The combos' selected items bind to the current pipeline's supply type, from log node
''' and to unit, while their item lists come from separate binding sources that setDataSources
''' fills. populate then makes a given pipeline current and refreshes those lists. Committed combo
''' choices are written to the pipeline and the map is redrawn, and removing a unit or supply type
''' triggers a full rebinding. allowEdit decides which fields stay editable.
''' </summary>
Public Class ucPipelineEditControl
    Public Event UserWarning(ByVal sender As Object, ByVal args As clsUserMessageEventArgs)

#Region "New"
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' With OnPropertyChanged, a new SelectedItem is written to the current pipeline at once
        ' rather than on validation.
        comboSupplyType.DataBindings.Add(New Binding("SelectedItem", bs_pipelines, "SupplyType", True, DataSourceUpdateMode.OnPropertyChanged))
        comboFromLogNode.DataBindings.Add(New Binding("SelectedItem", bs_pipelines, "FromLogNode", True, DataSourceUpdateMode.OnPropertyChanged))
        comboToUnit.DataBindings.Add(New Binding("SelectedItem", bs_pipelines, "ToUnit", True, DataSourceUpdateMode.OnPropertyChanged))

        ' Removing a unit or supply type refreshes every list so the combos stop offering the
        ' removed entry.
        AddHandler dataManager.Units.unitRemoved, AddressOf resetDataBindings
        AddHandler dataManager.SupplyTypes.supplyTypeRemoved, AddressOf resetDataBindings
    End Sub
#End Region
#Region "setDataSources"
    Friend Sub setDataSources()
        With dataManager
            bs_pipelines.DataSource = .Pipelines
            bs_supplyTypes.DataSource = .SupplyTypes
            bs_fromLogNode.DataSource = .LogNodes
            bs_toUnit.DataSource = .Units
        End With
    End Sub
#End Region
#Region "populate"
    Friend Sub populate(ByRef pipeline As clsPipeline)
        ' Moving Position makes this pipeline Current, which the bound controls and every handler
        ' below read through bs_pipelines.Current.
        bs_pipelines.Position = bs_pipelines.IndexOf(pipeline)
        bs_fromLogNode.ResetBindings(False)
        bs_toUnit.ResetBindings(False)
        bs_supplyTypes.ResetBindings(False)
    End Sub
#End Region
#Region "public methods"
    Public ReadOnly Property hasChanged As Boolean
        Get
            ' The getter re-reads the current pipeline into the bound controls as a side effect
            ' and returns False in every case.
            bs_pipelines.ResetItem(bs_pipelines.Position)
            Return False
        End Get
    End Property
#End Region
#Region "fromunit index changed"
    ' Both unit handlers run on the user's choice only: populate resets the combos' lists, which
    ' selects their first items before the bindings show the pipeline's own units.
    Private Sub comboFromUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboFromLogNode.SelectionChangeCommitted
        Dim pipeline As clsPipeline = DirectCast(bs_pipelines.Current, clsPipeline)
        Dim logNode As clsLogNode = DirectCast(comboFromLogNode.SelectedItem, clsLogNode)
        pipeline.FromLogNode = logNode
        ' Selecting the label takes focus off the edited control; the other handlers do the same
        ' after each edit.
        lblName.Select()
        mainForm.MapControl.redrawMap()
    End Sub
#End Region
#Region "suplytype index changed"
    Private Sub comboSupplyType_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles comboSupplyType.SelectedIndexChanged
        lblName.Select()
    End Sub
#End Region
#Region "tounit index changed"
    Private Sub comboToUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboToUnit.SelectionChangeCommitted
        Dim pipeline As clsPipeline = DirectCast(bs_pipelines.Current, clsPipeline)
        ' The unit is looked up in Units by the combo's displayed text, not taken from
        ' SelectedItem as the from handler does.
        Dim unit As clsUnit = dataManager.Units(comboToUnit.Text)
        pipeline.ToUnit = unit
        lblName.Select()
        mainForm.MapControl.redrawMap()
    End Sub
#End Region
#Region "chkIsOpen checked change"
    Private Sub chkIsOpen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIsOpen.CheckedChanged
        Dim pipeline As clsPipeline = DirectCast(bs_pipelines.Current, clsPipeline)
        pipeline.IsOpen = chkIsOpen.Checked
        lblName.Select()
    End Sub
#End Region
#Region "textbox keypress"
    Private Sub textBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMaxThroughput.KeyPress, txtSS9.KeyPress, _
        txtSS8.KeyPress, txtSS7.KeyPress, txtSS6.KeyPress, txtSS5.KeyPress, txtSS4.KeyPress, txtSS3.KeyPress, txtSS2.KeyPress, txtSS1.KeyPress, txtSS0.KeyPress, _
        txtDescription.KeyPress, txtMaxDistance.KeyPress
        ' Only Enter is acted on; it ends editing by moving focus away from the text box, and
        ' other keys pass through unchanged.
        If e.KeyChar = ChrW(Keys.Enter) Then
            lblName.Select()
        End If
    End Sub
#End Region
#Region "reset data bindings"
    Public Sub resetDataBindings()
        ' A replaced edit control is disposed, but its handlers stay on the game's collections.
        If IsDisposed Then Return
        bs_fromLogNode.ResetBindings(False)
        bs_toUnit.ResetBindings(False)
        bs_supplyTypes.ResetBindings(False)
        ' The pipelines source is reset last, so the combos rebind to the current pipeline after
        ' their lists are rebuilt.
        bs_pipelines.ResetBindings(False)
        Me.Refresh()
    End Sub
#End Region

    Public Sub allowEdit(val As Boolean)
        Dim c As Control

        If val Then
            For Each c In TableLayoutPanel1.Controls
                c.Enabled = True
            Next
        Else
            ' In read-only mode, only the name, description, open flag and the from and to
            ' selectors with their labels stay enabled in the first panel.
            For Each c In TableLayoutPanel1.Controls
                If c.Name = "lblName" Or c.Name = "txtDescription" Or c.Name = "chkIsOpen" Or c.Name = "lblDescription" Or c.Name = "lblIsOpen" Or _
                    c.Name = "lblFromLogNode" Or c.Name = "comboFromLogNode" Or c.Name = "lblToUnit" Or c.Name = "comboToUnit" Then
                    c.Enabled = True
                Else
                    c.Enabled = False
                End If
            Next
        End If

        ' Every control in the second panel simply follows val.
        For Each c In TableLayoutPanel2.Controls
            c.Enabled = val
        Next

    End Sub

End Class
