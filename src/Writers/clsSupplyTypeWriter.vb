' Saves every supply type as a CSV file with one header row and one row per type, in the order the
' collection enumerates them. The data-manager overload only pulls the collection and the target
' file name from the manager and hands them to the path overload. All text is built in memory
' first, and the file is written in a single step at the end.
Imports System.IO

Imports LAWST.Collections

Namespace Writers
Public Class clsSupplyTypeWriter

    Private Const HEADER As String = "Name,Description,Class of Supply,Is Liquid,Kilograms Per Liter"

    ''' <summary>
    ''' Takes the collection and file name from the data manager, so the manager must have both set
    ''' before this is called.
    ''' </summary>
    Public Shared Sub writeSupplyTypeCSVFile(ByVal dm As clsDataManager)
        writeSupplyTypeCSVFile(dm.SupplyTypes, dm.SupplyTypesFilename)
    End Sub 'writeSupplyTypeCSVFile

    Public Shared Sub writeSupplyTypeCSVFile(ByVal supplyTypes As clsSupplyTypeCollection, ByVal path As String)
        Dim outputBuilder As New Text.StringBuilder
        outputBuilder.AppendLine(HEADER)
        For Each supplyType As clsSupplyType In supplyTypes
            ' Each row fills the five header columns in order; IsLiquid is written with
            ' Boolean.ToString, so it appears as True or False.
            outputBuilder.AppendLine(Functions.clsStringFunctions.commaSeparate( _
                                     supplyType.Name, _
                                     supplyType.Description, _
                                     supplyType.SupplyClass.ToString, _
                                     supplyType.IsLiquid.ToString, _
                                     supplyType.KilogramsPerLiter.ToString))
        Next
        ' The StreamWriter path constructor replaces any existing file, so the previous contents
        ' are lost.
        Using tw As New StreamWriter(path)
            tw.Write(outputBuilder.ToString)
        End Using
    End Sub 'writeSupplyTypeCSVFile

End Class
End Namespace
