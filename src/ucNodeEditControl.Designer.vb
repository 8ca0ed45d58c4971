<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucNodeEditControl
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
        Me.ErrorProviderNode = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.lblName = New System.Windows.Forms.Label()
        Me.bs_nodes = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.ComboDomain = New System.Windows.Forms.ComboBox()
        Me.LabelDomain = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelLon = New System.Windows.Forms.Label()
        Me.txtLatitude = New System.Windows.Forms.TextBox()
        Me.txtLongitude = New System.Windows.Forms.TextBox()
        Me.btnMove = New System.Windows.Forms.Button()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.ErrorProviderNode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_nodes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ErrorProviderNode
        '
        Me.ErrorProviderNode.ContainerControl = Me
        '
        'lblName
        '
        Me.lblName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblName.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblName, 3)
        Me.lblName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_nodes, "name", True))
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(135, 6)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(97, 18)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "Node Name"
        '
        'bs_nodes
        '
        Me.bs_nodes.DataSource = GetType(LAWST.clsNode)
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtDescription, 3)
        Me.txtDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_nodes, "description", True))
        Me.txtDescription.Location = New System.Drawing.Point(135, 93)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(393, 20)
        Me.txtDescription.TabIndex = 5
        '
        'ComboDomain
        '
        Me.ComboDomain.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboDomain.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboDomain.FormattingEnabled = True
        Me.ComboDomain.Location = New System.Drawing.Point(135, 64)
        Me.ComboDomain.Name = "ComboDomain"
        Me.ComboDomain.Size = New System.Drawing.Size(126, 21)
        Me.ComboDomain.TabIndex = 6
        '
        'LabelDomain
        '
        Me.LabelDomain.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelDomain.AutoSize = True
        Me.LabelDomain.Location = New System.Drawing.Point(3, 68)
        Me.LabelDomain.Name = "LabelDomain"
        Me.LabelDomain.Size = New System.Drawing.Size(43, 13)
        Me.LabelDomain.TabIndex = 7
        Me.LabelDomain.Text = "Domain"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Latitude"
        '
        'LabelLon
        '
        Me.LabelLon.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelLon.AutoSize = True
        Me.LabelLon.Location = New System.Drawing.Point(267, 38)
        Me.LabelLon.Name = "LabelLon"
        Me.LabelLon.Size = New System.Drawing.Size(54, 13)
        Me.LabelLon.TabIndex = 9
        Me.LabelLon.Text = "Longitude"
        '
        'txtLatitude
        '
        Me.txtLatitude.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLatitude.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_nodes, "Latitude", True))
        Me.txtLatitude.Location = New System.Drawing.Point(135, 35)
        Me.txtLatitude.Name = "txtLatitude"
        Me.txtLatitude.Size = New System.Drawing.Size(126, 20)
        Me.txtLatitude.TabIndex = 10
        '
        'txtLongitude
        '
        Me.txtLongitude.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLongitude.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_nodes, "Longitude", True))
        Me.txtLongitude.Location = New System.Drawing.Point(399, 35)
        Me.txtLongitude.Name = "txtLongitude"
        Me.txtLongitude.Size = New System.Drawing.Size(129, 20)
        Me.txtLongitude.TabIndex = 11
        '
        'btnMove
        '
        Me.btnMove.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMove.Location = New System.Drawing.Point(399, 64)
        Me.btnMove.Name = "btnMove"
        Me.btnMove.Size = New System.Drawing.Size(129, 22)
        Me.btnMove.TabIndex = 12
        Me.btnMove.Text = "Change Location"
        Me.btnMove.UseVisualStyleBackColor = True
        '
        'lblDescription
        '
        Me.lblDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(3, 98)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 4
        Me.lblDescription.Text = "Description"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnMove, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLongitude, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLatitude, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelLon, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDescription, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.ComboDomain, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelDomain, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDescription, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(531, 203)
        Me.TableLayoutPanel1.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 18)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Node"
        '
        'ucNodeEditControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "ucNodeEditControl"
        Me.Size = New System.Drawing.Size(531, 203)
        CType(Me.ErrorProviderNode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_nodes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bs_nodes As System.Windows.Forms.BindingSource
    Friend WithEvents ErrorProviderNode As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents ComboDomain As System.Windows.Forms.ComboBox
    Friend WithEvents LabelDomain As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelLon As System.Windows.Forms.Label
    Friend WithEvents txtLatitude As System.Windows.Forms.TextBox
    Friend WithEvents txtLongitude As System.Windows.Forms.TextBox
    Friend WithEvents btnMove As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
