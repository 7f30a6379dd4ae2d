' Holds the form values for products, stock entries, stock groups and cost and revenue centres,
' and turns each call into MySQL statements built by joining text. A caller fills the M_
' properties and then calls one method. That method overwrites sql, hands it to
' banco.EXECUTAR_COMANDO, then usually tells Form1 to reload the matching list and shows a
' confirmation box. Text passes through Escapar before it is placed between quotes, while Integer
' and Boolean fields are joined in as their own text. Values stay in the fields between calls, so
' whatever is left from an earlier operation is sent again unless the caller replaces it, and some
' fields serve more than one table.
Imports MySql.Data.MySqlClient

Public Class clscadastroproduto

    ''' <summary>
    ''' Every method except excluirnomereceita runs its statement through this one Clsbanco
    ''' instance; excluirnomereceita only reads its conexao to open a connection of its own.
    ''' </summary>
    Dim banco As Clsbanco = New Clsbanco()
    ''' <summary>
    ''' Every method overwrites sql before running it. Numeric and boolean fields are quoted in the
    ''' statements like text. data and datavalidade are dates, as Format writes them out: given a
    ''' text, Format returns the pattern itself.
    ''' </summary>
    Dim id As Integer, codigo, nome, categoria As String, qtdatu As Integer, preco, descricao As String, qtdmin As Integer, duracao As String, site, pacote As Boolean, numero As Integer, sessao As Boolean, idpacote As Integer, analise, embalagem As String, vinculo As Integer, nomevinculo, gift, nomegrupo As String, idgrupo As Integer, grupo_ativo As Boolean, nomenovo, sql As String, idproduto As Integer, nomeproduto, nomedogrupo As String, tipo, valor, local As String, codbarras As String, fabricante, estminimo, estideal, estinicial, valorcusto, porcentagem, valorvenda, ncm, obs, ativo, aditivos, infopro As String, estoque As Integer, data As Date, notacompra, qtdcompra, valortotal, fornecedor, centrodecusto As String, datavalidade As Date, lote As String, identradaproduto, idcentrodecusto As Integer, qtdpedido As String

    Public Property M_infopro As String
        Get
            Return infopro
        End Get
        Set(value As String)
            infopro = value
        End Set
    End Property

    Public Property M_aditivos As String
        Get
            Return aditivos
        End Get
        Set(value As String)
            aditivos = value
        End Set
    End Property

    Public Property M_ativo As String
        Get
            Return ativo
        End Get
        Set(value As String)
            ativo = value
        End Set
    End Property

    Public Property M_obs As String
        Get
            Return obs
        End Get
        Set(value As String)
            obs = value
        End Set
    End Property

    Public Property M_ncm As String
        Get
            Return ncm
        End Get
        Set(value As String)
            ncm = value
        End Set
    End Property

    Public Property M_valorvenda As String
        Get
            Return valorvenda
        End Get
        Set(value As String)
            valorvenda = value
        End Set
    End Property

    Public Property M_porcentagem As String
        Get
            Return porcentagem
        End Get
        Set(value As String)
            porcentagem = value
        End Set
    End Property

    Public Property M_valorcusto As String
        Get
            Return valorcusto
        End Get
        Set(value As String)
            valorcusto = value
        End Set
    End Property

    Public Property M_estinicial As String
        Get
            Return estinicial
        End Get
        Set(value As String)
            estinicial = value
        End Set
    End Property

    Public Property M_estideal As String
        Get
            Return estideal
        End Get
        Set(value As String)
            estideal = value
        End Set
    End Property

    Public Property M_estminimo As String
        Get
            Return estminimo
        End Get
        Set(value As String)
            estminimo = value
        End Set
    End Property

    Public Property M_fabricante As String
        Get
            Return fabricante
        End Get
        Set(value As String)
            fabricante = value
        End Set
    End Property

    Public Property M_codbarras As String
        Get
            Return Me.codbarras
        End Get
        Set(value As String)
            Me.codbarras = value
        End Set
    End Property

    Public Property M_local As String
        Get
            Return local
        End Get
        Set(value As String)
            local = value
        End Set
    End Property

    Public Property M_valor As String
        Get
            Return valor
        End Get
        Set(value As String)
            valor = value
        End Set
    End Property

    Public Property M_tipo As String
        Get
            Return tipo
        End Get
        Set(value As String)
            tipo = value
        End Set
    End Property

    Public Property M_nomedogrupo As String
        Get
            Return nomedogrupo
        End Get
        Set(value As String)
            nomedogrupo = value
        End Set
    End Property

    Public Property M_nomeproduto As String
        Get
            Return nomeproduto
        End Get
        Set(value As String)
            nomeproduto = value
        End Set
    End Property

    ''' <summary>
    ''' Key read by alterar, alteracusto, alterar_nomeprodutos, entradaprodutosestoque and
    ''' excluirproduto, and stored with each stock entry as its product link; if it is never set it
    ''' stays 0 and the statements match idproduto = '0'.
    ''' </summary>
    Public Property M_idproduto As Integer
        Get
            Return idproduto
        End Get
        Set(value As Integer)
            idproduto = value
        End Set
    End Property

    ''' <summary>
    ''' Absolute count that entradaprodutosestoque writes over qtdatu. It is not added to the stored
    ''' value, so with 10 on hand and 5 received this must be 15.
    ''' </summary>
    Public Property M_estoque As Integer
        Get
            Return estoque
        End Get
        Set(value As Integer)
            estoque = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the same nomeproduto field as M_nomeproduto, so setting one replaces the
    ''' other; alterar_nomeprodutos sends this value into the ativo column.
    ''' </summary>
    Public Property M_alterarnomeproduto() As String
        Get
            Return nomeproduto
        End Get
        Set(ByVal value As String)
            nomeproduto = value
        End Set
    End Property

    ''' <summary>
    ''' Backs grupo_ativo, a Boolean, which alterar_nomegrupoprodutos writes into grupoestoque.ativo
    ''' as the text True or False.
    ''' </summary>
    Public Property M_alterarnomegrupoproduto() As Boolean
        Get
            Return grupo_ativo
        End Get
        Set(ByVal value As Boolean)
            grupo_ativo = value
        End Set
    End Property

    ''' <summary>
    ''' A group name. incluirnomegrupoprodutos and alterar_nomegrupo store it as the group's name,
    ''' while atualiza_nome_grupo_produtoestoque looks it up in produtos as the old name.
    ''' </summary>
    Public Property M_nomegrupo() As String
        Get
            Return nomegrupo
        End Get
        Set(ByVal value As String)
            nomegrupo = value
        End Set
    End Property

    Public Property M_idgrupo() As Integer
        Get
            Return idgrupo
        End Get
        Set(ByVal value As Integer)
            idgrupo = value
        End Set
    End Property

    ''' <summary>
    ''' Only excluir reads id; every other product method keys on idproduto, so the two must be set
    ''' separately.
    ''' </summary>
    Public Property M_id() As Integer
        Get
            Return id
        End Get
        Set(ByVal value As Integer)
            id = value
        End Set
    End Property

    Public Property M_duracao() As String
        Get
            Return duracao
        End Get
        Set(ByVal value As String)
            duracao = value
        End Set
    End Property

    Public Property M_codigo() As String
        Get
            Return codigo
        End Get
        Set(ByVal value As String)
            codigo = value
        End Set
    End Property

    ''' <summary>
    ''' alterar stores this as the product name, while atualiza_nome_centro_decusto reads it as the
    ''' old cost-centre name; incluir takes its name from nomeproduto instead.
    ''' </summary>
    Public Property M_nome() As String
        Get
            Return nome
        End Get
        Set(ByVal value As String)
            nome = value
        End Set
    End Property

    Public Property M_categoria() As String
        Get
            Return categoria
        End Get
        Set(ByVal value As String)
            categoria = value
        End Set
    End Property

    ''' <summary>
    ''' The property is String but the field is Integer, so with late binding a set converts the
    ''' text to a whole number and throws InvalidCastException on text that is not numeric; a get
    ''' returns the number as text.
    ''' </summary>
    Public Property M_qtdatu() As String
        Get
            Return qtdatu
        End Get
        Set(ByVal value As String)
            qtdatu = value
        End Set
    End Property

    Public Property M_preco() As String
        Get
            Return preco
        End Get
        Set(ByVal value As String)
            preco = value
        End Set
    End Property

    ''' <summary>
    ''' New name used by atualiza_nome_grupo_produtoestoque, alterar_nomecusto, alterar_nomereceita
    ''' and atualiza_nome_centro_decusto.
    ''' </summary>
    Public Property M_nomenovo() As String
        Get
            Return nomenovo
        End Get
        Set(ByVal value As String)
            nomenovo = value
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

    Public Property M_qtdmin() As Integer
        Get
            Return qtdmin
        End Get
        Set(ByVal value As Integer)
            qtdmin = value
        End Set
    End Property

    Public Property M_site() As Boolean
        Get
            Return site
        End Get
        Set(ByVal value As Boolean)
            site = value
        End Set
    End Property

    Public Property M_pacote() As Boolean
        Get
            Return pacote
        End Get
        Set(ByVal value As Boolean)
            pacote = value
        End Set
    End Property

    Public Property M_numero() As Integer
        Get
            Return numero
        End Get
        Set(ByVal value As Integer)
            numero = value
        End Set
    End Property

    Public Property M_sessao() As Boolean
        Get
            Return sessao
        End Get
        Set(ByVal value As Boolean)
            sessao = value
        End Set
    End Property

    Public Property M_idpacote() As Integer
        Get
            Return idpacote
        End Get
        Set(ByVal value As Integer)
            idpacote = value
        End Set
    End Property

    ''' <summary>
    ''' Chooses the delete mode in excluir: exactly True also removes the rows tied to the package,
    ''' sessao removes one session, and any other value removes one product.
    ''' </summary>
    Public Property M_analise() As String
        Get
            Return analise
        End Get
        Set(ByVal value As String)
            analise = value
        End Set
    End Property

    Public Property M_vinculo() As Integer
        Get
            Return vinculo
        End Get
        Set(ByVal value As Integer)
            vinculo = value
        End Set
    End Property

    Public Property M_nomevinculo() As String
        Get
            Return nomevinculo
        End Get
        Set(ByVal value As String)
            nomevinculo = value
        End Set
    End Property

    Public Property M_gift() As String
        Get
            Return gift
        End Get
        Set(ByVal value As String)
            gift = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the Date field as String: setting parses the text as a date and throws
    ''' InvalidCastException when it cannot; getting turns the date back into text.
    ''' </summary>
    Public Property M_data() As String
        Get
            Return data
        End Get
        Set(ByVal value As String)
            data = value
        End Set
    End Property

    Public Property M_notacompra() As String
        Get
            Return notacompra
        End Get
        Set(ByVal value As String)
            notacompra = value
        End Set
    End Property

    Public Property M_qtdcompra() As String
        Get
            Return qtdcompra
        End Get
        Set(ByVal value As String)
            qtdcompra = value
        End Set
    End Property

    Public Property M_valortotal() As String
        Get
            Return valortotal
        End Get
        Set(ByVal value As String)
            valortotal = value
        End Set
    End Property

    Public Property M_fornecedor() As String
        Get
            Return fornecedor
        End Get
        Set(ByVal value As String)
            fornecedor = value
        End Set
    End Property

    ''' <summary>
    ''' This text is inserted as the centre name by both gravanomecentrodecusto and
    ''' gravanomecentrodereceita, written to valorcusto by alteracentrodecusto, and stored with each
    ''' stock entry.
    ''' </summary>
    Public Property M_centrodecusto() As String
        Get
            Return centrodecusto
        End Get
        Set(ByVal value As String)
            centrodecusto = value
        End Set
    End Property

    ''' <summary>
    ''' Same String-over-Date conversion as M_data, for the expiry date of a stock entry.
    ''' </summary>
    Public Property M_datavalidade() As String
        Get
            Return datavalidade
        End Get
        Set(ByVal value As String)
            datavalidade = value
        End Set
    End Property

    Public Property M_lote() As String
        Get
            Return lote
        End Get
        Set(ByVal value As String)
            lote = value
        End Set
    End Property

    ''' <summary>
    ''' Key of the entradaprodutosestoque row that alterarentradaestoque and excluirentrada act on.
    ''' </summary>
    Public Property M_identradaproduto() As Integer
        Get
            Return identradaproduto
        End Get
        Set(ByVal value As Integer)
            identradaproduto = value
        End Set
    End Property

    ''' <summary>
    ''' Key for both centrodecustoestoque and centrodereceita: the receita methods match
    ''' idcentrodereceita against this same field.
    ''' </summary>
    Public Property M_idcentrodecusto() As Integer
        Get
            Return idcentrodecusto
        End Get
        Set(ByVal value As Integer)
            idcentrodecusto = value
        End Set
    End Property

    ''' <summary>
    ''' Only alterarentradaestoque reads it; incluirentradaestoque fills the qtdpedido column from
    ''' qtdcompra instead.
    ''' </summary>
    Public Property M_qtdpedido() As String
        Get
            Return qtdpedido
        End Get
        Set(ByVal value As String)
            qtdpedido = value
        End Set
    End Property

    Public Property M_embalagem() As String
        Get
            Return embalagem
        End Get
        Set(ByVal value As String)
            embalagem = value
        End Set
    End Property

    Public Sub incluir()

        ' Columns and values pair up by position, 28 each, so a column added here needs its value
        ' at the same place below. The nome column takes nomeproduto. Apostrophes are stripped
        ' from it and from descricao before escaping, so d'agua is stored as dagua, and Booleans
        ' such as site go in as True or False.
        sql = "insert into produtos( codigo , nome         , categoria       , qtdatu, " _
                & "preco  , descricao        , qtdmin        , duracao        , site        , " _
                & "pacote        , numero        , sessao        , idpacote        , vinculo        , " _
                & "nomevinculo        , gift        , nomedogrupo        , tipo       , " _
                & "local  , fabricante        , estideal        , porcentagem        , valorvenda        , " _
                & "ncm        , ativo        , embalagem        , aditivos        , infopro        ) values " _
                & "       ('" & Escapar(codigo) & "' ,'" & Escapar(Replace(nomeproduto, "'", "")) & "','" & Escapar(categoria) & "','" _
                & qtdatu & "','" & Escapar(preco) & "','" _
                & Escapar(Replace(descricao, "'", "")) & "','" & qtdmin & "','" _
                & Escapar(duracao) & "','" & site & "','" & pacote & "','" _
                & numero & "','" & sessao & "','" & idpacote & "','" _
                & vinculo & "','" & Escapar(nomevinculo) & "','" _
                & Escapar(gift) & "','" & Escapar(nomedogrupo) _
                & "','" & Escapar(tipo) _
                & "','" & Escapar(local) & "','" & Escapar(fabricante) & "','" _
                & Escapar(estideal) & "','" & Escapar(porcentagem) _
                & "','" & Escapar(valorvenda) & "','" & Escapar(ncm) _
                & "','" & Escapar(ativo) & "','" & Escapar(embalagem) _
                & "','" & Escapar(aditivos) & "','" & Escapar(infopro) & "')"
        ' The reload and the message run only once EXECUTAR_COMANDO has returned.
        banco.EXECUTAR_COMANDO(sql)
        Form1.carregavarservico()
        MessageBox.Show("PRODUTO INSERIDO COM SUCESSO")
    End Sub

    Public Sub incluirentradaestoque()

        ' Records one stock receipt and leaves produtos.qtdatu alone; entradaprodutosestoque sets
        ' that separately. Money fields swap commas for dots, so 12,50 becomes 12.50, dates use
        ' the hyphenated year-month-day pattern, and both qtdcomprada and qtdpedido receive
        ' qtdcompra.
        sql = "insert into entradaprodutosestoque( idproduto , nomedoproduto         , local       , tipo, " _
                & "valor  , data        , notacompra        , codbarras        , fabricante        , qtdcomprada        , " _
                & "valorcusto        , valortotal        , fornecedor        , centrodecusto        , " _
                & "obs        , datavalidade        , lote        , qtdpedido        ) values " _
                & "       ('" & idproduto & "' ,'" & Escapar(Replace(nomeproduto, "'", "")) & "','" & Escapar(local) & "','" _
                & Escapar(tipo) & "','" & Escapar(Replace(valor, ",", ".")) & "','" _
                & Escapar(Format(data, "yyyy-MM-dd")) & "','" & Escapar(notacompra) & "','" _
                & Escapar(codbarras) & "','" & Escapar(fabricante) & "','" & Escapar(qtdcompra) & "','" _
                & Escapar(Replace(valorcusto, ",", ".")) & "','" & Escapar(Replace(valortotal, ",", ".")) & "','" _
                & Escapar(fornecedor) & "','" & Escapar(centrodecusto) _
                & "','" & Escapar(Replace(obs, "'", "")) _
                & "','" & Escapar(Format(datavalidade, "yyyy-MM-dd")) & "','" _
                & Escapar(lote) & "','" & Escapar(qtdcompra) & "')"
        banco.EXECUTAR_COMANDO(sql)
        ' No message is shown here, unlike incluir.
        Form1.carregavarservico()
    End Sub

    Public Sub alterar()
        ' Rewrites each listed column of the product found by idproduto. qtdatu is not listed, so
        ' stock counts stay as they are. Only preco and valorvenda get the comma-to-dot swap, and
        ' the name comes from nome rather than nomeproduto as in incluir.
        sql = " update produtos set codigo        = '" & Escapar(codigo) & "' " _
               & " , nome            = '" & Escapar(Replace(nome, "'", "")) & "' " _
               & " , categoria       = '" & Escapar(categoria) & "' " _
               & " , preco           = '" & Escapar(Replace(preco, ",", ".")) & "' " _
               & " , descricao       = '" & Escapar(Replace(descricao, "'", "")) & "' " _
               & " , qtdmin       = '" & qtdmin & "' " _
               & " , duracao       = '" & Escapar(duracao) & "' " _
               & " , site       = '" & site & "' " _
               & " , pacote       = '" & pacote & "' " _
               & " , numero       = '" & numero & "' " _
               & " , sessao       = '" & sessao & "' " _
               & " , idpacote       = '" & idpacote & "' " _
               & " , vinculo       = '" & vinculo & "' " _
               & " , nomevinculo       = '" & Escapar(nomevinculo) & "' " _
               & " , gift       = '" & Escapar(gift) & "' " _
               & " , nomedogrupo            = '" & Escapar(nomedogrupo) & "' " _
               & " , tipo       = '" & Escapar(tipo) & "' " _
               & " , local           = '" & Escapar(local) & "' " _
               & " , fabricante       = '" & Escapar(fabricante) & "' " _
               & " , estideal       = '" & Escapar(estideal) & "' " _
               & " , porcentagem       = '" & Escapar(porcentagem) & "' " _
               & " , valorvenda       = '" & Escapar(Replace(valorvenda, ",", ".")) & "' " _
               & " , ncm       = '" & Escapar(ncm) & "' " _
               & " , ativo       = '" & Escapar(ativo) & "' " _
               & " , aditivos       = '" & Escapar(aditivos) & "' " _
               & " , infopro       = '" & Escapar(infopro) & "' " _
               & " where idproduto   = '" & idproduto & "'"
        banco.EXECUTAR_COMANDO(sql)
        Form1.carregavarservico()
        MessageBox.Show("PRODUTO ALTERADO COM SUCESSO")
    End Sub

    Public Sub excluir()
        ' Package mode: first the package row itself, then every row whose idpacote points to it.
        If analise = "True" Then
            sql = "delete from produtos where idproduto ='" & id & "' "
            banco.EXECUTAR_COMANDO(sql)
            ' With id 7, this removes each session whose idpacote is 7, after the package row is
            ' already gone.
            sql = "delete from produtos where idpacote ='" & id & "' "
            banco.EXECUTAR_COMANDO(sql)
            Form1.carregavarservico()
            MessageBox.Show("PACOTE E SESSÃO REMOVIDOS COM SUCESSO")
        ElseIf analise = "sessao" Then
            sql = "delete from produtos where idproduto ='" & id & "' "
            banco.EXECUTAR_COMANDO(sql)
            Form1.carregavarservico()
            MessageBox.Show("SESSÃO REMOVIDA COM SUCESSO")
        Else
            sql = "delete from produtos where idproduto ='" & id & "'"
            banco.EXECUTAR_COMANDO(sql)
            Form1.carregavarservico()
            MessageBox.Show("PRODUTO/SERVIÇO REMOVIDO COM SUCESSO")
        End If
        ' Runs after whichever branch ran, so each call reloads the list twice.
        Form1.carregavarservico()
    End Sub

    Public Sub incluirnomegrupoprodutos()

        ' Only nomegrupo is sent; any other grupoestoque column is left to the table.
        sql = "insert into grupoestoque( nomegrupo ) values        ('" & Escapar(nomegrupo) & "' )"

        banco.EXECUTAR_COMANDO(sql)
        Form1.carregagrupoestoque()
    End Sub

    Public Sub alterar_nomegrupoprodutos()
        ' grupo_ativo is joined in as text, so the column receives True or False.
        sql = " update grupoestoque set ativo        = '" & grupo_ativo & "' " _
         & " where idgrupo    = '" & idgrupo & "'"
        banco.EXECUTAR_COMANDO(sql)
        Form1.carregagrupoestoque()

    End Sub

    Public Sub alterar_nomegrupo()
        ' Renames only the grupoestoque row; products keep the old text in nomedogrupo until
        ' atualiza_nome_grupo_produtoestoque runs.
        sql = " update grupoestoque set nomegrupo        = '" & Escapar(nomegrupo) & "' " _
         & " where idgrupo    = '" & idgrupo & "'"
        banco.EXECUTAR_COMANDO(sql)
        Form1.carregagrupoestoque()

    End Sub

    Public Sub atualiza_nome_grupo_produtoestoque()

        ' Products hold the group name as text, not its id. nomegrupo must still hold the old name
        ' and nomenovo the new one, so run this before nomegrupo is set to the new name for
        ' alterar_nomegrupo.
        sql = " update produtos set nomedogrupo        = '" & Escapar(nomenovo) & "' " _
         & " where nomedogrupo    = '" & Escapar(nomegrupo) & "'"
        banco.EXECUTAR_COMANDO(sql)
        Form1.carregavarservico()

    End Sub

    Public Sub excluirnomegrupo()
        ' Only the group row goes; products that named it keep that text in nomedogrupo.
        sql = "delete from grupoestoque where idgrupo ='" & idgrupo & "' "
        banco.EXECUTAR_COMANDO(sql)
        Form1.carregagrupoestoque()
    End Sub

    Public Sub alterar_nomeprodutos()
        ' The ativo column receives the text held in nomeproduto, through M_alterarnomeproduto.
        sql = " update produtos set ativo        = '" & Escapar(M_alterarnomeproduto()) & "' " _
         & " where idproduto    = '" & idproduto & "'"
        banco.EXECUTAR_COMANDO(sql)

        Form1.carregavarservico()

    End Sub

    Public Sub entradaprodutosestoque()
        ' Overwrites qtdatu with estoque rather than adding to it, then reloads the stock list
        ' rather than the service list.
        sql = " update produtos set qtdatu        = '" & estoque & "' " _
         & " where idproduto   = '" & idproduto & "'"
        banco.EXECUTAR_COMANDO(sql)

        Form1.carregavarprodutoestoque()

    End Sub

    ''' <summary>
    ''' Recomputes the sale price from a new cost. The percentage is read from column 22 of the
    ''' matching row in Form1.produtosuper, not from M_porcentagem, which is only stored. Example:
    ''' cost "20" with a stored 50 gives a sale price of 30. This method neither reloads a list nor
    ''' shows a message.
    ''' </summary>
    Public Sub alteracusto()
        ' percentual and result are untyped Objects, so the arithmetic below is late-bound.
        Dim linha_localizada() As DataRow, percentual, result
        ' Only the first matching row is read, even if the filter matches several.
        linha_localizada = Form1.produtosuper.Select("idproduto='" & idproduto & "'")
        ' When no row matches, result is never assigned, yet the update below still runs.
        If linha_localizada.Length <> 0 Then
            percentual = linha_localizada(0)(22)
            ' With late binding, + between the String cost and a number adds them as numbers: cost
            ' 8 at 25 gives 8 + 2 = 10, not the joined text 82.
            result = valorcusto + ((valorcusto * percentual) / 100)
        End If
        ' The cost also goes into preco. Commas become dots, so "20,5" is stored as "20.5", and so
        ' does the margin.
        sql = " update produtos set preco        = '" & Escapar(Replace(valorcusto, ",", ".")) & "' " _
          & " , valorvenda            = '" & Escapar(Replace(result, ",", ".")) & "' " _
          & " , porcentagem            = '" & Escapar(Replace(porcentagem, ",", ".")) & "' " _
          & " where idproduto   = '" & idproduto & "'"
        banco.EXECUTAR_COMANDO(sql)


    End Sub

    Public Sub alterarentradaestoque()
        ' Rewrites all 18 columns of the entry found by identradaproduto. Dates use the
        ' unseparated yyyyMMdd pattern here, not the hyphenated one from the insert, and obs keeps
        ' its apostrophes, which Escapar escapes.
        sql = " update entradaprodutosestoque set idproduto        = '" & idproduto & "' " _
                & " , nomedoproduto            = '" & Escapar(Replace(nomeproduto, "'", "")) & "' " _
                & " , local       = '" & Escapar(local) & "' " _
                & " , tipo          = '" & Escapar(tipo) & "' " _
                & " , valor           = '" & Escapar(Replace(valor, ",", ".")) & "' " _
                & " , data       = '" & Escapar(Format(data, "yyyyMMdd")) & "' " _
                & " , notacompra       = '" & Escapar(notacompra) & "' " _
                & " , codbarras       = '" & Escapar(codbarras) & "' " _
                & " , fabricante       = '" & Escapar(fabricante) & "' " _
                & " , qtdcomprada       = '" & Escapar(qtdcompra) & "' " _
                & " , valorcusto       = '" & Escapar(Replace(valorcusto, ",", ".")) & "' " _
                & " , valortotal       = '" & Escapar(Replace(valortotal, ",", ".")) & "' " _
                & " , fornecedor       = '" & Escapar(fornecedor) & "' " _
                & " , centrodecusto       = '" & Escapar(centrodecusto) & "' " _
                & " , obs       = '" & Escapar(obs) & "' " _
                & " , datavalidade       = '" & Escapar(Format(datavalidade, "yyyyMMdd")) & "' " _
                & " , lote       = '" & Escapar(lote) & "' " _
                & " , qtdpedido       = '" & Escapar(qtdpedido) & "' " _
                & " where identradaproduto   = '" & identradaproduto & "'"
        banco.EXECUTAR_COMANDO(sql)
        Form1.carregavarprodutoestoque()
        MessageBox.Show("ENTRADA ALTERADA COM SUCESSO")
    End Sub

    Public Sub gravanomecentrodecusto()

        ' The centre name is read from the centrodecusto field, and the message shows before the
        ' list reloads.
        sql = "insert into centrodecustoestoque( nomecentro ) values        ('" & Escapar(centrodecusto) & "' )"

        banco.EXECUTAR_COMANDO(sql)
        MessageBox.Show("CENTRO DE CUSTO INSERIDO COM SUCESSO")
        Form1.carregacentrodecusto()
    End Sub

    Public Sub gravanomecentrodereceita()

        ' Reads the same centrodecusto field as the cost-centre insert, but writes to
        ' centrodereceita.
        sql = "insert into centrodereceita( nomecentro ) values        ('" & Escapar(centrodecusto) & "' )"

        banco.EXECUTAR_COMANDO(sql)
        MessageBox.Show("CENTRO DE RECEITA INSERIDO COM SUCESSO")
        Form1.carregacentrodereceita()
    End Sub

    Public Sub alteracentrodecusto()
        ' Writes the centrodecusto text into the valorcusto column of the centre found by
        ' idcentrodecusto.
        sql = " update centrodecustoestoque set valorcusto        = '" & Escapar(centrodecusto) & "' " _
                & " where idcentrodecusto   = '" & idcentrodecusto & "'"
        banco.EXECUTAR_COMANDO(sql)
        Form1.carregacentrodecusto()

    End Sub

    Public Sub excluircentrodecusto()
        ' Sends the same statement as excluirnomecusto; only the message text differs.
        sql = "delete from centrodecustoestoque where idcentrodecusto ='" & idcentrodecusto & "' "
        banco.EXECUTAR_COMANDO(sql)
        Form1.carregacentrodecusto()
        MessageBox.Show("CENTRO DE CUSTOS REMOVIDO COM SUCESSO")
    End Sub

    Public Sub alterar_nomecusto()
        ' Renames only the centre row; stock entries keep the old name until
        ' atualiza_nome_centro_decusto runs.
        sql = " update centrodecustoestoque set nomecentro        = '" & Escapar(nomenovo) & "' " _
  & " where idcentrodecusto    = '" & idcentrodecusto & "'"
        banco.EXECUTAR_COMANDO(sql)
        Form1.carregacentrodecusto()
        MessageBox.Show("CENTRO DE CUSTO ALTERADO COM SUCESSO")
    End Sub

    Public Sub alterar_nomereceita()
        ' idcentrodereceita is matched against idcentrodecusto, the field both centre kinds share.
        sql = " update centrodereceita set nomecentro        = '" & Escapar(nomenovo) & "' " _
  & " where idcentrodereceita    = '" & idcentrodecusto & "'"
        banco.EXECUTAR_COMANDO(sql)
        Form1.carregacentrodereceita()
        MessageBox.Show("CENTRO DE RECEITA ALTERADO COM SUCESSO")
    End Sub

    Public Sub atualiza_nome_centro_decusto()
        ' Stock entries store the centre name as text. The old name comes from nome and the new
        ' one from nomenovo, so nome must still hold the old text, and the cost-centre list is
        ' reloaded rather than the stock list.
        sql = " update entradaprodutosestoque set centrodecusto        = '" & Escapar(nomenovo) & "' " _
  & " where centrodecusto    = '" & Escapar(nome) & "'"
        banco.EXECUTAR_COMANDO(sql)
        Form1.carregacentrodecusto()
        MessageBox.Show("CENTRO DE CUSTO ALTERADO COM SUCESSO")

    End Sub

    Public Sub alterar_ativocentrocusto()
        ' ativo goes in as the caller's text, escaped, not as a Boolean.
        sql = " update centrodecustoestoque set ativo        = '" & Escapar(ativo) & "' " _
          & " where idcentrodecusto    = '" & idcentrodecusto & "'"
        banco.EXECUTAR_COMANDO(sql)
        Form1.carregacentrodecusto()
        MessageBox.Show("STATUS DE CUSTO ALTERADO COM SUCESSO")
    End Sub

    Public Sub alterar_ativocentroreceita()
        ' The revenue centre is again found through idcentrodecusto.
        sql = " update centrodereceita set ativo        = '" & Escapar(ativo) & "' " _
          & " where idcentrodereceita    = '" & idcentrodecusto & "'"
        banco.EXECUTAR_COMANDO(sql)
        Form1.carregacentrodereceita()
        MessageBox.Show("STATUS DE RECEITA ALTERADO COM SUCESSO")
    End Sub

    Public Sub excluirnomecusto()
        sql = "delete from centrodecustoestoque where idcentrodecusto ='" & idcentrodecusto & "' "
        banco.EXECUTAR_COMANDO(sql)
        Form1.carregacentrodecusto()
        MessageBox.Show("CENTRO DE CUSTO REMOVIDO COM SUCESSO")
    End Sub

    Public Sub excluirnomereceita()
        ' Opens its own connection from banco.conexao and binds the key as @id instead of joining
        ' it into the text; Using closes the connection even when ExecuteNonQuery throws.
        Using con As New MySqlConnection(banco.conexao)
            Dim cmd As New MySqlCommand("delete from centrodereceita where idcentrodereceita = @id", con)
            cmd.Parameters.AddWithValue("@id", idcentrodecusto)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        Form1.carregacentrodereceita()
        MessageBox.Show("CENTRO DE RECEITA REMOVIDO COM SUCESSO")
    End Sub

    Public Sub excluirentrada()
        ' The product stock list is reloaded, because entries are shown there.
        sql = "delete from entradaprodutosestoque where identradaproduto ='" & identradaproduto & "' "
        banco.EXECUTAR_COMANDO(sql)
        Form1.carregavarprodutoestoque()
        MessageBox.Show("ENTRADA REMOVIDO COM SUCESSO")
    End Sub

    Public Sub excluirproduto()
        ' Unlike excluir, it keys on idproduto, touches no package rows and reloads no list.
        sql = "delete from produtos where idproduto ='" & idproduto & "' "
        banco.EXECUTAR_COMANDO(sql)
        MessageBox.Show("PRODUTO REMOVIDO COM SUCESSO")
    End Sub

    ''' <summary>
    ''' Convert.ToString turns Nothing into an empty string and numbers or dates into their text.
    ''' MySqlHelper.EscapeString then escapes quotes and backslashes, so the result can sit inside a
    ''' single-quoted literal.
    ''' </summary>
    Private Shared Function Escapar(ByVal valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function

End Class
