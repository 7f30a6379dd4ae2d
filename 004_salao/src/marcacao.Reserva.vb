' Handles events on the marcacao form: reserving a professional's time with no client, cancelling
' a single-item appointment, filling the new-client panel from pasted text, and small input rules
' on several fields. The handlers share state through form-level fields set here, such as
' horaescolhida, horafinal, variacao, numeroagendamento, smsenviar, gravaempresa and vemdela.
' btnreserva_Click hides the client and service controls, and either btngravares_Click or
' btnreservacancela_Click must run afterwards to show them again. Several handlers hand off to
' txtdesc_LostFocus, Button1_Click or agenda_Load, so one piece of logic serves many triggers.
Imports MySql.Data.MySqlClient
Imports System.Media
Imports System.Windows.Forms

Partial Public Class marcacao
    Inherits System.Windows.Forms.Form

    Private Sub btngravares_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngravares.Click
        Dim horanova As Integer
        Try

            ' The time is built from the two combos, e.g. "09" and "30" give "09:30". The CDate
            ' call below throws on text that is not a valid time, and the Catch at the end turns
            ' that into the generic failure message.
            horaescolhida = (hora.Text & ":" & minuto.Text)
            Dim numerohora As String = Format(horaescolhida, "HH:mm")
            numerohora = CDate(numerohora)


            ' The duration must be in time form (for example "01:30"), or CDate throws before
            ' anything is written.
            horafinal = (CDate(cbduracao.Text))
            variacao = horaescolhida


            ' The professional and the date are both checked before any write, so a rejected click
            ' leaves the database untouched.
            If txtfuncionario.Text = "" Then
                MessageBox.Show("SELECIONE O PROFISSIONAL")
                lbldesc.Focus()
            Else

                ' Both sides pass through short date strings, so only the day is compared: any
                ' time today is accepted, and yesterday is refused.
                If CDate(dataescolha.Value.Date.ToShortDateString) < CDate(Date.Now.ToShortDateString) Then

                    MessageBox.Show("Você deve marcar na Data Atual ou nas datas futuras", "Data Atrasada", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    dataescolha.Focus()
                Else

                    horanova = Date.Now.Hour

                    ' The three writes run in this order. The value returned by
                    ' mostrar_ultimo_agendamento after the reservation is stored is the one passed
                    ' to gravar_horaagenda.
                    gravar_reserva()
                    numeroagendamento = mostrar_ultimo_agendamento()
                    gravar_horaagenda(numeroagendamento)
                    ' From here on, the controls btnreserva_Click hid are shown again and the
                    ' reservation-only controls are hidden, returning the screen to normal
                    ' scheduling.
                    lblcliente.Text = ""
                    txtcliente.Text = ""
                    lblpreco.Visible() = True
                    lbldesc.Visible() = True
                    lblcliente.Visible() = True
                    cbduracao.Visible() = False
                    btnok.Visible = True
                    txtcliente.Visible = True
                    Button1.Visible = True
                    txtdesc.Visible = True
                    Button2.Visible = True
                    tipo.Visible = False
                    txtqtd.Visible = True
                    lblest.Visible = True
                    lblsub.Visible = True
                    fundonew.Visible = False
                    btnnovo.Enabled = True
                    fundoplus.Visible = False
                    txtfuncionario.Visible = True
                    Button3.Visible = True
                    dataescolha.Visible = True
                    hora.Visible() = True
                    minuto.Visible() = True


                    ' btnreserva was disabled while the reservation was open; it is enabled again
                    ' only after a successful write.
                    btnreserva.Enabled = True
                    btnreservacancela.Visible = False
                    btngravares.Visible = False
                    btnfinaliza.Visible = True
                    Button5.Visible = True
                    Total.Visible = True
                    lblgeral.Visible = True
                    cksms.Visible = True
                    apagar()
                End If


            End If
        Catch
            ' Every exception, from a bad time or from the database, ends here with the same
            ' message. The restore steps above are skipped, so the screen stays in reservation
            ' mode.
            MessageBox.Show("NÃO FOI POSSÍVEL GRAVAR A RESERVA")
        End Try


    End Sub

    Private Sub dataescolha_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dataescolha.ValueChanged
        ' With brasil checked, a date change does nothing at all.
        If brasil.Checked = True Then
            Exit Sub
        End If
        If status = False And ckporto.Checked = False Then

            ' With no client chosen and the import panel closed, the service fields are emptied
            ' and the client search opens, so a date cannot be set before a client.
            If txtcliente.Text = "" And Panel1.Visible = False Then
                txtdesc.Text = ""
                lbldesc.Text = ""
                lblsub.Text = ""

                lblpreco.Text = ""
                lblest.Text = ""

                txtqtd.Text = 0
                txtcliente.Focus()
                MessageBox.Show("VOCÊ DEVE SELECIONAR PRIMEIRAMENTE O CLIENTE E A DATA")
                Button1_Click(sender, e)
            End If
            ' With a client and a service already on screen, the service code's LostFocus logic
            ' runs again with the new date in place.
            If txtcliente.Text <> "" And txtdesc.Text <> "" Then
                txtdesc_LostFocus(sender, e)
            End If
        End If


    End Sub

    Private Sub hora_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hora.SelectedIndexChanged
        ' A time change reruns the same LostFocus logic, but only once both a service and a
        ' professional are filled in.
        If txtdesc.Text <> "" And txtfuncionario.Text <> "" Then
            txtdesc_LostFocus(sender, e)
        End If

    End Sub

    Private Sub minuto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles minuto.SelectedIndexChanged
        If txtdesc.Text <> "" And txtfuncionario.Text <> "" Then
            txtdesc_LostFocus(sender, e)
        End If

    End Sub
    Public Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The logged user's cancela flag decides the whole handler; only the value 1 allows
        ' cancelling.
        var = banco.Consulta("Select cancela from usuario where id = '" & idlog & "'")
        If var.Rows(0)(0) = 1 Then


            ' Only an appointment with exactly one grid row can be cancelled here; with several
            ' rows the user must remove items one at a time.
            If dgdgrade.Rows.Count > 1 Then
                MessageBox.Show("Você não pode remover um agendamento com mais de 1 item. Remova primeiramente o Item clicando em cima do Item na grade de agendamentos.")
            ElseIf dgdgrade.Rows.Count = 1 Then
                devolver_estoque()
                ' The count is checked again after devolver_estoque, before the current row is
                ' read for the total.
                If dgdgrade.Rows.Count >= 1 Then


                    ' The row's value in column 7 is taken off the running total, e.g. 150 minus
                    ' 50 shows "R$ 100.00" (decimal sign per culture).
                    lblgeral.Text = Format(CSng(lblgeral.Text) - CSng(dgdgrade.CurrentRow.Cells(7).Value), "R$ 0.00")

                End If

                deletar_agenda()
                ' The cancelling user and the row id from column 10 are set on m before
                ' alterarcancelamento runs.
                m.M_canceladopor = removedor

                m.M_id = dgdgrade.CurrentRow.Cells(10).Value
                m.alterarcancelamento()

                ' The row is removed only after all of its cells have been read, because the lines
                ' above use CurrentRow.
                dgdgrade.Rows.Remove(dgdgrade.CurrentRow)

                estoque = 0
                txtdesc.Text = ""

            Else

                ' An empty grid means nothing is left to cancel, so the whole screen is reset and
                ' reloaded through agenda_Load.
                lbldesc.Text = ""
                lblgeral.Text = Format(lblgeral.Text, "0.00")
                lblfuncionario.Text = ""
                lblcliente.Text = ""
                txtcliente.Text = ""
                txtdesc.Text = ""
                lbldesc.Text = ""
                txtfuncionario.Text = ""
                dgdgrade.Rows.Clear()
                util.Limpar_tela(Me)
                var.Clear()
                agenda_Load(sender, e)
                txtcliente.Focus()

            End If
        Else
            MessageBox.Show("Você não tem permissão para cancelar agendamento. Chame o supervisor")
        End If
    End Sub

    Private Sub cksms_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cksms.CheckedChanged
        If cksms.Checked = True Then
            ' smsenviar mirrors the box, so any change to Checked, including the forced one in
            ' cksms_Click, updates it.
            smsenviar = True
        Else
            smsenviar = False
        End If

    End Sub

    Private Sub cksms_Click(sender As Object, e As EventArgs) Handles cksms.Click

        ' Without Form1.sms_liberacao the box is unchecked and disabled. The uncheck fires
        ' CheckedChanged, which sets smsenviar to False.
        If Form1.sms_liberacao Then
        Else
            MessageBox.Show("Você não tem este serviço. Para solicitar ligue para 11-5555-0123")
            cksms.Checked = False
            cksms.Enabled = False
        End If

    End Sub
    Private Sub txtfone_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtfone.KeyPress

        ' sonumeros decides whether to swallow the key: a True result cancels it.
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    Private Sub txtnome_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtnome.KeyPress

        ' A typed lowercase letter is inserted as uppercase at the caret, and Handled stops the
        ' original letter, so the name is always typed in capitals.
        If Char.IsLower(e.KeyChar) Then
            txtnome.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If

    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        ' The two radio buttons show exactly one of the two phone labels.
        If RadioButton1.Checked Then
            labelresidencia.Visible = False
            labelcelular.Visible = True
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then
            labelcelular.Visible = False
            labelresidencia.Visible = True
        End If
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label3_TextChanged(sender As Object, e As EventArgs)
        ' Clears the same service fields that dataescolha_ValueChanged clears when no client is
        ' set.
        txtdesc.Text = ""
        lbldesc.Text = ""
        lblsub.Text = ""

        lblpreco.Text = ""
        lblest.Text = ""
        txtqtd.Text = 0
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim resposta As DialogResult
        ' The client search is run only on Yes.
        resposta = MessageBox.Show("ESTE CLIENTE POSSUI AGENDAMENTO(SO) EM ABERTO. DESEJA VISUALIZAR O(S) AGENDAMENTO(S) EM ABERTO?", "SELECIONE", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If resposta = Windows.Forms.DialogResult.Yes Then
            ' estatus and idcliente are set on relagenda before it is shown and before its search
            ' button code runs.
            relagenda.estatus = 1
            relagenda.idcliente = txtcliente.Text
            relagenda.Show()
            relagenda.nao.Checked = True
            relagenda.btnpes_Click(sender, e)

        Else

        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Hides pic2 once and stops the timer, so each start shows the picture for one interval.
        pic2.Visible = False
        Timer1.Stop()

    End Sub

    Private Sub txtnumos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnumos.GotFocus

    End Sub

    Private Sub txtnumos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnumos.LostFocus
        txtnumos.Text = txtnumos.Text.ToUpper()

    End Sub

    Private Sub txtnumos_QueryAccessibilityHelp(ByVal sender As Object, ByVal e As System.Windows.Forms.QueryAccessibilityHelpEventArgs) Handles txtnumos.QueryAccessibilityHelp

    End Sub

    Private Sub txtnumos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtnumos.TextChanged
        Dim startNo As Integer
        ' Setting Text moves the caret to the start, so its position is saved and put back after
        ' the uppercase.
        startNo = txtnumos.SelectionStart

        txtnumos.Text = UCase(txtnumos.Text)


        txtnumos.SelectionStart = startNo
        Dim search As String = "/"
        ' InStr is 1-based and returns 0 when there is no match, so any position above 0 means a
        ' slash was typed.
        Dim comp As Integer = InStr(txtnumos.Text, search)
        If comp > 0 Then
            MessageBox.Show("Você não pode colocar o caracter barra  neste campo.")
            Dim num As Integer = verifica_num_os()
            ' A slash replaces the whole field with the next OS number padded to ten digits, e.g.
            ' 42 becomes "0000000042".
            txtnumos.Text = num.ToString.PadLeft(10, "0")
        End If
        ' In Retorno mode an empty field switches the screen to search: client entry is locked,
        ' and btnok becomes a search button.
        If retgarantia.Checked = True Then
            If txtnumos.Text = "" Then
                txtcliente.Enabled = False
                Button1.Enabled = False

                cbnumos.Visible = False
                cbnumos.Text = ""
                txtnumos.Visible = True
                btnok.Text = "Pesquisar"
            End If

        End If
    End Sub
    Function RemoveAcentos(ByVal texto As String) As String
        ' The two strings pair by position, and both hold 69 characters, so every accented letter
        ' has one plain letter at the same index. For example "Ação" becomes "Acao".
        Dim comAcentos As String = "ŠŒŽšœžŸ¥µÀÁÂÃÄÅÆÇÈÉÊËÌÍÎÏÐÑÒÓÔÕÖØÙÚÛÜÝßàáâãäåæçèéêëìíîïðñòóôõöøùúûüýÿ"
        Dim semAcento As String = "SOZsozYYuAAAAAAACEEEEIIIIDNOOOOOOUUUUYsaaaaaaaceeeeiiiionoooooouuuuyy"
        For i As Integer = 0 To comAcentos.Length - 1
            texto = Replace(texto, CStr(comAcentos(i)), CStr(semAcento(i)))
        Next
        Return texto
    End Function

    ''' <summary>
    ''' Reserva: switches the screen to reserving a time of the professional with no client. The
    ''' duration goes in cbduracao; RESERVAR (btngravares) stores it and CANCELAR
    ''' (btnreservacancela) goes back, both undoing these changes.
    ''' </summary>
    Private Sub btnreserva_Click(sender As Object, e As EventArgs) Handles btnreserva.Click
        lblpreco.Visible = False
        lbldesc.Visible = False
        lblcliente.Visible = False
        txtcliente.Visible = False
        Button1.Visible = False
        txtdesc.Visible = False
        Button2.Visible = False
        txtqtd.Visible = False
        lblest.Visible = False
        lblsub.Visible = False
        btnok.Visible = False
        btnnovo.Enabled = False
        btnfinaliza.Visible = False
        Button5.Visible = False
        Total.Visible = False
        lblgeral.Visible = False
        cksms.Visible = False
        fundoplus.Visible = True
        cbduracao.Visible = True
        btngravares.Visible = True
        btnreservacancela.Visible = True
        ' Disabling btnreserva keeps the mode from being entered twice; btngravares_Click and
        ' btnreservacancela_Click re-enable it.
        btnreserva.Enabled = False
        ' Above fundoplus, as in the designer's order: under Mono the picture shown late comes up on top of them.
        For Each c As Control In New Control() {txtfuncionario, Button3, lblfuncionario, dataescolha, hora, Label5, minuto, Label2, cbduracao, btngravares, btnreservacancela} : c.BringToFront() : Next
    End Sub

    ''' <summary>
    ''' Shows and hides the same controls that btnreserva_Click changed, in reverse. Nothing is
    ''' written, and cbduracao keeps its text.
    ''' </summary>
    Private Sub btnreservacancela_Click(sender As Object, e As EventArgs) Handles btnreservacancela.Click
        lblpreco.Visible = True
        lbldesc.Visible = True
        lblcliente.Visible = True
        txtcliente.Visible = True
        Button1.Visible = True
        txtdesc.Visible = True
        Button2.Visible = True
        txtqtd.Visible = True
        lblest.Visible = True
        lblsub.Visible = True
        btnok.Visible = True
        btnnovo.Enabled = True
        btnfinaliza.Visible = True
        Button5.Visible = True
        Total.Visible = True
        lblgeral.Visible = True
        cksms.Visible = True
        fundoplus.Visible = False
        cbduracao.Visible = False
        btngravares.Visible = False
        btnreservacancela.Visible = False
        btnreserva.Enabled = True
    End Sub

    ''' <summary>
    ''' Visualizar / Gravar OS on the new-client panel: registers the client (gravanewcli).
    ''' </summary>
    Private Sub btngrava_Click(sender As Object, e As EventArgs) Handles btngrava.Click
        gravanewcli()
    End Sub

    ''' <summary>
    ''' The search button beside the professional of the new-client panel (Frmpro hands the choice
    ''' back to idprofioutros and profioutros).
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Frmpro.Show()
        Frmpro.origem2 = "marcacao_outros"
    End Sub

    ''' <summary>
    ''' The search button beside the other services' code: frmpesquisaproduto hands the service
    ''' picked back into idservoutros, whose LostFocus code fills in the rest.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        frmpesquisaproduto.tela = 1
        frmpesquisaproduto.origem = "marcacao_outros"
        frmpesquisaproduto.Show()
    End Sub

    ''' <summary>
    ''' Importar opens the import panel (Panel1); its Cancela closes it and Limpa empties the text.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Panel1.Visible = True
        Panel1.BringToFront()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Panel1.Visible = False
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        txtimport.Text = ""
    End Sub

    ''' <summary>
    ''' Importar: the text pasted in txtimport (after ostextocima, the OS text, when the source
    ''' checked above uses it), one "LABEL: value" a line, fills the new-client panel that btnnovo
    ''' opens: CLIENTE, TELEFONE, ENDERECO, BAIRRO, ESTADO (a name in full becomes its UF through
    ''' consultauf), CIDADE and SERVICO. The service picked in cbprod and the company in
    ''' cbempresaimporta come along.
    ''' </summary>
    Private Sub btnprocessa_Click(sender As Object, e As EventArgs) Handles btnprocessa.Click
        ' Blank or whitespace-only text stops the import before any field is touched.
        If txtimport.Text.Trim = "" Then
            MessageBox.Show("Cole no campo o texto a importar")
            txtimport.Focus()
            Exit Sub
        End If
        Dim texto As String = txtimport.Text
        ' The OS text goes first. When a label appears in both texts, the later line overwrites
        ' the earlier one, so the pasted text wins.
        If ostextocima.Enabled Then texto = ostextocima.Text & vbLf & texto
        Dim campos As New Dictionary(Of String, String)
        ' Lines split on LF alone. A trailing CR from CRLF text is removed by the Trim on the
        ' value.
        For Each linha As String In Split(texto, vbLf)
            Dim p As Integer = linha.IndexOf(":")
            ' Only the first colon splits the line, so "ENDERECO: Rua A: 10" keeps "Rua A: 10". A
            ' line with no colon, or one starting with a colon, is skipped, and labels are
            ' compared in capitals.
            If p > 0 Then campos(linha.Substring(0, p).Trim.ToUpper) = linha.Substring(p + 1).Trim
        Next
        ' A label missing from the text yields "", so its field is emptied rather than left as it
        ' was.
        Dim valor = Function(rotulo As String) If(campos.ContainsKey(rotulo), campos(rotulo), "")
        ' Button4_Click runs before any field is filled, so the values below are written after
        ' whatever it sets.
        Button4_Click(sender, e)
        txtnome.Text = valor("CLIENTE")
        txtfone.Text = valor("TELEFONE")
        txtenderecooutros.Text = valor("ENDERECO")
        txtbairrooutros.Text = valor("BAIRRO")
        ' consultauf gets the state in capitals. When it returns Nothing, the text as typed is
        ' kept.
        txtuf.Text = If(consultauf(valor("ESTADO").ToUpper), valor("ESTADO"))
        txtcidade.Text = valor("CIDADE")
        txtdescricaooutros.Text = valor("SERVICO")
        ' Index 0 of cbprod and of cbempresaimporta counts as no choice.
        If cbprod.SelectedIndex > 0 AndAlso cbprod.SelectedValue IsNot Nothing Then
            idservoutros.Text = cbprod.SelectedValue.ToString
            txtservicooutros.Text = cbprod.Text
        End If
        If cbempresaimporta.Visible And cbempresaimporta.SelectedIndex > 0 Then cbempresaoutros.Text = cbempresaimporta.Text
        Panel1.Visible = False
    End Sub

    ''' <summary>
    ''' The state of the new-client panel fills its city list from Form1.cidades, as typed or picked.
    ''' </summary>
    Private Sub txtuf_LostFocus(sender As Object, e As EventArgs) Handles txtuf.LostFocus
        txtuf_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub txtuf_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtuf.SelectedIndexChanged
        ' Quotes are doubled so that a state name containing an apostrophe cannot break the
        ' DataTable filter expression.
        Dim rows() As DataRow = Form1.cidades.Select("uf='" & txtuf.Text.Replace("'", "''") & "'")
        txtcidade.Items.Clear()
        For Each r As DataRow In rows
            ' The fourth column of the cities table holds the name, as in carrega_cidades.
            txtcidade.Items.Add(r(3))
        Next
        ' The first city found is picked. With no match, the list is empty and the city text is
        ' left as it was.
        If txtcidade.Items.Count <> 0 Then txtcidade.Text = txtcidade.Items(0).ToString
    End Sub

    ''' <summary>
    ''' A company typed into cbempresa that is not on its list is stored with the next OS.
    ''' </summary>
    Private Sub cbempresa_LostFocus(sender As Object, e As EventArgs) Handles cbempresa.LostFocus
        ' FindStringExact ignores case, so "loja x" typed while "LOJA X" is listed leaves
        ' gravaempresa False.
        gravaempresa = cbempresa.Text.Trim <> "" AndAlso cbempresa.FindStringExact(cbempresa.Text) = -1
    End Sub

    Private Sub grava_empresa()
        Dim nome As String = cbempresa.Text.Trim.ToUpper
        ' The name is compared in capitals, and the insert runs only when no row holds it, so the
        ' same company is never stored twice from here. The flag is reset either way.
        Dim achou As DataTable = MySqlHelper.ExecuteDataset(banco.conexao, "select empresa from empresa where empresa=@empresa", New MySqlParameter("@empresa", nome)).Tables(0)
        If achou.Rows.Count = 0 Then
            MySqlHelper.ExecuteNonQuery(banco.conexao, "insert into empresa (empresa) values (@empresa)", New MySqlParameter("@empresa", nome))
        End If
        gravaempresa = False
    End Sub

    ''' <summary>
    ''' The warning beside barra goes away once a barra is typed.
    ''' </summary>
    Private Sub barra_LostFocus(sender As Object, e As EventArgs) Handles barra.LostFocus
        ' "0" counts as empty, so the warning stays until a real value is typed.
        If barra.Text.Trim <> "" And barra.Text.Trim <> "0" Then picbarra.Visible = False
    End Sub

    ''' <summary>
    ''' Retorno OS: checked, the OS field is emptied so that txtnumos_TextChanged puts the screen in
    ''' search mode (unless btnok_Click_1 checked it itself for an OS it already holds, vemdela);
    ''' unchecked, the screen goes back to a new OS with the next number.
    ''' </summary>
    Private Sub retgarantia_CheckedChanged(sender As Object, e As EventArgs) Handles retgarantia.CheckedChanged
        If retgarantia.Checked Then
            ' Emptying the field makes txtnumos_TextChanged switch the screen to search mode,
            ' because retgarantia is already checked at that point.
            If vemdela = False Then txtnumos.Text = ""
        Else
            vemdela = False
            txtcliente.Enabled = True
            Button1.Enabled = True
            cbnumos.Visible = False
            txtnumos.Visible = True
            btnok.Text = "Gerar OS"
            ' Leaving Retorno fetches the next OS number, e.g. 7 becomes "0000000007".
            txtnumos.Text = CInt(verifica_num_os()).ToString.PadLeft(10, "0")
        End If
    End Sub

    ''' <summary>
    ''' The client's address opens on the map in the browser, the URL built as agenda's grids build
    ''' theirs: address, district, city and state, spaces turned into "+".
    ''' </summary>
    Private Sub lbendereco_Click(sender As Object, e As EventArgs) Handles lbendereco.Click
        If lbendereco.Text.Trim = "" Then Exit Sub
        ' Blank parts are dropped, and the rest have spaces turned into "+" and are joined with
        ' "+". For example, "Rua A 10", "Centro", "" and "SP" give "Rua+A+10+Centro+SP".
        Dim partes = From parte In {lbendereco.Text, lbbairro.Text, lbcidade.Text, lbuf.Text} Where parte.Trim <> "" Select parte.Trim.Replace(" ", "+")
        Try
            ' Process.Start on a web address opens the default browser; if it fails, the error
            ' text is shown in a message instead.
            Process.Start("http://maps.google.com/maps?q=" & String.Join("+", partes))
        Catch ex As Exception
            MessageBox.Show("Não foi possível abrir o mapa: " & ex.Message, "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Emptying the client clears the address shown for the last one.
    ''' </summary>
    Private Sub txtcliente_TextChanged(sender As Object, e As EventArgs) Handles txtcliente.TextChanged
        ' Only an emptied client clears the address labels; typing a new client leaves them until
        ' a lookup refills them.
        If txtcliente.Text = "" Then
            lblcliente.Text = ""
            lbendereco.Text = ""
            lbendereco.Visible = False
            lbcidade.Text = ""
            lbbairro.Text = ""
            lbuf.Text = ""
            Button6.Visible = False
        End If
    End Sub
End Class
