' Computes summary totals for a movement grid and switches the report's filter controls as radio
' buttons change. mostrar_total walks a DataTable in step with the rows of grademovimento and
' groups rows by relacao_caixa. For each group it recomputes each row's desconto and Valor from
' two amounts in the caixa row queried through banco.Consulta. It then sums profit and
' professional payment from grid columns into the total and vis labels. The radio button handlers
' show their own picture and combo pair, clear txtcli and hide the other filters' controls; the
' city filter also reloads its list from a query bounded by the two date pickers, which call it
' again while it is checked.
Imports System.Data.DataTable


Partial Public Class movimentofidelidade
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads grid row i for every row index of var2, so the grid must hold at least as many rows as
    ''' var2, in the same order. Rows that share a relacao_caixa are rewritten once per group in
    ''' var2, and the profit and payment sums come from grid columns 16, 17 and 18.
    ''' </summary>
    Public Sub mostrar_total(ByVal var2 As DataTable)
        Dim i As Integer
        Dim total_desconto As Decimal
        Dim total_lucro As Decimal
        Dim total_valor As Decimal
        Dim total_pagamento_prof As Decimal
        Dim total_bruto As Decimal
        Dim desc As Decimal
        Dim valor_bruto As Decimal
        Dim qtd2 As Integer
        ' Set once the relacao 0 rows have been processed, so that block runs at most once per
        ' call.
        Dim teste As Boolean = False
        Dim lin As Integer = 0
        Dim var4 As DataTable
        Dim lucro As Decimal
        ' Holds the last relacao already handled; because it starts at 0, rows whose relacao is 0
        ' never enter the first branch and fall to the Else block instead.
        Dim relacao1 As Integer
        Dim valor_un As Decimal
        Dim vlr As Decimal
        Dim sessao As String

        ' Declared as Object so the late-bound division of the caixa values can store whatever
        ' numeric type they produce.
        Dim percentual As Object
        Dim percentual2 As Object
        Dim relacao3 As Integer = 0

        For i = 0 To var2.Rows.Count - 1
            relacao3 = grademovimento.Item(8, i).Value
            sessao = grademovimento.Item(9, i).Value

            ' A new relacao starts a group; consecutive grid rows with the same relacao skip the
            ' recomputation, since the whole group in var2 is rewritten on its first row.
            If relacao1 <> relacao3 Then

                ' Select returns every var2 row of the group, but the Exit For at the end of the
                ' body means only the first one decides which branches run.
                For Each row As DataRow In var2.Select("relacao_caixa = '" & relacao3 & "'")
                    ' Fidelidade rows are left untouched, and relacao1 is not updated for them, so
                    ' the next grid row with the same relacao tries the group again.
                    If row("tp") <> "Fidelidade" Then

                        ' The sessao column is compared as text, so only the literal "False"
                        ' counts as not being a session.
                        If row("desconto") > 0 And row("sessao") = "False" Then
                            lucro = lucro + row("Valor_Unitario")
                            sqlstring = "select count(idagenda) from agenda where relacao_caixa='" & relacao3 & "'"
                            var4 = banco.Consulta(sqlstring)
                            ' Counts agenda rows linked to the group; more than one means the
                            ' cashier amount is spread over several appointments.
                            qtd2 = CInt(var4.Rows(0).Item(0))


                            If qtd2 > 1 Then
                                Dim var_caixa As DataTable
                                var_caixa = banco.Consulta("select * from caixa where relacao_agenda='" & relacao3 & "'")
                                Dim vlr_agenda = var_caixa.Rows(0).Item(2)
                                Dim vlr_caixa = var_caixa.Rows(0).Item(3)
                                If vlr_agenda = 0 Then
                                    percentual = 0
                                Else
                                    ' Columns 2 and 3 of the first caixa row give the ratio; for
                                    ' example 150 over 200 gives a percentual of 75.
                                    percentual = (vlr_caixa / vlr_agenda) * 100
                                End If

                                For Each row6 As DataRow In var2.Select("relacao_caixa = '" & relacao3 & "'")

                                    ' With percentual 75 and a Valor_Unitario of 80, valor_un is
                                    ' 6000, desconto becomes 60 and Valor becomes 20; the sum of
                                    ' discounts is written to vis22 on each step.
                                    valor_un = row6("Valor_Unitario") * percentual
                                    row6("desconto") = (valor_un / 100)
                                    vlr = row6("Valor_Unitario") - row6("desconto")
                                    row6("Valor") = vlr
                                    Dim vlr_diluido = row6("desconto")
                                    lucro = row6("Valor")
                                    If lucro = 0 Then
                                        lucro = 1
                                    End If
                                    total_desconto = total_desconto + row6("desconto")
                                    vis22.Text = Format(total_desconto, "R$ 0.00")

                                    row6("Valor") = vlr


                                    total_valor = total_valor + row6("Valor")

                                Next


                            End If

                            Dim var_caixa2 As DataTable
                            ' The ratio is recomputed and applied to the group again whatever qtd2
                            ' was, so for the same caixa row it overwrites the values set just
                            ' above with the same numbers.
                            var_caixa2 = banco.Consulta("select * from caixa where relacao_agenda='" & relacao3 & "'")
                            Dim vlr_agenda2 = var_caixa2.Rows(0).Item(2)
                            Dim vlr_caixa2 = var_caixa2.Rows(0).Item(3)
                            ' If the division throws, the Catch sets percentual to zero.
                            Try
                                ' The And evaluates both sides; only when both amounts are zero is
                                ' the division skipped.
                                If vlr_caixa2 = 0 And vlr_agenda2 = 0 Then
                                    percentual = 0
                                Else
                                    percentual = (vlr_caixa2 / vlr_agenda2) * 100
                                End If
                            Catch
                                percentual = 0
                            End Try


                            For Each row5 As DataRow In var2.Select("relacao_caixa = '" & relacao3 & "'")

                                valor_un = row5("Valor_Unitario") * percentual

                                row5("desconto") = (valor_un / 100)

                                vlr = row5("Valor_Unitario") - row5("desconto")
                                row5("Valor") = vlr
                                Dim vlr_diluido = row5("desconto")
                                lucro = row5("Valor")
                                If lucro = 0 Then
                                    lucro = 1
                                End If
                                total_desconto = total_desconto + row5("desconto")
                                vis22.Text = Format(total_desconto, "R$ 0.00")

                                row5("Valor") = vlr


                                total_valor = total_valor + row5("Valor")

                            Next

                        End If

                        ' Runs for every non-Fidelidade first row, whether or not the desconto
                        ' branch above ran, so a group can be rewritten several times in one pass.
                        lucro = lucro + row("Valor_Unitario")
                        sqlstring = "select count(idagenda) from agenda where relacao_caixa='" & relacao3 & "'"
                        var4 = banco.Consulta(sqlstring)
                        qtd2 = CInt(var4.Rows(0).Item(0))


                        If qtd2 > 1 Then
                            Dim var_caixa As DataTable
                            var_caixa = banco.Consulta("select * from caixa where relacao_agenda='" & relacao3 & "'")
                            Dim vlr_agenda = var_caixa.Rows(0).Item(2)
                            Dim vlr_caixa = var_caixa.Rows(0).Item(3)
                            Try
                                If vlr_caixa = 0 And vlr_agenda = 0 Then
                                    percentual2 = 0
                                Else
                                    percentual2 = (vlr_caixa / vlr_agenda) * 100
                                End If
                            Catch
                                percentual2 = 0
                            End Try


                            For Each row2 As DataRow In var2.Select("relacao_caixa = '" & relacao3 & "'")

                                valor_un = row2("Valor_Unitario") * percentual2
                                row2("desconto") = (valor_un / 100)
                                vlr = row2("Valor_Unitario") - row2("desconto")
                                row2("Valor") = vlr
                                Dim vlr_diluido = row2("desconto")
                                lucro = row2("Valor")
                                If lucro = 0 Then
                                    lucro = 1
                                End If
                                total_desconto = total_desconto + row2("desconto")
                                vis22.Text = Format(total_desconto, "R$ 0.00")

                                row2("Valor") = vlr


                                total_valor = total_valor + row2("Valor")

                            Next
                        End If

                        Dim var_caixa3 As DataTable
                        var_caixa3 = banco.Consulta("select * from caixa where relacao_agenda='" & relacao3 & "'")
                        Dim vlr_agenda3
                        Dim vlr_caixa3
                        ' Unlike the earlier blocks, this one checks for a missing caixa row and
                        ' treats both amounts as zero, which yields a percentual of 0, so desconto
                        ' becomes 0 and Valor equals Valor_Unitario.
                        If var_caixa3.Rows.Count = 0 Then
                            vlr_agenda3 = 0
                            vlr_caixa3 = 0
                        Else
                            vlr_agenda3 = var_caixa3.Rows(0).Item(2)
                            vlr_caixa3 = var_caixa3.Rows(0).Item(3)
                        End If

                        Try
                            If vlr_caixa3 = 0 And vlr_agenda3 = 0 Then
                                percentual2 = 0
                            Else
                                percentual2 = (vlr_caixa3 / vlr_agenda3) * 100
                            End If
                        Catch
                            percentual2 = 0
                        End Try

                        For Each row4 As DataRow In var2.Select("relacao_caixa = '" & relacao3 & "'")

                            valor_un = row4("Valor_Unitario") * percentual2
                            row4("desconto") = (valor_un / 100)
                            vlr = row4("Valor_Unitario") - row4("desconto")
                            row4("Valor") = vlr
                            Dim vlr_diluido = row4("desconto")
                            lucro = row4("Valor")
                            If lucro = 0 Then
                                lucro = 1
                            End If
                            total_desconto = total_desconto + row4("desconto")
                            vis22.Text = Format(total_desconto, "R$ 0.00")

                            ' For gift card rows, the caixa amount recorded for that appointment
                            ' with tp GIFT CARD is added to the discount and Valor is recomputed
                            ' from Valor_Unitario. If no such caixa row exists, the row keeps the
                            ' ratio-based values.
                            If row4("tp") = "GIFT CARD" Then
                                Dim relacao = row4("idagenda")
                                Dim vddlc = banco.Consulta("select valor from caixa where idagendamento=" & relacao & " and tp='GIFT CARD'")
                                If vddlc.Rows.Count <> 0 Then
                                    Dim vlr_giftcard = vddlc.Rows(0).Item(0)
                                    row4("desconto") = row4("desconto") + vlr_giftcard
                                    row4("Valor") = row4("Valor_Unitario") - row4("desconto")
                                End If

                            End If


                            ' Courtesy rows get the same treatment as gift cards, using the caixa
                            ' amount with tp CORTESIA.
                            If row4("tp") = "CORTESIA" Then

                                Dim relacao5 = row4("idagenda")
                                Dim vddlc1 = banco.Consulta("select valor from caixa where idagendamento=" & relacao5 & " and tp='CORTESIA'")
                                If vddlc1.Rows.Count <> 0 Then
                                    Dim vlr_giftcard1 = vddlc1.Rows(0).Item(0)
                                    row4("desconto") = row4("desconto") + vlr_giftcard1
                                    row4("Valor") = row4("Valor_Unitario") - row4("desconto")
                                End If
                                'cortesia
                            End If

                        Next
                        ' Marks the group as done so following grid rows with the same relacao
                        ' skip straight to the profit sums.
                        relacao1 = relacao3
                    End If
                    ' Stops after the first matching row, because the inner loops above already
                    ' rewrote every row of the group.
                    Exit For
                Next

            Else
                ' Rows without a relacao (0) are handled only once per call, guarded by teste.
                If relacao3 = 0 And Not teste Then
                    For Each row3 As DataRow In var2.Select("relacao_caixa = '" & relacao3 & "'")

                        ' total_desconto is overwritten, not summed, for each relacao 0 row, so it
                        ' holds that row's own discount while the row is rescaled.
                        total_desconto = row3("desconto")
                        If total_desconto = 0 Then
                            vlr = row3("Valor_Unitario")
                            valor_bruto = row3("Valor_Unitario")
                        Else
                            lucro = row3("Valor")
                            ' Scales the row's discount by desconto over Valor; for example
                            ' desconto 10, Valor 40 and Valor_Unitario 50 give a ratio of 0.25, a
                            ' new desconto of 12.5 and a Valor of 37.5.
                            valor_un = total_desconto / lucro
                            valor_un = row3("Valor_Unitario") * valor_un
                            row3("desconto") = valor_un
                            vlr = row3("Valor_Unitario") - valor_un
                            row3("Valor") = vlr
                        End If

                        total_bruto = total_bruto + vlr
                        relacao1 = relacao3


                    Next
                    teste = True
                End If
            End If

            ' Non-session, non-Fidelidade grid rows contribute column 16 to profit; all other rows
            ' contribute column 18, and every row adds column 17 to the professional payment.
            If sessao = "False" And grademovimento.Item(10, i).Value <> "Fidelidade" Then
                total_lucro = total_lucro + grademovimento.Item(16, i).Value

            Else
                total_lucro = total_lucro + grademovimento.Item(18, i).Value

            End If
            total_pagamento_prof = total_pagamento_prof + grademovimento.Item(17, i).Value
        Next

        ' The net total is profit minus professional payment.
        total.Text = Format(total_lucro - total_pagamento_prof, "R$ 0.00")
        vis11.Text = Format(total_lucro, "R$ 0.00")
        ' Replaces the discount text written to vis22 inside the loop, so after the call vis22
        ' shows the professional payment sum.
        vis22.Text = Format(total_pagamento_prof, "R$ 0.00")
        vis1.Visible = True
        vis11.Visible = True
        vis2.Visible = True
        vis22.Visible = True
    End Sub

    Private Sub geral_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles geral.CheckedChanged
        ' Resets the net total and hides every filter control and total label when the general
        ' option changes.
        total.Text = "R$ 0,00"
        txtcli.Text = ""
        vis1.Visible = False
        vis11.Visible = False
        vis2.Visible = False
        vis22.Visible = False
        ComboBox1.Visible = False
        picaditivo.Visible = False
        combocidade.Visible = False
        piccidade.Visible = False
        cboperadora.Visible = False
        picempresa.Visible = False
        picoperadora.Visible = False
        cbempresa.Visible = False
    End Sub

    Private Sub grademovimento_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grademovimento.CellContentClick

    End Sub

    ''' <summary>
    ''' Shows the product filter only while it is checked; the total labels are made visible on
    ''' either transition.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles produtos.CheckedChanged
        If produtos.Checked Then
            picprodutos.Visible = True
            comboprodutos.Visible = True

        Else
            picprodutos.Visible = False
            comboprodutos.Visible = False
        End If
        txtcli.Text = ""
        vis1.Visible = True
        vis11.Visible = True
        vis2.Visible = True
        vis22.Visible = True
        ComboBox1.Visible = False

        picaditivo.Visible = False
        combocidade.Visible = False
        piccidade.Visible = False
        cboperadora.Visible = False
        picempresa.Visible = False
        picoperadora.Visible = False
        cbempresa.Visible = False

    End Sub

    ''' <summary>
    ''' Stops after the first tick, so the timer acts as a one-shot delay before segue runs.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        segue()
        Timer1.Stop()
    End Sub

    Private Sub rbtipoentrada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtipoentrada.CheckedChanged
        If rbtipoentrada.Checked = True Then
            pictipo.Visible = True
            cbtipoentrada.Visible = True
        Else
            pictipo.Visible = False
            cbtipoentrada.Visible = False

        End If
        txtcli.Text = ""

        picaditivo.Visible = False
        vis1.Visible = True
        vis11.Visible = True
        vis2.Visible = True
        vis22.Visible = True
        combocidade.Visible = False
        piccidade.Visible = False
        cboperadora.Visible = False
        picempresa.Visible = False
        picoperadora.Visible = False
        cbempresa.Visible = False

    End Sub


    Private Sub carrega_operadora()
        Dim i As Integer
        ' Only cboperadora is cleared; comboopera receives the names appended to whatever it
        ' already holds.
        cboperadora.Items.Clear()
        var = Form1.operadoras
        If var.Rows.Count <> 0 Then
            ' The placeholder is added first so it sits at index 0, and only when there is at
            ' least one operator; an empty table leaves cboperadora empty.
            cboperadora.Items.Add("SELECIONE")
            For i = 0 To var.Rows.Count - 1
                Dim row As DataRow = var.Rows(i)

                cboperadora.Items.Add(row("nome"))
                comboopera.Items.Add(row("nome"))

            Next
        Else
        End If

    End Sub


    ''' <summary>
    ''' Unchecking hides ComboBox1 and picaditivo, along with cbopro and picprofissional.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            picaditivo.Visible = True
            ComboBox1.Visible = True
        Else
            picaditivo.Visible = False
            ComboBox1.Visible = False
            cbopro.Visible = False
            picprofissional.Visible = False
        End If
        txtcli.Text = ""
        ' Unlike the product, entry type, operator and company filters, this one hides the total
        ' labels on either transition.
        vis1.Visible = False
        vis11.Visible = False
        vis2.Visible = False
        vis22.Visible = False
        combocidade.Visible = False
        piccidade.Visible = False
        cboperadora.Visible = False
        picempresa.Visible = False
        picoperadora.Visible = False
        cbempresa.Visible = False

    End Sub

    Private Sub rbcidade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbcidade.CheckedChanged
        combocidade.Items.Clear()
        ' The picker text is converted to Date and reformatted as yyyyMMdd, which is the form the
        ' data1 comparison below expects.
        Dim ddd As Date = datainicial.Text
        Dim data1 = Format(ddd, "yyyyMMdd")
        Dim dddf As Date = datafinal.Text
        Dim data2 = Format(dddf, "yyyyMMdd")
        ' Lists distinct client cities for finished items whose product code is 02, with
        ' professionals not on vacation, inside the chosen date range.
        Dim sql As String = "select distinct clientes.cidade from itens_pedidos left join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente where itens_pedidos.finalizado = 'S' and produtos.codigo = '02' and profissional.ferias='N' and data1 BETWEEN  '" & data1 & "' and '" & data2 & "'"
        var = banco.Consulta(sql)
        If var.Rows.Count <> 0 Then

            For i As Integer = 0 To var.Rows.Count - 1
                Dim row As DataRow = var.Rows(i)
                combocidade.Items.Add(row("cidade"))

            Next
            Try

            Catch

            End Try
        Else
        End If
        ' The city list is reloaded on both check and uncheck, but it is shown only while the
        ' option is checked.
        If rbcidade.Checked Then
            combocidade.Visible = True
            piccidade.Visible = True
        Else

        End If
        txtcli.Text = ""
        picaditivo.Visible = False
        ComboBox1.Visible = False
        cbopro.Visible = False
        picprofissional.Visible = False
        vis1.Visible = False
        vis11.Visible = False
        vis2.Visible = False
        vis22.Visible = False
        cboperadora.Visible = False
        picempresa.Visible = False
        picoperadora.Visible = False
        cbempresa.Visible = False

    End Sub

    Private Sub datainicial_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles datainicial.ValueChanged
        If rbcidade.Checked Then
            ' Reloads the city list when either date changes, so it follows the selected range
            ' while the city filter is active.
            rbcidade_CheckedChanged(sender, e)
        End If
    End Sub

    Private Sub datafinal_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles datafinal.ValueChanged
        If rbcidade.Checked Then
            rbcidade_CheckedChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Toggles the operator filter and shows the total labels; cbopro and picprofissional are left
    ''' as they were.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            picoperadora.Visible = True
            cboperadora.Visible = True
        Else
            picoperadora.Visible = False
            cboperadora.Visible = False

        End If
        txtcli.Text = ""
        vis1.Visible = True
        vis11.Visible = True
        vis2.Visible = True
        vis22.Visible = True
        picaditivo.Visible = False
        piccidade.Visible = False
        combocidade.Visible = False
        picempresa.Visible = False
        cbempresa.Visible = False
    End Sub


    ''' <summary>
    ''' Toggles the company filter and shows the total labels, hiding the additive, city and
    ''' operator controls.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            picempresa.Visible = True
            cbempresa.Visible = True
        Else
            picempresa.Visible = False
            cbempresa.Visible = False

        End If
        txtcli.Text = ""
        vis1.Visible = True
        vis11.Visible = True
        vis2.Visible = True
        vis22.Visible = True
        picaditivo.Visible = False
        piccidade.Visible = False
        combocidade.Visible = False
        picoperadora.Visible = False
        cboperadora.Visible = False


    End Sub

End Class
