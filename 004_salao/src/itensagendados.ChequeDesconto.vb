' Handles the payment part of the itensagendados form. Three checkboxes choose the payment method:
' ckbox1 for cash, ckbox2 for card and ckbox3 for cheque. The code shows and places the amount
' fields for the chosen mix and splits the total across them. lblgeral holds the total (lblsub
' minus the discount in lbldesc) and drives the rest. A discount change rewrites lblgeral. That
' handler then copies the new total into txtreceber, and the txtreceber handler recomputes the
' change in txttroco. atualiza_agenda writes the caixa link and a log row for each grid row to
' MySQL.
Imports MySql.Data.MySqlClient
Partial Public Class itensagendados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only ckbox3's CheckedChanged reaches this, but it reads all three checkboxes. Each of the
    ''' eight check combinations has its own branch, and each branch fixes the visibility, text and
    ''' position of every payment control. A branch must hide whatever the other branches show, or
    ''' stale fields stay on screen.
    ''' </summary>
    Private Sub ckbox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbox3.CheckedChanged
        ' Cash only: txtreceber takes the amount handed over and txttroco shows the change beside
        ' it. All card, cheque and split fields are hidden and cleared.
        If ckbox1.Checked And ckbox2.Checked = False And ckbox3.Checked = False Then
            lblexpress.Visible = False
            lblexpress.Text = "Cheque R$:"
            lblexpress.Location = New System.Drawing.Point(554, 492)
            txtreceber.Visible = True
            lblreceber.Visible = True
            lblreceber.Text = "Dinheiro R$:"
            ' The received amount starts at the full total. Setting it raises
            ' txtreceber_TextChanged, which works out the change straight away.
            txtreceber.Text = lblgeral.Text
            txtreceber.Focus()
            nome1.Visible = False
            valor1.Visible = False
            nome2.Visible = False
            valor2.Visible = False
            nome3.Visible = False
            valor3.Visible = False
            nome4.Visible = False
            valor4.Visible = False
            ckbox4.Visible = False
            ckbox4.Checked = False
            cartao1.Visible = False
            cartao2.Visible = False
            ckbox5.Checked = False
            ckbox5.Visible = False
            ckgiftcard.Checked = False
            lbltroco.Visible = True
            lbltroco.Top = 505
            lbltroco.Left = 589
            txttroco.Visible = True
            txttroco.Top = 499
            txttroco.Left = 644
        ElseIf ckbox1.Checked = False And ckbox2.Checked = True And ckbox3.Checked = False Then
            lblexpress.Visible = False
            txtreceber.Visible = False
            lblreceber.Visible = False
            cartao1.Visible = True
            cartao2.Visible = False
            nome1.Text = "Cartão R$:"
            ckbox5.Checked = False
            ckbox5.Visible = False
            ' When ckbox4 is already shown and ticked, the second line (nome4/valor4) is kept as
            ' it is. The card fields are not reset, so values already typed survive.
            If ckbox4.Visible = True And ckbox4.Checked = True Then
                nome3.Visible = False
                valor3.Visible = False
                nome4.Visible = True
                valor4.Visible = True
                ckbox4.Visible = True
            Else
                ' Otherwise the card controls move back to their single-method spots on the right,
                ' since the card-plus-cheque branch shifts them left.
                cartao1.Location = New System.Drawing.Point(644, 455)
                valor1.Location = New System.Drawing.Point(644, 483)
                nome1.Location = New System.Drawing.Point(556, 492)
                num1.Location = New System.Drawing.Point(603, 456)
                np1.Location = New System.Drawing.Point(565, 458)

                cartao1.SelectedIndex = 0
                nome1.Visible = True
                valor1.Visible = True
                ' The card starts with the whole total, for example 85,00 when lblgeral shows
                ' 85,00.
                valor1.Text = lblgeral.Text

                nome2.Visible = False
                valor2.Visible = False
                nome3.Visible = False
                valor3.Visible = False
                valor3.Text = ""
                nome4.Visible = False
                valor4.Visible = True
                ' valor4 holds valor1 minus the total, worked out in lbldesc_TextChanged, so it
                ' starts at 0 when the card covers the total exactly.
                valor4.Text = 0
                ckbox4.Visible = True
            End If
        ElseIf ckbox1.Checked = False And ckbox2.Checked = False And ckbox3.Checked = True Then
            ' Cheque only: txtreceber is reused with a "Cheque R$:" caption, and it is prefilled
            ' with the total just as in the cash case.
            lbltroco.Left = 580
            txtreceber.Visible = True
            txtreceber.Text = lblgeral.Text
            lblreceber.Visible = True
            lblreceber.Text = "Cheque R$:"
            nome1.Visible = False
            valor1.Visible = False
            nome2.Visible = False
            valor2.Visible = False
            nome3.Visible = False
            valor3.Visible = False
            ckbox4.Visible = False
            ckbox4.Checked = False
            cartao1.Visible = False
            cartao2.Visible = False
            ckbox5.Visible = False
            fidelidade.Checked = False
        ElseIf ckbox1.Checked = False And ckbox2.Checked = False And ckbox3.Checked = False Then
            ' Nothing ticked: every amount field is hidden and emptied, so no old value carries
            ' into the next choice.
            lblexpress.Visible = False
            txtreceber.Visible = False
            lblreceber.Visible = False
            nome1.Visible = False
            valor1.Visible = False
            valor1.Text = ""
            nome2.Visible = False
            valor2.Visible = False
            valor2.Text = ""
            nome3.Visible = False
            valor3.Visible = False
            valor3.Text = ""
            nome4.Visible = False
            valor4.Visible = False
            valor4.Text = ""
            ckbox4.Visible = False
            ckbox4.Checked = False
            cartao1.Visible = False
            cartao2.Visible = False
            ckbox5.Checked = False
            ckbox5.Visible = False
            lbltroco.Visible = False
            txttroco.Visible = False
            txtreceber.Text = ""
        ElseIf ckbox1.Checked = True And ckbox2.Checked = True And ckbox3.Checked = False Then
            ' The total is split evenly between the two methods, and lblgeral must hold a number
            ' or this throws. 85.00 gives 42.50 and 42.50, but an odd cent such as 85.01 cannot
            ' split evenly, so the card share takes whatever the cash share leaves of the total.
            Dim vlcartao As Double = lblgeral.Text / 2
            ' The cash share goes in valor1 and the card share in valor2. valor2 stays editable so
            ' the operator can move the split.
            lblexpress.Visible = True
            lblexpress.Text = "Cartão R$:"
            txtreceber.Visible = False
            lblreceber.Visible = False
            txttroco.Visible = False
            lbltroco.Visible = True
            lbltroco.Top = 523
            txttroco.Text = ""
            nome1.Visible = True
            nome1.Text = "Dinheiro R$:"
            valor1.Visible = True
            valor1.Text = Format(vlcartao, "0.00")
            nome2.Visible = True
            nome2.Text = "Cartão R$:"
            valor2.Visible = True
            valor2.Text = Format(CDbl(lblgeral.Text) - CDbl(valor1.Text), "0.00")
            valor2.ReadOnly = False
            nome3.Visible = False
            valor3.Visible = False
            nome4.Visible = True
            valor4.Visible = True
            valor4.Text = ""
            ckgiftcard.Checked = False
            ckbox4.Visible = False
            cartao1.Visible = False
        ElseIf ckbox1.Checked = True And ckbox2.Checked = False And ckbox3.Checked = True Then
            ' Cash plus cheque uses the same half-and-remainder split, with the cheque share in
            ' valor2. A total of 120,00 gives 60,00 and 60,00.
            Dim vlcheque As Double = lblgeral.Text / 2
            lblexpress.Visible = True
            lblexpress.Text = "Cheque R$:"
            lblexpress.Left = 552
            txtreceber.Visible = False
            lblreceber.Visible = False
            txttroco.Visible = False
            lbltroco.Visible = True
            lbltroco.Top = 523
            lbltroco.Left = 582
            txttroco.Text = ""
            nome1.Visible = True
            valor1.Visible = True
            valor1.Text = Format(vlcheque, "0.00")
            nome1.Text = "Dinheiro R$:"
            nome2.Visible = True
            nome2.Text = "Cheque R$:"
            valor2.Visible = True
            valor2.Text = Format(CDbl(lblgeral.Text) - CDbl(valor1.Text), "0.00")
            valor2.ReadOnly = False
            nome3.Visible = False
            valor3.Visible = False
            nome4.Visible = True
            valor4.Visible = True
            ckbox4.Visible = False
            ckbox4.Checked = False
            ckbox5.Visible = False
            fidelidade.Checked = False
        ElseIf ckbox1.Checked = False And ckbox2.Checked = True And ckbox3.Checked = True Then
            ' Card plus cheque needs both the card picker and the cheque share, so the card
            ' controls move left to x=400 and the cheque field takes their usual spot.
            cartao1.SelectedIndex = 0
            cartao1.Location = New System.Drawing.Point(400, 455)
            valor1.Location = New System.Drawing.Point(400, 483)
            nome1.Location = New System.Drawing.Point(305, 492)
            num1.Location = New System.Drawing.Point(360, 456)
            np1.Location = New System.Drawing.Point(321, 458)

            ' The card share in valor1 is half the total, and the cheque share in valor2 is the
            ' rest, so the two always add up to lblgeral.
            Dim vlcartao As Double = lblgeral.Text / 2
            lblexpress.Visible = True
            lblexpress.Text = "Cheque R$:"
            txtreceber.Visible = False
            lblreceber.Visible = False
            cartao1.Visible = True
            cartao2.Visible = False
            nome1.Visible = True
            valor1.Visible = True
            valor1.Text = Format(vlcartao, "0.00")
            nome1.Text = "Cartão R$:"
            nome2.Visible = True
            nome2.Text = "Cheque R$:"
            valor2.Visible = True
            valor2.Text = Format(CDbl(lblgeral.Text) - CDbl(valor1.Text), "0.00")
            nome3.Visible = False
            valor3.Visible = False
            valor3.Text = ""
            valor4.Visible = True
            valor4.Text = 0
            ckbox4.Visible = False
            ckbox4.Checked = False
            cartao2.Visible = False
            ckbox5.Visible = False
            lbltroco.Visible = True
            lbltroco.Top = 523
            fidelidade.Checked = False
        ElseIf ckbox1.Checked = True And ckbox2.Checked = True And ckbox3.Checked = True Then
            ' All three ticked is refused. Setting ckbox3.Checked to False raises this handler
            ' again. At that point ckbox2 has already been cleared, so the cash-only branch lays
            ' out the form before ReadOnly is turned off.
            ckbox4.Checked = False
            MessageBox.Show("Você so pode selecionar duas formas de pagamento")
            fidelidade.Checked = False
            ckbox1.Checked = True
            ckbox2.Checked = False
            ckbox3.Checked = False
            txtreceber.ReadOnly = False
        End If

    End Sub
    ''' <summary>
    ''' Ticking opens the lancacheque form with the caixa id and client name copied in. Unticking
    ''' clears its grid and closes it.
    ''' </summary>
    Private Sub ckbox5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbox5.CheckedChanged
        If ckbox5.Checked = True Then
            lancacheque.txtcaixa.Text = txtid.Text
            lancacheque.txtnome.Text = txtnome.Text

            lancacheque.Show()
        Else
            lancacheque.gradecheque.DataSource = Nothing
            lancacheque.Close()
        End If

    End Sub

    ''' <summary>
    ''' Links every row of dgdgrade2 to the latest caixa row and logs each one as finished. The grid
    ''' and the caixa table must each have at least one row, or the indexing on the next lines
    ''' throws.
    ''' </summary>
    Public Sub atualiza_agenda()
        Dim dtcaixa As New DataTable
        Dim i As Integer
        Dim data2 As Date
        Dim idcaixa As Integer
        Dim idagendamento As Integer
        Dim sqlagenda As String
        ' The date comes from column 1 of the first grid row only, and that one date is written to
        ' every row.
        data2 = dgdgrade2.Item(1, 0).Value
        ' The newest caixa row, found by the highest idcaixa, supplies the relacao_agenda value
        ' stored as each agenda row's relacao_caixa.
        dtcaixa = banco.Consulta("select relacao_agenda from caixa order by idcaixa desc limit 1")
        idcaixa = dtcaixa.Rows(0).Item(0)
        For i = 0 To dgdgrade2.Rows.Count - 1
            idagendamento = dgdgrade2.Item(0, i).Value
            Dim caixafila As String = dgdgrade2.Item(15, i).Value
            ' Column 0 of each grid row is the agenda id to update. data1 is written as
            ' yyyy/MM/dd.
            sqlagenda = "update agenda set relacao_caixa = '" & idcaixa & "',data1='" & Format(data2, "yyyy/MM/dd") & "' where idagenda = " & idagendamento & ""
            banco.EXECUTAR_COMANDO(sqlagenda)
            ' The log insert sits in its own Try with an empty Catch, so a failed insert is
            ' skipped and the loop carries on. The agenda update above it is not covered.
            Try
                ' Each log row stores today's date, the client, the OS number and barcode joined
                ' by "/", the Form1 manipulator name and the agenda id. Text values go through
                ' MySqlHelper.EscapeString.
                sqlstring = "insert into logfinalizado " & _
                    "(data  , " & _
                    "cliente        , " & _
                    "os        , " & _
                    "nomemanipulador        , " & _
                    "idagendamento        " & _
                    ") values        ('" + Format(Date.Now, "yyyy-MM-dd") + "','" + MySqlHelper.EscapeString(txtnome.Text) + "','" + MySqlHelper.EscapeString(txtos.Text) + "/" & MySqlHelper.EscapeString(txtbarra.Text) & "','" + MySqlHelper.EscapeString(Form1.nomemanipulador) + "','" & idagendamento & "')"
                executarcomando(sqlstring)
            Catch
            End Try

        Next

    End Sub

    Private Sub valor3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles valor3.KeyPress
        ' The keystroke is dropped whenever sonumeros returns True for it.
        e.Handled = sonumeros(e.KeyChar)
    End Sub
    Private Sub valor4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles valor4.KeyPress
        ' Same key filter as valor3, applied to valor4.
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    Private Sub txtreceber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtreceber.KeyPress
        ' A typed period becomes a comma, so the received amount is always entered with a comma
        ' decimal mark.
        If e.KeyChar = "."c Then e.KeyChar = ","c
    End Sub

    ''' <summary>
    ''' Works out the change from the received amount, and in gift card mode decides whether more
    ''' payment is due. Any conversion error lands in the Catch, which empties txtreceber; that
    ''' raises this handler again and hides the change fields.
    ''' </summary>
    Private Sub txtreceber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtreceber.TextChanged
        Dim v As Object
        Try
            ' v holds the discount. It becomes a Double only when lbldesc has text. An empty
            ' discount is rewritten as 0,00, and v stays as text for this pass.
            v = lbldesc.Text
            If lbldesc.Text <> "" Then
                v = CDbl(v)
            Else
                lbldesc.Text = Format(CDbl("0.00"), "0.00")
            End If
            If txtreceber.Text = "" Or lblgeral.Text = "" Then
                lbltroco.Visible = False
                txttroco.Visible = False
            Else
                ' The change fields only appear when the received amount is greater than v.
                If txtreceber.Text > v Then
                    lbltroco.Visible = True
                    lbltroco.Top = 505
                    lbltroco.Left = 589
                    txttroco.Visible = True
                    txttroco.Top = 499
                    txttroco.Left = 644
                    ' The change is received minus total: 100,00 received on an 85,00 total gives
                    ' 15,00.
                    txttroco.Text = Format(CDbl(txtreceber.Text - lblgeral.Text), "0.00")
                    txttroco.Text = txttroco.Text

                    ' In gift card mode the payment checkboxes are locked, so the method cannot
                    ' change partway through.
                    If CDbl(txttroco.Text) <= CDbl(txtreceber.Text) And ckgiftcard.Checked = True Then
                        ckbox1.Checked = False
                        ckbox1.Enabled = False
                        ckbox2.Enabled = False
                        ckbox3.Enabled = False
                        fidelidade.Enabled = False
                        ' txtgranafalta is the amount still owed: total minus received. 60,00 on
                        ' an 85,00 total leaves 25,00, which opens panelpagamento and freezes the
                        ' amount fields.
                        txtgranafalta.Text = Format(CDbl(lblgeral.Text - txtreceber.Text), "0.00")
                        If txtgranafalta.Text > 0 Then
                            panelpagamento.Visible = True
                            txttroco.ReadOnly = True
                            txtreceber.ReadOnly = True
                            lbldesc.ReadOnly = True
                        Else
                            ' With nothing owed, the finishing panel opens. A negative balance, as
                            ' when 100,00 is received on 85,00, also shows the 15,00 change as
                            ' gift card credit in labelgift.
                            panelfinaliza.Visible = True
                            If txtgranafalta.Text = 0 Then

                            Else
                                giftrestante.Visible = True
                                labelgift.Visible = True
                                labelgift.Text = txttroco.Text
                            End If
                        End If
                        ' The main finish and delete buttons stay off while the gift card panels
                        ' handle the rest.
                        btnfinaliza.Enabled = False
                        Button1.Enabled = False
                        EXCLUIR.Enabled = False
                    End If
                End If
            End If
        Catch ex As Exception
            txtreceber.Text = ""
            txtreceber.Focus()
        End Try
    End Sub
    ''' <summary>
    ''' Runs whenever the total changes, for example after a discount.
    ''' </summary>
    Private Sub lblgeral_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblgeral.TextChanged
        If txtreceber.Visible = True And txtreceber.Text <> "" And lblgeral.Text <> "" Then
            ' The change is worked out from the old received amount first. Then txtreceber is
            ' reset to the new total, which raises txtreceber_TextChanged again with the new
            ' figures.
            txttroco.Text = Format(CDbl(txtreceber.Text) - CDbl(lblgeral.Text), "0.00")
            txtreceber.Text = lblgeral.Text
        End If
        ' The fidelidade handler runs again so it sees the new total.
        If fidelidade.Checked = True Then
            fidelidade_CheckedChanged(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the total when the discount field loses focus. lblsub 100,00 minus lbldesc 15,00
    ''' gives lblgeral 85,00, which starts the lblgeral handler chain.
    ''' </summary>
    Private Sub lbldesc_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbldesc.LostFocus
        Try
            If lbldesc.Text = "" Then
                lbldesc.Text = Format(lbldesc.Text, "0.00")
            ElseIf lbldesc.Text = 0 Then
                lbldesc.Text = Format(lbldesc.Text, "0.00")
            End If
            lblgeral.Text = Format(CDbl(lblsub.Text - lbldesc.Text), "0.00")
        Catch
            ' Text that is not numeric fails the subtraction and lands here. Only the discount's
            ' formatting is rewritten; lblgeral is left unchanged.
            lbldesc.Text = Format(lbldesc.Text, "0.00")
        End Try

    End Sub

    ''' <summary>
    ''' An empty or zero discount changes nothing. Text that is not numeric throws on the zero
    ''' comparison, is reformatted in the Catch, and then still goes through the reset below.
    ''' </summary>
    Private Sub lbldesc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbldesc.TextChanged
        Try
            If lbldesc.Text = "" Then
                Exit Sub
            ElseIf lbldesc.Text = 0 Then
                Exit Sub
            End If
        Catch
            lbldesc.Text = Format(lbldesc.Text, "0.00")
        End Try
        ' Any real discount clears every payment choice and fidelidade, so the split amounts must
        ' be chosen again against the new total. Unticking ckbox3 raises its handler, which hides
        ' the fields.
        If ckbox1.Checked = True Then
            ckbox1.Checked = False
        End If
        If ckbox2.Checked = True Then
            ckbox2.Checked = False
        End If
        If ckbox3.Checked = True Then
            ckbox3.Checked = False
        End If
        If fidelidade.Checked = True Then
            fidelidade.Checked = False
        End If
        ' When the verificainicio flag is set, cash is ticked again once and the flag is cleared,
        ' so later discount edits leave every method unticked.
        If verificainicio = True Then
            ckbox1.Checked = True
            verificainicio = False
        End If

        ' The total is rebuilt as subtotal minus discount. A failed conversion beeps and shows a
        ' message instead of changing lblgeral.
        Try
            If lblsub.Text <> "" And lbldesc.Text <> "" Then
                lblgeral.Text = Format(CDbl(lblsub.Text - lbldesc.Text), "0.00")
            End If
        Catch
            Beep(1000, 500)
            MessageBox.Show("Existe um erro na inserção de valores")
        End Try
        ' For two-method mixes, valor4 gets the sum of both shares minus the total. 42,50 plus
        ' 42,50 on 85,00 gives 0, and a positive result means overpayment. Blank shares count as
        ' 0. CSng uses single precision here.
        If ckbox1.Checked = True And ckbox2.Checked = True And ckbox3.Checked = False Then
            If valor1.Text = "" Then
                valor1.Text = 0
            End If
            If valor2.Text = "" Then
                valor2.Text = 0
            End If
            valor4.Text = CSng(valor1.Text) + CSng(valor2.Text) - CSng(lblgeral.Text)
        ElseIf ckbox1.Checked = False And ckbox2.Checked = True And ckbox3.Checked = False Then
            ' Card only: valor2 is added in only when ckbox4 is ticked. Otherwise valor4 is just
            ' the card amount minus the total.
            If ckbox4.Checked = True Then
                If valor1.Text = "" Then
                    valor1.Text = 0
                End If
                If valor2.Text = "" Then
                    valor2.Text = 0
                End If
                valor4.Text = CSng(valor1.Text) + CSng(valor2.Text) - CSng(lblgeral.Text)
            Else
                If valor1.Text = "" Then
                    valor1.Text = 0
                End If
                valor4.Text = CSng(valor1.Text) - CSng(lblgeral.Text)
            End If
        ElseIf ckbox2.Checked = True And ckbox3.Checked = True And ckbox1.Checked = False Then
            If valor1.Text = "" Then
                valor1.Text = 0
            End If
            If valor2.Text = "" Then
                valor2.Text = 0
            End If
            valor4.Text = CSng(valor1.Text) + CSng(valor2.Text) - CSng(lblgeral.Text)
        ElseIf ckbox1.Checked = True And ckbox3.Checked = True And ckbox2.Checked = False Then
            If valor1.Text = "" Then
                valor1.Text = 0
            End If
            If valor2.Text = "" Then
                valor2.Text = 0
            End If
            valor4.Text = CSng(valor1.Text) + CSng(valor2.Text) - CSng(lblgeral.Text)

        End If
    End Sub



    ''' <summary>
    ''' A numeric discount is rewritten with two decimals in the current culture's format. Text that
    ''' is not numeric is left as typed.
    ''' </summary>
    Private Sub lbldesc_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbldesc.Validated
        If (lbldesc.Text <> "" Or lbldesc.Text <> Nothing) And IsNumeric(lbldesc.Text) Then
            lbldesc.Text = Format(CDbl(lbldesc.Text), "0.00")
        End If
    End Sub

    Private Sub txtreceber_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtreceber.Validated
        If txtreceber.Text <> "" Or txtreceber.Text <> Nothing Then
        End If

    End Sub

    ''' <summary>
    ''' Formats valor1 when it is empty or zero. Or evaluates both sides, so empty text reaches the
    ''' "= 0" comparison and throws. The Catch applies the same formatting, so both paths give the
    ''' same result.
    ''' </summary>
    Private Sub valor1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles valor1.LostFocus
        Try
            If valor1.Text = "" Or valor1.Text = 0 Then
                valor1.Text = Format(valor1.Text, "0.00")
            End If
        Catch
            valor1.Text = Format(valor1.Text, "0.00")
        End Try
    End Sub
End Class
