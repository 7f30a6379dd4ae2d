' Form for adding or editing an aesthetic record ("ficha") and its dated entries. The public valor
' string picks the mode, and the Load handler and both buttons branch on it, so the caller must
' set it before the form loads. The save and delete handlers copy control values into one shared
' ClsFichaEstetica, call one of its persistence methods, then call display routines on the
' fichaestetica form and usually close this form. Hidden text boxes carry the record and entry
' ids.
Imports MySql.Data.MySqlClient


Public Class marcacaoficha
    ''' <summary>
    ''' Mode selector compared against "insercao", "novaficha" and "edicao". Any other value takes
    ''' the last branch of btnfinaliza_Click, and Button5 treats every value except "edicao" as a
    ''' whole-record delete.
    ''' </summary>
    Public valor As String
    ''' <summary>
    ''' One instance is reused for every click, so a property set in one branch keeps its value for
    ''' later calls.
    ''' </summary>
    Private ficha As New ClsFichaEstetica

    ''' <summary>
    ''' A database exception shows the connection message; any other exception, including CInt
    ''' on an empty hidden id box, shows its own message. Nothing after the failing step runs.
    ''' </summary>
    Public Sub btnfinaliza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfinaliza.Click

        Try

            ' Adds an entry to the existing record whose id is in txtidevolucao. After saving, it
            ' calls mostradetalhe_evolucao and then maiornumero on fichaestetica, in that order.
            If valor = "insercao" Then
                ficha.M_idevolucao = CInt(txtidevolucao.Text)
                ficha.M_data = datapic.Value
                ficha.M_numero = txtnumero.Text
                ficha.M_observacoes = txtobservacoes.Text
                ficha.M_traproposto = txttraproposto.Text
                ficha.gravar_item()
                fichaestetica.mostradetalhe_evolucao()
                fichaestetica.maiornumero()
                txtobservacoes.Text = ""
                txttraproposto.Text = ""
                Me.Close()
            ElseIf valor = "novaficha" Then

                ' Only an exactly empty name is rejected, so a name of spaces passes. Exit Sub
                ' leaves the form open for correction.
                If txtnomeevolucao.Text = "" Then
                    MessageBox.Show("Você precisa inserir um nome para a ficha de Ordem de Serviço")
                    txtnomeevolucao.Focus()
                    Exit Sub
                End If

                ficha.M_data = datapic.Value
                ficha.M_nomeevolucao = txtnomeevolucao.Text
                ' Both ids are written as 0. Only the names come from lblnomepro and lblpaciente.
                ficha.M_idprofissional = 0
                ficha.M_nomeprofissional = lblnomepro.Text
                ficha.M_idpaciente = 0
                ficha.M_nomepaciente = lblpaciente.Text
                ficha.M_os = txtnumos.Text
                ficha.gravar_evolucaoestetica()
                fichaestetica.mostraevolucao()
                Me.Close()

            ElseIf valor = "edicao" Then
                ' Both hidden ids must hold integers. If CInt fails, the general Catch shows the
                ' message before anything is saved.
                ficha.M_iditensevolucao = CInt(txtiditensevolucao.Text)
                ficha.M_idevolucao = CInt(txtidevolucao.Text)
                ficha.M_data = datapic.Value
                ficha.M_numero = txtnumero.Text
                ficha.M_observacoes = txtobservacoes.Text
                ficha.M_traproposto = txttraproposto.Text
                ficha.alterar_itens()
                fichaestetica.mostradetalhe_evolucao()
                Me.Close()
            Else

                ' Saves exactly as edicao does, but calls no fichaestetica routine and leaves the
                ' form open.
                ficha.M_iditensevolucao = CInt(txtiditensevolucao.Text)
                ficha.M_idevolucao = CInt(txtidevolucao.Text)
                ficha.M_data = datapic.Value
                ficha.M_numero = txtnumero.Text
                ficha.M_observacoes = txtobservacoes.Text
                ficha.M_traproposto = txttraproposto.Text
                ficha.alterar_itens()

            End If

        Catch ex As MySqlException
            MessageBox.Show("Houve um problema na conexão. Tente novamente.")
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try


    End Sub

    ''' <summary>
    ''' Unlike btnfinaliza_Click, this handler has no Try block, so an exception from CInt or a
    ''' delete call leaves the handler uncaught. Answering No does nothing.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If valor = "edicao" Then

            If MessageBox.Show("DESEJA EXCLUIR A ANOTAÇÃO?", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ficha.M_iditensevolucao = CInt(txtiditensevolucao.Text)
                ficha.deletar_sessao()
                fichaestetica.mostradetalhe_evolucao()
                Me.Close()
            End If

        Else

            If MessageBox.Show("DESEJA EXCLUIR A FICHA E SEUS ITENS?", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ficha.M_idevolucao = CInt(txtidevolucao.Text)
                ficha.deletar_evolucao()
                ' Setting an empty string first makes the next assignment a real change, so the
                ' box's TextChanged event fires even when the id equals the current text.
                priconsulta.txtidcliente.Text = ""
                priconsulta.txtidcliente.Text = txtidcliente.Text
                fichaestetica.mostraevolucao()
                Me.Close()

            End If
        End If

    End Sub

    Private Sub marcacaoficha_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtnumero.SelectionStart = 0
        ' In novaficha mode the entry fields and the delete button are hidden and the decorative
        ' labels are shown. lblenfeite copies lblpaciente only once, at load time. Every other
        ' mode shows the entry fields again and hides the decorations.
        If valor = "novaficha" Then


            Label30.Visible = False
            lblpaciente.Visible = False
            Label3.Visible = False
            txtnumero.Visible = False
            Label4.Visible = False
            txtobservacoes.Visible = False
            Label5.Visible = False
            txttraproposto.Visible = False
            Button5.Visible = False
            lblstatus.Text = "Inserir nova Ficha de O.S "
            PictureBox1.Visible = True
            lblenfeite.Text = lblpaciente.Text
            lblenfeite.Visible = True
            lblnomeenfeite.Visible = True

        Else

            Label30.Visible = True
            lblpaciente.Visible = True
            PictureBox1.Visible = False
            lblenfeite.Text = ""
            lblenfeite.Visible = False
            lblnomeenfeite.Visible = False
            Label3.Visible = True
            txtnumero.Visible = True
            Label4.Visible = True
            txtobservacoes.Visible = True
            Label5.Visible = True
            txttraproposto.Visible = True
            Button5.Visible = True

        End If


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' origem2 is assigned only after Show has been called.
        Frmpro.Show()
        Frmpro.origem2 = "ficha"
    End Sub

    Private Sub txttraproposto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttraproposto.TextChanged

    End Sub

    Private Sub txtnomeevolucao_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtnomeevolucao.TextChanged
        ' Mirrors the typed name into lblnomeenfeite as the user types.
        lblnomeenfeite.Text = txtnomeevolucao.Text
    End Sub

    Private Sub txtnumero_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub

    Private Sub txtnumero_Layout(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles txtnumero.Layout
        ' Uppercases the text whenever the control lays itself out. The SelectedIndexChanged
        ' handler below does the same when a list item is picked.
        txtnumero.Text = txtnumero.Text.ToUpper
    End Sub

    Private Sub txtnumero_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtnumero.SelectedIndexChanged
        txtnumero.Text = txtnumero.Text.ToUpper
    End Sub

End Class
