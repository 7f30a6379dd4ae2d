' Holds one expense in private fields set through the M_ properties, then writes it as SQL text
' run by Clsbanco.EXECUTAR_COMANDO. Incluir and alterar work on the despesa table, while
' incluifluxo and alterarfluxo keep a matching fluxo_caixa row linked by M_idorigem and M_origem.
' excluir removes both rows in one call. Callers must fill the properties before each write, since
' every statement reads them at build time. Text values go through Escapar, and dates are
' formatted as yyyy/MM/dd.
Imports MySql.Data.MySqlClient
Public Class Clsdespesa
    Private id As Integer
    Private data As Date
    Private despesa As String
    ''' <summary>
    ''' The value is kept as text and written quoted into valordes or debito, so the database does
    ''' any conversion to a number.
    ''' </summary>
    Private valor As String
    ''' <summary>
    ''' Each method overwrites this field with the statement it runs next.
    ''' </summary>
    Private sql As String
    Dim banco As Clsbanco = New Clsbanco()
    Private objds As DataTable = New DataTable()
    Private idorigem As Integer
    Private origem As String
    Private centrodecusto As String
    Private descricao As String

    Property M_id() As Integer
        Get
            Return id
        End Get
        Set(ByVal value As Integer)
            id = value
        End Set
    End Property

    Property M_despesa() As String
        Get
            Return despesa
        End Get
        Set(ByVal value As String)
            despesa = value
        End Set
    End Property
    Property M_data() As Date
        Get
            Return data
        End Get
        Set(ByVal value As Date)
            data = value
        End Set
    End Property
    Property M_valor() As String
        Get
            Return valor
        End Get
        Set(ByVal value As String)
            valor = value
        End Set
    End Property

    Property M_descricao() As String
        Get
            Return descricao
        End Get
        Set(ByVal value As String)
            descricao = value
        End Set
    End Property
    Property M_centrodecusto() As String
        Get
            Return centrodecusto
        End Get
        Set(ByVal value As String)
            centrodecusto = value
        End Set
    End Property
    Property M_origem() As String
        Get
            Return origem
        End Get
        Set(ByVal value As String)
            origem = value
        End Set
    End Property

    Property M_idorigem() As Integer
        Get
            Return idorigem
        End Get
        Set(ByVal value As Integer)
            idorigem = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing is returned unchanged, and VB concatenation turns it into an empty string inside the
    ''' quotes. Other text has its quote and backslash characters escaped, so it cannot end the SQL
    ''' literal early.
    ''' </summary>
    Private Function Escapar(ByVal texto As String) As String
        If texto Is Nothing Then
            Return texto
        End If
        Return MySqlHelper.EscapeString(texto)
    End Function

    Public Sub Incluir()
        ' The new row's key and M_idorigem are not touched here, so the fluxo_caixa row must be
        ' added separately through incluifluxo.
        sql = "insert into despesa (data,despesa,valordes,centrodecusto) values  ('" & Format(M_data, "yyyy/MM/dd") & "','" & Escapar(M_despesa) & "','" & Escapar(M_valor) & "','" & Escapar(M_centrodecusto) & "')"
        banco.EXECUTAR_COMANDO(sql)
        MessageBox.Show("Despesa incluída com sucesso", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Public Sub excluir(delete As String)
        ' The same value is used as the fluxo_caixa id, so only a cash row whose id equals
        ' iddespesa and whose origem is 'despesadiaria' is removed.
        sql = "delete from despesa where iddespesa='" & Escapar(delete) & "'"
        banco.EXECUTAR_COMANDO(sql)

        sql = "delete from fluxo_caixa where id='" & Escapar(delete) & "' and origem='despesadiaria'"
        banco.EXECUTAR_COMANDO(sql)
    End Sub

    Public Sub alterar()

        ' M_id is an Integer and goes in unquoted. If no row has that iddespesa, nothing changes
        ' and the message still appears.
        sql = " update despesa set data        = '" & Format(M_data, "yyyy/MM/dd") & "'" &
                              "  , despesa      = '" & Escapar(M_despesa) & "'" &
                               "  , valordes     = '" & Escapar(M_valor) & "'" &
                                 "  , centrodecusto     = '" & Escapar(M_centrodecusto) & "'" &
                              "  where iddespesa   = " & M_id

        banco.EXECUTAR_COMANDO(sql)
        MessageBox.Show("Conta alterada com sucesso")

    End Sub
    Public Sub incluifluxo()

        ' M_valor is written as debito, and the remaining columns before centrodecusto get fixed
        ' filler values.
        sql = "insert into fluxo_caixa (data,descri,debito,credito,idproduto,idagenda,os,centrodecusto,id,origem) values  ('" & Format(M_data, "yyyy/MM/dd") & "','" & Escapar(M_despesa) & "','" & Escapar(M_valor) & "','""','""','""','','" & Escapar(M_centrodecusto) & "','" & M_idorigem & "','" & Escapar(M_origem) & "')"
        banco.EXECUTAR_COMANDO(sql)


    End Sub
    Public Sub alterarfluxo()

        ' The row is found by M_idorigem and the fixed origem 'despesadiaria', whatever M_origem
        ' holds. For example, M_idorigem 12 updates only the row with id 12 and that origem.
        sql = " update fluxo_caixa set data        = '" & Format(M_data, "yyyy/MM/dd") & "'" &
                              "  , descri      = '" & Escapar(M_despesa) & "'" &
                               "  , debito     = '" & Escapar(M_valor) & "'" &
                                 "  , centrodecusto     = '" & Escapar(M_centrodecusto) & "'" &
                              "  where id   = " & M_idorigem & " and origem ='despesadiaria'"

        banco.EXECUTAR_COMANDO(sql)


    End Sub
End Class
