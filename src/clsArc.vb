Imports LAWST.Enumerations.clsEnumerations

''' <summary>
''' An arc joins two nodes, optionally through intermediate points. It keeps a length, a speed
''' and a travel mode that must fit the node domains, plus a per-day script of open state and
''' traffic limit. Traffic passed builds up until resetTrafficFlow.
''' </summary>
Public Class clsArc
    Inherits clsScriptedGameObject
    'KEY: LATLON = (lon,lat) or (long,lat) or (x,y)
    'KEY: CAP = traffic capacity or traffic limit or traffic constraint or traffic cap
    '     -- traffic capacity is a numeric expression of the constraint
    '     -- traffic limit and traffic constraint are qualitative expressions of the
    '        constraint

    Private WithEvents c_node1 As clsNode
    Private WithEvents c_node2 As clsNode
    Private c_intermediateCoords As List(Of clsCoordinate)
    Private d_trueLength As Double
    Private d_maxSpeed As Double
    Private e_mode As eNetworkMode
    Private c_script As clsArcScript

    'time & space specific variables
    Private d_trafficPassed As Double

#Region "Constructors"

    Public Sub New()
        MyBase.New()

        Intermediatecoords = New List(Of clsCoordinate)
        ' The day arrays are sized from the game duration at the moment the arc is built.
        c_script = New clsArcScript(dataManager.GameDuration)

    End Sub
    Public Sub New(ByVal arcName As String, ByVal fromNode As clsNode, ByVal toNode As clsNode)
        MyClass.New()
        Me.Name = arcName

        c_node1 = fromNode
        c_node2 = toNode
        ' The intermediate list is still empty here, so the length is the great-circle
        ' distance between the two node locations. Both nodes must be set first, since
        ' getAllCoordinates reads their locations.
        calculateTrueLength()

        d_maxSpeed = 20
        e_mode = calculateValidMode()

        ' calculateValidMode returns Nothing for a sea-land pair, and for an enum that is 0,
        ' so this test catches that pair.
        If e_mode = 0 Then Throw New ArgumentException("Node pair cannot be connected from land to sea directly. Nodes " & fromNode.Name & " and " & toNode.Name)

    End Sub
    Public Sub New(ByVal fromNode As clsNode, ByVal toNode As clsNode, ByVal maxSpeed As Double)
        ' Arcs built from a node pair and a speed get a new GUID string as their name.
        MyClass.New(System.Guid.NewGuid.ToString, fromNode, toNode)
        Me.MaxSpeed = maxSpeed

    End Sub
    Public Sub New(ByVal fromCoord As clsCoordinate, ByVal fromDomain As eGameObjectDomain, _
                   ByVal toCoord As clsCoordinate, ByVal toDomain As eGameObjectDomain, ByVal maxSpeed As Double)

        MyClass.New(fromCoord.Longitude, fromCoord.Latitude, fromDomain, _
                    toCoord.Longitude, toCoord.Latitude, toDomain, maxSpeed)

    End Sub
    Public Sub New(ByVal fromLon As Double, ByVal fromLat As Double, ByVal fromDomain As eGameObjectDomain, _
                   ByVal toLon As Double, ByVal toLat As Double, ByVal toDomain As eGameObjectDomain, ByVal maxSpeed As Double)
        ' Fresh node objects are created here, so an arc built from coordinates shares no node
        ' with any other arc.
        MyClass.New(New clsNode("", fromLon, fromLat, fromDomain), New clsNode("", toLon, toLat, toDomain), maxSpeed)

    End Sub

#End Region

#Region "General Getters/Setters"

    Public Overrides ReadOnly Property className() As String
        Get
            Return "clsArc"
        End Get
    End Property

    Public Property Node1() As clsNode
        Get
            Return c_node1

        End Get

        Set(ByVal value As clsNode)

            ' Assigning the node already held does nothing and raises no change notification.
            If value.Equals(c_node1) Then Return

            'store current data in temporary locations in case needed in event of an error
            Dim tempNode As clsNode = c_node1
            Dim tempMode As Integer

            'set properties and test ability to
            c_node1 = value
            ' The new node is stored before this call because calculateValidMode reads Node1.
            ' A 0 result restores the previous node.
            tempMode = calculateValidMode()

            If tempMode = 0 Then
                'reset data
                c_node1 = tempNode

                ' A rejected node does not throw. The old node stays and the user only gets a
                ' message box.
                MsgBox("Arc cannot connect sea to land node directly.")

            Else
                ' Intermediate points drawn for the old endpoint are discarded when the
                ' endpoint changes.
                c_intermediateCoords.Clear()
                c_node1 = value
                e_mode = tempMode

            End If

            NotifyPropertyChanged("Node1")

        End Set
    End Property
    ''' <summary>
    ''' Same rules as Node1, applied to the other end.
    ''' </summary>
    Public Property Node2() As clsNode
        Get
            Return c_node2
        End Get

        Set(ByVal value As clsNode)
            If value.Equals(c_node2) Then Return

            'store current data in temporary locations in case needed in event of an error
            Dim tempNode As clsNode = c_node2
            Dim tempMode As Integer

            'set properties and test ability to
            c_node2 = value
            tempMode = calculateValidMode()

            If tempMode = 0 Then
                'reset data
                c_node2 = tempNode

                MsgBox("Arc cannot connect sea to land node directly.")

            Else
                c_intermediateCoords.Clear()
                c_node2 = value
                e_mode = tempMode

            End If

            NotifyPropertyChanged("Node2")
        End Set
    End Property

    'SCRIPT ACCESS
    Public Property IsOpen() As Boolean
        Get
            ' An arc with no script counts as open.
            If c_script Is Nothing Then Return True
            Return c_script.getIsOpen(Day)
        End Get
        Set(ByVal value As Boolean)
            ' Only the current day is written. Later days keep their own values until
            ' propagateIsOpen runs.
            Script.setIsOpen(Day, value)
            NotifyPropertyChanged("IsOpen")  'does this need to be in the GUI?
        End Set
    End Property
    ''' <summary>
    ''' Writes any given day and raises no change notification.
    ''' </summary>
    Public Sub setIsOpen(ByVal day As Integer, ByVal val As Boolean)
        Script.setIsOpen(day, val)
    End Sub

    Public ReadOnly Property Script() As clsArcScript
        Get
            Return c_script
        End Get
    End Property

    Public Property TrueLength() As Double
        Get
            Return d_trueLength
        End Get
        Set(ByVal value As Double)
            d_trueLength = value
            NotifyPropertyChanged("TrueLength")
        End Set
    End Property
    Public Property MaxSpeed() As Double
        Get
            Return d_maxSpeed
        End Get
        Set(ByVal value As Double)
            d_maxSpeed = value
            NotifyPropertyChanged("MaxSpeed")
        End Set
    End Property
    Public Property Mode() As eNetworkMode
        Get
            Return e_mode
        End Get
        Set(ByVal value As eNetworkMode)
            If validateMode(value) Then
                e_mode = value
            Else
                Throw New ArgumentException("The arc mode is not valid relative to the domains of the node pair.")
            End If
        End Set
    End Property
    Public Property IntermediateCoords() As List(Of clsCoordinate)
        Get
            Return c_intermediateCoords
        End Get
        Set(ByVal value As List(Of clsCoordinate))
            c_intermediateCoords = value
        End Set
    End Property

    'SCRIPT ACCESS
    Public Property TrafficLimit() As Double
        Get
            ' Per-day limit. The script defaults it to positive infinity, meaning no limit.
            Return Script.getTrafficLimit(Day)
        End Get
        Set(ByVal value As Double)
            Script.setTrafficLimit(Day, value)
        End Set
    End Property

    Public ReadOnly Property TrafficCapacityRemaining() As Double
        Get
            ' Floored at zero. Example: limit 100 with 30 passed gives 70, and with 120 passed
            ' gives 0.
            Return Math.Max(0.0, Script.getTrafficLimit(Day) - d_trafficPassed)
        End Get
    End Property

    Public ReadOnly Property TrafficFlowed() As Double
        Get
            ' Day changes do not clear this. Only resetTrafficFlow sets it back to zero.
            Return d_trafficPassed
        End Get
    End Property

#End Region

#Region "Arc Specific Functions"

    ''' <summary>
    ''' Order is Node1, then the intermediate points in order, then Node2, so the list always
    ''' has at least two entries.
    ''' </summary>
    Public Function getAllCoordinates() As List(Of clsCoordinate)

        Dim linkCoords As New List(Of clsCoordinate)
        Dim i As Integer

        linkCoords.Add(Node1.Location)
        For i = 0 To c_intermediateCoords.Count - 1
            linkCoords.Add(c_intermediateCoords(i))
        Next
        linkCoords.Add(Node2.Location)

        Return linkCoords

    End Function
    
#Region "Traffic"
    Public Sub traverse(ByVal trafficAmount As Double)
        ' The amount is added before the limit check, so after the exception the total still
        ' includes it.
        d_trafficPassed += trafficAmount

        ' The 1e-8 tolerance absorbs rounding when flows sum to exactly the limit. Example:
        ' limit 1.0 and a total of 1.000000001 does not throw.
        If d_trafficPassed - 0.00000001 > Script.getTrafficLimit(Day) Then
            Throw New Exception("exceeded traffic limits on arc " & Name)
        End If

    End Sub

    Public Sub resetTrafficFlow()
        d_trafficPassed = 0
    End Sub
#End Region

#Region "Valid Arc Characteristics"
    ''' <summary>
    ''' Runs when either node's domain is about to change. The exception goes back to the code
    ''' raising the event, which is how the change is refused.
    ''' </summary>
    Public Sub validateMode(ByVal sender As Object, ByVal e As EventArgs) Handles c_node1.nodeDomainChanging, c_node2.nodeDomainChanging
        'what does the sender contain??
        If Not validateMode(e_mode) Then
            'reset the value of the node to where it was before. Do not allow the change to occur.
            Throw New ArgumentException("Domain of " & sender.ToString() & " violates sea - to - land constraints of arc " & Name & _
                                         ". Set node domain to Shore or remove arc.")
        End If
    End Sub

    ''' <summary>
    ''' Land nodes allow HIGHWAY or CROSS_COUNTRY, sea nodes allow only SEA, and shore nodes
    ''' allow any mode. A direct sea-land pair is never valid.
    ''' </summary>
    Public Function validateMode(ByVal inMode As eNetworkMode) As Boolean
        '(1) no node assigned: any mode is acceptable until nodes assigned
        '(2) one node assigned: direct connections between land and sea not permitted (ex. if node1 is sea, node2 cannot be land)
        '(3) both nodes assigned: direct connections between land and sea not permitted (ex. if node1 is sea, node2 cannot be land)

        'constraints #2 and #3 can be combined because they are basically the same

        Dim noNodesAssigned As Boolean = ((Node1 Is Nothing) And (Node2 Is Nothing))

        If noNodesAssigned Then Return True 'no check needed

        'The assigned node will match with domain and be two cases: LAND or SEA.   
        'If the assigned domain is LAND then the mode cannot be SEA.
        'If the assigned domain is SEA then the mode can only be SEA.
        'If the assigned domain is SHORE there there is no constraint on the mode.

        If (Node1 Is Nothing) Then
            Select Case Node2.Domain
                Case eGameObjectDomain.LAND
                    If (inMode = eNetworkMode.HIGHWAY) OrElse (inMode = eNetworkMode.CROSS_COUNTRY) Then Return True

                Case eGameObjectDomain.SEA
                    If (inMode = eNetworkMode.SEA) Then Return True

                Case eGameObjectDomain.SHORE
                    Return True

            End Select
            Return False
        End If

        If (Node2 Is Nothing) Then
            Select Case Node1.Domain
                Case eGameObjectDomain.LAND
                    If (inMode = eNetworkMode.HIGHWAY) OrElse (inMode = eNetworkMode.CROSS_COUNTRY) Then Return True

                Case eGameObjectDomain.SEA
                    If (inMode = eNetworkMode.SEA) Then Return True

                Case eGameObjectDomain.SHORE
                    Return True

            End Select
            Return False
        End If


        'need to check for conditions (2) and (3)
        Select Case Node1.Domain
            Case eGameObjectDomain.SEA

                Select Case Node2.Domain
                    Case eGameObjectDomain.LAND
                        Return False
                    Case Else
                        Return inMode = eNetworkMode.SEA
                End Select

            Case eGameObjectDomain.LAND
                Select Case Node2.Domain
                    Case eGameObjectDomain.SEA
                        Return False
                    Case Else
                        Return (inMode = eNetworkMode.HIGHWAY) Or (inMode = eNetworkMode.CROSS_COUNTRY)
                End Select

            ' A shore Node1 accepts any mode, unless Node2 is sea, which allows only SEA, or land,
            ' which allows only the land modes.
            Case eGameObjectDomain.SHORE
                If Node2.Domain = eGameObjectDomain.SEA Then Return inMode = eNetworkMode.SEA
                If Node2.Domain = eGameObjectDomain.LAND Then Return (inMode = eNetworkMode.HIGHWAY) Or (inMode = eNetworkMode.CROSS_COUNTRY)
                Return True
        End Select

        ' Reached only for a domain value not listed above.
        Return False
    End Function

    ''' <summary>
    ''' Returns Nothing, which is 0, for a sea-land pair in either order. SEA is chosen when
    ''' either end is sea. Land and shore pairs get HIGHWAY, never CROSS_COUNTRY.
    ''' </summary>
    Public Function calculateValidMode() As eNetworkMode
        '(1) no node assigned: cannot infer any valid mode because due to mission-mode constraints.
        '    domain = highway or crosscountry
        '(2a) one node is assigned as sea domain: domain of the unassigned node can only be sea
        '(2b) one node is assigned as shore domain: domain of the unassigned node can be highway or crossountry or sea
        '(2c) one node is assigned as land domain: domain of the unassigned node can only be highway or crosscountry
        '(3a) node1 is sea and node2 is land then return null.  invalid arc.
        '(3b) node1 is sea and node2 is shore then sea
        '(3c) node1 is sea and node2 is sea then sea
        '(3d) node1 is land or shore and node2 is land or shore then highway or crosscountry (return highway)

        If (Node1 Is Nothing) And (Node2 Is Nothing) Then Return eNetworkMode.HIGHWAY

        'constraints #2 and #3 can be combined because they are basically the same

        If Node1 Is Nothing Then
            Select Case Node2.Domain
                Case eGameObjectDomain.SHORE, eGameObjectDomain.LAND
                    Return eNetworkMode.HIGHWAY

                Case Else
                    Return eNetworkMode.SEA
            End Select
        End If
        If Node2 Is Nothing Then
            Select Case Node1.Domain
                Case eGameObjectDomain.SHORE, eGameObjectDomain.LAND
                    Return eNetworkMode.HIGHWAY

                Case Else
                    Return eNetworkMode.SEA
            End Select
        End If

        'need to check for conditions (2) and (3)
        Select Case Node1.Domain
            Case eGameObjectDomain.SEA

                Select Case Node2.Domain
                    Case eGameObjectDomain.LAND
                        ' Nothing becomes enum value 0, which the constructor and node setters
                        ' treat as an invalid pair.
                        Return Nothing
                    Case Else
                        Return eNetworkMode.SEA
                End Select

            Case eGameObjectDomain.LAND
                Select Case Node2.Domain
                    Case eGameObjectDomain.SEA
                        Return Nothing
                    Case Else
                        Return eNetworkMode.HIGHWAY
                End Select

            Case eGameObjectDomain.SHORE
                Select Case Node2.Domain
                    Case eGameObjectDomain.SHORE, eGameObjectDomain.LAND
                        Return eNetworkMode.HIGHWAY
                    Case eGameObjectDomain.SEA
                        Return eNetworkMode.SEA
                End Select
        End Select

        ' Reached only for domain values not covered above.
        Return eNetworkMode.CROSS_COUNTRY

    End Function

#End Region

    ''' <summary>
    ''' Compares only against the last stored point, so duplicates further back or equal to a
    ''' node location are kept. TrueLength does not change until calculateTrueLength runs.
    ''' </summary>
    Public Sub addIntermediateCoord(ByRef coord As clsCoordinate)

        'Do not add a point if it is the same as adjacent points
        'This should also be inforced in the GUI when users add points by clicking on the map

        If c_intermediateCoords.Count > 0 Then
            Dim lastCoord As clsCoordinate = c_intermediateCoords(c_intermediateCoords.Count - 1)

            If Not coord.Equals(lastCoord) Then
                c_intermediateCoords.Add(coord)
            End If

        Else
            c_intermediateCoords.Add(coord)

        End If

    End Sub

    ''' <summary>
    ''' Sums the great-circle distance of each consecutive pair. Example: Node1, one
    ''' intermediate point and Node2 make two segments.
    ''' </summary>
    Public Sub calculateTrueLength()

        Dim coords As List(Of clsCoordinate)
        Dim previousCoord, nextCoord As clsCoordinate
        Dim i As Integer
        ' Nothing for a Double is 0, so the sum starts at zero.
        Dim calculatedTrueLength As Double = Nothing
        Dim linkLength As Double = Nothing

        coords = getAllCoordinates()

        'Reset the link length and sum the lengths for each segment to obtain trueLength
        For i = 0 To coords.Count - 2 'stop two from end because i+1 will reach last element in set
            previousCoord = coords.Item(i)
            nextCoord = coords.Item(i + 1)

            linkLength = previousCoord.greatCircleDistance(nextCoord)
            calculatedTrueLength += linkLength

        Next

        ' Set through the property so the change notification is raised.
        TrueLength = calculatedTrueLength

    End Sub

    ''' <summary>
    ''' getAllCoordinates always has at least two points, so the loop runs at least once and
    ''' Double.MaxValue is never returned.
    ''' </summary>
    Public Function distanceFromPoint(ByVal queryPoint As clsCoordinate) As Double

        Dim segmentCoords As List(Of clsCoordinate)
        Dim previousCoord, nextCoord As clsCoordinate
        Dim i As Integer
        Dim minDistance As Double = Double.MaxValue

        segmentCoords = getAllCoordinates()

        'Take the smallest distance from the point to each segment
        For i = 0 To segmentCoords.Count - 2
            previousCoord = segmentCoords(i)
            nextCoord = segmentCoords(i + 1)

            minDistance = Math.Min(minDistance, queryPoint.distanceToGreatCircleArc(previousCoord, nextCoord))

        Next

        Return minDistance

    End Function

    ''' <summary>
    ''' Travel time is length over speed. Example: length 100 at speed 20 costs 5. A closed day
    ''' costs infinity. A speed of 0 also gives infinity, or NaN if the length is 0 too.
    ''' </summary>
    Public Function currentCost() As Double
        If Script.getIsOpen(Day) Then
            Return TrueLength / MaxSpeed
        Else
            Return Double.PositiveInfinity
        End If
    End Function

#End Region

#Region "Time/Script Specific"

    Public Sub propagateScript()
        ' Copies the current day's open state and limit onto every later day.
        Script.propagateScript(Day)
    End Sub

    Public Sub propagateTraffic()
        Script.propagateTraffic(Day)
    End Sub

    Public Sub propagateIsOpen()
        Script.propagateIsOpen(Day)
    End Sub

    ''' <summary>
    ''' IsOpen depends on Day, so a day change raises a notification for it.
    ''' </summary>
    Private Sub catchTimeChangeEvent(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) Handles MyBase.PropertyChanged
        If e.PropertyName = "Day" Then
            MyBase.NotifyPropertyChanged("IsOpen")
        End If
    End Sub

