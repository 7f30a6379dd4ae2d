' Shows a searchable list of professionals from the profissional table and passes the chosen one
' back to the form that opened it. The caller sets origem2 (and orientacao) before showing the
' form. Load fills the grid with staff not on vacation, and typing in TxtCampo or toggling rb2
' reloads it by name and vacation flag. After each reload, mostranumero sets up the columns and
' appends a button column at index 3, which pops up the professional's specialties in the
' especialidades grid. Double-click or Enter reads the id from cell 0 and the name from cell 1,
' writes them into controls of the form chosen by origem2, and usually closes this form.
Imports MySql.Data.MySqlClient
Public Class Frmpro
    ''' <summary>
    ''' Query text shared by every loader; each handler overwrites it before use.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' objds and objdt back only the private Consulta. The data set is emptied on each call, so it
    ''' holds one result at a time.
    ''' </summary>
    Dim objds As New DataSet
    Dim objdt As New DataTable
    ''' <summary>
    ''' Set by the opening form before Show, it picks the destination branch on double-click and
    ''' Enter. Any value not listed there, including Nothing, falls through to opening
    ''' cadastrofuncionario.
    ''' </summary>
    Public origem2 As String
    ''' <summary>
    ''' Only "cadfunc" shows the vacation filter controls on Load.
    ''' </summary>
    Public orientacao As String
    Dim banco As New Clsbanco
    ''' <summary>
    ''' Specialties of the last professional whose button was clicked, bound to the especialidades
    ''' grid.
    ''' </summary>
    Dim varfuncionario As New DataTable()
    Private Sub TxtCampo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCampo.TextChanged
        Dim dt As DataTable

        DgdGrade.Columns.Clear()
        DgdGrade.DataSource = Nothing

        ' Columns are cleared first because mostranumero appends a button column on every call;
        ' without clearing, a second "Especialidades" column would appear and index 3 would no
        ' longer be the button. An empty search box matches every professional in the selected
        ' vacation state.
        sql = "Select idfuncionario,nome as Nome ,ativo  as status from profissional where  nome LIKE '%" & MySqlHelper.EscapeString(TxtCampo.Text) & "%'  and ferias='" & If(rb2.Checked, "S", "N") & "'  order by nome"

        dt = banco.Consulta(sql)

        DgdGrade.DataSource = dt

        ' Column setup and the count in txttotal run only when the search returned rows.
        If (DgdGrade.Rows.Count <> 0) Then
            Call mostranumero()

        End If

    End Sub

    ''' <summary>
    ''' Fills the form's own data set over a new connection built from conexao and returns its first
    ''' table. MySqlDataAdapter.Fill opens and closes the connection itself. Clearing Tables first
    ''' makes the new result land at index 0 rather than beside an older one.
    ''' </summary>
    Private Function Consulta(ByVal sqlX As String) As DataTable

        Dim objconexao As New MySqlConnection(conexao)
        Dim objdp As New MySqlDataAdapter(sqlX, objconexao)
        objds.Tables.Clear()
        objdp.Fill(objds)
        objdt = objds.Tables(0)

        Return objdt
    End Function


    ''' <summary>
    ''' Any click inside the specialties pop-up clears and hides it.
    ''' </summary>
    Private Sub especialidades_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles especialidades.CellClick

        especialidades.Columns.Clear()
        especialidades.Visible = False
    End Sub

    Private Sub DgdGrade_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgdGrade.CellClick
        ' Index 3 is the button column that mostranumero appends after the three query columns.
        ' Clicking a cell makes its row current, so CurrentRow.Cells(0) holds the clicked
        ' professional's idfuncionario.
        If e.ColumnIndex = 3 Then
            especialidades.Columns.Clear()

            varfuncionario = banco.Consulta("select  especialidades from especialidades inner join produtos on especialidades.idproduto = produtos.idproduto " _
    & " where idprofissional=" & DgdGrade.CurrentRow.Cells(0).Value.ToString & " order by especialidades")

            ' With no specialties, the pop-up's visibility is left as it was and only its columns
            ' are cleared.
            If varfuncionario.Rows.Count = 0 Then
                Exit Sub
            End If
            especialidades.Visible = True

            ' The loop body runs at most once: it binds the whole table and exits.
            For i = 0 To varfuncionario.Rows.Count - 1

                especialidades.DataSource = varfuncionario
                Exit For

            Next

        End If
    End Sub

    ''' <summary>
    ''' Pressing the mouse on the pop-up hides it before the click completes.
    ''' </summary>
    Private Sub especialidades_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles especialidades.MouseDown
        especialidades.Visible = False
    End Sub

    Private Sub DgdGrade_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgdGrade.CellDoubleClick

        Dim urlp As Object
        ' A double-click on the button column does nothing here, because the single-click handler
        ' already shows the specialties.
        If e.ColumnIndex = 3 Then

        ElseIf origem2 = "marcacao" Then

            ' Values are passed only when the booking form reports itself open; otherwise this
            ' form stays open. When marcacao.status is False, that form's lost-focus handler is
            ' run as if its employee field had just been left.
            If marcacao.marcacaoaberta = True Then

                marcacao.txtfuncionario.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
                marcacao.lblfuncionario.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
                If marcacao.status = False Then
                    marcacao.txtfuncionario_LostFocus(sender, e)
                End If

                Me.Close()
                Exit Sub
            End If
            Exit Sub
        ElseIf origem2 = "prontuario" Then

            marcacaorcamento.txtidmedico.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
            marcacaorcamento.lblnomepro.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString

            Me.Close()
            Exit Sub
        ElseIf origem2 = "ficha" Then

            marcacaoficha.txtidmedico.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
            marcacaoficha.lblnomepro.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString

            Me.Close()
            Exit Sub

        ElseIf origem2 = "ordemservico" Then

            ordemservicoe.txtidfuncionario.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
            ordemservicoe.txtnomepro.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
            Me.Close()
            Exit Sub

        ElseIf origem2 = "remarcacao" Then
            remarcahorario.verificaegrava(DgdGrade.CurrentRow.Cells(0).Value.ToString, DgdGrade.CurrentRow.Cells(1).Value.ToString)
            Me.Close()
            Exit Sub

        ElseIf origem2 = "form1" Then
            ' Builds a page address from banco's userftp and pasta, with the id and name as quoted
            ' query parameters, and hands it to Process.Start. This form stays open.
            urlp = "http://" & banco.userftp & "/" & banco.pasta & "/php/mapa_rastreador.php?funcionario='" & DgdGrade.CurrentRow.Cells(0).Value.ToString & "'&nome='" & DgdGrade.CurrentRow.Cells(1).Value.ToString & "'"
            Process.Start(urlp)

        ElseIf origem2 = "cadcondutor" Then

            cadcondutores.idpro.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
            cadcondutores.nome.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
            Me.Close()
            Exit Sub
        ElseIf origem2 = "marcacao_outros" Then

            marcacao.idprofioutros.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
            marcacao.profioutros.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString

            Me.Close()
            Exit Sub
        Else


            ' Default branch. The id goes into cadastrofuncionario.status before its load handler
            ' is called, so the handler sees the chosen professional; then that form is shown.
            cadastrofuncionario.status = DgdGrade.CurrentRow.Cells(0).Value.ToString
            cadastrofuncionario.cadastrofuncionario_Load(sender, e)
            cadastrofuncionario.Show()


            Me.Close()
            Exit Sub


        End If

    End Sub

    ''' <summary>
    ''' Load always starts with staff whose ferias is 'N', whatever rb2's state, and hides the
    ''' vacation controls unless orientacao is "cadfunc".
    ''' </summary>
    Public Sub FrmConCli_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim dt As DataTable
        ' Mono draws no text in a cell less than its font's height plus 4 pixels high, 5 with the
        ' grid's raised cell borders, where .NET clips it: the rows are made that high for its 11.25 pt.
        DgdGrade.RowTemplate.Height = DgdGrade.DefaultCellStyle.Font.Height + 5

        If orientacao = "cadfunc" Then
            picprofissionalpesquisa.Visible = True
            rb1.Visible = True
            rb2.Visible = True
        Else
            picprofissionalpesquisa.Visible = False
            rb1.Visible = False
            rb2.Visible = False
        End If
        sql = "Select idfuncionario,nome as Nome ,ativo  as status from profissional where ferias='N'  order by nome"
        dt = banco.Consulta(sql)
        DgdGrade.DataSource = dt
        If DgdGrade.Rows.Count <> 0 Then
            Call mostranumero()

        Else
        End If


    End Sub

    Public Sub Abrir()
        ' Without a maximize box, the window is restored to normal size before being brought to
        ' the front. Otherwise it is only activated, so a maximized state is kept.
        If Not Me.MaximizeBox Then
            Me.WindowState = FormWindowState.Normal
            Me.Activate()
        Else
            Me.Activate()
        End If
    End Sub
    ''' <summary>
    ''' Columns 0 to 2 come from the query (idfuncionario, Nome, status). Status is hidden but still
    ''' read by CellFormatting for colouring. Every call appends a new button column, so callers
    ''' clear the columns first to keep it at index 3. txttotal receives the row count.
    ''' </summary>
    Private Sub mostranumero()
        DgdGrade.Columns(0).Visible = True


        DgdGrade.Columns(2).Visible = False
        DgdGrade.Columns(0).Width = 70
        DgdGrade.Columns(0).HeaderText = "Nº Profissional"
        DgdGrade.Columns(1).HeaderText = "Nome Profissional"
        DgdGrade.Columns(2).HeaderText = "status"

        Dim botao As New DataGridViewButtonColumn

        botao.UseColumnTextForButtonValue = True
        botao.HeaderText = "Especialidades"
        botao.Text = "Atendimento"
        botao.Name = "btn"

        DgdGrade.Columns.AddRange(New DataGridViewColumn() {botao})


        DgdGrade.Columns(3).Width = 110

        txttotal.Text = DgdGrade.Rows.Count
    End Sub

    Private Sub DgdGrade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgdGrade.KeyDown
        Dim urlp As Object
        ' "ficha" and "prontuario" each have their own branch, as on double-click.
        If e.KeyCode = Keys.Enter Then
            If origem2 = "marcacao" Then


                If marcacao.marcacaoaberta = True Then

                    marcacao.txtfuncionario.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
                    marcacao.lblfuncionario.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
                    If marcacao.status = False Then
                        marcacao.txtfuncionario_LostFocus(sender, e)

                    End If
                    Me.Close()
                    Exit Sub

                End If
                Exit Sub
            ElseIf origem2 = "prontuario" Then

                marcacaorcamento.txtidmedico.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
                marcacaorcamento.lblnomepro.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString

                Me.Close()
                Exit Sub
            ElseIf origem2 = "ficha" Then

                marcacaoficha.txtidmedico.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
                marcacaoficha.lblnomepro.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString

                Me.Close()
                Exit Sub
            ElseIf origem2 = "remarcacao" Then
                remarcahorario.verificaegrava(DgdGrade.CurrentRow.Cells(0).Value.ToString, DgdGrade.CurrentRow.Cells(1).Value.ToString)
                Me.Close()
                Exit Sub

            ElseIf origem2 = "ordemservico" Then

                ordemservicoe.txtidfuncionario.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
                ordemservicoe.txtnomepro.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
                Me.Close()
                Exit Sub

            ElseIf origem2 = "remarcacao" Then

                remarcahorario.verificaegrava(DgdGrade.CurrentRow.Cells(0).Value.ToString, DgdGrade.CurrentRow.Cells(1).Value.ToString)
                Me.Close()
                Exit Sub

            ElseIf origem2 = "form1" Then

                urlp = "http://" & banco.userftp & "/" & banco.pasta & "/php/mapa_rastreador.php?funcionario='" & DgdGrade.CurrentRow.Cells(0).Value.ToString & "'&nome='" & DgdGrade.CurrentRow.Cells(1).Value.ToString & "'"
                Process.Start(urlp)
            ElseIf origem2 = "cadcondutor" Then

                cadcondutores.idpro.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
                cadcondutores.nome.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
                Me.Close()
                Exit Sub
            ElseIf origem2 = "marcacao_outros" Then

                marcacao.idprofioutros.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
                marcacao.profioutros.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString

                Me.Close()
                Exit Sub
            Else
                ' Unlike the double-click path, the form is shown before status is set and its
                ' load handler is called.
                cadastrofuncionario.Show()

                cadastrofuncionario.status = DgdGrade.CurrentRow.Cells(0).Value.ToString
                cadastrofuncionario.cadastrofuncionario_Load(sender, e)


                Me.Close()

            End If

        End If
    End Sub


    ''' <summary>
    ''' Fires both when rb2 becomes checked and when it becomes unchecked, so the Else branch
    ''' reloads staff not on vacation. Both branches ignore TxtCampo's text and list everyone in
    ''' that state, using the private Consulta rather than banco's.
    ''' </summary>
    Private Sub rb2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb2.CheckedChanged
        If rb2.Checked Then
            DgdGrade.Columns.Clear()
            sql = "Select idfuncionario,nome as Nome ,ativo  as status from profissional where ferias='S'  order by nome"
            DgdGrade.DataSource = Consulta(sql)
            DgdGrade.Columns(0).Visible = True
            ' This width of 90 is replaced by 70 when mostranumero runs just after.
            DgdGrade.Columns(0).Width = 90
            mostranumero()
        Else
            DgdGrade.Columns.Clear()
            sql = "Select idfuncionario,nome as Nome ,ativo  as status from profissional where ferias='N'  order by nome"

            DgdGrade.DataSource = Consulta(sql)
            DgdGrade.Columns(0).Visible = True
            DgdGrade.Columns(0).Width = 90

            mostranumero()
        End If
    End Sub

    ''' <summary>
    ''' Colours each row's Nome cell by its hidden status column. Example: when ativo reads back as
    ''' Boolean True, ToString gives "True" and the cell turns lawn green. False, or a null (whose
    ''' ToString is an empty string), gives red with white text.
    ''' </summary>
    Private Sub DgdGrade_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DgdGrade.CellFormatting

        If DgdGrade.Columns(e.ColumnIndex).Name = "Nome" Then

            Dim colunname As Object = e.ColumnIndex
            Dim linha As Object = e.RowIndex

            If e IsNot Nothing AndAlso e.Value IsNot Nothing Then
                Dim hyperlinkUrl As String
                hyperlinkUrl = ""
                If Not IsDBNull(e.Value) Then

                    Dim statusx As String

                    statusx = DgdGrade(2, linha).Value.ToString
                    If statusx = "True" Then
                        e.CellStyle.BackColor = Color.LawnGreen

                    Else

                        e.CellStyle.BackColor = Color.Red
                        e.CellStyle.ForeColor = Color.White
                    End If
                    ' Tells the grid the value is already formatted, so no further conversion is
                    ' applied.
                    e.FormattingApplied = True
                End If
            End If
        End If
    End Sub
    

    Private Sub especialidades_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles especialidades.CellContentClick

    End Sub

    ''' <summary>
    ''' The switch back is handled by rb2's handler, whose Else branch runs when rb2 becomes
    ''' unchecked.
    ''' </summary>
    Private Sub rb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb1.CheckedChanged

    End Sub

    Private Sub DgdGrade_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgdGrade.CellContentClick

    End Sub

End Class
