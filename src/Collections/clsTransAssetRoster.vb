Option Explicit On
Option Strict On
Option Infer On

Imports System.Collections.ObjectModel

Namespace Collections
    ''' <summary>
    ''' One density entry per transport asset type, keyed by the type object itself. Adding a second
    ''' entry for the same type throws ArgumentException.
    ''' </summary>
    Public Class clsTransAssetRoster
        Inherits KeyedCollection(Of clsTransportationAssetType, clsTransAssetTypeDensity)

        'This indexing system is slow, but it is only called when creating supplies for free,
        'a step only done in the initialization of the game or when new supplies and/or transportation asset
        'types are discovered or created.

        Protected Overrides Function GetKeyForItem(ByVal item As clsTransAssetTypeDensity) As clsTransportationAssetType
            Return item.TransportationAssetType
        End Function

        ''' <summary>
        ''' Calls reset on every entry and keeps the entries themselves.
        ''' </summary>
        Public Sub resetUsage() 'move short tons only
            Dim item As clsTransAssetTypeDensity
            For Each item In Me
                item.reset()
            Next
        End Sub

    End Class
End Namespace
