' Fills this control with results for one node, looked up by name in the shared result data set:
' three column charts for the current day and a line chart over every day of the game. The largest
' current-day value is stored in d_limFacRisk, and drawRiskMarker turns it into a coloured ball on
' PanelRiskBall. The Paint handler keeps that field so it can redraw the ball whenever the panel
' repaints. Until displayLogNode has set the field, the Paint handler draws with a risk of zero.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting

Public Class ucLogNodeInfo

    ''' <summary>
    ''' Last risk computed by displayLogNode, kept so the Paint handler can redraw the marker
    ''' without querying the data again.
    ''' </summary>
    Private d_limFacRisk As Double
    Private c_logNode As clsLogNode

    Public Sub displayLogNode(ByRef logNode As clsLogNode)

        ' Running maxima over the current day's rows; their largest becomes the risk value.
        Dim maxOnHand As Double = 0
        Dim maxFlow As Double = 0
        Dim maxUtilization As Double = 0


        c_logNode = logNode
        LabelName.Text = c_logNode.Name

        ' find the logNode in resultDataSet.LogNodes & get the rows for the timeseries
        If clsMain.dataManager.ResultDataSet.LogNodes.Count = 0 Then
            Exit Sub
        End If
        Dim query = From lnr In clsMain.dataManager.ResultDataSet.LogNodes _
                    Where lnr.UnitName = c_logNode.Name _
                    Select lnr

        ' The node name must match exactly one row; zero or several matches fall through to the
        ' exception.
        If query.Count = 1 Then
            Dim resultDSlognode = query.First

            ChartOnHand.Series.Clear()
            Dim ovrsupppct As Series = ChartOnHand.Series.Add("On Hand %")
            ovrsupppct.ChartType = SeriesChartType.Column
            ' The Y axis is fixed to 0..1 instead of autoscaling, so the columns are read as
            ' proportions.
            ChartOnHand.ChartAreas(0).AxisY.Maximum = 1.0
            ChartOnHand.ChartAreas(0).AxisY.Minimum = 0.0

            Dim supplyHistoryrows() = resultDSlognode.GetLognodeSupplyHistoryRows()

            Dim dp As Integer
            ' Only rows for the current day are plotted, one column per supply type, labelled with
            ' that type.
            For Each SupHistRow In From r In resultDSlognode.GetLognodeSupplyHistoryRows() Where r.Day = clsMain.dataManager.CurrentDay
                If Not SupHistRow.IsPpnStorageEmptyNull Then
                    maxOnHand = Math.Max(maxOnHand, SupHistRow.PpnStorageEmpty)
                    dp = ovrsupppct.Points.AddY(SupHistRow.PpnStorageFull)
                    ovrsupppct.Points(dp).AxisLabel = SupHistRow.SupplyType
                End If
            Next

            ChartUtilization.Series.Clear()
            Dim utilizationSeries As Series = ChartUtilization.Series.Add("Utilization")
            utilizationSeries.ChartType = SeriesChartType.Column
            ChartUtilization.ChartAreas(0).AxisY.Maximum = 1.0
            ChartUtilization.ChartAreas(0).AxisY.Minimum = 0.0
            ' Transport rows give one column per transport type; null utilizations are skipped, so
            ' they neither plot nor raise the maximum.
            For Each row In From r In resultDSlognode.GetLognodeTransportHistoryRows() Where r.Day = clsMain.dataManager.CurrentDay
                If Not row.IsUtilizationNull Then
                    maxUtilization = Math.Max(maxUtilization, row.Utilization)
                    dp = utilizationSeries.Points.AddY(row.Utilization)
                    utilizationSeries.Points(dp).AxisLabel = row.TransportType
                End If
            Next

            ChartFlow.Series.Clear()
            Dim flowSeries As Series = ChartFlow.Series.Add("Relative Flow")
            flowSeries.ChartType = SeriesChartType.Column
            ChartFlow.ChartAreas(0).AxisY.Maximum = 1.0
            ChartFlow.ChartAreas(0).AxisY.Minimum = 0.0
            For Each row In From r In resultDSlognode.GetLognodeSupplyHistoryRows() Where r.Day = clsMain.dataManager.CurrentDay
                If Not row.IsPpnFlowNull Then
                    maxFlow = Math.Max(maxFlow, row.PpnFlow)
                    dp = flowSeries.Points.AddY(row.PpnFlow)
                    flowSeries.Points(dp).AxisLabel = row.SupplyType
                End If
            Next

            ' get max of overall supply % , max utilization
            d_limFacRisk = Math.Max(maxOnHand, maxFlow)
            d_limFacRisk = Math.Max(maxUtilization, d_limFacRisk)
            drawRiskMarker(d_limFacRisk)

            ChartLimfac.Series.Clear()
            Dim limfacSeries As Series = ChartLimfac.Series.Add("Limiting factor")
            limfacSeries.ChartType = SeriesChartType.Line
            Dim grouplimfacbyday = From row In resultDSlognode.GetLognodeTransportHistoryRows _
                                        Group By day = row.Day Into thing = Group _
                                        Select day, maxUtil = (Aggregate row In thing Into Max(row.Utilization))
            ' The maxima are reset per day, so a day with no rows plots 0.
            For day = 0 To clsMain.dataManager.GameDuration - 1
                maxFlow = 0
                maxOnHand = 0
                maxUtilization = 0
                Dim flowList = From row In resultDSlognode.GetLognodeSupplyHistoryRows _
                               Where row.Day = day And Not row.IsPpnFlowNull _
                               Select row.PpnFlow
                ' Max on an empty sequence throws, so the count check guards each aggregate and
                ' leaves the maximum at 0.
                If flowList.Count > 0 Then
                    maxFlow = flowList.Max
                End If
                Dim onhandList = From row In resultDSlognode.GetLognodeSupplyHistoryRows _
                                 Where row.Day = day And Not row.IsPpnStorageEmptyNull
                                 Select row.PpnStorageEmpty
                If onhandList.Count > 0 Then
                    maxOnHand = onhandList.Max
                End If
                Dim Utilizationlist = From row In resultDSlognode.GetLognodeTransportHistoryRows _
                                    Where row.Day = day And Not row.IsUtilizationNull _
                                    Select row.Utilization
                If Utilizationlist.Count > 0 Then
                    maxUtilization = Utilizationlist.Max
                End If

                Dim limfac As Double = Math.Max(maxOnHand, maxFlow)
                limfac = Math.Max(limfac, maxUtilization)
                ' The X value is the day number, so the line lines up with days even when a day
                ' plots 0.
                limfacSeries.Points.AddXY(day, limfac)
            Next

        Else ' should be only one row in resultDSlogcat
            ' Reached when the name matches no row or more than one row.
            Throw New Exception("row not found in resultDataSet table LogNodes")
        End If
    End Sub
    Private Sub drawRiskMarker(limFacRisk As Double)

        ' The smaller side of the panel gives a circle that fits inside it.
        Dim x As Integer = Math.Min(Me.PanelRiskBall.Height, Me.PanelRiskBall.Width)

        ' The risk is rescaled so that RiskZeroForUtilization maps to 0 and 1 maps to 1; with a
        ' setting of 0.5, a risk of 0.75 gives 0.5.
        Dim col As Color = Functions.clsMathFunctions.riskColor((limFacRisk - My.Settings.RiskZeroForUtilization) / (1 - My.Settings.RiskZeroForUtilization))
        Using panelGraphics As Graphics = Me.PanelRiskBall.CreateGraphics
            ' The panel is cleared first, so a smaller or recoloured ball leaves no trace of the
            ' previous one.
            panelGraphics.Clear(SystemColors.Control)
            Using ballBrush As New SolidBrush(col)
                panelGraphics.FillEllipse(ballBrush, 0, 0, CSng(x), CSng(x))
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Drawing done through CreateGraphics is lost when the panel repaints, so the ball is drawn
    ''' again here from the stored risk.
    ''' </summary>
    Private Sub PanelRiskBall_Paint(sender As Object, e As PaintEventArgs) Handles PanelRiskBall.Paint
        drawRiskMarker(d_limFacRisk)
    End Sub
End Class
