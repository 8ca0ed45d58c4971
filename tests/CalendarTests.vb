''' <summary>
''' Checks that a month label and day give a zero-based day-of-year index, 59 for MAR 1, and convert
''' back.
''' </summary>
Public Class CalendarTests

    <Fact>
    Public Sub DateIndexRoundTripsThroughTheDayLabelText()
        Dim index As Integer = Functions.clsCalendarFunctions.dateStringToIndex("MAR", 1)
        Assert.Equal(59, index)
        Assert.Equal("MAR", Functions.clsCalendarFunctions.monthStringFromDayIndex(index))
        Assert.Equal(1, Functions.clsCalendarFunctions.getDayFromIndex(index))
    End Sub

End Class
