' Models a game unit whose day-by-day state lives in an associated unit script indexed by the
' inherited Day, plus a button that serves as its map icon. Nearly every property reads or writes
' the script entry for the current Day, so changing Day changes what they return. The supply cycle
' runs through consumeDaysSupply, which carries the previous day's on-hand figures forward and
' subtracts getSingleDayConsumption. getSupplyRequests turns any shortfall against
' RequiredDaysOfSupply into requests. receiveSupply adds deliveries and keeps quantity-weighted
' averages of distance, travel time and fuel per supply type.
Imports LAWST.Enumerations
Imports LAWST.Adjudicators

Public Class clsUnit
    Inherits clsScriptedGameObject
    'every unit has its own icon, so it can be put on the map
    Private WithEvents c_icon As Button
    Private s_iconFilename As String

    'a string to more accurately convey the type of unit that this icon represents
    '   more specific than by domain or role
    Private s_typeUnit As String

    'associated script
    Protected c_unitScript As clsUnitScript

    'levels of high the unit ranks the concern fo each class of supply
    '   may be different from levels found in the scripts, 
    '   but are assumed to be more generalized priority levels
    Protected c_supplyRequestLevel As Dictionary(Of clsSupplyType, Integer)

    Public Event locationHasChanged As EventHandler


#Region "Constructors"

    ''' <summary>
    ''' Chains to the scriptLength constructor with a script of length 1, then adds the empty
    ''' request-level dictionary that constructor does not create.
    ''' </summary>
    Public Sub New()
        Me.New(1)
        Me.c_supplyRequestLevel = New Dictionary(Of clsSupplyType, Integer)

    End Sub

    ''' <summary>
    ''' Builds the script, then a 32x32 flat button showing the default unknown-unit image,
    ''' stretched to fit.
    ''' </summary>
    Public Sub New(ByVal scriptLength As Integer)
        Me.c_unitScript = New clsUnitScript(scriptLength)

        'default icon (can change with public property)
        Me.c_icon = New Button
        Me.c_icon.BackgroundImage = My.Resources.unknownUnitIcon
        Me.c_icon.BackgroundImageLayout = ImageLayout.Stretch
        Me.c_icon.Width = 32
        Me.c_icon.Height = 32
        ' The icon starts hidden, and nothing in this class makes it visible.
        Me.c_icon.Visible = False

        Me.c_icon.FlatStyle = FlatStyle.Flat

        ' Storing the unit in Tag lets any handler that receives the button as sender get back to
        ' the owning unit.
        Me.c_icon.Tag = Me

    End Sub

