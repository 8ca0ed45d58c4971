' Keeps nodes keyed by Name, raising nodeAdded or nodeRemoved with the node as sender once the
' base collection has changed. Replacing an entry through the indexer goes through SetItem, which
' is not overridden, so it raises neither event.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel

Namespace Collections
    Public Class clsNodeCollection
        Inherits KeyedCollection(Of String, clsNode)

        Public Event nodeRemoved As EventHandler
        Public Event nodeAdded As EventHandler

        Protected Overrides Function GetKeyForItem(item As clsNode) As String
            Return item.Name
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As clsNode)
            MyBase.InsertItem(index, item)
            RaiseEvent nodeAdded(item, New EventArgs)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim node = Items(index)
            MyBase.RemoveItem(index)
            RaiseEvent nodeRemoved(node, New EventArgs)
        End Sub

        Public Sub addRange(ByRef nodes As clsNodeCollection)
            For Each node In nodes
                Me.Add(node)
            Next
        End Sub
        ''' <summary>
        ''' Accepts any sequence of nodes; each passes through Add, so one nodeAdded event fires per
        ''' node added.
        ''' </summary>
        Public Sub addRange(ByRef nodes As IEnumerable(Of clsNode))
            For Each node In nodes
                Me.Add(node)
            Next
        End Sub
    End Class
End Namespace
