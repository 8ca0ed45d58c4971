''' <summary>
''' Tracks the hours left for a number of platforms of one transportation asset type: starting hours
''' are the type's Availability times the quantity, and Use deducts from them until they run out.
''' </summary>
Public Class clsTransAssetTypeDensity

	Private d_numPlatforms, d_hours As Double
	Private c_transAssetType As clsTransportationAssetType

	Public Sub New(ByRef transportationAsset As clsTransportationAssetType, ByVal quantity As Double)
		c_transAssetType = transportationAsset
		Me.Quantity = quantity
		Me.reset()
	End Sub

	Public Property Quantity() As Double
		Get
			Return d_numPlatforms
		End Get
		Set(ByVal value As Double)
			If value < 0.0 Then
				Throw New ArgumentOutOfRangeException("quantity", "Quantity must be positive.")
			Else
				d_numPlatforms = value
				' Changing quantity or asset type calls reset, discarding any hours already used.
				Me.reset()
			End If
		End Set
	End Property

	Public Property TransportationAssetType As clsTransportationAssetType
		Get
			Return c_transAssetType
		End Get
		Set(value As clsTransportationAssetType)
			c_transAssetType = value
			Me.reset()
		End Set
	End Property

	Public ReadOnly Property RemainingAvailableHours As Double
		Get
			Return d_hours
		End Get
	End Property

	Public ReadOnly Property UsedHours As Double
		Get
			Return Me.StartingAvailability - Me.RemainingAvailableHours
		End Get
	End Property

	Public ReadOnly Property StartingAvailability As Double
		Get
			Return c_transAssetType.Availability * d_numPlatforms
		End Get
	End Property


	''' <summary>
	''' Does nothing while no asset type is set, leaving the hours as they were.
	''' </summary>
	Public Sub reset()
		If c_transAssetType Is Nothing Then
		Else
			d_hours = c_transAssetType.Availability * Me.d_numPlatforms
		End If
	End Sub

	''' <summary>
	''' All-or-nothing: with availability 8 and 3 platforms giving 24 hours, Use(10) leaves 14 and
	''' returns True, then Use(20) returns False without deducting.
	''' </summary>
	Public Function Use(ByVal hours As Double) As Boolean
		If hours <= d_hours Then
			d_hours -= hours
			Return True
		Else
			Return False
		End If
	End Function

	Public Overrides Function ToString() As String
		If c_transAssetType Is Nothing Then
			Return MyBase.ToString
		Else
			Return c_transAssetType.ToString & " x " & d_numPlatforms.ToString
		End If
	End Function

End Class
