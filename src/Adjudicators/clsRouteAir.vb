' Models an aircraft route flown directly between two units. Its distance is the great-circle
' distance between their locations, and its flow capacity is unlimited. Feasibility, round-trip
' time and fuel all come from that distance checked against a transport configuration. Every cost
' function returns positive infinity when the route is infeasible, so an infeasible air route
' never looks cheaper than a feasible one.
Namespace Adjudicators
Public Class clsRouteAir
    Inherits clsRouteBase
    Private c_originUnit As clsUnit
    Private c_destinationUnit As clsUnit

    Public Sub New()

        MyBase.New()

        ' Fixing the category to AIRCRAFT makes IsFeasible reject every configuration whose asset
        ' type is not an aircraft.
        e_transportCategory = Enumerations.clsEnumerations.eTransAssetCategory.AIRCRAFT

    End Sub
    Public Sub New(ByRef originUnit As clsUnit, ByRef destinationUnit As clsUnit)
        Me.New()

        c_originUnit = originUnit
        c_destinationUnit = destinationUnit

    End Sub

    ''' <summary>
    ''' Coordinate for the air-route destination.
    ''' </summary>
    Public Overrides ReadOnly Property Destination As clsCoordinate
        Get
            ' A missing unit yields Nothing, which Distance turns into infinity.
            If c_destinationUnit IsNot Nothing Then
                Return c_destinationUnit.Location
            Else
                Return Nothing
            End If
        End Get
    End Property
    Public Overrides ReadOnly Property Origin As clsCoordinate
        Get
            If c_originUnit IsNot Nothing Then
                Return c_originUnit.Location
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property IsFeasible(ByVal transportConfig As clsTransportationConfiguration) As Boolean
        Get
            ' The range check doubles the one-way distance: at distance 600 and MaxRange 1000,
            ' 1200 > 1000 fails, while 450 passes. Because RemainingFlow is infinite, its check
            ' never rejects an air route.
            If transportConfig.TransportationAssetType.Category <> TransportCategory Then
                Return False
            Else
                ' remember aircraft range requirements are half the total range
                If 2 * Distance > transportConfig.MaxRange Then
                    Return False

                ElseIf RemainingFlow <= 0 Then
                    Return False
                Else
                    Return True  'ASSUMPTION: Aircraft ignore arc exclusions
                End If

            End If

        End Get
    End Property

    Public Overrides ReadOnly Property RemainingFlow As Double
        Get
            Return Double.PositiveInfinity
        End Get
    End Property

    Public Overrides ReadOnly Property Distance As Double
        Get
            ' With an endpoint or its location missing, Distance is infinity, so 2 * Distance
            ' exceeds any finite MaxRange and every cost function returns infinity.
            If c_originUnit Is Nothing OrElse Origin Is Nothing Then Return Double.PositiveInfinity
            If c_destinationUnit Is Nothing OrElse Destination Is Nothing Then Return Double.PositiveInfinity

            Return Origin.greatCircleDistance(Destination)
        End Get
    End Property

    Public Overrides Function getRoundTripFuelExpended(transAsset As clsTransportationAssetType) As Double

        Return getRoundTripFuelExpended(transAsset.DefaultConfiguration)

    End Function

    Public Overrides Function getRoundTripFuelExpended(ByVal transAssetConfig As clsTransportationConfiguration) As Double
        If Not IsFeasible(transAssetConfig) Then Return Double.PositiveInfinity

        ' This test comes after feasibility, so an infeasible route still reports infinity while a
        ' feasible asset with no fuel type burns 0.
        If transAssetConfig.FuelType Is Nothing Then Return 0

        ' Round-trip fuel is twice the distance divided by efficiency: 500 distance at efficiency
        ' 4 gives 250.
        Return (2 * Distance) / transAssetConfig.FuelEfficiency

    End Function

    Public Overrides Function getRoundTripTransitTime(transAsset As clsTransportationAssetType) As Double

        Return getRoundTripTransitTime(transAsset.DefaultConfiguration)

    End Function

    Public Overrides Function getRoundTripTransitTime(ByVal transAssetConfig As clsTransportationConfiguration) As Double

        If Not IsFeasible(transAssetConfig) Then Return Double.PositiveInfinity

        ' A single average speed covers the whole leg: distance 500 at speed 250 gives 4 for the
        ' round trip.
        Return (2 * Distance) / transAssetConfig.AvgSpeed

    End Function
End Class
End Namespace
