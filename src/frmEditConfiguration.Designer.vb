<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditConfiguration
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.updownGameDuration = New System.Windows.Forms.NumericUpDown()
        Me.bs_dataManager = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtGameName = New System.Windows.Forms.TextBox()
        Me.updownStartDate = New System.Windows.Forms.NumericUpDown()
        Me.comboStartMonth = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.comboMeasurementSystem = New System.Windows.Forms.ComboBox()
        Me.comboAdjMethod = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnWeather = New System.Windows.Forms.Button()
        Me.txtLogNodeScripts = New System.Windows.Forms.TextBox()
        Me.btnUnitScripts = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnUnits = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnTransAssets = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnSupplyTypes = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnScriptedSorties = New System.Windows.Forms.Button()
        Me.txtArcs = New System.Windows.Forms.TextBox()
        Me.btnPriorClasses = New System.Windows.Forms.Button()
        Me.txtConsClasses = New System.Windows.Forms.TextBox()
        Me.btnPostures = New System.Windows.Forms.Button()
        Me.txtMaps = New System.Windows.Forms.TextBox()
        Me.txtWeather = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtUnitScripts = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtUnits = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtPriorClasses = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtTransAssets = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtSupplyTypes = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtScriptedSorties = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtPostures = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btnPipelineScripts = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btnPipelines = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btnNodes = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.btnLogNodeScripts = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.btnMaps = New System.Windows.Forms.Button()
        Me.txtArcScripts = New System.Windows.Forms.TextBox()
        Me.btnConsClasses = New System.Windows.Forms.Button()
        Me.txtNodes = New System.Windows.Forms.TextBox()
        Me.btnArcScripts = New System.Windows.Forms.Button()
        Me.txtPipelines = New System.Windows.Forms.TextBox()
        Me.btnArcs = New System.Windows.Forms.Button()
        Me.txtPipelineScripts = New System.Windows.Forms.TextBox()
        Me.btnAccept = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.updownGameDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_dataManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updownStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'updownGameDuration
        '
        Me.updownGameDuration.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bs_dataManager, "GameDuration", True))
        Me.updownGameDuration.Location = New System.Drawing.Point(492, 17)
        Me.updownGameDuration.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.updownGameDuration.Name = "updownGameDuration"
        Me.updownGameDuration.Size = New System.Drawing.Size(100, 20)
        Me.updownGameDuration.TabIndex = 0
        '
        'bs_dataManager
        '
        Me.bs_dataManager.DataSource = GetType(LAWST.clsDataManager)
        '
        'txtGameName
        '
        Me.txtGameName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_dataManager, "GameName", True))
        Me.txtGameName.Location = New System.Drawing.Point(219, 20)
        Me.txtGameName.Name = "txtGameName"
        Me.txtGameName.Size = New System.Drawing.Size(100, 20)
        Me.txtGameName.TabIndex = 1
        Me.txtGameName.Text = "Game Name"
        '
        'updownStartDate
        '
        Me.updownStartDate.Location = New System.Drawing.Point(492, 70)
        Me.updownStartDate.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.updownStartDate.Name = "updownStartDate"
        Me.updownStartDate.Size = New System.Drawing.Size(100, 20)
        Me.updownStartDate.TabIndex = 2
        '
        'comboStartMonth
        '
        Me.comboStartMonth.FormattingEnabled = True
        Me.comboStartMonth.Location = New System.Drawing.Point(492, 43)
        Me.comboStartMonth.Name = "comboStartMonth"
        Me.comboStartMonth.Size = New System.Drawing.Size(100, 21)
        Me.comboStartMonth.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Game Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(325, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Game Duration (days)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(325, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Game Start Month"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(325, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Game Start Day"
        '
        'comboMeasurementSystem
        '
        Me.comboMeasurementSystem.FormattingEnabled = True
        Me.comboMeasurementSystem.Location = New System.Drawing.Point(219, 46)
        Me.comboMeasurementSystem.Name = "comboMeasurementSystem"
        Me.comboMeasurementSystem.Size = New System.Drawing.Size(100, 21)
        Me.comboMeasurementSystem.TabIndex = 8
        '
        'comboAdjMethod
        '
        Me.comboAdjMethod.FormattingEnabled = True
        Me.comboAdjMethod.Location = New System.Drawing.Point(219, 73)
        Me.comboAdjMethod.Name = "comboAdjMethod"
        Me.comboAdjMethod.Size = New System.Drawing.Size(100, 21)
        Me.comboAdjMethod.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(24, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Measurement System"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(24, 77)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(164, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Supply Adjudication Methodology"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.Controls.Add(Me.btnWeather)
        Me.Panel1.Controls.Add(Me.txtLogNodeScripts)
        Me.Panel1.Controls.Add(Me.btnUnitScripts)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.btnUnits)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.btnTransAssets)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.btnSupplyTypes)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.btnScriptedSorties)
        Me.Panel1.Controls.Add(Me.txtArcs)
        Me.Panel1.Controls.Add(Me.btnPriorClasses)
        Me.Panel1.Controls.Add(Me.txtConsClasses)
        Me.Panel1.Controls.Add(Me.btnPostures)
        Me.Panel1.Controls.Add(Me.txtMaps)
        Me.Panel1.Controls.Add(Me.txtWeather)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.txtUnitScripts)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.txtUnits)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.txtPriorClasses)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.txtTransAssets)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.txtSupplyTypes)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.txtScriptedSorties)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.txtPostures)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.btnPipelineScripts)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.btnPipelines)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.btnNodes)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.btnLogNodeScripts)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.btnMaps)
        Me.Panel1.Controls.Add(Me.txtArcScripts)
        Me.Panel1.Controls.Add(Me.btnConsClasses)
        Me.Panel1.Controls.Add(Me.txtNodes)
        Me.Panel1.Controls.Add(Me.btnArcScripts)
        Me.Panel1.Controls.Add(Me.txtPipelines)
        Me.Panel1.Controls.Add(Me.btnArcs)
        Me.Panel1.Controls.Add(Me.txtPipelineScripts)
        Me.Panel1.Location = New System.Drawing.Point(28, 106)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(564, 443)
        Me.Panel1.TabIndex = 12
        '
        'btnWeather
        '
        Me.btnWeather.BackColor = System.Drawing.SystemColors.Control
        Me.btnWeather.Location = New System.Drawing.Point(468, 405)
        Me.btnWeather.Name = "btnWeather"
        Me.btnWeather.Size = New System.Drawing.Size(75, 23)
        Me.btnWeather.TabIndex = 108
        Me.btnWeather.Text = "Browse..."
        Me.btnWeather.UseVisualStyleBackColor = False
        '
        'txtLogNodeScripts
        '
        Me.txtLogNodeScripts.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_dataManager, "LogNodeScriptsFilename", True))
        Me.txtLogNodeScripts.Location = New System.Drawing.Point(181, 118)
        Me.txtLogNodeScripts.Name = "txtLogNodeScripts"
        Me.txtLogNodeScripts.Size = New System.Drawing.Size(281, 20)
        Me.txtLogNodeScripts.TabIndex = 68
        '
        'btnUnitScripts
        '
        Me.btnUnitScripts.BackColor = System.Drawing.SystemColors.Control
        Me.btnUnitScripts.Location = New System.Drawing.Point(468, 377)
        Me.btnUnitScripts.Name = "btnUnitScripts"
        Me.btnUnitScripts.Size = New System.Drawing.Size(75, 23)
        Me.btnUnitScripts.TabIndex = 107
        Me.btnUnitScripts.Text = "Browse..."
        Me.btnUnitScripts.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label7.Location = New System.Drawing.Point(20, 306)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 13)
        Me.Label7.TabIndex = 61
        Me.Label7.Text = "Supply Types"
        '
        'btnUnits
        '
        Me.btnUnits.BackColor = System.Drawing.SystemColors.Control
        Me.btnUnits.Location = New System.Drawing.Point(468, 351)
        Me.btnUnits.Name = "btnUnits"
        Me.btnUnits.Size = New System.Drawing.Size(75, 23)
        Me.btnUnits.TabIndex = 106
        Me.btnUnits.Text = "Browse..."
        Me.btnUnits.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label8.Location = New System.Drawing.Point(20, 226)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 13)
        Me.Label8.TabIndex = 62
        Me.Label8.Text = "Postures"
        '
        'btnTransAssets
        '
        Me.btnTransAssets.BackColor = System.Drawing.SystemColors.Control
        Me.btnTransAssets.Location = New System.Drawing.Point(468, 325)
        Me.btnTransAssets.Name = "btnTransAssets"
        Me.btnTransAssets.Size = New System.Drawing.Size(75, 23)
        Me.btnTransAssets.TabIndex = 105
        Me.btnTransAssets.Text = "Browse..."
        Me.btnTransAssets.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label9.Location = New System.Drawing.Point(20, 67)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 13)
        Me.Label9.TabIndex = 63
        Me.Label9.Text = "Consumption Classes"
        '
        'btnSupplyTypes
        '
        Me.btnSupplyTypes.BackColor = System.Drawing.SystemColors.Control
        Me.btnSupplyTypes.Location = New System.Drawing.Point(468, 301)
        Me.btnSupplyTypes.Name = "btnSupplyTypes"
        Me.btnSupplyTypes.Size = New System.Drawing.Size(75, 23)
        Me.btnSupplyTypes.TabIndex = 104
        Me.btnSupplyTypes.Text = "Browse..."
        Me.btnSupplyTypes.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label10.Location = New System.Drawing.Point(20, 252)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 13)
        Me.Label10.TabIndex = 64
        Me.Label10.Text = "Prioritization Classes"
        '
        'btnScriptedSorties
        '
        Me.btnScriptedSorties.BackColor = System.Drawing.SystemColors.Control
        Me.btnScriptedSorties.Location = New System.Drawing.Point(468, 273)
        Me.btnScriptedSorties.Name = "btnScriptedSorties"
        Me.btnScriptedSorties.Size = New System.Drawing.Size(75, 23)
        Me.btnScriptedSorties.TabIndex = 103
        Me.btnScriptedSorties.Text = "Browse..."
        Me.btnScriptedSorties.UseVisualStyleBackColor = False
        '
        'txtArcs
        '
        Me.txtArcs.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_dataManager, "ArcsFilename", True))
        Me.txtArcs.Location = New System.Drawing.Point(181, 12)
        Me.txtArcs.Name = "txtArcs"
        Me.txtArcs.Size = New System.Drawing.Size(281, 20)
        Me.txtArcs.TabIndex = 65
        '
        'btnPriorClasses
        '
        Me.btnPriorClasses.BackColor = System.Drawing.SystemColors.Control
        Me.btnPriorClasses.Location = New System.Drawing.Point(468, 247)
        Me.btnPriorClasses.Name = "btnPriorClasses"
        Me.btnPriorClasses.Size = New System.Drawing.Size(75, 23)
        Me.btnPriorClasses.TabIndex = 102
        Me.btnPriorClasses.Text = "Browse..."
        Me.btnPriorClasses.UseVisualStyleBackColor = False
        '
        'txtConsClasses
        '
        Me.txtConsClasses.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_dataManager, "ConsumptionClassesFilename", True))
        Me.txtConsClasses.Location = New System.Drawing.Point(181, 64)
        Me.txtConsClasses.Name = "txtConsClasses"
        Me.txtConsClasses.Size = New System.Drawing.Size(281, 20)
        Me.txtConsClasses.TabIndex = 66
        '
        'btnPostures
        '
        Me.btnPostures.BackColor = System.Drawing.SystemColors.Control
        Me.btnPostures.Location = New System.Drawing.Point(468, 221)
        Me.btnPostures.Name = "btnPostures"
        Me.btnPostures.Size = New System.Drawing.Size(75, 23)
        Me.btnPostures.TabIndex = 101
        Me.btnPostures.Text = "Browse..."
        Me.btnPostures.UseVisualStyleBackColor = False
        '
        'txtMaps
        '
        Me.txtMaps.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_dataManager, "MapsFilename", True))
        Me.txtMaps.Location = New System.Drawing.Point(181, 92)
        Me.txtMaps.Name = "txtMaps"
        Me.txtMaps.Size = New System.Drawing.Size(281, 20)
        Me.txtMaps.TabIndex = 67
        '
        'txtWeather
        '
        Me.txtWeather.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_dataManager, "WeatherFilename", True))
        Me.txtWeather.Location = New System.Drawing.Point(180, 407)
        Me.txtWeather.Name = "txtWeather"
        Me.txtWeather.Size = New System.Drawing.Size(281, 20)
        Me.txtWeather.TabIndex = 100
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label11.Location = New System.Drawing.Point(20, 95)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 13)
        Me.Label11.TabIndex = 69
        Me.Label11.Text = "Maps"
        '
        'txtUnitScripts
        '
        Me.txtUnitScripts.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_dataManager, "UnitScriptsFilename", True))
        Me.txtUnitScripts.Location = New System.Drawing.Point(180, 381)
        Me.txtUnitScripts.Name = "txtUnitScripts"
        Me.txtUnitScripts.Size = New System.Drawing.Size(281, 20)
        Me.txtUnitScripts.TabIndex = 99
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label12.Location = New System.Drawing.Point(20, 147)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 13)
        Me.Label12.TabIndex = 70
        Me.Label12.Text = "Nodes"
        '
        'txtUnits
        '
        Me.txtUnits.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_dataManager, "UnitsFilename", True))
        Me.txtUnits.Location = New System.Drawing.Point(180, 355)
        Me.txtUnits.Name = "txtUnits"
        Me.txtUnits.Size = New System.Drawing.Size(281, 20)
        Me.txtUnits.TabIndex = 98
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label13.Location = New System.Drawing.Point(20, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(28, 13)
        Me.Label13.TabIndex = 71
        Me.Label13.Text = "Arcs"
        '
        'txtPriorClasses
        '
        Me.txtPriorClasses.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_dataManager, "PrioritizationClassesFilename", True))
        Me.txtPriorClasses.Location = New System.Drawing.Point(180, 249)
        Me.txtPriorClasses.Name = "txtPriorClasses"
        Me.txtPriorClasses.Size = New System.Drawing.Size(281, 20)
        Me.txtPriorClasses.TabIndex = 97
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label14.Location = New System.Drawing.Point(20, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(58, 13)
        Me.Label14.TabIndex = 72
        Me.Label14.Text = "Arc Scripts"
        '
        'txtTransAssets
        '
        Me.txtTransAssets.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_dataManager, "TransAssetTypesFilename", True))
        Me.txtTransAssets.Location = New System.Drawing.Point(180, 329)
        Me.txtTransAssets.Name = "txtTransAssets"
        Me.txtTransAssets.Size = New System.Drawing.Size(281, 20)
        Me.txtTransAssets.TabIndex = 96
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label15.Location = New System.Drawing.Point(20, 332)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(109, 13)
        Me.Label15.TabIndex = 73
        Me.Label15.Text = "Transportation Assets"
        '
        'txtSupplyTypes
        '
        Me.txtSupplyTypes.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_dataManager, "SupplyTypesFilename", True))
        Me.txtSupplyTypes.Location = New System.Drawing.Point(180, 303)
        Me.txtSupplyTypes.Name = "txtSupplyTypes"
        Me.txtSupplyTypes.Size = New System.Drawing.Size(281, 20)
        Me.txtSupplyTypes.TabIndex = 95
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label16.Location = New System.Drawing.Point(20, 358)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(31, 13)
        Me.Label16.TabIndex = 74
        Me.Label16.Text = "Units"
        '
        'txtScriptedSorties
        '
        Me.txtScriptedSorties.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_dataManager, "ScriptedSortieFilename", True))
        Me.txtScriptedSorties.Location = New System.Drawing.Point(180, 275)
        Me.txtScriptedSorties.Name = "txtScriptedSorties"
        Me.txtScriptedSorties.Size = New System.Drawing.Size(281, 20)
        Me.txtScriptedSorties.TabIndex = 94
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label17.Location = New System.Drawing.Point(20, 384)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 13)
        Me.Label17.TabIndex = 75
        Me.Label17.Text = "Unit Scripts"
        '
        'txtPostures
        '
        Me.txtPostures.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_dataManager, "PosturesFilename", True))
        Me.txtPostures.Location = New System.Drawing.Point(180, 223)
        Me.txtPostures.Name = "txtPostures"
        Me.txtPostures.Size = New System.Drawing.Size(281, 20)
        Me.txtPostures.TabIndex = 93
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label18.Location = New System.Drawing.Point(20, 121)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(86, 13)
        Me.Label18.TabIndex = 76
        Me.Label18.Text = "Log NodeScripts"
        '
        'btnPipelineScripts
        '
        Me.btnPipelineScripts.BackColor = System.Drawing.SystemColors.Control
        Me.btnPipelineScripts.Location = New System.Drawing.Point(468, 194)
        Me.btnPipelineScripts.Name = "btnPipelineScripts"
        Me.btnPipelineScripts.Size = New System.Drawing.Size(75, 23)
        Me.btnPipelineScripts.TabIndex = 92
        Me.btnPipelineScripts.Text = "Browse..."
        Me.btnPipelineScripts.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label19.Location = New System.Drawing.Point(20, 199)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(79, 13)
        Me.Label19.TabIndex = 77
        Me.Label19.Text = "Pipeline Scripts"
        '
        'btnPipelines
        '
        Me.btnPipelines.BackColor = System.Drawing.SystemColors.Control
        Me.btnPipelines.Location = New System.Drawing.Point(468, 166)
        Me.btnPipelines.Name = "btnPipelines"
        Me.btnPipelines.Size = New System.Drawing.Size(75, 23)
        Me.btnPipelines.TabIndex = 91
        Me.btnPipelines.Text = "Browse..."
        Me.btnPipelines.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label20.Location = New System.Drawing.Point(20, 173)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(49, 13)
        Me.Label20.TabIndex = 78
        Me.Label20.Text = "Pipelines"
        '
        'btnNodes
        '
        Me.btnNodes.BackColor = System.Drawing.SystemColors.Control
        Me.btnNodes.Location = New System.Drawing.Point(468, 140)
        Me.btnNodes.Name = "btnNodes"
        Me.btnNodes.Size = New System.Drawing.Size(75, 23)
        Me.btnNodes.TabIndex = 90
        Me.btnNodes.Text = "Browse..."
        Me.btnNodes.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label21.Location = New System.Drawing.Point(20, 410)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 13)
        Me.Label21.TabIndex = 79
        Me.Label21.Text = "Weather"
        '
        'btnLogNodeScripts
        '
        Me.btnLogNodeScripts.BackColor = System.Drawing.SystemColors.Control
        Me.btnLogNodeScripts.Location = New System.Drawing.Point(468, 114)
        Me.btnLogNodeScripts.Name = "btnLogNodeScripts"
        Me.btnLogNodeScripts.Size = New System.Drawing.Size(75, 23)
        Me.btnLogNodeScripts.TabIndex = 89
        Me.btnLogNodeScripts.Text = "Browse..."
        Me.btnLogNodeScripts.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label22.Location = New System.Drawing.Point(20, 278)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(81, 13)
        Me.Label22.TabIndex = 80
        Me.Label22.Text = "Scripted Sorties"
        '
        'btnMaps
        '
        Me.btnMaps.BackColor = System.Drawing.SystemColors.Control
        Me.btnMaps.Location = New System.Drawing.Point(468, 90)
        Me.btnMaps.Name = "btnMaps"
        Me.btnMaps.Size = New System.Drawing.Size(75, 23)
        Me.btnMaps.TabIndex = 88
        Me.btnMaps.Text = "Browse..."
        Me.btnMaps.UseVisualStyleBackColor = False
        '
        'txtArcScripts
        '
        Me.txtArcScripts.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_dataManager, "ArcScriptsFilename", True))
        Me.txtArcScripts.Location = New System.Drawing.Point(181, 38)
        Me.txtArcScripts.Name = "txtArcScripts"
        Me.txtArcScripts.Size = New System.Drawing.Size(281, 20)
        Me.txtArcScripts.TabIndex = 81
        '
        'btnConsClasses
        '
        Me.btnConsClasses.BackColor = System.Drawing.SystemColors.Control
        Me.btnConsClasses.Location = New System.Drawing.Point(468, 62)
        Me.btnConsClasses.Name = "btnConsClasses"
        Me.btnConsClasses.Size = New System.Drawing.Size(75, 23)
        Me.btnConsClasses.TabIndex = 87
        Me.btnConsClasses.Text = "Browse..."
        Me.btnConsClasses.UseVisualStyleBackColor = False
        '
        'txtNodes
        '
        Me.txtNodes.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_dataManager, "NodesFilename", True))
        Me.txtNodes.Location = New System.Drawing.Point(181, 144)
        Me.txtNodes.Name = "txtNodes"
        Me.txtNodes.Size = New System.Drawing.Size(281, 20)
        Me.txtNodes.TabIndex = 82
        '
        'btnArcScripts
        '
        Me.btnArcScripts.BackColor = System.Drawing.SystemColors.Control
        Me.btnArcScripts.Location = New System.Drawing.Point(468, 36)
        Me.btnArcScripts.Name = "btnArcScripts"
        Me.btnArcScripts.Size = New System.Drawing.Size(75, 23)
        Me.btnArcScripts.TabIndex = 86
        Me.btnArcScripts.Text = "Browse..."
        Me.btnArcScripts.UseVisualStyleBackColor = False
        '
        'txtPipelines
        '
        Me.txtPipelines.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_dataManager, "PipelinesFilename", True))
        Me.txtPipelines.Location = New System.Drawing.Point(181, 170)
        Me.txtPipelines.Name = "txtPipelines"
        Me.txtPipelines.Size = New System.Drawing.Size(281, 20)
        Me.txtPipelines.TabIndex = 83
        '
        'btnArcs
        '
        Me.btnArcs.BackColor = System.Drawing.SystemColors.Control
        Me.btnArcs.Location = New System.Drawing.Point(468, 10)
        Me.btnArcs.Name = "btnArcs"
        Me.btnArcs.Size = New System.Drawing.Size(75, 23)
        Me.btnArcs.TabIndex = 85
        Me.btnArcs.Text = "Browse..."
        Me.btnArcs.UseVisualStyleBackColor = False
        '
        'txtPipelineScripts
        '
        Me.txtPipelineScripts.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_dataManager, "PipelineScriptsFilename", True))
        Me.txtPipelineScripts.Location = New System.Drawing.Point(181, 196)
        Me.txtPipelineScripts.Name = "txtPipelineScripts"
        Me.txtPipelineScripts.Size = New System.Drawing.Size(281, 20)
        Me.txtPipelineScripts.TabIndex = 84
        '
        'btnAccept
        '
        Me.btnAccept.BackColor = System.Drawing.SystemColors.Control
        Me.btnAccept.Location = New System.Drawing.Point(208, 555)
        Me.btnAccept.Name = "btnAccept"
        Me.btnAccept.Size = New System.Drawing.Size(75, 23)
        Me.btnAccept.TabIndex = 109
        Me.btnAccept.Text = "Accept"
        Me.btnAccept.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(336, 555)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 110
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "CSV Files (*.csv)|*.csv"
        '
        'frmEditConfiguration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.ClientSize = New System.Drawing.Size(608, 601)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAccept)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.comboAdjMethod)
        Me.Controls.Add(Me.comboMeasurementSystem)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.comboStartMonth)
        Me.Controls.Add(Me.updownStartDate)
        Me.Controls.Add(Me.txtGameName)
        Me.Controls.Add(Me.updownGameDuration)
        Me.Name = "frmEditConfiguration"
        Me.Text = "LAWST - Edit Configuration"
        CType(Me.updownGameDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_dataManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updownStartDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents updownGameDuration As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGameName As System.Windows.Forms.TextBox
    Friend WithEvents updownStartDate As System.Windows.Forms.NumericUpDown
    Friend WithEvents comboStartMonth As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents comboMeasurementSystem As System.Windows.Forms.ComboBox
    Friend WithEvents comboAdjMethod As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnWeather As System.Windows.Forms.Button
    Friend WithEvents txtLogNodeScripts As System.Windows.Forms.TextBox
    Friend WithEvents btnUnitScripts As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnUnits As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnTransAssets As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnSupplyTypes As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnScriptedSorties As System.Windows.Forms.Button
    Friend WithEvents txtArcs As System.Windows.Forms.TextBox
    Friend WithEvents btnPriorClasses As System.Windows.Forms.Button
    Friend WithEvents txtConsClasses As System.Windows.Forms.TextBox
    Friend WithEvents btnPostures As System.Windows.Forms.Button
    Friend WithEvents txtMaps As System.Windows.Forms.TextBox
    Friend WithEvents txtWeather As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtUnitScripts As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtUnits As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtPriorClasses As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtTransAssets As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtSupplyTypes As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtScriptedSorties As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtPostures As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnPipelineScripts As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btnPipelines As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btnNodes As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btnLogNodeScripts As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents btnMaps As System.Windows.Forms.Button
    Friend WithEvents txtArcScripts As System.Windows.Forms.TextBox
    Friend WithEvents btnConsClasses As System.Windows.Forms.Button
    Friend WithEvents txtNodes As System.Windows.Forms.TextBox
    Friend WithEvents btnArcScripts As System.Windows.Forms.Button
    Friend WithEvents txtPipelines As System.Windows.Forms.TextBox
    Friend WithEvents btnArcs As System.Windows.Forms.Button
    Friend WithEvents txtPipelineScripts As System.Windows.Forms.TextBox
    Friend WithEvents btnAccept As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents bs_dataManager As System.Windows.Forms.BindingSource
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
