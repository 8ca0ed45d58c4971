Imports LAWST.Collections

''' <summary>
''' A class that houses all of the operational changes that occur at nodes or arcs.
''' </summary>
''' <remarks>
''' There are five main classes:
''' 1. clsRouteScript
''' 2. clsArcScript
''' 3. clsLogNodeScript
''' 4. clsSourceNodeScript
''' 
''' The main difference between these classes is what kinds of events can happen at nodes and arcs.
''' 
''' The Minor operational changes, such as changes to supply and defense assets at a node, cannot occur in an clsArcScript.
''' 
''' Conversely, an clsArcScript does not allow major operational changes that happen to move through arcs. (such as disruptions and route changes)
''' </remarks>
Public Class clsLogNodeScript
#Region "Constructors"

    ''' <summary>
    ''' Days are indexed from 0; every per-day accessor throws for a day outside the arrays.
    ''' </summary>
    Public Sub New(numDays As Integer)
        initializeArrays(numDays)
    End Sub


#End Region

#Region "Methods"

    'a. Storage
    Public Function getStorageBySupplyType(day As Integer, supplyType As clsSupplyType) As Double
        If a_maxStorageBySupplyType(day).ContainsKey(supplyType) Then
            Return a_maxStorageBySupplyType(day)(supplyType)
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Remove before Add avoids a duplicate-key exception; a quantity of zero or less just clears
    ''' the entry, so a missing type and zero read alike.
    ''' </summary>
    Public Sub setStorageBySupplyType(day As Integer, supplyType As clsSupplyType, qty As Double)
        a_maxStorageBySupplyType(day).Remove(supplyType)
        If qty > 0 Then
            a_maxStorageBySupplyType(day).Add(supplyType, qty)
        End If

    End Sub
    ''' <summary>
    ''' Returns the stored dictionary itself, so changes made by the caller alter this day's plan.
    ''' </summary>
    Public Function getStorages(day As Integer) As Dictionary(Of clsSupplyType, Double)
        Return a_maxStorageBySupplyType(day)
    End Function

#End Region
    'b. Throughput
    Public Function getThroughputs(day As Integer) As Dictionary(Of clsSupplyType, Double)
        Return a_maxThroughputBySupplyType(day)
    End Function
    ''' <summary>
    ''' Stores the caller's dictionary as is; the positive-only rule of setThroughputBySupplyType is
    ''' not applied here.
    ''' </summary>
    Public Sub setThroughputs(day As Integer, thruputs As Dictionary(Of clsSupplyType, Double))
        a_maxThroughputBySupplyType(day) = thruputs
    End Sub
    Public Function getThroughputBySupplyType(day As Integer, supplyType As clsSupplyType) As Double
        If a_maxThroughputBySupplyType(day).ContainsKey(supplyType) Then
            Return a_maxThroughputBySupplyType(day)(supplyType)
        Else
            Return 0
        End If
    End Function

    Public Sub setThroughputBySupplyType(day As Integer, supplyType As clsSupplyType, qty As Double)
        a_maxThroughputBySupplyType(day).Remove(supplyType)
        If qty > 0 Then
            a_maxThroughputBySupplyType(day).Add(supplyType, qty)
        End If
    End Sub

    'c. Origin & Destination Background Flag
    Public Function getIsOpenOverride(day As Integer) As Boolean
        ' The stored Double starts at -1, so a day never set reads as True; True is stored as -1
        ' and False as 0.
        Return a_isOpenOverride(day) <> 0
    End Function
    Public Sub setIsOpenOverride(day As Integer, b As Boolean)
        a_isOpenOverride(day) = b
    End Sub


#Region "Transportation Assets"

    'd. Transportation Assets
    Public Function getTransAssetQty(day As Integer, transAssetType As clsTransportationAssetType) As Double
        If a_transportationAssets(day).Contains(transAssetType) Then
            Return a_transportationAssets(day)(transAssetType).Quantity
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Same rule as storage: a quantity of zero or less removes the asset type for that day.
    ''' </summary>
    Public Sub setTransAssetQty(day As Integer, transAssetType As clsTransportationAssetType, qty As Double)
        a_transportationAssets(day).Remove(transAssetType)
        If qty > 0 Then
            a_transportationAssets(day).Add(New clsTransAssetTypeDensity(transAssetType, qty))
        End If
    End Sub

    Public Function getTransAssets(day As Integer) As clsTransAssetRoster
        Return a_transportationAssets(day)
    End Function

    ''' <summary>
    ''' Keeps the roster reference, so later edits to that roster show up in this day.
    ''' </summary>
    Public Sub setTransAssets(day As Integer, assetQtys As clsTransAssetRoster)
        a_transportationAssets(day) = assetQtys
    End Sub

#End Region

