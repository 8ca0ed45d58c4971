Option Strict Off
Option Explicit On

Partial Public Class ResultDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TransportDeliveriesRow
        Inherits Global.System.Data.DataRow
        
        Private tableTransportDeliveries As TransportDeliveriesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RequestID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTransportDeliveries.RequestIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RequestID' in table 'TransportDeliveries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransportDeliveries.RequestIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Day() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTransportDeliveries.DayColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Day' in table 'TransportDeliveries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransportDeliveries.DayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SupplyingLogNode() As String
            Get
                Try 
                    Return CType(Me(Me.tableTransportDeliveries.SupplyingLogNodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SupplyingLogNode' in table 'TransportDeliveries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransportDeliveries.SupplyingLogNodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TransportType() As String
            Get
                Try 
                    Return CType(Me(Me.tableTransportDeliveries.TransportTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransportType' in table 'TransportDeliveries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransportDeliveries.TransportTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TransportConfiguration() As String
            Get
                Try 
                    Return CType(Me(Me.tableTransportDeliveries.TransportConfigurationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransportConfiguration' in table 'TransportDeliveries' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransportDeliveries.TransportConfigurationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DeliveredAmount() As String
            Get
                Try 
                    Return CType(Me(Me.tableTransportDeliveries.DeliveredAmountColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeliveredAmount' in table 'TransportDeliveries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransportDeliveries.DeliveredAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DeliveredWeight() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTransportDeliveries.DeliveredWeightColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeliveredWeight' in table 'TransportDeliveries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransportDeliveries.DeliveredWeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FuelTypeExpended() As String
            Get
                Try 
                    Return CType(Me(Me.tableTransportDeliveries.FuelTypeExpendedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FuelTypeExpended' in table 'TransportDeliveries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransportDeliveries.FuelTypeExpendedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FuelAmountExpended() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTransportDeliveries.FuelAmountExpendedColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FuelAmountExpended' in table 'TransportDeliveries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransportDeliveries.FuelAmountExpendedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Distance() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTransportDeliveries.DistanceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Distance' in table 'TransportDeliveries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransportDeliveries.DistanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sorties() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTransportDeliveries.SortiesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sorties' in table 'TransportDeliveries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransportDeliveries.SortiesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TransportTimeSpent() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTransportDeliveries.TransportTimeSpentColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransportTimeSpent' in table 'TransportDeliveries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransportDeliveries.TransportTimeSpentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SortieDurationPer() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTransportDeliveries.SortieDurationPerColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SortieDurationPer' in table 'TransportDeliveries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransportDeliveries.SortieDurationPerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Scripted() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTransportDeliveries.ScriptedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Scripted' in table 'TransportDeliveries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransportDeliveries.ScriptedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SupplyRequestsRowParent() As SupplyRequestsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("SupplyRequests_TransportDeliveries")),SupplyRequestsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("SupplyRequests_TransportDeliveries"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LogNodesRow() As LogNodesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("LogNodes_TransportDeliveries")),LogNodesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("LogNodes_TransportDeliveries"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRequestIDNull() As Boolean
            Return Me.IsNull(Me.tableTransportDeliveries.RequestIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRequestIDNull()
            Me(Me.tableTransportDeliveries.RequestIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDayNull() As Boolean
            Return Me.IsNull(Me.tableTransportDeliveries.DayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDayNull()
            Me(Me.tableTransportDeliveries.DayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSupplyingLogNodeNull() As Boolean
            Return Me.IsNull(Me.tableTransportDeliveries.SupplyingLogNodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSupplyingLogNodeNull()
            Me(Me.tableTransportDeliveries.SupplyingLogNodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTransportTypeNull() As Boolean
            Return Me.IsNull(Me.tableTransportDeliveries.TransportTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTransportTypeNull()
            Me(Me.tableTransportDeliveries.TransportTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTransportConfigurationNull() As Boolean
            Return Me.IsNull(Me.tableTransportDeliveries.TransportConfigurationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTransportConfigurationNull()
            Me(Me.tableTransportDeliveries.TransportConfigurationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDeliveredAmountNull() As Boolean
            Return Me.IsNull(Me.tableTransportDeliveries.DeliveredAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDeliveredAmountNull()
            Me(Me.tableTransportDeliveries.DeliveredAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDeliveredWeightNull() As Boolean
            Return Me.IsNull(Me.tableTransportDeliveries.DeliveredWeightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDeliveredWeightNull()
            Me(Me.tableTransportDeliveries.DeliveredWeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuelTypeExpendedNull() As Boolean
            Return Me.IsNull(Me.tableTransportDeliveries.FuelTypeExpendedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuelTypeExpendedNull()
            Me(Me.tableTransportDeliveries.FuelTypeExpendedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuelAmountExpendedNull() As Boolean
            Return Me.IsNull(Me.tableTransportDeliveries.FuelAmountExpendedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuelAmountExpendedNull()
            Me(Me.tableTransportDeliveries.FuelAmountExpendedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDistanceNull() As Boolean
            Return Me.IsNull(Me.tableTransportDeliveries.DistanceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDistanceNull()
            Me(Me.tableTransportDeliveries.DistanceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSortiesNull() As Boolean
            Return Me.IsNull(Me.tableTransportDeliveries.SortiesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSortiesNull()
            Me(Me.tableTransportDeliveries.SortiesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTransportTimeSpentNull() As Boolean
            Return Me.IsNull(Me.tableTransportDeliveries.TransportTimeSpentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTransportTimeSpentNull()
            Me(Me.tableTransportDeliveries.TransportTimeSpentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSortieDurationPerNull() As Boolean
            Return Me.IsNull(Me.tableTransportDeliveries.SortieDurationPerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSortieDurationPerNull()
            Me(Me.tableTransportDeliveries.SortieDurationPerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsScriptedNull() As Boolean
            Return Me.IsNull(Me.tableTransportDeliveries.ScriptedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetScriptedNull()
            Me(Me.tableTransportDeliveries.ScriptedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetDeliveryArcsRows() As DeliveryArcsRow()
            If (Me.Table.ChildRelations("FK_TransportDeliveries_DeliveryArcs") Is Nothing) Then
                Return New DeliveryArcsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_TransportDeliveries_DeliveryArcs")),DeliveryArcsRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PipelineDeliveriesRow
        Inherits Global.System.Data.DataRow
        
        Private tablePipelineDeliveries As PipelineDeliveriesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePipelineDeliveries = CType(Me.Table,PipelineDeliveriesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RequestID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePipelineDeliveries.RequestIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RequestID' in table 'PipelineDeliveries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePipelineDeliveries.RequestIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Day() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePipelineDeliveries.DayColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Day' in table 'PipelineDeliveries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePipelineDeliveries.DayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pipeline() As String
            Get
                Try 
                    Return CType(Me(Me.tablePipelineDeliveries.PipelineColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pipeline' in table 'PipelineDeliveries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePipelineDeliveries.PipelineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SupplyingLogNode() As String
            Get
                Try 
                    Return CType(Me(Me.tablePipelineDeliveries.SupplyingLogNodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SupplyingLogNode' in table 'PipelineDeliveries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePipelineDeliveries.SupplyingLogNodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DeliveredAmount() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePipelineDeliveries.DeliveredAmountColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeliveredAmount' in table 'PipelineDeliveries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePipelineDeliveries.DeliveredAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Distance() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePipelineDeliveries.DistanceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Distance' in table 'PipelineDeliveries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePipelineDeliveries.DistanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SupplyRequestsRowParent() As SupplyRequestsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_SupplyRequests_PipelineDeliveries")),SupplyRequestsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_SupplyRequests_PipelineDeliveries"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LogNodesRow() As LogNodesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("LogNodes_PipelineDeliveries")),LogNodesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("LogNodes_PipelineDeliveries"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PipelineRow() As PipelineRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Pipeline_PipelineDeliveries")),PipelineRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Pipeline_PipelineDeliveries"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRequestIDNull() As Boolean
            Return Me.IsNull(Me.tablePipelineDeliveries.RequestIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRequestIDNull()
            Me(Me.tablePipelineDeliveries.RequestIDColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
