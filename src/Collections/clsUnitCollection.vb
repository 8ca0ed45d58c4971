' Keeps units keyed by Name and raises unitAdded or unitRemoved, with the unit as sender, after
' the base collection changes; Clear goes through ClearItems, which is not overridden, so it
' raises no removed events.
Option Explicit On
Option Strict On
Option Infer On

Imports System.Collections.ObjectModel

Namespace Collections
    Public Class clsUnitCollection
        Inherits ObjectModel.KeyedCollection(Of String, clsUnit)

        Event unitRemoved As EventHandler
        Event unitAdded As EventHandler

        Protected Overrides Function GetKeyForItem(ByVal item As clsUnit) As String
            Return item.Name
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As clsUnit)
            MyBase.InsertItem(index, item)
            RaiseEvent unitAdded(item, New EventArgs)
        End Sub
        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            ' Read first, since the base call shifts later units down into this index.
            Dim removedItem As clsUnit = Items(index)
            MyBase.RemoveItem(index)
            RaiseEvent unitRemoved(removedItem, New EventArgs)
        End Sub


        Public Sub addRange(ByRef units As clsUnitCollection)
            Dim i As clsUnit
            For Each i In units
                Me.Add(i)
            Next
        End Sub

        ''' <summary>
        ''' A unit whose Name is already present makes Add throw, stopping the loop with earlier
        ''' units kept.
        ''' </summary>
        Public Sub addRange(ByRef units As List(Of clsUnit))
            Dim unit As clsUnit

            For Each unit In units
                Me.Add(unit)
            Next
        End Sub
    End Class
End Namespace
