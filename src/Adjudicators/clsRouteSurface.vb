' Builds and evaluates a land or sea route as an ordered chain of arcs starting at an origin node.
' It records which way each arc is walked, so the far node of the last arc becomes the
' destination. append enforces continuity, open arcs and a single category fixed by the first arc,
' and validate re-walks the chain independently. Feasibility, transit time, fuel and flow are
' derived from the arcs, and traverse pushes traffic onto each one.
Namespace Adjudicators
Public Class clsRouteSurface
    Inherits clsRouteBase
    ''' <summary>
    ''' c_coreRoute and b_arcDirections are parallel lists. Entry i being True means arc i is walked
    ''' from Node1 to Node2.
    ''' </summary>
    Private c_coreRoute As List(Of clsArc)
    Private c_origin As clsNode
    Private c_destination As clsNode
    Private b_arcDirections As List(Of Boolean)

    ''' <summary>
    ''' Arcs are appended first, and then the given destination replaces the one append derived. A
    ''' destination that does not match the end of the chain therefore fails validate and throws
    ''' ArgumentException. Exceptions from append propagate unchanged.
    ''' </summary>
    Private Sub New(ByVal arcList As List(Of clsArc), ByVal origin As clsNode, ByVal destination As clsNode)
        MyBase.New()

        c_coreRoute = New List(Of clsArc)
        b_arcDirections = New List(Of Boolean)

        c_origin = origin
        d_distance = 0

        For Each arc In arcList
            append(arc)
        Next

        c_destination = destination

        If Not validate() Then Throw New ArgumentException("Issue encountered in route construction. Failed validation.")

    End Sub

    ''' <summary>
    ''' Rebuilds a fresh route by re-appending the source's arcs and then nextStep, so the source is
    ''' left untouched. The category is re-derived from the first arc, and the destination comes
    ''' from append. No validate call is made here.
    ''' </summary>
    Public Sub New(ByVal route As clsRouteSurface, ByVal nextStep As clsArc)
        MyBase.New()
        c_coreRoute = New List(Of clsArc)
        b_arcDirections = New List(Of Boolean)

        c_origin = route.OriginNode
        d_distance = 0

        For Each arc In route.ArcList
            append(arc)
        Next

        append(nextStep)

    End Sub
    ''' <summary>
    ''' An arc-free route whose origin and destination are the same node. Distance is zero and no
    ''' category is set by this class.
    ''' </summary>
    Public Sub New(ByRef origin As clsNode)
        MyBase.New()
        c_coreRoute = New List(Of clsArc)
        b_arcDirections = New List(Of Boolean)

        c_origin = origin
        c_destination = origin
    End Sub
    Public Overrides ReadOnly Property Origin As clsCoordinate
        Get
            Return c_origin.Location
        End Get
    End Property
    Public ReadOnly Property OriginNode As clsNode
        Get
            Return c_origin
        End Get
    End Property
    Public Overrides ReadOnly Property Destination As clsCoordinate
        Get
            Return c_destination.Location
        End Get
    End Property
    Public ReadOnly Property DestinationNode As clsNode
        Get
            Return c_destination
        End Get
    End Property
    Public ReadOnly Property ArcList As List(Of clsArc)
        Get
            Return c_coreRoute
        End Get
    End Property
    Public Overrides ReadOnly Property Distance As Double
        Get
            Return d_distance
        End Get
    End Property

    Public Overrides ReadOnly Property IsFeasible(ByVal transportConfig As clsTransportationConfiguration) As Boolean
        Get
            ' Checks run in order: category, then doubled range, then each arc, then flow. For
            ' example, at distance 400 with MaxRange 700, 800 > 700 fails before any arc is
            ' examined.
            If transportConfig.TransportationAssetType.Category <> TransportCategory Then
                Return False
            Else
                '  remember surface movement requirements are for full roundtrip ranges

                If 2 * Distance > transportConfig.MaxRange Then
                    Return False

                End If

                ' Any closed arc or any arc whose mode is in the configuration's DomainExclusions
                ' makes the whole route infeasible.
                For Each arc In c_coreRoute
                    'check to see if each arc is open (not closed by the adjudicator)
                    If Not arc.IsOpen Then
                        Return False

                    ElseIf transportConfig.DomainExclusions.Contains(arc.Mode) Then
                        ' arc mode is excluded by transport asset type
                        Return False

                    End If

                Next

                ' For a route with no arcs, RemainingFlow throws here, which is why the cost
                ' functions test for an empty route before calling IsFeasible.
                If RemainingFlow <= 0 Then
                    Return False
                End If

                Return True
            End If

        End Get
    End Property

    Public Overrides ReadOnly Property RemainingFlow As Double
        Get
            ' The bottleneck is the smallest remaining capacity along the route: arcs with 40, 15
            ' and 60 give 15. With no arcs, Min throws InvalidOperationException.
            Return (From arc In c_coreRoute Select arc.TrafficCapacityRemaining).Min
        End Get
    End Property

    Public Overrides Function ToString() As String
        ' Assigning to the function name builds the text, for example "origin -> arcA -> arcB ->
        ' destination".
        ToString = OriginNode.ToString

        For Each arc In c_coreRoute
            ToString &= " -> " & arc.Name
        Next

        ToString &= " -> " & DestinationNode.ToString

    End Function


    ''' <summary>
    ''' Finds the node at the current end of the route, which is the origin when empty or else the
    ''' far node of the last arc by its direction flag. It then requires the arc to touch that node
    ''' and its mode to fit the route's category. Finally it adds the arc's TrueLength and moves the
    ''' destination. A closed arc throws before any state changes.
    ''' </summary>
    Private Sub append(ByRef arc As clsArc)
        If Not arc.IsOpen Then
            Throw New ArgumentException("Route cannot be constructed using a closed arc. clsRoute.append", "arc")

        End If

        Dim refNode As clsNode
        If c_coreRoute.Count > 0 Then
            If b_arcDirections.Last Then
                refNode = Me.c_coreRoute.Last.Node2
            Else
                refNode = Me.c_coreRoute.Last.Node1
            End If
        Else
            ' Only the first arc decides the category. Any mode other than cross-country, highway
            ' or sea throws here.
            refNode = Me.OriginNode

            Select Case arc.Mode
                Case Enumerations.clsEnumerations.eNetworkMode.CROSS_COUNTRY, Enumerations.clsEnumerations.eNetworkMode.HIGHWAY

                    Me.e_transportCategory = Enumerations.clsEnumerations.eTransAssetCategory.VEHICLE

                Case Enumerations.clsEnumerations.eNetworkMode.SEA

                    Me.e_transportCategory = Enumerations.clsEnumerations.eTransAssetCategory.VESSEL

                Case Else
                    Throw New NotImplementedException("Unknown arc mode proposed as next step in route.")

            End Select
        End If

        ' Node1 is tested first, so an arc with both nodes equal to the end node is recorded as
        ' forward.
        If arc.Node1.Equals(refNode) Then
            b_arcDirections.Add(True)

        ElseIf arc.Node2.Equals(refNode) Then
            b_arcDirections.Add(False)
        Else
            Throw New ArgumentOutOfRangeException("arc", "Arc must continue the existing route.")

        End If

        ' A sea arc on a vehicle route, or a highway or cross-country arc on a vessel route,
        ' throws before the arc is added.
        Select Case Me.e_transportCategory
            Case Enumerations.clsEnumerations.eTransAssetCategory.VEHICLE
                If arc.Mode = Enumerations.clsEnumerations.eNetworkMode.SEA Then
                    Throw New ArgumentException("Arc mode is sea, but the route is a land route. Cannot add the arc to the route.", "arc")
                End If

            Case Enumerations.clsEnumerations.eTransAssetCategory.VESSEL
                If arc.Mode = Enumerations.clsEnumerations.eNetworkMode.HIGHWAY OrElse arc.Mode = Enumerations.clsEnumerations.eNetworkMode.CROSS_COUNTRY Then
                    Throw New ArgumentException("Arc mode is land, but the route is a sea route. Cannot add the arc to the route.", "arc")
                End If

        End Select


        c_coreRoute.Add(arc)
        d_distance += arc.TrueLength

        ' The destination moves to the arc's far node: Node2 when walked forward, Node1 otherwise.
        If b_arcDirections.Last Then
            c_destination = c_coreRoute.Last.Node2
        Else
            c_destination = c_coreRoute.Last.Node1
        End If
    End Sub

    ''' <summary>
    ''' Walks from the origin across each arc to whichever node does not match the current one,
    ''' without using b_arcDirections. It returns False rather than throwing on a closed arc, a mode
    ''' that conflicts with the category, a broken chain, or an end that differs from
    ''' DestinationNode.
    ''' </summary>
    Public Function validate() As Boolean
        Dim arc As clsArc
        Dim node As clsNode = OriginNode

        For i = 0 To c_coreRoute.Count - 1
            arc = c_coreRoute(i)

            If Not arc.IsOpen Then
                Return False
            End If

            Select Case arc.Mode
                Case Enumerations.clsEnumerations.eNetworkMode.SEA
                    If Not e_transportCategory = Enumerations.clsEnumerations.eTransAssetCategory.VESSEL Then
                        Return False
                    End If

                Case Enumerations.clsEnumerations.eNetworkMode.CROSS_COUNTRY, Enumerations.clsEnumerations.eNetworkMode.HIGHWAY
                    If Not e_transportCategory = Enumerations.clsEnumerations.eTransAssetCategory.VEHICLE Then
                        Return False
                    End If

            End Select

            If node.Equals(arc.Node1) Then
                node = arc.Node2

            ElseIf node.Equals(arc.Node2) Then
                node = arc.Node1

            Else
                Return False

            End If
        Next

        If node.Equals(DestinationNode) Then

            Return True
        Else
            Return False

        End If

    End Function

    Public Overrides Function getRoundTripTransitTime(ByVal transAsset As clsTransportationAssetType) As Double

        Return getRoundTripTransitTime(transAsset.DefaultConfiguration)

    End Function

    Public Overrides Function getRoundTripTransitTime(ByVal transAssetConfig As clsTransportationConfiguration) As Double

        Dim theSpeed As Double

        Dim oneWayTransitTime As Double = 0
        Dim theArc As clsArc


        ' An empty route costs 0 and skips IsFeasible, which would throw through RemainingFlow.
        If c_coreRoute.Count = 0 Then
            Return 0
        End If

        If Not IsFeasible(transAssetConfig) Then Return Double.PositiveInfinity

        For Each theArc In c_coreRoute

            If Not theArc.IsOpen Then Return Double.PositiveInfinity

            ' Each arc runs at the slower of its own limit and the asset's speed. For example, 100
            ' at max 50 plus 60 at max 80 with asset speed 60 gives 2 + 1 = 3 one way, so 6 round
            ' trip.
            theSpeed = Math.Min(theArc.MaxSpeed, transAssetConfig.AvgSpeed)
            oneWayTransitTime += theArc.TrueLength / theSpeed
        Next theArc

        Return oneWayTransitTime * 2

    End Function
    Public Overrides Function getRoundTripFuelExpended(transAsset As clsTransportationAssetType) As Double

        Return getRoundTripFuelExpended(transAsset.DefaultConfiguration)

    End Function
    Public Overrides Function getRoundTripFuelExpended(ByVal transAssetConfig As clsTransportationConfiguration) As Double

        ' The fuel-type test comes first, so an asset without fuel reports 0 even on an infeasible
        ' route. Otherwise 300 distance at efficiency 5 gives 2 * 300 / 5 = 120.
        If transAssetConfig.FuelType Is Nothing Then Return 0
        If c_coreRoute.Count = 0 Then Return 0
        If Not IsFeasible(transAssetConfig) Then Return Double.PositiveInfinity

        Return (2 * Distance) / transAssetConfig.FuelEfficiency

    End Function

    Public Overrides Sub traverse(ByRef trafficAmount As Double)

        ' Every arc receives the same traffic amount.
        For Each theArc As clsArc In c_coreRoute
            theArc.traverse(trafficAmount)
        Next

    End Sub
End Class
End Namespace
