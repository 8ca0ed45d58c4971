' Stores arcs keyed by each arc's Name and raises arcAdded or arcRemoved, with the arc as sender,
' whenever an item enters or leaves through the base collection's insert and remove paths.
Imports LAWST.GameObjects.Networks

Namespace Collections
Public Class clsArcCollection
    Inherits System.Collections.ObjectModel.KeyedCollection(Of String, clsArc)

    Public Event arcRemoved As EventHandler
    Public Event arcAdded As EventHandler
    Protected Overrides Function GetKeyForItem(ByVal item As clsArc) As String
        Return item.Name
    End Function
    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As clsArc)
        MyBase.InsertItem(index, item)
        RaiseEvent arcAdded(item, New System.EventArgs)
    End Sub
    Protected Overrides Sub RemoveItem(ByVal index As Integer)
        ' The arc is read before the base removal, because afterwards that index no longer holds
        ' it.
        Dim thisArc As clsArc = Me.Items(index)
        MyBase.RemoveItem(index)
        RaiseEvent arcRemoved(thisArc, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' A repeated Name makes Add throw partway through, and the arcs added before it stay in the
    ''' collection.
    ''' </summary>
    Public Sub addRange(ByRef arcs As clsArcCollection)
        Dim thisArc As clsArc
        For Each thisArc In arcs
            Me.Add(thisArc)
        Next
    End Sub

    Public Sub addRange(ByRef arcs As List(Of clsArc))
        Dim thisArc As clsArc
        For Each thisArc In arcs
            Me.Add(thisArc)
        Next
    End Sub

End Class
End Namespace
