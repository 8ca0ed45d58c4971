''' <summary>
''' Holds a whole game's data in memory. This includes the map, node, arc, unit, supply type,
''' pipeline, posture, transport asset, consumption and prioritization collections, along with the
''' weather, scripted sorties, input file names and the results dataset. A new instance seeds a
''' "SYSTEM GENERATED" posture, consumption class and prioritization class. createNewGame or
''' parseConfigFile then fill in preferences and file names, and each file name setter keeps
''' InputDataFilenameList in step. Removal events raised by the WithEvents collections run the
''' deleted* handlers, which clear or replace references to the removed object in unit and log node
''' scripts, pipelines, sorties and other collections. performSupplyAdjudication trims results from
''' the current day onward and then steps an adjudicator one day at a time to the end of the game.
''' </summary>
Public Class clsDataManager
    'Declare all data file names
    Private s_configFilename As String
    Private s_gameName As String
    ''' <summary>
    ''' Also the number of day slots the removal handlers walk in every unit and log node script,
    ''' and the exclusive upper bound for performSupplyAdjudication's newDay.
    ''' </summary>
    Private i_gameDuration As Integer 'The duration of the game (in game days)
    Private e_measurementSystem As Enumerations.clsEnumerations.eMeasurementSystem
    '---Maps---
    Private d_highwayReach As Double 'The distance in km between interchanges added to the base arcs
    ''' <summary>
    ''' Plain field rather than WithEvents, so removing a map triggers no cascade here.
    ''' </summary>
    Private c_maps As Collections.clsMapCollection 'a collection of all the maps
    Private s_mapsFilename As String = "" '(all files: string representation of filename)
    '---Nodes---
    Private WithEvents c_nodes As Collections.clsNodeCollection 'a collection of all the nodes
    Private s_nodesFilename As String = "" 'the file the nodes will be saved in
    'Arcs/Highways
    Private c_arcs As Collections.clsArcCollection 'a collection of all the arcs
    Private s_arcsFilename As String = "" 'the file the arcs will be saved in
    Private s_arcScriptsFilename As String = "" 'a collection of scripts for all the arcs
    '---Units---
    Private WithEvents c_units As Collections.clsUnitCollection 'a collection of all the units
    Private s_unitsFilename As String = ""
    Private s_unitScriptsFilename As String = ""
    Private s_logNodeScriptsFilename As String = ""
    '--Supply Types---
    Private WithEvents c_supplyTypes As Collections.clsSupplyTypeCollection 'a collection of all the potential supply types
    Private s_supplyTypesFilename As String = ""
    '---Pipelines---
    Private c_pipelines As Collections.clsPipelineCollection
    Private s_pipelinesFilename As String = ""
    Private s_pipelineScriptsFilename As String = ""
    '---Postures---
    Private WithEvents c_postures As Collections.clsPostureCollection
    Private s_posturesFilename As String = ""
    '---Truck Types---
    Private WithEvents c_transAssetTypes As Collections.clsTransAssetTypeCollection
    Private s_transAssetTypesFilename As String = ""
    Private s_transAssetConfigExclFilename As String = ""
    '---Consumption Classes---
    Private WithEvents c_consumptionClasses As Collections.clsConsumptionClassCollection
    Private s_consumptionClassesFilename As String = ""
    '---Supply Prioritization Classes---
    Private WithEvents c_supplyPrioritizationClasses As Collections.clsSupplyPrioritizationCollection
    Private s_supplyPrioritizationClassesFilename As String = ""
    'Weather file
    Private c_weather As clsWeather
    Private s_weatherFilename As String = ""
    'Scripted Sorties
    Private l_scriptedSorties As List(Of clsScriptedSortie)
    Private s_scriptedSortiesFilename As String = ""
    Public Event scriptedSortieRemoved As EventHandler
    Public Event scriptedSortieAdded As EventHandler
    'Results
    Private s_outputDirectory As String
    ''' <summary>
    ''' Zero-based day within the game; performSupplyAdjudication advances it and resets it. It is
    ''' offset by i_startDateIndex only when CurrentDateIndex is read.
    ''' </summary>
    Private i_currentDay As Integer
    ''' <summary>
    ''' Calendar day index the game starts on, combined with i_currentDay to form CurrentDateIndex.
    ''' </summary>
    Private i_startDateIndex As Integer
    ''' <summary>
    ''' Default icon size, kept whenever IconSize is given a value outside its accepted range.
    ''' </summary>
    Private i_iconSize As Integer = 32
    Private e_supplyAdjudicationMethod As Enumerations.clsEnumerations.eTransportDeliveryModel
    'Transient variables
    Private c_resultDataSet As New ResultDataSet
    Private c_unitHistoryTable As New ResultDataSet.UnitHistoryDataTable
    'Keep track of input data files to know when they have changed so we remember to save them.
    Private l_inputDataFileNames As New List(Of String)

    ''' <summary>
    ''' Every collection must exist before createDefaultDataStructures runs, because that method
    ''' adds into the posture, prioritization and consumption collections. Assigning the WithEvents
    ''' fields here also hooks the Handles clauses below.
    ''' </summary>
    Public Sub New()
        'Make a new set of empty data structures
        c_maps = New Collections.clsMapCollection
        c_nodes = New Collections.clsNodeCollection
        c_arcs = New Collections.clsArcCollection
        c_units = New Collections.clsUnitCollection
        c_supplyTypes = New Collections.clsSupplyTypeCollection
        c_postures = New Collections.clsPostureCollection
        c_pipelines = New Collections.clsPipelineCollection
        c_supplyPrioritizationClasses = New Collections.clsSupplyPrioritizationCollection
        c_consumptionClasses = New Collections.clsConsumptionClassCollection
        c_transAssetTypes = New Collections.clsTransAssetTypeCollection
        c_weather = New clsWeather
        l_scriptedSorties = New List(Of clsScriptedSortie)
        createDefaultDataStructures()
    End Sub

    ''' <summary>
    ''' The three "SYSTEM GENERATED" entries matter beyond this method. deleteGameObject refuses to
    ''' delete them by name, and the deletedPosture, deletedConsumptionClass and
    ''' deletedSupplyPrioritizationClass handlers use them as the replacement for a deleted entry.
    ''' </summary>
    Private Sub createDefaultDataStructures()
        'Add default datastructures to the datamanager
        Dim p As New clsPosture
        p.Name = "SYSTEM GENERATED"
        c_postures.Add(p)
        Dim sp As New clsSupplyPrioritizationClass
        sp.Name = "SYSTEM GENERATED"
        c_supplyPrioritizationClasses.Add(sp)
        Dim con As New clsConsumptionClass
        con.Name = "SYSTEM GENERATED"
        c_consumptionClasses.Add(con)
    End Sub

    ''' <summary>
    ''' Only resets preferences and file names; the in-memory collections and result dataset are
    ''' left as they are. The file names are built by appending a backslash and a fixed name to
    ''' path, so a path of "games" gives "games\maps.csv" and a configuration file "games\" followed
    ''' by the game name.
    ''' </summary>
    Public Sub createNewGame(ByVal name As String, ByVal path As String)
        'Set preferneces to take defaults
        Dim directory As String = path & "\"
        GameName = name
        ' A one-day game means performSupplyAdjudication accepts only newDay = 0 until
        ' GameDuration is changed.
        GameDuration = 1
        SupplyAdjudicationMethod = Enumerations.clsEnumerations.eTransportDeliveryModel.INTEGER_BASE
        MeasurementSystem = Enumerations.clsEnumerations.eMeasurementSystem.METRIC
        StartDayIndex = Functions.clsCalendarFunctions.dateStringToIndex("JAN", 1)
        ' Set through the field, not ConfigurationFilename, and like that property it never enters
        ' the input file list.
        s_configFilename = directory & name
        ' Each of these goes through a property setter, so every name below is also registered in
        ' l_inputDataFileNames, replacing whatever name that property held before.
        ArcScriptsFilename = directory & "arcsScripts.csv"
        ArcsFilename = directory & "arcs.csv"
        ConsumptionClassesFilename = directory & "consumptionClasses.csv"
        LogNodeScriptsFilename = directory & "logNodeScripts.csv"
        MapsFilename = directory & "maps.csv"
        NodesFilename = directory & "nodes.csv"
        PipelineScriptsFilename = directory & "pipelineScripts.csv"
        PipelinesFilename = directory & "pipelines.csv"
        PosturesFilename = directory & "postures.csv"
        ScriptedSortieFilename = directory & "scriptedSorties.csv"
        PrioritizationClassesFilename = directory & "prioritizationClasses.csv"
        SupplyTypesFilename = directory & "supplyTypes.csv"
        TransAssetTypesFilename = directory & "transportationAssetTypes.csv"
        TransAssetConfigModeExclFilename = directory & "transportationModeExclusion.csv"
        UnitsFilename = directory & "units.csv"
        UnitScriptsFilename = directory & "unitScripts.csv"
        WeatherFilename = directory & "weather.csv"
    End Sub
