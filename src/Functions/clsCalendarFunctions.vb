' Converts between a zero-based day-of-year index for a fixed 365-day year and month/day forms.
' The index-to-date functions walk cumulative month-start offsets (31, 59, 90 … 334), and
' dateStringToIndex adds the same offsets back, so the two directions round-trip. February always
' has 28 days here. The month-parsing functions accept case-insensitive abbreviations, full names
' or month numbers as text, and each reports an unknown month with its own sentinel.
Namespace Functions
Public Class clsCalendarFunctions
    'Takes the day index and calculates the month of year
    Public Shared Function monthStringFromDayIndex(ByVal day As Integer) As String
        ' Each bound is the index of the next month's first day, so index 59 fails every earlier
        ' test and lands in MAR. Negative input falls into JAN, and anything from 334 upward,
        ' including 365 and beyond, is DEC.
        If day < 31 Then
            Return "JAN"
        ElseIf day < 59 Then
            Return "FEB"
        ElseIf day < 90 Then
            Return "MAR"
        ElseIf day < 120 Then
            Return "APR"
        ElseIf day < 151 Then
            Return "MAY"
        ElseIf day < 181 Then
            Return "JUN"
        ElseIf day < 212 Then
            Return "JUL"
        ElseIf day < 243 Then
            Return "AUG"
        ElseIf day < 273 Then
            Return "SEP"
        ElseIf day < 304 Then
            Return "OCT"
        ElseIf day < 334 Then
            Return "NOV"
        Else
            Return "DEC"
        End If
    End Function
    'Takes the day index and calculates the day of the month
    Public Shared Function getDayFromIndex(ByVal dayIndex As Integer) As Integer
        ' Subtracts the start offset of the matching month, e.g. 59 gives 59 - 59 + 1 = 1 (March
        ' 1) and 58 gives 58 - 31 + 1 = 28. Out-of-range indexes are not clamped, so 400 returns
        ' 67.
        If dayIndex < 31 Then
            Return dayIndex + 1
        ElseIf dayIndex < 59 Then
            Return dayIndex - 31 + 1
        ElseIf dayIndex < 90 Then
            Return dayIndex - 59 + 1
        ElseIf dayIndex < 120 Then
            Return dayIndex - 90 + 1
        ElseIf dayIndex < 151 Then
            Return dayIndex - 120 + 1
        ElseIf dayIndex < 181 Then
            Return dayIndex - 151 + 1
        ElseIf dayIndex < 212 Then
            Return dayIndex - 181 + 1
        ElseIf dayIndex < 243 Then
            Return dayIndex - 212 + 1
        ElseIf dayIndex < 273 Then
            Return dayIndex - 243 + 1
        ElseIf dayIndex < 304 Then
            Return dayIndex - 273 + 1
        ElseIf dayIndex < 334 Then
            Return dayIndex - 304 + 1
        Else
            Return dayIndex - 334 + 1
        End If
    End Function
    'Takes the day index and generates a string "month day" representing the date
    Public Shared Function dateStringFromIndex(ByVal dayIndex As Integer) As String
        ' Example: index 0 gives "JAN 1" and index 364 gives "DEC 31".
        Return monthStringFromDayIndex(dayIndex) & " " & getDayFromIndex(dayIndex).ToString
    End Function
    'Takes a month and day and returns the index
    Public Shared Function dateStringToIndex(ByVal month As String, ByVal day As Integer) As Integer
        ' Day is not range-checked, so ("jan", 40) returns 39, which reads back as FEB 9.
        Select Case LCase(month)
            ' Only these exact spellings match, so input with surrounding spaces falls through to
            ' Case Else.
            Case "jan", "january", "1"
                Return day - 1
            Case "feb", "february", "2"
                Return 31 + day - 1
            Case "mar", "march", "3"
                Return 59 + day - 1
            Case "apr", "april", "4"
                Return 90 + day - 1
            Case "may", "5"
                Return 120 + day - 1
            Case "jun", "june", "6"
                Return 151 + day - 1
            Case "jul", "july", "7"
                Return 181 + day - 1
            Case "aug", "august", "8"
                Return 212 + day - 1
            Case "sep", "sept", "september", "9"
                Return 243 + day - 1
            Case "oct", "october", "10"
                Return 273 + day - 1
            Case "nov", "november", "11"
                Return 304 + day - 1
            Case "dec", "december", "12"
                Return 334 + day - 1
            ' An unrecognised month returns 0, the same index as JAN 1.
            Case Else
                Return 0
        End Select
    End Function
    ''' <summary>
    ''' Normalises any accepted month spelling to the three-letter upper-case form that
    ''' monthStringFromDayIndex produces. Unknown input gets a descriptive text rather than an
    ''' error.
    ''' </summary>
    Public Shared Function getStandardMonthString(ByVal month As String) As String
        Select Case LCase(month)
            Case "jan", "january", "1"
                Return "JAN"
            Case "feb", "february", "2"
                Return "FEB"
            Case "mar", "march", "3"
                Return "MAR"
            Case "apr", "april", "4"
                Return "APR"
            Case "may", "5"
                Return "MAY"
            Case "jun", "june", "6"
                Return "JUN"
            Case "jul", "july", "7"
                Return "JUL"
            Case "aug", "august", "8"
                Return "AUG"
            Case "sep", "sept", "september", "9"
                Return "SEP"
            Case "oct", "october", "10"
                Return "OCT"
            Case "nov", "november", "11"
                Return "NOV"
            Case "dec", "december", "12"
                Return "DEC"
            Case Else
                Return "Invalid month string"
        End Select
    End Function
    Public Shared Function getMonthNumberFromString(ByVal month As String) As Integer
        Select Case LCase(month)
            Case "jan", "january", "1"
                Return 1
            Case "feb", "february", "2"
                Return 2
            Case "mar", "march", "3"
                Return 3
            Case "apr", "april", "4"
                Return 4
            Case "may", "5"
                Return 5
            Case "jun", "june", "6"
                Return 6
            Case "jul", "july", "7"
                Return 7
            Case "aug", "august", "8"
                Return 8
            Case "sep", "sept", "september", "9"
                Return 9
            Case "oct", "october", "10"
                Return 10
            Case "nov", "november", "11"
                Return 11
            Case "dec", "december", "12"
                Return 12
            Case Else
                ' 0 signals an unknown month because valid results are 1 to 12.
                Return 0
        End Select
    End Function
End Class
End Namespace
