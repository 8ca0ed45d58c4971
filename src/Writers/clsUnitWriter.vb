' Saves the unit list as a CSV file with one row per unit under a fixed header. Each row holds
' name, description, type and icon file name, followed by a log-node flag. The data-manager
' overload only supplies the collection and the file name.
Imports System.IO

Imports LAWST.Collections
Imports LAWST.Functions.clsStringFunctions

Namespace Writers
Public Class clsUnitWriter

    Private Const HEADER As String = _
        "Name,Description,Type,Icon Filename,IsLogNode"

    Public Shared Sub writeUnitCSVFile(ByVal dm As clsDataManager)
        writeUnitCSVFile(dm.Units, dm.UnitsFilename)
    End Sub 'writeUnitCSVFile

    Public Shared Sub writeUnitCSVFile(ByVal units As clsUnitCollection, ByVal path As String)
        Dim outputBuilder As New Text.StringBuilder
        outputBuilder.AppendLine(HEADER)
        For Each unit As clsUnit In units
            outputBuilder.Append(commaSeparate(unit.Name, unit.Description, unit.TypeUnit, unit.IconFilename))
            ' The flag is written as the literal text TRUE or FALSE, not with Boolean.ToString,
            ' which would give True or False.
            If unit.IsLogNode Then
                outputBuilder.Append(",TRUE")
            Else
                outputBuilder.Append(",FALSE")
            End If
            outputBuilder.AppendLine()
        Next
        ' Any existing file at the path is replaced.
        Using tw As New StreamWriter(path)
            tw.Write(outputBuilder.ToString)
        End Using
    End Sub 'writeUnitCSVFile

End Class
End Namespace
