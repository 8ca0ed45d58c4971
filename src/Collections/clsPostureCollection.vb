' Keeps postures keyed by Name and raises postureAdded or postureRemoved, sender being the
' posture, once the base collection has been updated.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel

Namespace Collections
    Public Class clsPostureCollection
        Inherits KeyedCollection(Of String, clsPosture)

        Public Event postureRemoved As EventHandler
        Public Event postureAdded As EventHandler

        Protected Overrides Function GetKeyForItem(item As clsPosture) As String
            Return item.Name
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As clsPosture)
            MyBase.InsertItem(index, item)
            RaiseEvent postureAdded(item, New EventArgs)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            ' Fetched first so the removed posture can be passed as sender after the base call
            ' drops it.
            Dim posture = Items(index)
            MyBase.RemoveItem(index)
            RaiseEvent postureRemoved(posture, New EventArgs)
        End Sub

        ''' <summary>
        ''' Each posture goes through Add, so a duplicate Name throws partway; postures added before
        ''' it stay and keep their added events.
        ''' </summary>
        Public Sub addRange(ByRef postures As clsPostureCollection)
            For Each posture In postures
                Me.Add(posture)
            Next
        End Sub
        Public Sub addRange(ByRef postures As List(Of clsPosture))
            For Each posture In postures
                Me.Add(posture)
            Next
        End Sub

    End Class
End Namespace
