Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' The status panels that frmMain shows for a clicked unit, log node, arc or pipeline, drawn from
''' the results of the days run.
''' </summary>
Public Class StatusPanelTests

    <Fact>
    Public Sub PanelsChartTheHistoryOfTheAdjudicatedDays()
        Dim dm = openGame()
        ' Adjudication fills the ResultDataSet history tables that each panel below charts.
        dm.performSupplyAdjudication(1)

        Dim unitPanel As New ucUnitInfo
        unitPanel.displayUnit(dm.Units("BDE_1"))
        Dim fuel As Series = CType(member(unitPanel, "ChartDaysOfSupply"), Chart).Series("FUEL")
        Dim rows = dm.ResultDataSet.UnitHistory.Where(Function(u) u.UnitName = "BDE_1" AndAlso u.SupplyType = "FUEL").OrderBy(Function(u) u.Day).ToList()
        ' The chart has one point for each game day, and its days and on-hand days of supply match
        ' the history rows taken in day order.
        Assert.Equal(dm.GameDuration, fuel.Points.Count)
        Assert.Equal(rows.Select(Function(u) u.OnHandDOS), fuel.Points.Select(Function(p) p.YValues(0)))
        Assert.Equal(rows.Select(Function(u) CDbl(u.Day)), fuel.Points.Select(Function(p) p.XValue))

        Dim logNodePanel As New ucLogNodeInfo
        logNodePanel.displayLogNode(dm.LogNodes("DEPOT_LN"))
        Dim limitingFactor As Series = CType(member(logNodePanel, "ChartLimfac"), Chart).Series.Single()
        Assert.Equal(dm.GameDuration, limitingFactor.Points.Count)

        Dim arcPanel As New ucArcInfo
        arcPanel.displayArc(dm.Arcs("FRONT_ROAD"))
        Dim traffic As Series = CType(member(arcPanel, "ChartUtilization"), Chart).Series("Traffic")
        ' The traffic series is keyed by day in XValue; 3000 is the traffic on this arc on day 0
        ' in the sample.
        Assert.Equal(3000.0, traffic.Points.First(Function(p) p.XValue = 0).YValues(0))

        Dim pipelinePanel As New ucPipelineInfo
        pipelinePanel.displayPipeline(dm.Pipelines("HILL_LINE"))
        Dim flow As Series = CType(member(pipelinePanel, "ChartUtilization"), Chart).Series.Single()
        Assert.Equal("HILL_LINE", flow.Name)
        Assert.Equal(dm.GameDuration, flow.Points.Count)
        ' A pipeline with no history shows no chart, not the one shown before it.
        pipelinePanel.displayPipeline(New clsPipeline(dm.GameDuration) With {.Name = "DRY_LINE"})
        Assert.Empty(CType(member(pipelinePanel, "ChartUtilization"), Chart).Series)
    End Sub

    <Fact>
    Public Sub ResultViewerListsTheDeliveriesOfTheSelectedRequest()
        Dim dm = openGame()
        dm.performSupplyAdjudication(0)
        ' The viewer is opened with a main window set in clsMain.f_formMain, which is cleared at
        ' the end so that later tests do not see this one.
        clsMain.f_formMain = New frmMain
        Using viewer As New frmResultViewer
            viewer.Show()
            Dim requests As BindingSource = member(viewer, "BindingSourceRequest")
            ' The request list is bound to every SupplyRequests row.
            Assert.Equal(dm.ResultDataSet.SupplyRequests.Count, requests.Count)
            ' BDE_2's fuel came by pipeline and by truck.
            requests.Position = requests.Find("ID", request(dm, 0, "BDE_2", "FUEL").ID)
            ' Moving the position of the request binding source drives the child sources, and each
            ' tab title carries the count of rows they now show.
            Assert.Equal("Pipeline Deliveries (1)", member(viewer, "TabPagePiped").Text)
            Assert.Equal("Transport Deliveries (1)", member(viewer, "TabPageTrans").Text)
            Assert.Equal("Increments (0)", member(viewer, "TabPageIncrement").Text)
            ' The arcs list shows the arcs of the transport delivery chosen.
            Dim arcGrid As DataGridView = member(viewer, "DataGridView11")
            ' This is a function rather than a list, so each call reads the grid as it stands
            ' after the latest change of selection.
            Dim arcsShown = Function() arcGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView).Row).ToList()
            ' Order matters here: the arcs are compared in the order the grid shows them.
            Assert.Equal({"PORT_ROAD", "HILL_TRACK"}, arcsShown().Select(Function(a) a("ArcID")))
            requests.Position = requests.Find("ID", request(dm, 0, "BDE_1", "FOOD").ID)
            Assert.Equal("Increments (1)", member(viewer, "TabPageIncrement").Text)
            Assert.Equal(600.0, CType(member(viewer, "BindingSourceFKScriptedIncrement"), BindingSource).Current("DeliveredAmount"))
            ' No arcs are shown for the food request, so the grid does not keep BDE_2's arcs.
            Assert.Empty(arcsShown())
            ' BDE_1's ammunition came in two truck deliveries on day 1.
            requests.Position = requests.Find("ID", request(dm, 1, "BDE_1", "AMMO").ID)
            Dim deliveries As BindingSource = member(viewer, "BindingSourceFKTransport")
            ' Position 1 picks the second of the two deliveries, and each arc row shown must
            ' belong to it. NotEmpty keeps All from passing on an empty grid.
            deliveries.Position = 1
            Assert.All(arcsShown(), Sub(a) Assert.Equal(deliveries.Current("TransportDeliveryID"), a("TransportDeliveryID")))
            Assert.NotEmpty(arcsShown())
        End Using
        clsMain.f_formMain = Nothing
    End Sub

End Class
