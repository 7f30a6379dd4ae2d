Option Strict Off
Option Explicit On

Partial Public Class pcm
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTableRow
        Inherits Global.System.Data.DataRow
        
        Private tableDataTable As DataTableDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c33() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.c33Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c33' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.c33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c34() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.c34Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c34' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.c34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c35() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.c35Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c35' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.c35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c36() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.c36Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c36' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.c36Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c37() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.c37Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c37' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.c37Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c38() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.c38Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c38' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.c38Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c39() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.c39Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c39' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.c39Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c40() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.c40Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c40' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.c40Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c41() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.c41Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c41' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.c41Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c42() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.c42Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c42' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.c42Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c43() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.c43Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c43' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.c43Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c44() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.c44Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c44' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.c44Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c45() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.c45Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c45' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.c45Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c46() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.c46Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c46' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.c46Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c47() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.c47Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c47' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.c47Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c48() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.c48Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c48' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.c48Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c49() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.c49Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c49' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.c49Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c50() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.c50Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c50' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.c50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c51() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.c51Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c51' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.c51Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c52() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.c52Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c52' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.c52Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property elaboracao() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.elaboracaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'elaboracao' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.elaboracaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property aprovacao() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.aprovacaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'aprovacao' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.aprovacaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property local() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.localColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'local' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.localColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property periodicidade() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.periodicidadeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'periodicidade' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.periodicidadeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's1' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's2' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's3' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's4' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's5' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's6' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s7() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's7' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s8() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's8' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s9() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's9' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s10() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's10' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s11() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's11' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s12() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's12' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s13() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's13' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s14() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's14' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s15() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's15' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s16() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's16' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s17() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable.s17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's17' in table 'DataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable.s17Column) = value
            End Set
        End Property
        
    End Class
    
End Class
