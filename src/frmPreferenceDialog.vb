' Edits the map's line pens, node brushes, node size and a numeric risk value, then saves them to
' application settings and applies them to an associated map control. Each time the form is shown,
' it copies the control's current pens and brushes into builder controls. Pens for each supply
' type sit in a dictionary taken from the control, and one shared pen builder edits the pen of
' whichever type is selected. That edited pen is stored back under its type when the drop-down
' opens, when the selection changes, or when OK is clicked, and the dictionary is then handed back
' to the control.
Imports LAWST.Collections

Public Class frmPreferenceDialog

    ''' <summary>
    ''' Set only by the constructor; when null, OK saves settings but applies nothing to a map.
    ''' </summary>
    Private associatedMapControl As ucMapControl
    ''' <summary>
    ''' Stays null until LoadFromMapControl runs; while it is null, the selection handler does
    ''' nothing.
    ''' </summary>
    Private logNetPens As Dictionary(Of clsSupplyType, Pen)
    ''' <summary>
    ''' Records which type's pen is in the shared builder, so edits are stored under that type
    ''' before another type's pen replaces it.
    ''' </summary>
    Private shownSupplyType As clsSupplyType

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal supplyTypes As clsSupplyTypeCollection, ByRef mapControl As ucMapControl)
        Me.New()
        Me.associatedMapControl = mapControl
        Me.ComboBoxSupplyType.DataSource = supplyTypes
        Me.ComboBoxSupplyType.DisplayMember = "name"
        TextBoxRiskZero.Text = My.Settings.RiskZeroForUtilization
    End Sub

    Public Sub LoadFromMapControl(ByRef mapControl As ucMapControl)
        If mapControl Is Nothing Then
            Return
        End If
        UcPenBuilderRoad.thePen = mapControl.PenRoad
        UcPenBuilderSealane.thePen = mapControl.PenSeaLane
        UcPenBuilderPipeline.thePen = mapControl.PenPipeline
        Me.logNetPens = mapControl.PensLogTree
        nudBrushSize.Value = mapControl.NodeSize
        UcBrushBuilderLand.theBrush = mapControl.BrushLandNode
        UcBrushBuilderSea.theBrush = mapControl.BrushSeaNode
        UcBrushBuilderShore.theBrush = mapControl.BrushShoreNode
    End Sub

    ''' <summary>
    ''' The indexer throws if the selected supply type has no entry in the dictionary.
    ''' </summary>
    Private Sub ComboBoxSupplyType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSupplyType.SelectedIndexChanged
        If Me.logNetPens Is Nothing Then
            Return
        End If
        If Me.shownSupplyType IsNot Nothing AndAlso UcPenBuilderLogTree.thePen IsNot Nothing Then
            logNetPens(Me.shownSupplyType) = UcPenBuilderLogTree.thePen
        End If
        UcPenBuilderLogTree.thePen = logNetPens(ComboBoxSupplyType.SelectedItem)
        UcPenBuilderLogTree.labelText = ComboBoxSupplyType.SelectedItem.name
        Me.shownSupplyType = ComboBoxSupplyType.SelectedItem
    End Sub

    ''' <summary>
    ''' If the dictionary is still null, this store fails.
    ''' </summary>
    Private Sub ComboBoxSupplyType_DropDown(sender As Object, e As EventArgs) Handles ComboBoxSupplyType.DropDown
        If UcPenBuilderLogTree.thePen Is Nothing Then
            Return
        End If
        logNetPens(ComboBoxSupplyType.SelectedItem) = UcPenBuilderLogTree.thePen
    End Sub

    Private Sub frmPreferenceDialog_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Clearing this stops the first selection call from writing a pen left over from an
        ' earlier showing over the freshly loaded dictionary.
        Me.shownSupplyType = Nothing
        LoadFromMapControl(associatedMapControl)
        If ComboBoxSupplyType.SelectedItem IsNot Nothing Then
            ' No selection-change event fires when the form is shown, so the current item's pen is
            ' loaded explicitly.
            ComboBoxSupplyType_SelectedIndexChanged(Me, EventArgs.Empty)
        End If
    End Sub

    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        ' Store the pen being edited for the selected supply type first; pens are otherwise
        ' written back only when the drop-down opens or the selection changes, so the last edit would be lost.
        ComboBoxSupplyType_DropDown(Me, Nothing)
        My.Settings.BrushNodeSize = Me.nudBrushSize.Value
        My.Settings.BrushLandNode = UcBrushBuilderLand.theBrush.Color
        My.Settings.BrushSeaNode = UcBrushBuilderSea.theBrush.Color
        My.Settings.BrushShoreNode = UcBrushBuilderShore.theBrush.Color
        My.Settings.PenRoadColor = UcPenBuilderRoad.thePen.Color
        My.Settings.PenRoadSize = UcPenBuilderRoad.thePen.Width
        My.Settings.PenSealaneColor = UcPenBuilderSealane.thePen.Color
        My.Settings.PenSealaneSize = UcPenBuilderSealane.thePen.Width
        My.Settings.PenPipelineColor = UcPenBuilderPipeline.thePen.Color
        My.Settings.PenPipelineSize = UcPenBuilderPipeline.thePen.Width
        Dim theDouble As Double
        ' If the text does not parse, the previous setting is kept without any message.
        Dim success = Double.TryParse(TextBoxRiskZero.Text, theDouble)
        If success Then
            My.Settings.RiskZeroForUtilization = theDouble
        End If
        My.Settings.Save()
        If associatedMapControl Is Nothing Then
            Me.Close()
            Return
        End If
        associatedMapControl.PenRoad = UcPenBuilderRoad.thePen
        associatedMapControl.PenSeaLane = UcPenBuilderSealane.thePen
        associatedMapControl.PenPipeline = UcPenBuilderPipeline.thePen
        associatedMapControl.PensLogTree = Me.logNetPens
        associatedMapControl.NodeSize = Me.nudBrushSize.Value
        associatedMapControl.BrushLandNode = UcBrushBuilderLand.theBrush
        associatedMapControl.BrushSeaNode = UcBrushBuilderSea.theBrush
        associatedMapControl.BrushShoreNode = UcBrushBuilderShore.theBrush
        ' Redraws so the new pens and brushes become visible at once.
        associatedMapControl.redrawMap()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps the preview size in all three brush builders in step with the chosen node size.
    ''' </summary>
    Private Sub nudBrushSize_ValueChanged(sender As Object, e As EventArgs) Handles nudBrushSize.ValueChanged
        UcBrushBuilderLand.brushSize = nudBrushSize.Value
        UcBrushBuilderSea.brushSize = nudBrushSize.Value
        UcBrushBuilderShore.brushSize = nudBrushSize.Value
    End Sub
End Class
