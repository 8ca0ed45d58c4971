' Keeps supply prioritization classes keyed by Name and raises prioritizationClassAdded or
' prioritizationClassRemoved, with the class as sender, after each insert or removal. Handlers run
' after the change, so inside a removed handler the class is no longer found by its name.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel

Namespace Collections
    Public Class clsSupplyPrioritizationCollection
        Inherits KeyedCollection(Of String, clsSupplyPrioritizationClass)

        Public Event prioritizationClassRemoved As EventHandler
        Public Event prioritizationClassAdded As EventHandler

        Protected Overrides Function GetKeyForItem(item As clsSupplyPrioritizationClass) As String
            Return item.Name
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As clsSupplyPrioritizationClass)
            MyBase.InsertItem(index, item)
            RaiseEvent prioritizationClassAdded(item, New EventArgs)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            ' Read before the base removal, since that shifts later items and the index then
            ' points elsewhere.
            Dim prioritizationClass = Items(index)
            MyBase.RemoveItem(index)
            RaiseEvent prioritizationClassRemoved(prioritizationClass, New EventArgs)
        End Sub

        Public Sub addRange(ByRef prioritizationClasss As clsSupplyPrioritizationCollection)
            For Each prioritizationClass In prioritizationClasss
                Me.Add(prioritizationClass)
            Next
        End Sub
        ''' <summary>
        ''' Adds in list order; the first duplicate Name stops the loop with an exception.
        ''' </summary>
        Public Sub addRange(ByRef prioritizationClasss As List(Of clsSupplyPrioritizationClass))
            For Each prioritizationClass In prioritizationClasss
                Me.Add(prioritizationClass)
            Next
        End Sub

    End Class
End Namespace
