' Loads every row of the cpmativos table over ODBC into a typed pcm.DataTableDataTable, either
' into a table the caller passes to Fill or into a new table that GetData returns. The connection,
' the data adapter with its column mappings, and the one-element command array are each built the
' first time they are read, then cached in private fields. The Connection and Transaction setters
' push the new value onto the adapter's insert, delete and update commands and onto the commands
' in the array, so they all share one connection and one transaction. Both read methods set the
' cached SELECT as the adapter's select command just before filling.
Namespace pcmTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class DataTableTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Created only when the Adapter property is first read; it carries the table mapping but
        ''' no commands of its own until Fill or GetData sets its select command.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.Odbc.OdbcDataAdapter
        
        ''' <summary>
        ''' Created from application settings on first read of Connection, or replaced through the
        ''' Connection setter.
        ''' </summary>
        Private _connection As Global.System.Data.Odbc.OdbcConnection
        
        ''' <summary>
        ''' Stays Nothing unless the Transaction setter is used, so the commands run with no
        ''' explicit transaction by default.
        ''' </summary>
        Private _transaction As Global.System.Data.Odbc.OdbcTransaction
        
        ''' <summary>
        ''' Holds exactly one command, the SELECT at index 0, which both Fill and GetData use.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.Odbc.OdbcCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' With true as the default, Fill replaces the table's rows instead of adding to them.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.Odbc.OdbcDataAdapter
            Get
                ' Lazy creation: callers never see Nothing here, since the first read builds the
                ' adapter and its mappings.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.Odbc.OdbcConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                ' Reading Adapter here may build it first; the null checks let the setter skip any
                ' insert, delete or update command the adapter does not have.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' If the array does not exist yet, reading CommandCollection builds it and the new
                ' command reads Connection, which already returns value because the field was set
                ' above; the loop then assigns value again.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.Odbc.OdbcCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.Odbc.OdbcTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    ' Reading CommandCollection may build the array, and building it may create
                    ' the connection from settings when none was set before.
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                ' Each adapter command that exists gets the same transaction as the SELECT, so all
                ' of them can run inside one unit of work.
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.Odbc.OdbcCommand()
            Get
                ' Built on first access so that creating the adapter object does not open or
                ' configure anything.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.Odbc.OdbcDataAdapter()
            ' Maps the source result set named "Table" to the dataset table "DataTable", with each
            ' of the 59 columns (idcpm, dep, equipamento, c1 to c52 and four more) keeping its own
            ' name; any column renamed in the query or the typed table must be renamed here too.
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "DataTable"
            tableMapping.ColumnMappings.Add("idcpm", "idcpm")
            tableMapping.ColumnMappings.Add("dep", "dep")
            tableMapping.ColumnMappings.Add("equipamento", "equipamento")
            tableMapping.ColumnMappings.Add("c1", "c1")
            tableMapping.ColumnMappings.Add("c2", "c2")
            tableMapping.ColumnMappings.Add("c3", "c3")
            tableMapping.ColumnMappings.Add("c4", "c4")
            tableMapping.ColumnMappings.Add("c5", "c5")
            tableMapping.ColumnMappings.Add("c6", "c6")
            tableMapping.ColumnMappings.Add("c7", "c7")
            tableMapping.ColumnMappings.Add("c8", "c8")
            tableMapping.ColumnMappings.Add("c9", "c9")
            tableMapping.ColumnMappings.Add("c10", "c10")
            tableMapping.ColumnMappings.Add("c11", "c11")
            tableMapping.ColumnMappings.Add("c12", "c12")
            tableMapping.ColumnMappings.Add("c13", "c13")
            tableMapping.ColumnMappings.Add("c14", "c14")
            tableMapping.ColumnMappings.Add("c15", "c15")
            tableMapping.ColumnMappings.Add("c16", "c16")
            tableMapping.ColumnMappings.Add("c17", "c17")
            tableMapping.ColumnMappings.Add("c18", "c18")
            tableMapping.ColumnMappings.Add("c19", "c19")
            tableMapping.ColumnMappings.Add("c20", "c20")
            tableMapping.ColumnMappings.Add("c21", "c21")
            tableMapping.ColumnMappings.Add("c22", "c22")
            tableMapping.ColumnMappings.Add("c23", "c23")
            tableMapping.ColumnMappings.Add("c24", "c24")
            tableMapping.ColumnMappings.Add("c25", "c25")
            tableMapping.ColumnMappings.Add("c26", "c26")
            tableMapping.ColumnMappings.Add("c27", "c27")
            tableMapping.ColumnMappings.Add("c28", "c28")
            tableMapping.ColumnMappings.Add("c29", "c29")
            tableMapping.ColumnMappings.Add("c30", "c30")
            tableMapping.ColumnMappings.Add("c31", "c31")
            tableMapping.ColumnMappings.Add("c32", "c32")
            tableMapping.ColumnMappings.Add("c33", "c33")
            tableMapping.ColumnMappings.Add("c34", "c34")
            tableMapping.ColumnMappings.Add("c35", "c35")
            tableMapping.ColumnMappings.Add("c36", "c36")
            tableMapping.ColumnMappings.Add("c37", "c37")
            tableMapping.ColumnMappings.Add("c38", "c38")
            tableMapping.ColumnMappings.Add("c39", "c39")
            tableMapping.ColumnMappings.Add("c40", "c40")
            tableMapping.ColumnMappings.Add("c41", "c41")
            tableMapping.ColumnMappings.Add("c42", "c42")
            tableMapping.ColumnMappings.Add("c43", "c43")
            tableMapping.ColumnMappings.Add("c44", "c44")
            tableMapping.ColumnMappings.Add("c45", "c45")
            tableMapping.ColumnMappings.Add("c46", "c46")
            tableMapping.ColumnMappings.Add("c47", "c47")
            tableMapping.ColumnMappings.Add("c48", "c48")
            tableMapping.ColumnMappings.Add("c49", "c49")
            tableMapping.ColumnMappings.Add("c50", "c50")
            tableMapping.ColumnMappings.Add("c51", "c51")
            tableMapping.ColumnMappings.Add("c52", "c52")
            tableMapping.ColumnMappings.Add("elaboracao", "elaboracao")
            tableMapping.ColumnMappings.Add("aprovacao", "aprovacao")
            tableMapping.ColumnMappings.Add("local", "local")
            tableMapping.ColumnMappings.Add("periodicidade", "periodicidade")
            ' The mapping is registered only once, because InitAdapter runs only when _adapter is
            ' Nothing.
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.Odbc.OdbcConnection()
            ' The setting is read once; changing minhaconexao afterwards does not affect a
            ' connection that is already cached.
            Me._connection.ConnectionString = My.MySettings.Default.minhaconexao
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' The upper bound is 0, so the array has one slot.
            Me._commandCollection = New Global.System.Data.Odbc.OdbcCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.Odbc.OdbcCommand()
            ' Reading Connection instead of the field creates the connection from settings if it
            ' does not exist yet.
            Me._commandCollection(0).Connection = Me.Connection
            ' Selects the same 59 columns that InitAdapter maps, with no WHERE clause, so every
            ' row of cpmativos is returned; `local` is quoted with backticks as an identifier, so
            ' the ODBC driver behind the connection must accept that quoting.
            Me._commandCollection(0).CommandText = "SELECT idcpm, dep, equipamento, c1, c2, c3, c4, c5, c6, c7, c8, c9, c10, c11, c12"& _ 
                ", c13, c14, c15, c16, c17, c18, c19, c20, c21, c22, c23, c24, c25, c26, c27, c28"& _ 
                ", c29, c30, c31, c32, c33, c34, c35, c36, c37, c38, c39, c40, c41, c42, c43, c44"& _ 
                ", c45, c46, c47, c48, c49, c50, c51, c52, elaboracao, aprovacao, `local`, period"& _ 
                "icidade FROM cpmativos"
            ' Text means the driver runs the string as SQL rather than as a stored procedure name.
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As pcm.DataTableDataTable) As Integer
            ' Set on every call because the adapter has no select command of its own.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' When ClearBeforeFill is false, new rows are added to the ones already present; for
            ' example, a table with 5 rows and a query returning 3 rows ends up with 3 rows when
            ' it is true, and with 8 rows when it is false and the table has no primary key to
            ' merge on.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The value returned is the adapter's count of rows added or refreshed by this fill,
            ' not the table's total row count.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As pcm.DataTableDataTable
            ' Sets the select command the same way Fill does; ClearBeforeFill does not matter here
            ' because the target table is always new.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As pcm.DataTableDataTable = New pcm.DataTableDataTable()
            ' The row count from Fill is discarded; callers read the rows from the returned table
            ' instead.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
