' Keeps transportation asset types keyed by Name and raises an added or removed event, with the
' affected item as sender, after the base collection changes. Add, Insert and both addRange
' overloads all go through InsertItem, so each item added raises one added event.
Option Explicit On
Option Strict On
Option Infer On

Imports System.Collections.ObjectModel

Namespace Collections
    Public Class clsTransAssetTypeCollection
        Inherits ObjectModel.KeyedCollection(Of String, clsTransportationAssetType)

        Event transAssetTypeRemoved As EventHandler
        Event transAssetTypeAdded As EventHandler

        Protected Overrides Function GetKeyForItem(ByVal item As clsTransportationAssetType) As String
            Return item.Name
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As clsTransportationAssetType)
            MyBase.InsertItem(index, item)
            RaiseEvent transAssetTypeAdded(item, New EventArgs)
        End Sub
        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            ' Read before the base removal, because after it this index holds the next item or is
            ' past the end.
            Dim removedItem As clsTransportationAssetType = Items(index)
            MyBase.RemoveItem(index)
            RaiseEvent transAssetTypeRemoved(removedItem, New EventArgs)
        End Sub


        ''' <summary>
        ''' Items are added one at a time, so a repeated Name makes Add throw partway and leaves the
        ''' earlier items added.
        ''' </summary>
        Public Sub addRange(ByRef transAssetTypes As clsTransAssetTypeCollection)
            Dim i As clsTransportationAssetType
            For Each i In transAssetTypes
                Me.Add(i)
            Next
        End Sub

        Public Sub addRange(ByRef transAssetTypes As List(Of clsTransportationAssetType))
            Dim transAssetType As clsTransportationAssetType

            For Each transAssetType In transAssetTypes
                Me.Add(transAssetType)
            Next
        End Sub
    End Class
End Namespace
