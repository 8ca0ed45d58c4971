' Models completed or planned supply deliveries that the supply adjudicator builds and then
' commits against supply requests. The abstract base holds the quantity, fuel, distance and
' prior-leg figures, and the commit contract. The transport subclass adds the supplying unit, the
' transport configuration, the route and the sortie counts. Callers create a delivery, may shrink
' it with notifySpaceAvailableFilled while it is uncommitted, then call commit once. Commit draws
' supply, fuel and pool time from the supplier, loads the route, credits the customer and hands
' the delivery to the request.
Namespace Adjudicators
Public MustInherit Class clsDelivery
    Protected d_supplyQuantityDelivered As Double
    Protected d_fuelExpended As Double
    Protected d_distance As Double
    Protected c_fuelType As clsSupplyType
    ''' <summary>
    ''' Prior* fields carry distance, time and per-unit fuel accumulated on earlier legs; commit
    ''' adds them to this leg's figures when crediting the customer.
    ''' </summary>
    Protected d_priorDistance As Double
    Protected d_priorTime As Double
    Protected d_priorFuel As Double

    ''' <summary>
    ''' Zero means uncommitted and any other value means committed; commit stores -1.
    ''' </summary>
    Protected b_committed As Double = 0

    Public ReadOnly Property SupplyQuantity As Double
        Get
            Return d_supplyQuantityDelivered
        End Get
    End Property

    Public ReadOnly Property FuelRequirement As Double
        Get
            Return d_fuelExpended
        End Get
    End Property

    Public ReadOnly Property FuelType As clsSupplyType
        Get
            Return c_fuelType
        End Get
    End Property

    Public ReadOnly Property Distance As Double
        Get
            Return d_distance
        End Get
    End Property

    Public ReadOnly Property PriorDistance As Double
        Get
            Return d_priorDistance
        End Get
    End Property

    Public ReadOnly Property PriorTime As Double
        Get
            Return d_priorTime
        End Get
    End Property

    Public ReadOnly Property PriorFuelAvg As Double
        Get
            Return d_priorFuel
        End Get
    End Property

    Public ReadOnly Property Committed As Boolean
        Get
            Return b_committed <> 0
        End Get
    End Property

    Public MustOverride Sub commit(ByRef fillingSupplyRequest As clsSupplyRequest)

End Class

Public Class clsDeliveryByTransport
    Inherits clsDelivery

    Private c_supplyingUnit As clsUnit
    Private c_transAssetTypeUsed As clsTransportationAssetType
    Private c_transAssetConfigUsed As clsTransportationConfiguration
    Private d_sorties As Double
    Private d_sortieDuration As Double
    Private d_timeSpend As Double
    Private c_Route As clsRouteBase
    Private b_scripted As Boolean

    ''' <summary>
    ''' A negative quantity is rejected but zero is accepted.
    ''' </summary>
    Public Sub New(ByRef supplyingUnit As clsUnit, ByRef transAssetConfigUsed As clsTransportationConfiguration, numberOfSorties As Double, scripted As Boolean, supplyQuantityDelivered As Double, fuelExpended As Double, distance As Double, poolTime As Double, route As clsRouteBase, priorDistance As Double, priorTime As Double, priorFuel As Double)
        If supplyQuantityDelivered < 0 Then
            Throw New ArgumentOutOfRangeException("QuantityDelivered", "Amount supplied cannot be negative.")
        End If

        c_supplyingUnit = supplyingUnit
        c_transAssetTypeUsed = transAssetConfigUsed.TransportationAssetType
        c_transAssetConfigUsed = transAssetConfigUsed
        If Not c_transAssetConfigUsed Is Nothing Then
            c_fuelType = transAssetConfigUsed.FuelType
        Else
            Throw New ArgumentException("transAssetConfigUsed", "Must specify a transportation asset type and configuration in order to create a delivery by transport.")
        End If
        c_Route = route
        ' With no route, the sortie duration stays 0, so notifySpaceAvailableFilled then leaves
        ' the pool time unchanged.
        If Not c_Route Is Nothing Then d_sortieDuration = c_Route.getRoundTripTransitTime(c_transAssetConfigUsed)
        d_sorties = numberOfSorties
        d_supplyQuantityDelivered = supplyQuantityDelivered
        d_fuelExpended = fuelExpended
        d_distance = distance
        d_timeSpend = poolTime
        b_scripted = scripted
        d_priorDistance = priorDistance
        d_priorTime = priorTime
        d_priorFuel = priorFuel
    End Sub

    Public ReadOnly Property SupplyingUnit As clsUnit
        Get
            Return c_supplyingUnit
        End Get
    End Property

    Public ReadOnly Property TransportationAsset As clsTransportationAssetType
        Get
            Return c_transAssetTypeUsed
        End Get
    End Property

    Public ReadOnly Property TransportationConfiguration As clsTransportationConfiguration
        Get
            Return c_transAssetConfigUsed
        End Get
    End Property

    Public ReadOnly Property NumberOfSorties As Double
        Get
            Return d_sorties
        End Get
    End Property

    Public ReadOnly Property SortieDuration As Double
        Get
            Return d_sortieDuration
        End Get
    End Property

    Public ReadOnly Property TransportPoolTime As Double
        Get
            Return d_timeSpend
        End Get
    End Property

    Public ReadOnly Property Scripted As Double
        Get
            Return b_scripted
        End Get
    End Property

    Public ReadOnly Property Route As clsRouteBase
        Get
            Return c_Route
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return SupplyingUnit.Name & " delivered " & SupplyQuantity.ToString & " via " & TransportationAsset.Name
    End Function

    Public Overrides Sub commit(ByRef fillingSupplyRequest As clsSupplyRequest)
        ' The flag is checked first, so a second commit throws even with a Nothing request.
        If b_committed <> 0 Then
            Throw New Exception("Attempted to commit an already committed delivery.")
        ElseIf fillingSupplyRequest Is Nothing Then
            'got no place to go...
        Else
            ' The delivery's own supplier: a scripted sortie's origin need not supply the customer.
            Dim supplyingLogNode As clsLogNode = SupplyingUnit
            Dim supplyType As clsSupplyType = fillingSupplyRequest.SupplyType
            Dim fuelType As clsSupplyType = TransportationConfiguration.FuelType

            ' The delivered goods and the transport's fuel are both drawn from the same supplying
            ' unit; fuel is drawn only when the configuration names a fuel type.
            supplyingLogNode.commitSupply(supplyType, SupplyQuantity)
            If Not fuelType Is Nothing Then
                supplyingLogNode.commitSupply(fuelType, FuelRequirement)
            End If
            supplyingLogNode.TransportationAssetQuantities(TransportationAsset).Use(TransportPoolTime)
            ' The route is loaded with the weight of the delivered quantity, as the supply type
            ' computes it.
            Route.traverse(supplyType.weight(SupplyQuantity))

            ' The customer receives cumulative figures: distance and time are this leg plus the
            ' prior legs, and fuel is this leg's fuel per unit delivered plus the prior average.
            ' Example: 100 fuel for 50 units with a prior average of 1 gives 3.
            fillingSupplyRequest.Customer.receiveSupply(supplyType, SupplyQuantity, Distance + PriorDistance, SortieDuration + PriorTime, FuelRequirement / SupplyQuantity + PriorFuelAvg)
            ' The flag is set before the request is filled, so any later commit or modification of
            ' this delivery throws.
            b_committed = -1
            fillingSupplyRequest.fill(Me)
        End If
    End Sub

    ''' <summary>
    ''' Shrinks an uncommitted delivery when part of its carrying space is taken by other cargo,
    ''' cutting sorties, fuel and pool time proportionally.
    ''' </summary>
    Public Sub notifySpaceAvailableFilled(spaceAvailableFilled As Double, spaceRemainingEmpty As Double)
        Dim fuelExpendedPerSortie As Double

        If b_committed <> 0 Then
            Throw New Exception("Attempted to modify an already committed delivery.")
        ElseIf spaceRemainingEmpty >= 1 Then
            Throw New ArgumentOutOfRangeException("Space Remaining Empty", "Remaining space on transportation asset cannot be >= 1.0.")
        End If
        ' The per-sortie fuel is taken before the sortie count is reduced, so it reflects the
        ' original load.
        fuelExpendedPerSortie = FuelRequirement / NumberOfSorties
        d_sorties -= spaceAvailableFilled
        ' The divisor scales by the space actually used. Example: 4 sorties and 100 fuel give 25
        ' per sortie, and filling 0.5 with 0.5 still empty removes 25×0.5/0.5 = 25, leaving 75
        ' fuel and 3.5 sorties.
        d_fuelExpended -= fuelExpendedPerSortie * spaceAvailableFilled / (1.0 - spaceRemainingEmpty)
        d_timeSpend -= SortieDuration * spaceAvailableFilled / (1.0 - spaceRemainingEmpty)
    End Sub

End Class
End Namespace
