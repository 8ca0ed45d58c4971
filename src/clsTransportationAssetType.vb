''' <summary>
''' Describes a transportation asset type by name, category and daily availability, and owns a list
''' of configurations whose first entry is the default. Fuel, speed, range, load and
''' domain-exclusion properties forward to that default configuration, returning Nothing or zero and
''' ignoring writes when the list is empty. The payload functions combine maximum load and fuel
''' efficiency, divided by a distance taken directly or from the shortest route of this category.
''' </summary>
Public Class clsTransportationAssetType
	Inherits clsGameObject

	Private e_Category As Enumerations.clsEnumerations.eTransAssetCategory
	Private d_Availability As Double
	Private c_configs As New Generic.List(Of clsTransportationConfiguration)

	''' <summary>
	''' Validates availability before building the default configuration, whose constructor checks
	''' efficiency and the range-versus-speed rule; the configuration gets a back-reference to this
	''' type so it can read the category.
	''' </summary>
	Public Sub New(ByVal name As String, ByVal description As String, ByVal category As Enumerations.clsEnumerations.eTransAssetCategory, ByVal fuelType As clsSupplyType, ByVal fuelEfficiency As Double, ByVal averageSpeed As Double, ByVal availability As Double, ByVal maxLoads As Dictionary(Of clsSupplyType, Double), ByVal maxRange As Double)
		MyBase.New()
		Dim defaultConfig As clsTransportationConfiguration

		Me.Name = name
		Me.Description = description
		Me.Availability = availability
		Me.Category = category

		defaultConfig = New clsTransportationConfiguration("SYSTEM GENERATED", "", fuelType, fuelEfficiency, averageSpeed, maxLoads, maxRange)
		defaultConfig.TransportationAssetType = Me
		c_configs.Add(defaultConfig)
	End Sub

	Public Sub New()
		' Defaults of speed 80 and range 300 satisfy the 24-hour rule, since 80 times 24 is 1920.
		Me.New("", "", Enumerations.clsEnumerations.eTransAssetCategory.VEHICLE, Nothing, 10.0, 80.0, 8.0, Nothing, 300.0)
	End Sub

	Public Sub New(ByVal name As String, ByVal category As Enumerations.clsEnumerations.eTransAssetCategory, ByVal fuelType As clsSupplyType, ByVal fuelEfficiency As Double)
		Me.New(name, "", category, fuelType, fuelEfficiency, 80.0, 8.0, Nothing, 300.0)
	End Sub

	Public Overrides ReadOnly Property className As String
		Get
			Return "clsTransportationAssetType"
		End Get
	End Property

	Public Property Category() As Enumerations.clsEnumerations.eTransAssetCategory
		Get
			Return e_Category
		End Get
		Set(ByVal value As Enumerations.clsEnumerations.eTransAssetCategory)
			e_Category = value
		End Set
	End Property

	Public Property Availability As Double
		Get
			Return d_Availability
		End Get
		Set(ByVal value As Double)
			If value <= 0.0 Then
				Throw New ArgumentOutOfRangeException("availability", "Availability must be strictly positive.")
			Else
				d_Availability = value
			End If
		End Set
	End Property

	Public ReadOnly Property DefaultConfiguration() As clsTransportationConfiguration
		Get
			Return c_configs.FirstOrDefault
		End Get
	End Property

	''' <summary>
	''' Replacing the list also replaces the default, which is whatever comes first in the new list.
	''' </summary>
	Public Property Configurations() As Generic.List(Of clsTransportationConfiguration)
		Get
			Return c_configs
		End Get
		Set(ByVal value As Generic.List(Of clsTransportationConfiguration))
			c_configs = value
		End Set
	End Property

	Public Property DomainExclusions As Generic.List(Of Enumerations.clsEnumerations.eNetworkMode)
		Get
			If Me.DefaultConfiguration Is Nothing Then Return Nothing Else Return Me.DefaultConfiguration.DomainExclusions
		End Get
		Set(ByVal value As Generic.List(Of Enumerations.clsEnumerations.eNetworkMode))
			If Me.DefaultConfiguration IsNot Nothing Then Me.DefaultConfiguration.DomainExclusions = value
		End Set
	End Property

	Public Property FuelType As clsSupplyType
		Get
			If Me.DefaultConfiguration Is Nothing Then Return Nothing Else Return Me.DefaultConfiguration.FuelType
		End Get
		Set(value As clsSupplyType)
			If Me.DefaultConfiguration IsNot Nothing Then Me.DefaultConfiguration.FuelType = value
		End Set
	End Property

	Public Property FuelEfficiency As Double
		Get
			If Me.DefaultConfiguration Is Nothing Then Return 0.0 Else Return Me.DefaultConfiguration.FuelEfficiency
		End Get
		Set(value As Double)
			If Me.DefaultConfiguration IsNot Nothing Then Me.DefaultConfiguration.FuelEfficiency = value
		End Set
	End Property

	Public Property AvgSpeed As Double
		Get
			If Me.DefaultConfiguration Is Nothing Then Return 0.0 Else Return Me.DefaultConfiguration.AvgSpeed
		End Get
		Set(value As Double)
			' The 24-hour rule is checked here before forwarding, so an invalid speed is rejected
			' with nothing stored; e.g. with MaxRange 300, a speed of 10 allows only 240 and
			' throws.
			If Me.DefaultConfiguration Is Nothing Then Exit Property
			If value < 0.0 Then Throw New ArgumentOutOfRangeException("AvgSpeed", "Average speed must be positive.")
			If Me.MaxRange > value * 24.0 Then Throw New ArgumentOutOfRangeException("AvgSpeed", "Average speed over maximum range implies greater than 24 hour operations.")
			Me.DefaultConfiguration.AvgSpeed = value
		End Set
	End Property

	Public Property MaxRange() As Double
		Get
			If Me.DefaultConfiguration Is Nothing Then Return 0.0 Else Return Me.DefaultConfiguration.MaxRange
		End Get
		Set(ByVal value As Double)
			' Same 24-hour rule from the range side: with AvgSpeed 80, ranges up to 1920 are
			' accepted.
			If Me.DefaultConfiguration Is Nothing Then Exit Property
			If value < 0 Then Throw New ArgumentOutOfRangeException("MaxRange", "Maximum range of the transportation asset type must be positive.")
			If value > Me.AvgSpeed * 24 Then Throw New ArgumentOutOfRangeException("MaxRange", "Maximum range at average speed implies greater than 24 hour operations.")
			Me.DefaultConfiguration.MaxRange = value
		End Set
	End Property

	Default Public Property MaxLoad(ByVal supplyType As clsSupplyType) As Double
		Get
			If Me.DefaultConfiguration Is Nothing Then Return 0.0 Else Return Me.DefaultConfiguration.MaxLoad(supplyType)
		End Get
		Set(ByVal value As Double)
			If Me.DefaultConfiguration Is Nothing Then Exit Property
			If value < 0.0 Then Throw New ArgumentOutOfRangeException("maxLoad", "Maximum load per supply class must be non-negative.")
			Me.DefaultConfiguration.MaxLoad(supplyType) = value
		End Set
	End Property

	''' <summary>
	''' Load is capped at the maximum for that supply type, e.g. efficiency 10, max load 5 and
	''' quantity 8 give 50.
	''' </summary>
	Public Function efficiencyForLoad(ByVal supplyType As clsSupplyType, ByVal quantityToTransport As Double) As Double
		Return Me.FuelEfficiency * Math.Min(quantityToTransport, Me.MaxLoad(supplyType))
	End Function

	Public Function payloadPerFuel(ByVal supplyType As clsSupplyType, ByVal distance As Double) As Double
		' Distance sign is ignored and zero distance yields infinity; with max load 5, efficiency
		' 10 and distance 25 the result is 2.
		If distance < 0 Then distance = -1.0 * distance
		If distance = 0 Then Return Double.PositiveInfinity
		Return Me.payloadDistancePerFuel(supplyType) / distance
	End Function

	Public Function payloadPerFuel(ByVal supplyType As clsSupplyType, ByVal routes As Generic.List(Of Adjudicators.clsRouteBase)) As Double
		Dim tmp As Double
		Dim d As Double

		' Only routes of this asset type's category count and the shortest is used; with no such
		' route the distance stays infinite and the result is 0.
		tmp = Double.PositiveInfinity
		For Each route As Adjudicators.clsRouteBase In routes
			If tmp > route.Distance AndAlso route.TransportCategory = Me.Category Then tmp = route.Distance
		Next

		d = Me.payloadPerFuel(supplyType, tmp)
		Return d
	End Function

	''' <summary>
	''' Product of maximum load and fuel efficiency; zero for supply types with no load entry.
	''' </summary>
	Public Function payloadDistancePerFuel(ByVal supplyType As clsSupplyType) As Double
		Return Me.MaxLoad(supplyType) * Me.FuelEfficiency
	End Function

End Class
