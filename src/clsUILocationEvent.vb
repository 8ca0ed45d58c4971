''' <summary>
''' Event arguments wrapping one clsCoordinate, exposed whole or as its latitude and longitude,
''' which are read from the held coordinate on each access.
''' </summary>
Public Class clsUILocationEvent
    Inherits EventArgs

#Region "Private Members"
    Private c_coordinate As clsCoordinate
#End Region

#Region "Constructors"
    Public Sub New(ByVal coord As clsCoordinate)
        Me.c_coordinate = coord
    End Sub

#End Region

#Region "Properties"
    Public ReadOnly Property Coordinate()
        Get
            Return c_coordinate
        End Get
    End Property
    Public ReadOnly Property Latitude() As Double
        Get
            If Not c_coordinate Is Nothing Then
                Return c_coordinate.Latitude
            Else
                ' Nothing converts to 0.0 for a Double, so with no coordinate both getters report
                ' 0 rather than throwing.
                Return Nothing
            End If
        End Get
    End Property
    Public ReadOnly Property Longitude() As Double
        Get
            If Not c_coordinate Is Nothing Then
                Return c_coordinate.Longitude
            Else
                Return Nothing
            End If
        End Get
    End Property
#End Region
End Class
