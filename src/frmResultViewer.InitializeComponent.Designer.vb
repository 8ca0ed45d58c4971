Partial Class frmResultViewer
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BindingSourceUnitHistory = New System.Windows.Forms.BindingSource(Me.components)
        Me.ResultDataSet = New LAWST.ResultDataSet()
        Me.BindingSourceLogSupply = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingSourceLogTrans = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabControlResult = New System.Windows.Forms.TabControl()
        Me.TabPageUnitHistory = New System.Windows.Forms.TabPage()
        Me.DataGridView4 = New System.Windows.Forms.DataGridView()
        Me.TabPageLogSupply = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TabPageLogTrans = New System.Windows.Forms.TabPage()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DayDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitNameDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransportTypeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantityTransportDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PoolAvailabilityDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PoolUsageDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UtilizationDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UtilizationSlackDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPageRequests = New System.Windows.Forms.TabPage()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DayDataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OriginatingUnitDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SupplyTypeDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequestedAmountDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FilledAmountDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnfilledAmountDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OriginationLevelDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PriorityDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FuelExpendedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BindingSourceRequest = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabPageTransDelv = New System.Windows.Forms.TabPage()
        Me.DataGridView5 = New System.Windows.Forms.DataGridView()
        Me.TransportDeliveryIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequestIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DayDataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SupplyingLogNodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransportTypeDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransportConfigurationDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeliveredAmountDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeliveredWeightDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FuelTypeExpendedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FuelAmountExpendedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DistanceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SortiesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransportTimeSpentDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SortieDurationPerDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ScriptedDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.BindingSourceTransDelivery = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabPageRequestComplex = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView6 = New System.Windows.Forms.DataGridView()
        Me.IDDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DayDataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OriginatingUnitDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SupplyTypeDataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequestedAmountDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FilledAmountDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnfilledAmountDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OriginationLevelDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PriorityDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FuelExpendedDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabsDelivery = New System.Windows.Forms.TabControl()
        Me.TabPageIncrement = New System.Windows.Forms.TabPage()
        Me.DataGridView9 = New System.Windows.Forms.DataGridView()
        Me.RequestIDDataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DayDataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeliveredAmountDataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BindingSourceFKScriptedIncrement = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabPageTrans = New System.Windows.Forms.TabPage()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView7 = New System.Windows.Forms.DataGridView()
        Me.TransportDeliveryIDDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequestIDDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DayDataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SupplyingLogNodeDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransportTypeDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransportConfigurationDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeliveredAmountDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeliveredWeightDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FuelTypeExpendedDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FuelAmountExpendedDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DistanceDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SortiesDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransportTimeSpentDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SortieDurationPerDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ScriptedDataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.BindingSourceFKTransport = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridView11 = New System.Windows.Forms.DataGridView()
        Me.ArcIDDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FKTransportDeliveriesDeliveryArcsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabPagePiped = New System.Windows.Forms.TabPage()
        Me.DataGridView8 = New System.Windows.Forms.DataGridView()
        Me.RequestIDDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DayDataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PipelineDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SupplyingLogNodeDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeliveredAmountDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DistanceDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BindingSourceFKPipeline = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabPageArcs = New System.Windows.Forms.TabPage()
        Me.DataGridView10 = New System.Windows.Forms.DataGridView()
        Me.ArcIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DayDataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IsOpenDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TrafficLimitDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrafficFlowedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrafficSlackDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UtilizationDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ArcHistoryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DataGridView12 = New System.Windows.Forms.DataGridView()
        Me.DayDataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PipelineNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FromLogNodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToUnitDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SupplyTypeDataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OpenDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DistanceDataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ThroughputDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FlowedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UtilizationDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PipelineHistoryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PipelineDeliveriesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DayDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitNameDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SupplyTypeDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OnHandAmountDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StorageCapacityDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PpnStorageFullDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PpnStorageEmptyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ThroughputLimitDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FlowAmountDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PpnFlowDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PpnFlowSlackDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AverageFuelSpendDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AverageDistanceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AverageTravelTimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DayDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SupplyTypeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitTypeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequiredDaysSupplyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequiredAmountDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequestedAmountDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FilledAmountDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnfilledAmountDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OnHandAmountDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequestedDOSDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FilledDOSDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnfilledDOSDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OnHandDOSDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AverageFuelSpendDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AverageDistanceDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AverageTravelTimeDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.BindingSourceUnitHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSourceLogSupply, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSourceLogTrans, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlResult.SuspendLayout()
        Me.TabPageUnitHistory.SuspendLayout()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageLogSupply.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageLogTrans.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageRequests.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSourceRequest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageTransDelv.SuspendLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSourceTransDelivery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageRequestComplex.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabsDelivery.SuspendLayout()
        Me.TabPageIncrement.SuspendLayout()
        CType(Me.DataGridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSourceFKScriptedIncrement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageTrans.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.DataGridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSourceFKTransport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FKTransportDeliveriesDeliveryArcsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPagePiped.SuspendLayout()
        CType(Me.DataGridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSourceFKPipeline, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageArcs.SuspendLayout()
        CType(Me.DataGridView10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcHistoryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.DataGridView12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PipelineHistoryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PipelineDeliveriesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BindingSourceUnitHistory
        '
        Me.BindingSourceUnitHistory.DataMember = "UnitHistory"
        Me.BindingSourceUnitHistory.DataSource = Me.ResultDataSet
        '
        'ResultDataSet
        '
        Me.ResultDataSet.DataSetName = "ResultDataSet"
        Me.ResultDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingSourceLogSupply
        '
        Me.BindingSourceLogSupply.DataMember = "LogNodeSupplyHistory"
        Me.BindingSourceLogSupply.DataSource = Me.ResultDataSet
        '
        'BindingSourceLogTrans
        '
        Me.BindingSourceLogTrans.DataMember = "LognodeTransportHistory"
        Me.BindingSourceLogTrans.DataSource = Me.ResultDataSet
        '
        'TabControlResult
        '
        Me.TabControlResult.Controls.Add(Me.TabPageUnitHistory)
        Me.TabControlResult.Controls.Add(Me.TabPageLogSupply)
        Me.TabControlResult.Controls.Add(Me.TabPageLogTrans)
        Me.TabControlResult.Controls.Add(Me.TabPageRequests)
        Me.TabControlResult.Controls.Add(Me.TabPageTransDelv)
        Me.TabControlResult.Controls.Add(Me.TabPageRequestComplex)
        Me.TabControlResult.Controls.Add(Me.TabPageArcs)
        Me.TabControlResult.Controls.Add(Me.TabPage1)
        Me.TabControlResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlResult.Location = New System.Drawing.Point(0, 0)
        Me.TabControlResult.Name = "TabControlResult"
        Me.TabControlResult.SelectedIndex = 0
        Me.TabControlResult.Size = New System.Drawing.Size(830, 460)
        Me.TabControlResult.TabIndex = 0
        '
        'TabPageUnitHistory
        '
        Me.TabPageUnitHistory.Controls.Add(Me.DataGridView4)
        Me.TabPageUnitHistory.Location = New System.Drawing.Point(4, 22)
        Me.TabPageUnitHistory.Name = "TabPageUnitHistory"
        Me.TabPageUnitHistory.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageUnitHistory.Size = New System.Drawing.Size(822, 434)
        Me.TabPageUnitHistory.TabIndex = 0
        Me.TabPageUnitHistory.Text = "Unit History"
        Me.TabPageUnitHistory.UseVisualStyleBackColor = True
        '
        'DataGridView4
        '
        Me.DataGridView4.AllowUserToAddRows = False
        Me.DataGridView4.AllowUserToDeleteRows = False
        Me.DataGridView4.AutoGenerateColumns = False
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DayDataGridViewTextBoxColumn, Me.UnitNameDataGridViewTextBoxColumn, Me.SupplyTypeDataGridViewTextBoxColumn, Me.UnitTypeDataGridViewTextBoxColumn, Me.RequiredDaysSupplyDataGridViewTextBoxColumn, Me.RequiredAmountDataGridViewTextBoxColumn, Me.RequestedAmountDataGridViewTextBoxColumn, Me.FilledAmountDataGridViewTextBoxColumn, Me.UnfilledAmountDataGridViewTextBoxColumn, Me.OnHandAmountDataGridViewTextBoxColumn, Me.RequestedDOSDataGridViewTextBoxColumn, Me.FilledDOSDataGridViewTextBoxColumn, Me.UnfilledDOSDataGridViewTextBoxColumn, Me.OnHandDOSDataGridViewTextBoxColumn, Me.AverageFuelSpendDataGridViewTextBoxColumn1, Me.AverageDistanceDataGridViewTextBoxColumn1, Me.AverageTravelTimeDataGridViewTextBoxColumn1})
        Me.DataGridView4.DataSource = Me.BindingSourceUnitHistory
        Me.DataGridView4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView4.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.ReadOnly = True
        Me.DataGridView4.Size = New System.Drawing.Size(816, 428)
        Me.DataGridView4.TabIndex = 0
        '
        'TabPageLogSupply
        '
        Me.TabPageLogSupply.Controls.Add(Me.DataGridView1)
        Me.TabPageLogSupply.Location = New System.Drawing.Point(4, 22)
        Me.TabPageLogSupply.Name = "TabPageLogSupply"
        Me.TabPageLogSupply.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageLogSupply.Size = New System.Drawing.Size(822, 434)
        Me.TabPageLogSupply.TabIndex = 1
        Me.TabPageLogSupply.Text = "Log Node Supply"
        Me.TabPageLogSupply.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DayDataGridViewTextBoxColumn1, Me.UnitNameDataGridViewTextBoxColumn1, Me.SupplyTypeDataGridViewTextBoxColumn1, Me.OnHandAmountDataGridViewTextBoxColumn1, Me.StorageCapacityDataGridViewTextBoxColumn, Me.PpnStorageFullDataGridViewTextBoxColumn, Me.PpnStorageEmptyDataGridViewTextBoxColumn, Me.ThroughputLimitDataGridViewTextBoxColumn, Me.FlowAmountDataGridViewTextBoxColumn, Me.PpnFlowDataGridViewTextBoxColumn, Me.PpnFlowSlackDataGridViewTextBoxColumn, Me.AverageFuelSpendDataGridViewTextBoxColumn, Me.AverageDistanceDataGridViewTextBoxColumn, Me.AverageTravelTimeDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.BindingSourceLogSupply
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(816, 428)
        Me.DataGridView1.TabIndex = 0
        '
        'TabPageLogTrans
        '
        Me.TabPageLogTrans.Controls.Add(Me.DataGridView2)
        Me.TabPageLogTrans.Location = New System.Drawing.Point(4, 22)
        Me.TabPageLogTrans.Name = "TabPageLogTrans"
        Me.TabPageLogTrans.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageLogTrans.Size = New System.Drawing.Size(822, 434)
        Me.TabPageLogTrans.TabIndex = 2
        Me.TabPageLogTrans.Text = "Log Node Transport"
        Me.TabPageLogTrans.UseVisualStyleBackColor = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DayDataGridViewTextBoxColumn2, Me.UnitNameDataGridViewTextBoxColumn2, Me.TransportTypeDataGridViewTextBoxColumn, Me.QuantityTransportDataGridViewTextBoxColumn, Me.PoolAvailabilityDataGridViewTextBoxColumn, Me.PoolUsageDataGridViewTextBoxColumn, Me.UtilizationDataGridViewTextBoxColumn, Me.UtilizationSlackDataGridViewTextBoxColumn})
        Me.DataGridView2.DataSource = Me.BindingSourceLogTrans
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Size = New System.Drawing.Size(816, 428)
        Me.DataGridView2.TabIndex = 0
        '
        'DayDataGridViewTextBoxColumn2
        '
        Me.DayDataGridViewTextBoxColumn2.DataPropertyName = "Day"
        Me.DayDataGridViewTextBoxColumn2.HeaderText = "Day"
        Me.DayDataGridViewTextBoxColumn2.Name = "DayDataGridViewTextBoxColumn2"
        Me.DayDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'UnitNameDataGridViewTextBoxColumn2
        '
        Me.UnitNameDataGridViewTextBoxColumn2.DataPropertyName = "UnitName"
        Me.UnitNameDataGridViewTextBoxColumn2.HeaderText = "UnitName"
        Me.UnitNameDataGridViewTextBoxColumn2.Name = "UnitNameDataGridViewTextBoxColumn2"
        Me.UnitNameDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'TransportTypeDataGridViewTextBoxColumn
        '
        Me.TransportTypeDataGridViewTextBoxColumn.DataPropertyName = "TransportType"
        Me.TransportTypeDataGridViewTextBoxColumn.HeaderText = "TransportType"
        Me.TransportTypeDataGridViewTextBoxColumn.Name = "TransportTypeDataGridViewTextBoxColumn"
        Me.TransportTypeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'QuantityTransportDataGridViewTextBoxColumn
        '
        Me.QuantityTransportDataGridViewTextBoxColumn.DataPropertyName = "QuantityTransport"
        Me.QuantityTransportDataGridViewTextBoxColumn.HeaderText = "QuantityTransport"
        Me.QuantityTransportDataGridViewTextBoxColumn.Name = "QuantityTransportDataGridViewTextBoxColumn"
        Me.QuantityTransportDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PoolAvailabilityDataGridViewTextBoxColumn
        '
        Me.PoolAvailabilityDataGridViewTextBoxColumn.DataPropertyName = "PoolAvailability"
        Me.PoolAvailabilityDataGridViewTextBoxColumn.HeaderText = "PoolAvailability"
        Me.PoolAvailabilityDataGridViewTextBoxColumn.Name = "PoolAvailabilityDataGridViewTextBoxColumn"
        Me.PoolAvailabilityDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PoolUsageDataGridViewTextBoxColumn
        '
        Me.PoolUsageDataGridViewTextBoxColumn.DataPropertyName = "PoolUsage"
        Me.PoolUsageDataGridViewTextBoxColumn.HeaderText = "PoolUsage"
        Me.PoolUsageDataGridViewTextBoxColumn.Name = "PoolUsageDataGridViewTextBoxColumn"
        Me.PoolUsageDataGridViewTextBoxColumn.ReadOnly = True
        '
        'UtilizationDataGridViewTextBoxColumn
        '
        Me.UtilizationDataGridViewTextBoxColumn.DataPropertyName = "Utilization"
        Me.UtilizationDataGridViewTextBoxColumn.HeaderText = "Utilization"
        Me.UtilizationDataGridViewTextBoxColumn.Name = "UtilizationDataGridViewTextBoxColumn"
        Me.UtilizationDataGridViewTextBoxColumn.ReadOnly = True
        '
        'UtilizationSlackDataGridViewTextBoxColumn
        '
        Me.UtilizationSlackDataGridViewTextBoxColumn.DataPropertyName = "UtilizationSlack"
        Me.UtilizationSlackDataGridViewTextBoxColumn.HeaderText = "UtilizationSlack"
        Me.UtilizationSlackDataGridViewTextBoxColumn.Name = "UtilizationSlackDataGridViewTextBoxColumn"
        Me.UtilizationSlackDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TabPageRequests
        '
        Me.TabPageRequests.Controls.Add(Me.DataGridView3)
        Me.TabPageRequests.Location = New System.Drawing.Point(4, 22)
        Me.TabPageRequests.Name = "TabPageRequests"
        Me.TabPageRequests.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageRequests.Size = New System.Drawing.Size(822, 434)
        Me.TabPageRequests.TabIndex = 3
        Me.TabPageRequests.Text = "Requests"
        Me.TabPageRequests.UseVisualStyleBackColor = True
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AutoGenerateColumns = False
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDataGridViewTextBoxColumn, Me.DayDataGridViewTextBoxColumn3, Me.OriginatingUnitDataGridViewTextBoxColumn, Me.SupplyTypeDataGridViewTextBoxColumn2, Me.RequestedAmountDataGridViewTextBoxColumn1, Me.FilledAmountDataGridViewTextBoxColumn1, Me.UnfilledAmountDataGridViewTextBoxColumn1, Me.OriginationLevelDataGridViewTextBoxColumn, Me.PriorityDataGridViewTextBoxColumn, Me.FuelExpendedDataGridViewTextBoxColumn})
        Me.DataGridView3.DataSource = Me.BindingSourceRequest
        Me.DataGridView3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView3.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.Size = New System.Drawing.Size(816, 428)
        Me.DataGridView3.TabIndex = 0
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        Me.IDDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DayDataGridViewTextBoxColumn3
        '
        Me.DayDataGridViewTextBoxColumn3.DataPropertyName = "Day"
        Me.DayDataGridViewTextBoxColumn3.HeaderText = "Day"
        Me.DayDataGridViewTextBoxColumn3.Name = "DayDataGridViewTextBoxColumn3"
        Me.DayDataGridViewTextBoxColumn3.ReadOnly = True
        '
        'OriginatingUnitDataGridViewTextBoxColumn
        '
        Me.OriginatingUnitDataGridViewTextBoxColumn.DataPropertyName = "OriginatingUnit"
        Me.OriginatingUnitDataGridViewTextBoxColumn.HeaderText = "OriginatingUnit"
        Me.OriginatingUnitDataGridViewTextBoxColumn.Name = "OriginatingUnitDataGridViewTextBoxColumn"
        Me.OriginatingUnitDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SupplyTypeDataGridViewTextBoxColumn2
        '
        Me.SupplyTypeDataGridViewTextBoxColumn2.DataPropertyName = "SupplyType"
        Me.SupplyTypeDataGridViewTextBoxColumn2.HeaderText = "SupplyType"
        Me.SupplyTypeDataGridViewTextBoxColumn2.Name = "SupplyTypeDataGridViewTextBoxColumn2"
        Me.SupplyTypeDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'RequestedAmountDataGridViewTextBoxColumn1
        '
        Me.RequestedAmountDataGridViewTextBoxColumn1.DataPropertyName = "RequestedAmount"
        Me.RequestedAmountDataGridViewTextBoxColumn1.HeaderText = "RequestedAmount"
        Me.RequestedAmountDataGridViewTextBoxColumn1.Name = "RequestedAmountDataGridViewTextBoxColumn1"
        Me.RequestedAmountDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'FilledAmountDataGridViewTextBoxColumn1
        '
        Me.FilledAmountDataGridViewTextBoxColumn1.DataPropertyName = "FilledAmount"
        Me.FilledAmountDataGridViewTextBoxColumn1.HeaderText = "FilledAmount"
        Me.FilledAmountDataGridViewTextBoxColumn1.Name = "FilledAmountDataGridViewTextBoxColumn1"
        Me.FilledAmountDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'UnfilledAmountDataGridViewTextBoxColumn1
        '
        Me.UnfilledAmountDataGridViewTextBoxColumn1.DataPropertyName = "UnfilledAmount"
        Me.UnfilledAmountDataGridViewTextBoxColumn1.HeaderText = "UnfilledAmount"
        Me.UnfilledAmountDataGridViewTextBoxColumn1.Name = "UnfilledAmountDataGridViewTextBoxColumn1"
        Me.UnfilledAmountDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'OriginationLevelDataGridViewTextBoxColumn
        '
        Me.OriginationLevelDataGridViewTextBoxColumn.DataPropertyName = "OriginationLevel"
        Me.OriginationLevelDataGridViewTextBoxColumn.HeaderText = "OriginationLevel"
        Me.OriginationLevelDataGridViewTextBoxColumn.Name = "OriginationLevelDataGridViewTextBoxColumn"
        Me.OriginationLevelDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PriorityDataGridViewTextBoxColumn
        '
        Me.PriorityDataGridViewTextBoxColumn.DataPropertyName = "Priority"
        Me.PriorityDataGridViewTextBoxColumn.HeaderText = "Priority"
        Me.PriorityDataGridViewTextBoxColumn.Name = "PriorityDataGridViewTextBoxColumn"
        Me.PriorityDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FuelExpendedDataGridViewTextBoxColumn
        '
        Me.FuelExpendedDataGridViewTextBoxColumn.DataPropertyName = "FuelExpended"
        Me.FuelExpendedDataGridViewTextBoxColumn.HeaderText = "FuelExpended"
        Me.FuelExpendedDataGridViewTextBoxColumn.Name = "FuelExpendedDataGridViewTextBoxColumn"
        Me.FuelExpendedDataGridViewTextBoxColumn.ReadOnly = True
        '
        'BindingSourceRequest
        '
        Me.BindingSourceRequest.DataMember = "SupplyRequests"
        Me.BindingSourceRequest.DataSource = Me.ResultDataSet
        '
        'TabPageTransDelv
        '
        Me.TabPageTransDelv.Controls.Add(Me.DataGridView5)
        Me.TabPageTransDelv.Location = New System.Drawing.Point(4, 22)
        Me.TabPageTransDelv.Name = "TabPageTransDelv"
        Me.TabPageTransDelv.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageTransDelv.Size = New System.Drawing.Size(822, 434)
        Me.TabPageTransDelv.TabIndex = 4
        Me.TabPageTransDelv.Text = "Transport Delivery"
        Me.TabPageTransDelv.UseVisualStyleBackColor = True
        '
        'DataGridView5
        '
        Me.DataGridView5.AllowUserToAddRows = False
        Me.DataGridView5.AllowUserToDeleteRows = False
        Me.DataGridView5.AutoGenerateColumns = False
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TransportDeliveryIDDataGridViewTextBoxColumn, Me.RequestIDDataGridViewTextBoxColumn, Me.DayDataGridViewTextBoxColumn4, Me.SupplyingLogNodeDataGridViewTextBoxColumn, Me.TransportTypeDataGridViewTextBoxColumn1, Me.TransportConfigurationDataGridViewTextBoxColumn, Me.DeliveredAmountDataGridViewTextBoxColumn, Me.DeliveredWeightDataGridViewTextBoxColumn, Me.FuelTypeExpendedDataGridViewTextBoxColumn, Me.FuelAmountExpendedDataGridViewTextBoxColumn, Me.DistanceDataGridViewTextBoxColumn, Me.SortiesDataGridViewTextBoxColumn, Me.TransportTimeSpentDataGridViewTextBoxColumn, Me.SortieDurationPerDataGridViewTextBoxColumn, Me.ScriptedDataGridViewCheckBoxColumn})
        Me.DataGridView5.DataSource = Me.BindingSourceTransDelivery
        Me.DataGridView5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView5.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.ReadOnly = True
        Me.DataGridView5.Size = New System.Drawing.Size(816, 428)
        Me.DataGridView5.TabIndex = 0
        '
        'TransportDeliveryIDDataGridViewTextBoxColumn
        '
        Me.TransportDeliveryIDDataGridViewTextBoxColumn.DataPropertyName = "TransportDeliveryID"
        Me.TransportDeliveryIDDataGridViewTextBoxColumn.HeaderText = "TransportDeliveryID"
        Me.TransportDeliveryIDDataGridViewTextBoxColumn.Name = "TransportDeliveryIDDataGridViewTextBoxColumn"
        Me.TransportDeliveryIDDataGridViewTextBoxColumn.ReadOnly = True
        '
        'RequestIDDataGridViewTextBoxColumn
        '
        Me.RequestIDDataGridViewTextBoxColumn.DataPropertyName = "RequestID"
        Me.RequestIDDataGridViewTextBoxColumn.HeaderText = "RequestID"
        Me.RequestIDDataGridViewTextBoxColumn.Name = "RequestIDDataGridViewTextBoxColumn"
        Me.RequestIDDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DayDataGridViewTextBoxColumn4
        '
        Me.DayDataGridViewTextBoxColumn4.DataPropertyName = "Day"
        Me.DayDataGridViewTextBoxColumn4.HeaderText = "Day"
        Me.DayDataGridViewTextBoxColumn4.Name = "DayDataGridViewTextBoxColumn4"
        Me.DayDataGridViewTextBoxColumn4.ReadOnly = True
        '
        'SupplyingLogNodeDataGridViewTextBoxColumn
        '
        Me.SupplyingLogNodeDataGridViewTextBoxColumn.DataPropertyName = "SupplyingLogNode"
        Me.SupplyingLogNodeDataGridViewTextBoxColumn.HeaderText = "SupplyingLogNode"
        Me.SupplyingLogNodeDataGridViewTextBoxColumn.Name = "SupplyingLogNodeDataGridViewTextBoxColumn"
        Me.SupplyingLogNodeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TransportTypeDataGridViewTextBoxColumn1
        '
        Me.TransportTypeDataGridViewTextBoxColumn1.DataPropertyName = "TransportType"
        Me.TransportTypeDataGridViewTextBoxColumn1.HeaderText = "TransportType"
        Me.TransportTypeDataGridViewTextBoxColumn1.Name = "TransportTypeDataGridViewTextBoxColumn1"
        Me.TransportTypeDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'TransportConfigurationDataGridViewTextBoxColumn
        '
        Me.TransportConfigurationDataGridViewTextBoxColumn.DataPropertyName = "TransportConfiguration"
        Me.TransportConfigurationDataGridViewTextBoxColumn.HeaderText = "TransportConfiguration"
        Me.TransportConfigurationDataGridViewTextBoxColumn.Name = "TransportConfigurationDataGridViewTextBoxColumn"
        Me.TransportConfigurationDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DeliveredAmountDataGridViewTextBoxColumn
        '
        Me.DeliveredAmountDataGridViewTextBoxColumn.DataPropertyName = "DeliveredAmount"
        Me.DeliveredAmountDataGridViewTextBoxColumn.HeaderText = "DeliveredAmount"
        Me.DeliveredAmountDataGridViewTextBoxColumn.Name = "DeliveredAmountDataGridViewTextBoxColumn"
        Me.DeliveredAmountDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DeliveredWeightDataGridViewTextBoxColumn
        '
        Me.DeliveredWeightDataGridViewTextBoxColumn.DataPropertyName = "DeliveredWeight"
        Me.DeliveredWeightDataGridViewTextBoxColumn.HeaderText = "DeliveredWeight"
        Me.DeliveredWeightDataGridViewTextBoxColumn.Name = "DeliveredWeightDataGridViewTextBoxColumn"
        Me.DeliveredWeightDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FuelTypeExpendedDataGridViewTextBoxColumn
        '
        Me.FuelTypeExpendedDataGridViewTextBoxColumn.DataPropertyName = "FuelTypeExpended"
        Me.FuelTypeExpendedDataGridViewTextBoxColumn.HeaderText = "FuelTypeExpended"
        Me.FuelTypeExpendedDataGridViewTextBoxColumn.Name = "FuelTypeExpendedDataGridViewTextBoxColumn"
        Me.FuelTypeExpendedDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FuelAmountExpendedDataGridViewTextBoxColumn
        '
        Me.FuelAmountExpendedDataGridViewTextBoxColumn.DataPropertyName = "FuelAmountExpended"
        Me.FuelAmountExpendedDataGridViewTextBoxColumn.HeaderText = "FuelAmountExpended"
        Me.FuelAmountExpendedDataGridViewTextBoxColumn.Name = "FuelAmountExpendedDataGridViewTextBoxColumn"
        Me.FuelAmountExpendedDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DistanceDataGridViewTextBoxColumn
        '
        Me.DistanceDataGridViewTextBoxColumn.DataPropertyName = "Distance"
        Me.DistanceDataGridViewTextBoxColumn.HeaderText = "Distance"
        Me.DistanceDataGridViewTextBoxColumn.Name = "DistanceDataGridViewTextBoxColumn"
        Me.DistanceDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SortiesDataGridViewTextBoxColumn
        '
        Me.SortiesDataGridViewTextBoxColumn.DataPropertyName = "Sorties"
        Me.SortiesDataGridViewTextBoxColumn.HeaderText = "Sorties"
        Me.SortiesDataGridViewTextBoxColumn.Name = "SortiesDataGridViewTextBoxColumn"
        Me.SortiesDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TransportTimeSpentDataGridViewTextBoxColumn
        '
        Me.TransportTimeSpentDataGridViewTextBoxColumn.DataPropertyName = "TransportTimeSpent"
        Me.TransportTimeSpentDataGridViewTextBoxColumn.HeaderText = "TransportTimeSpent"
        Me.TransportTimeSpentDataGridViewTextBoxColumn.Name = "TransportTimeSpentDataGridViewTextBoxColumn"
        Me.TransportTimeSpentDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SortieDurationPerDataGridViewTextBoxColumn
        '
        Me.SortieDurationPerDataGridViewTextBoxColumn.DataPropertyName = "SortieDurationPer"
        Me.SortieDurationPerDataGridViewTextBoxColumn.HeaderText = "SortieDurationPer"
        Me.SortieDurationPerDataGridViewTextBoxColumn.Name = "SortieDurationPerDataGridViewTextBoxColumn"
        Me.SortieDurationPerDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ScriptedDataGridViewCheckBoxColumn
        '
        Me.ScriptedDataGridViewCheckBoxColumn.DataPropertyName = "Scripted"
        Me.ScriptedDataGridViewCheckBoxColumn.HeaderText = "Scripted"
        Me.ScriptedDataGridViewCheckBoxColumn.Name = "ScriptedDataGridViewCheckBoxColumn"
        Me.ScriptedDataGridViewCheckBoxColumn.ReadOnly = True
        '
        'BindingSourceTransDelivery
        '
        Me.BindingSourceTransDelivery.DataMember = "TransportDeliveries"
        Me.BindingSourceTransDelivery.DataSource = Me.ResultDataSet
        '
        'TabPageRequestComplex
        '
        Me.TabPageRequestComplex.Controls.Add(Me.SplitContainer1)
        Me.TabPageRequestComplex.Location = New System.Drawing.Point(4, 22)
        Me.TabPageRequestComplex.Name = "TabPageRequestComplex"
        Me.TabPageRequestComplex.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageRequestComplex.Size = New System.Drawing.Size(822, 434)
        Me.TabPageRequestComplex.TabIndex = 5
        Me.TabPageRequestComplex.Text = "Request+Delivery"
        Me.TabPageRequestComplex.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView6)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabsDelivery)
        Me.SplitContainer1.Size = New System.Drawing.Size(816, 428)
        Me.SplitContainer1.SplitterDistance = 228
        Me.SplitContainer1.TabIndex = 0
        '
        'DataGridView6
        '
        Me.DataGridView6.AllowUserToAddRows = False
        Me.DataGridView6.AllowUserToDeleteRows = False
        Me.DataGridView6.AutoGenerateColumns = False
        Me.DataGridView6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDataGridViewTextBoxColumn1, Me.DayDataGridViewTextBoxColumn5, Me.OriginatingUnitDataGridViewTextBoxColumn1, Me.SupplyTypeDataGridViewTextBoxColumn3, Me.RequestedAmountDataGridViewTextBoxColumn2, Me.FilledAmountDataGridViewTextBoxColumn2, Me.UnfilledAmountDataGridViewTextBoxColumn2, Me.OriginationLevelDataGridViewTextBoxColumn1, Me.PriorityDataGridViewTextBoxColumn1, Me.FuelExpendedDataGridViewTextBoxColumn2})
        Me.DataGridView6.DataSource = Me.BindingSourceRequest
        Me.DataGridView6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView6.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView6.Name = "DataGridView6"
        Me.DataGridView6.ReadOnly = True
        Me.DataGridView6.Size = New System.Drawing.Size(816, 228)
        Me.DataGridView6.TabIndex = 0
        '
        'IDDataGridViewTextBoxColumn1
        '
        Me.IDDataGridViewTextBoxColumn1.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn1.Name = "IDDataGridViewTextBoxColumn1"
        Me.IDDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DayDataGridViewTextBoxColumn5
        '
        Me.DayDataGridViewTextBoxColumn5.DataPropertyName = "Day"
        Me.DayDataGridViewTextBoxColumn5.HeaderText = "Day"
        Me.DayDataGridViewTextBoxColumn5.Name = "DayDataGridViewTextBoxColumn5"
        Me.DayDataGridViewTextBoxColumn5.ReadOnly = True
        '
        'OriginatingUnitDataGridViewTextBoxColumn1
        '
        Me.OriginatingUnitDataGridViewTextBoxColumn1.DataPropertyName = "OriginatingUnit"
        Me.OriginatingUnitDataGridViewTextBoxColumn1.HeaderText = "OriginatingUnit"
        Me.OriginatingUnitDataGridViewTextBoxColumn1.Name = "OriginatingUnitDataGridViewTextBoxColumn1"
        Me.OriginatingUnitDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'SupplyTypeDataGridViewTextBoxColumn3
        '
        Me.SupplyTypeDataGridViewTextBoxColumn3.DataPropertyName = "SupplyType"
        Me.SupplyTypeDataGridViewTextBoxColumn3.HeaderText = "SupplyType"
        Me.SupplyTypeDataGridViewTextBoxColumn3.Name = "SupplyTypeDataGridViewTextBoxColumn3"
        Me.SupplyTypeDataGridViewTextBoxColumn3.ReadOnly = True
        '
        'RequestedAmountDataGridViewTextBoxColumn2
        '
        Me.RequestedAmountDataGridViewTextBoxColumn2.DataPropertyName = "RequestedAmount"
        Me.RequestedAmountDataGridViewTextBoxColumn2.HeaderText = "RequestedAmount"
        Me.RequestedAmountDataGridViewTextBoxColumn2.Name = "RequestedAmountDataGridViewTextBoxColumn2"
        Me.RequestedAmountDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'FilledAmountDataGridViewTextBoxColumn2
        '
        Me.FilledAmountDataGridViewTextBoxColumn2.DataPropertyName = "FilledAmount"
        Me.FilledAmountDataGridViewTextBoxColumn2.HeaderText = "FilledAmount"
        Me.FilledAmountDataGridViewTextBoxColumn2.Name = "FilledAmountDataGridViewTextBoxColumn2"
        Me.FilledAmountDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'UnfilledAmountDataGridViewTextBoxColumn2
        '
        Me.UnfilledAmountDataGridViewTextBoxColumn2.DataPropertyName = "UnfilledAmount"
        Me.UnfilledAmountDataGridViewTextBoxColumn2.HeaderText = "UnfilledAmount"
        Me.UnfilledAmountDataGridViewTextBoxColumn2.Name = "UnfilledAmountDataGridViewTextBoxColumn2"
        Me.UnfilledAmountDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'OriginationLevelDataGridViewTextBoxColumn1
        '
        Me.OriginationLevelDataGridViewTextBoxColumn1.DataPropertyName = "OriginationLevel"
        Me.OriginationLevelDataGridViewTextBoxColumn1.HeaderText = "OriginationLevel"
        Me.OriginationLevelDataGridViewTextBoxColumn1.Name = "OriginationLevelDataGridViewTextBoxColumn1"
        Me.OriginationLevelDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'PriorityDataGridViewTextBoxColumn1
        '
        Me.PriorityDataGridViewTextBoxColumn1.DataPropertyName = "Priority"
        Me.PriorityDataGridViewTextBoxColumn1.HeaderText = "Priority"
        Me.PriorityDataGridViewTextBoxColumn1.Name = "PriorityDataGridViewTextBoxColumn1"
        Me.PriorityDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'FuelExpendedDataGridViewTextBoxColumn2
        '
        Me.FuelExpendedDataGridViewTextBoxColumn2.DataPropertyName = "FuelExpended"
        Me.FuelExpendedDataGridViewTextBoxColumn2.HeaderText = "FuelExpended"
        Me.FuelExpendedDataGridViewTextBoxColumn2.Name = "FuelExpendedDataGridViewTextBoxColumn2"
        Me.FuelExpendedDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'TabsDelivery
        '
        Me.TabsDelivery.Controls.Add(Me.TabPageIncrement)
        Me.TabsDelivery.Controls.Add(Me.TabPageTrans)
        Me.TabsDelivery.Controls.Add(Me.TabPagePiped)
        Me.TabsDelivery.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabsDelivery.Location = New System.Drawing.Point(0, 0)
        Me.TabsDelivery.Name = "TabsDelivery"
        Me.TabsDelivery.SelectedIndex = 0
        Me.TabsDelivery.Size = New System.Drawing.Size(816, 196)
        Me.TabsDelivery.TabIndex = 1
        '
        'TabPageIncrement
        '
        Me.TabPageIncrement.Controls.Add(Me.DataGridView9)
        Me.TabPageIncrement.Location = New System.Drawing.Point(4, 22)
        Me.TabPageIncrement.Name = "TabPageIncrement"
        Me.TabPageIncrement.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageIncrement.Size = New System.Drawing.Size(808, 170)
        Me.TabPageIncrement.TabIndex = 0
        Me.TabPageIncrement.Text = "Increments"
        Me.TabPageIncrement.UseVisualStyleBackColor = True
        '
        'DataGridView9
        '
        Me.DataGridView9.AllowUserToAddRows = False
        Me.DataGridView9.AllowUserToDeleteRows = False
        Me.DataGridView9.AutoGenerateColumns = False
        Me.DataGridView9.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView9.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RequestIDDataGridViewTextBoxColumn3, Me.DayDataGridViewTextBoxColumn8, Me.DeliveredAmountDataGridViewTextBoxColumn3})
        Me.DataGridView9.DataSource = Me.BindingSourceFKScriptedIncrement
        Me.DataGridView9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView9.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView9.Name = "DataGridView9"
        Me.DataGridView9.ReadOnly = True
        Me.DataGridView9.Size = New System.Drawing.Size(802, 164)
        Me.DataGridView9.TabIndex = 0
        '
        'RequestIDDataGridViewTextBoxColumn3
        '
        Me.RequestIDDataGridViewTextBoxColumn3.DataPropertyName = "RequestID"
        Me.RequestIDDataGridViewTextBoxColumn3.HeaderText = "RequestID"
        Me.RequestIDDataGridViewTextBoxColumn3.Name = "RequestIDDataGridViewTextBoxColumn3"
        Me.RequestIDDataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DayDataGridViewTextBoxColumn8
        '
        Me.DayDataGridViewTextBoxColumn8.DataPropertyName = "Day"
        Me.DayDataGridViewTextBoxColumn8.HeaderText = "Day"
        Me.DayDataGridViewTextBoxColumn8.Name = "DayDataGridViewTextBoxColumn8"
        Me.DayDataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DeliveredAmountDataGridViewTextBoxColumn3
        '
        Me.DeliveredAmountDataGridViewTextBoxColumn3.DataPropertyName = "DeliveredAmount"
        Me.DeliveredAmountDataGridViewTextBoxColumn3.HeaderText = "DeliveredAmount"
        Me.DeliveredAmountDataGridViewTextBoxColumn3.Name = "DeliveredAmountDataGridViewTextBoxColumn3"
        Me.DeliveredAmountDataGridViewTextBoxColumn3.ReadOnly = True
        '
        'BindingSourceFKScriptedIncrement
        '
        Me.BindingSourceFKScriptedIncrement.DataMember = "FK_SupplyRequests_ScriptedIncrementDeliveries"
        Me.BindingSourceFKScriptedIncrement.DataSource = Me.BindingSourceRequest
        '
        'TabPageTrans
        '
        Me.TabPageTrans.Controls.Add(Me.SplitContainer2)
        Me.TabPageTrans.Location = New System.Drawing.Point(4, 22)
        Me.TabPageTrans.Name = "TabPageTrans"
        Me.TabPageTrans.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageTrans.Size = New System.Drawing.Size(808, 170)
        Me.TabPageTrans.TabIndex = 1
        Me.TabPageTrans.Text = "Transport Deliveries"
        Me.TabPageTrans.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.DataGridView7)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.DataGridView11)
        Me.SplitContainer2.Size = New System.Drawing.Size(802, 164)
        Me.SplitContainer2.SplitterDistance = 624
        Me.SplitContainer2.TabIndex = 1
        '
        'DataGridView7
        '
        Me.DataGridView7.AllowUserToAddRows = False
        Me.DataGridView7.AllowUserToDeleteRows = False
        Me.DataGridView7.AutoGenerateColumns = False
        Me.DataGridView7.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView7.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TransportDeliveryIDDataGridViewTextBoxColumn1, Me.RequestIDDataGridViewTextBoxColumn1, Me.DayDataGridViewTextBoxColumn6, Me.SupplyingLogNodeDataGridViewTextBoxColumn1, Me.TransportTypeDataGridViewTextBoxColumn2, Me.TransportConfigurationDataGridViewTextBoxColumn1, Me.DeliveredAmountDataGridViewTextBoxColumn1, Me.DeliveredWeightDataGridViewTextBoxColumn1, Me.FuelTypeExpendedDataGridViewTextBoxColumn1, Me.FuelAmountExpendedDataGridViewTextBoxColumn1, Me.DistanceDataGridViewTextBoxColumn1, Me.SortiesDataGridViewTextBoxColumn1, Me.TransportTimeSpentDataGridViewTextBoxColumn1, Me.SortieDurationPerDataGridViewTextBoxColumn1, Me.ScriptedDataGridViewCheckBoxColumn1})
        Me.DataGridView7.DataSource = Me.BindingSourceFKTransport
        Me.DataGridView7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView7.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView7.Name = "DataGridView7"
        Me.DataGridView7.ReadOnly = True
        Me.DataGridView7.Size = New System.Drawing.Size(624, 164)
        Me.DataGridView7.TabIndex = 0
        '
        'TransportDeliveryIDDataGridViewTextBoxColumn1
        '
        Me.TransportDeliveryIDDataGridViewTextBoxColumn1.DataPropertyName = "TransportDeliveryID"
        Me.TransportDeliveryIDDataGridViewTextBoxColumn1.HeaderText = "TransportDeliveryID"
        Me.TransportDeliveryIDDataGridViewTextBoxColumn1.Name = "TransportDeliveryIDDataGridViewTextBoxColumn1"
        Me.TransportDeliveryIDDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'RequestIDDataGridViewTextBoxColumn1
        '
        Me.RequestIDDataGridViewTextBoxColumn1.DataPropertyName = "RequestID"
        Me.RequestIDDataGridViewTextBoxColumn1.HeaderText = "RequestID"
        Me.RequestIDDataGridViewTextBoxColumn1.Name = "RequestIDDataGridViewTextBoxColumn1"
        Me.RequestIDDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DayDataGridViewTextBoxColumn6
        '
        Me.DayDataGridViewTextBoxColumn6.DataPropertyName = "Day"
        Me.DayDataGridViewTextBoxColumn6.HeaderText = "Day"
        Me.DayDataGridViewTextBoxColumn6.Name = "DayDataGridViewTextBoxColumn6"
        Me.DayDataGridViewTextBoxColumn6.ReadOnly = True
        '
        'SupplyingLogNodeDataGridViewTextBoxColumn1
        '
        Me.SupplyingLogNodeDataGridViewTextBoxColumn1.DataPropertyName = "SupplyingLogNode"
        Me.SupplyingLogNodeDataGridViewTextBoxColumn1.HeaderText = "SupplyingLogNode"
        Me.SupplyingLogNodeDataGridViewTextBoxColumn1.Name = "SupplyingLogNodeDataGridViewTextBoxColumn1"
        Me.SupplyingLogNodeDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'TransportTypeDataGridViewTextBoxColumn2
        '
        Me.TransportTypeDataGridViewTextBoxColumn2.DataPropertyName = "TransportType"
        Me.TransportTypeDataGridViewTextBoxColumn2.HeaderText = "TransportType"
        Me.TransportTypeDataGridViewTextBoxColumn2.Name = "TransportTypeDataGridViewTextBoxColumn2"
        Me.TransportTypeDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'TransportConfigurationDataGridViewTextBoxColumn1
        '
        Me.TransportConfigurationDataGridViewTextBoxColumn1.DataPropertyName = "TransportConfiguration"
        Me.TransportConfigurationDataGridViewTextBoxColumn1.HeaderText = "TransportConfiguration"
        Me.TransportConfigurationDataGridViewTextBoxColumn1.Name = "TransportConfigurationDataGridViewTextBoxColumn1"
        Me.TransportConfigurationDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DeliveredAmountDataGridViewTextBoxColumn1
        '
        Me.DeliveredAmountDataGridViewTextBoxColumn1.DataPropertyName = "DeliveredAmount"
        Me.DeliveredAmountDataGridViewTextBoxColumn1.HeaderText = "DeliveredAmount"
        Me.DeliveredAmountDataGridViewTextBoxColumn1.Name = "DeliveredAmountDataGridViewTextBoxColumn1"
        Me.DeliveredAmountDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DeliveredWeightDataGridViewTextBoxColumn1
        '
        Me.DeliveredWeightDataGridViewTextBoxColumn1.DataPropertyName = "DeliveredWeight"
        Me.DeliveredWeightDataGridViewTextBoxColumn1.HeaderText = "DeliveredWeight"
        Me.DeliveredWeightDataGridViewTextBoxColumn1.Name = "DeliveredWeightDataGridViewTextBoxColumn1"
        Me.DeliveredWeightDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'FuelTypeExpendedDataGridViewTextBoxColumn1
        '
        Me.FuelTypeExpendedDataGridViewTextBoxColumn1.DataPropertyName = "FuelTypeExpended"
        Me.FuelTypeExpendedDataGridViewTextBoxColumn1.HeaderText = "FuelTypeExpended"
        Me.FuelTypeExpendedDataGridViewTextBoxColumn1.Name = "FuelTypeExpendedDataGridViewTextBoxColumn1"
        Me.FuelTypeExpendedDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'FuelAmountExpendedDataGridViewTextBoxColumn1
        '
        Me.FuelAmountExpendedDataGridViewTextBoxColumn1.DataPropertyName = "FuelAmountExpended"
        Me.FuelAmountExpendedDataGridViewTextBoxColumn1.HeaderText = "FuelAmountExpended"
        Me.FuelAmountExpendedDataGridViewTextBoxColumn1.Name = "FuelAmountExpendedDataGridViewTextBoxColumn1"
        Me.FuelAmountExpendedDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DistanceDataGridViewTextBoxColumn1
        '
        Me.DistanceDataGridViewTextBoxColumn1.DataPropertyName = "Distance"
        Me.DistanceDataGridViewTextBoxColumn1.HeaderText = "Distance"
        Me.DistanceDataGridViewTextBoxColumn1.Name = "DistanceDataGridViewTextBoxColumn1"
        Me.DistanceDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'SortiesDataGridViewTextBoxColumn1
        '
        Me.SortiesDataGridViewTextBoxColumn1.DataPropertyName = "Sorties"
        Me.SortiesDataGridViewTextBoxColumn1.HeaderText = "Sorties"
        Me.SortiesDataGridViewTextBoxColumn1.Name = "SortiesDataGridViewTextBoxColumn1"
        Me.SortiesDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'TransportTimeSpentDataGridViewTextBoxColumn1
        '
        Me.TransportTimeSpentDataGridViewTextBoxColumn1.DataPropertyName = "TransportTimeSpent"
        Me.TransportTimeSpentDataGridViewTextBoxColumn1.HeaderText = "TransportTimeSpent"
        Me.TransportTimeSpentDataGridViewTextBoxColumn1.Name = "TransportTimeSpentDataGridViewTextBoxColumn1"
        Me.TransportTimeSpentDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'SortieDurationPerDataGridViewTextBoxColumn1
        '
        Me.SortieDurationPerDataGridViewTextBoxColumn1.DataPropertyName = "SortieDurationPer"
        Me.SortieDurationPerDataGridViewTextBoxColumn1.HeaderText = "SortieDurationPer"
        Me.SortieDurationPerDataGridViewTextBoxColumn1.Name = "SortieDurationPerDataGridViewTextBoxColumn1"
        Me.SortieDurationPerDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'ScriptedDataGridViewCheckBoxColumn1
        '
        Me.ScriptedDataGridViewCheckBoxColumn1.DataPropertyName = "Scripted"
        Me.ScriptedDataGridViewCheckBoxColumn1.HeaderText = "Scripted"
        Me.ScriptedDataGridViewCheckBoxColumn1.Name = "ScriptedDataGridViewCheckBoxColumn1"
        Me.ScriptedDataGridViewCheckBoxColumn1.ReadOnly = True
        '
        'BindingSourceFKTransport
        '
        Me.BindingSourceFKTransport.DataMember = "SupplyRequests_TransportDeliveries"
        Me.BindingSourceFKTransport.DataSource = Me.BindingSourceRequest
        '
        'DataGridView11
        '
        Me.DataGridView11.AllowUserToAddRows = False
        Me.DataGridView11.AllowUserToDeleteRows = False
        Me.DataGridView11.AutoGenerateColumns = False
        Me.DataGridView11.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView11.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ArcIDDataGridViewTextBoxColumn1})
        Me.DataGridView11.DataSource = Me.FKTransportDeliveriesDeliveryArcsBindingSource
        Me.DataGridView11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView11.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView11.Name = "DataGridView11"
        Me.DataGridView11.ReadOnly = True
        Me.DataGridView11.Size = New System.Drawing.Size(174, 164)
        Me.DataGridView11.TabIndex = 0
        '
        'ArcIDDataGridViewTextBoxColumn1
        '
        Me.ArcIDDataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ArcIDDataGridViewTextBoxColumn1.DataPropertyName = "ArcID"
        Me.ArcIDDataGridViewTextBoxColumn1.HeaderText = "ArcID"
        Me.ArcIDDataGridViewTextBoxColumn1.Name = "ArcIDDataGridViewTextBoxColumn1"
        Me.ArcIDDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'FKTransportDeliveriesDeliveryArcsBindingSource
        '
        Me.FKTransportDeliveriesDeliveryArcsBindingSource.DataMember = "FK_TransportDeliveries_DeliveryArcs"
        Me.FKTransportDeliveriesDeliveryArcsBindingSource.DataSource = Me.BindingSourceFKTransport
        '
        'TabPagePiped
        '
        Me.TabPagePiped.Controls.Add(Me.DataGridView8)
        Me.TabPagePiped.Location = New System.Drawing.Point(4, 22)
        Me.TabPagePiped.Name = "TabPagePiped"
        Me.TabPagePiped.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagePiped.Size = New System.Drawing.Size(808, 170)
        Me.TabPagePiped.TabIndex = 2
        Me.TabPagePiped.Text = "Pipeline Deliveries"
        Me.TabPagePiped.UseVisualStyleBackColor = True
        '
        'DataGridView8
        '
        Me.DataGridView8.AllowUserToAddRows = False
        Me.DataGridView8.AllowUserToDeleteRows = False
        Me.DataGridView8.AutoGenerateColumns = False
        Me.DataGridView8.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView8.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RequestIDDataGridViewTextBoxColumn2, Me.DayDataGridViewTextBoxColumn7, Me.PipelineDataGridViewTextBoxColumn, Me.SupplyingLogNodeDataGridViewTextBoxColumn2, Me.DeliveredAmountDataGridViewTextBoxColumn2, Me.DistanceDataGridViewTextBoxColumn2})
        Me.DataGridView8.DataSource = Me.BindingSourceFKPipeline
        Me.DataGridView8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView8.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView8.Name = "DataGridView8"
        Me.DataGridView8.ReadOnly = True
        Me.DataGridView8.Size = New System.Drawing.Size(802, 164)
        Me.DataGridView8.TabIndex = 0
        '
        'RequestIDDataGridViewTextBoxColumn2
        '
        Me.RequestIDDataGridViewTextBoxColumn2.DataPropertyName = "RequestID"
        Me.RequestIDDataGridViewTextBoxColumn2.HeaderText = "RequestID"
        Me.RequestIDDataGridViewTextBoxColumn2.Name = "RequestIDDataGridViewTextBoxColumn2"
        Me.RequestIDDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DayDataGridViewTextBoxColumn7
        '
        Me.DayDataGridViewTextBoxColumn7.DataPropertyName = "Day"
        Me.DayDataGridViewTextBoxColumn7.HeaderText = "Day"
        Me.DayDataGridViewTextBoxColumn7.Name = "DayDataGridViewTextBoxColumn7"
        Me.DayDataGridViewTextBoxColumn7.ReadOnly = True
        '
        'PipelineDataGridViewTextBoxColumn
        '
        Me.PipelineDataGridViewTextBoxColumn.DataPropertyName = "Pipeline"
        Me.PipelineDataGridViewTextBoxColumn.HeaderText = "Pipeline"
        Me.PipelineDataGridViewTextBoxColumn.Name = "PipelineDataGridViewTextBoxColumn"
        Me.PipelineDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SupplyingLogNodeDataGridViewTextBoxColumn2
        '
        Me.SupplyingLogNodeDataGridViewTextBoxColumn2.DataPropertyName = "SupplyingLogNode"
        Me.SupplyingLogNodeDataGridViewTextBoxColumn2.HeaderText = "SupplyingLogNode"
        Me.SupplyingLogNodeDataGridViewTextBoxColumn2.Name = "SupplyingLogNodeDataGridViewTextBoxColumn2"
        Me.SupplyingLogNodeDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DeliveredAmountDataGridViewTextBoxColumn2
        '
        Me.DeliveredAmountDataGridViewTextBoxColumn2.DataPropertyName = "DeliveredAmount"
        Me.DeliveredAmountDataGridViewTextBoxColumn2.HeaderText = "DeliveredAmount"
        Me.DeliveredAmountDataGridViewTextBoxColumn2.Name = "DeliveredAmountDataGridViewTextBoxColumn2"
        Me.DeliveredAmountDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DistanceDataGridViewTextBoxColumn2
        '
        Me.DistanceDataGridViewTextBoxColumn2.DataPropertyName = "Distance"
        Me.DistanceDataGridViewTextBoxColumn2.HeaderText = "Distance"
        Me.DistanceDataGridViewTextBoxColumn2.Name = "DistanceDataGridViewTextBoxColumn2"
        Me.DistanceDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'BindingSourceFKPipeline
        '
        Me.BindingSourceFKPipeline.DataMember = "FK_SupplyRequests_PipelineDeliveries"
        Me.BindingSourceFKPipeline.DataSource = Me.BindingSourceRequest
        '
        'TabPageArcs
        '
        Me.TabPageArcs.Controls.Add(Me.DataGridView10)
        Me.TabPageArcs.Location = New System.Drawing.Point(4, 22)
        Me.TabPageArcs.Name = "TabPageArcs"
        Me.TabPageArcs.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageArcs.Size = New System.Drawing.Size(822, 434)
        Me.TabPageArcs.TabIndex = 6
        Me.TabPageArcs.Text = "ArcHistory"
        Me.TabPageArcs.UseVisualStyleBackColor = True
        '
        'DataGridView10
        '
        Me.DataGridView10.AllowUserToAddRows = False
        Me.DataGridView10.AllowUserToDeleteRows = False
        Me.DataGridView10.AutoGenerateColumns = False
        Me.DataGridView10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView10.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ArcIDDataGridViewTextBoxColumn, Me.DayDataGridViewTextBoxColumn9, Me.IsOpenDataGridViewCheckBoxColumn, Me.TrafficLimitDataGridViewTextBoxColumn, Me.TrafficFlowedDataGridViewTextBoxColumn, Me.TrafficSlackDataGridViewTextBoxColumn, Me.UtilizationDataGridViewTextBoxColumn1})
        Me.DataGridView10.DataSource = Me.ArcHistoryBindingSource
        Me.DataGridView10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView10.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView10.Name = "DataGridView10"
        Me.DataGridView10.ReadOnly = True
        Me.DataGridView10.Size = New System.Drawing.Size(816, 428)
        Me.DataGridView10.TabIndex = 0
        '
        'ArcIDDataGridViewTextBoxColumn
        '
        Me.ArcIDDataGridViewTextBoxColumn.DataPropertyName = "ArcID"
        Me.ArcIDDataGridViewTextBoxColumn.HeaderText = "ArcID"
        Me.ArcIDDataGridViewTextBoxColumn.Name = "ArcIDDataGridViewTextBoxColumn"
        Me.ArcIDDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DayDataGridViewTextBoxColumn9
        '
        Me.DayDataGridViewTextBoxColumn9.DataPropertyName = "Day"
        Me.DayDataGridViewTextBoxColumn9.HeaderText = "Day"
        Me.DayDataGridViewTextBoxColumn9.Name = "DayDataGridViewTextBoxColumn9"
        Me.DayDataGridViewTextBoxColumn9.ReadOnly = True
        '
        'IsOpenDataGridViewCheckBoxColumn
        '
        Me.IsOpenDataGridViewCheckBoxColumn.DataPropertyName = "IsOpen"
        Me.IsOpenDataGridViewCheckBoxColumn.HeaderText = "IsOpen"
        Me.IsOpenDataGridViewCheckBoxColumn.Name = "IsOpenDataGridViewCheckBoxColumn"
        Me.IsOpenDataGridViewCheckBoxColumn.ReadOnly = True
        '
        'TrafficLimitDataGridViewTextBoxColumn
        '
        Me.TrafficLimitDataGridViewTextBoxColumn.DataPropertyName = "TrafficLimit"
        Me.TrafficLimitDataGridViewTextBoxColumn.HeaderText = "TrafficLimit"
        Me.TrafficLimitDataGridViewTextBoxColumn.Name = "TrafficLimitDataGridViewTextBoxColumn"
        Me.TrafficLimitDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TrafficFlowedDataGridViewTextBoxColumn
        '
        Me.TrafficFlowedDataGridViewTextBoxColumn.DataPropertyName = "TrafficFlowed"
        Me.TrafficFlowedDataGridViewTextBoxColumn.HeaderText = "TrafficFlowed"
        Me.TrafficFlowedDataGridViewTextBoxColumn.Name = "TrafficFlowedDataGridViewTextBoxColumn"
        Me.TrafficFlowedDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TrafficSlackDataGridViewTextBoxColumn
        '
        Me.TrafficSlackDataGridViewTextBoxColumn.DataPropertyName = "TrafficSlack"
        Me.TrafficSlackDataGridViewTextBoxColumn.HeaderText = "TrafficSlack"
        Me.TrafficSlackDataGridViewTextBoxColumn.Name = "TrafficSlackDataGridViewTextBoxColumn"
        Me.TrafficSlackDataGridViewTextBoxColumn.ReadOnly = True
        '
        'UtilizationDataGridViewTextBoxColumn1
        '
        Me.UtilizationDataGridViewTextBoxColumn1.DataPropertyName = "Utilization"
        Me.UtilizationDataGridViewTextBoxColumn1.HeaderText = "Utilization"
        Me.UtilizationDataGridViewTextBoxColumn1.Name = "UtilizationDataGridViewTextBoxColumn1"
        Me.UtilizationDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'ArcHistoryBindingSource
        '
        Me.ArcHistoryBindingSource.DataMember = "ArcHistory"
        Me.ArcHistoryBindingSource.DataSource = Me.ResultDataSet
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DataGridView12)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(822, 434)
        Me.TabPage1.TabIndex = 7
        Me.TabPage1.Text = "Pipeline History"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'DataGridView12
        '
        Me.DataGridView12.AllowUserToAddRows = False
        Me.DataGridView12.AllowUserToDeleteRows = False
        Me.DataGridView12.AutoGenerateColumns = False
        Me.DataGridView12.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView12.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DayDataGridViewTextBoxColumn10, Me.PipelineNameDataGridViewTextBoxColumn, Me.FromLogNodeDataGridViewTextBoxColumn, Me.ToUnitDataGridViewTextBoxColumn, Me.SupplyTypeDataGridViewTextBoxColumn4, Me.OpenDataGridViewCheckBoxColumn, Me.DistanceDataGridViewTextBoxColumn3, Me.ThroughputDataGridViewTextBoxColumn, Me.FlowedDataGridViewTextBoxColumn, Me.UtilizationDataGridViewTextBoxColumn2})
        Me.DataGridView12.DataSource = Me.PipelineHistoryBindingSource
        Me.DataGridView12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView12.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView12.Name = "DataGridView12"
        Me.DataGridView12.ReadOnly = True
        Me.DataGridView12.Size = New System.Drawing.Size(816, 428)
        Me.DataGridView12.TabIndex = 0
        '
        'DayDataGridViewTextBoxColumn10
        '
        Me.DayDataGridViewTextBoxColumn10.DataPropertyName = "Day"
        Me.DayDataGridViewTextBoxColumn10.HeaderText = "Day"
        Me.DayDataGridViewTextBoxColumn10.Name = "DayDataGridViewTextBoxColumn10"
        Me.DayDataGridViewTextBoxColumn10.ReadOnly = True
        '
        'PipelineNameDataGridViewTextBoxColumn
        '
        Me.PipelineNameDataGridViewTextBoxColumn.DataPropertyName = "PipelineName"
        Me.PipelineNameDataGridViewTextBoxColumn.HeaderText = "PipelineName"
        Me.PipelineNameDataGridViewTextBoxColumn.Name = "PipelineNameDataGridViewTextBoxColumn"
        Me.PipelineNameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FromLogNodeDataGridViewTextBoxColumn
        '
        Me.FromLogNodeDataGridViewTextBoxColumn.DataPropertyName = "FromLogNode"
        Me.FromLogNodeDataGridViewTextBoxColumn.HeaderText = "FromLogNode"
        Me.FromLogNodeDataGridViewTextBoxColumn.Name = "FromLogNodeDataGridViewTextBoxColumn"
        Me.FromLogNodeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ToUnitDataGridViewTextBoxColumn
        '
        Me.ToUnitDataGridViewTextBoxColumn.DataPropertyName = "ToUnit"
        Me.ToUnitDataGridViewTextBoxColumn.HeaderText = "ToUnit"
        Me.ToUnitDataGridViewTextBoxColumn.Name = "ToUnitDataGridViewTextBoxColumn"
        Me.ToUnitDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SupplyTypeDataGridViewTextBoxColumn4
        '
        Me.SupplyTypeDataGridViewTextBoxColumn4.DataPropertyName = "SupplyType"
        Me.SupplyTypeDataGridViewTextBoxColumn4.HeaderText = "SupplyType"
        Me.SupplyTypeDataGridViewTextBoxColumn4.Name = "SupplyTypeDataGridViewTextBoxColumn4"
        Me.SupplyTypeDataGridViewTextBoxColumn4.ReadOnly = True
        '
        'OpenDataGridViewCheckBoxColumn
        '
        Me.OpenDataGridViewCheckBoxColumn.DataPropertyName = "Open"
        Me.OpenDataGridViewCheckBoxColumn.HeaderText = "Open"
        Me.OpenDataGridViewCheckBoxColumn.Name = "OpenDataGridViewCheckBoxColumn"
        Me.OpenDataGridViewCheckBoxColumn.ReadOnly = True
        '
        'DistanceDataGridViewTextBoxColumn3
        '
        Me.DistanceDataGridViewTextBoxColumn3.DataPropertyName = "Distance"
        Me.DistanceDataGridViewTextBoxColumn3.HeaderText = "Distance"
        Me.DistanceDataGridViewTextBoxColumn3.Name = "DistanceDataGridViewTextBoxColumn3"
        Me.DistanceDataGridViewTextBoxColumn3.ReadOnly = True
        '
        'ThroughputDataGridViewTextBoxColumn
        '
        Me.ThroughputDataGridViewTextBoxColumn.DataPropertyName = "Throughput"
        Me.ThroughputDataGridViewTextBoxColumn.HeaderText = "Throughput"
        Me.ThroughputDataGridViewTextBoxColumn.Name = "ThroughputDataGridViewTextBoxColumn"
        Me.ThroughputDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FlowedDataGridViewTextBoxColumn
        '
        Me.FlowedDataGridViewTextBoxColumn.DataPropertyName = "Flowed"
        Me.FlowedDataGridViewTextBoxColumn.HeaderText = "Flowed"
        Me.FlowedDataGridViewTextBoxColumn.Name = "FlowedDataGridViewTextBoxColumn"
        Me.FlowedDataGridViewTextBoxColumn.ReadOnly = True
        '
        'UtilizationDataGridViewTextBoxColumn2
        '
        Me.UtilizationDataGridViewTextBoxColumn2.DataPropertyName = "Utilization"
        Me.UtilizationDataGridViewTextBoxColumn2.HeaderText = "Utilization"
        Me.UtilizationDataGridViewTextBoxColumn2.Name = "UtilizationDataGridViewTextBoxColumn2"
        Me.UtilizationDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'PipelineHistoryBindingSource
        '
        Me.PipelineHistoryBindingSource.DataMember = "PipelineHistory"
        Me.PipelineHistoryBindingSource.DataSource = Me.ResultDataSet
        '
        'PipelineDeliveriesBindingSource
        '
        Me.PipelineDeliveriesBindingSource.DataMember = "PipelineDeliveries"
        Me.PipelineDeliveriesBindingSource.DataSource = Me.ResultDataSet
        '
        'DayDataGridViewTextBoxColumn1
        '
        Me.DayDataGridViewTextBoxColumn1.DataPropertyName = "Day"
        Me.DayDataGridViewTextBoxColumn1.HeaderText = "Day"
        Me.DayDataGridViewTextBoxColumn1.Name = "DayDataGridViewTextBoxColumn1"
        Me.DayDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'UnitNameDataGridViewTextBoxColumn1
        '
        Me.UnitNameDataGridViewTextBoxColumn1.DataPropertyName = "UnitName"
        Me.UnitNameDataGridViewTextBoxColumn1.HeaderText = "UnitName"
        Me.UnitNameDataGridViewTextBoxColumn1.Name = "UnitNameDataGridViewTextBoxColumn1"
        Me.UnitNameDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'SupplyTypeDataGridViewTextBoxColumn1
        '
        Me.SupplyTypeDataGridViewTextBoxColumn1.DataPropertyName = "SupplyType"
        Me.SupplyTypeDataGridViewTextBoxColumn1.HeaderText = "SupplyType"
        Me.SupplyTypeDataGridViewTextBoxColumn1.Name = "SupplyTypeDataGridViewTextBoxColumn1"
        Me.SupplyTypeDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'OnHandAmountDataGridViewTextBoxColumn1
        '
        Me.OnHandAmountDataGridViewTextBoxColumn1.DataPropertyName = "OnHandAmount"
        Me.OnHandAmountDataGridViewTextBoxColumn1.HeaderText = "OnHandAmount"
        Me.OnHandAmountDataGridViewTextBoxColumn1.Name = "OnHandAmountDataGridViewTextBoxColumn1"
        Me.OnHandAmountDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'StorageCapacityDataGridViewTextBoxColumn
        '
        Me.StorageCapacityDataGridViewTextBoxColumn.DataPropertyName = "StorageCapacity"
        Me.StorageCapacityDataGridViewTextBoxColumn.HeaderText = "StorageCapacity"
        Me.StorageCapacityDataGridViewTextBoxColumn.Name = "StorageCapacityDataGridViewTextBoxColumn"
        Me.StorageCapacityDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PpnStorageFullDataGridViewTextBoxColumn
        '
        Me.PpnStorageFullDataGridViewTextBoxColumn.DataPropertyName = "PpnStorageFull"
        Me.PpnStorageFullDataGridViewTextBoxColumn.HeaderText = "PpnStorageFull"
        Me.PpnStorageFullDataGridViewTextBoxColumn.Name = "PpnStorageFullDataGridViewTextBoxColumn"
        Me.PpnStorageFullDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PpnStorageEmptyDataGridViewTextBoxColumn
        '
        Me.PpnStorageEmptyDataGridViewTextBoxColumn.DataPropertyName = "PpnStorageEmpty"
        Me.PpnStorageEmptyDataGridViewTextBoxColumn.HeaderText = "PpnStorageEmpty"
        Me.PpnStorageEmptyDataGridViewTextBoxColumn.Name = "PpnStorageEmptyDataGridViewTextBoxColumn"
        Me.PpnStorageEmptyDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ThroughputLimitDataGridViewTextBoxColumn
        '
        Me.ThroughputLimitDataGridViewTextBoxColumn.DataPropertyName = "ThroughputLimit"
        Me.ThroughputLimitDataGridViewTextBoxColumn.HeaderText = "ThroughputLimit"
        Me.ThroughputLimitDataGridViewTextBoxColumn.Name = "ThroughputLimitDataGridViewTextBoxColumn"
        Me.ThroughputLimitDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FlowAmountDataGridViewTextBoxColumn
        '
        Me.FlowAmountDataGridViewTextBoxColumn.DataPropertyName = "FlowAmount"
        Me.FlowAmountDataGridViewTextBoxColumn.HeaderText = "FlowAmount"
        Me.FlowAmountDataGridViewTextBoxColumn.Name = "FlowAmountDataGridViewTextBoxColumn"
        Me.FlowAmountDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PpnFlowDataGridViewTextBoxColumn
        '
        Me.PpnFlowDataGridViewTextBoxColumn.DataPropertyName = "PpnFlow"
        Me.PpnFlowDataGridViewTextBoxColumn.HeaderText = "PpnFlow"
        Me.PpnFlowDataGridViewTextBoxColumn.Name = "PpnFlowDataGridViewTextBoxColumn"
        Me.PpnFlowDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PpnFlowSlackDataGridViewTextBoxColumn
        '
        Me.PpnFlowSlackDataGridViewTextBoxColumn.DataPropertyName = "PpnFlowSlack"
        Me.PpnFlowSlackDataGridViewTextBoxColumn.HeaderText = "PpnFlowSlack"
        Me.PpnFlowSlackDataGridViewTextBoxColumn.Name = "PpnFlowSlackDataGridViewTextBoxColumn"
        Me.PpnFlowSlackDataGridViewTextBoxColumn.ReadOnly = True
        '
        'AverageFuelSpendDataGridViewTextBoxColumn
        '
        Me.AverageFuelSpendDataGridViewTextBoxColumn.DataPropertyName = "AverageFuelSpend"
        Me.AverageFuelSpendDataGridViewTextBoxColumn.HeaderText = "AverageFuelSpend"
        Me.AverageFuelSpendDataGridViewTextBoxColumn.Name = "AverageFuelSpendDataGridViewTextBoxColumn"
        Me.AverageFuelSpendDataGridViewTextBoxColumn.ReadOnly = True
        '
        'AverageDistanceDataGridViewTextBoxColumn
        '
        Me.AverageDistanceDataGridViewTextBoxColumn.DataPropertyName = "AverageDistance"
        Me.AverageDistanceDataGridViewTextBoxColumn.HeaderText = "AverageDistance"
        Me.AverageDistanceDataGridViewTextBoxColumn.Name = "AverageDistanceDataGridViewTextBoxColumn"
        Me.AverageDistanceDataGridViewTextBoxColumn.ReadOnly = True
        '
        'AverageTravelTimeDataGridViewTextBoxColumn
        '
        Me.AverageTravelTimeDataGridViewTextBoxColumn.DataPropertyName = "AverageTravelTime"
        Me.AverageTravelTimeDataGridViewTextBoxColumn.HeaderText = "AverageTravelTime"
        Me.AverageTravelTimeDataGridViewTextBoxColumn.Name = "AverageTravelTimeDataGridViewTextBoxColumn"
        Me.AverageTravelTimeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DayDataGridViewTextBoxColumn
        '
        Me.DayDataGridViewTextBoxColumn.DataPropertyName = "Day"
        Me.DayDataGridViewTextBoxColumn.HeaderText = "Day"
        Me.DayDataGridViewTextBoxColumn.Name = "DayDataGridViewTextBoxColumn"
        Me.DayDataGridViewTextBoxColumn.ReadOnly = True
        '
        'UnitNameDataGridViewTextBoxColumn
        '
        Me.UnitNameDataGridViewTextBoxColumn.DataPropertyName = "UnitName"
        Me.UnitNameDataGridViewTextBoxColumn.HeaderText = "UnitName"
        Me.UnitNameDataGridViewTextBoxColumn.Name = "UnitNameDataGridViewTextBoxColumn"
        Me.UnitNameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SupplyTypeDataGridViewTextBoxColumn
        '
        Me.SupplyTypeDataGridViewTextBoxColumn.DataPropertyName = "SupplyType"
        Me.SupplyTypeDataGridViewTextBoxColumn.HeaderText = "SupplyType"
        Me.SupplyTypeDataGridViewTextBoxColumn.Name = "SupplyTypeDataGridViewTextBoxColumn"
        Me.SupplyTypeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'UnitTypeDataGridViewTextBoxColumn
        '
        Me.UnitTypeDataGridViewTextBoxColumn.DataPropertyName = "UnitType"
        Me.UnitTypeDataGridViewTextBoxColumn.HeaderText = "UnitType"
        Me.UnitTypeDataGridViewTextBoxColumn.Name = "UnitTypeDataGridViewTextBoxColumn"
        Me.UnitTypeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'RequiredDaysSupplyDataGridViewTextBoxColumn
        '
        Me.RequiredDaysSupplyDataGridViewTextBoxColumn.DataPropertyName = "RequiredDaysSupply"
        Me.RequiredDaysSupplyDataGridViewTextBoxColumn.HeaderText = "RequiredDaysSupply"
        Me.RequiredDaysSupplyDataGridViewTextBoxColumn.Name = "RequiredDaysSupplyDataGridViewTextBoxColumn"
        Me.RequiredDaysSupplyDataGridViewTextBoxColumn.ReadOnly = True
        '
        'RequiredAmountDataGridViewTextBoxColumn
        '
        Me.RequiredAmountDataGridViewTextBoxColumn.DataPropertyName = "RequiredAmount"
        Me.RequiredAmountDataGridViewTextBoxColumn.HeaderText = "RequiredAmount"
        Me.RequiredAmountDataGridViewTextBoxColumn.Name = "RequiredAmountDataGridViewTextBoxColumn"
        Me.RequiredAmountDataGridViewTextBoxColumn.ReadOnly = True
        '
        'RequestedAmountDataGridViewTextBoxColumn
        '
        Me.RequestedAmountDataGridViewTextBoxColumn.DataPropertyName = "RequestedAmount"
        Me.RequestedAmountDataGridViewTextBoxColumn.HeaderText = "RequestedAmount"
        Me.RequestedAmountDataGridViewTextBoxColumn.Name = "RequestedAmountDataGridViewTextBoxColumn"
        Me.RequestedAmountDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FilledAmountDataGridViewTextBoxColumn
        '
        Me.FilledAmountDataGridViewTextBoxColumn.DataPropertyName = "FilledAmount"
        Me.FilledAmountDataGridViewTextBoxColumn.HeaderText = "FilledAmount"
        Me.FilledAmountDataGridViewTextBoxColumn.Name = "FilledAmountDataGridViewTextBoxColumn"
        Me.FilledAmountDataGridViewTextBoxColumn.ReadOnly = True
        '
        'UnfilledAmountDataGridViewTextBoxColumn
        '
        Me.UnfilledAmountDataGridViewTextBoxColumn.DataPropertyName = "UnfilledAmount"
        Me.UnfilledAmountDataGridViewTextBoxColumn.HeaderText = "UnfilledAmount"
        Me.UnfilledAmountDataGridViewTextBoxColumn.Name = "UnfilledAmountDataGridViewTextBoxColumn"
        Me.UnfilledAmountDataGridViewTextBoxColumn.ReadOnly = True
        '
        'OnHandAmountDataGridViewTextBoxColumn
        '
        Me.OnHandAmountDataGridViewTextBoxColumn.DataPropertyName = "OnHandAmount"
        Me.OnHandAmountDataGridViewTextBoxColumn.HeaderText = "OnHandAmount"
        Me.OnHandAmountDataGridViewTextBoxColumn.Name = "OnHandAmountDataGridViewTextBoxColumn"
        Me.OnHandAmountDataGridViewTextBoxColumn.ReadOnly = True
        '
        'RequestedDOSDataGridViewTextBoxColumn
        '
        Me.RequestedDOSDataGridViewTextBoxColumn.DataPropertyName = "RequestedDOS"
        Me.RequestedDOSDataGridViewTextBoxColumn.HeaderText = "RequestedDOS"
        Me.RequestedDOSDataGridViewTextBoxColumn.Name = "RequestedDOSDataGridViewTextBoxColumn"
        Me.RequestedDOSDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FilledDOSDataGridViewTextBoxColumn
        '
        Me.FilledDOSDataGridViewTextBoxColumn.DataPropertyName = "FilledDOS"
        Me.FilledDOSDataGridViewTextBoxColumn.HeaderText = "FilledDOS"
        Me.FilledDOSDataGridViewTextBoxColumn.Name = "FilledDOSDataGridViewTextBoxColumn"
        Me.FilledDOSDataGridViewTextBoxColumn.ReadOnly = True
        '
        'UnfilledDOSDataGridViewTextBoxColumn
        '
        Me.UnfilledDOSDataGridViewTextBoxColumn.DataPropertyName = "UnfilledDOS"
        Me.UnfilledDOSDataGridViewTextBoxColumn.HeaderText = "UnfilledDOS"
        Me.UnfilledDOSDataGridViewTextBoxColumn.Name = "UnfilledDOSDataGridViewTextBoxColumn"
        Me.UnfilledDOSDataGridViewTextBoxColumn.ReadOnly = True
        '
        'OnHandDOSDataGridViewTextBoxColumn
        '
        Me.OnHandDOSDataGridViewTextBoxColumn.DataPropertyName = "OnHandDOS"
        Me.OnHandDOSDataGridViewTextBoxColumn.HeaderText = "OnHandDOS"
        Me.OnHandDOSDataGridViewTextBoxColumn.Name = "OnHandDOSDataGridViewTextBoxColumn"
        Me.OnHandDOSDataGridViewTextBoxColumn.ReadOnly = True
        '
        'AverageFuelSpendDataGridViewTextBoxColumn1
        '
        Me.AverageFuelSpendDataGridViewTextBoxColumn1.DataPropertyName = "AverageFuelSpend"
        Me.AverageFuelSpendDataGridViewTextBoxColumn1.HeaderText = "AverageFuelSpend"
        Me.AverageFuelSpendDataGridViewTextBoxColumn1.Name = "AverageFuelSpendDataGridViewTextBoxColumn1"
        Me.AverageFuelSpendDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'AverageDistanceDataGridViewTextBoxColumn1
        '
        Me.AverageDistanceDataGridViewTextBoxColumn1.DataPropertyName = "AverageDistance"
        Me.AverageDistanceDataGridViewTextBoxColumn1.HeaderText = "AverageDistance"
        Me.AverageDistanceDataGridViewTextBoxColumn1.Name = "AverageDistanceDataGridViewTextBoxColumn1"
        Me.AverageDistanceDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'AverageTravelTimeDataGridViewTextBoxColumn1
        '
        Me.AverageTravelTimeDataGridViewTextBoxColumn1.DataPropertyName = "AverageTravelTime"
        Me.AverageTravelTimeDataGridViewTextBoxColumn1.HeaderText = "AverageTravelTime"
        Me.AverageTravelTimeDataGridViewTextBoxColumn1.Name = "AverageTravelTimeDataGridViewTextBoxColumn1"
        Me.AverageTravelTimeDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'frmResultViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(830, 460)
        Me.Controls.Add(Me.TabControlResult)
        Me.Name = "frmResultViewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Detailed results view"
        CType(Me.BindingSourceUnitHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSourceLogSupply, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSourceLogTrans, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlResult.ResumeLayout(False)
        Me.TabPageUnitHistory.ResumeLayout(False)
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageLogSupply.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageLogTrans.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageRequests.ResumeLayout(False)
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSourceRequest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageTransDelv.ResumeLayout(False)
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSourceTransDelivery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageRequestComplex.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabsDelivery.ResumeLayout(False)
        Me.TabPageIncrement.ResumeLayout(False)
        CType(Me.DataGridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSourceFKScriptedIncrement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageTrans.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.DataGridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSourceFKTransport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FKTransportDeliveriesDeliveryArcsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPagePiped.ResumeLayout(False)
        CType(Me.DataGridView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSourceFKPipeline, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageArcs.ResumeLayout(False)
        CType(Me.DataGridView10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcHistoryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.DataGridView12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PipelineHistoryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PipelineDeliveriesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
