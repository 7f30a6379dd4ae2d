' Implements a cash-balance screen: it queries finished, paid appointments in a date range, shows
' them in a grid, totals them and prints Crystal Reports. The search handler fills `var` with a
' 16-column query result and binds it to `grdbalanco`. It then calls `esconder`, `mostrar_total`
' and `array` in that order. `mostrar_total` rewrites Desconto, Valor and Sub_total in the bound
' rows, and `array` copies those edited rows into the typed table `rel`. The print and graph
' handlers only read `rel`, so a search must run first; `relatorio` and `coluna` carry the chosen
' payment filter from the search to printing and column layout.
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Public Class Balanco_caixa
    ''' <summary>
    ''' Data-access helper; its `Consulta` returns the rows of a SQL query and is used both for the
    ''' grid search and for the per-row courtesy lookup in `mostrar_total`.
    ''' </summary>
    Dim banco As New Clsbanco
    ''' <summary>
    ''' Picks one of five queries from the option buttons: unfiltered, cash, all cards, one named
    ''' card, or cheque. All five return the same columns in the same order, because `esconder`,
    ''' `mostrar_total` and the Item(n) indexes below address them by position. If no option is
    ''' checked, `var` is only cleared.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpes.Click
        Me.var.Clear()
        Dim i As Integer
        Dim rw As DataRow
        If sfiltro.Checked = True Then
            ' Only this query groups by agenda.idagenda, giving one row per appointment. The date
            ' bounds are formatted yyyyMMdd, so the string BETWEEN compares in calendar order.
            Me.var = banco.Consulta("select  agenda.idagenda, agenda.data1 as Data,agenda.hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,   caixa.valor as Valor, caixa.desconto as Desconto, caixa.subtotal as Sub_total,caixa.tp as Tipo,caixa.cartao as Cartao,caixa.controle as Controle,produtos.sessao from itens_pedidos left join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on agenda.idagenda = caixa.idagendamento where data1 BETWEEN  '" & Format(Me.dataini.Value, "yyyyMMdd") & "' and '" & Format(Me.Datafim.Value, "yyyyMMdd") & "' and itens_pedidos.finalizado = 'S' and profissional.ferias='N' group by agenda.idagenda")
            For i = 0 To Me.var.Rows.Count - 1
                ' Column 12 is Tipo and column 9 is Valor, following the select list order.
                If Me.var.Rows(i).Item(12) = "Fidelidade" Then
                    Me.var.Rows(i).Item(9) = 0
                End If
            Next
            ' Select returns an array snapshot, so deleting rows while looping over it does not
            ' disturb the enumeration. AcceptChanges on a deleted row removes it from the table
            ' outright, so these payment types no longer reach the grid, the totals or the report.
            For Each rw In Me.var.Select("Tipo = 'Fidelidade' or Tipo = 'GIFT CARD' ")
                rw.Delete()
                rw.AcceptChanges()
            Next
            grdbalanco.DataSource = Me.var
            ' `relatorio` 2 picks the cash or analytic report layouts when printing; 1 picks the
            ' card layouts.
            relatorio = 2
            ' An empty `coluna` makes `esconder` hide the Cartao column.
            coluna = ""

            Call esconder()
        Else
            If rdndin.Checked = True Then
                Me.var = banco.Consulta("select agenda.idagenda, agenda.data1 as Data,agenda.hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,   caixa.valor as Valor, caixa.desconto as Desconto, caixa.subtotal as Sub_total,caixa.tp as Tipo,caixa.cartao as Cartao,caixa.controle as Controle,produtos.sessao from itens_pedidos left join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on agenda.idagenda = caixa.idagendamento where caixa.tp = 'DINHEIRO' and data1 BETWEEN  '" & Format(Me.dataini.Value, "yyyyMMdd") & "' and '" & Format(Me.Datafim.Value, "yyyyMMdd") & "' and itens_pedidos.finalizado = 'S' and profissional.ferias='N'")
                For i = 0 To Me.var.Rows.Count - 1
                    If Me.var.Rows(i).Item(12) = "Fidelidade" Then
                        Me.var.Rows(i).Item(9) = 0
                    End If
                Next
                grdbalanco.DataSource = var
                relatorio = 2
                ' `coluna` tells `esconder` whether the Cartao column (13) is shown; only the card
                ' searches show it.
                coluna = "dinheiro"
            Else
                If cartao.Checked = True And cbocartao.Text = "Todos" Then
                    Me.var = banco.Consulta("select agenda.idagenda, agenda.data1 as Data,agenda.hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,   caixa.valor as Valor, caixa.desconto as Desconto, caixa.subtotal as Sub_total,caixa.tp as Tipo,caixa.cartao as Cartao,caixa.controle as Controle,produtos.sessao from itens_pedidos left join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on agenda.idagenda = caixa.idagendamento where caixa.tp = 'CARTAO'  and data1 BETWEEN  '" & Format(Me.dataini.Value, "yyyyMMdd") & "' and '" & Format(Me.Datafim.Value, "yyyyMMdd") & "' and itens_pedidos.finalizado = 'S' and profissional.ferias='N'")
                    For i = 0 To Me.var.Rows.Count - 1
                        If Me.var.Rows(i).Item(12) = "Fidelidade" Then
                            Me.var.Rows(i).Item(9) = 0
                        End If
                    Next
                    grdbalanco.DataSource = var
                    relatorio = 1
                    coluna = "cartao"
                Else
                    If cartao.Checked = True And cbocartao.Text <> "Todos" Then
                        ' Doubling single quotes keeps a card name containing an apostrophe inside
                        ' the SQL string literal.
                        Me.var = banco.Consulta("select agenda.idagenda, agenda.data1 as Data,agenda.hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,   caixa.valor as Valor, caixa.desconto as Desconto, caixa.subtotal as Sub_total,caixa.tp as Tipo,caixa.cartao as Cartao,caixa.controle as Controle,produtos.sessao from itens_pedidos left join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa caixa on agenda.idagenda = caixa.idagendamento where caixa.tp = 'CARTAO' and cartao = '" & Replace(cbocartao.Text, "'", "''") & "' and data1 BETWEEN  '" & Format(Me.dataini.Value, "yyyyMMdd") & "' and '" & Format(Me.Datafim.Value, "yyyyMMdd") & "' and itens_pedidos.finalizado = 'S' and profissional.ferias='N'")
                        grdbalanco.DataSource = var
                        relatorio = 1
                        coluna = "cartao"
                    Else
                        If cheque.Checked = True Then
                            Me.var = banco.Consulta("select agenda.idagenda, agenda.data1 as Data,agenda.hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,   caixa.valor as Valor, caixa.desconto as Desconto, caixa.subtotal as Sub_total,caixa.tp as Tipo,caixa.cartao as Cartao,caixa.controle as Controle,produtos.sessao from itens_pedidos left join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on agenda.idagenda = caixa.idagendamento where caixa.tp = 'CHEQUE' and data1 BETWEEN  '" & Format(Me.dataini.Value, "yyyyMMdd") & "' and '" & Format(Me.Datafim.Value, "yyyyMMdd") & "' and itens_pedidos.finalizado = 'S' and profissional.ferias='N' ")
                            For i = 0 To Me.var.Rows.Count - 1
                                If Me.var.Rows(i).Item(12) = "Fidelidade" Then
                                    Me.var.Rows(i).Item(9) = 0
                                End If
                            Next
                            For i = 0 To Me.var.Rows.Count - 1
                                If Me.var.Rows(i).Item(12) = "Fidelidade" Then
                                    Me.var.Rows(i).Item(9) = 0
                                End If
                            Next
                            grdbalanco.DataSource = var
                            relatorio = 2
                            coluna = "cheque"
                        End If
                    End If
                End If
            End If
        End If
        ' Must run after the DataSource is set, because it addresses columns 0 to 15 of the bound
        ' grid.
        Call esconder()
        ' Runs before `array` because it edits Desconto, Valor and Sub_total in `var`, and the
        ' report table must receive the edited values.
        mostrar_total(var)
        Call array()
    End Sub
    ''' <summary>
    ''' Hides the id and helper columns and sets widths. Only Data, Cliente, Valor, Tipo and, for
    ''' card searches, Cartao stay visible.
    ''' </summary>
    Private Sub esconder()
        grdbalanco.Columns(0).Visible = False
        grdbalanco.Columns(2).Visible = False
        grdbalanco.Columns(3).Visible = True
        grdbalanco.Columns(4).Visible = False
        grdbalanco.Columns(5).Visible = False
        grdbalanco.Columns(6).Visible = False
        grdbalanco.Columns(7).Visible = False
        grdbalanco.Columns(8).Visible = False
        grdbalanco.Columns(1).Width = 60
        grdbalanco.Columns(3).Width = 110
        grdbalanco.Columns(6).Width = 180
        grdbalanco.Columns(9).Width = 60
        grdbalanco.Columns(10).Width = 85
        grdbalanco.Columns(11).Width = 85
        grdbalanco.Columns(12).Width = 80
        grdbalanco.Columns(13).Width = 80
        grdbalanco.Columns(14).Width = 70

        grdbalanco.Columns(10).Visible = False
        grdbalanco.Columns(11).Visible = False
        grdbalanco.Columns(14).Visible = False
        grdbalanco.Columns(15).Visible = False
        If coluna = "dinheiro" Then
            grdbalanco.Columns(13).Visible = False
        ElseIf coluna = "cartao" Then
            grdbalanco.Columns(13).Visible = True
        ElseIf coluna = "cheque" Then
            grdbalanco.Columns(13).Visible = False
        Else
            grdbalanco.Columns(13).Visible = False
        End If

    End Sub

    Private Sub cartao_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cartao.CheckedChanged
        If cartao.Checked = True Then
            GroupBox2.Visible = True
            Me.cbocartao.Text = cbocartao.Items(0).ToString
        Else
            GroupBox2.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the typed report table `rel` from `var`, one row per row of `var`. DBNull fields
    ''' get placeholders: "'" for the date, "00:00" for the hour, "" for text and 0 for numbers.
    ''' Fidelidade rows get zero in Sub_total, Valor and precototal.
    ''' </summary>
    Sub array()
        ' Fourteen slots (0 to 13). Rows.Add maps them by position, so their order must match the
        ' column order of `dtbalanco.caixaDataTable`.
        Dim campos(13) As Object
        Dim indice As Integer
        Me.rel.Clear()
        For indice = 0 To Me.var.Rows.Count - 1
            ' Column lookup by name ignores case when there is no exact match, so "data" finds the
            ' Data alias.
            If Not IsDBNull(Me.var.Rows(indice).Item("data")) Then
                campos(0) = Me.var.Rows(indice).Item("data")
            Else
                campos(0) = "'"
            End If
            If Not IsDBNull(Me.var.Rows(indice).Item("hora")) Then
                campos(1) = Me.var.Rows(indice).Item("hora").ToString
            Else
                campos(1) = "00:00"
            End If
            If Not IsDBNull(Me.var.Rows(indice).Item("cliente")) Then
                campos(2) = Me.var.Rows(indice).Item("cliente")
            Else
                campos(2) = ""
            End If
            If Not IsDBNull(Me.var.Rows(indice).Item("idfuncionario")) Then
                campos(3) = Me.var.Rows(indice).Item("idfuncionario")
            Else
                campos(3) = 0
            End If
            If Not IsDBNull(Me.var.Rows(indice).Item("profissional")) Then
                campos(4) = Me.var.Rows(indice).Item("profissional")
            Else
                campos(4) = ""
            End If
            If Not IsDBNull(Me.var.Rows(indice).Item("servico")) Then
                campos(5) = Me.var.Rows(indice).Item("servico")
            Else
                campos(5) = ""
            End If
            If Not IsDBNull(Me.var.Rows(indice).Item("Sub_total")) Then

                If Me.var.Rows(indice).Item("Tipo") = "Fidelidade" Then
                    campos(6) = 0
                Else
                    campos(6) = Me.var.Rows(indice).Item("Sub_total")
                End If
            Else
                campos(6) = 0
            End If
            If Not IsDBNull(Me.var.Rows(indice).Item("relacao_caixa")) Then
                campos(7) = Me.var.Rows(indice).Item("relacao_caixa")
            Else
                campos(7) = 0
            End If
            If Not IsDBNull(Me.var.Rows(indice).Item("Valor")) Then
                If Me.var.Rows(indice).Item("Tipo") = "Fidelidade" Then
                    campos(8) = 0
                Else
                    campos(8) = Me.var.Rows(indice).Item("Valor")
                End If
            Else
                campos(8) = 0
            End If
            If Not IsDBNull(Me.var.Rows(indice).Item("Desconto")) Then
                campos(9) = Me.var.Rows(indice).Item("Desconto")
            Else
                campos(9) = 0
            End If
            If Not IsDBNull(Me.var.Rows(indice).Item("precototal")) Then
                If Me.var.Rows(indice).Item("Tipo") = "Fidelidade" Then
                    campos(10) = 0
                Else
                    campos(10) = Me.var.Rows(indice).Item("precototal")
                End If
            Else
                campos(10) = 0
            End If
            If Not IsDBNull(Me.var.Rows(indice).Item("Tipo")) Then
                campos(11) = Me.var.Rows(indice).Item("Tipo")
            Else
                campos(11) = 0
            End If
            If Not IsDBNull(Me.var.Rows(indice).Item("Cartao")) Then
                campos(12) = Me.var.Rows(indice).Item("Cartao")
            Else
                campos(12) = 0
            End If
            If Not IsDBNull(Me.var.Rows(indice).Item("Controle")) Then
                campos(13) = Me.var.Rows(indice).Item("Controle")
            Else
                campos(13) = 0
            End If
            ' Because `rel` is cleared first, each search replaces the report data instead of
            ' appending to it.
            Me.rel.Rows.Add(campos)
        Next
    End Sub
    ''' <summary>
    ''' Prints `rel` in one of four layouts. The `geral` option chooses between the card and cash
    ''' summaries by `relatorio`, and the `analitico` option chooses between the analytic and
    ''' analytic-card layouts. The local `rel` variables hold the report documents, while `Me.rel`
    ''' still refers to the data table field.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim tabela As New DataTable
        ' After the clear button runs, the grid is empty, so printing is refused until a new
        ' search rebuilds `rel`.
        If Me.grdbalanco.Rows.Count = 0 Then
            MessageBox.Show("Você deve realizar a pesquisa", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' AllowUserToAddRows is False, so Rows.Count is the number of results. A single result
            ' is printed like any other result.
            If Me.grdbalanco.Rows.Count < 1 Then
                MessageBox.Show("Você deve realizar a pesquisa", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                If geral.Checked = True Then
                    If relatorio = 1 Then

                        ' The viewer form is shown before its ReportSource is assigned; the report
                        ' appears once the assignment runs.
                        frmimp.Show()
                        Dim rel As New rel_balanco
                        tabela = Me.rel
                        rel.SetDataSource(tabela)
                        frmimp.CrystalReportViewer1.ReportSource = rel
                    Else

                        frmimp.Show()
                        Dim rel As New rel_dinheiro
                        tabela = Me.rel
                        rel.SetDataSource(tabela)
                        frmimp.CrystalReportViewer1.ReportSource = rel

                    End If
                End If
                If analitico.Checked = True Then
                    If relatorio = 2 Then
                        frmimp.Show()
                        Dim rel As New rel_analitico
                        tabela = Me.rel
                        rel.SetDataSource(tabela)
                        frmimp.CrystalReportViewer1.ReportSource = rel
                    Else
                        frmimp.Show()
                        Dim rel As New rel_anacartao
                        tabela = Me.rel
                        rel.SetDataSource(tabela)
                        frmimp.CrystalReportViewer1.ReportSource = rel
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Query result bound to `grdbalanco`. It is replaced on each search, and `mostrar_total` edits
    ''' it in place.
    ''' </summary>
    Dim var As New System.Data.DataTable
    ''' <summary>
    ''' Typed table filled by `array` and handed to every report.
    ''' </summary>
    Dim rel As New dtbalanco.caixaDataTable
    ''' <summary>
    ''' 1 after a card search and 2 after any other search; it stays 0 before the first search.
    ''' </summary>
    Dim relatorio As Integer
    ''' <summary>
    ''' coluna stays empty until a cash, card or cheque search sets it. The unfiltered search sets
    ''' it back to empty.
    ''' </summary>
    Dim coluna As String
    ''' <summary>
    ''' Computes the two totals shown on the form. `soma` goes to `total` and `total2` goes to
    ''' `vis22`. For each grid row it reads relacao_caixa (grid column 8). When that value differs
    ''' from `ver`, the last one handled, every row sharing it is processed together, so consecutive
    ''' rows of the same cash entry are counted once. `var2` is late-bound, and grid row i is read
    ''' for row i of `var2`.
    ''' </summary>
    Public Sub mostrar_total(ByVal var2)
        Dim id, i As Integer
        Dim ver As Integer
        Dim zero_somado As Boolean
        Dim soma, descontovalor, valor, percentual, valor_total, desconto, total, total2, valores As Decimal

        For i = 0 To var2.Rows.Count - 1
            ' `ver` starts at 0, so a 0 here on the first row falls through to the ElseIf branch
            ' instead of the first branch.
            id = grdbalanco.Item(8, i).Value
            If Not ver = id Then

                For Each linha As DataRow In var2.Select("relacao_caixa = '" & id & "'")
                    descontovalor = linha.Item("Desconto")
                    If descontovalor = 0 Then
                        desconto = linha.Item("Valor")
                        valor_total = linha.Item("Valor")
                    Else
                        total = linha.Item("Sub_total")
                        If total = 0 Then
                            total = 1
                        End If
                        ' Example: Sub_total 50 and precototal 100 give 50 - 2 = 48. Dividing by
                        ' 100 gives 0.48, which rounds to 0.5. `valor` is then 5 and the stored
                        ' Desconto is 5 × 50 / 100 = 2.5.
                        percentual = total - (linha.Item("precototal") / (total))
                        percentual = percentual / 100
                        percentual = Math.Round(percentual, 1)
                        valor = percentual * 10
                        desconto = (valor * total) / 100
                        linha.Item("Desconto") = desconto
                    End If
                    ' For courtesy rows, the courtesy amount stored in caixa for the same
                    ' appointment is added to Desconto, and Valor is reduced by the new Desconto.
                    ' Rows without such a caixa entry are left unchanged.
                    If linha.Item("Tipo") = "CORTESIA" Then
                        Dim idhitorico As Object = linha.Item("idagenda")

                        Dim vloc As Object = banco.Consulta("select valor from caixa where idagendamento=" & idhitorico & " and tp='CORTESIA'")
                        If vloc.Rows.Count <> 0 Then
                            Dim valor_cortesia As Object = vloc.Rows(0)(0)

                            linha.Item("Desconto") = linha.Item("Desconto") + valor_cortesia

                            linha.Item("Valor") = linha.Item("Valor") - linha.Item("Desconto")
                        End If
                    End If

                    ' This branch adds each row's Valor as it stands after the courtesy
                    ' adjustment.
                    soma = soma + linha.Item("Valor")
                    ver = id
                Next

            ElseIf id = 0 AndAlso Not zero_somado Then

                ' This branch handles relacao_caixa 0 at most once per call, guarded by
                ' `zero_somado`. It spreads the discount proportionally across Valor and adds the
                ' variable `desconto` to `soma`. That variable is Valor when there is no discount
                ' and Valor minus the scaled discount otherwise.
                For Each linha As DataRow In var2.Select("relacao_caixa = '" & id & "'")
                    descontovalor = linha.Item("Desconto")
                    If descontovalor = 0 Then
                        desconto = linha.Item("Valor")
                        valor_total = linha.Item("Valor")
                    Else
                        total = linha.Item("Sub_total")
                        ' A Sub_total of 0 is replaced by 1, as in the branch above, so the Decimal
                        ' division cannot throw. Example: Desconto 10 and Sub_total 50 give 0.2. A Valor
                        ' of 60 then gives a Desconto of 12 and a Sub_total of 48.
                        If total = 0 Then
                            total = 1
                        End If
                        percentual = (descontovalor) / (total)
                        valor = (linha.Item("Valor")) * (percentual)
                        linha.Item("Desconto") = valor
                        desconto = linha.Item("Valor") - (valor)
                        linha.Item("Sub_total") = desconto
                    End If
                    If linha.Item("Tipo") = "CORTESIA" Then
                        Dim idhitorico As Object = linha.Item("idagenda")

                        Dim vloc As Object = banco.Consulta("select valor from caixa where idagendamento=" & idhitorico & " and tp='CORTESIA'")
                        If vloc.Rows.Count <> 0 Then
                            Dim valor_cortesia As Object = vloc.Rows(0)(0)

                            linha.Item("Desconto") = linha.Item("Desconto") + valor_cortesia
                            linha.Item("Valor") = linha.Item("Valor") - linha.Item("Desconto")
                        End If
                    End If

                    ' `desconto` is not recomputed after the courtesy adjustment, so on courtesy
                    ' rows the figure added here can differ from the edited Valor.
                    soma = soma + desconto
                    ver = id
                Next
            End If
            ' Set after the group is summed, so later rows with relacao_caixa 0 are not summed
            ' into `soma` again.
            If id = 0 Then zero_somado = True
            ' Grid columns 9 and 10 are Valor and Desconto. `total2` therefore sums the Desconto
            ' cells after any edits above made to earlier rows, and `valores` is not shown
            ' anywhere.
            valores = valores + grdbalanco.Item(9, i).Value
            total2 = total2 + grdbalanco.Item(10, i).Value
        Next
        ' Format with "R$ 0.00" prints the literal prefix and two decimals, for example 1234.5
        ' becomes "R$ 1234.50".
        Me.total.Text = Format(soma, "R$ 0.00")
        Me.vis22.Text = Format(total2, "R$ 0.00")
    End Sub
    ''' <summary>
    ''' Clears only the grid rows. `rel`, `relatorio` and the total labels keep their last values.
    ''' </summary>
    Private Sub btnlimpa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlimpa.Click
        Me.var.Clear()
        grdbalanco.DataSource = Me.var

    End Sub

    ''' <summary>
    ''' Re-runs the search handler so `rel` reflects the current filters, then shows it as a chart
    ''' report.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim tabela As New DataTable
        Call Button1_Click(sender, e)
        frmimp.Show()
        Dim rel As New graficocaixa
        tabela = Me.rel
        rel.SetDataSource(tabela)
        frmimp.CrystalReportViewer1.ReportSource = rel

    End Sub

    Private Sub Balanco_caixa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.cbocartao.Text = cbocartao.Items(0).ToString

    End Sub

    ''' <summary>
    ''' Displays the money columns as "R$ 0.00" without changing the underlying values. Null cells
    ''' keep their default display, and a value Format rejects raises a message box with the raw
    ''' value.
    ''' </summary>
    Private Sub grdbalanco_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles grdbalanco.CellFormatting
        If Me.grdbalanco.Columns(e.ColumnIndex).Name = "Valor" Or Me.grdbalanco.Columns(e.ColumnIndex).Name = "Sub_total" Or Me.grdbalanco.Columns(e.ColumnIndex).Name = "Desconto" Or Me.grdbalanco.Columns(e.ColumnIndex).Name = "Valor" Then

            If Not e Is Nothing Then

                If Not e.Value Is Nothing Then

                    Try

                        If IsDBNull(e.Value) Then
                            Exit Sub
                        End If

                        e.Value = Format(e.Value, "R$ 0.00")
                        e.FormattingApplied = True
                    Catch ex As System.FormatException
                        MsgBox("Valor invalido. " & e.Value.ToString)
                    End Try

                End If

            End If

        End If
    End Sub
End Class
