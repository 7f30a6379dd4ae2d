Public Class frmcartaos
    ''' <summary>
    ''' banco runs the queries, and var keeps the last search result, which the grid, the total and
    ''' the report copy all read.
    ''' </summary>
    Dim banco As New Clsbanco
    Dim var As New DataTable
    Private Sub btnpes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpes.Click
        If Me.cbocartao.Text = "Todos" Then
            ' Both pickers are turned into eight-digit yyyyMMdd strings, and BETWEEN includes both
            ' ends, so choosing the same day in both pickers returns that day's rows.
            var = banco.Consulta("select * from cartoespag where data BETWEEN  " & "'" & Format(Me.dataini.Value, "yyyyMMdd") & "' and '" & Format(Me.Datafim.Value, "yyyyMMdd") & "'  order by data asc")
            grdbalanco.DataSource = var
        Else
            ' Replace doubles each single quote so a brand name containing an apostrophe stays
            ' inside the quoted SQL literal.
            var = banco.Consulta("select * from cartoespag where data BETWEEN  " & "'" & Format(Me.dataini.Value, "yyyyMMdd") & "' and '" & Format(Me.Datafim.Value, "yyyyMMdd") & "' and bandeira='" & Replace(Me.cbocartao.Text, "'", "''") & "' order by data asc")
            grdbalanco.DataSource = var
        End If
        ' The grid must be bound first, because esconder and mostrar_total address its columns by
        ' index; array then copies the same rows into rel for printing.
        esconder()
        Call mostrar_total(var)
        Call array()
    End Sub
    ''' <summary>
    ''' Typed table that feeds the printed report; it is refilled by array after each search.
    ''' </summary>
    Dim rel As New dtcartoes.DataTableDataTable
    ''' <summary>
    ''' Copies var into rel by position, reading the nine columns by name and replacing DBNull with
    ''' an empty string, or with 0 for idcliente, so rel's column order must match slots 0 to 8.
    ''' </summary>
    Sub array()
        ' Cleared first so repeated searches do not pile up rows in the report.
        rel.Clear()
        Dim row As Object()
        ' ReDim row(8) gives nine slots, indices 0 through 8, and the array is reused for every
        ' row.
        ReDim row(8)
        Dim i As Integer = 0
        For i = 0 To var.Rows.Count - 1
            If Not IsDBNull(var.Rows(i)("idcartao")) Then
                row(0) = var.Rows(i)("idcartao")
            Else : row(0) = ""
            End If
            If Not IsDBNull(var.Rows(i)("idagenda")) Then
                row(1) = var.Rows(i)("idagenda").ToString
            Else : row(1) = ""
            End If
            If Not IsDBNull(var.Rows(i)("nomecliente")) Then
                row(2) = var.Rows(i)("nomecliente")
            Else : row(2) = ""
            End If
            If Not IsDBNull(var.Rows(i)("idcliente")) Then
                row(3) = var.Rows(i)("idcliente")
            Else : row(3) = 0
            End If
            If Not IsDBNull(var.Rows(i)("data")) Then
                row(4) = var.Rows(i)("data")
            Else : row(4) = ""
            End If
            If Not IsDBNull(var.Rows(i)("bandeira")) Then
                row(5) = var.Rows(i)("bandeira")
            Else : row(5) = ""
            End If
            If Not IsDBNull(var.Rows(i)("valor")) Then
                row(6) = var.Rows(i)("valor")
            Else : row(6) = ""
            End If
            If Not IsDBNull(var.Rows(i)("datacompra")) Then
                row(7) = var.Rows(i)("datacompra")
            Else : row(7) = ""
            End If
            If Not IsDBNull(var.Rows(i)("numparcelas")) Then
                row(8) = var.Rows(i)("numparcelas")
            Else : row(8) = ""
            End If
            rel.Rows.Add(row)
        Next
    End Sub

    Private Sub frmcartaos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts on the first combo item, so the combo needs at least one item or Items(0) throws.
        cbocartao.Text = cbocartao.Items(0).ToString
    End Sub

    ''' <summary>
    ''' Indices follow the column order returned by select * on cartoespag, so a change in that
    ''' table's columns shifts which ones are hidden or renamed.
    ''' </summary>
    Private Sub esconder()
        grdbalanco.Columns(0).Visible = False
        grdbalanco.Columns(1).Visible = False
        grdbalanco.Columns(3).Visible = False
        grdbalanco.Columns(7).Visible = False
        grdbalanco.Columns(8).Visible = False
        grdbalanco.Columns(2).HeaderText = "Nome Cliente"
        grdbalanco.Columns(4).HeaderText = "Data"
        grdbalanco.Columns(5).HeaderText = "Bandeira"
        grdbalanco.Columns(6).HeaderText = "Valor"
        grdbalanco.Columns(7).HeaderText = "Data da Compra"
        grdbalanco.Columns(8).HeaderText = "Parcelas"
    End Sub
    Sub mostrar_total(ByVal var2 As DataTable)
        Dim soma As Decimal
        For i As Integer = 0 To var2.Rows.Count - 1
            ' The values come from grid column 6, and var2 only supplies the row count; rows 100
            ' and 50.5 give 150.5, shown with the current culture's separators.
            If Not IsDBNull(grdbalanco.Item(6, i).Value) Then soma += grdbalanco.Item(6, i).Value
        Next
        total.Text = Format(soma, "R$ ##,##0.00")
    End Sub

    Private Sub grdbalanco_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles grdbalanco.CellFormatting
        Const formatomoeda As String = "R$ ##,##0.00"
        ' Only the column named valor is reformatted; DBNull is left as is, and FormattingApplied
        ' tells the grid to keep the string set here.
        If grdbalanco.Columns(e.ColumnIndex).Name = "valor" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        If IsDBNull(e.Value) Then
                            Return
                        Else
                            e.Value = Format(CDec(e.Value), formatomoeda)
                            e.FormattingApplied = True
                        End If
                    Catch ex As FormatException
                        MsgBox("Valor invalido.", e.Value.ToString)
                    End Try
                End If
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' The report prints whatever rel holds from the last search, and it is empty if no search
        ' has run yet.
        frmimp.Show()

        Dim report As New rtpcartoes


        report.SetDataSource(rel)
        frmimp.CrystalReportViewer1.ReportSource = report
    End Sub
End Class
