' Loads the weather file named by dm into dm.Weather in two stages. The first line lists the
' allowed weather state names after a leading "Weather States" cell, and each name is registered.
' The second line is read as column headings and skipped. Each remaining row gives a month, a day,
' a sea state and a weather state. The month and day are turned into a day index through the
' calendar helpers, then the sea state and weather state are stored for that day. Problems are
' appended to errorMsgs, and either the row or only its bad value is dropped while loading goes
' on.
Option Explicit On

Option Strict On

Namespace Parsers
    Public Class clsWeatherParser

        ''' <summary>
        ''' errorMsgs is only appended to, so text from earlier parsers is kept.
        ''' </summary>
        Public Sub parseWeatherCSVFile(ByRef dm As clsDataManager, ByRef errorMsgs As String)

            Dim currentArc As clsArc = Nothing
            Dim currentCoord As clsCoordinate = Nothing
            Dim line_fields As String()
            Dim ln As Integer = 1
            Dim i As Integer
            Dim date_index As Integer

            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(dm.WeatherFilename)
                MyReader.HasFieldsEnclosedInQuotes = True
                MyReader.SetDelimiters(",")

                'read just the column headings
                line_fields = MyReader.ReadFields()
                ' ReadFields gives Nothing when there is no data to read. In that case no weather
                ' states can be registered and the method stops.
                If line_fields Is Nothing Then
                    errorMsgs = errorMsgs & "First line of weather file must define weather states." & vbCrLf & vbCrLf
                    Exit Sub
                End If

                'first verify that the header is "Weather States"
                If Not LCase(line_fields(0)) = "weather states" Then
                    ' A wrong first cell is only reported; the cells after it are still read as
                    ' state names.
                    errorMsgs = errorMsgs & "First line of weather file must define weather states." & vbCrLf & vbCrLf
                End If

                ' A count of 1 means the line holds only the heading cell.
                If line_fields.Count = 1 Then
                    errorMsgs = errorMsgs & "No weather states defined." & vbCrLf & vbCrLf
                End If

                ' The loop starts at 1 to skip the heading cell. With cells "Weather States,
                ' Clear, Rain, Clear", Clear and Rain are added and the second Clear is reported
                ' as a duplicate.
                For i = 1 To line_fields.Count - 1
                    If dm.Weather.isValidWeatherState(line_fields(i)) Then
                        errorMsgs = errorMsgs & line_fields(i) & ": Weather state multiply defined.  Only first instance will be maintained." & vbCrLf & vbCrLf
                    Else
                        dm.Weather.addWeatherState(line_fields(i))
                    End If
                Next

                'now read the rest of the lines as data points
                'ignore the column headings line
                MyReader.ReadLine()
                ' ln becomes 2 here to count the skipped headings line, so the first data row is
                ' reported as row 3.
                ln = ln + 1

                While Not MyReader.EndOfData
                    Try
                        ln = ln + 1
                        line_fields = MyReader.ReadFields

                        ' Each data row needs four columns: month, day, sea state and weather
                        ' state.
                        If line_fields.Count < 4 Then
                            errorMsgs = errorMsgs & "Weather data defined on row " & ln.ToString & " does not have the minimum number of required fields defined.  This weather data will not be loaded." & vbCrLf & vbCrLf
                            Continue While
                        End If

                        If line_fields(0) Is Nothing Or line_fields(1) Is Nothing Then
                            errorMsgs = errorMsgs & "Weather data defined on row " & ln.ToString & " does not have a month and/or day defined.  This weather data will not be loaded." & vbCrLf & vbCrLf
                            Continue While
                        End If

                        ' Empty strings are caught here after the Nothing checks above, and either
                        ' one drops the row.
                        If line_fields(0).Length = 0 Or line_fields(1).Length = 0 Then
                            errorMsgs = errorMsgs & "Weather data defined on row " & ln.ToString & " does not have a month and/or day defined.  This weather data will not be loaded." & vbCrLf & vbCrLf
                            Continue While
                        End If

                        ' A result of 0 from the month lookup is treated as an unrecognised month.
                        If Functions.clsCalendarFunctions.getMonthNumberFromString(line_fields(0)) = 0 Then
                            errorMsgs = errorMsgs & line_fields(0) & ": Invalid month in weather data.  This weather data will not be loaded." & vbCrLf & vbCrLf
                            Continue While
                        End If

                        'now get the index of the date and verify that the date is numeric
                        If Not IsNumeric(line_fields(1)) Then
                            ' IsNumeric also accepts values such as "3.5". Integer.Parse then
                            ' throws, and the row ends in the final Catch.
                            errorMsgs = errorMsgs & line_fields(1) & ": Day is not numeric in weather data.  This weather data will not be loaded." & vbCrLf & vbCrLf
                            Continue While
                        End If
                        date_index = Functions.clsCalendarFunctions.dateStringToIndex(line_fields(0), Integer.Parse(line_fields(1)))

                        'check to see if a sea state is defined for the given day
                        If line_fields(2) Is Nothing Then
                            ' A sea state problem never drops the row. Every failing branch stores
                            ' 0 for that day, and the weather state is still processed afterwards.
                            errorMsgs = errorMsgs & "No sea state defined in weather data on line " & ln.ToString & ".  It will default to " & (0).ToString & "." & vbCrLf & vbCrLf
                            dm.Weather.setSeaState(date_index, 0)
                        ElseIf Len(line_fields(2)) = 0 Then
                            errorMsgs = errorMsgs & "No sea state defined in weather data on line " & ln.ToString & ". It will default to " & (0).ToString & "." & vbCrLf & vbCrLf
                            dm.Weather.setSeaState(date_index, 0)
                        ElseIf Not Integer.TryParse(line_fields(2), Nothing) Then
                            errorMsgs = errorMsgs & "Sea state defined in weather data on line " & ln.ToString & " is not numeric.  It will default to " & (0).ToString & "." & vbCrLf & vbCrLf

                            dm.Weather.setSeaState(date_index, 0)
                        ElseIf (Integer.Parse(line_fields(2)) < 0) Or (Integer.Parse(line_fields(2)) > 9) Then
                            ' Accepted sea states are whole numbers from 0 to 9. For example, 12
                            ' is reported and stored as 0.
                            errorMsgs = errorMsgs & "Sea state defined in weather data on line " & ln.ToString & " must be >= 0 and <= 9.  It will default to " & (0).ToString & "." & vbCrLf & vbCrLf
                            dm.Weather.setSeaState(date_index, 0)
                        Else
                            'assume the third index denotes the sea state
                            dm.Weather.setSeaState(date_index, Integer.Parse(line_fields(2)))
                        End If

                        'now check for the weather state assignment
                        If line_fields(3) Is Nothing Then
                            ' A missing or unknown weather state leaves that day without one,
                            ' while the sea state set above stays in place.
                            errorMsgs = errorMsgs & "No weather state in weather data on line " & ln.ToString & "." & vbCrLf & vbCrLf
                        ElseIf Len(line_fields(3)) = 0 Then
                            errorMsgs = errorMsgs & "No weather state in weather data on line " & ln.ToString & "." & vbCrLf & vbCrLf
                        ElseIf Not dm.Weather.isValidWeatherState(line_fields(3).ToString) Then
                            errorMsgs = errorMsgs & line_fields(3).ToString & ": Invalid weather state in weather data on line " & ln.ToString & ".  No weather state will be assigned." & vbCrLf & vbCrLf
                        Else

                            'assume the fourth index denotes the weather state
                            'ready to add a weather state
                            dm.Weather.setWeatherState(date_index, line_fields(3).ToString)

                        End If

                    Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                        ' ex.LineNumber comes from the parser and may differ from ln.
                        errorMsgs = errorMsgs & "Line " & ex.LineNumber.ToString & " is not valid and will be skipped." & vbCrLf & vbCrLf

                    Catch ex As ArgumentException
                        errorMsgs = errorMsgs & ex.Message & vbCrLf & vbCrLf
                    Catch ex As Exception
                        ' Other exceptions add their message with no line break after it.
                        errorMsgs = errorMsgs & ex.Message
                    End Try
                End While
            End Using
        End Sub

    End Class
End Namespace
