' Drives the product grid dgdestoqueentrada in modes chosen by the GroupBox10 caption. One mode
' searches in-memory tables on Form1 (magicestoque when the caption is "COMPRAS", estoquenow
' otherwise); the other, "PRODUTOS EM FALTA", lists low-stock products queried through banco. The
' low-stock path loads var, adds an imagem byte column, binds the grid, then runs escondergrade
' for layout and matrix to copy the rows into relatorio. Button16 passes relatorio or
' relatorioestoque to a report shown in frmimp. The other handlers pair edit boxes with display
' controls (txtnome/nomemostra, txtpreco/lbtxtpreco) that swap visibility and copy each other's
' text.
Partial Public Class cadastroproduto
    Inherits Form

    ''' <summary>
    ''' An empty search box reloads the full list through the menu handler for the current mode. Any
    ''' other text rebuilds the grid by hand from a DataTable.Select filter.
    ''' </summary>
    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        If TextBox3.Text = "" Then
            If GroupBox10.Text = "COMPRAS" Then
                ToolStripMenuItem3_Click(sender, e)
            Else
                ESTOQUEATUALToolStripMenuItem_Click(sender, e)
            End If

        Else
            If GroupBox10.Text = "COMPRAS" Then
                ' Columns are cleared and DataSource detached before unbound columns are added.
                ' Rows.Add is not allowed on a data-bound grid, and without the clear the columns
                ' would pile up on each keystroke.
                dgdestoqueentrada.Columns.Clear()
                dgdestoqueentrada.DataSource = Nothing

                Dim ColbtnMyColumn As DataGridViewButtonColumn = New DataGridViewButtonColumn
                ColbtnMyColumn.HeaderText = "Excluir"
                ColbtnMyColumn.Text = "X"
                ColbtnMyColumn.Name = "btn"
                ColbtnMyColumn.UseColumnTextForButtonValue = True
                ColbtnMyColumn.DefaultCellStyle.ForeColor = Color.Red
                ColbtnMyColumn.DefaultCellStyle.BackColor = Color.Red
                ColbtnMyColumn.Width = 60
                Dim btneditar As DataGridViewButtonColumn = New DataGridViewButtonColumn
                btneditar.HeaderText = "Compras"
                btneditar.Text = "<>"
                btneditar.Name = "btneditar"
                btneditar.Width = 60
                btneditar.UseColumnTextForButtonValue = True
                btneditar.DefaultCellStyle.ForeColor = Color.Yellow
                btneditar.DefaultCellStyle.BackColor = Color.Yellow
                If TextBox3.Text = "" Then
                    ReDim drc(-1)
                Else
                    ' Quotes are doubled for the filter literal. In the LIKE part, [, ], * and %
                    ' are wrapped in brackets so Select matches them literally: "50%" becomes LIKE
                    ' '%50[%]%'. The equality clause gets only the quote doubling.
                    drc = Form1.magicestoque.Select("nomedoproduto LIKE '%" & System.Text.RegularExpressions.Regex.Replace(Replace(TextBox3.Text, "'", "''"), "[\[\]\*%]", "[$0]") & "%' OR nomedoproduto= '" & Replace(TextBox3.Text, "'", "''") & "'")
                    Dim col1 = New DataGridViewTextBoxColumn()
                    col1.Name = "identradaproduto"
                    col1.HeaderText = "Identradaproduto"
                    col1.CellTemplate = New DataGridViewTextBoxCell()

                    dgdestoqueentrada.Columns.Add(col1)

                    Dim col3 = New DataGridViewTextBoxColumn()
                    col3.Name = "idproduto"
                    col3.HeaderText = "Nº Produto"
                    col3.CellTemplate = New DataGridViewTextBoxCell()

                    dgdestoqueentrada.Columns.Add(col3)

                    Dim col4 = New DataGridViewTextBoxColumn()
                    col4.Name = "numeroproduto"
                    col4.HeaderText = "Nome Produto"
                    col4.CellTemplate = New DataGridViewTextBoxCell()

                    dgdestoqueentrada.Columns.Add(col4)

                    Dim col5 = New DataGridViewTextBoxColumn()
                    col5.Name = "qtdcomprada"
                    col5.HeaderText = "Quantidade"
                    col5.CellTemplate = New DataGridViewTextBoxCell()

                    dgdestoqueentrada.Columns.Add(col5)

                    Dim col6 = New DataGridViewTextBoxColumn()
                    col6.Name = "valorcusto"
                    col6.HeaderText = "Vl Custo"
                    col6.CellTemplate = New DataGridViewTextBoxCell()

                    dgdestoqueentrada.Columns.Add(col6)

                    Dim col7 = New DataGridViewTextBoxColumn()
                    col7.Name = "valortotal"
                    col7.HeaderText = "Vl Total"
                    col7.CellTemplate = New DataGridViewTextBoxCell()
                    dgdestoqueentrada.Columns.Add(col7)

                    For i As Integer = 0 To drc.Length - 1
                        ' Each magicestoque row feeds source columns 0, 1, 2, 10, 11 and 12 into
                        ' the six text columns in that order, so the table must keep that layout.
                        dgdestoqueentrada.Rows.Add(drc(i)(0), drc(i)(1), drc(i)(2), drc(i)(10), drc(i)(11), drc(i)(12))

                    Next
                    ' The button columns are added after the rows, so they land at indexes 6
                    ' ("Compras") and 7 ("Excluir").
                    dgdestoqueentrada.Columns.AddRange(New DataGridViewButtonColumn() {btneditar, ColbtnMyColumn})
                    With dgdestoqueentrada
                        With .Columns
                            ' Widths and visibility are set by position. Index 0
                            ' (identradaproduto) and the Excluir button at 7 are hidden.
                            ' Reordering the Add calls above would shift which column each setting
                            ' hits.
                            .Item(0).Width = 10
                            .Item(0).Visible = False
                            .Item(1).Width = 80
                            .Item(1).Visible = True
                            .Item(2).Width = 160
                            .Item(2).Visible = True
                            .Item(3).Width = 90
                            .Item(3).Visible = True
                            .Item(4).Width = 100
                            .Item(4).Visible = True
                            .Item(5).Width = 100
                            .Item(5).Visible = True
                            .Item(6).Width = 60
                            .Item(6).Visible = True
                            .Item(7).Width = 60
                            .Item(7).Visible = False
                        End With
                    End With
                End If
            Else
                ' In stock mode the grid is rebuilt the same way, but no button columns are added.
                dgdestoqueentrada.Columns.Clear()
                dgdestoqueentrada.DataSource = Nothing
                ReDim drc(-1)


                ' Uses the same escaping as purchase mode, here on the nome column of
                ' Form1.estoquenow.
                drc = Form1.estoquenow.Select("nome LIKE '%" & System.Text.RegularExpressions.Regex.Replace(Replace(TextBox3.Text, "'", "''"), "[\[\]\*%]", "[$0]") & "%' OR nome= '" & Replace(TextBox3.Text, "'", "''") & "'")


                Dim col1 = New DataGridViewTextBoxColumn()
                col1.Name = "identradaproduto"
                col1.HeaderText = "Identradaproduto"
                col1.CellTemplate = New DataGridViewTextBoxCell()

                dgdestoqueentrada.Columns.Add(col1)

                Dim col3 = New DataGridViewTextBoxColumn()
                col3.Name = "idproduto"
                col3.HeaderText = "Nº Produto"
                col3.CellTemplate = New DataGridViewTextBoxCell()

                dgdestoqueentrada.Columns.Add(col3)

                Dim col4 = New DataGridViewTextBoxColumn()
                col4.Name = "numeroproduto"
                col4.HeaderText = "Nome Produto"
                col4.CellTemplate = New DataGridViewTextBoxCell()

                dgdestoqueentrada.Columns.Add(col4)

                Dim col5 = New DataGridViewTextBoxColumn()
                col5.Name = "qtdcomprada"
                col5.HeaderText = "Quantidade"
                col5.CellTemplate = New DataGridViewTextBoxCell()

                dgdestoqueentrada.Columns.Add(col5)

                Dim col6 = New DataGridViewTextBoxColumn()
                col6.Name = "valorcusto"
                col6.HeaderText = "Vl Custo"
                col6.CellTemplate = New DataGridViewTextBoxCell()

                dgdestoqueentrada.Columns.Add(col6)

                Dim col7 = New DataGridViewTextBoxColumn()
                col7.Name = "valortotal"
                col7.HeaderText = "Vl Total"
                col7.CellTemplate = New DataGridViewTextBoxCell()

                dgdestoqueentrada.Columns.Add(col7)
                For i As Integer = 0 To drc.Length - 1
                    ' Source columns 0 to 5 map straight onto the six grid columns.
                    dgdestoqueentrada.Rows.Add(drc(i)(0), drc(i)(1), drc(i)(2), drc(i)(3), drc(i)(4), drc(i)(5))
                Next
                ' Only indexes 0 to 5 exist in this mode, so the layout stops at 5.
                With dgdestoqueentrada
                    With .Columns
                        .Item(0).Width = 10
                        .Item(0).Visible = False
                        .Item(1).Width = 80
                        .Item(1).Visible = True
                        .Item(2).Width = 160
                        .Item(2).Visible = True
                        .Item(3).Width = 90
                        .Item(3).Visible = True
                        .Item(4).Width = 100
                        .Item(4).Visible = True
                        .Item(5).Width = 100
                        .Item(5).Visible = True

                    End With
                End With
            End If

        End If
    End Sub

    ''' <summary>
    ''' Fills the total only when a unit price is present. The two strings are multiplied through
    ''' late-bound conversion, so non-numeric text raises an InvalidCastException. For example, 3
    ''' and 2.5 give 7.5, formatted as R$ 7.50 with the current culture's decimal separator.
    ''' </summary>
    Private Sub txtqtdcomprada_LostFocus(sender As Object, e As EventArgs) Handles txtqtdcomprada.LostFocus
        If txtvalorunitario.Text.Trim <> "" Then
            txtvalortotal.Text = Format(txtqtdcomprada.Text * txtvalorunitario.Text, "R$ 0.00")
        End If
    End Sub
    ''' <summary>
    ''' Switches the grid to low-stock mode. It hides the search box and its label, and shows
    ''' GroupBox10 with the "PRODUTOS EM FALTA" caption that TextBox3_TextChanged and Button16_Click
    ''' test.
    ''' </summary>
    Public Sub PRODUTOSEMFALTAToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PRODUTOSEMFALTAToolStripMenuItem1.Click
        Button16.Visible = False
        GroupBox10.Visible = True
        GroupBox10.Text = "PRODUTOS EM FALTA"
        GroupBox5.Visible = False
        TextBox3.Visible = False
        Label35.Visible = False
        Button16.Visible = True
        GroupBox11.Visible = False
        ' varcustos is emptied only when it holds rows.
        If varcustos.Rows.Count <> 0 Then
            varcustos.Clear()
        End If
        dgdestoqueentrada.Columns.Clear()
        dgdestoqueentrada.DataSource = Nothing

        ' Selects products whose current quantity is at or below the minimum, skipping codigo '02'
        ' and products at zero. For example, qtdatu 2 with qtdmin 5 is listed, while qtdatu 0 is
        ' not. The aliases nomedoproduto and qtdcomprada are the names matrix reads.
        var = banco.Consulta("select produtos.idproduto,produtos.codigo,produtos.nome as nomedoproduto,produtos.tipo,produtos.qtdatu as qtdcomprada,produtos.preco,produtos.descricao,produtos.qtdmin from  produtos where produtos.qtdatu <= produtos.qtdmin and codigo <> '02'and produtos.qtdatu <> 0 group by produtos.idproduto")

        ' Declared as Object, so the property assignments below are resolved at run time.
        Dim column As Object = New DataColumn
        column.dataType = Type.GetType("System.Byte[]")
        column.AllowDBNull = True
        column.ColumnName = "imagem"

        ' The DefaultValue is written into every row already in var when the column is added: the
        ' first cell of Form1.tablogo, or an empty byte array when that table has no rows.
        If Form1.tablogo.Rows.Count > 0 Then
            column.DefaultValue = Form1.tablogo.Rows(0)(0)
        Else
            column.DefaultValue = New Byte(-1) {}
        End If


        var.Columns.Add(column)
        dgdestoqueentrada.DataSource = var
        escondergrade()
        matrix()
    End Sub

    ''' <summary>
    ''' Sets headers, visibility and widths by position, following the SELECT order: 0 idproduto, 1
    ''' codigo, 2 nomedoproduto, 3 tipo, 4 qtdcomprada, 5 preco, 6 descricao, 7 qtdmin, 8 imagem. It
    ''' does nothing when the grid has no rows.
    ''' </summary>
    Sub escondergrade()
        If dgdestoqueentrada.Rows.Count <> 0 Then
            dgdestoqueentrada.Columns.Item(0).HeaderText = "Nº Produto"
            dgdestoqueentrada.Columns.Item(2).HeaderText = "Nome"
            dgdestoqueentrada.Columns.Item(3).HeaderText = "Embalagem"
            dgdestoqueentrada.Columns.Item(4).HeaderText = "Qtd"
            dgdestoqueentrada.Columns.Item(5).HeaderText = "Preço"
            ' Mono makes no grid column for the byte[] imagem, so column 8 may be missing.
            If dgdestoqueentrada.Columns.Count > 8 Then dgdestoqueentrada.Columns.Item(8).HeaderText = "eço"
            ' Hides codigo and qtdmin from the user.
            dgdestoqueentrada.Columns.Item(1).Visible = False
            dgdestoqueentrada.Columns.Item(7).Visible = False
            If dgdestoqueentrada.Columns.Count > 8 Then dgdestoqueentrada.Columns.Item(8).Visible = False
            dgdestoqueentrada.Columns.Item(0).Width = 70
            dgdestoqueentrada.Columns.Item(2).Width = 200
            dgdestoqueentrada.Columns.Item(3).Width = 70
            dgdestoqueentrada.Columns.Item(4).Width = 40
            dgdestoqueentrada.Columns.Item(5).Width = 50
            dgdestoqueentrada.Columns.Item(6).Width = 230
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds relatorio from var, one row per var row. Database nulls are replaced with "" for
    ''' text-like fields, 0 for preco and qtdmin, and an empty byte array for imagem.
    ''' </summary>
    Sub matrix()
        relatorio.Clear()
        ' dtt(8) has nine slots, 0 to 8. Slot 1 (codigo) is never assigned, so it is Nothing in
        ' every row. Values are positional, so relatorio's column order must match these indexes.
        Dim dtt(8) As Object
        For I As Integer = 0 To (var.Rows.Count - 1)

            If IsDBNull(var.Rows(I).Item("idproduto")) = False Then
                dtt(0) = var.Rows(I).Item("idproduto")
            Else
                dtt(0) = ""
            End If
            If IsDBNull(var.Rows(I).Item("nomedoproduto")) = False Then
                dtt(2) = var.Rows(I).Item("nomedoproduto").ToString
            Else
                dtt(2) = ""
            End If
            If IsDBNull(var.Rows(I).Item("tipo")) = False Then
                dtt(3) = var.Rows(I).Item("tipo")
            Else
                dtt(3) = ""
            End If
            If IsDBNull(var.Rows(I).Item("qtdcomprada")) = False Then
                dtt(4) = var.Rows(I).Item("qtdcomprada")
            Else
                dtt(4) = ""
            End If

            If IsDBNull(var.Rows(I).Item("preco")) = False Then
                dtt(5) = var.Rows(I).Item("preco")
            Else
                dtt(5) = 0
            End If
            If IsDBNull(var.Rows(I).Item("descricao")) = False Then
                dtt(6) = var.Rows(I).Item("descricao")
            Else
                dtt(6) = ""
            End If

            If IsDBNull(var.Rows(I).Item("qtdmin")) = False Then
                dtt(7) = var.Rows(I).Item("qtdmin")
            Else
                dtt(7) = 0
            End If

            If IsDBNull(var.Rows(I).Item("imagem")) = False Then
                dtt(8) = var.Rows(I).Item("imagem")
            Else
                dtt(8) = New Byte(-1) {}
            End If
            ' Rows.Add builds a new DataRow from the array's current values, so reusing dtt across
            ' iterations does not alter earlier rows.
            relatorio.Rows.Add(dtt)

        Next
    End Sub

    ''' <summary>
    ''' Refuses to print an empty grid. Otherwise it picks the report by the GroupBox10 caption:
    ''' relproduto over relatorio for low stock, relestoque over relatorioestoque for any other
    ''' caption.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        If dgdestoqueentrada.Rows.Count = 0 Then
            MessageBox.Show("Você deve realizar a Pesquisa", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The viewer form is shown first, then given its report source.
        frmimp.Show()
        If GroupBox10.Text = "PRODUTOS EM FALTA" Then
            Dim rel As New relproduto

            rel.SetDataSource(relatorio)
            frmimp.CrystalReportViewer1.ReportSource = rel
        Else
            Dim rel As New relestoque

            rel.SetDataSource(relatorioestoque)
            frmimp.CrystalReportViewer1.ReportSource = rel
        End If
    End Sub


    ''' <summary>
    ''' Leaving the name box with the mouse hides it and shows the display control in its place.
    ''' </summary>
    Private Sub txtnome_MouseLeave(sender As Object, e As EventArgs) Handles txtnome.MouseLeave
        nomemostra.Visible = True
        txtnome.Visible = False
    End Sub


    Private Sub txtnome_TextChanged(sender As Object, e As EventArgs) Handles txtnome.TextChanged
        ' Empty text is not copied, so clearing the box leaves the display text as it was.
        If txtnome.Text = "" Then
            Exit Sub
        End If
        nomemostra.Text = txtnome.Text
    End Sub

    ''' <summary>
    ''' The two name handlers copy text back and forth. The round trip stops because assigning an
    ''' unchanged Text does not raise TextChanged again.
    ''' </summary>
    Private Sub nomemostra_TextChanged(sender As Object, e As EventArgs) Handles nomemostra.TextChanged
        txtnome.Text = nomemostra.Text
    End Sub

    ''' <summary>
    ''' Clicking the display swaps back to the edit box.
    ''' </summary>
    Private Sub nomemostra_Click(sender As Object, e As EventArgs) Handles nomemostra.Click
        txtnome.Visible = True
        nomemostra.Visible = False
    End Sub

    ''' <summary>
    ''' On mouse leave with a non-empty price, the formatted value is shown in lbtxtpreco, but only
    ''' when retornaSoNumero applied to the label's text returns something other than Nothing.
    ''' </summary>
    Private Sub txtpreco_MouseLeave(sender As Object, e As EventArgs) Handles txtpreco.MouseLeave
        If txtpreco.Text = "" Then
        Else
            Dim t As Object
            t = retornaSoNumero(lbtxtpreco.Text)
            If t = Nothing Then
                ' Blanking the label also blanks txtpreco through lbtxtpreco_TextChanged.
                lbtxtpreco.Text = ""
            Else
                lbtxtpreco.Text = Replace(txtpreco.Text, ".", ",")
                ' CDec parses with the current culture. For example, "12,5" under a comma-decimal
                ' culture shows R$ 12,50. The mirror handlers then copy this formatted string into
                ' txtpreco as well.
                lbtxtpreco.Text = Format(CDec(txtpreco.Text), "R$ 0.00")
                lbtxtpreco.Visible = True
                txtpreco.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Swaps back to the edit box and gives it focus for typing.
    ''' </summary>
    Private Sub lbtxtpreco_Click(sender As Object, e As EventArgs) Handles lbtxtpreco.Click
        lbtxtpreco.Visible = False
        txtpreco.Visible = True
        txtpreco.Focus()
    End Sub
    ''' <summary>
    ''' Keeps the label in step with each keystroke. Together with lbtxtpreco_TextChanged, the two
    ''' controls always end up holding the same text.
    ''' </summary>
    Private Sub txtpreco_TextChanged_1(sender As Object, e As EventArgs) Handles txtpreco.TextChanged
        lbtxtpreco.Text = txtpreco.Text
    End Sub

    Private Sub lbtxtpreco_TextChanged(sender As Object, e As EventArgs) Handles lbtxtpreco.TextChanged
        txtpreco.Text = lbtxtpreco.Text
    End Sub

End Class
