' A WinForms user control edits one supply prioritization class through a grid with one row for
' each supply type and posture pair, writing edited priorities back to that class. setDataSources
' binds the binding source to the data manager's class collection, and populate then selects a
' class and builds the grid. populateDataGrid and the end-edit handler both read the binding
' source's Current item, so setDataSources must run before populate. Removing a supply type or
' posture calls resetDataBindings, which rebuilds the grid.
Imports LAWST.Collections

Public Class ucPriorityClassEditControl
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        AddHandler clsMain.dataManager.SupplyTypes.supplyTypeRemoved, AddressOf resetDataBindings
        AddHandler clsMain.dataManager.Postures.postureRemoved, AddressOf resetDataBindings

    End Sub

    Friend Sub setDataSources()
        bs_supplyPrioritizationClasses.DataSource = clsMain.dataManager.SupplyPrioritizationClasses
    End Sub
    Friend Sub populate(ByRef spc As clsSupplyPrioritizationClass)
        With clsMain.dataManager

            If .SupplyPrioritizationClasses Is Nothing Or spc Is Nothing Then
                Exit Sub
            End If

            ' Selecting the class makes it Current, and populateDataGrid reads every priority from
            ' Current.
            bs_supplyPrioritizationClasses.Position = bs_supplyPrioritizationClasses.IndexOf(spc)

            populateDataGrid()
        End With

    End Sub

    Private Sub txtDescription_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescription.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            lblName.Select()
        End If
    End Sub

    Private Sub spcDataGridView_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles spcDataGridView.CellEndEdit

        ' The cell values are the names that populateDataGrid wrote, so these lookups pass those
        ' names to Item.
        Dim spType As clsSupplyType = clsMain.dataManager.SupplyTypes.Item(spcDataGridView.Rows(e.RowIndex).Cells("Supply Type").Value)
        Dim ps As clsPosture = clsMain.dataManager.Postures.Item(spcDataGridView.Rows(e.RowIndex).Cells("Posture").Value)
        ' CellValidating has already rejected non-numeric or negative Priority input, so this
        ' conversion gets a number of zero or more.
        Dim priority As Double = CDbl(spcDataGridView.Rows(e.RowIndex).Cells("Priority").Value)

        ' Only the class selected through populate is updated.
        Dim spc As clsSupplyPrioritizationClass = bs_supplyPrioritizationClasses.Current
        spc.addOrUpdateSupplyPriority(spType, ps, priority)

    End Sub

    Private Sub spcDataGridView_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles spcDataGridView.CellValidating
        ' Columns are matched by header text, which equals the DataTable column names set in
        ' populateDataGrid.
        Dim strColumnName As String = spcDataGridView.Columns(e.ColumnIndex).HeaderText


        If strColumnName = "Supply Type" Or strColumnName = "Posture" Then
            Exit Sub
        End If

        ' "abc" is rejected here, "-1" passes this check but fails the Priority check, and "0" is
        ' accepted. e.Cancel keeps focus in the cell.
        If Not IsNumeric(e.FormattedValue) Then
            MsgBox("You must enter a numeric value.")
            e.Cancel = True
            spcDataGridView.RefreshEdit()
            Exit Sub
        End If

        Select Case strColumnName
            Case "Priority"
                If e.FormattedValue < 0 Then
                    MsgBox("Priority must be >= 0.")
                    e.Cancel = True
                End If
            Case Else
                'nothing to see here
        End Select

        If e.Cancel Then
            spcDataGridView.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Removing a supply type or posture calls this method, because the grid rows are built from
    ''' those collections.
    ''' </summary>
    Public Sub resetDataBindings()
        ' A replaced edit control is disposed, but its handlers stay on the game's collections.
        If IsDisposed Then Return

        ' Passing False tells bound controls to reread the values only, because the list's
        ' structure has not changed.
        bs_supplyPrioritizationClasses.ResetBindings(False)
        If bs_supplyPrioritizationClasses.Current IsNot Nothing Then
            populateDataGrid()
        End If

        Refresh()
    End Sub

    ''' <summary>
    ''' With False, the grid becomes read-only and only the name and description controls stay
    ''' enabled. Every other control in the layout panel is disabled.
    ''' </summary>
    Public Sub allowEdit(val As Boolean)
        If val Then
            For Each ctl As Control In TableLayoutPanel1.Controls
                ctl.Enabled = True
                If ctl.Name = "spcDataGridView" Then
                    spcDataGridView.ReadOnly = False
                End If
            Next
        Else

            For Each ctl As Control In TableLayoutPanel1.Controls
                If ctl.Name = "spcDataGridView" Then
                    spcDataGridView.ReadOnly = True
                ElseIf ctl.Name = "lblName" Or ctl.Name = "txtDescription" Or ctl.Name = "lblDescription" Then
                    ctl.Enabled = True
                Else
                    ctl.Enabled = False
                End If
            Next
        End If
    End Sub

    Private Sub populateDataGrid()
        ' A new table is built on each call, so removed types or postures drop out. For example, 3
        ' supply types and 2 postures give 6 rows.
        Dim dt As New DataTable
        With clsMain.dataManager
            Dim col As DataColumn

            col = New DataColumn("Supply Type", GetType(String))
            col.ReadOnly = True
            dt.Columns.Add(col)

            col = New DataColumn("Posture", GetType(String))
            col.ReadOnly = True
            dt.Columns.Add(col)

            ' Priority is the only column that can be edited, and the grid edits only this column.
            col = New DataColumn("Priority", GetType(Double))
            dt.Columns.Add(col)

            For Each spType As clsSupplyType In .SupplyTypes
                For Each p As clsPosture In .Postures
                    Dim row As DataRow = dt.NewRow

                    row("Supply Type") = spType.Name
                    row("Posture") = p.Name
                    row("Priority") = bs_supplyPrioritizationClasses.Current.supplyPriority(spType, p)

                    dt.Rows.Add(row)
                Next
            Next

        End With

        spcDataGridView.DataSource = dt
    End Sub


End Class
