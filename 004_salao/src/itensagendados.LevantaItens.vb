' Loads the unfinished order items of an appointment from MySQL into the dgdgrade2 grid, reworking
' some rows before they are bound. The day comes from the agenda form's date picker, from
' dataexterna, or from a one-shot dataconsulta value that each loader clears after use.
' levantaitens and levantaitensunitarios filter by the service-order number in txtos; the second
' also narrows to one appointment and one product. carregaagendamentoDN reads an appointment
' header, fills the text boxes, then hands off to levantaitensDN or levantaitens4 depending on
' nfinalizado. Grid columns are hidden and locked by position, so each index list depends on the
' exact column order of its SELECT, and three of the four loaders append "Ajudante" and "Comissao"
' columns after the query columns.
Imports MySql.Data.MySqlClient

Partial Public Class itensagendados
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Loads every unfinished item of the service order in txtos for one day; pedido is used only
    ''' when nothing is found, to hand it back to the agenda form.
    ''' </summary>
    Public Sub levantaitens(ByVal pedido)
        ' The day picked on the agenda form, cut to its date part through a short-date string; it
        ' decides whether hj is today or that picked day.
        Dim dataagenda As Date = CDate(agenda.verificadata.Value.ToShortDateString)

        ' Calls made from this screen ("aqui") use today when the agenda shows today, else the
        ' picked day; any other caller gets dataexterna.
        If (from = "aqui" And dataagenda = Date.Now.Date) Then
            hj = DateTime.Now.Date
        ElseIf (from = "aqui" And dataagenda <> Date.Now.Date) Then
            ' Reading the picker again can fail; the user is then warned and today's date is used
            ' as the fallback.
            Try
                hj = agenda.verificadata.Value.ToShortDateString
            Catch
                MessageBox.Show("Não foi possível consultar a data pela agenda. A tela de precificação será fechada. Verifique se a tela de AGENDA esta aberta quando for fazer este procedimento de precificação fora da data ou inclusão de produtos/e ou serviços")
                hj = DateTime.Now.Date
            End Try
        Else
            hj = dataexterna
        End If


        ' dataconsulta is a one-shot override: a caller may set it before the call, otherwise hj
        ' fills it, and it is cleared again after the query.
        If dataconsulta = Nothing Then
            dataconsulta = hj.ToString
        End If

        ' MySQL date literal without separators: a four-digit year, then a two-digit month and
        ' day. Only digits reach the SQL here, while the text values go through EscapeString.
        Dim d = Format(CDate(dataconsulta), "yyyyMMdd")

        ' The column order fixes the indexes used below: 0 Agenda, 1 Data, 2 Profissional, 3 Hora,
        ' 4 Produto, 5 Servico, 6 TS, 7 Preco, 8 Quantidade, 9 SubTotal, 10 ValorVerdadeiro, 11
        ' sessao, 12 gift, through 22 operadora, up to 35 orcamento, which makes 36 columns.
        ' Because of the inner joins, an item is listed only if its product, client, professional
        ' and service-order rows all exist.
        sqlstring = ("select agenda.idagenda as Agenda, agenda.data1 as Data, profissional.nome as Profissional, agenda.hora as Hora, itens_pedidos.idproduto as Produto,produtos.nome as Servico,itens_pedidos.tipo as TS,itens_pedidos.preco as Preco,itens_pedidos.quantidade as Quantidade,itens_pedidos.subtotal as SubTotal, itens_pedidos.subtotal as ValorVerdadeiro, produtos.sessao,produtos.gift,itens_pedidos.identradaproduto,itens_pedidos.idpacoteservico,itens_pedidos.dn,profissional.idfuncionario,produtos.codigo,agenda.os,produtos.aditivos,ordemservico.barra,itens_pedidos.iditens_pedidos,agenda.operadora, clientes.telres, clientes.cel,clientes.bairro,clientes.cidade,clientes.estado,clientes.endereco,ordemservico.equipamento,ordemservico.marcamodelo,ordemservico.observacao,ordemservico.dex,ordemservico.avarias,ordemservico.laudo,ordemservico.orcamento from profissional profissional inner join agenda on agenda.idfuncionario = profissional.idfuncionario inner join clientes on clientes.id=agenda.idcliente inner join itens_pedidos on itens_pedidos.idagenda=agenda.idagenda inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join ordemservico on ordemservico.idagenda=agenda.idagenda where agenda.os = '" + MySqlHelper.EscapeString(Me.txtos.Text) + "' and itens_pedidos.finalizado <> 'S'  and agenda.idcliente = clientes.id and agenda.idagenda = itens_pedidos.idagenda and itens_pedidos.idproduto = produtos.idproduto and agenda.idfuncionario = profissional.idfuncionario and agenda.data1 = " & "'" & (d) & "'")
        Dim tabela As DataTable = Consulta(sqlstring)
        Dim existe = tabela.Rows.Count
        ' Items whose product is a session (column 11 is "True") keep their SubTotal, but their
        ' ValorVerdadeiro becomes 0, so the column shown as "Valor Total" reads zero for them.
        For a = 0 To tabela.Rows.Count - 1
            If tabela.Rows(a)(11) = "True" Then
                tabela.Rows(a)(10) = 0
            End If
        Next
        ' Unless vemdatroca is set, an empty result hands the order back to the agenda form.
        ' corretor receives pedido, Panel2 is shown with the order number in labelos, and this
        ' form closes without binding anything.
        If vemdatroca = False Then
            If (existe = 0) Then
                agenda.corretor = pedido
                agenda.Panel2.Visible = True
                agenda.labelos.Text = txtos.Text
                Me.Close()
                Exit Sub
            End If
        End If

        ' Clearing the override makes the next load fall back to the agenda date or the external
        ' date.
        Me.dataconsulta = Nothing
        Me.dgdgrade2.DataSource = tabela

        ' Visibility and locking go by position. Afterwards Data, Profissional, Hora, Servico,
        ' Preco, Quantidade, Valor Total and operadora (22) stay visible. Preco is made editable
        ' explicitly, while the other listed visible columns are locked.
        dgdgrade2.Columns(0).Visible = False
        dgdgrade2.Columns(13).Visible = False
        Me.dgdgrade2.Columns(4).Visible = False
        Me.dgdgrade2.Columns(6).Visible = False
        dgdgrade2.Columns(9).Visible = False
        Me.dgdgrade2.Columns(11).Visible = False
        Me.dgdgrade2.Columns(12).Visible = False
        Me.dgdgrade2.Columns(13).Visible = False
        Me.dgdgrade2.Columns(14).Visible = False
        Me.dgdgrade2.Columns(15).Visible = False
        Me.dgdgrade2.Columns(16).Visible = False
        Me.dgdgrade2.Columns(17).Visible = False
        Me.dgdgrade2.Columns(18).Visible = False
        Me.dgdgrade2.Columns(19).Visible = False
        Me.dgdgrade2.Columns(20).Visible = False
        Me.dgdgrade2.Columns(21).Visible = False
        Me.dgdgrade2.Columns(1).ReadOnly = True
        Me.dgdgrade2.Columns(2).ReadOnly = True
        Me.dgdgrade2.Columns(3).ReadOnly = True
        Me.dgdgrade2.Columns(5).ReadOnly = True
        Me.dgdgrade2.Columns(7).ReadOnly = False
        Me.dgdgrade2.Columns(8).ReadOnly = True
        Me.dgdgrade2.Columns(10).ReadOnly = True
        Me.dgdgrade2.Columns(10).HeaderText = "Valor Total"
        dgdgrade2.Columns(23).Visible = False
        Me.dgdgrade2.Columns(24).Visible = False
        Me.dgdgrade2.Columns(25).Visible = False
        Me.dgdgrade2.Columns(26).Visible = False
        Me.dgdgrade2.Columns(27).Visible = False
        Me.dgdgrade2.Columns(28).Visible = False
        Me.dgdgrade2.Columns(29).Visible = False
        Me.dgdgrade2.Columns(30).Visible = False
        Me.dgdgrade2.Columns(31).Visible = False
        Me.dgdgrade2.Columns(32).Visible = False
        Me.dgdgrade2.Columns(33).Visible = False
        Me.dgdgrade2.Columns(34).Visible = False
        Me.dgdgrade2.Columns(35).Visible = False

        ' somaitens runs after the table is bound and before the extra columns are appended.
        Call somaitens()

        ' The combo is appended after the 36 query columns, so it lands at index 36 and "Comissao"
        ' at 37; both are hidden right after. On this path its list holds only "Selecione".
        Dim combo As DataGridViewComboBoxColumn
        combo = New DataGridViewComboBoxColumn
        combo.HeaderText = "Ajudante"
        combo.Name = "cmb"
        combo.MaxDropDownItems = 4
        combo.ReadOnly = False
        combo.Items.Add("Selecione")
        Me.dgdgrade2.Columns.Add(combo)

        dgdgrade2.Columns.Add("Comissao", "Comissao")
        dgdgrade2.Columns(36).Visible = False
        dgdgrade2.Columns(37).Visible = False
        ' Closes objcon once the grid has been bound.
        objcon.Close()
    End Sub
    ''' <summary>
    ''' Same load as levantaitens, narrowed to appointment pedido and product idproduto. It has no
    ''' close-on-empty branch, so an empty result still binds an empty grid with all its columns.
    ''' </summary>
    Public Sub levantaitensunitarios(ByVal pedido, ByVal idproduto)
        Dim dataagenda As Date = CDate(agenda.verificadata.Value.ToShortDateString)
        ' This local hj shadows the hj that levantaitens assigns, so the date chosen here stays
        ' inside this method.
        Dim hj As Date

        If (from = "aqui" And dataagenda = Date.Now.Date) Then
            hj = DateTime.Now.Date
        ElseIf (from = "aqui" And dataagenda <> Date.Now.Date) Then
            Try
                hj = agenda.verificadata.Value.ToShortDateString
            Catch
                MessageBox.Show("Não foi possível consultar a data pela agenda. A tela de precificação será fechada. Verifique se a tela de AGENDA esta aberta quando for fazer este procedimento de precificação fora da data ou inclusão de produtos/e ou serviços")
                hj = DateTime.Now.Date
            End Try
        Else
            hj = dataexterna
        End If


        If dataconsulta = Nothing Then
            dataconsulta = hj.ToString
        End If

        Dim d = Format(CDate(dataconsulta), "yyyyMMdd")

        ' Adds the idagenda and idproduto filters to the same column list, so the indexes below
        ' match the ones in levantaitens.
        sqlstring = ("select agenda.idagenda as Agenda, agenda.data1 as Data, profissional.nome as Profissional, agenda.hora as Hora, itens_pedidos.idproduto as Produto,produtos.nome as Servico,itens_pedidos.tipo as TS,itens_pedidos.preco as Preco,itens_pedidos.quantidade as Quantidade,itens_pedidos.subtotal as SubTotal, itens_pedidos.subtotal as ValorVerdadeiro, produtos.sessao,produtos.gift,itens_pedidos.identradaproduto,itens_pedidos.idpacoteservico,itens_pedidos.dn,profissional.idfuncionario,produtos.codigo,agenda.os,produtos.aditivos,ordemservico.barra,itens_pedidos.iditens_pedidos,agenda.operadora, clientes.telres, clientes.cel,clientes.bairro,clientes.cidade,clientes.estado,clientes.endereco,ordemservico.equipamento,ordemservico.marcamodelo,ordemservico.observacao,ordemservico.dex,ordemservico.avarias,ordemservico.laudo,ordemservico.orcamento from profissional profissional inner join agenda on agenda.idfuncionario = profissional.idfuncionario inner join clientes on clientes.id=agenda.idcliente inner join itens_pedidos on itens_pedidos.idagenda=agenda.idagenda inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join ordemservico on ordemservico.idagenda=agenda.idagenda where agenda.os = '" + MySqlHelper.EscapeString(Me.txtos.Text) + "' and itens_pedidos.finalizado <> 'S'  and agenda.idcliente = clientes.id and agenda.idagenda = itens_pedidos.idagenda and itens_pedidos.idproduto = produtos.idproduto and agenda.idfuncionario = profissional.idfuncionario and agenda.data1 = " & "'" & (d) & "' and agenda.idagenda='" & MySqlHelper.EscapeString(Convert.ToString(pedido)) & "' and itens_pedidos.idproduto = '" & MySqlHelper.EscapeString(Convert.ToString(idproduto)) & "'")
        Dim tabela As DataTable = Consulta(sqlstring)
        Dim existe = tabela.Rows.Count
        For a = 0 To tabela.Rows.Count - 1
            If tabela.Rows(a)(11) = "True" Then
                tabela.Rows(a)(10) = 0
            End If
        Next
        ' Clearing first keeps earlier Ajudante and Comissao columns from staying and shifting the
        ' indexes; the combo again lands at 36 and Comissao at 37.
        dgdgrade2.Columns.Clear()
        Me.dataconsulta = Nothing
        Me.dgdgrade2.DataSource = tabela

        dgdgrade2.Columns(0).Visible = False
        dgdgrade2.Columns(13).Visible = False
        Me.dgdgrade2.Columns(4).Visible = False
        Me.dgdgrade2.Columns(6).Visible = False
        dgdgrade2.Columns(9).Visible = False
        Me.dgdgrade2.Columns(11).Visible = False
        Me.dgdgrade2.Columns(12).Visible = False
        Me.dgdgrade2.Columns(13).Visible = False
        Me.dgdgrade2.Columns(14).Visible = False
        Me.dgdgrade2.Columns(15).Visible = False
        Me.dgdgrade2.Columns(16).Visible = False
        Me.dgdgrade2.Columns(17).Visible = False
        Me.dgdgrade2.Columns(18).Visible = False
        Me.dgdgrade2.Columns(19).Visible = False
        Me.dgdgrade2.Columns(20).Visible = False
        Me.dgdgrade2.Columns(21).Visible = False
        Me.dgdgrade2.Columns(1).ReadOnly = True
        Me.dgdgrade2.Columns(2).ReadOnly = True
        Me.dgdgrade2.Columns(3).ReadOnly = True
        Me.dgdgrade2.Columns(5).ReadOnly = True
        Me.dgdgrade2.Columns(7).ReadOnly = False
        Me.dgdgrade2.Columns(8).ReadOnly = True
        Me.dgdgrade2.Columns(10).ReadOnly = True
        Me.dgdgrade2.Columns(10).HeaderText = "Valor Total"
        dgdgrade2.Columns(23).Visible = False
        Me.dgdgrade2.Columns(24).Visible = False
        Me.dgdgrade2.Columns(25).Visible = False
        Me.dgdgrade2.Columns(26).Visible = False
        Me.dgdgrade2.Columns(27).Visible = False
        Me.dgdgrade2.Columns(28).Visible = False
        Me.dgdgrade2.Columns(29).Visible = False
        Me.dgdgrade2.Columns(30).Visible = False
        Me.dgdgrade2.Columns(31).Visible = False
        Me.dgdgrade2.Columns(32).Visible = False
        Me.dgdgrade2.Columns(33).Visible = False
        Me.dgdgrade2.Columns(34).Visible = False
        Me.dgdgrade2.Columns(35).Visible = False

        Call somaitens()

        Dim combo As DataGridViewComboBoxColumn
        combo = New DataGridViewComboBoxColumn
        combo.HeaderText = "Ajudante"
        combo.Name = "cmb"
        combo.MaxDropDownItems = 4
        combo.ReadOnly = False
        combo.Items.Add("Selecione")
        Me.dgdgrade2.Columns.Add(combo)

        dgdgrade2.Columns.Add("Comissao", "Comissao")
        dgdgrade2.Columns(36).Visible = False
        dgdgrade2.Columns(37).Visible = False

        ' Fills the Ajudante list, after "Selecione", with the second column of each row in
        ' Form1.tabelaajudante.
        Dim linha As DataTable
        linha = Form1.tabelaajudante
        For a = 0 To linha.Rows.Count - 1
            combo.Items.Add(linha.Rows(a)(1))
        Next
        objcon.Close()

        ' ckbox1 is ticked once the single item has been loaded.
        ckbox1.Checked = True
    End Sub
    ''' <summary>
    ''' Reads the header of appointment e (an idagenda); the group by keeps one row even when the
    ''' appointment has several items. finalizado is passed on unchanged as the date for
    ''' levantaitens4.
    ''' </summary>
    Public Sub carregaagendamentoDN(ByRef e, ByVal finalizado)
        var = banco.Consulta("select agenda.idagenda,agenda.idcliente,profissional.nome,agenda.nome,itens_pedidos.finalizado,itens_pedidos.subtotal, agenda.os from agenda inner join itens_pedidos on itens_pedidos.idagenda=agenda.idagenda inner join profissional on profissional.idfuncionario=agenda.idfuncionario where agenda.idagenda =  '" & MySqlHelper.EscapeString(Convert.ToString(e)) & "' and agenda.idagenda = itens_pedidos.idagenda and profissional.idfuncionario = agenda.idfuncionario group by agenda.idagenda")
        If var.Rows.Count <> 0 Then
            ' Result columns are 0 idagenda, 1 idcliente and 3 the appointment name.
            ' txtagendamento and txtcliente both get the client id, which levantaitensDN and
            ' levantaitens4 then match against clientes.id.
            lbldesc.Text = "0,00"
            txtagendamento.Text = var.Rows(0)(1)
            txtcliente.Text = var.Rows(0)(1)
            txtid.Text = var.Rows(0)(0)
            txtnome.Text = var.Rows(0)(3)

            ' nfinalizado acts as a one-shot switch: when it is 1, the levantaitens4 path runs
            ' once and the flag returns to 0.
            If (nfinalizado <> 1) Then
                levantaitensDN(txtid.Text)
            Else
                Call levantaitens4(txtid, finalizado)
                nfinalizado = 0
            End If
        Else
            ' No row means the id matched no appointment that has items and a professional,
            ' because the joins are inner joins.
            MessageBox.Show("Refaça a Consulta")
        End If
        objcon.Close()
    End Sub
    ''' <summary>
    ''' Loads the unfinished items of appointment pedido for the client in txtagendamento on one
    ''' day. Without an override it uses today, not the agenda date.
    ''' </summary>
    Private Sub levantaitensDN(ByVal pedido)
        If dataconsulta = Nothing Then
            dataconsulta = Date.Now.Date.ToString
        End If

        Dim d = Format(CDate(dataconsulta), "yyyyMMdd")

        ' A shorter list of 18 columns (0 Agenda to 17 codigo) with a left join on produtos, so
        ' items without a product row still appear, with a null Servico.
        sqlstring = ("select agenda.idagenda as Agenda, agenda.data1 as Data, profissional.nome as Profissional, agenda.hora as Hora, itens_pedidos.idproduto as Produto,produtos.nome as Servico,itens_pedidos.tipo as TS,itens_pedidos.preco as Preco,itens_pedidos.quantidade as Quantidade,itens_pedidos.subtotal as SubTotal, itens_pedidos.subtotal as ValorVerdadeiro, produtos.sessao,produtos.gift,itens_pedidos.identradaproduto,itens_pedidos.idpacoteservico,itens_pedidos.dn,profissional.idfuncionario,produtos.codigo  from profissional inner join agenda on profissional.idfuncionario= agenda.idfuncionario inner join clientes on agenda.idcliente=clientes.id inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda left join produtos on itens_pedidos.idproduto=produtos.idproduto where clientes.id = '" + MySqlHelper.EscapeString(txtagendamento.Text) + "' and itens_pedidos.finalizado <> 'S' and agenda.idagenda = '" & MySqlHelper.EscapeString(Convert.ToString(pedido)) & "' and agenda.data1 = " & "'" & (d) & "'")
        Dim tabela As DataTable = Consulta(sqlstring)
        Dim existe = tabela.Rows.Count
        For a = 0 To tabela.Rows.Count - 1
            ' When the item's professional id (column 16) differs from pacoteservico.profitext,
            ' the row is relabelled: the name found in Form1.profissionalsuper goes into column 2
            ' and the id into column 15 (dn). If profissionalsuper has no match, the row stays as
            ' it is.
            Dim naoiguais = tabela.Rows(a)(16)
            Dim profi = pacoteservico.profitext.Text
            If naoiguais <> profi Then
                Dim selecao = Form1.profissionalsuper.Select("idfuncionario ='" + profi + "'")
                If selecao.Length <> 0 Then
                    Dim nomefuncionario = selecao(0)(1)
                    tabela.Rows(a)(2) = nomefuncionario
                    tabela.Rows(a)(15) = profi
                End If
            End If
            ' Null sessao and gift become False, so the session check below compares a value
            ' instead of DBNull.
            If IsDBNull(tabela.Rows(a)(11)) Then
                tabela.Rows(a)(11) = False
            End If
            If IsDBNull(tabela.Rows(a)(12)) Then
                tabela.Rows(a)(12) = False
            End If
            If tabela.Rows(a)(11) = "True" Then
                tabela.Rows(a)(10) = 0
            End If
            ' A null Servico comes from the left join and is shown as "Orçamento".
            If IsDBNull(tabela.Rows(a)(5)) Then
                tabela.Rows(a)(5) = "Orçamento"
            End If

        Next
        Me.dataconsulta = Nothing
        Me.dgdgrade2.DataSource = tabela

        ' Only query columns 0 to 17 exist here, so the combo lands at 18 and Comissao at 19, and
        ' neither is hidden.
        dgdgrade2.Columns(0).Visible = False
        dgdgrade2.Columns(13).Visible = False
        Me.dgdgrade2.Columns(4).Visible = False
        Me.dgdgrade2.Columns(6).Visible = False
        dgdgrade2.Columns(9).Visible = False
        Me.dgdgrade2.Columns(11).Visible = False
        Me.dgdgrade2.Columns(12).Visible = False
        Me.dgdgrade2.Columns(14).Visible = False
        Me.dgdgrade2.Columns(15).Visible = False
        Me.dgdgrade2.Columns(16).Visible = False
        Me.dgdgrade2.Columns(17).Visible = False
        Me.dgdgrade2.Columns(1).ReadOnly = True
        Me.dgdgrade2.Columns(2).ReadOnly = True
        Me.dgdgrade2.Columns(3).ReadOnly = True
        Me.dgdgrade2.Columns(5).ReadOnly = True
        Me.dgdgrade2.Columns(7).ReadOnly = False
        Me.dgdgrade2.Columns(8).ReadOnly = True
        Me.dgdgrade2.Columns(10).ReadOnly = True
        Me.dgdgrade2.Columns(10).HeaderText = "Valor Total"
        Call somaitens()

        Dim combo As DataGridViewComboBoxColumn
        combo = New DataGridViewComboBoxColumn
        combo.HeaderText = "Ajudante"
        combo.Name = "cmb"
        combo.MaxDropDownItems = 4
        combo.ReadOnly = False
        combo.Items.Add("Selecione")
        Me.dgdgrade2.Columns.Add(combo)

        dgdgrade2.Columns.Add("Comissao", "Comissao")

        Dim linha As DataTable
        linha = Form1.tabelaajudante
        For a = 0 To linha.Rows.Count - 1
            combo.Items.Add(linha.Rows(a)(1))
        Next
        objcon.Close()
    End Sub

    ''' <summary>
    ''' Lists the unfinished items of the client in txtagendamento on the day given by data, which
    ''' has to convert with CDate. tp comes from the first caixa row linked through relacao_caixa.
    ''' </summary>
    Private Sub levantaitens4(ByVal pedido, ByVal data)

        Dim d = CDate(data)

        ' The joins are written as WHERE conditions, so, as with the inner joins elsewhere, an
        ' item without its product or professional row is dropped.
        sqlstring = "select agenda.idagenda as Agenda, agenda.data1 as Data, profissional.nome as Profissional, agenda.hora as Hora, itens_pedidos.idproduto as Produto,produtos.nome as Servico,itens_pedidos.tipo as TS,itens_pedidos.preco as Preco,itens_pedidos.quantidade as Quantidade,itens_pedidos.subtotal as SubTotal,produtos.sessao,(select caixa.tp from caixa where caixa.relacao_agenda = agenda.relacao_caixa limit 1) as tp from profissional,clientes,itens_pedidos,agenda,produtos where clientes.id = '" + MySqlHelper.EscapeString(txtagendamento.Text) + "' and  itens_pedidos.finalizado <> 'S'  and agenda.idcliente = clientes.id and agenda.idagenda = itens_pedidos.idagenda and itens_pedidos.idproduto = produtos.idproduto and agenda.idfuncionario = profissional.idfuncionario and agenda.data1 = '" & (Format(d, "yyyyMMdd")) & "'"
        Me.dgdgrade2.DataSource = Consulta(sqlstring)
        objcon.Close()
        ' Only Agenda and Produto are hidden, and no Ajudante or Comissao column is added on this
        ' path.
        dgdgrade2.Columns(0).Visible = False
        Me.dgdgrade2.Columns(4).Visible = False
        Call somaitens()
    End Sub
End Class
