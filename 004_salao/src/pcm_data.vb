''' <summary>
''' The pieces of the pcm_data DataSet that its generated slices lack: DataTable1DataTable's
''' InitVars and the column properties from t1 on, and the row event delegate and class.
''' </summary>
Partial Public Class pcm_data

    Partial Public Class DataTable1DataTable

        ''' <summary>
        ''' Binds each typed column field to the DataColumn already held in the table's Columns
        ''' collection, looked up by name. It has to run after those columns exist. A name that is
        ''' not found makes the DataColumnCollection indexer return Nothing, so the matching field,
        ''' and the property that exposes it, become Nothing without any error at this point. Lookup
        ''' by name ignores case when only one column matches, but the spelling itself must match.
        ''' </summary>
        Friend Sub InitVars()
            ' Each assignment is an independent lookup by name, so the order of these lines does
            ' not matter. What matters is that every field read by a Column property is assigned
            ' somewhere in this method.
            Me.columnnome = MyBase.Columns("nome")
            Me.columncnpj = MyBase.Columns("cnpj")
            Me.columnendereco = MyBase.Columns("endereco")
            Me.columnbairro = MyBase.Columns("bairro")
            Me.columncidade = MyBase.Columns("cidade")
            Me.columnestado = MyBase.Columns("estado")
            Me.columncep = MyBase.Columns("cep")
            Me.columnemail = MyBase.Columns("email")
            Me.columnlogo = MyBase.Columns("logo")
            Me.columnlocal = MyBase.Columns("local")
            Me.columndepartamento = MyBase.Columns("departamento")
            Me.columnocupantes = MyBase.Columns("ocupantes")
            Me.columnareaclimatizada = MyBase.Columns("areaclimatizada")
            Me.columncargatermica = MyBase.Columns("cargatermica")
            Me.columneletronicos = MyBase.Columns("eletronicos")
            ' c1 to c19, t1 to t19 and s1 to s19 form three parallel series of nineteen columns
            ' each. Adding or removing one member of a series means changing its field, its lookup
            ' line here and its Column property together. Otherwise the property returns Nothing,
            ' or the code stops compiling when a field is removed.
            Me.columnc1 = MyBase.Columns("c1")
            Me.columnc2 = MyBase.Columns("c2")
            Me.columnc3 = MyBase.Columns("c3")
            Me.columnc4 = MyBase.Columns("c4")
            Me.columnc5 = MyBase.Columns("c5")
            Me.columnc6 = MyBase.Columns("c6")
            Me.columnc7 = MyBase.Columns("c7")
            Me.columnc8 = MyBase.Columns("c8")
            Me.columnc9 = MyBase.Columns("c9")
            Me.columnc10 = MyBase.Columns("c10")
            Me.columnc11 = MyBase.Columns("c11")
            Me.columnc12 = MyBase.Columns("c12")
            Me.columnc13 = MyBase.Columns("c13")
            Me.columnc14 = MyBase.Columns("c14")
            Me.columnc15 = MyBase.Columns("c15")
            Me.columnc16 = MyBase.Columns("c16")
            Me.columnc17 = MyBase.Columns("c17")
            Me.columnc18 = MyBase.Columns("c18")
            Me.columnc19 = MyBase.Columns("c19")
            Me.columnt1 = MyBase.Columns("t1")
            Me.columnt2 = MyBase.Columns("t2")
            Me.columnt3 = MyBase.Columns("t3")
            Me.columnt4 = MyBase.Columns("t4")
            Me.columnt5 = MyBase.Columns("t5")
            Me.columnt6 = MyBase.Columns("t6")
            Me.columnt7 = MyBase.Columns("t7")
            Me.columnt8 = MyBase.Columns("t8")
            Me.columnt9 = MyBase.Columns("t9")
            Me.columnt10 = MyBase.Columns("t10")
            Me.columnt11 = MyBase.Columns("t11")
            Me.columnt12 = MyBase.Columns("t12")
            Me.columnt13 = MyBase.Columns("t13")
            Me.columnt14 = MyBase.Columns("t14")
            Me.columnt15 = MyBase.Columns("t15")
            Me.columnt16 = MyBase.Columns("t16")
            Me.columnt17 = MyBase.Columns("t17")
            Me.columnt18 = MyBase.Columns("t18")
            Me.columnt19 = MyBase.Columns("t19")
            Me.columns1 = MyBase.Columns("s1")
            Me.columns2 = MyBase.Columns("s2")
            Me.columns3 = MyBase.Columns("s3")
            Me.columns4 = MyBase.Columns("s4")
            Me.columns5 = MyBase.Columns("s5")
            Me.columns6 = MyBase.Columns("s6")
            Me.columns7 = MyBase.Columns("s7")
            Me.columns8 = MyBase.Columns("s8")
            Me.columns9 = MyBase.Columns("s9")
            Me.columns10 = MyBase.Columns("s10")
            Me.columns11 = MyBase.Columns("s11")
            Me.columns12 = MyBase.Columns("s12")
            Me.columns13 = MyBase.Columns("s13")
            Me.columns14 = MyBase.Columns("s14")
            Me.columns15 = MyBase.Columns("s15")
            Me.columns16 = MyBase.Columns("s16")
            Me.columns17 = MyBase.Columns("s17")
            Me.columns18 = MyBase.Columns("s18")
            Me.columns19 = MyBase.Columns("s19")
            ' From qrcod onward the lookups work the same way. If a column is renamed in the table
            ' schema, the string here has to change with it. For example, "nomemepresa" must stay
            ' spelled exactly as the column is named.
            Me.columnqrcod = MyBase.Columns("qrcod")
            Me.columnnomemepresa = MyBase.Columns("nomemepresa")
            Me.columncnpjloc = MyBase.Columns("cnpjloc")
            Me.columnenderecoloc = MyBase.Columns("enderecoloc")
            Me.columnbairroloc = MyBase.Columns("bairroloc")
            Me.columncidadeloc = MyBase.Columns("cidadeloc")
            Me.columnestadoloc = MyBase.Columns("estadoloc")
            Me.columnceploc = MyBase.Columns("ceploc")
            Me.columntelloc = MyBase.Columns("telloc")
            Me.columnemergencia = MyBase.Columns("emergencia")
            Me.columnemailloc = MyBase.Columns("emailloc")
            Me.columnresponsavel = MyBase.Columns("responsavel")
            Me.columnidcontrole = MyBase.Columns("idcontrole")
            Me.columnidcpm = MyBase.Columns("idcpm")
            Me.columnrealizada = MyBase.Columns("realizada")
            Me.columntecnico = MyBase.Columns("tecnico")
            Me.columnvisto = MyBase.Columns("visto")
            Me.columndata = MyBase.Columns("data")
            Me.columndescricao = MyBase.Columns("descricao")
            Me.columnidocorrencia = MyBase.Columns("idocorrencia")
            ' tag is the last lookup. A column added to the table after it is not reachable
            ' through a typed field until a field, a line here and a Column property are added for
            ' it.
            Me.columntag = MyBase.Columns("tag")
        End Sub

        ''' <summary>
        ''' Each Column property returns the field cached by InitVars without looking anything up,
        ''' so it is cheap to call repeatedly. It returns Nothing until InitVars has run, or when
        ''' the named column was not found. The returned DataColumn can index a DataRow directly,
        ''' which avoids a lookup by name on each access.
        ''' </summary>
        Public ReadOnly Property t1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt1
            End Get
        End Property

        Public ReadOnly Property t2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt2
            End Get
        End Property

        Public ReadOnly Property t3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt3
            End Get
        End Property

        Public ReadOnly Property t4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt4
            End Get
        End Property

        Public ReadOnly Property t5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt5
            End Get
        End Property

        Public ReadOnly Property t6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt6
            End Get
        End Property

        Public ReadOnly Property t7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt7
            End Get
        End Property

        Public ReadOnly Property t8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt8
            End Get
        End Property

        Public ReadOnly Property t9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt9
            End Get
        End Property

        Public ReadOnly Property t10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt10
            End Get
        End Property

        Public ReadOnly Property t11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt11
            End Get
        End Property

        Public ReadOnly Property t12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt12
            End Get
        End Property

        Public ReadOnly Property t13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt13
            End Get
        End Property

        Public ReadOnly Property t14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt14
            End Get
        End Property

        Public ReadOnly Property t15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt15
            End Get
        End Property

        Public ReadOnly Property t16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt16
            End Get
        End Property

        Public ReadOnly Property t17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt17
            End Get
        End Property

        Public ReadOnly Property t18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt18
            End Get
        End Property

        Public ReadOnly Property t19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnt19
            End Get
        End Property

        ''' <summary>
        ''' The s properties follow the same rule. The result is whatever InitVars stored in
        ''' columns1 to columns19, so a missing s column shows up here as Nothing rather than as an
        ''' exception.
        ''' </summary>
        Public ReadOnly Property s1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns1
            End Get
        End Property

        Public ReadOnly Property s2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns2
            End Get
        End Property

        Public ReadOnly Property s3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns3
            End Get
        End Property

        Public ReadOnly Property s4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns4
            End Get
        End Property

        Public ReadOnly Property s5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns5
            End Get
        End Property

        Public ReadOnly Property s6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns6
            End Get
        End Property

        Public ReadOnly Property s7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns7
            End Get
        End Property

        Public ReadOnly Property s8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns8
            End Get
        End Property

        Public ReadOnly Property s9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns9
            End Get
        End Property

        Public ReadOnly Property s10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns10
            End Get
        End Property

        Public ReadOnly Property s11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns11
            End Get
        End Property

        Public ReadOnly Property s12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns12
            End Get
        End Property

        Public ReadOnly Property s13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns13
            End Get
        End Property

        Public ReadOnly Property s14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns14
            End Get
        End Property

        Public ReadOnly Property s15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns15
            End Get
        End Property

        Public ReadOnly Property s16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns16
            End Get
        End Property

        Public ReadOnly Property s17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns17
            End Get
        End Property

        Public ReadOnly Property s18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns18
            End Get
        End Property

        Public ReadOnly Property s19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns19
            End Get
        End Property

        ''' <summary>
        ''' qrcodColumn exposes only the DataColumn, not any stored value. The column's data type
        ''' comes from the table's schema, which InitVars does not set or change.
        ''' </summary>
        Public ReadOnly Property qrcodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqrcod
            End Get
        End Property

        ''' <summary>
        ''' The property name keeps the column's spelling nomemepresa, so any code that refers to it
        ''' has to use this exact name.
        ''' </summary>
        Public ReadOnly Property nomemepresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnomemepresa
            End Get
        End Property

        Public ReadOnly Property cnpjlocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncnpjloc
            End Get
        End Property

        Public ReadOnly Property enderecolocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnenderecoloc
            End Get
        End Property

        Public ReadOnly Property bairrolocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbairroloc
            End Get
        End Property

        Public ReadOnly Property cidadelocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncidadeloc
            End Get
        End Property

        Public ReadOnly Property estadolocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnestadoloc
            End Get
        End Property

        Public ReadOnly Property ceplocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnceploc
            End Get
        End Property

        Public ReadOnly Property tellocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntelloc
            End Get
        End Property

        Public ReadOnly Property emergenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnemergencia
            End Get
        End Property

        Public ReadOnly Property emaillocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnemailloc
            End Get
        End Property

        Public ReadOnly Property responsavelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresponsavel
            End Get
        End Property

        Public ReadOnly Property idcontroleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidcontrole
            End Get
        End Property

        Public ReadOnly Property idcpmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidcpm
            End Get
        End Property

        Public ReadOnly Property realizadaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrealizada
            End Get
        End Property

        Public ReadOnly Property tecnicoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntecnico
            End Get
        End Property

        Public ReadOnly Property vistoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvisto
            End Get
        End Property

        ''' <summary>
        ''' dataColumn returns the column named "data". Like the other properties it gives a column
        ''' reference, not a row value, so reading a row's value takes row(dataColumn).
        ''' </summary>
        Public ReadOnly Property dataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata
            End Get
        End Property

        Public ReadOnly Property descricaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescricao
            End Get
        End Property

        Public ReadOnly Property idocorrenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidocorrencia
            End Get
        End Property

        ''' <summary>
        ''' tagColumn returns the last field that InitVars assigns. It is Nothing under the same
        ''' conditions as every other property here.
        ''' </summary>
        Public ReadOnly Property tagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntag
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Handler signature for row change notifications of DataTable1. A handler receives the sender
    ''' and a DataTable1RowChangeEvent that carries the affected row and the action taken on it.
    ''' </summary>
    Public Delegate Sub DataTable1RowChangeEventHandler(ByVal sender As Object, ByVal e As DataTable1RowChangeEvent)

    ''' <summary>
    ''' Event argument class that pairs one DataTable1Row with a DataRowAction. Both values are
    ''' fixed in the constructor and can only be read afterwards, so every handler of the same event
    ''' sees the same row and action.
    ''' </summary>
    Public Class DataTable1RowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Holds a reference to the row the event is about, not a snapshot of its values. Edits
        ''' made through Row therefore change the row in the table.
        ''' </summary>
        Private eventRow As DataTable1Row

        ''' <summary>
        ''' DataRowAction is a flags enumeration from System.Data, with values such as Add, Change
        ''' and Delete, so one stored value can combine more than one flag.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores both arguments as given, with no checks. A Nothing row is accepted here and later
        ''' returned by Row as Nothing.
        ''' </summary>
        Public Sub New(ByVal row As DataTable1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the same DataTable1Row instance that was passed to the constructor, so a handler
        ''' reads that row's current values at the time it runs.
        ''' </summary>
        Public ReadOnly Property Row() As DataTable1Row
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Returns the action passed to the constructor. Because DataRowAction is a flags
        ''' enumeration, a test with And also catches a flag combined with others, while = matches
        ''' only that exact value.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
