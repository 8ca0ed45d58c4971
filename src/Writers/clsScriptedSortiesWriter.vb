' Writes one CSV row per scripted sortie, in list order: day, origin log node, destination unit,
' transport asset type, supply type and quantity. The file at the given path is replaced.
Imports System.IO
Imports System.Text
Imports LAWST.Functions

Namespace Writers
Public Class clsScriptedSortiesWriter
    Private Const HEADER As String = "Day,Originating Log Node,Destination,Transportation Asset Type,Supply Type,Quantity"

    Public Shared Sub writeScriptedSortieClassCSVFile(ByVal dm As clsDataManager)
        writeScriptedSortieClassCSVFile(dm.ScriptedSorties, dm.ScriptedSortieFilename)
    End Sub

    Public Shared Sub writeScriptedSortieClassCSVFile(ByVal scriptedSorties As List(Of clsScriptedSortie), ByVal path As String)
        Dim sb As New StringBuilder
        sb.AppendLine(HEADER)

        For Each s As clsScriptedSortie In scriptedSorties
            ' Linked objects are written by Name, so each of origin, destination, transport type
            ' and supply type must be set.
            sb.AppendLine(clsStringFunctions.commaSeparate(s.Day.ToString, s.OriginLogNode.Name, s.DestinationUnit.Name, s.TransportationType.Name, s.SupplyType.Name, s.SupplyQty.ToString))
        Next

        Using sw As New StreamWriter(path)
            sw.Write(sb.ToString)
        End Using
    End Sub

End Class
End Namespace
