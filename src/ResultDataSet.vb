' Defines a typed DataSet with two result tables: Arcs, keyed uniquely by ArcID, which holds a
' Mode, two node identifiers with their Lat and Lon values, LengthKm and MaxSpeedKmh; and
' DeliveryArcs, which pairs a TransportDeliveryID with an ArcID under a composite primary key.
' Each table creates its columns once in InitClass. InitVars rebinds the typed column fields by
' name whenever the columns already exist, such as after Clone or deserialization. Typed add,
' find, new-row and remove methods wrap the base row collection, and the row-change overrides pass
' each base notification on as a typed event. GetTypedTableSchema describes the Arcs table for XML
' serialization and adds the dataset schema to the caller's set only when no byte-identical copy
' is already there.
Option Strict Off
Option Explicit On

Partial Public Class ResultDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ArcsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ArcsRow)
        
        ''' <summary>
        ''' The column accessors return the fields assigned by InitClass or InitVars, so they point
        ''' at the columns of this table instance and not at those of a table it was cloned from.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Node1LatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNode1Lat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Node1LonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNode1Lon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Node2LatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNode2Lat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Node2LonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNode2Lon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LengthKmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLengthKm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MaxSpeedKmhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxSpeedKmh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Same value as Rows.Count. It is hidden from property grids so that designers
                ' show it only once.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ArcsRow
            Get
                ' Casts the base row to the typed row. An index outside 0 to Count - 1 raises the
                ' row collection's out-of-range exception.
                Return CType(Me.Rows(index),ArcsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddArcsRow(ByVal row As ArcsRow)
            ' The row must come from this table's NewArcsRow and must not have been added yet. A
            ' duplicate ArcID fails here with a ConstraintException because of the unique
            ' constraint set in InitClass.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddArcsRow(ByVal ArcID As String, ByVal Mode As String, ByVal Node1 As String, ByVal Node2 As String, ByVal Node1Lat As Double, ByVal Node1Lon As Double, ByVal Node2Lat As Double, ByVal Node2Lon As Double, ByVal LengthKm As Double, ByVal MaxSpeedKmh As Double) As ArcsRow
            ' NewRow goes through NewRowFromBuilder, so this cast to ArcsRow always succeeds for
            ' rows made by this table.
            Dim rowArcsRow As ArcsRow = CType(Me.NewRow,ArcsRow)
            ' The value order must match the column order built in InitClass. For example, ("A1",
            ' "road", "N1", "N2", 52.1, 4.3, 52.2, 4.4, 12.5, 80) puts 12.5 into LengthKm and 80
            ' into MaxSpeedKmh.
            Dim columnValuesArray() As Object = New Object() {ArcID, Mode, Node1, Node2, Node1Lat, Node1Lon, Node2Lat, Node2Lon, LengthKm, MaxSpeedKmh}
            rowArcsRow.ItemArray = columnValuesArray
            ' Adding the row fires OnRowChanging and OnRowChanged, and it enforces ArcID
            ' uniqueness, so a repeated ArcID throws and the row is not stored.
            Me.Rows.Add(rowArcsRow)
            Return rowArcsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies the schema into a fresh instance from CreateInstance. The
            ' copy's column fields must then be rebound to its own Columns collection, or the
            ' typed accessors would point at this table's columns.
            Dim cln As ArcsDataTable = CType(MyBase.Clone,ArcsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Lets the base class build copies as ArcsDataTable and not as a plain DataTable,
            ' which the cast in Clone depends on.
            Return New ArcsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnArcID = MyBase.Columns("ArcID")
            Me.columnMode = MyBase.Columns("Mode")
            Me.columnNode1 = MyBase.Columns("Node1")
            Me.columnNode2 = MyBase.Columns("Node2")
            Me.columnNode1Lat = MyBase.Columns("Node1Lat")
            Me.columnNode1Lon = MyBase.Columns("Node1Lon")
            Me.columnNode2Lat = MyBase.Columns("Node2Lat")
            Me.columnNode2Lon = MyBase.Columns("Node2Lon")
            Me.columnLengthKm = MyBase.Columns("LengthKm")
            Me.columnMaxSpeedKmh = MyBase.Columns("MaxSpeedKmh")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Column order here sets the ItemArray order that AddArcsRow relies on: four String
            ' columns first, then six Double columns.
            Me.columnArcID = New Global.System.Data.DataColumn("ArcID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArcID)
            Me.columnMode = New Global.System.Data.DataColumn("Mode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMode)
            Me.columnNode1 = New Global.System.Data.DataColumn("Node1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNode1)
            Me.columnNode2 = New Global.System.Data.DataColumn("Node2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNode2)
            Me.columnNode1Lat = New Global.System.Data.DataColumn("Node1Lat", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNode1Lat)
            Me.columnNode1Lon = New Global.System.Data.DataColumn("Node1Lon", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNode1Lon)
            Me.columnNode2Lat = New Global.System.Data.DataColumn("Node2Lat", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNode2Lat)
            Me.columnNode2Lon = New Global.System.Data.DataColumn("Node2Lon", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNode2Lon)
            Me.columnLengthKm = New Global.System.Data.DataColumn("LengthKm", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLengthKm)
            Me.columnMaxSpeedKmh = New Global.System.Data.DataColumn("MaxSpeedKmh", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxSpeedKmh)
            ' The constraint is unique but not a primary key (the last argument is false), so
            ' Rows.Find on this table has no key to search by.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnArcID}, false))
            ' Marks the column itself as unique to match Constraint1. Adding a row whose ArcID
            ' already exists raises a ConstraintException.
            Me.columnArcID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewArcsRow() As ArcsRow
            ' Returns a detached row with this table's schema. It is not part of Rows until it is
            ' passed to AddArcsRow.
            Return CType(Me.NewRow,ArcsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' DataTable.NewRow calls this factory, so every row this table creates is an ArcsRow.
            Return New ArcsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base class which row type to use when it builds typed row arrays.
            Return GetType(ArcsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs first, so ordinary RowChanged subscribers are notified before
            ' the typed ArcsRowChanged event is raised with the same row and action.
            MyBase.OnRowChanged(e)
            RaiseEvent ArcsRowChanged(Me, New ArcsRowChangeEvent(CType(e.Row,ArcsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before a change is committed. The base notification comes first, then the
            ' typed ArcsRowChanging event.
            MyBase.OnRowChanging(e)
            RaiseEvent ArcsRowChanging(Me, New ArcsRowChangeEvent(CType(e.Row,ArcsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised after deletion. The event carries the same row object with the base action
            ' value.
            MyBase.OnRowDeleted(e)
            RaiseEvent ArcsRowDeleted(Me, New ArcsRowChangeEvent(CType(e.Row,ArcsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before deletion, after the base OnRowDeleting has run.
            MyBase.OnRowDeleting(e)
            RaiseEvent ArcsRowDeleting(Me, New ArcsRowChangeEvent(CType(e.Row,ArcsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveArcsRow(ByVal row As ArcsRow)
            ' Rows.Remove takes the row out of the table entirely instead of marking it Deleted,
            ' so no pending deletion is left for change tracking.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A throwaway dataset instance is used only to read its Namespace and its serializable
            ' schema.
            Dim ds As ResultDataSet = New ResultDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue stands for an unbounded MaxOccurs.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 makes the diffgram element required after the optional schema elements.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ArcsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The dataset's full schema has to be present in xs for the returned type to resolve.
            ' This block adds it unless an identical schema is already registered under the same
            ' target namespace.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' Serializes the dataset schema once so that it can be compared byte by byte
                    ' with each registered schema of the same target namespace.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Clears the scratch stream before each candidate is written, so bytes
                        ' from an earlier candidate cannot leak into the comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Only schemas of equal serialized length are compared. For example, if s1
                        ' is 120 bytes, a 118-byte candidate is skipped without reading any bytes.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Reads both streams in step. The loop stops at the first pair of
                            ' bytes that differ or when s1 reaches its end.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' When the scan has consumed all of s1, the candidate counts as
                            ' already present, and the type is returned without adding a duplicate
                            ' schema.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        ' The Finally block runs on both the early Return and normal completion,
                        ' so both memory streams are closed either way.
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when xs has no schema for this target namespace, or when none of those
            ' schemas matched byte for byte.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DeliveryArcsDataTable
        Inherits Global.System.Data.TypedTableBase(Of DeliveryArcsRow)
        
        ''' <summary>
        ''' Bound by InitClass on construction and by InitVars after Clone or deserialization.
        ''' TransportDeliveryIDColumn returns it.
        ''' </summary>
        Private columnTransportDeliveryID As Global.System.Data.DataColumn
        
        Private columnArcID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            ' Fixes the table name "DeliveryArcs". Columns and constraints are created between
            ' BeginInit and EndInit, so the table's initialization completes only after InitClass
            ' has finished.
            MyBase.New
            Me.TableName = "DeliveryArcs"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Copies table-level settings from an existing table without copying its columns. The
            ' table passed in must belong to a DataSet, because its settings are compared with
            ' that DataSet's.
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are set only when the source table differs from
            ' its DataSet. Otherwise this table keeps its own default for each.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string form. For example, a table locale "fr-FR"
            ' inside a DataSet using "en-US" gives "fr-FR" to this table.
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
            ' The base deserializing constructor restores the columns from the stream. InitVars
            ' then binds the typed fields to them by name, and InitClass is not called, so no
            ' columns are added twice.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TransportDeliveryIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransportDeliveryID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ArcIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArcID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Same value as Rows.Count, hidden from property grids.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DeliveryArcsRow
            Get
                ' Casts the base row to DeliveryArcsRow. An index outside 0 to Count - 1 raises an
                ' out-of-range exception.
                Return CType(Me.Rows(index),DeliveryArcsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DeliveryArcsRowChanging As DeliveryArcsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DeliveryArcsRowChanged As DeliveryArcsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DeliveryArcsRowDeleting As DeliveryArcsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DeliveryArcsRowDeleted As DeliveryArcsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDeliveryArcsRow(ByVal row As DeliveryArcsRow)
            ' The row must be new and belong to this table. A pair of TransportDeliveryID and
            ' ArcID that already exists fails the primary key and throws.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDeliveryArcsRow(ByVal parentTransportDeliveriesRowByFK_TransportDeliveries_DeliveryArcs As TransportDeliveriesRow, ByVal parentArcsRowByFK_Arcs_DeliveryArcs As ArcsRow) As DeliveryArcsRow
            Dim rowDeliveryArcsRow As DeliveryArcsRow = CType(Me.NewRow,DeliveryArcsRow)
            ' Starts with both key slots at Nothing. A slot whose parent row is missing keeps the
            ' column default, which the AllowDBNull = false settings from InitClass reject when
            ' the row is added.
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing}
            If (Not (parentTransportDeliveriesRowByFK_TransportDeliveries_DeliveryArcs) Is Nothing) Then
                ' Takes the value in the first column of the parent delivery row as the
                ' TransportDeliveryID.
                columnValuesArray(0) = parentTransportDeliveriesRowByFK_TransportDeliveries_DeliveryArcs(0)
            End If
            If (Not (parentArcsRowByFK_Arcs_DeliveryArcs) Is Nothing) Then
                ' Takes the first column of the parent arc row, which is ArcID in the Arcs column
                ' order.
                columnValuesArray(1) = parentArcsRowByFK_Arcs_DeliveryArcs(0)
            End If
            rowDeliveryArcsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDeliveryArcsRow)
            Return rowDeliveryArcsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByTransportDeliveryIDArcID(ByVal TransportDeliveryID As Integer, ByVal ArcID As String) As DeliveryArcsRow
            ' Searches the composite primary key set in InitClass. The values must be given in key
            ' order (delivery ID, then arc ID), and Nothing is returned when no row matches.
            Return CType(Me.Rows.Find(New Object() {TransportDeliveryID, ArcID}),DeliveryArcsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' After the base copies the schema, InitVars rebinds the two column fields to the
            ' copy's own columns.
            Dim cln As DeliveryArcsDataTable = CType(MyBase.Clone,DeliveryArcsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Gives the base Clone a DeliveryArcsDataTable to fill, which the cast in Clone
            ' depends on.
            Return New DeliveryArcsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTransportDeliveryID = MyBase.Columns("TransportDeliveryID")
            Me.columnArcID = MyBase.Columns("ArcID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' The Integer TransportDeliveryID column comes first and the String ArcID column
            ' second. This order matches the ItemArray slots filled in AddDeliveryArcsRow and the
            ' key order expected by FindByTransportDeliveryIDArcID.
            Me.columnTransportDeliveryID = New Global.System.Data.DataColumn("TransportDeliveryID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransportDeliveryID)
            Me.columnArcID = New Global.System.Data.DataColumn("ArcID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArcID)
            ' Passing true makes this unique constraint the table's primary key over both columns,
            ' which is what Rows.Find in FindByTransportDeliveryIDArcID searches.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTransportDeliveryID, Me.columnArcID}, true))
            ' Both key columns reject DBNull, so every stored row carries a complete pair of keys.
            Me.columnTransportDeliveryID.AllowDBNull = false
            Me.columnArcID.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDeliveryArcsRow() As DeliveryArcsRow
            ' Returns a detached row with this table's schema. Both key columns must be set before
            ' it is added, because neither may be null.
            Return CType(Me.NewRow,DeliveryArcsRow)
        End Function
        
    End Class
    
End Class
