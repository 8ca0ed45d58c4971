' Runs one day of supply adjudication. It gathers every unit's supply requests and fills them in a
' fixed order: scripted increments, open pipelines, scripted sorties, then two log-node servicing
' passes, the first with useAir False and the second with True. Last, it writes unit, request, arc
' and pipeline rows to the result data set. Before the servicing passes it checks each supply
' type's support chain for cycles and sets origination levels and the tree depth that caps the
' number of passes. It also builds per-mode adjacency dictionaries that link every located unit
' into the surface network so djikstras can route between them. Errors and warnings build up in
' two StringBuilders that decide the final status, and the nested Result class takes a snapshot of
' them together with the day.
Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports System.Text

Imports LAWST.Collections
Imports LAWST.Enumerations.clsEnumerations

Namespace Adjudicators
''' <summary>
''' Keeps the transport mode given at construction and the two message buffers across calls; the
''' status starts as NOT_RUN and only adjudicateSupplyCurrentTime changes it afterwards.
''' </summary>
Public Class clsSupplyAdjudication

    ''' <summary>
    ''' Rebuilt at the start of each run, once setUnitOriginationLevel has succeeded; until then it
    ''' is Nothing, and so is Requests.
    ''' </summary>
    Private c_allRequests As List(Of clsSupplyRequest)
    ''' <summary>
    ''' Only INTEGER_PLUS changes behaviour here: processRequests then hands the supplying log node
    ''' every open request from the same customer to the same supplier, not just the request in
    ''' hand.
    ''' </summary>
    Private e_adjudicationTransportMode As eTransportDeliveryModel

    Private e_adjudicationStatus As eSupplyAdjudicationStatus

    ''' <summary>
    ''' Messages are added with AppendLine, so any non-empty text ends in a line break; the status
    ''' decision only tests whether each buffer's length is zero.
    ''' </summary>
    Private c_errorMessage As New StringBuilder
    Private c_warningMessage As New StringBuilder

    Public Sub New(ByVal transportAdjudicationModel As eTransportDeliveryModel)
        e_adjudicationTransportMode = transportAdjudicationModel
        e_adjudicationStatus = eSupplyAdjudicationStatus.NOT_RUN
    End Sub

    Public ReadOnly Property Status As eSupplyAdjudicationStatus
        Get
            Return e_adjudicationStatus
        End Get
    End Property

    ''' <summary>
    ''' Returns the list object itself, not a copy, so a caller that changes it also changes what
    ''' collectRequestHistory and collectUnitHistory read.
    ''' </summary>
    Public ReadOnly Property Requests As List(Of clsSupplyRequest)
        Get
            Return c_allRequests
        End Get
    End Property

    Public ReadOnly Property ErrorMessage As String
        Get
            Return c_errorMessage.ToString()
        End Get
    End Property

    Public ReadOnly Property WarningMessage As String
        Get
            Return c_warningMessage.ToString()
        End Get
    End Property

    Public ReadOnly Property TransportationHandlingMode As eTransportDeliveryModel
        Get
            Return e_adjudicationTransportMode
        End Get
    End Property

    ''' <summary>
    ''' Public entry for adding a warning from outside the class; it goes into the same buffer as
    ''' internal warnings, so it keeps the run from ending CLEAN.
    ''' </summary>
    Public Sub appendWarningMessage(ByVal msg As String)
        c_warningMessage.AppendLine(msg)
    End Sub

    ''' <summary>
    ''' Each step returns False on failure, which sets ERRORS and ends the run before any history is
    ''' written; an exception anywhere is caught, logged with the day and stack trace, and also
    ''' yields False. The order matters: origination levels must exist before the scripted increment
    ''' step builds requests from them, and prepShortestPathCalcs must fill d_unitNodes before
    ''' scripted sorties and processRequests call computeShortestPaths.
    ''' </summary>
    Public Function adjudicateSupplyCurrentTime() As Boolean
        Dim dm As clsDataManager = clsMain.dataManager
        Try
            'Set supply origination levels
            If Not setUnitOriginationLevel() Then
                e_adjudicationStatus = eSupplyAdjudicationStatus.ERRORS
                Return False
            End If
            ' Arc traffic and pipeline flow are reset before any of today's deliveries are
            ' committed; djikstras later skips arcs by their TrafficCapacityRemaining, and
            ' pipeline history reports the flowed amount.
            For Each arc In dm.Arcs
                arc.resetTrafficFlow()
            Next
            For Each pl In dm.Pipelines
                pl.resetFlow()
            Next
            c_allRequests = New List(Of clsSupplyRequest)

            ' Each unit first runs consumeDaysSupply and then reports its requests; log nodes add
            ' a second set from getLogNodeSupplyRequests on top of the ones every unit gives.
            For Each un In dm.Units
                'consume supply
                un.consumeDaysSupply()
                'Collect supply requests
                c_allRequests.AddRange(un.getSupplyRequests())
                If un.IsLogNode Then
                    Dim ln As clsLogNode = DirectCast(un, clsLogNode)
                    c_allRequests.AddRange(ln.getLogNodeSupplyRequests())
                End If
            Next
            ' Sort uses clsSupplyRequest's default comparison, and the resulting list order
            ' decides which request each later step serves first.
            c_allRequests.Sort()
            If Not adjudicateUserScriptedSupplyIncrements() Then
                e_adjudicationStatus = eSupplyAdjudicationStatus.ERRORS
                Return False
            End If
            If Not adjudicatePipelines() Then
                e_adjudicationStatus = eSupplyAdjudicationStatus.ERRORS
                Return False
            End If
            If Not prepShortestPathCalcs() Then
                e_adjudicationStatus = eSupplyAdjudicationStatus.ERRORS
                Return False
            End If
            If Not adjudicateUserScriptedSorties() Then
                e_adjudicationStatus = eSupplyAdjudicationStatus.ERRORS
                Return False
            End If
            ' First servicing pass, with useAir False.
            If Not processRequests(False) Then
                e_adjudicationStatus = eSupplyAdjudicationStatus.ERRORS
                Return False
            End If
            ' The first pass may have moved a request's SupplyingLogNode up the chain or cleared
            ' it, so each request is set back to its original supplier and the air pass retries
            ' any unfilled demand from the start of the chain.
            For Each r In c_allRequests
                r.returnToOriginalSupplyingLogNode()
            Next
            If Not processRequests(True) Then
                e_adjudicationStatus = eSupplyAdjudicationStatus.ERRORS
                Return False
            End If

            ' History is written only after both passes succeed; collectUnitHistory also writes
            ' the log node supply and transport rows.
            collectUnitHistory()
            collectRequestHistory()
            collectArcHistory()
            collectPipelineHistory()

            ' CLEAN only when both buffers are empty; And evaluates both sides, which is harmless
            ' here since they are plain length checks.
            If ErrorMessage.Length = 0 And WarningMessage.Length = 0 Then
                e_adjudicationStatus = eSupplyAdjudicationStatus.CLEAN
            ElseIf ErrorMessage.Length > 0 And WarningMessage.Length = 0 Then
                e_adjudicationStatus = eSupplyAdjudicationStatus.ERRORS
            Else
                e_adjudicationStatus = eSupplyAdjudicationStatus.WARNINGS
            End If
        Catch ex As Exception
            ' The day comes from the data manager, so the message gives the simulation day on
            ' which the failure happened.
            c_errorMessage.AppendLine("Error in supply adjudication at day " & dm.CurrentDay.ToString() & ": . Error type: " & ex.GetType().ToString() & ". Message: " & ex.Message)
            c_errorMessage.AppendLine("Details for developers:" & ex.StackTrace)
            e_adjudicationStatus = eSupplyAdjudicationStatus.ERRORS
            Return False
        End Try
        Return True
    End Function

#Region "Preprocess processing steps"

