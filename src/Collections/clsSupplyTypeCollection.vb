' Keeps supply types keyed by Name and raises supplyTypeAdded or supplyTypeRemoved, passing the
' supply type as sender, after each insertion or removal. Both addRange overloads funnel into Add,
' so bulk loading raises one added event per item.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel

Namespace Collections
    Public Class clsSupplyTypeCollection
        Inherits KeyedCollection(Of String, clsSupplyType)

        Public Event supplyTypeRemoved As EventHandler
        Public Event supplyTypeAdded As EventHandler

        Protected Overrides Function GetKeyForItem(item As clsSupplyType) As String
            Return item.Name
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As clsSupplyType)
            MyBase.InsertItem(index, item)
            ' Fires after the base insert, so handlers already find the new supply type by its
            ' name.
            RaiseEvent supplyTypeAdded(item, New EventArgs)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim supplyType = Items(index)
            MyBase.RemoveItem(index)
            ' Fires after removal; the handler gets the removed supply type through the sender.
            RaiseEvent supplyTypeRemoved(supplyType, New EventArgs)
        End Sub

        Public Sub addRange(ByRef supplyTypes As clsSupplyTypeCollection)
            For Each supplyType In supplyTypes
                Me.Add(supplyType)
            Next
        End Sub
        Public Sub addRange(ByRef supplyTypes As List(Of clsSupplyType))
            For Each supplyType In supplyTypes
                Me.Add(supplyType)
            Next
        End Sub

    End Class
End Namespace
