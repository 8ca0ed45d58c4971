' Writes arc scripts as a sparse CSV: for every arc and every day of the game, rows appear only
' for days on which the arc is closed or has a finite traffic limit. The convenience overload
' takes the arcs, file name and duration from the data manager.
Imports System.Text
Imports System.IO
Imports LAWST.Functions
Imports LAWST.Enumerations
Imports LAWST.Collections

Namespace Writers
Public Class clsArcScriptWriter

    Private Const HEADER = "Arc Name,Day,Field,Value"

    Public Shared Sub writeArcScriptCSVFile(dm As clsDataManager)
        writeArcScriptCSVFile(dm.Arcs, dm.ArcScriptsFilename, dm.GameDuration)
    End Sub

    Public Shared Sub writeArcScriptCSVFile(arcs As clsArcCollection, path As String, duration As Integer)
        Dim str As New StringBuilder
        str.AppendLine(HEADER)
        For Each arc As clsArc In arcs
            Dim script = arc.Script
            For d = 0 To duration - 1
                If Not script.getIsOpen(d) Then
                    str.AppendLine(clsStringFunctions.commaSeparate(arc.Name, d.ToString, clsEnumerations.getAcrScriptFieldStringFromEnum(clsEnumerations.eArcScriptField.IS_OPEN), "FALSE"))
                End If
                ' Infinity means no limit, so those days produce no row; a duration of zero or
                ' less writes only the header.
                If Not Double.IsInfinity(script.getTrafficLimit(d)) Then
                    str.AppendLine(clsStringFunctions.commaSeparate(arc.Name, d.ToString, clsEnumerations.eArcScriptField.TRAFFIC_CAPACITY.ToString, CStr(script.getTrafficLimit(d))))
                End If
            Next
        Next
        Using writer As New StreamWriter(path)
            writer.Write(str.ToString)
        End Using
    End Sub
End Class
End Namespace
