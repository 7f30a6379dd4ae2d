' Records purchases of products into stock, edits or deletes recorded entries, and lists past
' purchases on the product form. Button7_Click saves the entry and reads GroupBox5's caption to
' choose its mode. A new entry raises the product's qtdatu, stores the entry through produto and
' inserts a payable into contaspag. An edit rewrites the entry and, when margin or cost changed,
' the product's pricing. The two menu items switch between the purchases grid, bound to
' Form1.magicestoque, and a blank entry form; clicks in that grid load a row for editing, show an
' entry's detail, or delete it and lower the stock. The methods share the form fields estoque,
' var2 and varcustos and the produto object, whose M_ properties are filled before each of its
' calls.
Imports System.Drawing
Imports System.Data
Imports System.Data.DataTable
Imports Zen.Barcode
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient
Partial Public Class cadastroproduto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Save action of the entry panel, used both for a new entry and for an edit.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Any caption other than "ALTERAÇÃO DE ENTRADA", such as the "ENTRADA DE PRODUTOS" set by
        ' ToolStripMenuItem2_Click, takes the new-entry branch. Each validation shows a message
        ' and returns before any database write, so a rejected entry writes nothing.
        If GroupBox5.Text = "ALTERAÇÃO DE ENTRADA" = False Then
            If TextBox2.Text.Trim = "" Or txtnumproduto.Text.Trim = "" Or textapresentacao.Text.Trim = "" Then
                MessageBox.Show("Você deve selecionar um Produto para dar entrada")
                Exit Sub
            End If

            If txtqtdcomprada.Text = "" Then
                MessageBox.Show("Você deve informar a quantidade comprada")
                txtqtdcomprada.Focus()
                Exit Sub
            End If

            ' The blank check above must come first, because comparing Text with 0 converts the
            ' text to a number and an empty text does not convert.
            If txtqtdcomprada.Text = 0 Then
                MessageBox.Show("Você deve informar a quantidade comprada")
                txtqtdcomprada.Focus()
                Exit Sub
            End If

            If cbfornecedor.Text = "SELECIONE" Or cbfornecedor.Text = "" Then
                MessageBox.Show("Você deve informar o fornecedor")
                cbfornecedor.Focus()
                Exit Sub
            End If

            If cbcentrodecusto.Text = "SELECIONE" Or cbcentrodecusto.Text = "" Then
                MessageBox.Show("Você deve informar o centro de custo")
                cbcentrodecusto.Focus()
                Exit Sub
            End If

            ' Unlike supplier and cost center, a blank payment type passes; only the "SELECIONE"
            ' placeholder is rejected.
            If cbopag.Text = "SELECIONE" Then
                MessageBox.Show("Você deve informar o tipo de pagamento")
                cbopag.Focus()
                Exit Sub
            End If

            ' The entry goes ahead only while datacompra is True.
            If datacompra = True Then

            Else
                MessageBox.Show("Verifique a data de entrada do produto")
                Exit Sub
            End If

            ' The produto object carries the entry to incluirentradaestoque, so its M_ properties
            ' must all be set before that call. M_valor and M_valorcusto both take the unit price,
            ' and the total loses its "R$" prefix.
            produto.M_idproduto = TextBox2.Text
            produto.M_nomeproduto = txtnumproduto.Text
            produto.M_local = txtloc.Text
            produto.M_tipo = textapresentacao.Text
            produto.M_data = DateTimePicker1.Value
            produto.M_notacompra = TextBox6.Text
            produto.M_qtdcompra = txtqtdcomprada.Text
            produto.M_valor = txtvalorunitario.Text
            produto.M_valorcusto = txtvalorunitario.Text
            produto.M_valortotal = Replace(txtvalortotal.Text, "R$", "")
            produto.M_codbarras = textocod.Text
            produto.M_fornecedor = cbfornecedor.Text
            produto.M_centrodecusto = cbcentrodecusto.Text
            produto.M_obs = TextBox11.Text
            produto.M_datavalidade = datavalidade.Value
            produto.M_lote = txtlote.Text

            ' Loads the product's stored qtdatu into estoque, the base the purchase is added to.
            ' For example, 12 in stock and 5 bought give 17, both as qtdatu and as M_qtdpedido.
            estoque_atual(TextBox2.Text)

            produto.M_qtdpedido = estoque + txtqtdcomprada.Text

            Dim sql As String

            ' The margin is written with its decimal comma turned into a point, so "12,5" is
            ' stored as "12.5". The same statement sets qtdatu to stock plus purchase, and each
            ' text value goes through MySqlHelper.EscapeString before it is placed in the SQL.
            sql = " update produtos set porcentagem    = '" & MySqlHelper.EscapeString(Replace(txtmarginlucro.Text, ",", ".")) & "'  " &
                  ", qtdatu       = '" & MySqlHelper.EscapeString(CStr(estoque + txtqtdcomprada.Text)) & "' " &
                 " where idproduto   = '" & MySqlHelper.EscapeString(TextBox2.Text) & "'"
            banco.EXECUTAR_COMANDO(sql)

            ' Runs after produtos is updated and uses the M_ values set above.
            produto.incluirentradaestoque()

            ' The payable's data column takes the expiry picker and dtlancamento takes the
            ' purchase date, both as yyyy/MM/dd. The invoice number goes into operadora with an "NF: "
            ' prefix.
            Dim sqlpag As String = "insert into contaspag (nomeconta,pagamento,valor,data,agencia,conta,banco,cartao,operadora,cheque,chave,centrodecusto,dtlancamento,fornecedor ) values  ('" & MySqlHelper.EscapeString(txtnumproduto.Text) & "', '" & MySqlHelper.EscapeString(cbopag.Text) & "','" & MySqlHelper.EscapeString(Replace(Replace(txtvalortotal.Text, "R$", ""), ",", ".")) & "','" & Format(datavalidade.Value, "yyyy/MM/dd") & "','','','','','NF: " & MySqlHelper.EscapeString(TextBox6.Text) & "','','','" & MySqlHelper.EscapeString(cbcentrodecusto.Text) & "','" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' ,'" & MySqlHelper.EscapeString(cbfornecedor.Text) & "')"
            banco.EXECUTAR_COMANDO(sqlpag)

            ' Cost and margin are compared as text with the clone fields. Any difference, even
            ' "10" against "10,00", counts as a change and triggers alteracusto.
            If txtvalorunitario.Text = clonevlcusto.Text And txtmarginlucro.Text = cloneporcentagem.Text Then
                alteracusto = False
            Else
                alteracusto = True
            End If

            If alteracusto = True Then
                produto.M_idproduto = TextBox2.Text
                produto.M_valor = txtvalorunitario.Text
                produto.M_porcentagem = txtmarginlucro.Text
                ' alteracusto reads the margin just written from produtosuper.
                Form1.carregacadproduto()
                produto.alteracusto()
            End If

            ' The reloads come after the new cost and sale price, so the PDV sells at them and the
            ' next entry and the product register show them.
            Form1.chamaatualizaentradaestoque()
            Form1.atucadproduto()

            ' Resets the panel so the next entry starts blank.
            limpaentrada()

        Else


            ' In edit mode only the supplier is checked; the other new-entry checks are skipped.
            If cbfornecedor.Text = "SELECIONE" Or cbfornecedor.Text = "" Then
                MessageBox.Show("Você deve informar o fornecedor")
                cbfornecedor.Focus()
                Exit Sub
            End If

            ' Here TextBox2 holds the entry id, which the edit loader puts there and makes
            ' read-only, while txtnumprodu holds the product id.
            produto.M_identradaproduto = TextBox2.Text
            produto.M_idproduto = txtnumprodu.Text
            produto.M_nomeproduto = txtnumproduto.Text
            produto.M_local = txtloc.Text
            produto.M_tipo = textapresentacao.Text
            produto.M_data = DateTimePicker1.Value
            produto.M_notacompra = TextBox6.Text
            produto.M_qtdcompra = txtqtdcomprada.Text
            produto.M_valor = txtvalorunitario.Text
            produto.M_valorcusto = txtvalorunitario.Text
            produto.M_valortotal = Replace(txtvalortotal.Text, "R$", "")
            produto.M_codbarras = textocod.Text
            produto.M_fornecedor = cbfornecedor.Text
            produto.M_centrodecusto = cbcentrodecusto.Text
            produto.M_obs = TextBox11.Text
            produto.M_datavalidade = datavalidade.Value
            produto.M_lote = txtlote.Text

            ' Unlike a new entry, M_qtdpedido is just the purchased quantity, not stock plus
            ' purchase; stock is changed separately through atualizaqtd.
            produto.M_qtdpedido = txtqtdcomprada.Text

            Dim sql As String

            ' The margin is written to produtos only when it differs from cloneporcentagem, and
            ' Form1.carregavarservico runs after that write.
            If txtmarginlucro.Text = cloneporcentagem.Text Then

            Else
                sql = " update produtos set porcentagem    = '" & MySqlHelper.EscapeString(txtmarginlucro.Text) & "' " &
                 " where idproduto   = '" & MySqlHelper.EscapeString(txtnumprodu.Text) & "'"
                banco.EXECUTAR_COMANDO(sql)
                Form1.carregavarservico()
            End If

            If txtvalorunitario.Text = clonevlcusto.Text And txtmarginlucro.Text = cloneporcentagem.Text Then
                alteracusto = False
            Else
                alteracusto = True
            End If

            If alteracusto = True Then
                produto.M_idproduto = txtnumprodu.Text
                produto.M_valor = txtvalorunitario.Text
                produto.M_porcentagem = txtmarginlucro.Text
                produto.alteracusto()
            End If

            ' TextBox9 holds the stock loaded with the entry; atualizaqtd runs only when it
            ' differs from cloneqtd.
            If cloneqtd.Text = TextBox9.Text Then

            Else
                atualizaqtd()
            End If

            ' The entry row itself is rewritten last, after the product's margin, cost and stock.
            produto.alterarentradaestoque()

        End If


    End Sub

    Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        buscaprodutos.Show()
    End Sub

    ''' <summary>
    ''' Acts on the selected tab index. Tab 2 fills two combos and shows the purchases list, tab 1
    ''' focuses txtnomprod and tab 4 runs profcombo; other indexes do nothing.
    ''' </summary>
    Private Sub TabControl1_Click(sender As Object, e As EventArgs) Handles TabControl1.Click
        If TabControl1.SelectedIndex = 2 Then
            carrega_combo2()
            carrega_combo3()
            Call ToolStripMenuItem3_Click(sender, e)
        End If
        If TabControl1.SelectedIndex = 1 Then
            txtnomprod.Focus()
        End If
        Dim existe As Boolean = False
        If TabControl1.SelectedIndex = 3 Then
        End If

        If TabControl1.SelectedIndex = 4 Then
            profcombo()
        End If

    End Sub

    ''' <summary>
    ''' Recomputes the total when the quantity box is clicked, but only if a unit price is present.
    ''' Under a comma-decimal culture, quantity 3 and price "2,50" show "R$ 7,50".
    ''' </summary>
    Private Sub txtqtdcomprada_Click(sender As Object, e As EventArgs) Handles txtqtdcomprada.Click
        If txtvalorunitario.Text.Trim <> "" Then
            txtvalortotal.Text = Format(txtqtdcomprada.Text * txtvalorunitario.Text, "R$ 0.00")
        End If
    End Sub

    ''' <summary>
    ''' Keeps the total and the sale price in step with the unit price. Blank text and a lone comma
    ''' are skipped because neither converts to a number.
    ''' </summary>
    Private Sub txtvalorunitario_TextChanged(sender As Object, e As EventArgs) Handles txtvalorunitario.TextChanged
        If txtvalorunitario.Text.Trim <> "" And txtvalorunitario.Text.Trim <> "," Then
            ' Points become commas, so the text is read in the comma-decimal form the rest of the
            ' form uses. Writing Text inside its own TextChanged raises the event again, and that
            ' second pass finds no point left.
            txtvalorunitario.Text = Replace(txtvalorunitario.Text, ".", ",")
            txtvalortotal.Text = Format(txtqtdcomprada.Text * txtvalorunitario.Text, "R$ 0.00")
            If txtmarginlucro.Text = "" Or txtmarginlucro.Text = Nothing Then
                Exit Sub
            End If
            ' Sale price is cost plus the margin percentage of cost. Cost 10 and margin 30 give 10
            ' × 30 / 100 + 10 = 13, shown as "13,00" under a comma culture. Without a margin the
            ' sale price is left unchanged.
            txtvlenda.Text = (txtvalorunitario.Text * txtmarginlucro.Text / 100) + txtvalorunitario.Text
            txtvlenda.Text = Format(CDec(txtvlenda.Text), "0.00")
        End If
    End Sub

    ''' <summary>
    ''' Reads qtdatu for one product into the field estoque as text. The id parameter is Integer, so
    ''' callers' text ids are converted on the way in; a product with no row fails at Rows(0).
    ''' </summary>
    Sub estoque_atual(ByVal idproduto As Integer)
        Dim qtdproduto As New DataTable
        qtdproduto = banco.Consulta("select qtdatu from produtos where idproduto = " & idproduto)
        estoque = qtdproduto.Rows(0).Item(0).ToString
    End Sub
    ''' <summary>
    ''' Shows the product's current stock, qtdatu, as estoque_atual reads it and the entry's edit
    ''' panel shows it. A NULL qtdatu is shown as 0.
    ''' </summary>
    Private Sub levantaestoque()
        ' var2 is the same DataTable the detail grid binds. Clear empties that table's rows before
        ' the reference is replaced by the new query result.
        var2.Clear()
        var2 = banco.Consulta("select qtdatu from produtos where idproduto='" & MySqlHelper.EscapeString(TextBox2.Text) & "'")
        Dim y = var2.Rows(0).Item(0)
        If IsDBNull(y) Then

            TextBox9.Text = 0
        Else
            TextBox9.Text = y
        End If
    End Sub
    ''' <summary>
    ''' Resets the entry panel after a save or when a new entry starts.
    ''' </summary>
    Sub limpaentrada()
        txtnumprodu.Text = ""
        TextBox2.Text = ""
        txtnumproduto.Text = ""
        txtloc.Text = ""
        textapresentacao.Text = ""
        textocod.Text = ""
        txtmarginlucro.Text = 0
        txtvlenda.Text = 0
        ' The quantity is zeroed before the unit price because setting txtvalorunitario fires its
        ' TextChanged handler, which multiplies by the quantity. With both at 0, that handler
        ' leaves the sale price as a formatted zero, and the next line then sets the total to 0.
        txtqtdcomprada.Text = 0
        txtvalorunitario.Text = 0
        txtvalortotal.Text = 0
        TextBox9.Text = 0
        cbfornecedor.Text = "Selecione"
        cbcentrodecusto.Text = "Selecione"
        txtlote.Text = ""
        TextBox6.Text = ""
        DateTimePicker1.Value = Date.Now
        datavalidade.Value = Date.Now
    End Sub


    ''' <summary>
    ''' Switches to the purchases list: shows GroupBox10 captioned "COMPRAS", hides the entry panel
    ''' and rebuilds the grid from Form1.magicestoque. The grid's delete path also calls it to
    ''' refresh the list.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        GroupBox10.Visible = True
        Button10.Visible = True
        GroupBox10.Text = "COMPRAS"
        GroupBox5.Visible = False
        TextBox3.Visible = True
        Label35.Visible = True
        Button16.Visible = False
        GroupBox11.Visible = True

        ' varcustos is emptied here, so anything that reads it must do so before this runs.
        If varcustos.Rows.Count = 0 = False Then
            varcustos.Clear()
        End If

        ' Dropping the columns and the source first keeps the button columns from piling up on
        ' each call.
        dgdestoqueentrada.Columns.Clear()
        dgdestoqueentrada.DataSource = Nothing
        Dim btn As New DataGridViewButtonColumn()
        btn.HeaderText = "Excluir"
        btn.Text = "X"
        btn.Name = "btn"
        btn.UseColumnTextForButtonValue = True
        btn.DefaultCellStyle.ForeColor = Color.Red
        btn.DefaultCellStyle.BackColor = Color.Red
        btn.Width = 60
        Dim btneditar As New DataGridViewButtonColumn()
        btneditar.HeaderText = "Compras"
        btneditar.Text = "<>"
        btneditar.Name = "btneditar"
        btneditar.Width = 60
        btneditar.UseColumnTextForButtonValue = True
        btneditar.DefaultCellStyle.ForeColor = Color.Yellow
        btneditar.DefaultCellStyle.BackColor = Color.Yellow
        Dim coqtd = Form1.magicestoque.Rows.Count
        ' With no purchases the grid stays empty. Otherwise the table's own columns come first and
        ' the two button columns are appended after them; the click handler treats index 22 as
        ' "Compras" and 23 as "Excluir".
        If Form1.magicestoque.Rows.Count = 0 = False Then
            dgdestoqueentrada.DataSource = Form1.magicestoque
            dgdestoqueentrada.Columns.AddRange(btneditar, btn)
            dgdestoqueentrada.Columns(0).HeaderText = "ID Entrada Estoque"
            dgdestoqueentrada.Columns(1).HeaderText = "Nº Produto"
            dgdestoqueentrada.Columns(2).HeaderText = "Nome Produto"
            dgdestoqueentrada.Columns(2).Width = 160
            dgdestoqueentrada.Columns(6).HeaderText = "Dta Compra"

            dgdestoqueentrada.Columns(10).HeaderText = "QTD Comprada"
            dgdestoqueentrada.Columns(11).HeaderText = "Vl Custo"
            dgdestoqueentrada.Columns(20).HeaderText = "Vl Venda"

            ' The entry id in column 0 is hidden but is still read from the row by the click
            ' handler.
            dgdestoqueentrada.Columns(0).Visible = False
            dgdestoqueentrada.Columns(3).Visible = False
            dgdestoqueentrada.Columns(4).Visible = False
            dgdestoqueentrada.Columns(5).Visible = False
            dgdestoqueentrada.Columns(6).Visible = True
            dgdestoqueentrada.Columns(7).Visible = False
            dgdestoqueentrada.Columns(8).Visible = False
            dgdestoqueentrada.Columns(9).Visible = False
            dgdestoqueentrada.Columns(11).Visible = True
            dgdestoqueentrada.Columns(12).Visible = False
            dgdestoqueentrada.Columns(13).Visible = False
            dgdestoqueentrada.Columns(14).Visible = False
            dgdestoqueentrada.Columns(15).Visible = False
            dgdestoqueentrada.Columns(16).Visible = False
            dgdestoqueentrada.Columns(17).Visible = False
            dgdestoqueentrada.Columns(18).Visible = False
            dgdestoqueentrada.Columns(19).Visible = False
            dgdestoqueentrada.Columns(21).Visible = False

            dgdestoqueentrada.Columns(23).Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Starts a new entry: re-enables saving and the product search, sets the caption Button7_Click
    ''' reads as new-entry mode, lets TextBox2 take a barcode or product number, and hides the
    ''' product-id box used in edit mode.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Button9.Enabled = True
        Button7.Enabled = True
        GroupBox10.Visible = False
        GroupBox5.Visible = True
        GroupBox5.Text = "ENTRADA DE PRODUTOS"
        Label5.Text = "Cod.Barras / Num Produto"
        labelnumprodu.Visible = False
        txtnumprodu.Visible = False
        TextBox2.ReadOnly = False
        limpaentrada()
    End Sub

    ''' <summary>
    ''' Two actions share this handler, chosen by column index. Index 22 or 5 opens an entry and
    ''' index 23 or 7 deletes one. Indexes 22 and 23 are the list's button columns; 7 is "Excluir"
    ''' in the detail grid, whose query returns six columns before the two buttons.
    ''' </summary>
    Private Sub dgdestoqueentrada_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgdestoqueentrada.CellContentClick
        If e.ColumnIndex = 22 Or e.ColumnIndex = 5 Then
            ' Cell 0 holds the entry id in both grid layouts.
            identradaproduto = dgdestoqueentrada.CurrentRow.Cells(0).Value
            Dim strcolumn As String
            strcolumn = dgdestoqueentrada.Columns(e.ColumnIndex).HeaderText
            Dim myrow() As DataRow
            myrow = Form1.magicestoque.Select("identradaproduto ='" & identradaproduto & "'")
            ' The header text tells the list's "Compras" button apart from other clicks; any other
            ' click reloads the grid with only this entry's row.
            If strcolumn <> "Compras" Then
                Button20.Visible = True
                var2.Clear()
                dgdestoqueentrada.Columns.Clear()
                dgdestoqueentrada.DataSource = Nothing
                Dim btn As New DataGridViewButtonColumn()
                btn.HeaderText = "Excluir"
                btn.Text = "X"
                btn.Name = "btn"
                btn.UseColumnTextForButtonValue = True
                btn.DefaultCellStyle.ForeColor = Color.Red
                btn.DefaultCellStyle.BackColor = Color.Red
                btn.Width = 60
                Dim btneditar As New DataGridViewButtonColumn()
                btneditar.HeaderText = "Ver"
                btneditar.Text = "<>"
                btneditar.Name = "btneditar"
                btneditar.Width = 60
                btneditar.UseColumnTextForButtonValue = True
                btneditar.DefaultCellStyle.ForeColor = Color.Yellow
                btneditar.DefaultCellStyle.BackColor = Color.Yellow
                ' The detail grid takes this query's column order, which the delete path relies
                ' on: cell 1 is the product id and cell 3 the quantity.
                var2 = banco.Consulta("select identradaproduto,idproduto, nomedoproduto,qtdcomprada,valorcusto,valortotal from entradaprodutosestoque where identradaproduto= '" & MySqlHelper.EscapeString(CStr(identradaproduto)) & "' ")
                Dim coqtd = var2
                ' Binding depends on Form1.estoquenow having rows, not on var2.
                If Form1.estoquenow.Rows.Count = 0 = False Then
                    dgdestoqueentrada.DataSource = var2
                    dgdestoqueentrada.Columns.AddRange(btneditar, btn)
                    dgdestoqueentrada.Columns(0).HeaderText = "ID Entrada Estoque"
                    dgdestoqueentrada.Columns(1).HeaderText = "Dta Compra"
                    dgdestoqueentrada.Columns(2).HeaderText = "Nº Produto"
                    dgdestoqueentrada.Columns(3).HeaderText = "Nome Produto"
                    dgdestoqueentrada.Columns(3).Width = 160
                    dgdestoqueentrada.Columns(4).HeaderText = "QTD Comprada"
                    dgdestoqueentrada.Columns(5).HeaderText = "Vl Custo"
                    dgdestoqueentrada.Columns(6).HeaderText = "Vl Total"
                    dgdestoqueentrada.Columns(0).Visible = False
                    dgdestoqueentrada.Columns(7).Visible = True
                    dgdestoqueentrada.Columns(8).Visible = False

                End If
            Else

                ' Edit mode: the caption becomes the one Button7_Click checks for its edit branch,
                ' TextBox2 turns read-only to hold the entry id, and txtnumprodu shows the product
                ' id.
                Button9.Enabled = False
                Label5.Text = "Nº. Entrada"
                GroupBox5.Text = "ALTERAÇÃO DE ENTRADA"
                GroupBox10.Visible = False
                GroupBox5.Visible = True
                TextBox2.ReadOnly = True
                labelnumprodu.Visible = True
                txtnumprodu.Visible = True
                Button7.Enabled = False

                ' The row comes from magicestoque, selected by entry id, so the form gets every
                ' column and not only those visible in the grid. The quantity comes from column
                ' 18, not from column 10, which the list labels "QTD Comprada".
                If myrow.Length = 0 = False Then
                    TextBox2.Text = myrow(0).Item(0)
                    txtnumprodu.Text = myrow(0).Item(1)
                    txtnumproduto.Text = myrow(0).Item(2)
                    txtloc.Text = myrow(0).Item(3)
                    textapresentacao.Text = myrow(0).Item(4)

                    ' The dates go in as dates: Mono's DateTimePicker reads a Text only in its own
                    ' display format, where the .NET one parses any date text.
                    DateTimePicker1.Value = myrow(0).Item(6)
                    TextBox6.Text = myrow(0).Item(7).ToString()
                    textocod.Text = myrow(0).Item(8)
                    ' The quantity is set before the unit price because the price's TextChanged
                    ' handler multiplies the two. The stored total, margin and sale price assigned
                    ' afterwards replace what that handler computed.
                    txtqtdcomprada.Text = myrow(0).Item(18)
                    txtvalorunitario.Text = myrow(0).Item(11)
                    txtvalortotal.Text = myrow(0).Item(12)
                    cbfornecedor.Text = myrow(0).Item(13)
                    cbcentrodecusto.Text = myrow(0).Item(14)
                    If IsDBNull(myrow(0).Item(15)) = True Then
                        TextBox11.Text = ""
                    Else
                        TextBox11.Text = myrow(0).Item(15)
                    End If
                    If IsDBNull(myrow(0).Item(16)) = True Then
                        datavalidade.Text = ""
                    Else
                        datavalidade.Value = myrow(0).Item(16)
                    End If
                    If IsDBNull(myrow(0).Item(17)) = True Then
                        txtlote.Text = ""
                    Else
                        txtlote.Text = myrow(0).Item(17)
                    End If

                    txtmarginlucro.Text = myrow(0).Item(19)
                    txtvlenda.Text = myrow(0).Item(20)
                    ' Column 21 is the stock shown in TextBox9, with NULL shown as 0;
                    ' Button7_Click compares TextBox9 with cloneqtd to decide whether to run
                    ' atualizaqtd.
                    Dim qtss = myrow(0).Item(21)
                    If IsDBNull(qtss) = True Then
                        TextBox9.Text = 0
                    Else
                        TextBox9.Text = qtss
                    End If

                End If
            End If
        ElseIf e.ColumnIndex = 23 Or e.ColumnIndex = 7 Then
            ' Cell 0 is the entry id and cell 1 is the product id.
            Dim identrada = dgdestoqueentrada.CurrentRow.Cells(0).Value.ToString()
            Dim idprod = dgdestoqueentrada.CurrentRow.Cells(1).Value.ToString()
            ' The quantity comes from cell 3, the qtdcomprada column of the detail grid's query.
            Dim qtd = dgdestoqueentrada.CurrentRow.Cells(3).Value.ToString()
            var2.Clear()
            var2 = banco.Consulta("select qtdcomprada from entradaprodutosestoque where identradaproduto = '" & MySqlHelper.EscapeString(identrada) & "' ")
            ' A first stock figure: the row's quantity minus the stored quantity, raised to 0 if
            ' negative. It is replaced once the delete is confirmed.
            Dim estque = qtd - var2.Rows(0).Item(0)
            If estque < 0 Then
                estque = 0
            End If

            If MessageBox.Show("Deseja mesmo remover esta Entrada de Produto?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' After confirmation the new stock is qtdatu minus the quantity in column 3 of
                ' varcustos' first row; 40 in stock and 10 there give 30.
                estoque_atual(idprod)
                Dim qtdremovida = varcustos.Rows(0).Item(3)
                estque = estoque - qtdremovida
                If qtdremovida < 0 Then
                    qtdremovida = 0
                End If
                produto.M_identradaproduto = identrada
                produto.excluirentrada()
                ' Refreshing the list clears varcustos, which is why its quantity is read before
                ' this call. The stock update is written after the refresh, and
                ' carregavarprodutoestoque then runs on Form1.
                Call ToolStripMenuItem3_Click(sender, e)
                Dim sql1 As String = " update produtos set qtdatu    = '" & estque & "' " &
                " where idproduto   = '" & MySqlHelper.EscapeString(idprod) & "'"
                banco.EXECUTAR_COMANDO(sql1)
                Form1.carregavarprodutoestoque()
            Else
                Exit Sub
            End If
        End If
    End Sub

End Class
