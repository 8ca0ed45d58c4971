<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucUnitInfo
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
		Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
		Dim dataPoint1 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(2.0R, 6.5R)
		Dim dataPoint2 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(3.0R, -0.2R)
		Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
		Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
		Me.ChartDaysOfSupply = New System.Windows.Forms.DataVisualization.Charting.Chart()
		Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
		Me.LabelUnitName = New System.Windows.Forms.Label()
		Me.PanelRiskScore = New System.Windows.Forms.Panel()
		CType(Me.ChartDaysOfSupply, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TableLayoutPanel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'ChartDaysOfSupply
		'
		ChartArea1.AxisX.Minimum = 0.0R
		ChartArea1.AxisX.Title = "Day"
		ChartArea1.AxisY.Title = "Days Of Supply On Hand"
		ChartArea1.Name = "ChartArea1"
		Me.ChartDaysOfSupply.ChartAreas.Add(ChartArea1)
		Me.TableLayoutPanel1.SetColumnSpan(Me.ChartDaysOfSupply, 2)
		Me.ChartDaysOfSupply.Dock = System.Windows.Forms.DockStyle.Fill
		Legend1.Name = "Legend1"
		Me.ChartDaysOfSupply.Legends.Add(Legend1)
		Me.ChartDaysOfSupply.Location = New System.Drawing.Point(3, 33)
		Me.ChartDaysOfSupply.Name = "ChartDaysOfSupply"
		Series1.ChartArea = "ChartArea1"
		Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
		Series1.Legend = "Legend1"
		Series1.Name = "Want"
		Series1.Points.Add(dataPoint1)
		Series1.Points.Add(dataPoint2)
		Me.ChartDaysOfSupply.Series.Add(Series1)
		Me.ChartDaysOfSupply.Size = New System.Drawing.Size(429, 300)
		Me.ChartDaysOfSupply.TabIndex = 0
		Me.ChartDaysOfSupply.Text = "ChartUnit"
		'
		'TableLayoutPanel1
		'
		Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.Control
		Me.TableLayoutPanel1.ColumnCount = 2
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.TableLayoutPanel1.Controls.Add(Me.ChartDaysOfSupply, 0, 1)
		Me.TableLayoutPanel1.Controls.Add(Me.LabelUnitName, 1, 0)
		Me.TableLayoutPanel1.Controls.Add(Me.PanelRiskScore, 0, 0)
		Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
		Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
		Me.TableLayoutPanel1.RowCount = 2
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
		Me.TableLayoutPanel1.Size = New System.Drawing.Size(435, 325)
		Me.TableLayoutPanel1.TabIndex = 1
		'
		'LabelUnitName
		'
		Me.LabelUnitName.Anchor = System.Windows.Forms.AnchorStyles.Left
		Me.LabelUnitName.AutoSize = True
		Me.LabelUnitName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelUnitName.Location = New System.Drawing.Point(33, 5)
		Me.LabelUnitName.Name = "LabelUnitName"
		Me.LabelUnitName.Size = New System.Drawing.Size(63, 20)
		Me.LabelUnitName.TabIndex = 1
		Me.LabelUnitName.Text = "Label1"
		'
		'PanelRiskScore
		'
		Me.PanelRiskScore.BackColor = System.Drawing.Color.White
		Me.PanelRiskScore.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PanelRiskScore.Location = New System.Drawing.Point(3, 3)
		Me.PanelRiskScore.Name = "PanelRiskScore"
		Me.PanelRiskScore.Size = New System.Drawing.Size(24, 24)
		Me.PanelRiskScore.TabIndex = 2
		'
		'ucUnitInfo
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.TableLayoutPanel1)
		Me.Name = "ucUnitInfo"
		Me.Size = New System.Drawing.Size(435, 325)
		CType(Me.ChartDaysOfSupply, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TableLayoutPanel1.ResumeLayout(False)
		Me.TableLayoutPanel1.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents ChartDaysOfSupply As System.Windows.Forms.DataVisualization.Charting.Chart
	Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelUnitName As System.Windows.Forms.Label
    Friend WithEvents PanelRiskScore As System.Windows.Forms.Panel

End Class
