''' <summary>
''' Holds supply requirements keyed by supply type and posture, both matched by Name. A missing
''' entry means a requirement of zero.
''' </summary>
Public Class clsConsumptionClass
    Inherits clsGameObject
    Private c_requirements As List(Of clsConsumptionClassReqt)


    Public Sub New()
        c_requirements = New List(Of clsConsumptionClassReqt)
    End Sub

    Public Overrides ReadOnly Property className() As String
        Get
            Return "clsConsumptionClass"
        End Get
    End Property

    Public Property Requirements() As List(Of clsConsumptionClassReqt)
        Get
            Return c_requirements
        End Get
        Set(ByVal value As List(Of clsConsumptionClassReqt))
            c_requirements = value
        End Set
    End Property


    Public Function getSupplyTypes() As List(Of clsSupplyType)
        'Do not allow duplicate items in this set
        Dim supplyTypes As New List(Of clsSupplyType)
        Dim req As clsConsumptionClassReqt

        For Each req In c_requirements
            supplyTypes.Add(req.SupplyType)
        Next

        ' Distinct uses clsSupplyType's Equals and GetHashCode, not the Name match used by
        ' getRequirementObject.
        Return supplyTypes.Distinct.ToList
    End Function

    ''' <summary>
    ''' A zero quantity is never stored. Setting an existing entry to zero removes it, so
    ''' getRequirementAmount still returns 0 for it.
    ''' </summary>
    Public Sub addOrUpdateRequirement(ByVal supplyType As clsSupplyType, ByVal posture As clsPosture, _
                                                                                          ByVal qty As Double)

        Dim req As clsConsumptionClassReqt = getRequirementObject(supplyType, posture)

        If req Is Nothing Then
            'this is the first time that a requirement was specified for this consumption class.
            'A zero requirement is not stored.
            If qty = 0 Then Exit Sub

            'create it instead of assuming consumer and then combine supply quantities.
            req = New clsConsumptionClassReqt
            req.SupplyType = supplyType
            req.Posture = posture
            req.Requirement = qty

            c_requirements.Add(req)
        Else
            'when updating a requirement that already exists
            req.Requirement = qty
            If req.Requirement = 0 Then c_requirements.Remove(req)  'remove object if it no longer has requirement

        End If

    End Sub

    Public Function getRequirementAmount(ByVal supplytype As clsSupplyType, _
                                                                 ByVal posture As clsPosture) As Double

        Dim req As clsConsumptionClassReqt = getRequirementObject(supplytype, posture)
        If req Is Nothing Then
            Return 0
        Else
            Return req.Requirement
        End If

    End Function

    Private Function getRequirementObject(ByVal supplytype As clsSupplyType, _
                                                                 ByVal posture As clsPosture) As clsConsumptionClassReqt

        Dim req As clsConsumptionClassReqt

        For Each req In c_requirements
            ' Matches on names, not object identity, and returns the first hit.
            If (req.SupplyType.Name = supplytype.Name) And (req.Posture.Name = posture.Name) Then
                Return req
            End If
        Next

        Return Nothing

    End Function

End Class