#Region "Preferences"
    'Accessors
    Public Property ConfigurationFilename As String
        Get
            Return s_configFilename
        End Get
        Set(value As String)
            s_configFilename = value
        End Set
    End Property
#End Region
#Region "Persistent Properties"
    'Accessors-Files
    Public ReadOnly Property InputDataFilenameList As List(Of String)
        Get
            Return l_inputDataFileNames
        End Get
    End Property
    'Property _Filename As String
    '   Backed by s_maps_filename, the name of the file
    '   containing the maps database.
    '-------------------
    Public Property MapsFilename() As String
        Get
            Return s_mapsFilename
        End Get
        Set(ByVal theFilename As String)
            ' Removing the old name before adding the new one keeps at most one entry per property
            ' from this setter. The new name always goes to the end of the list. On first use the
            ' old value is "", which Remove simply fails to find.
            l_inputDataFileNames.Remove(s_mapsFilename)
            l_inputDataFileNames.Add(theFilename)
            s_mapsFilename = theFilename
        End Set
    End Property
    'Property _Filename As String
    '   Backed by s_nodes_filename, the name of the file
    '   containing the nodes database.
    '-------------------
    Public Property NodesFilename() As String
        Get
            Return s_nodesFilename
        End Get
        Set(ByVal theFilename As String)
            ' Same remove-then-add bookkeeping as MapsFilename, so InputDataFilenameList follows
            ' the current node file name.
            l_inputDataFileNames.Remove(s_nodesFilename)
            l_inputDataFileNames.Add(theFilename)
            s_nodesFilename = theFilename
        End Set
    End Property
    'Property _Filename As String
    '   Backed by s_arcs_filename, the name of the file
    '   containing the arcs database.
    '-------------------
    Public Property ArcsFilename() As String
        Get
            Return s_arcsFilename
        End Get
        Set(ByVal theFilename As String)
            ' Same remove-then-add bookkeeping as the other file name setters.
            l_inputDataFileNames.Remove(s_arcsFilename)
            l_inputDataFileNames.Add(theFilename)
            s_arcsFilename = theFilename
        End Set
    End Property
    'Property _Filename As String
    '   Backed by s_output_directory, the name of the directory
    '   where runs will be saved
    '-------------------
    Public Property OutputDirectory() As String
        Get
            Return s_outputDirectory
        End Get
        Set(ByVal theFilename As String)
            ' Not added to the input file list, because it names where run results go rather than
            ' an input file.
            s_outputDirectory = theFilename
        End Set
    End Property
    'Property _Filename As String
    '   Backed by s_units_Filename, the name of the file
    '   containing the Units database.
    '-------------------
    Public Property UnitsFilename() As String
        Get
            Return s_unitsFilename
        End Get
        Set(ByVal theFilename As String)
            ' Same remove-then-add bookkeeping as the other file name setters.
            l_inputDataFileNames.Remove(s_unitsFilename)
            l_inputDataFileNames.Add(theFilename)
            s_unitsFilename = theFilename
        End Set
    End Property

    Public Property SupplyTypesFilename() As String
        Get
            Return s_supplyTypesFilename
        End Get
        Set(ByVal theFilename As String)
            ' Same remove-then-add bookkeeping as the other file name setters.
            l_inputDataFileNames.Remove(s_supplyTypesFilename)
            l_inputDataFileNames.Add(theFilename)
            s_supplyTypesFilename = theFilename
        End Set
    End Property
    Public Property PipelinesFilename() As String
        Get
            Return s_pipelinesFilename
        End Get
        Set(ByVal theFilename As String)
            ' Same remove-then-add bookkeeping as the other file name setters.
            l_inputDataFileNames.Remove(s_pipelinesFilename)
            l_inputDataFileNames.Add(theFilename)
            s_pipelinesFilename = theFilename
        End Set
    End Property
    Public Property PipelineScriptsFilename() As String
        Get
            Return s_pipelineScriptsFilename
        End Get
        Set(ByVal theFilename As String)
            ' Same remove-then-add bookkeeping as the other file name setters.
            l_inputDataFileNames.Remove(s_pipelineScriptsFilename)
            l_inputDataFileNames.Add(theFilename)
            s_pipelineScriptsFilename = theFilename
        End Set
    End Property

    Public Property PosturesFilename() As String
        Get
            Return s_posturesFilename
        End Get
        Set(ByVal theFilename As String)
            ' Same remove-then-add bookkeeping as the other file name setters.
            l_inputDataFileNames.Remove(s_posturesFilename)
            l_inputDataFileNames.Add(theFilename)
            s_posturesFilename = theFilename
        End Set
    End Property
    Public Property TransAssetTypesFilename() As String
        Get
            Return s_transAssetTypesFilename
        End Get
        Set(ByVal theFilename As String)
            ' Same remove-then-add bookkeeping as the other file name setters.
            l_inputDataFileNames.Remove(s_transAssetTypesFilename)
            l_inputDataFileNames.Add(theFilename)
            s_transAssetTypesFilename = theFilename
        End Set
    End Property
    Public Property TransAssetConfigModeExclFilename() As String
        Get
            Return s_transAssetConfigExclFilename
        End Get
        Set(ByVal theFilename As String)
            ' Same remove-then-add bookkeeping as the other file name setters.
            l_inputDataFileNames.Remove(s_transAssetConfigExclFilename)
            l_inputDataFileNames.Add(theFilename)
            s_transAssetConfigExclFilename = theFilename
        End Set
    End Property
    Public Property UnitScriptsFilename() As String
        Get
            Return s_unitScriptsFilename
        End Get
        Set(ByVal theFilename As String)
            ' Same remove-then-add bookkeeping as the other file name setters.
            l_inputDataFileNames.Remove(s_unitScriptsFilename)
            l_inputDataFileNames.Add(theFilename)
            s_unitScriptsFilename = theFilename
        End Set
    End Property

    Public Property LogNodeScriptsFilename() As String
        Get
            Return s_logNodeScriptsFilename
        End Get
        Set(ByVal theFilename As String)
            ' Same remove-then-add bookkeeping as the other file name setters.
            l_inputDataFileNames.Remove(s_logNodeScriptsFilename)
            l_inputDataFileNames.Add(theFilename)
            s_logNodeScriptsFilename = theFilename
        End Set
    End Property


    Public Property ConsumptionClassesFilename() As String
        Get
            Return s_consumptionClassesFilename
        End Get
        Set(ByVal theFilename As String)
            ' Same remove-then-add bookkeeping as the other file name setters.
            l_inputDataFileNames.Remove(s_consumptionClassesFilename)
            l_inputDataFileNames.Add(theFilename)
            s_consumptionClassesFilename = theFilename
        End Set
    End Property
    Public Property PrioritizationClassesFilename() As String
        Get
            Return s_supplyPrioritizationClassesFilename
        End Get
        Set(ByVal theFilename As String)
            ' Same remove-then-add bookkeeping as the other file name setters.
            l_inputDataFileNames.Remove(s_supplyPrioritizationClassesFilename)
            l_inputDataFileNames.Add(theFilename)
            s_supplyPrioritizationClassesFilename = theFilename
        End Set
    End Property

    Public Property ArcScriptsFilename() As String
        Get
            Return s_arcScriptsFilename
        End Get
        Set(ByVal theFilename As String)
            ' Same remove-then-add bookkeeping as the other file name setters.
            l_inputDataFileNames.Remove(s_arcScriptsFilename)
            l_inputDataFileNames.Add(theFilename)
            s_arcScriptsFilename = theFilename
        End Set
    End Property
    Public Property WeatherFilename() As String
        Get
            Return s_weatherFilename
        End Get
        Set(ByVal theFilename As String)
            ' Same remove-then-add bookkeeping as the other file name setters.
            l_inputDataFileNames.Remove(s_weatherFilename)
            l_inputDataFileNames.Add(theFilename)
            s_weatherFilename = theFilename
        End Set
    End Property
    Public Property ScriptedSortieFilename() As String
        Get
            Return s_scriptedSortiesFilename
        End Get
        Set(ByVal theFilename As String)
            ' Same remove-then-add bookkeeping as the other file name setters.
            l_inputDataFileNames.Remove(s_scriptedSortiesFilename)
            l_inputDataFileNames.Add(theFilename)
            s_scriptedSortiesFilename = theFilename
        End Set
    End Property
    'Game properties 
    '---------------
    Public Property GameName As String
        Get
            Return s_gameName
        End Get
        Set(value As String)
            s_gameName = value
        End Set
    End Property
    Public Property MeasurementSystem As Enumerations.clsEnumerations.eMeasurementSystem
        Get
            Return e_measurementSystem
        End Get
        Set(value As Enumerations.clsEnumerations.eMeasurementSystem)
            e_measurementSystem = value
        End Set
    End Property
    Public Property HighwayReach As Double
        Get
            Return d_highwayReach
        End Get
        Set(value As Double)
            d_highwayReach = value
        End Set
    End Property
    ''' <summary>
    ''' No range check here. The removal handlers loop from 0 to GameDuration - 1 over every script,
    ''' so a value of 0 or less makes those loops run no iterations.
    ''' </summary>
    Public Property GameDuration As Integer
        Get
            Return i_gameDuration
        End Get
        Set(value As Integer)
            i_gameDuration = value
        End Set
    End Property

    Public Property StartDayIndex As Integer
        Get
            Return i_startDateIndex
        End Get
        Set(value As Integer)
            i_startDateIndex = value
        End Set
    End Property

    'This variable represents the current date of the game.  However, we want to return current day + start date index so it's 1 Jan if the start date index is selected as 1 Jan
    Public ReadOnly Property CurrentDateIndex As Integer
        Get
            ' The sum wraps by subtracting 365 a single time. With a start index of 360 and day
            ' 10, the sum is 370, so the result is 5. With a start of 100 and day 200, the sum is
            ' 300, which is returned as is.
            If i_currentDay + i_startDateIndex > 364 Then
                Return i_currentDay + i_startDateIndex - 365
            Else
                Return i_currentDay + i_startDateIndex
            End If
        End Get
    End Property

    Public Property CurrentDay As Integer
        Get
            Return i_currentDay
        End Get
        Set(value As Integer)
            ' No bounds check here. performSupplyAdjudication is the code that moves this value
            ' forward and back.
            i_currentDay = value
        End Set
    End Property

    Public Property IconSize As Integer
        Get
            Return i_iconSize
        End Get
        Set(value As Integer)
            ' Only values from 2 through 511 are stored; anything else, including 1 or 512, is
            ' silently ignored and the previous size stays.
            If value > 1 And value < 512 Then
                i_iconSize = value
            End If
        End Set
    End Property

    'Accessors
    '---------
    Public ReadOnly Property Maps As Collections.clsMapCollection
        Get
            Return c_maps
        End Get
    End Property
    Public ReadOnly Property Nodes As Collections.clsNodeCollection
        Get
            Return c_nodes
        End Get
    End Property
    Public ReadOnly Property Arcs As Collections.clsArcCollection
        Get
            Return c_arcs
        End Get
    End Property
    Public ReadOnly Property Units As Collections.clsUnitCollection
        Get
            Return c_units
        End Get
    End Property
    ''' <summary>
    ''' Builds a fresh collection on every read by filtering Units on IsLogNode. Adding to or
    ''' removing from the returned collection does not change Units, and each access costs a full
    ''' pass over the units.
    ''' </summary>
    Public ReadOnly Property LogNodes As Collections.clsLogNodeCollection
        Get
            Dim lnc As New Collections.clsLogNodeCollection()
            For Each u As clsUnit In Me.Units
                If u.IsLogNode = True Then
                    lnc.Add(u)
                End If
            Next
            Return lnc
        End Get
    End Property


    Public ReadOnly Property SupplyTypes As Collections.clsSupplyTypeCollection
        Get
            Return c_supplyTypes
        End Get
    End Property

    Public ReadOnly Property Postures As Collections.clsPostureCollection
        Get
            Return c_postures
        End Get
    End Property

    Public ReadOnly Property Pipelines As Collections.clsPipelineCollection
        Get
            Return c_pipelines
        End Get
    End Property

    Public ReadOnly Property SupplyPrioritizationClasses As Collections.clsSupplyPrioritizationCollection
        Get
            Return c_supplyPrioritizationClasses
        End Get
    End Property

    Public ReadOnly Property ConsumptionClasses As Collections.clsConsumptionClassCollection
        Get
            Return c_consumptionClasses
        End Get
    End Property

    Public ReadOnly Property TransAssetTypes As Collections.clsTransAssetTypeCollection
        Get
            Return c_transAssetTypes
        End Get
    End Property
    Public ReadOnly Property Weather As clsWeather
        Get
            Return c_weather
        End Get
    End Property
    Public ReadOnly Property ScriptedSorties As List(Of clsScriptedSortie)
        Get
            Return l_scriptedSorties
        End Get
    End Property
    Public Property SupplyAdjudicationMethod As Enumerations.clsEnumerations.eTransportDeliveryModel
        Get
            Return e_supplyAdjudicationMethod
        End Get
        Set(value As Enumerations.clsEnumerations.eTransportDeliveryModel)
            e_supplyAdjudicationMethod = value
        End Set
    End Property

    'Dataset
    Public Property ResultDataSet() As ResultDataSet
        Get
            ' Replacing the dataset here also changes what prepResultDatasetForAdjudication trims
            ' and fills, since that method reads through both the field and this property.
            Return c_resultDataSet
        End Get
        Set(ByVal value As ResultDataSet)
            c_resultDataSet = value
        End Set
    End Property
#End Region
#Region "File Access"
    ''' <summary>
    ''' The configuration file name is recorded before parsing, so it stays set even when the parser
    ''' returns False. The parser gets this instance so it can fill in the collections and
    ''' properties directly.
    ''' </summary>
    Public Function parseConfigFile(ByVal fileName As String) As Boolean
        ConfigurationFilename = fileName
        Dim configParser As New Parsers.clsConfigurationParser
        Dim result As Boolean = configParser.parseConfigurationCSVFile(fileName, Me)
        Return result
    End Function