#End Region

End Class


''' <summary>
''' Per-day open flags and traffic limits, indexed by day number.
''' </summary>
Public Class clsArcScript

    Private a_isOpen() As Boolean
    Private a_trafficLimit() As Double

    Public Sub New(ByVal numDays As Integer)
        initializeArrays(numDays)
    End Sub


    Public Function getIsOpen(ByVal day As Integer) As Boolean
        Return a_isOpen(day)
    End Function
    Public Sub setIsOpen(ByVal day As Integer, ByVal isOpen As Boolean)
        a_isOpen(day) = isOpen
    End Sub

    Public Function getTrafficLimit(ByVal day As Integer) As Double
        Return a_trafficLimit(day)
    End Function
    Public Sub setTrafficLimit(ByVal day As Integer, ByVal limit As Double)
        ' Zero is allowed and means no positive traffic can pass on that day.
        If limit < 0 Then
            Throw New ArgumentOutOfRangeException("clsArc.TrafficCapacity", "Traffic capacity must be " &
                                                  "greater than or equal to zero.")
        Else
            a_trafficLimit(day) = limit
        End If
    End Sub

    Private Sub initializeArrays(ByVal numDays As Integer)
        ' ReDim takes an upper bound, so numDays 10 gives indices 0 to 10. The loop sets 0 to
        ' 9, and index 10 keeps False and 0.
        ReDim a_isOpen(numDays)
        ReDim a_trafficLimit(numDays)

        Dim i As Integer
        For i = 0 To numDays - 1
            a_isOpen(i) = True
            a_trafficLimit(i) = Double.PositiveInfinity
        Next
    End Sub

    Public Sub propagateScript(ByVal fromTime As Integer)

        ' Day fromTime itself is never changed. When fromTime equals GameDuration the loop
        ' below is empty.
        If fromTime > dataManager.GameDuration OrElse fromTime < 0 Then Exit Sub

        Dim i As Integer

        ' Example: with GameDuration 5 and fromTime 2, days 3 and 4 are overwritten. The bound
        ' is read now, not from the array size.
        For i = fromTime + 1 To dataManager.GameDuration - 1
            a_isOpen(i) = a_isOpen(fromTime)
            a_trafficLimit(i) = a_trafficLimit(fromTime)
        Next

    End Sub

    Public Sub propagateTraffic(ByVal fromTime As Integer)

        If fromTime > dataManager.GameDuration OrElse fromTime < 0 Then Exit Sub

        Dim i As Integer

        For i = fromTime + 1 To dataManager.GameDuration - 1
            a_trafficLimit(i) = a_trafficLimit(fromTime)
        Next

    End Sub

    Public Sub propagateIsOpen(ByVal fromTime As Integer)

        If fromTime > dataManager.GameDuration OrElse fromTime < 0 Then Exit Sub

        Dim i As Integer

        For i = fromTime + 1 To dataManager.GameDuration - 1
            a_isOpen(i) = a_isOpen(fromTime)
        Next

    End Sub

End Class
