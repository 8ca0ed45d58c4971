' Keeps maps keyed by Name and raises mapAdded or mapRemoved, with the map itself as sender, after
' each change made through Add, Insert, Remove or RemoveAt. Clear goes through ClearItems, which
' is not overridden, so it raises no mapRemoved events.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel

Namespace Collections
    Public Class clsMapCollection
        Inherits KeyedCollection(Of String, clsMap)

        Public Event mapRemoved As EventHandler
        Public Event mapAdded As EventHandler

        Protected Overrides Function GetKeyForItem(item As clsMap) As String
            Return item.Name
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As clsMap)
            MyBase.InsertItem(index, item)
            RaiseEvent mapAdded(item, New EventArgs)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim map = Items(index)
            MyBase.RemoveItem(index)
            RaiseEvent mapRemoved(map, New EventArgs)
        End Sub

        ''' <summary>
        ''' If the source holds A, B and C and B is already here, A is added, then the call throws
        ''' and C is never reached.
        ''' </summary>
        Public Sub addRange(ByRef maps As clsMapCollection)
            For Each map In maps
                Me.Add(map)
            Next
        End Sub
        Public Sub addRange(ByRef maps As List(Of clsMap))
            For Each map In maps
                Me.Add(map)
            Next
        End Sub

    End Class
End Namespace
