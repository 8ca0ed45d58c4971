Imports System.IO
Imports System.Text
Imports LAWST.Functions

''' <summary>
''' Holds no state of its own; every value written comes from the shared data manager reached
''' through clsMain.
''' </summary>
Public Class clsConfigurationWriter
    ''' <summary>
    ''' Builds label/value rows in a fixed order and writes them to the configuration file.
    ''' </summary>
    Public Shared Sub writeConfigurationToCSV()
        ' The data manager must already be populated before this call, because every row below
        ' reads one of its properties.
        Dim dm = clsMain.dataManager
        ' All rows are collected in memory first, and the file is opened only at the end, so an
        ' exception while building rows leaves any existing configuration file unchanged.
        Dim str As New StringBuilder

        ' Some rows are joined through commaSeparate while others, such as the next one, join
        ' label and value with a literal comma, so how a value is formatted depends on which path
        ' its row takes.
        str.AppendLine(clsStringFunctions.commaSeparate("Game Name", dm.GameName))
        str.AppendLine("Game Duration," & dm.GameDuration.ToString)
        ' The start date becomes two fields, a month string and a day number, both taken from
        ' StartDayIndex.
        str.AppendLine("Game Start Date," & clsCalendarFunctions.monthStringFromDayIndex(dm.StartDayIndex) & "," & clsCalendarFunctions.getDayFromIndex(dm.StartDayIndex).ToString)
        ' Like Game Duration and Highway Reach, this value is written in whatever form its
        ' ToString returns.
        str.AppendLine("Measurement System," & dm.MeasurementSystem.ToString)
        ' Rows come out in exactly the order of these AppendLine calls, and the six unconditional
        ' rows always take the first six lines.
        str.AppendLine(clsStringFunctions.commaSeparate("Supply Adjudication Methodology", dm.SupplyAdjudicationMethod.ToString))
        str.AppendLine("Highway Reach," & dm.HighwayReach.ToString)
        ' A file reference that is Nothing or empty gets no row at all, rather than a row with a
        ' blank value.
        If Not dm.SupplyTypesFilename Is Nothing AndAlso dm.SupplyTypesFilename <> "" Then
            str.AppendLine(clsStringFunctions.commaSeparate("Supply Types", dm.SupplyTypesFilename))
        End If
        If Not dm.PosturesFilename Is Nothing AndAlso dm.PosturesFilename <> "" Then
            str.AppendLine(clsStringFunctions.commaSeparate("Postures", dm.PosturesFilename))
        End If
        If Not dm.ConsumptionClassesFilename Is Nothing AndAlso dm.ConsumptionClassesFilename <> "" Then
            str.AppendLine(clsStringFunctions.commaSeparate("Consumption Classes", dm.ConsumptionClassesFilename))
        End If
        If Not dm.PrioritizationClassesFilename Is Nothing AndAlso dm.PrioritizationClassesFilename <> "" Then
            str.AppendLine(clsStringFunctions.commaSeparate("Prioritization Classes", dm.PrioritizationClassesFilename))
        End If
        If Not dm.MapsFilename Is Nothing AndAlso dm.MapsFilename <> "" Then
            str.AppendLine(clsStringFunctions.commaSeparate("Maps", dm.MapsFilename))
        End If
        If Not dm.NodesFilename Is Nothing AndAlso dm.NodesFilename <> "" Then
            str.AppendLine(clsStringFunctions.commaSeparate("Nodes", dm.NodesFilename))
        End If
        If Not dm.ArcsFilename Is Nothing AndAlso dm.ArcsFilename <> "" Then
            str.AppendLine(clsStringFunctions.commaSeparate("Arcs", dm.ArcsFilename))
        End If
        If Not dm.ArcScriptsFilename Is Nothing AndAlso dm.ArcScriptsFilename <> "" Then
            str.AppendLine(clsStringFunctions.commaSeparate("Arc Scripts", dm.ArcScriptsFilename))
        End If
        If Not dm.TransAssetTypesFilename Is Nothing AndAlso dm.TransAssetTypesFilename <> "" Then
            str.AppendLine(clsStringFunctions.commaSeparate("Transportation Assets", dm.TransAssetTypesFilename))
        End If
        ' This check uses String.Empty rather than "", but both forms compare against the same
        ' empty string, so it behaves the same as the other optional rows.
        If Not dm.TransAssetConfigModeExclFilename Is Nothing AndAlso dm.TransAssetConfigModeExclFilename <> String.Empty Then
            str.AppendLine(clsStringFunctions.commaSeparate("Transportation Mode Exclusions", dm.TransAssetConfigModeExclFilename))
        End If
        If Not dm.UnitsFilename Is Nothing AndAlso dm.UnitsFilename <> "" Then
            str.AppendLine(clsStringFunctions.commaSeparate("Units", dm.UnitsFilename))
        End If
        If Not dm.UnitScriptsFilename Is Nothing AndAlso dm.UnitScriptsFilename <> "" Then
            str.AppendLine(clsStringFunctions.commaSeparate("Unit Scripts", dm.UnitScriptsFilename))
        End If
        If Not dm.LogNodeScriptsFilename Is Nothing AndAlso dm.LogNodeScriptsFilename <> "" Then
            str.AppendLine(clsStringFunctions.commaSeparate("Log Node Scripts", dm.LogNodeScriptsFilename))
        End If
        If Not dm.PipelinesFilename Is Nothing AndAlso dm.PipelinesFilename <> "" Then
            str.AppendLine(clsStringFunctions.commaSeparate("Pipelines", dm.PipelinesFilename))
        End If
        If Not dm.PipelineScriptsFilename Is Nothing AndAlso dm.PipelineScriptsFilename <> "" Then
            str.AppendLine(clsStringFunctions.commaSeparate("Pipeline Scripts", dm.PipelineScriptsFilename))
        End If
        If Not dm.WeatherFilename Is Nothing AndAlso dm.WeatherFilename <> "" Then
            str.AppendLine(clsStringFunctions.commaSeparate("Weather", dm.WeatherFilename))
        End If
        If Not dm.ScriptedSortieFilename Is Nothing AndAlso dm.ScriptedSortieFilename <> "" Then
            ' As the last appended row it still ends with AppendLine's line terminator, so the
            ' written text always finishes with a newline.
            str.AppendLine(clsStringFunctions.commaSeparate("Scripted Sorties", dm.ScriptedSortieFilename))
        End If
        ' If no configuration filename is set, the built text is discarded and nothing is written.
        ' Otherwise any existing file is overwritten.
        If Not dm.ConfigurationFilename Is Nothing AndAlso dm.ConfigurationFilename <> "" Then
            ' A relative filename resolves against the process's current directory, and this
            ' StreamWriter constructor writes UTF-8 by default. The Using block disposes the
            ' writer, which flushes the text and closes the file even if Write throws.
            Using writer As New StreamWriter(dm.ConfigurationFilename)
                ' The whole accumulated text goes to the file in a single Write call.
                writer.Write(str.ToString)
            End Using
        End If
    End Sub
End Class
