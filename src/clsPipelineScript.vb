''' <summary>
''' Stores a pipeline's origin node, destination unit and open flag as arrays indexed by day, with
''' propagateScript copying one day's settings onto each later day.
''' </summary>
Public Class clsPipelineScript

	Private i_duration As Integer
	Private a_fromLogNode() As clsLogNode
	Private a_toUnit() As clsUnit
	Private a_isOpen() As Boolean

	Sub New(numDays As Integer)
		initializeArrays(numDays)
		i_duration = numDays
	End Sub

	Public Function getFromLogNode(ByVal day As Integer) As clsUnit
		Return a_fromLogNode(day)
	End Function

	Public Sub setFromLogNode(ByVal day As Integer, ByRef unit As clsUnit)
		a_fromLogNode(day) = unit
	End Sub

	Public Function getToUnit(ByVal day As Integer) As clsUnit
		Return a_toUnit(day)
	End Function

	Public Sub setToUnit(ByVal day As Integer, ByRef unit As clsUnit)
		a_toUnit(day) = unit
	End Sub

	Public Function getIsOpen(ByVal day As Integer) As Boolean
		Return a_isOpen(day)
	End Function

	Public Sub setIsOpen(ByVal day As Integer, ByVal isOpen As Boolean)
		a_isOpen(day) = isOpen
	End Sub

	''' <summary>
	''' ReDim with numDays allocates numDays + 1 slots; pipelines start out open.
	''' </summary>
	Private Sub initializeArrays(numDays As Integer)
		ReDim a_fromLogNode(numDays)
		ReDim a_toUnit(numDays)
		ReDim a_isOpen(numDays)
		For i As Integer = 0 To numDays - 1
			a_isOpen(i) = True
		Next
	End Sub

	''' <summary>
	''' Out-of-range start days are ignored; e.g. fromTime 2 with duration 5 overwrites days 3 and
	''' 4.
	''' </summary>
	Public Sub propagateScript(ByVal fromTime As Integer)
		If fromTime > i_duration OrElse fromTime < 0 Then Exit Sub
		For day As Integer = fromTime + 1 To i_duration - 1
			a_fromLogNode(day) = a_fromLogNode(fromTime)
			a_toUnit(day) = a_toUnit(fromTime)
			a_isOpen(day) = a_isOpen(fromTime)
		Next
	End Sub
End Class
