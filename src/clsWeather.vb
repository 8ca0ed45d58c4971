''' <summary>
''' The clsWeather describes physical phenomena with arrays of data: SeaState, WeatherState -- both status and description.
''' Index -- Will the index of the array to be used for by day of year(1-365).
''' WeatherStates -- This attribute will be a collection containing a set of defined states of weather. (e.g., "FAIR", "VERY-WINDY STORMY").
''' </summary>
''' <remarks></remarks>
Public Class clsWeather : Inherits clsGameObject
    Private c_WeatherStates As Collection 'collection of allowed weather states
    ''' <summary>
    ''' Upper bound 365 gives 366 slots, 0 through 365, so day-of-year values 1 to 365 index
    ''' directly.
    ''' </summary>
    Private a_SeaState(365) As Integer 'index is day of year; sea state options are 0 (Calm) to 12 (Phenomenal); integer seems appropriate
    Private a_WeatherState(365) As String 'string descriptors defining conditions | storing blank value in a string array converts it to nothing

    Public Overrides ReadOnly Property className As String
        Get
            Return "clsWeatherLocation"
        End Get
    End Property


    Public Sub New()

        Dim ctr As Integer
        c_WeatherStates = New Collection

        ' Nothing stored in an Integer is 0, so each day starts at sea state 0. Slot 365 is
        ' not touched here but is already 0 from array creation.
        For ctr = 0 To 364
            a_SeaState(ctr) = Nothing
        Next

    End Sub

    ''' <summary>
    ''' set the sea state of a location
    ''' </summary>
    ''' <param name="day"></param>
    ''' <param name="ss"></param>
    ''' <remarks></remarks>
    Public Sub setSeaState(ByVal day As Integer, ByVal ss As Integer)
        a_SeaState(day) = ss
    End Sub

    ''' <summary>
    ''' Returns the sea state for the given day
    ''' </summary>
    ''' <param name="day"></param>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Function getSeaState(ByVal day As Integer) As Integer
        Return a_SeaState(day)
    End Function

    ''' <summary>
    ''' Any string is stored; it is not checked against the allowed weather states.
    ''' </summary>
    Public Sub setWeatherState(ByVal day As Integer, ByVal ws As String)
        a_WeatherState(day) = ws
    End Sub

    Public Function getWeatherState(ByVal day As Integer) As String
        ' An unset day reads as an empty string rather than Nothing.
        If a_WeatherState(day) Is Nothing Then
            Return ""
        Else
            Return a_WeatherState(day)
        End If
    End Function


    Public Sub addWeatherState(ByVal ws As String)
        ' The state is its own key. Collection keys ignore case, so "fair" and "FAIR" count as
        ' one state. The check avoids the exception Add throws on a duplicate key.
        If Not c_WeatherStates.Contains(ws) Then
            c_WeatherStates.Add(ws, ws)
        End If
    End Sub

    ''' <summary>
    ''' Returns the stored collection, so changes made by callers affect isValidWeatherState.
    ''' </summary>
    Public Function getWeatherStates() As Collection
        Return c_WeatherStates
    End Function

    Public Function isValidWeatherState(ByVal ws As String) As Boolean
        isValidWeatherState = False
        If c_WeatherStates.Contains(ws) Then
            isValidWeatherState = True
        End If
    End Function

End Class
