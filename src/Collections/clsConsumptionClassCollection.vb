' Keeps consumption classes keyed by Name and raises an event, with the item as sender, after each
' insert or removal. Both addRange overloads go through Add, so each item raises its own added
' event.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel

Namespace Collections
    Public Class clsConsumptionClassCollection
        Inherits KeyedCollection(Of String, clsConsumptionClass)

        Public Event consumptionClassRemoved As EventHandler
        Public Event consumptionClassAdded As EventHandler

        Protected Overrides Function GetKeyForItem(item As clsConsumptionClass) As String
            Return item.Name
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As clsConsumptionClass)
            MyBase.InsertItem(index, item)
            ' Raised only after the base insert succeeds; a duplicate Name makes the base throw,
            ' so no event fires for that item.
            RaiseEvent consumptionClassAdded(item, New EventArgs)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            ' Read before removal, since afterwards that index holds the next item or is out of
            ' range.
            Dim consumptionClass = Items(index)
            MyBase.RemoveItem(index)
            RaiseEvent consumptionClassRemoved(consumptionClass, New EventArgs)
        End Sub

        Public Sub addRange(ByRef consumptionClasses As clsConsumptionClassCollection)
            For Each consumptionClass In consumptionClasses
                Me.Add(consumptionClass)
            Next
        End Sub

        Public Sub addRange(ByRef consumptionClasses As IEnumerable(Of clsConsumptionClass))
            For Each consumptionClass In consumptionClasses
                Me.Add(consumptionClass)
            Next
        End Sub
    End Class
End Namespace
