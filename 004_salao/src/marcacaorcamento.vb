' A form for editing a quote for one client: it lists the quote's stored items, looks up a product
' by the code typed into txtdesc, adds it as an item, and lets the user delete items, delete the
' whole quote or approve it. Reads and writes go through Clsbanco queries and the ClsAnamnese
' object, whose M_ properties are filled before each call. After every item change the stored
' quote total is recomputed from the database and the grid is reloaded. When novo is True, the
' first OK stores the quote header first, then takes the highest quote id as the new quote and
' stores the item under it.
Imports MySql.Data.MySqlClient
Public Class marcacaorcamento
    Dim ana As New ClsAnamnese
    ''' <summary>
    ''' Holds the result of the latest query, shared by the product lookup, mostrar_dados3,
    ''' verificamaxidorcamento and atualizavalororcamento, so each overwrites what the previous one
    ''' read.
    ''' </summary>
    Dim var As DataTable
    Dim banco As New Clsbanco
    Public indicador As String
    ''' <summary>
    ''' Quote id used for item inserts, the total update, deletion and approval, while the load
    ''' query filters by idorcamento; verificamaxidorcamento sets both to the same id.
    ''' </summary>
    Public valor As Integer
    Public idorcamento As Integer
    ''' <summary>
    ''' True while the quote has no stored row yet; btnok clears it once the header is stored.
    ''' </summary>
    Public novo As Boolean = False


    Private Sub marcacaorcamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If valor = 0 Or valor <> 0 Then
            ' Column 0 is the item id, hidden on screen but read when an item is deleted; the
            ' aliases Preco and Sub_Total are the names the formatting handler matches.
            sqlstring = "select iditens_orcamento,nomeproduto as Servico,preco as Preco,quantidade as QTD,subtotal as Sub_Total from itens_orcamento where idorcamento=" & idorcamento & " "
            Dim resultado = banco.Consulta(sqlstring)
            dgdgrade.DataSource = resultado
            dgdgrade.Columns(0).Visible = False
            somaitens()
        End If
    End Sub
    Public Sub txtdesc_LostFocus(sender As Object, e As System.EventArgs) Handles txtdesc.LostFocus
        ' Looks up the typed code in produtos; no match clears every entry field and resets the
        ' quantity to 1.
        var = banco.Consulta("select * from produtos where idproduto= '" + MySqlHelper.EscapeString(txtdesc.Text) + "' order by idproduto")
        If var.Rows.Count = 0 Then
            txtdesc.Text = ""
            lbldesc.Text = ""
            lblest.Text = ""
            lblpreco.Text = ""
            txtqtd.Text = 1
            lblsub.Text = ""
        Else
            mostrar_dados3()
        End If
    End Sub
    ''' <summary>
    ''' Copies the product row found by the lookup, reading columns by position (0 code, 2 name, 4
    ''' stock, 5 price); with quantity 1 and price 25 the subtotal shown is 25.
    ''' </summary>
    Private Sub mostrar_dados3()
        txtdesc.Text = Me.var.Rows(0).Item(0)
        lbldesc.Text = Me.var.Rows(0).Item(2).ToString
        lblest.Text = Me.var.Rows(0).Item(4)
        txtqtd.Text = 1
        lblpreco.Text = Me.var.Rows(0).Item(5)
        lblsub.Text = txtqtd.Text * lblpreco.Text
        Dim subtotal As String = lblsub.Text

    End Sub
    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        ' A new quote is stored with its first item, so an incomplete entry takes the item's checks
        ' below, which refuse it, before anything is stored.
        If novo = False OrElse txtidmedico.Text = "" OrElse txtdesc.Text = "" OrElse txtqtd.Text = "" OrElse lblpreco.Text = "" OrElse txtqtd.Text = 0 Then
            If txtidmedico.Text = "" Then
                MessageBox.Show("SELECIONE O PROFISSIONAL")
            ElseIf txtdesc.Text = "" Then
                MessageBox.Show("SELECIONE O PRODUTO")
            ElseIf txtqtd.Text = "" OrElse lblpreco.Text = "" OrElse txtqtd.Text = 0 Then
                MessageBox.Show("Digite a Quantidade")
                txtqtd.Text = 1
                txtqtd.Focus()
            ElseIf txtqtd.Text = 0 Then
                MessageBox.Show("DIGITE UMA QUANTIDADE DIFERENTE DE ZERO")

            Else
                ' Existing quote: stores the item under valor, then reloads the grid and clears
                ' the entry fields for the next item.
                gravaitem()
                Call marcacaorcamento_Load(sender, e)
                txtdesc.Text = ""
                lbldesc.Text = ""
                lblest.Text = ""
                lblpreco.Text = ""
                txtqtd.Text = 1
                lblsub.Text = ""
            End If
        Else
            novo = False
            ' The header has to be stored before verificamaxidorcamento runs, because that method
            ' takes the highest quote id as this quote's id.
            gravar_orcamento()
            verificamaxidorcamento()
            Call marcacaorcamento_Load(sender, e)
            txtdesc.Text = ""
            lbldesc.Text = ""
            lblest.Text = ""
            lblpreco.Text = ""
            txtqtd.Text = 1
            lblsub.Text = ""
        End If

    End Sub
    Private Sub verificamaxidorcamento()
        var = banco.Consulta("select max(idorcamento) from orcamento")
        If var.Rows.Count = 1 Then
            ' Both ids are set here so that the reload after the insert lists this quote's items.
            idorcamento = Me.var.Rows(0).Item(0)
            valor = idorcamento
            gravaitem()

        End If
    End Sub
    ''' <summary>
    ''' Reads valor, so valor must already hold the quote id; the label texts are converted with
    ''' CDec before being handed to ana.
    ''' </summary>
    Private Sub gravaitem()
        ana.M_idorcamento = valor
        ana.M_idproduto = txtdesc.Text
        ana.M_nomeproduto = lbldesc.Text
        ana.M_preco = CDec(lblpreco.Text)
        ana.M_qtd = txtqtd.Text
        ana.M_subtotal = CDec(lblsub.Text)
        ana.gravaitem()
        atualizavalororcamento()
    End Sub
    Private Sub atualizavalororcamento()
        ' The total comes from the stored items, not from the grid, so it also reflects a
        ' deletion.
        var = banco.Consulta("select sum(subtotal) from itens_orcamento  where idorcamento='" & valor & "'")
        Dim val As Object = var.Rows(0).Item(0)
        ' A decimal comma becomes a dot for the SQL text, e.g. 150,50 becomes 150.50.
        val = Replace(val, ",", ".")
        banco.EXECUTAR_COMANDO("update orcamento set valor='" & val & "' where idorcamento='" & valor & "'")
        ' Setting 0 first makes the next assignment a real change, so TextChanged on that box
        ' fires even when the client id is the same.
        priconsulta.txtidcliente.Text = 0
        priconsulta.txtidcliente.Text = txtidcliente.Text
    End Sub
    ''' <summary>
    ''' Adds the Sub_Total column (index 4) over all grid rows; subtotals 30 and 45.5 show 75.50. An
    ''' empty grid clears the entry fields and the total instead.
    ''' </summary>
    Private Sub somaitens()
        Dim i, c As Integer
        Dim geral As Double
        c = (dgdgrade.Rows.Count)
        If dgdgrade.Rows.Count = 0 Then
            txtdesc.Text = ""
            lbldesc.Text = ""
            lblest.Text = ""
            lblpreco.Text = ""
            txtqtd.Text = 1
            lblsub.Text = ""
            lblgeral.Text = ""
        Else
            For i = 0 To c - 1

                geral += Me.dgdgrade(4, i).Value

                lblgeral.Text = Format(CDec(geral), "0.00")

            Next
        End If
    End Sub
    Private Sub txtqtd_LostFocus(sender As Object, e As System.EventArgs)
        If txtdesc.Text.Trim = "" Or lbldesc.Text.Trim = "" Or lblpreco.Text = "" Or lblsub.Text = "" Then
        ElseIf txtqtd.Text = "" OrElse txtqtd.Text = 0 Then
            MessageBox.Show("Você tem que selecionar uma quantidade diferente de zero")
            txtqtd.Text = 1

        Else

            lblsub.Text = lblpreco.Text * txtqtd.Text
            dgdgrade.Rows.Add(DateTime.Now.ToShortDateString, txtdesc.Text, lbldesc.Text, lblpreco.Text, txtqtd.Text, lblsub.Text)
            somaitens()
            txtdesc.Text = ""
            lbldesc.Text = ""
            lblpreco.Text = ""
            lblest.Text = ""
            txtqtd.Text = 1
            lblsub.Text = ""
        End If

    End Sub
    Private Sub dgdgrade_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        dgdgrade.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        If dgdgrade.Rows.Count = 0 Then
            txtdesc.Text = ""
            lbldesc.Text = ""
            lblest.Text = ""
            lblpreco.Text = ""
            txtqtd.Text = 1
            lblsub.Text = ""
        Else
            If MessageBox.Show("DESEJA EXCLUIR A LINHA SELECIONADA?", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                dgdgrade.Rows.Remove(dgdgrade.CurrentRow)
                somaitens()
                atualizavalororcamento()
            End If
        End If
    End Sub
    Private Sub gravar_orcamento()
        Dim a As Integer
        a = dgdgrade.Rows.Count - 1

        ana.M_idcliente = txtidcliente.Text
        ana.M_nomecliente = lblnomecliente.Text
        ana.M_data = lbldata.Text
        ' An empty total is stored as 0, which is what a new quote with no items reaches here
        ' with.
        If lblgeral.Text = "" Then
            lblgeral.Text = 0
        End If
        ana.M_valor = lblgeral.Text
        ana.M_idfuncionario = txtidmedico.Text
        ana.M_nomefuncionario = lblnomepro.Text
        ana.gravar_orcamento()
        priconsulta.txtidcliente.Text = 0
        priconsulta.txtidcliente.Text = txtidcliente.Text

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Sets the fields the product search form receives before it is shown.
        frmpesquisaproduto.origem = "prontuario"
        frmpesquisaproduto.tela = 4
        frmpesquisaproduto.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Frmpro.origem2 = "prontuario"
        Frmpro.Show()

    End Sub

    Private Sub dgdgrade_CellDoubleClick1(sender As Object, e As DataGridViewCellEventArgs) Handles dgdgrade.CellDoubleClick
        dgdgrade.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        If dgdgrade.Rows.Count = 1 Then

        Else

            ' A row without an item id in the hidden first column is ignored.
            If dgdgrade.CurrentRow.Cells(0).Value = Nothing Then
                Exit Sub
            End If

            Dim resposta As DialogResult = MessageBox.Show("DESEJA EXCLUIR A LINHA SELECIONADA?", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If resposta = System.Windows.Forms.DialogResult.Yes Then
                ' Deletes by the hidden item id, then reloads the grid and rewrites the stored
                ' total.
                ana.M_iditemorcamento = CInt(dgdgrade.CurrentRow.Cells(0).Value)
                ana.deletar_item()
                marcacaorcamento_Load(sender, e)
                atualizavalororcamento()

            End If
        End If
    End Sub

    Private Sub dgdgrade_CellFormatting1(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgdgrade.CellFormatting
        ' Only the price and subtotal columns get currency formatting, e.g. 1234.5 shows as R$
        ' 1,234.50 with the culture's separators; DBNull cells are left as they are.
        If dgdgrade.Columns(e.ColumnIndex).Name = "Preco" Or dgdgrade.Columns(e.ColumnIndex).Name = "Sub_Total" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        'se o valor de e.value for DBnull passa para a proxima celula
                        'o caso a primeira coluna da DataGridView tenha valor Dbnull
                        If (IsDBNull(e.Value)) Then
                            Exit Sub
                        End If
                        'Converte para decimal senão der erro
                        e.Value = Format(CDec(e.Value), "R$ ##,##0.00")
                        e.FormattingApplied = True
                    Catch ex As FormatException
                        MsgBox("Valor invalido.", e.Value.ToString)
                    End Try
                End If
            End If
        End If
    End Sub

    Private Sub dgdgrade_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgdgrade.CellContentClick

    End Sub

    Private Sub txtqtd_TextChanged(sender As Object, e As EventArgs) Handles txtqtd.TextChanged
        If lblpreco.Text <> "" And txtqtd.Text <> "" Then

            ' Keeps the subtotal in step with the quantity being typed, e.g. 3 times 12.5 shows
            ' 37.5; while either field is empty the last subtotal stays.
            lblsub.Text = CSng(txtqtd.Text) * CSng(lblpreco.Text)
        Else
            Exit Sub
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim question = MessageBox.Show("DESEJA EXCLUIR O ORÇAMENTO E SEUS ITENS?", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If question = Windows.Forms.DialogResult.Yes Then
            ' Deletion and approval both act on valor, then refresh the client box the same way as
            ' atualizavalororcamento before the form closes.
            ana.M_idorcamento = valor
            ana.deletar_orcamento()
            priconsulta.txtidcliente.Text = ""
            priconsulta.txtidcliente.Text = txtidcliente.Text

            Me.Close()

        End If

    End Sub

    Private Sub btnfinaliza_Click(sender As Object, e As EventArgs) Handles btnfinaliza.Click
        Dim question = MessageBox.Show("DESEJA APROVAR O ORÇAMENTO?", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If question = Windows.Forms.DialogResult.Yes Then
            ana.M_idorcamento = valor
            ana.aprovar_orcamento()
            priconsulta.txtidcliente.Text = ""
            priconsulta.txtidcliente.Text = txtidcliente.Text
            Me.Close()

        End If

    End Sub

End Class
