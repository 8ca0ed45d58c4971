Imports System.Data
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Collections.ObjectModel

Public Class ucGameObjectSummaryView

#Region " DECLARATIONS "

    Private i_selectedRow As Integer = -1 'index of selected row in gridview

#End Region


#Region " CONSTRUCTOR "

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        comboGameObject.Items.Add("Arc")
        comboGameObject.Items.Add("Consumption Class")
        comboGameObject.Items.Add("Logistics Node")
        comboGameObject.Items.Add("Map")
        comboGameObject.Items.Add("Node")
        comboGameObject.Items.Add("Pipeline")
        comboGameObject.Items.Add("Posture")
        comboGameObject.Items.Add("Scripted Sortie")
        comboGameObject.Items.Add("Supply Prioritization Class")
        comboGameObject.Items.Add("Supply Type")
        comboGameObject.Items.Add("Transportation Asset Type")
        comboGameObject.Items.Add("Unit")
        comboGameObject.Items.Add("Weather")

        DataGridView1.AutoGenerateColumns = False
        AddHandler clsMain.e_dataManagerCreated, AddressOf newDataManager
    End Sub

#End Region


#Region " DATA MANAGER - NEW "

    Public Sub newDataManager(ByVal sender As Object, ByVal e As EventArgs)
        'update the data grid view with any additions to or deletions from the game object collections via the data manager

        'arcs
        AddHandler clsMain.dataManager.Arcs.arcAdded, AddressOf refreshCombo
        AddHandler clsMain.dataManager.Arcs.arcRemoved, AddressOf refreshCombo
        'consumption classes
        AddHandler clsMain.dataManager.ConsumptionClasses.consumptionClassAdded, AddressOf refreshCombo
        AddHandler clsMain.dataManager.ConsumptionClasses.consumptionClassRemoved, AddressOf refreshCombo
        'maps
        AddHandler clsMain.dataManager.Maps.mapAdded, AddressOf refreshCombo
        AddHandler clsMain.dataManager.Maps.mapRemoved, AddressOf refreshCombo
        'nodes
        AddHandler clsMain.dataManager.Nodes.nodeAdded, AddressOf refreshCombo
        AddHandler clsMain.dataManager.Nodes.nodeRemoved, AddressOf refreshCombo
        'pipelines
        AddHandler clsMain.dataManager.Pipelines.pipelineAdded, AddressOf refreshCombo
        AddHandler clsMain.dataManager.Pipelines.pipelineRemoved, AddressOf refreshCombo
        'postures
        AddHandler clsMain.dataManager.Postures.postureAdded, AddressOf refreshCombo
        AddHandler clsMain.dataManager.Postures.postureRemoved, AddressOf refreshCombo
        'supply prioritization classes
        AddHandler clsMain.dataManager.SupplyPrioritizationClasses.prioritizationClassAdded, AddressOf refreshCombo
        AddHandler clsMain.dataManager.SupplyPrioritizationClasses.prioritizationClassRemoved, AddressOf refreshCombo
        'scripted sorties
        AddHandler clsMain.dataManager.scriptedSortieAdded, AddressOf refreshCombo
        AddHandler clsMain.dataManager.scriptedSortieRemoved, AddressOf refreshCombo
        'transportation asset types
        AddHandler clsMain.dataManager.TransAssetTypes.transAssetTypeAdded, AddressOf refreshCombo
        AddHandler clsMain.dataManager.TransAssetTypes.transAssetTypeRemoved, AddressOf refreshCombo
        'units
        AddHandler clsMain.dataManager.Units.unitAdded, AddressOf refreshCombo
        AddHandler clsMain.dataManager.Units.unitRemoved, AddressOf refreshCombo
        'supply types
        AddHandler clsMain.dataManager.SupplyTypes.supplyTypeAdded, AddressOf refreshCombo
        AddHandler clsMain.dataManager.SupplyTypes.supplyTypeRemoved, AddressOf refreshCombo
    End Sub

#End Region


