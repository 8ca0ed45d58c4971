' Stores log nodes keyed by Name for lookup by name or index. Unlike the other collections here it
' raises no events, and its InsertItem and RemoveItem overrides only pass through to the base
' class.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel

Namespace Collections
    Public Class clsLogNodeCollection
        Inherits KeyedCollection(Of String, clsLogNode)

        Protected Overrides Function GetKeyForItem(item As clsLogNode) As String
            Return item.Name
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As clsLogNode)
            MyBase.InsertItem(index, item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim logNode = Items(index)
            MyBase.RemoveItem(index)
        End Sub

        ''' <summary>
        ''' Adds one node at a time; a duplicate Name throws midway and leaves the earlier nodes
        ''' added.
        ''' </summary>
        Public Sub addRange(ByRef logNodes As clsLogNodeCollection)
            For Each logNode In logNodes
                Me.Add(logNode)
            Next
        End Sub
        Public Sub addRange(ByRef logNodes As List(Of clsLogNode))
            For Each logNode In logNodes
                Me.Add(logNode)
            Next
        End Sub
    End Class
End Namespace
