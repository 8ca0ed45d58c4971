Imports LAWST.Collections

''' <summary>
''' The map is drawn into an off-screen buffer over panelMap. The view is the four extent fields,
''' and unit icons are Buttons whose Tag is their clsUnit, kept either on the map panel or in the
''' no-location list.
''' </summary>
Public Class ucMapControl

#Region " Constructor "

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        updateGraphicsBuffer()
        ' This is the baseline for the first resize, which scales the view against it.
        c_oldPanelMapSize = panelMap.Size

        'default display settings
        i_mgoIconSize = 32
        i_nodeSizePx = 6
        d_iconNeighborhood = 1
        DisplayUnits = True
        DisplayMGONames = True
        DisplayRearAreaNetwork = True
        DisplayPipelines = True
        DisplayNodeTree = True
        e_MapMode = Enumerations.clsEnumerations.eMapMode.SELECTION

        'default brushes and pens
        c_landNodeBrush = New SolidBrush(Color.Green)
        c_seaNodeBrush = New SolidBrush(Color.Blue)
        c_shoreNodeBrush = New SolidBrush(Color.SandyBrown)
        c_roadPen = New Pen(Brushes.Black, 2)
        c_seaLanePen = New Pen(Brushes.Blue, 2)
        c_pipelinePen = New Pen(Brushes.Orange, 2)
        c_pensLogTree = New Dictionary(Of clsSupplyType, Pen)
        c_penLogTree = New Pen(Brushes.Gray, 1)

        Me.Dock = DockStyle.Fill

        'brushes and pens from the user settings
        NodeSize = My.Settings.BrushNodeSize
        ' User settings replace the defaults above. The setters ignore Nothing, and NodeSize
        ' ignores out-of-range values, which keeps the defaults in those cases.
        BrushLandNode = New SolidBrush(My.Settings.BrushLandNode)
        BrushSeaNode = New SolidBrush(My.Settings.BrushSeaNode)
        BrushShoreNode = New SolidBrush(My.Settings.BrushShoreNode)
        PenRoad = New Pen(My.Settings.PenRoadColor, My.Settings.PenRoadSize)
        PenSeaLane = New Pen(My.Settings.PenSealaneColor, My.Settings.PenSealaneSize)
        PenPipeline = New Pen(My.Settings.PenPipelineColor, My.Settings.PenPipelineSize)

        ' The handler is attached to a shared event, so every new data manager re-wires this
        ' control.
        AddHandler clsMain.e_dataManagerCreated, AddressOf newDataManager
    End Sub

#End Region

#Region " Events "

    Public Event ev_UserWarning(ByVal sender As Object, ByVal args As clsUserMessageEventArgs)

#End Region

#Region " Variables "

    Private i_mgoIconSize As Integer        'size in pixels for displaying unit icons
    Private i_nodeSizePx As Integer         'size in pixels for displaying nodes
    Private d_iconNeighborhood As Double    'factor by which to multiply an icon's height and width to represent the extents of its neighborhood
    Private c_graphics As Graphics
    Private c_panelBuffer As BufferedGraphics
    Private c_panelTarget As Graphics

    Private c_map As clsMap
    Private e_MapMode As Enumerations.clsEnumerations.eMapMode  'indicates the current map mode
    Private c_currentObject As clsGameObject    'the object that's currently referenced on the map (when creating it or editing it)

    Private b_displayGridlines As Boolean           'whether or not to display gridlines on the map
    Private b_displayUnits As Boolean               'whether or not to display units on the map
    Private b_displayRearAreaNetwork As Boolean     'whether or not to display the rear area network on the map
    Private b_displayMGONames As Boolean            'whether or not to display the names of my units
    Private b_displayPipelines As Boolean
    Private b_displaySupplyTree As Boolean
    Private c_landNodeBrush As SolidBrush          'brush for landnodes
    Private c_seaNodeBrush As SolidBrush           'brush for seanodes
    Private c_shoreNodeBrush As SolidBrush         'brush for shorenodes
    Private c_roadPen As Pen                       'pen for roads
    Private c_seaLanePen As Pen                    'pen for sea lanes
    Private c_pipelinePen As Pen                   'pen for pipelines
    Private c_pensLogTree As Dictionary(Of clsSupplyType, Pen) 'Dictionary of pens by supply type to draw supply tree
    Private c_penLogTree As Pen

    Private d_eastLon As Double = 180                   'eastmost longitude displayed in current map pane
    Private d_westLon As Double = -180                  'westmost longitude displayed in current map pane
    Private d_northLat As Double = 90                   'northernmost latitude displayed in current map pane
    Private d_southLat As Double = -90                  'southernmost latitude displayed in current map pane
    Private Const d_zoomInRatio As Double = 0.8         'ratio of current map size that stays displayed after zooming in
    Private Const d_zoomOutRatio As Double = 1.25       'ratio of current map size that is displayed after zooming out

    Private c_mouseDownCoord As clsCoordinate           'stores the geographic coordinates of the map point at which the mouse was clicked for a pan operation
    Private c_mouseDownLocation As Point                'stores the pixel coordinates of the last mouse down event, so that a mouse click event is triggered only when the mouse hasn't moved(ish) since the mouse down
    Private c_measurePoints As New Stack(Of clsCoordinate)  'stores the series of points that the user selects when in measure mode
    Private d_measureDist As Double                     'stores the total distance, in km, that corresponds to the points in the measure points list
    Private c_oldPanelMapSize As Size

#End Region

#Region " New Data Manager "

    Private Sub newDataManager()

        'join the events of the new data manager
        AddHandler clsMain.dataManager.Nodes.nodeAdded, AddressOf nodeAdded
        AddHandler clsMain.dataManager.Units.unitAdded, AddressOf unitAdded
        AddHandler clsMain.dataManager.SupplyTypes.supplyTypeAdded, AddressOf supplyTypeAdded
        AddHandler clsMain.dataManager.SupplyTypes.supplyTypeRemoved, AddressOf supplyTypeRemoved
        AddHandler clsMain.dataManager.Maps.mapAdded, AddressOf mapAdded

        'clear map controls
        panelMap.Controls.Clear()
        ' Icons from the previous data manager's units are dropped along with it.
        flpUnitsNoLocation.Controls.Clear()

    End Sub

#End Region

#Region " MapMode "

    Public Property MapMode() As Enumerations.clsEnumerations.eMapMode
        Get
            Return e_MapMode
        End Get
        Set(value As Enumerations.clsEnumerations.eMapMode)
            'if we are leaving measuring mode, clear the measure lines and points
            If e_MapMode = Enumerations.clsEnumerations.eMapMode.MEASURE Then
                ' The mode is switched before redrawing, so that drawMeasureAnnotations, which
                ' checks MapMode, leaves the old measure lines out.
                e_MapMode = value
                redrawMap()
            End If

            'if we are entering measuring mode, set up for a new measurement
            If value = Enumerations.clsEnumerations.eMapMode.MEASURE Then
                ' Entering measure mode always starts an empty path at 0 km.
                d_measureDist = 0
                c_measurePoints = New Stack(Of clsCoordinate)
            End If

            'set the new mode
            e_MapMode = value
        End Set
    End Property

#End Region

#Region " Map "

    Public Property Map() As clsMap
        Get
            Return c_map
        End Get
        Set(value As clsMap)
            ' Setting the same map again keeps the current view instead of zooming to its extents.
            ' Setting Nothing leaves the view as it is, because zoomExtents exits without a map.
            If Not c_map Is Nothing AndAlso c_map.Equals(value) Then Exit Property

            c_map = value
            zoomExtents()
        End Set
    End Property


    Public Property CurrentObject() As clsGameObject
        Get
            Return c_currentObject
        End Get
        Set(value As clsGameObject)
            c_currentObject = value
        End Set
    End Property

#End Region

#Region " Map Generation "

    Public Property DisplayGridlines() As Boolean
        Get
            Return b_displayGridlines
        End Get
        Set(value As Boolean)
            b_displayGridlines = value
        End Set
    End Property

    Public Property DisplayUnits() As Boolean
        Get
            Return b_displayUnits
        End Get
        Set(value As Boolean)
            b_displayUnits = value
        End Set
    End Property

    Public Property DisplayMGONames() As Boolean
        Get
            Return b_displayMGONames
        End Get
        Set(value As Boolean)
            b_displayMGONames = value
        End Set
    End Property

    Public Property DisplayRearAreaNetwork() As Boolean
        Get
            Return b_displayRearAreaNetwork
        End Get
        Set(value As Boolean)
            b_displayRearAreaNetwork = value
        End Set
    End Property

    Public Property DisplayNodeTree() As Boolean
        Get
            Return b_displaySupplyTree
        End Get
        Set(value As Boolean)
            b_displaySupplyTree = value
        End Set
    End Property


    Public Property DisplayPipelines() As Boolean
        Get
            Return b_displayPipelines
        End Get
        Set(value As Boolean)
            b_displayPipelines = value
        End Set
    End Property

    'defines icon size for units
    Public Property IconSize() As Integer
        Get
            Return i_mgoIconSize
        End Get
        Set(value As Integer)
            ' Only sizes 6..249 are accepted. Other values are ignored and the current size is
            ' kept.
            If value > 5 And value < 250 Then
                i_mgoIconSize = value

                'set size of button icons on map pane and unit list
                Dim newSize As New Size(i_mgoIconSize, i_mgoIconSize)

                For Each ctl As Control In flpUnitsNoLocation.Controls
                    ctl.Size = newSize
                Next
                For Each ctl As Control In panelMap.Controls
                    ctl.Size = newSize
                Next

                'redraw the map pane
                redrawMap()

            End If
        End Set
    End Property


    'defines node size
    Public Property NodeSize() As Integer
        Get
            Return i_nodeSizePx
        End Get
        Set(value As Integer)
            ' Only sizes 3..99 are accepted. Other values are ignored, which also applies to the
            ' user setting read in the constructor.
            If value > 2 And value < 100 Then
                i_nodeSizePx = value
                redrawMap()
            End If
        End Set
    End Property

    'defines icon neighborhood for right-click selection (factor of height or width of icon)
    Public Property IconNeighborhoodFactor() As Double
        Get
            Return d_iconNeighborhood
        End Get
        Set(value As Double)
            ' Only factors strictly between 0 and 10 are accepted.
            If value > 0 And value < 10 Then d_iconNeighborhood = value
        End Set
    End Property

#End Region

#Region " Brushes, Pens and Colors "

    'stores brush for landnodes
    Friend Property BrushLandNode() As SolidBrush
        Get
            Return c_landNodeBrush
        End Get
        Set(value As SolidBrush)
            If Not value Is Nothing Then
                c_landNodeBrush = value
            End If
        End Set
    End Property

    'stores brush for seanodes
    Friend Property BrushSeaNode() As SolidBrush
        Get
            Return c_seaNodeBrush
        End Get
        Set(value As SolidBrush)
            If Not value Is Nothing Then
                c_seaNodeBrush = value
            End If
        End Set
    End Property

    'stores brush for shorenodes
    Friend Property BrushShoreNode() As SolidBrush
        Get
            Return c_shoreNodeBrush
        End Get
        Set(value As SolidBrush)
            If Not value Is Nothing Then
                c_shoreNodeBrush = value
            End If
        End Set
    End Property

    'stores pen for roads (open roads)
    Friend Property PenRoad() As Pen
        Get
            Return c_roadPen
        End Get
        Set(value As Pen)
            If Not value Is Nothing Then
                c_roadPen = value
            End If
        End Set
    End Property

    'stores pen for closed roads
    Friend ReadOnly Property PenRoadClosed() As Pen
        Get
            'closed pen is the pen road, the same color, thicker, and dashed
            Dim fltClosedWidth As Single = Math.Max(PenRoad.Width, 2)
            ' Each access builds a new dotted pen at least 2 wide. Example: a road pen of width 1
            ' gives a closed pen of width 2.
            Dim penClosed As New Pen(PenRoad.Color, fltClosedWidth)
            penClosed.DashStyle = Drawing2D.DashStyle.Dot
            Return penClosed
        End Get
    End Property

    'stores pen for sea lanes
    Friend Property PenSeaLane() As Pen
        Get
            Return c_seaLanePen
        End Get
        Set(value As Pen)
            If Not value Is Nothing Then
                c_seaLanePen = value
            End If
        End Set
    End Property

    'stores pen for closed seaLanes
    Friend ReadOnly Property PenSeaLaneClosed() As Pen
        Get
            'closed pen is the pen seaLane, the same color, thicker, and dashed
            Dim fltClosedWidth As Single = Math.Max(PenSeaLane.Width, 2)
            Dim penClosed As New Pen(PenSeaLane.Color, fltClosedWidth)
            penClosed.DashStyle = Drawing2D.DashStyle.Dot
            Return penClosed
        End Get
    End Property

    'stores pen for pipelines
    Friend Property PenPipeline() As Pen
        Get
            Return c_pipelinePen
        End Get
        Set(value As Pen)
            If Not value Is Nothing Then
                c_pipelinePen = value
            End If
        End Set
    End Property

    'stores pen for closed pipelines
    Friend ReadOnly Property PenClosedPipeline() As Pen
        Get
            'closed pen is the pen pipeline, the same color, thicker, and dashed
            Dim fltClosedWidth As Single = Math.Max(PenPipeline.Width, 2)
            Dim penClosed As New Pen(PenPipeline.Color, fltClosedWidth)
            penClosed.DashStyle = Drawing2D.DashStyle.Dot
            Return penClosed
        End Get
    End Property

    'stores pens for supply trees
    Friend Property PensLogTree() As Dictionary(Of clsSupplyType, Pen)
        Get
            Return c_pensLogTree
        End Get
        Set(value As Dictionary(Of clsSupplyType, Pen))
            If value Is Nothing Then Return
            c_pensLogTree = value
        End Set
    End Property

#End Region

#Region " Draw on Panel "

    Private Sub updateGraphicsBuffer()

        'create new buffer
        Dim myBufferContext As BufferedGraphicsContext = BufferedGraphicsManager.Current
        ' Drawing goes to c_graphics off screen and appears only when Render is called. The
        ' constructor must call this before any redraw, because redrawMap assumes that c_graphics
        ' exists.
        If c_panelBuffer IsNot Nothing Then c_panelBuffer.Dispose()
        If c_panelTarget IsNot Nothing Then c_panelTarget.Dispose()
        c_panelTarget = panelMap.CreateGraphics
        c_panelBuffer = myBufferContext.Allocate(c_panelTarget, panelMap.DisplayRectangle)
        c_graphics = c_panelBuffer.Graphics


    End Sub


    'This procedure redraws the entire map from the data that's currently in the datamanager.  If the unit list is small, this is the best way
    ' to redraw the map, unless... and if the unit list gets very large, this may not be the best way to redraw the map.
    Public Sub redrawMap()

        If Not Me.Visible Then Exit Sub

        ' Drawing order is layering: base map, map image and gridlines, arcs, nodes, supply tree,
        ' pipelines, labels, and measure path last, on top. Unit icons are child controls and sit
        ' above the whole buffer.
        With c_graphics
            .Clear(Color.LightGray)

            'Draw base map
            drawBaseMapImage()

            ' With no data manager only the base map is rendered. The Render call here is needed
            ' because the Finally block below is not reached.
            If clsMain.dataManager Is Nothing Then c_panelBuffer.Render() : Exit Sub

            Try

                'place icons and text for all units, including those with no location
                placeUnitIcons(clsMain.dataManager.Units)

                ' Exit Try still runs the Finally block, so the base map and unit icons are shown
                ' even without a map.
                If c_map Is Nothing Then Exit Try

                'draw the map image
                drawMapImage()

                'if displaying rear area network
                If DisplayRearAreaNetwork Then
                    'draw rear area network arcs
                    For Each arc As clsArc In clsMain.dataManager.Arcs
                        Dim coords As List(Of clsCoordinate) = arc.getAllCoordinates
                        ' Consecutive coordinates form segments. Fewer than two coordinates draw
                        ' nothing.
                        For i As Integer = 0 To coords.Count - 2
                            Dim p1 As Point = coordinateToPixel(coords(i))
                            Dim p2 As Point = coordinateToPixel(coords(i + 1))

                            ' Arc modes other than road, shore road and sea lane are not drawn.
                            Select Case arc.Mode
                                Case Enumerations.clsEnumerations.eNetworkMode.HIGHWAY, Enumerations.clsEnumerations.eNetworkMode.CROSS_COUNTRY
                                    If arc.IsOpen Then
                                        c_graphics.DrawLine(PenRoad, p1.X, p1.Y, p2.X, p2.Y)
                                    Else
                                        Using penClosed As Pen = PenRoadClosed
                                            c_graphics.DrawLine(penClosed, p1.X, p1.Y, p2.X, p2.Y)
                                        End Using
                                    End If
                                Case Enumerations.clsEnumerations.eNetworkMode.SEA
                                    If arc.IsOpen Then
                                        c_graphics.DrawLine(PenSeaLane, p1.X, p1.Y, p2.X, p2.Y)
                                    Else
                                        Using penClosed As Pen = PenSeaLaneClosed
                                            c_graphics.DrawLine(penClosed, p1.X, p1.Y, p2.X, p2.Y)
                                        End Using
                                    End If
                            End Select

                        Next
                    Next

                    'draw nodes. Note that we need to have clean data when calling this test subroutine, to be sure that
                    'if we climb up the tree we don't get caught in an infinite loop.
                    For Each node As clsNode In clsMain.dataManager.Nodes

                        If Not isCoordinateOnMap(node.Location) Then
                            Continue For
                        End If

                        Dim p As Point = coordinateToPixel(node.Location)
                        Select Case node.Domain
                            Case Enumerations.clsEnumerations.eGameObjectDomain.LAND
                                ' Nodes are centered on their pixel. Example: NodeSize 6 at (100,
                                ' 50) fills a 6x6 ellipse from (97, 47).
                                c_graphics.FillEllipse(BrushLandNode, CInt(p.X - NodeSize / 2), CInt(p.Y - NodeSize / 2), NodeSize, NodeSize)
                            Case Enumerations.clsEnumerations.eGameObjectDomain.SEA
                                c_graphics.FillEllipse(BrushSeaNode, CInt(p.X - NodeSize / 2), CInt(p.Y - NodeSize / 2), NodeSize, NodeSize)
                            Case Enumerations.clsEnumerations.eGameObjectDomain.Shore
                                c_graphics.FillEllipse(BrushShoreNode, CInt(p.X - NodeSize / 2), CInt(p.Y - NodeSize / 2), NodeSize, NodeSize)
                        End Select

                    Next
                End If

                'if displaying supply tree, draw it
                If DisplayNodeTree And DisplayUnits Then
                    'Test to see if there is a pen to draw the current unit's supply source
                    For Each supptyp As clsSupplyType In clsMain.dataManager.SupplyTypes
                        ' Every supply type is given a pen before drawing, so the dictionary
                        ' lookup below cannot miss. Missing types share the single gray
                        ' c_penLogTree.
                        If Not PensLogTree.ContainsKey(supptyp) Then PensLogTree.Item(supptyp) = c_penLogTree

                    Next

                    For Each unit As clsUnit In clsMain.dataManager.Units
                        For Each supptyp As clsSupplyType In clsMain.dataManager.SupplyTypes
                            Dim p As clsUnit = unit.SupplyingLogNode(supptyp)
                            If p IsNot Nothing Then
                                If unit.Location IsNot Nothing AndAlso p.Location IsNot Nothing Then
                                    Dim p1 As Point = coordinateToPixel(unit.Location)
                                    Dim p2 As Point = coordinateToPixel(p.Location)
                                    c_graphics.DrawLine(c_pensLogTree(supptyp), p1.X, p1.Y, p2.X, p2.Y)
                                End If
                            End If
                        Next
                    Next

                End If

                'if displaying pipelines, draw them
                If DisplayPipelines And DisplayUnits Then
                    For Each ppl As clsPipeline In clsMain.dataManager.Pipelines
                        Dim u1 As clsUnit = ppl.FromLogNode
                        Dim u2 As clsUnit = ppl.ToUnit
                        If Not u1 Is Nothing And Not u2 Is Nothing Then
                            If Not u1.Location Is Nothing AndAlso Not u2.Location Is Nothing Then
                                Dim p1 As Point = coordinateToPixel(u1.Location)
                                Dim p2 As Point = coordinateToPixel(u2.Location)
                                If ppl.IsOpen Then
                                    c_graphics.DrawLine(PenPipeline, p1.X, p1.Y, p2.X, p2.Y)
                                Else
                                    Using penClosed As Pen = PenClosedPipeline
                                        c_graphics.DrawLine(penClosed, p1.X, p1.Y, p2.X, p2.Y)
                                    End Using
                                End If
                            End If
                        End If
                    Next
                End If

                'label the units
                drawUnitAnnotations(clsMain.dataManager.Units)

                drawMeasureAnnotations()

            Catch ex As Exception
                'Throwing an exception in this routine is ugly because the noobs clicking on
                'things all the time will see errors with every mouse move, say. So what I will
                'do here is trap the error and post a warning on the status bar instead of throwing
                'a message box.

                RaiseEvent ev_UserWarning(Me, New clsUserMessageEventArgs(ex.Message))
                Debug.Print(ex.StackTrace)
            Finally
                'render the buffer (draw everything on the visible pane)
                c_panelBuffer.Render()
            End Try
        End With
    End Sub

    'This function loops through all of the units in a unit collection and places the appropriate icon
    'either in the map pane (if it has a location) or on the no-location flow layout panel.
    Public Sub placeUnitIcons(ByRef units As clsUnitCollection)

        If units Is Nothing OrElse units.Count = 0 Then Exit Sub

        For Each unit As clsUnit In units
            unit.Icon.Visible = DisplayUnits
            placeUnitIcon(unit)
        Next
    End Sub

    'This procedure places the icon for an MGO on the screen, either the map pane or
    'the list of units with no location.
    Private Sub placeUnitIcon(ByRef unit As clsUnit)

        'make unit icon invisible if not displaying units
        unit.Icon.Visible = DisplayUnits

        Dim c As clsCoordinate = unit.Location
        If c Is Nothing Then
            ' The Contains checks keep each icon in a single parent. Adding a control to another
            ' Controls collection moves it out of the old one.
            If Not flpUnitsNoLocation.Controls.Contains(unit.Icon) Then flpUnitsNoLocation.Controls.Add(unit.Icon)
            Exit Sub
        End If

        If Not panelMap.Controls.Contains(unit.Icon) Then panelMap.Controls.Add(unit.Icon)

        Dim p As Point = coordinateToPixel(c)
        ' The icon is centered on its pixel. Example: IconSize 32 at (100, 80) puts the top-left
        ' at (84, 64).
        unit.Icon.Location = New Point(CInt(p.X - IconSize / 2), CInt((p.Y - IconSize / 2)))

    End Sub

    'This procedure draws the string representing all of the units in the unit collection
    Private Sub drawUnitAnnotations(ByRef units As clsUnitCollection)

        If Not DisplayUnits Or Not DisplayMGONames Then Exit Sub

        For Each unit As clsUnit In units

            'skip the unit if it doesn't have a location
            If unit.Location Is Nothing Then Continue For

            'get coordinates
            Dim c As clsCoordinate = unit.Location

            'compute pixel coordinates for upper left corner of text bounding box
            Dim p As Point = coordinateToPixel(c)
            ' The label is centered at about 7 px per character and placed 2 px below the icon.
            ' Example: a 10-character name at (200, 100) with IconSize 32 starts at (165, 118).
            Dim pTextStartOrig As New Point(CInt(p.X - Len(unit.Name) * 7 / 2), CInt(p.Y + IconSize / 2 + 2))

            'compute pixel coordinates for lower right corner of bounding box
            Dim pTextEnd As New Point(pTextStartOrig.X + Len(unit.Name) * 8, pTextStartOrig.Y + 8)

            'create font
            Using unitFont As New Font("Consolas", 8, FontStyle.Regular)

                'create brush
                Using Brush As New Drawing.Drawing2D.LinearGradientBrush(pTextStartOrig, pTextEnd, Color.Black, Color.Black)

                    'draw the string
                    c_graphics.DrawString(unit.Name, unitFont, Brush, pTextStartOrig)
                End Using
            End Using

        Next

    End Sub

    'This routine draws the path and distance in measure mode
    Private Sub drawMeasureAnnotations()

        If Me.MapMode = Enumerations.clsEnumerations.eMapMode.MEASURE AndAlso c_measurePoints IsNot Nothing Then

            'draw the lines if there are more than one
            If c_measurePoints.Count > 1 Then
                For i As Integer = 1 To c_measurePoints.Count - 1
                    ' A stack enumerates newest first, so ElementAt(0) is the latest point and the
                    ' lines run backwards along the path.
                    Dim p1 As Point = coordinateToPixel(c_measurePoints.ElementAt(i - 1))
                    Dim p2 As Point = coordinateToPixel(c_measurePoints.ElementAt(i))
                    Using measurePen As New Pen(Brushes.Yellow, 5)
                        c_graphics.DrawLine(measurePen, p1.X, p1.Y, p2.X, p2.Y)
                    End Using
                Next
            End If

            ' draw the dots
            For Each coord As clsCoordinate In c_measurePoints
                Dim p As Point = coordinateToPixel(coord)
                Using dotBrush As New SolidBrush(Color.Red)
                    c_graphics.FillEllipse(dotBrush, p.X - 4, p.Y - 4, 8, 8)
                End Using
            Next

            'draw the distance in 12-point bold black at the location of the last point
            If c_measurePoints.Count > 1 Then
                ' Peek is the most recently added point, where the running total is shown.
                Dim p As Point = coordinateToPixel(c_measurePoints.Peek)
                p.Y = p.Y - 4
                Using objfont As New Font("Consolas", 12, FontStyle.Bold)
                    Using objbrush As New SolidBrush(Color.Black)
                        c_graphics.DrawString(d_measureDist.ToString("0.0") & " km", objfont, objbrush, p)
                    End Using
                End Using
            End If

        End If

    End Sub

#End Region


#Region " Drag and Drop "

    'This procedure handles drag and drop of unit icons between the map control and the list of units with no location
    Private Sub panel_DragDrop(sender As Object, e As DragEventArgs) Handles panelMap.DragDrop, flpUnitsNoLocation.DragDrop

        'if the object being dragged is not a button ... exit
        If Not e.Data.GetDataPresent(GetType(Button)) Then Exit Sub

        'get the button object (this is a MGO in either case)
        Dim unitButton As Button = DirectCast(e.Data.GetData(GetType(Button)), Button)
        ' FlowLayoutPanel derives from Panel, so the cast holds for both drop targets.
        Dim dropPanel As Panel = DirectCast(sender, Panel)

        'set the unit icon's parent to the location underneath the mouse
        Dim unit As clsUnit = DirectCast(unitButton.Tag, clsUnit)

        ' Reparenting moves the icon between the map panel and the no-location list.
        unitButton.Parent = DirectCast(sender, Control)

        'if the object was dropped on the flow layout panel, then remove its location. Otherwise set its location
        'based on where the button was dropped in the map control.
        If sender.Equals(flpUnitsNoLocation) Then
            unit.Location = Nothing
        Else
            ' DragEventArgs gives screen coordinates, so they are converted to panel coordinates
            ' first.
            Dim pixelPoint As Point = panelMap.PointToClient(New Point(e.X, e.Y))
            Dim coord As clsCoordinate = pixelToCoordinate(pixelPoint)
            unit.Location = coord
        End If

        'perform a click on the button as a kluge to redraw the unit and properties panel,
        'and to update any dependent objects, including calling redraw on the map
        unitButton.PerformClick()

    End Sub

    Private Sub panel_DragEnter(sender As Object, e As DragEventArgs) Handles panelMap.DragEnter, flpUnitsNoLocation.DragEnter

        'set effect to show drag-drop operation is allowed if object is of type Button, so it can be dropped
        If e.Data.GetDataPresent(GetType(Button)) Then
            ' Show move cursor
            e.Effect = DragDropEffects.Move
        End If

    End Sub

    'This is a kludge to fix a bug I either don't know how to fix or I'm not permitted to fix for some reason.
    'It seems that when the user clicks on the button and starts to drag, a mouseMove event is raised in the button.
    'Then when the user releases the button prior to a mouseMove event, the drag event is raised in the flow layout panel.
    'However, if the user slowly moves the icon over the map panel, mouseMove events are raised in the panel
    'and no dragOver event is raised. We therefore need to simulate an icon mosuMoved event in the panel when a dragOver
    'event is raised in the panel.
    Private Sub panelMap_DragOver(sender As Object, e As DragEventArgs) Handles panelMap.DragOver

        'get the position of the dragged icon in pixel coordinates
        Dim locationOnPanel As Point = panelMap.PointToClient(New Point(e.X, e.Y))

        'raise the panelMap.MouseMove event
        Dim args As New MouseEventArgs(MouseButtons.None, 0, locationOnPanel.X, locationOnPanel.Y, 0)
        ' The synthesized event uses MouseButtons.None, so it only updates the latitude/longitude
        ' labels and can never start a pan.
        panelMap_MouseMove(sender, args)

    End Sub

#End Region

#Region " Selection and Identification "

    'Handle mouse click on map control pane
    Private Sub panelMap_MouseClick(sender As Object, e As MouseEventArgs) Handles panelMap.MouseClick
        'only handle left click on the map pane
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub

        'if no map, we don't need to do anything
        If c_map Is Nothing Then Exit Sub

        Dim dm As clsDataManager = clsMain.dataManager

        'get the coordinates of the pixel that was clicked
        Dim c As clsCoordinate = pixelToCoordinate(e.Location)

        Select Case MapMode
            Case Enumerations.clsEnumerations.eMapMode.SELECTION

                'get a coordinate 15 pixels below the icon
                Dim cBelow As clsCoordinate = pixelToCoordinate(e.X, e.Y + 15)

                'draw a 15-pixel circle around that coordinate
                Dim rRadius As Double = c.greatCircleDistance(cBelow)

                'get the list of objects within 15 pixels of the location
                Dim gobList As List(Of clsGameObject) = clsMain.dataManager.getObjectsNearCoordinate(c, rRadius, DisplayUnits, DisplayRearAreaNetwork, DisplayPipelines)

                'if the list contains exactly one item, put that object in the nounBrowse panel.
                'if the list contains more than one item, change to the nounBrowse panel and have
                'the user pick from a popup list.
                If gobList.Count = 0 Then
                    'Do nothing
                ElseIf gobList.Count = 1 Then
                    clsMain.mainForm.populateInfoPanel(gobList(0))
                Else
                    'build the context menu and show it
                    buildCmuGobSelect(gobList)
                    b_cmuGobSelectFilled = True
                    cmuGobSelect.Show(panelMap, New Point(e.X, e.Y))
                    b_cmuGobSelectFilled = False
                End If

            Case Enumerations.clsEnumerations.eMapMode.ADD_ARC_POINTS
                'the calling edit control is waiting for a click. Create or add
                'points to the current arc. If the selected point is already on the
                'arc's intermediate coordinate list, remove it. Otherwise, add it.
                'When the edit control wants to finish, it will switch to selection mode.
                'Update the arc and exit.

                Dim arc As clsArc = DirectCast(CurrentObject, clsArc)
                ' This requires CurrentObject to be a clsArc, otherwise DirectCast throws.
                arc.addIntermediateCoord(c)
                redrawMap()

            Case Enumerations.clsEnumerations.eMapMode.MOVE_NODE
                'the calling edit control is waiting for a click. When the click event occurs, 
                'change the location of the current node and return to selection mode.

                Dim node As clsNode = DirectCast(CurrentObject, clsNode)
                ' This requires a clsNode as CurrentObject and a ucNodeEditControl as the main
                ' form's current edit control. DirectCast throws otherwise.
                Dim editControl As ucNodeEditControl = DirectCast(clsMain.mainForm.currentEditControl, ucNodeEditControl)

                node.Location = c
                editControl.btnMove.Text = "Change Location"        'reset the caption to "Change Location"
                ' A node edit takes a single click, after which the map returns to selection.
                Me.MapMode = Enumerations.clsEnumerations.eMapMode.SELECTION
                redrawMap()

            Case Enumerations.clsEnumerations.eMapMode.MEASURE

                'Measure applies to point to point movement, say for naval ops.
                'A left click at a point adds an additional point to the previous
                'sequence of points, plus the distance (in the correct mode) between
                'the points.

                'First see if the mouse moved since the mouse has been down. We don't
                'want to trigger a mouse click for micro-movements during mouse down
                Dim DistSqr As Double = (e.X - c_mouseDownLocation.X) ^ 2 + (e.Y - c_mouseDownLocation.Y) ^ 2
                ' A click only counts as a measure point if the mouse moved no more than 2 px
                ' since mouse down (squared distance 4). Example: a move of (2, 1) gives 5 and is
                ' ignored, because it belongs to a drag or pan.
                If DistSqr > 4 Then Exit Sub

                'Add the point and compute the new distance
                If c_measurePoints.Count > 0 Then d_measureDist += (c).greatCircleDistance(c_measurePoints.Peek)
                c_measurePoints.Push(c)
                redrawMap()

        End Select
    End Sub

#End Region

#Region " Measure "

    'handles the mouseDown event. Stores mouse position on mouse down events. This is used to
    'avoid placing a measure point when the mouse moves from button-down to button-up.
    Private Sub panelMap_MouseDown(sender As Object, e As MouseEventArgs) Handles panelMap.MouseDown
        c_mouseDownLocation = e.Location
        c_mouseDownCoord = pixelToCoordinate(e.Location)
    End Sub

#End Region

#Region " MouseMove "

    'display the latitude and longitude of the mouse location
    Friend Sub panelMap_MouseMove(sender As Object, e As MouseEventArgs) Handles panelMap.MouseMove
        'Compute the coordinate of the location of the mouse.

        Dim coord As clsCoordinate = pixelToCoordinate(e.Location)
        Me.lblLoc1.Text = "Latitude: " & coord.Latitude.ToString("0.000")
        Me.lblLoc2.Text = "Longitude: " & coord.Longitude.ToString("0.000")

        'if the left button is down, then pan the map
        'another cursor (sizeall) to indicate a pan operation is in process
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' There is no pan without a recorded mouse-down coordinate.
            If c_mouseDownCoord Is Nothing Then Exit Sub

            Me.Cursor = Cursors.SizeAll
            ' The view shifts by the difference between the point grabbed at mouse down and the
            ' point now under the cursor, so the grabbed point follows the cursor. Example:
            ' grabbed at latitude 30 and now over 28, the view moves 2 degrees north and 30 is
            ' under the cursor again.
            Dim dNorth As Double = c_mouseDownCoord.Latitude - coord.Latitude
            Dim dEast As Double = c_mouseDownCoord.Longitude - coord.Longitude
            pan(dNorth, dEast)
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub

#End Region

#Region " cmuGobSelect "

    ''' <summary>
    ''' Fills the menu only: Opening calls this as the menu opens, and a Show here would raise
    ''' Opening again.
    ''' </summary>
    Private Sub buildCmuGobSelect(ByRef gobList As List(Of clsGameObject))

        'delete everything that is on the contect menu
        cmuGobSelect.Items.Clear()

        'add everything to the context menu
        For Each gob As clsGameObject In gobList
            ' For a ContextMenuStrip, Items.Add(text) creates a ToolStripMenuItem, so the cast
            ' holds.
            Dim cmu As ToolStripMenuItem = DirectCast(cmuGobSelect.Items.Add(gob.Name), ToolStripMenuItem)
            ' The click handler reads the chosen object back from Tag.
            cmu.Tag = gob                   'set the tag of the cmu to the game object
            AddHandler cmu.Click, AddressOf cmuGobSelect_click
        Next

    End Sub

    Private Sub cmuGobSelect_click(sender As Object, e As EventArgs)
        'get the selected object
        Dim cmu As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)

        'set the selected object in the main form
        Dim mainForm As frmMain = DirectCast(Me.ParentForm, frmMain)
        mainForm.populateInfoPanel(DirectCast(cmu.Tag, clsGameObject))

    End Sub

    ' Set while a left click shows the menu that it has filled, so that Opening keeps its items.
    Private b_cmuGobSelectFilled As Boolean

    Private Sub cmuGobSelect_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmuGobSelect.Opening
        If b_cmuGobSelectFilled Then Exit Sub

        Dim mainForm As frmMain = DirectCast(Me.ParentForm, frmMain)

        'if there is no map, then we are not going top populate the cmu list
        If c_map Is Nothing Then Exit Sub

        'get the location of the upper-left hand corner of the map pane
        Dim cornerCoord As clsCoordinate = pixelToCoordinate(0, 0)

        'start with an empty list of game objects
        Dim gobList As New List(Of clsGameObject)

        'get the location of the mouse in client coordinates
        Dim pClickPoint As Point = Me.PointToClient(MousePosition)

        'if the sender is not a context menu strip, exit. Otherwise, the source of the context menu is explained below.
        Dim cms As ContextMenuStrip = DirectCast(sender, ContextMenuStrip)
        If cms Is Nothing Then Exit Sub

        'Get the control that is the source of the context menu.  We use this to determine whether the
        '   (1) panelMap was the source control, 
        '   (2) a unit icon was the source control, or 
        '   (3) anything else was the source control (in which case, we just exit)
        Dim ctl As Control = cms.SourceControl
        If TypeOf ctl Is Button Then
            'if source control is a button, it is a unit icon. If the user right-clicks on a unit,
            'return a list of all objects near that unit.

            If ctl IsNot Nothing Then
                Dim unit As clsUnit = DirectCast(ctl.Tag, clsUnit)

                'return without doing anything if the unit location is nothing
                If unit.Location Is Nothing Then Exit Sub

                'compute the list of game objects whose centers are within a factor of one small icon height of the unit center. To do
                ' this, we get the icon height in pixels, and then the pixel distance of two icon heights below the unit icon
                Dim cNeighborhoodEdge As clsCoordinate = pixelToCoordinate(ctl.Location.X, ctl.Location.Y + unit.Icon.Height * IconNeighborhoodFactor)
                Dim rSearchDistance As Double = cNeighborhoodEdge.greatCircleDistance(unit.Location)
                gobList = clsMain.dataManager.getObjectsNearCoordinate(unit.Location, rSearchDistance)
            End If

        ElseIf TypeOf ctl Is Panel Then

            'get the coordinate of the location of the mouse
            Dim cClickPoint As clsCoordinate = pixelToCoordinate(pClickPoint)

            'Get a 15-pixel circle around the clickpoint
            Dim cBelow As clsCoordinate = pixelToCoordinate(pClickPoint.X, pClickPoint.Y + 15)
            Dim rRadius As Double = cClickPoint.greatCircleDistance(cBelow)
            gobList = clsMain.dataManager.getObjectsNearCoordinate(cClickPoint, rRadius, DisplayUnits, DisplayRearAreaNetwork, DisplayPipelines)

            '(if the user right clicks anywhere on the map, return a list of all objects near that point)
        End If

        'if the list of go's is empty, cancel
        If gobList.Count = 0 Then
            ' Cancelling prevents an empty menu from opening.
            e.Cancel = True
            Exit Sub
        Else
            buildCmuGobSelect(gobList)
        End If

    End Sub

#End Region

#Region " Place / Update unit icon "

    Public Sub removeUnitIcon(ByVal unit As clsUnit)

        'remove the unit icon from the map panel
        For Each ctl As Control In panelMap.Controls
            If Not ctl.Tag Is Nothing AndAlso ctl.Tag.Equals(unit) Then panelMap.Controls.Remove(ctl)
        Next

        'remove the unit icon from the no-location flow layout panel
        For Each ctl As Control In flpUnitsNoLocation.Controls
            If ctl.Tag.Equals(unit) Then flpUnitsNoLocation.Controls.Remove(ctl)
        Next

    End Sub

#End Region

#Region " KeyUp "

    Protected Overrides Function ProcessCmdKey(ByRef msg As Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Select Case keyData
            Case Keys.Escape
                'esc cancels edit
                Me.MapMode = Enumerations.clsEnumerations.eMapMode.SELECTION
            Case Keys.W
                'w pans map north by shifting south lat and north lat by a fixed percentage of the
                'current view latitude extent.
                panUp()
            Case Keys.A
                'a pans west by shifting east lon and west lon by a fixed percentage of the
                'current view longitude extent
                panLeft()
            Case Keys.S
                's pans south by shifting south lat and north lat by a fixed percentage of the
                'current view latitude extent
                panDown()
            Case Keys.D
                'd pans east by shifting east lon and west lon by a fixed percentage of the
                'current view longitude extent
                panRight()
            Case Keys.Add
                zoomIn(cursorToCoordinate)
            Case Keys.Subtract
                zoomOut(cursorToCoordinate)

            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select

        ' Returning True consumes the key, so W, A, S, D, + and - do not also reach child
        ' controls. All other keys go to the base class.
        Return True 'because we processed that key

    End Function

#End Region

#Region " Zoom and Pan "

    Public Sub zoomExtents()
        'If there is no data manager or no selected map, then quit

        If Map Is Nothing Then Exit Sub

        'Set the zoom details
        'Set the coordinates to display based on the current panel

        zoomExtents(Map.MapImage, Map.NorthernMostLatitude, Map.SouthernMostLatitude, Map.EasternMostLongitude, Map.WesternMostLongitude)

    End Sub

    'This procedure zooms in as little as possible (similar to the "Zoom Extents"
    'command in Rhino) such that the nodes at the furthest boundary of the display
    'iare within the rectangle that encloses the displayed image.
    Private Sub zoomExtents(ByRef imageToExtent As Image, ByVal northLat As Double, ByVal southlat As Double, ByVal eastLon As Double, ByVal westlon As Double)

        'Compute the aspect ratios of the layer outer dimensions and the
        'image dimensions. If the map is relatively wider (in longitude)
        'than the image, then we will extend the longitude of the display
        'to avoid gaps in longitude. Otherwise, we will extend the latitude
        'of the display to avoid gaps in latitude.
        Dim imageAspect As Double = imageToExtent.Width / imageToExtent.Height
        ' This divides by the panel height, so it requires a panel with nonzero height.
        Dim panelAspect As Double = Me.panelMap.Width / Me.panelMap.Height

        'if the map is narrower than the panel
        If imageAspect < panelAspect Then
            'set the longitude extent to the exact map dimensions
            d_eastLon = eastLon
            d_westLon = westlon

            'compute a scale factor that is the ratio of the panel width to the map image width
            'Use this to determine how much of the top and bottom of the image are cut off
            'when displayed in the panel.
            Dim scaleFactor As Double = Me.panelMap.Width / imageToExtent.Width
            Dim displayImageHeight = scaleFactor * imageToExtent.Height
            ' This trims latitude so that the image, scaled to the panel width, fills the panel
            ' without gaps.
            Dim tinyDelta As Double = ((northLat - southlat) * (displayImageHeight - Me.panelMap.Height)) / 2 / displayImageHeight
            d_northLat = northLat - tinyDelta
            d_southLat = southlat + tinyDelta

        Else
            'if the map image is relatively wider than the panel
            'set the latitude extent to the exact map dimensions
            d_northLat = northLat
            d_southLat = southlat

            'compute a scale factor that is the ratio of the panel height to the map image height
            'Use this to determine how much of the left and right sides of the image are cut off
            'when displayed in the panel.
            Dim scaleFactor As Double = Me.panelMap.Height / imageToExtent.Height
            Dim displayImageWidth = scaleFactor * imageToExtent.Width
            ' Example: a 2000x1000 image spanning -180..180 in a 400x400 panel scales to 800x400.
            ' Half of the 360 degrees fits, so tinyDelta is 90 and the view is -90..90.
            Dim tinyDelta As Double = ((eastLon - westlon) * (displayImageWidth - Me.panelMap.Width)) / 2 / displayImageWidth
            d_eastLon = eastLon - tinyDelta
            d_westLon = westlon + tinyDelta

        End If

        'Redraw the canvas
        redrawMap()

    End Sub

    Private Sub zoomIn()
        'zoom in at the current cursor location (but if the cursor is off the screen
        'then zoom in at the center.
        If panelMap.DisplayRectangle.Contains(panelMap.PointToClient(MousePosition)) Then
            zoomIn(cursorToCoordinate)
        Else
            zoomInCenter()
        End If
    End Sub

    Public Sub zoomInCenter()
        Dim x As Integer = CInt(panelMap.Width / 2)
        Dim y As Integer = CInt(panelMap.Height / 2)
        zoomIn(pixelToCoordinate(x, y))
    End Sub

    Private Sub zoomIn(ByVal focusCoord As clsCoordinate)
        zoom(focusCoord, d_zoomInRatio)
    End Sub

    Private Sub zoomOut()
        'zoom out at the current cursor location (but if the cursor is off the screen
        'then zoom out at the center.
        If panelMap.DisplayRectangle.Contains(panelMap.PointToClient(MousePosition)) Then
            zoomOut(cursorToCoordinate)
        Else
            zoomOutCenter()
        End If
    End Sub

    Public Sub zoomOutCenter()
        Dim x As Integer = CInt(panelMap.Width / 2)
        Dim y As Integer = CInt(panelMap.Height / 2)
        zoomOut(pixelToCoordinate(x, y))
    End Sub

    Private Sub zoomOut(ByVal focusCoord As clsCoordinate)
        zoom(focusCoord, d_zoomOutRatio)
    End Sub

    'zooms in or out
    Private Sub zoom(ByVal focusPoint As clsCoordinate, ByVal ratio As Double)
        'calculate new north lat, south lat, east lon, west lon

        Dim dNorth As Double = ratio * (d_northLat - focusPoint.Latitude) + focusPoint.Latitude
        Dim dSouth As Double = dNorth - ratio * (d_northLat - d_southLat)

        Dim dEast As Double = focusPoint.Longitude - 0.5 * ratio * (d_eastLon - d_westLon)
        Dim dWest As Double = focusPoint.Longitude + 0.5 * ratio * (d_eastLon - d_westLon)

        'compute arc differences
        Dim dTest1 As Double = clsCoordinate.longitudeArcDifference(focusPoint.Longitude, d_westLon)
        dEast = focusPoint.Longitude - ratio * (focusPoint.Longitude - d_westLon)
        dEast = focusPoint.Longitude - ratio * dTest1
        dWest = dEast + ratio * (d_eastLon - d_westLon)

        'compute absolute differences
        dEast = focusPoint.Longitude - ratio * (focusPoint.Longitude - (New clsCoordinate(d_westLon, 0)).Longitude)
        dWest = dEast + ratio * (d_eastLon - d_westLon)

        'if zooming out and more than 180 degrees of latitude would be displayed, exit
        If (dNorth - dSouth) > 180 And ratio > 1 Then Exit Sub
        'if zooming out and more than 360 degrees of longitude would be displayed, exit
        If (dWest - dEast) > 360 And ratio > 1 Then Exit Sub

        'if zoom in factor and the difference between latitudes is less than 0.01 degrees, exit
        If (dNorth - dSouth) < 0.01 And ratio < 1 Then Exit Sub
        'if zoom in factor and the difference between longitudes is less than 0.01 degrees, exit
        If (dWest - dEast) < 0.01 And ratio < 1 Then Exit Sub

        'set variables
        d_northLat = dNorth
        ' The extent checks just above run before any state changes. A rejected zoom therefore
        ' leaves the view and the picture untouched, with no redraw.
        d_southLat = dSouth
        d_westLon = dEast
        d_eastLon = dWest

        'if north lat > 90 or south lat < -90, reposition
        If d_northLat > 90 Then
            ' The view is clamped by sliding it, not by shrinking it, so the zoomed height is
            ' kept. Example: north 95, south 55 becomes north 90, south 50.
            d_southLat = 90 - (d_northLat - d_southLat)
            d_northLat = 90
        End If

        If d_southLat < -90 Then
            d_northLat = -90 + (d_northLat - d_southLat)
            d_southLat = -90
        End If


        'redraw
        redrawMap()

    End Sub

#End Region

#Region " Pan "

    ''' <summary>
    ''' Keyboard pans move 15% of the current extent. Example: a 40 degree tall view moves 6
    ''' degrees.
    ''' </summary>
    Public Sub panUp()
        pan((d_northLat - d_southLat) * 0.15, 0)
    End Sub

    Public Sub panDown()
        pan(-(d_northLat - d_southLat) * 0.15, 0)
    End Sub

    Public Sub panRight()
        pan(0, (d_eastLon - d_westLon) * 0.15)
    End Sub

    Public Sub panLeft()
        pan(0, -(d_eastLon - d_westLon) * 0.15)
    End Sub

    Private Sub pan(ByVal north As Double, ByVal east As Double)
        'get difference in longitude and latitude
        Dim diffLat As Double = d_northLat - d_southLat
        ' The extents are captured before the shift so that the pole clamps below can restore the
        ' same view height.
        Dim diffLon As Double = d_eastLon - d_westLon

        'decrease/increase d_southLat, d_northLat, d_eastLon, d_westLon by number of degrees in north and east
        'set variables
        d_northLat = d_northLat + north
        d_southLat = d_southLat + north
        d_eastLon = d_eastLon + east
        d_westLon = d_westLon + east

        'if d_southLat < -90 then set d_southLat to -90
        If d_southLat < -90 Then
            d_southLat = -90
            d_northLat = -90 + diffLat
        End If

        'if d_northLat > 90 then set d_northLat to 90
        If d_northLat > 90 Then
            d_northLat = 90
            d_southLat = 90 - diffLat
        End If

        'if d_westLon > 180 and d_eastLon > 180 then decrease d_eastLon and d_westLon by 360
        If d_westLon > 180 AndAlso d_eastLon > 180 Then
            ' When both edges have passed 180, the view moves back by a full turn so that
            ' longitudes stay near the -180..180 range the drawing code expects. Example: 185..215
            ' becomes -175..-145. A view that straddles 180, with only one edge past it, is left
            ' as is and is handled by the wrap in coordinateToPixel.
            d_eastLon = d_eastLon - 360
            d_westLon = d_westLon - 360
        End If

        'if d_eastLon < -180 and d_westLon < -180 then increase d_eastLon and d_westLon by 360
        If d_eastLon < -180 AndAlso d_westLon < -180 Then
            d_eastLon = d_eastLon + 360
            d_westLon = d_westLon + 360
        End If

        'redraw
        redrawMap()

    End Sub

#End Region

#Region " Point/Coordinate Convert "

    'The following utility functions convert from pixel coordinates to geographic coordinates 
    'and vice versa on the current panelMap display.
    Private Function pixelToCoordinate(ByVal point As Point) As clsCoordinate

        Dim dNorth As Double = CDbl(point.Y) / panelMap.Height
        Dim dEast As Double = CDbl(point.X) / panelMap.Width
        ' This is the inverse of coordinateToPixel, without the 360 wrap. Arguments are longitude
        ' first, then latitude, as in every other clsCoordinate construction in this class.
        ' Example: a 400 px wide panel showing -180..180, clicked at x = 100, gives longitude -90.
        Dim coord As New clsCoordinate((dEast) * (d_eastLon - d_westLon) + d_westLon, d_northLat - (dNorth) * (d_northLat - d_southLat))

        Return coord

    End Function

    Private Function pixelToCoordinate(ByVal X As Integer, ByVal Y As Integer) As clsCoordinate
        Return pixelToCoordinate(New Point(X, Y))
    End Function

    Private Function cursorToCoordinate() As clsCoordinate
        Return pixelToCoordinate(Me.PointToClient(MousePosition))
    End Function

    'The "location" is a coordinate variable and has "longitude" and "latitude" properties.
    'Given that location, compute the pixel that points to that location.
    Private Function coordinateToPixel(ByVal coord As clsCoordinate) As Point
        ' The view is a linear latitude/longitude box. dNorth and dEast are the point's fractions
        ' of the view height and width, with 0 at the north and west edges. The zoom limit keeps
        ' the view at least 0.01 degrees tall, so the divisor here stays nonzero after any zoom
        ' in.
        Dim dNorth As Double = (Me.d_northLat - coord.Latitude) / (Me.d_northLat - Me.d_southLat)
        Dim dEast As Double = (coord.Longitude - Me.d_westLon) / (Me.d_eastLon - Me.d_westLon)

        'if the point lies outside the displayed longitudes, check whether it is closer when shifted by 360 degrees
        If dEast > 1 Then
            If Math.Abs((coord.Longitude - Me.d_westLon - 360) / (d_eastLon - d_westLon)) < dEast Then
                dEast = ((coord.Longitude - Me.d_westLon - 360) / (d_eastLon - d_westLon))
            End If
        ElseIf dEast < 0 Then
            If (Math.Abs((coord.Longitude - d_westLon + 360) / (d_eastLon - d_westLon))) < (-dEast) Then
                dEast = ((coord.Longitude - Me.d_westLon + 360) / (d_eastLon - d_westLon))
            End If
        End If
        ' Fractions outside 0..1 give pixels beyond the panel edges. Callers draw them anyway and
        ' rely on clipping.
        Return New Point(CInt(Me.panelMap.Width * dEast), CInt(Me.panelMap.Height * dNorth))

    End Function

#End Region

#Region " Map Image "

    'This procedure draws the map image from any arbitrary image to the current panel.
    Private Sub drawMapImage()

        'create a new image that is of the same size as the panel that we'll create at an arbitrary DPI setting (not going to save it as a file)
        ' This is the rectangle that represents the panel. Think doorway.
        Dim rDestRect As New Rectangle(0, 0, panelMap.Width, panelMap.Height)

        'get the longitude extent of the map
        Dim lonDiff As Double = Map.LongitudeExtent

        'build source rectangle (This represents what we see through the doorway.)
        Dim iTop As Integer = CInt(Map.ImageHeight * (Me.Map.NorthernMostLatitude - d_northLat) / (Map.NorthernMostLatitude - Map.SouthernMostLatitude))
        Dim iHgt As Integer = CInt(Me.Map.ImageHeight * (d_northLat - d_southLat) / (Map.NorthernMostLatitude - Map.SouthernMostLatitude))
        Dim iLft As Integer = CInt(Map.ImageWidth * (d_westLon - Map.WesternMostLongitude) / lonDiff)
        ' For maps whose eastern bound is past 180, a negative view longitude is moved by 360 into
        ' the map's numbering. Example: a map spanning 100..260 viewed from -170 starts at 190,
        ' which is 90/160 of the image width.
        If Map.EasternMostLongitude > 180 And d_westLon < 0 Then
            iLft = CInt(Map.ImageWidth * (360 + d_westLon - Map.WesternMostLongitude) / lonDiff)
        End If

        Dim iWid As Integer = CInt(Map.ImageWidth * (d_eastLon - d_westLon) / lonDiff)

        Dim rSrcRect As New Rectangle(iLft, iTop, iWid, iHgt)

        c_graphics.DrawImage(Map.MapImage, rDestRect, rSrcRect, GraphicsUnit.Pixel)

        If Me.b_displayGridlines Then drawGridlines()

    End Sub

    'This procedure draws the base map image from any arbitrary image to the current panel.
    Private Sub drawBaseMapImage()

        'create a new image that is of the same size as the panel that we'll create at an arbitrary DPI setting (not going to save it as a file)
        ' This is the rectangle that represents the panel. Think doorway.
        Dim rDestRect As New Rectangle(0, 0, panelMap.Width, panelMap.Height)

        'build source rectangle (This represents what we see through the doorway.)
        Dim iTop As Integer = CInt(My.Resources.baseMap.Height * (90 - d_northLat) / 180)
        Dim iLft As Integer = CInt(My.Resources.baseMap.Width * (d_westLon + 180) / 360)

        Dim iHgt As Integer = CInt(My.Resources.baseMap.Height * (d_northLat - d_southLat) / 180)
        Dim iWid As Integer = CInt(My.Resources.baseMap.Width * (d_eastLon - d_westLon) / 360)

        Dim rSrcRect As New Rectangle(iLft, iTop, iWid, iHgt)

        c_graphics.DrawImage(My.Resources.baseMap, rDestRect, rSrcRect, GraphicsUnit.Pixel)

        'if the source rectangle's left is < 0 then draw it again with the +360 lon
        If rSrcRect.Left < 0 Then
            iLft = CInt(My.Resources.baseMap.Width * (d_westLon + 180 + 360) / 360)
            rSrcRect = New Rectangle(iLft, iTop, iWid, iHgt)
            c_graphics.DrawImage(My.Resources.baseMap, rDestRect, rSrcRect, GraphicsUnit.Pixel)
        ElseIf rSrcRect.Left + rSrcRect.Width > My.Resources.baseMap.Width Then
            iLft = CInt(My.Resources.baseMap.Width * (d_westLon + 180 - 360) / 360)
            rSrcRect = New Rectangle(iLft, iTop, iWid, iHgt)
            c_graphics.DrawImage(My.Resources.baseMap, rDestRect, rSrcRect, GraphicsUnit.Pixel)
        End If

    End Sub


    'draws the gridlines
    Private Sub drawGridlines()

        'define objects
        Dim objpen As New Pen(Brushes.Gray, 1)
        Dim objBrush As New SolidBrush(Color.Gray)
        Dim objFont As New Font("Arial", 8)

        'If the left value is greater than the right value, add 360 to each value
        Dim dRight As Double = d_eastLon
        Dim dLeft As Double = d_westLon
        ' A wrapped view, with west greater than east, is unrolled by 360 so that the meridian
        ' loop runs upward.
        If dLeft > dRight Then
            dRight += 360
            dLeft += 360
        End If

        'Determine the maximum number of parallels that can be drawn given the number of parallels whose interval is nice and the size of panelMap
        Dim dMaxParallels As Double = prettyIntervals(d_southLat, d_northLat, 12)  'first get the vertical max number of parallels
        Dim dMaxMeridians As Double = prettyIntervals(dLeft, dRight, 12)            'same with meridians

        'find the closer of dMaxParallels and dMaxMeridians
        Dim dInterval As Double = Math.Min(dMaxParallels, dMaxMeridians)

        'walk down the panelMap and place the parallels for the all values of latitude that are integer multiples of dInterval
        Dim parallel As Double = 0

        ' The first parallel is rounded toward zero. Example: with interval 10, south -25 starts
        ' at -20 and south 25 starts at 20.
        If d_southLat < 0 Then
            parallel = Math.Ceiling(d_southLat / dInterval) * dInterval
        Else
            parallel = Math.Floor(d_southLat / dInterval) * dInterval
        End If
        For Latitude As Double = parallel To d_northLat Step dInterval

            'compute the pixel point of the parallel that begins a line 
            Dim pStart As Point = coordinateToPixel(New clsCoordinate(0, Latitude))

            'draw the parallel line and add gridline text at the left.
            c_graphics.DrawLine(objpen, New Point(0, pStart.Y), New Point(panelMap.Width, pStart.Y))
            c_graphics.DrawString(Latitude.ToString("0.00"), objFont, objBrush, New Point(10, pStart.Y))

        Next

        'walk down the panel and draw all of the longitude lines that are multiples of dInterval
        Dim meridian As Double = Math.Floor(dLeft / dInterval) * dInterval
        For Longitude As Double = meridian To dRight Step dInterval

            'get point of the meridian
            Dim pStart As Point = coordinateToPixel(New clsCoordinate(Longitude, 0))

            'draw the meridian line and add gridline text at the bottom.
            c_graphics.DrawLine(objpen, New Point(pStart.X, 0), New Point(pStart.X, panelMap.Height))
            c_graphics.DrawString(Longitude.ToString("0.00"), objFont, objBrush, New Point(pStart.X, panelMap.Height - 20))

        Next

        objpen.Dispose()
        objBrush.Dispose()
        objFont.Dispose()

    End Sub

    'computes a "reasonable" interval that would be labeld in degrees
    Private Function prettyIntervals(ByVal minValue As Double, ByVal maxValue As Double, ByVal desiredIntervals As Integer) As Double
        'returns a rounded interval of 1, 2, 5 or 10 times a power of ten that is close to the range divided by desiredIntervals.

        'define total intervals (Total displayed)
        Dim minIntervals As Integer = CInt(Math.Round(desiredIntervals / 3))
        ' minIntervals is Math.Round(desiredIntervals / 3), so 12 gives 4.
        Dim dFrac1 As Double = 3 / 4
        Dim dFrac2 As Double = 3 / 2
        Dim dMaxVal As Double = 1 / 2 + 3 / 2 * dFrac2
        'define variables
        Dim dInterval, dDiff, dPowOfTen, dUnitInterval As Double

        'compute the difference between minValue and maxValue
        dDiff = Math.Abs(maxValue - minValue)

        'if dDiff=0 then return 0 and exit
        If dDiff = 0 Then Return 0

        'set the interval to the rough required rough interval size for desiredIntervals
        dInterval = dDiff / desiredIntervals
        'if dDiff < 0.1 then 
        If dDiff < 0.1 Then
            ' Very small ranges use fewer, wider intervals. Example: a range of 0.05 gives 0.05 ×
            ' 0.75 / 4 = 0.009375, which rounds to 0.01.
            dInterval = dDiff * dFrac1 / minIntervals
        End If

        'define dPowOfTen as the current interval of the form 10-to-the-n
        dPowOfTen = 10 ^ Math.Floor(Math.Log10(dInterval))
        'compute the unit interval within dPowOfTen for dInterval
        dUnitInterval = dInterval / dPowOfTen

        If dUnitInterval < (1 + 1 / 2) Then
            'if the unit value is below 1 1/2 then return 1*dPowOfTen
            prettyIntervals = 1 * dPowOfTen
        ElseIf dUnitInterval < (2 + 1 / 2) Then
            prettyIntervals = 2 * dPowOfTen
        ElseIf dUnitInterval < (7 + 1 / 2) Then
            prettyIntervals = 5 * dPowOfTen
        Else
            prettyIntervals = 10 * dPowOfTen
        End If

    End Function


    'This function checks if the latitude/longitude
    'Given the coordinate of a point in geographic coordinates, determine whether it's on the arc of the 
    'ellipse that includes the physical map or not. This includes the spheroid calculation. Umm, maybe this should
    'be in clsCoordinate.
    Private Function isCoordinateOnMap(ByVal coordinate As clsCoordinate) As Boolean
        Return True
    End Function

#End Region

#Region " PreProcessMessage "

    Public Overrides Function PreProcessMessage(ByRef msg As System.Windows.Forms.Message) As Boolean
        Return MyBase.PreProcessMessage(msg)
    End Function

#End Region

#Region " Mouse Wheel "

    Friend Sub ucMapControl_MouseWheel(sender As Object, e As MouseEventArgs) Handles MyBase.MouseWheel
        Debug.Print("Mouse wheel in map control")
        ' A zero delta counts as zoom out.
        If e.Delta > 0 Then
            zoomIn()
        Else
            zoomOut()
        End If
    End Sub

#End Region

#Region " ucMapControl Events "

    ''' <summary>
    ''' The buffer is sized to the panel when it is allocated, so it has to be replaced on every
    ''' resize before anything draws.
    ''' </summary>
    Private Sub panelMap_Resize(sender As Object, e As EventArgs) Handles panelMap.Resize

        'create a new buffer
        updateGraphicsBuffer()

        'a zero-sized panel (minimized window) keeps the current view and the old size
        If panelMap.Width = 0 OrElse panelMap.Height = 0 Then Exit Sub

        'adjust the map to resize the latitude/longitude quad
        'Keep center the same, maintain longitude extent, and adjust latitude extent.

        'find the center of the current view.
        Dim cCenter As New clsCoordinate((d_eastLon - d_westLon) / 2 + d_westLon, (d_northLat - d_southLat) / 2 + d_southLat)

        'the possible latitude and longitude diffference between center and east/north
        'and west/south is in the proportion of the old panel shape. Compute the part
        'degress that's the same shape as the old panel. 
        Dim d_NSLatDiff As Double = c_oldPanelMapSize.Height / (d_northLat - d_southLat)       'the number of pixels per latitude degree for the old panel size (!)
        ' These are pixels per degree for the old panel size. Dividing the new pixel size by them
        ' keeps the scale and changes only the extent. Example: 400 px over 40 degrees is 10 px
        ' per degree, so a 500 px panel then shows 50 degrees around the same center.
        Dim d_EWLonDiff As Double = c_oldPanelMapSize.Width / (d_eastLon - d_westLon)
        Dim dNSyDeg As Double = panelMap.Height / d_NSLatDiff
        Dim dEWxDeg As Double = panelMap.Width / d_EWLonDiff

        d_northLat = cCenter.Latitude + dNSyDeg / 2
        d_southLat = cCenter.Latitude - dNSyDeg / 2
        d_eastLon = cCenter.Longitude + dEWxDeg / 2
        d_westLon = cCenter.Longitude - dEWxDeg / 2


        'call zoom extents if necessary
        If d_northLat > 90 Or d_southLat < -90 Then
            ' If the resized view would pass a pole, fall back to the whole world, using the base
            ' map image's aspect ratio.
            zoomExtents(My.Resources.baseMap, 90, -90, 180, -180)
        End If

        'save the old panel size
        c_oldPanelMapSize = panelMap.Size

    End Sub

    Private Sub panelMap_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles panelMap.Paint

        ' Every repaint rebuilds the whole picture from the data manager.
        redrawMap()

    End Sub

#End Region

#Region " Data Manager Handlers "

    Private Sub mapAdded(newMap As clsMap, e As EventArgs)
        ' Any change to a map's coordinates triggers a full redraw.
        AddHandler newMap.mapCoordinatesChanged, AddressOf redrawMap
    End Sub

    Private Sub nodeAdded(newNode As clsNode, e As EventArgs)
        AddHandler newNode.locationHasChanged, AddressOf nodeLocationChanged
        AddHandler newNode.nodeDomainChanging, AddressOf nodeModeChanged
    End Sub

    Private Sub unitAdded(newUnit As clsUnit, e As EventArgs)
        AddHandler newUnit.locationHasChanged, AddressOf unitLocationChanged
        newUnit.Icon.ContextMenuStrip = cmuGobSelect
    End Sub

    Private Sub nodeLocationChanged(node As clsNode, e As EventArgs)
        redrawMap()
    End Sub

    Private Sub nodeModeChanged(node As clsNode, e As EventArgs)
        redrawMap()
    End Sub

    Private Sub unitLocationChanged(unit As clsUnit, e As EventArgs)
        ' This repositions the icon only. Lines attached to the unit move at the next redraw.
        placeUnitIcon(unit)
    End Sub

#End Region

#Region " Data Manager handlers - supply type "

    Private Sub supplyTypeAdded(newSupplyType As clsSupplyType, eventargs As EventArgs)
        'Add a new supply tree color and pen by default gray
        PensLogTree.Add(newSupplyType, New Pen(Brushes.Gray, 1))
    End Sub

    Private Sub supplyTypeRemoved(delSupplyType As clsSupplyType, eventargs As EventArgs)
        PensLogTree.Remove(delSupplyType)
    End Sub

#End Region

#Region " Panel MouseEnter and MouseLeave "

    Private Sub panelMap_MouseEnter(sender As Object, e As EventArgs) Handles panelMap.MouseEnter
        'sets the variable in the main form to true
        clsMain.mainForm.MouseInMapControl = True
    End Sub

    Private Sub panelMap_MouseLeave(sender As Object, e As EventArgs) Handles panelMap.MouseLeave
        clsMain.mainForm.MouseInMapControl = False
    End Sub

#End Region

End Class
