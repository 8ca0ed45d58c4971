''' <summary>
''' Keeps a list of priorities keyed by supply type and posture, matched by their names, where a
''' missing entry stands for priority zero. addOrUpdateSupplyPriority creates, changes or removes
''' entries so that zero priorities are not stored, and supplyPriority reads them back with 0.0 for
''' no match.
''' </summary>
Public Class clsSupplyPrioritizationClass
	Inherits clsGameObject

	Sub New()
		c_priorities = New Generic.List(Of clsSupplyPriority)
	End Sub

	Private c_priorities As New Generic.List(Of clsSupplyPriority)

	Public Overrides ReadOnly Property className As String
		Get
			Return "clsSupplyPrioritizationClass"
		End Get
	End Property

	Public Property Priorities() As Generic.List(Of clsSupplyPriority)
		Get
			Return c_priorities
		End Get
		Set(ByVal value As Generic.List(Of clsSupplyPriority))
			c_priorities = value
		End Set
	End Property

	''' <summary>
	''' Setting zero on a missing pair does nothing, and setting zero on an existing entry removes
	''' it; any other value updates or adds. Lists assigned through Priorities skip this rule.
	''' </summary>
	Public Sub addOrUpdateSupplyPriority(ByVal supplyType As clsSupplyType, ByVal posture As clsPosture, ByVal priority As Double)
		Dim prior As clsSupplyPriority
		prior = Me.getSupplyPriorityObject(supplyType, posture)
		If prior Is Nothing Then
			If priority = 0.0# Then Exit Sub
			prior = New clsSupplyPriority
			prior.SupplyType = supplyType
			prior.Posture = posture
			prior.Priority = priority
			c_priorities.Add(prior)
		Else
			prior.Priority = priority
			If prior.Priority = 0.0# Then c_priorities.Remove(prior)
		End If
	End Sub

	Public Function supplyPriority(ByVal supplytype As clsSupplyType, ByVal posture As clsPosture) As Double
		Dim p As clsSupplyPriority
		p = getSupplyPriorityObject(supplytype, posture)
		If p Is Nothing Then Return 0.0 Else Return p.Priority
	End Function

	''' <summary>
	''' Linear scan comparing Name values rather than object identity, so distinct objects with
	''' equal names match; the first match is returned.
	''' </summary>
	Private Function getSupplyPriorityObject(ByVal supplytype As clsSupplyType, ByVal posture As clsPosture) As clsSupplyPriority
		For Each p As clsSupplyPriority In c_priorities
			If p.SupplyType.Name = supplytype.Name And p.Posture.Name = posture.Name Then Return p
		Next
		Return Nothing
	End Function

End Class

''' <summary>
''' Plain record of a supply type, posture and priority value.
''' </summary>
Public Class clsSupplyPriority

	Public Sub New()
	End Sub

	Public Sub New(ByVal supplyType As clsSupplyType, ByVal posture As clsPosture, ByVal value As Double)
		c_supplyType = supplyType
		c_posture = posture
		c_priority = value
	End Sub

	Private c_supplyType As clsSupplyType
	Private c_posture As clsPosture
	Private c_priority As Double

	Public Property SupplyType() As clsSupplyType
		Get
			Return c_supplyType
		End Get
		Set(ByVal value As clsSupplyType)
			c_supplyType = value
		End Set
	End Property

	Public Property Posture() As clsPosture
		Get
			Return c_posture
		End Get
		Set(ByVal value As clsPosture)
			c_posture = value
		End Set
	End Property

	Public Property Priority() As Double
		Get
			Return c_priority
		End Get
		Set(ByVal value As Double)
			c_priority = value
		End Set
	End Property

End Class
