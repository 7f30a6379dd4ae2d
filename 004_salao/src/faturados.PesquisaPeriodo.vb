' Lists billing entries for a date range and an optional client in one of three states picked by
' the radio buttons r1, r2 and r3, then copies the rows into the report table rel. Button1_Click
' resets shared form fields and reads the two date boxes. It runs one of six queries through
' banco.Consulta, keeps the result in varfatu and var, and passes it to previstos,
' mostrar_faturados or recebidos according to the state. array() reads the varfatu that
' Button1_Click sets and rebuilds rel from it, one 16-slot row per result row, with defaults for
' null columns.
Imports MySql.Data.MySqlClient
Partial Public Class faturados
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Of the bt flags only btinclusao ends up True, and the others are cleared so a choice
        ' made by an earlier click does not carry over.
        umavez = True
        i = 0
        btgeral = False
        btinclusao = True
        btpagamento = False
        btcentro = False
        btnf = False
        btlote = False
        btcliente = False
        num = 1
        ' Dropping the grid's columns before querying means the routine that gets the new result
        ' starts from an empty grid.
        gradeos.Columns.Clear()
        ref = datainicial.Text
        ' ref2 and fin2 go inside quotes in the BETWEEN clause, which includes both ends; the
        ' yyyyMMdd pattern turns 5 March 2024 into 20240305.
        ref2 = Format$(ref, "yyyyMMdd")
        fin = datafinal.Text
        fin2 = Format$(fin, "yyyyMMdd")
        ' The four total labels restart at 0 on each search, and array() later copies their text
        ' into slots 7 to 10 of every report row.
        labeldesp.Text = 0
        labelcaixa.Text = 0
        labelcomi.Text = 0
        labelacumulado.Text = 0
        ' If none of r1, r2 or r3 is checked, no query runs and varfatu keeps its previous result.
        If r1.Checked = True Then
            If cboperadoras.Text = "Todos" Then
                ' Each query keeps only entries whose items are finished ('S'), whose work order
                ' is marked received ('True'). The three pairs of queries differ in faturec, 'N'
                ' under r1, 'S' under r2 and 'R' under r3, and in their own received flag: 'N'
                ' under r1 and r2, 'S' under r3, as RECEBER writes it.
                ' The column aliases are read by name in array(), so all six select lists must
                ' keep the same aliases.
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita ,valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote, faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote  from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and itens_pedidos.finalizado='S'  and ordemservico.recebido='True' and  faturamento.recebido='N' and faturamento.faturec='N' group by agenda.os order by numlote")
            Else
                ' The client name goes through MySqlHelper.EscapeString before it is placed
                ' between quotes. The group by on agenda.os folds the rows that the itens_pedidos
                ' join repeats, one per item, into a single row per os.
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita , valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote,faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote  from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "'  and faturamento.cliente='" & MySqlHelper.EscapeString(cboperadoras.Text) & "' and faturamento.faturec='N' and itens_pedidos.finalizado='S' and ordemservico.recebido='True' and  faturamento.recebido='N' group by agenda.os order by numlote ")
            End If
            var = varfatu
            ' r1 results go to previstos.
            previstos(var)
        ElseIf r2.Checked = True Then
            If cboperadoras.Text = "Todos" Then
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita ,valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote, faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote  from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and itens_pedidos.finalizado='S'  and ordemservico.recebido='True' and  faturamento.recebido='N' and faturamento.faturec='S' group by agenda.os order by numlote ")
            Else
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita , valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote,faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote  from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and faturamento.cliente='" & MySqlHelper.EscapeString(cboperadoras.Text) & "' and faturamento.faturec='S' and itens_pedidos.finalizado='S' and ordemservico.recebido='True' and  faturamento.recebido='N' group by agenda.os order by numlote")
            End If
            var = varfatu
            ' r2 results go to mostrar_faturados.
            mostrar_faturados(var)
        ElseIf r3.Checked = True Then
            If cboperadoras.Text = "Todos" Then
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita ,valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote, faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote  from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and itens_pedidos.finalizado='S'  and ordemservico.recebido='True' and  faturamento.recebido='S' and faturamento.faturec='R' group by agenda.os order by numlote ")
            Else
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita , valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote,faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote  from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and faturamento.cliente='" & MySqlHelper.EscapeString(cboperadoras.Text) & "' and faturamento.faturec='R' and itens_pedidos.finalizado='S' and ordemservico.recebido='True' and  faturamento.recebido='S' group by agenda.os order by numlote")
            End If
            var = varfatu
            ' r3 results go to recebidos.
            recebidos(var)
        End If
    End Sub
    ''' <summary>
    ''' Each varfatu row becomes one rel row, with slot positions fixed by the order below.
    ''' </summary>
    Sub array()
        ' Clearing first keeps rows from an earlier search out of the new report.
        rel.Clear()
        ' The bound 15 gives 16 slots, 0 to 15. Rows.Add maps them to rel's columns by position,
        ' so their order must follow rel's column order.
        Dim arrayfat(15) As Object
        ' The empty Catch swallows any exception, ends the loop, and leaves rel holding only the
        ' rows added before the failure.
        Try
            Dim d As Object
            Dim bx As Object
            ' An empty result skips the loop and leaves rel empty.
            For j As Integer = 0 To varfatu.Rows.Count - 1
                If Not IsDBNull(varfatu.Rows(j).Item("Lote")) Then
                    arrayfat(0) = varfatu.Rows(j).Item("Lote")
                Else
                    arrayfat(0) = "N/A"
                End If
                If Not IsDBNull(varfatu.Rows(j).Item("NF")) Then
                    arrayfat(1) = varfatu.Rows(j).Item("NF").ToString
                Else
                    arrayfat(1) = "N/A"
                End If
                ' Only r2 converts the date to DateTime. r1, r3 and r4 pass the raw value, and
                ' with none checked slot 2 keeps the previous row's value. A null date becomes the
                ' current time.
                If Not IsDBNull(varfatu.Rows(j).Item("Data_Previsto")) Then
                    d = varfatu.Rows(j).Item("Data_Previsto")
                    If r1.Checked = True Then
                        arrayfat(2) = (d)
                    ElseIf r2.Checked = True Then
                        arrayfat(2) = Convert.ToDateTime(d)
                    Else
                        If r3.Checked = True Then
                            arrayfat(2) = (d)
                        ElseIf r4.Checked = True Then
                            arrayfat(2) = (d)
                        End If
                    End If
                Else
                    arrayfat(2) = DateTime.Now
                End If
                ' r1 puts the block character in place of a payment date, r2 converts it, and r3
                ' passes it raw. Under r4 no branch assigns, so slot 3 keeps the previous row's
                ' value, or Nothing on the first row.
                If Not IsDBNull(varfatu.Rows(j).Item("Data_Pagamento")) Then
                    bx = varfatu.Rows(j).Item("Data_Pagamento")
                    If r1.Checked = True Then
                        arrayfat(3) = "▄"
                    ElseIf r2.Checked = True Then
                        arrayfat(3) = Convert.ToDateTime(bx)
                    ElseIf r3.Checked = True Then
                        arrayfat(3) = (bx)
                    End If
                Else
                    arrayfat(3) = DateTime.Now
                End If
                If Not IsDBNull(varfatu.Rows(j).Item("Centro_Receita")) Then
                    arrayfat(4) = varfatu.Rows(j).Item("Centro_Receita")
                Else
                    arrayfat(4) = "N/A"
                End If
                If Not IsDBNull(varfatu.Rows(j).Item("Valor")) Then
                    arrayfat(5) = varfatu.Rows(j).Item("Valor")
                Else
                    ' A null Valor becomes the Boolean False instead of a number, so slot 5 is not
                    ' always numeric.
                    arrayfat(5) = False
                End If
                If Not IsDBNull(varfatu.Rows(j).Item("imagem")) Then
                    arrayfat(6) = varfatu.Rows(j).Item("imagem")
                Else
                    arrayfat(6) = ""
                End If
                ' The totals go in as label text, the same for every row, whatever the labels show
                ' when array() runs.
                arrayfat(7) = labeldesp.Text
                arrayfat(8) = labelcaixa.Text
                arrayfat(9) = labelcomi.Text
                arrayfat(10) = labelacumulado.Text
                ' OS has no null check. MySQL's concat yields NULL when numos or barra is NULL,
                ' and that DBNull goes into slot 11 as is.
                arrayfat(11) = varfatu.Rows(j).Item("OS")
                ' The query returns motivo in lower case. DataTable column lookup falls back to a
                ' case-insensitive match, so "Motivo" still finds it.
                If Not IsDBNull(varfatu.Rows(j).Item("Motivo")) Then
                    arrayfat(12) = varfatu.Rows(j).Item("Motivo")
                Else
                    arrayfat(12) = ""
                End If
                If Not IsDBNull(varfatu.Rows(j).Item("Obs")) Then
                    arrayfat(13) = varfatu.Rows(j).Item("Obs")
                Else
                    arrayfat(13) = ""
                End If
                If Not IsDBNull(varfatu.Rows(j).Item("Cliente")) Then
                    arrayfat(14) = varfatu.Rows(j).Item("Cliente")
                Else
                    arrayfat(14) = ""
                End If
                ' A null discount becomes 0, so slot 15 is numeric wherever the column holds a
                ' number.
                If Not IsDBNull(varfatu.Rows(j).Item("Desconto_Ajuste_Lote")) Then
                    arrayfat(15) = varfatu.Rows(j).Item("Desconto_Ajuste_Lote")
                Else
                    arrayfat(15) = 0
                End If
                ' Rows.Add copies the slot values into a new row, which makes reusing arrayfat for
                ' every row possible. Any slot not reassigned for a row still holds the previous
                ' row's value.
                rel.Rows.Add(arrayfat)
            Next
        Catch
        End Try
    End Sub
End Class
