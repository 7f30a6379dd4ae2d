' Searches finished, non-quote agenda entries by service-order number and opens the chosen one in
' the itensagendados form with cancela set to 1. Column 0 of the result, relacao_caixa, is hidden
' in the grid but read back on double-click as the key passed to levantaitens2.
Imports MySql.Data.MySqlClient
Public Class cancelaos
    Dim banco As New Clsbanco
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The typed text is escaped and followed by %, so "12" matches OS numbers starting with
        ' 12, and an empty box matches every row that has an OS number.
        Dim sql As String = "Select agenda.relacao_caixa,agenda.data1,agenda.nome as Cliente, produtos.nome as Servico, concat(ordemservico.numos,'/',ordemservico.barra) as OS FROM agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda  left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where itens_pedidos.dn <> 'pctdn' and xx.finalizado='S'  and agenda.orcamento = 'N' and ordemservico.numos like '" & MySqlHelper.EscapeString(Me.numos.Text) & "%'  order by agenda.hora asc"
        Dim tabela As DataTable = New DataTable
        tabela = banco.Consulta(sql)
        Me.gradeos.DataSource = tabela
        ' Column 0 is relacao_caixa, kept only for the double-click handler.
        Me.gradeos.Columns(0).Visible = False
        Me.gradeos.Columns(1).Width = 130
    End Sub

    Private Sub gradeos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gradeos.CellDoubleClick
        ' An empty grid has no current row.
        If Me.gradeos.CurrentRow Is Nothing Then Exit Sub
        Dim id = Me.gradeos.CurrentRow.Cells(0).Value

        Try

            ' cancela is set before Show and levantaitens2, so the flag is already in place when
            ' the items load.
            itensagendados.cancela = 1
            itensagendados.Show()
            itensagendados.levantaitens2(id)

        Catch ex As Exception
            ' Any error is shown with its full text, including the stack trace.
            MessageBox.Show(ex.ToString)
        End Try

    End Sub

End Class
