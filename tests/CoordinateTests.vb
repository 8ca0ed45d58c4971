''' <summary>
''' Checks clsCoordinate's great-circle distance in kilometres, its longitude wrapping and signed
''' longitude differences, and the data manager's search for arcs near a point.
''' </summary>
Public Class CoordinateTests

    <Fact>
    Public Sub GreatCircleDistanceFromLondonToParisIsInKilometres()
        Dim london As New clsCoordinate(-0.1278, 51.5074)
        Dim paris As New clsCoordinate(2.3522, 48.8566)
        Assert.InRange(london.greatCircleDistance(paris), 342.5, 344.5)
        Assert.Equal(0.0, paris.greatCircleDistance(New clsCoordinate(2.3522, 48.8566)))
    End Sub

    <Fact>
    Public Sub LongitudesStayWithinTheirRangeAndDifferByTheShorterWay()
        ' The constructor takes longitude first, and a longitude of 400 wraps by 360 to 40.
        Assert.Equal(40.0, New clsCoordinate(400, 0).Longitude)
        Assert.Equal(90.0, New clsCoordinate(0, 1, 0).Longitude, 9)
        Assert.Equal(20.0, clsCoordinate.longitudeArcDifference(10, -10))
        ' 169 minus -150 is 319, which wraps by 360 to -41, so the difference goes the shorter way
        ' across the 180 meridian.
        Assert.Equal(-41.0, clsCoordinate.longitudeArcDifference(169, -150))
    End Sub

    <Fact>
    Public Sub ArcSearchMeasuresToTheNearestPartOfTheArc()
        Dim dm = openGame()
        ' FRONT_ROAD runs from (32.0, -97.0) to (32.5, -98.0). Just off its middle it is found;
        ' beyond its western end only the distance to that end counts.
        Dim nearMiddle = dm.getArcsNearCoordinate(New clsCoordinate(-97.5, 32.3), 5)
        Assert.Contains(dm.Arcs("FRONT_ROAD"), nearMiddle)
        Dim pastEnd As New clsCoordinate(-99.0, 32.5)
        ' Past the western end the distance is to that end point alone, and one degree of
        ' longitude at latitude 32.5 is about 94 km.
        Assert.InRange(dm.Arcs("FRONT_ROAD").distanceFromPoint(pastEnd), 93.0, 95.0)
        ' A search limit of 50, below the roughly 94 km to the arc's nearest point, leaves
        ' FRONT_ROAD out.
        Assert.DoesNotContain(dm.Arcs("FRONT_ROAD"), dm.getArcsNearCoordinate(pastEnd, 50))
    End Sub

End Class
