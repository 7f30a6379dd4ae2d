Partial Public Class pcm
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTableRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s18() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's18' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s19() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's19' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s20() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's20' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s21() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's21' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s22() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's22' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s23() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's23' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s24() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's24' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s25() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's25' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s26() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's26' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s27() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's27' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s28() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's28' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s29() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's29' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s30() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's30' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s31() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's31' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s32() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s32Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's32' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s33() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s33Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's33' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s34() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s34Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's34' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s35() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s35Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's35' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s36() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s36Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's36' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s36Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s37() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s37Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's37' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s37Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s38() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s38Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's38' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s38Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s39() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s39Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's39' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s39Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s40() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s40Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's40' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s40Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s41() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s41Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's41' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s41Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s42() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s42Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's42' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s42Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s43() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s43Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's43' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s43Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s44() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s44Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's44' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s44Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s45() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s45Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's45' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s45Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s46() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s46Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's46' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s46Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s47() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s47Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's47' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s47Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s48() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s48Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's48' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s48Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s49() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s49Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's49' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s49Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s50() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s50Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's50' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s51() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s51Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's51' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s51Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s52() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s52Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's52' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s52Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property totalmarcado() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.totalmarcadoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'totalmarcado' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.totalmarcadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property totalexecutado() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.totalexecutadoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'totalexecutado' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.totalexecutadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property semana() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.semanaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'semana' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.semanaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsidcpmNull() As Boolean
            Return Me.IsNull(Me.tableDataTable.idcpmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetidcpmNull()
            Me(Me.tableDataTable.idcpmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsdepNull() As Boolean
            Return Me.IsNull(Me.tableDataTable.depColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetdepNull()
            Me(Me.tableDataTable.depColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsequipamentoNull() As Boolean
            Return Me.IsNull(Me.tableDataTable.equipamentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetequipamentoNull()
            Me(Me.tableDataTable.equipamentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isc1Null() As Boolean
            Return Me.IsNull(Me.tableDataTable.c1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setc1Null()
            Me(Me.tableDataTable.c1Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
