' Builds the data tables behind a printed sheet of product labels and handles the label-printing
' controls of the form. array2 and array3 turn the product rows in var2 or var3 into four-column
' label rows (id, name, barcode text, optional price) in rel2 or rel3. Before the products they
' add blank labels, so printing starts at the sheet position typed in txtcoluna and txtlinha.
' Button11 rebuilds rel2 from the products listed in gridcontas, using each product's stocked
' quantity as its label count, and hands rel2 to a Crystal report. The barcode radio buttons, the
' price checkbox and the position boxes are read each time a table is built, and changing them
' rebuilds the tables.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient
Imports RatingControl
Imports Zen.Barcode


Partial Public Class cadastroproduto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds rel3 from var3: the blank offset labels come first, then each product row repeated
    ''' repeticao2 times. Any exception, such as non-numeric text in the position boxes, is
    ''' swallowed and leaves rel3 with the rows added before it.
    ''' </summary>
    Public Sub array3()
        Try
            ' Needs products and both position fields; otherwise the Clear below is never reached
            ' and rel3 keeps its previous contents.
            If var3.Rows.Count = 0 Or txtcoluna.Text = "" Or txtlinha.Text = "" Then Exit Sub
            ' Clearing first makes each call rebuild the table instead of appending to it.
            rel3.Clear()
            ' One buffer is reused for every added row, so any field not reassigned keeps the
            ' previous row's value.
            Dim row(3) As Object
            If txtcoluna.Text <> "1" Or txtlinha.Text <> "1" Then
                Dim verbol, i, cont, repeticao As Integer
                cont = 0
                verbol = 0
                If txtcoluna.Text > 1 Then
                    verbol = ((20 * txtcoluna.Text) - 20)
                End If
                If txtlinha.Text > 1 Then
                    cont = txtlinha.Text - 1
                End If
                Dim total = verbol + cont
                ' Every branch stores the same blank values, so each padding row has id 0 and an
                ' empty name, barcode and price.
                For i = 0 To total - 1
                    If Not IsDBNull(var3.Rows(0)("idproduto")) Then
                        row(0) = 0
                    Else
                        row(0) = 0
                    End If
                    If Not IsDBNull(var3.Rows(0)("nome")) Then
                        row(1) = ""
                    Else
                        row(1) = ""
                    End If
                    If Not IsDBNull(var3.Rows(0)("codigo")) Then
                        row(2) = ""
                    Else
                        row(2) = ""
                    End If
                    If Not IsDBNull(var3.Rows(0)("valorvenda")) Then
                        row(3) = ""
                    Else
                        row(3) = ""
                    End If
                    rel3.Rows.Add(row)
                Next
            End If
            ' Each product yields repeticao2 identical labels; when repeticao2 is zero, no product
            ' labels are added.
            For i As Integer = 0 To var3.Rows.Count - 1
                For l As Integer = 0 To repeticao2 - 1
                    If Not IsDBNull(var3.Rows(i)("idproduto")) Then
                        row(0) = var3.Rows(i)("idproduto").ToString
                    Else
                        row(0) = 0
                    End If
                    If Not IsDBNull(var3.Rows(i)("nome")) Then
                        row(1) = var3.Rows(i)("nome")
                    Else
                        row(1) = ""
                    End If
                    ' RadioButton1 encodes the product id padded to eight digits (42 becomes
                    ' 00000042), and RadioButton2 encodes the product's own codigo. With neither
                    ' checked, row(2) keeps the value from the previous row.
                    If RadioButton1.Checked = True Then
                        If Not IsDBNull(formataCodigoBarras(var3.Rows(i)("idproduto"))) Then
                            row(2) = formataCodigoBarras(var3.Rows(i)("idproduto").ToString.PadLeft(8, "0"))
                        Else
                            row(2) = ""
                        End If
                    ElseIf RadioButton2.Checked = True Then
                        If Not IsDBNull(var3.Rows(i)("codigo")) Then
                            row(2) = formataCodigoBarras(var3.Rows(i)("codigo"))
                        Else
                            row(2) = ""
                        End If
                    End If
                    ' The price column is filled only when CheckBox2 is checked, as the sale value
                    ' with two decimals after "R$ "; otherwise it stays empty.
                    If Not CheckBox2.Checked = True Then
                        If Not IsDBNull(var3.Rows(i)("valorvenda")) Then
                            row(3) = ""
                        Else
                            row(3) = ""
                        End If
                        rel3.Rows.Add(row)
                    Else
                        If Not IsDBNull(var3.Rows(i)("valorvenda")) Then
                            row(3) = Format(var3.Rows(i)("valorvenda"), "R$ 0.00")
                        Else
                            row(3) = ""
                        End If
                        rel3.Rows.Add(row)
                    End If

                Next
            Next
        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Works the same way as array3, but reads var2 and fills rel2, the table the label report is
    ''' bound to.
    ''' </summary>
    Public Sub array2()
        Try
            If var2.Rows.Count = 0 Or txtcoluna.Text = "" Or txtlinha.Text = "" Then Exit Sub
            rel2.Clear()
            Dim row(3) As Object
            If txtcoluna.Text <> "1" Or txtlinha.Text <> "1" Then
                Dim verbol, i, cont, repeticao As Integer
                cont = 0
                verbol = 0
                If txtcoluna.Text > 1 Then
                    verbol = ((20 * txtcoluna.Text) - 20)
                End If
                If txtlinha.Text > 1 Then
                    cont = txtlinha.Text - 1
                End If
                Dim total = verbol + cont
                For i = 0 To total - 1
                    If Not IsDBNull(var2.Rows(0)("idproduto")) Then
                        row(0) = 0
                    Else
                        row(0) = 0
                    End If
                    If Not IsDBNull(var2.Rows(0)("nome")) Then
                        row(1) = ""
                    Else
                        row(1) = ""
                    End If
                    If Not IsDBNull(var2.Rows(0)("codigo")) Then
                        row(2) = ""
                    Else
                        row(2) = ""
                    End If
                    If Not IsDBNull(var2.Rows(0)("valorvenda")) Then
                        row(3) = ""
                    Else
                        row(3) = ""
                    End If
                    rel2.Rows.Add(row)
                Next
            End If
            For i As Integer = 0 To var2.Rows.Count - 1
                ' Each var2 row is added repeticao times.
                For l As Integer = 0 To repeticao - 1
                    If Not IsDBNull(var2.Rows(i)("idproduto")) Then
                        row(0) = var2.Rows(i)("idproduto").ToString
                    Else
                        row(0) = 0
                    End If
                    If Not IsDBNull(var2.Rows(i)("nome")) Then
                        row(1) = var2.Rows(i)("nome")
                    Else
                        row(1) = ""
                    End If
                    If RadioButton1.Checked = True Then
                        If Not IsDBNull(formataCodigoBarras(var2.Rows(i)("idproduto"))) Then
                            row(2) = formataCodigoBarras(var2.Rows(i)("idproduto").ToString.PadLeft(8, "0"))
                        Else
                            row(2) = ""
                        End If
                    ElseIf RadioButton2.Checked = True Then
                        If Not IsDBNull(var2.Rows(i)("codigo")) Then
                            row(2) = formataCodigoBarras(var2.Rows(i)("codigo"))
                        Else
                            row(2) = ""
                        End If
                    End If
                    If Not CheckBox2.Checked = True Then
                        If Not IsDBNull(var2.Rows(i)("valorvenda")) Then
                            row(3) = ""
                        Else
                            row(3) = ""
                        End If
                        rel2.Rows.Add(row)
                    Else
                        If Not IsDBNull(var2.Rows(i)("valorvenda")) Then
                            row(3) = Format(var2.Rows(i)("valorvenda"), "R$ 0.00")
                        Else
                            row(3) = ""
                        End If
                        rel2.Rows.Add(row)
                    End If

                Next
            Next
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' sonumeros decides whether the key is swallowed; a True result sets Handled, so the character
    ''' never reaches the box.
    ''' </summary>
    Private Sub txtqtd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtqtd.KeyPress
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    ''' <summary>
    ''' The DataSource is dropped first because Rows.Clear cannot clear the rows of a data-bound
    ''' DataGridView.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        gridcontas.DataSource = Nothing
        gridcontas.Rows.Clear()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking. When RadioButton1 becomes checked and
    ''' var2 has rows, array2 runs twice; because it clears rel2 first, the result is still one
    ''' rebuilt table.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            If Not var2.Rows.Count = 0 Then
                array2()
            End If
        End If
        If Not var2.Rows.Count = 0 Then
            array2()
        End If
    End Sub

    ''' <summary>
    ''' Switching to RadioButton2 also unchecks RadioButton1, and that handler rebuilds rel2 as
    ''' well.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            If Not var2.Rows.Count = 0 Then
                array2()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds both label tables so the price column follows the checkbox; each call returns early
    ''' when its source table is empty.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        array2()
        array3()
    End Sub

    ''' <summary>
    ''' Shows the id column padded to eight digits (7 is shown as 00000007) without changing the
    ''' bound value. FormattingApplied tells the grid the value needs no further formatting.
    ''' </summary>
    Private Sub gridcontas_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles gridcontas.CellFormatting
        If gridcontas.Columns(e.ColumnIndex).Name = "idproduto" Then
            If e IsNot Nothing Then
                If e.Value IsNot Nothing Then
                    Try
                        ' DBNull cells are left as they are.
                        If IsDBNull(e.Value) Then Exit Sub
                        e.Value = e.Value.PadLeft(8, "0")
                        e.FormattingApplied = True
                    Catch ex As FormatException
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds rel2 directly from the products in gridcontas and opens the report on it. Each
    ''' product's label count comes from its stocked quantity, not from repeticao.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' primeiroproduto makes sure the blank offset labels are added only once, before the first
        ' product, not before every product in the grid.
        primeiroproduto = True
        Dim total, cod
        Dim k As Integer = 0
        rel2.Clear()
        Dim row(3) As Object
        Dim xnumero
        If gridcontas.Rows.Count = 0 Then
            MessageBox.Show("Você deve realizar a Pesquisa", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            For i = 0 To gridcontas.Rows.Count - 1
                ' Column 0 of the grid holds the product id used for the stock lookup.
                cod = gridcontas.Item(0, i).Value
                var2.Clear()
                ' The id is escaped with MySqlHelper.EscapeString before it goes inside the quoted
                ' SQL literal. Grouping by identradaproduto returns one row per stock entry, each
                ' with its summed qtdcomprada in column 0.
                var2 = banco.Consulta("select sum(entradaprodutosestoque.qtdcomprada),entradaprodutosestoque.idproduto,produtos.nome,produtos.codigo,produtos.valorvenda from entradaprodutosestoque,produtos where entradaprodutosestoque.idproduto='" & MySqlHelper.EscapeString(Convert.ToString(cod)) & "'  and entradaprodutosestoque.idproduto=produtos.idproduto group by entradaprodutosestoque.identradaproduto")
                If Not var2.Rows.Count = 0 Then
                    ' Only the first returned row's quantity sets the label count; for example, a
                    ' first entry of 5 units gives 5 labels. A product with no stock entries gets
                    ' 0, so the loop below is skipped and var2.Rows(0) is never read.
                    xnumero = var2.Rows(0).Item(0)
                Else
                    xnumero = 0
                End If
                ' Uses the same offset formula as array2, applied once for the whole sheet.
                If primeiroproduto = True Then
                    If txtcoluna.Text <> "1" Or txtlinha.Text <> "1" Then
                        Dim verbol, cont As Integer
                        cont = 0
                        verbol = 0
                        If txtcoluna.Text > 1 Then
                            verbol = ((20 * txtcoluna.Text) - 20)
                        End If
                        If txtlinha.Text > 1 Then
                            cont = txtlinha.Text - 1
                        End If
                        total = verbol + cont
                        For k = 0 To total - 1
                            row(0) = 0
                            row(1) = ""
                            row(2) = ""
                            row(3) = ""
                            rel2.Rows.Add(row)
                        Next
                    End If
                End If
                ' All of a product's labels are copied from var2's first row.
                For k = 0 To xnumero - 1
                    If Not IsDBNull(var2.Rows(0)("idproduto")) Then
                        row(0) = var2.Rows(0)("idproduto").ToString
                    Else
                        row(0) = 0
                    End If
                    If Not IsDBNull(var2.Rows(0)("nome")) Then
                        row(1) = var2.Rows(0)("nome")
                    Else
                        row(1) = ""
                    End If
                    If RadioButton1.Checked = True Then
                        If Not IsDBNull(formataCodigoBarras(var2.Rows(0)("idproduto"))) Then
                            row(2) = formataCodigoBarras(var2.Rows(0)("idproduto").ToString.PadLeft(8, "0"))
                        Else
                            row(2) = ""
                        End If
                    ElseIf RadioButton2.Checked = True Then
                        If Not IsDBNull(var2.Rows(0)("codigo")) Then
                            row(2) = formataCodigoBarras(var2.Rows(0)("codigo"))
                        Else
                            row(2) = ""
                        End If
                    End If
                    If Not CheckBox2.Checked = True Then
                        If Not IsDBNull(var2.Rows(0)("valorvenda")) Then
                            row(3) = ""
                        Else
                            row(3) = ""
                        End If
                        rel2.Rows.Add(row)
                    Else
                        If Not IsDBNull(var2.Rows(0)("valorvenda")) Then
                            row(3) = Format(var2.Rows(0)("valorvenda"), "R$ 0.00")
                        Else
                            row(3) = ""
                        End If
                        rel2.Rows.Add(row)
                    End If
                Next
                ' From the second grid row on, the offset block is skipped.
                primeiroproduto = False
            Next
            frmimp.Show()

            Dim report As New CrystalReport1
            ' The report reads the labels built above in rel2.
            report.SetDataSource(rel2)
            frmimp.CrystalReportViewer1.ReportSource = report
        End If

    End Sub

    ''' <summary>
    ''' Leaving the line box rebuilds rel2 with the new start offset.
    ''' </summary>
    Private Sub txtlinha_LostFocus(sender As Object, e As EventArgs) Handles txtlinha.LostFocus
        array2()
    End Sub

    ''' <summary>
    ''' Empty text is ignored so the user can retype, and values above 4 are clamped to 4. Writing 4
    ''' back raises TextChanged again, so array2 runs in the nested call and once more afterwards.
    ''' </summary>
    Private Sub txtcoluna_TextChanged(sender As Object, e As EventArgs) Handles txtcoluna.TextChanged
        If txtcoluna.Text = "" Then
            Exit Sub
        End If
        If txtcoluna.Text > 4 Then
            Me.txtcoluna.Text = 4
        End If
        array2()
    End Sub

End Class
