' Keeps pipelines keyed by Name so callers can fetch one by name, and raises pipelineAdded or
' pipelineRemoved with the pipeline as sender after each insertion or removal.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel

Namespace Collections
    Public Class clsPipelineCollection
        Inherits KeyedCollection(Of String, clsPipeline)

        Public Event pipelineRemoved As EventHandler
        Public Event pipelineAdded As EventHandler

        Protected Overrides Function GetKeyForItem(item As clsPipeline) As String
            ' The key is taken at insertion; renaming a pipeline later does not change the name it
            ' is found under.
            Return item.Name
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As clsPipeline)
            MyBase.InsertItem(index, item)
            RaiseEvent pipelineAdded(item, New EventArgs)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            ' Taken before the base removal, which shifts later items down one index.
            Dim pipeline = Items(index)
            MyBase.RemoveItem(index)
            RaiseEvent pipelineRemoved(pipeline, New EventArgs)
        End Sub

        Public Sub addRange(ByRef pipelines As clsPipelineCollection)
            For Each pipeline In pipelines
                Me.Add(pipeline)
            Next
        End Sub
        Public Sub addRange(ByRef pipelines As List(Of clsPipeline))
            For Each pipeline In pipelines
                Me.Add(pipeline)
            Next
        End Sub
    End Class
End Namespace
