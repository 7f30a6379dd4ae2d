' Searches the agenda for quotes and appointments and shows the results in two grids. Quotes
' (agenda.orcamento = 'S') go to gradeorcamento, and appointments that have a service order go to
' gradealemao. Each handler builds one MySQL SELECT that joins agenda to its order items, product,
' professional, client and service order, keeps only products with codigo 02, and sorts by the
' form-level termo and ordenacao column names. The quote searches share a 22-column layout, so
' after binding they hide the same indices, widen the same column and then call colorirorcamento
' and colorir_produto_orcamento, in that order. agendastatus decides which grid the name search
' fills.
Imports MySql.Data.MySqlClient

Partial Public Class agenda
    Inherits System.Windows.Forms.Form

    Private Sub botaobuscaw_Click(sender As System.Object, e As System.EventArgs) Handles botaobuscaw.Click

        ' In SQL, AND binds tighter than OR, so this filter reads as (codigo 02, OS number
        ' containing campobusca, finished flag 'N', quote 'S') OR (dated verificadata with no
        ' finished flag in both the subquery and the item). The date is formatted yyyyMMdd and
        ' placed unquoted, so MySQL compares data1 with an eight-digit number. EscapeString
        ' escapes only the search text; termo and ordenacao go in as written after "agenda.".
        sqlstring = "Select  agenda.idagenda," +
           "agenda.idfuncionario," +
           "agenda.data1," +
           "itens_pedidos.idproduto," +
           "itens_pedidos.finalizado," +
           "concat (agenda.horaini,' - ',agenda.hora)as Hora," +
           "profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, " +
           "produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente, concat(ordemservico.numos,'/',ordemservico.barra) as OS,TIMEDIFF(NOW(),(select concat(agenda.data1, ' ',agenda.hora) from agenda where agenda.idagenda=ordemservico.idagenda))  as TD,agenda.voice ,produtos.aditivos,clientes.bairro as Bairro,agenda.nolocal,clientes.cidade as Cidade,agenda.status as Status from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda  left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where produtos.codigo = 02 and  agenda.os LIKE '%" + MySqlHelper.EscapeString(campobusca.Text) + "%'  " +
           "  and xx.finalizado='N'  and agenda.orcamento = 'S'  " +
           " or xx.data1 = " + Format(verificadata.Value, "yyyyMMdd") + " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda." + termo + " order by agenda." + ordenacao + " asc"

        ' Consulta runs sqlstring, and its result becomes the grid's DataSource, which generates
        ' one column per selected field.
        Dim tabela = Consulta(sqlstring)

        ' The selector column that a search by name adds is unbound, so a new source would keep it
        ' before the query's columns.
        If gradeorcamento.Columns.Contains("cmb") Then gradeorcamento.Columns.Remove("cmb")
        gradeorcamento.DataSource = tabela

        ' Column positions follow the SELECT list. Hidden are 0 idagenda through 4 finalizado, 9
        ' Duracao, 10 codigo, 11 idcliente, 12 novo, 13 presente, 16 voice, 17 aditivos and 19
        ' nolocal. That leaves Hora, Profissional, Cliente, Servico, OS, TD, Bairro, Cidade and
        ' Status showing. Adding or reordering a field in the query shifts every one of these
        ' indices.
        gradeorcamento.Columns(0).Visible = False
        gradeorcamento.Columns(1).Visible = False
        gradeorcamento.Columns(2).Visible = False
        gradeorcamento.Columns(3).Visible = False
        gradeorcamento.Columns(4).Visible = False
        gradeorcamento.Columns(9).Visible = False
        gradeorcamento.Columns(10).Visible = False
        gradeorcamento.Columns(11).Visible = False
        gradeorcamento.Columns(12).Visible = False
        gradeorcamento.Columns(13).Visible = False
        gradeorcamento.Columns(16).Visible = False
        gradeorcamento.Columns(17).Visible = False
        gradeorcamento.Columns(19).Visible = False
        ' Index 21 is Status, the 22nd and last selected field.
        gradeorcamento.Columns(21).Width = 170
        ' Both colouring routines are called only after binding, so they see the rows of the new
        ' result.
        colorirorcamento()
        colorir_produto_orcamento()
    End Sub

    ''' <summary>
    ''' Searches quotes (agenda.orcamento = 'S') dated from datainicial to datafinal, with the same
    ''' columns as botaobuscaw, so the same indices are hidden and coloured.
    ''' </summary>
    Private Sub btbuscadata_Click(sender As System.Object, e As System.EventArgs) Handles btbuscadata.Click
        ' Unlike the other searches, this WHERE has no OR, so every condition applies: codigo 02,
        ' subquery date inside the range, finished flag 'N' and quote 'S'. The range bounds are
        ' passed as parameters rather than joined into the text.
        sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,concat (agenda.horaini,' - ',agenda.hora)as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente, concat(ordemservico.numos,'/',ordemservico.barra) as OS,TIMEDIFF(NOW(),(select concat(agenda.data1, ' ',agenda.hora) from agenda where agenda.idagenda=ordemservico.idagenda))  as TD,agenda.voice ,produtos.aditivos,clientes.bairro as Bairro,agenda.nolocal,clientes.cidade as Cidade,agenda.status as Status from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda  left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where produtos.codigo = 02 and xx.data1 BETWEEN @inicio and @fim and xx.finalizado='N' and agenda.orcamento = 'S' group by agenda." + termo + " order by agenda." + ordenacao + " asc"
        ' The adapter gets a connection that is not yet open; Fill opens it for the read and
        ' closes it again afterwards.
        Dim da As New MySqlDataAdapter(sqlstring, New MySqlConnection(conexao))
        ' .Date drops the time of day, so both bounds are midnight of their days, and BETWEEN
        ' includes both end days when data1 holds dates only.
        da.SelectCommand.Parameters.AddWithValue("@inicio", datainicial.Value.Date)
        da.SelectCommand.Parameters.AddWithValue("@fim", datafinal.Value.Date)
        Dim tabela As New DataTable
        Try
            ' Errors from Fill are swallowed here, and execution continues with whatever tabela
            ' holds.
            da.Fill(tabela)
        Catch
        End Try

        If gradeorcamento.Columns.Contains("cmb") Then gradeorcamento.Columns.Remove("cmb")
        gradeorcamento.DataSource = tabela
        ' A table with no columns, as after a Fill that failed before reading a schema, is still
        ' bound but skips the column setup. That setup indexes columns up to 21, which would not
        ' exist in such a table.
        If tabela.Columns.Count = 0 Then Exit Sub
        gradeorcamento.Columns(0).Visible = False
        gradeorcamento.Columns(1).Visible = False
        gradeorcamento.Columns(2).Visible = False
        gradeorcamento.Columns(3).Visible = False
        gradeorcamento.Columns(4).Visible = False
        gradeorcamento.Columns(9).Visible = False
        gradeorcamento.Columns(10).Visible = False
        gradeorcamento.Columns(11).Visible = False
        gradeorcamento.Columns(12).Visible = False
        gradeorcamento.Columns(13).Visible = False
        gradeorcamento.Columns(16).Visible = False
        gradeorcamento.Columns(17).Visible = False
        gradeorcamento.Columns(19).Visible = False
        gradeorcamento.Columns(21).Width = 170
        colorirorcamento()
        colorir_produto_orcamento()
    End Sub

    Private Sub gradeorcamento_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub botaobuscanome_Click(sender As System.Object, e As System.EventArgs) Handles botaobuscanome.Click

        ' When agendastatus is True, the search goes to the appointment grid gradealemao
        ' (orcamento 'N'); when it is False, a quote search by client name fills gradeorcamento.
        If agendastatus = True Then

            ' Numeric text is matched against agenda.os and any other text against clientes.nome;
            ' apart from that, the two queries are the same.
            If IsNumeric(campobuscanome.Text) Then

                ' Clearing first drops every column, bound or added, so the new DataSource
                ' rebuilds the layout from this query's fields alone.
                gradealemao.Columns.Clear()

                ' The inner join to ordemservico keeps only appointments that have a service
                ' order. Because AND binds before OR, the filter is (codigo 02, OS match, dated
                ' verificadata, flag 'N', not a quote) OR (dated verificadata with both finished
                ' flags null). vistobase is read from the minichat row with the highest id across
                ' all agendas, while nummesg counts this agenda's minichat rows whose vistobase is
                ' 'N'.
                sqlstring = "Select  agenda.idagenda," +
                           "agenda.idfuncionario," +
                           "agenda.data1," +
                           "itens_pedidos.idproduto," +
                           "itens_pedidos.finalizado," +
                           "concat (agenda.horaini,' - ',agenda.hora)as Hora," +
                           "profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, " +
                           "produtos.duracao as Duracao," +
                          " produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,TIMEDIFF(NOW(),(select concat(agenda.data1, ' ',agenda.hora) from agenda where agenda.idagenda=ordemservico.idagenda))  as TD,agenda.voice,produtos.aditivos,clientes.bairro as Bairro,agenda.nolocal,clientes.cidade as Cidade,agenda.encerrado,ordemservico.pcuti,agenda.acaminho,agenda.operadora as Operadora,agenda.corpersonalizada,agenda.corpersonalizada,ordemservico.observacao,ordemservico.senha as Senha,agenda.latitude,agenda.checasenha,agenda.avisoinicio,agenda.avisonolocal,agenda.avisofinalizado,agenda.pcm,agenda.token,agenda.avisoentrada,agenda.status_sms,(select vistobase from minichat ORDER BY id DESC limit 1) as vistobase ,(select Count(id) from minichat where agenda.idagenda=minichat.idagenda and vistobase='N') as nummesg,profissional.ativo as status,agenda.recusado,ordemservico.atualizar  from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where produtos.codigo = 02 and  agenda.os like '%" + MySqlHelper.EscapeString(campobuscanome.Text) + "%'  " +
                            " and xx.data1 = " + Format(verificadata.Value, "yyyyMMdd") + " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " + Format(verificadata.Value, "yyyyMMdd") + " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda." + termo + " order by agenda." + ordenacao + " asc"

                ' This SELECT has more columns than the quote query, so the hiding and colouring
                ' for this grid are left to esconder and colorir instead of fixed indices here.
                gradealemao.DataSource = Consulta(sqlstring)

                ' The search box is emptied only when something was found, so a term with no match
                ' stays in place for editing.
                If gradealemao.Rows.Count > 0 Then campobuscanome.Text = ""
                ' esconder and then colorir run after binding, on the columns this query produced.
                esconder()
                colorir()

                ' Both appointment searches stop Timer1, while the quote branch below leaves it
                ' untouched.
                Timer1.Stop()
            Else

                gradealemao.Columns.Clear()

                ' This is the same query as the numeric branch, matching the text against
                ' clientes.nome instead of agenda.os.
                sqlstring = "Select  agenda.idagenda," +
                          "agenda.idfuncionario," +
                          "agenda.data1," +
                          "itens_pedidos.idproduto," +
                          "itens_pedidos.finalizado," +
                          "concat (agenda.horaini,' - ',agenda.hora)as Hora," +
                          "profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, " +
                          "produtos.duracao as Duracao," +
                         " produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,TIMEDIFF(NOW(),(select concat(agenda.data1, ' ',agenda.hora) from agenda where agenda.idagenda=ordemservico.idagenda))  as TD,agenda.voice,produtos.aditivos,clientes.bairro as Bairro,agenda.nolocal,clientes.cidade as Cidade,agenda.encerrado,ordemservico.pcuti,agenda.acaminho,agenda.operadora as Operadora,agenda.corpersonalizada,agenda.corpersonalizada,ordemservico.observacao,ordemservico.senha as Senha,agenda.latitude,agenda.checasenha,agenda.avisoinicio,agenda.avisonolocal,agenda.avisofinalizado,agenda.pcm,agenda.token,agenda.avisoentrada,agenda.status_sms,(select vistobase from minichat ORDER BY id DESC limit 1) as vistobase ,(select Count(id) from minichat where agenda.idagenda=minichat.idagenda and vistobase='N') as nummesg,profissional.ativo as status,agenda.recusado,ordemservico.atualizar  from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where produtos.codigo = 02 and  clientes.nome like '%" + MySqlHelper.EscapeString(campobuscanome.Text) + "%'  " +
                           " and xx.data1 = " + Format(verificadata.Value, "yyyyMMdd") + " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " + Format(verificadata.Value, "yyyyMMdd") + " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda." + termo + " order by agenda." + ordenacao + " asc"

                gradealemao.DataSource = Consulta(sqlstring)

                If gradealemao.Rows.Count > 0 Then campobuscanome.Text = ""
                esconder()
                colorir()

                Timer1.Stop()

            End If

        Else

            ' This uses the same quote query and column layout as botaobuscaw, with the text
            ' matched against clientes.nome. The OR part still brings in every row dated
            ' verificadata whose two finished flags are null, whatever the name.
            sqlstring = "Select  agenda.idagenda," +
           "agenda.idfuncionario," +
           "agenda.data1," +
           "itens_pedidos.idproduto," +
           "itens_pedidos.finalizado," +
           "concat (agenda.horaini,' - ',agenda.hora)as Hora," +
           "profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, " +
           "produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente, concat(ordemservico.numos,'/',ordemservico.barra) as OS,TIMEDIFF(NOW(),(select concat(agenda.data1, ' ',agenda.hora) from agenda where agenda.idagenda=ordemservico.idagenda))  as TD,agenda.voice ,produtos.aditivos,clientes.bairro as Bairro,agenda.nolocal,clientes.cidade as Cidade,agenda.status as Status from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda  left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where produtos.codigo = 02 and  clientes.nome like '%" + MySqlHelper.EscapeString(campobuscanome.Text) + "%'  " +
           "  and xx.finalizado='N'  and agenda.orcamento = 'S'  " +
           " or xx.data1 = " + Format(verificadata.Value, "yyyyMMdd") + " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda." + termo + " order by agenda." + ordenacao + " asc"

            Dim tabela = Consulta(sqlstring)

            If gradeorcamento.Columns.Contains("cmb") Then gradeorcamento.Columns.Remove("cmb")
            gradeorcamento.DataSource = tabela

            ' These indices match botaobuscaw because the two SELECT lists are identical.
            gradeorcamento.Columns(0).Visible = False
            gradeorcamento.Columns(1).Visible = False
            gradeorcamento.Columns(2).Visible = False
            gradeorcamento.Columns(3).Visible = False
            gradeorcamento.Columns(4).Visible = False
            gradeorcamento.Columns(9).Visible = False
            gradeorcamento.Columns(10).Visible = False
            gradeorcamento.Columns(11).Visible = False
            gradeorcamento.Columns(12).Visible = False
            gradeorcamento.Columns(13).Visible = False
            gradeorcamento.Columns(16).Visible = False
            gradeorcamento.Columns(17).Visible = False
            gradeorcamento.Columns(19).Visible = False
            gradeorcamento.Columns(21).Width = 170
            ' The combo column is unbound and added after binding, so it lands after Status at
            ' index 22 and keeps a choice only inside the grid. The other quote searches find it
            ' by its Name, cmb, and remove it.
            Dim botao As New DataGridViewComboBoxColumn()

            botao.HeaderText = "Select Data"
            botao.Name = "cmb"

            ' With only the two text items True and False, a limit of 4 visible items shows the
            ' whole list without scrolling.
            botao.MaxDropDownItems = 4
            botao.Items.Add("True")
            botao.Items.Add("False")
            gradeorcamento.Columns.Add(botao)
            ' Colouring runs after the combo column is added, so it covers the final set of
            ' columns.
            colorirorcamento()
            colorir_produto_orcamento()

        End If
    End Sub


End Class