#End Region
#Region "File Output"
    ''' <summary>
    ''' The writer is created without a reference to this instance; whatever it writes comes from
    ''' its own wiring.
    ''' </summary>
    Public Sub saveAllFiles()
        Dim dmWriter As New Writers.clsDataManagerWriter
        dmWriter.writeDataToCSV()
    End Sub

#End Region
#Region "Game Object Addition/Subtraction/Functions"
    ''' <summary>
    ''' Nothing happens unless the user confirms in the dialog. The type checks are separate Ifs
    ''' rather than ElseIf, so an object that passes more than one TypeOf test goes through every
    ''' matching branch. Each Remove on a WithEvents collection can in turn fire one of the deleted*
    ''' handlers below.
    ''' </summary>
    Public Sub deleteGameObject(ByRef gameObject As clsGameObject)
        If MsgBox(gameObject.Name & ": Are you sure you want to delete this object?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        If TypeOf gameObject Is clsArc Then
            Me.Arcs.Remove(gameObject)
        End If
        If TypeOf gameObject Is clsConsumptionClass Then
            ' The default entry is found by name, so the guard applies to any consumption class
            ' named "SYSTEM GENERATED". Exit Sub skips any later branches.
            If gameObject.Name = "SYSTEM GENERATED" Then
                MsgBox("Can't delete the default consumption class.")
                Exit Sub
            End If
            Me.ConsumptionClasses.Remove(gameObject)
        End If
        If TypeOf gameObject Is clsLogNode Then
            Me.Units.Remove(gameObject)
        End If
        If TypeOf gameObject Is clsMap Then
            Me.Maps.Remove(gameObject)
        End If
        If TypeOf gameObject Is clsNode Then
            Me.Nodes.Remove(gameObject)
        End If
        If TypeOf gameObject Is clsPipeline Then
            Me.Pipelines.Remove(gameObject)
        End If
        If TypeOf gameObject Is clsPosture Then
            ' Same name-based guard as for consumption classes, keeping the fallback posture that
            ' deletedPosture relies on.
            If gameObject.Name = "SYSTEM GENERATED" Then
                MsgBox("Can't delete the default posture.")
                Exit Sub
            End If
            Me.Postures.Remove(gameObject)
        End If
        If TypeOf gameObject Is clsScriptedSortie Then
            ' Through removeScriptedSortie, which tells the edit controls as the collections do.
            Me.removeScriptedSortie(gameObject)
        End If
        If TypeOf gameObject Is clsSupplyType Then
            Me.SupplyTypes.Remove(gameObject)
        End If
        If TypeOf gameObject Is clsSupplyPrioritizationClass Then
            ' Same name-based guard, keeping the fallback that deletedSupplyPrioritizationClass
            ' relies on.
            If gameObject.Name = "SYSTEM GENERATED" Then
                MsgBox("Can't delete the default supply prioritization class.")
                Exit Sub
            End If
            Me.SupplyPrioritizationClasses.Remove(gameObject)
        End If
        If TypeOf gameObject Is clsTransportationAssetType Then
            Me.TransAssetTypes.Remove(gameObject)
        End If
        If TypeOf gameObject Is clsUnit Then
            Me.Units.Remove(gameObject)
        End If
    End Sub
#End Region
#Region "Location based search functions"
    ''' <summary>
    ''' Looks the weather up by calendar index (CurrentDateIndex), not by game day, so the same game
    ''' day maps to different weather under different start dates.
    ''' </summary>
    Public Function getCurrentSeaState() As Integer
        Return Me.Weather.getSeaState(Me.CurrentDateIndex)
    End Function
#Region "Type-based object return functions"
    Public Function getCurrentWeather() As String
        Return Weather.getWeatherState(Me.CurrentDateIndex)
    End Function

    ''' <summary>
    ''' Builds a new collection holding the stored node objects whose Domain equals the argument; if
    ''' none match, an empty collection is returned rather than Nothing.
    ''' </summary>
    Public Function getNodesByDomain(ByVal domain As Enumerations.clsEnumerations.eGameObjectDomain) As Collections.clsNodeCollection
        Dim nc As New Collections.clsNodeCollection
        For Each n As clsNode In Me.c_nodes
            If n.Domain = domain Then
                nc.Add(n)
            End If
        Next
        Return nc
    End Function
    Public Function getLandNodes() As Collections.clsNodeCollection
        Return getNodesByDomain(Enumerations.clsEnumerations.eGameObjectDomain.LAND)
    End Function
    Public Function getSeaNodes() As Collections.clsNodeCollection
        Return getNodesByDomain(Enumerations.clsEnumerations.eGameObjectDomain.SEA)
    End Function
    Public Function getShoreNodes() As Collections.clsNodeCollection
        Return getNodesByDomain(Enumerations.clsEnumerations.eGameObjectDomain.SHORE)
    End Function
#End Region
#Region "Actual search functions"
    ''' <summary>
    ''' The radius is made non-negative first, so -5 searches the same area as 5. The test is
    ''' inclusive (&lt;=) and uses the distance greatCircleDistance returns. Units with no Location
    ''' are skipped instead of measured.
    ''' </summary>
    Public Function getUnitsNearCoordinate(ByVal searchCoord As clsCoordinate, ByVal searchRadius As Double) As Collections.clsUnitCollection
        Dim uc As New Collections.clsUnitCollection
        searchRadius = Math.Abs(searchRadius)
        For Each u As clsUnit In Units
            If u.Location IsNot Nothing Then
                If u.Location.greatCircleDistance(searchCoord) <= searchRadius Then
                    uc.Add(u)
                End If
            End If
        Next
        Return uc
    End Function

    ''' <summary>
    ''' Same inclusive great-circle test as the unit search, applied to every node's Location.
    ''' </summary>
    Public Function getNodesNearCoordinate(ByVal searchCoord As clsCoordinate, ByVal searchRadius As Double) As Collections.clsNodeCollection
        Dim nc As New Collections.clsNodeCollection
        searchRadius = Math.Abs(searchRadius)
        For Each u As clsNode In Nodes
            If u.Location.greatCircleDistance(searchCoord) <= searchRadius Then
                nc.Add(u)
            End If
        Next
        Return nc
    End Function

    ''' <summary>
    ''' Arcs are matched on their own distanceFromPoint measure, so an arc can qualify even when
    ''' both of its end nodes lie outside the radius.
    ''' </summary>
    Public Function getArcsNearCoordinate(ByVal searchCoord As clsCoordinate, ByVal searchRadius As Double) As Collections.clsArcCollection
        Dim ac As New Collections.clsArcCollection
        searchRadius = Math.Abs(searchRadius)
        For Each u As clsArc In Arcs
            If u.distanceFromPoint(searchCoord) <= searchRadius Then
                ac.Add(u)
            End If
        Next
        Return ac
    End Function
    ''' <summary>
    ''' Pipelines are matched by their distanceFromCoordinate measure, with the same absolute,
    ''' inclusive radius.
    ''' </summary>
    Public Function getPipelinesNearCoordinate(ByVal searchCoord As clsCoordinate, ByVal searchRadius As Double) As Collections.clsPipelineCollection
        Dim pc As New Collections.clsPipelineCollection
        searchRadius = Math.Abs(searchRadius)
        For Each u As clsPipeline In Pipelines
            If u.distanceFromCoordinate(searchCoord) <= searchRadius Then
                pc.Add(u)
            End If
        Next
        Return pc
    End Function
    ''' <summary>
    ''' Convenience overload that includes units, nodes and arcs, and pipelines.
    ''' </summary>
    Public Function getObjectsNearCoordinate(ByVal centerPoint As clsCoordinate, ByVal searchRadiusKm As Double) As List(Of clsGameObject)
        Return Me.getObjectsNearCoordinate(centerPoint, searchRadiusKm, True, True, True)
    End Function
    ''' <summary>
    ''' The result list is filled in a fixed order: units, then nodes, then arcs, then pipelines.
    ''' "Rear network" here means nodes together with arcs. Taking the absolute value here as well
    ''' as in the callees leaves the result unchanged.
    ''' </summary>
    Public Function getObjectsNearCoordinate(ByVal searchCoordinate As clsCoordinate, ByVal searchRadius As Double, ByVal includeUnits As Boolean, ByVal includeRearNetwork As Boolean, ByVal includePipelines As Boolean) As List(Of clsGameObject)
        Dim os As New List(Of clsGameObject)
        searchRadius = Math.Abs(searchRadius)
        If includeUnits = True Then
            os.AddRange(getUnitsNearCoordinate(searchCoordinate, searchRadius))
        End If
        If includeRearNetwork = True Then
            os.AddRange(getNodesNearCoordinate(searchCoordinate, searchRadius))
            os.AddRange(getArcsNearCoordinate(searchCoordinate, searchRadius))
        End If
        If includePipelines = True Then
            os.AddRange(getPipelinesNearCoordinate(searchCoordinate, searchRadius))
        End If
        Return os
    End Function
#End Region
#End Region
#Region "Supply"
    ''' <summary>
    ''' newDay must lie from 0 through GameDuration - 1; for a 10-day game, 10 throws. With no units
    ''' the call returns at once, leaving CurrentDay and the dataset untouched.
    ''' </summary>
    Public Function performSupplyAdjudication(ByVal newDay As Integer) As Adjudicators.clsSupplyAdjudication.Result
        If newDay < 0 Or newDay >= GameDuration Then
            Throw New System.ArgumentOutOfRangeException("CurrentDay", "Cannot move to day " & newDay.ToString & " as it is outside bounds of 0 to " & (GameDuration - 1).ToString)
        End If
        'Establish the supply adjudicator object
        Dim sa As New Adjudicators.clsSupplyAdjudication(Me.SupplyAdjudicationMethod)
        'If there are no units to report on, go back to the GUI
        If (Me.Units Is Nothing) OrElse (Me.Units.Count = 0) Then
            Return New Adjudicators.clsSupplyAdjudication.Result(Me.CurrentDay)
        End If
        Dim oldDate As Integer = Me.CurrentDay
        Dim stopWatch As System.Diagnostics.Stopwatch = New Stopwatch()
        stopWatch.Start()
        'Set up the result dataset for storing results and clearing
        'anything forward in time from the present moment.
        prepResultDatasetForAdjudication()
        'Begin the Adjudication Cycle
        For i As Integer = Me.CurrentDay To Me.GameDuration - 1
            ' A False result ends the run early. CurrentDay goes back to the starting day, and the
            ' dataset is trimmed again from that day, discarding whatever this run had written.
            If sa.adjudicateSupplyCurrentTime = False Then
                'The adjudicator returned false, therefore game is over
                Me.CurrentDay = oldDate
                Me.prepResultDatasetForAdjudication()
                'Return the results of the adjudication
                Return New Adjudicators.clsSupplyAdjudication.Result(sa, Me.CurrentDay)
            Else
                Me.CurrentDay += 1
            End If
        Next
        'Adjudication cycle went to completion
        Me.CurrentDay = newDay
        stopWatch.Stop()
        Debug.Print("game duration: " & (Me.GameDuration - Me.CurrentDay).ToString() & " elapsed adjudication: " & (stopWatch.ElapsedMilliseconds / 1000).ToString())
        'Return the results of the adjudication
        Return New Adjudicators.clsSupplyAdjudication.Result(sa, Me.CurrentDay)
    End Function

    ''' <summary>
    ''' Trims every history table to days before CurrentDay. It then makes sure every current unit
    ''' and pipeline has a row in the name tables, and on day 0 rebuilds the arc table from the live
    ''' arcs.
    ''' </summary>
    Private Sub prepResultDatasetForAdjudication()
        'First derivation of data going to dataset
        'Clear dataset of all rows going forward in time
        'Get a baseline list of items to add rows to (when adding rows)
        'Add rows for each unit
        'Add rows for each supply route
        'Add rows for arcs (static-alter file -may be a future CR that allows us to change these on the fly)
        Dim constraint As String = "Day>=" & Me.CurrentDay.ToString
        Dim uht = Me.c_resultDataSet.UnitHistory
        'First clear everything in the dataset ahead of current day
        For i = uht.Count - 1 To 0 Step -1
            If uht.Item(i).Day >= Me.CurrentDay Then
                uht.Rows.RemoveAt(i)
            End If
        Next
        For i = Me.c_resultDataSet.LognodeTransportHistory.Count - 1 To 0 Step -1
            If Me.c_resultDataSet.LognodeTransportHistory.Item(i).Day >= Me.CurrentDay Then
                Me.c_resultDataSet.LognodeTransportHistory.Rows.RemoveAt(i)
            End If
        Next
        For i = Me.c_resultDataSet.LognodeSupplyHistory.Count - 1 To 0 Step -1
            If Me.c_resultDataSet.LognodeSupplyHistory.Item(i).Day >= Me.CurrentDay Then
                Me.c_resultDataSet.LognodeSupplyHistory.Rows.RemoveAt(i)
            End If
        Next
        For i = Me.c_resultDataSet.SupplyRequests.Count - 1 To 0 Step -1
            If c_resultDataSet.SupplyRequests.Item(i).Day >= Me.CurrentDay Then
                c_resultDataSet.SupplyRequests.Rows.RemoveAt(i)
            End If
        Next
        For i = Me.c_resultDataSet.ArcHistory.Count - 1 To 0 Step -1
            If c_resultDataSet.ArcHistory.Item(i).Day >= Me.CurrentDay Then
                c_resultDataSet.ArcHistory.Rows.RemoveAt(i)
            End If
        Next
        For i = Me.c_resultDataSet.PipelineHistory.Count - 1 To 0 Step -1
            If c_resultDataSet.PipelineHistory.Item(i).Day >= Me.CurrentDay Then
                c_resultDataSet.PipelineHistory.Rows.RemoveAt(i)
            End If
        Next
        For Each u As clsUnit In Me.Units
            ' Rows are matched by name only. A unit that is renamed gets a new row, and its old
            ' row stays in the table.
            If ResultDataSet.Units.Where(Function(f) f.UnitName = u.Name).Count = 0 Then
                'Add a row to the dataset containing the name of this unit
                Dim newRow As ResultDataSet.UnitsRow = Me.c_resultDataSet.Units.NewUnitsRow()
                newRow.UnitName = u.Name
                newRow.UnitType = u.TypeUnit
                ' A log node unit is added to the Units table and also handed to the LogNodes
                ' table, while any other unit goes into Units alone.
                If u.IsLogNode = True Then
                    newRow.IsLogNode = True
                    c_resultDataSet.Units.AddUnitsRow(newRow)
                    c_resultDataSet.LogNodes.AddLogNodesRow(newRow)
                Else
                    newRow.IsLogNode = False
                    c_resultDataSet.Units.AddUnitsRow(newRow)
                End If
            End If
        Next
        For Each p As clsPipeline In Me.Pipelines
            If ResultDataSet.Pipeline.Where(Function(pRow) pRow.PipelineName = p.Name).Count = 0 Then
                Dim newRow As ResultDataSet.PipelineRow = Me.ResultDataSet.Pipeline.NewPipelineRow()
                newRow.PipelineName = p.Name
                ' SupplyType is left unset when the pipeline has none. Otherwise the supply type's
                ' ToString is stored.
                If p.SupplyType IsNot Nothing Then
                    newRow.SupplyType = CType(p.SupplyType, clsGameObject).ToString
                End If
                Me.ResultDataSet.Pipeline.AddPipelineRow(newRow)
            End If
        Next
        'Get the arc list from the core arc data
        If Me.CurrentDay = 0 Then
            'This is a new game
            Me.ResultDataSet.Arcs.RejectChanges() 'Empty the arc table
            For Each a As clsArc In Me.Arcs
                Dim newRow As ResultDataSet.ArcsRow
                newRow = c_resultDataSet.Arcs.NewArcsRow()
                newRow.ArcID = a.Name
                newRow.Mode = a.Mode.ToString
                newRow.Node1 = a.Node1.Name
                newRow.Node2 = a.Node2.Name
                newRow.Node1Lat = a.Node1.Latitude
                newRow.Node1Lon = a.Node1.Longitude
                newRow.Node2Lat = a.Node2.Latitude
                newRow.Node2Lon = a.Node2.Longitude
                ' The arc's TrueLength goes into the kilometre column and MaxSpeed into the km/h
                ' column, so both values are expected to be in those units already.
                newRow.LengthKm = a.TrueLength
                newRow.MaxSpeedKmh = a.MaxSpeed
                c_resultDataSet.Arcs.AddArcsRow(newRow)
            Next
        End If

    End Sub
#End Region
#Region "Deleted object handlers"
    ''' <summary>
    ''' Raised by the node collection after a removal. Matching arcs are gathered first and removed
    ''' in a second pass, so Arcs is not modified while it is being enumerated. Arcs are matched by
    ''' Equals on either end node, not by name.
    ''' </summary>
    Public Sub deletedNode(ByVal inObject As Object, ByVal e As EventArgs) Handles c_nodes.nodeRemoved
        Dim n As clsNode = CType(inObject, clsNode)
        Dim arcsToRemove As New Collections.clsArcCollection
        'Get all arcs using node.
        For Each a As clsArc In Me.Arcs
            If a.Node1.Equals(n) Or a.Node2.Equals(n) Then
                arcsToRemove.Add(a)
            End If
        Next
        'Remove all arcs from this node.
        For Each a As clsArc In arcsToRemove
            Me.Arcs.Remove(a)
        Next
    End Sub
    ''' <summary>
    ''' Every day slot of every unit script that names the deleted class, matched by Name, is
    ''' pointed at the default class. If no "SYSTEM GENERATED" class exists, newCC stays Nothing and
    ''' those slots are set to Nothing.
    ''' </summary>
    Public Sub deletedConsumptionClass(ByVal cc As clsConsumptionClass, ByVal e As EventArgs) Handles c_consumptionClasses.consumptionClassRemoved
        Dim newCC As clsConsumptionClass = Nothing
        If Me.c_consumptionClasses.Contains("SYSTEM GENERATED") Then
            newCC = Me.c_consumptionClasses.Item("SYSTEM GENERATED")
        End If
        For Each u As clsUnit In Me.c_units
            Dim us As clsUnitScript = u.UnitScript
            For index = 0 To Me.GameDuration - 1
                If us.getConsumptionClass(index).Name = cc.Name Then
                    us.setConsumptionClass(index, newCC)
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Same replacement rule as deletedConsumptionClass, applied to each unit script's daily
    ''' postures and falling back to Nothing when the default posture is absent.
    ''' </summary>
    Public Sub deletedPosture(ByVal p As clsPosture, ByVal e As EventArgs) Handles c_postures.postureRemoved
        Dim newP As clsPosture = Nothing
        If Me.c_postures.Contains("SYSTEM GENERATED") Then
            newP = Me.c_postures.Item("SYSTEM GENERATED")
        End If
        For Each u As clsUnit In Me.c_units
            Dim us As clsUnitScript = u.UnitScript
            For index = 0 To Me.GameDuration - 1
                If us.getPosture(index).Name = p.Name Then
                    us.setPosture(index, newP)
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Same replacement rule again, applied to each unit script's daily prioritization classes.
    ''' </summary>
    Public Sub deletedSupplyPrioritizationClass(ByVal spc As clsSupplyPrioritizationClass, ByVal e As EventArgs) Handles c_supplyPrioritizationClasses.prioritizationClassRemoved
        Dim newSPC As clsSupplyPrioritizationClass = Nothing
        If Me.c_supplyPrioritizationClasses.Contains("SYSTEM GENERATED") Then
            newSPC = Me.c_supplyPrioritizationClasses.Item("SYSTEM GENERATED")
        End If
        For Each u As clsUnit In Me.c_units
            Dim us As clsUnitScript = u.UnitScript
            For index = 0 To Me.GameDuration - 1
                If us.getPrioritizationClass(index).Name = spc.Name Then
                    us.setPrioritizationClass(index, newSPC)
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Clears one supply type out of everything that can refer to it, matching by Name. It drops
    ''' consumption requirements, zeroes log node storage and throughput, and deletes pipelines and
    ''' sorties of that type. It also zeroes priorities and transport max loads, and removes the
    ''' type from unit supply settings for every day of the game.
    ''' </summary>
    Public Sub deletedSupplyType(ByVal supplyType As clsSupplyType, ByVal e As EventArgs) Handles c_supplyTypes.supplyTypeRemoved
        'remove this supply type from the consumption classes
        For Each cc As clsConsumptionClass In Me.c_consumptionClasses
            ' Requirements are gathered first and removed afterwards, so cc.Requirements is not
            ' changed while it is being enumerated.
            Dim sriFromDeletedSupplyType As New List(Of clsConsumptionClassReqt)
            For Each cr As clsConsumptionClassReqt In cc.Requirements
                If cr.SupplyType.Name = supplyType.Name Then
                    sriFromDeletedSupplyType.Add(cr)
                End If
            Next
            For Each sri As clsConsumptionClassReqt In sriFromDeletedSupplyType
                cc.Requirements.Remove(sri)
            Next
        Next
        'remove the supply type from all log node scripts
        For Each ln As clsLogNode In Me.LogNodes
            Dim ls As clsLogNodeScript = ln.LogNodeScript
            For i As Integer = 0 To Me.GameDuration - 1
                ' The supply type's entries for each day are set to zero rather than removed from
                ' the script.
                ls.setStorageBySupplyType(i, supplyType, 0)
                ls.setThroughputBySupplyType(i, supplyType, 0)
            Next
        Next
        'delete all pipelines of this supply type
        Dim p As clsPipeline = Nothing
        Dim pToDelete As New List(Of clsPipeline)
        ' Two passes again. Removing from c_pipelines inside the first loop would alter the
        ' collection being enumerated.
        For Each p In Me.c_pipelines
            If p.SupplyType.Name = supplyType.Name Then
                pToDelete.Add(p)
            End If
        Next
        For Each p In pToDelete
            Me.c_pipelines.Remove(p)
        Next
        'delete all scripted sorties of this supply type
        Dim ss As clsScriptedSortie = Nothing
        Dim ssToDelete As New List(Of clsScriptedSortie)
        For Each ss In Me.l_scriptedSorties
            If ss.SupplyType.Name = supplyType.Name Then
                ssToDelete.Add(ss)
            End If
        Next
        For Each ss In ssToDelete
            ' Sorties are dropped through removeScriptedSortie, so listeners get a
            ' scriptedSortieRemoved event for each one.
            Me.removeScriptedSortie(ss)
        Next
        'remove this supply type from the supply prioritizations
        For Each spc As clsSupplyPrioritizationClass In Me.c_supplyPrioritizationClasses
            For Each posture As clsPosture In Me.c_postures
                ' addOrUpdateSupplyPriority is called for every posture with a priority of 0, so
                ' each prioritization class ends up with a zero entry for this type under every
                ' posture.
                spc.addOrUpdateSupplyPriority(supplyType, posture, 0)
            Next
        Next
        'remove this supply type from the transportation configurations
        Dim tcToClear As New List(Of clsTransportationConfiguration)
        For Each ta As clsTransportationAssetType In Me.c_transAssetTypes
            For Each tc As clsTransportationConfiguration In ta.Configurations
                ' Each configuration of every transport asset type has its capacity for this
                ' supply type set to zero through the MaxLoad indexer.
                tc.MaxLoad(supplyType) = 0
            Next
        Next
        'remove this supply type from the units
        For Each u As clsUnit In Me.c_units
            Dim us As clsUnitScript = u.UnitScript
            For i = 0 To Me.GameDuration - 1
                ' For each day, the supply type is taken out of the unit's supplying log node
                ' mapping, and its supply increment and on-hand amount are zeroed.
                us.SupplyingLogNodes(i).Remove(supplyType)
                us.setSupplyIncrement(i, supplyType, 0)
                us.setOnHand(i, supplyType, 0)
            Next
        Next
    End Sub
    ''' <summary>
    ''' For every day, each log node's quantity of this asset type is zeroed. Scripted sorties that
    ''' use the type, matched by Name, are then removed through removeScriptedSortie so the removal
    ''' event fires.
    ''' </summary>
    Public Sub deletedTransportationAssetType(ByVal transAssetType As clsTransportationAssetType, ByVal e As EventArgs) Handles c_transAssetTypes.transAssetTypeRemoved
        For Each ln As clsLogNode In Me.LogNodes
            Dim ls As clsLogNodeScript = ln.LogNodeScript
            For i As Integer = 0 To Me.GameDuration - 1
                ls.setTransAssetQty(i, transAssetType, 0)
            Next
        Next
        'delete all scripted sorties of this transportation asset type
        Dim ss As clsScriptedSortie = Nothing
        Dim ssToDelete As New List(Of clsScriptedSortie)
        For Each ss In Me.l_scriptedSorties
            If ss.TransportationType.Name = transAssetType.Name Then
                ssToDelete.Add(ss)
            End If
        Next
        For Each ss In ssToDelete
            Me.removeScriptedSortie(ss)
        Next
    End Sub

    ''' <summary>
    ''' Matching throughout is by unit Name rather than object identity. Supply assignments naming
    ''' the unit are cleared for every unit, day and supply type, then pipelines and sorties that
    ''' start or end at the unit are deleted.
    ''' </summary>
    Public Sub deletedUnit(ByVal unit As clsUnit, ByVal e As EventArgs) Handles c_units.unitRemoved
        'First, remove the unit from any scripts that may be supplied by it
        For Each u As clsUnit In Me.Units
            Dim us As clsUnitScript = u.UnitScript
            For i = 0 To Me.GameDuration - 1
                For Each st As clsSupplyType In Me.SupplyTypes
                    Dim ln As clsLogNode = us.getSupplyingLogNodeBySupplyType(i, st)
                    ' The Nothing check comes first with AndAlso, so days and supply types with no
                    ' supplying log node are skipped without reading a name.
                    If ln IsNot Nothing AndAlso ln.Name = unit.Name Then
                        us.setSupplyingLogNodeBySupplyType(i, st, Nothing)
                    End If
                Next
            Next
        Next
        'now delete all pipelines
        Dim p As clsPipeline = Nothing
        Dim pToDelete As New List(Of clsPipeline)
        For Each p In Me.c_pipelines
            ' Or evaluates both sides, so FromLogNode and ToUnit are both read for every pipeline.
            If p.FromLogNode.Name = unit.Name Or p.ToUnit.Name = unit.Name Then
                pToDelete.Add(p)
            End If
        Next
        For Each p In pToDelete
            Me.c_pipelines.Remove(p)
        Next
        'delete all scripted sorties to or from this unit
        Dim s As clsScriptedSortie = Nothing
        Dim sToDelete As New List(Of clsScriptedSortie)
        For Each s In Me.l_scriptedSorties
            ' As with pipelines, a sortie is removed if either its origin or its destination has
            ' the deleted unit's name, and both sides are read.
            If s.OriginLogNode.Name = unit.Name Or s.DestinationUnit.Name = unit.Name Then
                sToDelete.Add(s)
            End If
        Next
        For Each s In sToDelete
            Me.removeScriptedSortie(s)
        Next
    End Sub
    ''' <summary>
    ''' The event sender is the sortie itself, so handlers can cast it back to clsScriptedSortie.
    ''' </summary>
    Public Sub addScriptedSortie(ByRef ss As clsScriptedSortie)
        Me.l_scriptedSorties.Add(ss)
        RaiseEvent scriptedSortieAdded(ss, New EventArgs)
    End Sub
    ''' <summary>
    ''' The event is raised after the list removal, with the sortie as sender. deleteGameObject and
    ''' the removal handlers above all use this method, so listeners hear about every sortie they
    ''' drop.
    ''' </summary>
    Public Sub removeScriptedSortie(ByRef ss As clsScriptedSortie)
        Me.l_scriptedSorties.Remove(ss)
        RaiseEvent scriptedSortieRemoved(ss, New EventArgs)
    End Sub
#End Region
End Class
