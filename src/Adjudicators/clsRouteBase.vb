' Abstract base for transport routes. Subclasses supply the endpoints, distance, feasibility,
' remaining flow and round-trip costs. The base holds the category and distance fields that
' subclasses set, and adds an endpoint test and a default no-op traverse.
Namespace Adjudicators
Public MustInherit Class clsRouteBase

    ''' <summary>
    ''' Surface routes accumulate this as arcs are appended; air routes compute Distance directly
    ''' and leave it unused.
    ''' </summary>
    Protected d_distance As Double
    Protected e_transportCategory As Enumerations.clsEnumerations.eTransAssetCategory

    Public MustOverride ReadOnly Property Origin As clsCoordinate

    Public MustOverride ReadOnly Property Destination As clsCoordinate
    Public ReadOnly Property TransportCategory As Enumerations.clsEnumerations.eTransAssetCategory
        Get
            Return e_transportCategory
        End Get
    End Property

    ''' <summary>
    ''' Returns True when the coordinate equals either end, using Equals. Origin and Destination
    ''' must not be Nothing, since Equals is called on them.
    ''' </summary>
    Public Function terminates(ByVal coord As clsCoordinate) As Boolean

        If Origin.Equals(coord) OrElse Destination.Equals(coord) Then
            Return True
        Else
            Return False
        End If

    End Function
    Public MustOverride ReadOnly Property Distance As Double

    Public MustOverride ReadOnly Property IsFeasible(ByVal transportConfig As clsTransportationConfiguration) As Boolean

    Public MustOverride ReadOnly Property RemainingFlow As Double

    ''' <summary>
    ''' The default does nothing; surface routes override it to push traffic onto their arcs.
    ''' </summary>
    Public Overridable Sub traverse(ByRef trafficAmount As Double)

        ' do nothing

    End Sub

    Public MustOverride Function getRoundTripTransitTime(ByVal transAsset As clsTransportationAssetType) As Double

    Public MustOverride Function getRoundTripTransitTime(ByVal transAssetConfig As clsTransportationConfiguration) As Double

    Public MustOverride Function getRoundTripFuelExpended(ByVal transAssetConfig As clsTransportationConfiguration) As Double

    Public MustOverride Function getRoundTripFuelExpended(transAsset As clsTransportationAssetType) As Double
End Class
End Namespace
