''' <summary>
''' Editing a game: removal clean-up in clsDataManager, an edit control's own handlers, and a new
''' game from dialogNewGame, each saved and opened again.
''' </summary>
Public Class EditTests

    <Fact>
    Public Sub RemovingANodeOrASupplyTypeCleansUpWhatUsedIt()
        Dim dm = openGame()
        ' Removing a node from the collection also removes the arcs that end at it; of the
        ' sample's four arcs, the test expects only SEA_LANE to remain.
        dm.Nodes.Remove("DEPOT_NODE")
        Assert.Equal({"SEA_LANE"}, dm.Arcs.Select(Function(a) a.Name))

        Dim ammo = dm.SupplyTypes("AMMO")
        ' The supply type is removed by object, and the asserts below expect it to be cleared from
        ' consumption requirements, log node storage, asset configurations, unit resupply links
        ' and scripted sorties.
        dm.SupplyTypes.Remove(ammo)
        Assert.DoesNotContain(dm.ConsumptionClasses("BRIGADE").Requirements, Function(r) r.SupplyType.Name = "AMMO")
        Assert.Equal(0.0, dm.LogNodes("DEPOT_LN").LogNodeScript.getStorageBySupplyType(0, ammo))
        Assert.Equal(0.0, dm.TransAssetTypes("TRUCK").Configurations.First(Function(c) c.Name = "STANDARD")(ammo))
        Assert.Null(dm.Units("BDE_1").UnitScript.getSupplyingLogNodeBySupplyType(0, ammo))
        Assert.DoesNotContain(dm.ScriptedSorties, Function(s) s.SupplyType.Name = "AMMO")
        ' Both sample pipelines remain after AMMO is removed.
        Assert.Equal(2, dm.Pipelines.Count)
    End Sub

    <Fact>
    Public Sub AnArcTakesOnlyAModeThatItsNodesAllow()
        Dim dm = openGame()
        ' An arc with only Node1 set still rejects a mode, and the test expects ArgumentException
        ' for SEA.
        Dim halfDrawn As New clsArc With {.Node1 = dm.Nodes("DEPOT_NODE")}
        Assert.Throws(Of ArgumentException)(Sub() halfDrawn.Mode = Enumerations.clsEnumerations.eNetworkMode.SEA)
        Dim offshore As New clsArc("OFFSHORE", dm.Nodes("PORT_NODE"), dm.Nodes("SEA_POINT"))
        ' PORT_NODE is a SHORE node, and a highway to SEA_POINT is refused, so the mode is checked
        ' against the domains of both ends.
        Assert.Throws(Of ArgumentException)(Sub() offshore.Mode = Enumerations.clsEnumerations.eNetworkMode.HIGHWAY)
        Dim inland As New clsArc("INLAND", dm.Nodes("PORT_NODE"), dm.Nodes("DEPOT_NODE"))
        ' From the same port to the depot the sea mode is refused instead.
        Assert.Throws(Of ArgumentException)(Sub() inland.Mode = Enumerations.clsEnumerations.eNetworkMode.SEA)
    End Sub

    <Fact>
    Public Sub AUnitsSupplierChangedInItsEditControlAndPropagatedIsSaved()
        Dim dm = openGame()
        Dim edit As New ucUnitEditControl(False)
        ' The control's handlers are called by name through the invoke helper, in the order the
        ' form would use: data sources first, then populate with the unit.
        invoke(edit, "setDataSources")
        invoke(edit, "populate", dm.Units("BDE_2"))
        Dim grid As DataGridView = member(edit, "supplyTypeDataGridView")
        ' The supply type cell holds the clsSupplyType object itself, so the row is matched by
        ' reference with Is.
        Dim foodRow = grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("supplyType").Value Is dm.SupplyTypes("FOOD"))
        ' The supplying unit cell holds the log node's name as text, DEPOT_LN before the edit.
        Assert.Equal("DEPOT_LN", foodRow.Cells("supplyingUnit").Value)
        foodRow.Cells("supplyingUnit").Value = "PORT_LN"
        ' Setting a cell's Value in code does not end an edit, so CellEndEdit is raised by hand
        ' with the column and row of the changed cell.
        invoke(edit, "supplyTypeDataGridView_CellEndEdit", grid, New DataGridViewCellEventArgs(foodRow.Cells("supplyingUnit").ColumnIndex, foodRow.Index))
        ' Propagate carries the new supplier to later days; day 4 is the last of the sample's five
        ' days.
        invoke(edit, "btnPropagateResupply_Click", edit, EventArgs.Empty)
        Assert.Equal("PORT_LN", dm.Units("BDE_2").UnitScript.getSupplyingLogNodeBySupplyType(4, dm.SupplyTypes("FOOD")).Name)

        ' The game is saved into the folder that moveGameToTempFolder gives, and the returned
        ' configuration file is then opened as a second game.
        Dim savedConfig As String = moveGameToTempFolder(dm)
        dm.saveAllFiles()
        Dim again = openGame(savedConfig)
        ' Every day from 0 to 4 must keep PORT_LN after the round trip, not only the last one.
        For d = 0 To 4
            Assert.Equal("PORT_LN", again.Units("BDE_2").UnitScript.getSupplyingLogNodeBySupplyType(d, again.SupplyTypes("FOOD")).Name)
        Next
    End Sub

    <Fact>
    Public Sub ANewGameFromTheDialogIsSavedAndOpensAgain()
        ' Relative paths such as the map image below are resolved from the working folder that
        ' goToTopFolder sets.
        goToTopFolder()
        clsMain.createNewDataManager()
        ' A fresh folder under the temp path keeps runs from sharing files; the N format gives 32
        ' hex digits with no hyphens.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "lawst-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Using dialog As New dialogNewGame
            member(dialog, "txtName").Text = "Fresh"
            member(dialog, "txtFolder").Text = folder
            ' Clicking OK creates the game on clsMain.dataManager, which is read back below.
            invoke(dialog, "OK_Button_Click", dialog, EventArgs.Empty)
        End Using
        Dim dm = clsMain.dataManager
        Assert.Equal("Fresh", dm.GameName)
        ' A new game has no output folder; the results go to the test's own.
        dm.OutputDirectory = folder & "/"
        Dim map As New clsMap With {.Name = "Area"}
        map.ImageFileName = "tests/data/sample/images/theater.png"
        dm.Maps.Add(map)
        ' clsNode takes longitude before latitude, so 32.0 is the latitude checked after
        ' reopening.
        dm.Nodes.Add(New clsNode("CROSSING", -97.0, 32.0, Enumerations.clsEnumerations.eGameObjectDomain.LAND))
        dm.saveAllFiles()
        Dim errors As String = Nothing
        ' openGame answers any error window with btnAccept and returns its text in errors, so
        ' problems in the new game's files do not stop it from opening.
        Dim again = openGame(dm.ConfigurationFilename, "btnAccept", errors)
        Assert.Equal("Fresh", again.GameName)
        Assert.Equal(32.0, again.Nodes("CROSSING").Latitude)
        Assert.True(again.Maps.Contains("Area"))
    End Sub

    <Fact>
    Public Sub ConfigurationAcceptWritesTheMissingFilesAndOpensTheGame()
        goToTopFolder()
        clsMain.createNewDataManager()
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "lawst-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(folder)
        ' createNewGame only names the game and its folder; the asserts below expect the files to
        ' appear after Accept.
        clsMain.dataManager.createNewGame("Configured", folder)
        Using config As New frmEditConfiguration
            config.setDataSources(clsMain.dataManager)
            ' The form is shown so its controls are created and its handlers run as they do in the
            ' program.
            config.Show()
            member(config, "updownGameDuration").Value = 3
            ' The error window that Accept opens is modal, so its answer is queued before the
            ' click or the test would block.
            answerModalForm(Of frmErrorMessages)("btnAccept")
            invoke(config, "btnAccept_Click", config, EventArgs.Empty)
        End Using
        ' The configuration file takes the game's name with no extension, and the script files are
        ' written beside it.
        Assert.True(IO.File.Exists(folder & "/Configured"))
        Assert.True(IO.File.Exists(folder & "/unitScripts.csv"))
        Assert.Equal("Configured", clsMain.dataManager.GameName)
        Assert.Equal(3, clsMain.dataManager.GameDuration)
    End Sub

    <Fact>
    Public Sub ConfigurationAcceptSavesTheEditsAndTheMainWindowShowsTheReloadedGame()
        ' The sample is copied to a temp folder and saved there so the edits below never change
        ' the sample files.
        Dim savedConfig As String = moveGameToTempFolder(openGame())
        clsMain.dataManager.saveAllFiles()
        Dim form = openMainWindow(savedConfig)
        ' The configuration dialog is modal, so its answer and edits are queued before
        ' showConfigurationDialog opens it; the callback runs while it is open and first checks
        ' that the sample's start month, MAR, is shown.
        answerModalForm(Of frmEditConfiguration)("btnAccept", Sub(config)
                                                                   Assert.Equal("MAR", member(config, "comboStartMonth").Text)
                                                                   member(config, "updownGameDuration").Value = 7
                                                                   member(config, "comboStartMonth").SelectedItem = "JUN"
                                                                   member(config, "updownStartDate").Value = 15
                                                                   member(config, "comboMeasurementSystem").SelectedItem = Enumerations.clsEnumerations.eMeasurementSystem.CUSTOMARY
                                                                   ' Setting SelectedItem in code does not raise
                                                                   ' SelectionChangeCommitted, so the handler is raised
                                                                   ' by hand to apply the new measurement system.
                                                                   invoke(member(config, "comboMeasurementSystem"), "OnSelectionChangeCommitted", EventArgs.Empty)
                                                               End Sub)
        form.showConfigurationDialog()
        ' The main window must be enabled again once the dialog closes.
        Assert.True(form.Enabled)
        ' A duration of 7 gives days 0 to 6, and the new start shows as JUN 15.
        Assert.Equal("Day 0 of 6 (JUN 15)", member(form, "tstbCurrentDay").Text)
        Assert.Equal("Theater", member(form, "tsbComboMaps").Text)
        ' The saved configuration now holds the new start as a month and day pair.
        Assert.Contains("JUN,15", IO.File.ReadAllText(savedConfig))
        Assert.Equal(Enumerations.clsEnumerations.eMeasurementSystem.CUSTOMARY, clsMain.dataManager.MeasurementSystem)
        ' Leaving the dialog with no button, then with Cancel, must each re-enable the main window
        ' too.
        answerModalForm(Of frmEditConfiguration)(Nothing)
        form.showConfigurationDialog()
        Assert.True(form.Enabled)
        answerModalForm(Of frmEditConfiguration)("btnCancel")
        form.showConfigurationDialog()
        Assert.True(form.Enabled)
        closeMainWindow()
    End Sub

    <Fact>
    Public Sub TheObjectListShowsUnitsAndAddsAndDeletesTheLastRowOfItsLists()
        Dim form = openMainWindow()
        Dim list As ucGameObjectSummaryView = member(form, "uc_GameObjectSummaryView")
        Dim grid As DataGridView = member(list, "DataGridView1")
        ' Names are read from the grid on each call, since adding and deleting rows rebuilds it.
        Dim names = Function() grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Name").Value)).ToList()
        Dim addRow = Sub(name As String)
                         ' New opens a modal name box, so its only text box is filled and OK
                         ' pressed ahead of btnNew_Click.
                         answerModalForm(Of Form)("OK", Sub(box) descendants(box).OfType(Of TextBox).Single().Text = name)
                         invoke(list, "btnNew_Click", list, EventArgs.Empty)
                     End Sub
        Dim selectRow = Sub(name As String)
                            Dim row = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("Name").Value) = name)
                            grid.CurrentCell = row.Cells(0)
                            ' Setting CurrentCell in code does not raise CellClick, so the handler
                            ' is raised with the row's index so the list selects it.
                            invoke(list, "DataGridView1_CellClick", grid, New DataGridViewCellEventArgs(0, row.Index))
                        End Sub
        Dim deleteRow = Sub(name As String)
                            selectRow(name)
                            ' The delete confirmation is modal and is answered Yes before the
                            ' click.
                            answerModalForm(Of Form)("Yes")
                            invoke(list, "btnDelete_Click", list, EventArgs.Empty)
                        End Sub

        member(list, "comboGameObject").SelectedItem = "Unit"
        ' The sample's four units list the two log nodes first and the two other units last.
        Assert.Equal({True, True, False, False}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CBool(r.Cells("Is Logistics Node").Value)))
        ' The unit that New opened is deleted; a node deleted before the one shown leaves it on its own.
        addRow("X1")
        deleteRow("X1")
        ' After the added X1 is deleted, the edit panel shows BDE_2, the last unit row.
        Assert.Equal("BDE_2", member(form.currentEditControl, "lblName").Text)
        member(list, "comboGameObject").SelectedItem = "Node"
        selectRow("FRONT_NODE")
        ' FRONT_NODE is opened for editing before SEA_POINT is deleted.
        invoke(list, "btnEdit_Click", list, EventArgs.Empty)
        deleteRow("SEA_POINT")
        Dim latitude As TextBox = member(form.currentEditControl, "txtLatitude")
        latitude.Text = "33.3"
        ' Changing Text in code does not raise Validating, so it is raised by hand; the asserted
        ' latitude shows the edit reaches the data manager.
        invoke(latitude, "OnValidating", New System.ComponentModel.CancelEventArgs)
        Assert.Equal(33.3, clsMain.dataManager.Nodes("FRONT_NODE").Latitude)

        member(list, "comboGameObject").SelectedItem = "Supply Type"
        addRow("OIL")
        Assert.Contains("OIL", names())
        ' A new supply type opens its own edit control.
        Assert.Equal("OIL", member(form.currentEditControl, "lblName").Text)

        ' A new sortie, which has no name column, opens itself.
        member(list, "comboGameObject").SelectedItem = "Scripted Sortie"
        addRow("S4")
        ' The sortie edit control's binding source must sit on the sortie just added, the last in
        ' the collection.
        Assert.Same(clsMain.dataManager.ScriptedSorties.Last(), member(form.currentEditControl, "bs_scriptedSorties").Current)

        member(list, "comboGameObject").SelectedItem = "Posture"
        addRow("SCREEN")
        deleteRow("SCREEN")
        ' SYSTEM GENERATED stays first among the postures, and once SCREEN is gone the panel shows
        ' DEFEND, the new last row.
        Assert.Equal({"SYSTEM GENERATED", "ATTACK", "DEFEND"}, names())
        Assert.Equal("DEFEND", member(form.currentEditControl, "lblName").Text)

        member(list, "comboGameObject").SelectedItem = "Consumption Class"
        deleteRow("BRIGADE")
        ' BRIGADE is deleted once the confirmation is answered Yes.
        Assert.DoesNotContain("BRIGADE", names())
        closeMainWindow()
    End Sub

    <Fact>
    Public Sub EditControlsChangeOnlyWhatTheUserChoosesAndTheirWarningsShow()
        Dim form = openMainWindow()
        Dim dm = clsMain.dataManager
        Dim line = dm.Pipelines("PORT_LINE")
        invoke(form, "populateInfoPanel", CType(line, clsGameObject))
        ' DoEvents lets messages queued while the edit control was built run before its values are
        ' read.
        Application.DoEvents()
        Assert.Equal("PORT_LN", line.FromLogNode.Name)
        ' The sample's PORT_LINE runs from PORT_LN to DEPOT_LN before the edit.
        Assert.Equal("DEPOT_LN", line.ToUnit.Name)
        Dim toUnit As ComboBox = member(form.currentEditControl, "comboToUnit")
        toUnit.SelectedItem = dm.Units("BDE_1")
        ' The handler is raised by hand, and it is what moves the pipeline's destination from
        ' DEPOT_LN to BDE_1.
        invoke(form.currentEditControl, "comboToUnit_SelectedIndexChanged", toUnit, EventArgs.Empty)
        Assert.Equal("BDE_1", line.ToUnit.Name)

        invoke(form, "populateInfoPanel", CType(dm.Units("BDE_1"), clsGameObject))
        Dim consumption As ComboBox = member(form.currentEditControl, "comboConsumptionClass")
        consumption.SelectedItem = dm.ConsumptionClasses("DEPOT")
        ' The consumption class is applied when the committed selection is raised, not when
        ' SelectedItem is set.
        invoke(consumption, "OnSelectionChangeCommitted", EventArgs.Empty)
        Assert.Equal("DEPOT", dm.Units("BDE_1").ConsumptionClass.Name)
        Dim strength As TextBox = member(form.currentEditControl, "txtStrength")
        strength.Text = "1.5"
        invoke(strength, "OnValidating", New System.ComponentModel.CancelEventArgs)
        ' A strength of 1.5 lies outside 0 to 1, so the box turns orange and the form's status
        ' label shows the error message with its parameter name.
        Assert.Equal(Color.Orange, strength.BackColor)
        Assert.Equal("Strength must be between 0 and 1. Parameter name: Strength", member(form, "StatusLabelWarning").Text)
        ' A log node's unit fields warn through the log node's control.
        invoke(form, "populateInfoPanel", CType(dm.Units("DEPOT_LN"), clsGameObject))
        ' The latitude box is nested inside the log node's control, so it is found among all its
        ' descendants rather than as a direct member.
        Dim latitude As TextBox = descendants(form.currentEditControl).First(Function(c) c.Name = "txtLatitude")
        latitude.Text = "abc"
        invoke(latitude, "OnValidating", New System.ComponentModel.CancelEventArgs)
        ' Text that does not parse as a Double is reported quoting the text itself.
        Assert.Equal("abc is not a valid value for Double. Parameter name: value", member(form, "StatusLabelWarning").Text)

        invoke(form, "populateInfoPanel", CType(dm.ScriptedSorties(2), clsGameObject))
        ' One press of the day box's up button must reach the sortie's Day, which the test expects
        ' to become 2.
        member(form.currentEditControl, "nudDay").UpButton()
        Assert.Equal(2, dm.ScriptedSorties(2).Day)

        invoke(form, "populateInfoPanel", CType(dm.Nodes("PORT_NODE"), clsGameObject))
        ' Pressing Move asks in the status label for the node's new location on the map.
        invoke(form.currentEditControl, "ButtonMove_Click", form.currentEditControl, EventArgs.Empty)
        Assert.Equal("Click the new location on the map.", member(form, "StatusLabelWarning").Text)
        closeMainWindow()
    End Sub

    <Fact>
    Public Sub EachKindOfObjectOpensItsEditControlWithItsValues()
        Dim form = openMainWindow()
        Dim dm = clsMain.dataManager
        ' Each kind of game object is paired with the name of the edit control type the form must
        ' open for it.
        Dim objects As New Dictionary(Of clsGameObject, String) From {
            {dm.Arcs("FRONT_ROAD"), "ucArcEditControl"}, {dm.Maps("Port"), "ucMapEditControl"},
            {dm.Nodes("PORT_NODE"), "ucNodeEditControl"}, {dm.Units("BDE_1"), "ucUnitEditControl"},
            {dm.Units("DEPOT_LN"), "ucLogNodeEditControl"}, {dm.Pipelines("HILL_LINE"), "ucPipelineEditControl"},
            {dm.ConsumptionClasses("BRIGADE"), "ucConsumptionClassEditControl"}, {dm.Postures("DEFEND"), "ucPostureEditControl"},
            {dm.SupplyPrioritizationClasses("MAIN_EFFORT"), "ucPriorityClassEditControl"}, {dm.SupplyTypes("FUEL"), "ucSupplyTypeEditControl"},
            {dm.TransAssetTypes("SHIP"), "ucTransAssetTypeEditControl"}, {dm.ScriptedSorties(0), "ucScriptedSortieEditControl"},
            {dm.Weather, "ucWeatherEditControl"}}
        For Each entry In objects
            invoke(form, "populateInfoPanel", CType(entry.Key, clsGameObject))
            Application.DoEvents()
            ' The control is read from the form's currentEditControl member after each populate,
            ' since each call replaces it.
            Dim editControl As Control = member(form, "currentEditControl")
            Assert.Equal(entry.Value, editControl.GetType().Name)
            Dim texts = descendants(editControl).Select(Function(c) c.Text).ToList()
            ' Sorties and weather are skipped because their Name is not expected among the
            ' control's texts.
            If Not TypeOf entry.Key Is clsScriptedSortie AndAlso Not TypeOf entry.Key Is clsWeather Then Assert.Contains(entry.Key.Name, texts)
        Next
        closeMainWindow()
    End Sub

End Class
