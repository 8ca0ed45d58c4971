<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucPipelineEditControl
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
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.bs_pipelines = New System.Windows.Forms.BindingSource(Me.components)
        Me.comboFromLogNode = New System.Windows.Forms.ComboBox()
        Me.bs_fromLogNode = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblFromLogNode = New System.Windows.Forms.Label()
        Me.lblSupplyType = New System.Windows.Forms.Label()
        Me.comboSupplyType = New System.Windows.Forms.ComboBox()
        Me.bs_supplyTypes = New System.Windows.Forms.BindingSource(Me.components)
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtSS9 = New System.Windows.Forms.TextBox()
        Me.txtSS8 = New System.Windows.Forms.TextBox()
        Me.txtSS7 = New System.Windows.Forms.TextBox()
        Me.txtSS6 = New System.Windows.Forms.TextBox()
        Me.txtSS5 = New System.Windows.Forms.TextBox()
        Me.txtSS4 = New System.Windows.Forms.TextBox()
        Me.txtSS3 = New System.Windows.Forms.TextBox()
        Me.txtSS2 = New System.Windows.Forms.TextBox()
        Me.txtSS1 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtSS0 = New System.Windows.Forms.TextBox()
        Me.lblSeaStateMultiplier = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMaxDistance = New System.Windows.Forms.TextBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtMaxThroughput = New System.Windows.Forms.TextBox()
        Me.comboToUnit = New System.Windows.Forms.ComboBox()
        Me.bs_toUnit = New System.Windows.Forms.BindingSource(Me.components)
        Me.chkIsOpen = New System.Windows.Forms.CheckBox()
        Me.lblIsOpen = New System.Windows.Forms.Label()
        Me.lblToUnit = New System.Windows.Forms.Label()
        Me.lblMaxTrhoughput = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.bs_pipelines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_fromLogNode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_supplyTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.bs_toUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblSupplyType, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.comboSupplyType, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSeaStateMultiplier, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtMaxDistance, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDescription, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDescription, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblMaxTrhoughput, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtMaxThroughput, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblFromLogNode, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblToUnit, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblIsOpen, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.comboFromLogNode, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.comboToUnit, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkIsOpen, 3, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(462, 270)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtDescription, 4)
        Me.txtDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_pipelines, "description", True))
        Me.txtDescription.Location = New System.Drawing.Point(111, 215)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(348, 20)
        Me.txtDescription.TabIndex = 21
        '
        'bs_pipelines
        '
        Me.bs_pipelines.DataSource = GetType(LAWST.Collections.clsPipelineCollection)
        '
        'comboFromLogNode
        '
        Me.comboFromLogNode.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.comboFromLogNode.DataSource = Me.bs_fromLogNode
        Me.comboFromLogNode.DisplayMember = "name"
        Me.comboFromLogNode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboFromLogNode.FormattingEnabled = True
        Me.comboFromLogNode.Location = New System.Drawing.Point(327, 34)
        Me.comboFromLogNode.Name = "comboFromLogNode"
        Me.comboFromLogNode.Size = New System.Drawing.Size(102, 21)
        Me.comboFromLogNode.TabIndex = 18
        Me.comboFromLogNode.ValueMember = "name"
        '
        'bs_fromLogNode
        '
        Me.bs_fromLogNode.DataSource = GetType(LAWST.Collections.clsLogNodeCollection)
        '
        'lblFromLogNode
        '
        Me.lblFromLogNode.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFromLogNode.AutoSize = True
        Me.lblFromLogNode.Location = New System.Drawing.Point(219, 38)
        Me.lblFromLogNode.Name = "lblFromLogNode"
        Me.lblFromLogNode.Size = New System.Drawing.Size(80, 13)
        Me.lblFromLogNode.TabIndex = 16
        Me.lblFromLogNode.Text = "From Log Node"
        '
        'lblSupplyType
        '
        Me.lblSupplyType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSupplyType.AutoSize = True
        Me.lblSupplyType.Location = New System.Drawing.Point(3, 38)
        Me.lblSupplyType.Name = "lblSupplyType"
        Me.lblSupplyType.Size = New System.Drawing.Size(66, 13)
        Me.lblSupplyType.TabIndex = 22
        Me.lblSupplyType.Text = "Supply Type"
        '
        'comboSupplyType
        '
        Me.comboSupplyType.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.comboSupplyType.DataSource = Me.bs_supplyTypes
        Me.comboSupplyType.DisplayMember = "name"
        Me.comboSupplyType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboSupplyType.FormattingEnabled = True
        Me.comboSupplyType.Location = New System.Drawing.Point(111, 34)
        Me.comboSupplyType.Name = "comboSupplyType"
        Me.comboSupplyType.Size = New System.Drawing.Size(102, 21)
        Me.comboSupplyType.TabIndex = 23
        Me.comboSupplyType.ValueMember = "name"
        '
        'bs_supplyTypes
        '
        Me.bs_supplyTypes.DataSource = GetType(LAWST.Collections.clsSupplyTypeCollection)
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 10
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel2, 5)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.txtSS9, 9, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSS8, 8, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSS7, 7, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSS6, 6, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSS5, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSS4, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSS3, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSS2, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSS1, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 8, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 9, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSS0, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 153)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(456, 54)
        Me.TableLayoutPanel2.TabIndex = 26
        '
        'txtSS9
        '
        Me.txtSS9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSS9.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_pipelines, "seaState9Multiplier", True))
        Me.txtSS9.Location = New System.Drawing.Point(414, 27)
        Me.txtSS9.Name = "txtSS9"
        Me.txtSS9.Size = New System.Drawing.Size(33, 20)
        Me.txtSS9.TabIndex = 19
        '
        'txtSS8
        '
        Me.txtSS8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSS8.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_pipelines, "seaState8Multiplier", True))
        Me.txtSS8.Location = New System.Drawing.Point(366, 27)
        Me.txtSS8.Name = "txtSS8"
        Me.txtSS8.Size = New System.Drawing.Size(33, 20)
        Me.txtSS8.TabIndex = 18
        '
        'txtSS7
        '
        Me.txtSS7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSS7.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_pipelines, "seaState7Multiplier", True))
        Me.txtSS7.Location = New System.Drawing.Point(321, 27)
        Me.txtSS7.Name = "txtSS7"
        Me.txtSS7.Size = New System.Drawing.Size(33, 20)
        Me.txtSS7.TabIndex = 17
        '
        'txtSS6
        '
        Me.txtSS6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSS6.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_pipelines, "seaState6Multiplier", True))
        Me.txtSS6.Location = New System.Drawing.Point(276, 27)
        Me.txtSS6.Name = "txtSS6"
        Me.txtSS6.Size = New System.Drawing.Size(33, 20)
        Me.txtSS6.TabIndex = 16
        '
        'txtSS5
        '
        Me.txtSS5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSS5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_pipelines, "seaState5Multiplier", True))
        Me.txtSS5.Location = New System.Drawing.Point(231, 27)
        Me.txtSS5.Name = "txtSS5"
        Me.txtSS5.Size = New System.Drawing.Size(33, 20)
        Me.txtSS5.TabIndex = 15
        '
        'txtSS4
        '
        Me.txtSS4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSS4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_pipelines, "seaState4Multiplier", True))
        Me.txtSS4.Location = New System.Drawing.Point(186, 27)
        Me.txtSS4.Name = "txtSS4"
        Me.txtSS4.Size = New System.Drawing.Size(33, 20)
        Me.txtSS4.TabIndex = 14
        '
        'txtSS3
        '
        Me.txtSS3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSS3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_pipelines, "seaState3Multiplier", True))
        Me.txtSS3.Location = New System.Drawing.Point(141, 27)
        Me.txtSS3.Name = "txtSS3"
        Me.txtSS3.Size = New System.Drawing.Size(33, 20)
        Me.txtSS3.TabIndex = 13
        '
        'txtSS2
        '
        Me.txtSS2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSS2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_pipelines, "seaState2Multiplier", True))
        Me.txtSS2.Location = New System.Drawing.Point(96, 27)
        Me.txtSS2.Name = "txtSS2"
        Me.txtSS2.Size = New System.Drawing.Size(33, 20)
        Me.txtSS2.TabIndex = 12
        '
        'txtSS1
        '
        Me.txtSS1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSS1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_pipelines, "seaState1Multiplier", True))
        Me.txtSS1.Location = New System.Drawing.Point(51, 27)
        Me.txtSS1.Name = "txtSS1"
        Me.txtSS1.Size = New System.Drawing.Size(33, 20)
        Me.txtSS1.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(376, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "8"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(331, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "7"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(286, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "6"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(241, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "5"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(196, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "4"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(151, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "3"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(106, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "2"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(61, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "1"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "0"
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(421, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "9+"
        '
        'txtSS0
        '
        Me.txtSS0.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSS0.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_pipelines, "seaState0Multiplier", True))
        Me.txtSS0.Location = New System.Drawing.Point(6, 27)
        Me.txtSS0.Name = "txtSS0"
        Me.txtSS0.Size = New System.Drawing.Size(33, 20)
        Me.txtSS0.TabIndex = 10
        '
        'lblSeaStateMultiplier
        '
        Me.lblSeaStateMultiplier.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblSeaStateMultiplier, 5)
        Me.lblSeaStateMultiplier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSeaStateMultiplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeaStateMultiplier.Location = New System.Drawing.Point(3, 120)
        Me.lblSeaStateMultiplier.Name = "lblSeaStateMultiplier"
        Me.lblSeaStateMultiplier.Size = New System.Drawing.Size(456, 30)
        Me.lblSeaStateMultiplier.TabIndex = 27
        Me.lblSeaStateMultiplier.Text = "Sea State Throughput Degrade Multiplier (0.0 - 1.0)"
        Me.lblSeaStateMultiplier.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 26)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Maximum Distance (km)"
        '
        'txtMaxDistance
        '
        Me.txtMaxDistance.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMaxDistance.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_pipelines, "MaxDistance", True))
        Me.txtMaxDistance.Location = New System.Drawing.Point(111, 95)
        Me.txtMaxDistance.Name = "txtMaxDistance"
        Me.txtMaxDistance.Size = New System.Drawing.Size(102, 20)
        Me.txtMaxDistance.TabIndex = 31
        '
        'lblDescription
        '
        Me.lblDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(3, 218)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 20
        Me.lblDescription.Text = "Description"
        '
        'lblName
        '
        Me.lblName.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblName.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblName, 3)
        Me.lblName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_pipelines, "name", True))
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(111, 6)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(318, 18)
        Me.lblName.TabIndex = 15
        Me.lblName.Text = "Pipeline Name"
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 18)
        Me.Label12.TabIndex = 32
        Me.Label12.Text = "Pipeline"
        '
        'txtMaxThroughput
        '
        Me.txtMaxThroughput.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMaxThroughput.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_pipelines, "maxThroughput", True))
        Me.txtMaxThroughput.Location = New System.Drawing.Point(111, 65)
        Me.txtMaxThroughput.Name = "txtMaxThroughput"
        Me.txtMaxThroughput.Size = New System.Drawing.Size(102, 20)
        Me.txtMaxThroughput.TabIndex = 29
        '
        'comboToUnit
        '
        Me.comboToUnit.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.comboToUnit.DataSource = Me.bs_toUnit
        Me.comboToUnit.DisplayMember = "name"
        Me.comboToUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboToUnit.FormattingEnabled = True
        Me.comboToUnit.Location = New System.Drawing.Point(327, 64)
        Me.comboToUnit.Name = "comboToUnit"
        Me.comboToUnit.Size = New System.Drawing.Size(102, 21)
        Me.comboToUnit.TabIndex = 19
        Me.comboToUnit.ValueMember = "name"
        '
        'bs_toUnit
        '
        Me.bs_toUnit.DataSource = GetType(LAWST.Collections.clsUnitCollection)
        '
        'chkIsOpen
        '
        Me.chkIsOpen.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkIsOpen.AutoSize = True
        Me.chkIsOpen.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.bs_pipelines, "isOpen", True))
        Me.chkIsOpen.Location = New System.Drawing.Point(414, 98)
        Me.chkIsOpen.Name = "chkIsOpen"
        Me.chkIsOpen.Size = New System.Drawing.Size(15, 14)
        Me.chkIsOpen.TabIndex = 24
        Me.chkIsOpen.UseVisualStyleBackColor = True
        '
        'lblIsOpen
        '
        Me.lblIsOpen.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblIsOpen.AutoSize = True
        Me.lblIsOpen.Location = New System.Drawing.Point(219, 98)
        Me.lblIsOpen.Name = "lblIsOpen"
        Me.lblIsOpen.Size = New System.Drawing.Size(44, 13)
        Me.lblIsOpen.TabIndex = 25
        Me.lblIsOpen.Text = "Is Open"
        '
        'lblToUnit
        '
        Me.lblToUnit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblToUnit.AutoSize = True
        Me.lblToUnit.Location = New System.Drawing.Point(219, 62)
        Me.lblToUnit.Name = "lblToUnit"
        Me.lblToUnit.Size = New System.Drawing.Size(78, 26)
        Me.lblToUnit.TabIndex = 17
        Me.lblToUnit.Text = "To Unit or Log Node"
        '
        'lblMaxTrhoughput
        '
        Me.lblMaxTrhoughput.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMaxTrhoughput.AutoSize = True
        Me.lblMaxTrhoughput.Location = New System.Drawing.Point(3, 62)
        Me.lblMaxTrhoughput.Name = "lblMaxTrhoughput"
        Me.lblMaxTrhoughput.Size = New System.Drawing.Size(62, 26)
        Me.lblMaxTrhoughput.TabIndex = 28
        Me.lblMaxTrhoughput.Text = "Maximum Throughput"
        '
        'ucPipelineEditControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "ucPipelineEditControl"
        Me.Size = New System.Drawing.Size(462, 270)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.bs_pipelines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_fromLogNode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_supplyTypes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.bs_toUnit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblFromLogNode As System.Windows.Forms.Label
    Friend WithEvents comboFromLogNode As System.Windows.Forms.ComboBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblToUnit As System.Windows.Forms.Label
    Friend WithEvents comboToUnit As System.Windows.Forms.ComboBox
    Friend WithEvents lblSupplyType As System.Windows.Forms.Label
    Friend WithEvents comboSupplyType As System.Windows.Forms.ComboBox
    Friend WithEvents chkIsOpen As System.Windows.Forms.CheckBox
    Friend WithEvents lblIsOpen As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblSeaStateMultiplier As System.Windows.Forms.Label
    Friend WithEvents txtSS9 As System.Windows.Forms.TextBox
    Friend WithEvents txtSS8 As System.Windows.Forms.TextBox
    Friend WithEvents txtSS7 As System.Windows.Forms.TextBox
    Friend WithEvents txtSS6 As System.Windows.Forms.TextBox
    Friend WithEvents txtSS5 As System.Windows.Forms.TextBox
    Friend WithEvents txtSS4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSS3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSS2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSS1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtSS0 As System.Windows.Forms.TextBox
    Friend WithEvents lblMaxTrhoughput As System.Windows.Forms.Label
    Friend WithEvents txtMaxThroughput As System.Windows.Forms.TextBox
    Friend WithEvents bs_supplyTypes As System.Windows.Forms.BindingSource
    Friend WithEvents bs_fromLogNode As System.Windows.Forms.BindingSource
    Friend WithEvents bs_pipelines As System.Windows.Forms.BindingSource
    Friend WithEvents bs_toUnit As System.Windows.Forms.BindingSource
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMaxDistance As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label

End Class
