Namespace Functions
Public Class clsMathFunctions
    ''' <summary>
    ''' Mean radius of the Earth, so that distances come out in kilometres.
    ''' </summary>
    Public Const EARTH_RADIUS_KM As Double = 6371.0

    Public Shared Function degreesToRadians(ByVal degrees As Double) As Double
        Return degrees * Math.PI / 180.0
    End Function

    Public Shared Function radiansToDegrees(ByVal radians As Double) As Double
        Return radians * 180.0 / Math.PI
    End Function

    ''' <summary>
    ''' Haversine distance in km between two points given in radians, latitude before longitude.
    ''' </summary>
    Public Shared Function greatCircleDistance(ByVal lat1 As Double, ByVal lon1 As Double, ByVal lat2 As Double, ByVal lon2 As Double) As Double
        Dim a As Double = Math.Sin((lat2 - lat1) / 2) ^ 2 + Math.Cos(lat1) * Math.Cos(lat2) * Math.Sin((lon2 - lon1) / 2) ^ 2
        Return 2 * EARTH_RADIUS_KM * Math.Asin(Math.Min(1.0, Math.Sqrt(a)))
    End Function

    ''' <summary>
    ''' Distance in km from point to the great circle arc between endPoint1 and endPoint2, all
    ''' given as unit vectors. Where the point's nearest place on the circle lies outside the arc,
    ''' the nearer end point counts.
    ''' </summary>
    Public Shared Function distanceGreatCircleArcToPoint(ByVal endPoint1 As Double(), ByVal endPoint2 As Double(), ByVal point As Double()) As Double
        Dim toEnd1 As Double = angleBetween(endPoint1, point)
        Dim toEnd2 As Double = angleBetween(endPoint2, point)
        Dim normal As Double() = crossProduct(endPoint1, endPoint2)
        If Math.Sqrt(dotProduct(normal, normal)) < 0.000000000001 Then Return EARTH_RADIUS_KM * Math.Min(toEnd1, toEnd2)
        normal = unitVector(normal)
        ' The point's projection falls inside the arc when it lies on the inner side of both ends.
        If dotProduct(crossProduct(endPoint1, point), normal) >= 0 AndAlso dotProduct(crossProduct(point, endPoint2), normal) >= 0 Then
            Return EARTH_RADIUS_KM * Math.Abs(Math.Asin(Math.Max(-1.0, Math.Min(1.0, dotProduct(point, normal)))))
        End If
        Return EARTH_RADIUS_KM * Math.Min(toEnd1, toEnd2)
    End Function

    Private Shared Function angleBetween(ByVal vector1 As Double(), ByVal vector2 As Double()) As Double
        Dim cross As Double() = crossProduct(vector1, vector2)
        Return Math.Atan2(Math.Sqrt(dotProduct(cross, cross)), dotProduct(vector1, vector2))
    End Function

    Public Shared Function crossProduct(ByVal vector1 As Double(), ByVal vector2 As Double()) As Double()
        Return New Double() {vector1(1) * vector2(2) - vector1(2) * vector2(1), _
                             vector1(2) * vector2(0) - vector1(0) * vector2(2), _
                             vector1(0) * vector2(1) - vector1(1) * vector2(0)}
    End Function

    Public Shared Function dotProduct(ByVal vector1 As Double(), ByVal vector2 As Double()) As Double
        Return vector1(0) * vector2(0) + vector1(1) * vector2(1) + vector1(2) * vector2(2)
    End Function

    Public Shared Function unitVector(ByVal vector As Double()) As Double()
        Dim length As Double = Math.Sqrt(dotProduct(vector, vector))
        Return New Double() {vector(0) / length, vector(1) / length, vector(2) / length}
    End Function

    ''' <summary>
    ''' Colour for a risk score: green at 0 or below, yellow at 0.5, red at 1 or above.
    ''' </summary>
    Public Shared Function riskColor(ByVal riskScore As Double) As Color
        Dim score As Double = Math.Max(0.0, Math.Min(1.0, riskScore))
        If Double.IsNaN(riskScore) Then score = 0
        Return Color.FromArgb(CInt(255 * Math.Min(1.0, 2 * score)), CInt(255 * Math.Min(1.0, 2 * (1 - score))), 0)
    End Function
End Class
End Namespace
