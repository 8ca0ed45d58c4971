' Ties one game's data manager, clsMain.dataManager, to a map, a summary view, an edit tab and a
' status tab. Choosing a game object goes through populateInfoPanel(clsGameObject), which disposes
' the open edit control, records the object and dispatches on its className to a typed overload.
' That overload builds, fills and docks a new edit control through assignEditControl. Each time
' clsMain announces a new data manager, newDataManager subscribes to its collections, so removals
' move or close the edit control and added maps and units reach the toolbar and the map. Day
' changes go through clsMain, and dayHasChanged then refreshes edit permissions, labels and the
' map.
Imports LAWST.Enumerations
Imports LAWST.Functions
Imports LAWST.Collections

Public Class frmMain
    ''' <summary>
    ''' The four status controls are created once in frmMain_Load and stay in tabPageStatus;
    ''' showStatusUserControl decides which of them is visible.
    ''' </summary>
    Private WithEvents uc_UnitStatusControl As ucUnitInfo
    Private WithEvents uc_LogNodeStatusControl As ucLogNodeInfo
    Private WithEvents uc_ArcStatusControl As ucArcInfo
    Private WithEvents uc_PipelineStatusControl As ucPipelineInfo

    ''' <summary>
    ''' Created once and reused for every game; newDataManager points its data sources at each new
    ''' data manager, and showConfigurationDialog refreshes its bindings before each showing.
    ''' </summary>
    Private WithEvents frm_editConfiguration As frmEditConfiguration

    ''' <summary>
    ''' Reached through the MapControl property, which creates it on first use; WithEvents lets
    ''' ev_UserWarning reach showChildControlMessages.
    ''' </summary>
    Friend WithEvents uc_MapControl As ucMapControl

    Private WithEvents uc_GameObjectSummaryView As ucGameObjectSummaryView

    ''' <summary>
    ''' The one control in tabPageEdit, or Nothing when no object is open; populateInfoPanel
    ''' disposes and replaces it, and loadFileFromCSV and showConfigurationDialog drop it.
    ''' </summary>
    Private WithEvents uc_currentEditControl As UserControl
    ''' <summary>
    ''' The game object that populateInfoPanel last opened in the current edit control.
    ''' </summary>
    Private gob_editedObject As clsGameObject
    Private WithEvents frm_resultViewer As frmResultViewer

    Private c_SavedPanelSize As Drawing.Size
    ''' <summary>
    ''' Read by showResultViewer each time it shows the viewer; callers set it through
    ''' resultViewerLocation.
    ''' </summary>
    Private c_resultViewerLocation As Drawing.Point

    ''' <summary>
    ''' In the button's own coordinates; icon_MouseMove starts a drag only once a left-button move
    ''' leaves this rectangle.
    ''' </summary>
    Private r_buttonSize As Rectangle
    ''' <summary>
    ''' Milliseconds the warning strip has been up; showStatus sets it back to 0 and TimerWarn_Tick
    ''' adds to it.
    ''' </summary>
    Private i_warnTime As UInt32

    ''' <summary>
    ''' Set from outside through mouseInMapControl; frmMain_MouseWheel passes the wheel to the map
    ''' only while it is True.
    ''' </summary>
    Private b_mouseInMapControl As Boolean
    Public ReadOnly Property currentEditControl As UserControl
        Get
            Return uc_currentEditControl
        End Get
    End Property

    Public ReadOnly Property MapControl As ucMapControl
        Get
            ' Creating on first use gives frmMain_Load, the toolbar handlers and every other
            ' caller the same instance.
            If uc_MapControl Is Nothing Then
                uc_MapControl = New ucMapControl
            End If

            Return uc_MapControl

        End Get
    End Property

    Property resultViewerLocation As Drawing.Point
        Get
            Return c_resultViewerLocation
        End Get
        Set(ByVal value As Drawing.Point)
            c_resultViewerLocation = value
        End Set
    End Property

    Property mouseInMapControl As Boolean
        Get
            Return b_mouseInMapControl
        End Get
        Set(value As Boolean)
            b_mouseInMapControl = value
        End Set
    End Property

    ''' <summary>
    ''' Builds the fixed panels. The status controls start hidden until an object is chosen, and the
    ''' map goes into the left split panel. The handler for e_dataManagerCreated is added last, so
    ''' only data managers created after Load reach newDataManager; the configuration form gets the
    ''' manager that exists now directly.
    ''' </summary>
    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        'formatting settings onLoad
        frm_editConfiguration = New frmEditConfiguration
        frm_editConfiguration.setDataSources(clsMain.dataManager)

        uc_GameObjectSummaryView = New ucGameObjectSummaryView()
        uc_GameObjectSummaryView.Visible = True
        uc_GameObjectSummaryView.Dock = DockStyle.Fill
        ' The summary view fills Panel2 and is visible from the start, unlike the status controls.
        Me.SplitContainerInfo.Panel2.Controls.Add(uc_GameObjectSummaryView)

        uc_UnitStatusControl = New ucUnitInfo()
        uc_UnitStatusControl.Visible = False
        uc_UnitStatusControl.Dock = DockStyle.Fill

        uc_LogNodeStatusControl = New ucLogNodeInfo()
        uc_LogNodeStatusControl.Visible = False
        uc_LogNodeStatusControl.Dock = DockStyle.Fill

        uc_ArcStatusControl = New ucArcInfo()
        uc_ArcStatusControl.Visible = False
        uc_ArcStatusControl.Dock = DockStyle.Fill

        uc_PipelineStatusControl = New ucPipelineInfo()
        uc_PipelineStatusControl.Visible = False
        uc_PipelineStatusControl.Dock = DockStyle.Fill

        ' All four are docked Fill in the same tab page and so lie on top of each other; only
        ' their Visible flags decide which one shows.
        Me.tabPageStatus.Controls.Add(uc_UnitStatusControl)
        Me.tabPageStatus.Controls.Add(uc_LogNodeStatusControl)
        Me.tabPageStatus.Controls.Add(uc_ArcStatusControl)
        Me.tabPageStatus.Controls.Add(uc_PipelineStatusControl)

        ' Created here but not shown; showResultViewer makes a new one whenever this one has been
        ' closed or disposed.
        frm_resultViewer = New frmResultViewer
        Me.splitContainerMain.Panel1.Controls.Add(Me.MapControl)
        AddHandler clsMain.e_dataManagerCreated, AddressOf newDataManager
    End Sub

    ''' <summary>
    ''' Runs once for each data manager clsMain creates. The handlers go onto that manager's own
    ''' collections, so each new manager needs its own call. The map combo is emptied because the
    ''' new manager's maps arrive one at a time through addMap. Any result viewer is closed, so none
    ''' stays open over an earlier game's results.
    ''' </summary>
    Public Sub newDataManager(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'add the handlers to the collections change 
        '(we can't do chained handlers  on the class itself on a cast base class 
        'in VB - c# has this feature)

        ' Registered before the edit controls' own removal handlers, so these run first.
        AddHandler clsMain.dataManager.Arcs.arcRemoved, AddressOf keepEditedObject
        AddHandler clsMain.dataManager.ConsumptionClasses.consumptionClassRemoved, AddressOf keepEditedObject
        AddHandler clsMain.dataManager.Maps.mapRemoved, AddressOf keepEditedObject
        AddHandler clsMain.dataManager.Nodes.nodeRemoved, AddressOf keepEditedObject
        AddHandler clsMain.dataManager.Pipelines.pipelineRemoved, AddressOf keepEditedObject
        AddHandler clsMain.dataManager.Postures.postureRemoved, AddressOf keepEditedObject
        AddHandler clsMain.dataManager.SupplyPrioritizationClasses.prioritizationClassRemoved, AddressOf keepEditedObject
        AddHandler clsMain.dataManager.scriptedSortieRemoved, AddressOf keepEditedObject
        AddHandler clsMain.dataManager.SupplyTypes.supplyTypeRemoved, AddressOf keepEditedObject
        AddHandler clsMain.dataManager.TransAssetTypes.transAssetTypeRemoved, AddressOf keepEditedObject
        AddHandler clsMain.dataManager.Units.unitRemoved, AddressOf keepEditedObject
        ' Each remove handler replaces the edit control only when it is showing the removed
        ' object, and leaves it alone otherwise.
        AddHandler clsMain.dataManager.Arcs.arcRemoved, AddressOf removeArc
        AddHandler clsMain.dataManager.ConsumptionClasses.consumptionClassRemoved, AddressOf removeConsumptionClass
        ' addMap is what fills tsbComboMaps, which is the only place a map is chosen from.
        AddHandler clsMain.dataManager.Maps.mapAdded, AddressOf addMap
        AddHandler clsMain.dataManager.Maps.mapRemoved, AddressOf removeMap
        AddHandler clsMain.dataManager.Nodes.nodeRemoved, AddressOf removeNode
        AddHandler clsMain.dataManager.Pipelines.pipelineRemoved, AddressOf removePipeline
        AddHandler clsMain.dataManager.Postures.postureRemoved, AddressOf removePosture
        AddHandler clsMain.dataManager.SupplyPrioritizationClasses.prioritizationClassRemoved, AddressOf removeSupplyPriorClass
        AddHandler clsMain.dataManager.scriptedSortieRemoved, AddressOf removeScriptedSortie
        AddHandler clsMain.dataManager.SupplyTypes.supplyTypeRemoved, AddressOf removeSupplyType
        AddHandler clsMain.dataManager.TransAssetTypes.transAssetTypeRemoved, AddressOf removeTransAssetType
        AddHandler clsMain.dataManager.Units.unitRemoved, AddressOf removeUnit
        ' unitAdded gives each new unit's icon its click and drag behaviour.
        AddHandler clsMain.dataManager.Units.unitAdded, AddressOf unitAdded
        ' The configuration form shows the current game, so it follows each new data manager.
        frm_editConfiguration.setDataSources(clsMain.dataManager)

        tsbComboMaps.Items.Clear()

        If Not frm_resultViewer Is Nothing Then
            frm_resultViewer.Close()
        End If

    End Sub

    ''' <summary>
    ''' Runs once the layout exists. The panel's bottom row ends at the height all rows need: with
    ''' two rows of 25 pixels, Rows.Last.Bounds.Bottom is 50. Rows must hold at least one toolbar,
    ''' because Last throws on an empty sequence.
    ''' </summary>
    Private Sub frmMain_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        ' Mono's ToolStripPanel does not grow to hold its rows, so the toolbars' height is set here.
        ToolStripContainer1.TopToolStripPanel.AutoSize = False
        ToolStripContainer1.TopToolStripPanel.Height = ToolStripContainer1.TopToolStripPanel.Rows.Last.Bounds.Bottom
        ' The recent-file menu is filled from the saved settings, and the icon size starts at 32,
        ' from which the toolbar buttons step by 3.
        updateMruList()
        Me.MapControl.IconSize = 32

    End Sub

    ''' <summary>
    ''' Replaces the current game with the one in fileName. Before the new data manager exists, the
    ''' map, the status controls, the edit control and the summary selection are all cleared away,
    ''' so nothing bound to the old manager stays on screen. If the parse fails, a second fresh
    ''' manager replaces the partly filled one and the title loses the game name. Any existing file
    ''' goes into the recent list, whether or not it parsed.
    ''' </summary>
    Private Sub loadFileFromCSV(ByRef fileName As String)
        If Not (System.IO.File.Exists(fileName)) Then
            ' A missing file changes nothing: the current game, the panels and the recent list
            ' stay as they were.
            MsgBox(fileName & ": Invalid file name.", vbOKOnly)
            Return
        Else
            Me.MapControl.Visible = False
            Call toggleAllUserControlVisibility(False)

            Me.tabPageEdit.Controls.Clear()
            uc_currentEditControl = Nothing

            uc_GameObjectSummaryView.comboGameObject.SelectedItem = Nothing

            ' The parse fills a fresh manager, so no objects of the previous game are mixed into
            ' the new one.
            clsMain.createNewDataManager()

            If clsMain.dataManager.parseConfigFile(fileName) = True Then
                Call showLoadedGame()
            Else
                clsMain.createNewDataManager()
                Me.Text = "Logistics Analytical and Wargaming Support Tool (LAWST)"
            End If

            ' recentFile runs after a failed parse as well, so an unreadable file still moves to
            ' the top of the list.
            Call recentFile(fileName)
        End If

    End Sub

    ''' <summary>
    ''' Shows the game that the data manager has just parsed: after File > Open, and after the
    ''' configuration form's Accept has reloaded it.
    ''' </summary>
    Private Sub showLoadedGame()
        ' Setting SelectedIndex to 0 raises tsbComboMaps_Changed, which puts the first map into
        ' the map control. The game is then set back to day 0. dayHasChanged is also called
        ' directly, so edit permissions, the toolbar and the map are refreshed here.
        Me.MapControl.Visible = True
        If tsbComboMaps.Items.Count > 0 Then
            Me.MapControl.Visible = True
            Me.tsbComboMaps.SelectedIndex = 0
        End If

        uc_GameObjectSummaryView.comboGameObject.SelectedItem = Nothing

        ' Save stays disabled until a game has been shown.
        SaveToolStripMenuItem.Enabled = True

        Me.Text = "Logistics Analytical and Wargaming Support Tool (LAWST) - " & clsMain.dataManager.GameName

        clsMain.informDataDayHasChanged(0)
        Call dayHasChanged()
    End Sub
    ''' <summary>
    ''' Affects only the four status controls; the summary view and the edit tab are left as they
    ''' are.
    ''' </summary>
    Public Sub toggleAllUserControlVisibility(ByVal isVisible As Boolean)
        uc_ArcStatusControl.Visible = isVisible
        uc_LogNodeStatusControl.Visible = isVisible
        uc_PipelineStatusControl.Visible = isVisible
        uc_UnitStatusControl.Visible = isVisible
    End Sub

    ''' <summary>
    ''' Shared by every unit icon. A left-button move that leaves r_buttonSize starts a drag that
    ''' carries the button itself. When the icon sits on panelMap, the pointer is also passed to the
    ''' map, so the map keeps tracking the mouse while it is over an icon.
    ''' </summary>
    Public Sub icon_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim thisButton As Button = CType(sender, Button)
        If e.Button = Windows.Forms.MouseButtons.Left Then

            If Not Me.r_buttonSize.Contains(e.Location) Then
                ' DoDragDrop returns only once the drag has ended, so the forwarding below runs
                ' after the drop.
                thisButton.DoDragDrop(thisButton, DragDropEffects.Move)
            End If
        End If

        ' parent is a late-bound call on the Object sender; icons placed anywhere other than
        ' panelMap are not forwarded.
        If sender.parent.Equals(MapControl.panelMap) Then
            Dim p As Point
            Dim me2e As MouseEventArgs
            ' The position goes from button coordinates to panel coordinates by way of the screen:
            ' a button whose top left is at (100, 40) in the panel turns a move at (5, 6) into
            ' (105, 46).
            p = thisButton.PointToScreen(New Point(e.X, e.Y))
            p = MapControl.panelMap.PointToClient(p)
            ' The forwarded move carries no button, no clicks and no wheel delta, whatever the
            ' real event held.
            me2e = New MouseEventArgs(Windows.Forms.MouseButtons.None, 0, p.X, p.Y, 0)

            MapControl.panelMap_MouseMove(sender, me2e)
        End If

    End Sub

    ''' <summary>
    ''' Brings the open edit control in line with the current day and rebinds it. Most kinds can be
    ''' edited only on day 0. A scripted sortie stays editable until the current day passes its own
    ''' day. Log node and unit controls are only rebound here. Map and weather controls, and an
    ''' empty panel, are left as they are.
    ''' </summary>
    Public Sub updateInfoPanel()

        If TypeOf (uc_currentEditControl) Is ucArcEditControl Then
            Dim arc As ucArcEditControl = CType(uc_currentEditControl, ucArcEditControl)
            If clsMain.dataManager.CurrentDay = 0 Then
                arc.allowEdit(True)
            Else
                arc.allowEdit(False)
            End If
            arc.resetDataBindings()
        End If

        If TypeOf (uc_currentEditControl) Is ucConsumptionClassEditControl Then
            Dim consumptionClass As ucConsumptionClassEditControl = CType(uc_currentEditControl, ucConsumptionClassEditControl)
            If clsMain.dataManager.CurrentDay = 0 Then
                consumptionClass.allowEdit(True)
            Else
                consumptionClass.allowEdit(False)
            End If
            consumptionClass.resetDataBindings()
        End If

        If TypeOf (uc_currentEditControl) Is ucLogNodeEditControl Then

            Dim logNode As ucLogNodeEditControl = CType(uc_currentEditControl, ucLogNodeEditControl)

            logNode.resetDataBindings()
        End If

        If TypeOf (uc_currentEditControl) Is ucNodeEditControl Then

            Dim node As ucNodeEditControl = CType(uc_currentEditControl, ucNodeEditControl)
            If clsMain.dataManager.CurrentDay = 0 Then
                node.allowEdit(True)
            Else
                node.allowEdit(False)
            End If

            node.resetDataBindings()
        End If

        If TypeOf (uc_currentEditControl) Is ucPipelineEditControl Then

            Dim pipeline As ucPipelineEditControl = CType(uc_currentEditControl, ucPipelineEditControl)
            If clsMain.dataManager.CurrentDay = 0 Then
                pipeline.allowEdit(True)
            Else
                pipeline.allowEdit(False)
            End If
            pipeline.resetDataBindings()
        End If

        If TypeOf (uc_currentEditControl) Is ucPostureEditControl Then

            Dim posture As ucPostureEditControl = CType(uc_currentEditControl, ucPostureEditControl)
            If clsMain.dataManager.CurrentDay = 0 Then
                posture.allowEdit(True)
            Else
                posture.allowEdit(False)
            End If
            posture.resetDataBindings()
        End If

        If TypeOf (uc_currentEditControl) Is ucPriorityClassEditControl Then

            Dim priorityClass As ucPriorityClassEditControl = CType(uc_currentEditControl, ucPriorityClassEditControl)
            If clsMain.dataManager.CurrentDay = 0 Then
                priorityClass.allowEdit(True)
            Else
                priorityClass.allowEdit(False)
            End If
            priorityClass.resetDataBindings()
        End If


        If TypeOf (uc_currentEditControl) Is ucScriptedSortieEditControl Then

            Dim ss As ucScriptedSortieEditControl = CType(uc_currentEditControl, ucScriptedSortieEditControl)
            ' Compared with the sortie's day as shown in nudDay: for a sortie on day 3, days 0 to
            ' 3 allow edits and day 4 locks them.
            If clsMain.dataManager.CurrentDay <= ss.nudDay.Value Then
                ss.allowEdit(True)
            Else
                ss.allowEdit(False)
            End If
            ss.resetDataBindings()
        End If


        If TypeOf (uc_currentEditControl) Is ucSupplyTypeEditControl Then

            Dim suppType As ucSupplyTypeEditControl = CType(uc_currentEditControl, ucSupplyTypeEditControl)
            If clsMain.dataManager.CurrentDay = 0 Then
                suppType.allowEdit(True)
            Else
                suppType.allowEdit(False)
            End If
            suppType.resetDataBindings()
        End If


        If TypeOf (uc_currentEditControl) Is ucTransAssetTypeEditControl Then

            Dim transAssetType As ucTransAssetTypeEditControl = CType(uc_currentEditControl, ucTransAssetTypeEditControl)
            If clsMain.dataManager.CurrentDay = 0 Then
                transAssetType.allowEdit(True)
            Else
                transAssetType.allowEdit(False)
            End If
            transAssetType.resetDataBindings()
        End If


        If TypeOf (uc_currentEditControl) Is ucUnitEditControl Then

            Dim unit As ucUnitEditControl = CType(uc_currentEditControl, ucUnitEditControl)
            unit.resetDataBindings()

        End If

    End Sub

    ''' <summary>
    ''' A unit's icon opens its panels when clicked, and a drag with the left button moves it.
    ''' </summary>
    Private Sub unitAdded(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The sender is the added unit itself, not its collection; every unitAdded event adds one
        ' more pair of handlers to that unit's icon.
        Dim unit As clsUnit = DirectCast(sender, clsUnit)
        AddHandler unit.Icon.Click, AddressOf unitIcon_Click
        AddHandler unit.Icon.MouseMove, AddressOf icon_MouseMove
    End Sub

    ''' <summary>
    ''' The icon's Tag carries its unit, and the click opens that unit through the same dispatcher
    ''' the summary view uses. Any exception while the panels are built ends up in the warning strip
    ''' instead of escaping the click.
    ''' </summary>
    Public Sub unitIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim thisButton As Button = DirectCast(sender, System.Windows.Forms.Button)
        Try

            If thisButton IsNot Nothing Then

                ' Assigning Tag to a clsUnit variable is a run-time conversion; a Tag of another
                ' type throws into the Catch below.
                Dim u As clsUnit = thisButton.Tag
                If u IsNot Nothing Then
                    ' Through the dispatcher, which first clears the open edit control away.
                    populateInfoPanel(DirectCast(u, clsGameObject))
                End If
            End If
        Catch ex As Exception
            showStatus("Error in unit display: " & ex.GetType.ToString & " - " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Every selection goes through here. The object is recorded in gob_editedObject even when it
    ''' is Nothing, for keepEditedObject and removeScriptedSortie. With Nothing, the old control is
    ''' disposed and the edit and status panels are left empty, which is how the remove handlers
    ''' close the panel once a list is emptied.
    ''' </summary>
    Protected Friend Sub populateInfoPanel(ByVal gameObject As clsGameObject)

        ' The replaced control is disposed, so its handlers on the game's collections do nothing.
        ' The parentheses pass a copy, as cleanUpEditControl clears the field itself.
        If uc_currentEditControl IsNot Nothing Then cleanUpEditControl((uc_currentEditControl))
        gob_editedObject = gameObject

        ' Passing Nothing hides every status control; only the unit, log node, arc and pipeline
        ' overloads show one again.
        showStatusUserControl(Nothing)

        If gameObject Is Nothing Then
            Return
        End If

        ' The DirectCast gives each call a static type, so overload resolution picks the typed
        ' populateInfoPanel; without it the call would land back in this method. "clsLogNode" goes
        ' to the unit overload, which checks IsLogNode itself.
        Select Case gameObject.className
            Case "clsArc"
                Call populateInfoPanel(DirectCast(gameObject, clsArc))
            Case "clsMap"
                Call populateInfoPanel(DirectCast(gameObject, clsMap))
            Case "clsNode"
                Call populateInfoPanel(DirectCast(gameObject, clsNode))
            Case "clsUnit", "clsLogNode"
                Call populateInfoPanel(DirectCast(gameObject, clsUnit))
            Case "clsPipeline"
                Call populateInfoPanel(DirectCast(gameObject, clsPipeline))
            Case "clsConsumptionClass"
                Call populateInfoPanel(DirectCast(gameObject, clsConsumptionClass))
            Case "clsPosture"
                Call populateInfoPanel(DirectCast(gameObject, clsPosture))
            Case "clsSupplyPrioritizationClass"
                Call populateInfoPanel(DirectCast(gameObject, clsSupplyPrioritizationClass))
            Case "clsSupplyType"
                Call populateInfoPanel(DirectCast(gameObject, clsSupplyType))
            Case "clsTransportationAssetType"
                Call populateInfoPanel(DirectCast(gameObject, clsTransportationAssetType))
            Case "clsScriptedSortie"
                Call populateInfoPanel(DirectCast(gameObject, clsScriptedSortie))
            Case "clsWeatherLocation"
                ' Weather has no typed overload; its control is built here, and setUp takes no
                ' object.
                Dim uc_sea As ucWeatherEditControl = New ucWeatherEditControl()
                AddHandler uc_sea.UserWarning, AddressOf showChildControlMessages

                uc_sea.setUp()

                assignEditControl(uc_sea)

            Case Else
                ' An unknown class name leaves both panels empty and only reports the selection.
                showStatus("Unrecognized object selection: " & gameObject.ToString())
        End Select
    End Sub

    ''' <summary>
    ''' Must come after the control's populate: the two walks below see only the combos and bindings
    ''' that exist at this point, and any added later are not hooked.
    ''' </summary>
    Private Sub assignEditControl(ByRef uc As UserControl)
        uc_currentEditControl = uc
        uc_currentEditControl.Visible = True
        uc_currentEditControl.Dock = DockStyle.Fill
        tabPageEdit.Controls.Add(uc_currentEditControl)
        commitComboChoices(uc)
        handOnBindingComplete(uc)
    End Sub

    ''' <summary>
    ''' Mono's bindings of a combo's SelectedItem wait for no change event, so the user's choice
    ''' in each bound combo below parent is written to the data when it is committed.
    ''' </summary>
    Friend Shared Sub commitComboChoices(ByVal parent As Control)
        ' Recursive, so combos inside nested containers are covered. A combo that has a
        ' SelectedItem binding writes its value when the user commits a choice. Each call adds new
        ' handlers, so walking the same control twice would write twice per choice. Unlike
        ' handOnBindingComplete, this runs on every runtime.
        For Each c As Control In parent.Controls
            If TypeOf c Is ComboBox AndAlso c.DataBindings("SelectedItem") IsNot Nothing Then
                AddHandler CType(c, ComboBox).SelectionChangeCommitted, Sub(combo, e) CType(combo, ComboBox).DataBindings("SelectedItem").WriteValue()
            End If
            commitComboChoices(c)
        Next
    End Sub

    ''' <summary>
    ''' Mono's Binding constructors drop formattingEnabled, without which a refused value raises
    ''' no BindingComplete, and its BindingSource passes none on. Each binding below parent gets
    ''' the True that this project's bindings ask for and raises BindingComplete on its
    ''' BindingSource, whose handler marks a refused value as on .NET.
    ''' </summary>
    Friend Shared Sub handOnBindingComplete(ByVal parent As Control)
        ' The Mono.Runtime type exists only under Mono, so on .NET nothing is changed.
        If Type.GetType("Mono.Runtime") Is Nothing Then Return
        For Each c As Control In parent.Controls
            For Each b As Binding In c.DataBindings
                b.FormattingEnabled = True
                ' Mono's up/down arrows do not focus the box, so it would never validate and write.
                If TypeOf c Is NumericUpDown Then b.DataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged
                ' The non-public OnBindingComplete of the binding's source is called through
                ' reflection with the binding's event arguments, so handlers on the source run as
                ' they would on .NET.
                If TypeOf b.DataSource Is BindingSource Then AddHandler b.BindingComplete, Sub(s, e) GetType(BindingSource).GetMethod("OnBindingComplete", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(CType(s, Binding).DataSource, {e})
            Next
            handOnBindingComplete(c)
        Next
    End Sub

    ''' <summary>
    ''' The tab is emptied and the field cleared before Dispose. Because populateInfoPanel passes a
    ''' copy, uc still refers to the control being disposed after the field is set to Nothing.
    ''' </summary>
    Public Sub cleanUpEditControl(ByRef uc As UserControl)
        tabPageEdit.Controls.Clear()
        uc_currentEditControl = Nothing
        uc.Dispose()
    End Sub

    ''' <summary>
    ''' A log node gets the log node edit and status controls; any other unit gets the unit ones.
    ''' Neither calls allowEdit here, and updateInfoPanel only rebinds them, so they handle editing
    ''' rules themselves.
    ''' </summary>
    Public Sub populateInfoPanel(ByRef unit As clsUnit)
        If unit.IsLogNode Then

            Dim uc_logNode As ucLogNodeEditControl = New ucLogNodeEditControl
            AddHandler uc_logNode.UserWarning, AddressOf showChildControlMessages
            uc_logNode.setDataSources()

            uc_logNode.populate(DirectCast(unit, clsLogNode))

            assignEditControl(uc_logNode)

            uc_LogNodeStatusControl.displayLogNode(DirectCast(unit, clsLogNode))
            showStatusUserControl(uc_LogNodeStatusControl)

        Else
            Dim uc_unit As ucUnitEditControl = New ucUnitEditControl(False)
            AddHandler uc_unit.UserWarning, AddressOf showChildControlMessages
            uc_unit.setDataSources()
            uc_unit.populate(unit)
            assignEditControl(uc_unit)

            uc_UnitStatusControl.displayUnit(unit)
            showStatusUserControl(uc_UnitStatusControl)

        End If


    End Sub

    ''' <summary>
    ''' Editing is allowed only on day 0, and this is set before the control joins the tab.
    ''' </summary>
    Public Sub populateInfoPanel(ByRef arc As clsArc)
        Dim uc_arc As ucArcEditControl = New ucArcEditControl()
        AddHandler uc_arc.UserWarning, AddressOf showChildControlMessages
        uc_arc.setDataSources()
        uc_arc.populate(arc)

        If clsMain.dataManager.CurrentDay = 0 Then
            uc_arc.allowEdit(True)
        Else
            uc_arc.allowEdit(False)
        End If


        assignEditControl(uc_arc)

        uc_ArcStatusControl.displayArc(arc)
        showStatusUserControl(uc_ArcStatusControl)

    End Sub

    ''' <summary>
    ''' A map has no status control and no day rule, and its warnings are not routed to the strip,
    ''' so the status tab stays empty.
    ''' </summary>
    Public Sub populateInfoPanel(ByRef map As clsMap)
        Dim uc_map As ucMapEditControl = New ucMapEditControl()
        uc_map.setDataSources()
        uc_map.populate(map)


        assignEditControl(uc_map)

    End Sub

    ''' <summary>
    ''' Nodes have no status control; the status tab stays empty while a node is open.
    ''' </summary>
    Public Sub populateInfoPanel(ByRef node As clsNode)
        Dim uc_node As ucNodeEditControl = New ucNodeEditControl()
        AddHandler uc_node.UserWarning, AddressOf showChildControlMessages
        uc_node.setDataSources()
        uc_node.populate(node)

        If clsMain.dataManager.CurrentDay = 0 Then
            uc_node.allowEdit(True)
        Else
            uc_node.allowEdit(False)
        End If


        assignEditControl(uc_node)

    End Sub

    ''' <summary>
    ''' Same day-0 rule as arcs, followed by the pipeline status control.
    ''' </summary>
    Public Sub populateInfoPanel(ByRef pipeline As clsPipeline)
        Dim uc_pipeline As ucPipelineEditControl = New ucPipelineEditControl()
        AddHandler uc_pipeline.UserWarning, AddressOf showChildControlMessages
        uc_pipeline.setDataSources()
        uc_pipeline.populate(pipeline)

        If clsMain.dataManager.CurrentDay = 0 Then
            uc_pipeline.allowEdit(True)
        Else
            uc_pipeline.allowEdit(False)
        End If


        assignEditControl(uc_pipeline)
        uc_PipelineStatusControl.displayPipeline(pipeline)
        showStatusUserControl(uc_PipelineStatusControl)

    End Sub

    ''' <summary>
    ''' Warnings from this control are not routed to the strip, and there is no status control.
    ''' </summary>
    Public Sub populateInfoPanel(ByRef cc As clsConsumptionClass)
        Dim uc_cc As ucConsumptionClassEditControl = New ucConsumptionClassEditControl()
        uc_cc.setDataSources()
        uc_cc.populate(cc)

        If clsMain.dataManager.CurrentDay = 0 Then
            uc_cc.allowEdit(True)
        Else
            uc_cc.allowEdit(False)
        End If

        assignEditControl(uc_cc)

    End Sub

    ''' <summary>
    ''' Day-0 rule only; no warnings routed and no status control.
    ''' </summary>
    Public Sub populateInfoPanel(ByRef posture As clsPosture)
        Dim uc_posture As ucPostureEditControl = New ucPostureEditControl()
        uc_posture.setDataSources()
        uc_posture.populate(posture)

        If clsMain.dataManager.CurrentDay = 0 Then
            uc_posture.allowEdit(True)
        Else
            uc_posture.allowEdit(False)
        End If

        assignEditControl(uc_posture)

    End Sub


    ''' <summary>
    ''' Day-0 rule only; no warnings routed and no status control.
    ''' </summary>
    Public Sub populateInfoPanel(ByRef spc As clsSupplyPrioritizationClass)
        Dim uc_spc As ucPriorityClassEditControl = New ucPriorityClassEditControl()
        uc_spc.setDataSources()
        uc_spc.populate(spc)

        If clsMain.dataManager.CurrentDay = 0 Then
            uc_spc.allowEdit(True)
        Else
            uc_spc.allowEdit(False)
        End If

        assignEditControl(uc_spc)

    End Sub


    ''' <summary>
    ''' Day-0 rule only; no warnings routed and no status control.
    ''' </summary>
    Public Sub populateInfoPanel(ByRef supplyType As clsSupplyType)
        Dim uc_st As ucSupplyTypeEditControl = New ucSupplyTypeEditControl()
        uc_st.setDataSources()
        uc_st.populate(supplyType)

        If clsMain.dataManager.CurrentDay = 0 Then
            uc_st.allowEdit(True)
        Else
            uc_st.allowEdit(False)
        End If

        assignEditControl(uc_st)

    End Sub


    ''' <summary>
    ''' Warnings are routed to the strip; editing is allowed on day 0 only.
    ''' </summary>
    Public Sub populateInfoPanel(ByRef transAssetType As clsTransportationAssetType)
        Dim uc_tat As ucTransAssetTypeEditControl = New ucTransAssetTypeEditControl()
        AddHandler uc_tat.UserWarning, AddressOf showChildControlMessages
        uc_tat.setDataSources()
        uc_tat.populate(transAssetType)

        If clsMain.dataManager.CurrentDay = 0 Then
            uc_tat.allowEdit(True)
        Else
            uc_tat.allowEdit(False)
        End If

        assignEditControl(uc_tat)

    End Sub


    ''' <summary>
    ''' allowEdit comes after assignEditControl here. Opening uses the day-0 rule, and the
    ''' sortie-day rule of updateInfoPanel takes over at the next dayHasChanged.
    ''' </summary>
    Public Sub populateInfoPanel(ByRef scriptedSortie As clsScriptedSortie)
        Dim uc_ss As ucScriptedSortieEditControl = New ucScriptedSortieEditControl()
        AddHandler uc_ss.UserWarning, AddressOf showChildControlMessages
        uc_ss.setDataSources()
        uc_ss.populate(scriptedSortie)


        assignEditControl(uc_ss)
        If clsMain.dataManager.CurrentDay = 0 Then
            uc_ss.allowEdit(True)
        Else
            uc_ss.allowEdit(False)
        End If
    End Sub

    ''' <summary>
    ''' The wheel reaches the map only while mouseInMapControl is True; otherwise the event is
    ''' ignored.
    ''' </summary>
    Private Sub frmMain_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel, MyBase.MouseWheel
        Dim c As Control = Me.GetChildAtPoint(MousePosition)

        If Me.mouseInMapControl Then
            Me.MapControl.ucMapControl_MouseWheel(sender, e)
        End If


    End Sub


    ''' <summary>
    ''' The menu item and the toolbar button share this handler; cancelling the dialog does nothing.
    ''' </summary>
    Private Sub OpenConfigurationFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenConfigurationFileToolStripMenuItem.Click, tsbOpenConfigFile.Click
        Dim fileName As String
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then


            fileName = OpenFileDialog1.FileName
            Call loadFileFromCSV(fileName)

        End If
    End Sub
    ''' <summary>
    ''' Each recent item's Text is the full path stored in settings, so it is loaded as it stands.
    ''' </summary>
    Private Sub Recent1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Recent1ToolStripMenuItem.Click
        Call loadFileFromCSV(Recent1ToolStripMenuItem.Text)
    End Sub
    Private Sub Recent2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Recent2ToolStripMenuItem.Click
        Call loadFileFromCSV(Recent2ToolStripMenuItem.Text)
    End Sub

    Private Sub Recent3ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Recent3ToolStripMenuItem.Click
        Call loadFileFromCSV(Recent3ToolStripMenuItem.Text)
    End Sub

    Private Sub Recent4ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Recent4ToolStripMenuItem.Click
        Call loadFileFromCSV(Recent4ToolStripMenuItem.Text)
    End Sub

    ''' <summary>
    ''' Keeps four most recent paths, newest first, and moves a reopened one to the top. With the
    ''' list A, B, C, D, opening C gives C, A, B, D, and opening a new E gives E, A, B, C, dropping
    ''' D. Opening A returns at once and saves nothing.
    ''' </summary>
    Private Sub recentFile(ByRef filename As String)
        If filename = My.Settings.RecentConfigFilename1 Then
            Return
        ElseIf filename = My.Settings.RecentConfigFilename2 Then
            My.Settings.RecentConfigFilename2 = My.Settings.RecentConfigFilename1
        ElseIf filename = My.Settings.RecentConfigFilename3 Then
            My.Settings.RecentConfigFilename3 = My.Settings.RecentConfigFilename2
            My.Settings.RecentConfigFilename2 = My.Settings.RecentConfigFilename1
        Else
            My.Settings.RecentConfigFilename4 = My.Settings.RecentConfigFilename3
            My.Settings.RecentConfigFilename3 = My.Settings.RecentConfigFilename2
            My.Settings.RecentConfigFilename2 = My.Settings.RecentConfigFilename1
        End If
        My.Settings.RecentConfigFilename1 = filename
        ' Saved first, because updateMruList reloads the settings before it reads them.
        My.Settings.Save()
        Call updateMruList()
    End Sub

    ''' <summary>
    ''' Reload rereads the saved settings, and any slot with an empty name hides its menu item.
    ''' </summary>
    Private Sub updateMruList()
        My.Settings.Reload()
        Me.Recent1ToolStripMenuItem.Text = My.Settings.RecentConfigFilename1
        Me.Recent2ToolStripMenuItem.Text = My.Settings.RecentConfigFilename2
        Me.Recent3ToolStripMenuItem.Text = My.Settings.RecentConfigFilename3
        Me.Recent4ToolStripMenuItem.Text = My.Settings.RecentConfigFilename4

        Me.Recent1ToolStripMenuItem.Visible = (Me.Recent1ToolStripMenuItem.Text.Length <> 0)
        Me.Recent2ToolStripMenuItem.Visible = (Me.Recent2ToolStripMenuItem.Text.Length <> 0)
        Me.Recent3ToolStripMenuItem.Visible = (Me.Recent3ToolStripMenuItem.Text.Length <> 0)
        Me.Recent4ToolStripMenuItem.Visible = (Me.Recent4ToolStripMenuItem.Text.Length <> 0)
    End Sub

    ''' <summary>
    ''' The save prompt appears only when a game with a non-empty name is loaded. Yes saves all
    ''' files, No discards them, and Cancel returns before anything has changed.
    ''' </summary>
    Private Sub CreateNewGameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateNewGameToolStripMenuItem.Click
        'setup a new empty data structure within the MainClass datamanager object

        'first, give a saveall opportunity if a game has been loaded
        If Not clsMain.dataManager.GameName Is Nothing AndAlso clsMain.dataManager.GameName.Length > 0 Then

            Dim r As MsgBoxResult = MsgBox("The current game will be closed.  Would you like to save the data files before continuing?", vbYesNoCancel)
            If r = vbYes Then
                clsMain.dataManager.saveAllFiles()
            ElseIf r = vbCancel Then
                Return
            End If
        End If

        clsMain.createNewDataManager()

        'then create a new form to take the input 
        Dim CNG As dialogNewGame
        ' Show does not wait, so this returns while the new-game dialog is still open over the
        ' new, empty data manager.
        CNG = New dialogNewGame
        CNG.Show()

    End Sub

    Private Sub NewConfigurationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewConfigurationToolStripMenuItem.Click
        Call showConfigurationDialog()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        Call clsMain.dataManager.saveAllFiles()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    ''' <summary>
    ''' While the form is not visible, including while the initial check states are set, the map is
    ''' left alone; the same guard is on the other display toggles.
    ''' </summary>
    Private Sub UnitsToolStripMenuItem_CheckedChanged(sender As Object, e As EventArgs) Handles UnitsToolStripMenuItem.CheckedChanged
        If Visible Then
            Me.MapControl.DisplayUnits = UnitsToolStripMenuItem.Checked
            Me.MapControl.redrawMap()
        End If
    End Sub

    Private Sub PipelinesToolStripMenuItem_CheckedChanged(sender As Object, e As EventArgs) Handles PipelinesToolStripMenuItem.CheckedChanged
        If Visible Then
            Me.MapControl.DisplayPipelines = PipelinesToolStripMenuItem.Checked
            Me.MapControl.redrawMap()
        End If
    End Sub

    Private Sub LogTreeToolStripMenuItem_CheckedChanged(sender As Object, e As EventArgs) Handles LogTreeToolStripMenuItem.CheckedChanged
        If Visible Then
            Me.MapControl.DisplayNodeTree = LogTreeToolStripMenuItem.Checked
            Me.MapControl.redrawMap()
        End If
    End Sub

    Private Sub RearAreaNetworkToolStripMenuItem_CheckedChanged(sender As Object, e As EventArgs) Handles RearAreaNetworkToolStripMenuItem.CheckedChanged
        If Visible Then
            Me.MapControl.DisplayRearAreaNetwork = RearAreaNetworkToolStripMenuItem.Checked
            Me.MapControl.redrawMap()
        End If
    End Sub

    Private Sub MGONamesToolStripMenuItem_CheckedChanged(sender As Object, e As EventArgs) Handles MGONamesToolStripMenuItem.CheckedChanged
        If Visible Then
            Me.MapControl.DisplayMGONames = MGONamesToolStripMenuItem.Checked
            Me.MapControl.redrawMap()
        End If
    End Sub
    Private Sub PreferencesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PreferencesToolStripMenuItem.Click
        Dim prefDialog As frmPreferenceDialog

        ' The dialog gets the supply types and the map only when the data manager has supply
        ' types.
        If Not clsMain.dataManager.SupplyTypes Is Nothing And Not Me.MapControl Is Nothing Then
            prefDialog = New frmPreferenceDialog(clsMain.dataManager.SupplyTypes, Me.MapControl)
        Else
            prefDialog = New frmPreferenceDialog()
        End If

        prefDialog.Show()
    End Sub

    Private Sub GridlinesToolStripMenuItem_CheckChanged(sender As Object, e As EventArgs) Handles GridlinesToolStripMenuItem.CheckedChanged
        ' CheckState is assigned as it is, and there is no Visible guard here, unlike the other
        ' display toggles.
        Me.MapControl.DisplayGridlines = Me.GridlinesToolStripMenuItem.CheckState
        Me.MapControl.redrawMap()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        Dim lawstAboutB As lawstAboutBox
        lawstAboutB = New lawstAboutBox

        lawstAboutB.Show()
    End Sub

    Private Sub tsbComboMaps_Changed(sender As Object, e As EventArgs) Handles tsbComboMaps.SelectedIndexChanged
        Dim tscb As ToolStripComboBox = DirectCast(sender, ToolStripComboBox)

        ' The combo's Text is looked up among the maps; when it is found, the selected item itself
        ' becomes the map control's map.
        If Not clsMain.dataManager.Maps.Contains(tscb.Text) Then
            Call showStatus("Strange, the maps collection doesn't have this map in it.")
        Else
            Me.MapControl.Map = DirectCast(tscb.SelectedItem, clsMap)
        End If
    End Sub

    ''' <summary>
    ''' timeChange 0 adjudicates supply again on the current day, and a positive value moves the day
    ''' forward. Negative values are ignored. A step that would reach GameDuration is refused: with
    ''' 10 days and day 9, Next Day gives 10 and returns, while re-adjudicating gives 9 and runs.
    ''' The wait cursor set here is reset by showResultViewer.
    ''' </summary>
    Private Sub adjudicateOrTimeChange(timeChange As Integer)

        If timeChange < 0 Then
            Return
        End If

        If (clsMain.dataManager.CurrentDay + timeChange) >= clsMain.dataManager.GameDuration Then
            Return
        End If

        Me.Cursor = Cursors.WaitCursor

        If Not (Me.frm_resultViewer Is Nothing AndAlso Me.frm_resultViewer.IsDisposed) Then
            frm_resultViewer.Close()
            frm_resultViewer.Dispose()
        End If

        ' Both paths go through clsMain, which does the work on the data manager.
        If timeChange = 0 Then

            clsMain.adjudicateSupply()

        ElseIf timeChange > 0 Then
            clsMain.informDataDayHasChanged(clsMain.dataManager.CurrentDay() + timeChange)
        End If

    End Sub

    ''' <summary>
    ''' A viewer that has been closed or disposed is replaced by a new one, placed at
    ''' c_resultViewerLocation. The default cursor comes back here, ending the wait that
    ''' adjudicateOrTimeChange began.
    ''' </summary>
    Friend Sub showResultViewer()
        If frm_resultViewer Is Nothing OrElse frm_resultViewer.IsDisposed Then

            frm_resultViewer = New frmResultViewer

        End If

        frm_resultViewer.Location = Me.c_resultViewerLocation
        frm_resultViewer.Show()


        Me.Cursor = Cursors.Default

    End Sub


    Private Sub tsbReAdjudicate_Click(sender As Object, e As EventArgs) Handles tsbReAdjudicate.Click
        adjudicateOrTimeChange(0)

    End Sub

    Private Sub tsbNextDay_Click(sender As Object, e As EventArgs) Handles tsbNextDay.Click
        adjudicateOrTimeChange(1)

    End Sub

    ''' <summary>
    ''' No range check here: dayHasChanged disables this button on day 0.
    ''' </summary>
    Private Sub tsbPreviousDay_Click(sender As Object, e As EventArgs) Handles tsbPreviousDay.Click
        clsMain.informDataDayHasChanged(clsMain.dataManager.CurrentDay() - 1)
    End Sub
    Private Sub tsbIncreaseIconSize_Click(sender As Object, e As EventArgs) Handles tsbIncreaseIconSize.Click, tsbIncreaseIconSize2.Click
        ' Both toolbars' buttons step the size by 3 from the 32 set in frmMain_Shown: two clicks
        ' give 38.
        Me.MapControl.IconSize = Me.MapControl.IconSize + 3
    End Sub
    Private Sub tsbDecreaseIconSize_Click(sender As Object, e As EventArgs) Handles tsbDecreaseIconSize.Click, tsbDecreaseIconSize2.Click
        Me.MapControl.IconSize = Me.MapControl.IconSize - 3

    End Sub

    ''' <summary>
    ''' Days count from 0, so the last day is GameDuration - 1: with 30 days on day 4 the text is
    ''' "Day 4 of 29" followed by the date for CurrentDateIndex.
    ''' </summary>
    Private Function getCurrentDayTextString() As String
        Dim returnString As String
        Dim maxDay As Integer = clsMain.dataManager.GameDuration - 1

        returnString = "Day " & clsMain.dataManager.CurrentDay.ToString & " of " & maxDay.ToString & " (" & clsCalendarFunctions.dateStringFromIndex(clsMain.dataManager.CurrentDateIndex) & ")"
        Return returnString
    End Function

    Private Sub updateWeatherLabels()
        ' Without weather data the labels keep only their captions.
        If (clsMain.dataManager.Weather Is Nothing) Then
            Me.tslSeaState.Text = "Sea State: "
            Me.tslWeatherState.Text = "Weather State:"
        Else
            Me.tslSeaState.Text = "Sea State: " & clsMain.dataManager.getCurrentSeaState.ToString
            Me.tslWeatherState.Text = "Weather State: " & clsMain.dataManager.getCurrentWeather
        End If

    End Sub

    Private Sub tsbMeasure_Click(sender As Object, e As EventArgs) Handles tsbMeasure.Click
        ' The button toggles between measuring and selection, and its check mark follows the mode.
        If Me.MapControl.MapMode = Enumerations.clsEnumerations.eMapMode.MEASURE Then
            Me.MapControl.MapMode = Enumerations.clsEnumerations.eMapMode.SELECTION
            Me.tsbMeasure.Checked = False
        Else
            Me.MapControl.MapMode = Enumerations.clsEnumerations.eMapMode.MEASURE
            Me.tsbMeasure.Checked = True
        End If
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' Always returns the map to selection and clears the measure button's check.
        Me.MapControl.MapMode = Enumerations.clsEnumerations.eMapMode.SELECTION
        Me.tsbMeasure.Checked = False
    End Sub

    Private Sub tsbZoomIn_Click(sender As Object, e As EventArgs) Handles tsbZoomIn.Click
        Me.MapControl.zoomInCenter()
    End Sub

    Private Sub tsbZoomOut_Click(sender As Object, e As EventArgs) Handles tsbZoomOut.Click
        Me.MapControl.zoomOutCenter()
    End Sub

    Private Sub tsbMaxExtants_Click(sender As Object, e As EventArgs) Handles tsbMaxExtants.Click
        Me.MapControl.zoomExtents()
    End Sub

    ''' <summary>
    ''' Each message restarts the count, so the strip stays up for 5 seconds after the latest
    ''' message, not the first.
    ''' </summary>
    Private Sub showStatus(ByVal messageString As String)
        ' Mono keeps the strip one line high and centres a message of two lines out of sight.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then messageString = messageString.Replace(Environment.NewLine, " ")
        Me.StatusLabelWarning.Text = messageString
        Me.StatusStripWarning.Visible = True

        i_warnTime = 0
        TimerWarn.Start()
    End Sub

    ''' <summary>
    ''' Shows the map control's warnings and those of the edit controls, which populateInfoPanel
    ''' joins here as it creates them.
    ''' </summary>
    Private Sub showChildControlMessages(sender As Object, e As clsUserMessageEventArgs) Handles uc_MapControl.ev_UserWarning
        Call showStatus(e.Message)

    End Sub

    Private Sub TimerWarn_Tick(sender As Object, e As EventArgs) Handles TimerWarn.Tick
        ' The count grows by the timer's interval: with 1000 ms the strip hides on the fifth tick.
        i_warnTime += TimerWarn.Interval
        If (i_warnTime >= 5000) Then
            TimerWarn.Stop()
            StatusStripWarning.Visible = False
        End If
    End Sub

    Private Sub ButtonWarnStatusGoAway_ButtonClick(sender As Object, e As EventArgs) Handles ButtonWarnStatusGoAway.ButtonClick
        StatusStripWarning.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the info tabs, hides every control in the edit tab, then shows showUC; passing Nothing
    ''' leaves them all hidden.
    ''' </summary>
    Private Sub showEditUserControl(ByRef showUC As UserControl)
        Me.TabControlInfo.Visible = True

        Dim uC As UserControl

        For Each uC In tabPageEdit.Controls
            uC.Visible = False
        Next

        If (Not showUC Is Nothing) Then
            showUC.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Hides every status control, then shows showUC; Nothing leaves them all hidden, as
    ''' populateInfoPanel uses it.
    ''' </summary>
    Private Overloads Sub showStatusUserControl(ByRef showUC As UserControl)
        Dim uC As UserControl

        For Each uC In tabPageStatus.Controls
            uC.Visible = False
        Next

        If (Not showUC Is Nothing) Then
            showUC.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Returns the first visible control in the edit tab, or Nothing when none is visible.
    ''' </summary>
    Private Overloads Function getActiveEditUserControl() As UserControl
        Dim uC As UserControl

        For Each uC In tabPageEdit.Controls
            If uC.Visible Then
                Return uC
            End If
        Next
        Return Nothing
    End Function

    Public Overrides Function PreProcessMessage(ByRef msg As System.Windows.Forms.Message) As Boolean
        Return MyBase.PreProcessMessage(msg)

    End Function

    ''' <summary>
    ''' The form is reused, so ResetBindings(False) makes its controls reread the values; False
    ''' means the list schema is unchanged. Cancelling leaves the game and the panels as they were.
    ''' </summary>
    Public Sub showConfigurationDialog()
        frm_editConfiguration.bs_dataManager.ResetBindings(False)
        If frm_editConfiguration.ShowDialog() = DialogResult.OK Then
            ' Accept has reloaded the game into a new data manager, so nothing of the old one
            ' stays on screen.
            Call toggleAllUserControlVisibility(False)
            Me.tabPageEdit.Controls.Clear()
            uc_currentEditControl = Nothing
            Call showLoadedGame()
        End If
    End Sub

    ''' <summary>
    ''' The collections tell no binding source of a removal, so a source whose position was on a
    ''' removed last item throws on Current. This is what Current is once that position is brought
    ''' back within the list.
    ''' </summary>
    Private Function currentAfterRemoval(ByVal bs As BindingSource) As clsGameObject
        ' With 3 items and the position on the last one, removing it leaves Count 2, and Min(2, 1)
        ' gives index 1, the new last item. An empty list gives Nothing, which makes
        ' populateInfoPanel leave the panel empty.
        If bs.Count = 0 Then Return Nothing
        Return bs(Math.Min(bs.Position, bs.Count - 1))
    End Function

    ''' <summary>
    ''' The collections tell no binding source of a removal, so each source of the edit control
    ''' would still count the removed object. Every source that holds the edited object is put
    ''' back on it, before the edit control's own handlers read their Current.
    ''' </summary>
    Private Sub keepEditedObject(ByVal removed As Object, ByVal e As EventArgs)
        ' Registered ahead of the edit controls' own removal handlers, for every removal event;
        ' with no edit control open, nothing is done.
        If uc_currentEditControl IsNot Nothing Then keepEditedObject(uc_currentEditControl)
    End Sub

    ''' <summary>
    ''' Walks every binding below parent, recursively. Only binding sources whose list still holds
    ''' the edited object are moved; the others are left for the typed remove handlers.
    ''' </summary>
    Private Sub keepEditedObject(ByVal parent As Control)
        For Each c As Control In parent.Controls
            For Each b As Binding In c.DataBindings
                Dim bs As BindingSource = TryCast(b.DataSource, BindingSource)
                If bs IsNot Nothing AndAlso bs.IndexOf(gob_editedObject) >= 0 Then
                    ' With 3 items left after a removal and the position still at 3, the position
                    ' is past the end.
                    If bs.Position >= bs.Count Then
                        ' Mono reads Current on a move or a reset, which throws while the position is past
                        ' the end; with the bindings suspended, a reset brings it back within the list.
                        bs.SuspendBinding()
                        bs.ResetBindings(False)
                        bs.ResumeBinding()
                    End If
                    ' IndexOf is read again because the reset can have moved the position.
                    bs.Position = bs.IndexOf(gob_editedObject)
                End If
            Next
            keepEditedObject(c)
        Next
    End Sub

    ''' <summary>
    ''' The removed arc is matched with the open one by the name in lblName. The panel then opens
    ''' whatever the binding source lands on, or closes when none are left.
    ''' </summary>
    Public Sub removeArc(arc As clsArc, e As System.EventArgs)

        If TypeOf uc_currentEditControl Is ucArcEditControl Then
            Dim arcEditControl As ucArcEditControl = DirectCast(uc_currentEditControl, ucArcEditControl)

            If arc.Name = arcEditControl.lblName.Text Then
                Me.populateInfoPanel(currentAfterRemoval(arcEditControl.bs_arcs))
            End If
        End If
    End Sub

    Public Sub removeConsumptionClass(arc As clsConsumptionClass, e As System.EventArgs)

        If TypeOf uc_currentEditControl Is ucConsumptionClassEditControl Then
            Dim consumptionClassEditControl As ucConsumptionClassEditControl = DirectCast(uc_currentEditControl, ucConsumptionClassEditControl)

            If arc.Name = consumptionClassEditControl.lblName.Text Then
                Me.populateInfoPanel(currentAfterRemoval(consumptionClassEditControl.bs_consumptionClasses))
            End If
        End If
    End Sub


    ''' <summary>
    ''' Filling the combo adds no selection; showLoadedGame and removeMap choose which map is shown.
    ''' </summary>
    Public Sub addMap(map As clsMap, e As System.EventArgs)

        tsbComboMaps.Items.Add(map)
    End Sub
    ''' <summary>
    ''' The combo's Text is read before the removal, because removing the selected map changes it.
    ''' If the removed map was selected, the first remaining map is selected; if none remain, the
    ''' map control is emptied and redrawn. The edit panel follows the same name rule as the other
    ''' remove handlers.
    ''' </summary>
    Public Sub removeMap(map As clsMap, e As System.EventArgs)

        Dim removeSelectedIndex As Boolean = False
        If (Me.tsbComboMaps.Text = map.Name) Then
            removeSelectedIndex = True
        End If

        tsbComboMaps.Items.Remove(map)

        If removeSelectedIndex And tsbComboMaps.Items.Count > 0 Then
            Me.tsbComboMaps.SelectedIndex = 0
        ElseIf removeSelectedIndex Then
            Me.uc_MapControl.Map = Nothing
            Me.uc_MapControl.redrawMap()
        End If

        If TypeOf uc_currentEditControl Is ucMapEditControl Then
            Dim uc_mapEditControl As ucMapEditControl = DirectCast(uc_currentEditControl, ucMapEditControl)

            If map.Name = uc_mapEditControl.lblName.Text Then
                Me.populateInfoPanel(currentAfterRemoval(uc_mapEditControl.bs_maps))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Matched by the name in lblName, as for arcs; the panel moves to the binding source's item or
    ''' closes.
    ''' </summary>
    Public Sub removeNode(node As clsNode, e As System.EventArgs)

        If TypeOf uc_currentEditControl Is ucNodeEditControl Then
            Dim uc_nodeEditControl As ucNodeEditControl = DirectCast(uc_currentEditControl, ucNodeEditControl)

            If node.Name = uc_nodeEditControl.lblName.Text Then
                Me.populateInfoPanel(currentAfterRemoval(uc_nodeEditControl.bs_nodes))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Matched by the name in lblName, as for arcs; the panel moves to the binding source's item or
    ''' closes.
    ''' </summary>
    Public Sub removePipeline(pipeline As clsPipeline, e As System.EventArgs)
        If TypeOf uc_currentEditControl Is ucPipelineEditControl Then
            Dim uc_pipelineEditControl As ucPipelineEditControl = DirectCast(uc_currentEditControl, ucPipelineEditControl)

            If pipeline.Name = uc_pipelineEditControl.lblName.Text Then
                Me.populateInfoPanel(currentAfterRemoval(uc_pipelineEditControl.bs_pipelines))
            End If
        End If
    End Sub


    ''' <summary>
    ''' Matched by the name in lblName, as for arcs; the panel moves to the binding source's item or
    ''' closes.
    ''' </summary>
    Public Sub removePosture(posture As clsPosture, e As System.EventArgs)
        If TypeOf uc_currentEditControl Is ucPostureEditControl Then
            Dim uc_postureEditControl As ucPostureEditControl = DirectCast(uc_currentEditControl, ucPostureEditControl)

            If posture.Name = uc_postureEditControl.lblName.Text Then
                Me.populateInfoPanel(currentAfterRemoval(uc_postureEditControl.bs_postures))
            End If
        End If
    End Sub


    ''' <summary>
    ''' Matched by the name in lblName, as for arcs; the panel moves to the binding source's item or
    ''' closes.
    ''' </summary>
    Public Sub removeSupplyPriorClass(spc As clsSupplyPrioritizationClass, e As System.EventArgs)
        If TypeOf uc_currentEditControl Is ucPriorityClassEditControl Then
            Dim uc_priorityClassEditControl As ucPriorityClassEditControl = DirectCast(uc_currentEditControl, ucPriorityClassEditControl)

            If spc.Name = uc_priorityClassEditControl.lblName.Text Then
                Me.populateInfoPanel(currentAfterRemoval(uc_priorityClassEditControl.bs_supplyPrioritizationClasses))
            End If
        End If
    End Sub


    Public Sub removeScriptedSortie(ss As clsScriptedSortie, e As System.EventArgs)
        ' A sortie has no name, so the sortie itself is compared with the one that was opened.
        If TypeOf uc_currentEditControl Is ucScriptedSortieEditControl AndAlso ss Is gob_editedObject Then
            Me.populateInfoPanel(currentAfterRemoval(DirectCast(uc_currentEditControl, ucScriptedSortieEditControl).bs_scriptedSorties))
        End If
    End Sub


    ''' <summary>
    ''' Matched by the name in lblName, as for arcs; the panel moves to the binding source's item or
    ''' closes.
    ''' </summary>
    Public Sub removeSupplyType(supplyType As clsSupplyType, e As System.EventArgs)
        If TypeOf uc_currentEditControl Is ucSupplyTypeEditControl Then
            Dim uc_supplyTypeEditControl As ucSupplyTypeEditControl = DirectCast(uc_currentEditControl, ucSupplyTypeEditControl)

            If supplyType.Name = uc_supplyTypeEditControl.lblName.Text Then
                Me.populateInfoPanel(currentAfterRemoval(uc_supplyTypeEditControl.bs_supplyTypes))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Matched by the name in lblName, as for arcs; the panel moves to the binding source's item or
    ''' closes.
    ''' </summary>
    Public Sub removeTransAssetType(transAsset As clsTransportationAssetType, e As System.EventArgs)
        If TypeOf uc_currentEditControl Is ucTransAssetTypeEditControl Then
            Dim uc_transAssetTypeEditControl As ucTransAssetTypeEditControl = DirectCast(uc_currentEditControl, ucTransAssetTypeEditControl)

            If transAsset.Name = uc_transAssetTypeEditControl.lblName.Text Then
                Me.populateInfoPanel(currentAfterRemoval(uc_transAssetTypeEditControl.bs_transAssetTypes))
            End If
        End If
    End Sub

    ''' <summary>
    ''' The unit's icon leaves the map whatever the panel shows. The edit panel then changes only if
    ''' it shows this unit, matched by lblName for a unit or by LogNodeName for a log node.
    ''' </summary>
    Public Sub removeUnit(unit As clsUnit, e As System.EventArgs)

        MapControl.removeUnitIcon(unit)

        If TypeOf uc_currentEditControl Is ucUnitEditControl Then
            Dim uc_unitEditControl As ucUnitEditControl = DirectCast(uc_currentEditControl, ucUnitEditControl)

            If unit.Name = uc_unitEditControl.lblName.Text Then
                Me.populateInfoPanel(currentAfterRemoval(uc_unitEditControl.bs_units))
            End If
        ElseIf TypeOf uc_currentEditControl Is ucLogNodeEditControl Then
            Dim uc_logNodeEditControl As ucLogNodeEditControl = DirectCast(uc_currentEditControl, ucLogNodeEditControl)

            If unit.Name = uc_logNodeEditControl.LogNodeName Then
                Me.populateInfoPanel(currentAfterRemoval(uc_logNodeEditControl.bs_logNodes))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs after every day change and after a game is loaded. Edit permissions are brought up to
    ''' date first, then the day text and the stepper buttons. Previous Day needs a day above 0.
    ''' Next Day is enabled whenever the game has more than one day, and adjudicateOrTimeChange
    ''' refuses steps past the last day. Weather labels and the map are refreshed last.
    ''' </summary>
    Public Sub dayHasChanged()
        updateInfoPanel()

        'update the display on the toolbar
        tstbCurrentDay.Text = getCurrentDayTextString()

        'check stepper disablement 
        If clsMain.dataManager.CurrentDay > 0 Then
            tsbPreviousDay.Enabled = True
        Else
            tsbPreviousDay.Enabled = False
        End If

        If clsMain.dataManager.GameDuration > 1 Then
            tsbNextDay.Enabled = True
        Else
            tsbNextDay.Enabled = False
        End If

        updateWeatherLabels()

        'redraw the map
        uc_MapControl.redrawMap()

    End Sub
End Class
