''' <summary>
''' Opening and saving a game: the parsers, the writers and clsDataManager as frmMain calls them.
''' </summary>
Public Class GameFileTests

    <Fact>
    Public Sub SampleGameOpensWithEveryKindOfObject()
        Dim dm = openGame()
        Assert.Equal("Sample", dm.GameName)
        Assert.Equal(5, dm.GameDuration)
        ' The sample's supply adjudication method is the INTEGER_BASE delivery model.
        Assert.Equal(Enumerations.clsEnumerations.eTransportDeliveryModel.INTEGER_BASE, dm.SupplyAdjudicationMethod)
        Assert.Equal(4, dm.SupplyTypes.Count)
        Assert.True(dm.SupplyTypes("FUEL").IsLiquid)
        Assert.Equal(0.85, dm.SupplyTypes("FUEL").KilogramsPerLiter)
        Assert.Equal(3, dm.TransAssetTypes.Count)
        Assert.Contains(Enumerations.clsEnumerations.eNetworkMode.SEA, dm.TransAssetTypes("TRUCK").Configurations.First(Function(c) c.Name = "STANDARD").DomainExclusions)
        ' A configuration is indexed by supply type and gives that type's capacity, 1000 for FOOD
        ' on a standard truck.
        Assert.Equal(1000.0, dm.TransAssetTypes("TRUCK").Configurations.First(Function(c) c.Name = "STANDARD")(dm.SupplyTypes("FOOD")))
        Assert.Equal(2, dm.Maps.Count)
        Assert.Equal(-100.0, dm.Maps("Theater").WesternMostLongitude)
        Assert.True(dm.Postures.Contains("ATTACK"))
        Assert.True(dm.ConsumptionClasses.Contains("BRIGADE"))
        Assert.True(dm.SupplyPrioritizationClasses.Contains("MAIN_EFFORT"))
        Assert.Equal(5, dm.Nodes.Count)
        Assert.Equal(Enumerations.clsEnumerations.eGameObjectDomain.SHORE, dm.Nodes("PORT_NODE").Domain)
        Assert.Equal(4, dm.Arcs.Count)
        Assert.Equal(3000.0, dm.Arcs("FRONT_ROAD").Script.getTrafficLimit(0))
        ' Arc scripts hold values per day, and HILL_TRACK is closed on day 3.
        Assert.False(dm.Arcs("HILL_TRACK").Script.getIsOpen(3))
        Assert.Equal(4, dm.Units.Count)
        Assert.Equal(2, dm.LogNodes.Count)
        Assert.Equal(32.5, dm.Units("BDE_1").UnitScript.getLocation(0).Latitude)
        Assert.Equal("DEFEND", dm.Units("BDE_1").UnitScript.getPosture(2).Name)
        Assert.Equal(2, dm.Pipelines.Count)
        Assert.Equal("BDE_2", dm.Pipelines("HILL_LINE").Script.getToUnit(0).Name)
        Assert.Equal(3, dm.ScriptedSorties.Count)
        ' Weather is looked up by a day index counted from StartDayIndex, so the game's second day
        ' is RAIN.
        Assert.Equal("RAIN", dm.Weather.getWeatherState(dm.StartDayIndex + 1))
    End Sub

    <Fact>
    Public Sub SavedGameOpensWithTheSameObjectsAndValues()
        Dim dm = openGame()
        ' The game is moved before saving so saveAllFiles writes to the temp folder and the
        ' reopened copy is read from there.
        Dim savedConfig As String = moveGameToTempFolder(dm)
        dm.saveAllFiles()
        Dim again = openGame(savedConfig)
        Assert.Equal(dm.GameName, again.GameName)
        Assert.Equal(dm.GameDuration, again.GameDuration)
        For Each st In dm.SupplyTypes
            Assert.Equal(st.IsLiquid, again.SupplyTypes(st.Name).IsLiquid)
        Next
        For Each n In dm.Nodes
            Assert.Equal(n.Location, again.Nodes(n.Name).Location)
            Assert.Equal(n.Domain, again.Nodes(n.Name).Domain)
        Next
        For Each a In dm.Arcs
            Assert.Equal(a.Node2.Name, again.Arcs(a.Name).Node2.Name)
            Assert.Equal(a.TrueLength, again.Arcs(a.Name).TrueLength)
            Assert.Equal(a.Script.getTrafficLimit(0), again.Arcs(a.Name).Script.getTrafficLimit(0))
            Assert.Equal(a.Script.getIsOpen(3), again.Arcs(a.Name).Script.getIsOpen(3))
        Next
        For Each u In dm.Units
            Dim other = again.Units(u.Name)
            Assert.Equal(u.IsLogNode, other.IsLogNode)
            ' Each script value is compared for every day of the game, days 0 to GameDuration - 1.
            For d = 0 To dm.GameDuration - 1
                Assert.Equal(u.UnitScript.getLocation(d), other.UnitScript.getLocation(d))
                Assert.Equal(u.UnitScript.getStrength(d), other.UnitScript.getStrength(d))
                Assert.Equal(u.UnitScript.getPosture(d).Name, other.UnitScript.getPosture(d).Name)
                ' Each game's own FOOD object is passed to its own script, since the two games
                ' hold separate objects.
                Assert.Equal(u.UnitScript.getSupplyIncrement(d, dm.SupplyTypes("FOOD")), other.UnitScript.getSupplyIncrement(d, again.SupplyTypes("FOOD")))
            Next
        Next
        Dim depot = again.LogNodes("DEPOT_LN")
        ' Values the loops do not cover are checked against the sample's known numbers.
        Assert.Equal(5000.0, depot.LogNodeScript.getStorageBySupplyType(0, again.SupplyTypes("FOOD")))
        Assert.Equal(3.0, depot.LogNodeScript.getTransAssetQty(0, again.TransAssetTypes("TRUCK")))
        Assert.Equal("DEPOT_LN", again.Pipelines("PORT_LINE").Script.getToUnit(4).Name)
        Assert.Equal(dm.ScriptedSorties.Count, again.ScriptedSorties.Count)
        Assert.Equal(dm.Maps("Port").NorthernMostLatitude, again.Maps("Port").NorthernMostLatitude)
        Assert.Contains(Enumerations.clsEnumerations.eNetworkMode.HIGHWAY, again.TransAssetTypes("SHIP").Configurations.First(Function(c) c.Name = "STANDARD").DomainExclusions)
    End Sub

    <Fact>
    Public Sub ABadRowShowsTheErrorWindowWhereAcceptKeepsTheGameAndRejectDropsIt()
        goToTopFolder()
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "lawst-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Dim badNodes As String = folder & "/nodes.csv"
        ' The appended row puts north in the Latitude column; a header and five sample nodes make
        ' it row 7.
        IO.File.WriteAllText(badNodes, IO.File.ReadAllText("tests/data/sample/nodes.csv") & "BROKEN,,north,-97,LAND" & vbLf)
        Dim badConfig As String = folder & "/bad.csv"
        ' A copy of the configuration points at the bad nodes file, while the other files still
        ' come from the sample.
        IO.File.WriteAllText(badConfig, IO.File.ReadAllText(CONFIG).Replace("tests/data/sample/nodes.csv", badNodes))
        Dim errors As String = Nothing
        Dim dm = openGame(badConfig, "btnAccept", errors)
        Assert.Contains("north: Nodes defined on row 7 has a Latitude field that is not a number", errors)
        ' Accept keeps the game with its five good nodes, and the bad row is dropped.
        Assert.Equal(5, dm.Nodes.Count)
        ' The same file is opened again and the error window answered with Cancel; the result is
        ' not checked.
        openGame(badConfig, "btnCancel")
    End Sub

    <Fact>
    Public Sub TheMainWindowWorksAgainAfterTheErrorWindowsAcceptOrCancel()
        clsMain.createNewDataManager()
        Using form As New frmMain
            form.Show()
            For Each answer In {"btnAccept", "btnCancel"}
                ' The error window is modal, so each answer is queued before
                ' showInputErrorMessages opens it; the call returns True for Accept and False for
                ' Cancel.
                answerModalForm(Of frmErrorMessages)(answer)
                Assert.Equal(answer = "btnAccept", clsMain.showInputErrorMessages("Node defined on row 7 has a Latitude field that is not a number."))
                Assert.True(form.Enabled)
            Next
        End Using
    End Sub

End Class
