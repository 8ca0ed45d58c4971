''' <summary>
''' Holds one operating configuration of a transportation asset type: fuel type, efficiency, speed,
''' range, per-supply maximum loads, excluded network modes and a back-reference to the owning type.
''' Range and speed are tied by a 24-hour rule, range at most speed times 24, and the setters store
''' a clamped value before throwing when it is broken.
''' </summary>
Public Class clsTransportationConfiguration
	Inherits clsGameObject

	Private c_FuelType As clsSupplyType
	Private d_FuelEfficiency As Double
	Private d_AvgSpeed As Double = 0.0
	Private d_MaxRange As Double = 0.0
	Private c_MaxLoad As Dictionary(Of clsSupplyType, Double)
	Private c_domainExclusions As New Generic.List(Of Enumerations.clsEnumerations.eNetworkMode)
	Private c_parentTransportationAsset As clsTransportationAssetType

	''' <summary>
	''' Speed is written to the field directly; the defaults pass the range check, 300 against 80
	''' times 24.
	''' </summary>
	Public Sub New()
		MyBase.New()
		c_MaxLoad = New Dictionary(Of clsSupplyType, Double)
		Me.FuelEfficiency = 10.0
		Me.d_AvgSpeed = 80.0
		Me.MaxRange = 300.0
	End Sub

	Public Sub New(ByVal name As String, ByVal description As String, ByVal fuelType As clsSupplyType, ByVal fuelEfficiency As Double, ByVal averageSpeed As Double, ByVal maxLoads As Dictionary(Of clsSupplyType, Double), ByVal maxRange As Double)
		Me.New()
		Me.Name = name
		Me.Description = description
		' A fuel type whose class is not fuel is silently dropped, leaving FuelType Nothing.
		If fuelType IsNot Nothing AndAlso fuelType.IsFuel = True Then Me.FuelType = fuelType
		Me.FuelEfficiency = fuelEfficiency
		' Assigned to the field so the new speed is not checked against the default range of 300;
		' the MaxRange setter then checks the new range against it.
		Me.d_AvgSpeed = averageSpeed
		Me.MaxRange = maxRange
		' A supplied dictionary is stored as is, not copied, so MaxLoad changes show in the
		' caller's dictionary.
		If maxLoads Is Nothing Then
			Me.MaxLoads = New Dictionary(Of clsSupplyType, Double)
		Else
			Me.MaxLoads = maxLoads
		End If
	End Sub

	Public Overrides ReadOnly Property className As String
		Get
			Return "clsTransportationOpMode"
		End Get
	End Property

	Public Property TransportationAssetType As clsTransportationAssetType
		Get
			Return c_parentTransportationAsset
		End Get
		Set(value As clsTransportationAssetType)
			c_parentTransportationAsset = value
		End Set
	End Property

	Public Property DomainExclusions As Generic.List(Of Enumerations.clsEnumerations.eNetworkMode)
		Get
			Return c_domainExclusions
		End Get
		Set(ByVal value As Generic.List(Of Enumerations.clsEnumerations.eNetworkMode))
			' Nothing clears the list instead of being stored, so the getter never returns
			' Nothing.
			If value Is Nothing Then
				c_domainExclusions.Clear()
			Else
				c_domainExclusions = value
			End If
		End Set
	End Property

	Public Property FuelType() As clsSupplyType
		Get
			Return c_FuelType
		End Get
		Set(ByVal value As clsSupplyType)
			c_FuelType = value
		End Set
	End Property

	Public Property FuelEfficiency() As Double
		Get
			Return d_FuelEfficiency
		End Get
		Set(ByVal value As Double)
			If value <= 0.0 Then
				Throw New ArgumentOutOfRangeException("fuelEfficiency", "Fuel efficiency must be strictly positive.")
			Else
				d_FuelEfficiency = value
			End If
		End Set
	End Property

	Public Property AvgSpeed As Double
		Get
			Return d_AvgSpeed
		End Get
		Set(value As Double)
			If value < 0.0 Then Throw New ArgumentOutOfRangeException("AvgSpeed", "Average speed must be positive.")
			' Clamps before throwing: with MaxRange 300, setting 10 stores 12.5 and then raises
			' the exception.
			If Me.MaxRange > value * 24.0 Then
				Me.d_AvgSpeed = Me.MaxRange / 24.0
				Throw New ArgumentOutOfRangeException("AvgSpeed", "Average speed over maximum range implies greater than 24 hour operations.")
			Else
				Me.d_AvgSpeed = value
			End If
		End Set
	End Property

	Public Property MaxRange() As Double
		Get
			Return d_MaxRange
		End Get
		Set(ByVal value As Double)
			If value < 0 Then Throw New ArgumentOutOfRangeException("MaxRange", "Maximum range of the transportation asset type must be positive.")
			' Clamps before throwing: with AvgSpeed 10, setting 300 stores 240 and then raises the
			' exception.
			If value > Me.AvgSpeed * 24 Then
				d_MaxRange = Me.AvgSpeed * 24.0
				Throw New ArgumentOutOfRangeException("MaxRange", "Maximum range at average speed implies greater than 24 hour operations.")
			Else
				d_MaxRange = value
			End If
		End Set
	End Property

	Default Public Property MaxLoad(ByVal supplyType As clsSupplyType) As Double
		Get
			If c_MaxLoad.ContainsKey(supplyType) Then Return c_MaxLoad(supplyType) Else Return 0.0
		End Get
		Set(ByVal value As Double)
			If value < 0.0 Then Throw New ArgumentOutOfRangeException("maxLoad", "Maximum load per supply class must be non-negative.")
			' Removing first then adding only positive values keeps the dictionary free of zero
			' entries; the getter returns 0.0 for absent types.
			c_MaxLoad.Remove(supplyType)
			If value > 0.0 Then c_MaxLoad.Add(supplyType, value)
		End Set
	End Property

	Private Property MaxLoads As Dictionary(Of clsSupplyType, Double)
		Get
			Return c_MaxLoad
		End Get
		Set(value As Dictionary(Of clsSupplyType, Double))
			c_MaxLoad = value
		End Set
	End Property

	Public Function efficiencyForLoad(ByVal supplyType As clsSupplyType, ByVal quantityToTransport As Double) As Double
		Return Me.FuelEfficiency * Math.Min(quantityToTransport, Me.MaxLoad(supplyType))
	End Function

	Public Function payloadPerFuel(ByVal supplyType As clsSupplyType, ByVal distance As Double) As Double
		If distance < 0 Then distance = -1.0 * distance
		If distance = 0 Then Return Double.PositiveInfinity
		Return Me.payloadDistancePerFuel(supplyType) / distance
	End Function

	''' <summary>
	''' Like the asset type's version but reads the category through the back-reference, so
	''' TransportationAssetType must be set first.
	''' </summary>
	Public Function payloadPerFuel(ByVal supplyType As clsSupplyType, ByVal routes As Generic.List(Of Adjudicators.clsRouteBase)) As Double
		Dim tmp As Double
		Dim d As Double

		tmp = Double.PositiveInfinity
		For Each route As Adjudicators.clsRouteBase In routes
			If tmp > route.Distance AndAlso route.TransportCategory = Me.TransportationAssetType.Category Then tmp = route.Distance
		Next

		d = Me.payloadPerFuel(supplyType, tmp)
		Return d
	End Function

	Public Function payloadDistancePerFuel(ByVal supplyType As clsSupplyType) As Double
		Return Me.MaxLoad(supplyType) * Me.FuelEfficiency
	End Function

	''' <summary>
	''' Also relies on the back-reference being set.
	''' </summary>
	Public Overrides Function ToString() As String
		Return Me.TransportationAssetType.Name & ": " & Me.Name
	End Function
End Class
