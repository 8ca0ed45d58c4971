' Writes one CSV row per node with name, description, latitude, longitude and domain, replacing
' the file at the given path.
Imports System.IO
Imports System.Text
Imports LAWST.Functions

Namespace Writers
Public Class clsNodeWriter
    Private Const HEADER As String = "Name,Description,Latitude,Longitude,Domain"


    Public Shared Sub writeNodeCSVFile(ByVal dm As clsDataManager)
        writeNodeCSVFile(dm.Nodes, dm.NodesFilename)
    End Sub


    Public Shared Sub writeNodeCSVFile(ByVal nodes As Collections.clsNodeCollection, ByVal path As String)
        Dim sb As New StringBuilder
        sb.AppendLine(HEADER)

        For Each node As clsNode In nodes
            ' Latitude and longitude go to commaSeparate as they are. Domain is converted with
            ' ToString.
            sb.AppendLine(clsStringFunctions.commaSeparate(node.Name, node.Description, node.Latitude, node.Longitude, node.Domain.ToString))
        Next

        Using sw As New StreamWriter(path)
            sw.Write(sb.ToString)
        End Using
    End Sub

End Class
End Namespace
