' Writes one CSV row per map giving its name, description, lower-left and upper-right corners, and
' image filename. Longitudes are shifted into the -180 to 180 range before writing.
Imports System.IO
Imports System.Text
Imports LAWST.Functions

Namespace Writers
Public Class clsMapWriter
    Private Const HEADER As String = "Name,Description,LLLat,LLLong,URLat,URLong,ImageFileName"


    Public Shared Sub writeMapCSVFile(ByVal dm As clsDataManager)
        writeMapCSVFile(dm.Maps, dm.MapsFilename)
    End Sub

    Public Shared Sub writeMapCSVFile(ByVal maps As Collections.clsMapCollection, ByVal path As String)
        Dim sb As New StringBuilder
        sb.AppendLine(HEADER)

        For Each map As clsMap In maps
            ' presumes west < 180 < east
            Dim easternmostLong = map.EasternMostLongitude
            ' A longitude stored above 180 is wrapped by subtracting 360. For example, 190 becomes
            ' -170.
            If easternmostLong > 180 Then easternmostLong = easternmostLong - 360

            Dim westernmostLong = map.WesternMostLongitude
            If westernmostLong > 180 Then westernmostLong = westernmostLong - 360

            ' Southern latitude and western longitude fill the LL columns. Northern latitude and
            ' eastern longitude fill the UR columns.
            sb.AppendLine(clsStringFunctions.commaSeparate(map.Name, map.Description, map.SouthernMostLatitude.ToString, westernmostLong.ToString, map.NorthernMostLatitude.ToString, easternmostLong.ToString, map.ImageFileName))
        Next

        Using sw As New StreamWriter(path)
            sw.Write(sb.ToString)
        End Using
    End Sub

End Class
End Namespace
