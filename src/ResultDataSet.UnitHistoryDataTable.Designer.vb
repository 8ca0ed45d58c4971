Option Strict Off
Option Explicit On

Partial Public Class ResultDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class UnitHistoryDataTable
        Inherits Global.System.Data.TypedTableBase(Of UnitHistoryRow)
        
        Private columnDay As Global.System.Data.DataColumn
        
        Private columnUnitName As Global.System.Data.DataColumn
        
        Private columnSupplyType As Global.System.Data.DataColumn
        
        Private columnUnitType As Global.System.Data.DataColumn
        
        Private columnRequiredDaysSupply As Global.System.Data.DataColumn
        
        Private columnRequiredAmount As Global.System.Data.DataColumn
        
        Private columnRequestedAmount As Global.System.Data.DataColumn
        
        Private columnFilledAmount As Global.System.Data.DataColumn
        
        Private columnUnfilledAmount As Global.System.Data.DataColumn
        
        Private columnOnHandAmount As Global.System.Data.DataColumn
        
        Private columnRequestedDOS As Global.System.Data.DataColumn
        
        Private columnFilledDOS As Global.System.Data.DataColumn
        
        Private columnUnfilledDOS As Global.System.Data.DataColumn
        
        Private columnOnHandDOS As Global.System.Data.DataColumn
        
        Private columnAverageFuelSpend As Global.System.Data.DataColumn
        
        Private columnAverageDistance As Global.System.Data.DataColumn
        
        Private columnAverageTravelTime As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RequiredDaysSupplyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequiredDaysSupply
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RequiredAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequiredAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RequestedAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestedAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FilledAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFilledAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UnfilledAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnfilledAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OnHandAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOnHandAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RequestedDOSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestedDOS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FilledDOSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFilledDOS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UnfilledDOSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnfilledDOS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OnHandDOSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOnHandDOS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AverageFuelSpendColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAverageFuelSpend
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AverageDistanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAverageDistance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AverageTravelTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAverageTravelTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As UnitHistoryRow
            Get
                Return CType(Me.Rows(index),UnitHistoryRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event UnitHistoryRowChanging As UnitHistoryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event UnitHistoryRowChanged As UnitHistoryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event UnitHistoryRowDeleting As UnitHistoryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event UnitHistoryRowDeleted As UnitHistoryRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUnitHistoryRow(ByVal row As UnitHistoryRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUnitHistoryRow( _
                    ByVal Day As Integer,  _
                    ByVal parentUnitsRowByUnits_UnitHistory As UnitsRow,  _
                    ByVal SupplyType As String,  _
                    ByVal UnitType As String,  _
                    ByVal RequiredDaysSupply As Double,  _
                    ByVal RequiredAmount As Double,  _
                    ByVal RequestedAmount As Double,  _
                    ByVal FilledAmount As Double,  _
                    ByVal UnfilledAmount As Double,  _
                    ByVal OnHandAmount As Double,  _
                    ByVal RequestedDOS As Double,  _
                    ByVal FilledDOS As Double,  _
                    ByVal UnfilledDOS As Double,  _
                    ByVal OnHandDOS As Double,  _
                    ByVal AverageFuelSpend As Double,  _
                    ByVal AverageDistance As Double,  _
                    ByVal AverageTravelTime As Double) As UnitHistoryRow
            Dim rowUnitHistoryRow As UnitHistoryRow = CType(Me.NewRow,UnitHistoryRow)
            Dim columnValuesArray() As Object = New Object() {Day, Nothing, SupplyType, UnitType, RequiredDaysSupply, RequiredAmount, RequestedAmount, FilledAmount, UnfilledAmount, OnHandAmount, RequestedDOS, FilledDOS, UnfilledDOS, OnHandDOS, AverageFuelSpend, AverageDistance, AverageTravelTime}
            If (Not (parentUnitsRowByUnits_UnitHistory) Is Nothing) Then
                columnValuesArray(1) = parentUnitsRowByUnits_UnitHistory(0)
            End If
            rowUnitHistoryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUnitHistoryRow)
            Return rowUnitHistoryRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUnitHistoryRow( _
                    ByVal Day As Integer,  _
                    ByVal parentUnitsRowByUnits_UnitHistory As UnitsRow,  _
                    ByVal SupplyType As String,  _
                    ByVal UnitType As String,  _
                    ByVal RequiredDaysSupply As Double,  _
                    ByVal RequiredAmount As Double,  _
                    ByVal RequestedAmount As Double,  _
                    ByVal FilledAmount As Double,  _
                    ByVal OnHandAmount As Double,  _
                    ByVal RequestedDOS As Double,  _
                    ByVal FilledDOS As Double,  _
                    ByVal UnfilledDOS As Double,  _
                    ByVal OnHandDOS As Double,  _
                    ByVal AverageFuelSpend As Double,  _
                    ByVal AverageDistance As Double,  _
                    ByVal AverageTravelTime As Double) As UnitHistoryRow
            Dim rowUnitHistoryRow As UnitHistoryRow = CType(Me.NewRow,UnitHistoryRow)
            Dim columnValuesArray() As Object = New Object() {Day, Nothing, SupplyType, UnitType, RequiredDaysSupply, RequiredAmount, RequestedAmount, FilledAmount, Nothing, OnHandAmount, RequestedDOS, FilledDOS, UnfilledDOS, OnHandDOS, AverageFuelSpend, AverageDistance, AverageTravelTime}
            If (Not (parentUnitsRowByUnits_UnitHistory) Is Nothing) Then
                columnValuesArray(1) = parentUnitsRowByUnits_UnitHistory(0)
            End If
            rowUnitHistoryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUnitHistoryRow)
            Return rowUnitHistoryRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBySupplyTypeUnitNameDay(ByVal SupplyType As String, ByVal UnitName As String, ByVal Day As Integer) As UnitHistoryRow
            Return CType(Me.Rows.Find(New Object() {SupplyType, UnitName, Day}),UnitHistoryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As UnitHistoryDataTable = CType(MyBase.Clone,UnitHistoryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New UnitHistoryDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnDay = MyBase.Columns("Day")
            Me.columnUnitName = MyBase.Columns("UnitName")
            Me.columnSupplyType = MyBase.Columns("SupplyType")
            Me.columnUnitType = MyBase.Columns("UnitType")
            Me.columnRequiredDaysSupply = MyBase.Columns("RequiredDaysSupply")
            Me.columnRequiredAmount = MyBase.Columns("RequiredAmount")
            Me.columnRequestedAmount = MyBase.Columns("RequestedAmount")
            Me.columnFilledAmount = MyBase.Columns("FilledAmount")
            Me.columnUnfilledAmount = MyBase.Columns("UnfilledAmount")
            Me.columnOnHandAmount = MyBase.Columns("OnHandAmount")
            Me.columnRequestedDOS = MyBase.Columns("RequestedDOS")
            Me.columnFilledDOS = MyBase.Columns("FilledDOS")
            Me.columnUnfilledDOS = MyBase.Columns("UnfilledDOS")
            Me.columnOnHandDOS = MyBase.Columns("OnHandDOS")
            Me.columnAverageFuelSpend = MyBase.Columns("AverageFuelSpend")
            Me.columnAverageDistance = MyBase.Columns("AverageDistance")
            Me.columnAverageTravelTime = MyBase.Columns("AverageTravelTime")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnDay = New Global.System.Data.DataColumn("Day", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDay)
            Me.columnUnitName = New Global.System.Data.DataColumn("UnitName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitName)
            Me.columnSupplyType = New Global.System.Data.DataColumn("SupplyType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplyType)
            Me.columnUnitType = New Global.System.Data.DataColumn("UnitType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitType)
            Me.columnRequiredDaysSupply = New Global.System.Data.DataColumn("RequiredDaysSupply", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequiredDaysSupply)
            Me.columnRequiredAmount = New Global.System.Data.DataColumn("RequiredAmount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequiredAmount)
            Me.columnRequestedAmount = New Global.System.Data.DataColumn("RequestedAmount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestedAmount)
            Me.columnFilledAmount = New Global.System.Data.DataColumn("FilledAmount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFilledAmount)
            Me.columnUnfilledAmount = New Global.System.Data.DataColumn("UnfilledAmount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnfilledAmount)
            Me.columnOnHandAmount = New Global.System.Data.DataColumn("OnHandAmount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOnHandAmount)
            Me.columnRequestedDOS = New Global.System.Data.DataColumn("RequestedDOS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestedDOS)
            Me.columnFilledDOS = New Global.System.Data.DataColumn("FilledDOS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFilledDOS)
            Me.columnUnfilledDOS = New Global.System.Data.DataColumn("UnfilledDOS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnfilledDOS)
            Me.columnOnHandDOS = New Global.System.Data.DataColumn("OnHandDOS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOnHandDOS)
            Me.columnAverageFuelSpend = New Global.System.Data.DataColumn("AverageFuelSpend", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAverageFuelSpend)
            Me.columnAverageDistance = New Global.System.Data.DataColumn("AverageDistance", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAverageDistance)
            Me.columnAverageTravelTime = New Global.System.Data.DataColumn("AverageTravelTime", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAverageTravelTime)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSupplyType, Me.columnUnitName, Me.columnDay}, true))
            Me.columnDay.AllowDBNull = false
            Me.columnUnitName.AllowDBNull = false
            Me.columnSupplyType.AllowDBNull = false
            Me.columnUnfilledAmount.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUnitHistoryRow() As UnitHistoryRow
            Return CType(Me.NewRow,UnitHistoryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New UnitHistoryRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(UnitHistoryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitExpressions()
            Me.UnfilledAmountColumn.Expression = "RequestedAmount-FilledAmount"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.UnitHistoryRowChangedEvent) Is Nothing) Then
                RaiseEvent UnitHistoryRowChanged(Me, New UnitHistoryRowChangeEvent(CType(e.Row,UnitHistoryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.UnitHistoryRowChangingEvent) Is Nothing) Then
                RaiseEvent UnitHistoryRowChanging(Me, New UnitHistoryRowChangeEvent(CType(e.Row,UnitHistoryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.UnitHistoryRowDeletedEvent) Is Nothing) Then
                RaiseEvent UnitHistoryRowDeleted(Me, New UnitHistoryRowChangeEvent(CType(e.Row,UnitHistoryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.UnitHistoryRowDeletingEvent) Is Nothing) Then
                RaiseEvent UnitHistoryRowDeleting(Me, New UnitHistoryRowChangeEvent(CType(e.Row,UnitHistoryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUnitHistoryRow(ByVal row As UnitHistoryRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ResultDataSet = New ResultDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "UnitHistoryDataTable"
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class LognodeSupplyHistoryDataTable
        Inherits Global.System.Data.TypedTableBase(Of LognodeSupplyHistoryRow)
        
        Private columnDay As Global.System.Data.DataColumn
        
        Private columnUnitName As Global.System.Data.DataColumn
        
        Private columnSupplyType As Global.System.Data.DataColumn
        
        Private columnOnHandAmount As Global.System.Data.DataColumn
        
        Private columnStorageCapacity As Global.System.Data.DataColumn
        
        Private columnPpnStorageFull As Global.System.Data.DataColumn
        
        Private columnPpnStorageEmpty As Global.System.Data.DataColumn
        
        Private columnThroughputLimit As Global.System.Data.DataColumn
        
        Private columnFlowAmount As Global.System.Data.DataColumn
        
        Private columnPpnFlow As Global.System.Data.DataColumn
        
        Private columnPpnFlowSlack As Global.System.Data.DataColumn
        
        Private columnAverageFuelSpend As Global.System.Data.DataColumn
        
        Private columnAverageDistance As Global.System.Data.DataColumn
        
        Private columnAverageTravelTime As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LogNodeSupplyHistory"
            Me.BeginInit
            Me.InitClass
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
        
    End Class
    
    
End Class