#Region "Supply increment adjudication"

    ''' <summary>
    ''' Largest origination level found by setUnitOriginationLevel; processRequests makes at most
    ''' this many passes, one per level a request may need to climb.
    ''' </summary>
    Private i_treeMaxDepth As Object = 0

    ''' <summary>
    ''' Plain units start at level 1 and log nodes at 2 for every supply type; then, for each type,
    ''' each log node pushes a level one higher up its supplier chain, so a supplier ends up above
    ''' the nodes it serves. The cycle check must run first, because setLogNodeLevel follows
    ''' supplier links until it reaches the top and would not stop on a loop.
    ''' </summary>
    Private Function setUnitOriginationLevel() As Boolean
        Dim myDataManager As clsDataManager = clsMain.dataManager
        'detect loops
        If checkForCyclesInSupportGraphs() Then
            c_errorMessage.AppendLine("Cycle or loop detected in support relationships at time " & myDataManager.CurrentDay.ToString() & ".  Cannot complete supply adjudication.")
            Return False
        End If
        'set enter-sim-origination for every unit
        'set max depth to zero
        i_treeMaxDepth = 0
        ' Each unit and log node gets its own copy of these dictionaries through the Dictionary
        ' copy constructor, so raising one node's level never changes another node's level.
        Dim noSupportLevels As New Dictionary(Of clsSupplyType, Integer)
        Dim currSType As clsSupplyType = Nothing
        For Each currSType In myDataManager.SupplyTypes
            noSupportLevels.Add(currSType, 1)
        Next
        Dim singleLevel As New Dictionary(Of clsSupplyType, Integer)
        For Each currSType In myDataManager.SupplyTypes
            singleLevel.Add(currSType, 2)
        Next
        For Each unit In myDataManager.Units
            unit.OriginiationLevels = New Dictionary(Of clsSupplyType, Integer)(noSupportLevels)
        Next
        'set log node origination levels to 2 because they all have to come from somewhere
        For Each logNode In myDataManager.LogNodes
            ' Log nodes are also in Units and have already received the level-1 copy; this loop
            ' replaces it with level 2.
            logNode.OriginiationLevels = New Dictionary(Of clsSupplyType, Integer)(singleLevel)
        Next
        'process log nodes
        For Each currSType In myDataManager.SupplyTypes
            For Each logNode In myDataManager.LogNodes
                ' Example: log node B is supplied by C and both start at 2; the walk from B lifts
                ' C to 3 and returns 2, and a later walk starting at C returns 3, so the maximum
                ' reaches 3 once every log node has been walked.
                i_treeMaxDepth = Math.Max(i_treeMaxDepth, setLogNodeLevel(logNode, currSType, 2))
            Next
        Next
        Return True
    End Function

    ''' <summary>
    ''' Recurses up the supply tree setting levels, for the specified log node
    ''' </summary>
    ''' <returns>Current level for log node</returns>
    Private Function setLogNodeLevel(ByRef lognode As clsLogNode, ByRef supplyType As clsSupplyType, ByVal value As Integer) As Integer
        ' Returns the level that the last node reached held on entry, before this call raised it.
        ' That node is either the top of the chain or a node that supplies itself. Levels only
        ' ever rise because of the Math.Max.
        Dim curr As Integer = lognode.OriginiationLevels(supplyType)
        lognode.OriginiationLevels(supplyType) = Math.Max(value, curr)
        If lognode.SupplyingLogNode(supplyType) Is Nothing Then
            'no need to process further, node with bottom supply node has been set to one.
            Return curr
        ElseIf Not lognode.SupplyingLogNode(supplyType) Is Nothing Then
            If lognode.Equals(lognode.SupplyingLogNode(supplyType)) Then
                'node may self-support for some types
                Return curr
            Else
                ' The value grows by one for each link, so a node k links above the starting node
                ' receives at least value plus k.
                Return setLogNodeLevel(lognode.SupplyingLogNode(supplyType), supplyType, value + 1)
            End If
        Else
            Return curr
        End If
    End Function

    ''' <summary>
    ''' Depth-first search over each supply type's supplier links; each unit has at most one
    ''' supplier per type, so every walk is a single chain. The flags are cleared between types
    ''' because each type has its own chains. Returns True at the first loop found.
    ''' </summary>
    Private Function checkForCyclesInSupportGraphs() As Boolean
        Dim myDataManager As clsDataManager = clsMain.dataManager
        'Create Boolean flags set to false for every unit. 
        Dim visited As New Dictionary(Of clsUnit, Boolean)
        Dim recStack As New Dictionary(Of clsUnit, Boolean)
        For Each unit In myDataManager.Units
            visited.Add(unit, False)
            recStack.Add(unit, False)
        Next
        'run through each unit, check for subsupport cyles iteratively in depth-first search fashion
        For Each supplyType In myDataManager.SupplyTypes
            'reset the Dictionaries
            For Each key In visited.Keys.ToList()
                visited(key) = False
            Next
            For Each key In recStack.Keys.ToList()
                recStack(key) = False
            Next
            For Each unit In myDataManager.Units
                If isCyclic(unit, supplyType, visited, recStack) Then
                    Return True
                End If
            Next
        Next
        Return False
    End Function

    ''' <summary>
    ''' Marks the unit as visited and as on the current path, then follows its supplier for this
    ''' type. If that supplier is still on the path, the chain has a loop. Example: A is supplied by
    ''' B and B by A; when B is reached, its supplier A is still flagged in recursionStack, so True
    ''' comes back up. The path flag is cleared on the way out so that a later chain joining an
    ''' explored one is not reported. Every supplier must be a key in both dictionaries, or the
    ''' indexer throws.
    ''' </summary>
    Private Function isCyclic(ByRef unit As clsUnit, ByRef supplyType As clsSupplyType, ByRef visited As Dictionary(Of clsUnit, Boolean), ByRef recursionStack As Dictionary(Of clsUnit, Boolean)) As Boolean
        visited(unit) = True
        recursionStack(unit) = True
        Dim supplyingLogNode As clsLogNode = unit.SupplyingLogNode(supplyType)
        If Not supplyingLogNode Is Nothing Then
            If Not visited(supplyingLogNode) Then
                If isCyclic(supplyingLogNode, supplyType, visited, recursionStack) Then
                    Return True
                End If
            ElseIf recursionStack(supplyingLogNode) Then
                'If child is in recursion stack, then cycle exists
                Return True
            End If
        End If
        'If no child is on recursion stack, return false.
        recursionStack(unit) = False
        Return False
    End Function

    ''' <summary>
    ''' For each unit's scripted increments for today, the amount is spread over that unit's
    ''' requests of the same type in list order, each taking up to its CurrentDemand. A remainder
    ''' becomes one new, already-filled request if the unit is not a log node or has zero storage
    ''' for the type; otherwise it is reported. Example: 100 scripted against demands of 30 and 50
    ''' leaves 20, which goes to a new request for a plain unit or into a warning for a log node
    ''' with storage. Always returns True.
    ''' </summary>
    Private Function adjudicateUserScriptedSupplyIncrements() As Boolean
        Dim myDataManager As clsDataManager = clsMain.dataManager
        For Each un In myDataManager.Units
            For Each si In un.UnitScript.getSupplyIncrements(myDataManager.CurrentDay)
                Dim st As clsSupplyType = si.Key
                Dim amt As Double = si.Value
                Dim assigned As Double = 0.0
                Dim reqs = (From req In c_allRequests Where req.Customer.Equals(un) And req.SupplyType.Equals(st))
                For Each req In reqs
                    assigned = Math.Min(amt, req.CurrentDemand)
                    Dim si1 As New clsScriptedIncrementDelivery(assigned)
                    si1.commit(req)
                    amt -= assigned
                Next
                Dim ln As clsLogNode = Nothing
                If un.IsLogNode Then
                    ln = DirectCast(un, clsLogNode)
                End If
                ' Log nodes that have storage for this type get no extra request, so their
                ' remainder falls through to the warning below.
                If amt > 0.0 AndAlso (ln Is Nothing OrElse ln.Storage(st) = 0.0) Then
                    assigned = amt
                    amt -= assigned
                    ' Built after the sort, so the request sits at the end of the list for later
                    ' steps; getSingleDayConsumption must hold st, or the dictionary lookup throws
                    ' and the run ends with an error.
                    Dim newReq As New clsSupplyRequest(un, st, assigned, un.OriginiationLevels(st), un.getSingleDayConsumption()(st))
                    c_allRequests.Add(newReq)
                    Dim si1 As New clsScriptedIncrementDelivery(assigned)
                    si1.commit(newReq)
                End If
                If amt > 0.0 Then
                    Dim unit As String = ""
                    If st.IsLiquid Then
                        unit = "L"
                    Else
                        unit = "kg"
                    End If
                    ' Quantities are labelled L for liquid supply types and kg for all others.
                    c_warningMessage.AppendLine("Scripted supply increment not completely distributed.  " & si.Value.ToString() & " " & unit & " of supply type " & st.Name & " requested, " & amt.ToString() & " " & unit & " not delivered to unit " & un.Name & " on day " & un.Day.ToString())
                End If
            Next
        Next
        Return True
    End Function

#Region "Add (processing steps added in this class)"

#Region "Process pipelines"

    ''' <summary>
    ''' Each open pipeline serves its destination unit's requests for its supply type, asking its
    ''' from-log-node for a delivery sized to each request's current demand; a Nothing delivery
    ''' commits nothing. An open pipeline with no matching request only raises a warning, and any
    ''' exception stops this step with an error.
    ''' </summary>
    Private Function adjudicatePipelines() As Boolean
        For Each p In clsMain.dataManager.Pipelines
            If Not p.IsOpen Then
                Continue For
            End If
            Dim reqs = (From request In c_allRequests Where request.SupplyType.Equals(p.SupplyType) And request.Customer.Equals(p.ToUnit))
            ' reqs is a deferred LINQ query, so Count runs it once and For Each runs it again; the
            ' filter uses only type and customer, so both runs see the same requests.
            If reqs.Count() = 0 Then
                c_warningMessage.AppendLine("Pipeline " & p.Name & " not operated at time " & clsMain.dataManager.CurrentDay.ToString() & " because destination had no demand.")
            End If
            For Each req In reqs
                Dim del As clsPipelineDelivery
                Try
                    del = p.FromLogNode.generatePipelineDelivery(p, req.CurrentDemand)
                    If Not del Is Nothing Then
                        del.commit(req)
                    End If
                Catch ex As Exception
                    c_errorMessage.AppendLine("Error in pipeline adjudication at day " & clsMain.dataManager.CurrentDay.ToString())
                    c_errorMessage.AppendLine("    Error:" & ex.GetType().ToString() & ": " & ex.Message)
                    c_errorMessage.AppendLine("    For developers: " & ex.StackTrace)
                    Return False
                End Try
            Next
        Next
        Return True
    End Function

#End Region

#Region "Scripted Sorties"

    ''' <summary>
    ''' Only sorties for the current day are handled. Both ends must have a location, because
    ''' d_unitNodes holds only located units and computeShortestPaths would otherwise fail on its
    ''' lookup. Any exception stops the step with an error.
    ''' </summary>
    Private Function adjudicateUserScriptedSorties() As Boolean
        Dim myDataManager As clsDataManager = clsMain.dataManager
        For Each sortie In myDataManager.ScriptedSorties
            If sortie.Day <> myDataManager.CurrentDay Then
                Continue For
            End If
            Dim oln As clsLogNode = sortie.OriginLogNode
            If oln.Location Is Nothing Then
                c_warningMessage.AppendLine("Could not process scripted sortie from " & oln.Name & " because it has no location on day " & sortie.Day.ToString() & ".")
                Continue For
            End If
            If sortie.DestinationUnit.Location Is Nothing Then
                c_warningMessage.AppendLine("Could not process scripted sortie to " & sortie.DestinationUnit.Name & " because it has no location on day " & sortie.Day.ToString() & ".")
                Continue For
            End If
            'select the requests - In scripted sortie these do not have to be for inbound units
            Dim inboundRequests = (From request In c_allRequests Where request.Customer.Equals(sortie.DestinationUnit) And request.SupplyType.Equals(sortie.SupplyType))
            If inboundRequests.Count() = 0 Then
                c_warningMessage.AppendLine("Scripted sortie not sent because there was no demand at the receiving unit.  Script detail: " & sortie.ToString())
            End If
            'handle how much of the sortie is provided
            Dim suppTypeAmount As Double = sortie.SupplyQty
            For Each req In inboundRequests
                Dim shortestPathsList As List(Of clsRouteBase)
                Try
                    shortestPathsList = computeShortestPaths(oln, req.Customer)
                    ' Each request is offered only what is left of the sortie after earlier
                    ' requests, so the sortie quantity is shared out in list order. The call
                    ' returns what it could not deliver, which is what is left.
                    suppTypeAmount = oln.serviceScriptedSupplyRequest(Me, req, sortie, shortestPathsList, suppTypeAmount)
                Catch ex As Exception
                    c_errorMessage.AppendLine("There was an error in log node " & sortie.OriginLogNode.Name & " when processing a scripted sortie:" & sortie.ToString())
                    c_errorMessage.AppendLine("    Error:" & ex.GetType().ToString() & ": " & ex.Message)
                    c_errorMessage.AppendLine("    For developers: " & ex.StackTrace)
                    Return False
                End Try
            Next
        Next
        Return True
    End Function

