' Writes each log node's script as long-format rows of node, day, field and value, encoded as
' changes. On day 0 every value is written. On later days a value is written only when it differs
' from the day before. Storage cap, daily distribution cap and transport asset quantity are
' written per supply type or asset type, and the open flag once per day.
Imports System.IO
Imports System.Text
Imports LAWST.Enumerations
Imports LAWST.Functions

Namespace Writers
Public Class clsLogNodeScriptWriter
    ''' <summary>
    ''' Rows keyed by supply type or asset type carry that type's name between Field and Value,
    ''' giving five columns. IS_OPEN rows carry four.
    ''' </summary>
    Private Const HEADER As String = "Log Node ID,Day,Field,Value"


    Public Shared Sub writeLogNodeScriptCSVFile(ByVal dm As clsDataManager)
        ' Convenience overload that pulls the collections, target filename and game duration from
        ' the data manager.
        writeLogNodeScriptCSVFile(dm.LogNodes, dm.SupplyTypes, dm.TransAssetTypes, dm.LogNodeScriptsFilename, dm.GameDuration)
    End Sub

    Public Shared Sub writeLogNodeScriptCSVFile(ByVal logNodes As Collections.clsLogNodeCollection, ByVal supplyTypes As Collections.clsSupplyTypeCollection, ByVal transAssetTypes As Collections.clsTransAssetTypeCollection, ByVal path As String, ByVal duration As Integer)
        Dim sb As New StringBuilder
        sb.AppendLine(HEADER)

        For Each logNode As clsLogNode In logNodes
            Dim script = logNode.LogNodeScript

            ' Days run from 0 to duration - 1. A duration of 0 or less writes only the header. For
            ' example, storage of 100, 100, 80 on days 0 to 2 produces rows for day 0 and day 2
            ' only.
            For t As Integer = 0 To duration - 1
                For Each supplyType In supplyTypes
                    ' OrElse short-circuits on day 0, so day -1 is never queried.
                    If t = 0 OrElse script.getStorageBySupplyType(t, supplyType) <> script.getStorageBySupplyType(t - 1, supplyType) Then
                        sb.AppendLine(clsStringFunctions.commaSeparate(logNode.Name, t.ToString, clsEnumerations.getLogNodeScriptFieldStringFromEnum(clsEnumerations.eLogNodeScriptField.MAX_STORAGE_CAP_BY_SUPPLY), supplyType.Name, script.getStorageBySupplyType(t, supplyType).ToString))
                    End If
                    If t = 0 OrElse script.getThroughputBySupplyType(t, supplyType) <> script.getThroughputBySupplyType(t - 1, supplyType) Then
                        sb.AppendLine(clsStringFunctions.commaSeparate(logNode.Name, t.ToString, clsEnumerations.getLogNodeScriptFieldStringFromEnum(clsEnumerations.eLogNodeScriptField.MAX_DAILY_DIST_BY_SUPPLY), supplyType.Name, script.getThroughputBySupplyType(t, supplyType).ToString))
                    End If
                Next
                For Each transAssetType In transAssetTypes
                    If t = 0 OrElse script.getTransAssetQty(t, transAssetType) <> script.getTransAssetQty(t - 1, transAssetType) Then
                        sb.AppendLine(clsStringFunctions.commaSeparate(logNode.Name, t.ToString, clsEnumerations.getLogNodeScriptFieldStringFromEnum(clsEnumerations.eLogNodeScriptField.TRANS_ASSET_QTY), transAssetType.Name, script.getTransAssetQty(t, transAssetType).ToString))
                    End If
                Next
                If t = 0 OrElse script.getIsOpenOverride(t) <> script.getIsOpenOverride(t - 1) Then
                    ' Append rather than AppendLine, because the boolean value is added below as a
                    ' trailing ",TRUE" or ",FALSE" that ends the line.
                    sb.Append(clsStringFunctions.commaSeparate(logNode.Name, t.ToString, clsEnumerations.getLogNodeScriptFieldStringFromEnum(clsEnumerations.eLogNodeScriptField.IS_OPEN)))
                    If script.getIsOpenOverride(t) Then
                        sb.AppendLine(",TRUE")
                    Else
                        sb.AppendLine(",FALSE")
                    End If

                End If
            Next

        Next

        ' StreamWriter on a path replaces any existing file with the whole buffered text.
        Using sw As New StreamWriter(path)
            sw.Write(sb.ToString)
        End Using
    End Sub


End Class
End Namespace
