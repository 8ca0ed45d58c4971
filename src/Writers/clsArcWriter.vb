' Saves the arc collection to a CSV with one line per arc, made of seven fixed fields followed by
' the arc's intermediate coordinates. The existing file at the path is overwritten.
Imports System.IO
Imports System.Text
Imports LAWST.Functions
Imports LAWST.Enumerations
Imports LAWST.Collections

Namespace Writers
Public Class clsArcWriter

    Private Const HEADER = "Name,Description,Node1,Node2,Mode,True Length,Max Speed (mph),Intermediate Points{y,x}"

    Public Shared Sub writeArcCSVFile(dm As clsDataManager)
        writeArcCSVFile(dm.Arcs, dm.ArcsFilename)
    End Sub

    Public Shared Sub writeArcCSVFile(arcs As clsArcCollection, path As String)
        Dim str As New StringBuilder
        str.AppendLine(HEADER)
        For Each arc As clsArc In arcs
            str.Append(clsStringFunctions.commaSeparate(arc.Name, arc.Description, arc.Node1.ToString, arc.Node2.ToString, arc.Mode.ToString, CStr(arc.TrueLength), CStr(arc.MaxSpeed)))
            For Each coord As clsCoordinate In arc.IntermediateCoords
                ' Each coordinate adds a latitude then a longitude, matching {y,x} in the header,
                ' so line length varies; an arc with two points has eleven fields.
                str.Append("," & coord.Latitude.ToString & "," & coord.Longitude.ToString)
            Next
            str.AppendLine()
        Next
        Using writer As New StreamWriter(path)
            writer.Write(str.ToString)
        End Using
    End Sub
End Class
End Namespace
