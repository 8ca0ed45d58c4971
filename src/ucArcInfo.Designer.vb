<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucArcInfo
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
        Dim ChartArea6 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend6 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series12 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea7 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend7 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea8 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend8 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series13 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelRiskBall = New System.Windows.Forms.Panel()
        Me.LabelName = New System.Windows.Forms.Label()
        Me.ChartUtilization = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ChartLogNode = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ChartUnit = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.ChartUtilization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartLogNode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PanelRiskBall, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ChartUtilization, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ChartLogNode, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ChartUnit, 2, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(491, 318)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'PanelRiskBall
        '
        Me.PanelRiskBall.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRiskBall.Location = New System.Drawing.Point(3, 3)
        Me.PanelRiskBall.Name = "PanelRiskBall"
        Me.PanelRiskBall.Size = New System.Drawing.Size(24, 24)
        Me.PanelRiskBall.TabIndex = 0
        '
        'LabelName
        '
        Me.LabelName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelName.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.LabelName, 2)
        Me.LabelName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelName.Location = New System.Drawing.Point(33, 6)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(57, 18)
        Me.LabelName.TabIndex = 1
        Me.LabelName.Text = "Label1"
        '
        'ChartUtilization
        '
        ChartArea6.AxisX.Title = "Day"
        ChartArea6.AxisY.MajorGrid.Enabled = False
        ChartArea6.AxisY.Title = "Utilization"
        ChartArea6.AxisY2.MajorGrid.Enabled = False
        ChartArea6.AxisY2.Title = "Product Flow"
        ChartArea6.Name = "ChartArea1"
        Me.ChartUtilization.ChartAreas.Add(ChartArea6)
        Me.TableLayoutPanel1.SetColumnSpan(Me.ChartUtilization, 3)
        Me.ChartUtilization.Dock = System.Windows.Forms.DockStyle.Fill
        Legend6.Name = "Legend1"
        Me.ChartUtilization.Legends.Add(Legend6)
        Me.ChartUtilization.Location = New System.Drawing.Point(3, 33)
        Me.ChartUtilization.Name = "ChartUtilization"
        Series11.ChartArea = "ChartArea1"
        Series11.Legend = "Legend1"
        Series11.Name = "Series1"
        Series12.ChartArea = "ChartArea1"
        Series12.Legend = "Legend1"
        Series12.Name = "Series2"
        Me.ChartUtilization.Series.Add(Series11)
        Me.ChartUtilization.Series.Add(Series12)
        Me.ChartUtilization.Size = New System.Drawing.Size(485, 138)
        Me.ChartUtilization.TabIndex = 2
        Me.ChartUtilization.Text = "ChartUtilization"
        '
        'ChartLogNode
        '
        ChartArea7.AxisX.Title = "Sender"
        ChartArea7.AxisY.Title = "Traffic (kg)"
        ChartArea7.Name = "ChartArea1"
        Me.ChartLogNode.ChartAreas.Add(ChartArea7)
        Me.TableLayoutPanel1.SetColumnSpan(Me.ChartLogNode, 2)
        Me.ChartLogNode.Dock = System.Windows.Forms.DockStyle.Fill
        Legend7.Name = "Legend1"
        Me.ChartLogNode.Legends.Add(Legend7)
        Me.ChartLogNode.Location = New System.Drawing.Point(3, 177)
        Me.ChartLogNode.Name = "ChartLogNode"
        Me.ChartLogNode.Size = New System.Drawing.Size(254, 138)
        Me.ChartLogNode.TabIndex = 3
        Me.ChartLogNode.Text = "Chart1"
        '
        'ChartUnit
        '
        ChartArea8.AxisX.Title = "Customer"
        ChartArea8.AxisY.Title = "Traffic (kg)"
        ChartArea8.Name = "ChartArea1"
        Me.ChartUnit.ChartAreas.Add(ChartArea8)
        Me.ChartUnit.Dock = System.Windows.Forms.DockStyle.Fill
        Legend8.Name = "Legend1"
        Me.ChartUnit.Legends.Add(Legend8)
        Me.ChartUnit.Location = New System.Drawing.Point(263, 177)
        Me.ChartUnit.Name = "ChartUnit"
        Series13.ChartArea = "ChartArea1"
        Series13.Legend = "Legend1"
        Series13.Name = "Series1"
        Me.ChartUnit.Series.Add(Series13)
        Me.ChartUnit.Size = New System.Drawing.Size(225, 138)
        Me.ChartUnit.TabIndex = 4
        Me.ChartUnit.Text = "ChartUnit"
        '
        'ucArcInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "ucArcInfo"
        Me.Size = New System.Drawing.Size(491, 318)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.ChartUtilization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartLogNode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartUnit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PanelRiskBall As System.Windows.Forms.Panel
    Friend WithEvents LabelName As System.Windows.Forms.Label
    Friend WithEvents ChartUtilization As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ChartLogNode As DataVisualization.Charting.Chart
    Friend WithEvents ChartUnit As DataVisualization.Charting.Chart
End Class
