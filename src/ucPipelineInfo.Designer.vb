<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ucPipelineInfo
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ChartUtilization = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.LabelName = New System.Windows.Forms.Label()
        Me.PanelRiskBall = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.ChartUtilization, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ChartUtilization, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelRiskBall, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(366, 205)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'ChartUtilization
        '
        ChartArea1.AxisX.Title = "Day"
        ChartArea1.AxisY.Title = "Utilization (%)"
        ChartArea1.Name = "ChartArea1"
        Me.ChartUtilization.ChartAreas.Add(ChartArea1)
        Me.TableLayoutPanel1.SetColumnSpan(Me.ChartUtilization, 2)
        Me.ChartUtilization.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartUtilization.Location = New System.Drawing.Point(3, 33)
        Me.ChartUtilization.Name = "ChartUtilization"
        Series1.ChartArea = "ChartArea1"
        Series1.Name = "Series1"
        Me.ChartUtilization.Series.Add(Series1)
        Me.ChartUtilization.Size = New System.Drawing.Size(360, 169)
        Me.ChartUtilization.TabIndex = 0
        Me.ChartUtilization.Text = "Chart1"
        Title1.Name = "Title1"
        Title1.Text = "Utilization"
        Me.ChartUtilization.Titles.Add(Title1)
        '
        'LabelName
        '
        Me.LabelName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelName.AutoSize = True
        Me.LabelName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelName.Location = New System.Drawing.Point(33, 5)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(63, 20)
        Me.LabelName.TabIndex = 1
        Me.LabelName.Text = "Label1"
        '
        'PanelRiskBall
        '
        Me.PanelRiskBall.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRiskBall.Location = New System.Drawing.Point(3, 3)
        Me.PanelRiskBall.Name = "PanelRiskBall"
        Me.PanelRiskBall.Size = New System.Drawing.Size(24, 24)
        Me.PanelRiskBall.TabIndex = 2
        '
        'ucPipelineInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "ucPipelineInfo"
        Me.Size = New System.Drawing.Size(366, 205)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.ChartUtilization, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ChartUtilization As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents LabelName As Label
    Friend WithEvents PanelRiskBall As Panel
End Class
