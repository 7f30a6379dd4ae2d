' Runs a filter panel on this form. Button5 resets the view and opens Panel1 with four disabled
' combo boxes. Each of four check boxes enables its own combo box and moves a shared counter, val.
' picfoto and the three action buttons turn on only while val exceeds 2. Clicking Label1 closes
' the panel by clearing the check boxes and then re-enables the buttons.
Partial Public Class movimentofidelidade
    Inherits System.Windows.Forms.Form

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click

        ' Resets the shown total to a zero amount in reais and clears the client text box.
        total.Text = "R$ 0,00"
        txtcli.Text = ""


        vis1.Visible = False
        vis11.Visible = False
        vis2.Visible = False
        vis22.Visible = False

        picaditivo.Visible = False

        picempresa.Visible = False
        picoperadora.Visible = False
        piccidade.Visible = False

        picprofissional.Visible = False
        picservico.Visible = False
        picprodutos.Visible = False
        piccliente.Visible = False

        cboperadora.Visible = False
        combocidade.Visible = False
        cbopro.Visible = False
        cbopro.Visible = False
        comboprodutos.Visible = False
        cbtipoentrada.Visible = False
        ComboBox1.Visible = False
        cbempresa.Visible = False
        combocidade.Visible = False
        cboperadora.Visible = False
        cbempresa.Visible = False

        ' The action buttons start disabled here; the check box handlers turn them on once enough
        ' filters are ticked.
        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False

        ' The panel's combo boxes are shown but disabled, so each becomes usable only after its
        ' check box is ticked.
        Panel1.Visible = True
        combopro.Visible = True
        comboopera.Visible = True
        comboempresa.Visible = True
        comboservico.Visible = True

        combopro.Enabled = False
        comboopera.Enabled = False
        comboempresa.Enabled = False
        comboservico.Enabled = False

    End Sub


    Private Sub cpro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpro.CheckedChanged

        ' Ticking adds one to val and unticking subtracts one, so val moves with the number of
        ' ticked filter boxes.
        If cpro.Checked = True Then
            val = val + 1
            combopro.Enabled = True
        Else
            val = val - 1
            combopro.Enabled = False
            ' Unticking restores the placeholder text, so no old selection stays in the disabled
            ' combo.
            combopro.Text = "Selecione"
        End If


        ' The test is strictly greater than 2. With val at 2 the buttons stay off, and ticking
        ' another box makes val 3, which shows picfoto and enables all three buttons.
        If val > 2 Then
            picfoto.Visible = True
            Button1.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
        Else
            picfoto.Visible = False
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
        End If
    End Sub

    Private Sub copera_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copera.CheckedChanged

        If copera.Checked = True Then
            val = val + 1
            comboopera.Enabled = True
        Else
            val = val - 1
            comboopera.Enabled = False
            comboopera.Text = "Selecione"
        End If

        If val > 2 Then
            picfoto.Visible = True
            Button1.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
        Else
            picfoto.Visible = False
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
        End If
    End Sub

    Private Sub cempresa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cempresa.CheckedChanged
        If cempresa.Checked = True Then
            val = val + 1
            comboempresa.Enabled = True
        Else
            val = val - 1
            comboempresa.Enabled = False
            comboempresa.Text = "Selecione"
        End If

        If val > 2 Then
            picfoto.Visible = True
            Button1.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
        Else
            picfoto.Visible = False
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This box toggles comboservico. The four handlers differ only in which check box and combo
    ''' box they pair.
    ''' </summary>
    Private Sub ccidade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ccidade.CheckedChanged
        If ccidade.Checked = True Then
            val = val + 1
            comboservico.Enabled = True
        Else
            val = val - 1
            comboservico.Enabled = False
            comboservico.Text = "Selecione"
        End If

        If val > 2 Then
            picfoto.Visible = True
            Button1.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
        Else
            picfoto.Visible = False
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
        End If
    End Sub

    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs) Handles Label1.Click
        picfoto.Visible = False
        Panel1.Visible = False

        ' Setting Checked to False raises CheckedChanged only for boxes that were ticked. So val
        ' drops once per ticked box, and those handlers reset their combos and disable the
        ' buttons.
        cpro.Checked = False
        copera.Checked = False
        cempresa.Checked = False
        ccidade.Checked = False

        ' This comes after the unchecking so that it overrides the handlers' disabling. The
        ' buttons end enabled even though val is now below the threshold.
        Button1.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True

    End Sub
End Class
