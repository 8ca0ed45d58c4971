' Saves consumption classes to a CSV with one line per class. Each line holds the class name and
' description, then one triple of supply type, posture and quantity for each requirement.
Imports System.IO
Imports System.Text
Imports LAWST.Functions

Namespace Writers
Public Class clsConsumptionClassWriter

    Private Const HEADER = "Name,Description,{SupplyType,Posture,RequirementQty}"

    Public Shared Sub writeConsumptionClassCSVFile(dm As clsDataManager)
        writeConsumptionClassCSVFile(dm.ConsumptionClasses, dm.ConsumptionClassesFilename)
    End Sub

    Public Shared Sub writeConsumptionClassCSVFile(consumptionClasses As Collections.clsConsumptionClassCollection, path As String)
        Dim str As New StringBuilder
        str.AppendLine(HEADER)
        For Each cc As clsConsumptionClass In consumptionClasses
            str.Append(clsStringFunctions.commaSeparate(cc.Name, cc.Description))
            For Each reqt As clsConsumptionClassReqt In cc.Requirements
                ' The leading comma joins each triple to the line, so a class with no requirements
                ' has just two fields and one with three requirements has eleven.
                str.Append("," & clsStringFunctions.commaSeparate(reqt.SupplyType.ToString, reqt.Posture.ToString, reqt.Requirement.ToString))
            Next
            str.AppendLine()
        Next
        Using writer As New StreamWriter(path)
            writer.Write(str.ToString)
        End Using
    End Sub

End Class
End Namespace