#End Region

#End Region

    ''' <summary>
    ''' The order matters: precomputeConnectedArcs creates the adjacency dictionaries and node lists
    ''' that connectUnitsToNodeArcNetwork then adds unit nodes and connector arcs to. A failure
    ''' records only a fixed message, without the exception details.
    ''' </summary>
    Private Function prepShortestPathCalcs() As Boolean
        Try
            precomputeConnectedArcs()
            connectUnitsToNodeArcNetwork()
        Catch ex As Exception
            c_errorMessage.AppendLine("Problem generating rear area network in prepShortestPathCalcs.")
            Return False
        End Try
        Return True
    End Function

#Region "Add (processing steps added in this class)"

#End Region

#End Region

#End Region

    ''' <summary>
    ''' Makes passes over all requests until a pass finds none still needing service or the pass
    ''' count reaches i_treeMaxDepth. In a pass, a request with no supplier or no demand left is
    ''' counted out. If its supplier has no location, the request moves up to that supplier's own
    ''' supplier. If the customer has no location, the supplier is cleared. Otherwise the supplier
    ''' is handed the request with all routes from computeShortestPaths. Example: with 5 requests, 3
    ''' of them done or unsupplied, count ends the pass at 2, and another pass follows while iterLim
    ''' is below the depth.
    ''' </summary>
    Private Function processRequests(ByVal useAir As Boolean) As Boolean
        Dim count As Integer = c_allRequests.Count()
        Dim iterLim As Long = 0

        Dim request As clsSupplyRequest = Nothing
        Dim sLog As clsLogNode
        ' count holds the previous pass's result, so at least one pass runs whenever the list is
        ' not empty and the depth is at least 1.
        Do While count > 0 And iterLim < i_treeMaxDepth
            iterLim += 1
            count = c_allRequests.Count()
            ' Enumerating c_allRequests means serviceSupplyRequests must not add or remove
            ' requests from this list, or the List enumerator throws on the next step.
            For Each request In c_allRequests
                If request.SupplyingLogNode Is Nothing OrElse request.CurrentDemand <= 0.0 Then
                    'either request filled or no supplying log node, so skip to next request
                    count -= 1
                    Continue For
                End If
                sLog = request.SupplyingLogNode
                'generate route(s)
                If sLog.Location Is Nothing Then
                    Dim origNode As clsLogNode = request.SupplyingLogNode
                    request.SupplyingLogNode = origNode.SupplyingLogNode(request.SupplyType)
                ElseIf request.Customer.Location Is Nothing Then
                    'bug out
                    request.SupplyingLogNode = Nothing
                Else
                    Dim shortestPathsList As List(Of clsRouteBase) = computeShortestPaths(sLog, request.Customer)
                    Dim remainingRequests As New List(Of clsSupplyRequest)
                    If TransportationHandlingMode = eTransportDeliveryModel.INTEGER_PLUS Then
                        ' Highest priority first; these are the customer's other open requests
                        ' that share this request's supplier, and this request is among them.
                        Dim outsideGroupings As IOrderedEnumerable(Of clsSupplyRequest) = (From req In c_allRequests Where req.Customer.Equals(request.Customer) And req.CurrentDemand > 0.0 And Not req.SupplyingLogNode Is Nothing AndAlso req.SupplyingLogNode.Equals(request.SupplyingLogNode) Order By req.Priority Descending)
                        remainingRequests = outsideGroupings.ToList()
                        ' Remove followed by Insert at index 0 keeps the request in hand first and
                        ' listed once; Remove does nothing if the query did not return it.
                        remainingRequests.Remove(request)
                    End If
                    remainingRequests.Insert(0, request)
                    Try
                        sLog.serviceSupplyRequests(Me, remainingRequests, shortestPathsList, useAir)
                    Catch ex As Exception
                        c_errorMessage.AppendLine("Error when lognode " & sLog.Name & " tried to fill request " & request.ToString() & " on day " & clsMain.dataManager.CurrentDay.ToString() & ".")
                        c_errorMessage.AppendLine("    Error:" & ex.GetType().ToString() & ": " & ex.Message)
                        c_errorMessage.AppendLine("    For developers: " & ex.StackTrace)
                        Return False
                    End Try
                End If
            Next
        Loop
        Return True
    End Function

