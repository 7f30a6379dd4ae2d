' Part of the client registration form: it loads one client record into the screen, saves new or
' changed clients, deletes them and switches between the form's modes. mostrar_dados and
' mostrar_dados2 copy columns of row 0 of VAR (mostrar_dados2 partly from linhastreta) into the
' controls by fixed column index, query the client's latest appointment for a product with code
' '02', and show the photo through two WebBrowser controls. gravar_dados treats an empty txtid as
' an insert and a filled one as an update, checks the e-mail and login against the clientes table
' first, and hands the field values to cadastro. On update, atualizanomecliente copies the new
' name into other tables. The toolbar handlers chain these steps: save checks lengths and then
' calls gravar_dados, and the new-record button empties txtid so the next save inserts.
Imports System
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Text.RegularExpressions
Imports MySql.Data.MySqlClient
Imports System.Net.Mail


Partial Public Class cadastrocliente
    Inherits System.Windows.Forms.Form

    Private data1 As Date
    Dim novo As Boolean
    Dim clsban As Clsbanco
    ''' <summary>
    ''' Client rows read by column index: 0 id, 1 name, 2-4 phones, 5 e-mail, 6 address, 7 CEP, 8
    ''' city, 9 birth date, 10 RG, 11 CPF, 12 notes, 14 photo file, 15 state, 16 password, 17
    ''' authorisation, 18 login, 20 obs2, 25 complement, 26 company number, 28 flag. Row 0 must be
    ''' the client on screen, because gravar_dados reads its photo column when updating.
    ''' </summary>
    Dim VAR As DataTable
    Dim cadastro As Clscadastro
    Dim util As Clsutil
    Dim var2 As DataTable
    ''' <summary>
    ''' Host and folder that form the first two parts of the photo URL in both display methods.
    ''' </summary>
    Dim userftp As String
    Dim pasta As String
    ''' <summary>
    ''' Holds the client id as a number; only mostrar_dados2 sets it.
    ''' </summary>
    Dim valorconsulta As Integer
    ''' <summary>
    ''' Only element 0 is read, by mostrar_dados2.
    ''' </summary>
    Dim linhastreta As DataRow()

    Friend WithEvents txtid As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents calendario As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtcelular As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txttelefonecom As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txttelefone As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtcep As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtrg As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtcpf As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtobservacoes As System.Windows.Forms.TextBox
    Friend WithEvents txtendereco As System.Windows.Forms.TextBox
    Friend WithEvents txtemail As System.Windows.Forms.TextBox
    Friend WithEvents txtnome As System.Windows.Forms.TextBox
    Friend WithEvents btnParar As System.Windows.Forms.Button
    Friend WithEvents btnIniciar As System.Windows.Forms.Button
    Friend WithEvents picCaptura As System.Windows.Forms.PictureBox
    Friend WithEvents capcap As System.Windows.Forms.Button
    Friend WithEvents cboprofissional As System.Windows.Forms.Button
    Friend WithEvents selecionar As System.Windows.Forms.OpenFileDialog
    Friend WithEvents xeque1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtsenha As System.Windows.Forms.TextBox
    Friend WithEvents txtloggin As System.Windows.Forms.TextBox
    Friend WithEvents autorizado As System.Windows.Forms.ComboBox
    Friend WithEvents txtobs2 As System.Windows.Forms.TextBox
    Friend WithEvents xeque2 As System.Windows.Forms.CheckBox
    Friend WithEvents btnsalvar2 As System.Windows.Forms.Button
    Friend WithEvents btnSalvar As System.Windows.Forms.Button
    Friend WithEvents driver As System.Windows.Forms.PictureBox
    Friend WithEvents cam As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Fills the screen like mostrar_dados, but takes the image, state, password, authorisation,
    ''' login, obs2, complement, company number and flag columns from the first row of linhastreta.
    ''' That row must be the same client as VAR row 0. Like mostrar_dados, it also fills txtcnpj.
    ''' </summary>
    Private Sub mostrar_dados2()

        ' Any exception stops the filling at that step with no message, so controls after the
        ' failing line keep whatever they showed before, for example when VAR has no rows.
        Try
            txtendereco.Text = ""
            ' The id text is converted to Integer; a non-numeric id raises and goes to the empty
            ' Catch before anything else is filled.
            valorconsulta = VAR.Rows(0)(0).ToString
            txtid.Text = VAR.Rows(0)(0).ToString
            txtnome.Text = VAR.Rows(0)(1).ToString
            txtnomefidelis.Text = VAR.Rows(0)(1).ToString
            txttelefone.Text = VAR.Rows(0)(2).ToString
            txttelefonecom.Text = VAR.Rows(0)(3).ToString
            txtcelular.Text = VAR.Rows(0)(4).ToString

            txtemail.Text = VAR.Rows(0)(5).ToString

            txtendereco.Text = VAR.Rows(0)(6).ToString
            txtcep.Text = VAR.Rows(0)(7).ToString
            txtestado.Text = VAR.Rows(0)(15).ToString
            txtcidade.Text = VAR.Rows(0)(8).ToString

            ' Set as a date, today when empty as the Text setter does: Mono's picker takes as Text only dd/MM/yyyy.
            calendario.Value = If(VAR.Rows(0)(9).ToString = "", Now, CDate(VAR.Rows(0)(9).ToString))
            txtrg.Text = VAR.Rows(0)(10).ToString
            txtcpf.Text = VAR.Rows(0)(11).ToString
            txtobservacoes.Text = VAR.Rows(0)(12).ToString
            txtcomple.Text = VAR.Rows(0)(25).ToString
            ' Lists this client's appointments whose product has code '02', joined to service and
            ' professional names, newest idagenda first so row 0 is the latest. The id is escaped
            ' before being placed in the quoted SQL literal.
            var2 = clsban.Consulta("select agenda.data1 as Data,produtos.nome as Servico,profissional.nome as Profissional,agenda.idagenda from itens_pedidos inner join produtos on itens_pedidos.idproduto=produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda inner join profissional on agenda.idfuncionario=profissional.idfuncionario where agenda.idcliente='" & MySqlHelper.EscapeString(txtid.Text) & "'" & " and produtos.codigo = '02'" & " order by agenda.idagenda desc")
            If var2.Rows.Count = 0 Then
                labeldata.Text = ""
                labelservico.Text = ""
                labelprofissional.Text = ""
                labelfalta.Text = ""
            Else
                labeldata.Text = var2.Rows(0)(0).ToString ' TRAZ A DATA
                Dim dataa = labeldata.Text
                ' DateDiff with "d" counts whole days from the appointment date text to now; an
                ' appointment on the 1st, seen on the 11th of the same month, shows 10.
                Dim quantadias As String = DateDiff("d", dataa, DateTime.Now)
                ' The service and professional cells are assigned without ToString, so a DBNull
                ' there raises and ends the filling through the outer Catch.
                labelservico.Text = var2.Rows(0)(1)
                labelprofissional.Text = var2.Rows(0)(2)
                labelfalta.Text = quantadias
            End If

            ' Column 14 holds the photo file name; an empty value shows the placeholder image
            ' instead.
            If linhastreta(0)(14).ToString <> "" Then

                Dim linkimagem
                Try

                    ' Path is the host, the folder, then imgclientes/ampli/ and the file name from
                    ' column 14.
                    linkimagem = "http://" & userftp & "/" & pasta & "/" & "imgclientes/ampli/" & linhastreta(0)(14).ToString
                    ' An about: URL carrying inline HTML makes the browser render just the image,
                    ' scaled to 265 by 220 with no scroll bar; both browsers get the same page.
                    WebBrowser1.Navigate("about:<html><body scroll='no' leftmargin='0' topmargin='0'><img src=' " & linkimagem & "' width='265' height='220' align='top'></img></body></html>")
                    WebBrowser2.Navigate("about:<html><body scroll='no' leftmargin='0' topmargin='0'><img src=' " & linkimagem & "' width='265' height='220' align='top'></img></body></html>")
                Catch
                    WebBrowser1.Navigate("about:<html><body scroll='no' leftmargin='0' topmargin='0'><img src='http://www.imagens.example/sistema/imgclientes/erroimagem.jpg' width='265' height='220' align='top'></img></body></html>")
                    WebBrowser2.Navigate("about:<html><body scroll='no' leftmargin='0' topmargin='0'><img src='http://www.imagens.example/sistema/imgclientes/erroimagem.jpg' width='265' height='220' align='top'></img></body></html>")
                Finally

                End Try

            Else

                WebBrowser1.Navigate("about:<html><body scroll='no' leftmargin='0' topmargin='0'><img src='http://www.imagens.example/sistema/imgclientes/erroimagem.jpg' width='265' height='220' align='top'></img></body></html>")
                WebBrowser2.Navigate("about:<html><body scroll='no' leftmargin='0' topmargin='0'><img src='http://www.imagens.example/sistema/imgclientes/erroimagem.jpg' width='265' height='220' align='top'></img></body></html>")

            End If

            ' These columns come from linhastreta, overriding the state and complement set from
            ' VAR above, so linhastreta row 0 must describe the same client.
            txtestado.Text = linhastreta(0)(15).ToString
            txtsenha.Text = linhastreta(0)(16).ToString
            autorizado.Text = linhastreta(0)(17).ToString
            txtloggin.Text = linhastreta(0)(18).ToString
            txtobs2.Text = linhastreta(0)(20).ToString
            txtcomple.Text = linhastreta(0)(25).ToString
            txtcnpj.Text = linhastreta(0)(26).ToString
            ' The flag is stored as text; gravar_dados writes it with Boolean ToString, so only
            ' the exact text True checks the box and anything else, including empty, clears it.
            Dim mostra As Object = linhastreta(0)(28).ToString

            If mostra = "True" Then
                ckaciona.Checked = True
            Else
                ckaciona.Checked = False
            End If

        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Same filling as mostrar_dados2 but every column comes from VAR row 0 and valorconsulta is
    ''' left unchanged.
    ''' </summary>
    Private Sub mostrar_dados()

        ' Empty Catch: a missing row or column ends the filling silently with controls partly
        ' updated.
        Try
            txtendereco.Text = ""
            txtid.Text = VAR.Rows(0)(0).ToString
            txtnome.Text = VAR.Rows(0)(1).ToString
            txtnomefidelis.Text = VAR.Rows(0)(1).ToString
            txttelefone.Text = VAR.Rows(0)(2).ToString
            txttelefonecom.Text = VAR.Rows(0)(3).ToString
            txtcelular.Text = VAR.Rows(0)(4).ToString

            txtemail.Text = VAR.Rows(0)(5).ToString

            txtendereco.Text = VAR.Rows(0)(6).ToString
            txtcep.Text = VAR.Rows(0)(7).ToString
            txtestado.Text = VAR.Rows(0)(15).ToString
            txtcidade.Text = VAR.Rows(0)(8).ToString


            ' Set as a date, today when empty as the Text setter does: Mono's picker takes as Text only dd/MM/yyyy.
            calendario.Value = If(VAR.Rows(0)(9).ToString = "", Now, CDate(VAR.Rows(0)(9).ToString))
            txtrg.Text = VAR.Rows(0)(10).ToString
            txtcpf.Text = VAR.Rows(0)(11).ToString
            txtobservacoes.Text = VAR.Rows(0)(12).ToString
            var2 = clsban.Consulta("select agenda.data1 as Data,produtos.nome as Servico,profissional.nome as Profissional,agenda.idagenda from itens_pedidos inner join produtos on itens_pedidos.idproduto=produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda inner join profissional on agenda.idfuncionario=profissional.idfuncionario where agenda.idcliente='" & MySqlHelper.EscapeString(txtid.Text) & "'" & " and produtos.codigo = '02'" & " order by agenda.idagenda desc")
            If var2.Rows.Count = 0 Then
                labeldata.Text = ""
                labelservico.Text = ""
                labelprofissional.Text = ""
                labelfalta.Text = ""
            Else
                labeldata.Text = var2.Rows(0)(0).ToString ' TRAZ A DATA
                Dim dataa = labeldata.Text
                ' Days from the latest code '02' appointment to today, e.g. 30 when it was a month
                ' of 30 days ago.
                Dim quantadias As Object = DateDiff("d", dataa, DateTime.Now)
                labelservico.Text = var2.Rows(0)(1)
                labelprofissional.Text = var2.Rows(0)(2)
                labelfalta.Text = quantadias
            End If

            ' Same photo rule as mostrar_dados2: an empty column 14 shows the placeholder.
            If VAR.Rows(0)(14).ToString <> "" Then

                Dim linkimagem

                Try

                    linkimagem = "http://" & userftp & "/" & pasta & "/" & "imgclientes/ampli/" & VAR.Rows(0)(14).ToString

                    WebBrowser1.Navigate("about:<html><body scroll='no' leftmargin='0' topmargin='0'><img src=' " & linkimagem & "' width='265' height='220' align='top'></img></body></html>")
                    WebBrowser2.Navigate("about:<html><body scroll='no' leftmargin='0' topmargin='0'><img src=' " & linkimagem & "' width='265' height='220' align='top'></img></body></html>")

                Catch

                    WebBrowser1.Navigate("about:<html><body scroll='no' leftmargin='0' topmargin='0'><img src='http://www.imagens.example/sistema/imgclientes/erroimagem.jpg' width='265' height='220' align='top'></img></body></html>")
                    WebBrowser2.Navigate("about:<html><body scroll='no' leftmargin='0' topmargin='0'><img src='http://www.imagens.example/sistema/imgclientes/erroimagem.jpg' width='265' height='220' align='top'></img></body></html>")

                Finally

                End Try

            Else

                WebBrowser1.Navigate("about:<html><body scroll='no' leftmargin='0' topmargin='0'><img src='http://www.imagens.example/sistema/imgclientes/erroimagem.jpg' width='265' height='220' align='top'></img></body></html>")
                WebBrowser2.Navigate("about:<html><body scroll='no' leftmargin='0' topmargin='0'><img src='http://www.imagens.example/sistema/imgclientes/erroimagem.jpg' width='265' height='220' align='top'></img></body></html>")

            End If
            txtestado.Text = VAR.Rows(0)(15).ToString
            txtsenha.Text = VAR.Rows(0)(16).ToString
            autorizado.Text = VAR.Rows(0)(17).ToString
            txtloggin.Text = VAR.Rows(0)(18).ToString
            txtobs2.Text = VAR.Rows(0)(20).ToString
            txtcomple.Text = VAR.Rows(0)(25).ToString
            txtcnpj.Text = VAR.Rows(0)(26).ToString
            ' Checked only when the stored text is exactly True, matching what gravar_dados
            ' writes.
            Dim verifica As Object = VAR.Rows(0)(28).ToString


            If verifica = "True" Then
                ckaciona.Checked = True
            Else
                ckaciona.Checked = False
            End If

        Catch

        End Try

    End Sub
    ''' <summary>
    ''' No Handles clause, so this runs only if attached with AddHandler; it just moves focus to the
    ''' name box.
    ''' </summary>
    Private Sub btnaltera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtnome.Focus()
    End Sub


    ''' <summary>
    ''' An empty txtid means a new client, otherwise an update of that id. Every failed check shows
    ''' a message and exits before cadastro is called, so nothing is written. Inserts also rerun the
    ''' Load handler; updates also copy the name to other tables.
    ''' </summary>
    Sub gravar_dados()

        ' Reused for the e-mail and login lookups below; only its row count and first row are
        ' read.
        Dim v_email = New DataTable
        If txtid.Text.Trim = "" Then
            novo = False
            'ESSA PARTE É INBCLUSÃO
            cadastro.M_nome = txtnome.Text
            cadastro.M_telres = txttelefone.Text
            cadastro.M_telcom = txttelefonecom.Text
            cadastro.M_cel = txtcelular.Text

            ' An empty e-mail skips both the format test and the duplicate test, so many clients
            ' may have no e-mail.
            If txtemail.Text.Trim = "" Then

            Else ' 'VERIFICAR EMAIL

                ' Accepts letters, digits, _, - and . before @, then one or more labels each
                ' ending in a dot (or a bracketed dotted number prefix), then 2 to 4 letters or 1
                ' to 3 digits; a domain with no dot after @ fails.
                Dim strRegex As String = "^([a-zA-Z0-9_\-\.]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([a-zA-Z0-9\-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$"
                Dim re As New Regex(strRegex)

                If re.IsMatch(txtemail.Text) Then

                Else

                    MessageBox.Show("E-mail esta incorreto", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    txtemail.Focus()
                    Exit Sub
                End If

                '########## VERIFICAR SE ESTA SENDO CADASTRADO UM EMAIL QUE JÁ EXISTE

                v_email = clsban.Consulta("Select email from clientes where email = '" & MySqlHelper.EscapeString(txtemail.Text) & "'")

                ' Any existing row with this e-mail blocks the insert, since the new client has no
                ' id yet to compare.
                If v_email.Rows.Count <> 0 Then
                    MessageBox.Show("Esse e-mail já está cadastrado", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If


            ' An empty login skips the check, so several clients can share an empty login.
            If txtloggin.Text <> "" Then


                '#################################################################################################################################################
                '################### VERIFICA SE JÁ EXISTE LOGIN COM ESSE MESMO NOME##############################################################################
                '#################################################################################################################################################

                v_email = clsban.Consulta("Select loggin from clientes where loggin = '" & MySqlHelper.EscapeString(txtloggin.Text) & "'")

                If v_email.Rows.Count <> 0 Then
                    MessageBox.Show("Esse Login já está atribuido a outro cliente. Por favor selecione um login diferente de até 8 caracteres máximo e mínimo de 4 caracteres", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Exit Sub
                End If

            End If

            cadastro.M_email = txtemail.Text

            cadastro.M_endereco = txtendereco.Text
            cadastro.M_cep = txtcep.Text
            cadastro.M_cidade = txtcidade.Text
            cadastro.M_estado = txtestado.Text
            ' The insert passes the picker's Date, while the update passes a formatted string.
            cadastro.M_nascimento = calendario.Value
            cadastro.M_rg = txtrg.Text
            cadastro.M_cpf = txtcpf.Text
            cadastro.M_observacoes = txtobservacoes.Text
            cadastro.M_estado = txtestado.Text
            cadastro.M_senha = txtsenha.Text
            cadastro.M_loggin = txtloggin.Text
            cadastro.M_autorizado = autorizado.Text
            cadastro.M_complemento = txtcomple.Text
            cadastro.M_cnpj = txtcnpj.Text
            ' Stored as the text True or False, which both display methods compare against True.
            cadastro.M_aciona = ckaciona.Checked.ToString
            cadastro.Incluir()
            cadastro.Incluiremail()
            ' Reruns the form's Load handler after the insert and its e-mail step.
            cadastrocliente_Load(Nothing, Nothing)

        Else
            'ESSA PARTE É A ALTERAÇÃO


            If txtloggin.Text <> "" Then

                '#################################################################################################################################################
                '################### VERIFICA SE JÁ EXISTE LOGIN COM ESSE MESMO NOME##############################################################################
                '#################################################################################################################################################

                v_email = clsban.Consulta("Select loggin,id from clientes where loggin = '" & MySqlHelper.EscapeString(txtloggin.Text) & "'")

                If v_email.Rows.Count <> 0 Then
                    ' Only the first matching row's id is compared with the screen id, loosely as
                    ' number against text; a login already held by this same id is allowed, one
                    ' held by another id blocks the save.
                    If v_email.Rows(0)(1) <> txtid.Text Then

                        MessageBox.Show("Esse Login já está atribuido a outro cliente. Por favor selecione um login diferente de até 8 caracteres máximo e mínimo de 4 caracteres", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        Exit Sub
                    End If
                End If

            End If
            'VERIFICA SE EXISTE EMAIL

            If txtemail.Text <> "" Then


                '######################################################################
                '############################## ZONA DE PERIGO ########################
                '############################## TO VERIFICANDO O ID ###################
                '######################################################################

                v_email = clsban.Consulta("Select email,id from clientes where email = '" & MySqlHelper.EscapeString(txtemail.Text) & "'")

                ' First test: if the first client with this e-mail is another id, the e-mail box
                ' is cleared and the save stops.
                If v_email.Rows.Count <> 0 Then
                    If v_email.Rows(0)(1) <> txtid.Text Then
                        MessageBox.Show("Esse e-mail já está cadastrado", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        txtemail.Text = ""
                        Exit Sub
                    End If
                End If

                ' Second test: two or more rows with the e-mail block the save even when the first
                ' row is this client, e.g. ids 7 and 9 sharing it while editing 7.
                v_email = clsban.Consulta("Select email from clientes where email = '" & MySqlHelper.EscapeString(txtemail.Text) & "'")

                If v_email.Rows.Count > 1 Then
                    MessageBox.Show("Esse e-mail já está cadastrado", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If

            cadastro.M_id = txtid.Text
            cadastro.M_nome = txtnome.Text
            cadastro.M_telres = txttelefone.Text
            cadastro.M_telcom = txttelefonecom.Text
            cadastro.M_cel = txtcelular.Text
            cadastro.M_email = txtemail.Text
            cadastro.M_endereco = txtendereco.Text
            cadastro.M_cep = txtcep.Text
            cadastro.M_cidade = txtcidade.Text
            ' Format with an empty pattern gives the date in the general format as text.
            cadastro.M_nascimento = Format(calendario.Value, "")
            cadastro.M_rg = txtrg.Text
            cadastro.M_cpf = txtcpf.Text
            cadastro.M_observacoes = txtobservacoes.Text
            cadastro.M_estado = txtestado.Text
            cadastro.M_senha = txtsenha.Text
            cadastro.M_loggin = txtloggin.Text
            ' An empty authorisation is saved as N and also shown as N.
            If autorizado.Text = "" Then
                cadastro.M_autorizado = "N"
                autorizado.Text = "N"
            Else
                cadastro.M_autorizado = autorizado.Text
            End If

            ' Keeps the stored photo name from VAR row 0, so VAR must still hold this client;
            ' DBNull becomes an empty name.
            If Not IsDBNull(VAR.Rows(0)(14)) Then
                cadastro.M_imagem = VAR.Rows(0)(14)

            Else
                cadastro.M_imagem = ""
            End If

            ' Runs before alterar, so the other tables already carry the new name if the update of
            ' clientes then fails.
            atualizanomecliente(txtid.Text, txtnome.Text)

            cadastro.M_complemento = txtcomple.Text
            cadastro.M_cnpj = txtcnpj.Text
            cadastro.M_aciona = ckaciona.Checked.ToString()
            cadastro.alterar()
            cadastro.alteraremail()
        End If

    End Sub

    ''' <summary>
    ''' Copies a client's name into four other tables (agenda, consulta, evolucaoestetica,
    ''' orcamento) by their client or patient id column; it returns no value and each update is sent
    ''' as its own command.
    ''' </summary>
    Private Function atualizanomecliente(varid, varnome)

        ' A Nothing argument becomes an empty string, and both values are escaped before going
        ' into the quoted SQL literals.
        Dim nomeseguro As String = MySqlHelper.EscapeString(If(CStr(varnome), ""))
        Dim idseguro As String = MySqlHelper.EscapeString(If(CStr(varid), ""))

        Dim sql As String
        sql = " update agenda set nome   = '" & nomeseguro & "' " &
              " where idcliente =  '" & idseguro & "' "
        clsban.EXECUTAR_COMANDO(sql)

        sql = " update consulta set paciente   = '" & nomeseguro & "' " &
              " where idpaciente =  '" & idseguro & "' "
        clsban.EXECUTAR_COMANDO(sql)

        sql = " update evolucaoestetica set nomepaciente   = '" & nomeseguro & "' " &
              " where idpaciente =  '" & idseguro & "' "
        clsban.EXECUTAR_COMANDO(sql)

        sql = " update orcamento set nomecliente   = '" & nomeseguro & "' " &
              " where idcliente =  '" & idseguro & "' "
        clsban.EXECUTAR_COMANDO(sql)

    End Function
    ''' <summary>
    ''' Delete: needs a loaded client and a Yes answer; it passes id and e-mail to cadastro, reloads
    ''' Form1's client list, clears the first tab and reruns the Load handler.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        If txtid.Text.Trim = "" Then
            MessageBox.Show("Você tem de selecionar um registro primeiro")
        Else
            If MessageBox.Show("Deseja mesmo Remover?", "Aviso", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                cadastro.M_id = Me.txtid.Text
                cadastro.M_email = Me.txtemail.Text
                cadastro.excluir()
                Form1.carregavarcliente()
                Call MessageBox.Show("Cliente removido com sucesso")
                ' Passed by value: Limpar_tela takes it ByRef, and writing the page back into TabPages(0) fails under Mono.
                util.Limpar_tela((TabControl1.TabPages(0)))
                cadastrocliente_Load(Nothing, Nothing)


            End If
        End If


    End Sub
    ''' <summary>
    ''' Save: util.Mudanca runs first, then the name is required and login and password lengths are
    ''' checked before gravar_dados.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        util.Mudanca(TabPage1)
        If txtnome.Text = "" Then
            MessageBox.Show("O Campo NOME deve ser preenchido")
            txtnome.Focus()
        Else
            ' Only lengths 2 and 3 are rejected: an empty or one-character login passes, and only
            ' the minimum is tested here despite the message.
            If txtloggin.Text.Length > 1 Then
                If txtloggin.Text.Length < 4 Then
                    MessageBox.Show("O Campo LOGIN deve ter no mínimo 4 caracteres e máximo de 8 caracteres")
                    txtloggin.Focus()
                    Exit Sub
                End If
            End If

            ' Any non-empty password shorter than 4 characters stops the save.
            If txtsenha.Text <> "" Then
                If txtsenha.Text.Length < 4 Then
                    MessageBox.Show("O Campo SENHA deve ter no mínimo 4 caracteres e máximo de 8 caracteres")
                    txtsenha.Focus()
                    Exit Sub
                End If
            End If
            Me.gravar_dados()

            ' Runs after gravar_dados returns, including when gravar_dados stopped on a validation
            ' message.
            Form1.carregavarcliente()

        End If


    End Sub

    ''' <summary>
    ''' Reruns the Load handler and sets novo to False.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        cadastrocliente_Load(Nothing, Nothing)
        novo = False
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' origem is assigned only after Show has been called on the search form.
        FrmConCli.Show()
        FrmConCli.origem = "cadastro"
    End Sub

    ''' <summary>
    ''' New record: shows the placeholder photo, clears the first tab and empties txtid so the next
    ''' save takes the insert path of gravar_dados, with authorisation defaulting to N.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        'apaga foto
        WebBrowser1.Navigate("about:<html><body scroll='no' leftmargin='0' topmargin='0'><img src='http://www.imagens.example/sistema/imgclientes/erroimagem.jpg' width='265' height='220' align='top'></img></body></html>")
        WebBrowser2.Navigate("about:<html><body scroll='no' leftmargin='0' topmargin='0'><img src='http://www.imagens.example/sistema/imgclientes/erroimagem.jpg' width='265' height='220' align='top'></img></body></html>")
        ' Passed by value: Limpar_tela takes it ByRef, and writing the page back into TabPages(0) fails under Mono.
        util.Limpar_tela((TabControl1.TabPages(0)))
        novo = True
        txtnome.Focus()
        txtid.Text = ""
        autorizado.Text = "N"
        txtobs2.Text = ""


    End Sub

    Private Sub link2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link2.LinkClicked
        ' Switches to the seventh tab page.
        TabControl1.SelectedIndex = 6
    End Sub


    ''' <summary>
    ''' Switches the panel from camera capture to the second check box and save button. The warning,
    ''' check and back controls are shown and the title, this button and capcap are hidden before
    ''' the id test, so they stay that way when the client is not yet saved.
    ''' </summary>
    Private Sub cboprofissional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboprofissional.Click

        picaviso.Visible = True
        piccheck.Visible = True
        btnvoltar.Visible = True
        titulo.Visible = False
        cboprofissional.Visible = False
        capcap.Visible = False
        If txtid.Text.Trim = "" Then
            MessageBox.Show("Você deve Salvar os dados do cliente Primeiro!", "Atenção", MessageBoxButtons.OK)
            Exit Sub
        End If
        ' Reached only for a saved client: the second check box starts unchecked and every camera
        ' control is hidden.
        xeque2.Visible = True
        btnsalvar2.Visible = True
        xeque2.Checked = False
        xeque1.Visible = False
        xeque1.Checked = False
        lblDevice.Visible = False
        driver.Visible = False
        lstDispositivos.Visible = False
        picCaptura.Visible = False
        btnIniciar.Visible = False
        btnSalvar.Visible = False
        btnParar.Visible = False
        lblDevice.Visible = False
        lblDevice.Visible = False
        cam.Visible = False

    End Sub

End Class
