' Lists retiradafuncionario records for a date range, for every professional or for one chosen
' professional, shows a money total, and feeds the same rows to a report. On load, the combo box
' is filled with the names of professionals whose ferias column is 'N'. The search button turns
' the date boxes into yyyyMMdd text, resolves a chosen name to its id, queries, binds the grid,
' sums the total column and copies the rows into rel. The print button only hands rel to the
' report, so the report shows whatever the last search that found rows left there.
Imports MySql.Data.MySqlClient
Imports MySql.Data

Public Class ConsultaRetirada
    Dim clsban As New Clsbanco
    ''' <summary>
    ''' Reused for every query. Each Consulta call replaces it, and the grid is bound directly to
    ''' it.
    ''' </summary>
    Dim var As New DataTable
    Dim idpro As Integer
    ''' <summary>
    ''' Typed report table. array refills it after each search that finds rows, and Button1_Click
    ''' reads it.
    ''' </summary>
    Dim rel As New dtretirada.retiradafuncionarioDataTable

    Private Sub ConsultaRetirada_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        carrega_combo()

    End Sub
    ''' <summary>
    ''' Items are never cleared here, so this relies on running once, from Load.
    ''' </summary>
    Sub carrega_combo()
        var.Clear()
        Dim texto As String = "select nome from profissional where ferias='N'"
        var = clsban.Consulta(texto)
        If var.Rows.Count <> 0 Then

            cbopro.Items.Add("TODOS")
            Dim i As Integer
            For i = 0 To var.Rows.Count - 1
                Dim row = var.Rows(i)
                cbopro.Items.Add(row("nome"))
            Next
            cbopro.Enabled = True
            cbopro.Text = cbopro.Items(0).ToString
        Else
            ' The placeholder is the only item when no professional qualifies, and btnpes_Click
            ' refuses to search with it.
            cbopro.Items.Add("Selecione")
            cbopro.Text = cbopro.Items(0).ToString
        End If
    End Sub

    Private Sub btnpes_Click(sender As Object, e As EventArgs) Handles btnpes.Click
        Dim dti As Date
        Dim dtf As Date
        ' Assigning the text to a Date uses the implicit string conversion, which throws if the
        ' box does not hold a valid date.
        dti = dataini.Text
        ' The compact yyyyMMdd form is compared as text by BETWEEN, which includes both ends of
        ' the range.
        Dim di = Format(dti, "yyyyMMdd")
        dtf = Datafim.Text
        Dim dtfim = Format(dtf, "yyyyMMdd")

        var.Clear()

        If cbopro.Text = "Selecione" Then
            MessageBox.Show("Você deve escolher um Profissional", "Erro", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If
        If cbopro.Text.Trim = "" Then
            MessageBox.Show("Você deve escolher um Profissional", "Erro", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If

        If cbopro.Text = "TODOS" Then

            var = clsban.Consulta(" select * from retiradafuncionario where data BETWEEN  '" & di & "'  and '" & dtfim & "' ")

        Else
            ' The name is escaped before it goes into the SQL. If several professionals share a
            ' name, only the first returned id is used.
            var = clsban.Consulta("select idfuncionario from profissional where nome = '" + MySqlHelper.EscapeString(cbopro.Text) + "'")
            If var.Rows.Count = 0 Then
                MessageBox.Show("Profissional não encontrado", "Escolha outro Profissional", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If

            idpro = var.Rows(0).Item(0)
            var = clsban.Consulta("select *  from retiradafuncionario where data BETWEEN  '" & di & "'  and '" & dtfim & "' and idfuncionario = '" & idpro & "'")
        End If
        ' When nothing is found, the grid and rel keep the results of the previous search.
        If var.Rows.Count <> 0 Then
            grdcomi.DataSource = var
            ajustargrade()
            mostrar_total2()
            array()

        Else
            MessageBox.Show("Não há registros à serem mostrados", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Works by column position, so it assumes select * returns at least nine columns in the
    ''' table's order.
    ''' </summary>
    Sub ajustargrade()
        grdcomi.Columns(0).Visible = False
        grdcomi.Columns(2).Visible = False
        grdcomi.Columns(4).Visible = False

        grdcomi.Columns(1).Width = 45
        grdcomi.Columns(3).Width = 70
        grdcomi.Columns(5).Width = 160
        grdcomi.Columns(6).Width = 80
        grdcomi.Columns(7).Width = 20
        grdcomi.Columns(8).Width = 100

        grdcomi.Columns(1).HeaderText = "Data"
        grdcomi.Columns(3).HeaderText = "Funcionário"
        grdcomi.Columns(5).HeaderText = "Produto"
        grdcomi.Columns(6).HeaderText = "Preço"
        grdcomi.Columns(7).HeaderText = "Qtd"
        grdcomi.Columns(8).HeaderText = "Total"

    End Sub
    ''' <summary>
    ''' Null cells in column 8 are written back as 0 in the grid, then every row is added up. For
    ''' example, 10.50, null and 4 give 14.50, shown as "R$ 14.50" with the current culture's
    ''' decimal separator.
    ''' </summary>
    Sub mostrar_total2()
        Dim totalvalor As Decimal
        Dim totalitem As Decimal
        Dim i As Integer

        For i = 0 To grdcomi.Rows.Count - 1
            If Not IsDBNull(grdcomi.Item(8, i).Value) Then
                grdcomi.Item(8, i).Value = grdcomi.Item(8, i).Value
            Else
                grdcomi.Item(8, i).Value = 0
            End If
            totalitem = grdcomi.Item(8, i).Value
            totalvalor = totalvalor + totalitem
        Next
        valor.Text = Format(totalvalor, "R$ 0.00")

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Checks only that the grid has rows. The data printed comes from rel, not from the grid.
        If grdcomi.Rows.Count = 0 Then
            MessageBox.Show("Você deve realizar a Pesquisa", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


        frmimp.Show()
        Dim cryRpt As New Rel_retirada
        cryRpt.SetDataSource(rel)
        frmimp.CrystalReportViewer1.ReportSource = cryRpt
    End Sub

    Private Sub grdcomi_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles grdcomi.CellFormatting
        ' Only the columns named preco and total get currency text. A null value is left
        ' untouched.
        If grdcomi.Columns(e.ColumnIndex).Name = "preco" Or
            grdcomi.Columns(e.ColumnIndex).Name = "total" Then
            If e IsNot Nothing Then
                If e.Value IsNot Nothing Then
                    Try
                        If IsDBNull(e.Value) Then
                            Exit Sub
                        Else
                            e.Value = Format(CSng(e.Value), "R$ 0.00")
                            e.FormattingApplied = True
                        End If
                    Catch ex As FormatException
                        MsgBox("Valor invalido.", CInt(e.Value.ToString))
                    End Try
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies each row of var into rel in column order 0 to 8. Nulls are replaced with "'" for id
    ''' and data, with empty text for idfuncionario and nomefun, and with 0 for the rest.
    ''' </summary>
    Sub array()

        ' Cleared first so that repeated searches do not pile rows into the report.
        rel.Clear()
        ' One buffer is reused for every row. Rows.Add copies the values into a new DataRow, so
        ' later overwrites do not change rows already added.
        Dim vet(8) As Object
        Dim i As Integer
        For i = 0 To var.Rows.Count - 1
            If Not IsDBNull(var.Rows(i)("id")) Then
                vet(0) = var.Rows(i)("id")
            Else
                vet(0) = "'"
            End If
            If Not IsDBNull(var.Rows(i)("data")) Then

                vet(1) = var.Rows(i)("data")
            Else
                vet(1) = "'"
            End If
            If Not IsDBNull(var.Rows(i)("idfuncionario")) Then
                vet(2) = var.Rows(i)("idfuncionario")
            Else
                vet(2) = ""
            End If
            If Not IsDBNull(var.Rows(i)("nomefun")) Then
                vet(3) = var.Rows(i)("nomefun")
            Else
                vet(3) = ""
            End If
            If Not IsDBNull(var.Rows(i)("idproduto")) Then
                vet(4) = var.Rows(i)("idproduto")
            Else
                vet(4) = 0
            End If
            If Not IsDBNull(var.Rows(i)("produto")) Then
                vet(5) = var.Rows(i)("produto")
            Else
                vet(5) = 0
            End If
            If Not IsDBNull(var.Rows(i)("preco")) Then
                vet(6) = var.Rows(i)("preco")
            Else
                vet(6) = 0
            End If
            If Not IsDBNull(var.Rows(i)("qtd")) Then
                vet(7) = var.Rows(i)("qtd")
            Else
                vet(7) = 0
            End If
            If Not IsDBNull(var.Rows(i)("total")) Then
                vet(8) = var.Rows(i)("total")
            Else
                vet(8) = 0
            End If

            rel.Rows.Add(vet)

        Next

    End Sub
End Class
