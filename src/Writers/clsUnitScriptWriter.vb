' Saves each unit's script as CSV rows of unit, day, field and value, written as changes over
' time. Day 0 gives a starting snapshot, and days 1 to duration-1 add a row only for fields whose
' value differs from the day before. For example, a strength of 100 on days 0 and 1 and 80 on day
' 2 writes strength rows for day 0 and day 2 only. Supply increments are the exception: from day 1
' on, they are written whenever they are nonzero, whether or not they changed. Private helpers
' build each kind of row from the unit's script for the given day.
Imports System.IO

Imports LAWST.Collections
Imports LAWST.Enumerations.clsEnumerations
Imports LAWST.Functions.clsStringFunctions

Namespace Writers
Public Class clsUnitScriptWriter

    Private Const HEADER As String = _
        "Unit ID,Day,Field,Value"

    Public Shared Sub writeUnitScriptCSVFile(ByVal dm As clsDataManager)
        writeUnitScriptCSVFile(dm.Units, dm.SupplyTypes, dm.UnitScriptsFilename, dm.GameDuration)
    End Sub 'writeUnitScriptCSVFile

    ''' <summary>
    ''' The duration argument sets the last day index checked (duration-1); a duration of 1 or less
    ''' writes only the day 0 rows.
    ''' </summary>
    Public Shared Sub writeUnitScriptCSVFile(ByVal units As clsUnitCollection, ByVal supplyTypes As clsSupplyTypeCollection, ByVal path As String, ByVal duration As Int32)
        Dim outputBuilder As New Text.StringBuilder
        outputBuilder.AppendLine(HEADER)
        For Each unit As clsUnit In units
            Dim unitScript As clsUnitScript = unit.UnitScript
            'write single value commands first:
            If unitScript.getLocation(0) IsNot Nothing Then
                ' On day 0, location, posture, consumption class, prioritization class and
                ' supplying log node are written only when they are set. Strength, required days
                ' of supply and each supply increment are always written.
                outputBuilder.AppendLine(locationLine(unit, 0))
            End If
            outputBuilder.AppendLine(strengthLine(unit, 0))
            If unitScript.getPosture(0) IsNot Nothing Then
                outputBuilder.AppendLine(postureLine(unit, 0))
            End If
            If unitScript.getConsumptionClass(0) IsNot Nothing Then
                outputBuilder.AppendLine(consumptionClassLine(unit, 0))
            End If
            If unitScript.getPrioritizationClass(0) IsNot Nothing Then
                outputBuilder.AppendLine(prioritizationClassLine(unit, 0))
            End If
            outputBuilder.AppendLine(daysOfSupplyLine(unit, 0))
            ' A domain value of 0 is treated as unset, so it is skipped on day 0 in the same way a
            ' Nothing reference is.
            If unitScript.getDomain(0) <> 0 Then
                outputBuilder.AppendLine(domainLine(unit, 0))
            End If
            ' The supply types are visited in collection order, so a unit's supplying-node and
            ' increment rows for one day follow that order.
            For Each supplyType As clsSupplyType In supplyTypes
                If unitScript.getSupplyingLogNodeBySupplyType(0, supplyType) IsNot Nothing Then
                    outputBuilder.AppendLine(supplyingLogNodeLine(unit, supplyType, 0))
                End If
                outputBuilder.AppendLine(supplyIncrementLine(unit, supplyType, 0))
            Next

            ' Each day is compared only with the day just before it, so a value that returns to an
            ' earlier setting after a gap is written again.
            For i As Int32 = 1 To duration - 1
                ' Location covers all three null cases: a change to Nothing writes an empty row to
                ' clear the value, a change from Nothing writes the new value, and two set
                ' locations are compared with Equals.
                If unitScript.getLocation(i) Is Nothing Then
                    If unitScript.getLocation(i - 1) IsNot Nothing Then
                        outputBuilder.AppendLine(locationLine(unit, i))
                    End If
                Else
                    If unitScript.getLocation(i - 1) Is Nothing Then
                        outputBuilder.AppendLine(locationLine(unit, i))
                    ElseIf Not unitScript.getLocation(i).Equals(unitScript.getLocation(i - 1)) Then
                        outputBuilder.AppendLine(locationLine(unit, i))
                    End If
                End If
                ' Strength, required days of supply and domain are value types, so a plain
                ' inequality check is enough.
                If unitScript.getStrength(i) <> unitScript.getStrength(i - 1) Then
                    outputBuilder.AppendLine(strengthLine(unit, i))
                End If
                ' Posture, consumption class and prioritization class are compared by Name, so two
                ' different objects with the same name count as unchanged. The null cases are
                ' handled the same way as location.
                If unitScript.getPosture(i) Is Nothing Then
                    If unitScript.getPosture(i - 1) IsNot Nothing Then
                        outputBuilder.AppendLine(postureLine(unit, i))
                    End If
                ElseIf unitScript.getPosture(i - 1) Is Nothing Then
                    outputBuilder.AppendLine(postureLine(unit, i))
                ElseIf unitScript.getPosture(i).Name <> unitScript.getPosture(i - 1).Name Then
                    outputBuilder.AppendLine(postureLine(unit, i))
                End If
                If unitScript.getConsumptionClass(i) Is Nothing Then
                    If unitScript.getConsumptionClass(i - 1) IsNot Nothing Then
                        outputBuilder.AppendLine(consumptionClassLine(unit, i))
                    End If
                ElseIf unitScript.getConsumptionClass(i - 1) Is Nothing Then
                    outputBuilder.AppendLine(consumptionClassLine(unit, i))
                ElseIf unitScript.getConsumptionClass(i).Name <> unitScript.getConsumptionClass(i - 1).Name Then
                    outputBuilder.AppendLine(consumptionClassLine(unit, i))
                End If
                If unitScript.getPrioritizationClass(i) Is Nothing Then
                    If unitScript.getPrioritizationClass(i - 1) IsNot Nothing Then
                        outputBuilder.AppendLine(prioritizationClassLine(unit, i))
                    End If
                ElseIf unitScript.getPrioritizationClass(i - 1) Is Nothing Then
                    outputBuilder.AppendLine(prioritizationClassLine(unit, i))
                ElseIf unitScript.getPrioritizationClass(i).Name <> unitScript.getPrioritizationClass(i - 1).Name Then
                    outputBuilder.AppendLine(prioritizationClassLine(unit, i))
                End If
                If unitScript.getRequiredDaysOfSupply(i) <> unitScript.getRequiredDaysOfSupply(i - 1) Then
                    outputBuilder.AppendLine(daysOfSupplyLine(unit, i))
                End If
                If unitScript.getDomain(i) <> unitScript.getDomain(i - 1) Then
                    outputBuilder.AppendLine(domainLine(unit, i))
                End If
                For Each supplyType As clsSupplyType In supplyTypes
                    ' The supplying log node is tracked separately for each supply type, and a
                    ' change for one type writes a row only for that type.
                    If unitScript.getSupplyingLogNodeBySupplyType(i, supplyType) Is Nothing Then
                        If unitScript.getSupplyingLogNodeBySupplyType(i - 1, supplyType) IsNot Nothing Then
                            outputBuilder.AppendLine(supplyingLogNodeLine(unit, supplyType, i))
                        End If
                    ElseIf unitScript.getSupplyingLogNodeBySupplyType(i - 1, supplyType) Is Nothing Then
                        outputBuilder.AppendLine(supplyingLogNodeLine(unit, supplyType, i))
                    ElseIf unitScript.getSupplyingLogNodeBySupplyType(i, supplyType).Name <> unitScript.getSupplyingLogNodeBySupplyType(i - 1, supplyType).Name Then
                        outputBuilder.AppendLine(supplyingLogNodeLine(unit, supplyType, i))
                    End If
                    ' The increment is written on any day it is nonzero, not only when it differs
                    ' from the previous day, so it is treated as that day's amount rather than a
                    ' lasting setting.
                    If unitScript.getSupplyIncrement(i, supplyType) <> 0.0 Then
                        outputBuilder.AppendLine(supplyIncrementLine(unit, supplyType, i))
                    End If
                Next
            Next
        Next
        ' The whole script text is built before the file is opened, so the file is written only
        ' after all units have been processed.
        Using tw As New StreamWriter(path)
            tw.Write(outputBuilder.ToString)
        End Using
    End Sub 'writeUnitScriptCSVFile

    ''' <summary>
    ''' A Nothing location writes two empty fields, so a cleared row has the same number of columns,
    ''' latitude then longitude, as a set one.
    ''' </summary>
    Private Shared Function locationLine(ByRef unit As clsUnit, ByVal time As Int32) As String
        If unit.UnitScript.getLocation(time) Is Nothing Then
            Return commaSeparate(unit.Name, time.ToString, getUnitScriptFieldStringFromEnum(eUnitScriptField.LOCATION), String.Empty, String.Empty)
        Else
            Return commaSeparate(unit.Name, time.ToString, getUnitScriptFieldStringFromEnum(eUnitScriptField.LOCATION), _
                                 unit.UnitScript.getLocation(time).Latitude.ToString, unit.UnitScript.getLocation(time).Longitude.ToString)
        End If
    End Function 'locationLine

    ''' <summary>
    ''' The value is written as the strength's ToString for the given day.
    ''' </summary>
    Private Shared Function strengthLine(ByRef unit As clsUnit, ByVal time As Int32) As String
        Return commaSeparate(unit.Name, time.ToString, getUnitScriptFieldStringFromEnum(eUnitScriptField.STRENGTH), _
                             unit.UnitScript.getStrength(time).ToString)
    End Function 'strengthLine

    ''' <summary>
    ''' Posture, consumption class and prioritization class rows all carry the object's Name, or an
    ''' empty field when the value is Nothing, which is how a cleared value shows up in the file.
    ''' </summary>
    Private Shared Function postureLine(ByRef unit As clsUnit, ByVal time As Int32) As String
        If unit.UnitScript.getPosture(time) Is Nothing Then
            Return commaSeparate(unit.Name, time.ToString, getUnitScriptFieldStringFromEnum(eUnitScriptField.POSTURE), String.Empty)
        Else
            Return commaSeparate(unit.Name, time.ToString, getUnitScriptFieldStringFromEnum(eUnitScriptField.POSTURE), _
                             unit.UnitScript.getPosture(time).Name)
        End If
    End Function 'postureLine

    Private Shared Function consumptionClassLine(ByRef unit As clsUnit, ByVal time As Int32) As String
        If unit.UnitScript.getConsumptionClass(time) Is Nothing Then
            Return commaSeparate(unit.Name, time.ToString, getUnitScriptFieldStringFromEnum(eUnitScriptField.CONSUMPTION_CLASS), String.Empty)
        Else
            Return commaSeparate(unit.Name, time.ToString, getUnitScriptFieldStringFromEnum(eUnitScriptField.CONSUMPTION_CLASS), _
                             unit.UnitScript.getConsumptionClass(time).Name)
        End If
    End Function 'consumptionClassLine

    Private Shared Function prioritizationClassLine(ByRef unit As clsUnit, ByVal time As Int32) As String
        If unit.UnitScript.getPrioritizationClass(time) Is Nothing Then
            Return commaSeparate(unit.Name, time.ToString, getUnitScriptFieldStringFromEnum(eUnitScriptField.PRIORITIZATION_CLASS), String.Empty)
        Else
            Return commaSeparate(unit.Name, time.ToString, getUnitScriptFieldStringFromEnum(eUnitScriptField.PRIORITIZATION_CLASS), _
                                 unit.UnitScript.getPrioritizationClass(time).Name)
        End If
    End Function 'prioritizationClassLine

    Private Shared Function daysOfSupplyLine(ByRef unit As clsUnit, ByVal time As Int32) As String
        ' The field label comes from the REQURIED_DOS enumeration member as spelled.
        Return commaSeparate(unit.Name, time.ToString, getUnitScriptFieldStringFromEnum(eUnitScriptField.REQURIED_DOS), _
                             unit.UnitScript.getRequiredDaysOfSupply(time).ToString)
    End Function 'daysOfSupplyLine

    Private Shared Function domainLine(ByRef unit As clsUnit, ByVal time As Int32) As String
        ' The domain number is turned into text by getDomainStringFromEnum rather than written as
        ' a number.
        Return commaSeparate(unit.Name, time.ToString, getUnitScriptFieldStringFromEnum(eUnitScriptField.DOMAIN), _
                             getDomainStringFromEnum(unit.UnitScript.getDomain(time)))
    End Function 'domainLine

    ''' <summary>
    ''' Unlike the other rows, supplying-node rows have an extra supply type name column before the
    ''' node name, so one unit can have a different node for each type on the same day.
    ''' </summary>
    Private Shared Function supplyingLogNodeLine(ByRef unit As clsUnit, ByRef supplyType As clsSupplyType, ByVal time As Int32) As String
        If unit.UnitScript.getSupplyingLogNodeBySupplyType(time, supplyType) Is Nothing Then
            Return commaSeparate(unit.Name, time.ToString, getUnitScriptFieldStringFromEnum(eUnitScriptField.SUPPLYING_LOG_NODE), supplyType.Name, String.Empty)
        Else
            Return commaSeparate(unit.Name, time.ToString, getUnitScriptFieldStringFromEnum(eUnitScriptField.SUPPLYING_LOG_NODE), supplyType.Name, _
                             unit.UnitScript.getSupplyingLogNodeBySupplyType(time, supplyType).Name)
        End If
    End Function 'supplyingLogNodeLine

    ''' <summary>
    ''' The increment row has the same supply type column as the supplying-node row, followed by the
    ''' amount for that day.
    ''' </summary>
    Private Shared Function supplyIncrementLine(ByRef unit As clsUnit, ByRef supplyType As clsSupplyType, ByVal time As Int32) As String
        Return commaSeparate(unit.Name, time.ToString, getUnitScriptFieldStringFromEnum(eUnitScriptField.SUPPLY_INCREMENT), supplyType.Name,
                             unit.UnitScript.getSupplyIncrement(time, supplyType).ToString)
    End Function 'supplyIncrementLine

End Class
End Namespace
