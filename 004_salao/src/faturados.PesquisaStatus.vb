Partial Public Class faturados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles every backslash and then every single quote so the text can sit inside a quoted SQL
    ''' literal; for example O'Neil\A becomes O''Neil\\A.
    ''' </summary>
    Private Function escaparsql(ByVal texto As String) As String
        Return Replace(Replace(texto, "\", "\\"), "'", "''")
    End Function

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click

        ' Clearing first is required: chk is one column object reused by every search, and a
        ' DataGridView refuses to add a column that already belongs to it.
        gradeos.Columns.Clear()
        umavez = True
        i = 0
        ' btgeral on and the other flags off make consultacaixa take its range from start/final
        ' rather than the inclusion or payment date boxes.
        btgeral = True
        btinclusao = False
        btpagamento = False
        btcentro = False
        btnf = False
        btlote = False
        btcliente = False

        num = 5
        ' CDate throws InvalidCastException when the box does not hold a valid date. The yyyyMMdd
        ' strings are compared with BETWEEN, which includes both ends.
        ref = CDate(start.Text)
        ref2 = Format(ref, "yyyyMMdd")
        fin = CDate(final.Text)
        fin2 = Format(fin, "yyyyMMdd")
        ' Zeroing the totals stops figures from the previous search from showing with the new
        ' grid.
        labeldesp.Text = 0
        labelcaixa.Text = 0
        labelcomi.Text = 0
        labelacumulado.Text = 0


        ' Pending status: no cost centre yet, faturec and recebido both 'N', service order
        ' received and item finalised. The joins can repeat a billing row, and group by agenda.os
        ' reduces the result to one row per order.
        If r1.Checked = True Then
            If cboperadoras.Text = "Todos" Then
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, faturamento.centrodecusto as Centro_Receita ,valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote, faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote  from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join profissional on profissional.idfuncionario = agenda.idfuncionario " _
                                       & " where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and faturamento.centrodecusto is Null and itens_pedidos.finalizado='S'  and ordemservico.recebido='True' and  faturamento.recebido='N' and faturamento.faturec='N' group by agenda.os ")
            Else
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, faturamento.centrodecusto as Centro_Receita , valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote,faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join profissional on profissional.idfuncionario = agenda.idfuncionario " _
                                       & " where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "'  and faturamento.centrodecusto is Null and faturamento.cliente='" & escaparsql(cboperadoras.Text) & "' and faturamento.faturec='N' and itens_pedidos.finalizado='S' and ordemservico.recebido='True' and  faturamento.recebido='N' group by agenda.os ")
            End If
            var = varfatu
            previstos(var)

            ' colorir runs only for this status and only after previstos has bound and laid out
            ' the grid.
            colorir()
        ElseIf r2.Checked = True Then

            ' Billed but not received: faturec 'S', recebido 'N', and unlike the pending query
            ' there is no condition on the cost centre.
            If cboperadoras.Text = "Todos" Then
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita ,valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote, faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda" _
                                       & " where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and itens_pedidos.finalizado='S'  and ordemservico.recebido='True' and  faturamento.recebido='N' and faturamento.faturec='S' group by agenda.os")
            Else
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita , valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote,faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda" _
                                       & " where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and faturamento.cliente='" & escaparsql(cboperadoras.Text) & "' and faturamento.faturec='S' and itens_pedidos.finalizado='S' and ordemservico.recebido='True' and  faturamento.recebido='N' group by agenda.os")
            End If
            var = varfatu
            mostrar_faturados(var)
        ElseIf r3.Checked = True Then


            ' Received rows come through faturamentoos and must match the cost centre picked in
            ' combocentro.
            If cboperadoras.Text = "Todos" Then
                ' Unlike the r1 and r2 selects, this one omits faturec, so idcontas and corlote
                ' move down to positions 13 and 14 in the table that recebidos receives.
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita ,valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote, faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.idcontas,faturamento.corlote from faturamento inner join faturamentoos on faturamento.idfaturamento=faturamentoos.idfaturamento inner join agenda on agenda.idagenda=faturamentoos.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda" _
                                       & " where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and faturamento.centrodecusto='" & escaparsql(combocentro.Text) & "' and itens_pedidos.finalizado='S'  and ordemservico.recebido='True' and  faturamento.recebido='S' and faturamento.faturec='S' group by agenda.os")
            Else
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita , valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote,faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.idcontas,faturamento.corlote from faturamento inner join faturamentoos on faturamento.idfaturamento=faturamentoos.idfaturamento inner join agenda on agenda.idagenda=faturamentoos.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda" _
                                       & " where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "'  and faturamento.centrodecusto='" & escaparsql(combocentro.Text) & "' and faturamento.cliente='" & escaparsql(cboperadoras.Text) & "' and faturamento.faturec='S' and itens_pedidos.finalizado='S' and ordemservico.recebido='True' and  faturamento.recebido='S' group by agenda.os")
            End If
            var = varfatu
            recebidos(var)
        Else

            ' Any other status is the review queue, faturec 'A'. Motivo and obs are aliased as
            ' Motivo and Obs, the names array() reads.
            If cboperadoras.Text = "Todos" Then
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita ,valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote, faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo as Motivo,faturamento.obs as Obs,faturamento.idcontas,faturamento.corlote from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda" _
                                   & " where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and faturamento.centrodecusto is Null and itens_pedidos.finalizado='S'  and ordemservico.recebido='True' and  faturamento.recebido='N' and faturamento.faturec='A' group by agenda.os")
            Else
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita , valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote,faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo as Motivo,faturamento.obs as Obs,faturamento.idcontas,faturamento.corlote from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda" _
                                   & " where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "'  and faturamento.centrodecusto is Null and faturamento.cliente='" & escaparsql(cboperadoras.Text) & "' and faturamento.faturec='A' and itens_pedidos.finalizado='S' and ordemservico.recebido='True' and  faturamento.recebido='N' group by agenda.os")
            End If
            var = varfatu
            analisefunc(var)
        End If

        ' This runs after every branch and overrides the button visibility the helpers set. With
        ' no rows, both action buttons are hidden.
        If varfatu.Rows.Count > 0 Then
            btacao.Visible = True
            Button12.Visible = True
        Else
            btacao.Visible = False
            Button12.Visible = False
        End If


    End Sub
    Private Sub analisefunc(ByVal var)
        qtd.Text = ""
        ' Declared as Object, so its members are bound late. It becomes a nullable byte-array
        ' column named imagem.
        Dim imagemColumn As Object = New DataColumn
        With imagemColumn
            .dataType = System.Type.GetType("System.Byte[]")
            .AllowDBNull = True
            .ColumnName = "imagem"

        End With
        ' Rows take the first cell of Form1.tablogo as their imagem value, or an empty byte array
        ' when that table has no rows.
        If Form1.tablogo.Rows.Count > 0 Then
            imagemColumn.DefaultValue = Form1.tablogo.Rows(0).Item(0)
        Else
            imagemColumn.DefaultValue = New Byte() {}

        End If
        ' The column is added to the query's table before binding, so the grid generates it after
        ' the selected fields, at index 15 for this select.
        var.Columns.Add(imagemColumn)
        gradeos.DataSource = var
        colunasimagem(gradeos)

        chk.HeaderText = "Fat."
        chk.DataPropertyName = "fat"
        chk.Name = "Checkbox"
        chk.ReadOnly = False

        gradeos.Columns.Add(chk)

        ' Indices follow the select order: 0 idfaturamento, 1 Lote, 2 NF, 3 Data_Previsto, 4
        ' Data_Pagamento, 5 Centro_Receita, 6 Valor, 7 Desconto, 8 Faturado, 9 Cliente, 10 OS, 11
        ' Motivo, 12 Obs, 13 idcontas, 14 corlote, 15 imagem. Reordering the select shifts
        ' every index below.
        gradeos.Columns(0).Visible = False
        ' Left visible: Data_Previsto, Valor, Cliente, Motivo, Obs and corlote, plus imagem and
        ' the checkbox.
        gradeos.Columns(1).Visible = False
        gradeos.Columns(2).Visible = False
        gradeos.Columns(4).Visible = False
        gradeos.Columns(5).Visible = False

        gradeos.Columns(7).Visible = False
        gradeos.Columns(8).Visible = False

        gradeos.Columns(10).Visible = False
        gradeos.Columns(11).Visible = True
        gradeos.Columns(12).Visible = True
        gradeos.Columns(13).Visible = False
        gradeos.Columns(14).Visible = True
        gradeos.Columns(14).Width = 60
        ' Cells 1 to 9 are locked per row. Motivo, Obs, corlote and the checkbox stay
        ' editable.
        For index As Integer = 0 To gradeos.Rows.Count - 1
            ' The lock is set cell by cell for each row. An empty result skips the loop. Column 0
            ' is not locked, but it is hidden.
            gradeos.Rows(index).Cells(1).ReadOnly = True
            gradeos.Rows(index).Cells(2).ReadOnly = True
            gradeos.Rows(index).Cells(3).ReadOnly = True
            gradeos.Rows(index).Cells(4).ReadOnly = True
            gradeos.Rows(index).Cells(5).ReadOnly = True
            gradeos.Rows(index).Cells(6).ReadOnly = True
            gradeos.Rows(index).Cells(7).ReadOnly = True
            gradeos.Rows(index).Cells(8).ReadOnly = True
            gradeos.Rows(index).Cells(9).ReadOnly = True

        Next
        If gradeos.Rows.Count > 0 Then
            ' For this status the secondary button becomes a removal action. previstos sets the
            ' same button to "ANÁLISE" instead.
            Button12.Text = "Remover da Análise"
            Button12.Visible = True
            Button12.Enabled = True
            btacao.Visible = True
        End If
        ' The count shows even when it is zero, for example "0 encontrado(s) em análise".
        qtd.Text = gradeos.Rows.Count & " encontrado(s) em análise"
        ' soma and array run last, after binding, column visibility and locking are in place, so
        ' they see the finished grid.
        soma()
        array()
    End Sub

    ''' <summary>
    ''' Formats the pending (r1) result. That select includes faturec at 13, so idcontas, corlote
    ''' and imagem sit at 14, 15 and 16, one place later than in analisefunc.
    ''' </summary>
    Private Sub previstos(ByVal var)
        qtd.Text = ""
        Dim imagemColumn As Object = New DataColumn
        With imagemColumn
            .dataType = System.Type.GetType("System.Byte[]")
            .AllowDBNull = True
            .ColumnName = "imagem"

        End With
        If Form1.tablogo.Rows.Count > 0 Then
            imagemColumn.DefaultValue = Form1.tablogo.Rows(0).Item(0)
        Else
            imagemColumn.DefaultValue = New Byte() {}

        End If
        var.Columns.Add(imagemColumn)
        gradeos.DataSource = var
        colunasimagem(gradeos)


        chk.HeaderText = "Fat."
        chk.DataPropertyName = "fat"
        chk.Name = "Checkbox"
        chk.ReadOnly = False


        ' AddRange with a single-element array adds chk just as Add would, placing it after
        ' imagem.
        gradeos.Columns.AddRange(New DataGridViewColumn() {chk})

        ' Only Data_Previsto (3), Valor (6), Cliente (9) and corlote (15) stay visible among the
        ' query columns.
        gradeos.Columns(0).Visible = False
        gradeos.Columns(1).Visible = False
        gradeos.Columns(2).Visible = False
        gradeos.Columns(4).Visible = False
        gradeos.Columns(5).Visible = False

        gradeos.Columns(7).Visible = False
        gradeos.Columns(8).Visible = False

        gradeos.Columns(10).Visible = False
        gradeos.Columns(11).Visible = False
        gradeos.Columns(12).Visible = False
        gradeos.Columns(13).Visible = False
        gradeos.Columns(14).Visible = False
        gradeos.Columns(15).Visible = True
        gradeos.Columns(14).Width = 50
        gradeos.Columns(15).Width = 60

        ' Here read-only is set on whole columns, not cell by cell as in analisefunc. corlote is
        ' explicitly left editable.
        gradeos.Columns(3).ReadOnly = True
        gradeos.Columns(6).ReadOnly = True
        gradeos.Columns(9).ReadOnly = True
        gradeos.Columns(15).ReadOnly = False

        ' varfatu and var refer to the same table here, because Button10_Click assigns var =
        ' varfatu before the call.
        If varfatu.Rows.Count > 0 Then
            btacao.Visible = True
            Button12.Visible = True
        End If

        ' The button label is set even when the grid is empty. Button10_Click then hides the
        ' button in that case.
        Button12.Text = "ANÁLISE"


    End Sub

    ''' <summary>
    ''' Chooses the date boxes from the first flag that is set. If none of btgeral, btinclusao or
    ''' btpagamento is True, ref2 and fin2 keep whatever values they last held.
    ''' </summary>
    Private Sub consultacaixa()

        If btgeral = True Then
            ref = CDate(start.Text)
            ref2 = Format(ref, "yyyyMMdd")
            fin = CDate(final.Text)
            fin2 = Format(fin, "yyyyMMdd")
        ElseIf btinclusao = True Then
            ref = CDate(datainicial.Text)
            ref2 = Format(ref, "yyyyMMdd")
            fin = CDate(datafinal.Text)
            fin2 = Format(fin, "yyyyMMdd")
        ElseIf btpagamento = True Then
            ref = CDate(ini3.Text)
            ref2 = Format(ref, "yyyyMMdd")
            fin = CDate(fin3.Text)
            fin2 = Format(fin, "yyyyMMdd")
        End If


        ' This local hides the form-level i that Button10_Click resets, so the shared field is not
        ' changed here.
        Dim i As Integer

        i = 0

        If cboperadoras.Text = "Todos" Then
            ' especialidades is joined on the professional and then narrowed in WHERE to the
            ' item's product, so comi is that professional's rate for that product. The left join
            ' keeps items with no helper, with ajudante null. Only products with codigo '02' and
            ' professionals with ferias 'N' are included, ordered by relacao_caixa so items of the
            ' same cash sale are adjacent. itens_pedidos.subtotal appears three times (Total,
            ' valor_itenspedido, subtotal) and caixa.desconto twice (Desco, Desconto).
            var = banco.Consulta("select distinct caixa.desconto as Desco,agenda.relacao_caixa,caixa.precototal,agenda.idagenda,agenda.data1 as Data, agenda.hora, agenda.nome, agenda.idfuncionario,profissional.nome as Funcionario, produtos.nome as Produto, itens_pedidos.preco, itens_pedidos.quantidade as Qtd, itens_pedidos.subtotal as Total, especialidades.comissao as comi,itens_pedidos.subtotal as valor_itenspedido,caixa.desconto as Desconto, itens_pedidos.subtotal, ajudante.ajudante, itens_pedidos.comiajudante,produtos.sessao ,agenda.os      " _
            & "from agenda inner join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda inner join produtos on produtos.idproduto = itens_pedidos.idproduto inner join profissional on profissional.idfuncionario = agenda.idfuncionario inner join especialidades on especialidades.idprofissional = profissional.idfuncionario inner join caixa on agenda.relacao_caixa = caixa.relacao_agenda left join ajudante on itens_pedidos.idajudante = ajudante.idajudante where data1 BETWEEN  '" & ref2 & "'  and '" & fin2 & "' and especialidades.idproduto = itens_pedidos.idproduto and produtos.codigo = '02' and profissional.ferias='N'  order by relacao_caixa")
        Else
            ' The same query plus an agenda.operadora filter. The combo text is matched against
            ' agenda.operadora here, whereas Button10_Click matches it against
            ' faturamento.cliente.
            var = banco.Consulta("select distinct caixa.desconto as Desco,agenda.relacao_caixa,caixa.precototal,agenda.idagenda,agenda.data1 as Data, agenda.hora, agenda.nome, agenda.idfuncionario,profissional.nome as Funcionario, produtos.nome as Produto, itens_pedidos.preco, itens_pedidos.quantidade as Qtd, itens_pedidos.subtotal as Total, especialidades.comissao as comi,itens_pedidos.subtotal as valor_itenspedido,caixa.desconto as Desconto, itens_pedidos.subtotal, ajudante.ajudante, itens_pedidos.comiajudante,produtos.sessao ,agenda.os     " _
            & "from agenda inner join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda inner join produtos on produtos.idproduto = itens_pedidos.idproduto inner join profissional on profissional.idfuncionario = agenda.idfuncionario inner join especialidades on especialidades.idprofissional = profissional.idfuncionario inner join caixa on agenda.relacao_caixa = caixa.relacao_agenda left join ajudante on itens_pedidos.idajudante = ajudante.idajudante where data1 BETWEEN  '" & ref2 & "'  and '" & fin2 & "' and especialidades.idproduto = itens_pedidos.idproduto and produtos.codigo = '02' and profissional.ferias='N' and agenda.operadora='" & escaparsql(cboperadoras.Text) & "' order by relacao_caixa")
        End If

        ' Both routines receive the same table, mostrar_total2 first and then mostrar_total.
        Me.mostrar_total2(var)

        mostrar_total(var)
        ' All three texts must parse as decimals, or CDec throws InvalidCastException. For
        ' example, 500 − 75.5 − 20 gives 404.5, shown as "R$ 404.50" with the current culture's
        ' decimal separator.
        labelacumulado.Text = Format(CDec(txtvalor.Text) - CDec(labelcomi.Text) - CDec(txtdescontolote.Text), "R$ 0.00")


    End Sub


End Class