#Region "Delete from root"

    ''' <summary>
    ''' Overwrites every day after fromTime up to GameDuration - 1 with copies of fromTime's flag,
    ''' assets, storage and throughput; GameDuration - 1 must lie within the size given to the
    ''' constructor.
    ''' </summary>
    Public Sub propagateScript(fromTime As Integer)
        If fromTime > clsMain.dataManager.GameDuration Or fromTime < 0 Then Exit Sub

        'set the value for the fromTime + 1 to contain the information from pTime
        For day As Integer = fromTime + 1 To clsMain.dataManager.GameDuration - 1
            'copy over isOpenOverride
            a_isOpenOverride(day) = a_isOpenOverride(fromTime)

            'copy over the newPostureSupplies
            a_transportationAssets(day) = New clsTransAssetRoster()
            ' New density objects for each day, so changing one day's quantity leaves the others
            ' alone.
            For Each transAsset In a_transportationAssets(fromTime)
                a_transportationAssets(day).Add(New clsTransAssetTypeDensity(transAsset.TransportationAssetType, transAsset.Quantity))
            Next

            a_maxStorageBySupplyType(day) = New Dictionary(Of clsSupplyType, Double)
            a_maxThroughputBySupplyType(day) = New Dictionary(Of clsSupplyType, Double)

            'storage
            For Each storage In a_maxStorageBySupplyType(fromTime)
                a_maxStorageBySupplyType(day).Add(storage.Key, storage.Value)
            Next

            'throughput
            For Each throughput In a_maxThroughputBySupplyType(fromTime)
                a_maxThroughputBySupplyType(day).Add(throughput.Key, throughput.Value)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Copies only the open flag; storage, throughput and assets of later days are left as they
    ''' are.
    ''' </summary>
    Public Sub propagateIsOpen(fromTime As Integer)
        If fromTime > clsMain.dataManager.GameDuration Or fromTime < 0 Then Exit Sub

        'set the value for the fromTime + 1 to contain the information from pTime
        For day As Integer = fromTime + 1 To clsMain.dataManager.GameDuration - 1
            'copy over isOpen
            a_isOpenOverride(day) = a_isOpenOverride(fromTime)

        Next
    End Sub

    Public Sub propagateSupplyInfo(fromTime As Integer)
        'NOTE: This should not be called directly by the View, or it could potentially cause duplicates.

        If fromTime > clsMain.dataManager.GameDuration Or fromTime < 0 Then Exit Sub

        'set the value for the fromTime + 1 to contain the information from pTime
        For day As Integer = fromTime + 1 To clsMain.dataManager.GameDuration - 1
            a_maxStorageBySupplyType(day) = New Dictionary(Of clsSupplyType, Double)
            a_maxThroughputBySupplyType(day) = New Dictionary(Of clsSupplyType, Double)

            'storage
            For Each storage In a_maxStorageBySupplyType(fromTime)
                a_maxStorageBySupplyType(day).Add(storage.Key, storage.Value)
            Next

            'throughput
            For Each throughput In a_maxThroughputBySupplyType(fromTime)
                a_maxThroughputBySupplyType(day).Add(throughput.Key, throughput.Value)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Unlike the other propagate methods, fromTime is not range-checked, so it must be a valid day
    ''' index.
    ''' </summary>
    Public Sub propagateTransAssetInfo(fromTime As Integer)
        'set the value for the fromTime + 1 to contain the information from pTime
        For day As Integer = fromTime + 1 To clsMain.dataManager.GameDuration - 1
            'copy over the newPostureSupplies
            a_transportationAssets(day) = New clsTransAssetRoster()
            For Each transAsset In a_transportationAssets(fromTime)
                a_transportationAssets(day).Add(New clsTransAssetTypeDensity(transAsset.TransportationAssetType, transAsset.Quantity))
            Next
        Next
    End Sub

#End Region

    ''' <summary>
    ''' ReDim takes an upper bound, so each array gets numDays + 1 slots; the loop fills days 0 to
    ''' numDays - 1.
    ''' </summary>
    Private Sub initializeArrays(numDays As Integer)
        'make variables arrays to hold the information chronologically
        ReDim a_maxStorageBySupplyType(numDays)
        ReDim a_maxThroughputBySupplyType(numDays)
        ReDim a_isOpenOverride(numDays)
        ReDim a_transportationAssets(numDays)

        'initialize the values of these new variables arrays
        For day As Integer = 0 To numDays - 1
            a_maxStorageBySupplyType(day) = New Dictionary(Of clsSupplyType, Double)
            a_maxThroughputBySupplyType(day) = New Dictionary(Of clsSupplyType, Double)
            a_transportationAssets(day) = New clsTransAssetRoster()
            a_isOpenOverride(day) = -1
        Next
    End Sub

#Region "Private Variables"
    'SUPPLY TYPES:
    
    Private a_maxStorageBySupplyType() As Dictionary(Of clsSupplyType, Double)
    Private a_maxThroughputBySupplyType() As Dictionary(Of clsSupplyType, Double)

    Private a_isOpenOverride() As Double

    'TRANSPORTATION ASSETS
    Private a_transportationAssets() As clsTransAssetRoster

#End Region

End Class
