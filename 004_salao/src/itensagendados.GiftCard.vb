Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.IO.Ports
Partial Public Class itensagendados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Backslashes and single quotes are doubled so the text stays inside a quoted SQL literal. For
    ''' example O'Neil becomes O''Neil and a\b becomes a\\b. Nothing becomes an empty string.
    ''' </summary>
    Private Function EscapaTexto(texto As String) As String
        If texto Is Nothing Then Return ""
        Return texto.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Looks up an open gift card by either its generated password or its card number, using the
    ''' text typed in TextBox1. On a match, the card's balance goes to valorfinal and its agenda id
    ''' to idagendacartao, which Button6_Click later writes as the controle of the GIFT CARD cash
    ''' row. The other payment controls are hidden and cleared, so only the gift card amount is
    ''' edited. Blank or whitespace-only input does nothing.
    ''' </summary>
    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        If TextBox1.Text.Trim() <> "" Then
            ' Cards whose status is 'False' are excluded. Button6_Click sets that status after
            ' use, so a spent card is no longer found here.
            Dim dtgiftcartao As DataTable = banco.Consulta("Select valor,idagenda from giftcard where (senhagerada = '" & EscapaTexto(TextBox1.Text) & "' or numerocartao='" & EscapaTexto(TextBox1.Text) & "') and status <> 'False'")
            If dtgiftcartao.Rows.Count <> 0 Then
                ' Only the first matching row is used when several cards match.
                valorfinal = CDec(dtgiftcartao.Rows(0).Item(0))
                idagendacartao = CInt(dtgiftcartao.Rows(0).Item(1))
                lblexpress.Visible = False
                txtreceber.Visible = True
                lblreceber.Visible = True
                lblreceber.Text = "GiftCard R$:"
                ' The balance is shown with two decimals in the current culture's separator, e.g.
                ' 50 becomes 50.00.
                txtreceber.Text = Format(Convert.ToDouble(valorfinal), "0.00")
                txtreceber.Top = 460
                txtreceber.Left = 644
                lblreceber.Top = 465
                lblreceber.Left = 546
                txtreceber.Focus()

                nome1.Visible = False
                nome2.Visible = False
                nome3.Visible = False
                nome4.Visible = False
                valor1.Visible = False
                valor2.Visible = False
                valor3.Visible = False
                valor4.Visible = False
                lblexpress.Visible = False
                ckbox4.Visible = False
                ckbox4.Checked = False
                cartao1.Visible = False
                cartao2.Visible = False
                ckbox5.Checked = False
                ckbox5.Visible = False
                fidelidade.Checked = False
                panelcard.Visible = False
            Else
                MessageBox.Show("Não existe GIFT CARD com esta numeração em aberto")
                TextBox1.Text = ""
                TextBox1.Focus()
            End If
        Else
        End If
    End Sub
    ''' <summary>
    ''' Checking the card option turns on the card brand list and preselects its first entry.
    ''' Unchecking clears the choice and disables the list but leaves it visible.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked = True Then
            combocard.Visible = True
            combocard.Enabled = True
            combocard.SelectedIndex = 0
            selecao = "CARTAO"
        Else
            combocard.SelectedIndex = -1
            combocard.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Closes the payment panel. The payment check boxes and finishing buttons are re-enabled, and
    ''' ckbox1 is ticked again.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ckbox1.Checked = True
        ckbox1.Enabled = True
        ckbox2.Enabled = True
        ckbox3.Enabled = True
        fidelidade.Enabled = True
        panelpagamento.Visible = False
        btnfinaliza.Enabled = True
        Button1.Enabled = True
        EXCLUIR.Enabled = True

        ckbox1.Checked = True
    End Sub
    ''' <summary>
    ''' Finishes the appointment with a gift card plus one more payment. The order matters: every
    ''' grid row is validated and the user's permission is checked before anything is written. Then
    ''' two caixa rows are inserted, the three agenda routines run, a receipt is optionally printed,
    ''' and last the gift card is zeroed.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' At least one payment option, the gift card included, must be ticked.
        If ckbox1.Checked = False And ckbox2.Checked = False And ckbox3.Checked = False And fidelidade.Checked = False And ckgiftcard.Checked = False Then
            MessageBox.Show("VOCÊ DEVE SELECIONAR UMA FORMA DE PAGAMENTO")

        Else

            Dim dsjudante As DataTable
            Dim dtpacote As New DataTable
            Dim dtajudante As New DataTable
            Dim idproduto As Integer

            id_agenda = ""
            btnfinaliza.Visible = True
            Button1.Visible = True
            ' Empty amount boxes are set to 0, so later code that converts them finds a number
            ' instead of an empty string.
            If txttroco.Text = "" Then
                txttroco.Text = 0
            End If

            If valor1.Text = "" Then
                valor1.Text = 0
            End If
            If valor2.Text = "" Then
                valor2.Text = 0
            End If
            If valor3.Text = "" Then
                valor3.Text = 0
            End If
            If valor4.Text = "" Then
                valor4.Text = 0
            End If


            dtpacote.Clear()
            ' This is the validation pass. Cell 36 holds the helper, cell 37 the commission and
            ' cell 4 the product id. Any failing row shows a message and returns before any
            ' database write.
            For index As Integer = 0 To dgdgrade2.Rows.Count - 1
                ajudante = dgdgrade2.Rows(index).Cells.Item(36).Value
                comi = dgdgrade2.Rows(index).Cells.Item(37).Value
                idproduto = dgdgrade2.Rows(index).Cells.Item(4).Value
                var.Clear()
                dtpacote = banco.Consulta("Select * from produtos where idproduto = '" & idproduto & "' and pacote = 'TRUE' ")
                dtajudante = banco.Consulta("Select * from produtos where idproduto = '" & idproduto & "' and codigo='02' ")
                ' A package product may carry neither a helper commission nor a bill discount.
                If dtpacote.Rows.Count > 0 And comi <> Nothing Then
                    MessageBox.Show("Não é possível escolher ajudante em um Pacote", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                Else
                    If dtpacote.Rows.Count > 0 And lbldesc.Text > 0 Then
                        MessageBox.Show("Você não pode dar desconto em um Pacote. Faça operações separadas para dar desconto. Pacotes já possuem um preço diferenciado", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If

                End If
                If comi <> Nothing Then
                    ' Comma decimals are tested with a dot, e.g. "12,5" is checked as "12.5".
                    Dim result As Boolean = IsNumeric(comi.Replace(",", "."))
                    If result = False Then
                        MessageBox.Show("O campo Comissão deve conter só números", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If
                End If

                ' Helper and commission must be given together. "Selecione" is the list's
                ' no-choice value.
                If ajudante <> "" And ajudante <> "Selecione" And comi = Nothing Then
                    MessageBox.Show("O campo Comissão esta vazio. Preencha o campo para finalizar a agendamento", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                ElseIf ajudante = "Selecione" And comi <> Nothing Then
                    MessageBox.Show("O campo Comissão esta preenchido. Selecione um Ajudante", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                ElseIf ajudante = Nothing And comi <> Nothing Then
                    MessageBox.Show("O campo Comissão esta preenchido. Selecione um Ajudante", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If

                ' A helper is allowed only on products whose codigo is '02'.
                If dtajudante.Rows.Count = 0 And ajudante <> "" Then
                    If dtajudante.Rows.Count = 0 And ajudante <> "Selecione" Then
                        MessageBox.Show("Não é possível receber produto com ajudante selecionado", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        Exit Sub
                    End If
                End If
            Next

            dtpacote.Clear()


            Dim rec As Boolean
            For index As Integer = 0 To dgdgrade2.Rows.Count - 1
                rec = dgdgrade2.Rows(index).Cells.Item(11).Value
                If rec = Nothing Then
                    rec = False
                    Exit For
                Else
                    rec = True
                End If
            Next
            ' Only users whose finalagenda flag is 1 may finish. The check runs before any write.
            dsjudante = banco.Consulta("Select finalagenda from usuario where id = '" & Form1.idlog & "'")
            Dim registro As Integer

            registro = dsjudante.Rows(0).Item(0)

            If ((registro = 1)) Then

            Else

                MessageBox.Show("O usuário não tem permissão para Finalizar Agendamentos", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return

            End If

            ' A client marked as new ('S') is switched to 'N' when an appointment is finished.
            dsjudante = banco.Consulta("Select novo from clientes usuario where id = '" & EscapaTexto(txtagendamento.Text) & "'")

            If (dsjudante.Rows(0).Item(0).ToString = "S") Then
                sqlstring = "update clientes set novo ='N'  where id = '" & EscapaTexto(txtagendamento.Text) & "'"
                executarcomando(sqlstring)
            Else

            End If

            ' Every caixa row written by this click shares one relacao_agenda, one more than the
            ' latest caixa row's value, e.g. 41 becomes 42. An empty table or a null value starts
            ' at 1.
            dsjudante = banco.Consulta("select relacao_agenda from caixa order by idcaixa desc limit 1")
            Dim relacao_agenda As Integer

            If dsjudante.Rows.Count = 0 Then
                relacao_agenda = 1
            Else
                If IsDBNull(dsjudante.Rows(0).Item(0)) Then
                    relacao_agenda = 1
                Else
                    relacao_agenda = dsjudante.Rows(0).Item(0)
                    relacao_agenda = relacao_agenda + 1

                End If
            End If

            Dim cont As Single
            ' The array has three entries, so the loop below runs for indices 0 and 1 only. Index
            ' 0 is the gift card part from txtreceber, and index 1 is the remainder from
            ' txtgranafalta.
            Dim array() = {txtreceber.Text, txtgranafalta.Text, Nothing}


            txtreceber.Visible = True
            lblreceber.Visible = True
            If txtreceber.Text <> "" And txtgranafalta.Text <> "" Then
                cont = CSng(txtreceber.Text) + CSng(txtgranafalta.Text)

            Else

            End If

            Dim total = array.Length
            For indice As Integer = 0 To array.Length - 2
                ' With three entries this test is 1 > 1, which is false, so both rows take
                ' idagendamento from grid row 0.
                If array.Length - 2 > 1 Then
                    idagendamento = CInt(dgdgrade2.Item(0, indice).Value)

                Else
                    idagendamento = CInt(dgdgrade2.Item(0, 0).Value)
                End If

                subtotal = lblsub.Text
                desconto = lbldesc.Text

                precototal = lblgeral.Text

                datacaixa = CDate(dgdgrade2.Item(1, 0).Value)
                ' The gift card row stores the card's agenda id as controle and its own amount as
                ' both precototal and valor.
                If indice = 0 Then
                    tp = "GIFT CARD"
                    cartao = ""
                    controle = idagendacartao
                    valor = array(indice)
                    precototal = txtreceber.Text
                    datacaixa = CDate(dgdgrade2.Item(1, 0).Value)
                Else
                    ' The second row's type follows the radio buttons: RadioButton3 is DINHEIRO,
                    ' RadioButton5 is CHEQUE and RadioButton4 is CARTAO.
                    If RadioButton3.Checked = True Then
                        tp = "DINHEIRO"
                        cartao = ""
                        controle = ""

                    ElseIf RadioButton5.Checked = True Then

                        tp = "CHEQUE"
                        cartao = ""
                        controle = ""
                    ElseIf RadioButton4.Checked = True Then

                        tp = "CARTAO"


                        cartao = combocard.Text

                        controle = ""

                        Dim dtacartao As Date

                        dtacartao = datacaixa

                        Dim c

                        ' The remainder is split evenly over num3 instalments, e.g. 300 over 3
                        ' gives 100 each. One cartoespag row is written per instalment.
                        c = txtgranafalta.Text / CDbl(num3.Text)
                        For i = 0 To CDbl(num3.Text) - 1
                            ' Each instalment date is 30 days after the previous one, so the first
                            ' falls 30 days after the appointment date. With num3 hidden, every
                            ' row keeps the appointment date.
                            If num3.Visible = True Then
                                dtacartao = dtacartao.AddDays(30)
                            End If

                            sqlstring = "insert cartoespag " _
                           & "(" _
                           & "idagenda,            " _
                           & "nomecliente,      " _
                           & "idcliente,      " _
                           & "data,    " _
                           & "bandeira,    " _
                           & "valor,      " _
                           & "datacompra,      " _
                           & "numparcelas      " _
                           & "" _
                           & ") " _
                           & "values " _
                           & "(     " _
                           & "" _
                           & "'" & idagendamento & "'," _
                           & "'" & EscapaTexto(txtnome.Text) & "'," _
                           & "'" & EscapaTexto(txtcliente.Text) & "'," _
                           & "'" & Format((dtacartao), "yyyy-MM-dd") & "'," _
                           & "'" & EscapaTexto(cartao) & "'," _
                           & "'" & Replace(c, ",", ".") & "','" & Format(dgdgrade2.Item(1, 0).Value, "yyyy-MM-dd") & "','" & EscapaTexto(num3.Text) & "'" _
                           & ")"
                            executarcomando(sqlstring)

                        Next

                    End If
                    ' The second row stores the remainder from txtgranafalta as both valor and
                    ' precototal.
                    valor = array(indice)
                    precototal = txtgranafalta.Text

                    datacaixa = CDate(dgdgrade2.Item(1, 0).Value)

                End If

                ' Decimal commas become dots in the numeric values, and sessao is always written
                ' as 'False'.
                sqlstring = "insert caixa " _
                        & "(" _
                        & "idagendamento,            " _
                        & "subtotal,      " _
                        & "desconto,      " _
                        & "precototal,    " _
                        & "datacaixa,      " _
                        & "tp,      " _
                        & "cartao,      " _
                        & "controle,      " _
                        & "valor,      " _
                        & "relacao_agenda,  " _
                        & "sessao      " _
                        & "" _
                        & ") " _
                        & "values " _
                        & "(     " _
                        & "" _
                        & "'" & idagendamento & "'," _
                        & "'" & Replace(subtotal, ",", ".") & "'," _
                        & "'" & Replace(desconto, ",", ".") & "'," _
                        & "'" & Replace(precototal, ",", ".") & "','" & Format(datacaixa, "yyyy-MM-dd") & "','" & EscapaTexto(tp) & "','" & EscapaTexto(cartao) & "','" & EscapaTexto(controle) & "'" & ",'" & Replace(valor, ",", ".") & "','" & relacao_agenda & "','False')"
                executarcomando(sqlstring)
            Next

            ' These run only after both caixa rows exist.
            atualiza_agenda()
            apaga_itens()
            atualizaitens()


            If imp = True Then

                ' codigo must be set before grava_itens_cnf and the print, since both read it: the
                ' items are stored under it and the receipt prints it zero-padded. Print is called
                ' banco.qtdvias times.
                codigo = CInt(pega_num_cnf())
                grava_itens_cnf()
                For index1 As Integer = 0 To banco.qtdvias - 1 Step 1

                    PrintDocument.Print()

                Next
            End If
            panelpagamento.Visible = False

            ' The card found in Button4_Click_1 is matched again by the text still in TextBox1. It
            ' is then closed with a zero balance.
            sqlstring = " update giftcard set valor     = '0'," _
                        & "status     = 'False' where senhagerada   = '" & EscapaTexto(TextBox1.Text) & "' or numerocartao   = '" & EscapaTexto(TextBox1.Text) & "'"
            banco.EXECUTAR_COMANDO(sqlstring)

            ' The gift card form is reloaded before this form closes.
            giftcardform.giftcardform_Load(sender, e)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Does the same reset as Button7_Click, but hides the finishing panel instead of the payment
    ''' panel.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click

        ckbox1.Checked = True
        ckbox1.Enabled = True
        ckbox2.Enabled = True
        ckbox3.Enabled = True
        fidelidade.Enabled = True
        panelfinaliza.Visible = False
        btnfinaliza.Enabled = True
        Button1.Enabled = True
        EXCLUIR.Enabled = True
        ckbox1.Checked = True
    End Sub

End Class
