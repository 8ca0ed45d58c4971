Imports LAWST.Collections
Imports LAWST.Enumerations

Public Class ucTransAssetTypeEditControl

    ''' <summary>
    ''' Raised when an action is refused, such as removing the last configuration.
    ''' </summary>
    Public Event UserWarning(ByVal sender As Object, ByVal args As clsUserMessageEventArgs)

    'constructor
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.comboCategory.DataBindings.Add("SelectedItem", Me.bs_transAssetTypes, "category", True, DataSourceUpdateMode.OnPropertyChanged)

        'delegate for supply type removed
        AddHandler clsMain.dataManager.SupplyTypes.supplyTypeRemoved, AddressOf ch
    End Sub

    ''' <summary>
    ''' Must run before populate, which looks up the asset type in this binding source.
    ''' </summary>
    Friend Sub setDataSources()
        'set data sources
        ' Mono drops the DataMember that the designer sets before bs_configurations' DataSource,
        ' so the configurations are bound again once the asset types are there.
        Me.bs_configurations.DataSource = Nothing
        Me.bs_transAssetTypes.DataSource = clsMain.dataManager.TransAssetTypes
        Me.bs_configurations.DataMember = "Configurations"
        Me.bs_configurations.DataSource = Me.bs_transAssetTypes
        ' The combo lists the enum values themselves, which the constructor binds through
        ' SelectedItem to the type's category.
        Me.comboCategory.DataSource = [Enum].GetValues(GetType(clsEnumerations.eTransAssetCategory))

    End Sub

    ''' <summary>
    ''' populate uc to correspond to Transportation Asset object
    ''' </summary>
    ''' <param name="transAssetType"></param>
    ''' <remarks></remarks>
    Friend Sub populate(ByRef transAssetType As clsTransportationAssetType)
        'populate bound controls

        If clsMain.dataManager.TransAssetTypes Is Nothing Or transAssetType Is Nothing Then
            Return
        End If

        'get index of transportation asset object in our binding source
        Dim index = Me.bs_transAssetTypes.IndexOf(transAssetType)
        Me.bs_transAssetTypes.Position = index

        'populate fuel and configuration data, set checkboxes
        populateFuelAndConfig()
        populateDomainExclusionChecks()
    End Sub

    ''' <summary>
    ''' The row is matched to its supply type by name through the "Supply Type" column. Both column
    ''' names must stay the same as in populateFuelAndConfig.
    ''' </summary>
    Private Sub maxLoadDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles maxLoadDataGridView.CellEndEdit
        'when user changes data in the data grid view, update supply type object value.

        'need to set max load value
        Dim supplyType As clsSupplyType = clsMain.dataManager.SupplyTypes.Item(Me.maxLoadDataGridView.Rows(e.RowIndex).Cells("Supply Type").Value)
        'get corresponding supply type object, set its value.
        Dim val As Double = Me.maxLoadDataGridView.Rows(e.RowIndex).Cells("Max Load (kg or L)").Value

        Me.bs_configurations.Current.MaxLoad(supplyType) = val
    End Sub

    Private Sub maxLoadDataGridView_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles maxLoadDataGridView.CellValidating

        Dim headerText As String = Me.maxLoadDataGridView.Columns(e.ColumnIndex).HeaderText

        ' Double check we are looking at the right column before validating.
        If headerText = "Supply Type" Then Return

        'validate the cell input data
        If Not IsNumeric(e.FormattedValue) Then
            MsgBox("You must enter a numeric value.")
            e.Cancel = True
            ' Discards the typed text and shows the cell's stored value again.
            Me.maxLoadDataGridView.RefreshEdit()
            Return
        End If

        If e.FormattedValue < 0 Then
            MsgBox("Priority must be >= 0.")
            e.Cancel = True
        End If

        'cancel edit; redraw whole row, restoring original value.
        If e.Cancel Then Me.maxLoadDataGridView.Refresh()

    End Sub

    Private Sub txtAvailability_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAvailability.KeyPress, txtDescription.KeyPress, txtAvgSpeed.KeyPress, txtFuelEfficiency.KeyPress, txtMaxRange.KeyPress

        ' Text bindings commit when the control is validated, so moving focus on Enter saves the
        ' typed value.
        If e.KeyChar = ControlChars.Cr Then
            'set focus to label so the control will lose focus when enter key is pressed
            Me.lblName.Select()
        End If

    End Sub

    ''' <summary>
    ''' populateFuelAndConfig sets SelectedItem, which raises this event. When visible, that writes
    ''' the configuration's own fuel type back to it.
    ''' </summary>
    Private Sub comboFuelType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboFuelType.SelectedIndexChanged
        'update configuration fuel type value if needed
        If Me.Visible = False Then Return
        Me.bs_configurations.Current.FuelType = Me.comboFuelType.SelectedItem
    End Sub

    ''' <summary>
    ''' Any change of selected configuration re-runs populate, so the fuel combo, max load grid and
    ''' terrain checkboxes always follow the configuration picked in ComboBoxOpModes.
    ''' </summary>
    Private Sub ConfigurationsBindingSource_CurrentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bs_configurations.CurrentChanged
        'execute if combobox selection changes
        populate(bs_transAssetTypes.Current)
    End Sub

    Private Sub ButtonConfigDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonConfigDelete.Click

        Dim transAsset As clsTransportationAssetType = Me.bs_transAssetTypes.Current, timeOfUse As clsTransportationConfiguration


        'Do not delete the only remaining configuration
        If transAsset.Configurations.Count = 1 Then
            'raise user warning
            RaiseEvent UserWarning(Me, New clsUserMessageEventArgs("There is only one configuration remaining. It cannot be deleted."))
            Return
        End If

        'get the selected configuration object
        timeOfUse = Me.bs_configurations.Current

        'remove configuration from transportation asset
        transAsset.Configurations.Remove(timeOfUse)

        'reset binding source
        resetDataBindings()
        ' After removal, the first configuration is selected.
        Me.bs_configurations.Position = 0
    End Sub

    Private Sub ButtonAddConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddConfig.Click
        'add new configuration to the transportation asset
        Dim config As New clsTransportationConfiguration
        Dim transAssetType As clsTransportationAssetType = Me.bs_transAssetTypes.Current

        'set link to parent transportation asset
        config.TransportationAssetType = transAssetType

        'add configuration to assets configuration collection
        transAssetType.Configurations.Add(config)

        'prompt user for name
        Dim newName As String = InputBox("New configuration name: ", "Create new configuration", "New Configuration")
        config.Name = newName

        'reset data sources
        resetDataBindings()
        ' Set after resetDataBindings so the new configuration ends up selected. It is added to
        ' the collection before the name prompt, so it is kept whatever name is returned.
        Me.bs_configurations.Position = Me.bs_configurations.IndexOf(config)
    End Sub


    ''' <summary>
    ''' populateDomainExclusionChecks sets Checked, which raises this handler. The Contains test
    ''' keeps each mode in DomainExclusions at most once when that happens.
    ''' </summary>
    Private Sub DomainCheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkNoSea.CheckedChanged, checkNoXC.CheckedChanged, checkNoHiway.CheckedChanged

        Dim config As clsTransportationConfiguration, cb As CheckBox
        config = Me.bs_configurations.Current
        cb = sender

        If cb.Equals(Me.checkNoSea) Then
            If Me.checkNoSea.Checked = True Then
                If config.DomainExclusions.Contains(clsEnumerations.eNetworkMode.SEA) = False Then config.DomainExclusions.Add(clsEnumerations.eNetworkMode.SEA)
            Else
                config.DomainExclusions.Remove(clsEnumerations.eNetworkMode.SEA)
            End If
        End If

        If cb.Equals(Me.checkNoXC) Then
            If Me.checkNoXC.Checked = True Then
                If config.DomainExclusions.Contains(clsEnumerations.eNetworkMode.CROSS_COUNTRY) = False Then config.DomainExclusions.Add(clsEnumerations.eNetworkMode.CROSS_COUNTRY)
            Else
                config.DomainExclusions.Remove(clsEnumerations.eNetworkMode.CROSS_COUNTRY)
            End If
        End If

        If cb.Equals(Me.checkNoHiway) Then
            If Me.checkNoHiway.Checked = True Then
                If config.DomainExclusions.Contains(clsEnumerations.eNetworkMode.HIGHWAY) = False Then config.DomainExclusions.Add(clsEnumerations.eNetworkMode.HIGHWAY)
            Else
                config.DomainExclusions.Remove(clsEnumerations.eNetworkMode.HIGHWAY)
            End If
        End If

    End Sub
    ''' <summary>
    ''' ResetBindings(False) refreshes values only. The grid and fuel combo are rebuilt separately
    ''' because they are not bound to the configuration.
    ''' </summary>
    Public Sub resetDataBindings()
        Me.bs_transAssetTypes.ResetBindings(False)
        Me.bs_configurations.ResetBindings(False)

        'update maxload values from configuration bs_configurations
        populateFuelAndConfig()
        'Refresh
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' sets controls enabled/disabled when user edit mode enabled/disabled
    ''' </summary>
    ''' <param name="val"></param>
    ''' <remarks></remarks>
    Public Sub allowEdit(ByVal val As Boolean)
        ' Unlocked, every control in the panel is enabled.
        If val = True Then
            For Each ctrl As Control In Me.TableLayoutPanel1.Controls
                ctrl.Enabled = True

                If ctrl.Name = Me.maxLoadDataGridView.Name Then Me.maxLoadDataGridView.ReadOnly = False
            Next
        Else


            ' Locked, the grid stays enabled but read-only. The name, description and
            ' configuration selector stay enabled, so configurations can still be browsed.
            For Each ctrl As Control In Me.TableLayoutPanel1.Controls
                If ctrl.Name = Me.maxLoadDataGridView.Name Then
                    Me.maxLoadDataGridView.ReadOnly = True
                ElseIf ctrl.Name = Me.lblName.Name OrElse ctrl.Name = Me.txtDescription.Name OrElse ctrl.Name = Me.lblDescription.Name OrElse ctrl.Name = Me.ComboBoxOpModes.Name Then
                    ctrl.Enabled = True
                Else
                    ctrl.Enabled = False
                End If
            Next
        End If

    End Sub

    Private Sub populateDomainExclusionChecks()
        'set checkboxes
        Dim config As clsTransportationConfiguration = Me.bs_configurations.Current
        Me.checkNoSea.Checked = config.DomainExclusions.Contains(clsEnumerations.eNetworkMode.SEA)
        Me.checkNoXC.Checked = config.DomainExclusions.Contains(clsEnumerations.eNetworkMode.CROSS_COUNTRY)
        Me.checkNoHiway.Checked = config.DomainExclusions.Contains(clsEnumerations.eNetworkMode.HIGHWAY)
    End Sub

    ''' <summary>
    ''' reset data sources for combobox, fuel controls, configuration controls, and datagridview
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub populateFuelAndConfig()

        ' The grid gets a new DataTable built from the current configuration, not a binding to it.
        ' Edits reach the configuration only through CellEndEdit, so this must be rerun whenever
        ' the configuration or the supply types change.
        Dim dt As DataTable, dm As clsDataManager = clsMain.dataManager, dr As DataRow, dc As DataColumn
        Me.comboFuelType.Items.Clear()
        For Each st As clsSupplyType In dm.SupplyTypes
            If st.IsFuel Then
                Me.comboFuelType.Items.Add(st)
            End If
        Next

        ' Items.Clear leaves no selection, so a configuration without a fuel type shows an empty
        ' fuel combo.
        If Me.bs_configurations.Current.FuelType Is Nothing = False Then Me.comboFuelType.SelectedItem = Me.bs_configurations.Current.FuelType

        dt = New DataTable
        'create Name column
        dc = New DataColumn("Supply Type", GetType(String))
        dc.ReadOnly = True
        dt.Columns.Add(dc)
        'create max load column
        dc = New DataColumn("Max Load (kg or L)", GetType(Double))
        dt.Columns.Add(dc)

        For Each st As clsSupplyType In dm.SupplyTypes
            dr = dt.NewRow
            dr("Supply Type") = st.Name
            dr("Max Load (kg or L)") = Me.bs_configurations.Current.MaxLoad(st)
            dt.Rows.Add(dr)
        Next


        Me.maxLoadDataGridView.DataSource = dt
    End Sub

    ''' <summary>
    ''' Runs when a supply type is removed, so it drops out of the fuel combo and the grid.
    ''' </summary>
    Private Sub ch()
        ' A replaced edit control is disposed, but its handlers stay on the game's collections.
        If IsDisposed Then Return
        resetDataBindings()
    End Sub
End Class
