''' <summary>
''' Pairs one supply type and one posture with the amount of that supply required, filled either by
''' the three-argument constructor or property by property. The empty constructor leaves both
''' references as Nothing and the requirement at zero.
''' </summary>
Public Class clsConsumptionClassReqt
    Public Sub New()
    End Sub

    Public Sub New(supplyType As clsSupplyType, posture As clsPosture, amountRequired As Double)
        c_supplyType = supplyType
        c_Posture = posture
        c_requirement = amountRequired
    End Sub

    Private c_supplyType As clsSupplyType
    Public Property SupplyType() As clsSupplyType
        Get
            Return c_supplyType
        End Get
        Set(ByVal value As clsSupplyType)
            c_supplyType = value
        End Set
    End Property
    Private c_Posture As clsPosture
    Public Property Posture() As clsPosture
        Get
            Return c_Posture
        End Get
        Set(ByVal value As clsPosture)
            c_Posture = value
        End Set
    End Property
    ''' <summary>
    ''' No range check, so zero or negative amounts are stored as given.
    ''' </summary>
    Private c_requirement As Double
    Public Property Requirement() As Double
        Get
            Return c_requirement
        End Get
        Set(ByVal value As Double)
            c_requirement = value
        End Set
    End Property

End Class
