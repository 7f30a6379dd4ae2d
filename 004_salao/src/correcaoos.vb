''' <summary>
''' Shows schedule entries (agenda) as order number and client in a grid, and deletes the chosen
''' entry and its service order on double-click. On load, two query results are merged into the
''' shared table tab. The first holds entries with unfinished items and no service order. The second
''' holds entries whose staff id is not listed in profissional. Button1 shows a search panel and
''' clears the grid. Button2 sets pelobotao and reloads the grid with entries that have no items and
''' whose os starts with the typed text. Once pelobotao is set, the double-click delete also matches
''' on os.
''' </summary>
Public Class correcaoos
    Private banco As New Clsbanco()

    Private tab, tab2 As DataTable

    Private sqlstring, sql As String

    Private pelobotao As Boolean = False

    Private Sub correcaoos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Panel1.Visible = False
        ' Mono draws no text in a cell less than its line's height plus 4 pixels high, where .NET
        ' clips it: the rows are made that high for the grid's 14.25 pt, whose line Mono measures
        ' one pixel above the font's height.
        grade.RowTemplate.Height = TextRenderer.MeasureText("0", grade.DefaultCellStyle.Font).Height + 4
        ' The inner join keeps only entries with at least one item where finalizado is 'N', and
        ' the group by reduces that join to one row per idagenda.
        tab = banco.Consulta("select  agenda.idagenda,agenda.os as OS,agenda.nome as Cliente from agenda inner join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda and agenda.idagenda not in (select idagenda from ordemservico) where itens_pedidos.finalizado='N' group by agenda.idagenda order by agenda.idagenda asc")

        tab2 = banco.Consulta("Select agenda.idagenda ,agenda.os as OS,agenda.nome as Cliente  from agenda where agenda.idfuncionario not in (select idfuncionario from profissional)")


        ' The rows of tab2 are added to tab, which alone feeds the grid; both queries select
        ' idagenda, OS and Cliente so the columns line up.
        tab.Merge(tab2)
        grade.DataSource = tab
        ' Column indices follow the select order, so 0 is idagenda and 1 is OS.
        If tab.Rows.Count > 0 Then
            grade.Columns(0).Width = 60
            grade.Columns(1).Width = 120
        End If

    End Sub

    ''' <summary>
    ''' Doubles each backslash and single quote so the value stays inside a quoted SQL literal, e.g.
    ''' O'B\1 becomes O''B\\1.
    ''' </summary>
    Private Function EscaparSql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub grade_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grade.CellDoubleClick
        Dim id As Integer = grade.CurrentRow.Cells(0).Value

        Dim numos As String

        If Not IsDBNull(grade.CurrentRow.Cells(1).Value) Then
            numos = grade.CurrentRow.Cells(1).Value
        End If


        ' Before Button2 has run, the agenda row is deleted by id alone; afterwards it is deleted
        ' only when os matches too.
        If pelobotao = False Then
            If id <> 0 Then

                sql = "delete  from agenda where idagenda = '" & id & "'"
                banco.EXECUTAR_COMANDO(sql)
                sql = "delete  from ordemservico where numos = '" & EscaparSql(numos) & "' and idagenda='" & id & "' "
                banco.EXECUTAR_COMANDO(sql)
                MessageBox.Show("O sistema limpou esta Ordem de Serviço " & numos)
                ' Removing the grid row keeps the list in step with the database without running
                ' the queries again.
                grade.Rows.Remove(grade.CurrentRow)
            End If

        Else
            If id <> 0 Then


                sql = "delete  from agenda where os = '" & EscaparSql(numos) & "' and idagenda='" & id & "' "
                banco.EXECUTAR_COMANDO(sql)
                sql = "delete  from ordemservico where numos = '" & EscaparSql(numos) & "' and idagenda='" & id & "' "
                banco.EXECUTAR_COMANDO(sql)
                MessageBox.Show("O sistema limpou esta Ordem de Serviço " & numos)
                grade.Rows.Remove(grade.CurrentRow)
            End If
        End If


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Panel1.Visible = True
        ' The grid stays empty until Button2 finds at least one row.
        grade.Columns.Clear()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' This is set even when the text is empty, so every later double-click uses the delete
        ' that matches os and id.
        pelobotao = True
        If textos.Text = "" Then
            Panel1.Visible = False
        Else

            ' Matches os by prefix, so typing 12 finds 12, 120 and 12A.
            tab = banco.Consulta("SELECT  agenda.idagenda,agenda.os as OS,agenda.nome as Cliente FROM    agenda WHERE   idagenda NOT IN (SELECT idagenda FROM itens_pedidos) and agenda.os like '" & EscaparSql(textos.Text) & "%'")
            If tab.Rows.Count > 0 Then
                grade.DataSource = tab
            Else

            End If
            If tab.Rows.Count > 0 Then
                grade.Columns(0).Width = 60
                grade.Columns(1).Width = 120
            End If
            Panel1.Visible = False
            textos.Text = ""
        End If
    End Sub
End Class
