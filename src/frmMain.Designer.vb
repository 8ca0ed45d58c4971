<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateNewGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenConfigurationFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.RecentConfigurationFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Recent1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Recent2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Recent3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Recent4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisplayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PipelinesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogTreeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RearAreaNetworkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MGONamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.GridlinesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbOpenConfigFile = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbIncreaseIconSize = New System.Windows.Forms.ToolStripButton()
        Me.tsbDecreaseIconSize = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbReAdjudicate = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstbCurrentDay = New System.Windows.Forms.ToolStripTextBox()
        Me.tsbPreviousDay = New System.Windows.Forms.ToolStripButton()
        Me.tsbNextDay = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tslSeaState = New System.Windows.Forms.ToolStripLabel()
        Me.tslWeatherState = New System.Windows.Forms.ToolStripLabel()
        Me.splitContainerMain = New System.Windows.Forms.SplitContainer()
        Me.SplitContainerInfo = New System.Windows.Forms.SplitContainer()
        Me.TabControlInfo = New System.Windows.Forms.TabControl()
        Me.tabPageEdit = New System.Windows.Forms.TabPage()
        Me.tabPageStatus = New System.Windows.Forms.TabPage()
        Me.cmuUnit = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.StatusStripWarning = New System.Windows.Forms.StatusStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.StatusLabelWarning = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ButtonWarnStatusGoAway = New System.Windows.Forms.ToolStripSplitButton()
        Me.TimerWarn = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.tsViewLabelMap = New System.Windows.Forms.ToolStripLabel()
        Me.tsbComboMaps = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbZoomIn = New System.Windows.Forms.ToolStripButton()
        Me.tsbZoomOut = New System.Windows.Forms.ToolStripButton()
        Me.tsbMaxExtants = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.tsbMeasure = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbIncreaseIconSize2 = New System.Windows.Forms.ToolStripButton()
        Me.tsbDecreaseIconSize2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.UcUnitAdjudication1 = New LAWST.ucUnitInfo()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.splitContainerMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitContainerMain.Panel2.SuspendLayout()
        Me.splitContainerMain.SuspendLayout()
        CType(Me.SplitContainerInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerInfo.Panel1.SuspendLayout()
        Me.SplitContainerInfo.SuspendLayout()
        Me.TabControlInfo.SuspendLayout()
        Me.StatusStripWarning.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.DisplayToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1084, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateNewGameToolStripMenuItem, Me.NewConfigurationToolStripMenuItem, Me.OpenConfigurationFileToolStripMenuItem, Me.SaveToolStripMenuItem, Me.ToolStripSeparator8, Me.RecentConfigurationFilesToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'CreateNewGameToolStripMenuItem
        '
        Me.CreateNewGameToolStripMenuItem.Name = "CreateNewGameToolStripMenuItem"
        Me.CreateNewGameToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.CreateNewGameToolStripMenuItem.Text = "Create New Game..."
        '
        'NewConfigurationToolStripMenuItem
        '
        Me.NewConfigurationToolStripMenuItem.Name = "NewConfigurationToolStripMenuItem"
        Me.NewConfigurationToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.NewConfigurationToolStripMenuItem.Text = "New Configuration..."
        '
        'OpenConfigurationFileToolStripMenuItem
        '
        Me.OpenConfigurationFileToolStripMenuItem.Name = "OpenConfigurationFileToolStripMenuItem"
        Me.OpenConfigurationFileToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.OpenConfigurationFileToolStripMenuItem.Text = "Open Configuration File..."
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.SaveToolStripMenuItem.Text = "Save Game"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(210, 6)
        '
        'RecentConfigurationFilesToolStripMenuItem
        '
        Me.RecentConfigurationFilesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Recent1ToolStripMenuItem, Me.Recent2ToolStripMenuItem, Me.Recent3ToolStripMenuItem, Me.Recent4ToolStripMenuItem})
        Me.RecentConfigurationFilesToolStripMenuItem.Name = "RecentConfigurationFilesToolStripMenuItem"
        Me.RecentConfigurationFilesToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.RecentConfigurationFilesToolStripMenuItem.Text = "Recent Configuration Files"
        '
        'Recent1ToolStripMenuItem
        '
        Me.Recent1ToolStripMenuItem.Name = "Recent1ToolStripMenuItem"
        Me.Recent1ToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.Recent1ToolStripMenuItem.Text = "Recent 1"
        '
        'Recent2ToolStripMenuItem
        '
        Me.Recent2ToolStripMenuItem.Name = "Recent2ToolStripMenuItem"
        Me.Recent2ToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.Recent2ToolStripMenuItem.Text = "Recent 2"
        '
        'Recent3ToolStripMenuItem
        '
        Me.Recent3ToolStripMenuItem.Name = "Recent3ToolStripMenuItem"
        Me.Recent3ToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.Recent3ToolStripMenuItem.Text = "Recent 3"
        '
        'Recent4ToolStripMenuItem
        '
        Me.Recent4ToolStripMenuItem.Name = "Recent4ToolStripMenuItem"
        Me.Recent4ToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.Recent4ToolStripMenuItem.Text = "Recent 4"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(210, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'DisplayToolStripMenuItem
        '
        Me.DisplayToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UnitsToolStripMenuItem, Me.PipelinesToolStripMenuItem, Me.LogTreeToolStripMenuItem, Me.RearAreaNetworkToolStripMenuItem, Me.MGONamesToolStripMenuItem, Me.ToolStripMenuItem2, Me.GridlinesToolStripMenuItem, Me.PreferencesToolStripMenuItem})
        Me.DisplayToolStripMenuItem.Name = "DisplayToolStripMenuItem"
        Me.DisplayToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.DisplayToolStripMenuItem.Text = "Display"
        '
        'UnitsToolStripMenuItem
        '
        Me.UnitsToolStripMenuItem.Checked = True
        Me.UnitsToolStripMenuItem.CheckOnClick = True
        Me.UnitsToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UnitsToolStripMenuItem.Name = "UnitsToolStripMenuItem"
        Me.UnitsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.UnitsToolStripMenuItem.Text = "Units"
        '
        'PipelinesToolStripMenuItem
        '
        Me.PipelinesToolStripMenuItem.Checked = True
        Me.PipelinesToolStripMenuItem.CheckOnClick = True
        Me.PipelinesToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PipelinesToolStripMenuItem.Name = "PipelinesToolStripMenuItem"
        Me.PipelinesToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.PipelinesToolStripMenuItem.Text = "Pipelines"
        '
        'LogTreeToolStripMenuItem
        '
        Me.LogTreeToolStripMenuItem.Checked = True
        Me.LogTreeToolStripMenuItem.CheckOnClick = True
        Me.LogTreeToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LogTreeToolStripMenuItem.Name = "LogTreeToolStripMenuItem"
        Me.LogTreeToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.LogTreeToolStripMenuItem.Text = "Log Tree"
        '
        'RearAreaNetworkToolStripMenuItem
        '
        Me.RearAreaNetworkToolStripMenuItem.Checked = True
        Me.RearAreaNetworkToolStripMenuItem.CheckOnClick = True
        Me.RearAreaNetworkToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RearAreaNetworkToolStripMenuItem.Name = "RearAreaNetworkToolStripMenuItem"
        Me.RearAreaNetworkToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.RearAreaNetworkToolStripMenuItem.Text = "Rear Area Network"
        '
        'MGONamesToolStripMenuItem
        '
        Me.MGONamesToolStripMenuItem.Checked = True
        Me.MGONamesToolStripMenuItem.CheckOnClick = True
        Me.MGONamesToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MGONamesToolStripMenuItem.Name = "MGONamesToolStripMenuItem"
        Me.MGONamesToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.MGONamesToolStripMenuItem.Text = "Moveable Object Names"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(201, 6)
        '
        'GridlinesToolStripMenuItem
        '
        Me.GridlinesToolStripMenuItem.Checked = True
        Me.GridlinesToolStripMenuItem.CheckOnClick = True
        Me.GridlinesToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GridlinesToolStripMenuItem.Name = "GridlinesToolStripMenuItem"
        Me.GridlinesToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.GridlinesToolStripMenuItem.Text = "Gridlines"
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.PreferencesToolStripMenuItem.Text = "Preferences..."
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbOpenConfigFile, Me.ToolStripSeparator1, Me.tsbIncreaseIconSize, Me.tsbDecreaseIconSize, Me.ToolStripSeparator4, Me.tsbReAdjudicate, Me.ToolStripSeparator2, Me.tstbCurrentDay, Me.tsbPreviousDay, Me.tsbNextDay, Me.ToolStripSeparator3, Me.tslSeaState, Me.tslWeatherState})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(364, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbOpenConfigFile
        '
        Me.tsbOpenConfigFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbOpenConfigFile.Image = CType(resources.GetObject("tsbOpenConfigFile.Image"), System.Drawing.Image)
        Me.tsbOpenConfigFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbOpenConfigFile.Name = "tsbOpenConfigFile"
        Me.tsbOpenConfigFile.Size = New System.Drawing.Size(23, 22)
        Me.tsbOpenConfigFile.Text = "Open Configuration File"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbIncreaseIconSize
        '
        Me.tsbIncreaseIconSize.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbIncreaseIconSize.Image = CType(resources.GetObject("tsbIncreaseIconSize.Image"), System.Drawing.Image)
        Me.tsbIncreaseIconSize.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbIncreaseIconSize.Name = "tsbIncreaseIconSize"
        Me.tsbIncreaseIconSize.Size = New System.Drawing.Size(23, 22)
        Me.tsbIncreaseIconSize.Text = "Increase Icon Size"
        Me.tsbIncreaseIconSize.Visible = False
        '
        'tsbDecreaseIconSize
        '
        Me.tsbDecreaseIconSize.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDecreaseIconSize.Image = CType(resources.GetObject("tsbDecreaseIconSize.Image"), System.Drawing.Image)
        Me.tsbDecreaseIconSize.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDecreaseIconSize.Name = "tsbDecreaseIconSize"
        Me.tsbDecreaseIconSize.Size = New System.Drawing.Size(23, 22)
        Me.tsbDecreaseIconSize.Text = "Decrease Icon Size"
        Me.tsbDecreaseIconSize.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator4.Visible = False
        '
        'tsbReAdjudicate
        '
        Me.tsbReAdjudicate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbReAdjudicate.Image = CType(resources.GetObject("tsbReAdjudicate.Image"), System.Drawing.Image)
        Me.tsbReAdjudicate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbReAdjudicate.Name = "tsbReAdjudicate"
        Me.tsbReAdjudicate.Size = New System.Drawing.Size(23, 22)
        Me.tsbReAdjudicate.Text = "Adjudicate"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tstbCurrentDay
        '
        Me.tstbCurrentDay.Name = "tstbCurrentDay"
        Me.tstbCurrentDay.Size = New System.Drawing.Size(100, 25)
        Me.tstbCurrentDay.Text = "Current Day"
        '
        'tsbPreviousDay
        '
        Me.tsbPreviousDay.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPreviousDay.Image = CType(resources.GetObject("tsbPreviousDay.Image"), System.Drawing.Image)
        Me.tsbPreviousDay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPreviousDay.Name = "tsbPreviousDay"
        Me.tsbPreviousDay.Size = New System.Drawing.Size(23, 22)
        Me.tsbPreviousDay.Text = "Previous Day"
        '
        'tsbNextDay
        '
        Me.tsbNextDay.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbNextDay.Image = CType(resources.GetObject("tsbNextDay.Image"), System.Drawing.Image)
        Me.tsbNextDay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNextDay.Name = "tsbNextDay"
        Me.tsbNextDay.Size = New System.Drawing.Size(23, 22)
        Me.tsbNextDay.Text = "Next Day"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tslSeaState
        '
        Me.tslSeaState.Name = "tslSeaState"
        Me.tslSeaState.Size = New System.Drawing.Size(57, 22)
        Me.tslSeaState.Text = "Sea State:"
        '
        'tslWeatherState
        '
        Me.tslWeatherState.Name = "tslWeatherState"
        Me.tslWeatherState.Size = New System.Drawing.Size(83, 22)
        Me.tslWeatherState.Text = "Weather State:"
        '
        'splitContainerMain
        '
        Me.splitContainerMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.splitContainerMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitContainerMain.Location = New System.Drawing.Point(0, 0)
        Me.splitContainerMain.Name = "splitContainerMain"
        '
        'splitContainerMain.Panel1
        '
        Me.splitContainerMain.Panel1.AutoScroll = True
        '
        'splitContainerMain.Panel2
        '
        Me.splitContainerMain.Panel2.Controls.Add(Me.SplitContainerInfo)
        Me.splitContainerMain.Size = New System.Drawing.Size(1084, 626)
        Me.splitContainerMain.SplitterDistance = 542
        Me.splitContainerMain.TabIndex = 5
        '
        'SplitContainerInfo
        '
        Me.SplitContainerInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerInfo.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerInfo.Name = "SplitContainerInfo"
        Me.SplitContainerInfo.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainerInfo.Panel1
        '
        Me.SplitContainerInfo.Panel1.Controls.Add(Me.TabControlInfo)
        '
        'SplitContainerInfo.Panel2
        '
        Me.SplitContainerInfo.Panel2.AutoScroll = True
        Me.SplitContainerInfo.Panel2.AutoScrollMinSize = New System.Drawing.Size(517, 289)
        Me.SplitContainerInfo.Size = New System.Drawing.Size(534, 622)
        Me.SplitContainerInfo.SplitterDistance = 333
        Me.SplitContainerInfo.TabIndex = 0
        '
        'TabControlInfo
        '
        Me.TabControlInfo.Controls.Add(Me.tabPageEdit)
        Me.TabControlInfo.Controls.Add(Me.tabPageStatus)
        Me.TabControlInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlInfo.Location = New System.Drawing.Point(0, 0)
        Me.TabControlInfo.Name = "TabControlInfo"
        Me.TabControlInfo.SelectedIndex = 0
        Me.TabControlInfo.Size = New System.Drawing.Size(534, 333)
        Me.TabControlInfo.TabIndex = 0
        '
        'tabPageEdit
        '
        Me.tabPageEdit.AutoScroll = True
        Me.tabPageEdit.AutoScrollMinSize = New System.Drawing.Size(530, 420)
        Me.tabPageEdit.Location = New System.Drawing.Point(4, 22)
        Me.tabPageEdit.Name = "tabPageEdit"
        Me.tabPageEdit.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPageEdit.Size = New System.Drawing.Size(526, 307)
        Me.tabPageEdit.TabIndex = 1
        Me.tabPageEdit.Text = "Edit"
        Me.tabPageEdit.UseVisualStyleBackColor = True
        '
        'tabPageStatus
        '
        Me.tabPageStatus.Location = New System.Drawing.Point(4, 22)
        Me.tabPageStatus.Name = "tabPageStatus"
        Me.tabPageStatus.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPageStatus.Size = New System.Drawing.Size(526, 307)
        Me.tabPageStatus.TabIndex = 2
        Me.tabPageStatus.Text = "Status"
        Me.tabPageStatus.UseVisualStyleBackColor = True
        '
        'cmuUnit
        '
        Me.cmuUnit.Name = "cmuUnit"
        Me.cmuUnit.Size = New System.Drawing.Size(61, 4)
        '
        'StatusStripWarning
        '
        Me.StatusStripWarning.BackColor = System.Drawing.SystemColors.Info
        Me.StatusStripWarning.Dock = System.Windows.Forms.DockStyle.None
        Me.StatusStripWarning.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.StatusLabelWarning, Me.ButtonWarnStatusGoAway})
        Me.StatusStripWarning.Location = New System.Drawing.Point(0, 49)
        Me.StatusStripWarning.Name = "StatusStripWarning"
        Me.StatusStripWarning.Size = New System.Drawing.Size(210, 22)
        Me.StatusStripWarning.SizingGrip = False
        Me.StatusStripWarning.TabIndex = 6
        Me.StatusStripWarning.Text = "StatusStrip1"
        Me.StatusStripWarning.Visible = False
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.warn_bubble
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(29, 20)
        Me.ToolStripDropDownButton1.Text = "ToolStripDropDownButton1"
        '
        'StatusLabelWarning
        '
        Me.StatusLabelWarning.Name = "StatusLabelWarning"
        Me.StatusLabelWarning.Size = New System.Drawing.Size(112, 17)
        Me.StatusLabelWarning.Text = "StatusLabelWarning"
        '
        'ButtonWarnStatusGoAway
        '
        Me.ButtonWarnStatusGoAway.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ButtonWarnStatusGoAway.Image = CType(resources.GetObject("ButtonWarnStatusGoAway.Image"), System.Drawing.Image)
        Me.ButtonWarnStatusGoAway.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonWarnStatusGoAway.Name = "ButtonWarnStatusGoAway"
        Me.ButtonWarnStatusGoAway.Size = New System.Drawing.Size(52, 20)
        Me.ButtonWarnStatusGoAway.Text = "Got it"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsViewLabelMap, Me.tsbComboMaps, Me.ToolStripSeparator5, Me.tsbZoomIn, Me.tsbZoomOut, Me.tsbMaxExtants, Me.ToolStripButton1, Me.tsbMeasure, Me.ToolStripSeparator7, Me.ToolStripLabel1, Me.tsbIncreaseIconSize2, Me.tsbDecreaseIconSize2})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 49)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(380, 25)
        Me.ToolStrip2.TabIndex = 7
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'tsViewLabelMap
        '
        Me.tsViewLabelMap.Name = "tsViewLabelMap"
        Me.tsViewLabelMap.Size = New System.Drawing.Size(34, 22)
        Me.tsViewLabelMap.Text = "Map:"
        '
        'tsbComboMaps
        '
        Me.tsbComboMaps.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tsbComboMaps.Name = "tsbComboMaps"
        Me.tsbComboMaps.Size = New System.Drawing.Size(121, 25)
        Me.tsbComboMaps.ToolTipText = "Select the map to show"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'tsbZoomIn
        '
        Me.tsbZoomIn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbZoomIn.Image = CType(resources.GetObject("tsbZoomIn.Image"), System.Drawing.Image)
        Me.tsbZoomIn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbZoomIn.Name = "tsbZoomIn"
        Me.tsbZoomIn.Size = New System.Drawing.Size(23, 22)
        Me.tsbZoomIn.Text = "+"
        Me.tsbZoomIn.ToolTipText = "Zoom In"
        '
        'tsbZoomOut
        '
        Me.tsbZoomOut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbZoomOut.Image = CType(resources.GetObject("tsbZoomOut.Image"), System.Drawing.Image)
        Me.tsbZoomOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbZoomOut.Name = "tsbZoomOut"
        Me.tsbZoomOut.Size = New System.Drawing.Size(23, 22)
        Me.tsbZoomOut.Text = "-"
        Me.tsbZoomOut.ToolTipText = "Zoom out"
        '
        'tsbMaxExtants
        '
        Me.tsbMaxExtants.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMaxExtants.Image = CType(resources.GetObject("tsbMaxExtants.Image"), System.Drawing.Image)
        Me.tsbMaxExtants.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMaxExtants.Name = "tsbMaxExtants"
        Me.tsbMaxExtants.Size = New System.Drawing.Size(23, 22)
        Me.tsbMaxExtants.Text = "Max Extents"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "Select"
        '
        'tsbMeasure
        '
        Me.tsbMeasure.CheckOnClick = True
        Me.tsbMeasure.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMeasure.Image = CType(resources.GetObject("tsbMeasure.Image"), System.Drawing.Image)
        Me.tsbMeasure.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMeasure.Name = "tsbMeasure"
        Me.tsbMeasure.Size = New System.Drawing.Size(23, 22)
        Me.tsbMeasure.Text = "Measure"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(38, 22)
        Me.ToolStripLabel1.Text = "Icons:"
        '
        'tsbIncreaseIconSize2
        '
        Me.tsbIncreaseIconSize2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbIncreaseIconSize2.Image = CType(resources.GetObject("tsbIncreaseIconSize2.Image"), System.Drawing.Image)
        Me.tsbIncreaseIconSize2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbIncreaseIconSize2.Name = "tsbIncreaseIconSize2"
        Me.tsbIncreaseIconSize2.Size = New System.Drawing.Size(23, 22)
        Me.tsbIncreaseIconSize2.Text = "Increase icon size"
        '
        'tsbDecreaseIconSize2
        '
        Me.tsbDecreaseIconSize2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDecreaseIconSize2.Image = CType(resources.GetObject("tsbDecreaseIconSize2.Image"), System.Drawing.Image)
        Me.tsbDecreaseIconSize2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDecreaseIconSize2.Name = "tsbDecreaseIconSize2"
        Me.tsbDecreaseIconSize2.Size = New System.Drawing.Size(23, 22)
        Me.tsbDecreaseIconSize2.Text = "Decrease icon size"
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.AutoScroll = True
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.splitContainerMain)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(1084, 626)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.LeftToolStripPanelVisible = False
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.RightToolStripPanelVisible = False
        Me.ToolStripContainer1.Size = New System.Drawing.Size(1084, 700)
        Me.ToolStripContainer1.TabIndex = 8
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.MenuStrip1)
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.StatusStripWarning)
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip2)
        '
        'UcUnitAdjudication1
        '
        Me.UcUnitAdjudication1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcUnitAdjudication1.Location = New System.Drawing.Point(3, 3)
        Me.UcUnitAdjudication1.Name = "UcUnitAdjudication1"
        Me.UcUnitAdjudication1.Size = New System.Drawing.Size(520, 349)
        Me.UcUnitAdjudication1.TabIndex = 0
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1084, 700)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.Text = "Logistics Analytical and Wargaming Support Tool (LAWST)"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.splitContainerMain.Panel2.ResumeLayout(False)
        CType(Me.splitContainerMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainerMain.ResumeLayout(False)
        Me.SplitContainerInfo.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerInfo.ResumeLayout(False)
        Me.TabControlInfo.ResumeLayout(False)
        Me.StatusStripWarning.ResumeLayout(False)
        Me.StatusStripWarning.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenConfigurationFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewConfigurationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateNewGameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DisplayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnitsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RearAreaNetworkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PipelinesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogTreeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbOpenConfigFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents splitContainerMain As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tstbCurrentDay As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsbPreviousDay As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbNextDay As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmuUnit As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RecentConfigurationFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Recent1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Recent2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Recent3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Recent4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainerInfo As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControlInfo As System.Windows.Forms.TabControl
    Friend WithEvents tabPageEdit As System.Windows.Forms.TabPage
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabPageStatus As System.Windows.Forms.TabPage
    Friend WithEvents StatusStripWarning As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabelWarning As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TimerWarn As System.Windows.Forms.Timer
    Friend WithEvents ButtonWarnStatusGoAway As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tsbIncreaseIconSize As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDecreaseIconSize As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MGONamesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UcUnitAdjudication1 As ucUnitInfo
    Friend WithEvents tslSeaState As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslWeatherState As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbReAdjudicate As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbMeasure As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbZoomIn As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbZoomOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents tsViewLabelMap As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbComboMaps As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbIncreaseIconSize2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDecreaseIconSize2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbMaxExtants As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GridlinesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
