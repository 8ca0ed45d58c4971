''' <summary>
''' Shows the weather data for 365 day indexes in a grid and writes cell edits back to
''' clsMain.dataManager.Weather. setUp must run first. It fills the sea-state dropdown with 0 to 9
''' and the weather dropdown from getWeatherStates, then adds one row per day index. When an edit
''' ends, the row's month and day text is turned back into a day index, and the column header text
''' chooses which setter gets the new value.
''' </summary>
Public Class ucWeatherEditControl
    Public Delegate Sub UserWarningEventHandler(ByVal sender As Object, ByVal args As clsUserMessageEventArgs)
    Public Event UserWarning As UserWarningEventHandler

    Public Sub setUp()
        Dim dataManager As clsDataManager = clsMain.dataManager
        ' Leaves the grid untouched when there is no data manager or weather data yet.
        If dataManager Is Nothing Then Exit Sub
        If dataManager.Weather Is Nothing Then Exit Sub

        Dim sMonth As String
        Dim iDay As Integer
        Dim iSeaState As Integer
        Dim sWeather As String

        Dim dgcc As DataGridViewComboBoxColumn

        ' Build columns
        Me.weatherDataGridView.Rows.Clear()
        ' Columns 2 and 3 are cast to combo-box columns by position; their items are strings, so
        ' cell values are stored as strings to match them.
        dgcc = Me.weatherDataGridView.Columns(2)
        dgcc.Items.Clear()
        For iSeaState = 0 To 9
            dgcc.Items.Add(iSeaState.ToString)
        Next

        dgcc = Me.weatherDataGridView.Columns(3)
        dgcc.Items.Clear()
        For Each sWeather In dataManager.Weather.getWeatherStates
            dgcc.Items.Add(sWeather)
        Next

        ' Add row and fill data
        Dim iDayIndex As Integer

        For iDayIndex = 0 To 364
            ' Rows are added in day-index order, so row number equals iDayIndex, e.g. row 0 holds
            ' index 0.
            Me.weatherDataGridView.Rows.Add()

            sMonth = LAWST.Functions.clsCalendarFunctions.monthStringFromDayIndex(iDayIndex)
            iDay = LAWST.Functions.clsCalendarFunctions.getDayFromIndex(iDayIndex)

            Me.weatherDataGridView.Rows(iDayIndex).Cells("month").Value = sMonth
            Me.weatherDataGridView.Rows(iDayIndex).Cells("day").Value = iDay.ToString

            Me.weatherDataGridView.Rows(iDayIndex).Cells("seaState").Value = dataManager.Weather.getSeaState(iDayIndex).ToString
            Me.weatherDataGridView.Rows(iDayIndex).Cells("weatherState").Value = dataManager.Weather.getWeatherState(iDayIndex)

        Next
    End Sub

    Private Sub weatherDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles weatherDataGridView.CellEndEdit
        Dim sMonth As String
        Dim iDay As Integer
        Dim iIndex As Integer
        Dim sHeader As String

        sMonth = Me.weatherDataGridView.Rows(e.RowIndex).Cells("month").Value
        iDay = CType(Me.weatherDataGridView.Rows(e.RowIndex).Cells("day").Value, Integer)
        sHeader = Me.weatherDataGridView.Columns(e.ColumnIndex).HeaderText

        iIndex = LAWST.Functions.clsCalendarFunctions.dateStringToIndex(sMonth, iDay)

        ' Matching is by header text, so renaming a header stops that column from being saved;
        ' edits to other columns are ignored.
        Select Case sHeader
            Case "Sea State"
                ' The dropdown value is a string such as "7", converted to Integer here.
                clsMain.dataManager.Weather.setSeaState(iIndex, CType(Me.weatherDataGridView.CurrentCell.Value, Integer))
            Case "Weather State"
                clsMain.dataManager.Weather.setWeatherState(iIndex, Me.weatherDataGridView.CurrentCell.Value)
        End Select
    End Sub
End Class
