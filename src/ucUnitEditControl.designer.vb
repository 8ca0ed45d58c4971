<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucUnitEditControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucUnitEditControl))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.lblStrength = New System.Windows.Forms.Label()
        Me.lblPosture = New System.Windows.Forms.Label()
        Me.comboPosture = New System.Windows.Forms.ComboBox()
        Me.bs_postures = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtStrength = New System.Windows.Forms.TextBox()
        Me.bs_units = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblUnitType = New System.Windows.Forms.Label()
        Me.txtUnitType = New System.Windows.Forms.TextBox()
        Me.lblDomain = New System.Windows.Forms.Label()
        Me.comboDomain = New System.Windows.Forms.ComboBox()
        Me.lblConsumptionClass = New System.Windows.Forms.Label()
        Me.comboConsumptionClass = New System.Windows.Forms.ComboBox()
        Me.bs_consumptionClasses = New System.Windows.Forms.BindingSource(Me.components)
        Me.supplyTypeDataGridView = New System.Windows.Forms.DataGridView()
        Me.supplyType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.supplyingUnit = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.incrementQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.comboPrioritizationClass = New System.Windows.Forms.ComboBox()
        Me.bs_supplyPrioritizationClasses = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtReqdDOS = New System.Windows.Forms.TextBox()
        Me.txtLongitude = New System.Windows.Forms.TextBox()
        Me.txtLatitude = New System.Windows.Forms.TextBox()
        Me.lblLatitude = New System.Windows.Forms.Label()
        Me.lblLongitude = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblPrioritizationClass = New System.Windows.Forms.Label()
        Me.btnPropagateStrength = New System.Windows.Forms.Button()
        Me.btnPropagatePosture = New System.Windows.Forms.Button()
        Me.btnPropagateDomain = New System.Windows.Forms.Button()
        Me.btnPropagateCC = New System.Windows.Forms.Button()
        Me.btnPropagateLocation = New System.Windows.Forms.Button()
        Me.btnPropagateReqdDOS = New System.Windows.Forms.Button()
        Me.btnPropagateSPC = New System.Windows.Forms.Button()
        Me.btnPropagateResupply = New System.Windows.Forms.Button()
        Me.ButtonChangeIcon = New System.Windows.Forms.Button()
        Me.btnSavePlus = New System.Windows.Forms.Button()
        Me.bs_supplyTypes = New System.Windows.Forms.BindingSource(Me.components)
        Me.ErrorProviderUnits = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.bs_postures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_units, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_consumptionClasses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.supplyTypeDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_supplyPrioritizationClasses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_supplyTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProviderUnits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblHeader, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblStrength, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPosture, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.comboPosture, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStrength, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblUnitType, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtUnitType, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDomain, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.comboDomain, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblConsumptionClass, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.comboConsumptionClass, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.supplyTypeDataGridView, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDescription, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDescription, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.lblName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.comboPrioritizationClass, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtReqdDOS, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLongitude, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLatitude, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblLatitude, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblLongitude, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPrioritizationClass, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPropagateStrength, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPropagatePosture, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPropagateDomain, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPropagateCC, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPropagateLocation, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPropagateReqdDOS, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPropagateSPC, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPropagateResupply, 5, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonChangeIcon, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSavePlus, 4, 7)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(489, 283)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'lblHeader
        '
        Me.lblHeader.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(3, 6)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(34, 18)
        Me.lblHeader.TabIndex = 40
        Me.lblHeader.Text = "Unit"
        '
        'lblStrength
        '
        Me.lblStrength.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblStrength.AutoSize = True
        Me.lblStrength.Location = New System.Drawing.Point(3, 68)
        Me.lblStrength.Name = "lblStrength"
        Me.lblStrength.Size = New System.Drawing.Size(47, 13)
        Me.lblStrength.TabIndex = 8
        Me.lblStrength.Text = "Strength"
        '
        'lblPosture
        '
        Me.lblPosture.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPosture.AutoSize = True
        Me.lblPosture.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPosture.Location = New System.Drawing.Point(3, 98)
        Me.lblPosture.Name = "lblPosture"
        Me.lblPosture.Size = New System.Drawing.Size(43, 13)
        Me.lblPosture.TabIndex = 3
        Me.lblPosture.Text = "Posture"
        '
        'comboPosture
        '
        Me.comboPosture.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.comboPosture.DataSource = Me.bs_postures
        Me.comboPosture.DisplayMember = "name"
        Me.comboPosture.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboPosture.ForeColor = System.Drawing.SystemColors.WindowText
        Me.comboPosture.FormattingEnabled = True
        Me.comboPosture.Location = New System.Drawing.Point(110, 94)
        Me.comboPosture.Name = "comboPosture"
        Me.comboPosture.Size = New System.Drawing.Size(101, 21)
        Me.comboPosture.TabIndex = 2
        '
        'bs_postures
        '
        Me.bs_postures.DataMember = "postures"
        Me.bs_postures.DataSource = GetType(LAWST.clsDataManager)
        '
        'txtStrength
        '
        Me.txtStrength.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStrength.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_units, "Strength", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, "<null>", "N3"))
        Me.txtStrength.Location = New System.Drawing.Point(110, 65)
        Me.txtStrength.Name = "txtStrength"
        Me.txtStrength.Size = New System.Drawing.Size(101, 20)
        Me.txtStrength.TabIndex = 1
        '
        'bs_units
        '
        Me.bs_units.DataSource = GetType(LAWST.Collections.clsUnitCollection)
        '
        'lblUnitType
        '
        Me.lblUnitType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUnitType.AutoSize = True
        Me.lblUnitType.Location = New System.Drawing.Point(3, 38)
        Me.lblUnitType.Name = "lblUnitType"
        Me.lblUnitType.Size = New System.Drawing.Size(53, 13)
        Me.lblUnitType.TabIndex = 1
        Me.lblUnitType.Text = "Unit Type"
        '
        'txtUnitType
        '
        Me.txtUnitType.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUnitType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_units, "typeUnit", True))
        Me.txtUnitType.Location = New System.Drawing.Point(110, 35)
        Me.txtUnitType.Name = "txtUnitType"
        Me.txtUnitType.Size = New System.Drawing.Size(101, 20)
        Me.txtUnitType.TabIndex = 0
        '
        'lblDomain
        '
        Me.lblDomain.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDomain.AutoSize = True
        Me.lblDomain.Location = New System.Drawing.Point(3, 128)
        Me.lblDomain.Name = "lblDomain"
        Me.lblDomain.Size = New System.Drawing.Size(43, 13)
        Me.lblDomain.TabIndex = 25
        Me.lblDomain.Text = "Domain"
        '
        'comboDomain
        '
        Me.comboDomain.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.comboDomain.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboDomain.FormattingEnabled = True
        Me.comboDomain.Location = New System.Drawing.Point(110, 124)
        Me.comboDomain.Name = "comboDomain"
        Me.comboDomain.Size = New System.Drawing.Size(101, 21)
        Me.comboDomain.TabIndex = 3
        '
        'lblConsumptionClass
        '
        Me.lblConsumptionClass.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblConsumptionClass.AutoSize = True
        Me.lblConsumptionClass.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConsumptionClass.Location = New System.Drawing.Point(3, 158)
        Me.lblConsumptionClass.Name = "lblConsumptionClass"
        Me.lblConsumptionClass.Size = New System.Drawing.Size(96, 13)
        Me.lblConsumptionClass.TabIndex = 17
        Me.lblConsumptionClass.Text = "Consumption Class"
        '
        'comboConsumptionClass
        '
        Me.comboConsumptionClass.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.comboConsumptionClass.DataSource = Me.bs_consumptionClasses
        Me.comboConsumptionClass.DisplayMember = "name"
        Me.comboConsumptionClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboConsumptionClass.FormattingEnabled = True
        Me.comboConsumptionClass.Location = New System.Drawing.Point(110, 154)
        Me.comboConsumptionClass.Name = "comboConsumptionClass"
        Me.comboConsumptionClass.Size = New System.Drawing.Size(101, 21)
        Me.comboConsumptionClass.TabIndex = 18
        Me.comboConsumptionClass.ValueMember = "name"
        '
        'bs_consumptionClasses
        '
        Me.bs_consumptionClasses.DataMember = "consumptionClasses"
        Me.bs_consumptionClasses.DataSource = GetType(LAWST.clsDataManager)
        '
        'supplyTypeDataGridView
        '
        Me.supplyTypeDataGridView.AllowUserToAddRows = False
        Me.supplyTypeDataGridView.AllowUserToDeleteRows = False
        Me.supplyTypeDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.supplyTypeDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.supplyTypeDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.supplyType, Me.supplyingUnit, Me.incrementQty})
        Me.TableLayoutPanel1.SetColumnSpan(Me.supplyTypeDataGridView, 5)
        Me.supplyTypeDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.supplyTypeDataGridView.Location = New System.Drawing.Point(3, 183)
        Me.supplyTypeDataGridView.Name = "supplyTypeDataGridView"
        Me.supplyTypeDataGridView.Size = New System.Drawing.Size(452, 67)
        Me.supplyTypeDataGridView.TabIndex = 32
        '
        'supplyType
        '
        Me.supplyType.HeaderText = "Supply Type"
        Me.supplyType.Name = "supplyType"
        Me.supplyType.ReadOnly = True
        '
        'supplyingUnit
        '
        Me.supplyingUnit.HeaderText = "Supplying Unit"
        Me.supplyingUnit.Name = "supplyingUnit"
        '
        'incrementQty
        '
        Me.incrementQty.HeaderText = "Increment Qty"
        Me.incrementQty.Name = "incrementQty"
        '
        'lblDescription
        '
        Me.lblDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(3, 261)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 28
        Me.lblDescription.Text = "Description"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtDescription, 3)
        Me.txtDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_units, "description", True))
        Me.txtDescription.Location = New System.Drawing.Point(110, 256)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(238, 24)
        Me.txtDescription.TabIndex = 7
        '
        'lblName
        '
        Me.lblName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblName.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblName, 3)
        Me.lblName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_units, "name", True))
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(110, 6)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(87, 18)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Unit Name"
        '
        'comboPrioritizationClass
        '
        Me.comboPrioritizationClass.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.comboPrioritizationClass.DataSource = Me.bs_supplyPrioritizationClasses
        Me.comboPrioritizationClass.DisplayMember = "name"
        Me.comboPrioritizationClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboPrioritizationClass.FormattingEnabled = True
        Me.comboPrioritizationClass.Location = New System.Drawing.Point(354, 124)
        Me.comboPrioritizationClass.Name = "comboPrioritizationClass"
        Me.comboPrioritizationClass.Size = New System.Drawing.Size(101, 21)
        Me.comboPrioritizationClass.TabIndex = 20
        Me.comboPrioritizationClass.ValueMember = "name"
        '
        'bs_supplyPrioritizationClasses
        '
        Me.bs_supplyPrioritizationClasses.DataMember = "supplyPrioritizationClasses"
        Me.bs_supplyPrioritizationClasses.DataSource = GetType(LAWST.clsDataManager)
        '
        'txtReqdDOS
        '
        Me.txtReqdDOS.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtReqdDOS.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_units, "RequiredDaysOfSupply", True))
        Me.txtReqdDOS.Location = New System.Drawing.Point(354, 95)
        Me.txtReqdDOS.Name = "txtReqdDOS"
        Me.txtReqdDOS.Size = New System.Drawing.Size(101, 20)
        Me.txtReqdDOS.TabIndex = 6
        '
        'txtLongitude
        '
        Me.txtLongitude.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLongitude.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_units, "Longitude", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, "<not in play>"))
        Me.txtLongitude.Location = New System.Drawing.Point(354, 65)
        Me.txtLongitude.Name = "txtLongitude"
        Me.txtLongitude.Size = New System.Drawing.Size(101, 20)
        Me.txtLongitude.TabIndex = 5
        '
        'txtLatitude
        '
        Me.txtLatitude.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLatitude.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_units, "Latitude", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, "<not in play>"))
        Me.txtLatitude.Location = New System.Drawing.Point(354, 35)
        Me.txtLatitude.Name = "txtLatitude"
        Me.txtLatitude.Size = New System.Drawing.Size(101, 20)
        Me.txtLatitude.TabIndex = 4
        '
        'lblLatitude
        '
        Me.lblLatitude.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblLatitude.AutoSize = True
        Me.lblLatitude.Location = New System.Drawing.Point(247, 38)
        Me.lblLatitude.Name = "lblLatitude"
        Me.lblLatitude.Size = New System.Drawing.Size(45, 13)
        Me.lblLatitude.TabIndex = 9
        Me.lblLatitude.Text = "Latitude"
        '
        'lblLongitude
        '
        Me.lblLongitude.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblLongitude.AutoSize = True
        Me.lblLongitude.Location = New System.Drawing.Point(247, 68)
        Me.lblLongitude.Name = "lblLongitude"
        Me.lblLongitude.Size = New System.Drawing.Size(54, 13)
        Me.lblLongitude.TabIndex = 11
        Me.lblLongitude.Text = "Longitude"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(247, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 26)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Required Days of Supply"
        '
        'lblPrioritizationClass
        '
        Me.lblPrioritizationClass.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPrioritizationClass.AutoSize = True
        Me.lblPrioritizationClass.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPrioritizationClass.Location = New System.Drawing.Point(247, 128)
        Me.lblPrioritizationClass.Name = "lblPrioritizationClass"
        Me.lblPrioritizationClass.Size = New System.Drawing.Size(91, 13)
        Me.lblPrioritizationClass.TabIndex = 19
        Me.lblPrioritizationClass.Text = "Prioritization Class"
        '
        'btnPropagateStrength
        '
        Me.btnPropagateStrength.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPropagateStrength.BackgroundImage = CType(resources.GetObject("btnPropagateStrength.BackgroundImage"), System.Drawing.Image)
        Me.btnPropagateStrength.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPropagateStrength.Location = New System.Drawing.Point(217, 63)
        Me.btnPropagateStrength.Name = "btnPropagateStrength"
        Me.btnPropagateStrength.Size = New System.Drawing.Size(24, 24)
        Me.btnPropagateStrength.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.btnPropagateStrength, "Copy Strength To Future Days")
        Me.btnPropagateStrength.UseVisualStyleBackColor = True
        '
        'btnPropagatePosture
        '
        Me.btnPropagatePosture.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPropagatePosture.BackgroundImage = CType(resources.GetObject("btnPropagatePosture.BackgroundImage"), System.Drawing.Image)
        Me.btnPropagatePosture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPropagatePosture.Location = New System.Drawing.Point(217, 93)
        Me.btnPropagatePosture.Name = "btnPropagatePosture"
        Me.btnPropagatePosture.Size = New System.Drawing.Size(24, 24)
        Me.btnPropagatePosture.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.btnPropagatePosture, "Copy Posture To Future Days")
        Me.btnPropagatePosture.UseVisualStyleBackColor = True
        '
        'btnPropagateDomain
        '
        Me.btnPropagateDomain.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPropagateDomain.BackgroundImage = CType(resources.GetObject("btnPropagateDomain.BackgroundImage"), System.Drawing.Image)
        Me.btnPropagateDomain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPropagateDomain.Location = New System.Drawing.Point(217, 123)
        Me.btnPropagateDomain.Name = "btnPropagateDomain"
        Me.btnPropagateDomain.Size = New System.Drawing.Size(24, 24)
        Me.btnPropagateDomain.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.btnPropagateDomain, "Copy Domain To Future Days")
        Me.btnPropagateDomain.UseVisualStyleBackColor = True
        '
        'btnPropagateCC
        '
        Me.btnPropagateCC.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPropagateCC.BackgroundImage = CType(resources.GetObject("btnPropagateCC.BackgroundImage"), System.Drawing.Image)
        Me.btnPropagateCC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPropagateCC.Location = New System.Drawing.Point(217, 153)
        Me.btnPropagateCC.Name = "btnPropagateCC"
        Me.btnPropagateCC.Size = New System.Drawing.Size(24, 24)
        Me.btnPropagateCC.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.btnPropagateCC, "Copy Consumption Class To Future Days")
        Me.btnPropagateCC.UseVisualStyleBackColor = True
        '
        'btnPropagateLocation
        '
        Me.btnPropagateLocation.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPropagateLocation.BackgroundImage = CType(resources.GetObject("btnPropagateLocation.BackgroundImage"), System.Drawing.Image)
        Me.btnPropagateLocation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPropagateLocation.Location = New System.Drawing.Point(461, 63)
        Me.btnPropagateLocation.Name = "btnPropagateLocation"
        Me.btnPropagateLocation.Size = New System.Drawing.Size(24, 24)
        Me.btnPropagateLocation.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.btnPropagateLocation, "Copy Location To Future Days")
        Me.btnPropagateLocation.UseVisualStyleBackColor = True
        '
        'btnPropagateReqdDOS
        '
        Me.btnPropagateReqdDOS.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPropagateReqdDOS.BackgroundImage = CType(resources.GetObject("btnPropagateReqdDOS.BackgroundImage"), System.Drawing.Image)
        Me.btnPropagateReqdDOS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPropagateReqdDOS.Location = New System.Drawing.Point(461, 93)
        Me.btnPropagateReqdDOS.Name = "btnPropagateReqdDOS"
        Me.btnPropagateReqdDOS.Size = New System.Drawing.Size(24, 24)
        Me.btnPropagateReqdDOS.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.btnPropagateReqdDOS, "Copy Required DOS To Future Days")
        Me.btnPropagateReqdDOS.UseVisualStyleBackColor = True
        '
        'btnPropagateSPC
        '
        Me.btnPropagateSPC.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPropagateSPC.BackgroundImage = CType(resources.GetObject("btnPropagateSPC.BackgroundImage"), System.Drawing.Image)
        Me.btnPropagateSPC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPropagateSPC.Location = New System.Drawing.Point(461, 123)
        Me.btnPropagateSPC.Name = "btnPropagateSPC"
        Me.btnPropagateSPC.Size = New System.Drawing.Size(24, 24)
        Me.btnPropagateSPC.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.btnPropagateSPC, "Copy Prioritization Class To Future Days")
        Me.btnPropagateSPC.UseVisualStyleBackColor = True
        '
        'btnPropagateResupply
        '
        Me.btnPropagateResupply.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPropagateResupply.BackgroundImage = CType(resources.GetObject("btnPropagateResupply.BackgroundImage"), System.Drawing.Image)
        Me.btnPropagateResupply.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPropagateResupply.Location = New System.Drawing.Point(461, 204)
        Me.btnPropagateResupply.Name = "btnPropagateResupply"
        Me.btnPropagateResupply.Size = New System.Drawing.Size(24, 24)
        Me.btnPropagateResupply.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.btnPropagateResupply, "Copy Resupply Info To Future Days")
        Me.btnPropagateResupply.UseVisualStyleBackColor = True
        '
        'ButtonChangeIcon
        '
        Me.ButtonChangeIcon.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonChangeIcon.Location = New System.Drawing.Point(355, 4)
        Me.ButtonChangeIcon.Name = "ButtonChangeIcon"
        Me.ButtonChangeIcon.Size = New System.Drawing.Size(98, 22)
        Me.ButtonChangeIcon.TabIndex = 30
        Me.ButtonChangeIcon.Text = "Change Icon..."
        Me.ButtonChangeIcon.UseVisualStyleBackColor = True
        '
        'btnSavePlus
        '
        Me.btnSavePlus.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSavePlus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSavePlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSavePlus.Location = New System.Drawing.Point(411, 257)
        Me.btnSavePlus.Name = "btnSavePlus"
        Me.btnSavePlus.Size = New System.Drawing.Size(44, 22)
        Me.btnSavePlus.TabIndex = 29
        Me.btnSavePlus.Text = "+ ALL"
        Me.ToolTip1.SetToolTip(Me.btnSavePlus, "Copy All Fields To Future Days")
        Me.btnSavePlus.UseVisualStyleBackColor = True
        '
        'bs_supplyTypes
        '
        Me.bs_supplyTypes.DataSource = GetType(LAWST.Collections.clsSupplyTypeCollection)
        '
        'ErrorProviderUnits
        '
        Me.ErrorProviderUnits.ContainerControl = Me
        '
        'ucUnitEditControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "ucUnitEditControl"
        Me.Size = New System.Drawing.Size(489, 283)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.bs_postures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_units, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_consumptionClasses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.supplyTypeDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_supplyPrioritizationClasses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_supplyTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProviderUnits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblStrength As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblPosture As System.Windows.Forms.Label
    Friend WithEvents comboPosture As System.Windows.Forms.ComboBox
    Friend WithEvents txtStrength As System.Windows.Forms.TextBox
    Friend WithEvents lblUnitType As System.Windows.Forms.Label
    Friend WithEvents txtUnitType As System.Windows.Forms.TextBox
    Friend WithEvents lblLatitude As System.Windows.Forms.Label
    Friend WithEvents txtLatitude As System.Windows.Forms.TextBox
    Friend WithEvents lblLongitude As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtReqdDOS As System.Windows.Forms.TextBox
    Friend WithEvents lblConsumptionClass As System.Windows.Forms.Label
    Friend WithEvents comboConsumptionClass As System.Windows.Forms.ComboBox
    Friend WithEvents lblPrioritizationClass As System.Windows.Forms.Label
    Friend WithEvents comboPrioritizationClass As System.Windows.Forms.ComboBox
    Friend WithEvents lblDomain As System.Windows.Forms.Label
    Friend WithEvents comboDomain As System.Windows.Forms.ComboBox
    Friend WithEvents txtLongitude As System.Windows.Forms.TextBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnSavePlus As System.Windows.Forms.Button
    Friend WithEvents bs_units As System.Windows.Forms.BindingSource
    Friend WithEvents bs_supplyTypes As System.Windows.Forms.BindingSource
    Private WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents bs_postures As System.Windows.Forms.BindingSource
    Friend WithEvents LogNodesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bs_consumptionClasses As System.Windows.Forms.BindingSource
    Friend WithEvents bs_supplyPrioritizationClasses As System.Windows.Forms.BindingSource
    Friend WithEvents ErrorProviderUnits As System.Windows.Forms.ErrorProvider
    Friend WithEvents supplyTypeDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents supplyType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents supplyingUnit As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents incrementQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents ButtonChangeIcon As System.Windows.Forms.Button
    Friend WithEvents btnPropagateStrength As System.Windows.Forms.Button
    Friend WithEvents btnPropagatePosture As System.Windows.Forms.Button
    Friend WithEvents btnPropagateDomain As System.Windows.Forms.Button
    Friend WithEvents btnPropagateCC As System.Windows.Forms.Button
    Friend WithEvents btnPropagateLocation As System.Windows.Forms.Button
    Friend WithEvents btnPropagateReqdDOS As System.Windows.Forms.Button
    Friend WithEvents btnPropagateSPC As System.Windows.Forms.Button
    Friend WithEvents btnPropagateResupply As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