#Region "Result data set population"

    ''' <summary>
    ''' Writes one SupplyRequests row per request, then a child row per delivery, by type:
    ''' transport, pipeline or scripted increment. An unknown delivery type throws, which the
    ''' caller's Try turns into ERRORS. FuelExpended is the sum over transport deliveries only.
    ''' Example: two transport deliveries using 40 and 60 give 100.
    ''' </summary>
    Private Sub collectRequestHistory()
        Dim dm As clsDataManager = clsMain.dataManager
        For Each request In Requests
            Dim del As clsDelivery
            Dim dbt As clsDeliveryByTransport
            Dim delPL As clsPipelineDelivery

            Dim rDataRow As ResultDataSet.SupplyRequestsRow
            Dim dbtDataRow As ResultDataSet.TransportDeliveriesRow
            Dim prDataRow As ResultDataSet.PipelineDeliveriesRow
            Dim alDataRow As ResultDataSet.ScriptedIncrementDeliveriesRow


            rDataRow = dm.ResultDataSet.SupplyRequests.NewSupplyRequestsRow
            rDataRow.Day = request.Day
            rDataRow.OriginatingUnit = request.Customer.Name
            rDataRow.SupplyType = request.SupplyType.ToString()
            rDataRow.RequestedAmount = request.OriginalDemand
            rDataRow.FilledAmount = request.AmountFilled
            ' Unfilled is original demand minus the amount filled; for example 80 requested and 50
            ' filled gives 30.
            rDataRow.UnfilledAmount = request.OriginalDemand - request.AmountFilled
            rDataRow.OriginationLevel = request.OriginationLevel
            rDataRow.Priority = request.Priority
            Dim totalFuelExpended As Double = 0.0

            dm.ResultDataSet.SupplyRequests.AddSupplyRequestsRow(rDataRow)
            For Each del In request.Deliveries
                If TypeOf del Is clsDeliveryByTransport Then
                    dbt = DirectCast(del, clsDeliveryByTransport)
                    dbtDataRow = dm.ResultDataSet.TransportDeliveries.NewTransportDeliveriesRow()

                    dbtDataRow.SupplyRequestsRowParent = rDataRow
                    dbtDataRow.SupplyingLogNode = dbt.SupplyingUnit.Name
                    dbtDataRow.TransportType = dbt.TransportationAsset.Name
                    dbtDataRow.TransportConfiguration = dbt.TransportationConfiguration.Name
                    dbtDataRow.DeliveredAmount = dbt.SupplyQuantity
                    dbtDataRow.DeliveredWeight = request.SupplyType.weight(dbt.SupplyQuantity)
                    dbtDataRow.FuelTypeExpended = dbt.FuelType.ToString()
                    dbtDataRow.FuelAmountExpended = dbt.FuelRequirement
                    totalFuelExpended += dbt.FuelRequirement
                    dbtDataRow.Distance = dbt.Distance
                    dbtDataRow.Sorties = dbt.NumberOfSorties
                    dbtDataRow.TransportTimeSpent = dbt.TransportPoolTime
                    dbtDataRow.SortieDurationPer = dbt.SortieDuration
                    dbtDataRow.Scripted = dbt.Scripted <> 0.0
                    dm.ResultDataSet.TransportDeliveries.AddTransportDeliveriesRow(dbtDataRow)
                    ' Non-aircraft deliveries carry a clsRouteSurface. An arc gets a row only if
                    ' its name is found in dm.Arcs; the connector arcs built in this class are
                    ' kept only in the adjacency dictionaries.
                    If dbt.TransportationAsset.Category <> eTransAssetCategory.AIRCRAFT Then
                        Dim route As clsRouteSurface = DirectCast(dbt.Route, clsRouteSurface)
                        For Each arc In route.ArcList
                            If clsMain.dataManager.Arcs.Contains(arc.Name) Then
                                Dim dbaDataRow = dm.ResultDataSet.DeliveryArcs.NewDeliveryArcsRow()
                                dbaDataRow.ArcID = arc.Name
                                dbaDataRow.TransportDeliveryID = dbtDataRow.TransportDeliveryID
                                dm.ResultDataSet.DeliveryArcs.AddDeliveryArcsRow(dbaDataRow)
                            End If
                        Next
                    End If
                ElseIf TypeOf del Is clsPipelineDelivery Then
                    delPL = DirectCast(del, clsPipelineDelivery)
                    prDataRow = dm.ResultDataSet.PipelineDeliveries.NewPipelineDeliveriesRow()
                    prDataRow.SupplyRequestsRowParent = rDataRow
                    prDataRow.SupplyingLogNode = delPL.SupplyingLogNode.Name
                    prDataRow.Pipeline = delPL.Pipeline.Name
                    prDataRow.DeliveredAmount = delPL.SupplyQuantity
                    prDataRow.Distance = delPL.Distance
                    dm.ResultDataSet.PipelineDeliveries.AddPipelineDeliveriesRow(prDataRow)
                ElseIf TypeOf del Is clsScriptedIncrementDelivery Then
                    alDataRow = dm.ResultDataSet.ScriptedIncrementDeliveries.NewScriptedIncrementDeliveriesRow()
                    alDataRow.SupplyRequestsRowParent = rDataRow
                    alDataRow.DeliveredAmount = del.SupplyQuantity
                    dm.ResultDataSet.ScriptedIncrementDeliveries.AddScriptedIncrementDeliveriesRow(alDataRow)
                Else
                    Throw New Exception("No output specification for delivery type " & del.ToString())
                End If
            Next
            rDataRow.FuelExpended = totalFuelExpended
        Next
    End Sub

    ''' <summary>
    ''' For log nodes, first writes transport rows and a supply row per supply type. A UnitHistory
    ''' row is written for each type unless the unit is a log node whose script lists a storage for
    ''' that type today. Days-of-supply fields divide by single-day consumption dx and are left
    ''' unset when dx is zero. Example: dx 10, requested 50, filled 30, on hand 20 gives
    ''' RequestedDOS 5, FilledDOS 3, UnfilledDOS 2 and OnHandDOS 2.
    ''' </summary>
    Private Sub collectUnitHistory()
        Dim myDataManager As clsDataManager = clsMain.dataManager
        Dim ln As clsLogNode = Nothing
        For Each unit In myDataManager.Units
            ' Reset for each unit so the log node state from one unit does not carry over to a
            ' plain unit that follows it.
            ln = Nothing
            If unit.IsLogNode Then
                ln = DirectCast(unit, clsLogNode)
                collectLogNodeTransportHistory(ln)
            End If
            For Each safe In myDataManager.SupplyTypes
                If Not ln Is Nothing Then
                    Dim unitLogNode As clsLogNode = unit
                    collectLogNodeSupplyHistory(unitLogNode, safe)
                End If
                ' True for plain units, and for log nodes whose storages for the unit's day do not
                ' include this type.
                If Not (Not ln Is Nothing AndAlso ln.LogNodeScript.getStorages(unit.Day).ContainsKey(safe)) Then
                    Dim uh As ResultDataSet.UnitHistoryRow
                    Dim dx As Double

                    Dim dict As Dictionary(Of clsSupplyType, Double) = unit.getSingleDayConsumption()
                    If dict.ContainsKey(safe) Then
                        dx = dict(safe)
                    Else
                        dx = 0.0
                    End If
                    uh = myDataManager.ResultDataSet.UnitHistory.NewUnitHistoryRow()
                    uh.UnitName = unit.Name
                    uh.Day = unit.Day
                    uh.SupplyType = safe.ToString()
                    uh.RequiredDaysSupply = unit.RequiredDaysOfSupply
                    ' Required amount is one day's consumption times the required days of supply;
                    ' for example 10 per day over 3 days gives 30.
                    uh.RequiredAmount = dx * unit.RequiredDaysOfSupply
                    ' Also filtered on the unit's day, so only requests dated to that day count;
                    ' with no match the sums are zero.
                    Dim reqs = (From request In c_allRequests Where request.Customer.Equals(unit) And request.Day = unit.Day And request.SupplyType.Equals(safe))
                    uh.RequestedAmount = (From r As clsSupplyRequest In reqs Select r.OriginalDemand).Sum()
                    uh.FilledAmount = (From r As clsSupplyRequest In reqs Select r.AmountFilled).Sum()
                    uh.OnHandAmount = unit.OnHand(safe)
                    uh.AverageDistance = unit.OnHandDistance(safe)
                    uh.AverageTravelTime = unit.OnHandTravelTime(safe)
                    uh.AverageFuelSpend = unit.OnHandFuelSpend(safe)
                    If dx <> 0.0 Then
                        If Not uh.IsRequestedAmountNull() Then
                            uh.RequestedDOS = uh.RequestedAmount / dx
                        End If
                        If Not uh.IsFilledAmountNull() Then
                            uh.FilledDOS = uh.FilledAmount / dx
                            uh.UnfilledDOS = (uh.RequestedAmount - uh.FilledAmount) / dx
                        End If
                        uh.OnHandDOS = uh.OnHandAmount / dx
                    End If
                    myDataManager.ResultDataSet.UnitHistory.AddUnitHistoryRow(uh)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Storage and flow shares are set only when capacity or limit is non-zero, which avoids a
    ''' division by zero. Example: 300 on hand of 1000 capacity gives PpnStorageFull 0.3 and
    ''' PpnStorageEmpty 0.7.
    ''' </summary>
    Private Sub collectLogNodeSupplyHistory(ByRef lognode As clsLogNode, ByRef supplyType As clsSupplyType)
        Dim myDataManager As clsDataManager = clsMain.dataManager
        Dim nodeDataRow As ResultDataSet.LognodeSupplyHistoryRow
        nodeDataRow = myDataManager.ResultDataSet.LognodeSupplyHistory.NewLognodeSupplyHistoryRow()
        nodeDataRow.Day = lognode.Day
        nodeDataRow.UnitName = lognode.Name
        nodeDataRow.SupplyType = supplyType.ToString()
        nodeDataRow.OnHandAmount = lognode.OnHand(supplyType)
        nodeDataRow.StorageCapacity = lognode.Storage(supplyType)
        nodeDataRow.ThroughputLimit = lognode.Throughput(supplyType)
        nodeDataRow.FlowAmount = lognode.FlowedAmount(supplyType)
        nodeDataRow.AverageTravelTime = lognode.OnHandTravelTime(supplyType)
        nodeDataRow.AverageDistance = lognode.OnHandDistance(supplyType)
        nodeDataRow.AverageFuelSpend = lognode.OnHandFuelSpend(supplyType)
        If nodeDataRow.StorageCapacity <> 0 Then
            nodeDataRow.PpnStorageFull = (nodeDataRow.OnHandAmount() / nodeDataRow.StorageCapacity())
            nodeDataRow.PpnStorageEmpty = 1.0 - nodeDataRow.PpnStorageFull()
        End If
        If nodeDataRow.ThroughputLimit <> 0 Then
            nodeDataRow.PpnFlow = nodeDataRow.FlowAmount() / nodeDataRow.ThroughputLimit()
            nodeDataRow.PpnFlowSlack = 1.0 - nodeDataRow.PpnFlow()
        End If
        myDataManager.ResultDataSet.LognodeSupplyHistory.AddLognodeSupplyHistoryRow(nodeDataRow)
    End Sub

    ''' <summary>
    ''' One row per entry in the node's transport pool; utilization is used hours over starting
    ''' availability, for example 6 of 24 hours gives 0.25 with slack 0.75. CShort throws an
    ''' OverflowException when the quantity is above 32767.
    ''' </summary>
    Private Sub collectLogNodeTransportHistory(ByRef logNode As clsLogNode)
        Dim myDataManager As clsDataManager = clsMain.dataManager
        Dim nodeDataRow As ResultDataSet.LognodeTransportHistoryRow
        For Each entry In logNode.TransportationAssetQuantities
            nodeDataRow = myDataManager.ResultDataSet.LognodeTransportHistory.NewLognodeTransportHistoryRow()
            nodeDataRow.Day = logNode.Day
            nodeDataRow.UnitName = logNode.Name
            nodeDataRow.TransportType = entry.TransportationAssetType.Name
            nodeDataRow.QuantityTransport = CShort(entry.Quantity)
            nodeDataRow.PoolAvailability = entry.StartingAvailability
            nodeDataRow.PoolUsage = entry.UsedHours
            If nodeDataRow.PoolAvailability <> 0 Then
                nodeDataRow.Utilization = nodeDataRow.PoolUsage() / nodeDataRow.PoolAvailability()
                nodeDataRow.UtilizationSlack = 1.0 - nodeDataRow.Utilization()
            End If
            myDataManager.ResultDataSet.LognodeTransportHistory.AddLognodeTransportHistoryRow(nodeDataRow)
        Next
    End Sub

    ''' <summary>
    ''' Every arc in dm.Arcs gets a row stamped with the current day. Utilization is set only for
    ''' finite, non-zero limits; for example 40 flowed on a limit of 200 gives 0.2.
    ''' </summary>
    Private Sub collectArcHistory()
        Dim myDataManager As clsDataManager = clsMain.dataManager
        Dim arcDataRow As ResultDataSet.ArcHistoryRow
        For Each arc In myDataManager.Arcs
            arcDataRow = myDataManager.ResultDataSet.ArcHistory.NewArcHistoryRow()
            arcDataRow.ArcID = arc.Name
            arcDataRow.Day = myDataManager.CurrentDay
            arcDataRow.IsOpen = arc.IsOpen
            arcDataRow.TrafficLimit = arc.TrafficLimit
            arcDataRow.TrafficSlack = arc.TrafficCapacityRemaining
            arcDataRow.TrafficFlowed = arc.TrafficFlowed
            If Not arc.TrafficLimit.Equals(Double.PositiveInfinity) And Not arc.TrafficLimit = 0.0 Then
                arcDataRow.Utilization = arcDataRow.TrafficFlowed() / arcDataRow.TrafficLimit()
            End If
            myDataManager.ResultDataSet.ArcHistory.AddArcHistoryRow(arcDataRow)
        Next
    End Sub

    ''' <summary>
    ''' Names are copied only when the linked object is present, so a pipeline missing an end or a
    ''' supply type still gets a row. Utilization needs a positive throughput; for example 500
    ''' flowed of 2000 gives 0.25.
    ''' </summary>
    Private Sub collectPipelineHistory()
        Dim dm As clsDataManager = clsMain.dataManager
        Dim plDataRow As ResultDataSet.PipelineHistoryRow

        For Each pipeline As clsPipeline In dm.Pipelines
            plDataRow = dm.ResultDataSet.PipelineHistory.NewPipelineHistoryRow()
            plDataRow.Day = pipeline.Day
            plDataRow.PipelineName = pipeline.Name
            If Not pipeline.FromLogNode Is Nothing Then
                plDataRow.FromLogNode = pipeline.FromLogNode.Name
            End If
            If Not pipeline.ToUnit Is Nothing Then
                plDataRow.ToUnit = pipeline.ToUnit.Name
            End If
            If Not pipeline.SupplyType Is Nothing Then
                plDataRow.SupplyType = pipeline.SupplyType.Name
            End If
            plDataRow.Open = pipeline.IsOpen
            plDataRow.Distance = pipeline.Distance
            plDataRow.Throughput = pipeline.getEffectiveThroughput
            plDataRow.Flowed = pipeline.getFlowedAmount
            If plDataRow.Throughput > 0.0 Then
                plDataRow.Utilization = plDataRow.Flowed / plDataRow.Throughput
            End If

            dm.ResultDataSet.PipelineHistory.AddPipelineHistoryRow(plDataRow)
        Next
    End Sub

