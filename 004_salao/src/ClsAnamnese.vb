''' <summary>
''' Quotes of the patient record (priconsulta): one orcamento row and its itens_orcamento, as
''' marcacaorcamento fills them. Each Sub writes what the properties hold at that moment.
''' </summary>
Public Class ClsAnamnese
    ''' <summary>
    ''' Each Sub passes the banco.conexao string to MySqlHelper, which runs the statement on a
    ''' connection of its own.
    ''' </summary>
    Dim banco As New Clsbanco

    ''' <summary>
    ''' The caller sets these properties before calling a Sub. Nothing clears them afterwards, so
    ''' values from an earlier call stay until they are overwritten.
    ''' </summary>
    Public Property M_idorcamento As Integer
    Public Property M_iditemorcamento As Integer
    Public Property M_idproduto As Integer
    Public Property M_nomeproduto As String
    Public Property M_preco As Decimal
    Public Property M_qtd As Integer
    Public Property M_subtotal As Decimal
    Public Property M_idcliente As Integer
    Public Property M_nomecliente As String
    Public Property M_data As Date
    Public Property M_valor As Decimal
    Public Property M_idfuncionario As Integer
    Public Property M_nomefuncionario As String

    ''' <summary>
    ''' A new quote starts neither approved nor finished ('N', the values admorcamento filters on).
    ''' </summary>
    Public Sub gravar_orcamento()
        ' M_data.Date drops the time part. The professional comes from M_idfuncionario and
        ' M_nomefuncionario. M_idorcamento is not written here, so the new quote's id comes from
        ' the table.
        MySql.Data.MySqlClient.MySqlHelper.ExecuteNonQuery(banco.conexao, "insert into orcamento (nomecliente, data, finalizado, aprovado, valor, idprofissional, nomepro, idcliente) values (@nomecliente, @data, 'N', 'N', @valor, @idprofissional, @nomepro, @idcliente)",
            New MySql.Data.MySqlClient.MySqlParameter("@nomecliente", M_nomecliente), New MySql.Data.MySqlClient.MySqlParameter("@data", M_data.Date), New MySql.Data.MySqlClient.MySqlParameter("@valor", M_valor),
            New MySql.Data.MySqlClient.MySqlParameter("@idprofissional", M_idfuncionario), New MySql.Data.MySqlClient.MySqlParameter("@nomepro", M_nomefuncionario), New MySql.Data.MySqlClient.MySqlParameter("@idcliente", M_idcliente))
    End Sub

    Public Sub gravaitem()
        ' M_idorcamento must already hold the parent quote's id. M_subtotal is stored as given and
        ' not worked out here: for a price of 10 and a quantity of 3, the caller must pass 30.
        MySql.Data.MySqlClient.MySqlHelper.ExecuteNonQuery(banco.conexao, "insert into itens_orcamento (nomeproduto, preco, quantidade, subtotal, idorcamento, idproduto) values (@nomeproduto, @preco, @quantidade, @subtotal, @idorcamento, @idproduto)",
            New MySql.Data.MySqlClient.MySqlParameter("@nomeproduto", M_nomeproduto), New MySql.Data.MySqlClient.MySqlParameter("@preco", M_preco), New MySql.Data.MySqlClient.MySqlParameter("@quantidade", M_qtd),
            New MySql.Data.MySqlClient.MySqlParameter("@subtotal", M_subtotal), New MySql.Data.MySqlClient.MySqlParameter("@idorcamento", M_idorcamento), New MySql.Data.MySqlClient.MySqlParameter("@idproduto", M_idproduto))
    End Sub

    ''' <summary>
    ''' Removes a single item by M_iditemorcamento and leaves the quote's valor unchanged.
    ''' </summary>
    Public Sub deletar_item()
        MySql.Data.MySqlClient.MySqlHelper.ExecuteNonQuery(banco.conexao, "delete from itens_orcamento where iditens_orcamento=@id", New MySql.Data.MySqlClient.MySqlParameter("@id", M_iditemorcamento))
    End Sub

    Public Sub deletar_orcamento()
        ' The items go before the quote itself, so no item is left pointing at a removed quote.
        ' Each of the two statements runs on its own.
        MySql.Data.MySqlClient.MySqlHelper.ExecuteNonQuery(banco.conexao, "delete from itens_orcamento where idorcamento=@id", New MySql.Data.MySqlClient.MySqlParameter("@id", M_idorcamento))
        MySql.Data.MySqlClient.MySqlHelper.ExecuteNonQuery(banco.conexao, "delete from orcamento where idorcamento=@id", New MySql.Data.MySqlClient.MySqlParameter("@id", M_idorcamento))
    End Sub

    Public Sub aprovar_orcamento()
        ' Only aprovado changes to 'S'. finalizado keeps whatever value it had.
        MySql.Data.MySqlClient.MySqlHelper.ExecuteNonQuery(banco.conexao, "update orcamento set aprovado='S' where idorcamento=@id", New MySql.Data.MySqlClient.MySqlParameter("@id", M_idorcamento))
    End Sub
End Class
