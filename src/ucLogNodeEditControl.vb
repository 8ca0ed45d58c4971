''' <summary>
''' Edits one clsLogNode. IsOpen is bound through bs_logNodes; both grids are filled by hand and
''' written back to the node in their CellEndEdit handlers.
''' </summary>
Public Class ucLogNodeEditControl
    ' Defines the column header constants that show supply type data
    ' so that they may be found and set by the user.
    Const SUPPLY_TYPE_COL As String = "supplyType"
    ''' <summary>
    ''' Each value must equal the Name of a designer column, because cells are looked up by these
    ''' names.
    ''' </summary>
    Const SUPPLYING_LOG_NODE_COL As String = "supplyingLogNode"
    Const STORAGE_CAPACITY_COL As String = "storageCapacity"
    Const THROUGHPUT_COL As String = "throughput"
    Const INCREMENT_COL As String = "incrementQty"

    ' Defines the column header constants that show transportation
    ' asset data so that it may be set by the user.
    Const TRANSPORT_TYPE_COL As String = "transAssetType"
    Const TRANSPORT_QTY_COL As String = "quantity"

    ''' <summary>
    ''' Raised for binding failures and grid data errors so the host can show the message.
    ''' </summary>
    Public Event UserWarning(sender As Object, args As clsUserMessageEventArgs)

    Private WithEvents uc_UnitEditControl As ucUnitEditControl

    Public Sub New()
        InitializeComponent()

        ' Adds in the unit edit control.
        uc_UnitEditControl = New ucUnitEditControl(True)
        ' The designer leaves row 0, a fixed 210 pixels, empty for this control, which spans all
        ' three columns.
        Me.TableLayoutPanel1.Controls.Add(uc_UnitEditControl, 0, 0)
        Me.TableLayoutPanel1.SetColumnSpan(uc_UnitEditControl, Me.TableLayoutPanel1.ColumnCount)

        ' Hooks the data manager up to this class so that we can respond
        ' to data alteration events.
        AddHandler clsMain.dataManager.Units.unitRemoved, AddressOf resetDataBindings
        AddHandler clsMain.dataManager.SupplyTypes.supplyTypeRemoved, AddressOf resetDataBindings
        AddHandler clsMain.dataManager.TransAssetTypes.transAssetTypeRemoved, AddressOf resetDataBindings
    End Sub

    ''' <summary>
    ''' Until this runs, bs_logNodes holds only the designer's type as an empty list, so populate
    ''' cannot position it on a node.
    ''' </summary>
    Friend Sub setDataSources()
        uc_UnitEditControl.setDataSources()
        bs_logNodes.DataSource = clsMain.dataManager.LogNodes
    End Sub

    ''' <summary>
    ''' Populates the text boxes based on which unit is selected.
    ''' </summary>
    ''' <param name="logNode">The log node to be displayed.</param>
    ''' <remarks></remarks>
    Friend Sub populate(ByRef logNode As clsLogNode)

        If clsMain.dataManager.LogNodes Is Nothing Or logNode Is Nothing Then
            Return
        End If

        uc_UnitEditControl.populate(logNode)

        ' Sets the current binding source item based on the selected unit.
        bs_logNodes.Position = bs_logNodes.IndexOf(logNode)

        ' Cycles through and populates each of the input containers for this log node.
        populateSupplyTypeGridView()
        ' Both grid fills read bs_logNodes.Current, so they must run after Position is set above.
        populateTransportGridView()
    End Sub

    ''' <summary>
    ''' Populates the supply type grid view.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub populateSupplyTypeGridView()
        Dim dataManager As clsDataManager = clsMain.dataManager
        ' The node shown is always bs_logNodes.Current, set by populate; with no current item the
        ' grid is left untouched.
        Dim logNode As clsLogNode = bs_logNodes.Current

        If dataManager.LogNodes Is Nothing Or logNode Is Nothing Then
            Return
        End If

        Dim rowIndex As Integer
        Dim supplyLogNode As clsLogNode
        Dim supplyComboBox As DataGridViewComboBoxColumn

        Me.supplyTypeDataGridView.Rows.Clear()

        ' Sets the list of other valid log nodes.
        supplyComboBox = Me.supplyTypeDataGridView.Columns(SUPPLYING_LOG_NODE_COL)
        ' Rows are cleared first, so no cell still holds a name missing from the new item list.
        ' Each supplier value set below must be one of these items.
        supplyComboBox.Items.Clear()
        ' The literal "NONE" means no supplier here, in the row values below and in CellEndEdit;
        ' all three must use the same text.
        supplyComboBox.Items.Add("NONE")
        For Each tmpLogNode As clsLogNode In dataManager.LogNodes
            ' Ensures that the log node cannot supply itself.
            If Not tmpLogNode.Equals(logNode) Then
                ' The cell holds the node's name, not the object, so CellEndEdit looks the node up
                ' again in LogNodes by that name.
                supplyComboBox.Items.Add(tmpLogNode.Name)
            End If
        Next

        ' Rows were cleared and the grid has no new-row placeholder, so the nth row added has
        ' index n.
        rowIndex = 0
        ' Each row's SUPPLY_TYPE_COL cell holds the clsSupplyType object itself, and CellEndEdit
        ' casts it back, so it must never be replaced with text.
        For Each supplyType As clsSupplyType In dataManager.SupplyTypes
            ' Adds the row to the grid.
            Me.supplyTypeDataGridView.Rows.Add()

            ' Sets the supply type.
            Me.supplyTypeDataGridView.Rows(rowIndex).Cells(SUPPLY_TYPE_COL).Value = supplyType

            ' Sets the supplying log node, if any.
            supplyLogNode = logNode.SupplyingLogNode(supplyType)
            If supplyLogNode Is Nothing Then
                Me.supplyTypeDataGridView.Rows(rowIndex).Cells(SUPPLYING_LOG_NODE_COL).Value = "NONE"
            Else
                Me.supplyTypeDataGridView.Rows(rowIndex).Cells(SUPPLYING_LOG_NODE_COL).Value = supplyLogNode.Name
            End If

            ' Sets all other values.
            Me.supplyTypeDataGridView.Rows(rowIndex).Cells(STORAGE_CAPACITY_COL).Value = logNode.Storage(supplyType)
            Me.supplyTypeDataGridView.Rows(rowIndex).Cells(THROUGHPUT_COL).Value = logNode.Throughput(supplyType)
            Me.supplyTypeDataGridView.Rows(rowIndex).Cells(INCREMENT_COL).Value = logNode.SupplyIncrement(supplyType)

            ' Prepares for the next row.
            rowIndex += 1
        Next
    End Sub

    ''' <summary>
    ''' Populates the transportation grid view.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub populateTransportGridView()
        Dim dataManager As clsDataManager = clsMain.dataManager
        Dim logNode As clsLogNode = bs_logNodes.Current

        If dataManager.LogNodes Is Nothing Or logNode Is Nothing Then
            Return
        End If

        Dim rowIndex As Integer

        Me.transAssetDataGridView.Rows.Clear()

        ' As with supply types, the TRANSPORT_TYPE_COL cell holds the asset type object that
        ' CellEndEdit casts back.
        For Each tmpTransAsset As clsTransportationAssetType In dataManager.TransAssetTypes
            ' Adds a row to the datagridview.
            rowIndex = Me.transAssetDataGridView.Rows.Add()

            ' Sets the transportation asset type, quantity defaults to zero.
            Me.transAssetDataGridView.Rows(rowIndex).Cells(TRANSPORT_TYPE_COL).Value = tmpTransAsset

            ' Now, if the asset is available at the current location, changes the units
            ' to the appropriate capacity level.
            If logNode.TransportationAssetQuantities.Contains(tmpTransAsset) Then
                ' A type with no entry shows 0, the same as an entry whose Quantity is 0.
                Me.transAssetDataGridView.Rows(rowIndex).Cells(TRANSPORT_QTY_COL).Value = logNode.TransportationAssetQuantities(tmpTransAsset).Quantity
            Else
                ' If it's not there, makes sure we give the reader a default of zero.
                Me.transAssetDataGridView.Rows(rowIndex).Cells(TRANSPORT_QTY_COL).Value = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' Gets whether or not fields have changed since load.
    ''' </summary>
    ''' <value>True if their data has been altered, false if not.</value>
    ''' <returns>Whether or not their data has been altered.</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property HasChanged As Boolean
        Get
            ' Always returns False; the only effect is making bound controls re-read the current
            ' node.
            bs_logNodes.ResetItem(bs_logNodes.Position)

            Return False
        End Get
    End Property

    Public ReadOnly Property LogNodeName As String
        Get
            Return uc_UnitEditControl.lblName.Text
        End Get
    End Property

    ' Instantiates the binding complete, so that we can handle error events
    ' if need be.
    Private Sub MainBindingSource_BindingComplete(sender As Object, e As BindingCompleteEventArgs) _
        Handles bs_logNodes.BindingComplete

        ' Only failures writing a control's value back into the node are flagged; failures while
        ' formatting node data for display are passed over.
        If e.BindingCompleteState <> BindingCompleteState.Success And
           e.BindingCompleteContext = BindingCompleteContext.DataSourceUpdate Then
            Dim ctl As Control = e.Binding.Control

            ' The orange colour and error icon stay until numericFormattedTextBox_Validated resets
            ' them.
            ctl.BackColor = Color.Orange

            ' Sets the icon and error, so the user knows what went wrong.
            ErrorProviderLogNode.SetError(ctl, e.ErrorText)

            ' Prompts the user with an error message.
            RaiseEvent UserWarning(Me, New clsUserMessageEventArgs(e.ErrorText))
        End If
    End Sub

    ' The unit fields' warnings are this control's too.
    Private Sub uc_UnitEditControl_UserWarning(sender As Object, args As clsUserMessageEventArgs) Handles uc_UnitEditControl.UserWarning
        RaiseEvent UserWarning(Me, args)
    End Sub

    ''' <summary>
    ''' Updates the supply types upon edit.
    ''' </summary>
    ''' <param name="sender">The sender of the event.</param>
    ''' <param name="e">The event arguments.</param>
    ''' <remarks></remarks>
    Private Sub supplyTypeDataGridView_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles supplyTypeDataGridView.CellEndEdit
        ' Captures the supply type.
        Dim supplyType As clsSupplyType = Me.supplyTypeDataGridView.Rows(e.RowIndex).Cells(SUPPLY_TYPE_COL).Value
        Dim supplyingLogNodeStr As String
        Dim supplyingLogNode As clsLogNode
        Dim colName As String = Me.supplyTypeDataGridView.Columns(e.ColumnIndex).Name

        ' Captures the current log node.
        Dim logNode As clsLogNode = bs_logNodes.Current ' Important: this is the *current* log node, not just one which has been selected.

        ' Now, switches based on which column is being edited.
        Select Case colName
            Case SUPPLYING_LOG_NODE_COL
                If Me.supplyTypeDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "NONE" Then
                    ' Sets it to nothing.
                    supplyingLogNode = Nothing
                Else
                    ' Sets the new supplying log node value.
                    supplyingLogNodeStr = Me.supplyTypeDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                    supplyingLogNode = clsMain.dataManager.LogNodes(supplyingLogNodeStr)
                End If

                ' Assigns the new supplying log node to this log node.
                logNode.SupplyingLogNode(supplyType) = supplyingLogNode

            Case INCREMENT_COL
                ' Sets the new value.
                logNode.SupplyIncrement(supplyType) = Me.supplyTypeDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Value

            Case STORAGE_CAPACITY_COL
                ' Sets the new value.
                logNode(supplyType) = Me.supplyTypeDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Value

            Case THROUGHPUT_COL
                logNode.Throughput(supplyType) = Me.supplyTypeDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Value

            Case SUPPLY_TYPE_COL
                ' do nothing, read-only.

        End Select
    End Sub

    Private Sub supplyTypeDataGridView_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles supplyTypeDataGridView.CellValidating
        Dim colName As String = Me.supplyTypeDataGridView.Columns(e.ColumnIndex).Name

        ' CellValidating fires for the current cell, so clearing its error first lets a corrected
        ' value lose its old mark.
        Me.supplyTypeDataGridView.CurrentCell.ErrorText = String.Empty

        Select Case colName
            Case SUPPLY_TYPE_COL
                ' do nothing, it's read-only.

            Case SUPPLYING_LOG_NODE_COL
                ' This one cannot be validated.

            Case STORAGE_CAPACITY_COL, THROUGHPUT_COL, INCREMENT_COL
                ' It must be a valid number.
                If Not IsNumeric(e.FormattedValue) Then
                    Me.supplyTypeDataGridView.CurrentCell.ErrorText = "You must enter a numeric value."
                    ' RefreshEdit puts the cell's stored value back into the editor and discards
                    ' the typed text.
                    Me.supplyTypeDataGridView.RefreshEdit()
                    Return
                End If

                ' And it must be >= 0
                If e.FormattedValue < 0 Then
                    Me.supplyTypeDataGridView.CurrentCell.ErrorText = "Increment quantity must be >= 0."
                    e.Cancel = True
                End If
        End Select
    End Sub

    Private Sub transAssetDataGridView_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles transAssetDataGridView.CellEndEdit
        ' Captures the transportation asset type.
        Dim transportAssetType As clsTransportationAssetType = Me.transAssetDataGridView.Rows(e.RowIndex).Cells(TRANSPORT_TYPE_COL).Value
        Dim logNode As clsLogNode = bs_logNodes.Current ' Important: this is the *current* log node, not just one which has been selected.
        Dim transAssetQuantity As clsTransAssetTypeDensity
        Dim colName As String = Me.transAssetDataGridView.Columns(e.ColumnIndex).Name

        Select Case colName
            Case TRANSPORT_QTY_COL
                ' The first quantity entered for an asset type adds a new entry; later edits
                ' update that entry's Quantity.
                If logNode.TransportationAssetQuantities.Contains(transportAssetType) Then
                    ' The key exists, updates the value.
                    logNode.TransportationAssetQuantities(transportAssetType).Quantity = Me.transAssetDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                Else
                    ' In this case, the key does not yet exist, adds it to the collection.
                    transAssetQuantity = New clsTransAssetTypeDensity(transportAssetType, Me.transAssetDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                    logNode.TransportationAssetQuantities.Add(transAssetQuantity)
                End If

            Case TRANSPORT_TYPE_COL
                ' no need, read-only.
        End Select
    End Sub

    Private Sub transAssetDataGridView_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles transAssetDataGridView.CellValidating
        Dim colName As String = Me.transAssetDataGridView.Columns(e.ColumnIndex).Name

        If colName = TRANSPORT_QTY_COL Then
            ' We only want it to be an integer no less than zero.
            Try
                ' Integer.Parse rejects decimals, so "2.5" goes to the FormatException branch and
                ' "-2" to the negative check.
                Dim val As Integer = Integer.Parse(e.FormattedValue.ToString())
                If val < 0 Then
                    ' Errors for this grid are set on the row, not the cell, so they show in the
                    ' row header.
                    Me.transAssetDataGridView.Rows(e.RowIndex).ErrorText = "Quantity cannot be negative."
                    e.Cancel = True
                    Return
                End If

                Me.transAssetDataGridView.Rows(e.RowIndex).ErrorText = String.Empty
            Catch ex As FormatException
                Me.transAssetDataGridView.Rows(e.RowIndex).ErrorText = "You must enter an integer quantity value."
                e.Cancel = True
            End Try

        End If
    End Sub

    Private Sub supplyTypeDataGridView_CurrentCellDirtyStateChanged(sender As Object, e As System.EventArgs) Handles supplyTypeDataGridView.CurrentCellDirtyStateChanged
        ' This is when the combo box is clicked.
        If supplyTypeDataGridView.CurrentCellAddress.X = 1 Then
            uc_UnitEditControl.lblName.Select()
        End If
    End Sub

    Private Sub chkIsOpen_Click(sender As Object, e As EventArgs) Handles chkIsOpen.Click
        ' Moving focus off the check box validates it, and a binding with the default OnValidation
        ' update mode only then writes isOpen back to the node.
        uc_UnitEditControl.lblName.Select()
    End Sub

    ''' <summary>
    ''' Clears the error state of the input once it has been validated.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The event arguments.</param>
    ''' <remarks></remarks>
    Private Sub numericFormattedTextBox_Validated(sender As Object, e As EventArgs)
        Dim ctl As Control = sender
        ctl.BackColor = System.Drawing.SystemColors.Window

        ' Clears the errors.
        ErrorProviderLogNode.SetError(ctl, "")
    End Sub

    ''' <summary>
    ''' Handles data binding exceptions for supply type.
    ''' </summary>
    ''' <param name="sender">The sender of the event.</param>
    ''' <param name="e">The event arguments.</param>
    ''' <remarks></remarks>
    Private Sub supplyTypeDataGridView_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles supplyTypeDataGridView.DataError
        Dim UserMsg As String = "Supply type data grid error occurred: " + e.Context.ToString()

        ' DataGridViewDataErrorContexts is a flags enum, so a combined context such as "Parsing,
        ' Commit" matches none of these single-value tests; the ToString above still lists every
        ' flag.
        If e.Context = DataGridViewDataErrorContexts.Commit Then
            UserMsg += "; Commit error"
        End If

        If e.Context = DataGridViewDataErrorContexts.CurrentCellChange Then
            UserMsg += "; Cell change"
        End If

        If e.Context = DataGridViewDataErrorContexts.Parsing Then
            UserMsg += "; Parsing error"
        End If

        If e.Context = DataGridViewDataErrorContexts.LeaveControl Then
            UserMsg += "; Leave control error"
        End If

        ' Only a ConstraintException marks the row and cell; every context still raises
        ' UserWarning below.
        If (TypeOf (e.Exception) Is ConstraintException) Then
            Dim view As DataGridView = sender
            view.Rows(e.RowIndex).ErrorText = "an error"
            view.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "an error"
            e.ThrowException = False
        End If

        ' Prompts the user with an error message.
        RaiseEvent UserWarning(Me, New clsUserMessageEventArgs(UserMsg))
    End Sub

    ''' <summary>
    ''' Handles data binding exceptions for transportation.
    ''' </summary>
    ''' <param name="sender">The sender of the event.</param>
    ''' <param name="e">The event arguments.</param>
    ''' <remarks></remarks>
    Private Sub transAssetDataGridView_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles transAssetDataGridView.DataError
        ' Mirrors the supply type handler; keep the two in step.
        Dim UserMsg As String = "Transportation asset data grid error occurred: " + e.Context.ToString()

        If e.Context = DataGridViewDataErrorContexts.Commit Then
            UserMsg += "; Commit error"
        End If

        If e.Context = DataGridViewDataErrorContexts.CurrentCellChange Then
            UserMsg += "; Cell change"
        End If

        If e.Context = DataGridViewDataErrorContexts.Parsing Then
            UserMsg += "; Parsing error"
        End If

        If e.Context = DataGridViewDataErrorContexts.LeaveControl Then
            UserMsg += "; Leave control error"
        End If

        If (TypeOf (e.Exception) Is ConstraintException) Then
            Dim view As DataGridView = sender
            view.Rows(e.RowIndex).ErrorText = "an error"
            view.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "an error"
            e.ThrowException = False
        End If

        ' Prompts the user with an error message.
        RaiseEvent UserWarning(Me, New clsUserMessageEventArgs(UserMsg))
    End Sub

    ''' <summary>
    ''' Resets the data bindings in the event
    ''' of an adjustment or removal.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub resetDataBindings()
        ' A replaced edit control is disposed, but its handlers stay on the game's collections.
        If IsDisposed Then Return
        ' Resets data bindings to reflect the removal of supply types,
        ' transportation asset types, and units.
        uc_UnitEditControl.resetDataBindings()
        ' False means the list's schema is unchanged, so only values are re-read. The grids are
        ' filled by hand, not bound, so they are rebuilt next.
        bs_logNodes.ResetBindings(False)

        ' Fills in the log nodes to ensure they're synching properly.
        populateSupplyTypeGridView()
        populateTransportGridView()

        Me.Refresh()
    End Sub

    Private Sub btnPropagateIsOpen_Click(sender As Object, e As EventArgs) Handles btnPropagateIsOpen.Click
        ' Propagates this to all lower-to-lower than units.
        Dim logNode As clsLogNode = uc_UnitEditControl.bs_units.Current
        logNode.propagateIsOpen()
    End Sub

    Private Sub btnPropagateSupplyInfo_Click(sender As Object, e As EventArgs) Handles btnPropagateSupplyInfo.Click
        ' Propagates this to all lower-to-lower than units.
        Dim logNode As clsLogNode = uc_UnitEditControl.bs_units.Current
        logNode.propagateSupplyInfo()
    End Sub

    Private Sub btnPropagateTransAssetInfo_Click(sender As Object, e As EventArgs) Handles btnPropagateTransAssetInfo.Click
        ' Propagates this to all lower-to-lower than units.
        Dim logNode As clsLogNode = uc_UnitEditControl.bs_units.Current
        logNode.propagateTransAssetInfo()
    End Sub
End Class
