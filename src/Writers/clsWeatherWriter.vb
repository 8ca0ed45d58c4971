' Saves the weather data as CSV. The first line lists the weather state names after a WEATHER
' STATES label. Then comes the column header, followed by one row for each of 365 day indexes.
' Each row turns the day index into a month and day using the calendar functions, then adds that
' day's sea state and weather state.
Imports System.IO

Imports LAWST.Collections
Imports LAWST.Functions.clsStringFunctions
Imports LAWST.Functions.clsCalendarFunctions

Namespace Writers
Public Class clsWeatherWriter

    Private Const HEADER As String = _
        "Month,Day,Sea State (0-9),Ceiling (feet),Visiblity (miles)"

    Public Shared Sub writeWeatherCSVFile(ByVal dm As clsDataManager)
        writeWeatherCSVFile(dm.Weather, dm.WeatherFilename)
    End Sub 'writeWeatherCSVFile

    Public Shared Sub writeWeatherCSVFile(ByVal weather As clsWeather, ByVal path As String)
        Dim outputBuilder As New Text.StringBuilder
        outputBuilder.Append("WEATHER STATES")
        ' All state names go on that one first line, each after a comma.
        For Each weatherState As String In weather.getWeatherStates
            outputBuilder.Append("," & weatherState)
        Next 'weatherState
        outputBuilder.AppendLine()
        outputBuilder.AppendLine(HEADER)
        ' Day indexes run from 0 to 364, so the file always has 365 rows no matter what the
        ' weather object holds, and the weather object must answer for every one of those indexes.
        For dayIndex As Int32 = 0 To 364
            Dim month As String = monthStringFromDayIndex(dayIndex)
            Dim day As Int32 = getDayFromIndex(dayIndex)
            outputBuilder.AppendLine(commaSeparate(month, day.ToString, weather.getSeaState(dayIndex).ToString, weather.getWeatherState(dayIndex)))
        Next
        Using tw As New StreamWriter(path)
            tw.Write(outputBuilder.ToString)
        End Using
    End Sub 'writeWeatherCSVFile

End Class
End Namespace
