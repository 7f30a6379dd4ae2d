' Handles the product form: saving a new or edited product, filtering keys and computing the sale
' price live on the price boxes, switching to the product list with edit and delete buttons, and
' finding a product for a stock entry. Button6_Click branches on txtidproduto. When it is empty,
' the handler validates the input, blocks duplicate names through a database query, fills the
' shared produto object and calls incluir, then may record an initial stock entry. When it has
' text, it fills produto and calls alterar. Both paths ask Form1 to refresh its cached data, and
' the list grid and the TextBox2 lookup read that data from Form1.produtosuper. The entry panel's
' date handlers store the user's confirmations in the class fields datacompra and validade.
Imports MySql.Data.MySqlClient
Imports System.EventArgs
Imports System.Object
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing

Partial Public Class cadastroproduto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An empty product id means the form holds a new product and takes the insert path. Any id
    ''' text switches to updating the record with that id.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If txtidproduto.Text.Trim = "" Then

            'método abaixo inclui novo produto
            If txtnomprod.Text.Trim = "" Then
                MessageBox.Show("Você deve fornecer um nome para o produto")
                txtnomprod.Focus()
                Exit Sub
            End If
            ' An empty combo and the placeholder "Selecione" both count as no choice, because the
            ' form puts the combos back to "Selecione" after each insert.
            If cbgrupo.Text = "" Or cbgrupo.Text = "Selecione" Then

                MessageBox.Show("Você deve selecionar um Grupo")
                cbgrupo.Focus()
                Exit Sub
            End If
            ' Unlike the two checks above, this one does not move focus to the combo.
            If cbtipo.Text = "" Or cbtipo.Text = "Selecione" Then
                MessageBox.Show("Você deve selecionar um Tipo de apresentação do produto")
                Exit Sub
            End If

            ' The name is escaped with MySqlHelper.EscapeString before it goes into the query
            ' text. Any returned row blocks the insert and clears the name box so another name can
            ' be typed.
            var2.Clear()
            var2 = banco.Consulta("select * from produtos where nome='" & MySqlHelper.EscapeString(txtnomprod.Text) & "'")
            If var2.Rows.Count <> 0 Then
                MessageBox.Show("Este Nome de Produto já esta cadastrado", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtnomprod.Text = ""
                txtnomprod.Focus()
                Exit Sub
            End If

            ' All values are copied into the shared produto object before incluir runs, so every
            ' field must be set here first.
            produto.M_nomeproduto = txtnomprod.Text
            produto.M_nomedogrupo = cbgrupo.Text
            produto.M_tipo = cbtipo.Text
            ' Decimal text has its comma turned into a period, so "12,50" is sent as "12.50". The
            ' same conversion is applied to cost, percentage and sale price below.
            produto.M_valor = Replace(txtvalor.Text, ",", ".")
            produto.M_local = txtlocal.Text
            produto.M_codigo = txtcodigoprod.Text
            produto.M_fabricante = txtfabricante.Text
            produto.M_qtdmin = txtestmin.Text
            produto.M_estideal = txtestideal.Text
            produto.M_qtdatu = txtestinicial.Text
            produto.M_preco = Replace(txtvalorcusto.Text, ",", ".") ' uso para começar o produto no estoque inicial
            produto.M_porcentagem = Replace(txtporcentagem.Text, ",", ".")
            produto.M_valorvenda = Replace(txtvalorvenda.Text, ",", ".")
            produto.M_ncm = txtncm.Text
            produto.M_descricao = txtobs.Text
            produto.M_embalagem = cbtipo.Text
            ' ativo is a class-level field. It is set from the checkbox and then handed to
            ' produto.
            If ckativo.Checked = True Then
                ativo = (True)
            Else
                ativo = (False)
            End If
            produto.M_ativo = ativo
            ' New products are always saved with gift and aditivos set to the text "False".
            produto.M_gift = "False"
            produto.M_aditivos = "False"

            produto.incluir()


            ' An initial stock entry is written only when the initial quantity is not blank, is
            ' numeric and is above zero. AndAlso stops early, so the "> 0" comparison only runs on
            ' numeric text.
            If txtestinicial.Text.Trim <> "" AndAlso IsNumeric(txtestinicial.Text) = True AndAlso txtestinicial.Text > 0 Then

                var2.Clear()
                ' The new product's id is taken as the highest idproduto in the table, read right
                ' after incluir.
                var2 = banco.Consulta("select max(idproduto) from produtos")
                produto.M_idproduto = var2.Rows(0).Item(0)
                produto.M_nomeproduto = txtnomprod.Text
                produto.M_local = txtlocal.Text
                produto.M_tipo = cbtipo.Text
                produto.M_fabricante = txtfabricante.Text
                produto.M_codbarras = txtcodigoprod.Text
                produto.M_data = Date.Now.ToShortDateString
                produto.M_qtdcompra = txtestinicial.Text
                produto.M_qtdpedido = txtestinicial.Text
                produto.M_valorcusto = Replace(txtvalorcusto.Text, ",", ".")
                ' In the stock entry, valor carries the cost, not the sale price.
                produto.M_valor = produto.M_valorcusto
                ' The total is quantity times unit cost, parsed from the original comma text. With
                ' a comma-decimal culture, 3 and "2,50" give 7.5, whose text "7,5" becomes "7.5".
                Dim a = CDbl(txtestinicial.Text) * CDbl(txtvalorcusto.Text)
                produto.M_valortotal = Replace(a, ",", ".")

                ' For the initial entry, the validity date is simply today.
                produto.M_datavalidade = Date.Now.ToShortDateString
                produto.incluirentradaestoque()
                ' The stock entries are refreshed only when an entry was written. The product list
                ' refresh below runs on every insert.
                Form1.chamaatualizaentradaestoque()
            End If
            Form1.atucadproduto()

            ' These lines put the form back into insert mode: titles reset, the initial-stock box
            ' editable again, combos reloaded, then every field cleared.
            GroupBox3.Text = "INCLUSÃO DE PRODUTOS"
            lbtitulogeral.Text = "INCLUSÃO DE PRODUTOS"
            txtestinicial.ReadOnly = False
            lblestoque.Text = "Estoque Inicial"
            carrega_combo()
            'limpar campos
            txtidproduto.Text = ""
            txtnomprod.Text = ""
            cbgrupo.Text = ""
            cbtipo.Text = ""
            txtvalor.Text = ""
            txtlocal.Text = ""
            txtcodigoprod.Text = ""
            txtfabricante.Text = ""
            ' Numeric boxes are reset to 0 rather than blank. Assigning the cost and percentage
            ' boxes fires their TextChanged handlers, which recompute the sale box before it is
            ' itself set to 0.
            txtestmin.Text = 0
            txtestideal.Text = 0
            txtestinicial.Text = 0
            txtvalorcusto.Text = 0
            txtporcentagem.Text = 0
            txtvalorvenda.Text = 0
            txtncm.Text = ""
            txtobs.Text = ""
            ' The combos get the placeholder after being blanked, so the checks above see
            ' "Selecione" on the next save.
            cbgrupo.Text = "Selecione"
            cbtipo.Text = "Selecione"
            ckativo.Checked = True

            MessageBox.Show("PRODUTO INSERIDO COM SUCESSO")

        Else 'método abaixo altera

            ' The update path repeats the same three checks but does not run the duplicate-name
            ' query.
            If txtnomprod.Text.Trim = "" Then
                MessageBox.Show("Você deve fornecer um nome para o produto")
                txtnomprod.Focus()
                Exit Sub
            End If
            If cbgrupo.Text = "" Or cbgrupo.Text = "Selecione" Then
                MessageBox.Show("Você deve selecionar um Grupo")
                cbgrupo.Focus()
                Exit Sub
            End If
            If cbtipo.Text = "" Or cbtipo.Text = "Selecione" Then
                MessageBox.Show("Você deve selecionar um Tipo de apresentação do produto")
                Exit Sub
            End If
            'alterar aqui
            produto.M_idproduto = txtidproduto.Text
            ' The name goes into M_nome here, and txtvalor is passed as typed. Cost, percentage
            ' and sale price still get the comma-to-period conversion. The initial stock quantity
            ' is not sent.
            produto.M_nome = txtnomprod.Text
            produto.M_nomedogrupo = cbgrupo.Text
            produto.M_tipo = cbtipo.Text
            produto.M_valor = txtvalor.Text
            produto.M_local = txtlocal.Text
            produto.M_codigo = txtcodigoprod.Text
            produto.M_fabricante = txtfabricante.Text
            produto.M_qtdmin = txtestmin.Text
            produto.M_estideal = txtestideal.Text
            produto.M_preco = Replace(txtvalorcusto.Text, ",", ".") ' uso para começar o produto no estoque inicial
            produto.M_porcentagem = Replace(txtporcentagem.Text, ",", ".")
            produto.M_valorvenda = Replace(txtvalorvenda.Text, ",", ".")
            produto.M_ncm = txtncm.Text
            produto.M_descricao = txtobs.Text
            produto.M_gift = "False"
            produto.M_embalagem = cbtipo.Text
            If ckativo.Checked = True Then
                ativo = (True)
            Else
                ativo = (False)
            End If
            produto.M_ativo = ativo

            ' After alterar, only Form1's refreshes follow. The fields are not reset and no
            ' success message is shown in this mode.
            produto.alterar()
            ' The PDV sells from estoquenow, so it is reloaded with the new sale price.
            Form1.chamaatualizaentradaestoque()
            Form1.atucadproduto()


        End If

    End Sub
    ''' <summary>
    ''' sonumeros gives a first answer. Any key that is not a digit or backspace is then blocked,
    ''' and comma is let through again, so the box takes digits, backspace and comma.
    ''' </summary>
    Private Sub txtporcentagem_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtporcentagem.KeyPress

        e.Handled = sonumeros(e.KeyChar)
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = vbBack Then
            e.Handled = True
        End If
        If e.KeyChar = "," Then
            e.Handled = False
        End If

        Select Case e.KeyChar
            Case "," : Exit Sub
            Case Else
        End Select


    End Sub

    ''' <summary>
    ''' The cost box uses the same key rules as the percentage box. The checks here override
    ''' whatever sonumeros returned.
    ''' </summary>
    Private Sub txtvalorcusto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtvalorcusto.KeyPress

        e.Handled = sonumeros(e.KeyChar)
        Select Case e.KeyChar
            Case "" : Exit Sub
            Case Else
                If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = vbBack Then
                    e.Handled = True
                End If
                If e.KeyChar = "," Then
                    e.Handled = False
                End If
                Select Case e.KeyChar
                    Case "," : Exit Sub
                End Select

        End Select
    End Sub

    ''' <summary>
    ''' The sale price is recomputed when the percentage changes. A blank percentage is reset to "0"
    ''' and a blank cost to "1". Those assignments fire TextChanged again, so the recalculation
    ''' happens in that nested call.
    ''' </summary>
    Private Sub txtporcentagem_TextChanged(sender As Object, e As EventArgs) Handles txtporcentagem.TextChanged
        If txtvalorvenda.Text = "NaN (Não é um número)" Then
            Exit Sub
        ElseIf txtporcentagem.Text = "" Then
            MessageBox.Show("O valor da porcentagem não pode estar em branco")
            txtporcentagem.Text = "0"
            Exit Sub
        ElseIf txtvalorcusto.Text = "" Then
            MessageBox.Show("O valor de custo não pode estar em branco")
            txtvalorcusto.Text = "1"
            Exit Sub
        End If
        ' Periods become commas in all three boxes so that CDbl parses them as decimals. Assigning
        ' Text with a changed value re-enters these TextChanged handlers.
        txtvalorvenda.Text = Replace(txtvalorvenda.Text, ".", ",")
        txtvalorcusto.Text = Replace(txtvalorcusto.Text, ".", ",")
        txtporcentagem.Text = Replace(txtporcentagem.Text, ".", ",")

        If txtvalorcusto.Text.Trim <> "" And txtporcentagem.Text.Trim <> "" Then
            ' The sale price is cost plus cost × percentage / 100. For example, cost "10" and
            ' percentage "25" give 10 + 250/100 = 12.5, which the "0.00" format shows as 12,50
            ' under a comma-decimal culture.
            txtvalorvenda.Text = CDbl(txtvalorcusto.Text) + (CDbl(txtvalorcusto.Text) * CDbl(txtporcentagem.Text)) / 100
            txtvalorvenda.Text = Format(CDec(txtvalorvenda.Text), "0.00")
        End If
    End Sub

    Private Sub txtvalorcusto_TextChanged(sender As Object, e As EventArgs) Handles txtvalorcusto.TextChanged

        ' The handler returns early when either box is blank, or when the cost is only a comma,
        ' which CDbl cannot parse while the user is still typing.
        If txtporcentagem.Text = "" Or txtvalorcusto.Text = "" Or txtvalorcusto.Text = "," Then
            Exit Sub
        End If
        txtvalorvenda.Text = Replace(txtvalorvenda.Text, ".", ",")
        txtvalorcusto.Text = Replace(txtvalorcusto.Text, ".", ",")
        txtporcentagem.Text = Replace(txtporcentagem.Text, ".", ",")

        If txtvalorcusto.Text.Trim <> "" And txtporcentagem.Text.Trim <> "" Then
            ' Same formula as in the percentage handler, so both boxes update the sale price the
            ' same way.
            txtvalorvenda.Text = CDbl(txtvalorcusto.Text) + (CDbl(txtvalorcusto.Text) * CDbl(txtporcentagem.Text)) / 100
            txtvalorvenda.Text = Format(CDec(txtvalorvenda.Text), "0.00")
        End If
    End Sub
    ''' <summary>
    ''' A comma is always accepted. Any other key keeps sonumeros' answer, and the Try swallows the
    ''' exception CDec raises on a non-numeric key.
    ''' </summary>
    Private Sub txtvalorvenda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtvalorvenda.KeyPress
        e.Handled = sonumeros(e.KeyChar)
        Try

            Select Case e.KeyChar
                Case "," : e.Handled = False : Exit Sub
                Case Else
                    Dim tvlunit = Format(CDec(e.KeyChar.ToString), "R$ 0,00")
            End Select
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The unit value box takes digits, backspace and one comma. A second comma is refused once the
    ''' text already has one.
    ''' </summary>
    Private Sub txtvalorunitario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtvalorunitario.KeyPress

        If Not Char.IsNumber(e.KeyChar) And Not e.KeyChar = vbBack And Not e.KeyChar = "," Then
            e.Handled = True
        End If
        If e.KeyChar = "," And InStr(txtvalorunitario.Text, ",") > 0 Then
            e.Handled = True
        End If


    End Sub
    ''' <summary>
    ''' Columns and DataSource are cleared first so that reopening the list does not stack the added
    ''' columns twice. The current cell is let go before, as Mono's button cell, left while its rows
    ''' are cleared, throws.
    ''' </summary>
    Private Sub ALTERAÇÃODEPRODUTOSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ALTERAÇÃODEPRODUTOSToolStripMenuItem.Click
        TextBox1.Text = ""
        TextBox1.Focus()
        titulodatagrid.Text = "Nome Produto"
        GroupBox2.Text = "ALTERAÇÃO DE PRODUTOS / EXCLUSÃO PRODUTOS"
        Button4.Text = "Volta"

        GroupBox1.Visible = False
        GroupBox2.Visible = True
        GroupBox3.Visible = False
        GroupBox12.Visible = False
        gridgrupo.CurrentCell = Nothing
        gridgrupo.Columns.Clear()
        gridgrupo.DataSource = Nothing
        ' UseColumnTextForButtonValue makes every row show the column's Text: "X" for Excluir and
        ' "<>" for Editar.
        Dim btn As New DataGridViewButtonColumn()
        btn.HeaderText = "Excluir"
        btn.Text = "X"
        btn.Name = "btn"
        btn.UseColumnTextForButtonValue = True
        btn.DefaultCellStyle.ForeColor = Color.Red
        btn.DefaultCellStyle.BackColor = Color.Red
        Dim btneditar As New DataGridViewButtonColumn()
        btneditar.HeaderText = "Editar"
        btneditar.Text = "<>"
        btneditar.Name = "btneditar"
        btneditar.UseColumnTextForButtonValue = True
        btneditar.DefaultCellStyle.ForeColor = Color.Yellow
        btneditar.DefaultCellStyle.BackColor = Color.Yellow

        Dim cbx As New DataGridViewCheckBoxColumn()
        cbx.Name = "Ativo"


        'carrega o dataset para o grid
        gridgrupo.DataSource = Form1.produtosuper
        gridgrupo.Columns.AddRange({cbx})
        gridgrupo.Columns.AddRange(New DataGridViewButtonColumn() {btneditar, btn})

        'VISUALIZAR SOMENTE CAMPOS DESEJADOS
        gridgrupo.Columns(0).Visible = False
        gridgrupo.Columns(1).Visible = False
        gridgrupo.Columns(3).Visible = False
        gridgrupo.Columns(4).Visible = False
        gridgrupo.Columns(5).Visible = False
        gridgrupo.Columns(6).Visible = False
        gridgrupo.Columns(7).Visible = False
        gridgrupo.Columns(8).Visible = False
        gridgrupo.Columns(9).Visible = False
        gridgrupo.Columns(10).Visible = False
        gridgrupo.Columns(11).Visible = False
        gridgrupo.Columns(12).Visible = False
        gridgrupo.Columns(13).Visible = False
        gridgrupo.Columns(14).Visible = False
        gridgrupo.Columns(15).Visible = False
        gridgrupo.Columns(16).Visible = False
        gridgrupo.Columns(17).Visible = False
        gridgrupo.Columns(18).Visible = False
        gridgrupo.Columns(19).Visible = False
        gridgrupo.Columns(20).Visible = False
        gridgrupo.Columns(21).Visible = False
        gridgrupo.Columns(22).Visible = False
        gridgrupo.Columns(23).Visible = False
        gridgrupo.Columns(24).Visible = False
        gridgrupo.Columns(25).Visible = False
        gridgrupo.Columns(26).Visible = False
        gridgrupo.Columns(27).Visible = False
        gridgrupo.Columns(28).Visible = False
        gridgrupo.Columns(29).Visible = False
        gridgrupo.Columns(30).Visible = False

        gridgrupo.Columns.Item(2).Width = 550
    End Sub

    ''' <summary>
    ''' The "Volta" button just reruns the list setup, which rebuilds the grid from Form1's cache.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ALTERAÇÃODEPRODUTOSToolStripMenuItem_Click(sender, e)

    End Sub
    ''' <summary>
    ''' The lookup is skipped in entry-alteration mode or when the box is blank. Numeric text is
    ''' first tried as idproduto, leaving out codigo '02'; a miss falls back to matching codigo, so
    ''' a numeric code still finds its product.
    ''' </summary>
    Sub TextBox2_Leave(sender As Object, e As EventArgs) Handles TextBox2.Leave
        If GroupBox5.Text = "ALTERAÇÃO DE ENTRADA" Or TextBox2.Text = "" Then
            Exit Sub
        End If
        If IsNumeric(TextBox2.Text) = True Then
            chamapro = Form1.produtosuper.Select("idproduto ='" & TextBox2.Text & "' and codigo <> '02'")
        Else
            chamapro = Form1.produtosuper.Select("codigo ='" & TextBox2.Text & "'")
        End If
        If chamapro.Length = 0 Then
            chamapro = Form1.produtosuper.Select("codigo ='" & TextBox2.Text & "'")

            If chamapro.Length = 0 Then
                ' When nothing matches, the message goes into the product name box, the related
                ' boxes are cleared and focus returns for another try.
                txtnumproduto.Text = "Produto não localizado"
                txtloc.Text = ""
                textocod.Text = ""
                textapresentacao.Text = ""
                TextBox2.Focus()
                Exit Sub
            Else
                ' carregaproduto reads from chamapro, so the match must be stored before both
                ' calls. levantaestoque follows once the fields are filled.
                carregaproduto()
                levantaestoque()
            End If


        Else
            carregaproduto()
            levantaestoque()

        End If
    End Sub
    ''' <summary>
    ''' The first matched row is copied by column index: 0 to the id box, 2 to the product box, 5 to
    ''' the unit value, its clone and the sale box, and 23 to txtvlenda. Declared as a Function, it
    ''' returns nothing and is called only for these side effects.
    ''' </summary>
    Private Function carregaproduto()

        TextBox2.Text = chamapro(0).Item(0)
        txtnumproduto.Text = chamapro(0).Item(2)
        txtvalorunitario.Text = chamapro(0).Item(5)
        clonevlcusto.Text = txtvalorunitario.Text
        txtvalorvenda.Text = chamapro(0).Item(5)
        txtvlenda.Text = chamapro(0).Item(23)
        ' Null columns 18 and 19 become empty text. A null column 22 leaves the margin boxes and
        ' their clone as they were.
        If IsDBNull(chamapro(0).Item(18)) = False Then
            textapresentacao.Text = chamapro(0).Item(18)
        Else
            textapresentacao.Text = ""
        End If
        If IsDBNull(chamapro(0).Item(19)) = False Then
            txtloc.Text = chamapro(0).Item(19)
        Else
            txtloc.Text = ""
        End If
        If IsDBNull(chamapro(0).Item(19)) = False Then
            textocod.Text = chamapro(0).Item(1)
        Else
            textocod.Text = ""
        End If
        If IsDBNull(chamapro(0).Item(22)) = False Then
            txtmarginlucro.Text = chamapro(0).Item(22)
            cloneporcentagem.Text = txtmarginlucro.Text
        End If

    End Function

    ''' <summary>
    ''' In a normal entry, a future or past date asks for confirmation and stores the answer in
    ''' datacompra. Today's date sets it to True without asking.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        If GroupBox5.Text = "ALTERAÇÃO DE ENTRADA" Then
            Exit Sub
        End If
        If DateTimePicker1.Value.Date > Date.Now.Date Then
            If MessageBox.Show("A data de entrada está maior que a data atual. Deseja continuar assim mesmo?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                datacompra = True
            Else
                datacompra = False

            End If

        ElseIf DateTimePicker1.Value.Date < Date.Now.Date Then

            If MessageBox.Show("A data de entrada está menor que a data atual. Deseja continuar assim mesmo?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                datacompra = True
            Else
                datacompra = False
            End If

        ElseIf Date.Now.Date.ToShortDateString = DateTimePicker1.Value.ToShortDateString Then
            datacompra = True

        End If


    End Sub

    ''' <summary>
    ''' In alteration mode, a validity date equal to today asks for confirmation and keeps the
    ''' answer in the class field validade. In the other mode, that case just returns.
    ''' </summary>
    Private Sub datavalidade_LostFocus(sender As Object, e As EventArgs) Handles datavalidade.LostFocus
        If GroupBox5.Text = "ALTERAÇÃO DE ENTRADA" Then
            If Date.Now.Date.ToShortDateString > datavalidade.Value.ToShortDateString Then
                Exit Sub

            ElseIf Date.Now.Date.ToShortDateString > datavalidade.Value.ToShortDateString Then

                If MessageBox.Show("A data de validade está vencida. Deseja continuar assim mesmo?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    validade = True
                Else
                    validade = False
                End If

            ElseIf Date.Now.Date.ToShortDateString = datavalidade.Value.ToShortDateString Then

                If MessageBox.Show("A data de validade está igual que a data atual. Deseja continuar assim mesmo?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    validade = True
                Else
                    validade = False
                End If
            End If
        Else

            ' Dates here are compared as their short-date text. A today-string greater than the
            ' validity string returns without asking.
            If Date.Now.Date.ToShortDateString > datavalidade.Value.ToShortDateString Then
                Exit Sub

            ElseIf Date.Now.Date.ToShortDateString > datavalidade.Value.ToShortDateString Then

                If MessageBox.Show("A data de validade está vencida. Deseja continuar assim mesmo?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    validade = True
                Else
                    validade = False
                End If
            ElseIf Date.Now.Date.ToShortDateString = datavalidade.Value.ToShortDateString Then
                Exit Sub
            End If


        End If
    End Sub

    ''' <summary>
    ''' Nothing runs on value change. The validity checks are done in the LostFocus handler above,
    ''' once the picker loses focus.
    ''' </summary>
    Private Sub datavalidade_ValueChanged(sender As Object, e As EventArgs) Handles datavalidade.ValueChanged
    End Sub


End Class
