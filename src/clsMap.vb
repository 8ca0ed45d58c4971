' Describes a map image and the latitude and longitude bounds it covers, starting with the bundled
' base map over the whole globe. Each bound setter raises mapCoordinatesChanged so listeners can
' react. When the bounds straddle ±180 the eastern bound is kept 360 higher so east stays
' numerically above west. Setting ImageFileName loads a new image from disk.
Imports System.ComponentModel
Public Class clsMap
    Inherits clsGameObject

    Public Sub New()
        c_image = My.Resources.baseMap
        d_southernLat = -90
        d_northernLat = 90
        d_easternLon = 180
        d_westernLon = -180
    End Sub

    Public Overrides ReadOnly Property className As String
        Get
            Return "clsMap"
        End Get
    End Property

    Public ReadOnly Property MapImage As Image
        Get
            Return c_image
        End Get
    End Property

    Public Property NorthernMostLatitude As Double
        Get
            Return d_northernLat
        End Get
        Set(value As Double)
            d_northernLat = value
            RaiseEvent mapCoordinatesChanged(Me, New EventArgs)
        End Set
    End Property

    Public Property SouthernMostLatitude As Double
        Get
            Return d_southernLat
        End Get
        Set(value As Double)

            d_southernLat = value
            RaiseEvent mapCoordinatesChanged(Me, New EventArgs)
        End Set
    End Property

    Public Property EasternMostLongitude As Double
        Get
            Return d_easternLon
        End Get
        Set(value As Double)
            'set the value before doing any conversions
            d_easternLon = value
            ' If the map straddles ±180, east is stored plus 360 so LongitudeExtent stays a plain
            ' subtraction; west 170 and east -170 stores 190, giving an extent of 20.
            If value < 0 AndAlso WesternMostLongitude > 0 Then
                d_easternLon = value + 360
            End If
            RaiseEvent mapCoordinatesChanged(Me, New EventArgs)
        End Set
    End Property

    Public Property WesternMostLongitude As Double
        Get
            Return d_westernLon
        End Get
        Set(value As Double)

            ' The same straddle rule from the other side: a positive western bound with a negative
            ' eastern bound pushes east up by 360, so east -170 then west 170 leaves east at 190.
            If value > 0 AndAlso EasternMostLongitude < 0 Then
                d_easternLon += 360
            End If
            d_westernLon = value
            RaiseEvent mapCoordinatesChanged(Me, New EventArgs)
        End Set
    End Property

    Public ReadOnly Property LatitudeExtent As Double
        Get
            Return Me.NorthernMostLatitude - Me.SouthernMostLatitude
        End Get
    End Property

    Public ReadOnly Property LongitudeExtent As Double
        Get
            ' Handles straddling bounds that were not shifted; west 170, east -170 gives 180 - 170
            ' + 10 = 20, the same as the shifted 190 - 170.
            If WesternMostLongitude > 0 AndAlso EasternMostLongitude < 0 Then
                Return 180 + EasternMostLongitude + (180 - WesternMostLongitude)
            Else
                Return EasternMostLongitude - WesternMostLongitude
            End If
        End Get
    End Property

    Private d_southernLat As Double
    Private d_westernLon As Double
    Private d_northernLat As Double
    Private d_easternLon As Double

    Public Property ImageFileName As String
        Get
            Return s_imageFileName
        End Get
        Set(value As String)
            ' A missing file throws ArgumentException naming the map and path, leaving the current
            ' image and file name unchanged.
            If IO.File.Exists(value) Then
                c_image = Image.FromFile(value)
                s_imageFileName = value
            Else
                Throw New ArgumentException(Name & ": Image file path was not found. (" & value & ")")
            End If
        End Set
    End Property


    Public ReadOnly Property ImageWidth As Integer
        Get
            ' Zero when no image is loaded.
            If c_image Is Nothing Then
                Return 0
            Else
                Return c_image.Width
            End If
        End Get
    End Property


    Public ReadOnly Property ImageHeight As Integer
        Get
            If c_image Is Nothing Then
                Return 0
            Else
                Return c_image.Height
            End If
        End Get
    End Property

    Private c_image As Image
    Private d_imageWidth As Double
    Private d_imageHeight As Double
    Private s_imageFileName As String

    Public Event mapCoordinatesChanged As EventHandler
End Class
