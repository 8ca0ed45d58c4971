' Represents a quantity moved through a pipeline and, on commit, books it out of the request's
' supplying node, flows it through the pipeline, hands it to the request's customer and marks the
' request filled. The constructor records the pipeline's distance and source node. Commit reads
' the source node from the request rather than from this object.
Namespace Adjudicators
Public Class clsPipelineDelivery
    Inherits clsDelivery
    Private c_pipe As clsPipeline

    ''' <summary>
    ''' Fuel is always zero for a pipeline leg. Distance and supplying node are copied only when a
    ''' pipeline is given; otherwise they keep their defaults.
    ''' </summary>
    Public Sub New(ByRef pipeline As clsPipeline, ByVal amount As Double, priorDistance As Double, priorTime As Double, priorFuel As Double)
        d_supplyQuantityDelivered = amount

        d_fuelExpended = 0

        If pipeline IsNot Nothing Then
            d_distance = pipeline.Distance
            c_supplyingLogNode = pipeline.FromLogNode
        End If

        d_priorDistance = priorDistance
        d_priorTime = priorTime
        d_priorFuel = priorFuel
        c_pipe = pipeline
    End Sub

    Private c_supplyingLogNode As clsLogNode
    Public ReadOnly Property SupplyingLogNode As clsLogNode
        Get
            Return c_supplyingLogNode
        End Get
    End Property
    Public ReadOnly Property Pipeline As clsPipeline
        Get
            Return c_pipe
        End Get
    End Property

    Public Overrides Sub commit(ByRef fillingSupplyRequest As clsSupplyRequest)

        Dim supplyingLogNode As clsLogNode = fillingSupplyRequest.SupplyingLogNode
        Dim supplyType As clsSupplyType = fillingSupplyRequest.SupplyType

        supplyingLogNode.commitSupply(supplyType, Me.SupplyQuantity)

        Dim pipeline As clsPipeline = Me.Pipeline

        pipeline.flowProduct(Me.SupplyQuantity)

        ' Only distance accumulates across legs: a prior 120 plus a 30 pipeline gives 150. Time
        ' and fuel pass through unchanged because the pipeline adds nothing to them.
        fillingSupplyRequest.Customer.receiveSupply(supplyType, Me.SupplyQuantity, Me.PriorDistance + Me.Distance, Me.PriorTime + 0, Me.PriorFuelAvg + 0)

        fillingSupplyRequest.fill(Me)

    End Sub

End Class
End Namespace
