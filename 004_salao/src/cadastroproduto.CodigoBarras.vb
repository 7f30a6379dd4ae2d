' Handles stock-entry, cost-centre and barcode-label work on the product registration form. It
' reads tables through banco.Consulta and keeps them in shared fields such as var2, var3, rel and
' rel3. The unit label in textapresentacao sets the precision and step of txtqtdcomprada, and it
' also decides how atualizaqtd shows the summed stock. For labels, Button14_Click loads a range of
' products into gridcontas, repeats each one txtqtd times and then calls array3, so that
' Button10_Click can print rel3 through CrystalReport1. Separately, array expands var2 into rel,
' which gridcontas_CellDoubleClick prints with the same report. A new cost-centre name is first
' checked against centrodecustoestoque before produto writes it, and the edit view binds
' Form1.centrodecustos to gridgrupo.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.VisualBasic.Logging

Partial Public Class cadastroproduto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sums the Quantidade column of Form1.magicestoque over rows whose identradaproduto is not
    ''' '0', and shows the result twice: raw in cloneqtd, and converted according to the unit label
    ''' in TextBox9. DataTable.Compute returns DBNull when no row passes the filter, and that case
    ''' is shown as 0.
    ''' </summary>
    Private Sub atualizaqtd()
        Dim qtd As Object = Form1.magicestoque.Compute("Sum(Quantidade)", "identradaproduto <> '0'")
        ' This runs before the DBNull check; DBNull's ToString gives an empty string, so cloneqtd
        ' is blank when nothing was summed.
        cloneqtd.Text = qtd.ToString
        If IsDBNull(qtd) Then
            TextBox9.Text = 0
        Else
            ' The comparisons are exact, so text outside these twelve full labels changes nothing.
            ' Only box and unit round through CInt, which uses banker's rounding: a sum of 12.5
            ' shows as 12 and 13.5 as 14. Kilo keeps decimals through CDec, so 12.5 stays 12.5.
            ' The remaining labels only set txtqtdcomprada's precision and step and leave TextBox9
            ' as it was.
            If textapresentacao.Text = "Cx - caixa" Then
                textapresentacao.Text = "Cx - caixa"
                TextBox9.Text = CInt(qtd)
            End If
            If textapresentacao.Text = "Un - unidade" Then
                textapresentacao.Text = "Un - unidade"
                TextBox9.Text = CInt(qtd)
            End If
            If textapresentacao.Text = "Dz - dúzia" Then
                textapresentacao.Text = "Dz - dúzia"
                ' Counted units get DecimalPlaces 0 and step 1; the measured ones (g, L, Cm, M,
                ' ml) get one decimal and step 0.1, the same settings textapresentacao_TextChanged
                ' applies for these labels.
                txtqtdcomprada.DecimalPlaces = 0 : txtqtdcomprada.Increment = 1
            End If
            If textapresentacao.Text = "kg - kilo" Then
                textapresentacao.Text = "kg - kilo"
                TextBox9.Text = CDec(qtd)
            End If
            If textapresentacao.Text = "g - grama" Then
                textapresentacao.Text = "g - grama"
                txtqtdcomprada.DecimalPlaces = 1 : txtqtdcomprada.Increment = 0.1
            End If
            If textapresentacao.Text = "Lt - lata" Then
                textapresentacao.Text = "Lt - lata"
                txtqtdcomprada.DecimalPlaces = 0 : txtqtdcomprada.Increment = 1
            End If
            If textapresentacao.Text = "L - litro" Then
                textapresentacao.Text = "L - litro"
                txtqtdcomprada.DecimalPlaces = 1 : txtqtdcomprada.Increment = 0.1
            End If
            If textapresentacao.Text = "Cm - centímetro" Then
                textapresentacao.Text = "Cm - centímetro"
                txtqtdcomprada.DecimalPlaces = 1 : txtqtdcomprada.Increment = 0.1
            End If
            If textapresentacao.Text = "M - metro" Then
                textapresentacao.Text = "M - metro"
                txtqtdcomprada.DecimalPlaces = 1 : txtqtdcomprada.Increment = 0.1
            End If
            If textapresentacao.Text = "Sc - saco" Then
                textapresentacao.Text = "Sc - saco"
                txtqtdcomprada.DecimalPlaces = 0 : txtqtdcomprada.Increment = 1
            End If
            If textapresentacao.Text = "Pct - pacote" Then
                textapresentacao.Text = "Pct - pacote"
                txtqtdcomprada.DecimalPlaces = 0 : txtqtdcomprada.Increment = 1
            End If
            If textapresentacao.Text = "ml - mililitro" Then
                textapresentacao.Text = "ml - mililitro"
                txtqtdcomprada.DecimalPlaces = 1 : txtqtdcomprada.Increment = 0.1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Switches to the stock-entry view and rebinds dgdestoqueentrada to a fresh query of
    ''' entradaprodutosestoque sorted by product name. It has no Handles clause; Button8's click is
    ''' handled by Button8_Click_1.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs)
        GroupBox10.Visible = True
        GroupBox5.Visible = False
        'carrega entrada produtos estoque
        var2.Clear()
        ' Removing every column first means the columns generated on binding take indexes 0 to 5
        ' in query order. The two button columns then land after them at 6 and 7, which the header
        ' assignments below rely on.
        dgdestoqueentrada.Columns.Clear()

        Dim btn As New DataGridViewButtonColumn()
        btn.HeaderText = "Excluir"
        btn.Text = "X"
        btn.Name = "btn"
        btn.UseColumnTextForButtonValue = True
        btn.DefaultCellStyle.ForeColor = Color.Red
        btn.DefaultCellStyle.BackColor = Color.Red

        Dim btn2 As New DataGridViewButtonColumn()
        btn2.HeaderText = "Editar"
        btn2.Text = "<>"
        btn2.Name = "btneditar"
        btn2.UseColumnTextForButtonValue = True
        btn2.DefaultCellStyle.ForeColor = Color.Yellow
        btn2.DefaultCellStyle.BackColor = Color.Yellow

        var2 = banco.Consulta("select identradaproduto,idproduto, nomedoproduto,qtdcomprada,valorcusto,valortotal from entradaprodutosestoque order by nomedoproduto")
        ' With no rows nothing is bound and no button columns are added, so the grid keeps no
        ' columns.
        If var2.Rows.Count = 0 Then
        Else
            dgdestoqueentrada.DataSource = var2
            ' Editar comes before Excluir because btn2 is first in the array.
            dgdestoqueentrada.Columns.AddRange(New DataGridViewButtonColumn() {btn2, btn})
            ' Column 0 is identradaproduto; it stays in var2 but is hidden from view.
            dgdestoqueentrada.Columns(0).Visible = False
            dgdestoqueentrada.Columns(1).HeaderText = "ID Produto"
            dgdestoqueentrada.Columns(2).HeaderText = "Nome Produto"
            dgdestoqueentrada.Columns(3).HeaderText = "Estoque Atual"
            dgdestoqueentrada.Columns(4).HeaderText = "Vl Custo"
            dgdestoqueentrada.Columns(5).HeaderText = "Vl Total"
        End If
    End Sub
    ''' <summary>
    ''' Rejects a blank or whitespace-only name, then looks the name up in centrodecustoestoque and
    ''' writes it through produto only when no row has it. In either outcome the box is cleared and
    ''' refocused for the next entry.
    ''' </summary>
    Private Sub btngravacentrodecusto_Click(sender As Object, e As EventArgs) Handles btngravacentrodecusto.Click
        If txtcentrodecusto.Text.Trim = "" Then
            MessageBox.Show("Você precisa inserir um nome para o Centro de Custo")
            txtcentrodecusto.Focus()
        Else
            ' Backslashes and single quotes are doubled so the typed name stays inside the quoted
            ' MySQL literal. Both the lookup and the stored value use the untrimmed text, so "
            ' Loja" and "Loja" are sent as different names.
            tabref = banco.Consulta("select  * from centrodecustoestoque where nomecentro='" & txtcentrodecusto.Text.Replace("\", "\\").Replace("'", "''") & "' ")
            If tabref.Rows.Count = 0 Then
                ' The name is handed over through M_centrodecusto, set just before
                ' gravanomecentrodecusto runs, since that call takes no arguments.
                produto.M_centrodecusto = txtcentrodecusto.Text
                produto.gravanomecentrodecusto()
                txtcentrodecusto.Text = ""
                txtcentrodecusto.Focus()
            Else
                MessageBox.Show("Este nome de CENTRO DE CUSTOS já está em uso")
                txtcentrodecusto.Text = ""
                txtcentrodecusto.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' GroupBox2 is retitled but stays hidden; only GroupBox12, where a new cost-centre name is
    ''' typed, is shown.
    ''' </summary>
    Private Sub INCLUSÃODEPRODUTOSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INCLUSÃODEPRODUTOSToolStripMenuItem.Click
        titulodatagrid.Text = "Centro de Custo"
        GroupBox2.Text = "INCLUSÃO DE CENTRO DE CUSTOS"
        GroupBox1.Visible = False
        GroupBox2.Visible = False
        GroupBox3.Visible = False

        GroupBox12.Visible = True
        txtcentrodecusto.Focus()
    End Sub
    ''' <summary>
    ''' Shows the edit/delete view in GroupBox2 and binds gridgrupo to Form1.centrodecustos. It adds
    ''' a check-box column named Ativo and an Excluir button column after the data columns.
    ''' </summary>
    Private Sub ALTERAÇÃODECENTRODECUSTOSEXCLUSÃODECENTRODECUSTOSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ALTERAÇÃODECENTRODECUSTOSEXCLUSÃODECENTRODECUSTOSToolStripMenuItem.Click
        titulodatagrid.Text = "Centro de Custo"
        GroupBox2.Text = "ALTERAÇÃO DE CENTRO DE CUSTOS / EXCLUSÃO DE CENTRO DE CUSTOS"
        GroupBox1.Visible = False
        GroupBox2.Visible = True
        GroupBox3.Visible = False
        GroupBox12.Visible = False

        ' Clearing columns and the data source first stops columns from an earlier binding staying
        ' on the grid. The current cell is let go first: Mono's check box cell, left while its
        ' column is cleared, throws.
        gridgrupo.CurrentCell = Nothing
        gridgrupo.Columns.Clear()
        gridgrupo.DataSource = Nothing

        Dim btn As New DataGridViewButtonColumn()
        btn.HeaderText = "Excluir"
        btn.Text = "X"
        btn.Name = "btn"
        btn.UseColumnTextForButtonValue = True
        btn.DefaultCellStyle.ForeColor = Color.Red
        btn.DefaultCellStyle.BackColor = Color.Red

        Dim btn2 As New DataGridViewButtonColumn()
        btn2.HeaderText = "Editar"
        btn2.Text = "<>"
        btn2.Name = "btneditar"
        btn2.UseColumnTextForButtonValue = True
        btn2.DefaultCellStyle.ForeColor = Color.Yellow
        btn2.DefaultCellStyle.BackColor = Color.Yellow

        ' No DataPropertyName is set on chk, so its ticks are not tied to any column of the bound
        ' table.
        Dim chk As New DataGridViewCheckBoxColumn()
        chk.Name = "Ativo"

        varcentrodecusto = Form1.centrodecustos
        ' An empty table leaves gridgrupo with no columns and no data source, since both were
        ' cleared above.
        If varcentrodecusto.Rows.Count = 0 Then
        Else
            gridgrupo.DataSource = varcentrodecusto
            gridgrupo.Columns.AddRange(New DataGridViewCheckBoxColumn() {chk})
            gridgrupo.Columns.AddRange(New DataGridViewButtonColumn() {btn})
            ' Indexes 0 to 2 refer to the generated table columns, which precede the appended
            ' Ativo and Excluir columns.
            gridgrupo.Columns(0).Visible = False
            gridgrupo.Columns(1).HeaderText = "Nome Centro"
            gridgrupo.Columns(2).HeaderText = "Status"
        End If
    End Sub
    ''' <summary>
    ''' Shows money columns as currency text, but only for columns named valorvenda, valortotal or
    ''' preco. Of the columns queried in Button8_Click only valortotal matches, so Vl Custo is shown
    ''' unformatted.
    ''' </summary>
    Private Sub dgdestoqueentrada_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgdestoqueentrada.CellFormatting
        If dgdestoqueentrada.Columns(e.ColumnIndex).Name = "valorvenda" Or dgdestoqueentrada.Columns(e.ColumnIndex).Name = "valortotal" Or dgdestoqueentrada.Columns(e.ColumnIndex).Name = "preco" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        ' A DBNull cell is left to the grid's own null display instead of reaching
                        ' CDec, which throws on DBNull.
                        If IsDBNull(e.Value) Then
                            Exit Sub
                        End If
                        ' Format with "R$ 0.00" always gives two decimals and uses the current
                        ' culture's separator: 12.5 becomes "R$ 12.50", or "R$ 12,50" under pt-BR.
                        ' Setting FormattingApplied stops the grid from formatting the value
                        ' again.
                        e.Value = Format(CDec(e.Value), "R$ 0.00")
                        e.FormattingApplied = True
                    Catch ex As FormatException
                        MsgBox("Valor invalido.", CInt(e.Value.ToString))
                    End Try
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Hides Button20 first, then reuses ToolStripMenuItem3_Click with the same sender and
    ''' arguments.
    ''' </summary>
    Private Sub Button8_Click_1(sender As Object, e As EventArgs) Handles Button8.Click
        Button20.Visible = False
        ToolStripMenuItem3_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Only hides Panel5; a click while it is already hidden does nothing.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        If Panel5.Visible = True Then
            Panel5.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Expands a bare unit code into its full label and sets the matching precision and step on
    ''' txtqtdcomprada. Setting Text inside the handler raises TextChanged again. The full label
    ''' matches none of the bare codes, though, so that second pass changes nothing and the
    ''' recursion stops after one level.
    ''' </summary>
    Private Sub textapresentacao_TextChanged(sender As Object, e As EventArgs) Handles textapresentacao.TextChanged
        If textapresentacao.Text = "Cx" Then
            textapresentacao.Text = "Cx - caixa" : txtqtdcomprada.DecimalPlaces = 0 : txtqtdcomprada.Increment = 1
        End If

        If textapresentacao.Text = "Un" Then
            textapresentacao.Text = "Un - unidade" : txtqtdcomprada.DecimalPlaces = 0 : txtqtdcomprada.Increment = 1
        End If

        If textapresentacao.Text = "Dz" Then
            textapresentacao.Text = "Dz - dúzia" : txtqtdcomprada.DecimalPlaces = 0 : txtqtdcomprada.Increment = 1
        End If

        ' Example: typing kg leaves "kg - kilo" with one decimal and step 0.1. The Ifs after it
        ' compare against the new full text, and none of them fire.
        If textapresentacao.Text = "kg" Then
            textapresentacao.Text = "kg - kilo" : txtqtdcomprada.DecimalPlaces = 1 : txtqtdcomprada.Increment = 0.1
        End If

        If textapresentacao.Text = "g" Then
            textapresentacao.Text = "g - grama" : txtqtdcomprada.DecimalPlaces = 1 : txtqtdcomprada.Increment = 0.1
        End If

        If textapresentacao.Text = "Lt" Then
            textapresentacao.Text = "Lt - lata" : txtqtdcomprada.DecimalPlaces = 0 : txtqtdcomprada.Increment = 1
        End If

        If textapresentacao.Text = "L" Then
            textapresentacao.Text = "L - litro" : txtqtdcomprada.DecimalPlaces = 1 : txtqtdcomprada.Increment = 0.1
        End If

        If textapresentacao.Text = "Cm" Then
            textapresentacao.Text = "Cm - centímetro" : txtqtdcomprada.DecimalPlaces = 1 : txtqtdcomprada.Increment = 0.1
        End If

        If textapresentacao.Text = "M" Then
            textapresentacao.Text = "M - metro" : txtqtdcomprada.DecimalPlaces = 1 : txtqtdcomprada.Increment = 0.1
        End If

        If textapresentacao.Text = "Sc" Then
            textapresentacao.Text = "Sc - saco" : txtqtdcomprada.DecimalPlaces = 0 : txtqtdcomprada.Increment = 1
        End If

        If textapresentacao.Text = "Pct" Then
            textapresentacao.Text = "Pct - pacote" : txtqtdcomprada.DecimalPlaces = 0 : txtqtdcomprada.Increment = 1
        End If

        If textapresentacao.Text = "ml" Then
            textapresentacao.Text = "ml - mililitro" : txtqtdcomprada.DecimalPlaces = 1 : txtqtdcomprada.Increment = 0.1
        End If
    End Sub
    ''' <summary>
    ''' Prints the label list. An empty gridcontas means no range search has been run, so nothing is
    ''' printed. Otherwise array3 runs again on every click, before a new CrystalReport1 is built.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        If gridcontas.Rows.Count = 0 Then
            MessageBox.Show("Você deve realizar a Pesquisa", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        array3()

        frmimp.Show()
        Dim rpt As New CrystalReport1

        ' The report is fed from rel3, the table array3() fills.
        ' The viewer is shown before its source is set and picks the report up when it is
        ' assigned.
        rpt.SetDataSource(rel3)
        frmimp.CrystalReportViewer1.ReportSource = rpt
    End Sub
    ''' <summary>
    ''' Wraps the code in asterisks, so "7891234" becomes "*7891234*". With no As clause, the result
    ''' is typed Object.
    ''' </summary>
    Private Function formataCodigoBarras(ByVal codigo As String)
        Return String.Format("*{0}*", codigo)
    End Function
    ''' <summary>
    ''' Expands each row of var2 into 80 identical rows of rel, so a table of 3 entries yields 240
    ''' rows. Each copy has 18 fields read by column name. A DBNull identradaproduto or idproduto
    ''' becomes 0, any other DBNull field becomes an empty string, and codbarras is wrapped by
    ''' formataCodigoBarras.
    ''' </summary>
    Sub array()
        ' Any exception, such as a column name absent from var2, ends both loops silently and
        ' leaves rel with the rows added so far.
        Try
            Dim valor
            rel.Clear()

            ' x3 has 18 slots, 0 to 17, refilled in the same order on each pass before it is added
            ' as a row.
            Dim x3(17)
            ' valor is the number of copies per entry; 80 runs the inner loop from 0 to 79.
            valor = 80

            Dim inicio As Integer
            If valor > 1 Then
                inicio = 0
            Else
                inicio = i
            End If

            For i3 As Integer = 0 To var2.Rows.Count - 1
                For i2 As Integer = 0 To CInt(valor - 1)
                    If Not (IsDBNull((var2.Rows(i3).Item("identradaproduto")))) Then
                        x3(0) = (var2.Rows(i3).Item("identradaproduto"))
                    Else
                        x3(0) = 0
                    End If
                    If Not (IsDBNull(var2.Rows(i3).Item("idproduto"))) Then
                        x3(1) = var2.Rows(i3).Item("idproduto").ToString
                    Else
                        x3(1) = 0
                    End If
                    If Not (IsDBNull(var2.Rows(i3).Item("nomedoproduto"))) Then
                        x3(2) = (var2.Rows(i3).Item("nomedoproduto"))
                    Else
                        x3(2) = ""
                    End If
                    If Not (IsDBNull(var2.Rows(i3).Item("local"))) Then
                        x3(3) = (var2.Rows(i3).Item("local"))
                    Else
                        x3(3) = ""
                    End If
                    If Not (IsDBNull(var2.Rows(i3).Item("tipo"))) Then
                        x3(4) = (var2.Rows(i3).Item("tipo"))
                    Else
                        x3(4) = ""
                    End If
                    If Not (IsDBNull(var2.Rows(i3).Item("valor"))) Then
                        x3(5) = (var2.Rows(i3).Item("valor"))
                    Else
                        x3(5) = ""
                    End If
                    If Not (IsDBNull(var2.Rows(i3).Item("data"))) Then
                        x3(6) = (var2.Rows(i3).Item("data"))
                    Else
                        x3(6) = ""
                    End If
                    If Not (IsDBNull(var2.Rows(i3).Item("notacompra"))) Then
                        x3(7) = (var2.Rows(i3).Item("notacompra"))
                    Else
                        x3(7) = ""
                    End If
                    If Not (IsDBNull(var2.Rows(i3).Item("codbarras"))) Then
                        x3(8) = (formataCodigoBarras(CStr(var2.Rows(i3).Item("codbarras"))))
                    Else
                        x3(8) = ""
                    End If
                    If Not (IsDBNull(var2.Rows(i3).Item("fabricante"))) Then
                        x3(9) = (var2.Rows(i3).Item("fabricante"))
                    Else
                        x3(9) = ""
                    End If
                    If Not (IsDBNull(var2.Rows(i3).Item("qtdcomprada"))) Then
                        x3(10) = (var2.Rows(i3).Item("qtdcomprada"))
                    Else
                        x3(10) = ""
                    End If
                    If Not (IsDBNull(var2.Rows(i3).Item("valorcusto"))) Then
                        x3(11) = (var2.Rows(i3).Item("valorcusto"))
                    Else
                        x3(11) = ""
                    End If
                    If Not (IsDBNull(var2.Rows(i3).Item("valortotal"))) Then
                        x3(12) = (var2.Rows(i3).Item("valortotal"))
                    Else
                        x3(12) = ""
                    End If
                    If Not (IsDBNull(var2.Rows(i3).Item("fornecedor"))) Then
                        x3(13) = (var2.Rows(i3).Item("fornecedor"))
                    Else
                        x3(13) = ""
                    End If
                    If Not (IsDBNull(var2.Rows(i3).Item("centrodecusto"))) Then
                        x3(14) = (var2.Rows(i3).Item("centrodecusto"))
                    Else
                        x3(14) = ""
                    End If
                    If Not (IsDBNull(var2.Rows(i3).Item("obs"))) Then
                        x3(15) = (var2.Rows(i3).Item("obs"))
                    Else
                        x3(15) = ""
                    End If

                    If Not (IsDBNull(var2.Rows(i3).Item("datavalidade"))) Then
                        x3(16) = (var2.Rows(i3).Item("datavalidade"))
                    Else
                        x3(16) = ""
                    End If
                    If Not (IsDBNull(var2.Rows(i3).Item("lote"))) Then
                        x3(17) = (var2.Rows(i3).Item("lote"))
                    Else
                        x3(17) = ""
                    End If

                    rel.Rows.Add(x3)
                Next
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Prints rel, which this handler does not refill; rel holds whatever array last put there,
    ''' possibly nothing. The empty-grid check is the same one Button10_Click uses.
    ''' </summary>
    Private Sub gridcontas_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridcontas.CellDoubleClick
        If gridcontas.Rows.Count = 0 Then
            MessageBox.Show("Você deve realizar a Pesquisa", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        frmimp.Show()
        Dim rpt As New CrystalReport1

        rpt.SetDataSource(rel)
        frmimp.CrystalReportViewer1.ReportSource = rpt
    End Sub

    ''' <summary>
    ''' Opens buscaprodutos to search by barcode. campo is set after the non-modal Show returns, and
    ''' its value of 1 here versus 2 in Button13_Click is the only difference between the two
    ''' handlers.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        buscaprodutos.seletor = "codbarras"
        buscaprodutos.Show()
        buscaprodutos.campo = 1
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        buscaprodutos.seletor = "codbarras"
        buscaprodutos.Show()
        buscaprodutos.campo = 2
    End Sub

    ''' <summary>
    ''' Loads products whose idproduto lies between txtitini and txtinifin, skipping codigo '02',
    ''' and adds each one to gridcontas txtqtd times.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        ' Both bounds are sent as quoted literals with backslashes and single quotes doubled, the
        ' same escaping used for cost-centre names.
        var3 = banco.Consulta("select * from produtos where idproduto >=  '" & txtitini.Text.Replace("\", "\\").Replace("'", "''") & "' and idproduto <= '" & txtinifin.Text.Replace("\", "\\").Replace("'", "''") & "' and codigo <> '02' ")
        If var3.Rows.Count = 0 Then
            MessageBox.Show("Nada encontrado na faixa informada")
        Else

            For x As Integer = 0 To var3.Rows.Count - 1

                ' txtqtd.Text is converted implicitly, so a non-number throws here. With 3
                ' products and a quantity of 4 the grid gains 12 rows, appended to any rows
                ' already there.
                For i = 0 To txtqtd.Text - 1
                    ' Columns 0 and 2 of select * are taken by position, so what appears follows
                    ' the column order of produtos.
                    gridcontas.Rows.Add(var3.Rows(x)(0).ToString, var3.Rows(x)(2).ToString)

                Next

            Next
            ' The copy count is kept in repeticao and repeticao2 before array3 runs.
            repeticao = CInt(txtqtd.Text)
            repeticao2 = repeticao
            array3()

            ' The range and quantity reset to 1 only after a search that found products; when
            ' nothing matched, the typed values stay.
            txtitini.Text = 1
            txtinifin.Text = 1
            txtqtd.Text = 1
        End If

    End Sub
End Class
