' Searches billing entries (faturamento) by date range and optional client, shows them in the
' gradeos grid, and lets the user mark an entry as received, change its payment date or print the
' current view. Button5 picks one of four queries from the checked radio button (r1, r2, r3, or
' the analysis case), passes the result table to previstos, mostrar_faturados, recebidos or
' analisefunc, and then colours the check column. It also records itself in the shared num field
' and bt* flags. After PictureBox1 or Button7 write their update for the shared idfatu, they use
' num to rerun the last search so the grid shows the new state. Button6 builds the Crystal Reports
' document that matches the checked radio button over the shared rel data.
Imports MySql.Data.MySqlClient


Partial Public Class faturados
    Inherits System.Windows.Forms.Form

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Drops every column from the previous search, because the result shapes differ: the
        ' analysis query has no faturec column, so later columns sit one position earlier.
        gradeos.Columns.Clear()
        umavez = True
        i = 0
        ' Marks the general search as the active one in the shared flags and clears the flags of
        ' every other search mode.
        btgeral = True
        btinclusao = False
        btpagamento = False
        btcentro = False
        btnf = False
        btlote = False
        btcliente = False
        ' PictureBox1_Click and Button7_Click read num after their update to decide which search
        ' to rerun; 6 sends them back here.
        num = 6

        ref = start.Text
        ' Both bounds are turned into eight-digit year-month-day text, the form compared against
        ' datafatu in the BETWEEN below, which includes both ends.
        ref2 = Format(ref, "yyyyMMdd")
        fin = final.Text
        fin2 = Format(fin, "yyyyMMdd")
        ' Zeroes the four summary labels so totals from an earlier search never remain beside new
        ' rows.
        labeldesp.Text = 0
        labelcaixa.Text = 0
        labelcomi.Text = 0
        labelacumulado.Text = 0
        ' Expected entries: not yet billed (faturec='N'), not received, and with no cost centre
        ' set.
        If r1.Checked = True Then

            If cboperadoras.Text = "Todos" Then
                ' The inner joins keep only entries whose appointment has finished order items and
                ' a received service order. The join to itens_pedidos can give one row per item,
                ' so "group by agenda.os" reduces this to one row per service order; two finished
                ' items on one appointment still show as one line.
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, faturamento.centrodecusto as Centro_Receita ,valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote, faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote " +
                                  "from faturamento " +
                                  "inner join agenda on agenda.idagenda=faturamento.idagenda " +
                                  "inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda " +
                                  "inner join clientes on clientes.id=agenda.idcliente " +
                                  "inner join ordemservico on ordemservico.idagenda=agenda.idagenda " +
                                  "inner join profissional on profissional.idfuncionario = agenda.idfuncionario " +
                                  "where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and faturamento.centrodecusto is Null and itens_pedidos.finalizado='S'  and ordemservico.recebido='True' and  faturamento.recebido='N' and faturamento.faturec='N'  " +
                                  "group by agenda.os order by numlote")
            Else
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento,  faturamento.centrodecusto as Centro_Receita , valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote,faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote " +
                                              "from faturamento " +
                                              "inner join agenda on agenda.idagenda=faturamento.idagenda " +
                                              "inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda " +
                                              "inner join clientes on clientes.id=agenda.idcliente " +
                                              "inner join ordemservico on ordemservico.idagenda=agenda.idagenda " +
                                              "inner join profissional on profissional.idfuncionario = agenda.idfuncionario " +
                                              "where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "'  and faturamento.centrodecusto is Null and faturamento.cliente='" & MySqlHelper.EscapeString(cboperadoras.Text) & "' and faturamento.faturec='N' and itens_pedidos.finalizado='S' and ordemservico.recebido='True' and  faturamento.recebido='N' " +
                                              "group by agenda.os order by numlote")

            End If
            ' With zero rows nothing is displayed or coloured, so the grid stays without columns
            ' and the labels stay at zero.
            If varfatu.Rows.Count > 0 Then
                ' The result is kept in the shared var field before it is handed to the display
                ' method.
                var = varfatu
                previstos(var)
                Call colorir()
            End If

        ElseIf r2.Checked = True Then
            If cboperadoras.Text = "Todos" Then
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento,  faturamento.centrodecusto as Centro_Receita ,valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote, faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote " +
                                    "from faturamento " +
                                    "inner join agenda on agenda.idagenda=faturamento.idagenda " +
                                    "inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda " +
                                    "inner join clientes on clientes.id=agenda.idcliente " +
                                    "inner join ordemservico on ordemservico.idagenda=agenda.idagenda " +
                                    "inner join profissional on profissional.idfuncionario = agenda.idfuncionario " +
                                    "where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and itens_pedidos.finalizado='S'  and ordemservico.recebido='True' and  faturamento.recebido='N' and faturamento.faturec='S'  " +
                                    "group by agenda.os order by numlote")
            Else
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento,  faturamento.centrodecusto as Centro_Receita , valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote,faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote " +
                                          "from faturamento " +
                                          "inner join agenda on agenda.idagenda=faturamento.idagenda " +
                                          "inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda " +
                                          "inner join clientes on clientes.id=agenda.idcliente " +
                                          "inner join ordemservico on ordemservico.idagenda=agenda.idagenda " +
                                          "inner join profissional on profissional.idfuncionario = agenda.idfuncionario " +
                                          "where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and faturamento.cliente='" & MySqlHelper.EscapeString(cboperadoras.Text) & "' and faturamento.faturec='S' and itens_pedidos.finalizado='S' and ordemservico.recebido='True' and  faturamento.recebido='N'   " +
                                          "group by agenda.os order by numlote")

            End If
            ' Zero rows leave the cleared grid as it is, as in the first branch.
            If varfatu.Rows.Count > 0 Then
                var = varfatu
                mostrar_faturados(var)
                ' Every row here has Faturado='N' in the query, so colorir2 turns each check cell
                ' grey and unchecked.
                Call colorir2()
            End If
        ElseIf r3.Checked = True Then

            If cboperadoras.Text = "Todos" Then
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento,  faturamento.centrodecusto as Centro_Receita ,valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote, faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote " +
                                  "from faturamento " +
                                  "inner join agenda on agenda.idagenda=faturamento.idagenda " +
                                  "inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda " +
                                  "inner join clientes on clientes.id=agenda.idcliente " +
                                  "inner join ordemservico on ordemservico.idagenda=agenda.idagenda " +
                                  "inner join profissional on profissional.idfuncionario = agenda.idfuncionario " +
                                  "where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and itens_pedidos.finalizado='S'  and ordemservico.recebido='True' and  faturamento.recebido='S' and faturamento.faturec='R'  " +
                                  "group by agenda.os order by numlote")

            Else
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento,  faturamento.centrodecusto as Centro_Receita , valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote,faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs ,faturamento.faturec,faturamento.idcontas,faturamento.corlote " +
                                          "from faturamento " +
                                          "inner join agenda on agenda.idagenda=faturamento.idagenda " +
                                          "inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda " +
                                          "inner join clientes on clientes.id=agenda.idcliente " +
                                          "inner join ordemservico on ordemservico.idagenda=agenda.idagenda " +
                                          "where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and faturamento.cliente='" & MySqlHelper.EscapeString(cboperadoras.Text) & "' and faturamento.faturec='R' and itens_pedidos.finalizado='S' and ordemservico.recebido='True' and  faturamento.recebido='S' " +
                                          "group by agenda.os order by numlote")

            End If
            If varfatu.Rows.Count > 0 Then
                var = varfatu
                recebidos(var)
                ' Here every row has Faturado='S', so colorir2 turns each check cell green and
                ' checked.
                Call colorir2()
            End If
        Else
            ' ANALISE DE EFICIENCIA
            If cboperadoras.Text = "Todos" Then
                ' Analysis entries have faturec='A'. This select leaves out faturec, so idcontas
                ' and corlote come one column earlier than in the other three searches.
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento,  faturamento.centrodecusto as Centro_Receita ,valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote, faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo as Motivo,faturamento.obs,faturamento.idcontas,faturamento.corlote  " +
                                          "from faturamento " +
                                          "inner join agenda on agenda.idagenda=faturamento.idagenda " +
                                          "inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda " +
                                          "inner join clientes on clientes.id=agenda.idcliente " +
                                          "inner join ordemservico on ordemservico.idagenda=agenda.idagenda " +
                                          "where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and itens_pedidos.finalizado='S'  and ordemservico.recebido='True' and  faturamento.recebido='N' and faturamento.faturec='A' " +
                                          "group by agenda.os")

            Else
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento,  faturamento.centrodecusto as Centro_Receita , valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote,faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo as Motivo,faturamento.obs,faturamento.idcontas,faturamento.corlote  " +
                                              "from faturamento " +
                                              "inner join agenda on agenda.idagenda=faturamento.idagenda " +
                                              "inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda " +
                                              "inner join clientes on clientes.id=agenda.idcliente " +
                                              "inner join ordemservico on ordemservico.idagenda=agenda.idagenda " +
                                              "where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and faturamento.cliente='" & MySqlHelper.EscapeString(cboperadoras.Text) & "' and faturamento.faturec='A' and itens_pedidos.finalizado='S' and ordemservico.recebido='True' and  faturamento.recebido='N' " +
                                              "group by agenda.os order by numlote")

            End If
            ' Unlike the other branches, no colouring pass follows the analysis display.
            If varfatu.Rows.Count > 0 Then
                var = varfatu
                analisefunc(var)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets every row's cell in the column named "Checkbox" to green and checked. If no column has
    ''' that name, indexing by name throws.
    ''' </summary>
    Private Sub colorir()
        For y = 0 To gradeos.Rows.Count - 1 Step 1
            gradeos.Rows(y).Cells("Checkbox").Style.BackColor = Color.Green

            gradeos.Rows(y).Cells("Checkbox").Value = True
        Next
    End Sub
    ''' <summary>
    ''' Sets the check cell at index 17 from the value at index 8. In select order index 8 is
    ''' Faturado: "N" gives grey and unchecked, anything else gives green and checked. Index 17 lies
    ''' past the 16 selected columns (0 to 15), so that column has to exist in the grid.
    ''' </summary>
    Private Sub colorir2()

        For y = 0 To gradeos.Rows.Count - 1 Step 1

            If gradeos.Rows(y).Cells(8).Value = "N" Then
                gradeos.Rows(y).Cells(17).Style.BackColor = Color.Gray
                gradeos.Rows(y).Cells(17).Value = False
            Else
                gradeos.Rows(y).Cells(17).Style.BackColor = Color.Green

                gradeos.Rows(y).Cells(17).Value = True
            End If


        Next
    End Sub

    ''' <summary>
    ''' Sums Valor (column 6) and Desconto_Ajuste_Lote (column 7) over all grid rows and treats
    ''' DBNull as zero. Example: Valor cells 10.00, null and 5.50 give txtvalor "R$ 15.50". Both
    ''' text boxes are rewritten on each row, so they end with the full totals; an empty grid leaves
    ''' them untouched.
    ''' </summary>
    Private Function soma()

        Dim totcaixa As Decimal
        Dim totdesp As Decimal

        Dim result As Single
        For x As Integer = 0 To gradeos.Rows.Count - 1 Step 1

            Dim view As Decimal
            If IsDBNull(gradeos.Item(6, x).Value) Then
                view = 0.0
            Else
                ' The cell value is converted to Decimal, so a non-numeric, non-null cell throws
                ' here.
                view = gradeos.Item(6, x).Value
            End If
            Dim viewdesc As Decimal
            If IsDBNull(gradeos.Item(7, x).Value) Then
                viewdesc = 0.0
            Else
                viewdesc = gradeos.Item(7, x).Value
            End If
            totcaixa += view
            txtvalor.Text = Format(totcaixa, "R$ 0.00")
            totdesp += viewdesc
            txtdescontolote.Text = Format(totdesp, "R$ 0.00")

        Next

    End Function


    ''' <summary>
    ''' Closes the receive-confirmation panel without touching the database.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Panel5.Visible = False

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Marks the selected entry (idfatu) as received; idfatu is turned into a string and
        ' escaped before it is quoted.
        sqlstring = "update faturamento set recebido='S' where idfaturamento='" & MySqlHelper.EscapeString(Convert.ToString(idfatu)) & "'"
        banco.EXECUTAR_COMANDO(sqlstring)
        ' Values 1 to 6 rerun a search; 6 is Button5's own.
        If num = 1 Then
            Button1_Click(sender, e)
        ElseIf num = 2 Then
            Button2_Click(sender, e)
        ElseIf num = 3 Then
            Button3_Click(sender, e)
        ElseIf num = 4 Then
            Button4_Click(sender, e)
        ElseIf num = 5 Or num = 6 Then
            Button5_Click(sender, e)
        End If
        ' The panel is hidden only after the refresh has run.
        Panel5.Visible = False

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        ' The viewer form is shown first, and its report source is then set to match the checked
        ' radio button in the same order of cases Button5 uses.
        frmimp.Show()

        If r2.Checked = True Then
            ' Billed view: the rel_faturados report bound to the shared rel data.
            Dim VariavelRelatorio As New rel_faturados
            ' Carregar a nossa ligação de dados
            VariavelRelatorio.SetDataSource(rel)

            ' Passar a variavel relatório para o nosso Report do frmimp
            frmimp.CrystalReportViewer1.ReportSource = VariavelRelatorio

        ElseIf r3.Checked = True Then
            ' Received view: the rel_recebidos report.
            Dim VariavelRelatorio As New rel_recebidos
            ' Carregar a nossa ligação de dados
            VariavelRelatorio.SetDataSource(rel)

            ' Passar a variavel relatório para o nosso Report do frmimp
            frmimp.CrystalReportViewer1.ReportSource = VariavelRelatorio
        ElseIf r1.Checked = True Then
            ' Expected view: the rel_previstos report.
            Dim VariavelRelatorio As New rel_previstos
            ' Carregar a nossa ligação de dados
            VariavelRelatorio.SetDataSource(rel)

            ' Passar a variavel relatório para o nosso Report do frmimp
            frmimp.CrystalReportViewer1.ReportSource = VariavelRelatorio
        Else
            ' Any other choice, which is the analysis case, gets rel_analise.
            Dim VariavelRelatorio As New rel_analise
            ' Carregar a nossa ligação de dados
            VariavelRelatorio.SetDataSource(rel)

            ' Passar a variavel relatório para o nosso Report do frmimp
            frmimp.CrystalReportViewer1.ReportSource = VariavelRelatorio
        End If

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' Cancels the date-change panel and puts the calendar back to today, so the next opening
        ' does not start on the last date picked.
        Panel6.Visible = False
        Me.calenda10.SelectionStart = Date.Now
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' SelectionStart is the first day of the calendar selection; only that day is saved.
        Dim varprev = calenda10.SelectionStart

        ' The new payment date is stored in the same yyyyMMdd form that the searches use for their
        ' date text.
        sqlstring = "update faturamento set dataprevi='" & Format(varprev, "yyyyMMdd") & "' where idfaturamento='" & MySqlHelper.EscapeString(Convert.ToString(idfatu)) & "'"
        banco.EXECUTAR_COMANDO(sqlstring)
        ' Reruns the last search as recorded in num, so the changed Data_Pagamento shows at once.
        If num = 1 Then
            Button1_Click(sender, e)
        ElseIf num = 2 Then
            Button2_Click(sender, e)
        ElseIf num = 3 Then
            Button3_Click(sender, e)
        ElseIf num = 4 Then
            Button4_Click(sender, e)
        ElseIf num = 5 Or num = 6 Then
            Button5_Click(sender, e)
        End If
        ' Hidden after the refresh, as in PictureBox1_Click.
        Panel6.Visible = False
    End Sub

    Private Sub gradeos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gradeos.CellContentClick

    End Sub


    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Closes Panel7 without any database change.
        Panel7.Visible = False
    End Sub
End Class
