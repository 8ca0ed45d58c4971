' Writes one CSV row per supply prioritization class: name and description, followed by a
' repeating group of supply type, posture and priority for each of its entries.
Imports System.IO
Imports System.Text
Imports LAWST.Functions

Namespace Writers
Public Class clsPrioritizationClassWriter
    ''' <summary>
    ''' The braces mark a group that repeats, so rows vary in length.
    ''' </summary>
    Private Const HEADER As String = "Name,Description,{SupplyType,Posture,Priority}"


    Public Shared Sub writePrioriziationClassCSVFile(ByVal dm As clsDataManager)
        writePrioriziationClassCSVFile(dm.SupplyPrioritizationClasses, dm.PrioritizationClassesFilename)
    End Sub

    Public Shared Sub writePrioriziationClassCSVFile(ByVal supplyPrioritizations As Collections.clsSupplyPrioritizationCollection, ByVal path As String)
        Dim sb As New StringBuilder
        sb.AppendLine(HEADER)

        For Each supplyPrioritization As clsSupplyPrioritizationClass In supplyPrioritizations

            sb.Append(clsStringFunctions.commaSeparate(supplyPrioritization.Name, supplyPrioritization.Description))

            ' Each priority adds three columns. A class with two priorities has 8 fields, and a
            ' class with none has just name and description.
            For Each priority As clsSupplyPriority In supplyPrioritization.Priorities
                sb.Append("," & clsStringFunctions.commaSeparate(priority.SupplyType.Name, priority.Posture.Name, priority.Priority.ToString))
            Next

            ' The row is ended only after all groups are appended.
            sb.AppendLine()
        Next

        Using sw As New StreamWriter(path)
            sw.Write(sb.ToString)
        End Using
    End Sub

End Class
End Namespace
