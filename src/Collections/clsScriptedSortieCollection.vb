Imports System.Collections.ObjectModel

Imports LAWST.Objects

Namespace Collections

    Public Class clsScriptedSortieCollection
        Inherits KeyedCollection(Of String, clsScriptedSortie)

#Region "Private Members"

        Private i_nextSortieID As Integer = 0
#End Region

#Region "New Methods"

        ''' <summary>
        ''' Adds a list of scripted sorties to this collection
        ''' </summary>
        ''' <param name="scriptedSorties"></param>
        ''' <remarks></remarks>
        Public Sub addRange(ByRef scriptedSorties As clsScriptedSortieCollection)
            For Each scriptedSortie As clsScriptedSortie In scriptedSorties
                Me.Add(scriptedSortie)
            Next scriptedSortie
        End Sub
        ''' <summary>
        ''' Adds a list of scripted sorties to this collection
        ''' </summary>
        ''' <param name="scriptedSorties"></param>
        ''' <remarks></remarks>
        Public Sub addRange(ByRef scriptedSorties As System.Collections.Generic.List(Of clsScriptedSortie))
            For Each scriptedSortie As clsScriptedSortie In scriptedSorties
                Me.Add(scriptedSortie)
            Next scriptedSortie
        End Sub

        Protected Overrides Function GetKeyForItem(ByVal item As clsScriptedSortie) As String
            Return item.Name
        End Function

#End Region

#Region "Events"

        ''' <summary>
        ''' Occurs when a scripted sortie is removed from the collection
        ''' </summary>
        ''' <remarks></remarks>
        Public Event scriptedSortieRemoved As EventHandler

        ''' <summary>
        ''' Occurs when a scripted sortie is added to the collection
        ''' </summary>
        ''' <remarks></remarks>
        Public Event scriptedSortieAdded As EventHandler

        ''' <summary>
        ''' The counter overwrites any Name the caller set, before the base insert reads the key, so
        ''' keys run "0", "1", "2"... in add order.
        ''' </summary>
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As clsScriptedSortie)
            item.Name = i_nextSortieID.ToString()
            ' Never decremented, so a sortie that is removed and added again gets a new key.
            Me.i_nextSortieID += 1
            MyBase.InsertItem(index, item)
            RaiseEvent scriptedSortieAdded(item, New EventArgs)
        End Sub

        ''' <summary>
        ''' Clear goes through ClearItems, not here, so clearing raises no removed events.
        ''' </summary>
        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            ' Read before the base removal, after which this index points at the next item.
            Dim removedItem As clsScriptedSortie = Me.Items(index)

            MyBase.RemoveItem(index)
            RaiseEvent scriptedSortieRemoved(removedItem, New EventArgs)
        End Sub
#End Region
    End Class
End Namespace
