<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucPenBuilder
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
        Me.LabelName = New System.Windows.Forms.Label()
        Me.ButtonColor = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelPreview = New System.Windows.Forms.Panel()
        Me.nudSize = New System.Windows.Forms.NumericUpDown()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.nudSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelName
        '
        Me.LabelName.AutoSize = True
        Me.LabelName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelName.Location = New System.Drawing.Point(3, 3)
        Me.LabelName.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(121, 29)
        Me.LabelName.TabIndex = 1
        Me.LabelName.Text = "Label1"
        '
        'ButtonColor
        '
        Me.ButtonColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonColor.Location = New System.Drawing.Point(130, 3)
        Me.ButtonColor.Name = "ButtonColor"
        Me.ButtonColor.Size = New System.Drawing.Size(61, 26)
        Me.ButtonColor.TabIndex = 0
        Me.ButtonColor.Text = "Color"
        Me.ButtonColor.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.85083!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.75!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.75!))
        Me.TableLayoutPanel1.Controls.Add(Me.LabelName, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelPreview, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.nudSize, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonColor, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(400, 32)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'PanelPreview
        '
        Me.PanelPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPreview.Location = New System.Drawing.Point(263, 3)
        Me.PanelPreview.Name = "PanelPreview"
        Me.PanelPreview.Size = New System.Drawing.Size(134, 26)
        Me.PanelPreview.TabIndex = 3
        '
        'nudSize
        '
        Me.nudSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudSize.Location = New System.Drawing.Point(197, 3)
        Me.nudSize.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudSize.Name = "nudSize"
        Me.nudSize.Size = New System.Drawing.Size(60, 20)
        Me.nudSize.TabIndex = 2
        Me.nudSize.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ucPenBuilder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "ucPenBuilder"
        Me.Size = New System.Drawing.Size(400, 32)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.nudSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonColor As System.Windows.Forms.Button
    Friend WithEvents LabelName As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents nudSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents PanelPreview As System.Windows.Forms.Panel

End Class
