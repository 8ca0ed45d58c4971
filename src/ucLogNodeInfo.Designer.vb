<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucLogNodeInfo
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title3 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title4 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.TableLayoutPanelMain = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelRiskBall = New System.Windows.Forms.Panel()
        Me.LabelName = New System.Windows.Forms.Label()
        Me.ChartOnHand = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ChartUtilization = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ChartFlow = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ChartLimfac = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.LogNodeSupplyHistoryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ResultDataSet = New LAWST.ResultDataSet()
        Me.TableLayoutPanelMain.SuspendLayout()
        CType(Me.ChartOnHand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartUtilization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartFlow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartLimfac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogNodeSupplyHistoryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanelMain
        '
        Me.TableLayoutPanelMain.ColumnCount = 3
        Me.TableLayoutPanelMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanelMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.44444!))
        Me.TableLayoutPanelMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.55556!))
        Me.TableLayoutPanelMain.Controls.Add(Me.PanelRiskBall, 0, 0)
        Me.TableLayoutPanelMain.Controls.Add(Me.LabelName, 1, 0)
        Me.TableLayoutPanelMain.Controls.Add(Me.ChartOnHand, 2, 1)
        Me.TableLayoutPanelMain.Controls.Add(Me.ChartUtilization, 0, 2)
        Me.TableLayoutPanelMain.Controls.Add(Me.ChartFlow, 2, 2)
        Me.TableLayoutPanelMain.Controls.Add(Me.ChartLimfac, 0, 1)
        Me.TableLayoutPanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanelMain.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanelMain.Name = "TableLayoutPanelMain"
        Me.TableLayoutPanelMain.RowCount = 3
        Me.TableLayoutPanelMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanelMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanelMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanelMain.Size = New System.Drawing.Size(443, 290)
        Me.TableLayoutPanelMain.TabIndex = 0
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
        Me.TableLayoutPanelMain.SetColumnSpan(Me.LabelName, 2)
        Me.LabelName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelName.Location = New System.Drawing.Point(33, 5)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(99, 20)
        Me.LabelName.TabIndex = 1
        Me.LabelName.Text = "LabelName"
        '
        'ChartOnHand
        '
        ChartArea1.Name = "ChartArea1"
        Me.ChartOnHand.ChartAreas.Add(ChartArea1)
        Me.ChartOnHand.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartOnHand.Location = New System.Drawing.Point(216, 33)
        Me.ChartOnHand.Name = "ChartOnHand"
        Series1.ChartArea = "ChartArea1"
        Series1.Name = "Series1"
        Me.ChartOnHand.Series.Add(Series1)
        Me.ChartOnHand.Size = New System.Drawing.Size(224, 124)
        Me.ChartOnHand.TabIndex = 2
        Me.ChartOnHand.Text = "ChartOnHand"
        Title1.Name = "Title1"
        Title1.Text = "Relative On Hand"
        Me.ChartOnHand.Titles.Add(Title1)
        '
        'ChartUtilization
        '
        ChartArea2.Name = "ChartArea1"
        Me.ChartUtilization.ChartAreas.Add(ChartArea2)
        Me.TableLayoutPanelMain.SetColumnSpan(Me.ChartUtilization, 2)
        Me.ChartUtilization.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartUtilization.Location = New System.Drawing.Point(3, 163)
        Me.ChartUtilization.Name = "ChartUtilization"
        Series2.ChartArea = "ChartArea1"
        Series2.Name = "Series1"
        Me.ChartUtilization.Series.Add(Series2)
        Me.ChartUtilization.Size = New System.Drawing.Size(207, 124)
        Me.ChartUtilization.TabIndex = 3
        Me.ChartUtilization.Text = "Chart1"
        Title2.Name = "Title1"
        Title2.Text = "Utilization"
        Me.ChartUtilization.Titles.Add(Title2)
        '
        'ChartFlow
        '
        ChartArea3.Name = "ChartArea1"
        Me.ChartFlow.ChartAreas.Add(ChartArea3)
        Me.ChartFlow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartFlow.Location = New System.Drawing.Point(216, 163)
        Me.ChartFlow.Name = "ChartFlow"
        Series3.ChartArea = "ChartArea1"
        Series3.Name = "Series1"
        Me.ChartFlow.Series.Add(Series3)
        Me.ChartFlow.Size = New System.Drawing.Size(224, 124)
        Me.ChartFlow.TabIndex = 4
        Me.ChartFlow.Text = "Chart1"
        Title3.Name = "Title1"
        Title3.Text = "Relative Flow"
        Me.ChartFlow.Titles.Add(Title3)
        '
        'ChartLimfac
        '
        ChartArea4.AxisX.Minimum = 0.0R
        ChartArea4.AxisY.Maximum = 1.0R
        ChartArea4.AxisY.Minimum = 0.0R
        ChartArea4.Name = "ChartArea1"
        Me.ChartLimfac.ChartAreas.Add(ChartArea4)
        Me.TableLayoutPanelMain.SetColumnSpan(Me.ChartLimfac, 2)
        Me.ChartLimfac.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartLimfac.Location = New System.Drawing.Point(3, 33)
        Me.ChartLimfac.Name = "ChartLimfac"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Name = "Series1"
        Me.ChartLimfac.Series.Add(Series4)
        Me.ChartLimfac.Size = New System.Drawing.Size(207, 124)
        Me.ChartLimfac.TabIndex = 5
        Me.ChartLimfac.Text = "ChartLimfac"
        Title4.Name = "Title1"
        Title4.Text = "Limiting Factor"
        Me.ChartLimfac.Titles.Add(Title4)
        '
        'LogNodeSupplyHistoryBindingSource
        '
        Me.LogNodeSupplyHistoryBindingSource.DataMember = "LogNodeSupplyHistory"
        Me.LogNodeSupplyHistoryBindingSource.DataSource = Me.ResultDataSet
        '
        'ResultDataSet
        '
        Me.ResultDataSet.DataSetName = "ResultDataSet"
        Me.ResultDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ucLogNodeInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanelMain)
        Me.Name = "ucLogNodeInfo"
        Me.Size = New System.Drawing.Size(443, 290)
        Me.TableLayoutPanelMain.ResumeLayout(False)
        Me.TableLayoutPanelMain.PerformLayout()
        CType(Me.ChartOnHand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartUtilization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartFlow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartLimfac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogNodeSupplyHistoryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanelMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PanelRiskBall As System.Windows.Forms.Panel
    Friend WithEvents LabelName As System.Windows.Forms.Label
    Friend WithEvents ChartOnHand As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents LogNodeSupplyHistoryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ResultDataSet As LAWST.ResultDataSet
    Friend WithEvents ChartUtilization As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ChartFlow As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ChartLimfac As System.Windows.Forms.DataVisualization.Charting.Chart

End Class