#End Region

#Region "Surface routing"

    ''' <summary>
    ''' Connected arcs with keys included
    ''' </summary>
    ''' <remarks>Nodes are contained within the arcs under Node1 and Node2</remarks>
    Private d_connectedLandArcs As Dictionary(Of clsNode, clsArcCollection)
    ''' <summary>
    ''' Highway and cross-country subsets of the land network; each land arc added in this class is
    ''' in d_connectedLandArcs and in exactly one of these two.
    ''' </summary>
    Private d_connectedHighwayArcs As Dictionary(Of clsNode, clsArcCollection)
    ''' <summary>
    ''' A node only has a key in a dictionary whose network its domain belongs to; SHORE nodes have
    ''' keys in all four.
    ''' </summary>
    Private d_connectedXCArcs As Dictionary(Of clsNode, clsArcCollection)
    Private d_connectedSeaArcs As Dictionary(Of clsNode, clsArcCollection)

    ''' <summary>
    ''' If there are no nodes in the game, then each unit gets a node, which allows all units to find each other.
    ''' </summary>
    Private l_seaNodes As List(Of clsNode)
    ''' <summary>
    ''' SHORE nodes are listed in both l_landNodes and l_seaNodes, so units of either kind can
    ''' connect to them.
    ''' </summary>
    Private l_landNodes As List(Of clsNode)
    Private l_logNodeNodes As List(Of clsNode)
    ''' <summary>
    ''' Maps each located unit to its own node; both computeShortestPaths and computeShortestPath
    ''' look units up here, and the indexer throws for a unit without a location.
    ''' </summary>
    Private d_unitNodes As Dictionary(Of clsUnit, clsNode)

    ''' <summary>
    ''' Every node gets empty collections for its domain's networks before any arc is placed, so the
    ''' Node1 and Node2 lookups succeed. Closed arcs are left out, so no route can use them. A
    ''' cross-country or highway arc goes into the land network and its own subset; a sea arc goes
    ''' only into the sea network.
    ''' </summary>
    Private Sub precomputeConnectedArcs()
        Dim dm As clsDataManager = clsMain.dataManager
        d_connectedLandArcs = New Dictionary(Of clsNode, clsArcCollection)
        d_connectedHighwayArcs = New Dictionary(Of clsNode, clsArcCollection)
        d_connectedXCArcs = New Dictionary(Of clsNode, clsArcCollection)
        d_connectedSeaArcs = New Dictionary(Of clsNode, clsArcCollection)
        l_seaNodes = New List(Of clsNode)
        l_landNodes = New List(Of clsNode)
        For Each node As clsNode In dm.Nodes
            addNodeToConnectedArcs(node, l_landNodes, l_seaNodes)
        Next
        For Each arc In dm.Arcs
            If Not arc.IsOpen Then
                Continue For
            End If
            Select Case arc.Mode
                Case eNetworkMode.CROSS_COUNTRY
                    d_connectedLandArcs(arc.Node1).Add(arc)
                    d_connectedLandArcs(arc.Node2).Add(arc)
                    d_connectedXCArcs(arc.Node1).Add(arc)
                    d_connectedXCArcs(arc.Node2).Add(arc)
                Case eNetworkMode.HIGHWAY
                    d_connectedLandArcs(arc.Node1).Add(arc)
                    d_connectedLandArcs(arc.Node2).Add(arc)
                    d_connectedHighwayArcs(arc.Node1).Add(arc)
                    d_connectedHighwayArcs(arc.Node2).Add(arc)
                Case eNetworkMode.SEA
                    d_connectedSeaArcs(arc.Node1).Add(arc)
                    d_connectedSeaArcs(arc.Node2).Add(arc)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Gives each located unit its own node and links it to the nearest network node of a fitting
    ''' domain. LAND units search land nodes, SEA units search sea nodes, and SHORE units search
    ''' both. The unit nodes collect in separate lists that join l_landNodes and l_seaNodes only
    ''' after the loop, so units link to the physical network and not to each other. With no nodes
    ''' at all, an implicit network built from support links is used instead.
    ''' </summary>
    Private Sub connectUnitsToNodeArcNetwork()
        Dim dm As clsDataManager = clsMain.dataManager
        Dim arc As clsArc
        Dim newNode, closestNode As clsNode
        l_logNodeNodes = New List(Of clsNode)
        d_unitNodes = New Dictionary(Of clsUnit, clsNode)
        If dm.Nodes.Count = 0 Then
            c_warningMessage.AppendLine("No physical surface transport network defined. Using implicit connections among units.")
            Me.generateNetworkFromEmptyRearAreaNetwork()
            Return
        End If
        Dim nearestConnectedNodes As New List(Of clsNode)
        Dim nearestSeaConnectedNodes As New List(Of clsNode)
        Dim nearestLandConnectedNodes As New List(Of clsNode)
        Dim closestDistance As Double
        For Each unit As clsUnit In dm.Units
            If unit.Location Is Nothing Then
                Continue For
            End If
            newNode = New clsNode(unit.Name & " Node", unit.Location, unit.Domain)
            addNodeToConnectedArcs(newNode, nearestLandConnectedNodes, nearestSeaConnectedNodes)
            d_unitNodes.Add(unit, newNode)
            If unit.IsLogNode Then
                l_logNodeNodes.Add(newNode)
            End If
            Select Case newNode.Domain
                Case eGameObjectDomain.LAND
                    nearestConnectedNodes = New List(Of clsNode)(l_landNodes)
                Case eGameObjectDomain.SEA
                    nearestConnectedNodes = New List(Of clsNode)(l_seaNodes)
                Case eGameObjectDomain.SHORE
                    nearestConnectedNodes = New List(Of clsNode)(l_landNodes)
                    nearestConnectedNodes.AddRange(l_seaNodes)
            End Select
            closestDistance = Double.PositiveInfinity
            arc = Nothing
            closestNode = Nothing
            ' Linear nearest-node search; distance is computed twice for a closer node, and an
            ' exact match at distance 0 stops the search early.
            For Each node As clsNode In nearestConnectedNodes
                If newNode.distanceFrom(node.Location) < closestDistance Then
                    closestDistance = newNode.distanceFrom(node.Location)
                    closestNode = node
                    If closestDistance = 0 Then
                        Exit For
                    End If
                End If
            Next
            ' An empty candidate list leaves closestNode Nothing, so the unit keeps a node that
            ' has no arcs and later routes for it come back as Nothing.
            If closestNode Is Nothing Then
                c_warningMessage.AppendLine("During shortest-path computation, could not connect " & newNode.Name & " to rest of rear area network on day " & dm.CurrentDay.ToString() & ".")
            ElseIf newNode.Domain = eGameObjectDomain.LAND Or closestNode.Domain = eGameObjectDomain.LAND Then
                'need at least one of them to be land to connect to land network
                addLandArc(newNode, closestNode)
            ElseIf newNode.Domain = eGameObjectDomain.SEA Or closestNode.Domain = eGameObjectDomain.SEA Then
                'must be sea net to sea net
                arc = New clsArc(newNode.Name & " to " & closestNode.Name, newNode, closestNode)
                d_connectedSeaArcs(arc.Node1).Add(arc)
                d_connectedSeaArcs(arc.Node2).Add(arc)
            Else
                'must be both shoremode
                addLandArc(newNode, closestNode)
                arc = New clsArc(newNode.Name & " to " & closestNode.Name & " via sea", newNode, closestNode)
                arc.Mode = eNetworkMode.SEA
                d_connectedSeaArcs(arc.Node1).Add(arc)
                d_connectedSeaArcs(arc.Node2).Add(arc)
            End If
        Next
        l_landNodes.AddRange(nearestLandConnectedNodes)
        l_seaNodes.AddRange(nearestSeaConnectedNodes)
    End Sub

    ''' <summary>
    ''' Dictionary.Add throws on a key that is already present, so each node must be passed in only
    ''' once per build.
    ''' </summary>
    Private Sub addNodeToConnectedArcs(ByRef node As clsNode, ByRef landNodeList As List(Of clsNode), ByRef seaNodeList As List(Of clsNode))
        Select Case node.Domain
            Case eGameObjectDomain.LAND
                landNodeList.Add(node)
                d_connectedLandArcs.Add(node, New clsArcCollection)
                d_connectedHighwayArcs.Add(node, New clsArcCollection)
                d_connectedXCArcs.Add(node, New clsArcCollection)
            Case eGameObjectDomain.SEA
                seaNodeList.Add(node)
                d_connectedSeaArcs.Add(node, New clsArcCollection)
            Case eGameObjectDomain.SHORE
                landNodeList.Add(node)
                seaNodeList.Add(node)
                d_connectedLandArcs.Add(node, New clsArcCollection)
                d_connectedHighwayArcs.Add(node, New clsArcCollection)
                d_connectedXCArcs.Add(node, New clsArcCollection)
                d_connectedSeaArcs.Add(node, New clsArcCollection)
        End Select
    End Sub

    ''' <summary>
    ''' The arc is cross-country when its TrueLength exceeds HighwayReach and a highway arc
    ''' otherwise. Example: with a reach of 50, a length of 80 gives CROSS_COUNTRY and 30 gives
    ''' HIGHWAY. Both ends need land-network keys.
    ''' </summary>
    Private Sub addLandArc(ByVal node As clsNode, ByVal closestNode As clsNode)
        Dim newArc As New clsArc(node.Name & " to " & closestNode.Name, node, closestNode)
        If newArc.TrueLength > clsMain.dataManager.HighwayReach Then
            newArc.Mode = eNetworkMode.CROSS_COUNTRY
            d_connectedXCArcs(newArc.Node1).Add(newArc)
            d_connectedXCArcs(newArc.Node2).Add(newArc)
        Else
            newArc.Mode = eNetworkMode.HIGHWAY
            d_connectedHighwayArcs(newArc.Node1).Add(newArc)
            d_connectedHighwayArcs(newArc.Node2).Add(newArc)
        End If
        d_connectedLandArcs(newArc.Node1).Add(newArc)
        d_connectedLandArcs(newArc.Node2).Add(newArc)
    End Sub

    ''' <summary>
    ''' Used only when dm.Nodes is empty. Each located unit gets a node, and arcs follow only the
    ''' support links from a unit to its suppliers, with the same rules for choosing the arc as when
    ''' connecting to a physical network. It adds to d_unitNodes and l_logNodeNodes, so the caller
    ''' must create them before calling.
    ''' </summary>
    Private Sub generateNetworkFromEmptyRearAreaNetwork()
        Dim d_unitNodeMap As New Dictionary(Of clsUnit, clsNode)
        Dim arc As clsArc
        Dim unitNode As clsNode
        For Each u1 As clsUnit In clsMain.dataManager.Units
            If u1.Location Is Nothing Then
                Continue For
            End If
            unitNode = New clsNode(u1.Name & " Node", u1.Location, u1.Domain)
            Select Case unitNode.Domain
                Case eGameObjectDomain.LAND
                    d_connectedLandArcs.Add(unitNode, New clsArcCollection)
                    d_connectedHighwayArcs.Add(unitNode, New clsArcCollection)
                    d_connectedXCArcs.Add(unitNode, New clsArcCollection)
                Case eGameObjectDomain.SEA
                    d_connectedSeaArcs.Add(unitNode, New clsArcCollection)
                Case eGameObjectDomain.SHORE
                    d_connectedLandArcs.Add(unitNode, New clsArcCollection)
                    d_connectedHighwayArcs.Add(unitNode, New clsArcCollection)
                    d_connectedXCArcs.Add(unitNode, New clsArcCollection)
                    d_connectedSeaArcs.Add(unitNode, New clsArcCollection)
            End Select
            d_unitNodes.Add(u1, unitNode)
            If u1.IsLogNode Then
                l_logNodeNodes.Add(unitNode)
            End If
            d_unitNodeMap.Add(u1, unitNode)
        Next
        For Each u1 As clsUnit In clsMain.dataManager.Units
            If u1.Location Is Nothing Then
                Continue For
            End If
            ' Distinct collapses a supplier that appears for several supply types into one link
            ' instead of one per type.
            For Each u2 As clsLogNode In u1.SupplyingLogNodes.Values.Distinct()
                If u2.Location Is Nothing Then
                    Continue For
                ElseIf u1.Domain <> u2.Domain AndAlso u2.Domain <> eGameObjectDomain.SHORE AndAlso u1.Domain <> eGameObjectDomain.SHORE Then
                    c_warningMessage.AppendLine("During shortest-path computation, could not connect " & u1.Name & " to rest of rear area network.")
                ElseIf u1.Domain = eGameObjectDomain.LAND Or u2.Domain = eGameObjectDomain.LAND Then
                    'need at least one of them to be land to connect to land network
                    addLandArc(d_unitNodeMap(u1), d_unitNodeMap(u2))
                ElseIf u1.Domain = eGameObjectDomain.SEA Or u2.Domain = eGameObjectDomain.SEA Then
                    'must be sea net to sea net
                    arc = New clsArc(u1.Name & " to " & u2.Name, d_unitNodeMap(u1), d_unitNodeMap(u2))
                    d_connectedSeaArcs(d_unitNodeMap(u1)).Add(arc)
                    d_connectedSeaArcs(d_unitNodeMap(u2)).Add(arc)
                Else
                    'must be both shoremode
                    addLandArc(d_unitNodeMap(u1), d_unitNodeMap(u2))
                    arc = New clsArc(u1.Name & " to " & u2.Name & " via sea", d_unitNodeMap(u1), d_unitNodeMap(u2))
                    arc.Mode = eNetworkMode.SEA
                    d_connectedSeaArcs(d_unitNodeMap(u1)).Add(arc)
                    d_connectedSeaArcs(d_unitNodeMap(u2)).Add(arc)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Computes shortest path, including all network options
    ''' </summary>
    Private Function computeShortestPaths(ByRef source As clsUnit, ByRef destination As clsUnit) As List(Of clsRouteBase)
        Dim retList As New List(Of clsRouteBase)
        Dim sourceNode As clsNode = d_unitNodes(source)
        Dim destinationNode As clsNode = d_unitNodes(destination)
        Dim tempRoute As clsRouteBase
        retList.Add(New clsRouteAir(source, destination))
        If source.Domain = eGameObjectDomain.SHORE Or ((source.Domain = eGameObjectDomain.LAND And (destination.Domain = eGameObjectDomain.LAND Or destination.Domain = eGameObjectDomain.SHORE))) Then
            tempRoute = djikstras(sourceNode, destinationNode, d_connectedLandArcs)
            If Not tempRoute Is Nothing Then
                retList.Add(tempRoute)
            End If
            tempRoute = djikstras(sourceNode, destinationNode, d_connectedHighwayArcs)
            If Not tempRoute Is Nothing Then
                retList.Add(tempRoute)
            End If
            tempRoute = djikstras(sourceNode, destinationNode, d_connectedXCArcs)
            If Not tempRoute Is Nothing Then
                retList.Add(tempRoute)
            End If
        End If
        If source.Domain = eGameObjectDomain.SHORE Or ((source.Domain = eGameObjectDomain.SEA And (destination.Domain = eGameObjectDomain.SEA Or destination.Domain = eGameObjectDomain.SHORE))) Then
            tempRoute = djikstras(sourceNode, destinationNode, d_connectedSeaArcs)
            If Not tempRoute Is Nothing Then
                retList.Add(tempRoute)
            End If
        End If
        Return retList
    End Function

    ''' <summary>
    ''' Computes shortest path using specified network
    ''' </summary>
    ''' <remarks>One travel option only</remarks>
    Public Function computeShortestPath(ByRef source As clsUnit, ByRef destination As clsUnit, ByVal minFlow As Double, ByRef transportConfig As clsTransportationConfiguration) As clsRouteBase
        Dim sourceNode As clsNode = d_unitNodes(source)
        Dim destinationNode As clsNode = d_unitNodes(destination)
        Select Case transportConfig.TransportationAssetType.Category
            Case eTransAssetCategory.AIRCRAFT
                Return New clsRouteAir(source, destination)
            Case eTransAssetCategory.VEHICLE
                If transportConfig.DomainExclusions.Contains(eNetworkMode.HIGHWAY) And transportConfig.DomainExclusions.Contains(eNetworkMode.CROSS_COUNTRY) Then
                    Return Nothing
                ElseIf transportConfig.DomainExclusions.Contains(eNetworkMode.CROSS_COUNTRY) Then
                    Return djikstras(sourceNode, destinationNode, d_connectedHighwayArcs, minFlow)
                ElseIf transportConfig.DomainExclusions.Contains(eNetworkMode.HIGHWAY) Then
                    Return djikstras(sourceNode, destinationNode, d_connectedXCArcs, minFlow)
                Else
                    Return djikstras(sourceNode, destinationNode, d_connectedLandArcs, minFlow)
                End If
            Case eTransAssetCategory.VESSEL
                Return djikstras(sourceNode, destinationNode, d_connectedSeaArcs, minFlow)
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Zero minimum, so any arc with some capacity left above zero can be used.
    ''' </summary>
    Private Function djikstras(ByRef sourceNode As clsNode, ByRef destinationNode As clsNode, ByRef connectedArcs As Dictionary(Of clsNode, clsArcCollection)) As clsRouteSurface
        Return djikstras(sourceNode, destinationNode, connectedArcs, 0.0)
    End Function

    ''' <summary>
    ''' Shortest route by arc currentCost. Nodes are found lazily through connectedArcs, starting at
    ''' the source. d_tentativeDistances holds only nodes that have been reached but not settled,
    ''' and the cheapest one is found by a linear scan. The search stops when the destination
    ''' becomes the cheapest unsettled node or when none remain. It returns the route stored for the
    ''' destination, or Nothing if the destination was never reached.
    ''' </summary>
    Private Function djikstras(ByRef sourceNode As clsNode, ByRef destinationNode As clsNode, ByRef connectedArcs As Dictionary(Of clsNode, clsArcCollection), ByVal minimumFlow As Double) As clsRouteSurface
        If connectedArcs Is Nothing OrElse connectedArcs.Count() < 1 OrElse sourceNode Is Nothing OrElse sourceNode.Location Is Nothing OrElse destinationNode Is Nothing OrElse destinationNode.Location Is Nothing Then
            Return Nothing
        End If
        If Not connectedArcs.ContainsKey(sourceNode) OrElse Not connectedArcs.ContainsKey(destinationNode) Then
            Return Nothing
        End If
        Dim d_shortestPaths As New Dictionary(Of clsNode, clsRouteBase)
        Dim d_tentativeDistances As New Dictionary(Of clsNode, Double)(connectedArcs.Count())
        Dim l_unvisitedNodes As New List(Of clsNode)
        d_tentativeDistances(sourceNode) = 0.0
        Dim candidateD As Double = 0.0
        l_unvisitedNodes.Add(sourceNode)
        Dim currentNode As clsNode = sourceNode
        Dim nextNode As clsNode
        d_shortestPaths(sourceNode) = New clsRouteSurface(sourceNode)
        While candidateD < Double.PositiveInfinity
            'check each node adjacent to the current node
            For Each arc As clsArc In connectedArcs(currentNode)
                ' Arcs with capacity at or below minimumFlow are skipped; for example, with a
                ' minimum of 5, an arc with 5 left is skipped and one with 6 left can be used.
                If arc.TrafficCapacityRemaining <= minimumFlow Then
                    'can't use this arc because route has already gone through it up to capacity
                    Continue For
                End If
                If arc.Node1.Equals(currentNode) Then
                    nextNode = arc.Node2
                Else
                    nextNode = arc.Node1
                End If
                ' l_unvisitedNodes gains each node when it is first reached and never loses one.
                ' That keeps a settled node from being put back into d_tentativeDistances, and the
                ' ContainsKey check below then stops settled nodes from being updated again.
                If Not l_unvisitedNodes.Contains(nextNode) Then
                    l_unvisitedNodes.Add(nextNode)
                    d_tentativeDistances.Add(nextNode, Double.PositiveInfinity)
                End If
                If d_tentativeDistances.ContainsKey(nextNode) Then
                    ' Example: the current node is at 4 and the arc costs 3, so the candidate of 7
                    ' replaces an unreached node's infinity.
                    candidateD = d_tentativeDistances(currentNode) + arc.currentCost()
                    If candidateD < d_tentativeDistances(nextNode) Then
                        d_tentativeDistances(nextNode) = candidateD
                        ' Stores the route to nextNode as the current node's stored route plus
                        ' this arc, replacing any costlier one.
                        d_shortestPaths(nextNode) = New clsRouteSurface(d_shortestPaths(currentNode), arc)
                    End If
                End If
            Next
            ' Removing the node settles it; its distance is final once it leaves this dictionary.
            d_tentativeDistances.Remove(currentNode)
            If d_tentativeDistances.Count = 0 Then
                Exit While
            End If
            ' If every node left is still at infinity, candidateD becomes infinity and the While
            ' ends; the destination has a route only if some arc reached it.
            Dim lowestDistance As KeyValuePair(Of clsNode, Double) = d_tentativeDistances.First()
            For Each kvPair In d_tentativeDistances
                If kvPair.Value < lowestDistance.Value Then
                    lowestDistance = kvPair
                End If
            Next
            currentNode = lowestDistance.Key
            candidateD = lowestDistance.Value
            If currentNode.Equals(destinationNode) Then
                Exit While
            End If
        End While
        If d_shortestPaths.ContainsKey(destinationNode) Then
            Return DirectCast(d_shortestPaths(destinationNode), clsRouteSurface)
        End If
        Return Nothing
    End Function

