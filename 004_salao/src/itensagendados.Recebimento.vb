' Takes payment for the appointment items in dgdgrade2 and writes it to the caixa table.
' Button9_Click settles the items with a gift card: it checks each row's helper, commission and
' package rules, the user's finalagenda permission and the amounts, then inserts one GIFT CARD
' caixa row and stores the card's remaining balance. Button1_Click, bound to btnfinaliza, writes
' one caixa row per chosen payment method, plus card instalments or an operator receivable, all
' under one relacao_agenda number. Both take the next relacao_agenda from the latest caixa row,
' then call atualiza_agenda, apaga_itens and atualizaitens in that order before optional printing.
' Chained VisibleChanged handlers keep the card combos, instalment counters and their labels in
' step.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing

Partial Public Class itensagendados
    Inherits System.Windows.Forms.Form

    Public idlog As Object
    ''' <summary>
    ''' Change amount as text. Button9_Click sets it from txttroco before its insert; Button1_Click
    ''' sets it only when cash change is left and the caixinha choices open.
    ''' </summary>
    Dim valortroco As Object

    ''' <summary>
    ''' Gift card settlement. The row rules run first, then the relacao_agenda read, then the
    ''' permission and amount checks, and nothing is written until all of them pass.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click

        Dim existe_pacote As New DataTable
        ' This local Integer hides the form's fidelidade check box inside this handler and holds
        ' the user's finalagenda value.
        Dim fidelidade As Integer

        Dim existe_cod02 As New DataTable

        Dim pegar_codigo As Integer

        id_agenda = ""
        ' The finish buttons are shown again before any check, so they stay visible even when a
        ' rule below stops the sale.
        btnfinaliza.Visible = True
        Button1.Visible = True
        Dim val1 As Boolean
        ' An empty change box becomes 0 so the numeric comparison in the negative-change check has
        ' a number to convert instead of an empty string.
        If txttroco.Text = "" Then
            txttroco.Text = 0
        End If

        existe_pacote.Clear()

        ' Any failed rule shows a message and exits before anything is written, so every row must
        ' pass before the sale is recorded. Column 36 is the helper, 37 the commission and 4 the
        ' product id.
        For i = 0 To dgdgrade2.Rows.Count - 1

            ajudante = dgdgrade2.Rows(i).Cells(36).Value
            comi = dgdgrade2.Rows(i).Cells(37).Value

            pegar_codigo = dgdgrade2.Rows(i).Cells(4).Value

            var.Clear()

            ' A row counts as a package when its product has pacote 'TRUE', and may carry a helper
            ' only when its product has codigo '02'. Both lookups run for every row.
            existe_pacote = banco.Consulta("Select * from produtos where idproduto = '" & pegar_codigo & "' and pacote = 'TRUE' ")

            existe_cod02 = banco.Consulta("Select * from produtos where idproduto = '" & pegar_codigo & "' and codigo='02' ")

            'não pode ter desconto e pacote junto

            If existe_pacote.Rows.Count > 0 And comi <> Nothing Then

                ' The package test reads the commission column, not the helper column: any filled
                ' commission on a package row stops the sale.
                MessageBox.Show("Não é possível escolher ajudante em um Pacote", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

            ' Any discount on the whole sale, read from lbldesc, blocks it when any row is a
            ' package; a discount of 0 passes.
            If existe_pacote.Rows.Count > 0 And lbldesc.Text > 0.0 Then

                MessageBox.Show("Você não pode dar desconto em um Pacote. Faça operações separadas para dar desconto. Pacotes já possuem um preço diferenciado", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If


            'campo comissao so aceita numeros
            If comi <> Nothing Then

                ' Commas are turned into dots before the IsNumeric test, so the check runs on the
                ' dotted form of the commission.
                Dim é_numero_comissao As Boolean

                é_numero_comissao = IsNumeric(comi.Replace(",", "."))

                If é_numero_comissao = False Then
                    MessageBox.Show("O campo Comissão deve conter só números", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

            End If

            ' Helper and commission must come together: a real helper with no commission, or a
            ' commission with the helper left at 'Selecione' or empty, each stop the sale.
            If ajudante <> "" And ajudante <> "Selecione" And comi = Nothing Then

                MessageBox.Show("O campo Comissão esta vazio. Preencha o campo para finalizar a agendamento", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

            If ajudante = "Selecione" And comi <> Nothing Then


                MessageBox.Show("O campo Comissão esta preenchido. Selecione um Ajudante", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

            If ajudante = Nothing And comi <> Nothing Then


                MessageBox.Show("O campo Comissão esta preenchido. Selecione um Ajudante", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

            ' A helper that is neither empty nor 'Selecione' on a product without codigo '02'
            ' stops the sale.
            If existe_cod02.Rows.Count = 0 And ajudante <> "" Then

                If existe_cod02.Rows.Count = 0 And ajudante <> "Selecione" Then

                    MessageBox.Show("Não é possível receber produto com ajudante selecionado", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub

                End If


            End If
        Next


        existe_pacote.Clear()

        Dim contador2 As Integer

        ' val1 ends True only when every row's column 11 is ticked. The first unticked row sets
        ' False and ends the loop, and an empty grid leaves it False. It fills the sessao column
        ' of the insert.
        For contador2 = 0 To dgdgrade2.Rows.Count - 1

            Dim cell As DataGridViewCell
            cell = dgdgrade2.Rows(contador2).Cells(11)
            Dim ver As Boolean
            ver = cell.Value
            'comando do check
            If ver = False Then
                val1 = False
                Exit For
            Else
                val1 = True
            End If
        Next contador2

        'verifica se é fidelidade ou não
        existe_pacote = banco.Consulta("Select finalagenda from usuario where id = '" & Form1.idlog & "'")

        ' Rows(0) needs a usuario row for Form1.idlog. Only finalagenda = 1 lets the sale go on,
        ' and that is tested below, after the relacao_agenda read.
        fidelidade = existe_pacote.Rows(0).Item(0)

        '---------------------------------------------
        'sessao controla cada operação

        Dim sessao As Integer
        'verifica qual operação


        existe_pacote = banco.Consulta("select relacao_agenda from caixa order by idcaixa desc limit 1")

        ' The next relacao_agenda is the latest caixa row's value plus one, or 1 when the table is
        ' empty or that value is NULL. For example, a last value of 41 gives 42.
        If existe_pacote.Rows.Count = 0 Then
            sessao = 1
        ElseIf IsDBNull(existe_pacote.Rows(0).Item(0)) = True Then
            sessao = 1
        Else
            sessao = existe_pacote.Rows(0).Item(0)
            sessao = sessao + 1
        End If
        '----------------------------------------

        If fidelidade = 1 Then

        Else
            MessageBox.Show("O usuário não tem permissão para Finalizar Agendamentos", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' A blank received amount stops the sale. The change box, set to 0 above when empty, is
        ' read as short when it is below zero.
        If txtreceber.Text.Trim() = "" Or txtreceber.Text = Nothing Then

            MessageBox.Show("Você deve informar o valor a ser pago em dinheiro")
            txtreceber.Focus()
            Exit Sub

        End If

        If txttroco.Text < 0 Then

            MessageBox.Show("O VALOR RECEBIDO ESTÁ MENOR QUE O VALOR TOTAL DO(S) SERVIÇO(S)")
            txtreceber.Focus()
            Exit Sub

        End If

        'cliente deixa de ser novo
        existe_pacote = banco.Consulta("Select novo from clientes usuario where id = '" & MySqlHelper.EscapeString(txtagendamento.Text) & "'")

        ' This runs after the permission and amount checks above, so the client stays new when
        ' those checks stop the sale. Rows(0) needs a client row for the id
        ' in txtagendamento.
        If existe_pacote.Rows(0).Item(0).ToString() = "S" Then
            sqlstring = "update clientes set novo ='N'  where id = '" & MySqlHelper.EscapeString(txtagendamento.Text) & "'"
            executarcomando(sqlstring)
        End If

        'aqui vai finalizar a venda   txtagendamento

        '------------------------------------------------------

        idagendamento = txtid.Text
        subtotal = lblsub.Text
        desconto = lbldesc.Text
        precototal = lblgeral.Text
        ' The sale is booked on the first row's date (column 1), and controle takes
        ' idagendacartao.
        datacaixa = dgdgrade2(1, 0).Value
        pegar_codigo = dgdgrade2(8, 0).Value
        tp = "GIFT CARD"
        cartao = ""
        controle = idagendacartao
        valor = precototal


        '----------------------------------------------
        precototal = lblgeral.Text
        datacaixa = dgdgrade2(1, 0).Value
        valortroco = txttroco.Text

        ' Commas in the money values become dots for SQL, and the date is written as yyyy-MM-dd.
        ' The variable sessao fills the relacao_agenda column, and val1, as 'True' or 'False',
        ' fills the sessao column. Button1_Click uses the same layout with relacao and usado.
        sqlstring = "insert caixa (idagendamento,            subtotal,      desconto,      precototal,    datacaixa,      tp,      cartao,      controle,      valor,      relacao_agenda,      sessao      ) values (     " &
                    "'" & MySqlHelper.EscapeString(txtid.Text) & "'," & "'" & Replace(subtotal, ",", ".") & "'," & "'" & Replace(desconto, ",", ".") & "'," & "'" & Replace(precototal, ",", ".") & "'," & "'" & Format(datacaixa, "yyyy-MM-dd") & "','" & tp & "','" & cartao & "'," & "'" & controle & "','" & Replace(valor, ",", ".") & "','" & sessao & "','" & val1 & "')"

        executarcomando(sqlstring)

        ' After the caixa row, the agenda update, item deletion and item refresh run in this
        ' order, the same order as in Button1_Click.
        Call atualiza_agenda()

        Call apaga_itens()

        Call atualizaitens()

        If imp = True Then


            'impressao 

            Dim n1 As Integer

            ' The receipt number is fetched and its items saved before printing, and the document
            ' prints once per copy in banco.qtdvias.
            n1 = pega_num_cnf()

            codigo = n1

            Call grava_itens_cnf()

            For veze = 0 To banco.qtdvias - 1    'carrega a quantidade de vias que o usuario quer imprimir

                PrintDocument.Print()

            Next

        End If

        '---------------------------------------------------------------------------

        sqlstring = " update giftcard set valor     = '" & MySqlHelper.EscapeString(labelgift.Text) & "' where senhagerada   = '" & MySqlHelper.EscapeString(TextBox1.Text) & "' or numerocartao   = '" & MySqlHelper.EscapeString(TextBox1.Text) & "'"
        banco.EXECUTAR_COMANDO(sqlstring)
        Call giftcardform.giftcardform_Load(sender, e)
        Me.Close()

    End Sub

    ''' <summary>
    ''' Credit brands show the instalment counter num3 and reset it to 1; any other text hides it.
    ''' cartao1 and cartao2 follow the same brand list with num1 and num2.
    ''' </summary>
    Private Sub combocard_SelectedIndexChanged(sender As Object, e As EventArgs) Handles combocard.SelectedIndexChanged

        If combocard.Text = "Visa Credito" Then
            num3.Visible = True
            num3.Text = 1
        ElseIf combocard.Text = "Mastercard Credito" Then
            num3.Visible = True
            num3.Text = 1
        ElseIf combocard.Text = "Dinners" Then
            num3.Visible = True
            num3.Text = 1
        ElseIf combocard.Text = "American" Then
            num3.Visible = True
            num3.Text = 1
        ElseIf combocard.Text = "Hiper Card" Then
            num3.Visible = True
            num3.Text = 1
        ElseIf combocard.Text = "RedeShop" Then
            num3.Visible = True
            num3.Text = 1
        ElseIf combocard.Text = "Maestro Credito" Then
            num3.Visible = True
            num3.Text = 1
        ElseIf combocard.Text = "Cielo Credito" Then
            num3.Visible = True
            num3.Text = 1
        ElseIf combocard.Text = "Elo Credito" Then
            num3.Visible = True
            num3.Text = 1
        Else
            num3.Visible = False
        End If
    End Sub

    Private Sub cartao2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cartao2.SelectedIndexChanged

        If cartao2.Text = "Visa Credito" Then
            num2.Visible = True
            num2.Text = 1
        ElseIf cartao2.Text = "Mastercard Credito" Then
            num2.Visible = True
            num2.Text = 1
        ElseIf cartao2.Text = "Dinners" Then
            num2.Visible = True
            num2.Text = 1
        ElseIf cartao2.Text = "American" Then
            num2.Visible = True
            num2.Text = 1
        ElseIf cartao2.Text = "Hiper Card" Then
            num2.Visible = True
            num2.Text = 1
        ElseIf cartao2.Text = "RedeShop" Then
            num2.Visible = True
            num2.Text = 1
        ElseIf cartao2.Text = "Maestro Credito" Then
            num2.Visible = True
            num2.Text = 1
        ElseIf cartao2.Text = "Cielo Credito" Then
            num2.Visible = True
            num2.Text = 1
        ElseIf cartao2.Text = "Elo Credito" Then
            num2.Visible = True
            num2.Text = 1
        Else
            num2.Visible = False
        End If
    End Sub

    Private Sub cartao1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cartao1.SelectedIndexChanged

        If cartao1.Text = "Visa Credito" Then
            num1.Visible = True
            num1.Text = 1
        ElseIf cartao1.Text = "Mastercard Credito" Then
            num1.Visible = True
            num1.Text = 1
        ElseIf cartao1.Text = "Dinners" Then
            num1.Visible = True
            num1.Text = 1
        ElseIf cartao1.Text = "American" Then
            num1.Visible = True
            num1.Text = 1
        ElseIf cartao1.Text = "Hiper Card" Then
            num1.Visible = True
            num1.Text = 1
        ElseIf cartao1.Text = "RedeShop" Then
            num1.Visible = True
            num1.Text = 1
        ElseIf cartao1.Text = "Maestro Credito" Then
            num1.Visible = True
            num1.Text = 1
        ElseIf cartao1.Text = "Cielo Credito" Then
            num1.Visible = True
            num1.Text = 1
        ElseIf cartao1.Text = "Elo Credito" Then
            num1.Visible = True
            num1.Text = 1
        Else
            num1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Hiding a card combo hides its counter, and showing it again reapplies the current brand.
    ''' num1, num2 and num3 then pass the change on to np1, np2 and Label6, so one hide clears the
    ''' whole chain.
    ''' </summary>
    Private Sub cartao1_VisibleChanged(sender As Object, e As EventArgs) Handles cartao1.VisibleChanged
        If cartao1.Visible = False Then
            num1.Visible = False
        Else
            cartao1_SelectedIndexChanged(sender, e)
        End If
    End Sub

    Private Sub cartao2_VisibleChanged(sender As Object, e As EventArgs) Handles cartao2.VisibleChanged
        If cartao2.Visible = False Then
            num2.Visible = False
        Else
            cartao2_SelectedIndexChanged(sender, e)
        End If
    End Sub

    Private Sub combocard_VisibleChanged(sender As Object, e As EventArgs) Handles combocard.VisibleChanged
        If combocard.Visible = False Then
            num3.Visible = False
        Else
            combocard_SelectedIndexChanged(sender, e)
        End If
    End Sub

    Private Sub num3_VisibleChanged(sender As Object, e As EventArgs) Handles num3.VisibleChanged
        If num3.Visible = False Then
            Label6.Visible = False
        Else
            Label6.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' selecao is set only when a radio becomes ticked; unticking leaves the last value in place.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            selecao = "DINHEIRO"
        End If
    End Sub

    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked = True Then
            selecao = "CHEQUE"
        End If
    End Sub

    Private Sub num1_VisibleChanged(sender As Object, e As EventArgs) Handles num1.VisibleChanged
        If num1.Visible Then
            np1.Visible = True
        Else
            np1.Visible = False
        End If
    End Sub

    Private Sub num2_VisibleChanged(sender As Object, e As EventArgs) Handles num2.VisibleChanged
        If num2.Visible Then
            np2.Visible = True
        Else
            np2.Visible = False
        End If
    End Sub

    Public Sub txtqtd_LostFocus(sender As Object, e As EventArgs) Handles txtqtd.LostFocus

    End Sub

    ''' <summary>
    ''' With libera set, the subtotal is quantity times price with no stock limit. Otherwise it runs
    ''' only once a description is loaded: a service may exceed lblest, but a product over stock
    ''' shows a warning and resets the quantity to the stock. That reset fires this handler again,
    ''' which then computes the subtotal. For example, with stock 3 and 5 typed, a message appears,
    ''' the quantity becomes 3, and lblsub2 becomes 3 × price.
    ''' </summary>
    Private Sub txtqtd_TextChanged(sender As Object, e As EventArgs) Handles txtqtd.TextChanged
        If libera = True Then
            If Not IsNumeric(txtqtd.Text) Or lblpreco.Text = "" Then
                lblsub2.Text = ""
            Else
                lblsub2.Text = txtqtd.Text * lblpreco.Text
            End If
        ElseIf txtdesc.Text <> "" Then
            If Not IsNumeric(txtqtd.Text) Or lblpreco.Text = "" Then
                lblsub2.Text = ""
            ElseIf CInt(txtqtd.Text) > CInt(lblest.Text) Then
                If eservico = True Then
                    lblsub2.Text = txtqtd.Text * lblpreco.Text
                Else
                    MessageBox.Show("ESTOQUE INSUFICIENTE, POSSUIMOS APENAS " & CInt(lblest.Text) & " " & txtdescricao.Text)
                    txtqtd.Text = lblest.Text
                    txtqtd.Focus()
                End If
            Else
                lblsub2.Text = txtqtd.Text * lblpreco.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' btnfinaliza: FINALIZA OS, or FECHA PEDIDO in the PDV. The handler keeps the button's first
    ''' name, under which selecionadata calls it back once the closing date is chosen. Each payment
    ''' method gets one caixa row under a new relacao_agenda, as in the gift card handlers; then the
    ''' items are written as finished and the receipt is printed. Change left in cash opens the
    ''' caixinha choices instead of closing the form.
    ''' </summary>
    Public Sub Button1_Click(sender As Object, e As EventArgs) Handles btnfinaliza.Click
        ' Without an open cashier, the Caixa form opens instead and nothing is written.
        If itensagendadosaberto = False Then
            MessageBox.Show("Você deve abrir o Caixa", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Caixa.Show()
            Exit Sub
        End If
        If dgdgrade2.Rows.Count = 0 Then Exit Sub
        If ckbox1.Checked = False And ckbox2.Checked = False And ckbox3.Checked = False And fidelidade.Checked = False And ckcortesia.Checked = False And faturado.Checked = False Then
            MessageBox.Show("VOCÊ DEVE SELECIONAR UMA FORMA DE PAGAMENTO")
            Exit Sub
        End If
        ' An appointment of another day first asks which date the closing takes.
        If from <> "pdv" And entrouumavez = True And CDate(dgdgrade2.Item(1, 0).Value).Date <> Date.Today Then
            selecionadata.Show()
            Exit Sub
        End If
        ' From here on entrouumavez is True, so the next click on an other-day appointment outside
        ' the PDV takes the date prompt above.
        entrouumavez = True
        ' Unlike Button9_Click, a missing usuario row counts as no permission here; finalagenda
        ' must read '1'.
        Dim dt As DataTable = Consulta("select finalagenda from usuario where id = @id", New MySqlParameter("@id", Form1.idlog))
        If dt.Rows.Count = 0 OrElse dt.Rows(0).Item(0).ToString <> "1" Then
            MessageBox.Show("O usuário não tem permissão para Finalizar Agendamentos", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Cash alone must cover lblgeral. In a split with card or cheque, valor4 below 0, when it
        ' is visible and numeric, means the received sum is short.
        If ckbox1.Checked And ckbox2.Checked = False And ckbox3.Checked = False And fidelidade.Checked = False Then
            If txtreceber.Text.Trim = "" OrElse CDec(txtreceber.Text) < CDec(lblgeral.Text) Then
                MessageBox.Show("O VALOR RECEBIDO ESTÁ MENOR QUE O VALOR TOTAL DO(S) SERVIÇO(S)")
                txtreceber.Focus()
                Exit Sub
            End If
        ElseIf (ckbox2.Checked Or ckbox3.Checked) And valor4.Visible And IsNumeric(valor4.Text) AndAlso CDec(valor4.Text) < 0 Then
            MessageBox.Show("O VALOR RECEBIDO ESTÁ MENOR QUE O VALOR TOTAL DO(S) SERVIÇO(S)")
            Exit Sub
        End If
        ' Each statement opens and disposes its own connection, with no shared transaction, so
        ' rows already written remain if a later statement fails.
        Dim executa = Sub(sqlx As String, p() As MySqlParameter)
                          Using con As New MySqlConnection(conexao), cmd As New MySqlCommand(sqlx, con)
                              cmd.Parameters.AddRange(p)
                              con.Open()
                              cmd.ExecuteNonQuery()
                          End Using
                      End Sub
        ' "Data de hoje" in selecionadata (fabula False) moves every row to today.
        If fabula = False And from <> "pdv" Then
            ' This runs before datacaixa is read below, so the caixa rows and the card due dates
            ' start from today.
            For i As Integer = 0 To dgdgrade2.Rows.Count - 1
                dgdgrade2.Item(1, i).Value = Date.Today
            Next
        End If
        ' {tp, cartao, valor, instalments}; cash in a split is what the other method leaves of the total.
        Dim total As Decimal = CDec(lblgeral.Text)
        Dim formas As New List(Of Object())
        ' Precedence picks the methods. Courtesy, billed and loyalty override every tick box, then
        ' come the two-method pairs, then a single method, with cash as the fallback. For example,
        ' a total of 100 with cash and card ticked and valor2 of 30 gives DINHEIRO 70 and CARTAO
        ' 30, with num2 instalments if that counter is shown.
        If ckcortesia.Checked Then
            formas.Add({"CORTESIA", "", total, 0})
        ElseIf faturado.Checked Then
            formas.Add({"FATURADO", "", total, 0})
        ElseIf fidelidade.Checked Then
            formas.Add({"Fidelidade", "", total, 0})
        ElseIf ckbox1.Checked And ckbox2.Checked Then
            formas.Add({"DINHEIRO", "", total - CDec(valor2.Text), 0})
            formas.Add({"CARTAO", cartao2.Text, CDec(valor2.Text), If(num2.Visible, num2.Text, 0)})
        ElseIf ckbox1.Checked And ckbox3.Checked Then
            formas.Add({"DINHEIRO", "", total - CDec(valor2.Text), 0})
            formas.Add({"CHEQUE", "", CDec(valor2.Text), 0})
        ElseIf ckbox2.Checked And ckbox3.Checked Then
            formas.Add({"CARTAO", cartao1.Text, CDec(valor1.Text), If(num1.Visible, num1.Text, 0)})
            formas.Add({"CHEQUE", "", CDec(valor2.Text), 0})
        ElseIf ckbox2.Checked And ckbox4.Checked Then
            formas.Add({"CARTAO", cartao1.Text, CDec(valor1.Text), If(num1.Visible, num1.Text, 0)})
            formas.Add({"CARTAO", cartao2.Text, CDec(valor2.Text), If(num2.Visible, num2.Text, 0)})
        ElseIf ckbox2.Checked Then
            formas.Add({"CARTAO", cartao1.Text, total, If(num1.Visible, num1.Text, 0)})
        ElseIf ckbox3.Checked Then
            formas.Add({"CHEQUE", "", total, 0})
        Else
            formas.Add({"DINHEIRO", "", total, 0})
        End If
        ' usado is True only when every row's column 11 reads 'True'. id_agenda becomes the row
        ' ids, each followed by a comma, for example '12,15,'.
        Dim usado As Boolean = True
        id_agenda = ""
        For i As Integer = 0 To dgdgrade2.Rows.Count - 1
            If (dgdgrade2.Item(11, i).Value & "").ToString <> "True" Then usado = False
            id_agenda = id_agenda & dgdgrade2.Item(0, i).Value & ","
        Next
        ' Only a client still marked as new is changed, and a missing client row raises no error
        ' here.
        executa("update clientes set novo = 'N' where id = @id and novo = 'S'", {New MySqlParameter("@id", txtagendamento.Text)})
        dt = Consulta("select relacao_agenda from caixa order by idcaixa desc limit 1")
        Dim relacao As Integer = 1
        ' The numbering matches Button9_Click: the last relacao_agenda plus one, or 1. Every caixa
        ' row of this closing shares that number.
        If dt.Rows.Count <> 0 AndAlso Not IsDBNull(dt.Rows(0).Item(0)) Then relacao = dt.Rows(0).Item(0) + 1
        ' The first grid row supplies the appointment id and the caixa date for every row written.
        idagendamento = dgdgrade2.Item(0, 0).Value
        datacaixa = CDate(dgdgrade2.Item(1, 0).Value)
        For Each f In formas
            executa("insert into caixa (idagendamento, subtotal, desconto, precototal, datacaixa, tp, cartao, controle, valor, relacao_agenda, sessao) values (@ida, @sub, @des, @tot, @data, @tp, @cartao, '', @valor, @rel, @sessao)",
                    {New MySqlParameter("@ida", idagendamento), New MySqlParameter("@sub", CDec(lblsub.Text)), New MySqlParameter("@des", CDec(lbldesc.Text)), New MySqlParameter("@tot", total),
                     New MySqlParameter("@data", datacaixa), New MySqlParameter("@tp", f(0)), New MySqlParameter("@cartao", f(1)), New MySqlParameter("@valor", f(2)),
                     New MySqlParameter("@rel", relacao), New MySqlParameter("@sessao", usado.ToString)})
            ' A credit card (instalment counter shown) falls due 30 days apart per instalment.
            If f(0) = "CARTAO" Then
                ' n is at least 1. A counter of 0 gives one row due on the caixa date itself; a
                ' counter of 3 gives rows due at day +30, +60 and +90. Each row holds the amount
                ' divided by n, rounded to two places, so 100 over 3 gives 33.33 each.
                Dim n As Integer = Math.Max(1, CInt(Val(f(3))))
                Dim vence As Date = datacaixa
                For p As Integer = 1 To n
                    If Val(f(3)) > 0 Then vence = vence.AddDays(30)
                    executa("insert into cartoespag (idagenda, nomecliente, idcliente, data, bandeira, valor, datacompra, numparcelas) values (@ida, @nome, @cli, @data, @band, @valor, @compra, @n)",
                            {New MySqlParameter("@ida", idagendamento), New MySqlParameter("@nome", txtnome.Text), New MySqlParameter("@cli", txtcliente.Text), New MySqlParameter("@data", vence),
                             New MySqlParameter("@band", f(1)), New MySqlParameter("@valor", Math.Round(CDec(f(2)) / n, 2)), New MySqlParameter("@compra", datacaixa), New MySqlParameter("@n", n.ToString)})
                Next
            End If
            ' Billed to the OS's operator: its receivable, due on the closing date, under the
            ' operator's revenue centre, for CONTAS A RECEBER and the batches made from it.
            If f(0) = "FATURADO" Then
                ' The left join keeps an agenda whose operator has no operadora row, and its
                ' revenue centre then becomes an empty string. One receivable is written for each
                ' agenda row returned.
                For Each op As DataRow In Consulta("select agenda.operadora, operadora.centrodereceita from agenda left join operadora on operadora.nome = agenda.operadora where agenda.idagenda = @ida", New MySqlParameter("@ida", idagendamento)).Rows
                    Dim receita As New Clscaixa
                    receita.M_nomeconta = op(0).ToString
                    receita.M_pagamento = f(0)
                    receita.M_valor = Replace(f(2), ",", ".")
                    receita.M_centrodecusto = op(1).ToString
                    receita.M_data = datacaixa
                    receita.M_dtrecebimento = datacaixa
                    receita.Incluirreceita(idagendamento)
                Next
            End If
        Next
        ' The agenda update, PDV item save, item deletion, refresh and session check run only
        ' after all caixa rows are in. Loyalty redemption runs only when Fidelidade was the
        ' method.
        atualiza_agenda()
        If from = "pdv" Then gravar_itens_pdv()
        apaga_itens()
        atualizaitens()
        checafinalsessao()
        If fidelidade.Checked Then resgata_fidelidade()
        If imp = True Then
            ' The receipt number is taken and its items saved before banco.qtdvias copies are
            ' printed.
            codigo = pega_num_cnf()
            grava_itens_cnf()
            For vias As Integer = 0 To banco.qtdvias - 1
                PrintDocument.Print()
            Next
        End If
        ' Change left in cash: the caixinha choices stay on screen (tip, loyalty points or close).
        If ckbox1.Checked And txttroco.Visible And IsNumeric(txttroco.Text) AndAlso CDec(txttroco.Text) > 0 Then
            ' The change is kept in valortroco and shown in txtrettroco, and the finish, Button1
            ' and EXCLUIR buttons stay disabled while the caixinha choice is open.
            valortroco = txttroco.Text
            txtrettroco.Text = txttroco.Text
            btnfinaliza.Enabled = False
            Button1.Enabled = False
            EXCLUIR.Enabled = False
            piccaixinha.Visible = True
            piccaixinha.BringToFront()
            rbcaixinha3_CheckedChanged(rbcaixinha3, EventArgs.Empty) ' the button of the ticked choice ("Fechar")
            For Each c As Control In {txtrettroco, rbcaixinha1, rbcaixinha2, rbcaixinha3, labeloque}
                c.Visible = True
                c.BringToFront()
            Next
            ' The tip-to-professional grid and its buttons, shown by the radios, sit over the item grid too.
            For Each c As Control In {panelprofissional, gradefuncionario, btngravaprofi, btngravacaixinha}
                c.BringToFront()
            Next
        Else
            ' With no cash change left, the form closes as soon as the sale is written.
            Me.Close()
        End If
    End Sub

End Class
