' Keeps a point as longitude and latitude in degrees and turns it into a unit vector on the sphere
' whenever distances or vector products are needed, handing the math to clsMathFunctions. The
' Longitude setter wraps values into -180 to 180 and the Latitude setter rejects values outside
' -90 to 90. The vector constructor derives both angles from a normalized x, y, z. Equality is
' exact on both angles, and the hash rounds them so equal points hash alike.
Imports LAWST.Functions

''' <summary>
''' The location of a point on a two-dimensional surface (typically a map)
''' </summary>
''' <remarks></remarks>
Public Class clsCoordinate
#Region "Class Properties"

    Public Sub New()
    End Sub

    Public Sub New(inLong As Double, inLat As Double)
        Me.Longitude = inLong
        Me.Latitude = inLat
    End Sub

    ''' <summary>
    ''' Normalizing first means any nonzero length gives the same point; latitude is the arcsine of
    ''' z and longitude is Atan2(y, x), so (0, 2, 0) becomes latitude 0, longitude 90. On the polar
    ''' axis longitude is fixed at zero, and both angles go straight into the backing fields,
    ''' skipping the setters.
    ''' </summary>
    Public Sub New(x As Double, y As Double, z As Double)
        Dim vector(2) As Double
        vector(0) = x
        vector(1) = y
        vector(2) = z

        'normalize the vector first since it could be in latitude and longitude
        vector = clsMathFunctions.unitVector(vector)

        d_latitude = clsMathFunctions.radiansToDegrees(Math.Asin(vector(2)))
        If vector(0) = 0 AndAlso vector(1) = 0 Then
            d_longitude = 0
        Else
            d_longitude = clsMathFunctions.radiansToDegrees(Math.Atan2(vector(1), vector(0)))
        End If
    End Sub

    Public Sub New(vector As Double())
        Me.New(vector(0), vector(1), vector(2))
    End Sub

    Public Overrides Function toString() As String
        Return Format(Longitude, "0.0000") & ", " & Format(Latitude, "0.0000")
    End Function

    Private d_longitude As Double
    Private d_latitude As Double
#End Region

    Public Property Longitude As Double
        Get
            Return d_longitude
        End Get
        Set(value As Double)
            ' VB Mod keeps the sign of the dividend, so one correction lands the value in -180 to
            ' 180: 190 gives -170, -200 gives 160, 540 gives 180.
            Dim normalizedVal As Double = value Mod 360
            If Math.Abs(normalizedVal) > 180 Then
                normalizedVal = normalizedVal - Math.Sign(normalizedVal) * 360
            End If
            d_longitude = normalizedVal
        End Set
    End Property

    Public Property Latitude As Double
        Get
            Return d_latitude
        End Get
        Set(value As Double)
            ' Out-of-range latitude is rejected rather than wrapped, unlike Longitude; -90 and 90
            ' themselves are allowed.
            If value > 90 OrElse value < -90 Then Throw New System.ArgumentException("Latitude cannot be greater than 90 degrees.", "clsCoordinate.Latitude")

            d_latitude = value
        End Set
    End Property

    Public Function greatCircleDistance(othCoordinate As clsCoordinate) As Double
        'easy case
        If Me.Equals(othCoordinate) Then Return 0

        'convert deg to rad
        Dim lat1 As Double = clsMathFunctions.degreesToRadians(Latitude)
        Dim lon1 As Double = clsMathFunctions.degreesToRadians(Longitude)
        Dim lat2 As Double = clsMathFunctions.degreesToRadians(othCoordinate.Latitude)
        Dim lon2 As Double = clsMathFunctions.degreesToRadians(othCoordinate.Longitude)
        Return clsMathFunctions.greatCircleDistance(lat1, lon1, lat2, lon2)

    End Function

    Public Function distanceToGreatCircleArc(endPoint1 As clsCoordinate, endpoint2 As clsCoordinate) As Double
        Return clsMathFunctions.distanceGreatCircleArcToPoint(endPoint1.convertToCartesian(), endpoint2.convertToCartesian(), Me.convertToCartesian())
    End Function

    Public Function convertToCartesian() As Double()
        Dim vector(2) As Double
        '3D coordinates
        Dim rho As Double
        Dim theta As Double

        rho = clsMathFunctions.degreesToRadians(Latitude)
        theta = clsMathFunctions.degreesToRadians(Longitude)

        ' Unit-sphere conversion: latitude 0, longitude 90 gives (0, 1, 0); latitude 90 gives (0,
        ' 0, 1) whatever the longitude.
        vector(0) = Math.Cos(theta) * Math.Cos(rho)
        vector(1) = Math.Sin(theta) * Math.Cos(rho)
        vector(2) = Math.Sin(rho)
        Return vector
    End Function

    Public Function crossProduct(othCoord As clsCoordinate) As Double()
        Dim thisVector() As Double = convertToCartesian()
        Dim othVector() As Double = othCoord.convertToCartesian()
        Return clsMathFunctions.crossProduct(thisVector, othVector)
    End Function

    Public Function dotProduct(othCoord As clsCoordinate) As Double
        Dim thisVector() As Double = convertToCartesian()
        Dim othVector() As Double = othCoord.convertToCartesian()
        Return clsMathFunctions.dotProduct(thisVector, othVector)
    End Function

    ''' <summary>
    ''' Returns longitude1 minus longitude2 in degrees, going the other way around across ±180 when
    ''' that is shorter, so the sign gives the direction.
    ''' </summary>
    Public Shared Function longitudeArcDifference(longitude1 As Double, longitude2 As Double) As Double

        longitude1 = longitude1 Mod 360
        longitude2 = longitude2 Mod 360

        If Math.Sign(longitude1) <> Math.Sign(longitude2) Then
            If longitude1 < 0 Then
                longitude1 += 360
            ElseIf longitude2 < 0 Then
                longitude2 += 360
            End If
        End If

        Dim arcDiff = longitude1 - longitude2

        'take the shorter path across the dateline (Ex: 169 to -150 (11 degrees))
        If Math.Abs(arcDiff - Math.Sign(arcDiff) * 360) < Math.Abs(arcDiff) Then
            Return arcDiff - Math.Sign(arcDiff) * 360
        Else
            Return arcDiff
        End If


    End Function

    ''' <summary>
    ''' Both angles must match exactly, so coordinates that differ only by rounding are unequal; an
    ''' object of any other runtime type, subclasses included, is never equal.
    ''' </summary>
    Public Overrides Function Equals(obj As Object) As Boolean
        If obj Is Nothing OrElse Not Me.GetType() Is obj.GetType Then
            Return False
        End If
        Dim p As clsCoordinate = DirectCast(obj, clsCoordinate)

        Return Latitude = p.Latitude And Longitude = p.Longitude
    End Function

    Private Function almostEquals(obj As Object) As Boolean
        If obj Is Nothing OrElse Not Me.GetType() Is obj.GetType Then
            Return False
        End If
        Dim p As clsCoordinate = DirectCast(obj, clsCoordinate)

        ' Each axis may differ by up to 0.00001 degrees.
        Return Math.Abs(Latitude - p.Latitude) <= 0.00001 And Math.Abs(Longitude - p.Longitude) <= 0.00001
    End Function

    Public Overrides Function GetHashCode() As Integer
        ' Equal coordinates round to the same whole degrees and so hash alike; latitude 10.4 with
        ' longitude 20.6 gives 10 Xor 21 = 31.
        Return CType(Math.Round(Latitude), Integer) Xor Math.Round(Longitude)
    End Function

End Class
