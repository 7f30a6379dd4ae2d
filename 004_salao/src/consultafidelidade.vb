' Searches loyalty point entries, the caixa rows whose tp is 'Fidelidade', between two dates, and
' joins each to its appointment, ordered product and professional. The search can cover all
' entries, one professional, one service, or clients whose name starts with typed text. Each
' search binds its result to the grid, shows the point total and the row count, and copies the
' rows into the typed table rel. The report button later binds rel to one of five report classes.
' The field var holds the latest query result and is shared by all of these steps, so array must
' run after the query that filled it.
Imports MySql.Data.MySqlClient

Public Class consultafidelidade

    ''' <summary>
    ''' DataSet and table used by the local Consulta function; its tables are cleared on each call,
    ''' so Tables(0) is always the newest result.
    ''' </summary>
    Dim objds As New DataSet
    Dim objdt As New DataTable
    Dim vari As Integer
    Dim banco As New Clsbanco
    ''' <summary>
    ''' Latest query result, replaced by the combo loaders and by every search; the grid,
    ''' mostrar_total and array all read what it holds at the time.
    ''' </summary>
    Dim var As New DataTable
    ''' <summary>
    ''' Id found by name lookup for a professional or a service, then placed in the filtered search.
    ''' </summary>
    Dim idpro As Integer
    ''' <summary>
    ''' Rows copied from var by array; relatoriofidelidade_Click passes this table to the report.
    ''' </summary>
    Dim rel As New dtfidelidade.DataTableDataTable
    ''' <summary>
    ''' Selects the report class in relatoriofidelidade_Click; the If chain has no Else, so any
    ''' value outside 1 to 5 shows nothing.
    ''' </summary>
    Public tiporel As Integer

    ''' <summary>
    ''' Both dates start at today, so a first search covers only the current day; the filter icons
    ''' stay hidden until their option is checked.
    ''' </summary>
    Private Sub consultafidelidade_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        picservico.Visible = False
        piccliente.Visible = False
        picprofissional.Visible = False
        datainicial.Text = Date.Now.ToShortDateString
        datafinal.Text = Date.Now.ToShortDateString
        ' Each loader replaces var, so var holds the service list once loading ends.
        carrega_combo()
        carrega_combo2()
        vis1.Visible = False
        vis11.Visible = False
        vis2.Visible = False
        vis22.Visible = False

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        total.Text = ""

        If Not datainicial.Text = "" And Not datafinal.Text = "" Then
            Try


                Dim datainicia, datafina As Date

                ' Assigning text to a Date parses it in the current culture; text that is not a
                ' date throws and ends in the Catch.
                datainicia = datainicial.Text
                ' The yyyyMMdd string keeps year, month, day order, so the text sent to BETWEEN
                ' compares in date order.
                Dim inicio = Format(datainicia, "yyyyMMdd")

                datafina = datafinal.Text
                Dim fim = Format(datafina, "yyyyMMdd")


                ' Only the first checked option among geral, profissional and servico runs a
                ' query; the client option has its own search in txtcli_TextChanged.
                If geral.Checked = True Then
                    var = banco.Consulta("Select caixa.valor as Pontos,agenda.nome as Cliente,produtos.nome as Procedimento,profissional.nome as Profissional,caixa.datacaixa as Data from caixa inner join agenda on agenda.idagenda=caixa.idagendamento inner join itens_pedidos on itens_pedidos.idagenda=caixa.idagendamento inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join profissional on profissional.idfuncionario=agenda.idfuncionario  where caixa.datacaixa  between '" & inicio & "' and '" & fim & "'  and caixa.tp='Fidelidade' ")
                ElseIf profissional.Checked = True Then
                    ' Exact name match; the SELECIONE placeholder matches no professional and ends
                    ' in the message below. If several rows match, the first id is used.
                    var = banco.Consulta("select idfuncionario from profissional where nome = '" & MySqlHelper.EscapeString(cbopro.Text) & "'")
                    If var.Rows.Count = 0 Then
                        MessageBox.Show("Profissional não encontrado", "Escolha outro Profissional", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    idpro = var.Rows(0).Item(0)
                    var = banco.Consulta("Select caixa.valor as Pontos,agenda.nome as Cliente,produtos.nome as Procedimento,profissional.nome as Profissional,caixa.datacaixa as Data from caixa inner join agenda on agenda.idagenda=caixa.idagendamento inner join itens_pedidos on itens_pedidos.idagenda=caixa.idagendamento inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join profissional on profissional.idfuncionario=agenda.idfuncionario  where caixa.datacaixa BETWEEN  '" & inicio & "' and '" & fim & "'  and caixa.tp='Fidelidade'  and agenda.idfuncionario = '" & idpro & "' ")
                ElseIf servico.Checked = True Then
                    ' Same lookup for services; the combo offers only the names loaded by
                    ' carrega_combo2.
                    var = banco.Consulta("select idproduto from produtos where nome = '" & MySqlHelper.EscapeString(cboprod.Text) & "'")
                    If var.Rows.Count = 0 Then
                        MessageBox.Show("Serviço não encontrado", "Escolha outro Serviço", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    idpro = var.Rows(0).Item(0)
                    var = banco.Consulta("Select caixa.valor as Pontos,agenda.nome as Cliente,produtos.nome as Procedimento,profissional.nome as Profissional,caixa.datacaixa as Data from caixa inner join agenda on agenda.idagenda=caixa.idagendamento inner join itens_pedidos on itens_pedidos.idagenda=caixa.idagendamento inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join profissional on profissional.idfuncionario=agenda.idfuncionario  where caixa.datacaixa BETWEEN  '" & inicio & "' and '" & fim & "' and caixa.tp='Fidelidade' and itens_pedidos.idproduto = '" & idpro & "' ")
                End If
                grademovimento.DataSource = var
            Catch ex As Exception
                ' Any failure lands here, including an unparsable date. The search stops here, so
                ' the totals below do not run.
                MessageBox.Show("Erro na consulta: " & ex.Message)
                Exit Sub
            End Try
        Else
            MessageBox.Show("Você deve inserir as datas")
        End If


        ' These run after the grid is bound because mostrar_total reads grid cells, not the table.
        mostrar_total(var)
        mostranumero()
        array()
    End Sub

    ''' <summary>
    ''' Runs on every keystroke, so each change re-queries with LIKE 'text%'; typing "Ma" matches
    ''' every client whose name begins with Ma.
    ''' </summary>
    Private Sub txtcli_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcli.TextChanged
        var.Clear()
        Dim datainicia, datafina As Date

        datainicia = datainicial.Text
        Dim inicio = Format(datainicia, "yyyyMMdd")

        datafina = datafinal.Text
        Dim fim = Format(datafina, "yyyyMMdd")
        ' Blank or whitespace-only text runs no query.
        If Cliente.Checked = True And Not txtcli.Text.Trim = "" Then
            var = banco.Consulta("Select caixa.valor as Pontos,agenda.nome as Cliente,produtos.nome as Procedimento,profissional.nome as Profissional,caixa.datacaixa as Data from caixa inner join agenda on agenda.idagenda=caixa.idagendamento inner join itens_pedidos on itens_pedidos.idagenda=caixa.idagendamento inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join profissional on profissional.idfuncionario=agenda.idfuncionario  where caixa.datacaixa between  '" & inicio & "' and '" & fim & "' and  caixa.tp='Fidelidade' and agenda.nome like '" & MySqlHelper.EscapeString(txtcli.Text) & "%' ")
            grademovimento.DataSource = var
            mostrar_total(var)
            mostranumero()
            array()
        End If
    End Sub




    ''' <summary>
    ''' Puts the SELECIONE placeholder first, then names in alphabetical order; the combo is enabled
    ''' only when names exist.
    ''' </summary>
    Sub carrega_combo()
        var.Clear()
        var = banco.Consulta("select nome from profissional order by nome")

        cbopro.Items.Add("SELECIONE")
        If var.Rows.Count <> 0 Then
            For i As Integer = 0 To var.Rows.Count - 1
                Dim dr As DataRow = var.Rows(i)
                cbopro.Items.Add(dr("nome"))
            Next
            cbopro.Enabled = True

        Else

            Try
                ' Item 0 is always the placeholder added above, so an empty list shows SELECIONE.
                cbopro.Text = cbopro.Items.Item(0).ToString
            Catch

            End Try

        End If
    End Sub


    ''' <summary>
    ''' Loads only products whose codigo is at most '02' and preselects the first name, so a service
    ''' is chosen whenever the list is not empty. It adds no placeholder.
    ''' </summary>
    Sub carrega_combo2()
        var.Clear()

        var = banco.Consulta("select nome from produtos where codigo <='02' order by nome")

        If var.Rows.Count <> 0 Then
            For i As Integer = 0 To var.Rows.Count - 1
                Dim dr As DataRow = var.Rows(i)
                cboprod.Items.Add(dr("nome"))
            Next
            cboprod.Enabled = True
            Try
                cboprod.Text = cboprod.Items.Item(0).ToString
            Catch

            End Try


        Else


        End If

    End Sub

    ''' <summary>
    ''' The adapter opens and closes the connection itself during Fill. Clearing the set first makes
    ''' Tables(0) this query's result.
    ''' </summary>
    Private Function Consulta(ByVal sqlX As String) As DataTable

        Dim objcon = New MySql.Data.MySqlClient.MySqlConnection(conexao)
        Dim objda As New MySqlDataAdapter(sqlX, objcon)
        objds.Tables.Clear()
        objda.Fill(objds)
        objdt = objds.Tables(0)

        Return objdt

    End Function

    ''' <summary>
    ''' var2 only supplies the row count; the values come from the grid's first column.
    ''' CellFormatting changes only the displayed text, so Value still holds the raw number. For
    ''' example, rows of 10 and 5.5 give 15.5 pts.
    ''' </summary>
    Public Sub mostrar_total(var2 As DataTable)

        Dim totalpontos As Decimal

        For i As Integer = 0 To var2.Rows.Count - 1
            ' Column 0 must stay Pontos. Grid rows match table rows only because
            ' AllowUserToAddRows is False. The running sum is kept as Decimal, so fractional
            ' points add up without rounding.
            totalpontos += grademovimento.Item(0, i).Value
        Next

        total.Text = totalpontos & " pts"

    End Sub


    ''' <summary>
    ''' Counts grid rows, so it matches the result rows last bound to the grid.
    ''' </summary>
    Private Sub mostranumero()
        txttotal.Text = grademovimento.Rows.Count & " econtrado(s)"
    End Sub

    ''' <summary>
    ''' Only the Pontos column is reformatted. Int rounds toward negative infinity, so 12.7 shows
    ''' "12 pontos" and -12.7 shows "-13 pontos", while mostrar_total still adds 12.7.
    ''' </summary>
    Private Sub grademovimento_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles grademovimento.CellFormatting
        If grademovimento.Columns(e.ColumnIndex).Name = "Pontos" Then
            If e IsNot Nothing Then
                If e.Value IsNot Nothing Then
                    Try
                        ' se for DBNULL ignorar
                        If IsDBNull(e.Value) Then
                            Exit Sub
                        End If
                        e.Value = Int(e.Value) & " pontos"
                        ' Marks the text as final, so the grid applies no format of its own to
                        ' this cell.
                        e.FormattingApplied = True
                    Catch fex As FormatException
                        MsgBox("Valor invalido.", e.Value.ToString)
                    End Try
                End If
            End If
        End If
    End Sub

    Private Sub profissional_CheckedChanged(sender As Object, e As EventArgs) Handles profissional.CheckedChanged
        If profissional.Checked = True Then
            cbopro.Visible = True
            picprofissional.Visible = True
        Else
            cbopro.Visible = False
            picprofissional.Visible = False
        End If
    End Sub

    Private Sub servico_CheckedChanged(sender As Object, e As EventArgs) Handles servico.CheckedChanged
        If servico.Checked = True Then
            cboprod.Visible = True
            picservico.Visible = True
        Else
            cboprod.Visible = False
            picservico.Visible = False
        End If
    End Sub

    Private Sub Cliente_CheckedChanged(sender As Object, e As EventArgs) Handles Cliente.CheckedChanged
        ' Emptying the box raises txtcli_TextChanged, which runs no query for blank text.
        txtcli.Text = ""
        If Cliente.Checked = True Then
            piccliente.Visible = True
            txtcli.Visible = True
        Else
            piccliente.Visible = False
            txtcli.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds rel from var, not from the grid. Values go in the order Pontos, Cliente,
    ''' Procedimento, Profissional, Data, so they must match rel's column order.
    ''' </summary>
    Sub array()

        rel.Clear()

        Dim linha(4) As Object


        For I As Integer = 0 To var.Rows.Count - 1

            If Not IsDBNull(var.Rows(I).Item("Pontos")) Then
                linha(0) = var.Rows(I).Item("Pontos")
            Else
                ' Null fields get placeholders: empty text here, 0 for the professional and
                ' "00:00" for the date.
                linha(0) = ""
            End If

            If Not IsDBNull(var.Rows(I).Item("Cliente")) Then
                linha(1) = var.Rows(I).Item("Cliente").ToString
            Else
                linha(1) = ""
            End If
            If Not IsDBNull(var.Rows(I).Item("Procedimento")) Then
                linha(2) = var.Rows(I).Item("Procedimento")
            Else
                linha(2) = ""
            End If
            If Not IsDBNull(var.Rows(I).Item("Profissional")) Then
                linha(3) = var.Rows(I).Item("Profissional")
            Else
                linha(3) = 0
            End If
            If Not IsDBNull(var.Rows(I).Item("Data")) Then
                linha(4) = var.Rows(I).Item("Data")
            Else
                linha(4) = "00:00"
            End If

            ' The same array is refilled for each row before it is added.
            rel.Rows.Add(linha)


        Next
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Closing the default instance first lets Show open a fresh form with relatorio set to 3.
        frmrel_agendafiinal.Close()
        frmrel_agendafiinal.relatorio = 3
        frmrel_agendafiinal.Show()
    End Sub

    'tiporel=1 relfidelidadatal
    'tiporel=2 relfidelidaprofi
    'tiporel=3 relfidelidaserviço
    'tiporel=4 relfidelidacliente
    'tiporel=5 relfidelidageral


    Public Sub relatoriofidelidade_Click(sender As Object, e As EventArgs) Handles relatoriofidelidade.Click

        ' Each branch shows frmimp, builds one report class and binds rel to it, so the report
        ' holds the rows of the last search passed through array.
        If tiporel = 1 Then


            frmimp.Show()


            Dim relatorio As New relfidelidadatal()

            ' rel is read when the report is bound, so a later search changes what a later click
            ' prints.
            relatorio.SetDataSource(rel)
            frmimp.CrystalReportViewer1.ReportSource = relatorio

        ElseIf tiporel = 2 Then


            frmimp.Show()


            Dim relatorio As New relfidelidaprofi()

            relatorio.SetDataSource(rel)
            frmimp.CrystalReportViewer1.ReportSource = relatorio

        ElseIf tiporel = 3 Then


            frmimp.Show()


            Dim relatorio As New relfidelidaservico()

            relatorio.SetDataSource(rel)
            frmimp.CrystalReportViewer1.ReportSource = relatorio

        ElseIf tiporel = 4 Then


            frmimp.Show()


            Dim relatorio As New relfidelidacliente()

            relatorio.SetDataSource(rel)
            frmimp.CrystalReportViewer1.ReportSource = relatorio

        ElseIf tiporel = 5 Then


            frmimp.Show()


            Dim relatorio As New relfidelidageral()

            relatorio.SetDataSource(rel)
            frmimp.CrystalReportViewer1.ReportSource = relatorio


        End If

    End Sub
End Class
