' Binds the result viewer's grids to tables of the shared result data set on load, then keeps the
' request-detail views in step with the selected supply request. Tab captions show how many child
' rows the selected request has. The delivery-arc list is narrowed by a row filter whenever the
' current transport delivery or request changes. Each move of the form is copied to the main form.
Partial Public Class frmResultViewer
    Inherits System.Windows.Forms.Form

    Private Sub frmResultViewer_Load(sender As System.Object, _
                                     e As System.EventArgs) _
                                     Handles MyBase.Load

        '-------------------
        'Load the Data
        '-------------------
        Me.BindingSourceUnitHistory.DataSource = _
                                clsMain.dataManager.ResultDataSet.UnitHistory

        Me.BindingSourceLogSupply.DataSource = _
                                clsMain.dataManager.ResultDataSet.LognodeSupplyHistory


        Me.BindingSourceLogTrans.DataSource = _
                                clsMain.dataManager.ResultDataSet.LognodeTransportHistory

        Me.BindingSourceRequest.DataSource = _
                                clsMain.dataManager.ResultDataSet.SupplyRequests

        Me.BindingSourceTransDelivery.DataSource = _
                                clsMain.dataManager.ResultDataSet.TransportDeliveries

        Me.ArcHistoryBindingSource.DataSource = _
                                clsMain.dataManager.ResultDataSet.ArcHistory

        Me.PipelineHistoryBindingSource.DataSource = _
                                clsMain.dataManager.ResultDataSet.PipelineHistory

        ' Mono drops a relation DataMember that the designer sets before its source's DataSource,
        ' so the request-detail sources get theirs again once the requests are bound.
        Me.BindingSourceFKTransport.DataMember = "SupplyRequests_TransportDeliveries"
        Me.BindingSourceFKPipeline.DataMember = "FK_SupplyRequests_PipelineDeliveries"
        Me.BindingSourceFKScriptedIncrement.DataMember = "FK_SupplyRequests_ScriptedIncrementDeliveries"
        ' Chained to the deliveries by its relation this source crashes Mono's CurrencyManager, so
        ' it shows the DeliveryArcs table filtered to the selected delivery instead.
        Me.FKTransportDeliveriesDeliveryArcsBindingSource.DataSource = clsMain.dataManager.ResultDataSet.DeliveryArcs
        AddHandler BindingSourceFKTransport.CurrentChanged, AddressOf BindingSourceFKTransport_CurrentChanged
        ' Moving to another request also refilters the arcs, since the transport-delivery list is
        ' rebuilt for the new request.
        AddHandler BindingSourceRequest.PositionChanged, AddressOf BindingSourceFKTransport_CurrentChanged
        ' Applies the filter once at load, so the arc list starts narrowed to the first delivery,
        ' or empty if there is none.
        BindingSourceFKTransport_CurrentChanged(Nothing, Nothing)


    End Sub

    ''' <summary>
    ''' Despite its name this runs on PositionChanged; the counts come from the FK child sources,
    ''' which hold only rows related to the selected request.
    ''' </summary>
    Private Sub BindingSourceRequest_CurrentChanged(sender As Object, _
        e As EventArgs) Handles BindingSourceRequest.PositionChanged
        'Update Tab labels whenever the current row changes
        TabPagePiped.Text = "Pipeline Deliveries (" & _
                BindingSourceFKPipeline.Count.ToString & ")"
        TabPageIncrement.Text = "Increments (" & _
                BindingSourceFKScriptedIncrement.Count.ToString & ")"
        TabPageTrans.Text = "Transport Deliveries (" & _
                BindingSourceFKTransport.Count.ToString & ")"
    End Sub

    Private Sub BindingSourceFKTransport_CurrentChanged(sender As Object, e As EventArgs)
        Dim delivery As DataRowView = TryCast(BindingSourceFKTransport.Current, DataRowView)
        ' With no current delivery the filter becomes "TransportDeliveryID = NULL", which matches
        ' no row, so the arc grid is empty; delivery 7 gives "TransportDeliveryID = 7".
        FKTransportDeliveriesDeliveryArcsBindingSource.Filter = "TransportDeliveryID = " & If(delivery Is Nothing, "NULL", delivery("TransportDeliveryID").ToString)
    End Sub

    Private Sub frmResultViewer_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        ' Stores the position on every move, not only when the form closes.
        clsMain.mainForm.resultViewerLocation = Me.Location
    End Sub
End Class
