'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ResultDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ResultDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableUnitHistory As UnitHistoryDataTable
    
    Private tableLognodeSupplyHistory As LognodeSupplyHistoryDataTable
    
    Private tableLognodeTransportHistory As LognodeTransportHistoryDataTable
    
    Private tableUnits As UnitsDataTable
    
    Private tableLogNodes As LogNodesDataTable
    
    Private tablePipeline As PipelineDataTable
    
    Private tableSupplyRequests As SupplyRequestsDataTable
    
    Private tableSupplyType As SupplyTypeDataTable
    
    Private tableTransportDeliveries As TransportDeliveriesDataTable
    
    Private tablePipelineDeliveries As PipelineDeliveriesDataTable
    
    Private tableScriptedIncrementDeliveries As ScriptedIncrementDeliveriesDataTable
    
    Private tableArcHistory As ArcHistoryDataTable
    
    Private tableArcs As ArcsDataTable
    
    Private tableDeliveryArcs As DeliveryArcsDataTable
    
    Private tablePipelineHistory As PipelineHistoryDataTable
    
    Private relationSupplyRequests_TransportDeliveries As Global.System.Data.DataRelation
    
    Private relationFK_SupplyRequests_PipelineDeliveries As Global.System.Data.DataRelation
    
    Private relationFK_SupplyRequests_ScriptedIncrementDeliveries As Global.System.Data.DataRelation
    
    Private relationArcs_ArcHistory As Global.System.Data.DataRelation
    
    Private relationFK_Arcs_DeliveryArcs As Global.System.Data.DataRelation
    
    Private relationFK_TransportDeliveries_DeliveryArcs As Global.System.Data.DataRelation
    
    Private relationFK_Pipeline_PipelineHistory As Global.System.Data.DataRelation
    
    Private relationFK_LogNodes_PipelineHistory As Global.System.Data.DataRelation
    
    Private relationFK_Units_PipelineHistory As Global.System.Data.DataRelation
    
    Private relationUnits_UnitHistory As Global.System.Data.DataRelation
    
    Private relationLogNodes_LognodeSupplyHistory As Global.System.Data.DataRelation
    
    Private relationLogNodes_LognodeTransportHistory As Global.System.Data.DataRelation
    
    Private relationUnits_SupplyRequests As Global.System.Data.DataRelation
    
    Private relationLogNodes_TransportDeliveries As Global.System.Data.DataRelation
    
    Private relationUnits_LogNodes As Global.System.Data.DataRelation
    
    Private relationLogNodes_PipelineDeliveries As Global.System.Data.DataRelation
    
    Private relationPipeline_PipelineDeliveries As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
        Me.InitExpressions
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.ExcludeSchema) Then
                Me.InitExpressions
            End If
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("UnitHistory")) Is Nothing) Then
                MyBase.Tables.Add(New UnitHistoryDataTable(ds.Tables("UnitHistory")))
            End If
            If (Not (ds.Tables("LogNodeSupplyHistory")) Is Nothing) Then
                MyBase.Tables.Add(New LognodeSupplyHistoryDataTable(ds.Tables("LogNodeSupplyHistory")))
            End If
            If (Not (ds.Tables("LognodeTransportHistory")) Is Nothing) Then
                MyBase.Tables.Add(New LognodeTransportHistoryDataTable(ds.Tables("LognodeTransportHistory")))
            End If
            If (Not (ds.Tables("Units")) Is Nothing) Then
                MyBase.Tables.Add(New UnitsDataTable(ds.Tables("Units")))
            End If
            If (Not (ds.Tables("LogNodes")) Is Nothing) Then
                MyBase.Tables.Add(New LogNodesDataTable(ds.Tables("LogNodes")))
            End If
            If (Not (ds.Tables("Pipeline")) Is Nothing) Then
                MyBase.Tables.Add(New PipelineDataTable(ds.Tables("Pipeline")))
            End If
            If (Not (ds.Tables("SupplyRequests")) Is Nothing) Then
                MyBase.Tables.Add(New SupplyRequestsDataTable(ds.Tables("SupplyRequests")))
            End If
            If (Not (ds.Tables("SupplyType")) Is Nothing) Then
                MyBase.Tables.Add(New SupplyTypeDataTable(ds.Tables("SupplyType")))
            End If
            If (Not (ds.Tables("TransportDeliveries")) Is Nothing) Then
                MyBase.Tables.Add(New TransportDeliveriesDataTable(ds.Tables("TransportDeliveries")))
            End If
            If (Not (ds.Tables("PipelineDeliveries")) Is Nothing) Then
                MyBase.Tables.Add(New PipelineDeliveriesDataTable(ds.Tables("PipelineDeliveries")))
            End If
            If (Not (ds.Tables("ScriptedIncrementDeliveries")) Is Nothing) Then
                MyBase.Tables.Add(New ScriptedIncrementDeliveriesDataTable(ds.Tables("ScriptedIncrementDeliveries")))
            End If
            If (Not (ds.Tables("ArcHistory")) Is Nothing) Then
                MyBase.Tables.Add(New ArcHistoryDataTable(ds.Tables("ArcHistory")))
            End If
            If (Not (ds.Tables("Arcs")) Is Nothing) Then
                MyBase.Tables.Add(New ArcsDataTable(ds.Tables("Arcs")))
            End If
            If (Not (ds.Tables("DeliveryArcs")) Is Nothing) Then
                MyBase.Tables.Add(New DeliveryArcsDataTable(ds.Tables("DeliveryArcs")))
            End If
            If (Not (ds.Tables("PipelineHistory")) Is Nothing) Then
                MyBase.Tables.Add(New PipelineHistoryDataTable(ds.Tables("PipelineHistory")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            Me.InitExpressions
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UnitHistory() As UnitHistoryDataTable
        Get
            Return Me.tableUnitHistory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LognodeSupplyHistory() As LognodeSupplyHistoryDataTable
        Get
            Return Me.tableLognodeSupplyHistory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LognodeTransportHistory() As LognodeTransportHistoryDataTable
        Get
            Return Me.tableLognodeTransportHistory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Units() As UnitsDataTable
        Get
            Return Me.tableUnits
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LogNodes() As LogNodesDataTable
        Get
            Return Me.tableLogNodes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Pipeline() As PipelineDataTable
        Get
            Return Me.tablePipeline
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SupplyRequests() As SupplyRequestsDataTable
        Get
            Return Me.tableSupplyRequests
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SupplyType() As SupplyTypeDataTable
        Get
            Return Me.tableSupplyType
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TransportDeliveries() As TransportDeliveriesDataTable
        Get
            Return Me.tableTransportDeliveries
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PipelineDeliveries() As PipelineDeliveriesDataTable
        Get
            Return Me.tablePipelineDeliveries
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ScriptedIncrementDeliveries() As ScriptedIncrementDeliveriesDataTable
        Get
            Return Me.tableScriptedIncrementDeliveries
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ArcHistory() As ArcHistoryDataTable
        Get
            Return Me.tableArcHistory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Arcs() As ArcsDataTable
        Get
            Return Me.tableArcs
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DeliveryArcs() As DeliveryArcsDataTable
        Get
            Return Me.tableDeliveryArcs
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PipelineHistory() As PipelineHistoryDataTable
        Get
            Return Me.tablePipelineHistory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As ResultDataSet = CType(MyBase.Clone,ResultDataSet)
        cln.InitVars
        cln.InitExpressions
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("UnitHistory")) Is Nothing) Then
                MyBase.Tables.Add(New UnitHistoryDataTable(ds.Tables("UnitHistory")))
            End If
            If (Not (ds.Tables("LogNodeSupplyHistory")) Is Nothing) Then
                MyBase.Tables.Add(New LognodeSupplyHistoryDataTable(ds.Tables("LogNodeSupplyHistory")))
            End If
            If (Not (ds.Tables("LognodeTransportHistory")) Is Nothing) Then
                MyBase.Tables.Add(New LognodeTransportHistoryDataTable(ds.Tables("LognodeTransportHistory")))
            End If
            If (Not (ds.Tables("Units")) Is Nothing) Then
                MyBase.Tables.Add(New UnitsDataTable(ds.Tables("Units")))
            End If
            If (Not (ds.Tables("LogNodes")) Is Nothing) Then
                MyBase.Tables.Add(New LogNodesDataTable(ds.Tables("LogNodes")))
            End If
            If (Not (ds.Tables("Pipeline")) Is Nothing) Then
                MyBase.Tables.Add(New PipelineDataTable(ds.Tables("Pipeline")))
            End If
            If (Not (ds.Tables("SupplyRequests")) Is Nothing) Then
                MyBase.Tables.Add(New SupplyRequestsDataTable(ds.Tables("SupplyRequests")))
            End If
            If (Not (ds.Tables("SupplyType")) Is Nothing) Then
                MyBase.Tables.Add(New SupplyTypeDataTable(ds.Tables("SupplyType")))
            End If
            If (Not (ds.Tables("TransportDeliveries")) Is Nothing) Then
                MyBase.Tables.Add(New TransportDeliveriesDataTable(ds.Tables("TransportDeliveries")))
            End If
            If (Not (ds.Tables("PipelineDeliveries")) Is Nothing) Then
                MyBase.Tables.Add(New PipelineDeliveriesDataTable(ds.Tables("PipelineDeliveries")))
            End If
            If (Not (ds.Tables("ScriptedIncrementDeliveries")) Is Nothing) Then
                MyBase.Tables.Add(New ScriptedIncrementDeliveriesDataTable(ds.Tables("ScriptedIncrementDeliveries")))
            End If
            If (Not (ds.Tables("ArcHistory")) Is Nothing) Then
                MyBase.Tables.Add(New ArcHistoryDataTable(ds.Tables("ArcHistory")))
            End If
            If (Not (ds.Tables("Arcs")) Is Nothing) Then
                MyBase.Tables.Add(New ArcsDataTable(ds.Tables("Arcs")))
            End If
            If (Not (ds.Tables("DeliveryArcs")) Is Nothing) Then
                MyBase.Tables.Add(New DeliveryArcsDataTable(ds.Tables("DeliveryArcs")))
            End If
            If (Not (ds.Tables("PipelineHistory")) Is Nothing) Then
                MyBase.Tables.Add(New PipelineHistoryDataTable(ds.Tables("PipelineHistory")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableUnitHistory = CType(MyBase.Tables("UnitHistory"),UnitHistoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUnitHistory) Is Nothing) Then
                Me.tableUnitHistory.InitVars
            End If
        End If
        Me.tableLognodeSupplyHistory = CType(MyBase.Tables("LogNodeSupplyHistory"),LognodeSupplyHistoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLognodeSupplyHistory) Is Nothing) Then
                Me.tableLognodeSupplyHistory.InitVars
            End If
        End If
        Me.tableLognodeTransportHistory = CType(MyBase.Tables("LognodeTransportHistory"),LognodeTransportHistoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLognodeTransportHistory) Is Nothing) Then
                Me.tableLognodeTransportHistory.InitVars
            End If
        End If
        Me.tableUnits = CType(MyBase.Tables("Units"),UnitsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUnits) Is Nothing) Then
                Me.tableUnits.InitVars
            End If
        End If
        Me.tableLogNodes = CType(MyBase.Tables("LogNodes"),LogNodesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLogNodes) Is Nothing) Then
                Me.tableLogNodes.InitVars
            End If
        End If
        Me.tablePipeline = CType(MyBase.Tables("Pipeline"),PipelineDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePipeline) Is Nothing) Then
                Me.tablePipeline.InitVars
            End If
        End If
        Me.tableSupplyRequests = CType(MyBase.Tables("SupplyRequests"),SupplyRequestsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSupplyRequests) Is Nothing) Then
                Me.tableSupplyRequests.InitVars
            End If
        End If
        Me.tableSupplyType = CType(MyBase.Tables("SupplyType"),SupplyTypeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSupplyType) Is Nothing) Then
                Me.tableSupplyType.InitVars
            End If
        End If
        Me.tableTransportDeliveries = CType(MyBase.Tables("TransportDeliveries"),TransportDeliveriesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTransportDeliveries) Is Nothing) Then
                Me.tableTransportDeliveries.InitVars
            End If
        End If
        Me.tablePipelineDeliveries = CType(MyBase.Tables("PipelineDeliveries"),PipelineDeliveriesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePipelineDeliveries) Is Nothing) Then
                Me.tablePipelineDeliveries.InitVars
            End If
        End If
        Me.tableScriptedIncrementDeliveries = CType(MyBase.Tables("ScriptedIncrementDeliveries"),ScriptedIncrementDeliveriesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableScriptedIncrementDeliveries) Is Nothing) Then
                Me.tableScriptedIncrementDeliveries.InitVars
            End If
        End If
        Me.tableArcHistory = CType(MyBase.Tables("ArcHistory"),ArcHistoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableArcHistory) Is Nothing) Then
                Me.tableArcHistory.InitVars
            End If
        End If
        Me.tableArcs = CType(MyBase.Tables("Arcs"),ArcsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableArcs) Is Nothing) Then
                Me.tableArcs.InitVars
            End If
        End If
        Me.tableDeliveryArcs = CType(MyBase.Tables("DeliveryArcs"),DeliveryArcsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDeliveryArcs) Is Nothing) Then
                Me.tableDeliveryArcs.InitVars
            End If
        End If
        Me.tablePipelineHistory = CType(MyBase.Tables("PipelineHistory"),PipelineHistoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePipelineHistory) Is Nothing) Then
                Me.tablePipelineHistory.InitVars
            End If
        End If
        Me.relationSupplyRequests_TransportDeliveries = Me.Relations("SupplyRequests_TransportDeliveries")
        Me.relationFK_SupplyRequests_PipelineDeliveries = Me.Relations("FK_SupplyRequests_PipelineDeliveries")
        Me.relationFK_SupplyRequests_ScriptedIncrementDeliveries = Me.Relations("FK_SupplyRequests_ScriptedIncrementDeliveries")
        Me.relationArcs_ArcHistory = Me.Relations("Arcs_ArcHistory")
        Me.relationFK_Arcs_DeliveryArcs = Me.Relations("FK_Arcs_DeliveryArcs")
        Me.relationFK_TransportDeliveries_DeliveryArcs = Me.Relations("FK_TransportDeliveries_DeliveryArcs")
        Me.relationFK_Pipeline_PipelineHistory = Me.Relations("FK_Pipeline_PipelineHistory")
        Me.relationFK_LogNodes_PipelineHistory = Me.Relations("FK_LogNodes_PipelineHistory")
        Me.relationFK_Units_PipelineHistory = Me.Relations("FK_Units_PipelineHistory")
        Me.relationUnits_UnitHistory = Me.Relations("Units_UnitHistory")
        Me.relationLogNodes_LognodeSupplyHistory = Me.Relations("LogNodes_LognodeSupplyHistory")
        Me.relationLogNodes_LognodeTransportHistory = Me.Relations("LogNodes_LognodeTransportHistory")
        Me.relationUnits_SupplyRequests = Me.Relations("Units_SupplyRequests")
        Me.relationLogNodes_TransportDeliveries = Me.Relations("LogNodes_TransportDeliveries")
        Me.relationUnits_LogNodes = Me.Relations("Units_LogNodes")
        Me.relationLogNodes_PipelineDeliveries = Me.Relations("LogNodes_PipelineDeliveries")
        Me.relationPipeline_PipelineDeliveries = Me.Relations("Pipeline_PipelineDeliveries")
    End Sub
    
End Class
