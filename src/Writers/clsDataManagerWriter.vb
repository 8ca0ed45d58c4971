' Saves the data manager's scenario to its CSV input files and, when results are loaded, the
' adjudication results as well. Two checks run first, and either one stops the save after showing
' a message box: every input filename must be set, and every input file must open. The per-table
' writers then run in a fixed order. Each receives the same clsMain.dataManager that the checks
' read, and each rewrites its whole file. Result writing comes last, under its own output-file
' check.
Imports System.IO

Namespace Writers
Public Class clsDataManagerWriter
    ''' <summary>
    ''' Writes all the DM's data out to the Input files listed in the DM.
    ''' Shows an error dialog and terminates if the file(s) is not defined 
    ''' in the DM or the file(s) is currently open in an application.
    ''' </summary>
    Public Sub writeDataToCSV()
        Dim dm As clsDataManager = clsMain.dataManager

        ' A missing name returns here, before verifyAllInputFilesClosed runs, so no file is opened
        ' or created when the configuration is incomplete.
        If Not verifyFilenamesExist() Then Exit Sub
        If Not verifyAllInputFilesClosed() Then Exit Sub

        ' Only the configuration writer takes no argument. Every later writer is handed dm and
        ' reads its collection and its target filename from it.
        clsConfigurationWriter.writeConfigurationToCSV()
        clsSupplyTypeWriter.writeSupplyTypeCSVFile(dm)
        clsPostureWriter.writePostureCSVFile(dm)
        clsConsumptionClassWriter.writeConsumptionClassCSVFile(dm)
        clsPrioritizationClassWriter.writePrioriziationClassCSVFile(dm)
        clsMapWriter.writeMapCSVFile(dm)
        clsNodeWriter.writeNodeCSVFile(dm)
        clsArcWriter.writeArcCSVFile(dm)
        clsArcScriptWriter.writeArcScriptCSVFile(dm)
        clsTransAssetTypeWriter.writeTransportationAssetTypeCSVFile(dm)
        clsUnitWriter.writeUnitCSVFile(dm)
        clsUnitScriptWriter.writeUnitScriptCSVFile(dm)
        clsLogNodeScriptWriter.writeLogNodeScriptCSVFile(dm)
        clsPipelineWriter.writePipelineCSVFile(dm)
        clsPipelineScriptWriter.writePipelineScriptCSVFile(dm)
        clsWeatherWriter.writeWeatherCSVFile(dm)
        clsScriptedSortiesWriter.writeScriptedSortieClassCSVFile(dm)

        ' Input files have already been written at this point. If the output files fail their
        ' check, the results are skipped but the input save still stands.
        If dm.ResultDataSet IsNot Nothing Then
            If clsAdjudicationWriter.verifyAllOutputFilesClosed() Then
                With dm
                    clsAdjudicationWriter.writeAdjudicationResults(.ResultDataSet, dm.OutputDirectory)
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Collects one line per filename that is Nothing or empty, so the user sees every gap in a
    ''' single dialog. For example, an empty Maps name and an empty Weather name give two lines
    ''' followed by the instruction, and the function returns False.
    ''' </summary>
    Private Function verifyFilenamesExist() As Boolean
        Dim dm As clsDataManager = clsMain.dataManager
        Dim err As String = ""

        ' This first test assigns rather than appends because err starts empty. Every later test
        ' appends with &=.
        If dm.ConfigurationFilename Is Nothing OrElse dm.ConfigurationFilename = "" Then err = "Configuration file name not defined." & vbCrLf
        If dm.SupplyTypesFilename Is Nothing OrElse dm.SupplyTypesFilename = "" Then err &= "Supply types file name not defined." & vbCrLf
        If dm.PosturesFilename Is Nothing OrElse dm.PosturesFilename = "" Then err &= "Postures file name not defined." & vbCrLf
        If dm.ConsumptionClassesFilename Is Nothing OrElse dm.ConsumptionClassesFilename = "" Then err &= "Consumption classes file name not defined." & vbCrLf
        If dm.PrioritizationClassesFilename Is Nothing OrElse dm.PrioritizationClassesFilename = "" Then err &= "Prioritization classes file name not defined." & vbCrLf
        If dm.MapsFilename Is Nothing OrElse dm.MapsFilename = "" Then err &= "Maps file name not defined." & vbCrLf
        If dm.NodesFilename Is Nothing OrElse dm.NodesFilename = "" Then err &= "Nodes file name not defined." & vbCrLf
        If dm.ArcsFilename Is Nothing OrElse dm.ArcsFilename = "" Then err &= "Arcs file name not defined." & vbCrLf
        If dm.ArcScriptsFilename Is Nothing OrElse dm.ArcScriptsFilename = "" Then err &= "Arc scripts file name not defined." & vbCrLf
        If dm.TransAssetTypesFilename Is Nothing OrElse dm.TransAssetTypesFilename = "" Then err &= "Transportation asset types file name not defined." & vbCrLf
        If dm.UnitsFilename Is Nothing OrElse dm.UnitsFilename = "" Then err &= "Units file name not defined." & vbCrLf
        If dm.UnitScriptsFilename Is Nothing OrElse dm.UnitScriptsFilename = "" Then err &= "Unit scripts file name not defined." & vbCrLf
        If dm.LogNodeScriptsFilename Is Nothing OrElse dm.LogNodeScriptsFilename = "" Then err &= "Log node scripts file name not defined." & vbCrLf
        If dm.PipelinesFilename Is Nothing OrElse dm.PipelinesFilename = "" Then err &= "Pipelines file name not defined." & vbCrLf
        If dm.PipelineScriptsFilename Is Nothing OrElse dm.PipelineScriptsFilename = "" Then err &= "Pipeline scripts file name not defined." & vbCrLf
        If dm.WeatherFilename Is Nothing OrElse dm.WeatherFilename = "" Then err &= "Weather file name not defined." & vbCrLf
        If dm.ScriptedSortieFilename Is Nothing OrElse dm.ScriptedSortieFilename = "" Then err &= "Scripted sorties file name not defined." & vbCrLf

        If err <> "" Then
            MsgBox(err & "The file(s) above have not been defined in the configuration file.  Please edit the configuration file settings and attempt to save again.")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Every path that cannot be opened is listed, whether it is locked or denied. A file that
    ''' does not exist yet, as in a new game, is created here and written below.
    ''' </summary>
    Private Function verifyAllInputFilesClosed() As Boolean
        ' msg holds the failing paths, one per line. An empty msg after the loop means every file
        ' opened.
        Dim msg As String = ""
        For Each path In clsMain.dataManager.InputDataFilenameList

            Dim testStream As FileStream
            Try
                ' File.Open with only a FileMode requests read/write access with no sharing, so a
                ' file held open by another program throws. OpenOrCreate means a missing file is
                ' created empty rather than reported.
                testStream = File.Open(path, FileMode.OpenOrCreate)
                testStream.Close()

            Catch ex As Exception
                ' The line break goes only between entries, so the first path has no leading blank
                ' line. Any exception, not only a lock, lists the path.
                If msg <> "" Then msg &= vbCrLf
                msg &= path
            End Try
        Next

        If msg <> "" Then
            MsgBox(msg & vbCrLf & "The data file(s) above are open in another application or not accesible.  Please close them and try to save again.")
            Return False
        End If

        Return True
    End Function

End Class
End Namespace
