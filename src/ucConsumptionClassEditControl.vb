Imports LAWST.Collections

Public Class ucConsumptionClassEditControl

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        'Allow pass through of events of the bindable source classes to this class
        AddHandler clsMain.dataManager.SupplyTypes.supplyTypeRemoved, AddressOf resetDataBindings
        ' Rebuild the grid when a supply type or posture is removed.
        AddHandler clsMain.dataManager.Postures.postureRemoved, AddressOf resetDataBindings
    End Sub

    'The data binding on this class can only be set when the dataManager is finally instantiated
    'so I created this method to be called after the binders are created in the main form load
    Friend Sub setDataSources()
        ' Must run before populate; until then the binding source has no consumption classes.
        Me.bs_consumptionClasses.DataSource = clsMain.dataManager.ConsumptionClasses
    End Sub

    'This method sets which Consumption Class to list.
    Friend Sub populate(ByRef cc As clsConsumptionClass)
        If clsMain.dataManager.ConsumptionClasses Is Nothing Or cc Is Nothing Then Return

        'using the cc, we need to set the position of the clsSourceCollection and then generate the datagridview
        bs_consumptionClasses.Position = bs_consumptionClasses.IndexOf(cc)
        Me.populateDataGrid()
    End Sub

    Private Sub populateDataGrid()
        'We prepare the DataTable that will contain the column set and the rows of data
        Dim dt As New DataTable
        Dim dc As DataColumn
        Dim dr As DataRow
        Dim cc As clsConsumptionClass
        Dim st As clsSupplyType
        Dim pos As clsPosture

        cc = bs_consumptionClasses.Current

        If cc Is Nothing Then Return

        dc = New DataColumn("Supply Type", GetType(String))
        dc.ReadOnly = True
        dt.Columns.Add(dc)
        dc = New DataColumn("Posture", GetType(String))
        dc.ReadOnly = True
        dt.Columns.Add(dc)
        dc = New DataColumn("Daily Consumption Rate", GetType(Double))
        dt.Columns.Add(dc)

        ' One row per supply type and posture pair, so 3 supply types and 4 postures give 12 rows.
        For Each st In clsMain.dataManager.SupplyTypes
            For Each pos In clsMain.dataManager.Postures
                dr = dt.NewRow
                dr("Supply Type") = st.Name
                dr("Posture") = pos.Name
                dr("Daily Consumption Rate") = cc.getRequirementAmount(st, pos)
                dt.Rows.Add(dr)
            Next
        Next
        ' A new table replaces the old one on every call.
        ccDataGridView.DataSource = dt
    End Sub


    Private Sub txtDescription_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescription.KeyPress
        If e.KeyChar = Chr(13) Then
            ' Moving focus away ends editing of the description, which lets its binding write the
            ' text back to the current class.
            lblName.Select()
            Return
        End If
    End Sub

    Private Sub ccDataGridView_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles ccDataGridView.CellEndEdit
        Dim st As clsSupplyType
        Dim pos As clsPosture
        Dim dblReq As Double
        Dim cc As clsConsumptionClass

        ' Rows hold only names, so the supply type and posture are looked up again by the names
        ' written in populateDataGrid.
        st = clsMain.dataManager.SupplyTypes.Item(ccDataGridView.Rows(e.RowIndex).Cells("Supply Type").Value)
        pos = clsMain.dataManager.Postures.Item(ccDataGridView.Rows(e.RowIndex).Cells("Posture").Value)
        dblReq = ccDataGridView.Rows(e.RowIndex).Cells("Daily Consumption Rate").Value

        cc = bs_consumptionClasses.Current
        ' Each finished cell edit is written straight to the current consumption class.
        cc.addOrUpdateRequirement(st, pos, dblReq)
    End Sub

    Private Sub ccDataGridView_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles ccDataGridView.CellValidating
        Dim header As String
        header = ccDataGridView.Columns.Item(e.ColumnIndex).HeaderText

        ' These two columns are read-only labels, so only the rate column is checked.
        If header = "Supply Type" Or header = "Posture" Then
            Return
        End If


        If Not IsNumeric(e.FormattedValue) Then
            MsgBox("You must enter a numeric value.")
            e.Cancel = True
            ' RefreshEdit puts the cell's stored value back in place of the rejected text.
            ccDataGridView.RefreshEdit()
        Else
            Select Case header
                Case "Daily Consumption Rate"
                    If e.FormattedValue < 0 Then
                        MsgBox("Daily consumption rate must be >= 0.")
                        e.Cancel = True
                    End If
                Case Else

            End Select

            If e.Cancel Then
                ccDataGridView.Refresh()
            End If
        End If
    End Sub

    Public Sub resetDataBindings()
        ' A replaced edit control is disposed, but its handlers stay on the game's collections.
        If IsDisposed Then Return
        bs_consumptionClasses.ResetBindings(False)
        populateDataGrid()
        Me.Refresh()
    End Sub

    Public Sub allowEdit(ByVal val As Boolean)
        If val Then
            For Each c As Control In TableLayoutPanel1.Controls
                c.Enabled = True
                If c.Name = "ccDataGridView" Then ccDataGridView.ReadOnly = False
            Next
        Else
            For Each c As Control In TableLayoutPanel1.Controls
                If c.Name = "ccDataGridView" Then
                    ' The grid is made read-only, not disabled, so it can still be scrolled and
                    ' read while locked.
                    ccDataGridView.ReadOnly = True
                ElseIf c.Name = "lblName" Or c.Name = "txtDescription" Or c.Name = "lblDescription" Then
                    c.Enabled = True
                Else
                    c.Enabled = False
                End If
            Next
        End If
    End Sub
End Class
