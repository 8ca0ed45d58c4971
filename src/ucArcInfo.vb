' Shows the simulation results for one arc. displayArc stores the arc, finds its single result row
' and, in that order, draws the daily utilization and traffic chart, two stacked-column breakdowns
' of the weight delivered on the current day, and a coloured risk ball. The utilization chart
' returns the current day's value. That value goes into d_utilization, which both displayArc and
' the panel's Paint handler use to draw the ball. Clicking either lower chart enlarges or restores
' it, and the click handlers make sure only one chart is enlarged at a time.
Imports LAWST.Functions
Public Class ucArcInfo
    Private c_arc As clsArc 'Currently selected arc
    Private d_utilization As Double 'Utilization of selected arc

    ''' <summary>
    ''' A single callout instance is reused across calls. drawUtilizationChart clears the
    ''' annotations before adding it, so it is on the chart only once.
    ''' </summary>
    Dim calloutAnnotation1 As New DataVisualization.Charting.CalloutAnnotation()

    ''' <summary>
    ''' These flags record whether each lower chart is currently doubled in size. The click handlers
    ''' keep at most one of them True.
    ''' </summary>
    Dim lognodeChartBig As Boolean = False
    Dim unitChartBig As Boolean = False
    Sub displayArc(ByRef arc As clsArc)
        c_arc = arc
        LabelName.Text = c_arc.Name
        ' The label is updated before this check, so it shows the new name even when the control
        ' is hidden because the results table is empty.
        If dataManager.ResultDataSet.Arcs.Count = 0 Then
            Me.Visible = False
            Exit Sub
        End If
        Dim adArcs = From row In dataManager.ResultDataSet.Arcs _
                                  Where row.ArcID = c_arc.Name _
                                  Select row

        ' Exactly one result row must match. No match or duplicate arc IDs both throw.
        If adArcs.Count = 1 Then
            Dim arcRow = adArcs.First
            d_utilization = drawUtilizationChart(arcRow)
            drawLogNodeChart(arcRow)
            drawUnitChart(arcRow)
            drawRiskMarker(d_utilization)

        Else
            Throw New Exception("Arc result records not found for arc: " & c_arc.Name)
        End If
    End Sub

    ''' <summary>
    ''' The utilization chart displays the arc utilization per day, together with the total flow. It also adds a callout annotation to the chart
    ''' </summary>
    ''' <param name="arcrow"></param>
    ''' <remarks></remarks>
    Private Function drawUtilizationChart(ByVal arcrow As ResultDataSet.ArcsRow) As Double
        ' The default of 1 stays when no history row falls on the current day, so the ball is then
        ' coloured as if fully utilized.
        Dim curutilization As Double = 1

        ChartUtilization.Series.Clear()

        'Add the utilization and traffic series to the chart
        Dim utilizationSeries As DataVisualization.Charting.Series = ChartUtilization.Series.Add("Utilization")
        utilizationSeries.ChartType = DataVisualization.Charting.SeriesChartType.Area
        utilizationSeries.YAxisType = DataVisualization.Charting.AxisType.Primary

        Dim trafficSeries As DataVisualization.Charting.Series = ChartUtilization.Series.Add("Traffic")
        trafficSeries.ChartType = DataVisualization.Charting.SeriesChartType.Line
        trafficSeries.YAxisType = DataVisualization.Charting.AxisType.Secondary

        ' Utilization is pinned to the 0..1 range. Traffic sits on the secondary axis, which is
        ' left to autoscale.
        Dim areaOne As DataVisualization.Charting.ChartArea = ChartUtilization.ChartAreas(0)
        areaOne.AxisY.Maximum = 1
        areaOne.AxisY.Minimum = 0
        areaOne.AxisX.Minimum = 0

        ChartUtilization.Legends.Clear()

        calloutAnnotation1.AxisX = areaOne.AxisX
        calloutAnnotation1.AxisY = areaOne.AxisY
        calloutAnnotation1.CalloutAnchorCap = DataVisualization.Charting.LineAnchorCapStyle.None
        calloutAnnotation1.Name = "SnowAnnotation"
        calloutAnnotation1.Text = "Snow!"

        ChartUtilization.Annotations.Clear()
        ChartUtilization.Annotations.Add(calloutAnnotation1)

        'Retrieve the utilization per day and add it to the chart
        Dim adHistory = arcrow.GetArcHistoryRows
        For Each row In adHistory
            trafficSeries.Points.AddXY(row.Day, row.TrafficFlowed)
            ' A null utilization is plotted as 0 and, on the current day, also returned as 0.
            If row.IsUtilizationNull Then
                utilizationSeries.Points.AddXY(row.Day, 0)
                If row.Day = dataManager.CurrentDay Then
                    curutilization = 0
                End If
            Else
                utilizationSeries.Points.AddXY(row.Day, row.Utilization)
                If row.Day = dataManager.CurrentDay Then
                    curutilization = row.Utilization
                End If
            End If
        Next

        ' Series colours are only assigned when the palette is applied. The axis lines below can
        ' copy them only after this call.
        ChartUtilization.ApplyPaletteColors()
        areaOne.AxisY.LineColor = utilizationSeries.Color
        areaOne.AxisY2.LineColor = trafficSeries.Color

        Return curutilization
    End Function

    ''' <summary>
    ''' Takes this arc's deliveries for the current day and groups them by originating unit and
    ''' supply type, summing delivered weight. For example, deliveries of 3 and 4 for unit A of type
    ''' X become one value of 7. The cross-table bind then makes one series per supply type with the
    ''' units on X, and stacking shows each unit's total split by type.
    ''' </summary>
    Private Sub drawUnitChart(ByVal arcRow As ResultDataSet.ArcsRow)
        'Retrieving unit and supplytypes from the request, in case it's from the current day
        Dim adRequests = From row In arcRow.GetDeliveryArcsRows Where row.TransportDeliveriesRow.Day = dataManager.CurrentDay _
                         Group By ConsumingUnit = row.TransportDeliveriesRow.SupplyRequestsRowParent.OriginatingUnit, SupplyType = row.TransportDeliveriesRow.SupplyRequestsRowParent.SupplyType Into thing = Group _
                         Select ConsumingUnit, SupplyType, WeightFlowed = thing.Sum(Function(j) j.TransportDeliveriesRow.DeliveredWeight)

        ChartUnit.Series.Clear()
        ChartUnit.DataBindCrossTable(adRequests, "SupplyType", "ConsumingUnit", "WeightFlowed", "")

        For Each series In ChartUnit.Series
            series.ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
        Next
    End Sub

    ''' <summary>
    ''' Works like drawUnitChart, but groups by the supplying logistic node instead of the consuming
    ''' unit.
    ''' </summary>
    Private Sub drawLogNodeChart(ByVal arcRow As ResultDataSet.ArcsRow)
        'Retrieving supplying logistic nodes from the deliveries
        Dim adRequests = From row In arcRow.GetDeliveryArcsRows Where row.TransportDeliveriesRow.Day = dataManager.CurrentDay _
                         Group By supplier = row.TransportDeliveriesRow.SupplyingLogNode, supplytype = row.TransportDeliveriesRow.SupplyRequestsRowParent.SupplyType Into thing = Group _
                         Select Supplier = supplier, SupplyType = supplytype, WeightFlowed = thing.Sum(Function(j) j.TransportDeliveriesRow.DeliveredWeight)

        ChartLogNode.Series.Clear()
        ChartLogNode.DataBindCrossTable(adRequests, "SupplyType", "Supplier", "WeightFlowed", "")

        For Each series In ChartLogNode.Series
            series.ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
        Next
    End Sub

    ''' <summary>
    ''' The ball is drawn straight onto the panel surface, so it is lost on every repaint.
    ''' PanelRiskBall_Paint redraws it from d_utilization, which is why that value is kept in a
    ''' field.
    ''' </summary>
    Private Sub drawRiskMarker(ByVal riskScore As Double)
        'Find the smallest dimension of the panel
        Dim diam As Integer = Math.Min(PanelRiskBall.Height, PanelRiskBall.Width)

        'Draw a colored ball in the panel
        Dim fillColor As System.Drawing.Color 'The color of the ball
        Dim grfObject As Drawing.Graphics 'The graphics object for the panel

        'Set Color and graphics object
        fillColor = Functions.clsMathFunctions.riskColor((riskScore - My.Settings.RiskZeroForUtilization) / (1 - My.Settings.RiskZeroForUtilization)) 'From 0 (green) to 0.5 (red)
        ' A Graphics object made here does not persist, and it is disposed at the end of this
        ' method.
        grfObject = PanelRiskBall.CreateGraphics

        'Clear the previous ball
        grfObject.Clear(System.Drawing.SystemColors.Control)

        'Draw the ball
        Using fillBrush As New Drawing.SolidBrush(fillColor)
            ' Using the smaller side keeps the circle inside the panel. On a 60x40 panel it is a
            ' 40-pixel circle at the top-left.
            grfObject.FillEllipse(fillBrush, 0, 0, diam, diam)
        End Using
        grfObject.Dispose()
    End Sub

    Private Sub PanelRiskBall_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelRiskBall.Paint
        drawRiskMarker(d_utilization)
    End Sub

    Private Sub ChartUtilization_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ChartUtilization.MouseMove

    End Sub

    ''' <summary>
    ''' Toggles this chart's size by doubling or halving the shared row 2 height and column 1 width.
    ''' If the unit chart is enlarged, it is restored first. Without that step the row would be
    ''' doubled twice, for example 30 to 60 to 120 instead of 60.
    ''' </summary>
    Private Sub ChartLogNode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChartLogNode.Click
        If lognodeChartBig Then
            TableLayoutPanel1.RowStyles.Item(2).Height = TableLayoutPanel1.RowStyles.Item(2).Height * 0.5
            TableLayoutPanel1.ColumnStyles.Item(1).Width = TableLayoutPanel1.ColumnStyles.Item(1).Width * 0.5
        Else
            If unitChartBig Then
                ChartUnit_Click(Me, New EventArgs())
            End If
            TableLayoutPanel1.RowStyles.Item(2).Height = TableLayoutPanel1.RowStyles.Item(2).Height * 2
            TableLayoutPanel1.ColumnStyles.Item(1).Width = TableLayoutPanel1.ColumnStyles.Item(1).Width * 2
        End If
        ' The flag is flipped only after resizing, so the nested call from the other handler sees
        ' the old state.
        lognodeChartBig = Not lognodeChartBig
    End Sub

    ''' <summary>
    ''' Mirrors ChartLogNode_Click for column 2, restoring the log node chart first if it is
    ''' enlarged.
    ''' </summary>
    Private Sub ChartUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChartUnit.Click
        If unitChartBig Then
            TableLayoutPanel1.RowStyles.Item(2).Height = TableLayoutPanel1.RowStyles.Item(2).Height * 0.5
            TableLayoutPanel1.ColumnStyles.Item(2).Width = TableLayoutPanel1.ColumnStyles.Item(2).Width * 0.5
        Else
            If lognodeChartBig Then
                ChartLogNode_Click(Me, New EventArgs())
            End If
            TableLayoutPanel1.RowStyles.Item(2).Height = TableLayoutPanel1.RowStyles.Item(2).Height * 2.0
            TableLayoutPanel1.ColumnStyles.Item(2).Width = TableLayoutPanel1.ColumnStyles.Item(2).Width * 2.0
        End If
        unitChartBig = Not unitChartBig
    End Sub
End Class
