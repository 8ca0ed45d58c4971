''' <summary>
''' Builds one row in each table of a ResultDataSet, chained from unit to supply request to
''' transport delivery to the arc it used, plus a day of arc history. It checks that each row can be
''' reached from its parent or child through the generated relation accessors. It then checks that
''' an arc key with no matching arc row, and a read of an unset typed column, both throw.
''' </summary>
Public Class ResultDataSetTests

    <Fact>
    Public Sub RowsOfADayAreReachedThroughTheirRelationsAndABrokenKeyIsRefused()
        Dim ds As New ResultDataSet()
        Dim unit = ds.Units.NewUnitsRow()
        unit.UnitName = "BDE_1"
        ds.Units.AddUnitsRow(unit)
        Dim request = ds.SupplyRequests.NewSupplyRequestsRow()
        request.Day = 0
        request.OriginatingUnit = "BDE_1"
        request.SupplyType = "FOOD"
        request.RequestedAmount = 600
        request.FilledAmount = 450
        ds.SupplyRequests.AddSupplyRequestsRow(request)
        Dim delivery = ds.TransportDeliveries.NewTransportDeliveriesRow()
        delivery.SupplyRequestsRowParent = request
        delivery.DeliveredWeight = 450
        ds.TransportDeliveries.AddTransportDeliveriesRow(delivery)
        Dim arc = ds.Arcs.NewArcsRow()
        arc.ArcID = "FRONT_ROAD"
        ds.Arcs.AddArcsRow(arc)
        Dim used = ds.DeliveryArcs.NewDeliveryArcsRow()
        used.ArcID = "FRONT_ROAD"
        ' The delivery is added to its table before its ID is read, so the arc row carries the ID
        ' that the table holds.
        used.TransportDeliveryID = delivery.TransportDeliveryID
        ds.DeliveryArcs.AddDeliveryArcsRow(used)
        Dim history = ds.ArcHistory.NewArcHistoryRow()
        history.ArcID = "FRONT_ROAD"
        history.Day = 0
        ds.ArcHistory.AddArcHistoryRow(history)

        Assert.Same(request, unit.GetSupplyRequestsRows().Single())
        Assert.Same(delivery, request.GetTransportDeliveriesRows().Single())
        Assert.Equal(0, delivery.Day)
        Assert.Same(used, delivery.GetDeliveryArcsRows().Single())
        Assert.Same(used, arc.GetDeliveryArcsRows().Single())
        Assert.Same(request, used.TransportDeliveriesRow.SupplyRequestsRowParent)
        Assert.Same(history, arc.GetArcHistoryRows().Single())
        Assert.True(request.IsPriorityNull())

        Dim stray = ds.ArcHistory.NewArcHistoryRow()
        stray.ArcID = "NO_SUCH_ARC"
        Assert.Throws(Of InvalidConstraintException)(Sub() ds.ArcHistory.AddArcHistoryRow(stray))
        ' Priority was never set, so its typed property throws; IsPriorityNull is the way to test
        ' for it.
        Assert.Throws(Of StrongTypingException)(Function() request.Priority)
    End Sub

End Class
