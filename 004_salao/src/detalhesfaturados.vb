' Shows the items of one billing record in a grid, totals them and prepares a report of them. The
' caller sets idfaturamento before the form loads. The Load handler queries the joined order,
' schedule, product, billing and cash tables into var, rewrites discounted values, binds var to
' gradeos and adds a logo column. It then hides the internal columns and calls soma for the total
' and array to copy var into rel. Button6 later hands rel to a Crystal report shown in frmimp, so
' the report holds the rows as they stood at load time.
Imports salao.detalhes_fatu
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports

Public Class detalhesfaturados
    ''' <summary>
    ''' Untyped id of the billing record to list; it is read only in Load, so it must be set before
    ''' the form is shown.
    ''' </summary>
    Public idfaturamento
    ''' <summary>
    ''' Query result shared by Load and array; it is both the grid's data source and the source of
    ''' the report rows.
    ''' </summary>
    Private var As DataTable 'variavel vai ser uma tabela
    Dim sql As String 'variavel vai ser um string para escrever comando sql
    Dim banco As New Clsbanco
    ''' <summary>
    ''' Typed report table rebuilt by array and passed to the report in Button6_Click.
    ''' </summary>
    Dim rel As New detalhes_fatu.DataTableDataTable
    Private Sub detalhesfaturados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Backslashes and single quotes are doubled because the id goes into a quoted literal
        ' in the query.
        Dim idfat As String = Convert.ToString(idfaturamento).Replace("\", "\\").Replace("'", "''")
        ' The join gives one row per ordered item, with columns in this order: 0 idordemservico, 1
        ' idagenda, 2 Data, 3 Produto, 4 OS, 5 Profissional, 6 Cliente, 7 Servico, 8 Valor, 9
        ' numnf, 10 numlote, 11 ps, 12 vlt, 13 desconto, 14 idosfaturamento; the grid column
        ' indices below rely on this order.
        sql = "select ordemservico.idordemservico,ordemservico.idagenda, agenda.data1 as Data, agenda.produto as Produto, concat(ordemservico.numos,'/',ordemservico.barra) as OS,profissional.nome as Profissional,agenda.nome as Cliente,produtos.nome as Servico,caixa.valor as Valor,faturamento.numnf,faturamento.numlote,(caixa.desconto / caixa.subtotal * 100)as ps,itens_pedidos.subtotal as vlt,caixa.desconto ,faturamentoos.idosfaturamento from ordemservico inner join agenda on ordemservico.idagenda=agenda.idagenda inner join clientes on agenda.idcliente=clientes.id inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join itens_pedidos on itens_pedidos.idagenda = agenda.idagenda inner join produtos on itens_pedidos.idproduto=produtos.idproduto inner join faturamentoos on faturamentoos.idagenda=agenda.idagenda inner join faturamento on faturamento.idfaturamento=faturamentoos.idfaturamento inner join caixa on caixa.relacao_agenda=agenda.relacao_caixa where faturamento.idfaturamento='" & idfat & "'"
        'exibe grade com os valores na gradeos
        var = banco.Consulta(sql)

        For i = 0 To var.Rows.Count - 1
            ' Only rows whose desconto is not zero are rewritten. The new Valor is computed from
            ' vlt and ps alone, so repeating this pass on each outer iteration gives the same
            ' result.
            For Each row As DataRow In var.Select("desconto <> '0'")
                ' Rows whose Valor is zero are left unchanged.
                If row("Valor") Then
                    ' Valor becomes vlt less ps percent: vlt 100 with ps 10 gives (100*10/100 -
                    ' 100)*-1 = 90. ps is desconto / subtotal * 100 of the order's own caixa row,
                    ' as every caixa row of a receipt carries its whole subtotal and discount.
                    row("Valor") = ((row("vlt") * row("ps")) / 100 - row("vlt")) * -1
                End If 'Fecha condiçao
            Next
        Next

        gradeos.DataSource = var

        ' Each row gets the first cell of Form1.tablogo as its default logo bytes, or an empty
        ' byte array when that table has no rows, so that array can copy the logo into the report.
        Dim ar_img As Object = New DataColumn()
        With ar_img
            .dataType = System.Type.GetType("System.Byte[]")
            .AllowDBNull = True
            .ColumnName = "imagem"
            If Form1.tablogo.Rows.Count > 0 Then
                .DefaultValue = Form1.tablogo.Rows(0).Item(0)
            Else
                .DefaultValue = New Byte() {}
            End If
        End With
        var.Columns.Add(ar_img)
        colunasimagem(gradeos)

        qtd.Text = gradeos.Rows.Count 'conta linhas

        ' Only Data, Produto, OS, Profissional, Cliente, Servico and Valor stay visible; index 15
        ' is the imagem column added above.
        gradeos.Columns(0).Visible = False
        gradeos.Columns(9).Visible = False
        gradeos.Columns(10).Visible = False
        gradeos.Columns(11).Visible = False
        gradeos.Columns(12).Visible = False
        gradeos.Columns(13).Visible = False
        gradeos.Columns(14).Visible = False
        gradeos.Columns(15).Visible = False
        gradeos.Columns(1).Visible = False
        gradeos.Columns(8).Width = 100
        ' soma reads the grid cells, so it must run after binding and after the discount rewrite.
        soma()
        array()
    End Sub
    ''' <summary>
    ''' Copies each row of var into rel by position, in the order of rel's eleven columns: date,
    ''' product, OS, professional, client, service, value, invoice number, batch number, logo and
    ''' the text of cliente. rel is cleared first, so calling this twice does not duplicate rows.
    ''' </summary>
    Public Sub [array]()
        rel.Clear()
        ' adicionando itens no relatório, tem que ser igual a quantidade de linhas que tem lá na DataSet
        Dim r(10) 'parenteses tem que igual da dataset
        Dim i As Integer
        For i = 0 To var.Rows.Count - 1
            If Not IsDBNull(var.Rows(i).Item("Data")) Then
                r(0) = Convert.ToDateTime(var.Rows(i).Item("Data"))
            Else
                ' A missing date is filled with the current time.
                r(0) = Date.Now
            End If

            If Not IsDBNull(var.Rows(i).Item("Produto")) Then
                r(1) = var.Rows(i).Item("Produto").ToString()
            Else
                r(1) = ""
            End If

            If Not IsDBNull(var.Rows(i).Item("OS")) Then
                r(2) = var.Rows(i).Item("OS").ToString()
            Else
                r(2) = ""
            End If

            If Not IsDBNull(var.Rows(i).Item("Profissional")) Then
                r(3) = var.Rows(i).Item("Profissional").ToString()
            Else
                r(3) = ""
            End If
            If Not IsDBNull(var.Rows(i).Item("Cliente")) Then
                r(4) = var.Rows(i).Item("Cliente")
            Else
                ' A missing client, service, value, invoice number or batch number is stored as
                ' False rather than as empty text.
                r(4) = False
            End If
            If Not IsDBNull(var.Rows(i).Item("Servico")) Then
                r(5) = var.Rows(i).Item("Servico")
            Else
                r(5) = False
            End If

            If Not IsDBNull(var.Rows(i).Item("Valor")) Then
                r(6) = var.Rows(i).Item("Valor")
            Else
                r(6) = False
            End If

            If Not IsDBNull(var.Rows(i).Item("numnf")) Then
                r(7) = var.Rows(i).Item("numnf")
            Else
                r(7) = False
            End If

            If Not IsDBNull(var.Rows(i).Item("numlote")) Then
                r(8) = var.Rows(i).Item("numlote")
            Else
                r(8) = False
            End If
            If Not IsDBNull(var.Rows(i).Item("imagem")) Then
                r(9) = var.Rows(i).Item("imagem")
            Else
                r(9) = ""
            End If
            ' Every row carries the same client text, taken from the form's cliente control.
            r(10) = cliente.Text

            rel.Rows.Add(r)

        Next
    End Sub
    ''' <summary>
    ''' Adds the Valor cells (column 8) of all grid rows, counting DBNull as zero, and writes the
    ''' running total to txtvalor after each row. With values 90 and 50 it ends as R$ 140.00. With
    ''' no rows the box stays empty.
    ''' </summary>
    Private Function soma()
        txtvalor.Text = ""
        For z = 0 To gradeos.Rows.Count - 1
            ' va keeps its value across iterations because a local declared in a loop body lives
            ' for the whole call.
            Dim va As Decimal
            Dim j = gradeos.Item(8, z).Value
            If IsDBNull(j) Then j = 0
            va = va + j
            txtvalor.Text = Format(va, "R$ 0.00")
        Next
    End Function
    Private Sub gradeos_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles gradeos.CellFormatting
        ' Shows Valor cells as currency, so 90 appears as R$ 90.00. FormattingApplied tells the
        ' grid to use this text as it is. DBNull cells keep the default formatting.
        If gradeos.Columns(e.ColumnIndex).Name = "Valor" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        If IsDBNull(e.Value) Then Exit Sub
                        e.Value = Format(CDec(e.Value), "R$ 0.00")

                        e.FormattingApplied = True
                    Catch FormatException As FormatException
                        MsgBox("Valor invalido.", CInt(e.Value.ToString()))
                    End Try
                End If
            End If
        End If
    End Sub
    Private Sub Label2_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click


        ' rel was filled by array during Load, so the report shows the rows as they were at load
        ' time, including any rewritten discounts.
        frmimp.Show()

        Dim relatorio As New rel_det_faturados

        relatorio.SetDataSource(rel)
        frmimp.CrystalReportViewer1.ReportSource = relatorio

    End Sub

    Private Sub gradeos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gradeos.CellDoubleClick
        Dim headerText As Object
        Dim data As Object
        Dim servico As Object


        headerText = gradeos.Rows(e.RowIndex).Cells(0).Value
        data = gradeos.Rows(e.RowIndex).Cells(1).Value

        servico = gradeos.Rows(e.RowIndex).Cells(14).Value

        Dim tes = idfaturamento
    End Sub

    Private Sub gradeos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gradeos.CellContentClick

    End Sub
End Class
