''' <summary>
''' Single parsers on small files, run against the open sample game as parseConfigFile runs them.
''' </summary>
Public Class ParserTests

    Private Shared Function writeFile(ParamArray lines() As String) As String
        ' Each call writes a new temp file, so tests never share input.
        Dim path As String = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(path, lines)
        Return path
    End Function

    <Fact>
    Public Sub NodeParserReportsMissingAndNonNumericFieldsAndSkipsThoseRows()
        Dim dm = openGame()
        ' Rows are counted with the header as row 1, so NO_LAT is row 2 and BAD_LON row 3.
        dm.NodesFilename = writeFile("Name,Description,Latitude,Longitude,Domain", "NO_LAT,,,-97,LAND", "BAD_LON,,32,east,LAND", "GOOD,,32.25,-97.25,SEA")
        Dim errors As String = ""
        ' The parser adds each problem to errors and skips that row, while good rows such as GOOD
        ' are still added.
        Call New Parsers.clsNodeParser().parseNodeCSVFile(dm, errors)
        Assert.Contains("row 2 is missing the Latitude field", errors)
        Assert.Contains("east: Nodes defined on row 3 has a Longitude field that is not a number", errors)
        Assert.False(dm.Nodes.Contains("NO_LAT"))
        Assert.False(dm.Nodes.Contains("BAD_LON"))
        Assert.Equal(-97.25, dm.Nodes("GOOD").Longitude)
        Assert.Equal(Enumerations.clsEnumerations.eGameObjectDomain.SEA, dm.Nodes("GOOD").Domain)
    End Sub

    <Fact>
    Public Sub LogNodeScriptFieldsLandInTheScriptFromTheirDay()
        Dim dm = openGame()
        ' Each row gives a log node, a day, a field and one or two values, and a value set on a
        ' day holds for later days.
        dm.LogNodeScriptsFilename = writeFile("Log Node ID,Day,Field,Value",
            "DEPOT_LN,2,MAX STORAGE CAPACITY BY SUPPLY TYPE,FOOD,777",
            "DEPOT_LN,2,MAX DAILY DISTRIBUTION BY SUPPLY TYPE,AMMO,333",
            "DEPOT_LN,3,TRANSPORTATION ASSET QTY,SHIP,2",
            "DEPOT_LN,3,IS OPEN,FALSE")
        Dim errors As String = ""
        Call New Parsers.clsLogNodeScriptParser().parseLogNodeScriptCSVFile(dm, errors)
        Assert.Equal("", errors)
        Dim script = dm.LogNodes("DEPOT_LN").LogNodeScript
        ' Day 1 comes before the day 2 change, so it keeps the sample's 5000.
        Assert.Equal(5000.0, script.getStorageBySupplyType(1, dm.SupplyTypes("FOOD")))
        Assert.Equal(777.0, script.getStorageBySupplyType(4, dm.SupplyTypes("FOOD")))
        Assert.Equal(333.0, script.getThroughputBySupplyType(2, dm.SupplyTypes("AMMO")))
        Assert.Equal(2.0, script.getTransAssetQty(4, dm.TransAssetTypes("SHIP")))
        Assert.False(script.getIsOpenOverride(3))
    End Sub

    <Fact>
    Public Sub ARangeBeyondADaysTravelIsClampedAndTheAssetTypeKept()
        Dim dm = openGame()
        ' At an average speed of 12 for 24 hours a barge covers 288 km, less than the 300 km
        ' range, so the range is cut to 288.
        dm.TransAssetTypesFilename = writeFile("Name,Description,ConfigurationName,Category,Availability,Fuel Type,Fuel Efficiency,Average Speed,Max Range", "BARGE,River barge,STANDARD,VESSEL,24,FUEL,1,12,300")
        Dim errors As String = ""
        Parsers.clsTransAssetTypeParser.parseTransAssetTypeCSVFile(dm, errors)
        Assert.Contains("BARGE: Maximum range at average speed implies greater than 24 hour operations.", errors)
        Assert.Contains("Range set to 288km", errors)
        Assert.Equal(288.0, dm.TransAssetTypes("BARGE").Configurations.Single(Function(c) c.Name = "STANDARD").MaxRange)
    End Sub

    <Fact>
    Public Sub AnEmptyWeatherFileIsReported()
        Dim dm = openGame()
        ' With no lines at all there is no header of weather states.
        dm.WeatherFilename = writeFile()
        Dim errors As String = ""
        Call New Parsers.clsWeatherParser().parseWeatherCSVFile(dm, errors)
        Assert.Contains("First line of weather file must define weather states.", errors)
    End Sub

    <Fact>
    Public Sub ArcScriptOpenAndTrafficFieldsLandInTheScript()
        Dim dm = openGame()
        dm.ArcScriptsFilename = writeFile("Arc Name,Day,Field,Value", "PORT_ROAD,1,IS OPEN,FALSE", "PORT_ROAD,2,TRAFFIC CAPACITY,1234", "PORT_ROAD,3,IS OPEN,maybe", """PORT_ROAD""X,4,IS OPEN,TRUE", "PORT_ROAD,5")
        Dim errors As String = ""
        Call New Parsers.clsArcScriptParser().parseArcScriptCSVFile(dm, errors)
        Assert.Contains("maybe: Invalid true/false value for arc PORT_ROAD", errors)
        ' A line that cannot be split is named by its number and still counted.
        Assert.Contains("Line 5 is not valid and will be skipped.", errors)
        Assert.Contains("Arc script defined on row 6 does not have the minimum number of required fields", errors)
        ' The valid rows still apply despite the errors on the other rows.
        Assert.False(dm.Arcs("PORT_ROAD").Script.getIsOpen(1))
        Assert.Equal(1234.0, dm.Arcs("PORT_ROAD").Script.getTrafficLimit(2))
    End Sub

End Class
