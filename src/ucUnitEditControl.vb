' A WinForms user control that edits one unit or log node from the game's data manager.
' setDataSources must run first to attach the binding sources to the data manager's collections.
' populate then moves bs_units onto the chosen unit, refreshes the lookup lists and rebuilds the
' supply grid. The combo boxes bind manually in the constructor. The supply grid is filled by hand
' and written back to the unit cell by cell in CellEndEdit. Removal events on the shared
' collections rebuild the bindings and the grid, and the propagate buttons delegate to the current
' unit.
Imports System.ComponentModel
Imports LAWST.Collections
Imports LAWST.Enumerations

Public Class ucUnitEditControl

    'Home-grown events
    Public Event UserWarning(ByVal sender As Object, ByVal args As clsUserMessageEventArgs)

    'Constructors
    Public Sub New(ByVal isLogNode As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        'Data-bind a few controls manually
        Dim myControlBinding As New System.Windows.Forms.Binding("SelectedItem", bs_units, "Posture", True, DataSourceUpdateMode.OnPropertyChanged)
        ' Only the posture binding writes Nothing, rather than the binding's default null value,
        ' back to the unit when the selection is cleared.
        myControlBinding.DataSourceNullValue = Nothing
        comboPosture.DataBindings.Add(myControlBinding)
        ' OnPropertyChanged pushes each new selection into the current unit at once instead of
        ' waiting for the combo box to validate.
        comboConsumptionClass.DataBindings.Add(New System.Windows.Forms.Binding("SelectedItem", bs_units, "ConsumptionClass", True, DataSourceUpdateMode.OnPropertyChanged))
        comboPrioritizationClass.DataBindings.Add(New System.Windows.Forms.Binding("SelectedItem", bs_units, "PrioritizationClass", True, DataSourceUpdateMode.OnPropertyChanged))
        comboDomain.DataBindings.Add("SelectedItem", bs_units, "Domain", True, DataSourceUpdateMode.OnPropertyChanged)

        'Show or hide the supply row based on whether it's being called for a log node or not
        If isLogNode Then

            ' Row 6 holds the supply grid. For a log node it is collapsed to zero height, and the
            ' control shrinks from 283 to 210 to match.
            TableLayoutPanel1.RowStyles(6).SizeType = SizeType.Absolute
            TableLayoutPanel1.RowStyles(6).Height = 0
            Me.Height = 210

            'Set label to Log Node
            lblHeader.Text = "Log Node"

        Else
            TableLayoutPanel1.RowStyles(6).SizeType = SizeType.Percent
            TableLayoutPanel1.RowStyles(6).Height = 100
            Me.Height = 283

            'Set label to Unit
            lblHeader.Text = "Unit"
        End If

        'Handlers to respond when objects are removed from data source (to update databinding)
        AddHandler clsMain.dataManager.Units.unitRemoved, AddressOf Me.unitRemoved

        ' Any of these four removals triggers a full rebind, because the removed item may be what
        ' a combo box or a grid row is showing.
        AddHandler clsMain.dataManager.ConsumptionClasses.consumptionClassRemoved, AddressOf Me.resetDataBindings
        AddHandler clsMain.dataManager.Postures.postureRemoved, AddressOf Me.resetDataBindings
        AddHandler clsMain.dataManager.SupplyPrioritizationClasses.prioritizationClassRemoved, AddressOf Me.resetDataBindings
        AddHandler clsMain.dataManager.SupplyTypes.supplyTypeRemoved, AddressOf Me.resetDataBindings


    End Sub



    'Private UserControl-level functions

    Friend Sub setDataSources()
        ' This must run before populate, because populate and the grid code read bs_units.Current,
        ' which only exists once the units list is attached.
        With clsMain.dataManager

            bs_units.DataSource = .Units
            bs_supplyTypes.DataSource = .SupplyTypes
            bs_postures.DataSource = .Postures
            bs_consumptionClasses.DataSource = .ConsumptionClasses
            bs_supplyPrioritizationClasses.DataSource = .SupplyPrioritizationClasses

            ' The domain combo box lists the enum's values, so the Domain binding selects the item
            ' equal to the unit's enum value.
            comboDomain.DataSource = [Enum].GetValues(GetType(clsEnumerations.eGameObjectDomain))

        End With
    End Sub

    Friend Sub populate(ByRef unit As clsUnit)
        ' Moving the position makes every control bound to bs_units show this unit, and it is what
        ' later handlers read as Current.
        bs_units.Position = bs_units.IndexOf(unit)

        ' The lookup lists are reset so their combo boxes pick up items added to the collections
        ' since the last populate.
        bs_postures.ResetBindings(False)
        bs_supplyPrioritizationClasses.ResetBindings(False)
        bs_supplyTypes.ResetBindings(False)
        bs_consumptionClasses.ResetBindings(False)

        populateSupplyTypeGridView()
    End Sub

    Public Sub populateSupplyTypeGridView()
        'Clear all rows and reset boxes
        supplyTypeDataGridView.Rows.Clear()

        ' The current unit comes from bs_units, so populate must set Position before this is
        ' called.
        Dim myUnit As clsUnit = DirectCast(bs_units.Current, clsUnit)
        Dim myDataMgr As clsDataManager = clsMain.dataManager

        ' Column 1 is the supplying-unit combo column. CurrentCellDirtyStateChanged relies on the
        ' same index.
        Dim supplyingUnitColumn As DataGridViewComboBoxColumn = DirectCast(supplyTypeDataGridView.Columns(1), DataGridViewComboBoxColumn)

        'Pre-populate the dropdown with a list of all log nodes (except myUnit, if it's a log node)
        supplyingUnitColumn.Items.Clear()
        ' "NONE" is the sentinel for no supplier. CellEndEdit maps it back to Nothing.
        supplyingUnitColumn.Items.Add("NONE")
        For Each l_log As clsLogNode In myDataMgr.LogNodes
            ' The edited unit is left out so that a log node cannot be chosen as its own supplier.
            If Not myUnit.Equals(l_log) Then
                supplyingUnitColumn.Items.Add(l_log.Name)
            End If
        Next

        'Create one row per supply type
        Dim supplyIdx As Integer = 0

        ' Rows follow the order of SupplyTypes, and supplyIdx tracks the row just added because
        ' the grid was cleared. For example, the third supply type fills row 2.
        For Each supply As clsSupplyType In myDataMgr.SupplyTypes
            'Populate the supply row
            supplyTypeDataGridView.Rows.Add()

            ' The clsSupplyType object itself is stored in the cell, so CellEndEdit can cast it
            ' back without a lookup.
            supplyTypeDataGridView.Rows(supplyIdx).Cells("supplyType").Value = supply

            'Get the Unit that supplies this thing, and populate the data entry dropdown
            Dim supplyUnit As clsUnit = myUnit.supplyingLogNode(supply)
            If supplyUnit Is Nothing Then
                supplyTypeDataGridView.Rows(supplyIdx).Cells("supplyingUnit").Value = "NONE"
            Else
                ' The cell value must be a name that matches an entry added to the column's item
                ' list above.
                supplyTypeDataGridView.Rows(supplyIdx).Cells("supplyingUnit").Value = myUnit.supplyingLogNode(supply).Name
            End If

            'Get supply increment qty
            supplyTypeDataGridView.Rows(supplyIdx).Cells("incrementQty").Value = myUnit.SupplyIncrement(supply)

            'Increment the row count
            supplyIdx += 1
        Next
    End Sub

    'Private UserControl control event handlers

    Private Sub numericFormattedTextBox_Validated(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtLatitude.Validated, txtLongitude.Validated, txtStrength.Validated, txtReqdDOS.Validated

        ' This undoes the orange highlight and error icon that BindingComplete puts on a control.
        With DirectCast(sender, Control)
            .BackColor = SystemColors.Window
            ErrorProviderUnits.SetError(DirectCast(sender, Control), "")
        End With

    End Sub

    Private Sub BindingSourceUnits_BindingComplete(ByVal sender As System.Object, ByVal e As System.Windows.Forms.BindingCompleteEventArgs) Handles bs_units.BindingComplete
        ' Only failed writes from a control into the unit are flagged. Failures when formatting
        ' values for display are ignored.
        If e.BindingCompleteState <> BindingCompleteState.Success And _
            e.BindingCompleteContext = BindingCompleteContext.DataSourceUpdate Then

            Dim myBadControl As Control = e.Binding.Control
            myBadControl.BackColor = Color.Orange
            ErrorProviderUnits.SetError(myBadControl, e.ErrorText)
            ' UserWarning lets the hosting form show the binding error text to the user.
            RaiseEvent UserWarning(Me, New clsUserMessageEventArgs(e.ErrorText))

        End If
    End Sub

    Private Sub btnSavePlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavePlus.Click
        Dim myUnit As clsUnit = DirectCast(bs_units.Current, clsUnit)

        myUnit.propagateScript()
    End Sub

    Private Sub ButtonChangeIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonChangeIcon.Click
        'Spawn the file dialog
        Dim myOpenFileDialog As New OpenFileDialog

        'Show .png, .gif, .jpg and .bmp files
        myOpenFileDialog.Filter = "Portable network graphics (*.png)|*.png|GIF (*.gif)|*.gif|JPEG (*.jpg)|*.jpg|Bitmap (*.bmp)|*.bmp"
        ' The icon path changes only when the user confirms. The dialog is disposed either way.
        If myOpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim myUnit As clsUnit = DirectCast(bs_units.Current, clsUnit)
            myUnit.IconFilename = myOpenFileDialog.FileName
        End If
        myOpenFileDialog.Dispose()
    End Sub



    Private Sub supplyTypeDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles supplyTypeDataGridView.CellEndEdit
        ' The row's supply type is read back from the object that populateSupplyTypeGridView
        ' stored in the "supplyType" cell.
        Dim mySupplyType As clsSupplyType = DirectCast(supplyTypeDataGridView.Rows(e.RowIndex).Cells("supplyType").Value, clsSupplyType)
        Dim myUnit As clsUnit = DirectCast(bs_units.Current, clsUnit)

        ' The edited column is identified by header text, so renaming a header stops its edits
        ' from reaching the unit.
        Dim coltype As String = supplyTypeDataGridView.Columns(e.ColumnIndex).HeaderText
        Select Case coltype
            Case "Supplying Unit"

                Dim mySupplyUnit As clsLogNode
                ' Choosing "NONE" clears the supplier for this supply type.
                If supplyTypeDataGridView.Rows(e.RowIndex).Cells("supplyingUnit").Value = "NONE" Then
                    mySupplyUnit = Nothing
                Else
                    Dim myString As String = CStr(supplyTypeDataGridView.Rows(e.RowIndex).Cells("supplyingUnit").Value)
                    ' The supplier is resolved from its displayed name through the Units
                    ' collection's string indexer.
                    mySupplyUnit = DirectCast(clsMain.dataManager.Units.Item(myString), clsUnit)
                End If

                'Pass through the new value
                myUnit.supplyingLogNode(mySupplyType) = mySupplyUnit

            ' CDbl can rely on CellValidating, which has already rejected non-numeric and negative
            ' entries.
            Case "Increment Qty"
                'Get the new value
                Dim myNewQty As Double = CDbl(supplyTypeDataGridView.Rows(e.RowIndex).Cells("incrementQty").Value)

                'Pass through the new value
                myUnit.SupplyIncrement(mySupplyType) = myNewQty
            ' Edits in any other column, such as the supply type column, are not written back.
            Case Else
                Exit Sub
        End Select
    End Sub

    Private Sub supplyTypeDataGridView_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles supplyTypeDataGridView.CellValidating
        Dim colType As String = supplyTypeDataGridView.Columns(e.ColumnIndex).HeaderText
        Select Case colType
            ' The supply type and supplying unit columns accept any value. Only the quantity
            ' column is checked.
            Case "Supply Type"
                Exit Sub
            Case "Supplying Unit"
            Case "Increment Qty"
                ' An entry such as "abc" is rejected, and RefreshEdit puts the cell's stored value
                ' back into the editor.
                If Not IsNumeric(e.FormattedValue) Then
                    MsgBox("You must enter a numeric value.")
                    e.Cancel = True
                    supplyTypeDataGridView.RefreshEdit()
                    Exit Sub
                End If
                ' An entry such as "-2" passes the numeric check but is rejected here, while "0"
                ' is accepted.
                If e.FormattedValue < 0 Then
                    MsgBox("Increment quantity must be >= 0.")
                    e.Cancel = True
                End If
            Case Else
        End Select
        ' The grid is repainted after a rejected entry so that the cell shows its unchanged value.
        If e.Cancel Then
            supplyTypeDataGridView.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' A combo cell otherwise commits only when it loses focus. Moving focus ends the edit, so
    ''' CellEndEdit writes the choice into the unit at once.
    ''' </summary>
    Private Sub supplyTypeDataGridView_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles supplyTypeDataGridView.CurrentCellDirtyStateChanged

        'If the current cell is in the combobox column, move focus away to commit the change
        If supplyTypeDataGridView.CurrentCellAddress.X = 1 Then
            Me.lblName.Select()
        End If
    End Sub

    Private Sub textBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUnitType.KeyPress, txtStrength.KeyPress, txtReqdDOS.KeyPress, txtDescription.KeyPress

        ' Character 13 is the Enter key.
        If e.KeyChar = ChrW(13) Then
            ' Just take focus away to force a validate
            lblName.Select()
        End If
    End Sub

    ''' <summary>
    ''' Focus is moved off the combo box as soon as the selection changes, so its value is validated
    ''' immediately, the same way Enter does for the text boxes.
    ''' </summary>
    Private Sub combo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboPosture.SelectedIndexChanged, comboDomain.SelectedIndexChanged, comboConsumptionClass.SelectedIndexChanged, comboPrioritizationClass.SelectedIndexChanged
        lblName.Select()
    End Sub

    'Public functions
    Public Sub resetDataBindings()
        ' A replaced edit control is disposed, but its handlers stay on the game's collections.
        If IsDisposed Then Return

        ' Unlike populate, this also resets bs_units, because a removed lookup item may change
        ' what the unit's own fields display.
        bs_units.ResetBindings(False)
        bs_postures.ResetBindings(False)
        bs_supplyPrioritizationClasses.ResetBindings(False)
        bs_supplyTypes.ResetBindings(False)
        bs_consumptionClasses.ResetBindings(False)
        populateSupplyTypeGridView()

        Me.Refresh()
    End Sub

    Public Sub unitRemoved()
        ' A replaced edit control is disposed, but its handlers stay on the game's collections.
        If IsDisposed Then Return

        ' A removed unit only affects the supplier lists in the grid, so the lookup bindings are
        ' left alone.
        populateSupplyTypeGridView()
        Me.Refresh()

    End Sub

    'Propagate functions
    Private Sub btnPropagateStrength_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPropagateStrength.Click
        ' Each propagate button acts on the unit under bs_units.Current. What gets propagated is
        ' decided by clsUnit.
        Dim myUnit As clsUnit = DirectCast(bs_units.Current, clsUnit)
        myUnit.propagateStrength()
    End Sub

    Private Sub btnPropagatePosture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPropagatePosture.Click
        Dim myUnit As clsUnit = DirectCast(bs_units.Current, clsUnit)
        myUnit.propagatePosture()
    End Sub

    Private Sub btnPropagateDomain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPropagateDomain.Click
        Dim myUnit As clsUnit = DirectCast(bs_units.Current, clsUnit)
        myUnit.propagateDomain()
    End Sub

    Private Sub btnPropagateCC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPropagateCC.Click
        Dim myUnit As clsUnit = DirectCast(bs_units.Current, clsUnit)
        myUnit.propagateConsumptionClass()
    End Sub

    Private Sub btnPropagateLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPropagateLocation.Click
        Dim myUnit As clsUnit = DirectCast(bs_units.Current, clsUnit)
        myUnit.propagateLocation()
    End Sub

    Private Sub btnPropagateReqdDOS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPropagateReqdDOS.Click
        Dim myUnit As clsUnit = DirectCast(bs_units.Current, clsUnit)
        myUnit.propagateReqdDOS()
    End Sub

    Private Sub btnPropagateSPC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPropagateSPC.Click
        Dim myUnit As clsUnit = DirectCast(bs_units.Current, clsUnit)
        myUnit.propagatePrioritizationClass()
    End Sub

    Private Sub btnPropagateResupply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPropagateResupply.Click
        Dim myUnit As clsUnit = DirectCast(bs_units.Current, clsUnit)
        myUnit.propagateResupplyInfo()
    End Sub


End Class
