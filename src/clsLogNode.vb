Imports LAWST.Functions
Imports LAWST.Adjudicators
Imports LAWST.Collections
Imports LAWST.Enumerations
Imports LAWST.Enumerations.clsEnumerations

Public Class clsLogNode
    Inherits clsUnit

    Dim c_logNodeScript As clsLogNodeScript


    ''' <summary>
    ''' Calls the super method consumeDaysSupply then resets daily trackers
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub consumeDaysSupply()
        ' The base consumption runs first; flows and asset hours are then cleared for the new day.
        MyBase.consumeDaysSupply()
        ' log nodes do not have enough demand to consume their supply, but we want to reset flows
        Call resetFlows()
        Call TransportationAssetQuantities.resetUsage()
    End Sub

    ''' <summary>
    ''' Keys come from today's throughputs only; a supply type without a throughput has no entry.
    ''' </summary>
    Public Sub resetFlows()
        ' instantiate dictionary object for flows /daily tracking of amount of supply flowed out of log node
        c_flowAmount = New Dictionary(Of clsSupplyType, Double)
        For Each supplyType In LogNodeScript.getThroughputs(Day).Keys
            c_flowAmount.Add(supplyType, 0)
        Next
    End Sub

    ''' <summary>
    ''' This method receives a supply at the log node, updating the supply on hand. It calls 
    ''' base clsUnit method receiveSupply for storages not described in logNodeScript. Those described
    ''' in logNodeScript will raise exceptions if an attempt is made to bring on hand more than
    ''' the max available storage
    ''' </summary>
    ''' <param name="supplyType">supply type</param>
    ''' <param name="amount">amount of supply</param>
    ''' <remarks></remarks>
    Public Overrides Sub receiveSupply(ByRef supplyType As clsSupplyType, ByVal amount As Double, distance As Double, time As Double, avgFuelUsed As Double)
        ' Zero is accepted; only negative amounts are rejected.
        If amount < 0 Then
            Throw New ArgumentOutOfRangeException("amount", "Log node method receiveSupply is intended only for supplies to be provided to the unit. Amount must be positive.")
        End If

        ' supply is not a defined storage type
        If c_logNodeScript.getStorages(Day).ContainsKey(supplyType) = False Then
            MyBase.receiveSupply(supplyType, amount, distance, time, avgFuelUsed)
            Exit Sub
        End If

        ' supply is defined storage type, check against max capacity before adding to on hand amount
        If amount - 0.00000001 > Me(supplyType) - Me.onHand(supplyType) Then
            Throw New ArgumentOutOfRangeException("amount", "Adding requested amount of supply would exceed available storage capacity.")
        End If

        Call MyBase.receiveSupply(supplyType, amount, distance, time, avgFuelUsed)

    End Sub

    Public Sub commitSupply(supplyType As clsSupplyType, amount As Double)
        ' connection is for calculating overall limit of supply able to be removed from log node and loaded on transport units
        If amount > calculateRemainingDistributionPossible(supplyType) + 0.00000001 Then
            Throw New ArgumentOutOfRangeException("amount", "Amount of supply proposed exceeds one of log node's constraints.")
        End If

        ' Amounts down to -1e-8 pass, so a rounding residue of zero is accepted.
        If amount + 0.00000001 < 0 Then
            Throw New ArgumentOutOfRangeException("amount", "Log node method commitSupply requires the amount to be positive.")
        End If

        ' The supply type must be a key of c_flowAmount, set from today's throughputs by
        ' resetFlows, or the flow increment throws.
        Me.onHand(supplyType) -= amount
        ' increment flow rate
        c_flowAmount(supplyType) += amount
    End Sub

    Public Overrides Function getSupplyRequests() As System.Collections.Generic.List(Of clsSupplyRequest)
        Dim requests As New List(Of clsSupplyRequest)
        ' each requirement not stored at log node should request required amount
        For Each requirement As KeyValuePair(Of clsSupplyType, Double) In Me.getSingleDayConsumption
            Dim supplyType As clsSupplyType = requirement.Key
            ' create supply request for amount not already on hand
            If c_logNodeScript.getStorages(Day).ContainsKey(supplyType) = False Then
                ' Amount needed to reach the required days of supply. Example: 5 per day, 3 days
                ' required, 8 on hand gives 7.
                Dim requestAmount As Double = Math.Max(0, requirement.Value * RequiredDaysOfSupply - Me.onHand(supplyType))

                If requestAmount > 0 Then
                    requests.Add(New clsSupplyRequest(Me, supplyType, requestAmount, originiationLevels(supplyType), requirement.Value))
                End If
                ' else, it IS a defined storage for this log node
            Else
                If requirement.Value * RequiredDaysOfSupply > onHand(supplyType) Then
                End If
            End If
        Next
        Return requests
    End Function

    ''' <summary>
    ''' Generates list of supply requests for useful commodities not on hand to supply log node's
    ''' supply normal state storage levels.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getLogNodeSupplyRequests() As System.Collections.Generic.List(Of clsSupplyRequest)
        Dim requests As New List(Of clsSupplyRequest)
        Dim consumption As Dictionary(Of clsSupplyType, Double) = getSingleDayConsumption()
        For Each supplyCapacityPair In LogNodeScript.getStorages(Day)
            Dim supplyType As clsSupplyType = supplyCapacityPair.Key
            Dim storageCapacity As Double = supplyCapacityPair.Value
            ' create supply request for amount not already on hand
            Dim amount As Double = storageCapacity - Me.onHand(supplyType)
            ' request amount of supply to fill storage
            If amount > 0 Then
                requests.Add(New clsSupplyRequest(Me, supplyType, amount, Me.c_supplyRequestLevel.Item(supplyCapacityPair.Key), If(consumption.ContainsKey(supplyType), consumption(supplyType), 0.0)))
            End If
        Next
        Return requests
    End Function

    ''' <summary>
    ''' For the given supply type flowed through this log node on this day, calculates the remaining distribution possible
    '''     as the lesser of the remaining flow and the supply on hand.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function calculateRemainingDistributionPossible(supplyType As clsSupplyType) As Double

        ' Example: 70 flow remaining and 40 on hand gives 40.
        Return Math.Min(Me.FlowRemaining(supplyType), Me.onHand(supplyType))

    End Function


    ''' <summary>
    ''' Attempts to fill a ScriptedSortie request for supply by creating a list of concrete deliveries
    ''' </summary>
    ''' <returns>amount of supply yet to be fulfilled before this request could be fulfilled to amount of supplyQuantity</returns>
    ''' <remarks></remarks>
    Public Function serviceScriptedSupplyRequest(ByRef adjudicator As clsSupplyAdjudication, ByRef supplyRequest As clsSupplyRequest, ByRef scriptedSortie As clsScriptedSortie, ByRef routes As List(Of clsRouteBase), supplyQuantity As Double) As Double
        Dim transType As clsTransportationAssetType
        Dim isAir As Boolean
        Dim supplyType As clsSupplyType
        Dim possibleDeliveries As New List(Of clsDeliveryByTransport)
        Dim chosenDelivery As clsDeliveryByTransport = Nothing
        Dim remainingFulfillment As Double = supplyQuantity
        Dim infeasibleFulfillmentCheck As eInfeasibleFulfillmentReason = 0

        If scriptedSortie Is Nothing Then
            Throw New ArgumentException("Attempted to process NULL scripted sortie.", "scriptedSortie")
        End If

        ' The sortie must originate at this node; a mismatch is an error, not a warning.
        If Not Me.Equals(scriptedSortie.originLogNode) Then
            Throw New ArgumentException(Name & " is not the same logistics node defined as the origin, " & scriptedSortie.originLogNode.Name & " being processed.", _
                                        "scriptedSortie")
        End If

        ' A closed node or a missing asset type only adds a warning and returns 0; no delivery is
        ' committed.
        If Me.isOpen = False Then
            adjudicator.appendWarningMessage("Scripted supply from " & scriptedSortie.OriginLogNode.Name & " to " & scriptedSortie.destinationUnit.Name & _
                                              " on day " & Day.ToString & " cannot be executed as the logistics node is closed.")
            Return 0
        End If

        transType = scriptedSortie.transportationType
        ' Air or non-air decides which asset category getPossibleDeliveries looks at; the query
        ' below narrows that to the scripted asset type.
        isAir = transType.Category = eTransAssetCategory.AIRCRAFT
        supplyType = scriptedSortie.supplyType

        ' is there an asset of this type at the log node
        If Me.TransportationAssetQuantities.Contains(transType) = False Then
            adjudicator.appendWarningMessage("Scripted supply from " & scriptedSortie.originLogNode.Name & " to " & scriptedSortie.destinationUnit.Name & _
                                              " on day " & Day.ToString & " cannot be executed as the logistics node has no " & _
                                              scriptedSortie.TransportationType.Name & " available.")
            Return 0
        End If

        ' Each pass commits the cheapest-fuel delivery of the scripted type. The loop ends when
        ' none is feasible, and the unmet remainder is returned.
        Do While remainingFulfillment > 0
            ' clear out chosen delivery
            chosenDelivery = Nothing
            possibleDeliveries = Me.getPossibleDeliveries(adjudicator, supplyRequest, isAir, routes, remainingFulfillment, True)
            Dim feasibleQuery As IEnumerable(Of clsDeliveryByTransport) = From delivery In possibleDeliveries _
                                            Where delivery.transportationAsset.Equals(transType) _
                                            Order By delivery.fuelRequirement _
                                            Select delivery
            ' no delivery possible
            If feasibleQuery.Count = 0 Then
                ' exit while loop
                Exit Do
            Else
                ' take first chosen delivery and adjust all plans
                chosenDelivery = feasibleQuery.First
                chosenDelivery.commit(supplyRequest)
                ' adjust remaining fulfillment for supply request
                remainingFulfillment -= chosenDelivery.supplyQuantity
            End If
        Loop
        Return remainingFulfillment
    End Function

    Public Sub serviceSupplyRequests(ByRef adjudicator As clsSupplyAdjudication, ByRef requests As System.Collections.Generic.List(Of clsSupplyRequest), ByRef cheapestRoutes As System.Collections.Generic.List(Of clsRouteBase), ByRef useAir As Boolean)
        ' requests must not be empty: FirstOrDefault then gives Nothing and
        ' supplyRequestErrorCheck dereferences it. Only this first request is serviced directly;
        ' the others are served only as top-up cargo in INTEGER_PLUS mode.
        Dim testRequest As clsSupplyRequest = requests.FirstOrDefault
        Dim chosenDelivery As clsDeliveryByTransport = Nothing
        Dim possibleDeliveries As New List(Of clsDeliveryByTransport)
        Dim fillSpaceDeliveries As New Dictionary(Of clsSupplyRequest, clsDeliveryByTransport)
        Dim remainingRouteFlow As Double
        Dim fulfillmentWeight As Double

        If supplyRequestErrorCheck(adjudicator, testRequest) = False Then Exit Sub

        ' initialize potentialDeliveries and remainingRouteFlow
        While testRequest.CurrentDemand > 0
            possibleDeliveries = Me.getPossibleDeliveries(adjudicator, testRequest, useAir, cheapestRoutes)
            ' if no possible deliveries exist, exit sub
            If possibleDeliveries.Count = 0 Then Exit Sub
            ' order the possible deliveries by fuelRequirement
            chosenDelivery = _
                (From delivery As clsDeliveryByTransport In possibleDeliveries Order By delivery.fuelRequirement).First
            ' if integerplus mode and multiple supply requests exist at this node
            If adjudicator.TransportationHandlingMode = eTransportDeliveryModel.INTEGER_PLUS AndAlso requests.Count > 1 Then
                ' fill the remaining space in the route with integer base handling logic
                remainingRouteFlow = chosenDelivery.route.RemainingFlow
                fulfillmentWeight = testRequest.supplyType.weight(chosenDelivery.supplyQuantity)
                remainingRouteFlow -= fulfillmentWeight
                ' fillSpaceAvailable adjusts chosenDelivery through notifySpaceAvailableFilled, so
                ' it must run before chosenDelivery is committed.
                fillSpaceDeliveries = Me.fillSpaceAvailable(testRequest.supplyType, chosenDelivery, requests, remainingRouteFlow)
            End If
            ' commit all deliveries and supply requests
            chosenDelivery.commit(testRequest)
            ' remove from consideration, other requests
            For Each obj As KeyValuePair(Of clsSupplyRequest, clsDeliveryByTransport) In fillSpaceDeliveries
                obj.Value.commit(obj.Key)
            Next
            ' only continue loop if request still has inventory 
        End While
    End Sub

    Private Function getPossibleDeliveries(ByRef adjudicator As clsSupplyAdjudication, ByRef request As clsSupplyRequest, useAir As Boolean, ByRef cheapestRoutes As System.Collections.Generic.List(Of clsRouteBase), _
        supplyAmount As Double, isScripted As Boolean) As System.Collections.Generic.List(Of clsDeliveryByTransport)
        ' A proposal never asks for more than the request's current demand.
        supplyAmount = Math.Min(supplyAmount, request.currentDemand)

        Dim totalPossibleDeliveries As New List(Of clsDeliveryByTransport)
        Dim supplyType As clsSupplyType = request.supplyType

        For Each assetQuantityPair In Me.TransportationAssetQuantities
            Dim transType As clsTransportationAssetType = assetQuantityPair.TransportationAssetType
            ' if we are looking for air units skip non air units else look for nonair units
            If (useAir AndAlso transType.Category <> eTransAssetCategory.AIRCRAFT) Or (Not useAir AndAlso transType.Category = eTransAssetCategory.AIRCRAFT) Then Continue For
            For Each cheapestRoute As clsRouteBase In cheapestRoutes
                For Each transConfig In transType.configurations
                    Dim possibleDelivery As clsDeliveryByTransport = Nothing
                    possibleDelivery = proposeDelivery(adjudicator, request, supplyAmount, cheapestRoute, transConfig, isScripted, Nothing)
                    If possibleDelivery Is Nothing = False Then totalPossibleDeliveries.Add(possibleDelivery)
                Next
            Next
        Next

        Return totalPossibleDeliveries
    End Function

    Private Function getPossibleDeliveries(ByRef adjudicator As clsSupplyAdjudication, ByRef request As clsSupplyRequest, useAir As Boolean, ByRef cheapestRoutes As System.Collections.Generic.List(Of clsRouteBase)) As System.Collections.Generic.List(Of clsDeliveryByTransport)
        If request Is Nothing Then
            Return New List(Of clsDeliveryByTransport)
        Else
            Return getPossibleDeliveries(adjudicator, request, useAir, cheapestRoutes, request.currentDemand, False)
        End If
    End Function

    Private Function proposeDelivery(ByRef adjudicator As clsSupplyAdjudication, ByRef request As clsSupplyRequest, fulfillment As Double, route As clsRouteBase, ByRef transConfig As clsTransportationConfiguration, _
                                     scripted As Boolean, ByRef complaintCode As Integer) As clsDelivery
        Dim supplyType As clsSupplyType = request.supplyType
        Dim isInteger As Boolean
        ' determine number of integer sorties based on trans config carrying quantity and variable cargo proportion
        Select Case adjudicator.transportationHandlingMode
            ' Any other handling mode leaves isInteger False, which is universal flow behaviour.
            Case eTransportDeliveryModel.INTEGER_BASE, eTransportDeliveryModel.INTEGER_PLUS
                isInteger = True
            Case eTransportDeliveryModel.FLOATING
                isInteger = False
        End Select

        ' determine fulfillment constrained by route if route does not support trans config 
        fulfillment = getFulfillmentForRouteConstraints(adjudicator, fulfillment, supplyType, route, transConfig, request.customer)
        ' no route remains after an attempted expansion
        If route Is Nothing Then Return Nothing
        Dim roundTripTransit As Double = route.getRoundTripTransitTime(transConfig)
        Dim roundTripFuel As Double
        ' A configuration without a fuel type burns no fuel, so the fuel checks see 0 per sortie.
        If transConfig.fuelType Is Nothing Then
            roundTripFuel = 0
        Else
            roundTripFuel = route.getRoundTripFuelExpended(transConfig)
        End If


        ' determine fulfillment constrained by aggregate transport capability
        fulfillment = getFulfillmentForTransportConstraints(adjudicator, fulfillment, supplyType, transConfig, roundTripTransit)
        ' determine fulfillment constrained by aggregate supply capability,
        '   note that case 2 in the script does not apply because they are fuel type issues just like supply type issues and must be 
        '   treated as such
        ' treat fuel type deliveries as fulfillment option 4, all other deliveries as fulfillment option 3
        If transConfig.fuelType IsNot Nothing AndAlso transConfig.fuelType.Equals(supplyType) Then
            fulfillment = getFulfillmentForFuelSupplyConstraints(adjudicator, fulfillment, transConfig, roundTripFuel)
        Else
            fulfillment = getFulfillmentForSupplyConstraints(adjudicator, fulfillment, supplyType, transConfig, roundTripFuel)
        End If

        ' if we even have enough capacity for one sortie, instantiate delivery object
        If fulfillment > 0 Then
            ' Sorties are fulfillment over the per-sortie load, rounded up in integer modes; fuel
            ' and transit time scale with that count. Example: 250 at 100 per sortie gives 2.5, or
            ' 3 in integer modes.
            Dim numSorties As Double = fulfillment / transConfig(supplyType)
            If isInteger = True Then
                numSorties = Math.Ceiling(numSorties)
            End If
            Return New clsDeliveryByTransport(Me, transConfig, numSorties, scripted, fulfillment, numSorties * roundTripFuel, route.Distance, numSorties * roundTripTransit, route, Me.onHandDistance(supplyType), Me.onHandTravelTime(supplyType), Me.onHandFuelSpend(supplyType))
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns the maximum fulfillment amount constrained by the remaining
    ''' flow within the supply route. If the route does not support the trans
    ''' configuration, this method returns a fulfillment amount 0 indicating
    ''' that an expansion of the route must be made.
    ''' </summary>
    ''' <param name="fulfillment"></param>
    ''' <param name="supplyType"></param>
    ''' <param name="route"></param>
    ''' <param name="transConfig"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getFulfillmentForRouteConstraints(ByRef adjudicator As clsSupplyAdjudication, ByRef fulfillment As Double, ByRef supplyType As clsSupplyType, _
                                                       ByRef route As clsRouteBase, _
                                                        ByRef transConfig As clsTransportationConfiguration, _
                                                        destinationUnit As clsUnit) As Double
        Dim minimumFlow As Double = supplyType.weight(Math.Min(transConfig(supplyType), fulfillment))
        Dim isInteger As Boolean = adjudicator.transportationHandlingMode = eTransportDeliveryModel.INTEGER_BASE OrElse adjudicator.transportationHandlingMode = eTransportDeliveryModel.INTEGER_PLUS
        Dim possibleFulfillment As Double

        ' route does not support configuration
        If Not route.IsFeasible(transConfig) Then Return 0

        ' In integer modes the route must take at least one sortie load (or the whole fulfillment
        ' if smaller) before expansion is tried; in universal flow the threshold is 0, so
        ' expansion is tried only if remaining flow is negative.
        If isInteger Then
            possibleFulfillment = minimumFlow
        Else
            possibleFulfillment = 0
        End If

        ' if remaining route flow does not support possible fulfillment, attempt to expand route
        If route.RemainingFlow < possibleFulfillment Then route = adjudicator.computeShortestPath(Me, destinationUnit, minimumFlow, transConfig)
        ' after attempt to expand route, if route is still null, return 0
        If route Is Nothing Then Return 0
        
        ' if remaining route flow cannot support the fulfillment for this supply type, override fulfillment for this supply type
        If route.RemainingFlow < supplyType.weight(fulfillment) Then
            ' Cuts fulfillment to the weight the route still carries, taking weight as linear in
            ' amount. Example: 40 remaining flow at weight(1) = 2 gives 20 units.
            fulfillment = route.RemainingFlow / supplyType.weight(1)
        End If

        Return fulfillment
    End Function

    Public Function getFulfillmentForTransportConstraints(ByRef adjudicator As clsSupplyAdjudication, fulfillment As Double, ByRef supplyType As clsSupplyType, _
                                             ByRef transConfig As clsTransportationConfiguration, roundTripTransit As Double) As Double
        Dim integerHandling As Boolean = adjudicator.TransportationHandlingMode = eTransportDeliveryModel.INTEGER_BASE OrElse adjudicator.TransportationHandlingMode = eTransportDeliveryModel.INTEGER_PLUS
        Dim possibleFulfillment As Double
        ' determine number of sorties this trans config could facilitate with the hours available
        ' current fulfillment amount can be constrained by only looking at a single asset (not total)
        Dim transDensity As clsTransAssetTypeDensity = _
            Me.TransportationAssetQuantities(transConfig.TransportationAssetType)

        ' configuration cannot carry this supply type
        If transConfig(supplyType) <= 0 Then Return 0

        possibleFulfillment = fulfillment / transConfig(supplyType)

        If integerHandling Then possibleFulfillment = Math.Ceiling(possibleFulfillment)

        ' Only the roster entry for this asset type limits hours. Example: 250 at 100 per sortie
        ' is 3 integer sorties; at 4 h round trip that is 12 h; with 10 h left, 10 / 4 = 2.5
        ' floors to 2, so 200.
        If possibleFulfillment * roundTripTransit > transDensity.remainingAvailableHours Then
            possibleFulfillment = transDensity.remainingAvailableHours / roundTripTransit
            If integerHandling Then possibleFulfillment = Math.Floor(possibleFulfillment)
            fulfillment = transConfig(supplyType) * possibleFulfillment
        End If

        Return fulfillment
    End Function

    ''' <summary>
    ''' When the cargo is the transport's own fuel, cargo and sortie fuel come from one pool, so the
    ''' test is cargo plus sorties times fuel per sortie against the lesser of fuel on hand and fuel
    ''' flow remaining. Example: 100 per transport, 10 per sortie, 250 asked, integer mode gives 3
    ''' sorties and 280 needed; with 200 available, 200 / 110 floors to 1 sortie (100), leaving 90.
    ''' </summary>
    Private Function getFulfillmentForFuelSupplyConstraints(ByRef adjudicator As clsSupplyAdjudication, fulfillment As Double, ByRef transConfig As clsTransportationConfiguration, fuelPerSortie As Double) As Double
        Dim integerHandling As Boolean = adjudicator.TransportationHandlingMode = eTransportDeliveryModel.INTEGER_BASE OrElse adjudicator.TransportationHandlingMode = eTransportDeliveryModel.INTEGER_PLUS
        Dim fuelPerTransport As Double = transConfig(transConfig.fuelType)
        Dim possibleSorties As Double = fulfillment / fuelPerTransport
        Dim fuelAvailable As Double
        Dim maxSorties As Double

        ' In lieu of this harsh cut off, we could also get the max sorties we could generate with the extra fuel available but if 
        ' we do that, it introduces inaccuracy because the integer base handling straggler fuel issue cannot be rectified.
        ' fulfillment cannot exceed available fuel
        If integerHandling Then possibleSorties = Math.Ceiling(possibleSorties)
        fuelAvailable = Math.Min(Me.onHand(transConfig.fuelType), Me.flowRemaining(transConfig.fuelType))
        If fulfillment + (possibleSorties * fuelPerSortie) > fuelAvailable Then
            possibleSorties = fuelAvailable / (fuelPerTransport + fuelPerSortie)
            If integerHandling Then possibleSorties = Math.Floor(possibleSorties)
            fulfillment = possibleSorties * fuelPerTransport

            ' Allow fulfillment to service the remaining integer fuel available to more deliveries  
            ' Only if fulfillment amount is less than available fuel and the number of possible sorties is less then the 
            ' maximum the fuel could sustain this delivery increase the fulfillment amount by the remaining amount and 
            ' increase the possible sorties by one.
            If integerHandling Then
                ' maxSorties holds leftover fuel, not a sortie count. In the example 200 - (100 +
                ' 10) = 90 is above 10, so one more part-load sortie is added carrying 80, for 180
                ' cargo plus 20 sortie fuel, exactly 200.
                maxSorties = fuelAvailable - (fulfillment + possibleSorties * fuelPerSortie)
                If maxSorties > fuelPerSortie Then
                    possibleSorties += 1
                    fulfillment += maxSorties - fuelPerSortie

                End If
            End If
        End If

        Return fulfillment
    End Function

    Private Function getFulfillmentForSupplyConstraints(ByRef adjudicator As clsSupplyAdjudication, fulfillment As Double, ByRef supplyType As clsSupplyType, ByRef transConfig As clsTransportationConfiguration, fuelPerSortie As Double) As Double
        Dim integerHandling As Boolean = adjudicator.TransportationHandlingMode = eTransportDeliveryModel.INTEGER_BASE OrElse adjudicator.TransportationHandlingMode = eTransportDeliveryModel.INTEGER_PLUS

        ' sanity check
        fulfillment = Math.Min(fulfillment, Me.onHand(supplyType))
        fulfillment = Math.Min(fulfillment, Me.flowRemaining(supplyType))

        Dim possibleSorties As Double
        Dim fuelAvailable As Double

        If fulfillment = 0 Then Return fulfillment

        possibleSorties = fulfillment / transConfig(supplyType)
        If integerHandling Then possibleSorties = Math.Ceiling(possibleSorties)

        ' fuel constraint
        If transConfig.fuelType IsNot Nothing Then
            fuelAvailable = Math.Min(Me.onHand(transConfig.fuelType), Me.flowRemaining(transConfig.fuelType))
            ' Sortie fuel must fit within the lesser of fuel on hand and fuel flow remaining.
            ' Example: 3 sorties at 10 fuel is 30 against 25 available, so 2.5 floors to 2 and
            ' fulfillment becomes 2 times the per-sortie load.
            If possibleSorties * fuelPerSortie > fuelAvailable Then
                possibleSorties = fuelAvailable / fuelPerSortie
                If integerHandling Then possibleSorties = Math.Floor(possibleSorties)
                fulfillment = possibleSorties * transConfig(supplyType)
            End If
        End If

        Return fulfillment
    End Function

    Private Function fillSpaceAvailable(ByRef firstSupplyType As clsSupplyType, ByRef originalDelivery As clsDeliveryByTransport, ByRef requests As System.Collections.Generic.List(Of clsSupplyRequest), routeFlowLeft As Double) As Dictionary(Of clsSupplyRequest, clsDeliveryByTransport)
        Dim amountSortiesFill As New Dictionary(Of clsSupplyRequest, Double)
        Dim amount As Double, sortiesLeft As Double, fulfillmentBase As Double
        Dim request As clsSupplyRequest
        Dim senderAmountPairs As New Dictionary(Of clsSupplyRequest, clsDeliveryByTransport)
        Dim transConfig As clsTransportationConfiguration = originalDelivery.transportationConfiguration

        ' calculate amount of space left on plane after delivery
        sortiesLeft = originalDelivery.NumberOfSorties - (originalDelivery.supplyQuantity / transConfig(firstSupplyType))
        fulfillmentBase = 1 - sortiesLeft

        ' if number of sorties left equals zero, return nothing because no space available
        If Math.Abs(sortiesLeft) < 0.00000001 Then Return senderAmountPairs

        ' for every other supply type besides the one in pairs, is there enough supply available to fill space on plane
        For i As Integer = 1 To requests.Count - 1
            request = requests.Item(i)

            ' skip fuel supply type
            If transConfig.FuelType IsNot Nothing AndAlso request.supplyType.Equals(transConfig.FuelType) Then Continue For

            ' determine how many of this supplyType the request would need to fill remaining space
            amount = request.currentDemand
            ' Space limit: spare sortie fraction times load per sortie. Example: 0.5 at 80 per
            ' sortie is 40.
            If amount > sortiesLeft * transConfig(request.supplyType) Then amount = sortiesLeft * transConfig(request.supplyType)
            ' Limit the amount filled based on route capacity
            If request.supplyType.weight(amount) > routeFlowLeft Then amount = routeFlowLeft / request.supplyType.weight(1)
            ' is there enough supply available to deliver this amount - limits the amount delivered based on on hand inventory
            Dim alreadyFilled As Double = amountSortiesFill.Where(Function(p) p.Key.supplyType.Equals(request.supplyType)).Sum(Function(p) p.Value)
            amount = Math.Min(amount, Me.onHand(request.supplyType) - alreadyFilled)
            amount = Math.Min(amount, Me.flowRemaining(request.supplyType) - alreadyFilled)
            ' if amount >0, store, adjust # of sorties left, and continue to next request
            If amount > 0 Then
                ' A request listed twice would throw here, since the dictionary rejects a
                ' duplicate key. Amounts are capped by onHand and flowRemaining, less what
                ' earlier requests of the same supply type took in this loop.
                amountSortiesFill.Add(request, amount)
                sortiesLeft -= (amount / transConfig(request.supplyType))
                ' when integerBase handling, nonfull sorties will be added together and sent back as the cheapest route
                routeFlowLeft -= request.supplyType.weight(amount)

            End If
            ' if number of sorties left equals zero, exit function loop
            If sortiesLeft <= 0 Then Exit For
        Next

        ' if the amountsortiesFill is empty, return empty dictionary
        If amountSortiesFill.Count = 0 Then Return senderAmountPairs

        ' create the new delivery based on the origin delivery
        Dim originalNumSorties As Double = originalDelivery.fuelRequirement / originalDelivery.numberOfSorties
        Dim originalSortieDuration As Double = originalDelivery.sortieDuration

        ' The first argument is the share of the spare sortie that got filled: 1 - fulfillmentBase
        ' is the space at the start, minus what is still empty. Example: 0.5 at the start, 0.2
        ' still empty, 0.3 filled. This changes originalDelivery, so the caller commits it only
        ' after this runs.
        originalDelivery.notifySpaceAvailableFilled(1 - fulfillmentBase - sortiesLeft, sortiesLeft)


        For Each pair As KeyValuePair(Of clsSupplyRequest, Double) In amountSortiesFill
            Dim numSorties As Double = pair.Value / transConfig(pair.Key.supplyType)
            ' create delivery 
            Dim newDel As New clsDeliveryByTransport(Me, originalDelivery.transportationConfiguration, numSorties, False, pair.Value, _
                originalNumSorties * numSorties / (1 - sortiesLeft), originalDelivery.Distance, originalSortieDuration * numSorties / (1 - sortiesLeft), originalDelivery.Route, _
                onHandDistance(pair.Key.supplyType), onHandTravelTime(pair.Key.supplyType), onHandFuelSpend(pair.Key.supplyType))

            senderAmountPairs.Add(pair.Key, newDel)
        Next

        Return senderAmountPairs
    End Function

    Private Function supplyRequestErrorCheck(ByRef adjudicator As clsSupplyAdjudication, supplyRequest As clsSupplyRequest) As Boolean
        ' sanity check
        If Me.Equals(supplyRequest.supplyingLogNode) = False Then
            adjudicator.appendWarningMessage("Request {" & supplyRequest.ToString & "} incorrectly routed to lognode " & Me.Name _
                & ". Supplying log node should be " & supplyRequest.supplyingLogNode.Name)
            Return False
        End If

        ' Don't process supply requests at an offline log node (in degraded operating mode).
        If isOpen = False Then Return False

        ' don't service a supply request without remaining demand and return false
        If supplyRequest.currentDemand <= 0 Then Return False

        ' fatal error in supply map if customer is itself and thrown an exception
        If supplyRequest.customer.Equals(Me) Then
            Throw New Exception("Log node " & Name & " is part of a cycle in supply of " & supplyRequest.supplyType.ToString & ".")
        End If

        Return True
    End Function

    Public Function generatePipelineDelivery(ByRef pipeline As clsPipeline, requestedAmount As Double) As clsPipelineDelivery
        Dim result As Double
        Dim supplyType As clsSupplyType
        Dim pipelineCapacity As Double

        ' warning... not sure about why we are electing to throw an exception here rather than function return nothing
        ' On the surface, returning nothing instead of raising an exception seems preferable in nearly all of these caller functions.
        If Not Me.Equals(pipeline.fromLogNode) Then
            Throw New Exception("Pipeline " & pipeline.Name & " cannot be operated by lognode " & Me.Name)
        End If

        ' resources available
        supplyType = pipeline.supplyType
        pipelineCapacity = pipeline.getRemainingThroughput
        ' Amount is the least of pipeline throughput left, amount asked, on hand and flow
        ' remaining. Example: 300, 200, 150, 120 gives 120. No stock or flow is deducted here.
        result = Math.Min(pipelineCapacity, requestedAmount)
        result = Math.Min(result, Me.onHand(supplyType))
        result = Math.Min(result, flowRemaining(supplyType))

        ' Nothing means no delivery; zero-sized deliveries are never built.
        If result <= 0 Then
            Return Nothing
        Else
            Return New clsPipelineDelivery(pipeline, result, Me.onHandDistance(supplyType), _
                Me.onHandTravelTime(supplyType), Me.onHandFuelSpend(supplyType))
        End If
    End Function

    ''' <summary>
    ''' Set only by resetFlows, so it is Nothing until resetFlows has run, and any flow lookup
    ''' before then throws.
    ''' </summary>
    Private c_flowAmount As Dictionary(Of clsSupplyType, Double)
    Public ReadOnly Property FlowedAmount(supplyType As clsSupplyType) As Double
        Get
            If c_flowAmount.ContainsKey(supplyType) = False Then
                Return 0
            Else
                Return c_flowAmount(supplyType)
            End If
        End Get
    End Property
    ''' <summary>
    ''' Unlike FlowedAmount, this throws for a supply type that was not a throughput key when
    ''' resetFlows ran. It is clamped at 0. Example: throughput 100, flowed 30, remaining 70.
    ''' </summary>
    Private ReadOnly Property FlowRemaining(supplyType As clsSupplyType) As Double
        Get
            Return Math.Max(0, Me.throughput(supplyType) - c_flowAmount(supplyType))
        End Get
    End Property

    Sub New()
        MyBase.New(1)
        ' instantiates log node script object
        Me.c_logNodeScript = New clsLogNodeScript(1)
    End Sub

    ''' <summary>
    ''' The parameterless base constructor runs implicitly. Only these fields are copied, and the
    ''' script is sized to the game duration held by the data manager.
    ''' </summary>
    Sub New(curUnit As clsUnit)
        Name = curUnit.Name
        Description = curUnit.Description
        TypeUnit = curUnit.TypeUnit
        IconFilename = curUnit.IconFilename
        unitScript = curUnit.unitScript
        Me.c_logNodeScript = New clsLogNodeScript(clsMain.dataManager.GameDuration)
    End Sub

    Sub New(gameDuration As Integer)
        MyBase.New(gameDuration)
        ' instantiates log node script object
        Me.c_logNodeScript = New clsLogNodeScript(gameDuration)
    End Sub


    Public Overrides ReadOnly Property className() As String
        Get
            Return "clsLogNode"
        End Get
    End Property


    Property LogNodeScript() As clsLogNodeScript
        Get
            Return Me.c_logNodeScript
        End Get
        Set(value As clsLogNodeScript)
            Me.c_logNodeScript = value
        End Set
    End Property

    ''' <summary>
    ''' Default property: Me(supplyType) throughout this class is the storage capacity for the
    ''' current day.
    ''' </summary>
    Default Public Property Storage(supplyType As clsSupplyType) As Double
        Get
            Return LogNodeScript.getStorageBySupplyType(Day, supplyType)
        End Get
        Set(value As Double)
            LogNodeScript.setStorageBySupplyType(Day, supplyType, value)
        End Set
    End Property

    Public Property throughput(supplyType As clsSupplyType) As Double
        Get
            Return LogNodeScript.getThroughputBySupplyType(Day, supplyType)
        End Get
        Set(value As Double)
            LogNodeScript.setThroughputBySupplyType(Day, supplyType, value)
        End Set
    End Property

    ''' <summary>
    ''' Open state is scripted per day; setting it raises isOpen for bound views.
    ''' </summary>
    Public Property isOpen() As Boolean
        Get
            Return LogNodeScript.getIsOpenOverride(Day)
        End Get
        Set(value As Boolean)
            LogNodeScript.setIsOpenOverride(Day, value)
            NotifyPropertyChanged("isOpen")
        End Set
    End Property

    Public Property TransportationAssetQuantities() As clsTransAssetRoster
        Get
            'retrieves updated transportation assets
            Return LogNodeScript.getTransAssets(Day)
        End Get
        Set(value As clsTransAssetRoster)
            LogNodeScript.setTransAssets(Day, value)
        End Set
    End Property

    ''' <summary>
    ''' Removes any instance-specific data and sets instance day to 1. Consider whether propagated data is proper.
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub propagateScript()
        Me.UnitScript.propagateScript(Day)
        Me.LogNodeScript.propagateScript(Day)
    End Sub


    Public Sub propagateIsOpen()
        LogNodeScript.propagateIsOpen(Day)
    End Sub
    Public Sub propagateSupplyInfo()
        LogNodeScript.propagateSupplyInfo(Day)
    End Sub
    Public Sub propagateTransAssetInfo()
        LogNodeScript.propagateTransAssetInfo(Day)
    End Sub

    ''' <summary>
    ''' Captures the time change event which nofities the UI to look to the data manager updates.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub catchTimeChangeEvent(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs) Handles Me.PropertyChanged
        ' here is a model (like unit script) that has 1d nested lists (rather than 2d), but still
        ' needs to consider the supplytypes.union of transAssets.assets and storages.supplyTypes.union and
        ' throughputs.supplytypes


        ' This is where the model links the propagation events from the model to the UI elements (events are NofityPropertyChanged)
        If e.PropertyName = "Day" Then

            NotifyPropertyChanged("Location")
            NotifyPropertyChanged("Longitude")
            NotifyPropertyChanged("Latitude")
            NotifyPropertyChanged("Strength")
            NotifyPropertyChanged("RequiredDaysOfSupply")
            NotifyPropertyChanged("Domain")
            NotifyPropertyChanged("isOpen")

        End If
    End Sub


    ''' <summary>
    ''' Union of base, storage and throughput supply types with duplicates removed.
    ''' </summary>
    Protected Overrides Function knownSupplyTypes() As System.Collections.Generic.IEnumerable(Of clsSupplyType)
        Dim result As New List(Of clsSupplyType)
        result.AddRange(MyBase.knownSupplyTypes)
        result.AddRange(LogNodeScript.getStorages(Day).Keys)
        result.AddRange(LogNodeScript.getThroughputs(Day).Keys)
        Return (result.Distinct.AsEnumerable)
    End Function

    Public Function printSupplyStatus() As String
        Dim result As New System.Text.StringBuilder
        Dim percentFull As String
        Dim percentThrough As String
        ' primary key: day, lognodename, supplytype

        For Each supplyType As clsSupplyType In Me.knownSupplyTypes
            ' handle divide by 0
            If Me(supplyType) <> 0 Then
                percentFull = (Me.onHand(supplyType) / Me(supplyType)).ToString
            Else
                percentFull = ""
            End If
            If Me.throughput(supplyType) <> 0 Then
                ' This is the used share of throughput. Example: throughput 100 with 30 remaining
                ' gives 0.7.
                percentThrough = (1 - (Me.flowRemaining(supplyType) / Me.throughput(supplyType))).ToString
            Else
                percentThrough = ""
            End If

            result.AppendLine(clsStringFunctions.commaSeparate(Day.ToString, Me.Name, supplyType.ToString, _
                Me(supplyType).ToString, Me.onHand(supplyType).ToString, percentFull, Me.throughput(supplyType).ToString, _
                Me.flowRemaining(supplyType).ToString, (Me.throughput(supplyType) - Me.flowRemaining(supplyType)).ToString, _
                percentThrough))
        Next

        Return result.ToString
    End Function

    Public Function printTransportationAssetStatus() As String
        Dim result As New System.Text.StringBuilder
        Dim percentAvailable As String
        Dim totalHours As Double

        For Each transAssets As clsTransAssetTypeDensity In Me.TransportationAssetQuantities
            ' Total hours are availability times quantity. The value written is the share already
            ' used. Example: 20 h, 3 assets, 45 h left gives 60 and 0.25.
            totalHours = transAssets.TransportationAssetType.Availability * transAssets.Quantity
            If totalHours <> 0 Then
                percentAvailable = (1 - (transAssets.remainingAvailableHours / totalHours)).ToString
            Else
                percentAvailable = ""
            End If
            result.AppendLine(clsStringFunctions.commaSeparate(Day.ToString, Me.Name, _
                 transAssets.TransportationAssetType.Name, transAssets.Quantity.ToString,
                 transAssets.TransportationAssetType.Availability.ToString, totalHours.ToString,
                 transAssets.remainingAvailableHours.ToString, percentAvailable))

        Next

        Return result.ToString
    End Function

End Class
