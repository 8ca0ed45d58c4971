''' <summary>
''' Supply adjudication on the sample game through clsDataManager.performSupplyAdjudication, the
''' call that clsMain's worker makes for Adjudicate and Next Day.
''' </summary>
Public Class AdjudicationTests

    <Fact>
    Public Sub ADayFillsRequestsAndTheFrontRoadTrafficLimitCutsTheFuel()
        Dim dm = openGame()
        Dim result = dm.performSupplyAdjudication(1)
        Assert.Equal(Enumerations.clsEnumerations.eSupplyAdjudicationStatus.WARNINGS, result.Status)
        Assert.Contains("no demand at the receiving unit", result.WarningMessage)
        Assert.Equal(1, dm.CurrentDay)
        ' BDE_2 defends at strength 0.8: 200 food a day for 2 days of supply gives 320, all carried.
        Dim food = request(dm, 0, "BDE_2", "FOOD")
        Assert.Equal(320.0, food.RequestedAmount)
        Assert.Equal(320.0, food.FilledAmount)
        ' BDE_1 attacks: 2000 l of fuel a day for 2 days. FRONT_ROAD carries 3000 kg on day 0,
        ' which is 3000 / 0.85 l of fuel.
        Dim fuel = request(dm, 0, "BDE_1", "FUEL")
        Assert.Equal(4000.0, fuel.RequestedAmount)
        Assert.Equal(3000.0 / 0.85, fuel.FilledAmount, 6)
        Assert.Equal(4000.0 - 3000.0 / 0.85, fuel.UnfilledAmount, 6)
        Assert.Equal("FRONT_ROAD", fuel.GetTransportDeliveriesRows().Single().GetDeliveryArcsRows().Last().ArcID)
        Dim front = dm.ResultDataSet.ArcHistory.Single(Function(a) a.ArcID = "FRONT_ROAD" AndAlso a.Day = 0)
        Assert.Equal(3000.0, front.TrafficFlowed)
        Assert.Equal(1.0, front.Utilization)
    End Sub

    <Fact>
    Public Sub RequestsOfOneLevelAreSortedByPriorityEvenWhenTheyDifferByAFraction()
        Dim dm = openGame()
        Dim food = dm.SupplyTypes("FOOD")
        dm.SupplyPrioritizationClasses("MAIN_EFFORT").addOrUpdateSupplyPriority(food, dm.Postures("ATTACK"), 0.3)
        dm.SupplyPrioritizationClasses("SUPPORTING").addOrUpdateSupplyPriority(food, dm.Postures("DEFEND"), 0.1)
        Dim requests As New List(Of Adjudicators.clsSupplyRequest) From {
            New Adjudicators.clsSupplyRequest(dm.Units("BDE_2"), food, 100, 1, 100),
            New Adjudicators.clsSupplyRequest(dm.Units("BDE_1"), food, 100, 1, 100)}
        requests.Sort()
        Assert.Equal("BDE_1", requests(0).Customer.Name)
    End Sub

    <Fact>
    Public Sub ARequestThatNoRouteCanCarryStaysUnfilled()
        Dim dm = openGame()
        dm.Arcs("FRONT_ROAD").Script.setIsOpen(0, False)
        dm.LogNodes("DEPOT_LN").LogNodeScript.setTransAssetQty(0, dm.TransAssetTypes("PLANE"), 0)
        dm.performSupplyAdjudication(0)
        Dim ammo = request(dm, 0, "BDE_1", "AMMO")
        Assert.Equal(0.0, ammo.FilledAmount)
        Assert.Equal(ammo.RequestedAmount, ammo.UnfilledAmount)
        Assert.Empty(ammo.GetTransportDeliveriesRows())
    End Sub

    <Fact>
    Public Sub TheThreeDeliveryMethodsLoadTheTrucksDifferently()
        ' DEPOT_LN sends BDE_2 320 food and 800 ammunition by truck; a truck carries 1000 food or
        ' 800 ammunition. The numbers are the food sorties and all sorties to BDE_2.
        Dim expected As New Dictionary(Of Enumerations.clsEnumerations.eTransportDeliveryModel, Double()) From {
            {Enumerations.clsEnumerations.eTransportDeliveryModel.INTEGER_BASE, {1.0, 2.0}},
            {Enumerations.clsEnumerations.eTransportDeliveryModel.INTEGER_PLUS, {0.32, 2.0}},
            {Enumerations.clsEnumerations.eTransportDeliveryModel.FLOATING, {0.32, 1.32}}}
        For Each method In expected.Keys
            Dim dm = openGame()
            dm.SupplyAdjudicationMethod = method
            dm.performSupplyAdjudication(0)
            Dim toBde2 = dm.ResultDataSet.TransportDeliveries.Where(Function(t) t.Day = 0 AndAlso t.SupplyingLogNode = "DEPOT_LN" AndAlso t.SupplyRequestsRowParent.OriginatingUnit = "BDE_2")
            Assert.Equal(expected(method)(0), request(dm, 0, "BDE_2", "FOOD").GetTransportDeliveriesRows().Single().Sorties, 6)
            Assert.Equal(expected(method)(1), toBde2.Sum(Function(t) t.Sorties), 6)
        Next
    End Sub

    <Fact>
    Public Sub PipelineAndScriptedIncrementDeliveriesReachTheirUnits()
        Dim dm = openGame()
        dm.performSupplyAdjudication(0)
        ' HILL_LINE carries at most 1200 a day to BDE_2, which asks for 1280 fuel.
        Dim piped = request(dm, 0, "BDE_2", "FUEL").GetPipelineDeliveriesRows().Single()
        Assert.Equal("HILL_LINE", piped.Pipeline)
        Assert.Equal(1200.0, piped.DeliveredAmount)
        Dim hill = dm.ResultDataSet.PipelineHistory.Single(Function(p) p.Day = 0 AndAlso p.PipelineName = "HILL_LINE")
        Assert.Equal("BDE_2", hill.ToUnit)
        Assert.Equal(1200.0, hill.Flowed)
        ' BDE_1's scripted increment of 1000 food covers its 600 and starts a second request.
        Dim increment = request(dm, 0, "BDE_1", "FOOD").GetScriptedIncrementDeliveriesRows().Single()
        Assert.Equal(600.0, increment.DeliveredAmount)
        Dim onHand = dm.ResultDataSet.UnitHistory.Single(Function(u) u.Day = 0 AndAlso u.UnitName = "BDE_1" AndAlso u.SupplyType = "FOOD")
        Assert.Equal(1000.0, onHand.FilledAmount)
    End Sub

    ''' <summary>
    ''' A unit that asks for each supply type in two requests of half its demand, as a unit does
    ''' that has a consumption request and an increment request of one type.
    ''' </summary>
    Private Class TwoRequestUnit
        Inherits clsUnit

        Public Sub New(ByVal model As clsUnit)
            MyBase.New(1)
            Name = model.Name & "_TWIN"
            UnitScript = model.UnitScript
            OriginiationLevels = model.OriginiationLevels
        End Sub

        Public Overrides Function getSupplyRequests() As List(Of Adjudicators.clsSupplyRequest)
            Return MyBase.getSupplyRequests().SelectMany(Function(r) {r, r}.Select(Function(half) New Adjudicators.clsSupplyRequest(Me, half.SupplyType, half.OriginalDemand / 2, half.OriginationLevel, half.OriginalDemand))).ToList()
        End Function
    End Class

    <Fact>
    Public Sub AScriptedSortieIsSharedOutOverTheRequestsOfItsUnit()
        Dim dm = openGame()
        Dim twin As New TwoRequestUnit(dm.Units("BDE_2"))
        dm.Units.Add(twin)
        ' DEPOT_LN has food on hand when day 1's sorties run.
        dm.Units("DEPOT_LN").UnitScript.setSupplyIncrement(1, dm.SupplyTypes("FOOD"), 2000)
        dm.addScriptedSortie(New clsScriptedSortie(dm.LogNodes("DEPOT_LN"), twin, dm.TransAssetTypes("TRUCK"), dm.SupplyTypes("FOOD")) With {.Day = 1, .SupplyQty = 100})
        dm.performSupplyAdjudication(1)
        Dim sortied = dm.ResultDataSet.TransportDeliveries.Where(Function(t) t.Scripted AndAlso t.SupplyRequestsRowParent.OriginatingUnit = twin.Name)
        Assert.Equal(100.0, sortied.Sum(Function(t) t.DeliveredAmount))
    End Sub

    <Fact>
    Public Sub AScriptedSortieFromANodeThatDoesNotSupplyTheUnitDrawsOnItsOrigin()
        Dim dm = openGame()
        ' BDE_1's supplier DEPOT_LN holds no ammunition on day 0; PORT_LN holds 30000.
        dm.addScriptedSortie(New clsScriptedSortie(dm.LogNodes("PORT_LN"), dm.Units("BDE_1"), dm.TransAssetTypes("TRUCK"), dm.SupplyTypes("AMMO")) With {.Day = 0, .SupplyQty = 500})
        dm.performSupplyAdjudication(0)
        Dim sortied = dm.ResultDataSet.TransportDeliveries.Single(Function(t) t.Scripted AndAlso t.SupplyingLogNode = "PORT_LN")
        Assert.Equal("BDE_1", sortied.SupplyRequestsRowParent.OriginatingUnit)
        Assert.Equal(500.0, sortied.DeliveredAmount)
        ' PORT_LN's 30000 fall by all that it sent on day 0, the sortie included.
        Dim sent = dm.ResultDataSet.TransportDeliveries.Where(Function(t) t.Day = 0 AndAlso t.SupplyingLogNode = "PORT_LN" AndAlso t.SupplyRequestsRowParent.SupplyType = "AMMO").Sum(Function(t) t.DeliveredAmount)
        Dim port = dm.ResultDataSet.LognodeSupplyHistory.Single(Function(n) n.Day = 0 AndAlso n.UnitName = "PORT_LN" AndAlso n.SupplyType = "AMMO")
        Assert.Equal(30000.0 - sent, port.OnHandAmount)
    End Sub

    <Fact>
    Public Sub SteppingBackKeepsTheEarlierDaysAndTheOutputFilesHoldThem()
        Dim dm = openGame()
        dm.performSupplyAdjudication(2)
        Dim dayZero = dm.ResultDataSet.SupplyRequests.Where(Function(r) r.Day = 0).Select(Function(r) r.FilledAmount).ToList()
        ' Previous Day, as clsMain.informDataDayHasChanged does it, then Next Day again.
        dm.CurrentDay -= 1
        Assert.Equal(dayZero, dm.ResultDataSet.SupplyRequests.Where(Function(r) r.Day = 0).Select(Function(r) r.FilledAmount).ToList())
        dm.performSupplyAdjudication(2)
        Assert.Equal(dayZero, dm.ResultDataSet.SupplyRequests.Where(Function(r) r.Day = 0).Select(Function(r) r.FilledAmount).ToList())
        Assert.True(dm.ResultDataSet.UnitHistory.Any(Function(u) u.Day = 1))

        moveGameToTempFolder(dm)
        dm.saveAllFiles()
        Dim files = IO.Directory.GetFiles(dm.OutputDirectory)
        Assert.NotEmpty(files)
        Dim requestsFile = IO.File.ReadAllText(files.Single(Function(f) f.Contains("Request")))
        Assert.Contains("BDE_2", requestsFile)
    End Sub

End Class
