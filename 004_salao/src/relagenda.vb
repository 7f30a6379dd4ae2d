''' <summary>
''' Lists booked service items (agenda joined to itens_pedidos, produtos and profissional) for a
''' date range and a chosen filter, shows them in dgdagenda, and feeds Crystal reports and charts
''' from the same results. A search in btnpes_Click or txtcli_TextChanged fills the shared table
''' var. Then array or array2 copies its rows into the typed tables rel or rel2, and rela is set to
''' record which report Button1_Click should print. When a caller sets estatus to nonzero before
''' searching, the search instead lists only the unfinished items of idcliente and disables the
''' filter controls. The CheckedChanged and LostFocus handlers show and hide the option panels and
''' keep sim, nao and ambos to a single choice.
''' </summary>
Public Class relagenda

    ''' <summary>
    ''' Shared result table, replaced by every query here, including the professional lookup and
    ''' carrega_combo. array and array2 read whatever it last held.
    ''' </summary>
    Dim var As New DataTable
    Dim banco As New Clsbanco
    ''' <summary>
    ''' idfuncionario found for the name chosen in cbopro.
    ''' </summary>
    Dim idpro As Integer

    ''' <summary>
    ''' Filled by array, one 12-value row per result, and used by most reports and charts.
    ''' </summary>
    Dim rel As New dtagendamento.agendaDataTable
    ''' <summary>
    ''' Filled by array2, one 8-value row per result, for the finished-status report.
    ''' </summary>
    Dim rel2 As New finalizadofinal.DataTableDataTable
    ''' <summary>
    ''' Report selector read by Button1_Click: 1 rel_agendacli, 2 rel_agendageral, 3
    ''' rel_agendaprofi, 4 rel_finalizados. It stays 0 until a search sets it, and then
    ''' Button1_Click shows nothing.
    ''' </summary>
    Dim rela As Integer
    ''' <summary>
    ''' Chart selector read by Button3_Click: 1 gra_agendaprofi, 2 gra_agenda, and any other value
    ''' shows nothing.
    ''' </summary>
    Public gra As Integer
    ''' <summary>
    ''' Nonzero switches btnpes_Click to the per-client pending mode that uses idcliente.
    ''' </summary>
    Public estatus As Integer = 0
    Public idcliente As Integer

    ''' <summary>
    ''' Runs one of two searches. In the per-client mode it lists pending items. Otherwise it runs
    ''' the query for each checked filter, then builds rel or rel2 and sets rela for printing.
    ''' </summary>
    Public Sub btnpes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpes.Click



        Dim x As DateTime
        Dim h, i As Object
        Dim pendentes As Boolean
        If estatus <> 0 Then


            ' Only items with finalizado = 'N' for this client, newest date first, with no date
            ' range.
            var = banco.Consulta("select agenda.idagenda,agenda.data1 as Data ,hora, agenda.nome, produtos.nome as Servico,profissional.nome as Profissional,itens_pedidos.subtotal as Total, itens_pedidos.finalizado,agenda.idfuncionario,agenda.relacao_caixa from itens_pedidos,produtos,agenda,profissional where itens_pedidos.idproduto = produtos.idproduto and itens_pedidos.idagenda = agenda.idagenda and agenda.idfuncionario = profissional.idfuncionario  and itens_pedidos.finalizado = 'N'  and agenda.idcliente='" & idcliente & "' order by agenda.data1 desc")


            Me.dgdagenda.DataSource = var
            ' This branch does not call array, so rel and rela keep whatever the previous search
            ' left in them.
            esconder()
            mostranumero()

            ' Disabling every filter and both dates keeps the form in pending mode for this
            ' client.
            geral.Enabled = False
            cliente.Enabled = False
            profissional.Enabled = False
            finalizados.Enabled = False
            dataini.Enabled = False
            Datafim.Enabled = False


        Else

            ' CDate parses the field text with the current culture and throws if it is not a date.
            ' Format then turns it into an eight-digit year-month-day string that the BETWEEN
            ' bounds compare against data1.
            x = CDate(Me.dataini.Text)

            'convertendo a data formatada data inicio
            h = Format(x, "yyyyMMdd")

            x = CDate(Me.Datafim.Text)

            'convertendo a data formatada data fim

            i = Format(x, "yyyyMMdd")

            ' These filter blocks are separate Ifs, not an ElseIf chain. If more than one filter
            ' were checked, the later block's var, rela and pendentes would be the ones kept.
            If geral.Checked = True Then


                var = banco.Consulta("select  agenda.idagenda, agenda.data1 as Data ,hora, agenda.nome, produtos.nome as Servico,profissional.nome as Profissional,itens_pedidos.subtotal as Total, itens_pedidos.finalizado,agenda.idfuncionario,agenda.relacao_caixa from itens_pedidos,produtos,agenda,profissional where itens_pedidos.idproduto = produtos.idproduto and itens_pedidos.idagenda = agenda.idagenda and agenda.idfuncionario = profissional.idfuncionario and agenda.idcliente and data1 BETWEEN  '" & h & "'  and '" & i & "'  order by agenda.data1 desc")

                Me.dgdagenda.DataSource = var
                rela = 1
                pendentes = False
            End If

            If profissional.Checked = True And cbopro.Text <> "TODOS" Then


                ' Looks up the professional by display name, with backslashes and single quotes
                ' doubled inside the literal.
                var = banco.Consulta("select idfuncionario from profissional where nome = '" + cbopro.Text.Replace("\", "\\").Replace("'", "''") + "'")

                ' When no name matches, the method leaves before the grid is rebound, so the
                ' previous results stay on screen.
                If var.Rows.Count = 0 Then

                    MessageBox.Show("Profissional não encontrado", "Escolha outro Profissional", MessageBoxButtons.OK, MessageBoxIcon.Information)


                    Exit Sub
                End If
                ' If two professionals share a name, the first returned row wins.
                idpro = var.Rows(0).Item(0)

                var = banco.Consulta("select agenda.idagenda,agenda.data1 as Data ,hora, agenda.nome, produtos.nome as Servico,profissional.nome as Profissional,itens_pedidos.subtotal as Total, itens_pedidos.finalizado,agenda.idfuncionario,agenda.relacao_caixa from itens_pedidos,produtos,agenda,profissional where itens_pedidos.idproduto = produtos.idproduto and itens_pedidos.idagenda = agenda.idagenda and agenda.idfuncionario = profissional.idfuncionario and agenda.idcliente and data1 BETWEEN  '" & h & "'  and '" & i & "' and agenda.idfuncionario = '" & idpro & "'  order by agenda.data1 desc")
                Me.dgdagenda.DataSource = var

                rela = 3
                pendentes = False
            End If


            ' Same query as the general listing, but rela 3 prints it with the per-professional
            ' report.
            If profissional.Checked = True And cbopro.Text = "TODOS" Then

                var = banco.Consulta("select  agenda.idagenda,agenda.data1 as Data ,hora, agenda.nome, produtos.nome as Servico,profissional.nome as Profissional,itens_pedidos.subtotal as Total, itens_pedidos.finalizado,agenda.idfuncionario,agenda.relacao_caixa from itens_pedidos,produtos,agenda,profissional where itens_pedidos.idproduto = produtos.idproduto and itens_pedidos.idagenda = agenda.idagenda and agenda.idfuncionario = profissional.idfuncionario and agenda.idcliente and data1 BETWEEN  '" & h & "'  and '" & i & "'  order by agenda.data1 desc")
                Me.dgdagenda.DataSource = var

                rela = 3
                pendentes = False
            End If
            ''''''''''''''''''''''''''''''''''''''Finalizados''''''''''''''''''''''''''''''''''''''
            If finalizados.Checked = True Then

                ' sim gives only 'S' items and nao only 'N' items. Any other state (ambos) gives
                ' every item and sets rela to 1.
                If sim.Checked = True Then

                    var = banco.Consulta("select agenda.idagenda,agenda.data1 as Data ,hora, agenda.nome, produtos.nome as Servico,profissional.nome as Profissional,itens_pedidos.subtotal as Total, itens_pedidos.finalizado,agenda.idfuncionario,agenda.relacao_caixa from itens_pedidos,produtos,agenda,profissional where itens_pedidos.idproduto = produtos.idproduto and itens_pedidos.idagenda = agenda.idagenda and agenda.idfuncionario = profissional.idfuncionario and agenda.idcliente and data1 BETWEEN  '" & h & "'  and '" & i & "' and itens_pedidos.finalizado = 'S'  order by agenda.data1 desc")

                    Me.dgdagenda.DataSource = var

                    rela = 1
                    pendentes = False

                Else

                    ' Only the unfinished choice sets pendentes, which routes the results to
                    ' array2 and rel2 instead of rel.
                    If nao.Checked = True Then

                        var = banco.Consulta("select agenda.idagenda,agenda.data1 as Data ,hora, agenda.nome, produtos.nome as Servico,profissional.nome as Profissional,itens_pedidos.subtotal as Total, itens_pedidos.finalizado,agenda.idfuncionario,agenda.relacao_caixa from itens_pedidos,produtos,agenda,profissional where itens_pedidos.idproduto = produtos.idproduto and itens_pedidos.idagenda = agenda.idagenda and agenda.idfuncionario = profissional.idfuncionario and agenda.idcliente and data1 BETWEEN  '" & h & "'  and '" & i & "' and itens_pedidos.finalizado = 'N' order by agenda.data1 desc")


                        Me.dgdagenda.DataSource = var
                        rela = 4
                        pendentes = True


                    Else

                        var = banco.Consulta("select agenda.idagenda,agenda.data1 as Data ,hora, agenda.nome, produtos.nome as Servico,profissional.nome as Profissional,itens_pedidos.subtotal as Total, itens_pedidos.finalizado,agenda.idfuncionario,agenda.relacao_caixa from itens_pedidos,produtos,agenda,profissional where itens_pedidos.idproduto = produtos.idproduto and itens_pedidos.idagenda = agenda.idagenda and agenda.idfuncionario = profissional.idfuncionario and agenda.idcliente and data1 BETWEEN  '" & h & "'  and '" & i & "'  order by agenda.data1 desc")

                        Me.dgdagenda.DataSource = var
                        rela = 1
                        pendentes = False
                    End If


                End If

            End If
            ' If no filter block ran, var still holds an older table, such as the single nome
            ' column loaded by carrega_combo. This check stops array from reading columns that
            ' table lacks.
            If Not var.Columns.Contains("idagenda") Then
                Exit Sub
            End If
            ' The pending path skips esconder, so the id columns stay visible there. It also sets
            ' rela to 4 again to pair rel2 with rel_finalizados.
            If Not pendentes Then
                esconder()
                mostranumero()
                array()
            Else
                mostranumero()
                array2()
                rela = 4
            End If

        End If


    End Sub
    ''' <summary>
    ''' Hides columns by position: 0 idagenda, 8 idfuncionario and 9 relacao_caixa. This only holds
    ''' while every SELECT here keeps that column order.
    ''' </summary>
    Private Sub esconder()
        dgdagenda.Columns(0).Visible = False
        dgdagenda.Columns(8).Visible = False
        dgdagenda.Columns(9).Visible = False
    End Sub

    ''' <summary>
    ''' The row count is converted implicitly to text for the total box.
    ''' </summary>
    Private Sub mostranumero()
        Me.txttotal.Text = dgdagenda.Rows.Count()

    End Sub

    ''' <summary>
    ''' Only acts while the unfinished option is checked. It hands the row's date (cell 1), hour
    ''' (cell 2), idagenda (cell 0) and finalizado (cell 7) to itensagendados and then closes this
    ''' form.
    ''' </summary>
    Private Sub dgdagenda_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdagenda.CellDoubleClick


        If dgdagenda.Rows.Count <> 0 Then

            If nao.Checked = True Then
                ' The date is passed as the cell's ToString text, not as a DateTime.
                itensagendados.dataconsulta = dgdagenda.CurrentRow.Cells(1).Value.ToString()


                itensagendados.nfinalizado = 0
                ' The booking's hour, as the agendas hand it on: a service added on the comanda is booked at it.
                itensagendados.txthora.Text = dgdagenda.CurrentRow.Cells(2).Value.ToString
                itensagendados.Show()
                ' itensagendados is shown before carregaagendamento loads the booking into it.
                itensagendados.carregaagendamento(dgdagenda.CurrentRow.Cells(0).Value.ToString, dgdagenda.CurrentRow.Cells(7).Value.ToString)
                Me.Close()

            End If

        End If


    End Sub

    ''' <summary>
    ''' Shows the Total column with two decimals: 12.5 becomes "12.50". DBNull values are left for
    ''' the grid to render.
    ''' </summary>
    Private Sub dgdagenda_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgdagenda.CellFormatting

        If dgdagenda.Columns(e.ColumnIndex).Name = "Total" Then

            If e IsNot Nothing Then

                If e.Value IsNot Nothing Then

                    Try

                        If IsDBNull(e.Value) Then
                            Exit Sub

                        End If
                        ' CSng converts the stored value to Single before formatting. Setting
                        ' FormattingApplied tells the grid not to format the value again.
                        e.Value = Format(CSng(e.Value), "0.00")

                        e.FormattingApplied = True

                    Catch FormatException As FormatException

                        MsgBox("Valor invalido.", CInt(e.Value.ToString))

                    End Try
                End If
            End If
        End If

    End Sub

    Public Sub carrega_combo()
        Dim str As String = "select nome from profissional where ferias='N'"
        Dim ln As DataRow
        var = banco.Consulta(str)

        If var.Rows.Count <> 0 Then

            cbopro.Items.Add("TODOS")
            For p As Integer = 0 To var.Rows.Count - 1
                ln = var.Rows(p)
                cbopro.Items.Add(ln("nome"))
            Next
            cbopro.Text = cbopro.Items.Item(0).ToString
        Else
            Try
                cbopro.Items.Add("Selecione")
                cbopro.Text = cbopro.Items.Item(0).ToString

            Catch

            End Try

        End If

    End Sub
    ''' <summary>
    ''' The sub-options stay hidden until a filter choice reveals them, and the professional list is
    ''' loaded once on open.
    ''' </summary>
    Private Sub relagenda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sim.Visible = False
        nao.Visible = False
        ambos.Visible = False
        btngrafico.Visible = False
        pic3.Visible = False
        pic2.Visible = False
        picagendamento.Visible = False

        carrega_combo()
    End Sub

    ''' <summary>
    ''' Clearing txtcli raises txtcli_TextChanged. That handler queries only when the client filter
    ''' is checked and the text is nonblank, so the clear runs no query.
    ''' </summary>
    Private Sub profissional_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles profissional.CheckedChanged
        If profissional.Checked = True Then
            Me.Button2.Enabled = True
            picagendamento.Visible = True
            cbopro.Visible = True
            txtcli.Text = ""
            pic3.Visible = False
            pic2.Visible = False
            btngrafico.Visible = False
            sim.Visible = False
            nao.Visible = False
            ambos.Visible = False
        Else
            picagendamento.Visible = False
            cbopro.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the client name box and hides the finished-status options.
    ''' </summary>
    Private Sub cliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cliente.CheckedChanged
        If cliente.Checked = True Then
            Me.Button2.Enabled = True
            pic2.Visible = True
            txtcli.Visible = True
            pic3.Visible = False
            btngrafico.Visible = False
            sim.Visible = False
            nao.Visible = False
            ambos.Visible = False

        Else
            pic2.Visible = False
            txtcli.Visible = False


        End If
    End Sub

    ''' <summary>
    ''' Live search by client name, run on each edit of txtcli. It matches agenda.nome with LIKE
    ''' around the typed text inside the date range and sets rela 1. An unparsable date in either
    ''' field throws here, just as it does in btnpes_Click.
    ''' </summary>
    Private Sub txtcli_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcli.TextChanged
        Dim x As DateTime
        Dim h, i As Object


        x = CDate(Me.dataini.Text)

        'convertendo a data formatada data inicio
        h = Format(x, "yyyyMMdd")

        x = CDate(Me.Datafim.Text)

        'convertendo a data formatada data fim

        i = Format(x, "yyyyMMdd")


        If cliente.Checked = True And txtcli.Text.Trim() <> "" Then

            var = banco.Consulta("select agenda.idagenda,agenda.data1 as Data ,hora, agenda.nome, produtos.nome as Servico,profissional.nome as Profissional,itens_pedidos.subtotal as Total, itens_pedidos.finalizado,agenda.idfuncionario,agenda.relacao_caixa from itens_pedidos,produtos,agenda,profissional where itens_pedidos.idproduto = produtos.idproduto and itens_pedidos.idagenda = agenda.idagenda and agenda.idfuncionario = profissional.idfuncionario and agenda.idcliente and data1 BETWEEN  '" & h & "'  and '" & i & "' and agenda.nome like '%" & txtcli.Text.Replace("\", "\\").Replace("'", "''") & "%'  order by agenda.data1 desc")

            Me.dgdagenda.DataSource = var
            rela = 1
            mostranumero()
            esconder()
            array()

        End If

    End Sub

    ''' <summary>
    ''' Reveals the sim, nao and ambos choices. Clearing txtcli runs no query unless the client
    ''' filter is still checked.
    ''' </summary>
    Private Sub finalizados_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles finalizados.CheckedChanged

        If finalizados.Checked = True Then
            pic3.Visible = True
            sim.Visible = True
            nao.Visible = True
            ambos.Visible = True
            txtcli.Text = ""

        Else
            pic2.Visible = False


        End If
    End Sub


    ''' <summary>
    ''' Copies each row of var into rel in the column order rel expects, replacing DBNull with
    ''' defaults. A missing date becomes a single quote, a missing hour "00:00", missing text "" and
    ''' missing numbers 0.
    ''' </summary>
    Public Sub array()

        rel.Clear()
        ' Upper bound 11 gives 12 slots, one per rel column.
        Dim valor(11) As Object

        For p As Integer = 0 To var.Rows.Count - 1
            If Not IsDBNull(var.Rows.Item(p)("Data")) Then
                valor(0) = var.Rows.Item(p)("Data")

            Else
                valor(0) = "'"
            End If

            If Not IsDBNull(var.Rows.Item(p)("hora")) Then
                valor(1) = var.Rows.Item(p)("hora").ToString

            Else
                valor(1) = "00:00"
            End If
            If Not IsDBNull(var.Rows.Item(p)("nome")) Then
                valor(2) = var.Rows.Item(p)("nome")

            Else
                valor(2) = ""
            End If

            If Not IsDBNull(var.Rows.Item(p)("idfuncionario")) Then
                valor(3) = var.Rows.Item(p)("idfuncionario")

            Else
                valor(3) = 0
            End If

            If Not IsDBNull(var.Rows.Item(p)("Profissional")) Then
                valor(4) = var.Rows.Item(p)("Profissional")

            Else
                valor(4) = ""
            End If

            If Not IsDBNull(var.Rows.Item(p)("Servico")) Then
                valor(5) = var.Rows.Item(p)("Servico")

            Else
                valor(5) = ""
            End If

            ' Total fills slots 6, 8 and 10, and slot 9 is always 0. For example, a row with Total
            ' 50 yields 50, 50, 0, 50 in slots 6 to 10.
            If Not IsDBNull(var.Rows.Item(p)("Total")) Then
                valor(6) = var.Rows.Item(p)("Total")

            Else
                valor(6) = 0
            End If
            If Not IsDBNull(var.Rows.Item(p)("relacao_caixa")) Then
                valor(7) = var.Rows.Item(p)("relacao_caixa")

            Else
                valor(7) = 0
            End If
            If Not IsDBNull(var.Rows.Item(p)("Total")) Then
                valor(8) = var.Rows.Item(p)("Total")

            Else
                valor(8) = 0
            End If
            valor(9) = 0

            If Not IsDBNull(var.Rows.Item(p)("Total")) Then
                valor(10) = var.Rows.Item(p)("Total")

            Else
                valor(10) = 0

            End If
            If Not IsDBNull(var.Rows.Item(p)("finalizado")) Then
                valor(11) = var.Rows.Item(p)("finalizado")

            Else
                valor(11) = 0
            End If
            ' Rows.Add with an object array fills columns by position, so slot order must match
            ' rel's column order.
            rel.Rows.Add(valor)

        Next
    End Sub

    ''' <summary>
    ''' Builds rel2 for the finished-status report, with idagenda last. It looks columns up in lower
    ''' case, which works because a DataTable's column lookup falls back to a case-insensitive
    ''' match.
    ''' </summary>
    Public Sub array2()

        rel2.Clear()
        Dim valor(7) As Object

        For p As Integer = 0 To var.Rows.Count - 1
            If Not IsDBNull(var.Rows.Item(p)("data")) Then
                valor(0) = var.Rows.Item(p)("data")

            Else
                valor(0) = 0
            End If
            If Not IsDBNull(var.Rows.Item(p)("hora")) Then
                valor(1) = var.Rows.Item(p)("hora")

            Else
                valor(1) = 0
            End If
            If Not IsDBNull(var.Rows.Item(p)("nome")) Then
                valor(2) = var.Rows.Item(p)("nome")

            Else
                valor(2) = 0
            End If
            If Not IsDBNull(var.Rows.Item(p)("servico")) Then
                valor(3) = var.Rows.Item(p)("servico")

            Else
                valor(3) = ""
            End If
            If Not IsDBNull(var.Rows.Item(p)("profissional")) Then
                valor(4) = var.Rows.Item(p)("profissional")

            Else
                valor(4) = ""
            End If
            If Not IsDBNull(var.Rows.Item(p)("total")) Then
                valor(5) = var.Rows.Item(p)("total")

            Else
                valor(5) = 0
            End If
            If Not IsDBNull(var.Rows.Item(p)("finalizado")) Then
                valor(6) = var.Rows.Item(p)("finalizado")

            Else
                valor(6) = ""
            End If
            If Not IsDBNull(var.Rows.Item(p)("idagenda")) Then
                valor(7) = var.Rows.Item(p)("idagenda")

            Else
                valor(7) = ""
            End If
            rel2.Rows.Add(valor)
        Next
    End Sub

    ''' <summary>
    ''' The local var shadows the field, so printing does not disturb the search results. The report
    ''' reads rel or rel2, not the grid, so it reflects the last array or array2 call.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim var As New DataTable

        If rela = 2 Then
            frmimp.Show()
            Dim imp As New rel_agendageral

            var = rel

            imp.SetDataSource(var)


            frmimp.CrystalReportViewer1.ReportSource = imp
        ElseIf rela = 1 Then
            frmimp.Show()
            Dim imp As New rel_agendacli

            var = rel

            imp.SetDataSource(var)


            frmimp.CrystalReportViewer1.ReportSource = imp
        ElseIf rela = 3 Then
            frmimp.Show()
            Dim imp As New rel_agendaprofi

            var = rel

            imp.SetDataSource(var)


            frmimp.CrystalReportViewer1.ReportSource = imp
        ElseIf rela = 4 Then
            frmimp.Show()
            Dim imp As New rel_finalizados

            var = rel2

            imp.SetDataSource(var)


            frmimp.CrystalReportViewer1.ReportSource = imp

        End If
    End Sub

    ''' <summary>
    ''' gra comes from outside this class. With gra 2, rel2 is used only when none of geral, sim,
    ''' cliente or profissional is checked.
    ''' </summary>
    Public Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngrafico.Click


        Dim var As New DataTable


        If gra = 1 Then
            frmimp.Show()
            Dim imp As New gra_agendaprofi

            var = rel

            imp.SetDataSource(var)


            frmimp.CrystalReportViewer1.ReportSource = imp
        ElseIf gra = 2 Then

            frmimp.Show()
            Dim imp As New gra_agenda

            If geral.Checked = True Or sim.Checked = True Then
                var = rel
            ElseIf cliente.Checked = True Then
                var = rel
            ElseIf profissional.Checked = True Then
                var = rel

            Else

                var = rel2

            End If

            imp.SetDataSource(var)


            frmimp.CrystalReportViewer1.ReportSource = imp
        ElseIf gra = 3 Then
        End If

    End Sub

    ''' <summary>
    ''' Opens frmgra.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        frmgra.Show()
    End Sub

    ''' <summary>
    ''' Empties the grid by binding a new table, but rel, rel2 and rela are untouched, so printing
    ''' still shows the last search.
    ''' </summary>
    Private Sub btnlimpa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlimpa.Click


        Dim t As New DataTable
        t.Clear()
        dgdagenda.DataSource = t


    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The general listing needs no extra inputs, so every option panel and the chart button are
    ''' hidden.
    ''' </summary>
    Private Sub geral_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles geral.CheckedChanged
        pic3.Visible = False
        pic2.Visible = False
        btngrafico.Visible = False
        sim.Visible = False
        nao.Visible = False
        ambos.Visible = False
    End Sub
    ''' <summary>
    ''' sim, nao and ambos uncheck each other, so at most one finished-status choice is active.
    ''' </summary>
    Private Sub sim_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sim.CheckedChanged
        If sim.Checked = True Then
            nao.Checked = False
            ambos.Checked = False
        Else

        End If
    End Sub
    Private Sub nao_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nao.CheckedChanged
        If nao.Checked = True Then
            sim.Checked = False
            ambos.Checked = False
        End If
    End Sub
    Private Sub ambos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ambos.CheckedChanged
        If ambos.Checked = True Then
            nao.Checked = False
            sim.Checked = False
        Else

        End If
    End Sub

    ''' <summary>
    ''' When focus leaves a choice and none of the three is checked, sim is restored as the default,
    ''' so the finished search falls back to finished items only.
    ''' </summary>
    Private Sub ambos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ambos.LostFocus
        If ambos.Checked = False And nao.Checked = False And sim.Checked = False Then
            sim.Checked = True
        Else

        End If
    End Sub
    Private Sub nao_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nao.LostFocus
        If ambos.Checked = False And nao.Checked = False And sim.Checked = False Then
            sim.Checked = True
        Else

        End If
    End Sub
    Private Sub sim_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles sim.LostFocus
        If ambos.Checked = False And nao.Checked = False And sim.Checked = False Then
            sim.Checked = True
        Else

        End If
    End Sub

    Private Sub dgdagenda_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgdagenda.CellContentClick

    End Sub
End Class
