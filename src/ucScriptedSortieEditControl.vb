Public Class ucScriptedSortieEditControl

    ''' <summary>
    ''' UserWarningEvent is called when an invalid menu item (which has already been reset to null)
    ''' is attempted to be set by the user.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="args"></param>
    ''' <remarks></remarks>

    Public Event UserWarning(sender As Object, args As clsUserMessageEventArgs)

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        cboTransport.DataBindings.Add(New System.Windows.Forms.Binding("SelectedItem", bs_scriptedSorties, "TransportationType", True, Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        ' Selections are written to the sortie on every change, so updateInfoLabels sees the new
        ' transport and supply type at once.
        cboFromLog.DataBindings.Add(New System.Windows.Forms.Binding("SelectedItem", bs_scriptedSorties, "OriginLogNode", True, Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        cboToUnit.DataBindings.Add(New System.Windows.Forms.Binding("SelectedItem", bs_scriptedSorties, "DestinationUnit", True, Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        cboSupplyType.DataBindings.Add(New System.Windows.Forms.Binding("SelectedItem", bs_scriptedSorties, "SupplyType", True, Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

        ' Removing a unit, transport type or supply type refreshes every list so the combos
        ' reflect the shorter collections.
        AddHandler clsMain.dataManager.Units.unitRemoved, AddressOf resetDataBindings
        AddHandler clsMain.dataManager.TransAssetTypes.transAssetTypeRemoved, AddressOf resetDataBindings
        AddHandler clsMain.dataManager.SupplyTypes.supplyTypeRemoved, AddressOf resetDataBindings
    End Sub

    ''' <summary>
    ''' The designer sets these sources only to types; until this runs the combos have no items and
    ''' populate finds no sortie.
    ''' </summary>
    Friend Sub setDataSources()
        With clsMain.dataManager
            bs_scriptedSorties.DataSource = .ScriptedSorties
            bs_logNodes.DataSource = .LogNodes
            bs_supplyTypes.DataSource = .SupplyTypes
            bs_transAssetTypes.DataSource = .TransAssetTypes
            bs_units.DataSource = .Units
        End With
    End Sub

    ''' <summary>
    ''' Populates the ucScriptedSortieEditControl data-bound form items with the appropriate information
    ''' </summary>
    ''' <param name="scriptedSortie">The ScriptedSortie object for the details needed to populate the form.</param>
    ''' <remarks></remarks>
    Sub populate(scriptedSortie As clsScriptedSortie)
        ' A missing sortie or collection leaves the control unchanged.
        If clsMain.dataManager.ScriptedSorties Is Nothing OrElse scriptedSortie Is Nothing Then Exit Sub

        bs_scriptedSorties.ResetBindings(False)
        bs_scriptedSorties.Position = bs_scriptedSorties.IndexOf(scriptedSortie)

        bs_logNodes.ResetBindings(False)
        bs_supplyTypes.ResetBindings(False)
        bs_units.ResetBindings(False)
        bs_transAssetTypes.ResetBindings(False)

    End Sub

    ''' <summary>
    ''' Returns the ScriptedSortie that was most recently populated by the populate sub.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property currentScriptedSortie() As clsScriptedSortie
        Get
            ' Nothing when the sortie list is empty.
            Return bs_scriptedSorties.Current
        End Get
    End Property

    Private Sub txt_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmount.KeyPress, txtRationale.KeyPress
        If e.KeyChar = Chr(13) Then
            LabelHeader.Select()
            updateInfoLabels()
        End If
    End Sub

    Private Sub saveOnComboSelection(sender As Object, e As EventArgs) Handles cboToUnit.SelectedIndexChanged, cboTransport.SelectedIndexChanged, cboSupplyType.SelectedIndexChanged, cboFromLog.SelectedIndexChanged, nudDay.ValueChanged
        LabelHeader.Select()
        updateInfoLabels()
    End Sub
    Private Sub ScriptedSortiesBindingSource_BindingComplete(ByVal sender As System.Object, ByVal e As System.Windows.Forms.BindingCompleteEventArgs) Handles bs_scriptedSorties.BindingComplete
        ' Only failures writing a control's value back into the sortie are flagged, such as amount
        ' text that cannot be converted; formatting failures are ignored.
        If e.BindingCompleteState <> Windows.Forms.BindingCompleteState.Success And e.BindingCompleteContext = Windows.Forms.BindingCompleteContext.DataSourceUpdate Then
            Dim ctrl As Control = e.Binding.Control
            ctrl.BackColor = Color.Orange
            ErrorProviderScriptedSorties.SetError(ctrl, e.ErrorText)
            RaiseEvent UserWarning(Me, New clsUserMessageEventArgs(e.ErrorText))
        End If
    End Sub

    ''' <summary>
    ''' Clears the flag set in BindingComplete once the amount passes validation.
    ''' </summary>
    Private Sub numericFormattedTextBox_Validated(sender As Object, e As EventArgs) Handles txtAmount.Validated
        Dim ctrl As Control = CType(sender, Control)
        ctrl.BackColor = SystemColors.Window
        ErrorProviderScriptedSorties.SetError(ctrl, "")
    End Sub

    Sub resetDataBindings()
        ' A replaced edit control is disposed, but its handlers stay on the game's collections.
        If IsDisposed Then Return
        bs_units.ResetBindings(False)
        bs_transAssetTypes.ResetBindings(False)
        bs_logNodes.ResetBindings(False)
        bs_supplyTypes.ResetBindings(False)
        bs_scriptedSorties.ResetBindings(False)
        Me.Refresh()
    End Sub

    Private Sub updateInfoLabels()
        Dim transport As clsTransportationAssetType = cboTransport.SelectedItem
        Dim supplyType As clsSupplyType = cboSupplyType.SelectedItem
        Dim scriptedSortie As clsScriptedSortie = bs_scriptedSorties.Current

        ' If either combo has no selection or there is no current sortie, both labels keep their previous text.
        If transport IsNot Nothing AndAlso supplyType IsNot Nothing AndAlso scriptedSortie IsNot Nothing Then
            LabelCapacity.Text = "Capacity: " & transport(supplyType).ToString()
            ' A zero capacity means this transport cannot carry this supply type, so it is
            ' reported instead of being used as a divisor.
            If transport(supplyType) = 0 Then
                LabelSorties.Text = "No delivery will be made."
            ElseIf clsMain.dataManager.SupplyAdjudicationMethod = Enumerations.clsEnumerations.eTransportDeliveryModel.FLOATING Then
                LabelSorties.Text = "Sorties: " & (scriptedSortie.SupplyQty / transport(supplyType)).ToString()
            Else
                ' Partial loads round up to a whole extra trip: 250 units at a capacity of 100
                ' give 3 sorties here, but 2.5 in the floating model above.
                LabelSorties.Text = "Sorties: " & (Math.Ceiling(scriptedSortie.SupplyQty / transport(supplyType))).ToString()
            End If
        End If
    End Sub

    Public Sub allowEdit(ByVal val As Boolean)
        If val = True Then
            For Each ctrl As Control In TableLayoutPanel1.Controls
                ctrl.Enabled = True
            Next
        Else
            For Each ctrl As Control In TableLayoutPanel1.Controls
                ctrl.Enabled = False
            Next
            ' When locked, the rationale is re-enabled after the loop disables it with everything
            ' else.
            txtRationale.Enabled = True
        End If
    End Sub
End Class
