' Lets the user look up a salon client and hand the chosen client to whichever form opened this
' one. On load, up to 1000 clients are fetched into tabclientesuper and bound to the grid. Typing
' filters that table in memory and rebuilds the grid by hand. When RadioButton1 is checked, typing
' does nothing and BTN1 instead runs a fresh database query capped by NumericUpDown1. A
' double-click or Enter on a row then copies the client's fields into the form named by origem and
' closes this one.
Imports MySql.Data.MySqlClient
Public Class FrmConCli
    ''' <summary>
    ''' Holds the query text for the last load; it is rebuilt by the form's load and by BTN1 before
    ''' each call to banco.Consulta.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' objds and objdt are touched only by the private Consulta function, which clears objds and
    ''' refills it on each call.
    ''' </summary>
    Dim objds As New DataSet
    Dim objdt As New DataTable
    ''' <summary>
    ''' Set by the caller before showing the form; its value picks which branch of the double-click
    ''' and Enter handlers receives the selected client. Any value not listed there opens
    ''' cadastrocliente.
    ''' </summary>
    Public origem As String
    Dim banco As New Clsbanco
    ''' <summary>
    ''' The last table fetched from the database. The text filter works only on these rows, so
    ''' clients outside the 1000-row load are never found by typing.
    ''' </summary>
    Dim tabclientesuper As DataTable

    ''' <summary>
    ''' A procedure do datatable localiza o conteudo digitado no campo e preenche automaticamente a grade do form
    ''' </summary>
    Private Sub TxtCampo_TextChanged(sender As Object, e As EventArgs) Handles TxtCampo.TextChanged
        If RadioButton1.Checked = True Then
        Else
            Dim linhas As DataRow()
            ' Any exception inside the block is swallowed, so a bad filter or a short row leaves
            ' the grid in whatever state it had reached.
            Try
                ' The grid is emptied first, so a search with no match ends with an empty grid
                ' rather than the previous results.
                DgdGrade.Columns.Clear()
                DgdGrade.DataSource = Nothing

                ' An empty box reloads the full list through the form's load handler instead of
                ' filtering.
                If TxtCampo.Text = "" Then
                    FrmConCli_Load(sender, e)
                    Exit Sub
                End If

                ' Single quotes are doubled because the text is spliced into a DataTable.Select
                ' expression. For example, O'Neil becomes O''Neil, which keeps the string literal
                ' closed.
                Dim filtro As String = TxtCampo.Text.Replace("'", "''")

                ' Each fallback search runs only when the previous one found nothing. The order is
                ' name, then client number if the text is numeric, then cel, then telres.
                linhas = tabclientesuper.Select("nome LIKE '%" & filtro & "%' OR nome ='" & filtro & "'")

                If linhas.Length = 0 Then
                    'pesquisa por número da cliente           
                    If (IsNumeric(TxtCampo.Text)) Then
                        linhas = tabclientesuper.Select("id ='" & filtro & "'")
                    End If

                    'pesquisa por número de celular

                    If linhas.Length = 0 AndAlso tabclientesuper.Columns.Contains("cel") Then
                        linhas = tabclientesuper.Select("cel LIKE '%" & filtro & "%' OR cel ='" & filtro & "'")
                    End If

                    If linhas.Length = 0 Then
                        linhas = tabclientesuper.Select("telres LIKE '%" & filtro & "%' OR telres ='" & filtro & "'")
                    End If

                    ' When no search matches, the handler leaves without adding columns, so the
                    ' grid stays empty and txttotal keeps its old value.
                    If linhas.Length = 0 Then
                        Exit Sub
                    Else
                    End If
                End If


                ' Nine unbound columns are built because rows are added by hand below rather than
                ' by binding. The order of these columns is what the double-click handler's
                ' numeric cell indexes expect.
                Dim tcodigo As Object = New DataGridViewTextBoxColumn()
                tcodigo.Name = "id"
                tcodigo.HeaderText = "Nº Cliente"
                tcodigo.CellTemplate = New DataGridViewTextBoxCell()
                DgdGrade.Columns.Add(tcodigo)

                Dim tnome As Object = New DataGridViewTextBoxColumn()
                tnome.Name = "nome"
                tnome.HeaderText = "Nome Cliente"
                tnome.CellTemplate = New DataGridViewTextBoxCell()
                DgdGrade.Columns.Add(tnome)

                Dim ttelefone As Object = New DataGridViewTextBoxColumn()
                ttelefone.Name = "telefone"
                ttelefone.HeaderText = "Telefone"
                ttelefone.CellTemplate = New DataGridViewTextBoxCell()
                DgdGrade.Columns.Add(ttelefone)

                Dim tobservacoes As Object = New DataGridViewTextBoxColumn()
                tobservacoes.Name = "observacoes"
                tobservacoes.HeaderText = "Observações"
                tobservacoes.CellTemplate = New DataGridViewTextBoxCell()
                DgdGrade.Columns.Add(tobservacoes)

                Dim tendereco As Object = New DataGridViewTextBoxColumn()
                tendereco.Name = "endereco"
                tendereco.HeaderText = "endereco"
                tendereco.CellTemplate = New DataGridViewTextBoxCell()
                DgdGrade.Columns.Add(tendereco)

                Dim tcidade As Object = New DataGridViewTextBoxColumn()
                tcidade.Name = "cidade"
                tcidade.HeaderText = "cidade"
                tendereco.CellTemplate = New DataGridViewTextBoxCell()
                DgdGrade.Columns.Add(tcidade)

                Dim tbairro As Object = New DataGridViewTextBoxColumn()
                tbairro.Name = "bairro"
                tbairro.HeaderText = "bairro"
                tbairro.CellTemplate = New DataGridViewTextBoxCell()
                DgdGrade.Columns.Add(tbairro)

                Dim testado As Object = New DataGridViewTextBoxColumn()
                testado.Name = "estado"
                testado.HeaderText = "estado"
                testado.CellTemplate = New DataGridViewTextBoxCell()
                DgdGrade.Columns.Add(testado)

                Dim tcomplemento As Object = New DataGridViewTextBoxColumn()
                tcomplemento.Name = "complemento"
                tcomplemento.HeaderText = "complemento"
                tcomplemento.CellTemplate = New DataGridViewTextBoxCell()
                DgdGrade.Columns.Add(tcomplemento)

                ' Source indexes follow the select list: id, nome, telres, observacoes, endereco,
                ' bairro, cidade, estado, complemento. Passing 6 before 5 puts cidade under the
                ' "cidade" column and bairro under the "bairro" column, matching the grid order.
                For i = 0 To linhas.Length - 1
                    DgdGrade.Rows.Add(linhas(i)(0), linhas(i)(1), linhas(i)(2), linhas(i)(3), linhas(i)(4), linhas(i)(6), linhas(i)(5), linhas(i)(7), linhas(i)(8))
                Next


                ' Unlike the bound load view, this view shows address, city, neighbourhood and
                ' state, and keeps only complemento hidden.
                DgdGrade.Columns(0).Visible = True
                DgdGrade.Columns(0).Width = 70
                DgdGrade.Columns(1).Width = 250
                DgdGrade.Columns(2).Width = 130
                DgdGrade.Columns(0).HeaderText = "Nº Cliente"
                DgdGrade.Columns(1).HeaderText = "Nome"
                DgdGrade.Columns(2).HeaderText = "Telefone"
                DgdGrade.Columns(3).HeaderText = "Observações"
                DgdGrade.Columns(4).Visible = True
                DgdGrade.Columns(5).Visible = True
                DgdGrade.Columns(6).Visible = True
                DgdGrade.Columns(7).Visible = True
                DgdGrade.Columns(8).Visible = False

                mostranumero()


            Catch
            End Try


        End If
    End Sub

    ''' <summary>
    ''' A sub mostranumero conta o numero de linhas da grade e atualiza o campo txttotal
    ''' </summary>
    Private Sub mostranumero()
        ' Shows the grid's row count minus one; for example, 11 grid rows display as 10.
        txttotal.Text = DgdGrade.Rows.Count - 1
    End Sub
    ''' <summary>
    ''' Runs sqlX on a new connection built from conexao and fills the shared objds after clearing
    ''' its old tables. It returns the first table, or Nothing if anything throws, because the Catch
    ''' leaves the return value unset.
    ''' </summary>
    Private Function Consulta(ByVal sqlX As String) As DataTable
        Try
            Dim con As New MySqlConnection(conexao) ' obtem uma conexão com o banco de dados
            Dim objdt_adapter As New MySqlDataAdapter(sqlX, con)
            objds.Tables.Clear()
            objdt_adapter.Fill(objds)
            objdt = objds.Tables(0)
            Consulta = objdt
        Catch
        End Try
    End Function

    ''' <summary>
    ''' O duplo clique pega a linha atual da grade e, conforme a origem, copia o código e o nome do cliente para o formulário de origem
    ''' </summary>
    Private Sub DgdGrade_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgdGrade.CellDoubleClick
        ' Every branch reads the current row, so it relies on the grid having a row selected when
        ' the double-click fires.
        If origem = "marcacao" Then
            ' Fields are copied only while the appointment form reports itself open. Otherwise the
            ' click does nothing and this form stays open.
            If marcacao.marcacaoaberta = True Then
                marcacao.txtcliente.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
                marcacao.lblcliente.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
                ' Cells 4, 7 and 8 are endereco, estado and complemento in both the filtered and
                ' the bound layouts; cidade and bairro are read by name because their positions
                ' differ between the two.
                marcacao.lbendereco.Text = DgdGrade.CurrentRow.Cells(4).Value.ToString
                marcacao.lbcidade.Text = DgdGrade.CurrentRow.Cells("cidade").Value.ToString
                marcacao.lbbairro.Text = DgdGrade.CurrentRow.Cells("bairro").Value.ToString
                marcacao.lbuf.Text = DgdGrade.CurrentRow.Cells(7).Value.ToString
                marcacao.txtcomplemento.Text = DgdGrade.CurrentRow.Cells(8).Value.ToString

                ' The appointment form's lost-focus routine is called so it can react to the new
                ' client id as if the user had left the field.
                marcacao.txtcliente_LostFocus1(sender, e)
                Me.Close()
            End If

        ElseIf origem = "qrcod" Then
            ' The QR code text joins banco.servidor and the client id with a hyphen; for example,
            ' A and 42 give A-42.
            qrcod.txtQRCode.Text = banco.servidor & "-" & DgdGrade.CurrentRow.Cells(0).Value.ToString
            qrcod.nomecliente = DgdGrade.CurrentRow.Cells(1).Value.ToString

            Me.Close()
        ElseIf origem = "prontuario" Then
            priconsulta.txtidcliente.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
            priconsulta.txtnome.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
            priconsulta.txtnomepaciente.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
            priconsulta.Label32.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
            priconsulta.Label35.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
            priconsulta.txttelefone.Text = DgdGrade.CurrentRow.Cells(2).Value.ToString
            Me.Close()

        ElseIf origem = "ficha" Then
            ' The first assignment is overwritten at once by the name, so only the name and the
            ' third column reach the ficha form.
            fichaestetica.nomecliente.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
            fichaestetica.nomecliente.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
            fichaestetica.txtprofissional.Text = DgdGrade.CurrentRow.Cells(2).Value.ToString
            Me.Close()

        ElseIf origem = "pacoteservico" Then
            pacoteservico.txtidcliente.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
            pacoteservico.lblcliente.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
            ' The package form's free-entry client fields are blanked and its panel hidden. City
            ' and state default to the values held by Form1.
            pacoteservico.txcli.Text = ""
            pacoteservico.txcel.Text = ""
            pacoteservico.txfixo.Text = ""
            pacoteservico.txendereco.Text = ""
            pacoteservico.txbairro.Text = ""
            pacoteservico.txtcidade.Text = Form1.cidade
            pacoteservico.txtuf.Text = Form1.estado
            pacoteservico.Panel2.Visible = False
            Me.Close()
        ElseIf origem = "agendafeminina" Then
            ' This branch is the reverse of the "marcacao" one: it acts only when the appointment
            ' form is not already open, and then fills it and shows it.
            If marcacao.marcacaoaberta = False Then

                marcacao.origem = "agendafeminina"
                marcacao.txtcliente.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
                marcacao.lblcliente.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
                marcacao.txtfuncionario.Text = agendafeminina.idfuncionario
                marcacao.lblfuncionario.Text = agendafeminina.nomefuncionario
                marcacao.dataescolha.Value = agendafeminina.verificadata.Value
                ' The selected time string is split by position, taking characters 1–2 as the hour
                ' and 4–5 as the minute; "14:30" gives "14" and "30".
                Dim hora As Object = Mid(agendafeminina.horaselecao, 1, 2)
                Dim minuto As Object = Mid(agendafeminina.horaselecao, 4, 2)

                marcacao.hora.Text = hora
                marcacao.minuto.Text = minuto
                ' Focus moves to txtfuncionario and then to txtdesc, so the description field ends
                ' up with focus; focusing txtfuncionario first may let that control's focus events
                ' run before the form is shown.
                marcacao.txtfuncionario.Focus()
                marcacao.txtdesc.Focus()
                marcacao.Show()
                Me.Close()
            End If

        ElseIf origem = "pdv" Then
            itensagendados.txtcliente.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
            itensagendados.nomecli.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
            Me.Close()
        ElseIf origem = "pcm_base" Then
            pcmbase.idcli.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
            pcmbase.txtcli.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString

            ' After the ids are copied, the pcm form is asked to load the equipment for the chosen
            ' client id.
            pcmbase.carregaequipopcm(DgdGrade.CurrentRow.Cells(0).Value.ToString)

            Me.Close()

        ElseIf origem = "pcm_base_setor" Then
            pcmbase.txtidclisetor.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
            pcmbase.txtclisetores.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
            Me.Close()

        ElseIf origem = "pcm_cadastro" Then
            pcmbase.txtidcadastro.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
            pcmbase.txtclicadastro.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
            pcmbase.carregacadsetores(DgdGrade.CurrentRow.Cells(0).Value.ToString)
            Me.Close()
        Else
            ' An empty id, such as the grid's blank bottom row, stops the handler before the
            ' client registration form opens.
            If Convert.ToString(DgdGrade.CurrentRow.Cells(0).Value) = "" Then
                Exit Sub
            End If
            cadastrocliente.Show()
            ' The client registration form receives the id through its status field and is
            ' reloaded so it shows that client.
            cadastrocliente.status = DgdGrade.CurrentRow.Cells(0).Value.ToString
            cadastrocliente.cadastrocliente_Load(sender, e)
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Loads the default list and also serves as the reset path for an emptied search box and for
    ''' leaving the database-search mode.
    ''' </summary>
    Private Sub FrmConCli_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        DgdGrade.Columns.Clear()
        DgdGrade.DataSource = Nothing
        ' Grouping by endereco keeps one row per address, and the limit caps the list at 1000 rows
        ' ordered by name. Column positions used throughout the form follow this select list.
        sql = "Select id, nome, telres,observacoes,endereco,bairro,cidade,estado,complemento from clientes group by (endereco) order by nome limit 1000"
        ' The result replaces the table the text filter searches, so filtering always works on the
        ' rows of the last load.
        tabclientesuper = banco.Consulta(sql)
        DgdGrade.DataSource = tabclientesuper

        ' Only id, name, phone and notes stay visible in this bound view; the address columns stay
        ' in the table so double-click can still read them.
        DgdGrade.Columns(0).Visible = True
        DgdGrade.Columns(0).Width = 40
        DgdGrade.Columns(1).Width = 90
        DgdGrade.Columns(2).Width = 50
        DgdGrade.Columns(0).HeaderText = "Nº Cliente"
        DgdGrade.Columns(1).HeaderText = "Nome"
        DgdGrade.Columns(2).HeaderText = "Telefone"
        DgdGrade.Columns(3).HeaderText = "Observações"
        DgdGrade.Columns(4).Visible = False
        DgdGrade.Columns(5).Visible = False
        DgdGrade.Columns(6).Visible = False
        DgdGrade.Columns(7).Visible = False
        DgdGrade.Columns(8).Visible = False

        mostranumero()
    End Sub


    ''' <summary>
    ''' Enter acts only when the current row has a non-empty id. Other keys, and rows without an id,
    ''' fall through with no effect.
    ''' </summary>
    Private Sub DgdGrade_KeyDown(sender As Object, e As KeyEventArgs) Handles DgdGrade.KeyDown
        ' verifica se tem alguma linha selecionada
        If DgdGrade.CurrentRow IsNot Nothing AndAlso Convert.ToString(DgdGrade.CurrentRow.Cells(0).Value) <> "" Then
            If e.KeyCode = Keys.Enter Then
                ' Enter handles fewer origins than double-click. For "marcacao" it copies only id
                ' and name, and any origin not listed here, such as qrcod or pdv, goes to the
                ' client registration form.
                If origem = "marcacao" Then
                    If marcacao.marcacaoaberta = True Then
                        marcacao.txtcliente.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
                        marcacao.lblcliente.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
                        Me.Close()
                    End If

                ElseIf origem = "prontuario" Then
                    priconsulta.txtidcliente.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
                    priconsulta.txtnome.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
                    priconsulta.txtnomepaciente.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
                    priconsulta.Label32.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
                    priconsulta.Label35.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
                    priconsulta.txttelefone.Text = DgdGrade.CurrentRow.Cells(2).Value.ToString
                    Me.Close()

                ElseIf origem = "ficha" Then
                    fichaestetica.nomecliente.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
                    fichaestetica.nomecliente.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
                    fichaestetica.txtprofissional.Text = DgdGrade.CurrentRow.Cells(2).Value.ToString
                    Me.Close()

                ElseIf origem = "agendafeminina" Then
                    If marcacao.marcacaoaberta = True Then
                        marcacao.txtcliente.Text = DgdGrade.CurrentRow.Cells(0).Value.ToString
                        marcacao.lblcliente.Text = DgdGrade.CurrentRow.Cells(1).Value.ToString
                        marcacao.txtfuncionario.Text = agendafeminina.idfuncionario
                        Me.Close()
                    End If
                Else
                    cadastrocliente.Show()
                    cadastrocliente.status = DgdGrade.CurrentRow.Cells(0).Value.ToString
                    cadastrocliente.cadastrocliente_Load(sender, e)
                    Me.Close()
                End If

            End If
        Else
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Intentionally empty; content clicks are ignored and selection is handled by double-click and
    ''' Enter.
    ''' </summary>
    Private Sub DgdGrade_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgdGrade.CellContentClick

    End Sub

    ''' <summary>
    ''' Switches between database search and in-memory filtering. Checking RadioButton1 shows the
    ''' search button and row limit, hides RadioButton2 and empties the grid until BTN1 runs.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            BTN1.Visible = True
            Label1.Visible = True
            NumericUpDown1.Visible = True
            RadioButton2.Visible = False
            DgdGrade.Columns.Clear()
            DgdGrade.DataSource = Nothing
            txttotal.Text = ""


        Else
            BTN1.Visible = False
            Label1.Visible = False
            NumericUpDown1.Visible = False
            RadioButton2.Visible = True
            ' Returning to filter mode reloads the default list. Clearing the box afterwards
            ' raises TextChanged if it held text, and with an empty box that handler runs the load
            ' again.
            FrmConCli_Load(sender, e)
            TxtCampo.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Queries the database directly instead of filtering the loaded table. An empty box shows a
    ''' prompt and returns without querying.
    ''' </summary>
    Private Sub BTN1_Click(sender As Object, e As EventArgs) Handles BTN1.Click
        If TxtCampo.Text = "" Then
            MessageBox.Show("ESCREVA O NOME A PESQUISAR E CLIQUE AQUI")
            Exit Sub
        Else
        End If
        DgdGrade.Columns.Clear()
        DgdGrade.DataSource = Nothing

        ' The text is escaped for MySQL before being placed inside the quoted literals of the
        ' query.
        Dim termo As String = MySqlHelper.EscapeString(TxtCampo.Text)

        ' Numeric input searches the cel column and any other input searches nome. Rows come back
        ' ordered by name and capped at NumericUpDown1's value; for example, 50 adds LIMIT 50.
        If (IsNumeric(TxtCampo.Text)) Then
            sql = "Select id, nome, telres,observacoes,endereco,bairro,cidade,estado,complemento from clientes where  cel LIKE '%" & termo & "%' OR cel ='" & termo & "' order by nome LIMIT " & NumericUpDown1.Value & ""
        Else
            sql = "Select id, nome, telres,observacoes,endereco,bairro,cidade,estado,complemento from clientes where  nome LIKE '%" & termo & "%' OR nome ='" & termo & "' order by nome LIMIT " & NumericUpDown1.Value & ""

        End If

        ' This result replaces tabclientesuper, so the double-click handler and any later text
        ' filtering read these rows.
        tabclientesuper = banco.Consulta(sql)
        DgdGrade.DataSource = tabclientesuper

        DgdGrade.Columns(0).Visible = True
        DgdGrade.Columns(0).Width = 60
        DgdGrade.Columns(1).Width = 180
        DgdGrade.Columns(2).Width = 130
        DgdGrade.Columns(0).HeaderText = "Nº Cliente"
        DgdGrade.Columns(1).HeaderText = "Nome"
        DgdGrade.Columns(2).HeaderText = "Telefone"
        DgdGrade.Columns(3).HeaderText = "Observações"
        DgdGrade.Columns(4).Visible = False
        DgdGrade.Columns(5).Visible = False
        DgdGrade.Columns(6).Visible = False
        DgdGrade.Columns(7).Visible = False
        DgdGrade.Columns(8).Visible = False
        mostranumero()
    End Sub

    ''' <summary>
    ''' Intentionally empty; clicking the label does nothing.
    ''' </summary>
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub
End Class
