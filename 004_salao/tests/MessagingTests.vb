''' <summary>
''' Messaging: the chat (Form6), the SMS lead time (telasms) and the appointment reminder SMS sent on
''' Timer2, the push message to professionals (gcm) and the log of messages sent to clients, each
''' opened from the main window's menu after the login. The web back end the program posts to
''' (config.ini's ftp/pasta) is stubs/WebBackEnd, which TestDb runs in this process; its log shows what went out.
''' </summary>
Public Class MessagingTests
    Implements IDisposable

    ''' <summary>Logs in as the user and opens the main menu's item; returns the main window.</summary>
    Private Shared Function OpenFromMenu(item As String, Optional user As String = "admin", Optional senha As String = "admin") As salao.Form1
        ' The database is prepared and Dialogs.Watch is started before the login form is shown, so
        ' the texts later checked through Dialogs.Texts are gathered from the login onward.
        TestDb.Prepare()
        Dialogs.Watch()
        Dim f2 As New salao.Form2()
        f2.Show()
        Dialogs.Pump(100)
        Find(Of TextBox)(f2, "txtnome").Text = user
        Find(Of TextBox)(f2, "txtsenha").Text = senha
        ' The login runs by raising the picture box's OnClick through Raise. The pumps before and
        ' after it let the login form show and then the main window open.
        Raise(Find(Of PictureBox)(f2, "picaviso"), "OnClick")
        Dialogs.Pump(500)
        ' First throws when no Form1 is open, so a refused login fails inside this helper.
        Dim f1 = Application.OpenForms.OfType(Of salao.Form1)().First()
        ' Passing Nothing skips the menu, which the Timer2 tests use to get only the main window.
        ' MenuItem returns Nothing for an unknown name, so PerformClick would then throw.
        If item IsNot Nothing Then MenuItem(Find(Of MenuStrip)(f1, "ToolStripMenuItem").Items, item).PerformClick()
        Dialogs.Pump(500)
        Return f1
    End Function

    ''' <summary>Raises a control's or component's event as the user's action does (OnClick, OnTick ...).</summary>
    Private Shared Sub Raise(target As Object, method As String)
        ' The protected OnX method is found by name among the non-public instance methods,
        ' matching exactly one EventArgs parameter. If the type has no such method, GetMethod
        ' returns Nothing and the Invoke call throws.
        target.GetType().GetMethod(method, System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, {GetType(EventArgs)}, Nothing).Invoke(target, {EventArgs.Empty})
    End Sub

    Private Shared Function MenuItem(items As ToolStripItemCollection, name As String) As ToolStripMenuItem
        ' The search is depth-first. Each top-level item is compared by Name, then its drop-down
        ' items are searched recursively, so the first match in menu order wins. Entries that are
        ' not ToolStripMenuItem, such as separators, are skipped.
        For Each item In items.OfType(Of ToolStripMenuItem)()
            If item.Name = name Then Return item
            Dim found = MenuItem(item.DropDownItems, name)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    Private Shared Function Opened(name As String) As Form
        ' Forms are matched on Form.Name, not on type or caption. The result is Nothing when no
        ' such form is open, which the last test asserts.
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Name = name)
    End Function

    ''' <summary>The requests the web back end received, decoded.</summary>
    Private Shared Function Received() As String
        ' The whole log is percent-decoded at once, so assertions can look for plain text. Before
        ' any request has been logged, the result is an empty string, so DoesNotContain checks
        ' still pass.
        Return If(File.Exists(WebLog), Uri.UnescapeDataString(File.ReadAllText(WebLog)), "")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the matches first, because closing a form removes it from
        ' Application.OpenForms while the loop runs. Only forms with the listed names are closed.
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) {"Form1", "Form2", "Form6", "telasms", "gcm", "log_disparo_clientes", "painelalarme"}.Contains(x.Name)).ToList()
            f.Close()
        Next
        Dialogs.Pump(100)
    End Sub

    <Fact>
    Public Sub Chat_LogsIn_SeesTheContact_AndSendsAndReceivesAMessage()
        ' The second XMPP account plays the other side of the chat. Its handler collects the
        ' message bodies, so the test can see exactly what Form6 sent.
        Dim outro As New agsXMPP.XmppClientConnection With {.Server = "chat.example", .Username = "recepcao", .Password = "r"}
        Dim recebidas As New List(Of String)
        AddHandler outro.OnMessage, Sub(s, m) recebidas.Add(m.Body)
        OpenFromMenu("CONVERSASToolStripMenuItem")
        outro.Open()
        Dim chat = Opened("Form6")
        Find(Of TextBox)(chat, "txtJid").Text = "caixa"
        Find(Of TextBox)(chat, "txtPassword").Text = "c"
        Find(Of Button)(chat, "BtnLogin").PerformClick()
        Dialogs.Pump(300)
        ' The status label shows the outcome of the login. It reads "Logged In" after a success
        ' and "OnAuthError" after the wrong password below.
        Assert.Equal("Logged In", Find(Of Label)(chat, "LblStatus").Text)
        Dim contatos = Find(Of ListBox)(chat, "LBContacts")
        ' The roster must list the other account by its full jid. That entry is then selected and
        ' double-clicked to pick the chat partner.
        Assert.Contains("recepcao@chat.example", contatos.Items.Cast(Of String)())
        contatos.SelectedItem = "recepcao@chat.example"
        Raise(contatos, "OnDoubleClick")
        Find(Of TextBox)(chat, "TxtMsgOut").Text = "Cliente chegou"
        Find(Of Button)(chat, "BtnSend").PerformClick()
        outro.Send(New agsXMPP.protocol.client.Message(New agsXMPP.Jid("caixa@chat.example"), agsXMPP.protocol.client.MessageType.chat, "Pode mandar entrar"))
        Dialogs.Pump(300)
        ' Exactly one body is received, so a single click of BtnSend sends the message once.
        Assert.Equal({"Cliente chegou"}, recebidas)
        ' The incoming message appears in rctext after the sender's jid, followed by "<".
        Assert.Contains("recepcao@chat.example<", Find(Of TextBox)(chat, "rctext").Text)
        Assert.Contains("Pode mandar entrar", Find(Of TextBox)(chat, "rctext").Text)

        ' Logged out, the same account with another password is refused.
        Find(Of Button)(chat, "BtnLogout").PerformClick()
        ' After logging out, the same jid with a different password must be refused by the server.
        Find(Of TextBox)(chat, "txtPassword").Text = "outra"
        Find(Of Button)(chat, "BtnLogin").PerformClick()
        Dialogs.Pump(300)
        Assert.Equal("OnAuthError", Find(Of Label)(chat, "LblStatus").Text)

        ' Logged in again, a message received is shown once.
        Find(Of Button)(chat, "BtnLogout").PerformClick()
        Find(Of TextBox)(chat, "txtPassword").Text = "c"
        Find(Of Button)(chat, "BtnLogin").PerformClick()
        Dialogs.Pump(300)
        Assert.Equal("Logged In", Find(Of Label)(chat, "LblStatus").Text)
        outro.Send(New agsXMPP.protocol.client.Message(New agsXMPP.Jid("caixa@chat.example"), agsXMPP.protocol.client.MessageType.chat, "Chegou o cliente"))
        Dialogs.Pump(300)
        Dim texto = Find(Of TextBox)(chat, "rctext").Text
        ' IndexOf equals LastIndexOf when the text occurs at most once. The Contains check after
        ' it rules out zero occurrences (both -1), so together they show the message exactly once
        ' after the second login.
        Assert.Equal(texto.IndexOf("Chegou o cliente"), texto.LastIndexOf("Chegou o cliente"))
        Assert.Contains("Chegou o cliente", texto)
        Find(Of Button)(chat, "BtnLogout").PerformClick()
        outro.Close()
    End Sub

    <Fact>
    Public Sub SmsLeadTime_IsSaved_ReadBack_AndChanged()
        TestDb.Prepare()
        ' Emptying paramfidelis makes the first save an insert, answered with "Cadastro Inserido".
        ' The second save finds the existing row and answers "Hora alterada".
        TestDb.Query("delete from paramfidelis")
        Dim f1 = OpenFromMenu("SMSToolStripMenuItem")
        Dim tela = Opened("telasms")
        Find(Of NumericUpDown)(tela, "numhora").Value = 3
        Find(Of Button)(tela, "Button1").PerformClick()
        Dialogs.Pump(200)
        Assert.Contains("Cadastro Inserido com sucesso", Dialogs.Texts)
        ' The stored valor_horas equals the numhora value of 3.
        Assert.Equal(3D, CDec(TestDb.Query("select valor_horas from paramfidelis").Rows(0)(0)))
        tela.Close()
        ' Reopening from the same main window checks that the saved value is loaded back into
        ' numhora.
        MenuItem(Find(Of MenuStrip)(f1, "ToolStripMenuItem").Items, "SMSToolStripMenuItem").PerformClick()
        Dialogs.Pump(300)
        tela = Opened("telasms")
        Assert.Equal(3D, Find(Of NumericUpDown)(tela, "numhora").Value)
        Find(Of NumericUpDown)(tela, "numhora").Value = 2
        Find(Of Button)(tela, "Button1").PerformClick()
        Dialogs.Pump(200)
        Assert.Contains("Hora alterada", Dialogs.Texts)
        Assert.Equal(1, TestDb.Query("select valor_horas from paramfidelis where valor_horas = 2").Rows.Count)
        ' There is still a single row, so the change updated the row rather than adding one.
        Assert.Equal(1, TestDb.Query("select * from paramfidelis").Rows.Count)
        ' The main window's hora_envio follows the saved value of 2 without the window being
        ' reopened.
        Assert.Equal(2, f1.hora_envio)
        ' The SMS class keeps its message and phone as typed.
        Dim sms As New salao.Cls_sms With {.M_mensagem = "Lembrete do horário", .M_telefone = "(21) 98765-4321"}
        Assert.Equal("Lembrete do horário", sms.M_mensagem)
        Assert.Equal("(21) 98765-4321", sms.M_telefone)
    End Sub

    <Fact>
    Public Sub Timer2_SendsTheAppointmentReminderSms_AndMarksItSent_ButNotToAProfessionalWithoutMobile_NorBeforeTheLeadTime()
        TestDb.Prepare()
        TestDb.Query("insert into clientes (nome, endereco) values ('Cliente Lembrete', 'Rua das Flores 10')")
        TestDb.Query("insert into produtos (codigo, nome, ativo) values ('SMS1', 'Corte Lembrete', 'True')")
        ' OS-SMS-3 is due at 23:59, beyond the lead time; OS-SMS-4's professional is inactive.
        For Each p In {New String() {"Profissional Celular", "(21) 98765-4321", "OS-SMS-1", "00:00", "True"}, New String() {"Profissional Sem Celular", "", "OS-SMS-2", "00:00", "True"}, New String() {"Profissional Celular", "(21) 98765-4321", "OS-SMS-3", "23:59", "True"}, New String() {"Profissional Inativo", "(21) 98765-4322", "OS-SMS-4", "00:00", "False"}}
            ' Each array holds name, cel, os, hora and ativo in that order. "Profissional Celular"
            ' is inserted twice, and max(idfuncionario) links each appointment to the row just
            ' added.
            TestDb.Query("insert into profissional (nome, cel, ativo, ferias) values (@p0, @p1, @p2, 'N')", p(0), p(1), p(4))
            ' Every appointment is for today, with sms_envio 'True' and status_sms 'False', which
            ' is the state the timer looks for.
            TestDb.Query("insert into agenda (idcliente, idfuncionario, nome, hora, data1, os, sms_envio, status_sms) select (select max(id) from clientes where nome = 'Cliente Lembrete'), (select max(idfuncionario) from profissional where nome = @p0), 'Cliente Lembrete', @p2, curdate(), @p1, 'True', 'False'", p(0), p(2), p(3))
            TestDb.Query("insert into itens_pedidos (idagenda, idproduto) select (select max(idagenda) from agenda where os = @p0), (select max(idproduto) from produtos where nome = 'Corte Lembrete')", p(2))
        Next
        ' Other tests' appointments of today are left out: a bad flag in one stops the whole pass.
        TestDb.Query("update agenda set status_sms = 'True' where data1 = curdate() and ifnull(os, '') not like 'OS-SMS-%'")
        Dim f1 = OpenFromMenu(Nothing)
        ' hora_envio is set directly to 0. With that lead time, the 00:00 appointments are due and
        ' the 23:59 one is not.
        f1.hora_envio = 0
        Raise(Find(Of Timer)(f1, "Timer2"), "OnTick")
        Dialogs.Pump(500)
        Dim enviado = Received()
        ' The reminder goes out as a GET with the mobile number reduced to digits under +55. For
        ' example, "(21) 98765-4321" becomes "+5521987654321".
        Assert.Contains("GET" & vbTab & "/sistema/php/sendgcm.php" & vbTab & "recipient=+5521987654321&", enviado)
        ' In the sent text the OS is wrapped in asterisks, while the panel label below shows it
        ' without them.
        Assert.Contains("Atender OS:*OS-SMS-1*", enviado)
        Assert.Contains("Serviço:Corte Lembrete", enviado)
        Assert.DoesNotContain("OS-SMS-2", enviado)
        Assert.DoesNotContain("OS-SMS-3", enviado)
        Assert.DoesNotContain("OS-SMS-4", enviado)
        ' status_sms turns 'True' only for the appointment that was sent. OS-SMS-3 (not yet due)
        ' and OS-SMS-2 (no mobile) stay 'False'.
        Assert.Equal("False", TestDb.Query("select status_sms from agenda where os = 'OS-SMS-3'").Rows(0)(0))
        Assert.Equal("True", TestDb.Query("select status_sms from agenda where os = 'OS-SMS-1'").Rows(0)(0))
        Assert.Equal("False", TestDb.Query("select status_sms from agenda where os = 'OS-SMS-2'").Rows(0)(0))
        Assert.StartsWith("Atender OS:OS-SMS-1 Para: Cliente Lembrete", Find(Of Label)(f1, "smstext").Text)
        ' Panel9 is made visible alongside the smstext label after a send.
        Assert.True(Find(Of Panel)(f1, "Panel9").Visible)
    End Sub

    <Fact>
    Public Sub Timer2_SendsTheReminder_AfterAnAppointmentWhoseProfessionalHasNoStatus()
        TestDb.Prepare()
        TestDb.Query("insert into clientes (nome, endereco) values ('Cliente Sem Status', 'Rua 2')")
        TestDb.Query("insert into produtos (codigo, nome, ativo) values ('SMS2', 'Corte Sem Status', 'True')")
        ' The first appointment's professional has no ativo value; the second one's is 'True'.
        TestDb.Query("insert into profissional (nome, cel, ferias) values ('Profissional Sem Status', '(21) 98765-0001', 'N')")
        TestDb.Query("insert into profissional (nome, cel, ativo, ferias) values ('Profissional Com Status', '(21) 98765-0002', 'True', 'N')")
        For Each p In {New String() {"Profissional Sem Status", "OS-NULO-1"}, New String() {"Profissional Com Status", "OS-NULO-2"}}
            TestDb.Query("insert into agenda (idcliente, idfuncionario, nome, hora, data1, os, sms_envio, status_sms) select (select max(id) from clientes where nome = 'Cliente Sem Status'), (select max(idfuncionario) from profissional where nome = @p0), 'Cliente Sem Status', '00:00', curdate(), @p1, 'True', 'False'", p(0), p(1))
            TestDb.Query("insert into itens_pedidos (idagenda, idproduto) select (select max(idagenda) from agenda where os = @p0), (select max(idproduto) from produtos where nome = 'Corte Sem Status')", p(1))
        Next
        TestDb.Query("update agenda set status_sms = 'True' where data1 = curdate() and ifnull(os, '') not like 'OS-NULO-%'")
        ' The Finally block marks the OS-NULO appointments sent even when an assertion fails, so
        ' later Timer2 passes today find nothing of them pending.
        Try
            Dim f1 = OpenFromMenu(Nothing)
            f1.hora_envio = 0
            Raise(Find(Of Timer)(f1, "Timer2"), "OnTick")
            Dialogs.Pump(500)
            ' The appointment of the professional with a status is still sent, although the one
            ' before it has a NULL ativo.
            Assert.Contains("Atender OS:*OS-NULO-2*", Received())
            Assert.Equal("True", TestDb.Query("select status_sms from agenda where os = 'OS-NULO-2'").Rows(0)(0))
        Finally
            TestDb.Query("update agenda set status_sms = 'True' where os like 'OS-NULO-%'")
        End Try
    End Sub

    <Fact>
    Public Sub PushMessage_GoesToTheBackEnd_ForTheChosenProfessional_AndNeedsATitle()
        TestDb.Prepare()
        ' The professional has no cel. The deviceid row with the same name is what puts them in
        ' the combo.
        TestDb.Query("insert into profissional (nome, ferias) values ('Profissional Push', 'N')")
        TestDb.Query("insert into deviceid (nome, deviceid) values ('Profissional Push', 'aparelho-1')")
        OpenFromMenu("GoogleCLoudMessageToolStripMenuItem1")
        Dim tela = Opened("gcm")
        Dim combo = Find(Of ComboBox)(tela, "comboboxpro")
        Assert.Equal({"Todos", "Profissional Push"}, combo.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray())
        Find(Of TextBox)(tela, "msgnotsimples").Text = "Reunião amanhã"
        ' With a message but no title, the send is refused with a dialog and nothing reaches the
        ' back end.
        Find(Of Button)(tela, "Button1").PerformClick()
        Dialogs.Pump(200)
        Assert.Contains("Você tem que inserir um Título para a mensagem", Dialogs.Texts)
        Assert.DoesNotContain("Reunião amanhã", Received())

        Find(Of TextBox)(tela, "titulonotsim").Text = "Aviso: equipe"
        combo.Text = "Profissional Push"
        Find(Of Button)(tela, "Button1").PerformClick()
        Dialogs.Pump(300)
        Assert.Contains("MENSAGEM ENVIADA COM SUCESSO", Dialogs.Texts)
        ' Decoded, the POST body shows the title's colon sent as a space: "Aviso: equipe" arrives
        ' as "Aviso  equipe", with two spaces.
        Assert.Contains("POST" & vbTab & "/sistema/php/sendgcm.php" & vbTab & vbTab & "titulo=Aviso  equipe&mensagem=Reunião amanhã&id=-1&count=18&tipo=SimpleNotification&profissional=Profissional Push&color=#000000&icone=", Received())
        ' After a successful send the title box is emptied, which is why it is filled again below.
        Assert.Equal("", Find(Of TextBox)(tela, "titulonotsim").Text)

        ' An & and a + of the text reach the back end as typed.
        Find(Of TextBox)(tela, "titulonotsim").Text = "Aviso"
        Find(Of TextBox)(tela, "msgnotsimples").Text = "Corte & barba + 10%"
        Find(Of Button)(tela, "Button1").PerformClick()
        Dialogs.Pump(300)
        ' The raw log is read here so the encoding stays visible, with only %20 turned back into
        ' spaces. The & becomes %26, + becomes %2B and % becomes %25, so they arrive as data
        ' rather than as separators.
        Assert.Contains("&mensagem=Corte %26 barba %2B 10%25&id=", File.ReadAllText(WebLog).Replace("%20", " "))
    End Sub

    <Fact>
    Public Sub LogOfMessagesToClients_ListsTheSendsOfTheChosenDays_ForAUserWithConsultas()
        TestDb.Prepare()
        ' One log entry is dated today and one 40 days ago. Only today's falls within the
        ' seven-day range chosen below.
        TestDb.Query("insert into logeventoenvio (tp, vl, os, idagenda, barra, tempo, manipulador) values ('SMS', 'Lembrete de hoje', '501', 1, 'b1', curdate(), 'admin'), ('SMS', 'Lembrete antigo', '502', 2, 'b2', date_sub(curdate(), interval 40 day), 'admin')")
        OpenFromMenu("LOGDEENVIOSACLIENTESToolStripMenuItem")
        Dim tela = Opened("log_disparo_clientes")
        Find(Of DateTimePicker)(tela, "datainicial").Value = Today.AddDays(-7)
        Find(Of DateTimePicker)(tela, "datafinal").Value = Today
        Find(Of CheckBox)(tela, "ckativo").Checked = True
        Find(Of Button)(tela, "Button1").PerformClick()
        Dialogs.Pump(200)
        Dim linhas = CType(Find(Of DataGridView)(tela, "grademovimento").DataSource, DataTable)
        ' The grid's table names the vl text "Valor", and its first column is headed "Tipo".
        Assert.Equal({"Lembrete de hoje"}, linhas.Rows.Cast(Of DataRow)().Select(Function(r) r("Valor").ToString()).ToArray())
        Assert.Equal("Tipo", Find(Of DataGridView)(tela, "grademovimento").Columns(0).HeaderText)
        ' Calling Dispose mid-test closes the forms, so the second login starts from the login
        ' window.
        Dispose()

        ' The user is added only if missing, so repeated runs on the same database do not insert
        ' it twice. Consultas ('0') is the only permission withheld.
        If TestDb.Query("select id from usuario where usuario = 'sem consultas'").Rows.Count = 0 Then
            TestDb.Query("INSERT INTO usuario (usuario, senha, agendamento, financeiro, cadastro, permissoes, despesas, contas, finalagenda, caixa, consultas, cancela, consulta, fidelidade) values ('sem consultas', 'x', '1', '1', '1', '1', '1', '1', '1', '1', '0', '1', '1', '1')")
        End If
        OpenFromMenu("LOGDEENVIOSACLIENTESToolStripMenuItem", "sem consultas", "x")
        Assert.Contains("Esta funcionalidade precisa ter liberação para acesso a Consultas", Dialogs.Texts)
        ' The refusal leaves the log window unopened.
        Assert.Null(Opened("log_disparo_clientes"))
    End Sub
End Class
