' Represents a named map node with a location and a domain, built on clsGameObject's name and
' change notification. Longitude and Latitude read through Location, and setting either builds a
' fresh clsCoordinate and assigns it to Location, which notifies all three properties and raises
' locationHasChanged. Domain changes raise nodeDomainChanging, and a handler throwing
' ArgumentException rolls the value back. Arc lookup and distances read the data manager's arcs
' and the coordinate's great-circle math.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices

Public Class clsNode
    Inherits clsGameObject

    Public Overrides ReadOnly Property className As String
        Get
            Return "clsNode"
        End Get
    End Property

#Region "Constructors"

    Public Event nodeDomainChanging As EventHandler

    Public Sub New(name As String, longitude As Double, latitude As Double, domain As Enumerations.clsEnumerations.eGameObjectDomain)
        Me.New(name, New clsCoordinate(longitude, latitude), domain)
    End Sub

    ''' <summary>
    ''' Writes fields directly, so no change events fire during construction.
    ''' </summary>
    Public Sub New(name As String, coordinate As clsCoordinate, domain As Enumerations.clsEnumerations.eGameObjectDomain)
        s_name = name
        Me.c_coordinate = coordinate
        e_domain = domain
    End Sub

    ''' <summary>
    ''' Goes through the setters, but no handler can be attached yet, so the raised events reach no
    ''' listener; the default point is longitude -90, latitude 0.
    ''' </summary>
    Public Sub New()
        Me.Domain = Enumerations.clsEnumerations.eGameObjectDomain.SEA
        Me.Location = New clsCoordinate(-90, 0)
        Me.Name = "" ' game object key
    End Sub

#End Region

#Region "Properties"

    Public Event locationHasChanged As EventHandler

    ''' <summary>
    ''' The coordinate on the map which defines the location of this node.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>
    ''' Note:
    ''' Setting this property directly modifies the script. Therefore, do not set this property unless the user
    ''' wants to permanently change the location of this node.
    ''' 
    ''' This property can be read without modification to the script.
    ''' </remarks>
    Public Property Location() As clsCoordinate
        Get
            Return c_coordinate
        End Get
        Set(ByVal value As clsCoordinate)
            ' Keeps the given instance itself, so later edits to that clsCoordinate change this
            ' node without raising any event.
            c_coordinate = value

            NotifyPropertyChanged("Location")


            NotifyPropertyChanged("Longitude")
            NotifyPropertyChanged("Latitude")
            RaiseEvent locationHasChanged(Me, New EventArgs)
        End Set
    End Property

    Public Property Longitude() As Double
        Get
            If Me.Location Is Nothing Then Return 0
            Return Me.Location.Longitude
        End Get
        Set(ByVal value As Double)
            ' A new coordinate is built rather than editing the current one, which may be shared;
            ' Location must not be Nothing here although the getter tolerates it, and Longitude
            ' ends up notified twice.
            Dim tempCoord As New clsCoordinate
            tempCoord.Longitude = value
            tempCoord.Latitude = Me.Location.Latitude
            Me.Location = tempCoord
            NotifyPropertyChanged("Longitude")
        End Set
    End Property

    Public Property Latitude() As Double
        Get
            If Me.Location Is Nothing Then Return 0
            Return Me.Location.Latitude
        End Get
        Set(ByVal value As Double)
            Dim tempCoord As New clsCoordinate
            ' Latitude is set first, so an out-of-range value throws before Location changes.
            tempCoord.Latitude = value
            tempCoord.Longitude = Me.Location.Longitude
            Me.Location = tempCoord
            NotifyPropertyChanged("Latitude")
        End Set
    End Property

    Public Property Domain() As Enumerations.clsEnumerations.eGameObjectDomain
        Get
            Return Me.e_domain
        End Get
        Set(ByVal value As Enumerations.clsEnumerations.eGameObjectDomain)
            Dim oldValue As Enumerations.clsEnumerations.eGameObjectDomain = e_domain
            ' The new value is stored before the event so handlers see it; on ArgumentException
            ' the old value returns and the exception is rethrown, and Finally notifies Domain
            ' either way.
            Try
                Me.e_domain = value
                RaiseEvent nodeDomainChanging(Me, New EventArgs)
            Catch ex As ArgumentException
                'old value was not overwritten
                Me.e_domain = oldValue
                Throw ex
            Finally
                NotifyPropertyChanged("Domain")
            End Try
        End Set
    End Property

#End Region

#Region "Methods"

    Public Function getConnectedArcs(dm As clsDataManager, openOnly As Boolean) As Collections.clsArcCollection
        Dim arcs As New Collections.clsArcCollection
        Dim arcEnum As IEnumerable(Of clsArc)
        If openOnly Then
            ' Arcs are matched by node Name, not reference, so nodes sharing a name share arcs;
            ' openOnly also requires IsOpen.
            arcEnum = From a As clsArc In dm.Arcs Where (a.Node1.Name = Me.Name Or a.Node2.Name = Me.Name) And a.IsOpen Select a
        Else
            arcEnum = From a As clsArc In dm.Arcs Where (a.Node1.Name = Me.Name Or a.Node2.Name = Me.Name) Select a
        End If

        arcs.addRange(arcEnum.ToList)

        Return arcs

    End Function

    Public Function distanceFrom(otherNode As clsNode) As Double
        Return distanceFrom(otherNode.Location)
    End Function

    ''' <summary>
    ''' Zero when both coordinates are exactly equal.
    ''' </summary>
    Public Function distanceFrom(coordinate As clsCoordinate) As Double
        Return Location.greatCircleDistance(coordinate)
    End Function

#End Region

#Region "Class Variables"

    Private c_coordinate As clsCoordinate
    Private e_domain As Enumerations.clsEnumerations.eGameObjectDomain

#End Region

End Class
