''' <summary>
''' Details of one service order, opened by double-clicking the Empresa column of consultaos:
''' the services booked under the order number (os) and barra the caller sets, with their total.
''' </summary>
Public Class detalhesos
    Public os As String
    Dim banco As New Clsbanco

    ''' <summary>
    ''' The caller sets os, oscli, nomcli and barra before Show, also on a form already open, so
    ''' the list is read when the form is shown and each time it comes to the front again.
    ''' </summary>
    Private Sub detalhesos_Activated(sender As Object, e As EventArgs) Handles Me.Shown, Me.Activated
        Dim sql As String = "select agenda.data1 as Data, agenda.hora as Hora, profissional.nome as Profissional, produtos.nome as Servico, itens_pedidos.quantidade as QTD, itens_pedidos.preco as Preco, itens_pedidos.subtotal as Sub_Total, itens_pedidos.finalizado as Finalizado" &
            " from ordemservico inner join agenda on ordemservico.idagenda=agenda.idagenda inner join itens_pedidos on itens_pedidos.idagenda=agenda.idagenda left join produtos on itens_pedidos.idproduto=produtos.idproduto left join profissional on agenda.idfuncionario=profissional.idfuncionario" &
            " where ordemservico.numos=@os and ordemservico.barra=@barra order by agenda.data1, agenda.hora"
        Dim tabela As DataTable = MySql.Data.MySqlClient.MySqlHelper.ExecuteDataset(banco.conexao, sql, New MySql.Data.MySqlClient.MySqlParameter("@os", os), New MySql.Data.MySqlClient.MySqlParameter("@barra", barra.Text)).Tables(0)
        gradeitens.DataSource = tabela
        Dim total As Decimal = 0
        For Each r As DataRow In tabela.Rows
            If Not IsDBNull(r("Sub_Total")) Then total += CDec(r("Sub_Total"))
        Next
        lbtotal.Text = "Total: " & Format(total, "R$ 0.00")
    End Sub
End Class
