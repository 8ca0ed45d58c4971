<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucTransAssetTypeEditControl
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblName = New System.Windows.Forms.Label()
        Me.bs_transAssetTypes = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblCategory = New System.Windows.Forms.Label()
        Me.comboCategory = New System.Windows.Forms.ComboBox()
        Me.txtAvailability = New System.Windows.Forms.TextBox()
        Me.lblAvailability = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.comboFuelType = New System.Windows.Forms.ComboBox()
        Me.txtFuelEfficiency = New System.Windows.Forms.TextBox()
        Me.bs_configurations = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtAvgSpeed = New System.Windows.Forms.TextBox()
        Me.txtMaxRange = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.maxLoadDataGridView = New System.Windows.Forms.DataGridView()
        Me.ComboBoxOpModes = New System.Windows.Forms.ComboBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.LabelConfig = New System.Windows.Forms.Label()
        Me.checkNoSea = New System.Windows.Forms.CheckBox()
        Me.checkNoXC = New System.Windows.Forms.CheckBox()
        Me.checkNoHiway = New System.Windows.Forms.CheckBox()
        Me.ButtonConfigDelete = New System.Windows.Forms.Button()
        Me.ButtonAddConfig = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.bs_transAssetTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_configurations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.maxLoadDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCategory, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.comboCategory, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAvailability, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblAvailability, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.maxLoadDataGridView, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtMaxRange, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFuelEfficiency, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAvgSpeed, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.comboFuelType, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelConfig, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ComboBoxOpModes, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonAddConfig, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonConfigDelete, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.checkNoHiway, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDescription, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDescription, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.checkNoXC, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.checkNoSea, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblName, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(489, 271)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblName.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblName, 2)
        Me.lblName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_transAssetTypes, "name", True))
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(125, 6)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(214, 18)
        Me.lblName.TabIndex = 1
        Me.lblName.Text = "Transportation Asset Name"
        '
        'bs_transAssetTypes
        '
        Me.bs_transAssetTypes.DataSource = GetType(LAWST.Collections.clsTransAssetTypeCollection)
        '
        'lblCategory
        '
        Me.lblCategory.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCategory.AutoSize = True
        Me.lblCategory.Location = New System.Drawing.Point(3, 38)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(49, 13)
        Me.lblCategory.TabIndex = 31
        Me.lblCategory.Text = "Category"
        '
        'comboCategory
        '
        Me.comboCategory.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.comboCategory.DisplayMember = "name"
        Me.comboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboCategory.ForeColor = System.Drawing.SystemColors.WindowText
        Me.comboCategory.FormattingEnabled = True
        Me.comboCategory.Location = New System.Drawing.Point(125, 34)
        Me.comboCategory.Name = "comboCategory"
        Me.comboCategory.Size = New System.Drawing.Size(116, 21)
        Me.comboCategory.TabIndex = 32
        '
        'txtAvailability
        '
        Me.txtAvailability.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAvailability.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_transAssetTypes, "availability", True))
        Me.txtAvailability.Location = New System.Drawing.Point(369, 35)
        Me.txtAvailability.Name = "txtAvailability"
        Me.txtAvailability.Size = New System.Drawing.Size(117, 20)
        Me.txtAvailability.TabIndex = 33
        '
        'lblAvailability
        '
        Me.lblAvailability.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAvailability.AutoSize = True
        Me.lblAvailability.Location = New System.Drawing.Point(247, 32)
        Me.lblAvailability.Name = "lblAvailability"
        Me.lblAvailability.Size = New System.Drawing.Size(97, 26)
        Me.lblAvailability.TabIndex = 34
        Me.lblAvailability.Text = "Availability (hrs per day)"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 98)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Fuel Type"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(247, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 26)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Fuel Efficiency (km per liter)"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 122)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 26)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "Avg Speed (km per hour)"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(247, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 13)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "Max Range (km)"
        '
        'comboFuelType
        '
        Me.comboFuelType.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.comboFuelType.DisplayMember = "name"
        Me.comboFuelType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboFuelType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.comboFuelType.FormattingEnabled = True
        Me.comboFuelType.Location = New System.Drawing.Point(125, 94)
        Me.comboFuelType.Name = "comboFuelType"
        Me.comboFuelType.Size = New System.Drawing.Size(116, 21)
        Me.comboFuelType.TabIndex = 41
        '
        'txtFuelEfficiency
        '
        Me.txtFuelEfficiency.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFuelEfficiency.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_configurations, "FuelEfficiency", True))
        Me.txtFuelEfficiency.Location = New System.Drawing.Point(369, 95)
        Me.txtFuelEfficiency.Name = "txtFuelEfficiency"
        Me.txtFuelEfficiency.Size = New System.Drawing.Size(117, 20)
        Me.txtFuelEfficiency.TabIndex = 42
        '
        'bs_configurations
        '
        Me.bs_configurations.DataMember = "Configurations"
        Me.bs_configurations.DataSource = Me.bs_transAssetTypes
        '
        'txtAvgSpeed
        '
        Me.txtAvgSpeed.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAvgSpeed.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_configurations, "AvgSpeed", True))
        Me.txtAvgSpeed.Location = New System.Drawing.Point(125, 125)
        Me.txtAvgSpeed.Name = "txtAvgSpeed"
        Me.txtAvgSpeed.Size = New System.Drawing.Size(116, 20)
        Me.txtAvgSpeed.TabIndex = 43
        '
        'txtMaxRange
        '
        Me.txtMaxRange.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMaxRange.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_configurations, "MaxRange", True))
        Me.txtMaxRange.Location = New System.Drawing.Point(369, 125)
        Me.txtMaxRange.Name = "txtMaxRange"
        Me.txtMaxRange.Size = New System.Drawing.Size(117, 20)
        Me.txtMaxRange.TabIndex = 44
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 167)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 26)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "Max Load (kg) by Supply Type"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'maxLoadDataGridView
        '
        Me.maxLoadDataGridView.AllowUserToAddRows = False
        Me.maxLoadDataGridView.AllowUserToDeleteRows = False
        Me.maxLoadDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.maxLoadDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.maxLoadDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TableLayoutPanel1.SetColumnSpan(Me.maxLoadDataGridView, 3)
        Me.maxLoadDataGridView.Location = New System.Drawing.Point(125, 153)
        Me.maxLoadDataGridView.Name = "maxLoadDataGridView"
        Me.maxLoadDataGridView.Size = New System.Drawing.Size(361, 55)
        Me.maxLoadDataGridView.TabIndex = 39
        '
        'ComboBoxOpModes
        '
        Me.ComboBoxOpModes.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxOpModes.DataSource = Me.bs_configurations
        Me.ComboBoxOpModes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxOpModes.FormattingEnabled = True
        Me.ComboBoxOpModes.Location = New System.Drawing.Point(125, 64)
        Me.ComboBoxOpModes.Name = "ComboBoxOpModes"
        Me.ComboBoxOpModes.Size = New System.Drawing.Size(116, 21)
        Me.ComboBoxOpModes.TabIndex = 45
        '
        'lblDescription
        '
        Me.lblDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(3, 249)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 30
        Me.lblDescription.Text = "Description"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtDescription, 3)
        Me.txtDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_transAssetTypes, "description", True))
        Me.txtDescription.Location = New System.Drawing.Point(125, 244)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(361, 24)
        Me.txtDescription.TabIndex = 29
        '
        'LabelConfig
        '
        Me.LabelConfig.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelConfig.AutoSize = True
        Me.LabelConfig.Location = New System.Drawing.Point(3, 68)
        Me.LabelConfig.Name = "LabelConfig"
        Me.LabelConfig.Size = New System.Drawing.Size(72, 13)
        Me.LabelConfig.TabIndex = 46
        Me.LabelConfig.Text = "Configuration:"
        '
        'checkNoSea
        '
        Me.checkNoSea.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.checkNoSea.AutoSize = True
        Me.checkNoSea.Location = New System.Drawing.Point(125, 217)
        Me.checkNoSea.Name = "checkNoSea"
        Me.checkNoSea.Size = New System.Drawing.Size(62, 17)
        Me.checkNoSea.TabIndex = 48
        Me.checkNoSea.Text = "No Sea"
        Me.checkNoSea.UseVisualStyleBackColor = True
        '
        'checkNoXC
        '
        Me.checkNoXC.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.checkNoXC.AutoSize = True
        Me.checkNoXC.Location = New System.Drawing.Point(247, 217)
        Me.checkNoXC.Name = "checkNoXC"
        Me.checkNoXC.Size = New System.Drawing.Size(108, 17)
        Me.checkNoXC.TabIndex = 49
        Me.checkNoXC.Text = "No Cross Country"
        Me.checkNoXC.UseVisualStyleBackColor = True
        '
        'checkNoHiway
        '
        Me.checkNoHiway.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.checkNoHiway.AutoSize = True
        Me.checkNoHiway.Location = New System.Drawing.Point(369, 217)
        Me.checkNoHiway.Name = "checkNoHiway"
        Me.checkNoHiway.Size = New System.Drawing.Size(84, 17)
        Me.checkNoHiway.TabIndex = 50
        Me.checkNoHiway.Text = "No Highway"
        Me.checkNoHiway.UseVisualStyleBackColor = True
        '
        'ButtonConfigDelete
        '
        Me.ButtonConfigDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonConfigDelete.Location = New System.Drawing.Point(369, 63)
        Me.ButtonConfigDelete.Name = "ButtonConfigDelete"
        Me.ButtonConfigDelete.Size = New System.Drawing.Size(117, 23)
        Me.ButtonConfigDelete.TabIndex = 47
        Me.ButtonConfigDelete.Text = "Remove Config"
        Me.ButtonConfigDelete.UseVisualStyleBackColor = True
        '
        'ButtonAddConfig
        '
        Me.ButtonAddConfig.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddConfig.Location = New System.Drawing.Point(247, 63)
        Me.ButtonAddConfig.Name = "ButtonAddConfig"
        Me.ButtonAddConfig.Size = New System.Drawing.Size(116, 23)
        Me.ButtonAddConfig.TabIndex = 51
        Me.ButtonAddConfig.Text = "Add Config"
        Me.ButtonAddConfig.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(91, 18)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "Trans. Asset"
        '
        'ucTransAssetTypeEditControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "ucTransAssetTypeEditControl"
        Me.Size = New System.Drawing.Size(489, 271)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.bs_transAssetTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_configurations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.maxLoadDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bs_transAssetTypes As System.Windows.Forms.BindingSource
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblCategory As System.Windows.Forms.Label
    Friend WithEvents comboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents txtAvailability As System.Windows.Forms.TextBox
    Friend WithEvents lblAvailability As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents maxLoadDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents comboFuelType As System.Windows.Forms.ComboBox
    Friend WithEvents txtFuelEfficiency As System.Windows.Forms.TextBox
    Friend WithEvents txtAvgSpeed As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxRange As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxOpModes As System.Windows.Forms.ComboBox
    Friend WithEvents bs_configurations As System.Windows.Forms.BindingSource
    Friend WithEvents LabelConfig As System.Windows.Forms.Label
    Friend WithEvents ButtonConfigDelete As System.Windows.Forms.Button
    Friend WithEvents checkNoSea As System.Windows.Forms.CheckBox
    Friend WithEvents checkNoXC As System.Windows.Forms.CheckBox
    Friend WithEvents checkNoHiway As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonAddConfig As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
