Option Strict Off
Option Explicit On

Partial Public Class briritraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class profissionalDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property hora183Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnhora183
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property hora19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnhora19
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property hora193Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnhora193
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property hora20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnhora20
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property hora203Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnhora203
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property hora21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnhora21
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As profissionalRow
            Get
                Return CType(Me.Rows(index),profissionalRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddprofissionalRow(ByVal row As profissionalRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddprofissionalRow( _
                    ByVal idfuncionario As UInteger,  _
                    ByVal nome As String,  _
                    ByVal telres As String,  _
                    ByVal telcom As String,  _
                    ByVal cel As String,  _
                    ByVal email As String,  _
                    ByVal endereco As String,  _
                    ByVal cep As String,  _
                    ByVal cidade As String,  _
                    ByVal formacao As String,  _
                    ByVal telreffamiliar As String,  _
                    ByVal nascimento As String,  _
                    ByVal rg As String,  _
                    ByVal cpf As String,  _
                    ByVal observacao As String,  _
                    ByVal sexo As String,  _
                    ByVal comissa As Single,  _
                    ByVal atendimento As String,  _
                    ByVal segunda As String,  _
                    ByVal terca As String,  _
                    ByVal quarta As String,  _
                    ByVal quinta As String,  _
                    ByVal sexta As String,  _
                    ByVal sabado As String,  _
                    ByVal domingo As String,  _
                    ByVal ferias As String,  _
                    ByVal site As String,  _
                    ByVal hora8 As String,  _
                    ByVal hora83 As String,  _
                    ByVal hora9 As String,  _
                    ByVal hora93 As String,  _
                    ByVal hora10 As String,  _
                    ByVal hora103 As String,  _
                    ByVal hora11 As String,  _
                    ByVal hora113 As String,  _
                    ByVal hora12 As String,  _
                    ByVal hora123 As String,  _
                    ByVal hora13 As String,  _
                    ByVal hora133 As String,  _
                    ByVal hora14 As String,  _
                    ByVal hora143 As String,  _
                    ByVal hora15 As String,  _
                    ByVal hora153 As String,  _
                    ByVal hora16 As String,  _
                    ByVal hora163 As String,  _
                    ByVal hora17 As String,  _
                    ByVal hora173 As String,  _
                    ByVal hora18 As String,  _
                    ByVal hora183 As String,  _
                    ByVal hora19 As String,  _
                    ByVal hora193 As String,  _
                    ByVal hora20 As String,  _
                    ByVal hora203 As String,  _
                    ByVal hora21 As String) As profissionalRow
            Dim rowprofissionalRow As profissionalRow = CType(Me.NewRow,profissionalRow)
            Dim columnValuesArray() As Object = New Object() {idfuncionario, nome, telres, telcom, cel, email, endereco, cep, cidade, formacao, telreffamiliar, nascimento, rg, cpf, observacao, sexo, comissa, atendimento, segunda, terca, quarta, quinta, sexta, sabado, domingo, ferias, site, hora8, hora83, hora9, hora93, hora10, hora103, hora11, hora113, hora12, hora123, hora13, hora133, hora14, hora143, hora15, hora153, hora16, hora163, hora17, hora173, hora18, hora183, hora19, hora193, hora20, hora203, hora21}
            rowprofissionalRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowprofissionalRow)
            Return rowprofissionalRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByidfuncionario(ByVal idfuncionario As UInteger) As profissionalRow
            Return CType(Me.Rows.Find(New Object() {idfuncionario}),profissionalRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As profissionalDataTable = CType(MyBase.Clone,profissionalDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New profissionalDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnidfuncionario = MyBase.Columns("idfuncionario")
            Me.columnnome = MyBase.Columns("nome")
            Me.columntelres = MyBase.Columns("telres")
            Me.columntelcom = MyBase.Columns("telcom")
            Me.columncel = MyBase.Columns("cel")
            Me.columnemail = MyBase.Columns("email")
            Me.columnendereco = MyBase.Columns("endereco")
            Me.columncep = MyBase.Columns("cep")
            Me.columncidade = MyBase.Columns("cidade")
            Me.columnformacao = MyBase.Columns("formacao")
            Me.columntelreffamiliar = MyBase.Columns("telreffamiliar")
            Me.columnnascimento = MyBase.Columns("nascimento")
            Me.columnrg = MyBase.Columns("rg")
            Me.columncpf = MyBase.Columns("cpf")
            Me.columnobservacao = MyBase.Columns("observacao")
            Me.columnsexo = MyBase.Columns("sexo")
            Me.columncomissa = MyBase.Columns("comissa")
            Me.columnatendimento = MyBase.Columns("atendimento")
            Me.columnsegunda = MyBase.Columns("segunda")
            Me.columnterca = MyBase.Columns("terca")
            Me.columnquarta = MyBase.Columns("quarta")
            Me.columnquinta = MyBase.Columns("quinta")
            Me.columnsexta = MyBase.Columns("sexta")
            Me.columnsabado = MyBase.Columns("sabado")
            Me.columndomingo = MyBase.Columns("domingo")
            Me.columnferias = MyBase.Columns("ferias")
            Me.columnsite = MyBase.Columns("site")
            Me.columnhora8 = MyBase.Columns("hora8")
            Me.columnhora83 = MyBase.Columns("hora83")
            Me.columnhora9 = MyBase.Columns("hora9")
            Me.columnhora93 = MyBase.Columns("hora93")
            Me.columnhora10 = MyBase.Columns("hora10")
            Me.columnhora103 = MyBase.Columns("hora103")
            Me.columnhora11 = MyBase.Columns("hora11")
            Me.columnhora113 = MyBase.Columns("hora113")
            Me.columnhora12 = MyBase.Columns("hora12")
            Me.columnhora123 = MyBase.Columns("hora123")
            Me.columnhora13 = MyBase.Columns("hora13")
            Me.columnhora133 = MyBase.Columns("hora133")
            Me.columnhora14 = MyBase.Columns("hora14")
            Me.columnhora143 = MyBase.Columns("hora143")
            Me.columnhora15 = MyBase.Columns("hora15")
            Me.columnhora153 = MyBase.Columns("hora153")
            Me.columnhora16 = MyBase.Columns("hora16")
            Me.columnhora163 = MyBase.Columns("hora163")
            Me.columnhora17 = MyBase.Columns("hora17")
            Me.columnhora173 = MyBase.Columns("hora173")
            Me.columnhora18 = MyBase.Columns("hora18")
            Me.columnhora183 = MyBase.Columns("hora183")
            Me.columnhora19 = MyBase.Columns("hora19")
            Me.columnhora193 = MyBase.Columns("hora193")
            Me.columnhora20 = MyBase.Columns("hora20")
            Me.columnhora203 = MyBase.Columns("hora203")
            Me.columnhora21 = MyBase.Columns("hora21")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnidfuncionario = New Global.System.Data.DataColumn("idfuncionario", GetType(UInteger), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidfuncionario)
            Me.columnnome = New Global.System.Data.DataColumn("nome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome)
            Me.columntelres = New Global.System.Data.DataColumn("telres", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntelres)
            Me.columntelcom = New Global.System.Data.DataColumn("telcom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntelcom)
            Me.columncel = New Global.System.Data.DataColumn("cel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncel)
            Me.columnemail = New Global.System.Data.DataColumn("email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnemail)
            Me.columnendereco = New Global.System.Data.DataColumn("endereco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendereco)
            Me.columncep = New Global.System.Data.DataColumn("cep", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncep)
            Me.columncidade = New Global.System.Data.DataColumn("cidade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncidade)
            Me.columnformacao = New Global.System.Data.DataColumn("formacao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnformacao)
            Me.columntelreffamiliar = New Global.System.Data.DataColumn("telreffamiliar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntelreffamiliar)
            Me.columnnascimento = New Global.System.Data.DataColumn("nascimento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnascimento)
            Me.columnrg = New Global.System.Data.DataColumn("rg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg)
            Me.columncpf = New Global.System.Data.DataColumn("cpf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncpf)
            Me.columnobservacao = New Global.System.Data.DataColumn("observacao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnobservacao)
            Me.columnsexo = New Global.System.Data.DataColumn("sexo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsexo)
            Me.columncomissa = New Global.System.Data.DataColumn("comissa", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncomissa)
            Me.columnatendimento = New Global.System.Data.DataColumn("atendimento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnatendimento)
            Me.columnsegunda = New Global.System.Data.DataColumn("segunda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsegunda)
            Me.columnterca = New Global.System.Data.DataColumn("terca", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnterca)
            Me.columnquarta = New Global.System.Data.DataColumn("quarta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnquarta)
            Me.columnquinta = New Global.System.Data.DataColumn("quinta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnquinta)
            Me.columnsexta = New Global.System.Data.DataColumn("sexta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsexta)
            Me.columnsabado = New Global.System.Data.DataColumn("sabado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsabado)
            Me.columndomingo = New Global.System.Data.DataColumn("domingo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndomingo)
            Me.columnferias = New Global.System.Data.DataColumn("ferias", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnferias)
            Me.columnsite = New Global.System.Data.DataColumn("site", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsite)
            Me.columnhora8 = New Global.System.Data.DataColumn("hora8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora8)
            Me.columnhora83 = New Global.System.Data.DataColumn("hora83", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora83)
            Me.columnhora9 = New Global.System.Data.DataColumn("hora9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora9)
            Me.columnhora93 = New Global.System.Data.DataColumn("hora93", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora93)
            Me.columnhora10 = New Global.System.Data.DataColumn("hora10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora10)
            Me.columnhora103 = New Global.System.Data.DataColumn("hora103", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora103)
            Me.columnhora11 = New Global.System.Data.DataColumn("hora11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora11)
            Me.columnhora113 = New Global.System.Data.DataColumn("hora113", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora113)
            Me.columnhora12 = New Global.System.Data.DataColumn("hora12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora12)
            Me.columnhora123 = New Global.System.Data.DataColumn("hora123", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora123)
            Me.columnhora13 = New Global.System.Data.DataColumn("hora13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora13)
            Me.columnhora133 = New Global.System.Data.DataColumn("hora133", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora133)
            Me.columnhora14 = New Global.System.Data.DataColumn("hora14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora14)
            Me.columnhora143 = New Global.System.Data.DataColumn("hora143", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora143)
            Me.columnhora15 = New Global.System.Data.DataColumn("hora15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora15)
            Me.columnhora153 = New Global.System.Data.DataColumn("hora153", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora153)
            Me.columnhora16 = New Global.System.Data.DataColumn("hora16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora16)
            Me.columnhora163 = New Global.System.Data.DataColumn("hora163", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora163)
            Me.columnhora17 = New Global.System.Data.DataColumn("hora17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora17)
            Me.columnhora173 = New Global.System.Data.DataColumn("hora173", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora173)
            Me.columnhora18 = New Global.System.Data.DataColumn("hora18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora18)
            Me.columnhora183 = New Global.System.Data.DataColumn("hora183", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora183)
            Me.columnhora19 = New Global.System.Data.DataColumn("hora19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora19)
            Me.columnhora193 = New Global.System.Data.DataColumn("hora193", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora193)
            Me.columnhora20 = New Global.System.Data.DataColumn("hora20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora20)
            Me.columnhora203 = New Global.System.Data.DataColumn("hora203", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora203)
            Me.columnhora21 = New Global.System.Data.DataColumn("hora21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora21)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnidfuncionario}, true))
            Me.columnidfuncionario.AllowDBNull = false
            Me.columnidfuncionario.Unique = true
            Me.columnnome.AllowDBNull = false
            Me.columnnome.MaxLength = 150
            Me.columntelres.MaxLength = 15
            Me.columntelcom.MaxLength = 15
            Me.columncel.MaxLength = 15
            Me.columnemail.MaxLength = 80
            Me.columnendereco.MaxLength = 150
            Me.columncep.MaxLength = 9
            Me.columncidade.MaxLength = 50
            Me.columnformacao.AllowDBNull = false
            Me.columnformacao.MaxLength = 100
            Me.columntelreffamiliar.MaxLength = 15
            Me.columnnascimento.AllowDBNull = false
            Me.columnnascimento.MaxLength = 11
            Me.columnrg.MaxLength = 13
            Me.columncpf.MaxLength = 14
            Me.columnobservacao.MaxLength = 240
            Me.columnsexo.MaxLength = 1
            Me.columnatendimento.MaxLength = 5
            Me.columnsegunda.MaxLength = 1
            Me.columnterca.MaxLength = 1
            Me.columnquarta.MaxLength = 1
            Me.columnquinta.MaxLength = 1
            Me.columnsexta.MaxLength = 1
            Me.columnsabado.MaxLength = 1
            Me.columndomingo.MaxLength = 1
            Me.columnferias.MaxLength = 1
            Me.columnsite.MaxLength = 5
            Me.columnhora8.MaxLength = 5
            Me.columnhora83.MaxLength = 5
            Me.columnhora9.MaxLength = 5
            Me.columnhora93.MaxLength = 5
            Me.columnhora10.MaxLength = 5
            Me.columnhora103.MaxLength = 5
            Me.columnhora11.MaxLength = 5
            Me.columnhora113.MaxLength = 5
            Me.columnhora12.MaxLength = 5
            Me.columnhora123.MaxLength = 5
            Me.columnhora13.MaxLength = 5
            Me.columnhora133.MaxLength = 5
            Me.columnhora14.MaxLength = 5
            Me.columnhora143.MaxLength = 5
            Me.columnhora15.MaxLength = 5
            Me.columnhora153.MaxLength = 5
            Me.columnhora16.MaxLength = 5
            Me.columnhora163.MaxLength = 5
            Me.columnhora17.MaxLength = 5
            Me.columnhora173.MaxLength = 5
            Me.columnhora18.MaxLength = 5
            Me.columnhora183.MaxLength = 5
            Me.columnhora19.MaxLength = 5
            Me.columnhora193.MaxLength = 5
            Me.columnhora20.MaxLength = 5
            Me.columnhora203.MaxLength = 5
            Me.columnhora21.MaxLength = 5
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewprofissionalRow() As profissionalRow
            Return CType(Me.NewRow,profissionalRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New profissionalRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(profissionalRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent profissionalRowChanged(Me, New profissionalRowChangeEvent(CType(e.Row,profissionalRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent profissionalRowChanging(Me, New profissionalRowChangeEvent(CType(e.Row,profissionalRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent profissionalRowDeleted(Me, New profissionalRowChangeEvent(CType(e.Row,profissionalRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent profissionalRowDeleting(Me, New profissionalRowChangeEvent(CType(e.Row,profissionalRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveprofissionalRow(ByVal row As profissionalRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As briritraDataSet = New briritraDataSet()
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
            attribute2.FixedValue = "profissionalDataTable"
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
    
End Class
