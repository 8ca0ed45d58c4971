' Models a supply pipeline carrying one supply type from a logistics node to a unit, with its
' endpoints and open state stored per game day in a clsPipelineScript and read at the current Day.
' The effective throughput checks the open flag and the endpoint distance against MaxDistance.
' When either end is in the SEA domain, it also scales MaxThroughput by the multiplier for the
' data manager's current sea state. flowProduct adds to a running total that must stay within that
' throughput until resetFlow clears it.
Imports System.ComponentModel
Public Class clsPipeline
	Inherits clsScriptedGameObject

	Private c_supplyType As clsSupplyType
	Private d_maxThroughput, d_maxDistance As Double
	''' <summary>
	''' Eleven slots, indices 0 to 10; the private constructor sets 0 to 9 to 1.0, the ten exposed
	''' by SeaState0Multiplier to SeaState9Multiplier.
	''' </summary>
	Private a_seaStateMultiplier(10) As Double
	Private c_script As clsPipelineScript
	''' <summary>
	''' Total sent since the last resetFlow, checked against the effective throughput in
	''' flowProduct.
	''' </summary>
	Private d_flowed As Double

	''' <summary>
	''' Shared defaults for the public constructors: no supply type, zero limits, a one-day script
	''' and unit sea-state multipliers.
	''' </summary>
	Private Sub New()
		MyBase.New()

		c_supplyType = Nothing
		d_maxThroughput = 0.0
		d_maxDistance = 0.0
		c_script = New clsPipelineScript(1)

		For i As Integer = 0 To 10 - 1
			a_seaStateMultiplier(i) = 1.0
		Next
	End Sub

	''' <summary>
	''' Swaps the one-day default for a script sized to the game, since day-indexed properties index
	''' it by Day.
	''' </summary>
	Public Sub New(ByVal gameDuration As Integer)
		Me.New()
		c_script = New clsPipelineScript(gameDuration)
	End Sub

	Public Sub New(ByVal supplyType As clsSupplyType, ByVal maximumThroughput As Double)
		Me.New()
		c_supplyType = supplyType
		d_maxThroughput = maximumThroughput
	End Sub

	Public Sub New(ByVal supplyType As clsSupplyType, ByVal maximumThroughput As Double, ByVal gameDuration As Integer)
		Me.New(gameDuration)
		c_supplyType = supplyType
		d_maxThroughput = maximumThroughput
	End Sub
	Public Overrides ReadOnly Property className As String
		Get
			Return "clsPipeline"
		End Get
	End Property
	''' <summary>
	''' Reads and writes the script entry at the data manager's current day, so the value changes as
	''' the day advances.
	''' </summary>
	Public Property FromLogNode As clsLogNode
		Get
			Return Script.getFromLogNode(Day)
		End Get
		Set(value As clsLogNode)
			Script.setFromLogNode(Day, value)
			NotifyPropertyChanged("FromLogNode")
		End Set
	End Property

	Public Property ToUnit As clsUnit
		Get
			Return Script.getToUnit(Day)
		End Get
		Set(value As clsUnit)
			Script.setToUnit(Day, value)
			NotifyPropertyChanged("ToUnit")
		End Set
	End Property

	Public Property IsOpen As Boolean
		Get
			Return Script.getIsOpen(Day)
		End Get
		Set(ByVal value As Boolean)
			Script.setIsOpen(Day, value)
			NotifyPropertyChanged("IsOpen")
		End Set
	End Property


	Public Property Script As clsPipelineScript
		Get
			Return c_script
		End Get
		Set(value As clsPipelineScript)
			c_script = value
		End Set
	End Property

	Public Property SupplyType() As clsSupplyType
		Get
			Return c_supplyType
		End Get
		Set(ByVal value As clsSupplyType)
			c_supplyType = value
		End Set
	End Property

	Public Property MaxThroughput() As Double
		Get
			Return d_maxThroughput
		End Get
		Set(ByVal value As Double)
			' Zero is accepted; negatives throw and keep the old value.
			If value < 0.0 Then
				Throw New ArgumentException("Pipeline maximum throughput must be positive.  Pipeline: " & Name, "MaxThroughput")
			Else
				d_maxThroughput = value
			End If
		End Set
	End Property

	Public Property MaxDistance() As Double
		Get
			Return d_maxDistance
		End Get
		Set(ByVal value As Double)
			If value < 0.0 Then
				Throw New ArgumentException("Pipeline maximum distance must be positive.  Pipeline: " & Name, "MaxDistance")
			Else
				d_maxDistance = value
			End If
		End Set
	End Property

	Public Property SeaState0Multiplier() As Double
		Get
			Return a_seaStateMultiplier(0)
		End Get
		Set(ByVal value As Double)
			a_seaStateMultiplier(0) = value
		End Set
	End Property

	Public Property SeaState1Multiplier() As Double
		Get
			Return a_seaStateMultiplier(1)
		End Get
		Set(ByVal value As Double)
			a_seaStateMultiplier(1) = value
		End Set
	End Property

	Public Property SeaState2Multiplier() As Double
		Get
			Return a_seaStateMultiplier(2)
		End Get
		Set(ByVal value As Double)
			a_seaStateMultiplier(2) = value
		End Set
	End Property

	Public Property SeaState3Multiplier() As Double
		Get
			Return a_seaStateMultiplier(3)
		End Get
		Set(ByVal value As Double)
			a_seaStateMultiplier(3) = value
		End Set
	End Property

	Public Property SeaState4Multiplier() As Double
		Get
			Return a_seaStateMultiplier(4)
		End Get
		Set(ByVal value As Double)
			a_seaStateMultiplier(4) = value
		End Set
	End Property

	Public Property SeaState5Multiplier() As Double
		Get
			Return a_seaStateMultiplier(5)
		End Get
		Set(ByVal value As Double)
			a_seaStateMultiplier(5) = value
		End Set
	End Property

	Public Property SeaState6Multiplier() As Double
		Get
			Return a_seaStateMultiplier(6)
		End Get
		Set(ByVal value As Double)
			a_seaStateMultiplier(6) = value
		End Set
	End Property

	Public Property SeaState7Multiplier() As Double
		Get
			Return a_seaStateMultiplier(7)
		End Get
		Set(ByVal value As Double)
			a_seaStateMultiplier(7) = value
		End Set
	End Property

	Public Property SeaState8Multiplier() As Double
		Get
			Return a_seaStateMultiplier(8)
		End Get
		Set(ByVal value As Double)
			a_seaStateMultiplier(8) = value
		End Set
	End Property

	Public Property SeaState9Multiplier() As Double
		Get
			Return a_seaStateMultiplier(9)
		End Get
		Set(ByVal value As Double)
			a_seaStateMultiplier(9) = value
		End Set
	End Property

	''' <summary>
	''' An index outside 0 to 10 raises IndexOutOfRangeException.
	''' </summary>
	Public Function getSeaStateMultipler(ByVal ss As Integer) As Double
		Return a_seaStateMultiplier(ss)
	End Function

	Public Sub setSeaStateMultiplier(ByVal ss As Integer, ByVal d As Double)
		a_seaStateMultiplier(ss) = d
	End Sub

	''' <summary>
	''' Great-circle distance between the current endpoints, or positive infinity when either
	''' endpoint or its location is missing, which makes any finite MaxDistance test in
	''' getEffectiveThroughput fail.
	''' </summary>
	Public ReadOnly Property Distance As Double
		Get
			If FromLogNode Is Nothing Then Return Double.PositiveInfinity
			If FromLogNode.Location Is Nothing Then Return Double.PositiveInfinity
			If ToUnit Is Nothing Then Return Double.PositiveInfinity
			If ToUnit.Location Is Nothing Then Return Double.PositiveInfinity
			Return FromLogNode.Location.greatCircleDistance(ToUnit.Location)
		End Get
	End Property

	''' <summary>
	''' Endpoint and open values depend on Day, so a Day change is re-raised as change notifications
	''' for them and listeners reread the new day's entries.
	''' </summary>
	Private Sub catchTimeChangeEvent(sender As Object, e As PropertyChangedEventArgs) Handles MyBase.PropertyChanged
		If e.PropertyName = "Day" Then
			NotifyPropertyChanged("FromLogNode")
			NotifyPropertyChanged("ToUnit")
			NotifyPropertyChanged("IsOpen")
		End If
	End Sub

	Public Function getEffectiveThroughput() As Double
		Dim seaState As Integer
		If IsOpen = False Then Return 0.0
		If Distance > MaxDistance Then Return 0.0 'If the distance is too great, then the throughput is zero
		seaState = clsMain.dataManager.getCurrentSeaState
		If FromLogNode IsNot Nothing AndAlso ToUnit IsNot Nothing Then
			' Full rate only with both ends off the sea; e.g. MaxThroughput 1000, one SEA end and
			' a multiplier of 0.5 for the current sea state give 500.
			If FromLogNode.Domain <> LAWST.Enumerations.clsEnumerations.eGameObjectDomain.SEA AndAlso ToUnit.Domain <> LAWST.Enumerations.clsEnumerations.eGameObjectDomain.SEA Then
				Return MaxThroughput
			Else
				Return MaxThroughput * getSeaStateMultipler(seaState)
			End If
		Else
			Return 0.0
		End If
	End Function

	''' <summary>
	''' Effective throughput minus the flowed total, e.g. 500 minus 200 gives 300; it goes negative
	''' if the effective rate drops after flowing, such as on a sea state change.
	''' </summary>
	Public Function getRemainingThroughput() As Double
		Dim d As Double
		d = getEffectiveThroughput() - d_flowed
		Return d
	End Function

	Public Function getFlowedAmount() As Double
		Return d_flowed
	End Function

	Public Sub flowProduct(ByVal amount As Double)
		' The tolerance absorbs rounding, so with 300 remaining an amount of 300.000000005 passes;
		' a rejected amount leaves d_flowed unchanged.
		Dim tolerance As Double = 0.00000001
		If amount - tolerance > getRemainingThroughput() Then Throw New ArgumentOutOfRangeException("Attempt to exceed throughput limit in pipeline " & Name & " at day " & Day.ToString)
		d_flowed += amount
	End Sub

	''' <summary>
	''' Nothing else in this class clears the flowed total.
	''' </summary>
	Public Sub resetFlow()
		d_flowed = 0.0
	End Sub

	''' <summary>
	''' Distance from a coordinate to the great-circle arc joining the current endpoints, infinity
	''' when either endpoint or location is missing.
	''' </summary>
	Public Function distanceFromCoordinate(coord As clsCoordinate) As Double
		If ToUnit Is Nothing OrElse ToUnit.Location Is Nothing OrElse FromLogNode Is Nothing OrElse FromLogNode.Location Is Nothing Then Return Double.PositiveInfinity
		Return coord.distanceToGreatCircleArc(ToUnit.Location, FromLogNode.Location)
	End Function

End Class