#End Region

    Public Overrides ReadOnly Property className As String
        Get
            Return "clsUnit"
        End Get
    End Property

    ''' <summary>
    ''' True for clsLogNode and anything derived from it.
    ''' </summary>
    Public ReadOnly Property IsLogNode As Boolean
        Get
            Return TypeOf Me Is clsLogNode
        End Get
    End Property

    Public ReadOnly Property Icon() As Button
        Get
            Return Me.c_icon
        End Get
    End Property

    Public Property IconFilename() As String
        Get
            Return Me.s_iconFilename
        End Get
        Set(ByVal value As String)
            ' The old image is kept so it can be disposed once the replacement is in place. When
            ' the file is missing, the stored filename keeps its previous value but the image
            ' reverts to the default resource.
            Dim oldImage As Image = Me.c_icon.BackgroundImage
            If System.IO.File.Exists(value) Then
                Me.s_iconFilename = value
                ' Copying into a new Bitmap inside Using lets the loaded image be disposed right
                ' away, which releases the lock Image.FromFile holds on the file.
                Using loaded As Image = Image.FromFile(Me.s_iconFilename)
                    Me.c_icon.BackgroundImage = New Bitmap(loaded)
                End Using

            Else
                Me.c_icon.BackgroundImage = My.Resources.unknownUnitIcon

            End If
            If oldImage IsNot Nothing Then oldImage.Dispose()

        End Set
    End Property

    Public Property TypeUnit As String
        Get
            Return Me.s_typeUnit
        End Get
        Set(ByVal value As String)
            Me.s_typeUnit = value

            Me.NotifyPropertyChanged("TypeUnit")

        End Set
    End Property

    Public Property UnitScript As clsUnitScript
        Get
            Return Me.c_unitScript
        End Get
        Protected Set(value As clsUnitScript)
            Me.c_unitScript = value
            Me.NotifyPropertyChanged("UnitScript")
        End Set
    End Property

    ''' <summary>
    ''' Returns and stores the dictionary reference itself, so callers that edit it change this
    ''' unit's request levels directly; no change notification is raised.
    ''' </summary>
    Public Property OriginiationLevels As Dictionary(Of clsSupplyType, Integer)
        Get
            Return Me.c_supplyRequestLevel
        End Get
        Set(value As Dictionary(Of clsSupplyType, Integer))
            Me.c_supplyRequestLevel = value
        End Set
    End Property

    Public Property Location As clsCoordinate
        Get
            ' Reads the script's coordinate for the current Day; this may be Nothing, which
            ' Longitude and Latitude treat as 0.
            Return Me.UnitScript.getLocation(Day)
        End Get
        Set(ByVal value As clsCoordinate)
            Me.UnitScript.setLocation(Me.Day, value)
            Me.NotifyPropertyChanged("Location")
            Me.NotifyPropertyChanged("Longitude")
            Me.NotifyPropertyChanged("Latitude")

            ' The event fires after the change notifications, on every Location assignment,
            ' including those made through the Longitude and Latitude setters.
            RaiseEvent locationHasChanged(Me, New System.EventArgs)

        End Set
    End Property

    Public Property Longitude As Double
        Get
            If Me.Location Is Nothing Then
                ' A unit with no location for the day reports 0 rather than failing.
                Return 0

            Else
                Return Me.Location.Longitude

            End If
        End Get
        Set(value As Double)
            ' Builds a new coordinate instead of editing the current one, so the change goes
            ' through the Location setter and its event. For example, with latitude 10 and
            ' longitude 20, setting Longitude to 25 stores (10, 25). The latitude is 0 if no
            ' location exists yet.
            Dim c As New clsCoordinate
            c.Longitude = value
            c.Latitude = Me.Latitude

            Me.Location = c

            Me.NotifyPropertyChanged("Longitude")

        End Set
    End Property

    Public Property Latitude As Double
        Get
            If Me.Location Is Nothing Then
                Return 0

            Else
                Return Me.Location.Latitude

            End If
        End Get
        Set(value As Double)
            ' Mirrors the Longitude setter: the new latitude is paired with the current longitude,
            ' which is 0 when no location exists.
            Dim c As New clsCoordinate
            c.Latitude = value
            c.Longitude = Me.Longitude

            Me.Location = c

            Me.NotifyPropertyChanged("Latitude")

        End Set
    End Property

    Public Property Strength As Double
        Get
            Return Me.UnitScript.getStrength(Me.Day)
        End Get
        Set(value As Double)
            ' Strength is a fraction from 0 to 1 inclusive; it scales consumption in
            ' getSingleDayConsumption. An out-of-range value throws before any notification is
            ' raised.
            If value < 0 Or value > 1 Then
                Throw New ArgumentOutOfRangeException("Strength", "Strength must be between 0 and 1.")

            Else
                Me.UnitScript.setStrength(Me.Day, value)

            End If

            Me.NotifyPropertyChanged("Strength")

        End Set
    End Property


    Public Property Posture As clsPosture
        Get
            Return Me.UnitScript.getPosture(Me.Day)
        End Get
        Set(value As clsPosture)
            ' Unlike Strength or Domain, this setter and the ConsumptionClass and
            ' PrioritizationClass setters raise no change notification; listeners only hear of
            ' these properties when Day changes.
            Me.UnitScript.setPosture(Me.Day, value)
        End Set
    End Property

    Public Property ConsumptionClass As clsConsumptionClass
        Get
            Return Me.UnitScript.getConsumptionClass(Me.Day)
        End Get
        Set(value As clsConsumptionClass)
            Me.UnitScript.setConsumptionClass(Me.Day, value)
        End Set
    End Property

    Public Property PrioritizationClass As clsSupplyPrioritizationClass
        Get
            Return Me.UnitScript.getPrioritizationClass(Me.Day)
        End Get
        Set(value As clsSupplyPrioritizationClass)
            Me.UnitScript.setPrioritizationClass(Me.Day, value)
        End Set
    End Property

    Public Property RequiredDaysOfSupply As Double
        Get
            Return Me.UnitScript.getRequiredDaysOfSupply(Me.Day)
        End Get
        Set(value As Double)
            ' The value must not be negative because getSupplyRequests multiplies daily
            ' consumption by it to size the target stock.
            If value < 0 Then
                Throw New ArgumentOutOfRangeException("RequiredDaysOfSupply", "Value must be non-negative.")

            Else
                Me.UnitScript.setRequiredDaysOfSupply(Me.Day, value)

            End If

            Me.NotifyPropertyChanged("RequiredDaysOfSupply")

        End Set
    End Property

    ''' <summary>
    ''' As the Default property, this can be used as unit(supplyType) to reach the day's supply
    ''' increment for that type.
    ''' </summary>
    Default Public Property SupplyIncrement(ByVal supplyType As clsSupplyType) As Double
        Get
            Return Me.UnitScript.getSupplyIncrement(Me.Day, supplyType)
        End Get
        Set(ByVal value As Double)
            Me.UnitScript.setSupplyIncrement(Me.Day, supplyType, value)
        End Set
    End Property

    Public Property SupplyingLogNode(ByVal supplyType As clsSupplyType) As clsLogNode
        Get
            Return Me.UnitScript.getSupplyingLogNodeBySupplyType(Me.Day, supplyType)
        End Get
        Set(ByVal unit As clsLogNode)
            Me.UnitScript.setSupplyingLogNodeBySupplyType(Me.Day, supplyType, unit)
        End Set
    End Property
    Public ReadOnly Property SupplyingLogNodes As Dictionary(Of clsSupplyType, clsLogNode)
        Get
            ' Returns the script's dictionary for the current Day, not a copy.
            Return Me.UnitScript.SupplyingLogNodes(Me.Day)
        End Get
    End Property


    Public Property Domain As Enumerations.clsEnumerations.eGameObjectDomain
        Get

            Return Me.UnitScript.getDomain(Me.Day)
        End Get
        Set(value As Enumerations.clsEnumerations.eGameObjectDomain)
            Me.UnitScript.setDomain(Me.Day, value)

            Me.NotifyPropertyChanged("Domain")

        End Set
    End Property

    'On-Hand Supply Information
    ' Bottom level variable that is to be manipulated only in translating  
    ' incoming resupply

    Public Property OnHand(ByVal supplyType As clsSupplyType) As Double
        Get
            ' Raw on-hand quantity for the day. Within this class it is only written by
            ' receiveSupply and consumeDaysSupply, since the setter is Protected.
            Return Me.UnitScript.getOnHand(Me.Day, supplyType)
        End Get
        Protected Set(ByVal value As Double)
            Me.UnitScript.setOnHand(Me.Day, supplyType, value)
        End Set
    End Property

    Public Property OnHandDistance(ByVal supplyType As clsSupplyType) As Double
        Get
            Return Me.UnitScript.getOnHandDistance(Me.Day, supplyType)

        End Get
        Set(ByVal value As Double)
            Me.UnitScript.setOnHandDistance(Me.Day, supplyType, value)

        End Set
    End Property

    Public Property OnHandTravelTime(ByVal supplyType As clsSupplyType) As Double
        Get
            Return Me.UnitScript.getOnHandTravelTime(Me.Day, supplyType)
        End Get
        Set(ByVal value As Double)
            Me.UnitScript.setOnHandTravelTime(Me.Day, supplyType, value)

        End Set
    End Property

    Public Property OnHandFuelSpend(ByVal supplyType As clsSupplyType) As Double
        Get
            Return Me.UnitScript.getOnHandFuelSpent(Me.Day, supplyType)
        End Get
        Set(ByVal value As Double)
            Me.UnitScript.setOnHandFuelSpent(Me.Day, supplyType, value)
        End Set

    End Property

    ''' <summary>
    ''' Combines the supply types keyed in today's on-hand and supplying-log-node dictionaries with
    ''' those of the consumption class, then removes repeats with Distinct's default equality.
    ''' </summary>
    Protected Overridable Function knownSupplyTypes() As IEnumerable(Of clsSupplyType)
        Dim s As New List(Of clsSupplyType)
        s.AddRange(Me.UnitScript.OnHands(Me.Day).Keys)
        s.AddRange(Me.UnitScript.SupplyingLogNodes(Me.Day).Keys)
        s.AddRange(Me.ConsumptionClass.getSupplyTypes)
        Return s.Distinct

    End Function


    ''' <summary>
    ''' Each average is a quantity-weighted mean of old stock and the new delivery. For example, 10
    ''' on hand at distance 100 plus 30 received at distance 200 gives (10*100 + 30*200) / 40 = 175.
    ''' The averages must be computed before OnHand is increased because they use the old quantity.
    ''' </summary>
    Public Overridable Sub receiveSupply(ByRef supplyType As clsSupplyType, ByVal amount As Double, ByVal distance As Double, ByVal time As Double, ByVal avgFuelUsed As Double)
        If amount < 0 Then
            Throw New ArgumentOutOfRangeException("amount", "Unit method receiveSupply is intended only for supplies to be provided to the unit. Amount must be positive.")
        End If

        ' This guard skips the averages when both stock and delivery are zero, avoiding division
        ' by zero. A zero amount into existing stock leaves the averages unchanged.
        If Me.OnHand(supplyType) + amount > 0 Then
            Me.OnHandDistance(supplyType) = (Me.OnHand(supplyType) * Me.OnHandDistance(supplyType) + amount * distance) / (Me.OnHand(supplyType) + amount)
            Me.OnHandTravelTime(supplyType) = (Me.OnHand(supplyType) * Me.OnHandTravelTime(supplyType) + amount * time) / (Me.OnHand(supplyType) + amount)
            Me.OnHandFuelSpend(supplyType) = (Me.OnHand(supplyType) * Me.OnHandFuelSpend(supplyType) + amount * avgFuelUsed) / (Me.OnHand(supplyType) + amount)
        End If

        Me.OnHand(supplyType) += amount

    End Sub

    ''' <summary>
    ''' Returns, per supply type, the requirement matching the current posture by name, scaled by
    ''' Strength. For example, a requirement of 50 at strength 0.8 gives 40. The result is empty
    ''' when consumption class or posture is Nothing. Two requirements with the same supply type for
    ''' one posture make Dictionary.Add throw ArgumentException.
    ''' </summary>
    Public Function getSingleDayConsumption() As Dictionary(Of clsSupplyType, Double)
        Dim reqt As clsConsumptionClassReqt
        Dim Consumption As New Dictionary(Of clsSupplyType, Double)
        If Me.ConsumptionClass Is Nothing OrElse Me.Posture Is Nothing Then
            Return Consumption
        End If

        For Each reqt In Me.ConsumptionClass.Requirements
            If reqt.Posture.Name = Me.Posture.Name Then
                Consumption.Add(reqt.SupplyType, reqt.Requirement * Me.Strength)
            End If
        Next
        Return Consumption
    End Function

    Public Overridable Sub consumeDaysSupply()

        ' The entries for this day are replaced outright, so anything they held for this day is
        ' dropped. New dictionaries are built from the previous day's, so later edits to today
        ' leave yesterday's figures intact. On day 0 there is no previous day, so all four start
        ' empty.
        If Me.Day > 0 Then
            Me.UnitScript.OnHands(Me.Day) = New Dictionary(Of clsSupplyType, Double)(Me.UnitScript.OnHands(Me.Day - 1))
            Me.UnitScript.OnHandDistance(Me.Day) = New Dictionary(Of clsSupplyType, Double)(Me.UnitScript.OnHandDistance(Me.Day - 1))
            Me.UnitScript.OnHandTravelTime(Me.Day) = New Dictionary(Of clsSupplyType, Double)(Me.UnitScript.OnHandTravelTime(Me.Day - 1))
            Me.UnitScript.OnHandFuelSpent(Me.Day) = New Dictionary(Of clsSupplyType, Double)(Me.UnitScript.OnHandFuelSpent(Me.Day - 1))
        Else
            Me.UnitScript.OnHands(Me.Day) = New Dictionary(Of clsSupplyType, Double)
            Me.UnitScript.OnHandDistance(Me.Day) = New Dictionary(Of clsSupplyType, Double)
            Me.UnitScript.OnHandTravelTime(Me.Day) = New Dictionary(Of clsSupplyType, Double)
            Me.UnitScript.OnHandFuelSpent(Me.Day) = New Dictionary(Of clsSupplyType, Double)
        End If
        Dim demand As Dictionary(Of clsSupplyType, Double) = Me.getSingleDayConsumption

        For Each kvp As KeyValuePair(Of clsSupplyType, Double) In demand
            Dim s As clsSupplyType = kvp.Key
            ' Stock is floored at zero and any unmet demand is not recorded. For example, 30 on
            ' hand against a demand of 40 leaves 0.
            Me.OnHand(s) = Math.Max(0, Me.OnHand(s) - kvp.Value)
        Next

    End Sub

    ''' <summary>
    ''' For each consumed type, the request is daily consumption times RequiredDaysOfSupply minus on
    ''' hand, floored at zero. For example, consumption 40, 3 days required and 70 on hand gives 50.
    ''' Only positive amounts become requests, each carrying its request level from
    ''' OriginiationLevels and the daily consumption.
    ''' </summary>
    Public Overridable Function getSupplyRequests() As List(Of clsSupplyRequest)

        Dim request As List(Of clsSupplyRequest) = New List(Of clsSupplyRequest)
        If Me.ConsumptionClass Is Nothing OrElse Me.Posture Is Nothing Then
            Return request
        End If
        Dim consumption As Dictionary(Of clsSupplyType, Double) = Me.getSingleDayConsumption

        For Each kvp As KeyValuePair(Of clsSupplyType, Double) In consumption
            Dim s As clsSupplyType = kvp.Key
            Dim amt As Double = Math.Max(0, kvp.Value * Me.RequiredDaysOfSupply - Me.OnHand(s))
            If amt > 0 Then
                request.Add(New clsSupplyRequest(Me, s, amt, Me.OriginiationLevels(s), kvp.Value))
            End If
        Next
        Return request
    End Function

    ''' <summary>
    ''' When the base class reports a Day change, the per-day properties are re-announced so bound
    ''' views refresh. Location itself is not re-announced, only Latitude and Longitude.
    ''' Notifications raised here reach this handler again but are ignored because their name is not
    ''' "Day".
    ''' </summary>
    Private Sub catchTimeChangeEvent(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) Handles MyBase.PropertyChanged
        If e.PropertyName = "Day" Then
            Me.NotifyPropertyChanged("Latitude")
            Me.NotifyPropertyChanged("Longitude")
            Me.NotifyPropertyChanged("Strength")
            Me.NotifyPropertyChanged("RequiredDaysOfSupply")
            Me.NotifyPropertyChanged("Domain")
            Me.NotifyPropertyChanged("Posture")
            Me.NotifyPropertyChanged("ConsumptionClass")
            Me.NotifyPropertyChanged("PrioritizationClass")

        End If
    End Sub

    ''' <summary>
    ''' This and each propagate method below pass the current Day to the script method of the same
    ''' name; the unit adds no logic of its own.
    ''' </summary>
    Public Overridable Sub propagateScript()
        Me.UnitScript.propagateScript(Me.Day)

    End Sub

    Public Sub propagateStrength()
        Me.UnitScript.propagateStrength(Me.Day)
    End Sub

    Public Sub propagatePosture()
        Me.UnitScript.propagatePosture(Me.Day)
    End Sub

    Public Sub propagateDomain()
        Me.UnitScript.propagateDomain(Me.Day)
    End Sub

    Public Sub propagateConsumptionClass()
        Me.UnitScript.propagateConsumptionClass(Me.Day)
    End Sub

    Public Sub propagateLocation()
        Me.UnitScript.propagateLocation(Me.Day)
    End Sub

    Public Sub propagateReqdDOS()
        Me.UnitScript.propagateReqdDOS(Me.Day)
    End Sub

    Public Sub propagatePrioritizationClass()
        Me.UnitScript.propagatePrioritizationClass(Me.Day)
    End Sub

    Public Sub propagateResupplyInfo()
        Me.UnitScript.propagateResupplyInfo(Me.Day)
    End Sub

End Class
