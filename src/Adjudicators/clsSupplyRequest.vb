' Represents one unit's demand for a single supply type, stamped with the unit's day when it is
' created, and tracks the deliveries made against it. The constructor copies the unit's supplying
' node for that type and looks up a priority from the unit's posture. All the fill overloads pass
' through one shared core that adds the delivered quantity and stores the delivery. The
' days-of-supply figures divide quantities by the per-day amount given at construction, and
' CompareTo orders requests by level first, then by priority.
Namespace Adjudicators

Public Class clsSupplyRequest
  Implements IComparable(Of clsSupplyRequest)


  Private c_requestingUnit As clsUnit
  Private c_supplyType As clsSupplyType
  Private d_requestedQuantity As Double
  Private i_day As Integer
  Private d_filled As Double = 0.0
  Private i_originationLevel As Integer
  Private d_priority As Double = 0.0 'lowest priority possible, greater priority later
  Private d_singleDayOfSupplyAmt As Double = 0.0
  Private c_supplyingLogNode As clsLogNode

  Private c_deliveries As New List(Of clsDelivery)

  ''' <summary>
  ''' Only the public constructor reaches this. Priority stays 0 when the unit has no posture or no
  ''' prioritization class, or when no entry matches. The first matching entry wins.
  ''' </summary>
  Private Sub New(ByRef requestingUnit As clsUnit, ByRef requestedType As clsSupplyType, ByVal quantity As Double, ByVal level As Integer)
    i_day = requestingUnit.Day
    c_requestingUnit = requestingUnit
    c_supplyingLogNode = requestingUnit.SupplyingLogNode(requestedType)
    c_supplyType = requestedType
    d_requestedQuantity = quantity
    i_originationLevel = level
    If c_requestingUnit.Posture IsNot Nothing AndAlso c_requestingUnit.PrioritizationClass IsNot Nothing Then
      For Each itm As clsSupplyPriority In c_requestingUnit.PrioritizationClass.Priorities
        ' Postures match by Name, while supply types match through Equals.
        If itm.Posture.Name = c_requestingUnit.Posture.Name AndAlso itm.SupplyType.Equals(SupplyType) Then
          d_priority = itm.Priority
          Exit For
        End If
      Next
    End If
  End Sub

  Public Sub New(ByRef customer As clsUnit, ByRef supplyType As clsSupplyType, ByVal quantity As Double, ByVal level As Integer, ByVal singleSupplyDayAmount As Double)
    ' The per-day amount is set after the chained constructor runs, so the base setup never sees
    ' it.
    Me.New(customer, supplyType, quantity, level)
    d_singleDayOfSupplyAmt = singleSupplyDayAmount
  End Sub

  Public ReadOnly Property Day As Integer
    Get
      Return i_day
    End Get
  End Property

  Public ReadOnly Property Customer As clsUnit
    Get
      Return c_requestingUnit
    End Get
  End Property

  Public ReadOnly Property Priority As Double
    Get
      Return d_priority
    End Get
  End Property

  Public Property SupplyingLogNode As clsLogNode
    Get
      Return c_supplyingLogNode
    End Get
    Set(ByVal value As clsLogNode)
      c_supplyingLogNode = value
    End Set
  End Property

  Public ReadOnly Property SupplyType As clsSupplyType
    Get
      Return c_supplyType
    End Get
  End Property

  ''' <summary>
  ''' Indicates the LOAD level at which this request originated
  ''' </summary>
  Public ReadOnly Property OriginationLevel As Integer
    Get
      Return i_originationLevel
    End Get
  End Property

  Public ReadOnly Property OriginalDemand As Double
    Get
      Return d_requestedQuantity
    End Get
  End Property

  Public ReadOnly Property CurrentDemand As Double
    Get
      ' Nothing caps the filled amount at the request, so this goes negative when deliveries
      ' exceed the original demand.
      Return d_requestedQuantity - d_filled
    End Get
  End Property

  Public ReadOnly Property AmountFilled As Double
    Get
      Return d_filled
    End Get
  End Property

  Public ReadOnly Property Deliveries As List(Of clsDelivery)
    Get
      ' This is the internal list itself, so items added through it do not change AmountFilled.
      Return c_deliveries
    End Get
  End Property

  Public Function getDeliveriesByTransport() As List(Of clsDeliveryByTransport)
    Dim deliveries As New List(Of clsDeliveryByTransport)
    For Each itm As clsDelivery In Me.c_deliveries
      ' Filters on the runtime type, so only deliveries of this class or a subclass are returned.
      If TypeOf itm Is clsDeliveryByTransport Then
        deliveries.Add(DirectCast(itm, clsDeliveryByTransport))
      End If
    Next
    Return deliveries
  End Function

  Public Function getPipelineDeliveries() As List(Of clsPipelineDelivery)
    Dim deliveries As New List(Of clsPipelineDelivery)
    For Each itm As clsDelivery In Me.c_deliveries
      If TypeOf itm Is clsPipelineDelivery Then
        deliveries.Add(DirectCast(itm, clsPipelineDelivery))
      End If
    Next
    Return deliveries
  End Function


  ''' <summary>
  ''' Returns the amount of days of supply associated with the original demand
  ''' </summary>
  Public ReadOnly Property OriginalDemandDOS As Double
    Get
      ' For example, an original demand of 30 with a per-day amount of 10 gives 3 days. A per-day
      ' amount of 0 gives 0 rather than dividing.
      If d_singleDayOfSupplyAmt <> 0 Then Return OriginalDemand / d_singleDayOfSupplyAmt
      Return 0
    End Get
  End Property

  Public ReadOnly Property CurrentDemandDOS As Double
    Get
      If d_singleDayOfSupplyAmt <> 0 Then Return CurrentDemand / d_singleDayOfSupplyAmt
      Return 0
    End Get
  End Property

  Public ReadOnly Property AmountFilledDOS As Double
    Get
      If d_singleDayOfSupplyAmt <> 0 Then Return AmountFilled / d_singleDayOfSupplyAmt
      Return 0
    End Get
  End Property

  Public ReadOnly Property SingleDOSAmount As Double
    Get
      Return d_singleDayOfSupplyAmt
    End Get
  End Property

  Public Overrides Function ToString() As String
    Return "Request from " & Customer.Name & " of " & OriginalDemand.ToString & " " & SupplyType.Name
  End Function

  ''' <summary>
  ''' Adds the delivered quantity to the amount of supply delivered and stores the delivery.
  ''' </summary>
  Public Sub fill(ByRef supplyDelivery As clsDeliveryByTransport)
    fill_core(supplyDelivery)
  End Sub

  Public Sub fill(ByRef pipeDelivery As clsPipelineDelivery)
    ' Throws before anything is recorded, so the filled amount and the delivery list stay
    ' unchanged.
    If Not pipeDelivery.Pipeline.ToUnit.Equals(Me.Customer) Then
      Throw New Exception("Pipeline " & pipeDelivery.Pipeline.Name & " attempted to deliver to wrong downstream unit.")
    End If
    fill_core(pipeDelivery)
  End Sub

  Public Sub fill(ByRef increment As clsScriptedIncrementDelivery)
    fill_core(increment)
  End Sub

  Private Sub fill_core(ByRef delivery As clsDelivery)
    ' A null delivery is ignored without any error, leaving the filled amount unchanged.
    If delivery Is Nothing Then Exit Sub
    d_filled += delivery.SupplyQuantity
    c_deliveries.Add(delivery)
  End Sub

  ''' <summary>
  ''' Asks the unit again at call time, so the result is whatever node the unit now reports for this
  ''' type. That may differ from the node captured at construction.
  ''' </summary>
  Public Sub returnToOriginalSupplyingLogNode()
    c_supplyingLogNode = c_requestingUnit.SupplyingLogNode(SupplyType)
  End Sub

  ''' <summary>
  ''' Lower origination levels sort first; within a level, higher priority sorts first. For example,
  ''' priorities 5 and 3 compare 3 against 5 for a negative result, so the priority-5 request comes ahead.
  ''' </summary>
  Public Function CompareTo(ByVal other As clsSupplyRequest) As Integer Implements IComparable(Of clsSupplyRequest).CompareTo
    If (Me.OriginationLevel - other.OriginationLevel) = 0 Then 'level taking precedence
      Return other.Priority.CompareTo(Priority) '(priority is opposite)
    Else
      ' For example, levels 1 and 3 give 1 - 3 = -2, so the level-1 request sorts ahead of the
      ' level-3 one.
      Return Me.OriginationLevel - other.OriginationLevel
    End If
  End Function


End Class
End Namespace
