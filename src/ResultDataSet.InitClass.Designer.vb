Option Strict Off
Option Explicit On

Partial Public Class ResultDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "ResultDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ResultDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableUnitHistory = New UnitHistoryDataTable(false)
        MyBase.Tables.Add(Me.tableUnitHistory)
        Me.tableLognodeSupplyHistory = New LognodeSupplyHistoryDataTable()
        MyBase.Tables.Add(Me.tableLognodeSupplyHistory)
        Me.tableLognodeTransportHistory = New LognodeTransportHistoryDataTable()
        MyBase.Tables.Add(Me.tableLognodeTransportHistory)
        Me.tableUnits = New UnitsDataTable()
        MyBase.Tables.Add(Me.tableUnits)
        Me.tableLogNodes = New LogNodesDataTable()
        MyBase.Tables.Add(Me.tableLogNodes)
        Me.tablePipeline = New PipelineDataTable()
        MyBase.Tables.Add(Me.tablePipeline)
        Me.tableSupplyRequests = New SupplyRequestsDataTable()
        MyBase.Tables.Add(Me.tableSupplyRequests)
        Me.tableSupplyType = New SupplyTypeDataTable()
        MyBase.Tables.Add(Me.tableSupplyType)
        Me.tableTransportDeliveries = New TransportDeliveriesDataTable()
        MyBase.Tables.Add(Me.tableTransportDeliveries)
        Me.tablePipelineDeliveries = New PipelineDeliveriesDataTable()
        MyBase.Tables.Add(Me.tablePipelineDeliveries)
        Me.tableScriptedIncrementDeliveries = New ScriptedIncrementDeliveriesDataTable()
        MyBase.Tables.Add(Me.tableScriptedIncrementDeliveries)
        Me.tableArcHistory = New ArcHistoryDataTable()
        MyBase.Tables.Add(Me.tableArcHistory)
        Me.tableArcs = New ArcsDataTable()
        MyBase.Tables.Add(Me.tableArcs)
        Me.tableDeliveryArcs = New DeliveryArcsDataTable()
        MyBase.Tables.Add(Me.tableDeliveryArcs)
        Me.tablePipelineHistory = New PipelineHistoryDataTable()
        MyBase.Tables.Add(Me.tablePipelineHistory)
        Dim fkc As ForeignKeyConstraint
        fkc = New ForeignKeyConstraint("SupplyRequests_TransportDeliveries", New DataColumn() {Me.tableSupplyRequests.IDColumn, Me.tableSupplyRequests.DayColumn}, New DataColumn() {Me.tableTransportDeliveries.RequestIDColumn, Me.tableTransportDeliveries.DayColumn})
        Me.tableTransportDeliveries.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.None
        fkc = New ForeignKeyConstraint("FK_SupplyRequests_PipelineDeliveries", New DataColumn() {Me.tableSupplyRequests.IDColumn, Me.tableSupplyRequests.DayColumn}, New DataColumn() {Me.tablePipelineDeliveries.RequestIDColumn, Me.tablePipelineDeliveries.DayColumn})
        Me.tablePipelineDeliveries.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New ForeignKeyConstraint("FK_SupplyRequests_ScriptedIncrementDeliveries", New DataColumn() {Me.tableSupplyRequests.IDColumn, Me.tableSupplyRequests.DayColumn}, New DataColumn() {Me.tableScriptedIncrementDeliveries.RequestIDColumn, Me.tableScriptedIncrementDeliveries.DayColumn})
        Me.tableScriptedIncrementDeliveries.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New ForeignKeyConstraint("Arcs_ArcHistory", New DataColumn() {Me.tableArcs.ArcIDColumn}, New DataColumn() {Me.tableArcHistory.ArcIDColumn})
        Me.tableArcHistory.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New ForeignKeyConstraint("FK_Arcs_DeliveryArcs", New DataColumn() {Me.tableArcs.ArcIDColumn}, New DataColumn() {Me.tableDeliveryArcs.ArcIDColumn})
        Me.tableDeliveryArcs.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New ForeignKeyConstraint("FK_TransportDeliveries_DeliveryArcs", New DataColumn() {Me.tableTransportDeliveries.TransportDeliveryIDColumn}, New DataColumn() {Me.tableDeliveryArcs.TransportDeliveryIDColumn})
        Me.tableDeliveryArcs.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New ForeignKeyConstraint("FK_Pipeline_PipelineHistory", New DataColumn() {Me.tablePipeline.PipelineNameColumn}, New DataColumn() {Me.tablePipelineHistory.PipelineNameColumn})
        Me.tablePipelineHistory.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New ForeignKeyConstraint("FK_LogNodes_PipelineHistory", New DataColumn() {Me.tableLogNodes.UnitNameColumn}, New DataColumn() {Me.tablePipelineHistory.FromLogNodeColumn})
        Me.tablePipelineHistory.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New ForeignKeyConstraint("FK_Units_PipelineHistory", New DataColumn() {Me.tableUnits.UnitNameColumn}, New DataColumn() {Me.tablePipelineHistory.ToUnitColumn})
        Me.tablePipelineHistory.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationSupplyRequests_TransportDeliveries = New Global.System.Data.DataRelation("SupplyRequests_TransportDeliveries", New Global.System.Data.DataColumn() {Me.tableSupplyRequests.IDColumn, Me.tableSupplyRequests.DayColumn}, New Global.System.Data.DataColumn() {Me.tableTransportDeliveries.RequestIDColumn, Me.tableTransportDeliveries.DayColumn}, false)
        Me.Relations.Add(Me.relationSupplyRequests_TransportDeliveries)
        Me.relationFK_SupplyRequests_PipelineDeliveries = New Global.System.Data.DataRelation("FK_SupplyRequests_PipelineDeliveries", New Global.System.Data.DataColumn() {Me.tableSupplyRequests.IDColumn, Me.tableSupplyRequests.DayColumn}, New Global.System.Data.DataColumn() {Me.tablePipelineDeliveries.RequestIDColumn, Me.tablePipelineDeliveries.DayColumn}, false)
        Me.Relations.Add(Me.relationFK_SupplyRequests_PipelineDeliveries)
        Me.relationFK_SupplyRequests_ScriptedIncrementDeliveries = New Global.System.Data.DataRelation("FK_SupplyRequests_ScriptedIncrementDeliveries", New Global.System.Data.DataColumn() {Me.tableSupplyRequests.IDColumn, Me.tableSupplyRequests.DayColumn}, New Global.System.Data.DataColumn() {Me.tableScriptedIncrementDeliveries.RequestIDColumn, Me.tableScriptedIncrementDeliveries.DayColumn}, false)
        Me.Relations.Add(Me.relationFK_SupplyRequests_ScriptedIncrementDeliveries)
        Me.relationArcs_ArcHistory = New Global.System.Data.DataRelation("Arcs_ArcHistory", New Global.System.Data.DataColumn() {Me.tableArcs.ArcIDColumn}, New Global.System.Data.DataColumn() {Me.tableArcHistory.ArcIDColumn}, false)
        Me.Relations.Add(Me.relationArcs_ArcHistory)
        Me.relationFK_Arcs_DeliveryArcs = New Global.System.Data.DataRelation("FK_Arcs_DeliveryArcs", New Global.System.Data.DataColumn() {Me.tableArcs.ArcIDColumn}, New Global.System.Data.DataColumn() {Me.tableDeliveryArcs.ArcIDColumn}, false)
        Me.Relations.Add(Me.relationFK_Arcs_DeliveryArcs)
        Me.relationFK_TransportDeliveries_DeliveryArcs = New Global.System.Data.DataRelation("FK_TransportDeliveries_DeliveryArcs", New Global.System.Data.DataColumn() {Me.tableTransportDeliveries.TransportDeliveryIDColumn}, New Global.System.Data.DataColumn() {Me.tableDeliveryArcs.TransportDeliveryIDColumn}, false)
        Me.Relations.Add(Me.relationFK_TransportDeliveries_DeliveryArcs)
        Me.relationFK_Pipeline_PipelineHistory = New Global.System.Data.DataRelation("FK_Pipeline_PipelineHistory", New Global.System.Data.DataColumn() {Me.tablePipeline.PipelineNameColumn}, New Global.System.Data.DataColumn() {Me.tablePipelineHistory.PipelineNameColumn}, false)
        Me.Relations.Add(Me.relationFK_Pipeline_PipelineHistory)
        Me.relationFK_LogNodes_PipelineHistory = New Global.System.Data.DataRelation("FK_LogNodes_PipelineHistory", New Global.System.Data.DataColumn() {Me.tableLogNodes.UnitNameColumn}, New Global.System.Data.DataColumn() {Me.tablePipelineHistory.FromLogNodeColumn}, false)
        Me.Relations.Add(Me.relationFK_LogNodes_PipelineHistory)
        Me.relationFK_Units_PipelineHistory = New Global.System.Data.DataRelation("FK_Units_PipelineHistory", New Global.System.Data.DataColumn() {Me.tableUnits.UnitNameColumn}, New Global.System.Data.DataColumn() {Me.tablePipelineHistory.ToUnitColumn}, false)
        Me.Relations.Add(Me.relationFK_Units_PipelineHistory)
        Me.relationUnits_UnitHistory = New Global.System.Data.DataRelation("Units_UnitHistory", New Global.System.Data.DataColumn() {Me.tableUnits.UnitNameColumn}, New Global.System.Data.DataColumn() {Me.tableUnitHistory.UnitNameColumn}, false)
        Me.Relations.Add(Me.relationUnits_UnitHistory)
        Me.relationLogNodes_LognodeSupplyHistory = New Global.System.Data.DataRelation("LogNodes_LognodeSupplyHistory", New Global.System.Data.DataColumn() {Me.tableLogNodes.UnitNameColumn}, New Global.System.Data.DataColumn() {Me.tableLognodeSupplyHistory.UnitNameColumn}, false)
        Me.Relations.Add(Me.relationLogNodes_LognodeSupplyHistory)
        Me.relationLogNodes_LognodeTransportHistory = New Global.System.Data.DataRelation("LogNodes_LognodeTransportHistory", New Global.System.Data.DataColumn() {Me.tableLogNodes.UnitNameColumn}, New Global.System.Data.DataColumn() {Me.tableLognodeTransportHistory.UnitNameColumn}, false)
        Me.Relations.Add(Me.relationLogNodes_LognodeTransportHistory)
        Me.relationUnits_SupplyRequests = New Global.System.Data.DataRelation("Units_SupplyRequests", New Global.System.Data.DataColumn() {Me.tableUnits.UnitNameColumn}, New Global.System.Data.DataColumn() {Me.tableSupplyRequests.OriginatingUnitColumn}, false)
        Me.Relations.Add(Me.relationUnits_SupplyRequests)
        Me.relationLogNodes_TransportDeliveries = New Global.System.Data.DataRelation("LogNodes_TransportDeliveries", New Global.System.Data.DataColumn() {Me.tableLogNodes.UnitNameColumn}, New Global.System.Data.DataColumn() {Me.tableTransportDeliveries.SupplyingLogNodeColumn}, false)
        Me.Relations.Add(Me.relationLogNodes_TransportDeliveries)
        Me.relationUnits_LogNodes = New Global.System.Data.DataRelation("Units_LogNodes", New Global.System.Data.DataColumn() {Me.tableUnits.UnitNameColumn}, New Global.System.Data.DataColumn() {Me.tableLogNodes.UnitNameColumn}, false)
        Me.Relations.Add(Me.relationUnits_LogNodes)
        Me.relationLogNodes_PipelineDeliveries = New Global.System.Data.DataRelation("LogNodes_PipelineDeliveries", New Global.System.Data.DataColumn() {Me.tableLogNodes.UnitNameColumn}, New Global.System.Data.DataColumn() {Me.tablePipelineDeliveries.SupplyingLogNodeColumn}, false)
        Me.Relations.Add(Me.relationLogNodes_PipelineDeliveries)
        Me.relationPipeline_PipelineDeliveries = New Global.System.Data.DataRelation("Pipeline_PipelineDeliveries", New Global.System.Data.DataColumn() {Me.tablePipeline.PipelineNameColumn}, New Global.System.Data.DataColumn() {Me.tablePipelineDeliveries.PipelineColumn}, false)
        Me.Relations.Add(Me.relationPipeline_PipelineDeliveries)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeUnitHistory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLognodeSupplyHistory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLognodeTransportHistory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeUnits() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLogNodes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePipeline() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeSupplyRequests() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeSupplyType() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTransportDeliveries() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePipelineDeliveries() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeScriptedIncrementDeliveries() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeArcHistory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeArcs() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDeliveryArcs() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePipelineHistory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As ResultDataSet = New ResultDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitExpressions()
        Me.UnitHistory.UnfilledAmountColumn.Expression = "RequestedAmount-FilledAmount"
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class UnitHistoryDataTable
        Inherits Global.System.Data.TypedTableBase(Of UnitHistoryRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "UnitHistory"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "UnitHistory"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SupplyTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplyType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UnitTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitType
            End Get
        End Property
        
    End Class
    
End Class
