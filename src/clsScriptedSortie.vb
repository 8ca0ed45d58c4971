''' <summary>
''' Holds one scripted supply delivery: origin node, destination unit, transport asset type, supply
''' type, quantity and day. Unlike clsScriptedGameObject subclasses, its Day is a stored value set
''' by the caller rather than the data manager's current day.
''' </summary>
Public Class clsScriptedSortie
	Inherits clsGameObject

	Private i_time As Integer
	Private c_fromLogNode As clsLogNode
	Private c_toUnit As clsUnit
	Private c_transportationType As clsTransportationAssetType
	Private c_supplyType As clsSupplyType
	Private d_supplyQty As Double

	Public Sub New()
	End Sub

	''' <summary>
	''' Starts the sortie at day 0 with zero quantity; the parameterless constructor leaves every
	''' reference Nothing instead.
	''' </summary>
	Public Sub New(ByRef fromLogNode As clsLogNode, ByRef toUnit As clsUnit, ByRef transAsset As clsTransportationAssetType, ByRef supplyType As clsSupplyType)
		i_time = 0
		c_fromLogNode = fromLogNode
		c_toUnit = toUnit
		c_transportationType = transAsset
		c_supplyType = supplyType
		d_supplyQty = 0.0
	End Sub

	Public Property Day As Integer
		Get
			Return i_time
		End Get
		Set(value As Integer)
			i_time = value
		End Set
	End Property

	Public Property OriginLogNode As clsLogNode
		Get
			Return c_fromLogNode
		End Get
		Set(value As clsLogNode)
			c_fromLogNode = value
		End Set
	End Property

	Public Property DestinationUnit As clsUnit
		Get
			Return c_toUnit
		End Get
		Set(ByVal value As clsUnit)
			c_toUnit = value
		End Set
	End Property

	Public Property TransportationType As clsTransportationAssetType
		Get
			Return c_transportationType
		End Get
		Set(ByVal value As clsTransportationAssetType)
			c_transportationType = value
		End Set
	End Property

	Public Property SupplyType As clsSupplyType
		Get
			Return c_supplyType
		End Get
		Set(ByVal value As clsSupplyType)
			c_supplyType = value
		End Set
	End Property

	Public Property SupplyQty As Double
		Get
			Return d_supplyQty
		End Get
		Set(ByVal value As Double)
			d_supplyQty = value
		End Set
	End Property

	''' <summary>
	''' Needs destination, supply type and transport type; if any is Nothing it falls back to the
	''' base text rather than failing.
	''' </summary>
	Public Overrides Function ToString() As String
		If c_toUnit IsNot Nothing AndAlso c_supplyType IsNot Nothing AndAlso c_transportationType IsNot Nothing Then
			Return "Scripted sortie of " & c_supplyType.ToString & " by " & c_transportationType.ToString & " to " & c_toUnit.ToString
		Else
			Return MyBase.ToString
		End If
	End Function

	Public Overrides ReadOnly Property className As String
		Get
			Return "clsScriptedSortie"
		End Get
	End Property
End Class
