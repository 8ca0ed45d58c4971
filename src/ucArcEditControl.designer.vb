<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucArcEditControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucArcEditControl))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblNode1 = New System.Windows.Forms.Label()
        Me.comboNode1 = New System.Windows.Forms.ComboBox()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.lblNode2 = New System.Windows.Forms.Label()
        Me.comboNode2 = New System.Windows.Forms.ComboBox()
        Me.lblTrueLength = New System.Windows.Forms.Label()
        Me.txtTrueLength = New System.Windows.Forms.TextBox()
        Me.txtMaxSpeed = New System.Windows.Forms.TextBox()
        Me.lblMaxSpeed = New System.Windows.Forms.Label()
        Me.lblIsOpen = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.btnClearPoints = New System.Windows.Forms.Button()
        Me.btnAddPoints = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.comboMode = New System.Windows.Forms.ComboBox()
        Me.ButtonSaveFuture = New System.Windows.Forms.Button()
        Me.lblLimit = New System.Windows.Forms.Label()
        Me.txtTrafficLimit = New System.Windows.Forms.TextBox()
        Me.chkIsOpen = New System.Windows.Forms.CheckBox()
        Me.btnPropagateTraffic = New System.Windows.Forms.Button()
        Me.btnPropagateIsOpen = New System.Windows.Forms.Button()
        Me.ErrorProviderArcs = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.bs_arcs = New System.Windows.Forms.BindingSource(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.ErrorProviderArcs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_arcs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblNode1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.comboNode1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCalculate, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblNode2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.comboNode2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTrueLength, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTrueLength, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtMaxSpeed, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblMaxSpeed, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblIsOpen, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDescription, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDescription, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.btnClearPoints, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAddPoints, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.comboMode, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSaveFuture, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblLimit, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTrafficLimit, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.chkIsOpen, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPropagateTraffic, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPropagateIsOpen, 4, 4)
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
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(503, 244)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblNode1
        '
        Me.lblNode1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblNode1.AutoSize = True
        Me.lblNode1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblNode1.Location = New System.Drawing.Point(3, 38)
        Me.lblNode1.Name = "lblNode1"
        Me.lblNode1.Size = New System.Drawing.Size(42, 13)
        Me.lblNode1.TabIndex = 1
        Me.lblNode1.Text = "Node 1"
        '
        'comboNode1
        '
        Me.comboNode1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.comboNode1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboNode1.FormattingEnabled = True
        Me.comboNode1.Location = New System.Drawing.Point(102, 34)
        Me.comboNode1.Name = "comboNode1"
        Me.comboNode1.Size = New System.Drawing.Size(93, 21)
        Me.comboNode1.TabIndex = 3
        '
        'btnCalculate
        '
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.Location = New System.Drawing.Point(399, 33)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(93, 24)
        Me.btnCalculate.TabIndex = 7
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'lblNode2
        '
        Me.lblNode2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblNode2.AutoSize = True
        Me.lblNode2.Location = New System.Drawing.Point(3, 68)
        Me.lblNode2.Name = "lblNode2"
        Me.lblNode2.Size = New System.Drawing.Size(42, 13)
        Me.lblNode2.TabIndex = 2
        Me.lblNode2.Text = "Node 2"
        '
        'comboNode2
        '
        Me.comboNode2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.comboNode2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboNode2.FormattingEnabled = True
        Me.comboNode2.Location = New System.Drawing.Point(102, 64)
        Me.comboNode2.Name = "comboNode2"
        Me.comboNode2.Size = New System.Drawing.Size(93, 21)
        Me.comboNode2.TabIndex = 4
        '
        'lblTrueLength
        '
        Me.lblTrueLength.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTrueLength.AutoSize = True
        Me.lblTrueLength.Location = New System.Drawing.Point(201, 38)
        Me.lblTrueLength.Name = "lblTrueLength"
        Me.lblTrueLength.Size = New System.Drawing.Size(63, 13)
        Me.lblTrueLength.TabIndex = 5
        Me.lblTrueLength.Text = "Length (km)"
        '
        'txtTrueLength
        '
        Me.txtTrueLength.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTrueLength.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_arcs, "trueLength", True))
        Me.txtTrueLength.Location = New System.Drawing.Point(300, 35)
        Me.txtTrueLength.Name = "txtTrueLength"
        Me.txtTrueLength.Size = New System.Drawing.Size(93, 20)
        Me.txtTrueLength.TabIndex = 6
        '
        'txtMaxSpeed
        '
        Me.txtMaxSpeed.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMaxSpeed.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_arcs, "maxSpeed", True))
        Me.txtMaxSpeed.Location = New System.Drawing.Point(300, 65)
        Me.txtMaxSpeed.Name = "txtMaxSpeed"
        Me.txtMaxSpeed.Size = New System.Drawing.Size(93, 20)
        Me.txtMaxSpeed.TabIndex = 10
        '
        'lblMaxSpeed
        '
        Me.lblMaxSpeed.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMaxSpeed.AutoSize = True
        Me.lblMaxSpeed.Location = New System.Drawing.Point(201, 62)
        Me.lblMaxSpeed.Name = "lblMaxSpeed"
        Me.lblMaxSpeed.Size = New System.Drawing.Size(64, 26)
        Me.lblMaxSpeed.TabIndex = 9
        Me.lblMaxSpeed.Text = "Max Speed (km/hr)"
        '
        'lblIsOpen
        '
        Me.lblIsOpen.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblIsOpen.AutoSize = True
        Me.lblIsOpen.Location = New System.Drawing.Point(201, 128)
        Me.lblIsOpen.Name = "lblIsOpen"
        Me.lblIsOpen.Size = New System.Drawing.Size(44, 13)
        Me.lblIsOpen.TabIndex = 19
        Me.lblIsOpen.Text = "Is Open"
        '
        'lblName
        '
        Me.lblName.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblName.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblName, 3)
        Me.lblName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_arcs, "name", True))
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblName.Location = New System.Drawing.Point(102, 6)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(291, 18)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Arc Name"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 18)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Arc"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtDescription, 4)
        Me.txtDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_arcs, "description", True))
        Me.txtDescription.Location = New System.Drawing.Point(102, 183)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(390, 20)
        Me.txtDescription.TabIndex = 14
        '
        'lblDescription
        '
        Me.lblDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(3, 188)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 13
        Me.lblDescription.Text = "Description"
        '
        'btnClearPoints
        '
        Me.btnClearPoints.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnClearPoints.AutoSize = True
        Me.btnClearPoints.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearPoints.Location = New System.Drawing.Point(102, 153)
        Me.btnClearPoints.Name = "btnClearPoints"
        Me.btnClearPoints.Size = New System.Drawing.Size(93, 23)
        Me.btnClearPoints.TabIndex = 15
        Me.btnClearPoints.Text = "Clear Points"
        Me.btnClearPoints.UseVisualStyleBackColor = True
        '
        'btnAddPoints
        '
        Me.btnAddPoints.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnAddPoints.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddPoints.Location = New System.Drawing.Point(3, 153)
        Me.btnAddPoints.Name = "btnAddPoints"
        Me.btnAddPoints.Size = New System.Drawing.Size(93, 23)
        Me.btnAddPoints.TabIndex = 8
        Me.btnAddPoints.Text = "Add Mid-Points"
        Me.btnAddPoints.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Mode"
        '
        'comboMode
        '
        Me.comboMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.comboMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboMode.FormattingEnabled = True
        Me.comboMode.Location = New System.Drawing.Point(102, 94)
        Me.comboMode.Name = "comboMode"
        Me.comboMode.Size = New System.Drawing.Size(93, 21)
        Me.comboMode.TabIndex = 21
        '
        'ButtonSaveFuture
        '
        Me.ButtonSaveFuture.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonSaveFuture.Location = New System.Drawing.Point(423, 154)
        Me.ButtonSaveFuture.Name = "ButtonSaveFuture"
        Me.ButtonSaveFuture.Size = New System.Drawing.Size(44, 22)
        Me.ButtonSaveFuture.TabIndex = 22
        Me.ButtonSaveFuture.Text = "+ ALL"
        Me.ButtonSaveFuture.UseVisualStyleBackColor = True
        '
        'lblLimit
        '
        Me.lblLimit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblLimit.AutoSize = True
        Me.lblLimit.Location = New System.Drawing.Point(201, 98)
        Me.lblLimit.Name = "lblLimit"
        Me.lblLimit.Size = New System.Drawing.Size(61, 13)
        Me.lblLimit.TabIndex = 24
        Me.lblLimit.Text = "Traffic Limit"
        '
        'txtTrafficLimit
        '
        Me.txtTrafficLimit.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTrafficLimit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_arcs, "TrafficLimit", True))
        Me.txtTrafficLimit.Location = New System.Drawing.Point(300, 95)
        Me.txtTrafficLimit.Name = "txtTrafficLimit"
        Me.txtTrafficLimit.Size = New System.Drawing.Size(93, 20)
        Me.txtTrafficLimit.TabIndex = 20
        '
        'chkIsOpen
        '
        Me.chkIsOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.chkIsOpen.AutoSize = True
        Me.chkIsOpen.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.bs_arcs, "isOpen", True))
        Me.chkIsOpen.Location = New System.Drawing.Point(339, 123)
        Me.chkIsOpen.Name = "chkIsOpen"
        Me.chkIsOpen.Size = New System.Drawing.Size(15, 24)
        Me.chkIsOpen.TabIndex = 12
        Me.chkIsOpen.UseVisualStyleBackColor = True
        '
        'btnPropagateTraffic
        '
        Me.btnPropagateTraffic.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPropagateTraffic.BackgroundImage = CType(resources.GetObject("btnPropagateTraffic.BackgroundImage"), System.Drawing.Image)
        Me.btnPropagateTraffic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPropagateTraffic.Location = New System.Drawing.Point(433, 93)
        Me.btnPropagateTraffic.Name = "btnPropagateTraffic"
        Me.btnPropagateTraffic.Size = New System.Drawing.Size(24, 24)
        Me.btnPropagateTraffic.TabIndex = 49
        Me.btnPropagateTraffic.UseVisualStyleBackColor = True
        '
        'btnPropagateIsOpen
        '
        Me.btnPropagateIsOpen.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPropagateIsOpen.BackgroundImage = CType(resources.GetObject("btnPropagateIsOpen.BackgroundImage"), System.Drawing.Image)
        Me.btnPropagateIsOpen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPropagateIsOpen.Location = New System.Drawing.Point(433, 123)
        Me.btnPropagateIsOpen.Name = "btnPropagateIsOpen"
        Me.btnPropagateIsOpen.Size = New System.Drawing.Size(24, 24)
        Me.btnPropagateIsOpen.TabIndex = 50
        Me.btnPropagateIsOpen.UseVisualStyleBackColor = True
        '
        'ErrorProviderArcs
        '
        Me.ErrorProviderArcs.ContainerControl = Me
        '
        'bs_arcs
        '
        Me.bs_arcs.DataSource = GetType(LAWST.Collections.clsArcCollection)
        '
        'ucArcEditControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Maroon
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MinimumSize = New System.Drawing.Size(503, 244)
        Me.Name = "ucArcEditControl"
        Me.Size = New System.Drawing.Size(503, 244)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.ErrorProviderArcs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_arcs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblNode1 As System.Windows.Forms.Label
    Friend WithEvents lblNode2 As System.Windows.Forms.Label
    Friend WithEvents comboNode1 As System.Windows.Forms.ComboBox
    Friend WithEvents comboNode2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblTrueLength As System.Windows.Forms.Label
    Friend WithEvents txtTrueLength As System.Windows.Forms.TextBox
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents btnAddPoints As System.Windows.Forms.Button
    Friend WithEvents lblMaxSpeed As System.Windows.Forms.Label
    Friend WithEvents txtMaxSpeed As System.Windows.Forms.TextBox
    Friend WithEvents chkIsOpen As System.Windows.Forms.CheckBox
    Friend WithEvents bs_arcs As System.Windows.Forms.BindingSource
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents btnClearPoints As System.Windows.Forms.Button
    Friend WithEvents ErrorProviderArcs As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblIsOpen As System.Windows.Forms.Label
    Friend WithEvents txtTrafficLimit As System.Windows.Forms.TextBox
    Friend WithEvents comboMode As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonSaveFuture As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblLimit As System.Windows.Forms.Label
    Friend WithEvents btnPropagateTraffic As System.Windows.Forms.Button
    Friend WithEvents btnPropagateIsOpen As System.Windows.Forms.Button

End Class
