' A delivery of a fixed quantity that involves no distance, time or fuel. Commit passes the
' quantity to the request's customer and fills the request, and it may succeed only once.
Namespace Adjudicators
Public Class clsScriptedIncrementDelivery
    Inherits clsDelivery

    Public Sub New(supplyQuantityDelivered As Double)

        d_distance = 0
        d_fuelExpended = 0
        d_supplyQuantityDelivered = supplyQuantityDelivered
        d_priorDistance = 0
        d_priorTime = 0
        d_priorFuel = 0

    End Sub

    Public Overrides Sub commit(ByRef fillingSupplyRequest As clsSupplyRequest)

        ' After a commit b_committed becomes -1, so any nonzero value blocks a repeat. A Nothing
        ' request leaves the delivery uncommitted.
        If b_committed <> 0 Then
            Throw New Exception("Attempted to commit an already committed delivery.")

        ElseIf fillingSupplyRequest Is Nothing Then
            ' can happen when units work together to combine a delivery so just do nothing

        Else

            Dim product As clsSupplyType = fillingSupplyRequest.SupplyType
            ' Zero distance, time and fuel are reported alongside the quantity.
            fillingSupplyRequest.Customer.receiveSupply(product, SupplyQuantity, 0, 0, 0)
            b_committed = -1

            fillingSupplyRequest.fill(Me)

        End If

    End Sub

End Class
End Namespace
