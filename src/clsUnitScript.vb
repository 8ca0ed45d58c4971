Imports Microsoft.VisualBasic
Imports LAWST.Enumerations.clsEnumerations

''' <summary>
''' The clsUnitScript class stores the unit script data for a unit, indexed by day
''' </summary>
''' <remarks></remarks>
Public Class clsUnitScript
    ''' <summary>
    ''' Every array is indexed by day. initializeArrays fills days 0 through numDays - 1, so
    ''' that is the range callers can rely on.
    ''' </summary>
    Private a_locations() As clsCoordinate
    Private a_strengths() As Double
    Private a_posture() As clsPosture
    Private a_consumptionClasses() As clsConsumptionClass
    Private a_prioritizationClasses() As clsSupplyPrioritizationClass
    Private a_requiredDaysOfSupply() As Double
    ''' <summary>
    ''' Requested quantity per supply type per day. A missing key reads as 0.0, and
    ''' setSupplyIncrement never stores a value of zero or less.
    ''' </summary>
    Private a_supplyIncrement() As Dictionary(Of clsSupplyType, Double)
    Private a_domains() As eGameObjectDomain
    ''' <summary>
    ''' Supplying log node per supply type per day; a missing key reads as Nothing.
    ''' </summary>
    Private a_logNodes() As Dictionary(Of clsSupplyType, clsLogNode)
    'the following arrays are only needed for units, so they aren't passed to the child classes; all already have internal var
    Private a_onhandQtyBySupplyType() As Dictionary(Of clsSupplyType, Double)

    ''' <summary>
    ''' Distance, travel time and fuel metrics per supply type for the on-hand stock. Unlike
    ''' quantities, zero is kept as an entry; the setters reject negatives.
    ''' </summary>
    Private a_distanceTraveredBySupplyType() As Dictionary(Of clsSupplyType, Double)
    Private a_travelTimeBySupplyType() As Dictionary(Of clsSupplyType, Double)
    Private a_fuelExpendedBySupplyType() As Dictionary(Of clsSupplyType, Double)


    '---------------------------------------------------------------------------------['
    ' Method: New                                                                      '
    ' Purpose: Instantiates a new clsUnitScript object with arrays sized by the        '
    '     number of days.                                                              '
    '---------------------------------------------------------------------------------'
    Public Sub New(ByVal numDays As Integer)
        ' clsMain.dataManager must already hold "SYSTEM GENERATED" entries in Postures,
        ' ConsumptionClasses and SupplyPrioritizationClasses, because initializeArrays looks
        ' them up for every day.
        initializeArrays(numDays)
    End Sub

    '---------------------------------------------------------------------------------['
    ' Method: setLocation                                                              '
    ' Purpose: Sets the location for the specified day.                                '
    '---------------------------------------------------------------------------------'
    Public Sub setLocation(ByVal day As Integer, ByVal val As clsCoordinate)
        a_locations(day) = val
    End Sub

    '---------------------------------------------------------------------------------['
    ' Method: getLocation                                                              '
    ' Purpose: Gets the location for the specified day.                                '
    '---------------------------------------------------------------------------------'
    Public Function getLocation(ByVal day As Integer) As clsCoordinate
        Return a_locations(day)
    End Function

    '---------------------------------------------------------------------------------['
    ' Method: setStrength                                                              '
    ' Purpose: Sets the strength for the specified day.                                '
    '---------------------------------------------------------------------------------'
    Public Sub setStrength(ByVal day As Integer, ByVal val As Double)
        a_strengths(day) = val
    End Sub

    '---------------------------------------------------------------------------------['
    ' Method: getStrength                                                              '
    ' Purpose: Gets the strength for the specified day.                                '
    '---------------------------------------------------------------------------------'
    Public Function getStrength(ByVal day As Integer) As Double
        Return a_strengths(day)
    End Function

    '---------------------------------------------------------------------------------['
    ' Method: setPosture                                                               '
    ' Purpose: Sets the posture for the specified day.                                 '
    '---------------------------------------------------------------------------------'
    Public Sub setPosture(ByVal day As Integer, ByVal val As clsPosture)
        a_posture(day) = val
    End Sub

    '---------------------------------------------------------------------------------['
    ' Method: getPosture                                                               '
    ' Purpose: Gets the posture for the specified day.                                 '
    '---------------------------------------------------------------------------------'
    Public Function getPosture(ByVal day As Integer) As clsPosture
        Return a_posture(day)
    End Function

    '---------------------------------------------------------------------------------['
    ' Method: setConsumptionClass                                                      '
    ' Purpose: Sets the consumption class for the specified day.                       '
    '---------------------------------------------------------------------------------'
    Public Sub setConsumptionClass(ByVal day As Integer, ByVal val As clsConsumptionClass)
        a_consumptionClasses(day) = val
    End Sub

    '---------------------------------------------------------------------------------['
    ' Method: getConsumptionClass                                                      '
    ' Purpose: Gets the consumption class for the specified day.                       '
    '---------------------------------------------------------------------------------'
    Public Function getConsumptionClass(ByVal day As Integer) As clsConsumptionClass
        Return a_consumptionClasses(day)
    End Function

    '---------------------------------------------------------------------------------['
    ' Method: setPrioritizationClass                                                   '
    ' Purpose: Sets the supply prioritization class for the specified day.             '
    '---------------------------------------------------------------------------------'

    Public Sub setPrioritizationClass(ByVal day As Integer, ByVal val As clsSupplyPrioritizationClass)
        a_prioritizationClasses(day) = val
    End Sub

    '---------------------------------------------------------------------------------['
    ' Method: getPrioritizationClass                                                   '
    ' Purpose: Gets the supply prioritization class for the specified day.             '
    '---------------------------------------------------------------------------------'

    Public Function getPrioritizationClass(ByVal day As Integer) As clsSupplyPrioritizationClass
        Return a_prioritizationClasses(day)
    End Function

    '---------------------------------------------------------------------------------['
    ' Method: setRequiredDaysOfSupply                                                  '
    ' Purpose: Sets the number of required days of supply for the specified day.       '
    '---------------------------------------------------------------------------------'
    Public Sub setRequiredDaysOfSupply(ByVal day As Integer, ByVal val As Double)
        a_requiredDaysOfSupply(day) = val
    End Sub

    '---------------------------------------------------------------------------------['
    ' Method: getRequiredDaysOfSupply                                                  '
    ' Purpose: Gets the number of required days of supply for the specified day.       '
    '---------------------------------------------------------------------------------'
    Public Function getRequiredDaysOfSupply(ByVal day As Integer) As Double
        Return a_requiredDaysOfSupply(day)
    End Function

    '---------------------------------------------------------------------------------['
    ' Method: getSupplyIncrement                                                       '
    ' Purpose: Gets the requested quantity of the given supply type at the given time  '
    '---------------------------------------------------------------------------------'
    Public Function getSupplyIncrement(ByVal day As Integer, ByVal supplyType As clsSupplyType) As Double
        ' A supply type with no entry reads as 0.0 rather than throwing.
        If a_supplyIncrement(day).ContainsKey(supplyType) Then
            Return a_supplyIncrement(day)(supplyType)
        Else
            Return 0.0
        End If
    End Function

    ''' <summary>
    ''' Returns the stored dictionary itself, so changes made by the caller change this day's
    ''' script.
    ''' </summary>
    Public Function getSupplyIncrements(day As Integer) As Dictionary(Of clsSupplyType, Double)
        Return a_supplyIncrement(day)
    End Function
    '---------------------------------------------------------------------------------['
    ' Method: setSupplyIncrement                                                       '
    ' Purpose: Sets the requested quantity of the given supply type at the given time  '
    '---------------------------------------------------------------------------------'
    Public Sub setSupplyIncrement(ByVal day As Integer, ByVal supplyType As clsSupplyType, ByVal qty As Double)
        ' Remove does nothing when the key is absent, so this works as insert-or-replace. A
        ' quantity of zero or less leaves no entry, which reads back as 0.0.
        a_supplyIncrement(day).Remove(supplyType)
        If qty > 0.0 Then a_supplyIncrement(day).Add(supplyType, qty)
    End Sub
    Public Sub setSupplyIncrements(ByVal day As Integer, ByVal onhandDict As Dictionary(Of clsSupplyType, Double))
        ' Stores the caller's dictionary, not a copy. Later setSupplyIncrement calls for this
        ' day modify that same dictionary.
        a_supplyIncrement(day) = onhandDict
    End Sub

    '---------------------------------------------------------------------------------['
    ' Method: setDomain                                                                '
    ' Purpose: Sets the domain for the specified day.                                  '
    '---------------------------------------------------------------------------------'
    Public Sub setDomain(ByVal day As Integer, ByVal val As eGameObjectDomain)
        a_domains(day) = val
    End Sub

    '---------------------------------------------------------------------------------['
    ' Method: getDomain                                                                '
    ' Purpose: Gets the domain for the specified day.                                  '
    '---------------------------------------------------------------------------------'
    Public Function getDomain(ByVal day As Integer) As eGameObjectDomain
        Return a_domains(day)
    End Function

    '---------------------------------------------------------------------------------['
    ' Method: getSupplyingLogNode                                                      '
    ' Purpose: Gets the sourcing logistic node that the unit is assigned to for the   '
    '   specified day.                                                                '
    '---------------------------------------------------------------------------------'
    Public Function getSupplyingLogNodeBySupplyType(ByVal day As Integer, ByVal supplyType As clsSupplyType) As clsLogNode
        If a_logNodes(day).ContainsKey(supplyType) Then
            Return a_logNodes(day)(supplyType)
        Else
            Return Nothing
        End If

    End Function

    '---------------------------------------------------------------------------------['
    ' Method: setSupplyingLogNode                                                      '
    ' Purpose: Sets the sourcing logistic node that the unit is assigned to for the    '
    '   specified day.                                                                '
    '---------------------------------------------------------------------------------'
    Public Sub setSupplyingLogNodeBySupplyType(ByVal day As Integer, ByVal supplyType As clsSupplyType, ByVal supplyingLogNode As clsLogNode)
        ' Remove then Add replaces any earlier node for this supply type instead of throwing
        ' on a duplicate key.
        a_logNodes(day).Remove(supplyType)
        a_logNodes(day).Add(supplyType, supplyingLogNode)
    End Sub

    ''' <summary>
    ''' Default property, so script(day) returns that day's supply-type-to-node dictionary. The
    ''' setter stores the given dictionary as it is.
    ''' </summary>
    Default Friend Property SupplyingLogNodes(ByVal time As Integer) As Dictionary(Of clsSupplyType, clsLogNode)
        Get
            Return a_logNodes(time)
        End Get
        Set(value As Dictionary(Of clsSupplyType, clsLogNode))
            a_logNodes(time) = value
        End Set
    End Property


    ''' <summary>
    ''' Getter and setter hand over the dictionary itself; setOnHand then modifies it in place.
    ''' </summary>
    Friend Property OnHands(ByVal time As Integer) As Dictionary(Of clsSupplyType, Double)
        'initialize the on-hand total array.  These values will not change day to day, so no need to propagate in NextDay method
        Get
            Return a_onhandQtyBySupplyType(time)
        End Get
        Set(value As Dictionary(Of clsSupplyType, Double))
            a_onhandQtyBySupplyType(time) = value
        End Set
    End Property

    ''' <summary>
    ''' Same rule as setSupplyIncrement: a quantity of zero or less removes the entry, and
    ''' getOnHand then returns 0.0.
    ''' </summary>
    Friend Sub setOnHand(ByVal time As Integer, ByVal supplyType As clsSupplyType, ByVal qty As Double)
        OnHands(time).Remove(supplyType)
        If qty > 0.0 Then OnHands(time).Add(supplyType, qty)
    End Sub

    Public Function getOnHand(ByVal time As Integer, ByVal supplyType As clsSupplyType) As Double
        If OnHands(time).ContainsKey(supplyType) Then
            Return OnHands(time)(supplyType)
        Else
            Return 0.0
        End If
    End Function

    Friend Property OnHandDistance(ByVal time As Integer) As Dictionary(Of clsSupplyType, Double)
        Get
            Return a_distanceTraveredBySupplyType(time)
        End Get
        Set(value As Dictionary(Of clsSupplyType, Double))
            a_distanceTraveredBySupplyType(time) = value
        End Set
    End Property

    ''' <summary>
    ''' The old entry is removed before the range check. A negative distance therefore throws
    ''' with the previous value for that supply type already gone. Zero is stored.
    ''' </summary>
    Friend Sub setOnHandDistance(ByVal time As Integer, ByVal supplyType As clsSupplyType, ByVal distanceKm As Double)
        OnHandDistance(time).Remove(supplyType)
        If distanceKm < 0.0 Then Throw New ArgumentOutOfRangeException("clsUnit.OnHandDistance", "Cannot set unit's distance metric of its on hand less than zero. Supply type: " & supplyType.ToString)

        OnHandDistance(time).Add(supplyType, distanceKm)

    End Sub

    Public Function getOnHandDistance(ByVal time As Integer, ByVal supplyType As clsSupplyType) As Double
        If OnHandDistance(time).ContainsKey(supplyType) Then
            Return OnHandDistance(time)(supplyType)
        Else
            Return 0.0
        End If
    End Function

    Friend Property OnHandTravelTime(ByVal time As Integer) As Dictionary(Of clsSupplyType, Double)
        Get
            Return a_travelTimeBySupplyType(time)
        End Get
        Set(value As Dictionary(Of clsSupplyType, Double))
            a_travelTimeBySupplyType(time) = value
        End Set
    End Property

    ''' <summary>
    ''' Same order as setOnHandDistance: a negative duration throws after the old entry has been
    ''' removed.
    ''' </summary>
    Friend Sub setOnHandTravelTime(ByVal time As Integer, ByVal supplyType As clsSupplyType, ByVal durationHours As Double)
        OnHandTravelTime(time).Remove(supplyType)
        If durationHours < 0.0 Then Throw New ArgumentOutOfRangeException("clsUnit.OnHandTravelTime", "Cannot set unit's time metric of its on hand less than zero. Supply type: " & supplyType.ToString)

        OnHandTravelTime(time).Add(supplyType, durationHours)
    End Sub

    Public Function getOnHandTravelTime(ByVal time As Integer, ByVal supplyType As clsSupplyType) As Double
        If OnHandTravelTime(time).ContainsKey(supplyType) Then
            Return OnHandTravelTime(time)(supplyType)
        Else
            Return 0.0
        End If
    End Function

    Friend Property OnHandFuelSpent(ByVal time As Integer) As Dictionary(Of clsSupplyType, Double)
        Get
            Return a_fuelExpendedBySupplyType(time)
        End Get
        Set(value As Dictionary(Of clsSupplyType, Double))
            a_fuelExpendedBySupplyType(time) = value
        End Set
    End Property

    ''' <summary>
    ''' Same order as setOnHandDistance: a negative volume throws after the old entry has been
    ''' removed.
    ''' </summary>
    Friend Sub setOnHandFuelSpent(ByVal time As Integer, ByVal supplyType As clsSupplyType, ByVal volumeLiters As Double)
        OnHandFuelSpent(time).Remove(supplyType)
        If volumeLiters < 0.0 Then Throw New ArgumentOutOfRangeException("clsUnit.OnHandFuelSpent", "Cannot set unit's fuel metric of its on hand less than zero. Supply type: " & supplyType.ToString)

        OnHandFuelSpent(time).Add(supplyType, volumeLiters)
    End Sub

    Public Function getOnHandFuelSpent(ByVal time As Integer, ByVal supplyType As clsSupplyType) As Double
        If OnHandFuelSpent(time).ContainsKey(supplyType) Then
            Return OnHandFuelSpent(time)(supplyType)
        Else
            Return 0.0
        End If
    End Function

    '---------------------------------------------------------------------------------['
    ' Method: propagateStrength                                                        '
    ' Purpose: Resets the strength on the next day according to the current day        '
    '---------------------------------------------------------------------------------'
    Public Sub propagateStrength(ByVal fromTime As Integer)
        ' Overwrites every later day up to GameDuration - 1 with the value at fromTime,
        ' discarding edits already made to those days. The bound comes from
        ' clsMain.dataManager.GameDuration, not the array size, so the script needs numDays of
        ' at least GameDuration. A fromTime at or past the last day changes nothing.
        For time As Integer = fromTime + 1 To clsMain.dataManager.GameDuration - 1
            a_strengths(time) = a_strengths(fromTime)
        Next

    End Sub

    '---------------------------------------------------------------------------------['
    ' Method: propagatePosture                                                         '
    ' Purpose: Resets the posture on the next day according to the current day         '
    '---------------------------------------------------------------------------------'
    Public Sub propagatePosture(ByVal fromTime As Integer)
        ' Same overwrite rule and bounds as propagateStrength.
        For time As Integer = fromTime + 1 To clsMain.dataManager.GameDuration - 1
            a_posture(time) = a_posture(fromTime)
        Next

    End Sub

    '---------------------------------------------------------------------------------['
    ' Method: propagateDomain                                                          '
    ' Purpose: Resets the domain on the next day according to the current day          '
    '---------------------------------------------------------------------------------'
    Public Sub propagateDomain(ByVal fromTime As Integer)
        ' Same overwrite rule and bounds as propagateStrength.
        For time As Integer = fromTime + 1 To clsMain.dataManager.GameDuration - 1
            a_domains(time) = a_domains(fromTime)
        Next

    End Sub

    '---------------------------------------------------------------------------------['
    ' Method: propagateconsumptionClass                                                '
    ' Purpose: Resets the consumptionClass on the next day according to the current    '
    '---------------------------------------------------------------------------------'
    Public Sub propagateConsumptionClass(ByVal fromTime As Integer)
        ' Same overwrite rule and bounds as propagateStrength.
        For time As Integer = fromTime + 1 To clsMain.dataManager.GameDuration - 1
            a_consumptionClasses(time) = a_consumptionClasses(fromTime)
        Next

    End Sub

    '---------------------------------------------------------------------------------['
    ' Method: propagateLocation                                                        '
    ' Purpose: Resets the location on the next day according to the current day        '
    '---------------------------------------------------------------------------------'
    Public Sub propagateLocation(ByVal fromTime As Integer)
        ' Each later day gets its own clsCoordinate built from the longitude and latitude at
        ' fromTime, so editing one day's location does not move the others. A Nothing location
        ' is copied as Nothing.
        For time As Integer = fromTime + 1 To clsMain.dataManager.GameDuration - 1
            If a_locations(fromTime) IsNot Nothing Then
                a_locations(time) = New clsCoordinate(a_locations(fromTime).Longitude, a_locations(fromTime).Latitude)
            Else
                a_locations(time) = Nothing
            End If
        Next

    End Sub

    '---------------------------------------------------------------------------------['
    ' Method: propagateReqdDOS                                                         '
    ' Purpose: Resets the required DOS  on the next day according to the current day   '
    '---------------------------------------------------------------------------------'
    Public Sub propagateReqdDOS(ByVal fromTime As Integer)
        ' Same overwrite rule and bounds as propagateStrength.
        For time As Integer = fromTime + 1 To clsMain.dataManager.GameDuration - 1
            a_requiredDaysOfSupply(time) = a_requiredDaysOfSupply(fromTime)
        Next

    End Sub

    '---------------------------------------------------------------------------------['
    ' Method: propagatePrioritizationClass                                             '
    ' Purpose: Resets the supply prioritization class on the next day according to the '
    '     current day.                                                                '
    '---------------------------------------------------------------------------------'
    Public Sub propagatePrioritizationClass(ByVal fromTime As Integer)
        ' Same overwrite rule and bounds as propagateStrength.
        For time As Integer = fromTime + 1 To clsMain.dataManager.GameDuration - 1
            a_prioritizationClasses(time) = a_prioritizationClasses(fromTime)
        Next

    End Sub

    '---------------------------------------------------------------------------------['
    ' Method: propagateResupplyInfo                                                    '
    ' Purpose: Resets the supplying log nodes on the following days according to the   '
    '     given day                                                                   '
    '---------------------------------------------------------------------------------'
    Public Sub propagateResupplyInfo(ByVal fromTime As Integer)
        ' Each later day gets a fresh dictionary, so setting a node on one day leaves the
        ' other days alone. The clsLogNode objects themselves are shared.
        For time As Integer = fromTime + 1 To clsMain.dataManager.GameDuration - 1
            a_logNodes(time) = New Dictionary(Of clsSupplyType, clsLogNode)
            For Each entry In a_logNodes(fromTime)
                a_logNodes(time).Add(entry.Key, entry.Value)
            Next
        Next

    End Sub

    '---------------------------------------------------------------------------------['
    ' Method: propagateScript                                                          '
    ' Purpose: Resets the location, strength, posture, classes, required DOS, domain   '
    '     and supplying log nodes on the following days according to the given day    '
    '---------------------------------------------------------------------------------'
    Public Sub propagateScript(ByVal fromTime As Integer)
        ' Does in one pass what the separate propagate methods do, with the same bounds.
        ' Supply increments and the on-hand quantity, distance, time and fuel dictionaries are
        ' not carried forward.
        For time As Integer = fromTime + 1 To clsMain.dataManager.GameDuration - 1
            If a_locations(fromTime) IsNot Nothing Then
                a_locations(time) = New clsCoordinate(a_locations(fromTime).Longitude, a_locations(fromTime).Latitude)
            Else
                a_locations(time) = Nothing
            End If

            a_strengths(time) = a_strengths(fromTime)

            a_posture(time) = a_posture(fromTime)

            a_consumptionClasses(time) = a_consumptionClasses(fromTime)

            a_prioritizationClasses(time) = a_prioritizationClasses(fromTime)

            a_requiredDaysOfSupply(time) = a_requiredDaysOfSupply(fromTime)


            a_domains(time) = a_domains(fromTime)

            a_logNodes(time) = New Dictionary(Of clsSupplyType, clsLogNode)
            For Each entry In a_logNodes(fromTime)
                a_logNodes(time).Add(entry.Key, entry.Value)
            Next
        Next

    End Sub


    'initialize the on-hand total array.  These values will not change day to day, so no need to propagate in NextDay method
    Private Sub initializeArrays(ByVal numDays As Integer)

        ' ReDim with upper bound numDays gives numDays + 1 slots, 0 through numDays. The loop
        ' below fills only 0 through numDays - 1.
        ReDim Me.a_locations(numDays)
        ReDim Me.a_strengths(numDays)
        ReDim Me.a_posture(numDays)
        ReDim Me.a_consumptionClasses(numDays)
        ReDim Me.a_prioritizationClasses(numDays)
        ReDim Me.a_requiredDaysOfSupply(numDays)
        ReDim Me.a_supplyIncrement(numDays)
        ReDim Me.a_domains(numDays)
        ReDim Me.a_logNodes(numDays)
        ReDim Me.a_onhandQtyBySupplyType(numDays)

        ' These three get exactly numDays slots, 0 through numDays - 1, so index numDays is
        ' out of range here but not in the arrays above.
        ReDim Me.a_distanceTraveredBySupplyType(numDays - 1)
        ReDim Me.a_travelTimeBySupplyType(numDays - 1)
        ReDim Me.a_fuelExpendedBySupplyType(numDays - 1)

        'initialize each element of the array of lists
        For i As Integer = 0 To numDays - 1
            Me.a_locations(i) = Nothing
            Me.a_strengths(i) = 0.0
            ' Every day starts with the default posture and classes, looked up by name from
            ' clsMain.dataManager for each day.
            Me.a_posture(i) = clsMain.dataManager.Postures("SYSTEM GENERATED")
            Me.a_consumptionClasses(i) = clsMain.dataManager.ConsumptionClasses("SYSTEM GENERATED") 'placeholder for first instantiation
            Me.a_prioritizationClasses(i) = clsMain.dataManager.SupplyPrioritizationClasses("SYSTEM GENERATED") 'placeholder for first instantiation
            Me.a_requiredDaysOfSupply(i) = 0.0
            Me.a_supplyIncrement(i) = New Dictionary(Of clsSupplyType, Double)
            ' Domain starts as SHORE until a script sets it.
            Me.a_domains(i) = eGameObjectDomain.SHORE
            Me.a_logNodes(i) = New Dictionary(Of clsSupplyType, clsLogNode)
            Me.a_onhandQtyBySupplyType(i) = New Dictionary(Of clsSupplyType, Double)

            Me.a_distanceTraveredBySupplyType(i) = New Dictionary(Of clsSupplyType, Double)
            Me.a_travelTimeBySupplyType(i) = New Dictionary(Of clsSupplyType, Double)
            Me.a_fuelExpendedBySupplyType(i) = New Dictionary(Of clsSupplyType, Double)

        Next
    End Sub

End Class