#Region " POPULATE DATA GRIDVIEW "

    Public Sub populate(ByVal gameObject As clsGameObject)
        If TypeOf gameObject Is clsUnit Then
            comboGameObject.SelectedItem = "Unit"
            DataGridView1.Select()
            selectRowByName(gameObject.Name)
            i_selectedRow = DataGridView1.SelectedRows(0).Index
        End If
    End Sub

    Private Sub selectRowByName(ByVal name As String)
        'select the row with the given name in the gridview
        DataGridView1.ClearSelection() 'deselect all rows

        If DataGridView1.Rows.Count = 0 Then Exit Sub

        'select row
        If Not DataGridView1.Columns.Contains("Name") Then
            'name column not included in current table, find name on the bound game object (latest match, else first row)
            Dim i_found As Integer = 0
            Dim i_obj As Integer
            For i_obj = DataGridView1.Rows.Count - 1 To 0 Step -1
                Dim objBound As clsGameObject = TryCast(DataGridView1.Rows(i_obj).DataBoundItem, clsGameObject)
                If objBound IsNot Nothing AndAlso objBound.Name = name Then
                    i_found = i_obj
                    Exit For
                End If
            Next i_obj
            DataGridView1.Rows(i_found).Selected = True
        Else
            'name column included...find name
            Dim i_row As Integer
            For i_row = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Rows(i_row).Cells("Name").Value = name Then
                    DataGridView1.Rows(i_row).Selected = True
                    Exit For
                End If
            Next i_row
        End If
    End Sub

    Private Sub comboGameObject_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboGameObject.SelectedIndexChanged
        'Add Columns and rows for each attribute for the particular game object type selected from the main form combobox
        'All items in this list are selectable by the user by clicking on a cell in the left-most column

        If clsMain.dataManager Is Nothing Then Exit Sub 'no data manager defined

        btnNew.Enabled = True
        btnLabel.Enabled = False

        'clear the previous items and columns first
        DataGridView1.Columns.Clear()

        'add columns for each game object attribute
        Dim objCheckColumn As DataGridViewCheckBoxColumn
        Dim objTextColumn As DataGridViewTextBoxColumn

        Select Case comboGameObject.SelectedItem
            'ARCS
            Case "Arc"
                'Arcs
                DataGridView1.DataSource = clsMain.dataManager.Arcs

                'Columns
                'name
                addNameColumn()
                'mode
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Mode"
                    .DataPropertyName = "Mode"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'node1
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Node 1"
                    .DataPropertyName = "Node1"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'node2
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Node 2"
                    .DataPropertyName = "Node2"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'length
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Length (km)"
                    .DataPropertyName = "TrueLength"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'maxspeed
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Max Speed (km/hr)"
                    .DataPropertyName = "MaxSpeed"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'traffic limit
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Traffic Limit (kg/day)"
                    .DataPropertyName = "TrafficLimit"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'description
                addDescriptionColumn()
            Case "Consumption Class"
                'consumption classes
                DataGridView1.DataSource = clsMain.dataManager.ConsumptionClasses

                'Columns
                'name
                addNameColumn()
                'description
                addDescriptionColumn()
            Case "Logistics Node"
                'logistics nodes
                DataGridView1.DataSource = clsMain.dataManager.LogNodes

                'Columns
                'name
                addNameColumn()
                'type unit
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Type Unit"
                    .DataPropertyName = "TypeUnit"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'is logistics node
                objCheckColumn = New DataGridViewCheckBoxColumn()
                With objCheckColumn
                    .Name = "Is Logistics Node"
                    .DataPropertyName = "IsLogNode"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objCheckColumn)
                'description
                addDescriptionColumn()

                btnLabel.Enabled = True
            Case "Map"
                'maps
                DataGridView1.DataSource = clsMain.dataManager.Maps

                'Columns
                'name
                addNameColumn()
                'southmost latitude
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Southernmost Latitude"
                    .DataPropertyName = "SouthernMostLatitude"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'northmost latitude
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Northernmost Latitude"
                    .DataPropertyName = "NorthernMostLatitude"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'westmost longitude
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Westernmost Lognitude"
                    .DataPropertyName = "WesternMostLongitude"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'eastmost longitude
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Easternmost Longitude"
                    .DataPropertyName = "EasternMostLongitude"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'description
                addDescriptionColumn()
            Case "Node"
                'nodes
                DataGridView1.DataSource = clsMain.dataManager.Nodes

                'Columns
                'name
                addNameColumn()
                'domain
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Domain"
                    .DataPropertyName = "Domain"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'latitude
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Latitude"
                    .DataPropertyName = "Latitude"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'longitude
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Longitude"
                    .DataPropertyName = "Longitude"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'description
                addDescriptionColumn()
            Case "Pipeline"
                'pipelines
                DataGridView1.DataSource = clsMain.dataManager.Pipelines

                'Columns
                'name
                addNameColumn()
                'supply type
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Supply Type"
                    .DataPropertyName = "SupplyType"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'max throughput
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Max Thruput (kg/day)"
                    .DataPropertyName = "MaxThroughput"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'max distance
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Max Distance (km)"
                    .DataPropertyName = "MaxDistance"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'seastate0 mult
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "SS 0 Mult"
                    .DataPropertyName = "SeaState0Multiplier"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'seastate1 mult
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "SS 1 Mult"
                    .DataPropertyName = "SeaState1Multiplier"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'seastate2 mult
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "SS 2 Mult"
                    .DataPropertyName = "SeaState2Multiplier"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'seastate3 mult
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "SS 3 Mult"
                    .DataPropertyName = "SeaState3Multiplier"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'seastate4 mult
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "SS 4 Mult"
                    .DataPropertyName = "SeaState4Multiplier"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'seastate5 mult
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "SS 5 Mult"
                    .DataPropertyName = "SeaState5Multiplier"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'seastate6 mult
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "SS 6 Mult"
                    .DataPropertyName = "SeaState6Multiplier"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'seastate7 mult
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "SS 7 Mult"
                    .DataPropertyName = "SeaState7Multiplier"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'seastate8 mult
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "SS 8 Mult"
                    .DataPropertyName = "SeaState8Multiplier"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'seastate9+ mult
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "SS 9+ Mult"
                    .DataPropertyName = "SeaState9Multiplier"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'description
                addDescriptionColumn()
            Case "Posture"
                'postures
                DataGridView1.DataSource = clsMain.dataManager.Postures

                'Columns
                'name
                addNameColumn()
                'description
                addDescriptionColumn()
            Case "Scripted Sortie"
                'scripted sorties
                DataGridView1.DataSource = clsMain.dataManager.ScriptedSorties

                'Columns
                'day
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Day"
                    .DataPropertyName = "Day"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'trans asset type
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Transportation Asset Type"
                    .DataPropertyName = "TransportationType"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'supply type
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Supply Type"
                    .DataPropertyName = "SupplyType"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'supply qty
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Quantity (kg)"
                    .DataPropertyName = "SupplyQty"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'origin log node
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "From Log Node"
                    .DataPropertyName = "OriginLogNode"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'destination unit
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "To Unit"
                    .DataPropertyName = "DestinationUnit"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
            Case "Supply Prioritization Class"
                'supply priotization class
                DataGridView1.DataSource = clsMain.dataManager.SupplyPrioritizationClasses

                'Columns
                'name
                addNameColumn()
                'description
                addDescriptionColumn()
            Case "Supply Type"
                'supply types
                DataGridView1.DataSource = clsMain.dataManager.SupplyTypes

                'Columns
                'name
                addNameColumn()
                'supply class
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Supply Class"
                    .DataPropertyName = "SupplyClass"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'is liquid
                objCheckColumn = New DataGridViewCheckBoxColumn()
                With objCheckColumn
                    .Name = "Is Liquid"
                    .DataPropertyName = "IsLiquid"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objCheckColumn)
                'kilograms/liter
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Weight If Liquid (kg/l)"
                    .DataPropertyName = "KilogramsPerLiter"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'description
                addDescriptionColumn()
            Case "Transportation Asset Type"
                'transportation asset types
                DataGridView1.DataSource = clsMain.dataManager.TransAssetTypes

                'Columns
                'name
                addNameColumn()
                'category
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Category"
                    .DataPropertyName = "Category"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'Availability
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Availability"
                    .DataPropertyName = "Availability"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'description
                addDescriptionColumn()
            Case "Unit"
                'units
                DataGridView1.DataSource = clsMain.dataManager.Units

                'Columns
                'name
                addNameColumn()
                'type unit
                objTextColumn = New DataGridViewTextBoxColumn()
                With objTextColumn
                    .Name = "Type Unit"
                    .DataPropertyName = "TypeUnit"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objTextColumn)
                'is logistics node
                objCheckColumn = New DataGridViewCheckBoxColumn()
                With objCheckColumn
                    .Name = "Is Logistics Node"
                    .DataPropertyName = "IsLogNode"
                    .ReadOnly = True
                End With
                DataGridView1.Columns.Add(objCheckColumn)
                'description
                addDescriptionColumn()
                btnLabel.Enabled = True
            Case "Weather"
                clsMain.mainForm.populateInfoPanel(clsMain.dataManager.Weather)
            Case Else
        End Select

        DataGridView1.Refresh()
        DataGridView1.ClearSelection()
        DataGridView1.AutoResizeColumns()
        i_selectedRow = -1

        btnDelete.Enabled = DataGridView1.Rows.Count <> 0
        btnEdit.Enabled = DataGridView1.Rows.Count <> 0
    End Sub

    Private Sub addNameColumn()
        'adds the name column to the data grid view (this column is included in every game object type)
        Dim objTextColumn As New DataGridViewTextBoxColumn
        With objTextColumn
            .Name = "Name"
            .DataPropertyName = "Name"
            .ReadOnly = True
        End With
        DataGridView1.Columns.Add(objTextColumn)
        objTextColumn.Frozen = True
    End Sub

    Private Sub addDescriptionColumn()
        'adds the description column to the data grid view (this column is included in every game object type)
        Dim objTextColumn As New DataGridViewTextBoxColumn
        With objTextColumn
            .Name = "Description"
            .DataPropertyName = "Description"
            .ReadOnly = True
        End With
        DataGridView1.Columns.Add(objTextColumn)
    End Sub

    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEdit.Click
        'Edit button clicked

        'get the game object corresponding from the selected row in the gridview
        If i_selectedRow <= -1 Or i_selectedRow > DataGridView1.Rows.Count - 1 Then Exit Sub 'no row selected
        'get the bound game object in the chosen row
        Dim gridRow As DataGridViewRow = DataGridView1.Rows(i_selectedRow)
        Dim gameObject As clsGameObject = TryCast(gridRow.DataBoundItem, clsGameObject)

        If gameObject IsNot Nothing Then
            'populate the detail grid with the selected game object
            clsMain.mainForm.populateInfoPanel(gameObject)
        End If
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        'cell in the gridview has been clicked...set the current row, but do not edit the game object attributes

        'choose the current object
        i_selectedRow = e.RowIndex
    End Sub

    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpen.Click
        'open button clicked - expand the object list/edit area
        clsMain.mainForm.SplitContainerInfo.SplitterDistance = Math.Max(1, clsMain.mainForm.SplitContainerInfo.Height - 289)
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        'close button clicked - only show the object selection list
        clsMain.mainForm.SplitContainerInfo.SplitterDistance = Math.Max(1, clsMain.mainForm.SplitContainerInfo.Height - 40)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        'delete button clicked

        If i_selectedRow <= -1 Or i_selectedRow > DataGridView1.Rows.Count - 1 Then Exit Sub 'invalid index

        'get the game object corresponding from the selected row in the gridview
        Dim gridRow As DataGridViewRow = DataGridView1.Rows(i_selectedRow)
        Dim gameObject As clsGameObject = TryCast(gridRow.DataBoundItem, clsGameObject) 'get the bound game object in the chosen row

        'delete the item from the game objecct collection
        clsMain.dataManager.deleteGameObject(gameObject)

        comboGameObject_SelectedIndexChanged(Nothing, Nothing)

        clsMain.mainForm.MapControl.redrawMap()
    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNew.Click
        'new button clicked
        Dim objData As clsDataManager = clsMain.dataManager

        Dim s_name As String = InputBox("New " & LCase(comboGameObject.Text) & " name: ", "Create new " & UCase(comboGameObject.Text), "My " & LCase(comboGameObject.Text))
        If s_name = "" Then Exit Sub 'unnamed game object

        'create new empty game object of the chosen type
        Select Case comboGameObject.SelectedItem
            'arc
            Case "Arc"
                If objData.Nodes.Count = 0 Then
                    MsgBox("At least one node must be defined before an arc can be defined.")
                    Exit Sub
                End If

                If objData.Arcs.Contains(s_name) Then
                    MsgBox(s_name & ": There is already an arc with that name.")
                    Exit Sub
                End If

                'new arc
                Dim objArc As New clsArc(s_name, objData.Nodes(0), objData.Nodes(0))
                objData.Arcs.Add(objArc)
                'consumption class
            Case "Consumption Class"
                'new consumption class
                If objData.ConsumptionClasses.Contains(s_name) Then
                    MsgBox(s_name & ": There is already a consumption class with that name.")
                    Exit Sub
                End If

                Dim objClass As New clsConsumptionClass
                objClass.Name = s_name

                objData.ConsumptionClasses.Add(objClass)
                'map
            Case "Map"
                'new map
                If objData.Maps.Contains(s_name) Then
                    MsgBox(s_name & ": There is already a map with that name.")
                    Exit Sub
                End If

                Dim objMap As New clsMap
                objMap.Name = s_name

                objData.Maps.Add(objMap)

                clsMain.mainForm.tsbComboMaps.SelectedItem = objMap
                'node
            Case "Node"
                'new node
                If objData.Nodes.Contains(s_name) Then
                    MsgBox(s_name & ": There is already a node with that name.")
                    Exit Sub
                End If

                Dim objNewNode As New clsNode
                objNewNode.Name = s_name

                objData.Nodes.Add(objNewNode)
                'pipeline
            Case "Pipeline"
                'new pipeline
                If clsMain.dataManager.Units.Count <= 1 OrElse clsMain.dataManager.LogNodes.Count = 0 OrElse clsMain.dataManager.SupplyTypes.Count = 0 Then
                    MsgBox("At least one logistics node, two units, and a supply type must be defined prior to creating a new pipeline.")
                    Exit Sub
                End If

                If objData.Pipelines.Contains(s_name) Then
                    MsgBox(s_name & ": There is already a pipeline with that name.")
                    Exit Sub
                End If

                Dim objPipeline As New clsPipeline(objData.GameDuration)
                objPipeline.Name = s_name

                objData.Pipelines.Add(objPipeline)
                'posture
            Case "Posture"
                'new posture
                If objData.Postures.Contains(s_name) Then
                    MsgBox(s_name & ": There is already a posture with that name.")
                    Exit Sub
                End If

                Dim objPosture As New clsPosture
                objPosture.Name = s_name

                objData.Postures.Add(objPosture)
                'supply prioritization class
            Case "Supply Prioritization Class"
                'new supply prioritization class
                If objData.SupplyPrioritizationClasses.Contains(s_name) Then
                    MsgBox(s_name & ": There is already a supply prioritization class with that name.")
                    Exit Sub
                End If

                Dim objSupplyPriority As New clsSupplyPrioritizationClass
                objSupplyPriority.Name = s_name

                objData.SupplyPrioritizationClasses.Add(objSupplyPriority)
                'scripted sortie
            Case "Scripted Sortie"
                'new scripted sortie
                If objData.LogNodes.Count = 0 OrElse objData.TransAssetTypes.Count = 0 OrElse objData.SupplyTypes.Count = 0 Then
                    MsgBox("At least one logistics node, transportation asset type, and supply type must be defined prior to creating a scripted sortie.")
                    Exit Sub
                End If

                Dim objScript As New clsScriptedSortie(objData.LogNodes(0), objData.Units(0), objData.TransAssetTypes(0), objData.SupplyTypes(0))
                objScript.Name = s_name

                objData.addScriptedSortie(objScript)
                'supply type
            Case "Supply Type"
                'new supply type
                If objData.SupplyTypes.Contains(s_name) Then
                    MsgBox(s_name & ": There is already a supply type with that name.")
                    Exit Sub
                End If

                ' With no supply class (0, none of the enumeration's) the list can't show the new
                ' row, so it starts with the first class, as a new arc starts at the first node.
                Dim objSupplyType As New clsSupplyType(Enumerations.clsEnumerations.eSupplyClass.CLASS_I, False, 0)
                objSupplyType.Name = s_name

                objData.SupplyTypes.Add(objSupplyType)
                'transportation asset type
            Case "Transportation Asset Type"
                'new transportation asset type
                If objData.TransAssetTypes.Contains(s_name) Then
                    MsgBox(s_name & ": There is already a transportation asset type with that name.")
                    Exit Sub
                End If

                Dim objTransType As New clsTransportationAssetType
                objTransType.Name = s_name

                objData.TransAssetTypes.Add(objTransType)
                'unit
            Case "Unit"
                'new unit
                If objData.Units.Contains(s_name) Then
                    MsgBox(s_name & ": There is already a unit with that name.")
                    Exit Sub
                End If

                Dim objUnit As New clsUnit(objData.GameDuration)
                objUnit.Name = s_name

                objData.Units.Add(objUnit)
                'logistics node
            Case "Logistics Node"
                'new logistics node
                If objData.Units.Contains(s_name) Then
                    MsgBox(s_name & ": There is already a unit with that name.")
                    Exit Sub
                End If

                Dim objUnit As New clsLogNode(objData.GameDuration)
                objUnit.Name = s_name

                objData.Units.Add(objUnit)
            Case "Weather"
                Throw New NotImplementedException
            Case Else
        End Select

        selectRowByName(s_name)
        i_selectedRow = DataGridView1.SelectedRows(0).Index
        btnEdit_Click(Nothing, New EventArgs)
    End Sub

    Public Sub refreshCombo()
        ' The collections tell no binding of a removal, so the grid's position would stay on a
        ' removed last row; a refresh brings it back within the list before the grid is rebound.
        If DataGridView1.DataSource IsNot Nothing Then CType(DataGridView1.BindingContext(DataGridView1.DataSource), CurrencyManager).Refresh()
        comboGameObject_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub btnLabel_Click(sender As System.Object, e As System.EventArgs) Handles btnLabel.Click
        clsMain.mainForm.MapControl.DisplayMGONames = Not clsMain.mainForm.MapControl.DisplayMGONames
        clsMain.mainForm.MapControl.redrawMap()
    End Sub

#End Region

End Class
