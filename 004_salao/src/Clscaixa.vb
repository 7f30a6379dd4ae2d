' Keeps the values of one payable, receivable, recurrence or cash-flow entry in properties and
' turns them into MySQL statements for the contaspag, contas_receber, recorrente,
' recorrentereceita and fluxo_caixa tables. Callers set the needed properties first, then call a
' method. Each method builds its text into the shared sql field and hands it to
' Clsbanco.EXECUTAR_COMANDO; only navegarproduto reads data back. Text values pass through Escapar
' before being placed inside single quotes, while integer properties and formatted dates are
' concatenated directly.
Imports MySql.Data.MySqlClient
Public Class Clscaixa
    ''' <summary>
    ''' valor is a String, so callers may pass text with a comma decimal; the SQL writers convert
    ''' the comma instead of parsing a number.
    ''' </summary>
    Dim conta, pagamento, valor, agencia, cheque, banco, cartao, operadora As String
    Dim id As Integer
    Dim observacao, nomeconta, sql As String
    ''' <summary>
    ''' Each Clscaixa owns its own Clsbanco, through which every statement and the single query in
    ''' this class run.
    ''' </summary>
    Dim clsbanco As New Clsbanco
    ''' <summary>
    ''' Holds the result of navegarproduto; it is cleared on the next call before being replaced.
    ''' </summary>
    Dim objds As New DataTable
    Dim data, dtlancamento, dtrecebimento As Date
    Dim chaveprimaria As Integer
    Dim idcontas As Integer
    Dim dias As String
    Dim idrecorrente As Integer
    Dim ativo As Boolean
    Dim centrodecusto As String
    Dim descricao As String
    Dim debito As String
    Dim idorigem As Integer
    Dim origem, fornecedor As String
    Public Property M_fornecedor() As String
        Get
            Return fornecedor
        End Get
        Set(ByVal value As String)
            fornecedor = value
        End Set
    End Property
    Public Property M_ativo() As Boolean
        Get
            Return ativo
        End Get
        Set(ByVal value As Boolean)
            ativo = value
        End Set
    End Property
    Public Property M_idcontas() As Integer
        Get
            Return idcontas
        End Get
        Set(ByVal value As Integer)
            idcontas = value
        End Set
    End Property
    Public Property M_chaveprimaria() As Integer
        Get
            Return chaveprimaria
        End Get
        Set(ByVal value As Integer)
            chaveprimaria = value
        End Set
    End Property
    Public Property M_conta() As String
        Get
            Return conta
        End Get
        Set(ByVal value As String)
            conta = value
        End Set
    End Property

    Public Property M_pagamento() As String
        Get
            Return pagamento
        End Get
        Set(ByVal value As String)
            pagamento = value
        End Set
    End Property

    Public Property M_valor() As String
        Get
            Return valor
        End Get
        Set(ByVal value As String)
            valor = value
        End Set
    End Property

    Public Property M_data() As Date
        Get
            Return data
        End Get
        Set(ByVal value As Date)
            data = value
        End Set
    End Property
    Public Property M_dtlancamento() As Date
        Get
            Return dtlancamento
        End Get
        Set(ByVal value As Date)
            dtlancamento = value
        End Set
    End Property
    Public Property M_dtrecebimento() As Date
        Get
            Return dtrecebimento
        End Get
        Set(ByVal value As Date)
            dtrecebimento = value
        End Set
    End Property

    Public Property M_agencia() As String
        Get
            Return agencia
        End Get
        Set(ByVal value As String)
            agencia = value
        End Set
    End Property

    Public Property M_cheque() As String
        Get
            Return cheque
        End Get
        Set(ByVal value As String)
            cheque = value
        End Set
    End Property

    Public Property M_banco() As String
        Get
            Return banco
        End Get
        Set(ByVal value As String)
            banco = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the Integer id as a String, so a non-numeric or empty value given to the setter
    ''' throws InvalidCastException on conversion. alterar puts this value unquoted in its where
    ''' clause as the idcontas key.
    ''' </summary>
    Public Property M_id() As String
        Get
            Return id
        End Get
        Set(ByVal value As String)
            id = value
        End Set
    End Property

    Public Property M_cartao() As String
        Get
            Return cartao
        End Get
        Set(ByVal value As String)
            cartao = value
        End Set
    End Property

    Public Property M_dias() As String
        Get
            Return dias
        End Get
        Set(ByVal value As String)
            dias = value
        End Set
    End Property

    Public Property M_operadora() As String
        Get
            Return operadora
        End Get
        Set(ByVal value As String)
            operadora = value
        End Set
    End Property

    Public Property M_observacao() As String
        Get
            Return observacao
        End Get
        Set(ByVal value As String)
            observacao = value
        End Set
    End Property

    Public Property M_nomeconta() As String
        Get
            Return nomeconta
        End Get
        Set(ByVal value As String)
            nomeconta = value
        End Set
    End Property

    Public Property M_idrecorrente() As Integer
        Get
            Return idrecorrente
        End Get
        Set(ByVal value As Integer)
            idrecorrente = value
        End Set
    End Property

    Public Property M_centrodecusto() As String
        Get
            Return centrodecusto
        End Get
        Set(ByVal value As String)
            centrodecusto = value
        End Set
    End Property
    Public Property M_descricao() As String
        Get
            Return descricao
        End Get
        Set(ByVal value As String)
            descricao = value
        End Set
    End Property
    Public Property M_origem() As String
        Get
            Return origem
        End Get
        Set(ByVal value As String)
            origem = value
        End Set
    End Property
    Public Property M_idorigem() As Integer
        Get
            Return idorigem
        End Get
        Set(ByVal value As Integer)
            idorigem = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing becomes an empty literal. Other text has quotes and backslashes escaped by
    ''' MySqlHelper.EscapeString so it fits inside the surrounding single-quoted literal.
    ''' </summary>
    Private Shared Function Escapar(ByVal texto As String) As String
        If texto Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(texto)
    End Function

    Sub Incluir()
        ' Writes a new payable. Commas in valor become dots, so "12,50" is stored as "12.50", and
        ' both dates use the year-first yyyy/MM/dd pattern. M_chaveprimaria fills chave, the same
        ' column that atualizarcontaspag later sets to a recurrence id.
        sql = "insert into contaspag (nomeconta,pagamento,valor,data,agencia,conta,banco,cartao,operadora,cheque,chave,centrodecusto,dtlancamento,fornecedor ) values  ('" & Escapar(M_nomeconta) & "', '" & Escapar(M_pagamento) & "','" & Escapar(Replace(M_valor, ",", ".")) & "','" & Format(M_data, "yyyy/MM/dd") & "','" & Escapar(M_agencia) & "','" & Escapar(M_conta) & "','" & Escapar(M_banco) & "','" & Escapar(M_cartao) & "','" & Escapar(M_operadora) & "','" & Escapar(M_cheque) & "','" & M_chaveprimaria & "','" & Escapar(M_centrodecusto) & "','" & Format(M_dtlancamento, "yyyy/MM/dd") & "' ,'" & Escapar(M_fornecedor) & "')"
        clsbanco.EXECUTAR_COMANDO(sql)
    End Sub

    Sub excluir(ByVal delete As String)
        ' The key arrives as a string and is escaped and quoted, so idcontas is compared against a
        ' text literal. A key that matches nothing deletes no rows.
        sql = "delete from contaspag where idcontas='" & Escapar(delete) & "'"
        clsbanco.EXECUTAR_COMANDO(sql)
    End Sub
    Sub alterar()
        ' Rewrites ten columns of the payable whose idcontas equals M_id. The columns operadora,
        ' chave, centrodecusto, dtlancamento and fornecedor keep their stored values. observacao,
        ' which Incluir never writes, is set here.
        sql = " update contaspag set nomeconta        = '" & Escapar(M_nomeconta) & "'  , pagamento      = '" & Escapar(M_pagamento) & "'  , valor     = '" & Escapar(Replace(M_valor, ",", ".")) & "'  , data       = '" & Format(M_data, "yyyy/MM/dd") & "'  , agencia           = '" & Escapar(M_agencia) & "'  , conta       = '" & Escapar(M_conta) & "'  , banco        = '" & Escapar(M_banco) & "'  , cartao         = '" & Escapar(M_cartao) & "'  , observacao         = '" & Escapar(M_observacao) & "'  , cheque          = '" & Escapar(M_cheque) & "'  where idcontas   = " & M_id & ""
        clsbanco.EXECUTAR_COMANDO(sql)
        ' The confirmation appears after EXECUTAR_COMANDO returns; no other method in this class
        ' shows a message.
        MessageBox.Show("Despesa alterada com sucesso")

    End Sub
    Sub atualizarcontaspag()
        ' Links an existing payable, chosen by M_idcontas, to a recurrence by storing
        ' M_idrecorrente in its chave column.
        sql = " update contaspag set chave        = '" & M_idrecorrente & "'  where idcontas   = " & M_idcontas & ""
        clsbanco.EXECUTAR_COMANDO(sql)
    End Sub
    Sub atualizadatarecorrente()
        ' Chooses the recurrence by M_chaveprimaria, not by M_idrecorrente as
        ' atualizastatusrecorrente does. Callers must therefore load the recurrence id into
        ' M_chaveprimaria before calling.
        sql = " update recorrente set data        = '" & Format(M_data, "yyyy/MM/dd") & "'  where idrecorrente   = " & M_chaveprimaria & ""
        clsbanco.EXECUTAR_COMANDO(sql)
    End Sub
    Sub atualizastatusrecorrente()
        ' The Boolean is written unquoted, True or False, as incluirecorrente writes it.
        sql = " update recorrente set ativo        = " & M_ativo & "  where idrecorrente   = " & M_idrecorrente & ""
        clsbanco.EXECUTAR_COMANDO(sql)
    End Sub

    Function navegarproduto() As DataTable
        ' The field still points to the table returned by the previous call, so clearing empties
        ' that earlier result for any caller still holding it. The field then takes whatever
        ' Consulta returns.
        objds.Clear()
        ' Returns every payable, ordered by data in ascending order.
        objds = clsbanco.Consulta("select * from contaspag order by data ")
        Return objds
    End Function
    Sub incluirecorrente()
        ' A new recurrence always starts with ativo written as the unquoted literal True. idcontas
        ' ties the recurrence to its payable, and dias is stored as escaped text.
        sql = "insert into recorrente (data,valor,ativo,idcontas,dias,nome,obs,pagamento) values  ('" & Format(M_data, "yyyy/MM/dd") & "','" & Escapar(Replace(M_valor, ",", ".")) & "',True,'" & M_idcontas & "','" & Escapar(M_dias) & "','" & Escapar(M_nomeconta) & "','" & Escapar(M_observacao) & "','" & Escapar(M_pagamento) & "')"
        clsbanco.EXECUTAR_COMANDO(sql)
    End Sub
    Sub incluirecorrentereceita()
        ' Uses the same columns and conversions as incluirecorrente but writes to
        ' recorrentereceita, which keeps receivable recurrences apart from payable ones.
        sql = "insert into recorrentereceita (data,valor,ativo,idcontas,dias,nome,obs,pagamento) values  ('" & Format(M_data, "yyyy/MM/dd") & "','" & Escapar(Replace(M_valor, ",", ".")) & "',True,'" & M_idcontas & "','" & Escapar(M_dias) & "','" & Escapar(M_nomeconta) & "','" & Escapar(M_observacao) & "','" & Escapar(M_pagamento) & "')"
        clsbanco.EXECUTAR_COMANDO(sql)
    End Sub
    Sub incluifluxo()
        ' Records an outgoing entry with the converted value in debito. idorigem and origem
        ' identify the source record so that excluirfluxo or excluirfluxocredito can match the row
        ' later.
        sql = "insert into fluxo_caixa (data,descri,debito,credito,idproduto,idagenda,os,centrodecusto,id,origem) values  ('" & Format(M_data, "yyyy/MM/dd") & "','" & Escapar(M_descricao) & "','" & Escapar(Replace(M_valor, ",", ".")) & "','""','""','""','','" & Escapar(M_centrodecusto) & "','" & M_idorigem & "','" & Escapar(M_origem) & "')"
        clsbanco.EXECUTAR_COMANDO(sql)
    End Sub
    Sub incluifluxocredito()
        ' Works like incluifluxo, except that the converted value goes into credito instead of
        ' debito.
        sql = "insert into fluxo_caixa (data,descri,debito,credito,idproduto,idagenda,os,centrodecusto,id,origem) values  ('" & Format(M_data, "yyyy/MM/dd") & "','" & Escapar(M_descricao) & "','""','" & Escapar(Replace(M_valor, ",", ".")) & "','""','""','','" & Escapar(M_centrodecusto) & "','" & M_idorigem & "','" & Escapar(M_origem) & "')"
        clsbanco.EXECUTAR_COMANDO(sql)
    End Sub
    Sub excluirfluxo()
        ' origem is fixed here, so only cash-flow rows whose origem is exactly contasapagar and
        ' whose id matches M_idorigem are removed. If several rows match, all of them are removed.
        sql = "delete from fluxo_caixa where id='" & M_idorigem & "' and origem='contasapagar'"
        clsbanco.EXECUTAR_COMANDO(sql)

    End Sub
    Sub excluirfluxocredito()
        ' Works like excluirfluxo but is limited to origem contasreceber, so payable entries that
        ' share the same id stay in place.
        sql = "delete from fluxo_caixa where id='" & M_idorigem & "' and origem='contasreceber'"
        clsbanco.EXECUTAR_COMANDO(sql)

    End Sub
    Sub Incluirreceita(Optional ByVal idagenda As String = "")
        ' Unlike Incluir, M_valor goes in unchanged, so a comma decimal reaches the SQL as typed.
        ' Dtlancamento is always today and the product columns are empty; idagenda is the OS of a
        ' comanda closed as FATURADO, empty for a receivable typed in.
        sql = "insert into contas_receber (nomeconta,pagamento,valor,data,agencia,conta,banco,cartao,operadora,cheque,chave,centrodecusto,dtlancamento,idproduto,idpro,idagenda,codproduto,dtrecebimento ) values  ('" & Escapar(M_nomeconta) & "', '" & Escapar(M_pagamento) & "','" & Escapar(M_valor) & "','" & Format(M_data, "yyyy/MM/dd") & "','" & Escapar(M_agencia) & "','" & Escapar(M_conta) & "','" & Escapar(M_banco) & "','" & Escapar(M_cartao) & "','" & Escapar(M_observacao) & "','" & Escapar(M_cheque) & "','" & M_chaveprimaria & "','" & Escapar(M_centrodecusto) & "','" & Format(Date.Now, "yyyy/MM/dd") & "','','','" & Escapar(idagenda) & "','','" & Format(M_dtrecebimento, "yyyy/MM/dd") & "')"
        clsbanco.EXECUTAR_COMANDO(sql)
    End Sub

End Class
