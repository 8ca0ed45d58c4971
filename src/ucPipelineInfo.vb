' Shows one pipeline's utilization history as a stacked-area chart beside a colored risk marker.
' displayPipeline filters the result dataset's history rows by pipeline name, binds them to the
' chart and stores the highest utilization for the current day. It then invalidates the panel,
' whose Paint handler draws the marker from that stored value. Load sets the chart axes to the
' game's day range and to utilization from 0 to 1.
Imports System.Windows.Forms.DataVisualization.Charting
Imports LAWST.Functions

Public Class ucPipelineInfo

    Private c_pipeline As clsPipeline
    ''' <summary>
    ''' Kept between calls so every repaint draws the value from the last displayPipeline call.
    ''' </summary>
    Private d_utilization As Double

    Public Sub displayPipeline(ByRef pipeline As clsPipeline)
        c_pipeline = pipeline

        LabelName.Text = c_pipeline.Name

        Dim pipelineData = From pipeHistory As ResultDataSet.PipelineHistoryRow In dataManager.ResultDataSet.PipelineHistory
                           Where pipeHistory.PipelineName = c_pipeline.Name And Not pipeHistory.IsUtilizationNull
                           Select pipeHistory

        ' With no rows, the chart is left empty and the stored utilization is 0.
        ChartUtilization.Series.Clear()
        d_utilization = 0
        If pipelineData.Count > 0 Then

            ' Series are grouped by PipelineName, with Day on X and Utilization on Y.
            ChartUtilization.DataBindCrossTable(pipelineData, "PipelineName", "Day", "Utilization", "")

            For Each chartSeries As Series In ChartUtilization.Series
                chartSeries.ChartType = SeriesChartType.StackedArea
            Next

            Dim utilizations = From pipeHistory As ResultDataSet.PipelineHistoryRow In pipelineData
                               Where pipeHistory.Day = dataManager.CurrentDay Select pipeHistory.Utilization

            If utilizations.Count > 0 Then
                ' With several rows for the current day, such as 0.4 and 0.7, the marker uses 0.7.
                d_utilization = utilizations.Max
            Else
                d_utilization = 0
            End If
        End If

        PanelRiskBall.Invalidate()

    End Sub

    Private Sub drawRiskMarker(utilization As Double)
        ' Using the smaller side gives a circle that fits inside the panel.
        Dim markerWidth As Integer = Math.Min(PanelRiskBall.Height, PanelRiskBall.Width)
        Dim riskScore As Double = 0

        ' Rescales so the setting maps to 0 and full utilization to 1: with a setting of 0.5,
        ' utilization 0.75 gives 0.5.
        riskScore = (utilization - My.Settings.RiskZeroForUtilization) / (1.0R - My.Settings.RiskZeroForUtilization)

        Dim markerColor As Color = clsMathFunctions.riskColor(riskScore)
        Using graphics = PanelRiskBall.CreateGraphics
            Using markerBrush As New SolidBrush(markerColor)
                graphics.Clear(SystemColors.Control)
                graphics.FillEllipse(markerBrush, 0, 0, markerWidth, markerWidth)
            End Using
        End Using
    End Sub

    Private Sub PanelRiskBall_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles PanelRiskBall.Paint

        ' Repaints from the stored value set by displayPipeline.
        drawRiskMarker(d_utilization)

    End Sub

    Private Sub ucPipelineInfo_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Dim chartAreas = ChartUtilization.ChartAreas
        Dim chartArea As ChartArea = chartAreas(0)

        chartArea.AxisX.Minimum = 0
        ' Days are indexed from 0, so the last day is GameDuration - 1.
        chartArea.AxisX.Maximum = dataManager.GameDuration - 1

        chartArea.AxisY.Minimum = 0
        chartArea.AxisY.Maximum = 1.0

    End Sub

End Class
