''' <summary>
''' The map control in the main window: picking objects with the object menu and the toolbar's
''' map modes.
''' </summary>
Public Class MapTests

    Private Shared Function itemNames(ByVal menu As ContextMenuStrip) As List(Of String)
        Return menu.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToList()
    End Function

    <Fact>
    Public Sub TheObjectMenuListsWhatLiesAtAClickOrAUnitAndOpensTheChosenObject()
        Dim form = openMainWindow()
        Dim dm = clsMain.dataManager
        Dim map = form.MapControl
        Dim menu As ContextMenuStrip = member(map, "cmuGobSelect")

        ' A left click where SEA_LANE ends at SEA_POINT lists both to pick from.
        Dim seaPoint As Point = invoke(map, "coordinateToPixel", dm.Nodes("SEA_POINT").Location)
        invoke(map, "panelMap_MouseClick", member(map, "panelMap"), New MouseEventArgs(MouseButtons.Left, 1, seaPoint.X, seaPoint.Y, 0))
        Assert.True(menu.Visible)
        Assert.Equal({"SEA_POINT", "SEA_LANE"}, itemNames(menu))
        menu.Items(1).PerformClick()
        Assert.Equal("SEA_LANE", member(form.currentEditControl, "lblName").Text)
        menu.Close()

        ' A right-click on a unit's icon lists what lies around the unit.
        Dim icon = dm.Units("BDE_1").Icon
        Assert.Same(menu, icon.ContextMenuStrip)
        invoke(menu, "SetSourceControl", icon)
        menu.Show(icon, Point.Empty)
        Assert.Contains("BDE_1", itemNames(menu))
        menu.Close()
        ' A click on a unit's icon opens the unit in place of what was open.
        dm.Units("BDE_2").Icon.PerformClick()
        Assert.Equal({"BDE_2"}, CType(member(form, "tabPageEdit"), TabPage).Controls.Cast(Of Control).Select(Function(c) member(c, "lblName").Text))

        ' Select ends measuring.
        invoke(form, "tsbMeasure_Click", form, EventArgs.Empty)
        Assert.Equal(Enumerations.clsEnumerations.eMapMode.MEASURE, map.MapMode)
        invoke(form, "ToolStripButton1_Click", form, EventArgs.Empty)
        Assert.Equal(Enumerations.clsEnumerations.eMapMode.SELECTION, map.MapMode)
        Assert.False(CType(member(form, "tsbMeasure"), ToolStripButton).Checked)

        ' Removing a map that is not shown leaves the shown one in place.
        dm.Maps.Remove("Port")
        Assert.Same(dm.Maps("Theater"), map.Map)
        closeMainWindow()
    End Sub

End Class