#End Region

#Region "Adjudication result object"

    ''' <summary>
    ''' Snapshot of an adjudicator's messages and status for one day. The messages are copied as
    ''' strings, so the snapshot does not change if the adjudicator's buffers grow later.
    ''' </summary>
    Public Class Result

        Private s_errorMessage As String
        Private s_warningMessage As String
        Private e_status As eSupplyAdjudicationStatus
        Private i_day As Integer


        ''' <summary>
        ''' Should only be called to set an error because of a test when no adjudication run, or when detect a turn was ended when no adjudication run.
        ''' </summary>
        ''' <param name="currentDay">Simulation's day</param>
        Public Sub New(ByVal currentDay As Integer)
            s_errorMessage = String.Empty
            e_status = eSupplyAdjudicationStatus.NOT_RUN
            i_day = currentDay
        End Sub

        ''' <summary>
        ''' Reads e_adjudicationStatus directly, which the nested class may do with its outer
        ''' class's private members; the message properties return strings built at this moment.
        ''' </summary>
        Public Sub New(ByRef adjudicator As clsSupplyAdjudication, ByVal currentDay As Integer)
            s_errorMessage = adjudicator.ErrorMessage
            s_warningMessage = adjudicator.WarningMessage
            e_status = adjudicator.e_adjudicationStatus
            i_day = currentDay
        End Sub

        Public ReadOnly Property ErrorMessage As String
            Get
                Return s_errorMessage
            End Get
        End Property

        Public ReadOnly Property WarningMessage As String
            Get
                Return s_warningMessage
            End Get
        End Property

        Public ReadOnly Property Status As eSupplyAdjudicationStatus
            Get
                Return e_status
            End Get
        End Property

        Public ReadOnly Property DataManagerCurrentDay As Integer
            Get
                Return i_day
            End Get
        End Property
    End Class

#End Region

End Class
End Namespace
