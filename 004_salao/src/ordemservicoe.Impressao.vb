' Turns a loaded order-of-service query result into a printable Crystal report and handles the
' form's other actions. The array routine rebuilds the shared rel table from the shared var rows
' plus several on-screen text boxes. Button1_Click then binds whatever rel holds to a new report
' shown in the frmimp viewer, so array must have run first for current data to print. Other
' handlers write straight to the ordemservico table: marking the order received, or setting and
' toggling its alarm. The rest steps through the shared table of search results, fills the city
' list from the state code, and uppercases typed text.
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Partial Public Class ordemservicoe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Empties rel and adds one report row per row of var, placing values by position in a 58-slot
    ''' array, so rel's column order must match indices 0 to 57. Each null column gets a default
    ''' that matches its kind: 0 for ids and value, "00:00" for times, False for flags, "" for text,
    ''' an empty byte array for binary fields, and the current moment for the date.
    ''' </summary>
    Sub array()
        rel.Clear()
        ' One array is reused across iterations. Rows.Add builds a new row from the array's values
        ' at that moment, so the next iteration's writes do not alter rows already added.
        Dim nomecolumns(57) As Object
        Dim datadamigo As Object
        Dim datamigo As Object
        Dim i As Integer = 0
        For i = 0 To var.Rows.Count() - 1
            ' Every line in this pattern reads the column, or stores the default when the field is
            ' DBNull.Value.
            If Not IsDBNull(var.Rows(i).Item("idordemservico")) Then nomecolumns(0) = var.Rows(i).Item("idordemservico") Else nomecolumns(0) = 0
            ' A present idagenda is stored as a string, but a null one is stored as the integer 0.
            If Not IsDBNull(var.Rows(i).Item("idagenda")) Then nomecolumns(1) = var.Rows(i).Item("idagenda").ToString Else nomecolumns(1) = 0
            If Not IsDBNull(var.Rows(i).Item("horachegada")) Then nomecolumns(2) = var.Rows(i).Item("horachegada") Else nomecolumns(2) = "00:00"
            If Not IsDBNull(var.Rows(i).Item("horasaida")) Then nomecolumns(3) = var.Rows(i).Item("horasaida") Else nomecolumns(3) = "00:00"
            If Not IsDBNull(var.Rows(i).Item("mg")) Then nomecolumns(4) = var.Rows(i).Item("mg") Else nomecolumns(4) = False
            If Not IsDBNull(var.Rows(i).Item("pe")) Then nomecolumns(5) = var.Rows(i).Item("pe") Else nomecolumns(5) = False
            If Not IsDBNull(var.Rows(i).Item("ce")) Then nomecolumns(6) = var.Rows(i).Item("ce") Else nomecolumns(6) = False
            If Not IsDBNull(var.Rows(i).Item("vtr")) Then nomecolumns(7) = var.Rows(i).Item("vtr") Else nomecolumns(7) = False
            If Not IsDBNull(var.Rows(i).Item("dp")) Then nomecolumns(8) = var.Rows(i).Item("dp") Else nomecolumns(8) = ""
            If Not IsDBNull(var.Rows(i).Item("avarias")) Then nomecolumns(9) = var.Rows(i).Item("avarias") Else nomecolumns(9) = ""
            If Not IsDBNull(var.Rows(i).Item("dex")) Then nomecolumns(10) = var.Rows(i).Item("dex") Else nomecolumns(10) = ""
            If Not IsDBNull(var.Rows(i).Item("pcuti")) Then nomecolumns(11) = var.Rows(i).Item("pcuti") Else nomecolumns(11) = ""
            If Not IsDBNull(var.Rows(i).Item("revele")) Then nomecolumns(12) = var.Rows(i).Item("revele") Else nomecolumns(12) = False
            If Not IsDBNull(var.Rows(i).Item("revhid")) Then nomecolumns(13) = var.Rows(i).Item("revhid") Else nomecolumns(13) = False
            If Not IsDBNull(var.Rows(i).Item("lubfec")) Then nomecolumns(14) = var.Rows(i).Item("lubfec") Else nomecolumns(14) = False
            If Not IsDBNull(var.Rows(i).Item("instom")) Then nomecolumns(15) = var.Rows(i).Item("instom") Else nomecolumns(15) = False
            If Not IsDBNull(var.Rows(i).Item("limpca")) Then nomecolumns(16) = var.Rows(i).Item("limpca") Else nomecolumns(16) = False
            If Not IsDBNull(var.Rows(i).Item("limpgo")) Then nomecolumns(17) = var.Rows(i).Item("limpgo") Else nomecolumns(17) = False
            If Not IsDBNull(var.Rows(i).Item("cac")) Then nomecolumns(18) = var.Rows(i).Item("cac") Else nomecolumns(18) = False
            If Not IsDBNull(var.Rows(i).Item("trocvd")) Then nomecolumns(19) = var.Rows(i).Item("trocvd") Else nomecolumns(19) = False
            If Not IsDBNull(var.Rows(i).Item("fixob")) Then nomecolumns(20) = var.Rows(i).Item("fixob") Else nomecolumns(20) = False
            If Not IsDBNull(var.Rows(i).Item("troclamp")) Then nomecolumns(21) = var.Rows(i).Item("troclamp") Else nomecolumns(21) = False
            If Not IsDBNull(var.Rows(i).Item("remove")) Then nomecolumns(22) = var.Rows(i).Item("remove") Else nomecolumns(22) = False
            If Not IsDBNull(var.Rows(i).Item("numos")) Then nomecolumns(23) = var.Rows(i).Item("numos") Else nomecolumns(23) = ""
            If Not IsDBNull(var.Rows(i).Item("recebido")) Then nomecolumns(24) = var.Rows(i).Item("recebido") Else nomecolumns(24) = False
            ' A non-null data value goes through Convert.ToDateTime. A null one falls back to
            ' Date.Now, so the printed date is then the time the report was built.
            If Not IsDBNull(var.Rows(i).Item("data")) Then
                datamigo = var.Rows(i).Item("data")
                datadamigo = Convert.ToDateTime(datamigo)
                nomecolumns(25) = datadamigo
            Else
                nomecolumns(25) = Date.Now
            End If
            If Not IsDBNull(var.Rows(i).Item("usuario")) Then nomecolumns(26) = var.Rows(i).Item("usuario") Else nomecolumns(26) = ""
            If Not IsDBNull(var.Rows(i).Item("produto")) Then nomecolumns(27) = var.Rows(i).Item("produto") Else nomecolumns(27) = ""
            If Not IsDBNull(var.Rows(i).Item("profissional")) Then nomecolumns(28) = var.Rows(i).Item("profissional") Else nomecolumns(28) = ""
            If Not IsDBNull(var.Rows(i).Item("cliente")) Then nomecolumns(29) = var.Rows(i).Item("cliente") Else nomecolumns(29) = ""
            If Not IsDBNull(var.Rows(i).Item("valor")) Then nomecolumns(30) = var.Rows(i).Item("valor") Else nomecolumns(30) = 0
            If Not IsDBNull(var.Rows(i).Item("endereco")) Then nomecolumns(31) = var.Rows(i).Item("endereco") Else nomecolumns(31) = ""
            If Not IsDBNull(var.Rows(i).Item("bairro")) Then nomecolumns(32) = var.Rows(i).Item("bairro") Else nomecolumns(32) = ""
            If Not IsDBNull(var.Rows(i).Item("cidade")) Then nomecolumns(33) = var.Rows(i).Item("cidade") Else nomecolumns(33) = ""
            If Not IsDBNull(var.Rows(i).Item("estado")) Then nomecolumns(34) = var.Rows(i).Item("estado") Else nomecolumns(34) = ""
            If Not IsDBNull(var.Rows(i).Item("senha")) Then nomecolumns(35) = var.Rows(i).Item("senha") Else nomecolumns(35) = ""
            If Not IsDBNull(var.Rows(i).Item("outros")) Then nomecolumns(36) = var.Rows(i).Item("outros") Else nomecolumns(36) = ""
            If Not IsDBNull(var.Rows(i).Item("barra")) Then nomecolumns(37) = var.Rows(i).Item("barra") Else nomecolumns(37) = ""
            If Not IsDBNull(var.Rows(i).Item("imagem")) Then nomecolumns(38) = var.Rows(i).Item("imagem") Else nomecolumns(38) = ""
            ' Binary columns default to an empty byte array rather than "", so the slot still
            ' holds bytes when no image or signature is stored.
            If Not IsDBNull(var.Rows(i).Item("assinatura")) Then nomecolumns(39) = var.Rows(i).Item("assinatura") Else nomecolumns(39) = New Byte() {}
            If Not IsDBNull(var.Rows(i).Item("equipamento")) Then nomecolumns(40) = var.Rows(i).Item("equipamento") Else nomecolumns(40) = ""
            If Not IsDBNull(var.Rows(i).Item("marcamodelo")) Then nomecolumns(41) = var.Rows(i).Item("marcamodelo") Else nomecolumns(41) = New Byte() {}
            If Not IsDBNull(var.Rows(i).Item("complemento")) Then nomecolumns(42) = var.Rows(i).Item("complemento") Else nomecolumns(42) = ""
            If Not IsDBNull(var.Rows(i).Item("operadora")) Then nomecolumns(43) = var.Rows(i).Item("operadora") Else nomecolumns(43) = ""
                ' Slots 44 to 51 come from the form's text boxes, not from var. Every row
                ' therefore gets the same values, taken from the order currently shown.
                nomecolumns(44) = txtdataentrada.Text
                nomecolumns(45) = txtinicioatedimento.Text
                nomecolumns(46) = txtchegadaaolocal.Text
                nomecolumns(47) = txtencerramento.Text
                nomecolumns(48) = tempoentrada.Text
                nomecolumns(49) = descolamento.Text
                nomecolumns(50) = tpexecucao.Text
                ' Line breaks become two spaces before the text is put in the report row. The
                ' result is written back into txtinfopro, so the visible text also loses its line
                ' breaks.
                txtinfopro.Text = txtinfopro.Text.Replace(vbNewLine, "  ")
                nomecolumns(51) = txtinfopro.Text
            If Not IsDBNull(var.Rows(i).Item("asspro")) Then nomecolumns(52) = var.Rows(i).Item("asspro") Else nomecolumns(52) = New Byte() {}
            If Not IsDBNull(var.Rows(i).Item("qrcod")) Then nomecolumns(53) = var.Rows(i).Item("qrcod") Else nomecolumns(53) = New Byte() {}
            If Not IsDBNull(var.Rows(i).Item("imagemprevia")) Then nomecolumns(54) = var.Rows(i).Item("imagemprevia") Else nomecolumns(54) = New Byte() {}
            If Not IsDBNull(var.Rows(i).Item("termoprevia")) Then nomecolumns(55) = var.Rows(i).Item("termoprevia") Else nomecolumns(55) = New Byte() {}
            If Not IsDBNull(var.Rows(i).Item("emailprevia")) Then nomecolumns(56) = var.Rows(i).Item("emailprevia") Else nomecolumns(56) = New Byte() {}
            If Not IsDBNull(var.Rows(i).Item("url")) Then nomecolumns(57) = var.Rows(i).Item("url") Else nomecolumns(57) = ""
            rel.Rows.Add(nomecolumns)
        Next

    End Sub

    ''' <summary>
    ''' Shows the viewer form and creates a fresh rel_osimprime report fed from rel. It installs
    ''' that report as the viewer's source and then disposes the report it replaced.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Dim crReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument = New ReportDocument
        frmimp.Show()
        Dim relss = New rel_osimprime
        relss.SetDataSource(rel)
        ' The previous source is captured before it is replaced, so it can be disposed only once
        ' the viewer no longer points at it. The identity check stops the report just installed
        ' from being disposed.
        Dim anterior As ReportDocument = TryCast(frmimp.CrystalReportViewer1.ReportSource, ReportDocument)
        frmimp.CrystalReportViewer1.ReportSource = relss
        If anterior IsNot Nothing AndAlso anterior IsNot relss Then
            anterior.Dispose()
        End If
        crReportDocument.Dispose()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then checks the cashier status of the order's item in itens_pedidos.
    ''' Only after that check does it set recebido='True' on the order and close the form.
    ''' </summary>
    Private Sub btnrecebido_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnrecebido.Click
        Dim tab As DataTable
        Dim finaliza As Object
        If MessageBox.Show("Deseja finalizar a Ordem de Serviço como recebida?", "Fechamento", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

            Exit Sub
        End If
        ' The idagenda text is escaped with MySqlHelper.EscapeString before it is placed inside
        ' quotes in the SQL.
        tab = banco.Consulta("select finalizado from itens_pedidos where idagenda='" & MySqlHelper.EscapeString(idagenda.Text) & "'")

        ' Reads the first cell of the first row. If no item row matches this idagenda, Rows(0)
        ' raises an exception and nothing is updated.
        finaliza = tab.Rows(0).Item(0).ToString
        ' Only the exact value "N" blocks the update. Any other value, including an empty string,
        ' lets the order be marked received.
        If finaliza = "N" Then
            MessageBox.Show("Você não pode finalizar uma Ordem Serviço não recebida no caixa")
            Exit Sub
        End If


        sqlstring = "update ordemservico set recebido='True' where idagenda='" & MySqlHelper.EscapeString(idagenda.Text) & "'"
        executarcomando(sqlstring)
        ' When the form was opened from the search screen, that screen's search is re-run so its
        ' list shows the new status before this form closes.
        If origem = "consultaos" Then

            consultaos.Button1_Click(sender, e)


        End If
        Me.Close()
    End Sub


    ''' <summary>
    ''' Uppercases the text while keeping the caret in place. Assigning Text moves SelectionStart,
    ''' so its old value is saved first and put back afterwards. The handlers below for state,
    ''' district, dp, damage, user, professional, dex and pec use the same pattern.
    ''' </summary>
    Private Sub txtendereco_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtendereco.TextChanged
        Dim selecao As Integer = txtendereco.SelectionStart
        txtendereco.Text = UCase(txtendereco.Text)
        txtendereco.SelectionStart = selecao
    End Sub

    Private Sub txtuf_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtuf.TextChanged
        Dim selecao As Integer = txtuf.SelectionStart
        txtuf.Text = UCase(txtuf.Text)
        txtuf.SelectionStart = selecao
    End Sub

    Private Sub txtbairro_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbairro.TextChanged
        Dim selecao As Integer = txtbairro.SelectionStart
        txtbairro.Text = UCase(txtbairro.Text)
        txtbairro.SelectionStart = selecao
    End Sub

    Private Sub txtdp_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtdp.TextChanged
        Dim selecao As Integer = txtdp.SelectionStart
        txtdp.Text = UCase(txtdp.Text)
        txtdp.SelectionStart = selecao

    End Sub

    Private Sub txtavaria_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtavaria.TextChanged
        Dim selecao As Integer = txtavaria.SelectionStart
        txtavaria.Text = UCase(txtavaria.Text)
        txtavaria.SelectionStart = selecao
    End Sub

    Private Sub txtnomeusuario_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtnomeusuario.TextChanged
        Dim selecao As Integer = txtnomeusuario.SelectionStart
        txtnomeusuario.Text = UCase(txtnomeusuario.Text)
        txtnomeusuario.SelectionStart = selecao
    End Sub

    Private Sub txtnomepro_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtnomepro.TextChanged
        Dim selecao As Integer = txtnomepro.SelectionStart
        txtnomepro.Text = UCase(txtnomepro.Text)
        txtnomepro.SelectionStart = selecao
    End Sub

    Private Sub txtdex_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtdex.TextChanged
        Dim selecao As Integer = txtdex.SelectionStart
        txtdex.Text = UCase(txtdex.Text)
        txtdex.SelectionStart = selecao
    End Sub

    Private Sub txtpec_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtpec.TextChanged
        Dim selecao As Integer = txtpec.SelectionStart
        txtpec.Text = UCase(txtpec.Text)
        txtpec.SelectionStart = selecao
    End Sub

    ''' <summary>
    ''' Rebuilds the city list for the typed state. The state code is filtered against Form1.cidades
    ''' with apostrophes doubled, so the DataTable.Select expression stays valid. Column index 3 of
    ''' each matching row is added as a city.
    ''' </summary>
    Private Sub txtuf_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtuf.Leave
        drc2 = Form1.cidades.Select("uf='" & txtuf.Text.Replace("'", "''") & "'")
        txtcidade.Items.Clear()
        If drc2.Length <> 0 Then
            Dim cidades As String
            For i As Integer = 0 To drc2.Length - 1
                cidades = drc2(i)(3)

                txtcidade.Items.Add(cidades)

            Next
            txtcidade.Enabled = True
        Else
            ' With no match, a placeholder item is added and shown as the text. The combo's
            ' Enabled state is left as it was.
            txtcidade.Items.Add("Nenhuma Cidade Encontrada")
            txtcidade.Text = txtcidade.Items(0).ToString
        End If
    End Sub

    ''' <summary>
    ''' Same city rebuild as the Leave handler, run when a state is picked from the list. Only the
    ''' placeholder wording differs.
    ''' </summary>
    Private Sub txtuf_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtuf.SelectedIndexChanged
        drc2 = Form1.cidades.Select("uf='" & txtuf.Text.Replace("'", "''") & "'")
        txtcidade.Items.Clear()
        If drc2.Length <> 0 Then
            Dim cidades As String
            For i As Integer = 0 To drc2.Length - 1
                cidades = drc2(i)(3)

                txtcidade.Items.Add(cidades)

            Next

            txtcidade.Enabled = True
        Else
            txtcidade.Items.Add("Nenhum Estado Encontrado")
            txtcidade.Text = txtcidade.Items(0).ToString
        End If

    End Sub

    Private Sub botaofoto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles botaofoto.Click
        ' Takes the text before the first space of pictotal as the photo count, for example "5
        ' fotos" gives "5". It then passes the grid and the order's identifying labels to the
        ' photo form before showing it.
        Dim resultado As String() = Split(pictotal.Text, " ")
        foto.qt.Text = resultado(0)
        foto.tabela = gridtabe
        foto.labelos.Text = txtnumos.Text
        foto.labelcliente.Text = txtcli.Text
        foto.labeldata.Text = dataos.Text
        foto.Show()
    End Sub

    ''' <summary>
    ''' Moves to the previous order in the shared search results. TextBox1 holds the current 1-based
    ''' position, so the current row is at index position-1 and the previous one at position-2. For
    ''' example, "3" loads row 1. Nothing happens at position 1.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox1.Click
        Dim idaginame As String
        ' Compares text with a number through implicit conversion, so non-numeric text raises an
        ' exception here.
        If TextBox1.Text > 1 Then
            Dim posicao As Object = CDbl(TextBox1.Text) - 1 - 1
            ' Column 1 of the result row supplies the idagenda and column 31 the barcode. The
            ' order is then reloaded in search mode.
            idaginame = table.Rows(CInt(posicao)).Item(1).ToString
            idagenda.Text = idaginame
            barra.Text = table.Rows(CInt(posicao)).Item(31).ToString
            origem = "consultaos"
            carregaos()
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Moves to the next order. With the 1-based position in TextBox1, the next row's 0-based index
    ''' equals that position, so "3" loads row 3. It acts only while the position is below the total
    ''' shown in de.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox2.Click
        Dim idaginame As String
        If CInt(TextBox1.Text) < CInt(de.Text) Then
            Dim posicao As Object = TextBox1.Text
            idaginame = table.Rows(CInt(posicao)).Item(1).ToString
            idagenda.Text = idaginame
            barra.Text = table.Rows(CInt(posicao)).Item(31).ToString
            origem = "consultaos"
            carregaos()
        Else
            Exit Sub
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        ' Opens the aesthetic record form and copies the client, schedule id, professional, dp
        ' text and order number into it. Its origem is also set, so it knows it was opened from
        ' this form.
        fichaestetica.Show()
        fichaestetica.origem = "ordemservico"
        fichaestetica.nomecliente.Text = txtcli.Text
        fichaestetica.txtidagenda.Text = idagenda.Text
        fichaestetica.txtprofissional.Text = txtnomepro.Text
        fichaestetica.txtnome.Text = txtdp.Text
        fichaestetica.txtos.Text = txtnumos.Text


    End Sub

    Private Sub barra_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles barra.LostFocus

    End Sub

    ''' <summary>
    ''' Same uppercase-and-keep-caret pattern as the other text boxes, using ToUpper.
    ''' </summary>
    Private Sub txtsenha_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtsenha.TextChanged
        Dim selecao As Integer = txtsenha.SelectionStart
        txtsenha.Text = txtsenha.Text.ToUpper
        txtsenha.SelectionStart = selecao
    End Sub

    ''' <summary>
    ''' Mirrors the checkbox into the form-level finaliza field. btnrecebido_Click declares its own
    ''' local finaliza, so that handler never reads this value.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            finaliza = True
        Else
            finaliza = False
        End If

    End Sub


    Private Sub btnalarme_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnalarme.Click
        Panel1.Visible = True


    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click
        Panel1.Visible = False
    End Sub

    ''' <summary>
    ''' Saves an alarm for this order. Hour and minute must both be chosen first. The date is sent
    ''' as yyyy-MM-dd, and the time is joined as hour:minute, so "08" and "30" become '08:30'.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button5.Click
        Dim da As DateTime = calendalarme.Value
        Dim data As Object = Format(da, "yyyy-MM-dd")
        Dim horaa As Object = hora.Text
        Dim mini As Object = minuto.Text
        Dim sql As Object


        If hora.Text = "" Then
            MessageBox.Show("Selecione a Hora")
            Exit Sub
        End If
        If minuto.Text = "" Then
            MessageBox.Show("Selecione o(s) Minuto(s)")
            Exit Sub
        End If
        ' If the box was unchecked, this assignment raises ckalarme_CheckedChanged, which writes
        ' ativo='True' before the full update below. When it is already checked, the later
        ' assignment raises nothing.
        ckalarme.Checked = True

        ' The observation, hour, minute and order id are escaped. The date comes from Format, so
        ' it contains only digits and dashes.
        sql = "update ordemservico set ativo='True',alarme='" & data & "',obsalarme='" & MySqlHelper.EscapeString(obsalarme.Text) & "',horalarme='" & MySqlHelper.EscapeString(CStr(horaa)) & ":" & MySqlHelper.EscapeString(CStr(mini)) & "' where idordemservico='" & MySqlHelper.EscapeString(idordemservico.Text) & "'"
        executarcomando(CStr(sql))
        ckalarme.Checked = True
        Panel1.Visible = False
        ' The alarm button shows the chosen moment as the short date plus the raw hour and minute
        ' text.
        btnalarme.Text = calendalarme.Value.ToShortDateString() & " " & horaa & ":" & mini
    End Sub

    Private Sub dataos_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dataos.ValueChanged

    End Sub

    ''' <summary>
    ''' Each change of the checkbox is written to the database at once as ativo True or False. This
    ''' includes changes made from code, such as in Button5_Click.
    ''' </summary>
    Private Sub ckalarme_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ckalarme.CheckedChanged
        If ckalarme.Checked = True Then
            Dim sql As Object = "update ordemservico set ativo='True' where idordemservico='" & MySqlHelper.EscapeString(idordemservico.Text) & "'"
            executarcomando(CStr(sql))

        Else
            Dim sql As Object = "update ordemservico set ativo='False' where idordemservico='" & MySqlHelper.EscapeString(idordemservico.Text) & "'"
            executarcomando(CStr(sql))

        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button6.Click
        Panel2.Visible = False
    End Sub

    Private Sub Button8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button8.Click
        Panel3.Visible = False
    End Sub

End Class
