' Reads a comma-separated game configuration file and loads its settings and data-file paths into
' the supplied data manager. It then runs a separate parser for each referenced data file. The
' first six rows are read in a fixed order: game name, duration, start date, measurement system,
' supply adjudication method and highway reach. Each setting is taken from the second field, so
' the first field serves only as a label. Every remaining row is matched on its first field to one
' of seventeen data-file slots on the data manager. The other parsers run only once every slot
' holds a filename, and they share one error string whose final content decides the result.
Imports Microsoft.VisualBasic.FileIO
Imports System.IO


Namespace Parsers
''' <summary>
''' Holds no state of its own, so every instance behaves the same; everything parsed is written onto
''' the data manager passed in.
''' </summary>
Public Class clsConfigurationParser

    ''' <summary>
    ''' Returns False as soon as a required setting is unreadable, a data-file slot is still empty
    ''' after the file ends, or the user rejects the collected input errors. Returns True otherwise.
    ''' It fills dm's filename properties and relies on each of them starting empty, because a
    ''' non-empty value is treated as an entry already seen.
    ''' </summary>
    Public Function parseConfigurationCSVFile(ByVal filename As String, ByVal dm As LAWST.clsDataManager) As Boolean


        ' Collects non-fatal problems, such as a negative highway reach, and is then handed to
        ' every sub-parser; whether it is empty at the end decides if the error review is shown.
        Dim errorString As String = ""
        ' Builds the list of data-file slots that were never filled, so the user sees every gap in
        ' one message.
        Dim sTemp As String
        Dim csvArray() As String
        Dim outputDir As String

        'Open TextFieldParser
        Using MyReader As New TextFieldParser(filename)
            ' Lets a quoted field hold commas, so a path such as "C:\a,b\x.csv" still arrives as
            ' one field.
            MyReader.HasFieldsEnclosedInQuotes = True
            MyReader.SetDelimiters(",")
            Dim configFileHeaderName As String
            Dim configFileHeaderData As String

            ' A file with fewer rows makes ReadFields return Nothing, and indexing that throws;
            ' each fixed-row Try turns this into a message and a False result.
            Try
                csvArray = MyReader.ReadFields()

                ' Only index 1 is read, so a row such as "Game,Alpha" gives the name Alpha, and a
                ' one-field row throws and stops parsing.
                dm.GameName = csvArray(1)
            Catch errx As Exception
                MsgBox("Error attempting to read game name in the configuration file.  Parsing will be terminated.")
                Return False
            End Try

            ' The output folder is placed beside the configuration file and named after the game,
            ' so the game name must be read first.
            Try
                'make the output directory
                outputDir = Path.GetDirectoryName(filename) & "\" & dm.GameName & "_OUTPUT\"
                ' Created before any later validation, so the folder remains on disk even when a
                ' later step returns False.
                If Not (Directory.Exists(outputDir)) Then
                    Directory.CreateDirectory(outputDir)
                End If
                ' Ends with a backslash, so callers can append a file name directly, e.g.
                ' C:\games\Alpha_OUTPUT\ for C:\games\cfg.csv and game Alpha.
                dm.OutputDirectory = outputDir
            Catch errx As Exception
                MsgBox("Error associated with finding or creating output directory.  Parsing will be terminated.")
                Return False
            End Try

            Try
                csvArray = MyReader.ReadFields()
                ' CInt on a string rounds to the nearest even integer, so "2.5" gives 2 and "3.5"
                ' gives 4; non-numeric text throws and ends parsing.
                dm.GameDuration = CInt(csvArray(1))
            Catch errx As Exception
                MsgBox("Error attempting to read game duration in the configuration file.  Parsing will be terminated.")
                Return False
            End Try

            Try
                csvArray = MyReader.ReadFields()
                ' The date row uses two value fields: index 1 is passed as the date string and
                ' index 2, converted to an integer, as the second argument of dateStringToIndex.
                dm.StartDayIndex = LAWST.Functions.clsCalendarFunctions.dateStringToIndex(csvArray(1), CInt(csvArray(2)))
            Catch errx As Exception
                MsgBox("Error attempting to read game start date in the configuration file.  Parsing will be terminated.")
                Return False
            End Try

            Try
                csvArray = MyReader.ReadFields()
                ' Comparing with Nothing tests against the result type's default value, so
                ' whatever the lookup returns as its default is treated as an unrecognized system
                ' name.
                If Enumerations.clsEnumerations.getMeasurementSystemEnumFromString(csvArray(1)) = Nothing Then
                    MsgBox(csvArray(1) & ": Invalid measurement system in the configuration file.  Must be METRIC or CUSTOMARY.  Parsing will be terminated.")
                    Return False
                End If
                ' The lookup is repeated rather than cached; both calls get the same string, so
                ' the stored value is the one that passed the check above.
                dm.MeasurementSystem = Enumerations.clsEnumerations.getMeasurementSystemEnumFromString(csvArray(1))
            Catch errx As Exception
                MsgBox("Error attempting to read measurement system in the configuration file.  Parsing will be terminated.")
                Return False
            End Try

            Try
                csvArray = MyReader.ReadFields()
                ' Same default-value test as the measurement system, applied to the supply
                ' adjudication method.
                If Enumerations.clsEnumerations.getSupplyAdjMethodEnumFromString(csvArray(1)) = Nothing Then
                    MsgBox(csvArray(1) & ": Invalid supply adjudication methodology in the configuration file.  Must be INTEGER_BASE, INTEGER_PLUS, or FLOATING.  Parsing will be terminated.")
                    Return False
                End If
                dm.SupplyAdjudicationMethod = Enumerations.clsEnumerations.getSupplyAdjMethodEnumFromString(csvArray(1))
            Catch errx As Exception
                MsgBox("Error attempting to read supply adjudication methodology in the configuration file.  Parsing will be terminated.")
                Return False
            End Try

            ' Unlike the earlier rows, a bad highway reach does not stop parsing; the value falls
            ' back to 0.0 and the method carries on.
            Try
                csvArray = MyReader.ReadFields()
                ' CDbl follows the current culture's number format. For example, "-5" is clamped
                ' to 0.0, and the note goes into errorString for the final review instead of a
                ' message box.
                If CDbl(csvArray(1)) < 0 Then
                    errorString &= csvArray(1).ToString & "Highway reach must be >= 0.0.  It will be set to 0.0."
                    dm.HighwayReach = 0.0
                Else
                    dm.HighwayReach = CDbl(csvArray(1))
                End If
            Catch errx As Exception
                ' Shown immediately, not added to errorString, so it does not by itself trigger
                ' the final error review.
                MsgBox("Error attempting to read highway reach.  It will be set to 0.0.")
                dm.HighwayReach = 0.0
            End Try

            ' Every row after the six fixed ones is treated as a header and filename pair, in any
            ' order; rows with fewer than two fields and unrecognized headers are skipped
            ' silently.
            Do While Not MyReader.EndOfData
                Try
                    csvArray = MyReader.ReadFields()
                    If csvArray.Count >= 2 Then
                        configFileHeaderName = csvArray(0)
                        configFileHeaderData = csvArray(1)

                        ' LCase makes header matching case-insensitive, so "Nodes" and "NODES"
                        ' both fill the nodes slot.
                        Select Case LCase(configFileHeaderName)
                            Case "supply types"
                                ' A slot is treated as taken once its filename is non-empty. If
                                ' the first entry for a header named a file that does not exist,
                                ' the slot stays empty and a later entry for the same header can
                                ' still fill it.
                                If Not dm.SupplyTypesFilename = "" Then
                                    MsgBox("Multiple supply type files listed.  Only the first will be loaded.")
                                Else
                                    ' A path that does not exist is dropped without a message and
                                    ' surfaces later only as a missing slot. A relative path is
                                    ' resolved against the process's current directory, not the
                                    ' configuration file's folder.
                                    If File.Exists(configFileHeaderData) Then
                                        dm.SupplyTypesFilename = configFileHeaderData
                                    End If
                                End If
                            Case "transportation assets"
                                If Not dm.TransAssetTypesFilename = "" Then
                                    MsgBox("Multiple transportation asset files listed.  Only the first will be loaded.")
                                Else
                                    If File.Exists(configFileHeaderData) Then
                                        dm.TransAssetTypesFilename = configFileHeaderData
                                    End If
                                End If
                            Case "transportation mode exclusions"
                                If Not dm.TransAssetConfigModeExclFilename = "" Then
                                    MsgBox("Multiple transportation asset mode exclusion files listed.  Only the first will be loaded.")
                                Else
                                    If File.Exists(configFileHeaderData) Then
                                        dm.TransAssetConfigModeExclFilename = configFileHeaderData
                                    End If
                                End If
                            Case "maps"
                                If Not dm.MapsFilename = "" Then
                                    MsgBox("Multiple map files listed.  Only the first will be loaded.")
                                Else
                                    If File.Exists(configFileHeaderData) Then
                                        dm.MapsFilename = configFileHeaderData
                                    End If
                                End If
                            Case "postures"
                                If Not dm.PosturesFilename = "" Then
                                    MsgBox("Multiple posture files listed.  Only the first will be loaded.")
                                Else
                                    If File.Exists(configFileHeaderData) Then
                                        dm.PosturesFilename = configFileHeaderData
                                    End If
                                End If
                            Case "consumption classes"
                                If Not dm.ConsumptionClassesFilename = "" Then
                                    MsgBox("Multiple consumption class files listed.  Only the first will be loaded.")
                                Else
                                    If File.Exists(configFileHeaderData) Then
                                        dm.ConsumptionClassesFilename = configFileHeaderData
                                    End If
                                End If
                            Case "prioritization classes"
                                If Not dm.PrioritizationClassesFilename = "" Then
                                    MsgBox("Multiple prioritization class files listed.  Only the first will be loaded.")
                                Else
                                    If File.Exists(configFileHeaderData) Then
                                        dm.PrioritizationClassesFilename = configFileHeaderData
                                    End If
                                End If
                            Case "nodes"
                                If Not dm.NodesFilename = "" Then
                                    MsgBox("Multiple node files listed.  Only the first will be loaded.")
                                Else
                                    If File.Exists(configFileHeaderData) Then
                                        dm.NodesFilename = configFileHeaderData
                                    End If
                                End If
                            Case "arcs"
                                If Not dm.ArcsFilename = "" Then
                                    MsgBox("Multiple arc files listed.  Only the first will be loaded.")
                                Else
                                    If File.Exists(configFileHeaderData) Then
                                        dm.ArcsFilename = configFileHeaderData
                                    End If
                                End If
                            Case "arc scripts"
                                If Not dm.ArcScriptsFilename = "" Then
                                    MsgBox("Multiple arc script files listed.  Only the first will be loaded.")
                                Else
                                    If File.Exists(configFileHeaderData) Then
                                        dm.ArcScriptsFilename = configFileHeaderData
                                    End If
                                End If
                            Case "units"
                                If Not dm.UnitsFilename = "" Then
                                    MsgBox("Multiple unit files listed.  Only the first will be loaded.")
                                Else
                                    If File.Exists(configFileHeaderData) Then
                                        dm.UnitsFilename = configFileHeaderData
                                    End If
                                End If
                            Case "unit scripts"
                                If Not dm.UnitScriptsFilename = "" Then
                                    MsgBox("Multiple unit scripts files listed.  Only the first will be loaded.")
                                Else
                                    If File.Exists(configFileHeaderData) Then
                                        dm.UnitScriptsFilename = configFileHeaderData
                                    End If
                                End If
                            Case "log node scripts"
                                If Not dm.LogNodeScriptsFilename = "" Then
                                    MsgBox("Multiple log node scripts files listed.  Only the first will be loaded.")
                                Else
                                    If File.Exists(configFileHeaderData) Then
                                        dm.LogNodeScriptsFilename = configFileHeaderData
                                    End If
                                End If
                            Case "pipelines"
                                If Not dm.PipelinesFilename = "" Then
                                    MsgBox("Multiple pipeline files listed.  Only the first will be loaded.")
                                Else
                                    If File.Exists(configFileHeaderData) Then
                                        dm.PipelinesFilename = configFileHeaderData
                                    End If
                                End If
                            Case "pipeline scripts"
                                If Not dm.PipelineScriptsFilename = "" Then
                                    MsgBox("Multiple pipeline files listed.  Only the first will be loaded.")
                                Else
                                    If File.Exists(configFileHeaderData) Then
                                        dm.PipelineScriptsFilename = configFileHeaderData
                                    End If
                                End If
                            Case "weather"
                                If Not dm.WeatherFilename = "" Then
                                    MsgBox("Multiple weather files listed.  Only the first will be loaded.")
                                Else
                                    If File.Exists(configFileHeaderData) Then
                                        dm.WeatherFilename = configFileHeaderData
                                    End If
                                End If
                            Case "scripted sorties"
                                If Not dm.ScriptedSortieFilename = "" Then
                                    MsgBox("Multiple scripted sorties files listed.  Only the first will be loaded.")
                                Else
                                    If File.Exists(configFileHeaderData) Then
                                        dm.ScriptedSortieFilename = configFileHeaderData
                                    End If
                                End If
                        End Select
                    End If
                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    ' Any exception inside the loop ends parsing at once with False; the remaining
                    ' rows are not read, and the Using block still closes the reader.
                    MsgBox("Line " & ex.LineNumber.ToString & " is not valid and will be skipped.")
                    Return False
                Catch ex As System.ArgumentException
                    ' errorString may already hold the highway-reach note, so the box shows that
                    ' note followed by this exception's message.
                    errorString &= ex.Message & vbCrLf & vbCrLf
                    MsgBox(errorString)
                    Return False
                Catch ex As Exception
                    errorString = errorString & ex.Message
                    MsgBox(errorString)
                    Return False
                End Try
            Loop
        End Using

        'check to make sure everythingin the config file was present
        sTemp = ""
        ' Every slot is checked even after one is found empty; the first check assigns instead of
        ' appending because sTemp has just been cleared.
        If dm.SupplyTypesFilename = "" Then sTemp = "No supply type file provided in configuration file." & vbCrLf
        If dm.TransAssetTypesFilename = "" Then sTemp &= "No transportation asset file provided in configuration file." & vbCrLf
        If dm.MapsFilename = "" Then sTemp &= "No map file provided in configuration file." & vbCrLf
        If dm.PosturesFilename = "" Then sTemp &= "No postures file provided in configuration file." & vbCrLf
        If dm.ConsumptionClassesFilename = "" Then sTemp &= "No consumption class file provided in configuration file." & vbCrLf
        If dm.PrioritizationClassesFilename = "" Then sTemp &= "No supply prioritization file provided in configuration file." & vbCrLf
        If dm.ArcsFilename = "" Then sTemp &= "No arcs file provided in configuration file." & vbCrLf
        If dm.NodesFilename = "" Then sTemp &= "No nodes file provided in configuration file." & vbCrLf
        If dm.ArcScriptsFilename = "" Then sTemp &= "No arc script file provided in configuration file." & vbCrLf
        If dm.UnitsFilename = "" Then sTemp &= "No unit file provided in configuration file." & vbCrLf
        If dm.UnitScriptsFilename = "" Then sTemp &= "No unit script file provided in configuration file." & vbCrLf
        If dm.LogNodeScriptsFilename = "" Then sTemp &= "No log node script file provided in configuration file." & vbCrLf
        If dm.PipelinesFilename = "" Then sTemp &= "No pipeline file provided in configuration file." & vbCrLf
        If dm.PipelineScriptsFilename = "" Then sTemp &= "No pipeline script file provided in configuration file." & vbCrLf
        If dm.WeatherFilename = "" Then sTemp &= "No weather file provided in configuration file." & vbCrLf
        If dm.ScriptedSortieFilename = "" Then sTemp &= "No scripted sortie file provided in configuration file." & vbCrLf
        If dm.TransAssetConfigModeExclFilename = "" Then sTemp &= "No transportation asset configuration mode exclusion file provided in configuration file." & vbCrLf
        ' Returning here keeps the sub-parsers below from running with an empty filename.
        If Not sTemp = "" Then
            sTemp = "ONE OR MORE DATA FILES ARE NOT REPRESENTED IN THE CONFIGURATION FILE" & vbCrLf & vbCrLf & sTemp
            MsgBox(sTemp)
            Return False
        End If

        'parse the other files
        Dim supTypesPar As New clsSupplyTypeParser()
        ' The sub-parsers run in this fixed order and read their paths from dm. Their return
        ' values are not inspected here, so problems surface only through errorString.
        supTypesPar.parseSupplyTypeCSVFile(dm, errorString)

        Dim postPar As New clsPostureParser()
        postPar.parsePostureCSVFile(dm, errorString)

        ' This parser and the mode-exclusion parser are called on the class itself, not on an
        ' instance, unlike the others.
        clsTransAssetTypeParser.parseTransAssetTypeCSVFile(dm, errorString)

        clsTransConfigModeExclParser.parseTransConfigModeExclusionsCSVFile(dm, errorString)

        Dim mapPar As New clsMapParser()
        mapPar.parseMapCSVFile(dm, errorString)

        Dim conClassPar As New clsConsumptionClassParser()
        conClassPar.parseConsumptionClassesCSVFile(dm, errorString)

        Dim prioPar As New clsPrioritizationClassParser()
        prioPar.parsePrioritizationClassesCSVFile(dm, errorString)

        Dim nodePar As New clsNodeParser()
        nodePar.parseNodeCSVFile(dm, errorString)

        Dim arcPar As New clsArcParser()
        arcPar.parseArcCSVFile(dm, errorString)

        Dim arcScriptPar As New clsArcScriptParser()
        arcScriptPar.parseArcScriptCSVFile(dm, errorString)

        Dim unitPar As New clsUnitParser()
        unitPar.parseUnitCSVFile(dm, errorString)

        Dim unitScriptPar As New clsUnitScriptParser()
        unitScriptPar.parseUnitScriptCSVFile(dm, errorString)

        Dim logNodeScriptPar As New clsLogNodeScriptParser()
        logNodeScriptPar.parseLogNodeScriptCSVFile(dm, errorString)

        Dim pipelinePar As New clsPipelineParser()
        pipelinePar.parsePipelineCSVFile(dm, errorString)

        Dim pipelineScriptPar As New clsPipelineScriptParser()
        pipelineScriptPar.parsePipelineScriptCSVFile(dm, errorString)

        Dim weatherPar As New clsWeatherParser()
        weatherPar.parseWeatherCSVFile(dm, errorString)

        Dim scriptedSortiePar As New clsScriptedSortieParser()
        scriptedSortiePar.parseScriptedSortieClassesCSVFile(dm, errorString)

        ' Parsing counts as successful unless errors were recorded and the user's review through
        ' showInputErrorMessages returns False.
        If Len(errorString) > 0 Then
            If (clsMain.showInputErrorMessages(errorString) = False) Then
                Return False
            End If
        End If

        ' Reached either with no recorded errors or after the error review did not return False.
        Return True

    End Function

End Class
End Namespace
