' Bills a batch of service orders and searches them for the consultaos form. PictureBox1 opens the
' billing fields and loads the cost centres. btfaturar checks that a cost centre, lote and client
' are chosen and that the NF and lote numbers are new; it then writes one faturamento row, links
' each ticked unreceived grid row to it through faturamentoos, marks those orders received and
' stores the discounted total. The three search buttons each build a parameterised filter and pass
' it, with their own check box and date pair, to listar_os, which fills gradeos. Billing ends by
' re-running Button1_Click so the grid shows the new state.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Partial Public Class consultaos
    Inherits System.Windows.Forms.Form

    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub
    ''' <summary>
    ''' Switches the form into billing mode. The billing labels, dates, lote, NF, cost centre and
    ''' client fields appear, Label1 and the three picture buttons hide, and the cost-centre list is
    ''' rebuilt from scratch on every opening.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click

        l1.Visible = True
        l2.Visible = True
        l3.Visible = True
        l4.Visible = True
        l5.Visible = True
        btfaturar.Visible = True
        btcancelar.Visible = True
        datain.Visible = True
        datafim.Visible = True
        txtlote.Visible = True
        txtnota.Visible = True
        combocentro.Visible = True
        cbclientes.Visible = True
        Label3.Visible = True
        Label1.Visible = False
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False


        ' The DataSource is released before Items.Clear and Items.Add because WinForms does not
        ' let the item list change while a data source is bound.
        combocentro.DataSource = Nothing
        combocentro.Items.Clear()
        combocentro.Items.Remove(combocentro.DisplayMember)

        ' Each row of Form1.centrodecustos adds one entry, taken from its nomecentro column, in
        ' table order.
        Dim es = Form1.centrodecustos

        If es.Rows.Count <> 0 Then
            ' SELECIONE sits at index 0 as a placeholder, and btfaturar refuses to bill while that
            ' text, in any letter case, is shown.
            combocentro.Items.Add("SELECIONE")
            For i As Integer = 0 To es.Rows.Count - 1 Step 1
                Dim r As DataRow = es.Rows(i)
                combocentro.Items.Add(r("nomecentro"))
            Next
            combocentro.Enabled = True
            ' Selecting index 0 shows the placeholder, so a cost centre has to be picked
            ' explicitly before billing.
            combocentro.SelectedIndex = 0
        Else
            Try
                combocentro.Text = combocentro.Items(0).ToString
            Catch ex As Exception

            End Try
        End If



    End Sub

    ''' <summary>
    ''' Leaves billing mode by hiding the billing fields and blanking lote and NF, so the next
    ''' opening starts with empty numbers.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox2.Click
        Panel1.Visible = False
        l1.Visible = False
        l2.Visible = False
        l3.Visible = False
        l4.Visible = False
        l5.Visible = False
        btfaturar.Visible = False
        btcancelar.Visible = False
        datain.Visible = False
        datafim.Visible = False
        txtlote.Visible = False
        cbclientes.Visible = False
        txtnota.Visible = False
        combocentro.Visible = False
        Label3.Visible = False
        txtlote.Text = ""
        txtnota.Text = ""
    End Sub

    Private Sub Label6_Click(sender As System.Object, e As System.EventArgs) Handles l5.Click

    End Sub

    Private Sub btcancelar_Click(sender As System.Object, e As System.EventArgs)
        datain.Value = Date.Now
        datafim.Value = Date.Now
        Label1.Visible = True
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True
        Panel1.Visible = False
        l1.Visible = False
        l2.Visible = False
        l3.Visible = False
        l4.Visible = False
        l5.Visible = False
        datain.Visible = False
        datafim.Visible = False
        txtlote.Visible = False
        txtnota.Visible = False
        cbclientes.Visible = False
        combocentro.Visible = False
        combocentro.Text = "Selecione"
        Label3.Visible = False
        cbclientes.Visible = False
        btfaturar.Visible = False
        btcancelar.Visible = False
        txtlote.Text = ""
        txtnota.Text = ""
        Panel1.Visible = False

    End Sub

    ''' <summary>
    ''' Bills the ticked orders. The three input checks run in order, and the first one that fails
    ''' shows its message and writes nothing. Both duplicate checks then run before any insert, so a
    ''' repeated NF or lote leaves the database untouched and clears only the offending box.
    ''' </summary>
    Private Sub PictureBox3_Click(sender As System.Object, e As System.EventArgs) Handles btfaturar.Click

        ' UCase makes both SELECIONE from the list and the Selecione set by cancel count as no
        ' choice.
        If UCase(combocentro.Text) = "SELECIONE" Then
            MessageBox.Show("Selecione um Centro de Custo")
        ElseIf txtlote.Text = "" Then

            MessageBox.Show("Insira um número de Lote")

        ElseIf cbclientes.Text = "" Or cbclientes.Text = "Todos" Then
            MessageBox.Show("Selecione o cliente para Faturamento")
        Else
            Dim dta As DataTable
            ' Any stored faturamento with the same numnf blocks the batch; EscapeString keeps
            ' quotes typed into the box inside the string literal.
            dta = banco.Consulta("select numnf from faturamento where numnf=   '" & MySqlHelper.EscapeString(txtnota.Text) & "'")
            If IsDBNull(dta) = True Then
            Else
                If dta.Rows.Count <> 0 Then


                    MessageBox.Show("JÁ EXISTE NO SISTEMA NOTA FISCAL COM MESMO NÚMERO")

                    txtnota.Text = ""
                    Exit Sub
                End If
            End If

            ' The same duplicate rule applies to numlote and is checked after the NF.
            dta = banco.Consulta("select numlote from faturamento where numlote=   '" & MySqlHelper.EscapeString(txtlote.Text) & "'")
            If IsDBNull(dta) = True Then
            Else
                If dta.Rows.Count <> 0 Then


                    MessageBox.Show("JÁ EXISTE NO SISTEMA LOTE COM MESMO NÚMERO")

                    txtlote.Text = ""
                    Exit Sub
                End If
            End If
            Dim sql
            ' Dates are sent as yyyy-MM-dd, the form MySQL reads for date values whatever the
            ' machine's culture. Valor is left out here and is filled in by the update at the end,
            ' once the total is known.
            sql = "insert into faturamento( numlote            , numnf          , datafatu          , dataprevi          , centrodecusto          , cliente          ) values          ('" & MySqlHelper.EscapeString(txtlote.Text) & "' ,'" & MySqlHelper.EscapeString(txtnota.Text) & "','" & Format(datain.Value, "yyyy-MM-dd") & "','" & Format(datafim.Value, "yyyy-MM-dd") & "','" & MySqlHelper.EscapeString(combocentro.Text) & "','" & MySqlHelper.EscapeString(cbclientes.Text) & "')"

            banco.EXECUTAR_COMANDO(sql)

            ' The new row's id is read back as the largest idfaturamento, and that value ties
            ' every faturamentoos row and the final valor update to this batch.
            Dim i As Integer = mostrar_ultimo_faturamento()

            For Each row As DataGridViewRow In gradeos.Rows


                ' Cells(1) holds idagenda in the column order that listar_os builds.
                Dim ident = row.Cells(1).Value
                ' Only ticked rows not yet received are billed, so an order already received does
                ' not gain a second faturamentoos link.
                If row.Cells("Checkbox").Value = True And row.Cells("recebido").Value = False Then

                    ' The order is marked received before it is linked because the total query
                    ' below keeps only rows with ordemservico.recebido='True'.
                    sqlstring = "update ordemservico set recebido='True' where idagenda='" & ident & "'"
                    banco.EXECUTAR_COMANDO(sqlstring)
                    ' Each link repeats lote and NF and carries idfaturamento i, the key the total
                    ' query joins on.
                    sql = "insert into faturamentoos( idagenda     , lote          , nf          , idfaturamento          ) values          ('" & ident & "' " & ",'" & MySqlHelper.EscapeString(txtlote.Text) & "'" & ",'" & MySqlHelper.EscapeString(txtnota.Text) & "'" & ",'" & i & "'" & ")"

                    banco.EXECUTAR_COMANDO(sql)

                End If
            Next






            Dim ini, fi

            Dim tabl As DataTable


            ini = Format(datainicial.Value, "yyyy-MM-dd")
            fi = Format(datafinal.Value, "yyyy-MM-dd")

            Dim desct As Decimal
            desct = 0.0
            ' The group by gives one row per billed order, two orders of equal values included;
            ' the filters keep only finished items, received orders and this billing while it is
            ' still not received.
            tabl = banco.Consulta("select caixa.subtotal as Valor ,caixa.desconto,itens_pedidos.subtotal from faturamento inner join faturamentoos on faturamento.idfaturamento=faturamentoos.idfaturamento inner join agenda on agenda.idagenda=faturamentoos.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on agenda.idcliente=clientes.id inner join caixa on caixa.relacao_agenda=agenda.relacao_caixa where itens_pedidos.finalizado='S' and ordemservico.recebido='True' and  faturamento.recebido='N' and faturamento.idfaturamento='" & i & "' group by faturamentoos.idagenda ")

            '//////////   SUBTOTAL DA ORDEM
            Dim subtb06, desctb06
            subtb06 = tabl.Rows(0)(0)
            desctb06 = tabl.Rows(0)(1)
            ' Discount ratio of a row's comanda: subtotal 200 and desconto 20 give 0.1. Row 0's
            ' comes first, so an empty result makes Rows(0) throw, and a subtotal of 0 gives an
            ' infinite or NaN ratio; each row then takes its own, as a batch's OSs may come from
            ' comandas with different discounts.
            Dim disco As Double = Convert.ToDouble(tabl.Rows(0)(1)) / Convert.ToDouble(tabl.Rows(0)(0))


            Dim desc06
            Dim calculo As Double


            ' Each row adds its net value: the item subtotal minus the share the discount ratio
            ' removes. For example, a comanda subtotal of 200 with desconto 20 gives a ratio of
            ' 0.1; an item of 150 then gives calculo 15 and adds 135 to desct. Rows with a null
            ' Valor add nothing.
            For j As Integer = 0 To tabl.Rows.Count - 1 Step 1
                If IsDBNull(tabl.Rows(j)("Valor")) = True Then
                Else


                    disco = Convert.ToDouble(tabl.Rows(j)(1)) / Convert.ToDouble(tabl.Rows(j)(0))
                    calculo = Convert.ToDouble(tabl.Rows(j)(2)) * disco
                    ''desconto do tb06
                    desc06 = Convert.ToDouble(tabl.Rows(j)(2)) - calculo

                    desct = desct + desc06


                End If
            Next

            ' Rounds the total to two decimal places, so 135.456 becomes 135.46.
            desct = Format(desct, "0.00")

            ' Under a comma-decimal culture desct prints as 1234,50, so the comma becomes a dot
            ' for MySQL, giving 1234.50.
            sql = "update faturamento set valor='" & Replace(desct, ",", ".") & "' where idfaturamento='" & i & "'"

            banco.EXECUTAR_COMANDO(sql)

            ' Applies the same reset as the cancel button, returning the form to search mode after
            ' a successful batch.
            Panel1.Visible = False
            l1.Visible = False
            l2.Visible = False
            l3.Visible = False
            l4.Visible = False
            l5.Visible = False
            btfaturar.Visible = False
            btcancelar.Visible = False
            datain.Visible = False
            datafim.Visible = False
            txtlote.Visible = False
            txtnota.Visible = False
            combocentro.Visible = False
            cbclientes.Visible = False
            txtlote.Text = ""
            txtnota.Text = ""
            Panel1.Visible = False


            datain.Value = Date.Now
            datafim.Value = Date.Now
            Label1.Visible = True
            PictureBox1.Visible = True
            PictureBox2.Visible = True
            PictureBox3.Visible = True


            ' Re-running the main search reloads gradeos, so the orders just billed now show their
            ' received state.
            Button1_Click(sender, e)

        End If

    End Sub

    ''' <summary>
    ''' Cancels billing mode. The dates go back to today, the search controls return to view, and
    ''' the billing fields are hidden and cleared. combocentro's text becomes Selecione, which the
    ''' billing check treats as no choice.
    ''' </summary>
    Private Sub PictureBox4_Click(sender As System.Object, e As System.EventArgs) Handles btcancelar.Click
        datain.Value = Date.Now
        datafim.Value = Date.Now
        Label1.Visible = True
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True
        Panel1.Visible = False
        l1.Visible = False
        l2.Visible = False
        l3.Visible = False
        l4.Visible = False
        l5.Visible = False
        datain.Visible = False
        datafim.Visible = False
        txtlote.Visible = False
        txtnota.Visible = False
        combocentro.Visible = False
        combocentro.Text = "Selecione"
        btfaturar.Visible = False
        btcancelar.Visible = False
        txtlote.Text = ""
        txtnota.Text = ""
        Panel1.Visible = False

    End Sub

    ''' <summary>
    ''' Returns the largest idfaturamento, which is taken as the id of the batch just inserted.
    ''' max() yields one row; if no row comes back, the function ends without a Return and gives
    ''' Integer's default of 0.
    ''' </summary>
    Private Function mostrar_ultimo_faturamento() As Integer


        Dim dtmaxdocumento As DataTable
        dtmaxdocumento = banco.Consulta("select max(idfaturamento) from faturamento")
        If dtmaxdocumento.Rows.Count = 0 Then


        Else
            Return (dtmaxdocumento.Rows(0)(0))

        End If

    End Function

    Private Sub Panel1_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub cboperadoras_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboperadoras.SelectedIndexChanged

    End Sub

    Private Sub txtnota_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtnota.KeyPress

        ' Setting Handled to True swallows the key, so any character sonumeros flags never reaches
        ' the box; the same rule guards txtlote below.
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    Private Sub txtlote_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtlote.KeyPress
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Each of the three check boxes enables only its own date pair. The same Checked value also
    ''' tells listar_os whether to filter by those dates, so a disabled pair is ignored by the
    ''' search as well.
    ''' </summary>
    Private Sub ckos_CheckedChanged(sender As Object, e As EventArgs) Handles ckos.CheckedChanged
        If ckos.Checked = True Then
            dataini.Enabled = True
            datafin.Enabled = True
        Else
            dataini.Enabled = False
            datafin.Enabled = False
        End If
    End Sub

    Private Sub ckcliente_CheckedChanged(sender As Object, e As EventArgs) Handles ckcliente.CheckedChanged
        If ckcliente.Checked = True Then
            datainicial.Enabled = True
            datafinal.Enabled = True
        Else
            datainicial.Enabled = False
            datafinal.Enabled = False
        End If
    End Sub

    Private Sub ckgeral_CheckedChanged(sender As Object, e As EventArgs) Handles ckgeral.CheckedChanged
        If ckgeral.Checked = True Then
            dtini.Enabled = True
            dtfin.Enabled = True
        Else
            dtini.Enabled = False
            dtfin.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Consultar: lists the orders of the period ticked in ckgeral, filtered by company, professional,
    ''' state, city, operator and the received / not received / cancelled choice.
    ''' </summary>
    Public Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim filtro As String = ""
        Dim p As New List(Of MySqlParameter)
        If cbempresa.Text <> "Todos" And cbempresa.Text <> "" Then
            filtro &= " and agenda.produto=@empresa"
            p.Add(New MySqlParameter("@empresa", cbempresa.Text))
        End If
        If comboboxpro.Text <> "Todos" And comboboxpro.Text <> "" Then
            filtro &= " and profissional.nome=@profissional"
            p.Add(New MySqlParameter("@profissional", comboboxpro.Text))
        End If
        If cestado.Text <> "Todos" And cestado.Text <> "" Then
            filtro &= " and clientes.estado=@estado"
            p.Add(New MySqlParameter("@estado", cestado.Text))
            If ccidade.Text <> "Todos" And ccidade.Text <> "" Then
                filtro &= " and clientes.cidade=@cidade"
                p.Add(New MySqlParameter("@cidade", ccidade.Text))
            End If
        End If
        ' A disabled operator combo adds no filter, whatever text it shows.
        If cboperadoras.Enabled And cboperadoras.Text <> "Todos" And cboperadoras.Text <> "" Then
            filtro &= " and agenda.operadora=@operadora"
            p.Add(New MySqlParameter("@operadora", cboperadoras.Text))
        End If
        listar_os(filtro, ckgeral.Checked, dtini, dtfin, p)
    End Sub

    ''' <summary>
    ''' OK beside the OS number: the orders whose number holds the typed text, in the dates of ckos.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim p As New List(Of MySqlParameter)
        ' The % on both sides makes LIKE match the typed text anywhere in numos. An empty box
        ' gives %% and lists every order whose numos is not null.
        p.Add(New MySqlParameter("@numos", "%" & TextBox1.Text.Trim & "%"))
        listar_os(" and ordemservico.numos like @numos", ckos.Checked, dataini, datafin, p)
    End Sub

    ''' <summary>
    ''' OK beside the client: the orders of the clients whose name holds the typed text, in the
    ''' dates of ckcliente.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Dim p As New List(Of MySqlParameter)
        ' Applies the same contains match to agenda.nome, the client name kept on the schedule
        ' row.
        p.Add(New MySqlParameter("@cliente", "%" & TextBox2.Text.Trim & "%"))
        listar_os(" and agenda.nome like @cliente", ckcliente.Checked, datainicial, datafinal, p)
    End Sub

    ''' <summary>
    ''' Fills gradeos with one row per order, in the column order that esconde, colorir,
    ''' mostrar_total and the double-click read by position: 0-26 ordemservico, 27 OS, 28 Empresa,
    ''' 29 Data1, 30 Profissional, 31 client, 32 Valor, 41 barra, 42 finalizado, 43 recebido, 44
    ''' billing received, 45 relacao_caixa, 46 the Enc. check box, 50 Valor_Unitario, 51 desconto,
    ''' 53 sessao and 54 tp; the logo of the report comes last.
    ''' </summary>
    Private Sub listar_os(ByVal filtro As String, ByVal usadatas As Boolean, ByVal ini As DateTimePicker, ByVal fim As DateTimePicker, ByVal p As List(Of MySqlParameter))
        If usadatas Then
            filtro &= " and ordemservico.data between @ini and @fim"
            ' .Date drops the pickers' time of day, and BETWEEN includes both bounds.
            p.Add(New MySqlParameter("@ini", ini.Value.Date))
            p.Add(New MySqlParameter("@fim", fim.Value.Date))
        End If
        ' The cancelled option shows only orders logged as cancelled. Otherwise ifnull counts an
        ' order with no logevento row as not cancelled, and when neither received option is
        ' ticked, both received and unreceived orders are listed.
        If rbcanceladas.Checked Then
            filtro &= " and logevento.cancelado='True'"
        Else
            filtro &= " and agenda.idagenda is not null and ifnull(logevento.cancelado,'False')<>'True'"
            If rbnaorecebidas.Checked Then filtro &= " and ordemservico.recebido='False'"
            If rbrecebidas.Checked Then filtro &= " and ordemservico.recebido='True'"
        End If
        ' The left joins keep orders that lack a schedule, item, cash or billing row. Grouping by
        ' idordemservico folds the extra rows from several items or log entries into one row per
        ' order, and ordering by relacao_caixa keeps orders of the same comanda together.
        Dim sql As String = "select ordemservico.idordemservico,ordemservico.idagenda,ordemservico.horachegada,ordemservico.horasaida,ordemservico.mg,ordemservico.pe,ordemservico.ce,ordemservico.vtr,ordemservico.dp,ordemservico.avarias,ordemservico.dex,ordemservico.pcuti,ordemservico.revele,ordemservico.revhid,ordemservico.lubfec,ordemservico.instom,ordemservico.limpca,ordemservico.limpgo,ordemservico.cac,ordemservico.trocvd,ordemservico.fixob,ordemservico.troclamp,ordemservico.remove,ordemservico.numos,ordemservico.recebido,ordemservico.data,ordemservico.usuario," &
            "concat(ordemservico.numos,'/',ordemservico.barra) as OS,agenda.produto as Empresa,agenda.data1 as Data,profissional.nome as Profissional,agenda.nome,itens_pedidos.subtotal as Valor,produtos.nome,agenda.operadora as Operadora,ordemservico.senha,ordemservico.outros,clientes.cidade,clientes.estado,ordemservico.equipamento,ordemservico.marcamodelo,ordemservico.barra," &
            "ifnull(itens_pedidos.finalizado,'N') as finalizado,ifnull(ordemservico.recebido,'False') as recebido,ifnull(faturamento.recebido,'N') as Faturamento,agenda.relacao_caixa,logevento.canceladopor as Cancelado_por,logevento.nomemanipulador as Manipulador,itens_pedidos.subtotal as Subtotal,itens_pedidos.subtotal as Valor_Unitario,ifnull(caixa.desconto,0) as desconto,caixa.subtotal as Subtotal_caixa,ifnull(caixa.sessao,'False') as sessao,ifnull(caixa.tp,'') as tp,logevento.datamodifica as Data_cancelamento,faturamentoos.lote as Lote,faturamento.numnf as NF,(select imagem from logo limit 1) as imagem" &
            " from ordemservico left join agenda on ordemservico.idagenda=agenda.idagenda left join clientes on agenda.idcliente=clientes.id left join profissional on agenda.idfuncionario=profissional.idfuncionario left join itens_pedidos on itens_pedidos.idagenda=agenda.idagenda left join produtos on itens_pedidos.idproduto=produtos.idproduto" &
            " left join caixa on caixa.relacao_agenda=agenda.relacao_caixa left join logevento on logevento.idagendamento=ordemservico.idagenda left join faturamentoos on faturamentoos.idagenda=ordemservico.idagenda left join faturamento on faturamento.idfaturamento=faturamentoos.idfaturamento" &
            " where 1=1" & filtro & " group by ordemservico.idordemservico order by agenda.relacao_caixa, ordemservico.idordemservico"
        var = MySqlHelper.ExecuteDataset(banco.conexao, sql, p.ToArray()).Tables(0)
        ' Clearing the columns before rebinding also removes chk. That column is reused on every
        ' call and can be inserted only while it belongs to no grid.
        gradeos.DataSource = Nothing
        gradeos.Columns.Clear()
        gradeos.DataSource = var
        chk.Name = "Checkbox"
        chk.HeaderText = "Enc."
        ' Index 46 puts the check box right after relacao_caixa and moves each later bound column
        ' one place on.
        gradeos.Columns.Insert(46, chk)
        ' The report's logo (imagem, last) is not a grid column to show.
        If gradeos.Columns.Contains("imagem") Then gradeos.Columns("imagem").Visible = False
        ' These helpers run only after binding and the check-box insert, so the positions they
        ' read are final.
        esconde()
        array()
        mostrar_total(var)
        ' Button4 appears only while the list shows unreceived orders.
        Button4.Visible = rbnaorecebidas.Checked
    End Sub
End Class
