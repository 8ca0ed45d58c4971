' Writes one CSV row per posture with its name and description, replacing the file at the given
' path.
Imports System.IO
Imports System.Text
Imports LAWST.Functions

Namespace Writers
Public Class clsPostureWriter
    Private Const HEADER As String = "PostureName,Description"


    Public Shared Sub writePostureCSVFile(ByVal dm As clsDataManager)
        writePostureCSVFile(dm.Postures, dm.PosturesFilename)
    End Sub

    Public Shared Sub writePostureCSVFile(ByVal postures As Collections.clsPostureCollection, ByVal path As String)
        Dim sb As New StringBuilder
        sb.AppendLine(HEADER)

        For Each posture As clsPosture In postures
            sb.AppendLine(clsStringFunctions.commaSeparate(posture.Name, posture.Description))

        Next

        ' The whole text is built in memory first, then written in one pass.
        Using sw As New StreamWriter(path)
            sw.Write(sb.ToString)
        End Using
    End Sub


End Class
End Namespace
