' Builds a quote for the client shown in txtidcliente and lblcliente. Two checked lists, services
' and products, are filled from filtered rows of Form1.servicosuper kept in linhas and linhas2,
' whose order must match the list items. Ticking items adds or removes rows in dgdgrade. Editing a
' row's discount, net price or quantity recomputes its line total and the quote total. The form
' can also register a new client and export a listed quote as a PDF, optionally e-mailing it;
' idtrec2 and enviaemail carry state between those steps.
Partial Public Class pacoteservico
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The list item at index i is the name in column 2 of linhas(i), so marca_itens can look up
    ''' the price of item i in the same array.
    ''' </summary>
    Private Sub mostrar_dados()
        CheckedListBox1.Items.Clear()
        Dim texto As String = ""

        For i As Integer = 0 To linhas.Length - 1
            CheckedListBox1.Items.Add(linhas(i)(2).ToString) 'campo pro

        Next

    End Sub
    Private Sub mostrar_dados2()
        CheckedListBox2.Items.Clear()
        Dim texto As String = ""

        For i As Integer = 0 To linhas2.Length - 1
            CheckedListBox2.Items.Add(linhas2(i)(2).ToString) 'campo pro

        Next

    End Sub
    ''' <summary>
    ''' Adds up the line totals in column 6. For example, 30 and 45.5 give 75.5, shown with the
    ''' culture's separators as "R$ 75.50".
    ''' </summary>
    Public Sub mostrar_total()
        Dim somar As Decimal
        For i = 0 To dgdgrade.Rows.Count - 1
            ' Each cell's text is converted to Decimal by the implicit conversion.
            somar = somar + dgdgrade.Item(6, i).Value.ToString
        Next
        total.Text = Format(somar, "R$ ##,##0.00")
    End Sub

    Private Sub ToolStripStatusLabel1_Click(sender As Object, e As EventArgs)
        ' Or evaluates both sides, and a missing id or name opens the client search instead of
        ' going on.
        If txtidcliente.Text = "" Or lblcliente.Text = "" Then
            MessageBox.Show("SELECIONE UM CLIENTE PARA INSERIR OS SERVIÇOS NO ORÇAMENTO.")
            Button1_Click(sender, e)
        ElseIf dgdgrade.Rows.Count = 0 Then
            MessageBox.Show("SELECIONE 2 OU MAIS SERVIÇOS PARA O ORÇAMENTO.")
        Else

        End If
    End Sub

    Private Sub StatusStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)
        If txtidcliente.Text = "" Or lblcliente.Text = "" Then
            MessageBox.Show("SELECIONE UM CLIENTE PARA INSERIR OS SERVIÇOS NO ORÇAMENTO.")
            Button1_Click(sender, e)
        ElseIf dgdgrade.Rows.Count <= 1 Then
            MessageBox.Show("SELECIONE 2 OU MAIS SERVIÇOS PARA O ORÇAMENTO.")
        Else

        End If
    End Sub

    'redefine o valor do item depois do valor da célula ser alterado
    Private Sub dgdgrade_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgdgrade.CellBeginEdit
        ' Keeps the discount and quantity as they were before the edit in desctemp and qtdtemp.
        desctemp = dgdgrade(3, dgdgrade.CurrentRow.Index).Value
        qtdtemp = dgdgrade(5, dgdgrade.CurrentRow.Index).Value
    End Sub

    Private Sub dgdgrade_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgdgrade.CellEndEdit
        ' Column 2 is the price, 3 the discount and 4 the net price. For a price of 50, a discount
        ' of 10 gives a net price of 40.
        If dgdgrade.Columns(e.ColumnIndex).Name = "desc" Then
            dgdgrade(4, dgdgrade.CurrentRow.Index).Value =
           dgdgrade(2, dgdgrade.CurrentRow.Index).Value - dgdgrade(3, dgdgrade.CurrentRow.Index).Value
        End If
        ' Editing the net price instead works backwards, so a net price of 45 on a price of 50
        ' sets the discount to 5.
        If dgdgrade.Columns(e.ColumnIndex).Name = "subtotal" Then
            dgdgrade(3, dgdgrade.CurrentRow.Index).Value =
           dgdgrade(2, dgdgrade.CurrentRow.Index).Value - dgdgrade(4, dgdgrade.CurrentRow.Index).Value
        End If
        ' The line total is recomputed after any edit, including quantity. A net price of 40 at
        ' quantity 2 gives 80.
        dgdgrade(6, dgdgrade.CurrentRow.Index).Value =
           dgdgrade(4, dgdgrade.CurrentRow.Index).Value * dgdgrade(5, dgdgrade.CurrentRow.Index).Value
        mostrar_total()
    End Sub

    'ao clicar numa celula da coluna, desmarca checkboxlist
    Private Sub dgdgrade_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgdgrade.CellDoubleClick
        ' Double-clicks on the editable numeric columns do nothing; a double-click anywhere else
        ' removes the row.
        If dgdgrade.Columns(e.ColumnIndex).Name = "preco" Then
            Exit Sub
        ElseIf dgdgrade.Columns(e.ColumnIndex).Name = "desc" Then
            Exit Sub
        ElseIf dgdgrade.Columns(e.ColumnIndex).Name = "qtd" Then
            Exit Sub
        ElseIf dgdgrade.Columns(e.ColumnIndex).Name = "subtotal" Then
            Exit Sub
        End If

        Dim existe As Boolean
        Dim i, j, k, l As Integer
        ' The list to untick is chosen by whether CheckedListBox1's selected item contains the
        ' row's name; otherwise CheckedListBox2 is searched.
        If CheckedListBox1.SelectedItem IsNot Nothing AndAlso CheckedListBox1.SelectedItem.ToString.Contains(dgdgrade.Item(1, dgdgrade.CurrentRow.Index).Value) = True Then
            existe = True
        Else
            existe = False
        End If
        If existe = True Then
            For i = 0 To CheckedListBox1.CheckedItems.Count - 1
                Temp = CheckedListBox1.CheckedItems(i)
                If Temp = dgdgrade.Item(1, dgdgrade.CurrentRow.Index).Value.ToString Then
                    ' The index of this checked item is taken directly, so the matching item is
                    ' the one unchecked.
                    j = CheckedListBox1.CheckedIndices(i)
                    ' Unticking from code raises no MouseUp, so marca_itens does not run and the
                    ' row is removed directly below.
                    CheckedListBox1.SetItemCheckState(j, CheckState.Unchecked)
                    Exit For
                End If
            Next
            ' The row is removed even when no ticked item matched its name.
            dgdgrade.Rows.Remove(dgdgrade.CurrentRow)
            mostrar_total()
        Else
            For k = 0 To CheckedListBox2.CheckedItems.Count - 1
                Temp = CheckedListBox2.CheckedItems(k)
                If Temp = dgdgrade.Item(1, dgdgrade.CurrentRow.Index).Value.ToString Then
                    l = CheckedListBox2.CheckedIndices(k)
                    CheckedListBox2.SetItemCheckState(l, CheckState.Unchecked)
                    Exit For
                End If
            Next
            dgdgrade.Rows.Remove(dgdgrade.CurrentRow)
            mostrar_total()
        End If

    End Sub

    ''' <summary>
    ''' A click on a price, discount, quantity or subtotal opens it for editing at once, as the double
    ''' click does (CellEndEdit then works out the row); the name and the total stay as they are.
    ''' </summary>
    Private Sub dgdgrade_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgdgrade.CellContentClick
        ' RowIndex >= 0 leaves header clicks out.
        If e.RowIndex >= 0 AndAlso {"preco", "desc", "qtd", "subtotal"}.Contains(dgdgrade.Columns(e.ColumnIndex).Name) Then dgdgrade.BeginEdit(True)
    End Sub

    Private Sub dgdgrade_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgdgrade.CellFormatting
        If dgdgrade.Columns(e.ColumnIndex).Name = "preco" _
        Or dgdgrade.Columns(e.ColumnIndex).Name = "subtotal" _
        Or dgdgrade.Columns(e.ColumnIndex).Name = "desc" _
        Or dgdgrade.Columns(e.ColumnIndex).Name = "tottotal" _
        Then
            If e IsNot Nothing Then
                If e.Value IsNot Nothing Then

                    Try

                        ' DBNull is left unformatted, so an empty cell stays blank.
                        If IsDBNull(e.Value) Then Exit Sub 'não produz valor quando nada foi digitado
                        ' A value of 12.5 displays as "R$ 12.50". A value CSng cannot convert is
                        ' caught below and reported.
                        e.Value = Format(CSng(e.Value), "R$ 0.00")
                        ' FormattingApplied tells the grid the text is final and needs no further
                        ' conversion.
                        e.FormattingApplied = True
                    Catch ex As Exception When TypeOf ex Is System.FormatException OrElse TypeOf ex Is System.InvalidCastException
                        MsgBox("Valor invalido.")
                    End Try

                End If

            End If
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' origem records this form's name on FrmConCli.
        FrmConCli.Show()
        FrmConCli.origem = "pacoteservico"

    End Sub

    ''' <summary>
    ''' Keeps dgdgrade in step with the ticks of a list whose items stand in the order of itens: a
    ''' ticked item gets a row at its price, with no discount and quantity 1; an unticked one loses
    ''' its row.
    ''' </summary>
    Private Sub marca_itens(ByVal lista As CheckedListBox, ByVal itens As DataRow())
        ' Runs once per list item. It finds the grid row whose column 1 equals the item text, adds
        ' a row for a ticked item with none, and removes the row of an unticked item. For example,
        ' a ticked item priced 30 becomes (id, name, 30, 0, 30, 1, 30).
        For i As Integer = 0 To lista.Items.Count - 1
            Dim linha As DataGridViewRow = Nothing
            For Each r As DataGridViewRow In dgdgrade.Rows
                ' With duplicate names, the last matching row is the one taken.
                If r.Cells(1).Value.ToString = lista.Items(i).ToString Then linha = r
            Next
            If lista.GetItemChecked(i) And linha Is Nothing Then
                ' Relies on itens(i) being the row shown as item i, which holds because
                ' mostrar_dados fills the list in the array's order.
                dgdgrade.Rows.Add(itens(i)(0), itens(i)(2).ToString, itens(i)("preco"), 0, itens(i)("preco"), 1, itens(i)("preco"))
            ElseIf Not lista.GetItemChecked(i) And linha IsNot Nothing Then
                dgdgrade.Rows.Remove(linha)
            End If
        Next
        mostrar_total()
    End Sub

    ''' <summary>
    ''' Both events re-run the full sync. Rows already present are not added again, so repeated
    ''' calls change nothing.
    ''' </summary>
    Private Sub CheckedListBox1_MouseUp(sender As Object, e As EventArgs) Handles CheckedListBox1.MouseUp, CheckedListBox1.SelectedIndexChanged
        marca_itens(CheckedListBox1, linhas)
    End Sub

    Private Sub CheckedListBox2_MouseUp(sender As Object, e As EventArgs) Handles CheckedListBox2.MouseUp
        marca_itens(CheckedListBox2, linhas2)
    End Sub

    ''' <summary>
    ''' SERVIÇOS and PRODUTOS show one of the two lists, which lie on top of each other.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged, CheckBox2.CheckedChanged
        ' When one box is ticked, the other is unticked. Unticking re-enters this handler for the
        ' other box, where the line below keeps at least one ticked.
        Dim outro As CheckBox = If(sender Is CheckBox1, CheckBox2, CheckBox1)
        If CType(sender, CheckBox).Checked Then outro.Checked = False
        ' Unticking the only ticked box ticks it back, so one list is always visible.
        If Not CheckBox1.Checked And Not CheckBox2.Checked Then CType(sender, CheckBox).Checked = True
        CheckedListBox1.Visible = CheckBox1.Checked
        CheckedListBox2.Visible = CheckBox2.Checked
    End Sub

    ''' <summary>
    ''' BUSCA narrows both lists to the names that contain the text; items already in the quote
    ''' stay ticked.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Escapes the search text for a DataTable.Select LIKE. Quotes are doubled, and [, % and *
        ' are wrapped in brackets, so "50%" becomes " and nome like '%50[%]%'".
        Dim busca As String = " and nome like '%" & TextBox1.Text.Trim.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]") & "%'"
        ' Services are the rows with codigo '02'. The next query takes the other codes with qtdatu
        ' above zero.
        linhas = Form1.servicosuper.Select("codigo='02' and sessao='False' and pacote='False' and gift='False'" & busca)
        linhas2 = Form1.servicosuper.Select("codigo <> '02' and sessao='False' and pacote='False' and gift='False' and qtdatu > 0" & busca)
        mostrar_dados()
        mostrar_dados2()
        ' Rebuilding the lists clears their ticks, so every name already in the grid is ticked
        ' again. SetItemChecked raises no MouseUp, so the grid is left as it is.
        For Each r As DataGridViewRow In dgdgrade.Rows
            For Each lista As CheckedListBox In {CheckedListBox1, CheckedListBox2}
                Dim j As Integer = lista.Items.IndexOf(r.Cells(1).Value.ToString)
                If j >= 0 Then lista.SetItemChecked(j, True)
            Next
        Next
    End Sub

    ''' <summary>
    ''' BUSCA NOME shows only the listed quotes whose client name contains the text.
    ''' </summary>
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        ' A row holding the current cell cannot be hidden, so the current cell is cleared first.
        gridmarcados.CurrentCell = Nothing
        For Each r As DataGridViewRow In gridmarcados.Rows
            ' The match is case-insensitive, and empty text shows every row.
            r.Visible = r.Cells(3).Value.ToString.ToUpper.Contains(TextBox2.Text.Trim.ToUpper)
        Next
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' After Button6's handler, the current BUSCA NOME filter is applied again to gridmarcados.
        Button6_Click(sender, e)
        TextBox2_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Clears the new-client fields before showing the panel, so a previous entry is not saved
    ''' again.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        txcli.Text = ""
        txfixo.Text = ""
        txcel.Text = ""
        txendereco.Text = ""
        txbairro.Text = ""
        Panel2.Visible = True
        Panel2.BringToFront()
        txcli.Focus()
    End Sub

    Private Sub btfechar_Click(sender As Object, e As EventArgs) Handles btfechar.Click
        Panel2.Visible = False
    End Sub

    ''' <summary>
    ''' Registers the client typed in the NOVO CLIENTE panel and makes it the client of the quote.
    ''' </summary>
    Private Sub btsalvar_Click(sender As Object, e As EventArgs) Handles btsalvar.Click
        If txcli.Text.Trim = "" Then
            MessageBox.Show("INFORME O NOME DO CLIENTE.")
            txcli.Focus()
            Exit Sub
        End If
        Using con As New MySql.Data.MySqlClient.MySqlConnection(banco.conexao)
            ' The values go in as parameters. The birth date is fixed and novo is 'N'.
            Dim cmd As New MySql.Data.MySqlClient.MySqlCommand("insert into clientes (nome, telres, cel, endereco, bairro, cidade, estado, nascimento, novo) values (@nome, @telres, @cel, @endereco, @bairro, @cidade, @estado, '2010-01-01', 'N')", con)
            cmd.Parameters.AddWithValue("@nome", txcli.Text.Trim.ToUpper)
            cmd.Parameters.AddWithValue("@telres", txfixo.Text)
            cmd.Parameters.AddWithValue("@cel", txcel.Text)
            cmd.Parameters.AddWithValue("@endereco", txendereco.Text)
            cmd.Parameters.AddWithValue("@bairro", txbairro.Text)
            cmd.Parameters.AddWithValue("@cidade", txtcidade.Text)
            cmd.Parameters.AddWithValue("@estado", txtuf.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            ' LastInsertedId is the auto-increment id of this insert on this connection, and it
            ' becomes the quote's client.
            txtidcliente.Text = cmd.LastInsertedId
        End Using
        Form1.carregavarcliente()
        ' Filling lblcliente as well satisfies the client check made before the services are
        ' inserted.
        lblcliente.Text = txcli.Text.Trim.ToUpper
        Panel2.Visible = False
    End Sub

    ''' <summary>
    ''' The cities of the chosen state fill txtcidade.
    ''' </summary>
    Private Sub txtuf_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtuf.SelectedIndexChanged, txtuf.Validated
        ' The quote in the state is doubled for Select. Column 3 of each matching row is the city
        ' name added to the list.
        Dim cidades As DataRow() = Form1.cidades.Select("uf='" & txtuf.Text.Replace("'", "''") & "'")
        txtcidade.Items.Clear()
        For i As Integer = 0 To cidades.Length - 1
            txtcidade.Items.Add(cidades(i)(3))
        Next
    End Sub

    ''' <summary>
    ''' The PDF column of gridmarcados opens the e-mail panel for the quote of its row, with the
    ''' client's e-mail filled in. The panel's buttons write the quote as a PDF file in the working
    ''' folder; btenviaemail also sends it to the typed address through the SMTP server of the
    ''' application's configuration (system.net/mailSettings).
    ''' </summary>
    Private Sub btpdf_Click(sender As Object, e As EventArgs) Handles btpdf.Click
        ' Called with gridmarcados as sender, this only stores the quote id in idtrec2, fills the
        ' name and e-mail, and shows the panel. The export happens on a later call from a panel
        ' button.
        If sender Is gridmarcados Then
            idtrec2 = gridmarcados.CurrentRow.Cells(0).Value
            nomecliente.Text = gridmarcados.CurrentRow.Cells(3).Value
            ' Column 1 of the row is the client id looked up in Form1.clientegeral. With no match,
            ' the e-mail is left blank.
            Dim cli As DataRow() = Form1.clientegeral.Select("id='" & gridmarcados.CurrentRow.Cells(1).Value & "'")
            email.Text = If(cli.Length > 0, cli(0)("email").ToString, "")
            paemail.Visible = True
            paemail.BringToFront()
            Exit Sub
        End If
        ' The path is relative, so the file goes to the working folder. An id of 15 gives
        ' orcamento-15.pdf.
        Dim arquivo As String = "orcamento-" & idtrec2 & ".pdf"
        Try
            Dim adaptador As New MySql.Data.MySqlClient.MySqlDataAdapter("select * from servicospacotesDN where idpacoteDN=@id and ordenada='False' order by nomeservico", banco.conexao)
            adaptador.SelectCommand.Parameters.AddWithValue("@id", idtrec2)
            var3 = New DataTable
            adaptador.Fill(var3)
            ' Each row of var3 carries the logo bytes through the column default, or an empty
            ' array when tablogo has no rows.
            Dim col As New DataColumn("imagem", GetType(Byte()))
            col.DefaultValue = If(Form1.tablogo.Rows.Count > 0, Form1.tablogo.Rows(0)(0), New Byte() {})
            var3.Columns.Add(col)
            ' array() runs once var3 is complete and before rel is handed to the report.
            array()
            Dim rpc As New rpcnoiva
            rpc.SetDataSource(rel)
            ExportToPDF(rpc, arquivo)
            ' enviaemail is true only during a call made by btenviaemail_Click.
            If enviaemail Then
                Using mensagem As New System.Net.Mail.MailMessage()
                    Dim dadosempresa As DataTable = banco.Consulta("select email, nomeempresa from maps")
                    ' From is set only when maps has a non-empty e-mail. Otherwise the sender
                    ' comes from the mail settings of the configuration.
                    If dadosempresa IsNot Nothing AndAlso dadosempresa.Rows.Count > 0 AndAlso dadosempresa.Rows(0)(0).ToString <> "" Then
                        mensagem.From = New System.Net.Mail.MailAddress(dadosempresa.Rows(0)(0).ToString, dadosempresa.Rows(0)(1).ToString)
                    End If
                    ' An empty or malformed address throws here and ends in the message below.
                    mensagem.To.Add(email.Text.Trim)
                    mensagem.Subject = "Orçamento " & nomecliente.Text
                    mensagem.Body = "Segue em anexo o orçamento solicitado."
                    mensagem.Attachments.Add(New System.Net.Mail.Attachment(arquivo))
                    ' The parameterless SmtpClient takes its host and credentials from
                    ' system.net/mailSettings. Disposing the message releases the attached file.
                    Using smtp As New System.Net.Mail.SmtpClient()
                        smtp.Send(mensagem)
                    End Using
                End Using
                MessageBox.Show("Orçamento enviado para " & email.Text.Trim & ".")
            Else
                MessageBox.Show("Orçamento gravado em " & System.IO.Path.GetFullPath(arquivo) & ".")
            End If
            paemail.Visible = False
        Catch ex As Exception
            MessageBox.Show("Não foi possível gerar o orçamento: " & ex.Message, "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btenviaemail_Click(sender As Object, e As EventArgs) Handles btenviaemail.Click
        enviaemail = True
        ' The sender is btenviaemail, not gridmarcados, so btpdf_Click goes straight to the
        ' export. Its own Try catches every exception, so the flag is always reset afterwards.
        btpdf_Click(sender, e)
        enviaemail = False
    End Sub

End Class
