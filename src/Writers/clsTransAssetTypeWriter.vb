' Writes two CSV files from the transportation asset types. The main file gets one row per
' configuration of each asset, and each row ends with a supply-type and maximum-load pair for
' every supply type. The exclusion file gets one row for each network mode a configuration
' excludes. Both files are built in separate StringBuilders during the same loop and are written
' only after the loop finishes.
Imports System.IO

Imports LAWST.Collections

Namespace Writers
Public Class clsTransAssetTypeWriter

    Private Const HEADER As String = _
        "Name,Description,ConfigurationName,Category,Availability,Fuel Type,Fuel Efficiency,Average Speed,Max Range,Max Loads{SupplyType;MaxLoad}"

    Private Const EXCL_HEADER As String = _
        "Transport Name,Configuration Name,Network Mode Excluded"

    ''' <summary>
    ''' If the manager has no exclusion file name, a default is stored on the manager itself, so
    ''' later reads of that property also see the default.
    ''' </summary>
    Public Shared Sub writeTransportationAssetTypeCSVFile(ByVal dm As clsDataManager)
        If dm.TransAssetConfigModeExclFilename Is Nothing Then
            dm.TransAssetConfigModeExclFilename = "TransportationAssetModeExclusions.csv"
        End If
        writeTransportationAssetTypeCSVFile(dm.TransAssetTypes, dm.SupplyTypes, dm.TransAssetTypesFilename, dm.TransAssetConfigModeExclFilename)
    End Sub 'writeTransportationAssetTypeCSVFile

    ''' <summary>
    ''' The supplyTypes collection decides how many load pairs every row has and their order, so
    ''' every row has the same width.
    ''' </summary>
    Public Shared Sub writeTransportationAssetTypeCSVFile(ByVal transportationAssets As clsTransAssetTypeCollection, ByVal supplyTypes As clsSupplyTypeCollection, ByVal path As String, ByVal exclusionPath As String)
        Dim outputBuilder As New Text.StringBuilder
        Dim exclusionOutputBuilder As New Text.StringBuilder
        outputBuilder.AppendLine(HEADER)
        exclusionOutputBuilder.AppendLine(EXCL_HEADER)
        For Each transportationAsset As clsTransportationAssetType In transportationAssets
            For Each config As clsTransportationConfiguration In transportationAsset.Configurations
                ' A configuration with no fuel type leaves the Fuel Type column empty but keeps
                ' its place, so later columns do not shift.
                If config.FuelType Is Nothing Then
                    outputBuilder.Append(Functions.clsStringFunctions.commaSeparate(transportationAsset.Name, transportationAsset.Description, config.Name, transportationAsset.Category.ToString, CStr(transportationAsset.Availability), "", CStr(config.FuelEfficiency), CStr(config.AvgSpeed), CStr(config.MaxRange)))
                Else
                    outputBuilder.Append(Functions.clsStringFunctions.commaSeparate(transportationAsset.Name, transportationAsset.Description, config.Name, transportationAsset.Category.ToString, CStr(transportationAsset.Availability), config.FuelType.ToString, CStr(config.FuelEfficiency), CStr(config.AvgSpeed), CStr(config.MaxRange)))
                End If
                ' For example, with two supply types a row has the 9 fixed fields plus 2 pairs of
                ' 2, which is 13 fields. The load is read through the configuration's default
                ' indexer with the supply type as the key.
                For Each supplyType As clsSupplyType In supplyTypes
                    outputBuilder.Append("," & Functions.clsStringFunctions.commaSeparate(supplyType.ToString, CStr(config(supplyType))))
                Next
                ' The fixed fields and pairs were added with Append, so this is the one line break
                ' that ends the row.
                outputBuilder.AppendLine()
                ' An asset with several configurations can produce several exclusion rows with the
                ' same transport name, and they are told apart by the configuration name.
                For Each mode As Enumerations.clsEnumerations.eNetworkMode In config.DomainExclusions
                    exclusionOutputBuilder.AppendLine(Functions.clsStringFunctions.commaSeparate(transportationAsset.Name, config.Name, mode.ToString))
                Next
            Next
        Next
        Using tw As New StreamWriter(path)
            tw.Write(outputBuilder.ToString)
        End Using
        If exclusionOutputBuilder.ToString.Length > EXCL_HEADER.Length Then
            Using tw As New StreamWriter(exclusionPath)
                tw.Write(exclusionOutputBuilder.ToString)
            End Using
        End If
    End Sub 'writeTransportationAssetTypeCSVFile

End Class
End Namespace
