''' <summary>
''' Builds a satisfaction report per professional from agenda ratings over a chosen date range,
''' shows it in a grid and passes it to a Crystal report. On load the professional combo is filled.
''' Button1_Click sums the four rating columns p1 to p4, either for the chosen professional or for
''' each professional with ratings, and merges the results into varfinal. It then adds question,
''' logo and percentage columns, binds the grid and calls array to copy the rows into rel.
''' Button2_Click prints rel, so the report reflects only the last search; varfinal, rel, ref2 and
''' fin2 are shared between the handlers.
''' </summary>
Public Class avaliacao
    Dim var0, var, var2, var3, var4 As DataTable
    ''' <summary>
    ''' Holds four rows per professional, one for each rating column, and is reused on every search.
    ''' </summary>
    Dim varfinal As New DataTable
    Dim banco As New Clsbanco
    Dim ref As Date
    Dim ref2
    Dim fin As Date
    Dim fin2
    ''' <summary>
    ''' Typed table bound to the printed report; only array fills it.
    ''' </summary>
    Dim rel As New avalporra.DataTableDataTable
    Dim seletageral As Boolean = False
    Dim chk As New DataGridViewCheckBoxColumn
    Private Sub avaliacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        carrega_combo_profi()

        ' Loads order-service rows joined with client, professional, item, product and cash data,
        ' keeping only items with finalizado='N'; the result goes into var, which Button1_Click
        ' later overwrites.
        var = banco.Consulta("select ordemservico.idordemservico,ordemservico." &
"idagenda,ordemservico.horachegada,ordemservico.horasaida,ordemservico.mg," &
"ordemservico.pe,ordemservico.ce,ordemservico.vtr,ordemservico.dp," &
"ordemservico.avarias,ordemservico.dex,ordemservico.pcuti,ordemservico.revele," &
"ordemservico.revhid,ordemservico.lubfec,ordemservico.instom,ordemservico.limpca," &
"ordemservico.limpgo,ordemservico.cac,ordemservico.trocvd,ordemservico.fixob," &
"ordemservico.troclamp,ordemservico.remove,ordemservico.numos,ordemservico.recebido," &
"ordemservico.data,ordemservico.usuario, agenda.produto as Empresa, agenda.data1 as Data," &
"concat(ordemservico.numos,'/',ordemservico.barra) as OS,profissional.nome as Profissional," &
"agenda.nome as Cliente, itens_pedidos.subtotal as Valor,clientes.endereco,clientes.bairro," &
"clientes.cidade,clientes.estado, produtos.nome,clientes.nome, agenda.produto as Empresa2," &
"ordemservico.senha,ordemservico.barra,itens_pedidos.finalizado,ordemservico.recebido," &
"agenda.orcamento,agenda.relacao_caixa," &
"agenda.operadora as Operadora,agenda.idagenda,agenda.idfuncionario,caixa.precototal," &
"itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  " &
"itens_pedidos.subtotal as Valor, produtos.sessao, caixa.tp,itens_pedidos.dn " &
" from ordemservico " &
"inner join agenda on ordemservico.idagenda=agenda.idagenda " &
"inner join clientes on agenda.idcliente=clientes.id " &
"inner join profissional on agenda.idfuncionario=profissional.idfuncionario " &
"inner join itens_pedidos on itens_pedidos.idagenda = agenda.idagenda " &
"inner join produtos on itens_pedidos.idproduto=produtos.idproduto " &
"left join caixa on caixa.relacao_agenda=agenda.relacao_caixa " &
"where data1 BETWEEN   '" & ref2 & "' and '" & fin2 & "' and itens_pedidos.finalizado='N' ")

    End Sub

    ''' <summary>
    ''' Fills the professional combo from professionals with ferias='N', sorted by name.
    ''' </summary>
    Sub carrega_combo_profi()
        Dim sql As String = "select nome from profissional where ferias='N' order by nome"
        var = banco.Consulta(sql)
        comboboxpro.Items.Add("Todos")

        If var.Rows.Count <> 0 Then

            For Each linha As DataRow In var.Rows
                comboboxpro.Items.Add(linha.Item("nome"))
            Next
            comboboxpro.Text = comboboxpro.Items(0).ToString
        Else

        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ref = dtini.Text
        ' yyyyMMdd strings let the BETWEEN filters on data1 compare the dates as text.
        ref2 = Format(ref, "yyyyMMdd")
        fin = dtfin.Text
        fin2 = Format(fin, "yyyyMMdd")
        ' Detaching the grid before clearing lets varfinal be rebuilt without the grid holding the
        ' old columns.
        gradeavalia.Columns.Clear()

        gradeavalia.DataSource = Nothing

        ' Lists the professionals who have a non-empty p1 answer in the range; its row count
        ' drives the per-professional loop below.
        var0 = banco.Consulta("select distinct idfuncionario from agenda where data1 between '" & ref2 & "' and '" & fin2 & "' and agenda.p1 <>'' ")
        Dim qtd = var0.Rows.Count

        If comboboxpro.Text <> "Todos" Then
            ' Columns must be cleared as well as rows, because pergunta, imagem and % are added
            ' later and adding them again on a second search would fail as duplicates.
            varfinal.Columns.Clear()
            varfinal.Rows.Clear()
            Dim Dr As DataRow
            ' Backslashes and single quotes are doubled so the name fits inside the quoted SQL
            ' literal.
            Dim nomepro As String = Replace(Replace(comboboxpro.Text, "\", "\\"), "'", "''")

            ' Each of the four queries sums one rating column and also counts all of the
            ' professional's agenda rows in the range as Qtd; merging them in order p1, p2, p3, p4
            ' gives the row order that the question labels rely on.
            var = banco.Consulta("select idagenda,  sum(p1)as Soma,(SELECT COUNT(*) FROM agenda where data1 between '" & ref2 & "' and '" & fin2 & "' and idfuncionario=profissional.idfuncionario )as Qtd,profissional.nome from agenda " &
                                 "inner join profissional on profissional.idfuncionario=agenda.idfuncionario  where data1 between '" & ref2 & "' and '" & fin2 & "' and profissional.nome='" & nomepro & "' and idagenda <> ''")
            varfinal.Merge(var)

            var2 = banco.Consulta("select idagenda, sum(p2)as Soma,(SELECT COUNT(*) FROM agenda where data1 between '" & ref2 & "' and '" & fin2 & "' and idfuncionario=profissional.idfuncionario )as Qtd,profissional.nome from agenda " &
            "inner join profissional on profissional.idfuncionario=agenda.idfuncionario  where data1 between '" & ref2 & "' and '" & fin2 & "' and profissional.nome='" & nomepro & "' and idagenda <> ''")
            varfinal.Merge(var2)

            var3 = banco.Consulta("select idagenda, sum(p3)as Soma,(SELECT COUNT(*) FROM agenda where data1 between '" & ref2 & "' and '" & fin2 & "' and idfuncionario=profissional.idfuncionario )as Qtd,profissional.nome from agenda " &
            "inner join profissional on profissional.idfuncionario=agenda.idfuncionario  where data1 between '" & ref2 & "' and '" & fin2 & "' and profissional.nome='" & nomepro & "' and idagenda <> ''")
            varfinal.Merge(var3)

            var4 = banco.Consulta("select idagenda, sum(p4)as Soma,(SELECT COUNT(*) FROM agenda where data1 between '" & ref2 & "' and '" & fin2 & "' and idfuncionario=profissional.idfuncionario )as Qtd,profissional.nome from agenda " &
            "inner join profissional on profissional.idfuncionario=agenda.idfuncionario  where data1 between '" & ref2 & "' and '" & fin2 & "' and profissional.nome='" & nomepro & "' and idagenda <> ''")
            varfinal.Merge(var4)
        Else

            varfinal.Columns.Clear()
            varfinal.Rows.Clear()

            Dim Dr As DataRow
            Dim idfuncionario
            ' Runs the same four queries once per professional id from var0, appending that
            ' professional's four rows to varfinal in p1 to p4 order.
            For a As Integer = 0 To qtd - 1

                idfuncionario = var0.Rows(a).Item(0)

                Dr = var.NewRow
                var = banco.Consulta("select idagenda,  sum(p1)as Soma,(SELECT COUNT(*) FROM agenda where data1 between '" & ref2 & "' and '" & fin2 & "' and idfuncionario='" & idfuncionario & "' )as Qtd,profissional.nome from agenda " &
                                 "inner join profissional on profissional.idfuncionario=agenda.idfuncionario  where data1 between '" & ref2 & "' and '" & fin2 & "' and profissional.idfuncionario='" & idfuncionario & "' and idagenda <> '' ")

                ' Each row is set to the values of the first row before the merge, so only the
                ' first row's idagenda, Soma and Qtd reach varfinal.
                For Each Dr In var.Rows
                    Dr("idagenda") = var.Rows(0)(0)
                    Dr("Soma") = var.Rows(0)(1)
                    Dr("Qtd") = var.Rows(0)(2)
                    varfinal.Merge(var)
                Next

                var2 = banco.Consulta("select idagenda, sum(p2)as Soma,(SELECT COUNT(*) FROM agenda where data1 between '" & ref2 & "' and '" & fin2 & "' and idfuncionario='" & idfuncionario & "' )as Qtd,profissional.nome from agenda " &
                "inner join profissional on profissional.idfuncionario=agenda.idfuncionario  where data1 between '" & ref2 & "' and '" & fin2 & "' and profissional.idfuncionario='" & idfuncionario & "' and idagenda <> '' ")

                For Each Dr In var2.Rows
                    Dr("idagenda") = var2.Rows(0)(0)
                    Dr("Soma") = var2.Rows(0)(1)
                    Dr("Qtd") = var2.Rows(0)(2)
                    varfinal.Merge(var2)
                Next

                var3 = banco.Consulta("select idagenda, sum(p3)as Soma,(SELECT COUNT(*) FROM agenda where data1 between '" & ref2 & "' and '" & fin2 & "' and idfuncionario='" & idfuncionario & "' )as Qtd,profissional.nome from agenda " &
                "inner join profissional on profissional.idfuncionario=agenda.idfuncionario  where data1 between '" & ref2 & "' and '" & fin2 & "' and profissional.idfuncionario='" & idfuncionario & "' and idagenda <>'' ")

                For Each Dr In var3.Rows
                    Dr("idagenda") = var3.Rows(0)(0)
                    Dr("Soma") = var3.Rows(0)(1)
                    Dr("Qtd") = var3.Rows(0)(2)
                    varfinal.Merge(var3)
                Next

                var4 = banco.Consulta("select idagenda, sum(p4)as Soma,(SELECT COUNT(*) FROM agenda where data1 between '" & ref2 & "' and '" & fin2 & "' and idfuncionario='" & idfuncionario & "' )as Qtd,profissional.nome from agenda " &
                "inner join profissional on profissional.idfuncionario=agenda.idfuncionario  where data1 between '" & ref2 & "' and '" & fin2 & "' and profissional.idfuncionario='" & idfuncionario & "' and idagenda<> '' ")

                For Each Dr In var4.Rows
                    Dr("idagenda") = var4.Rows(0)(0)
                    Dr("Soma") = var4.Rows(0)(1)
                    Dr("Qtd") = var4.Rows(0)(2)
                    varfinal.Merge(var4)
                Next

            Next
        End If
        qtd = varfinal.Rows.Count
        ' Both empty checks leave the grid unbound and rel unchanged when nothing matched.
        If varfinal.Rows.Count <= 0 Then

        Else

            If varfinal.Rows.Count = 0 Then
                Exit Sub
            End If
            varfinal.Columns.Add("pergunta", GetType(String))

            ' The byte-array imagem column carries the logo into every report row through its
            ' default value, taken from the first cell of Form1.tablogo, or an empty array when
            ' that table has no rows.
            Dim myDataC As Object = New DataColumn

            myDataC.dataType = System.Type.GetType("System.Byte[]")
            myDataC.AllowDBNull = True
            myDataC.ColumnName = "imagem"
            If Form1.tablogo.Rows.Count > 0 Then
                myDataC.DefaultValue = Form1.tablogo.Rows(0)(0)
            Else
                myDataC.DefaultValue = New Byte() {}
            End If
            varfinal.Columns.Add(myDataC)


            ' The final column order is idagenda 0, Soma 1, Qtd 2, nome 3, pergunta 4, imagem 5, %
            ' 6, and the grid header indices below depend on it.
            varfinal.Columns.Add("%", GetType(Integer))

            Dim linha = 1
            For Each row As DataRow In varfinal.Rows
                Dim qtda = row("Soma") 'Datarow From DataTable
                If IsDBNull(qtda) = True Then
                    row("%") = DBNull.Value
                Else
                    Dim qtdt = row("Qtd")
                    ' Divides the average score by 5 and scales it to a percentage, for example
                    ' Soma 40 and Qtd 10 give 40/10*100/5 = 80; a null Soma leaves % null.
                    Dim soma = (qtda / qtdt) * 100 / 5
                    row("%") = soma
                End If

                ' linha cycles from 1 to 4, so each consecutive group of four rows is labelled
                ' with the four questions in p1 to p4 order.
                If linha = "1" Then
                    row("pergunta") = "Satisfação com Atendimento"
                End If
                If linha = "2" Then
                    row("pergunta") = "Satisfação com  Profissional"
                End If
                If linha = "3" Then
                    row("pergunta") = "Técnica do Profissional"

                End If
                If linha = "4" Then
                    row("pergunta") = "Cordialidade do Profissional"

                End If
                linha = linha + 1
                If linha > 4 Then
                    linha = 1

                End If
            Next



            gradeavalia.DataSource = varfinal
            colunasimagem(gradeavalia)

            ' Hides idagenda and the logo bytes.
            gradeavalia.Columns(0).Visible = False
            gradeavalia.Columns(5).Visible = False

            With Me.gradeavalia
                .RowHeadersVisible = False
                .Columns(1).HeaderCell.Value = "NOTAS"

                .Columns(2).HeaderCell.Value = "QTD ATENDIMENTO"
                .Columns(3).HeaderCell.Value = "NOME"
                .Columns(4).HeaderCell.Value = "PERGUNTA"
                .Columns(6).HeaderCell.Value = "PORCENTAGEM"
            End With
            ' Must run after the columns above are added, since array reads pergunta, imagem and
            ' %.
            array()

        End If

    End Sub
    ''' <summary>
    ''' Copies varfinal into rel. Each row is a 16-slot object array matched to rel's columns by
    ''' position, and the slots left unset stay Nothing.
    ''' </summary>
    Sub array()
        rel.Clear()
        Dim row(15)
        For i As Integer = 0 To varfinal.Rows.Count - 1

            ' Column lookups such as "soma" and "qtd" match Soma and Qtd because DataTable column
            ' names are found case-insensitively.
            If IsDBNull(varfinal.Rows(i).Item("soma")) = False Then
                row(1) = varfinal.Rows(i).Item("soma")
            Else
                ' A null sum becomes 0, while a null % becomes the text "00:00".
                row(1) = 0
            End If
            If IsDBNull(varfinal.Rows(i).Item("qtd")) = False Then

                row(2) = varfinal.Rows(i).Item("qtd").ToString

            Else
                row(2) = 0
            End If
            If IsDBNull(varfinal.Rows(i).Item("%")) = False Then

                row(3) = varfinal.Rows(i).Item("%")

            Else
                row(3) = "00:00"
            End If
            If IsDBNull(varfinal.Rows(i).Item("nome")) = False Then

                row(14) = varfinal.Rows(i).Item("nome")

            Else
                row(14) = ""
            End If

            row(15) = varfinal.Rows(i).Item("Pergunta")


            If IsDBNull(varfinal.Rows(i).Item("imagem")) = False Then
                row(13) = varfinal.Rows(i).Item("imagem")
            Else
                row(13) = ""
            End If


            ' Rows.Add copies the array's values into a new row, so reusing the same array on the
            ' next pass is fine.
            rel.Rows.Add(row)
        Next
    End Sub

    ''' <summary>
    ''' Shows the print form and binds rel to the report; before any search rel is empty, and after
    ''' one it holds the last search's rows.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        frmimp.Show()
        Dim report As New CrystalReport3
        report.SetDataSource(rel)
        frmimp.CrystalReportViewer1.ReportSource = report
    End Sub
End Class
