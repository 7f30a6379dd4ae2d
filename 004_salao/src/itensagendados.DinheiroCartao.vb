' Rearranges the payment-entry controls of the form whenever the first or second of three payment
' checkboxes changes. The three boxes are labelled in code as cash ("Dinheiro"), card ("Cartão")
' and check ("Cheque"), and "faturado" is a further option. Each handler walks an ElseIf chain
' over the current combination of boxes, and the first matching branch wins. That branch shows,
' hides, moves and fills labels and text boxes. A single method shows the total from lblgeral in
' txtreceber, or in valor1 for card. Two methods split that total between valor1 and valor2. Both
' handlers write the same controls, and they set Checked on other boxes. Changing Checked raises
' that box's CheckedChanged event, so the handlers can run inside one another.
Partial Public Class itensagendados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The form's last state is never saved, so every branch resets the controls of the layouts it
    ''' does not use, for example hiding ckbox4 and ckbox5 or clearing valor3. Without these resets,
    ''' controls from the previous layout would stay on screen.
    ''' </summary>
    Private Sub ckbox1_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles ckbox1.CheckedChanged
        ' Cash only: the whole total is copied into txtreceber, and every split-payment control is
        ' hidden. If ckbox4 was ticked and these lines untick it, its own CheckedChanged handler
        ' runs in the middle of this branch.
        If ckbox1.Checked = True And ckbox2.Checked = False And ckbox3.Checked = False Then
            lblexpress.Visible = False
            txtreceber.Visible = True
            lblreceber.Visible = True
            lblreceber.Text = "Dinheiro R$:"
            txtreceber.Text = lblgeral.Text
            ' Puts txtreceber and its label at the right-hand column, x 644 and x 546. The split
            ' branches move the card controls to the left, and this puts the single-method layout
            ' back.
            txtreceber.Top = 460
            txtreceber.Left = 644
            lblreceber.Top = 470
            lblreceber.Left = 546
            nome1.Visible = False
            valor1.Visible = False
            nome2.Visible = False
            valor2.Visible = False
            nome3.Visible = False
            valor3.Visible = False
            lblexpress.Visible = False
            nome4.Visible = False
            valor4.Visible = False
            ckbox4.Visible = False
            ckbox4.Checked = False
            ckgiftcard.Checked = False
            cartao1.Visible = False
            cartao2.Visible = False
            ckbox5.Checked = False
            ckbox5.Visible = False
            fidelidade.Checked = False

        ElseIf ckbox1.Checked = False And ckbox2.Checked = True And ckbox3.Checked = False Then
            ' Card only: the amount goes through the card controls (cartao1, nome1, valor1) and
            ' not through txtreceber.
            lblexpress.Visible = False
            txtreceber.Visible = False
            lblreceber.Visible = False
            cartao1.Visible = True
            cartao2.Visible = False
            nome1.Text = "Cartão R$:"
            ckbox5.Checked = False
            ckbox5.Visible = False
            ' If ckbox4 is already shown and ticked, the card layout stays where it is, and only
            ' the nome3/valor3 and nome4/valor4 rows are switched. Otherwise the single-card
            ' layout is built from scratch.
            If ckbox4.Visible = True And ckbox4.Checked = True Then
                nome3.Visible = False
                valor3.Visible = False
                nome4.Visible = True
                valor4.Visible = True
                ckbox4.Visible = True
            Else
                ' Moves cartao1, valor1, nome1, num1 and np1 back to the right-hand column. These
                ' are the same controls that the split branches move left to x 400, 305, 360 and
                ' 321.
                cartao1.Location = New Point(644, 455)
                valor1.Location = New Point(644, 483)
                nome1.Location = New Point(558, 492)
                nome1.Visible = True
                num1.Location = New Point(603, 456)
                np1.Location = New Point(565, 458)
                valor1.Visible = True
                ' For a single card payment, valor1 receives the full total exactly as the text in
                ' lblgeral, with no formatting.
                valor1.Text = lblgeral.Text
                nome2.Visible = False
                valor2.Visible = False
                nome3.Visible = False
                valor3.Visible = False
                valor3.Text = ""
                nome4.Visible = False
                valor4.Visible = True
                ckbox4.Visible = True
            End If
        ElseIf ckbox1.Checked = False And ckbox2.Checked = False And ckbox3.Checked = True Then
            ' Check only: the same layout as cash only, with the label changed to "Cheque R$:".
            ' The change label is hidden, and valor4 is reset to "0" (the integer 0 becomes the
            ' string "0").
            txtreceber.Visible = True
            lblreceber.Visible = True
            lblreceber.Text = "Cheque R$:"
            txtreceber.Text = lblgeral.Text
            lblexpress.Visible = False
            ckcortesia.Checked = False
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
            valor4.Visible = False
            valor4.Text = 0
            lbltroco.Visible = False
        ElseIf ckbox1.Checked = False And ckbox2.Checked = False And ckbox3.Checked = False And faturado.Checked = False Then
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
            ' Clears txtreceber and moves it back to its default position. The next single-method
            ' branch then starts from the same place.
            txtreceber.Text = ""
            txtreceber.Top = 460
            txtreceber.Left = 644
            lblreceber.Top = 465
            lblreceber.Left = 546

        ElseIf ckbox1.Checked = True And ckbox2.Checked = True And ckbox3.Checked = False Then
            ' Cash plus card. "metade" is declared without a type, and the division turns the text
            ' of lblgeral into a Double. Text that is empty or not a number raises an error here,
            ' before any control is changed.
            Dim metade
            metade = lblgeral.Text / 2
            ' The card controls move to the left column at x 400, so cash (valor1) and card
            ' (valor2) can sit side by side, with lblexpress labelling the right-hand card amount.
            cartao1.Location = New Point(400, 455)
            valor1.Location = New Point(400, 483)
            nome1.Location = New Point(305, 492)
            num1.Location = New Point(360, 456)
            np1.Location = New Point(321, 458)
            lblexpress.Visible = True
            lblexpress.Text = "Cartão R$:"
            lblexpress.Location = New Point(558, 490)
            txtreceber.Visible = False
            lblreceber.Visible = False
            txttroco.Visible = False
            lbltroco.Visible = True
            txttroco.Text = ""
            lbltroco.Top = 523
            nome1.Visible = True
            nome1.Text = "Dinheiro R$:"
            valor1.Visible = True
            ' The first field gets the rounded half and the second what it leaves of the total, so
            ' 100.01 gives 50.01 and 50.00.
            valor1.Text = Format(metade, "0.00")
            nome2.Visible = True
            nome2.Text = "Cartão R$:"
            valor2.Visible = True
            ' The second amount is worked out from the text already formatted in valor1, not from
            ' metade. A total of 75 gives 37.5, so valor1 shows "37.50" and valor2 shows 75 −
            ' 37.50 = "37.50".
            valor2.Text = Format(CDbl(lblgeral.Text) - CDbl(valor1.Text), "0.00")
            ' The second amount stays editable, so the user can move money between the two methods
            ' after the even split.
            valor2.ReadOnly = False
            nome3.Visible = False
            valor3.Visible = False
            nome4.Visible = True
            valor4.Visible = True
            valor4.Text = 0
            ckbox4.Checked = False
            ckbox4.Visible = False
            ckcortesia.Checked = False
            cartao1.Visible = False
            ' The split layout uses cartao2, not cartao1, for the card number.
            cartao2.Visible = True
            fidelidade.Checked = False

        ElseIf ckbox1.Checked = True And ckbox3.Checked = True And ckbox2.Checked = False Then
            ' Cash plus check: the same halving as cash plus card, but no card controls are shown.
            ' Unlike the card splits, this branch leaves valor2.ReadOnly unchanged.
            Dim metade
            metade = lblgeral.Text / 2
            lblexpress.Visible = True
            lblexpress.Text = "Cheque R$:"
            txtreceber.Visible = False
            lblreceber.Visible = False
            txttroco.Visible = False
            lbltroco.Visible = True
            lbltroco.Top = 525
            lbltroco.Left = 582
            lblexpress.Left = 552
            ckcortesia.Checked = False
            txttroco.Text = ""
            nome1.Visible = True
            valor1.Visible = True
            valor1.Text = Format(metade, "0.00")
            nome1.Text = "Dinheiro R$:"
            nome2.Visible = True
            nome2.Text = "Cheque R$:"
            valor2.Visible = True
            ' Parsing valor1.Text with CDbl depends on Format having produced text that the
            ' current culture can read back. This holds because both calls use the same culture.
            valor2.Text = Format(CDbl(lblgeral.Text) - CDbl(valor1.Text), "0.00")
            nome3.Visible = False
            valor3.Visible = False
            nome4.Visible = True
            valor4.Visible = True
            valor4.Text = 0
            ckbox4.Visible = False
            ckbox4.Checked = False
            ckbox5.Visible = False
            fidelidade.Checked = False

        ElseIf ckbox2.Checked = True And ckbox3.Checked = True And ckbox1.Checked = False Then
            ' Card plus check: card takes the rounded half in valor1, and check takes the
            ' remainder in valor2. cartao1 is shown and cartao2 is hidden.
            Dim metade
            metade = lblgeral.Text / 2
            ckcortesia.Checked = False
            lblexpress.Visible = True
            lblexpress.Text = "Cheque R$:"
            txtreceber.Visible = False
            lblreceber.Visible = False
            cartao1.Visible = True
            cartao2.Visible = False
            nome1.Visible = True
            valor1.Visible = True
            valor1.Text = Format(metade, "0.00")
            nome1.Text = "Cartão R$:"
            nome2.Visible = True
            nome2.Text = "Cheque R$:"
            valor2.Visible = True
            valor2.Text = Format(CDbl(lblgeral.Text) - CDbl(valor1.Text), "0.00")
            valor2.ReadOnly = False
            nome3.Visible = False
            valor3.Visible = False
            valor3.Text = ""
            nome4.Visible = False
            valor4.Visible = True
            valor4.Text = 0
            ckbox4.Visible = False
            ckbox4.Checked = False
            cartao2.Visible = False
            ckbox5.Visible = False
            ' Shows the change label and moves it down to y 523, while txttroco stays hidden.
            lbltroco.Visible = True
            lbltroco.Top = 523
            txttroco.Visible = False

        ElseIf ckbox1.Checked = True And ckbox2.Checked = True And ckbox3.Checked = True Then
            ' All three ticked: this branch falls back to cash only. Each assignment that changes
            ' a box fires that box's handler in turn.
            ckbox4.Checked = False
            ' Unticking ckbox2 runs ckbox2_CheckedChanged while ckbox3 is still ticked. That
            ' handler therefore lays out cash plus check before ckbox3 is cleared on the next
            ' line.
            ckbox2.Checked = False
            ckbox3.Checked = False
            MessageBox.Show("Você so pode selecionar duas formas de pagamento")
            fidelidade.Checked = False
            ' ckbox1 is already ticked when this branch runs, so this assignment changes nothing
            ' and raises no event.
            ckbox1.Checked = True
            txtreceber.ReadOnly = False
            ckcortesia.Checked = False

        ElseIf ckbox1.Checked = False And ckbox2.Checked = False And ckbox3.Checked = False And faturado.Checked = True Then
            ' Faturado with no method ticked: the single-amount layout of cash only, labelled
            ' "Faturado R$:", with the full total in txtreceber.
            lblexpress.Visible = False
            txtreceber.Visible = True
            lblreceber.Visible = True
            lblreceber.Text = "Faturado R$:"
            txtreceber.Text = lblgeral.Text
            txtreceber.Top = 460
            txtreceber.Left = 644
            lblreceber.Top = 470
            lblreceber.Left = 546
            nome1.Visible = False
            valor1.Visible = False
            nome2.Visible = False
            valor2.Visible = False
            nome3.Visible = False
            valor3.Visible = False
            lblexpress.Visible = False
            nome4.Visible = False
            valor4.Visible = False
            ckbox4.Visible = False
            ckbox4.Checked = False
            ckgiftcard.Checked = False
            cartao1.Visible = False
            cartao2.Visible = False
            ckbox5.Checked = False
            ckbox5.Visible = False
            fidelidade.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Handles the same combinations as the ckbox1 handler in the same order, with a few
    ''' differences. Cash only also shows and resets the change box txttroco, and the nothing-ticked
    ''' branch does not check faturado.
    ''' </summary>
    Private Sub ckbox2_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles ckbox2.CheckedChanged
        ' checa is set twice in a row, so only the text of valor4 remains in it after these two
        ' lines.
        checa = txttroco.Text
        checa = valor4.Text
        ' Cash only: the total goes into txtreceber, the change box appears below it at y 499, and
        ' focus moves to txtreceber so the received amount can be typed in.
        If ckbox1.Checked = True And ckbox2.Checked = False And ckbox3.Checked = False Then
            lblexpress.Visible = False
            txtreceber.Visible = True
            lblreceber.Visible = True
            lblreceber.Text = "Dinheiro R$:"
            txtreceber.Text = lblgeral.Text
            lbltroco.Visible = True
            lbltroco.Top = 505
            lbltroco.Left = 589
            txttroco.Visible = True
            txttroco.Top = 499
            txttroco.Left = 644
            txtreceber.Top = 460
            txtreceber.Left = 644
            txtreceber.Focus()
            lbltroco.Visible = True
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
            ckgiftcard.Checked = False
            ckbox5.Visible = False
            fidelidade.Checked = False
            ' Resets valor4 and txttroco to "0" after hiding them, so code that reads them later
            ' gets a number rather than leftover text.
            valor4.Text = 0
            txttroco.Text = 0

        ElseIf ckbox1.Checked = False And ckbox2.Checked = True And ckbox3.Checked = False Then
            ' Card only: the change label stays visible, but txttroco is hidden and set to "0",
            ' because a card payment gives no change.
            txttroco.Visible = False
            lbltroco.Visible = True
            txttroco.Top = 499
            txttroco.Left = 644
            lbltroco.Top = 503
            lbltroco.Left = 585
            txttroco.Text = 0
            txtreceber.Visible = False
            lblreceber.Visible = False
            cartao1.Visible = True
            cartao2.Visible = False
            nome1.Text = "Cartão R$:"
            ckbox5.Checked = False
            ckbox5.Visible = False
            fidelidade.Checked = False
            ' Same test as in the ckbox1 handler. If ckbox4 is shown and ticked, the existing
            ' layout is kept and only valor4 is reset to "0".
            If ckbox4.Visible = True And ckbox4.Checked = True Then
                nome3.Visible = False
                valor3.Visible = False
                nome4.Visible = True
                valor4.Visible = True
                ckbox4.Visible = True
                valor4.Text = 0
            Else
                lblexpress.Visible = False
                txtreceber.Visible = False
                lblreceber.Visible = False
                cartao1.Visible = True
                cartao1.Location = New Point(644, 455)
                num1.Location = New Point(603, 456)
                np1.Location = New Point(565, 458)
                cartao2.Visible = False
                nome1.Text = "Cartão R$:"
                nome1.Location = New Point(562, 492)
                ckbox5.Checked = False
                ckbox5.Visible = False
                nome1.Visible = True
                valor1.Visible = True
                valor1.Location = New Point(644, 483)
                ' The full total goes into valor1 as card amount, and nome4/valor4 and ckbox4 are
                ' shown beside it.
                valor1.Text = lblgeral.Text
                nome2.Visible = False
                valor2.Visible = False
                nome3.Visible = False
                valor3.Visible = False
                valor3.Text = ""
                nome4.Visible = True
                valor4.Visible = True
                valor4.Text = 0
                ckbox4.Visible = True
                lbltroco.Top = 523
            End If

        ElseIf ckbox1.Checked = False And ckbox2.Checked = False And ckbox3.Checked = True Then
            ' Check only: mirrors the check-only branch of the ckbox1 handler, and also sets the
            ' positions of the receive and change labels explicitly.
            txtreceber.Visible = True
            txtreceber.Text = lblgeral.Text
            txtreceber.Top = 460
            txtreceber.Left = 644
            lblreceber.Top = 465
            lblreceber.Left = 546
            lbltroco.Top = 503
            lbltroco.Left = 613
            lblreceber.Visible = True
            lblreceber.Text = "Cheque R$:"
            lblexpress.Visible = False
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
            txttroco.Visible = False
            txttroco.Text = 0
            valor4.Visible = False
            lbltroco.Visible = False

        ElseIf ckbox1.Checked = False And ckbox2.Checked = False And ckbox3.Checked = False Then
            ' Nothing ticked: this branch has no faturado test, so unticking card with nothing
            ' else ticked always comes here, whatever the state of faturado.
            Dim metade
            cartao1.Location = New Point(400, 455)
            valor1.Location = New Point(400, 483)
            nome1.Location = New Point(305, 492)
            num1.Location = New Point(360, 456)
            np1.Location = New Point(321, 458)
            ' The halves are still written into valor1 and valor2 even though both stay hidden. So
            ' lblgeral must hold a number even when nothing is selected, or this division fails.
            metade = lblgeral.Text / 2
            txtreceber.Visible = False
            lblreceber.Visible = False
            nome1.Visible = False
            valor1.Visible = False
            valor1.Text = Format(metade, "0.00")
            nome2.Visible = False
            valor2.Visible = False
            ' Same split as in the visible branches: with a total of 75, both hidden fields end up
            ' holding "37.50".
            valor2.Text = Format(CDbl(lblgeral.Text) - CDbl(valor1.Text), "0.00")
            valor2.ReadOnly = False
            nome3.Visible = False
            valor3.Visible = False
            valor3.Text = ""
            nome4.Visible = False
            valor4.Visible = False
            valor4.Text = 0
            ckbox4.Visible = False
            ckbox4.Checked = False
            cartao1.Visible = False
            cartao2.Visible = False
            ckbox5.Checked = False
            ckbox5.Visible = False
            lbltroco.Visible = False
            lbltroco.Top = 523
            txttroco.Visible = False
            txtreceber.Text = ""

        ElseIf ckbox1.Checked = True And ckbox2.Checked = True And ckbox3.Checked = False Then
            ' Cash plus card: the same as the ckbox1 version, but lblexpress goes to x 562 and
            ' nome1 is pinned at x 305. These positions match the right-column label spot used by
            ' the single-card layout.
            Dim metade
            metade = lblgeral.Text / 2
            cartao1.Location = New Point(400, 455)
            valor1.Location = New Point(400, 483)
            nome1.Location = New Point(305, 492)
            num1.Location = New Point(360, 456)
            np1.Location = New Point(321, 458)
            lblexpress.Visible = True
            lblexpress.Text = "Cartão R$:"
            lblexpress.Location = New Point(562, 492)
            lblexpress.Visible = True
            txtreceber.Visible = False
            lblreceber.Visible = False
            txttroco.Visible = False
            lbltroco.Left = 582
            lbltroco.Visible = True
            lbltroco.Top = 523
            txttroco.Text = ""
            nome1.Visible = True
            nome1.Text = "Dinheiro R$:"
            ' Sets Left after Location has already set x 305, so the value stays the same even if
            ' the line above is changed.
            nome1.Left = 305
            valor1.Visible = True
            valor1.Text = Format(metade, "0.00")
            nome2.Visible = True
            nome2.Text = "Cartão R$:"
            valor2.Visible = True
            valor2.Text = Format(CDbl(lblgeral.Text) - CDbl(valor1.Text), "0.00")
            valor2.ReadOnly = False
            nome3.Visible = False
            valor3.Visible = False
            nome4.Visible = True
            valor4.Visible = True
            valor4.Text = 0
            ckbox4.Checked = False
            ckbox4.Visible = False
            cartao1.Visible = False
            cartao2.Visible = True
            fidelidade.Checked = False

        ElseIf ckbox1.Checked = True And ckbox3.Checked = True And ckbox2.Checked = False Then
            ' Cash plus check: unlike the ckbox1 version, this branch does not reset fidelidade or
            ' valor4.Text, and it shows ckbox5 rather than hiding it.
            Dim metade
            metade = lblgeral.Text / 2
            lblexpress.Visible = True
            lblexpress.Text = "Cheque R$:"
            txtreceber.Visible = False
            lblreceber.Visible = False
            txttroco.Visible = False
            lbltroco.Visible = True
            lbltroco.Top = 523
            txttroco.Text = 0
            nome1.Visible = True
            valor1.Visible = True
            valor1.Text = Format(metade, "0.00")
            nome1.Text = "Dinheiro R$:"
            nome2.Visible = True
            nome2.Text = "Cheque R$:"
            valor2.Visible = True
            valor2.Text = Format(CDbl(lblgeral.Text) - CDbl(valor1.Text), "0.00")
            nome3.Visible = False
            valor3.Visible = False
            nome4.Visible = True
            valor4.Visible = True
            ckbox4.Visible = False
            ckbox4.Checked = False
            ' ckbox5 is shown here, so how it looks in cash plus check depends on which of the two
            ' handlers built the layout.
            ckbox5.Visible = True

        ElseIf ckbox2.Checked = True And ckbox3.Checked = True And ckbox1.Checked = False Then
            ' Card plus check: reached when card is ticked while check is already ticked.
            Dim metade
            metade = lblgeral.Text / 2
            lblexpress.Visible = True
            lblexpress.Text = "Cheque R$:"
            lblexpress.Left = 552
            txtreceber.Visible = False
            lblreceber.Visible = False
            cartao1.Visible = True
            cartao2.Visible = False
            nome1.Visible = True
            valor1.Visible = True
            valor1.Text = Format(metade, "0.00")
            nome1.Text = "Cartão R$:"
            ' Moves nome1 to x 310, five pixels right of the 305 used in the cash-plus-card
            ' branches.
            nome1.Left = 310
            nome2.Visible = True
            nome2.Text = "Cheque R$:"
            valor2.Visible = True
            valor2.Text = Format(CDbl(lblgeral.Text) - CDbl(valor1.Text), "0.00")
            valor2.ReadOnly = False
            nome3.Visible = False
            valor3.Visible = False
            valor3.Text = ""
            nome4.Visible = False
            valor4.Visible = True
            valor4.Text = 0
            ckbox4.Visible = False
            ckbox4.Checked = False
            cartao2.Visible = False
            ' ckbox5 becomes visible, but its Checked state is left as it was.
            ckbox5.Visible = True
            lbltroco.Visible = True
            lbltroco.Top = 523
            lbltroco.Left = 582
            txttroco.Top = 523
            txttroco.Left = 644
            txttroco.Visible = False
            fidelidade.Checked = False

        ElseIf ckbox1.Checked = True And ckbox2.Checked = True And ckbox3.Checked = True Then
            ' All three ticked: the warning is shown before any box is unticked. The following
            ' assignments then re-enter this handler and fire the ckbox3 handler.
            ckbox4.Checked = False
            MessageBox.Show("Você so pode selecionar duas formas de pagamento")
            ' This assignment changes ckbox2, so this handler runs again. It then sees cash and
            ' check both ticked and builds the cash-plus-check layout, before ckbox3 is unticked
            ' on the next line.
            ckbox2.Checked = False
            ckbox3.Checked = False
            fidelidade.Checked = False
            ckbox1.Checked = True
            txtreceber.ReadOnly = False
        End If
    End Sub

End Class
