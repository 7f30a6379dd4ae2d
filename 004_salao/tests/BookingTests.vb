''' <summary>
''' Booking and service orders: booking an OS (marcacao), reserving a time, consulting the OSs
''' (consultaos, detalhesos, the OS editor ordemservicoe with its history, photos, attachment, PDF
''' and QR code, evolution sheets), cancelling (cancelaos, cancelamento), the OS cleaner (correcaoos),
''' the closing date of an earlier appointment (selecionadata) and the patient record with its
''' quotes (priconsulta, marcacaorcamento, orcamento, admorcamento), driven through the program's
''' own forms on the test database after logging in as admin.
''' </summary>
Public Class BookingTests
    Implements IDisposable

    ''' <summary>A control of the form by name, late bound.</summary>
    Private Shared Function Ctl(f As Form, name As String) As Object
        ' Looks the control up by name and returns it as Object, so callers can set properties
        ' such as Text, Value, Checked or SelectedIndex that only some control types have, through
        ' late binding.
        Return Find(Of Control)(f, name)
    End Function

    ''' <summary>
    ''' Returns the first open form of type T, or Nothing when none is open. Tests rely on the
    ''' Nothing case to prove that a screen has closed.
    ''' </summary>
    Private Shared Function Opened(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    Private Shared Sub Click(c As Control)
        ' The protected OnClick is reached by reflection. Invoking the base method dispatches
        ' virtually, so a Button's own override runs. Unlike PerformClick, this also works for a
        ' PictureBox, which the login and cancel screens use as their button. Because every click
        ' is followed by Dialogs.Pump(100), callers only pump again when a step needs a longer
        ' wait.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        Dialogs.Pump(100)
    End Sub

    Private Shared Sub LostFocus(c As Control)
        ' Raises the control's LostFocus handlers without moving focus anywhere. Nothing is pumped
        ' afterwards, so any work those handlers start must finish synchronously.
        GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Opens a screen the way the main window does: its menu item or shortcut button.</summary>
    Private Shared Function Abre(Of T As Form)(item As String) As T
        ' Every screen is opened from the main window. Login must therefore have run first, or
        ' main is Nothing and the lookup below fails.
        Dim main = Opened(Of salao.Form1)()
        Dim c = Find(Of Object)(main, item)
        ' Menu entries are ToolStripItems, not Controls, so they go through PerformClick. Shortcut
        ' buttons go through the reflective Click. Find is asked for Object so that both kinds can
        ' be returned.
        If TypeOf c Is ToolStripItem Then CType(c, ToolStripItem).PerformClick() Else Click(CType(c, Control))
        Dialogs.Pump(200)
        ' The screen is looked up only after the 200 ms pump. If the item opened nothing, or
        ' opened another type, the caller receives Nothing.
        Return Opened(Of T)()
    End Function

    ''' <summary>Logs in as admin through Form2, as the start command does, and loads the main window's tables.</summary>
    Private Shared Sub Login()
        ' Runs before every test, so each test starts from the prepared database whether or not
        ' the main window is already open.
        TestDb.Prepare()
        Dialogs.Watch()
        ' Form1 survives Dispose, so the Form2 login runs only in the first test of the process.
        ' Later tests reuse the open main window.
        If Opened(Of salao.Form1)() Is Nothing Then
            Dim f2 As New salao.Form2()
            f2.Show()
            Dialogs.Pump(100)
            Find(Of TextBox)(f2, "txtnome").Text = "admin"
            Find(Of TextBox)(f2, "txtsenha").Text = "admin"
            ' picaviso is the login screen's confirm button. The 500 ms pump afterwards gives the
            ' main window time to open before it is looked up.
            Click(Find(Of PictureBox)(f2, "picaviso"))
            Dialogs.Pump(500)
        End If
        ' If the login above failed, main is Nothing and the next call throws, which stops the
        ' test at its setup.
        Dim main = Opened(Of salao.Form1)()
        ' These loads are repeated on every test, because the main window may have been opened
        ' against an earlier state of the database.
        main.carregavarprofissional()
        main.carregavarcliente()
        main.carregavarservico()
        ' The captured messages are cleared here, so that a test's assertions see only the
        ' messages raised by its own steps. The test that compares the whole list with exactly two
        ' refusals depends on this.
        Dialogs.Texts.Clear()
    End Sub

    ''' <summary>CONSULTA (priconsulta) opened on the client of Cadastros.</summary>
    Private Shared Function Ficha(ids As Integer(), nome As String) As salao.priconsulta
        ' Only the client's id and name are filled in afterwards. No event handler is raised, so
        ' whatever the screen loads on its own comes from these two fields as later clicks read
        ' them.
        Dim p = Abre(Of salao.priconsulta)("CONSULTAToolStripMenuItem")
        Ctl(p, "txtidcliente").Text = ids(0).ToString
        Ctl(p, "txtnome").Text = nome
        Return p
    End Function

    ''' <summary>A client, a professional and a service (codigo '02') of 80.00; returns their ids.</summary>
    Private Shared Function Cadastros(nome As String) As Integer()
        ' The client gets novo='S' and a full address. The marcacao test reads the bairro CENTRO
        ' back in the OS editor.
        TestDb.Query("insert into clientes (nome, endereco, cidade, estado, bairro, novo) values (@p0, 'RUA A 1', 'SAO PAULO', 'SP', 'CENTRO', 'S')", nome)
        TestDb.Query("insert into profissional (nome, ferias, ativo, segunda, terca, quarta, quinta, sexta, sabado, domingo) values (@p0, 'N', 'True', 'S', 'S', 'S', 'S', 'S', 'S', 'S')", "Prof " & nome)
        ' codigo '02' is what makes a booking of this service open its OS in the editor. The price
        ' 80 and duration '00:30' are the figures the price and hour assertions are built on.
        TestDb.Query("insert into produtos (codigo, nome, preco, qtdatu, duracao, sessao, gift, aditivos, pacote, ativo) values ('02', @p0, 80, 100, '00:30', 'False', 'False', 'False', 'False', 'True')", "Servico " & nome)
        ' Reloaded after the insert, so the main window's service data include the product just
        ' created.
        Opened(Of salao.Form1)().carregavarservico()
        ' Returns {client id, professional id, product id}, in the order callers index them as
        ' ids(0), ids(1) and ids(2). Each max() is read right after its insert, so it assumes ids
        ' only grow and nothing else inserts in between. The Object cells are converted to Integer
        ' by late binding.
        Return {TestDb.Query("select max(id) from clientes").Rows(0)(0), TestDb.Query("select max(idfuncionario) from profissional").Rows(0)(0), TestDb.Query("select max(idproduto) from produtos").Rows(0)(0)}
    End Function

    ''' <summary>An OS of today as marcacao writes it: agenda, its item and the ordemservico row.</summary>
    Private Shared Function OS(nome As String, numos As String) As Integer
        Dim ids = Cadastros(nome)
        ' The agenda row carries the OS number in os, operadora 'OPER' and company 'EMPRESA X'.
        ' Later tests find the order by exactly these values in consultaos and in the editor.
        TestDb.Query("insert into agenda (idcliente, idfuncionario, nome, hora, data1, os, operadora, produto, orcamento) values (@p0, @p1, @p2, '10:00', curdate(), @p3, 'OPER', 'EMPRESA X', 'N')", ids(0), ids(1), nome, numos)
        Dim id As Integer = TestDb.Query("select max(idagenda) from agenda").Rows(0)(0)
        ' relacao_caixa is set to the row's own id. The consultaos test later nulls it to check
        ' that an order with no caixa group is still counted.
        TestDb.Query("update agenda set relacao_caixa=idagenda where idagenda=@p0", id)
        ' One finished item at 80 × 1. This gives the 80.00 that consultaos shows and that the
        ' lote billing sums.
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, tipo, subtotal, finalizado, dn) values (@p0, @p1, 80, 1, 'M', 80, 'S', 'N')", id, ids(2))
        ' barra '0' and recebido 'False'. The PDF file name OS-D1-0 and the "not received" filters
        ' both follow from these two values.
        TestDb.Query("insert into ordemservico (idagenda, numos, barra, recebido, data) values (@p0, @p1, '0', 'False', curdate())", id, numos)
        TestDb.Query("insert into logevento (data, hora, cliente, idagendamento, cancelado) values (curdate(), '10:00', @p0, @p1, 'False')", nome, id)
        ' Returns the agenda id. Callers key their later updates and inserts (caixa, latitude,
        ' inicioatendimento) on it.
        Return id
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Every form except the main window is closed, so the next test's Opened(Of T) finds a
        ' fresh screen and Login can skip Form2. ToList takes a copy because closing forms changes
        ' OpenForms while the loop runs.
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Name <> "Form1").ToList()
            Try
                ' A marcacao's booked rows are removed from its grid before it is closed, so it
                ' closes with an empty list.
                If TypeOf f Is salao.marcacao Then Find(Of DataGridView)(f, "dgdgrade").Rows.Clear()
                ' A form that throws while closing is skipped by the empty Catch, so the remaining
                ' forms still close.
                f.Close()
            Catch
            End Try
        Next
        Dialogs.Pump(100)
    End Sub

    <Fact>
    Public Sub Marcacao_GerarOS_BooksTheAppointment_AndWritesItsOS()
        ' As the program is joined at the start: login, then the main window's AGENDAMENTO button,
        ' with no other screen (the agenda among them) opened first.
        Login()
        Dim ids = Cadastros("Cliente Marcacao")
        Dim f = Abre(Of salao.marcacao)("Button5")
        Ctl(f, "txtcliente").Text = ids(0).ToString
        ' The LostFocus handler is called directly with a Nothing sender. It loads the client
        ' typed above, and its result can be checked right away.
        f.txtcliente_LostFocus1(Nothing, EventArgs.Empty)
        ' The client's address shows, to open on the map, while nothing is booked.
        Assert.True(CBool(Ctl(f, "lbendereco").Visible))
        ' Booked for tomorrow. The horaagenda assertions further down expect Date.Today.AddDays(1)
        ' as data1.
        Ctl(f, "dataescolha").Value = Date.Today.AddDays(1)
        Ctl(f, "hora").Text = "10"
        Ctl(f, "minuto").Text = "00"
        Ctl(f, "txtfuncionario").Text = ids(1).ToString
        Ctl(f, "lblfuncionario").Text = "Prof Cliente Marcacao"
        Ctl(f, "txtdesc").Text = ids(2).ToString
        ' Loads service ids(2) into the booking, as leaving the field does.
        f.txtdesc_LostFocus(Nothing, EventArgs.Empty)
        Ctl(f, "cbempresa").Text = "EMPRESA NOVA"
        ' A company that is not on the list goes through the combo's LostFocus. The empresa table
        ' is later expected to hold exactly one row for it.
        LostFocus(Ctl(f, "cbempresa"))
        Ctl(f, "cboperadoras").Text = "OPER"
        ' The number is read before btnok, as the form proposes it. The queries below find the
        ' order by this value.
        Dim numos As String = Ctl(f, "txtnumos").Text
        Click(Ctl(f, "btnok"))
        Dialogs.Pump(300)

        ' Joins the OS to its agenda row. This proves that one appointment, and only one, was
        ' written under the number shown.
        Dim os = TestDb.Query("select agenda.idcliente, agenda.idfuncionario, agenda.produto, agenda.operadora from ordemservico inner join agenda on agenda.idagenda=ordemservico.idagenda where ordemservico.numos=@p0", numos)
        Assert.Equal(1, os.Rows.Count)
        Assert.Equal(ids(0), CInt(os.Rows(0)("idcliente")))
        Assert.Equal(ids(1), CInt(os.Rows(0)("idfuncionario")))
        Assert.Equal("EMPRESA NOVA", os.Rows(0)("produto"))
        ' A company typed in that was not on the list is stored with the OS.
        Assert.Equal(1, TestDb.Query("select * from empresa where empresa='EMPRESA NOVA'").Rows.Count)
        Assert.Equal(1, Ctl(f, "dgdgrade").Rows.Count)
        ' A service (codigo 02) opens its OS in the editor.
        Assert.Equal(numos, Ctl(Opened(Of salao.ordemservicoe)(), "txtnumos").Text)
        ' Its QR code (a JPEG) is stored with the OS and printed with it from the editor.
        Dim qr = CType(TestDb.Query("select qrcod from ordemservico where numos=@p0", numos).Rows(0)(0), Byte())
        ' JPEG data always starts with the bytes FF D8. Comparing the first two bytes proves that
        ' an image of that format was stored, without decoding it.
        Assert.Equal({&HFF, &HD8}, qr.Take(2).Select(Function(b) CInt(b)))
        ' The editor has the client's address from its row; state and city are picked from the
        ' lists a fresh install ships. Its Gravar stores the OS and the address, and finishes the
        ' booking, which writes the booked services that the editor's print reads.
        Dim ed = Opened(Of salao.ordemservicoe)()
        Assert.Equal("CENTRO", Ctl(ed, "txtbairro").Text)
        ' IndexOf returns -1 when the install's list lacks "RJ", and SelectedIndex -1 clears the
        ' selection. The later state assertion would then fail instead of storing another state.
        Ctl(ed, "txtuf").SelectedIndex = Ctl(ed, "txtuf").Items.IndexOf("RJ")
        ' The city list is filled from the chosen state, so the state is selected first.
        Ctl(ed, "txtcidade").SelectedIndex = Ctl(ed, "txtcidade").Items.IndexOf("Cabo Frio")
        Ctl(ed, "txtdex").Text = "NAO LIGA"
        Ctl(ed, "txtpec").Text = "NENHUMA"
        Click(Ctl(ed, "btngrava"))
        ' Reads the field that Gravar wrote from txtdex.
        Assert.Equal("NAO LIGA", TestDb.Query("select dex from ordemservico where numos=@p0", numos).Rows(0)(0))
        Dim cli = TestDb.Query("select estado, cidade, bairro from clientes where id=@p0", ids(0)).Rows(0)
        ' The bairro stays CENTRO from the client row, while state and city take the values picked
        ' in the editor.
        Assert.Equal(New Object() {"RJ", "Cabo Frio", "CENTRO"}, cli.ItemArray)
        ' Exactly one booked service is written for this OS. The editor's print reads it.
        Assert.Equal(1, TestDb.Query("select * from itens_pedidos inner join agenda on agenda.idagenda=itens_pedidos.idagenda where agenda.os=@p0", numos).Rows.Count)
        ' The agenda of one professional reads horaagenda: the booking keeps its hours, once, for the service's 30 minutes.
        Dim horas = TestDb.Query("select horaagenda.idfuncionario, horaagenda.data1, horaagenda.hora from horaagenda inner join agenda on agenda.idagenda=horaagenda.idagenda where agenda.os=@p0 order by hora", numos).Rows.Cast(Of DataRow)()
        ' For the 30-minute service starting at 10:00 there are exactly four rows, 10:00, 10:10,
        ' 10:20 and 10:29, sorted by hora. A second write of the same booking would add rows and
        ' fail this count.
        Assert.Equal({"10:00:00", "10:10:00", "10:20:00", "10:29:00"}, horas.Select(Function(x) x(2).ToString()))
        ' Every hour row belongs to the chosen professional and to tomorrow.
        Assert.All(horas, Sub(x) Assert.Equal({ids(1), Date.Today.AddDays(1)}, {CInt(x(0)), CDate(x(1))}))
        ' The editor is reopened through consultaos, as a user would, and its Button1 prints.
        Click(Ctl(Editor(numos), "Button1"))
        ' The report viewer is expected to hold a DataGridView child. Its DataSource table is what
        ' the print was given.
        Dim viewer = Find(Of Control)(Opened(Of salao.frmimp)(), "CrystalReportViewer1").Controls.OfType(Of DataGridView)().First()
        ' The bytes printed are the same bytes stored in qrcod, so the print uses the QR code of
        ' this order.
        Assert.Equal(qr, CType(viewer.DataSource, DataTable).Rows(0)("qrcod"))
    End Sub

    <Fact>
    Public Sub Marcacao_ComplementoDeOS_StoresASecondServiceUnderTheSameNumber()
        Login()
        ' OS() leaves an order OS-C1 with barra '0' and one item. The complement must reuse that
        ' number.
        Dim id = OS("Cliente Complemento", "OS-C1")
        Dim a = TestDb.Query("select agenda.idcliente, agenda.idfuncionario, itens_pedidos.idproduto from agenda inner join itens_pedidos on itens_pedidos.idagenda=agenda.idagenda where agenda.idagenda=@p0", id).Rows(0)
        Dim f = Abre(Of salao.marcacao)("Button5")
        Ctl(f, "txtcliente").Text = a(0).ToString
        f.txtcliente_LostFocus1(Nothing, EventArgs.Empty)
        Ctl(f, "dataescolha").Value = Date.Today.AddDays(1)
        Ctl(f, "hora").Text = "11"
        Ctl(f, "minuto").Text = "00"
        Ctl(f, "txtfuncionario").Text = a(1).ToString
        Ctl(f, "lblfuncionario").Text = "Prof Cliente Complemento"
        Ctl(f, "txtdesc").Text = a(2).ToString
        f.txtdesc_LostFocus(Nothing, EventArgs.Empty)
        Ctl(f, "cbempresa").Text = "EMPRESA X"
        Ctl(f, "cboperadoras").Text = "OPER"
        ' The number and barra of an OS on file: Yes to the complement, then another barra.
        Ctl(f, "txtnumos").Text = "OS-C1"
        ' The same number and barra as the existing order trigger the COMPLEMENTO DE OS question.
        Ctl(f, "barra").Text = "0"
        ' The question is answered Yes. The test then sets barra 1, which stores the complement
        ' under the same number on the second click.
        Dialogs.AnswerYes(Sub() Click(Ctl(f, "btnok")))
        Assert.Contains(Dialogs.Texts, Function(t) t.Contains("COMPLEMENTO DE OS"))
        Ctl(f, "barra").Text = "1"
        Click(Ctl(f, "btnok"))
        ' The grid's row of the complement holds the appointment just stored.
        Assert.Equal(CInt(TestDb.Query("select max(idagenda) from agenda where os='OS-C1'").Rows(0)(0)), CInt(Ctl(f, "dgdgrade").Rows(0).Cells(10).Value))
        ' The complement's editor comes up with defeito and peças empty; Gravar saves it so.
        Dim ed = Opened(Of salao.ordemservicoe)()
        Click(Ctl(ed, "btngrava"))
        ' The complement's ordemservico row is found by number and barra '1', and it carries the
        ' operadora typed in.
        Assert.Equal("OPER", TestDb.Query("select operadora from ordemservico where numos='OS-C1' and barra='1'").Rows(0)(0))
        ' COUNT(*) comes back as a 64-bit value from MySQL, hence 2L. The count is one item from
        ' OS() and one from the complement.
        Assert.Equal(2L, TestDb.Query("select count(*) from itens_pedidos inner join agenda on agenda.idagenda=itens_pedidos.idagenda where agenda.os='OS-C1'").Rows(0)(0))
        ' The complement keeps its own hours, as a first booking does.
        Dim horas = TestDb.Query("select horaagenda.hora from horaagenda inner join agenda on agenda.idagenda=horaagenda.idagenda where agenda.os='OS-C1' order by hora").Rows.Cast(Of DataRow)()
        ' The complement's own four hour rows start at its 11:00, in the same pattern as a first
        ' booking.
        Assert.Equal({"11:00:00", "11:10:00", "11:20:00", "11:29:00"}, horas.Select(Function(x) x(0).ToString()))
    End Sub

    <Fact>
    Public Sub Marcacao_GerarOS_WithoutClient_IsRefused()
        Login()
        Dim f = Abre(Of salao.marcacao)("ToolStripMenuItem3")
        ' The count is kept as an Object. Equals then compares it with the later count of the same
        ' type.
        Dim antes = TestDb.Query("select count(*) from agenda").Rows(0)(0)
        Click(Ctl(f, "btnok"))
        ' With no client chosen, the refusal message is raised and no agenda row is added.
        Assert.Contains("SELECIONE O CLIENTE", Dialogs.Texts)
        Assert.Equal(antes, TestDb.Query("select count(*) from agenda").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Marcacao_Importar_FillsTheNewClientPanel_AndRefusesAnEmptyText()
        Login()
        Dim f = Abre(Of salao.marcacao)("ToolStripMenuItem3")
        ' Button7 opens the import panel, Panel1.
        Click(Ctl(f, "Button7"))
        ' Processing an empty text is refused and the panel stays visible.
        Click(Ctl(f, "btnprocessa"))
        Assert.Contains("Cole no campo o texto a importar", Dialogs.Texts)
        Assert.True(CBool(Ctl(f, "Panel1").Visible))
        ' Lines in "FIELD: value" form. ESTADO gives the full state name and CIDADE an upper-case
        ' city.
        Ctl(f, "txtimport").Text = String.Join(vbCrLf, "CLIENTE: Cliente Importado", "TELEFONE: 11988882222", "ENDERECO: RUA B 2", "BAIRRO: CENTRO", "ESTADO: SAO PAULO", "CIDADE: CAMPINAS", "SERVICO: TROCA DE CHUVEIRO")
        Click(Ctl(f, "btnprocessa"))
        Assert.False(CBool(Ctl(f, "Panel1").Visible))
        Assert.True(CBool(Ctl(f, "fundonew").Visible))
        ' The full state name becomes the code "SP", and CAMPINAS becomes "Campinas" as the city
        ' list spells it. Every other value lands unchanged in its field of the new-client panel,
        ' fundonew.
        Assert.Equal({"Cliente Importado", "11988882222", "RUA B 2", "CENTRO", "SP", "Campinas", "TROCA DE CHUVEIRO"},
                     {"txtnome", "txtfone", "txtenderecooutros", "txtbairrooutros", "txtuf", "txtcidade", "txtdescricaooutros"}.Select(Function(c) CStr(Ctl(f, c).Text)))
    End Sub

    <Fact>
    Public Sub Marcacao_OtherServiceSearch_HandsThePickBackIntoItsCode()
        Login()
        Dim ids = Cadastros("Cliente Outros")
        Dim f = Abre(Of salao.marcacao)("ToolStripMenuItem3")
        ' btnnovo switches to the new-client entry, where the other-service search (Button11)
        ' lives.
        Click(Ctl(f, "btnnovo"))
        Ctl(f, "txtnome").Text = "Cliente Outros"
        Ctl(f, "idprofioutros").Text = ids(1).ToString
        Click(Ctl(f, "Button11"))
        Dim pesquisa = Opened(Of salao.frmpesquisaproduto)()
        Ctl(pesquisa, "TxtCampo").Text = "Servico Cliente Outros"
        Dim grade As DataGridView = Ctl(pesquisa, "DgdGrade")
        grade.CurrentCell = grade.Rows(0).Cells(1)
        ' The current cell and the event arguments both name row 0, column 1, so the handler finds
        ' the same product whichever of the two it reads.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grade, {New DataGridViewCellEventArgs(1, 0)})
        Dialogs.Pump(200)
        ' The pick comes back as the product's id and name, and the search window closes.
        Assert.Equal(ids(2).ToString, Ctl(f, "idservoutros").Text)
        Assert.Equal("Servico Cliente Outros", Ctl(f, "txtservicooutros").Text)
        Assert.Null(Opened(Of salao.frmpesquisaproduto)())
    End Sub

    <Fact>
    Public Sub Marcacao_Reserva_StoresATimeWithoutClient_AndCancelaGoesBack()
        Login()
        Dim ids = Cadastros("Cliente Reserva")
        Dim f = Abre(Of salao.marcacao)("ToolStripMenuItem3")
        Ctl(f, "btnreserva").Visible = True
        Click(Ctl(f, "btnreserva"))
        ' Reserve mode swaps the buttons: btngravares is shown and btnok is hidden.
        Assert.True(CBool(Ctl(f, "btngravares").Visible))
        Assert.False(CBool(Ctl(f, "btnok").Visible))
        ' On the screen RESERVAR stands above the white background of the reserve mode (fundoplus).
        Dialogs.Pump(300)
        Dim b As Control = Ctl(f, "btngravares")
        Using tela As New Bitmap(1, 1)
            ' One pixel is copied from the screen, at the middle of btngravares and 3 pixels below
            ' its top. If that pixel is not white, the button is painted above the white
            ' fundoplus.
            Graphics.FromImage(tela).CopyFromScreen(b.PointToScreen(New Point(b.Width \ 2, 3)), Point.Empty, New Size(1, 1))
            Assert.NotEqual(Color.White.ToArgb(), tela.GetPixel(0, 0).ToArgb())
        End Using
        ' Cancelling the reserve mode restores the normal buttons.
        Click(Ctl(f, "btnreservacancela"))
        Assert.False(CBool(Ctl(f, "btngravares").Visible))
        Assert.True(CBool(Ctl(f, "btnok").Visible))

        Click(Ctl(f, "btnreserva"))
        Ctl(f, "dataescolha").Value = Date.Today.AddDays(1)
        Ctl(f, "hora").Text = "15"
        Ctl(f, "minuto").Text = "00"
        Ctl(f, "txtfuncionario").Text = ids(1).ToString
        ' A reserve needs no client or service. The duration is typed here as "01:00".
        Ctl(f, "cbduracao").Text = "01:00"
        Click(Ctl(f, "btngravares"))
        Dim reserva = TestDb.Query("select nome, idcliente from agenda where idfuncionario=@p0", ids(1))
        Assert.Equal(1, reserva.Rows.Count)
        ' The reserve's agenda row has idcliente 0. It is found only by the professional, who has
        ' no other booking.
        Assert.Equal(0, CInt(reserva.Rows(0)("idcliente")))
        Assert.True(CBool(Ctl(f, "btnok").Visible))
    End Sub

    <Fact>
    Public Sub Consultaos_ListsTheOrders_FindsByNumber_AndShowsTheirDetails()
        Login()
        Dim id = OS("Cliente Consulta", "OS-B1")
        Dim f = Abre(Of salao.consultaos)("Button10")
        ' ckgeral is cleared before listing, so the order appears as its own row in the grid.
        Ctl(f, "ckgeral").Checked = False
        Click(Ctl(f, "Button1"))
        ' The row is matched on cell 23, the OS number column. The client name is expected in cell
        ' 31, and column 46 is headed "Enc.".
        Dim linhas = Find(Of DataGridView)(f, "gradeos").Rows.Cast(Of DataGridViewRow)().Where(Function(r) CStr(r.Cells(23).Value) = "OS-B1").ToList()
        Assert.Single(linhas)
        Assert.Equal("Cliente Consulta", linhas(0).Cells(31).Value)
        Assert.Equal("Enc.", Ctl(f, "gradeos").Columns(46).HeaderText)

        Ctl(f, "TextBox1").Text = "OS-B1"
        Click(Ctl(f, "Button3"))
        ' Button3 searches by the number in TextBox1, leaving only OS-B1.
        Assert.Equal(1, Ctl(f, "gradeos").Rows.Count)
        ' The grid's width is shared among the columns shown, so each can be read.
        Assert.All(CType(Ctl(f, "gradeos"), DataGridView).Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible), Sub(c) Assert.InRange(c.Width, 60, 2000))
        ' The one service of 80.00, with no discount.
        Assert.Equal(Format(80D, "R$ 0.00"), Ctl(f, "vis11").Text)
        Assert.Equal(Format(80D, "R$ 0.00"), Ctl(f, "txtvalor").Text)
        ' Booked and not yet closed, the order has no caixa group (marcacao leaves it null): it counts all the same.
        TestDb.Query("update agenda set relacao_caixa=null where idagenda=@p0", id)
        Click(Ctl(f, "Button3"))
        Assert.Equal(Format(80D, "R$ 0.00"), Ctl(f, "vis11").Text)
        Ctl(f, "TextBox1").Text = "NAO EXISTE"
        Click(Ctl(f, "Button3"))
        ' An unknown number leaves the grid empty rather than keeping the previous result.
        Assert.Equal(0, Ctl(f, "gradeos").Rows.Count)

        ' Received orders only: this one is not received yet.
        Ctl(f, "rbrecebidas").Checked = True
        Ctl(f, "TextBox1").Text = "OS-B1"
        Click(Ctl(f, "Button3"))
        ' OS() writes recebido 'False', so the received filter hides the order and the
        ' not-received filter shows it again.
        Assert.Equal(0, Ctl(f, "gradeos").Rows.Count)
        Ctl(f, "rbnaorecebidas").Checked = True
        Click(Ctl(f, "Button3"))
        Assert.Equal(1, Ctl(f, "gradeos").Rows.Count)

        ' Mono paints the shown columns over the whole grid (Fill); their widths say so too, or a click's
        ' hit test would name another column than the one under the pointer.
        Assert.True(Ctl(f, "gradeos").Columns(28).Width > Ctl(f, "gradeos").Width \ 10)
        ' A double-click on the Empresa column opens the order's details with its service.
        Ctl(f, "gradeos").CurrentCell = Ctl(f, "gradeos").Rows(0).Cells(28)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ctl(f, "gradeos"), {New DataGridViewCellEventArgs(28, 0)})
        Dialogs.Pump(200)
        Dim d = Opened(Of salao.detalhesos)()
        Assert.NotNull(d)
        Assert.Equal("Servico Cliente Consulta", Ctl(d, "gradeitens").Rows(0).Cells("Servico").Value)
    End Sub

    <Fact>
    Public Sub Consultaos_OSNumberTypedOverWithoutSuffix_IsShownAsTyped()
        Login()
        OS("Cliente Barra", "OS-S1")
        Dim f = Abre(Of salao.consultaos)("Button10")
        Ctl(f, "TextBox1").Text = "OS-S1"
        Click(Ctl(f, "Button3"))
        Dim grade As DataGridView = Ctl(f, "gradeos")
        ' Cell 27 shows the stored number until it is edited.
        Assert.Equal("OS-S1", grade.Rows(0).Cells(27).FormattedValue)
        grade.CurrentCell = grade.Rows(0).Cells(27)
        grade.BeginEdit(False)
        ' The text is typed into the grid's editing control and committed with EndEdit. The cell
        ' must then show "OS-S2" exactly as typed, with no suffix added.
        grade.EditingControl.Text = "OS-S2"
        grade.EndEdit()
        Assert.Equal("OS-S2", grade.Rows(0).Cells(27).FormattedValue)
    End Sub

    <Fact>
    Public Sub Consultaos_DoubleClick_OpensTheOSEditor_WhichPrintsTheOS()
        Login()
        OS("Cliente Editor", "OS-E1")
        Dim f = Abre(Of salao.consultaos)("Button10")
        Ctl(f, "TextBox1").Text = "OS-E1"
        Click(Ctl(f, "Button3"))
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ctl(f, "gradeos"), {New DataGridViewCellEventArgs(27, 0)})
        Dialogs.Pump(300)
        Dim editor = Opened(Of salao.ordemservicoe)()
        Assert.NotNull(editor)
        ' The double-click on column 27 loads this order's number and company into the editor.
        Assert.Equal("OS-E1", Ctl(editor, "txtnumos").Text)
        Assert.Equal("EMPRESA X", Ctl(editor, "txtproduto").Text)
        Click(Ctl(editor, "Button1"))
        ' Printing from the editor opens frmimp.
        Assert.NotNull(Opened(Of salao.frmimp)())
    End Sub

    <Fact>
    Public Sub Consultaos_Canceladas_DoubleClick_ShowsTheCancelledOSInTheEditor()
        Login()
        Dim id = OS("Cliente Cancelada", "OS-K1")
        ' Cancelled in the comanda: the appointment goes, its OS keeps the client and the log says cancelled.
        TestDb.Query("update ordemservico set idcliente=(select idcliente from agenda where idagenda=@p0), produto='EMPRESA X', equipamento='TV', marcamodelo='LG' where idagenda=@p0", id)
        TestDb.Query("delete from agenda where idagenda=@p0", id)
        TestDb.Query("update logevento set cancelado='True' where idagendamento=@p0", id)
        ' Passing rbcanceladas to Editor ticks that filter before the search, so the cancelled
        ' order is listed at all.
        Dim ed = Editor("OS-K1", "rbcanceladas")
        ' The client name comes back in upper case. pictotal is expected to read "0 / 20" for an
        ' order with no photos.
        Assert.Equal({"CLIENTE CANCELADA", "EMPRESA X", "TV", "LG", "0 / 20"}, {"txtcli", "txtproduto", "txtequipamento", "txtmarcamodelo", "pictotal"}.Select(Function(n) CStr(Ctl(ed, n).Text)))
    End Sub

    <Fact>
    Public Sub Consultaos_Data1_OpensTheEvolutionSheets_WhereANewSheetIsStored()
        Login()
        OS("Cliente Ficha", "OS-H1")
        Dim f = Abre(Of salao.consultaos)("Button10")
        Ctl(f, "TextBox1").Text = "OS-H1"
        Click(Ctl(f, "Button3"))
        ' Column 29 is the date column, Data1. With no sheet stored for OS-H1, it opens
        ' marcacaoficha directly.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ctl(f, "gradeos"), {New DataGridViewCellEventArgs(29, 0)})
        Dialogs.Pump(300)
        ' With no sheet for the OS yet, the new-sheet entry opens at once.
        Dim m = Opened(Of salao.marcacaoficha)()
        Assert.NotNull(m)
        Ctl(m, "txtnomeevolucao").Text = "FICHA UM"
        Click(Ctl(m, "btnfinaliza"))
        ' btnfinaliza writes the sheet under the OS number with its evolution name, and the
        ' fichaestetica grid then lists one row.
        Dim ficha = TestDb.Query("select nomeevolucao, nomepaciente from evolucaoestetica where numos='OS-H1'")
        Assert.Equal(1, ficha.Rows.Count)
        Assert.Equal("FICHA UM", ficha.Rows(0)("nomeevolucao"))
        Assert.Equal(1, Ctl(Opened(Of salao.fichaestetica)(), "gradealemao").Rows.Count)
    End Sub

    <Fact>
    Public Sub Consultaos_Faturar_WithoutCostCentre_IsRefused()
        Login()
        OS("Cliente Fatura", "OS-F1")
        TestDb.Query("insert into centrodecustoestoque (nomecentro) values ('CENTRO A')")
        ' The cost centre list is reloaded so the new centre exists, but it is never chosen in
        ' combocentro.
        Opened(Of salao.Form1)().carregacentrodecusto()
        Dim f = Abre(Of salao.consultaos)("Button10")
        ' PictureBox1 opens the billing entry, where txtlote and btfaturar sit.
        Click(Ctl(f, "PictureBox1"))
        Ctl(f, "txtlote").Text = "77"
        Dim antes = TestDb.Query("select count(*) from faturamento").Rows(0)(0)
        Click(Ctl(f, "btfaturar"))
        Assert.Contains("Selecione um Centro de Custo", Dialogs.Texts)
        ' Without a cost centre, no faturamento row is added, even with a lote number typed in.
        Assert.Equal(antes, TestDb.Query("select count(*) from faturamento").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Cancelaos_ListsTheFinishedOS_AndCancelamentoRefusesAWrongPassword()
        Login()
        OS("Cliente Cancela", "OS-X1")
        Dim f = Abre(Of salao.cancelaos)("CANCELAMENTODEOSToolStripMenuItem")
        ' The search takes the partial "OS-X" and still returns the one order OS-X1.
        Ctl(f, "numos").Text = "OS-X"
        Click(Ctl(f, "Button1"))
        Assert.Equal(1, Ctl(f, "gradeos").Rows.Count)
        Assert.Equal("Cliente Cancela", Ctl(f, "gradeos").Rows(0).Cells("Cliente").Value)

        Dim c As New salao.cancelamento()
        ' cancela is set before Show, as this screen's check reads it.
        c.cancela = 11
        c.Show()
        Dialogs.Pump(100)
        Ctl(c, "txtnome").Text = "admin"
        Ctl(c, "txtsenha").Text = "errada"
        Click(Ctl(c, "picaviso"))
        ' A wrong password is refused, and the order is still on file afterwards.
        Assert.Contains("Não existe este usuário ou a senha foi digitada errada", Dialogs.Texts)
        Assert.Equal(1, TestDb.Query("select * from ordemservico where numos='OS-X1'").Rows.Count)
    End Sub

    <Fact>
    Public Sub Cancelamento_WithTheRightPassword_DeletesTheFinishedOS()
        Login()
        Dim id = OS("Cliente Cancelada", "OS-X2")
        ' A caixa row tied to the appointment through relacao_agenda. The cancel must delete it
        ' together with the OS.
        TestDb.Query("insert into caixa (relacao_agenda, idagendamento, tp, valor, subtotal, desconto, datacaixa) values (@p0, @p0, 'DINHEIRO', 80, 80, 0, curdate())", id)
        Dim f = Abre(Of salao.cancelaos)("CANCELAMENTODEOSToolStripMenuItem")
        Ctl(f, "numos").Text = "OS-X2"
        Click(Ctl(f, "Button1"))
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ctl(f, "gradeos"), {New DataGridViewCellEventArgs(1, 0)})
        Dialogs.Pump(200)
        ' EXCLUIR on the comanda opens Form2 to ask for the password.
        Click(Ctl(Opened(Of salao.itensagendados)(), "EXCLUIR"))
        Dim senha = Opened(Of salao.Form2)()
        Ctl(senha, "txtnome").Text = "admin"
        Ctl(senha, "txtsenha").Text = "admin"
        ' The right password is entered, and the confirmation that follows is answered Yes.
        Dialogs.AnswerYes(Sub() Click(Ctl(senha, "picaviso")))
        ' The movement screen was never opened: nothing of it runs afterwards.
        Dialogs.Pump(500)
        Assert.Contains("Procedimento Excluído com Sucesso", Dialogs.Texts)
        ' After the deletion, neither the order nor its cash row remains, and the comanda has
        ' closed.
        Assert.Equal(0, TestDb.Query("select * from ordemservico where numos='OS-X2'").Rows.Count)
        Assert.Equal(0, TestDb.Query("select * from caixa where relacao_agenda=@p0", id).Rows.Count)
        Assert.Null(Opened(Of salao.itensagendados)())
    End Sub

    <Fact>
    Public Sub Correcaoos_ListsAnAppointmentLeftWithoutItsProfessional()
        Login()
        ' idfuncionario 99999 names no professional. The cleaner must still list this appointment
        ' by its OS number.
        TestDb.Query("insert into agenda (idcliente, idfuncionario, nome, hora, data1, os, orcamento) values (0, 99999, 'Cliente Orfao', '10:00', curdate(), 'OS-Z9', 'N')")
        Dim f = Abre(Of salao.correcaoos)("CORREÇÃODEOSToolStripMenuItem")
        Dim g = Find(Of DataGridView)(f, "grade")
        Dim linhas = g.Rows.Cast(Of DataGridViewRow)().Where(Function(r) CStr(r.Cells("OS").Value) = "OS-Z9")
        Assert.Single(linhas)
        ' On the screen the OS stands in its cell, in the grid's 14.25 pt: the cell has more colours
        ' than its background and lines.
        Dialogs.Pump(300)
        ' The rectangle of the OS cell in that row, in client coordinates, with clipping to the
        ' visible part turned off.
        Dim c = g.GetCellDisplayRectangle(g.Columns("OS").Index, linhas.First().Index, False)
        Dim cores = TestDb.Cores(g, c)
        ' More than four distinct colours in the cell means text is drawn there, not only
        ' background and grid lines. The count is included in the failure message.
        Assert.True(cores > 4, cores & " colours")
    End Sub

    <Fact>
    Public Sub Priconsulta_RegistersTheFirstConsultation_AndMakesAQuote()
        Login()
        Dim ids = Cadastros("Paciente Um")
        Dim p = Ficha(ids, "Paciente Um")
        Ctl(p, "txtnomepaciente").Text = "Paciente Um"
        ' btnconsulta writes one consulta row for the patient and is then disabled, so it cannot
        ' be registered twice.
        Click(Ctl(p, "btnconsulta"))
        Assert.Equal(1, TestDb.Query("select * from consulta where idpaciente=@p0", ids(0)).Rows.Count)
        Assert.False(CBool(Ctl(p, "btnconsulta").Enabled))

        Click(Ctl(p, "btnorcamento"))
        Dim q = Opened(Of salao.marcacaorcamento)()
        Ctl(q, "txtidmedico").Text = ids(1).ToString
        Ctl(q, "lblnomepro").Text = "Prof Paciente Um"
        Ctl(q, "txtdesc").Text = ids(2).ToString
        ' Loads the service's price into the quote, as leaving the field does.
        q.txtdesc_LostFocus(Nothing, EventArgs.Empty)
        Click(Ctl(q, "btnok"))
        ' The quote is written with the 80.00 of the one service and with aprovado 'N'. The
        ' patient record's grid then shows it.
        Dim orc = TestDb.Query("select idorcamento, valor, aprovado from orcamento where idcliente=@p0", ids(0))
        Assert.Equal(1, orc.Rows.Count)
        Assert.Equal(80D, CDec(orc.Rows(0)("valor")))
        Assert.Equal("N", orc.Rows(0)("aprovado"))
        Assert.Equal(1, Ctl(p, "gradeorcamento").Rows.Count)
    End Sub

    <Fact>
    Public Sub Marcacaorcamento_NovoOrcamento_WithoutProfessionalOrService_IsRefused()
        Login()
        Dim ids = Cadastros("Paciente Recusa")
        Dim p = Ficha(ids, "Paciente Recusa")
        Click(Ctl(p, "btnorcamento"))
        Dim q = Opened(Of salao.marcacaorcamento)()
        ' The first OK has neither professional nor service. The second has a professional but no
        ' service.
        Click(Ctl(q, "btnok"))
        Ctl(q, "txtidmedico").Text = ids(1).ToString
        Ctl(q, "lblnomepro").Text = "Prof Paciente Recusa"
        Click(Ctl(q, "btnok"))
        ' The exact list proves that each click raised exactly one message, in this order, and
        ' that nothing else was raised.
        Assert.Equal({"SELECIONE O PROFISSIONAL", "SELECIONE O PRODUTO"}, Dialogs.Texts)
        Assert.Equal(0, TestDb.Query("select * from orcamento where idcliente=@p0", ids(0)).Rows.Count)
    End Sub

    <Fact>
    Public Sub Marcacaorcamento_Finaliza_ApprovesTheQuoteChosenInThePatientRecord()
        Login()
        Dim ids = Cadastros("Paciente Aprova")
        TestDb.Query("insert into orcamento (nomecliente, data, finalizado, aprovado, valor, idprofissional, nomepro, idcliente) values ('Paciente Aprova', curdate(), 'N', 'N', 80, @p0, 'Prof Paciente Aprova', @p1)", ids(1), ids(0))
        Dim idorc As Integer = TestDb.Query("select max(idorcamento) from orcamento").Rows(0)(0)
        ' One item at 80 × 1, so the quote opens with a single row in dgdgrade.
        TestDb.Query("insert into itens_orcamento (nomeproduto, preco, quantidade, subtotal, idorcamento, idproduto) values ('Servico Paciente Aprova', 80, 1, 80, @p0, @p1)", idorc, ids(2))
        Dim p = Abre(Of salao.priconsulta)("CONSULTAToolStripMenuItem")
        Ctl(p, "txtnome").Text = "Paciente Aprova"
        Ctl(p, "txtidcliente").Text = ids(0).ToString
        ' The double-click on row 0 of gradeorcamento opens this client's only quote.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ctl(p, "gradeorcamento"), {New DataGridViewCellEventArgs(1, 0)})
        Dialogs.Pump(200)
        Dim q = Opened(Of salao.marcacaorcamento)()
        Assert.Equal(1, Ctl(q, "dgdgrade").Rows.Count)
        ' Finalizing is confirmed with Yes. Both the table and the patient record's grid then read
        ' 'S'.
        Dialogs.AnswerYes(Sub() Click(Ctl(q, "btnfinaliza")))
        Assert.Equal("S", TestDb.Query("select aprovado from orcamento where idorcamento=@p0", idorc).Rows(0)(0))
        Assert.Equal("S", Ctl(p, "gradeorcamento").Rows(0).Cells("Aprovado").Value)
    End Sub

    <Fact>
    Public Sub Orcamento_ListsTheQuotesByApproval_AndPrintsThem()
        Login()
        ' Two quotes of 50, one not approved and one approved, both dated today.
        For Each q In {({"Paciente Nao Aprovado", "N"}), ({"Paciente Aprovado", "S"})}
            TestDb.Query("insert into orcamento (nomecliente, data, finalizado, aprovado, valor, idprofissional, nomepro, idcliente) values (@p0, curdate(), 'N', @p1, 50, 0, 'Prof Q', 0)", q(0), q(1))
            ' The item's idorcamento is taken by subquery as the quote just inserted. 25 × 2 gives
            ' the 50.
            TestDb.Query("insert into itens_orcamento (nomeproduto, preco, quantidade, subtotal, idorcamento, idproduto) values ('Limpeza', 25, 2, 50, (select max(idorcamento) from orcamento), 0)")
        Next
        Dim f = Abre(Of salao.orcamento)("ORÇAMENTOSCLÍNICOSToolStripMenuItem")
        Ctl(f, "datainicial").Value = Date.Today.AddDays(-1)
        Ctl(f, "datafinal").Value = Date.Today
        Click(Ctl(f, "Button1"))
        Dim nomes = Find(Of DataGridView)(f, "grademovimento").Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(3).Value)).ToList()
        ' By default only quotes that are not approved are listed. Cell 3 holds the client name.
        Assert.Equal({"Paciente Nao Aprovado"}, nomes)
        ' The total is 50.00, formatted with the current culture's separators.
        Assert.Equal(Format(50D, "R$ ##,##0.00"), Ctl(f, "total").Text)

        Ctl(f, "cbaprovado").Checked = True
        Click(Ctl(f, "Button1"))
        Click(Ctl(f, "Button3"))
        Dim imp = Opened(Of salao.frmimp)()
        Dim g = Find(Of Control)(imp, "CrystalReportViewer1").Controls.OfType(Of DataGridView)().First()
        ' Each printed row is joined with "|", so one Contains checks name, approval, professional
        ' and item together.
        Dim linhas = g.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) Convert.ToString(c.Value)))).ToList()
        Assert.Single(linhas)
        ' With cbaprovado ticked, the print holds only the approved quote, joined to its item.
        Assert.Contains("Paciente Aprovado|S|Prof Q|Limpeza", linhas(0))
    End Sub

    ''' <summary>Finds an OS through consultaos and opens it in the editor with a double-click, as the user does.</summary>
    Private Shared Function Editor(numos As String, Optional filtro As String = Nothing) As salao.ordemservicoe
        Dim f = Abre(Of salao.consultaos)("Button10")
        ' filtro is the name of a filter control, such as rbcanceladas, that is ticked before the
        ' search.
        If filtro IsNot Nothing Then Ctl(f, filtro).Checked = True
        Ctl(f, "TextBox1").Text = numos
        Click(Ctl(f, "Button3"))
        ' Column 27 of row 0, so the number searched must match one order listed first.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ctl(f, "gradeos"), {New DataGridViewCellEventArgs(27, 0)})
        Dialogs.Pump(300)
        ' Returns Nothing if the double-click opened no editor.
        Return Opened(Of salao.ordemservicoe)()
    End Function

    <Fact>
    Public Sub OrdemServicoe_Historico_StoresAnEntryOfToday_AndRefusesAnEmptyOne()
        Login()
        OS("Cliente Historico", "OS-G1")
        Dim ed = Editor("OS-G1")
        ' Button7 opens the history of the number currently in txtnumos.
        Click(Ctl(ed, "Button7"))
        Ctl(ed, "TextBox2").Text = "LIGOU PARA O CLIENTE"
        Click(Ctl(ed, "Button14"))
        Assert.Equal(1, TestDb.Query("select * from historico where numos='OS-G1' and obs='LIGOU PARA O CLIENTE'").Rows.Count)
        Dim g = Find(Of DataGridView)(ed, "dthistorico")
        ' The new row a grid may offer for typing is not counted.
        Assert.Equal(1, g.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Assert.Equal("LIGOU PARA O CLIENTE", g.Rows(0).Cells(1).Value)
        ' The entry is dated today. The time of day is ignored.
        Assert.Equal(Date.Today, CDate(g.Rows(0).Cells(0).Value).Date)

        ' A second save with the text box now empty is refused, and the table still has one entry.
        Click(Ctl(ed, "Button14"))
        Assert.Contains("Preencha a informação", Dialogs.Texts)
        Assert.Equal(1, TestDb.Query("select * from historico where numos='OS-G1'").Rows.Count)

        ' An order number typed over and not saved yet opens an empty history.
        Ctl(ed, "txtnumos").Text = "OS-G9"
        ' The history is read for the number typed over, which has no entries, so the grid ends up
        ' empty.
        Click(Ctl(ed, "Button7"))
        Assert.Equal(0, g.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
    End Sub

    <Fact>
    Public Sub OrdemServicoe_Historico_OfAnOSNumberWithAnApostrophe_StoresAndListsAnEntryWithOne()
        Login()
        OS("Cliente Historico Dois", "OS-G'2")
        Dim ed = Editor("OS-G'2")
        Click(Ctl(ed, "Button7"))
        Ctl(ed, "TextBox2").Text = "LIGOU PARA D'ÁVILA"
        Click(Ctl(ed, "Button14"))
        ' The apostrophes in both the number and the text are stored unchanged, found here with
        ' query parameters.
        Assert.Equal(1, TestDb.Query("select * from historico where numos=@p0 and obs=@p1", "OS-G'2", "LIGOU PARA D'ÁVILA").Rows.Count)
        Assert.Equal("LIGOU PARA D'ÁVILA", Find(Of DataGridView)(ed, "dthistorico").Rows(0).Cells(1).Value)
    End Sub

    <Fact>
    Public Sub OrdemServicoe_Fotos_ShowsTheOrdersPhotosWithTheirTexts()
        Login()
        OS("Cliente Fotos", "OS-P1")
        TestDb.Query("update ordemservico set fotoinicial='p1.jpg', obs1='FRENTE', fotofinal='p2.jpg', obs2='FUNDOS' where numos='OS-P1'")
        Dim ed = Editor("OS-P1")
        ' botaofoto is visible because the order has photos.
        Assert.True(CBool(Ctl(ed, "botaofoto").Visible))
        Click(Ctl(ed, "botaofoto"))
        Dim ft = Opened(Of salao.foto)()
        ' Photos are counted as position / total. Each photo shows its own text, FRENTE for the
        ' first and FUNDOS after btproxima.
        Assert.Equal("1 / 2", Ctl(ft, "qt").Text)
        Assert.Equal("FRENTE", Ctl(ft, "lbdesc").Text)
        Click(Ctl(ft, "btproxima"))
        Assert.Equal("2 / 2", Ctl(ft, "qt").Text)
        Assert.Equal("FUNDOS", Ctl(ft, "lbdesc").Text)
    End Sub

    <Fact>
    Public Sub OrdemServicoe_LaudoPhotos_SizesEachPhotosRow_PastAnEmptyPhotoColumn()
        Login()
        OS("Cliente Laudo", "OS-N1")
        ' Photos sit in the first, third and seventh photo columns, with gaps between them.
        TestDb.Query("update ordemservico set fotoinicial='p1.jpg', foto3='p3.jpg', foto7='p7.jpg' where numos='OS-N1'")
        Dim ed = Editor("OS-N1")
        Ctl(ed, "ckimg").Checked = True
        Click(Ctl(ed, "Button11"))
        ' Empty columns are skipped, so the grid lists exactly the three files in column order.
        Assert.Equal({"p1.jpg", "p3.jpg", "p7.jpg"}, Find(Of DataGridView)(ed, "gridbonecos").Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
        ' Every row is sized to 100 pixels, including those that follow an empty column.
        Assert.All(Find(Of DataGridView)(ed, "gridbonecos").Rows.Cast(Of DataGridViewRow), Sub(r) Assert.Equal(100, r.Height))
    End Sub

    <Fact>
    Public Sub OrdemServicoe_Pdf_ExportsTheOSToAFileNamedByNumberAndBarcode()
        Login()
        OS("Cliente Pdf", "OS-D1")
        ' The file is named from the number and barra, "OS-D1" plus "-" plus "0", and is written
        ' in the current directory. An old copy is deleted first, so its existence proves a new
        ' export.
        Dim arquivo = IO.Path.Combine(Environment.CurrentDirectory, "OS-D1-0.pdf")
        If IO.File.Exists(arquivo) Then IO.File.Delete(arquivo)
        Dim ed = Editor("OS-D1")
        ' With ckimg cleared, Button11 exports the PDF instead of listing laudo photos.
        Ctl(ed, "ckimg").Checked = False
        Click(Ctl(ed, "Button11"))
        Assert.True(IO.File.Exists(arquivo))
        Dim b = IO.File.ReadAllBytes(arquivo)
        Dim texto = Text.Encoding.ASCII.GetString(b)
        Assert.StartsWith("%PDF", texto)
        ' The page's text is one deflated stream (after its 2-byte zlib header), each word in hex.
        Dim i = texto.IndexOf("stream" & vbLf) + 9
        Using z As New IO.Compression.DeflateStream(New IO.MemoryStream(b, i, b.Length - i), IO.Compression.CompressionMode.Decompress), r As New IO.StreamReader(z)
            ' "OS-D1" in hex is 4F532D4431. The page's text must contain that run.
            Assert.Contains(String.Concat(Text.Encoding.ASCII.GetBytes("OS-D1").Select(Function(c) c.ToString("X2"))), r.ReadToEnd())
        End Using
    End Sub

    <Fact>
    Public Sub Selecionadata_ClosingAnEarlierAppointment_AsksTheDate_AndTodayDatesTheCash()
        Login()
        Dim id = OS("Cliente Anteontem", "OS-S1")
        ' The appointment is moved two days back and its item reopened, so the comanda must close
        ' an earlier date.
        TestDb.Query("update agenda set data1=date_sub(curdate(), interval 2 day) where idagenda=@p0", id)
        TestDb.Query("update itens_pedidos set finalizado='N', identradaproduto=0, idpacoteservico=0 where idagenda=@p0", id)
        TestDb.Query("delete from abrircaixa")
        ' One cash register open today, with 50 in change.
        TestDb.Query("insert into abrircaixa (caixa_aberto, data, troco) values (1, curdate(), 50)")
        ' The comanda of the appointment, opened as the agenda opens it (itensagendados' default instance).
        Dim forms = GetType(salao.Form1).Assembly.GetType("salao.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        ' The comanda is taken from the My.Forms default instance, the same object that code
        ' naming the form directly reaches.
        Dim c = CType(forms.GetType().GetProperty("itensagendados").GetValue(forms), salao.itensagendados)
        c.Show()
        c.from = "agenda"
        c.dataexterna = Date.Today.AddDays(-2)
        ' from and dataexterna are set before the appointment is loaded, as the agenda does.
        c.carregaagendamento(id, "N")
        Dialogs.Pump(100)
        Ctl(c, "txtreceber").Text = Format(100, "0.00")
        Click(Ctl(c, "btnfinaliza"))
        Dim s = Opened(Of salao.selecionadata)()
        Assert.NotNull(s)
        ' While the date question is open, no cash row exists yet. The cash row is written only
        ' after the choice.
        Assert.Equal(0, TestDb.Query("select * from caixa where idagendamento=@p0", id).Rows.Count)
        Click(Ctl(s, "Button1"))
        Dim caixa = TestDb.Query("select datacaixa from caixa where idagendamento=@p0", id)
        Assert.Equal(1, caixa.Rows.Count)
        ' Button1 on selecionadata picks today, so the cash row is dated today even though the
        ' appointment was two days ago.
        Assert.Equal(Date.Today, CDate(caixa.Rows(0)(0)).Date)
    End Sub

    <Fact>
    Public Sub Admorcamento_ListsTheApprovedOpenQuotesOfThePeriod()
        Login()
        For Each q In {({"Cliente Aprovado", "S"}), ({"Cliente Pendente", "N"})}
            TestDb.Query("insert into orcamento (nomecliente, data, finalizado, aprovado, valor, idprofissional, nomepro, idcliente) values (@p0, curdate(), 'N', @p1, 50, 0, 'Prof Q', 0)", q(0), q(1))
        Next
        Dim f = Abre(Of salao.admorcamento)("ORÇAMENTOToolStripMenuItem")
        Ctl(f, "datainicial").Value = Date.Today.AddDays(-1)
        Ctl(f, "datafinal").Value = Date.Today
        Click(Ctl(f, "Button1"))
        ' The grid is bound to a DataTable, whose "Cliente" column gives the names.
        Dim nomes = CType(Ctl(f, "grademovimento").DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Cliente"))).ToList()
        ' By default only approved quotes are listed. ckaprovadonao switches the list to the
        ' pending ones.
        Assert.Equal({"Cliente Aprovado"}, nomes)
        Ctl(f, "ckaprovadonao").Checked = True
        Click(Ctl(f, "Button1"))
        nomes = CType(Ctl(f, "grademovimento").DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Cliente"))).ToList()
        Assert.Equal({"Cliente Pendente"}, nomes)
    End Sub

    <Fact>
    Public Sub OrdemServicoe_Anexo_OpensTheAttachedPdf_AndRemovesIt()
        Login()
        OS("Cliente Anexo", "OS-A1")
        TestDb.Query("update ordemservico set anexo='laudo.pdf' where numos='OS-A1'")
        Dim ed = Editor("OS-A1")
        ' A stored attachment turns Button12 into "Ver Arquivo".
        Assert.Equal("Ver Arquivo", Ctl(ed, "Button12").Text)
        Click(Ctl(ed, "Button12"))
        Dim leitor = Opened(Of salao.leitordepdf)()
        ' The reader's src must end with the file under /anexos/.
        Assert.EndsWith("/anexos/laudo.pdf", CStr(Ctl(leitor, "AxAcroPDF1").src))
        Click(Ctl(ed, "Button13"))
        ' Button13 clears the stored name, and the button goes back to "Anexar Arquivo".
        Assert.Equal("", TestDb.Query("select anexo from ordemservico where numos='OS-A1'").Rows(0)(0))
        Assert.Equal("Anexar Arquivo", Ctl(ed, "Button12").Text)
        ' After a file is sent (to an FTP server that is not here) its name is stored, apostrophe and all.
        GetType(salao.ordemservicoe).GetMethod("gravaanexo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ed, {"laudo d'agua.pdf"})
        Assert.Equal("laudo d'agua.pdf", TestDb.Query("select anexo from ordemservico where numos='OS-A1'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Consultaos_Lote_BillsEveryTickedOS_EachLessItsOwnDiscount()
        Login()
        Dim ids = {OS("Cliente Lote A", "OS-L1"), OS("Cliente Lote B", "OS-L2"), OS("Cliente Lote C", "OS-L3")}
        ' Closed in the comanda as OS() leaves them: two at 80.00, the third with 8.00 off.
        For Each id In ids
            ' Each appointment gets a 'FATURADO' cash row of 80 less its discount. The third has 8
            ' off, so its value is 72.
            TestDb.Query("insert into caixa (idagendamento, subtotal, desconto, precototal, datacaixa, tp, valor, relacao_agenda) values (@p0, 80, @p1, 80 - @p1, curdate(), 'FATURADO', 80 - @p1, @p0)", id, If(id = ids(2), 8, 0))
        Next
        TestDb.Query("insert into centrodecustoestoque (nomecentro) values ('CENTRO LOTE')")
        Opened(Of salao.Form1)().carregacentrodecusto()
        Dim f = Abre(Of salao.consultaos)("Button10")
        Ctl(f, "rbnaorecebidas").Checked = True
        ' The partial "OS-L" lists all three orders, and the not-received filter keeps them.
        Ctl(f, "TextBox1").Text = "OS-L"
        Click(Ctl(f, "Button3"))
        ' Each tick a click on its check box through the grid's own mouse handling; Enviar takes the
        ' focus from the grid, as its click does.
        Dim g As DataGridView = Ctl(f, "gradeos")
        For r = 0 To 2
            ' Column 46 is the "Enc." check box column. The simulated mouse events point at the
            ' middle of its cell in each row.
            Dim c = g.GetCellDisplayRectangle(46, r, False)
            Dim m As New MouseEventArgs(MouseButtons.Left, 1, c.X + c.Width \ 2, c.Y + c.Height \ 2, 0)
            For Each evento In {"OnMouseDown", "OnMouseClick", "OnMouseUp"}
                ' Down, Click and Up are raised through the grid's own handlers, so the grid flips
                ' each check box as a real click would.
                GetType(DataGridView).GetMethod(evento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {m})
            Next
        Next
        Ctl(f, "Button4").Focus()
        Click(Ctl(f, "Button4"))
        ' All three ticked orders are counted.
        Assert.StartsWith("Você possui 3 OS", CStr(Ctl(f, "Label1").Text))
        ' The panel is shown in front of the grid: its white is on screen where both lie.
        Dim painel As Control = Ctl(f, "Panel1")
        Using tela As New Bitmap(1, 1), gr = Graphics.FromImage(tela)
            gr.CopyFromScreen(painel.PointToScreen(New Point(8, 40)), Point.Empty, New Size(1, 1))
            ' The pixel 8 pixels in from the left and 40 down from the top of Panel1 must be
            ' white, proving that the panel is painted over the grid.
            Assert.Equal(Color.White.ToArgb(), tela.GetPixel(0, 0).ToArgb())
        End Using

        Click(Ctl(f, "PictureBox1"))
        Ctl(f, "txtnota").Text = "9101"
        Ctl(f, "txtlote").Text = "91"
        ' A cost centre is chosen this time, and OPER is chosen as the client, so billing goes
        ' through.
        Ctl(f, "combocentro").Text = "CENTRO LOTE"
        Ctl(f, "cbclientes").Text = "OPER"
        Click(Ctl(f, "btfaturar"))
        Dim fat = TestDb.Query("select idfaturamento, valor from faturamento where numlote = '91'")
        Assert.Equal(3L, CLng(TestDb.Query("select count(*) from faturamentoos where idfaturamento = @p0", fat.Rows(0)(0)).Rows(0)(0)))
        ' The bill sums each order less its own discount: 80 + 80 + (80 − 8) = 232.
        Assert.Equal(232D, CDec(fat.Rows(0)("valor")))
        ' Every billed order is marked as received.
        Assert.All(ids, Sub(id) Assert.Equal("True", TestDb.Query("select recebido from ordemservico where idagenda = @p0", id).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Marcacao_Cancela_TheOnlyItem_TakesItsPriceOffTheTotal()
        Login()
        Dim ids = Cadastros("Cliente Cancela")
        Dim f = Abre(Of salao.marcacao)("Button5")
        Ctl(f, "txtcliente").Text = ids(0).ToString
        f.txtcliente_LostFocus1(Nothing, EventArgs.Empty)
        Ctl(f, "dataescolha").Value = Date.Today.AddDays(1)
        Ctl(f, "hora").Text = "14"
        Ctl(f, "minuto").Text = "00"
        Ctl(f, "txtfuncionario").Text = ids(1).ToString
        Ctl(f, "lblfuncionario").Text = "Prof Cliente Cancela"
        Ctl(f, "txtdesc").Text = ids(2).ToString
        f.txtdesc_LostFocus(Nothing, EventArgs.Empty)
        Ctl(f, "cbempresa").Text = "EMPRESA NOVA"
        LostFocus(Ctl(f, "cbempresa"))
        Ctl(f, "cboperadoras").Text = "OPER"
        Click(Ctl(f, "btnok"))
        ' The total before cancelling is parsed with the current culture, as the label shows it.
        Dim antes = CSng(Ctl(f, "lblgeral").Text)
        ' Cancelling the booking's only item (Form2.cancela = 5) takes its 80.00 off the total.
        f.idlog = 1
        f.removedor = "admin"
        ' The fields are set and Button4_Click_1 is called directly, with no password screen
        ' involved.
        f.Button4_Click_1(Nothing, EventArgs.Empty)
        Assert.Equal(0, Ctl(f, "dgdgrade").Rows.Count)
        ' For a total of 80 with the one row, the total after cancelling is 0.
        Assert.Equal(antes - 80, CSng(Ctl(f, "lblgeral").Text))
    End Sub

    <Fact>
    Public Sub Marcacao_HoraAndMinutoLeftEmpty_BecomeZero()
        Login()
        Dim f = Abre(Of salao.marcacao)("ToolStripMenuItem3")
        Ctl(f, "hora").Text = ""
        ' An empty hour or minute becomes "0" when its field loses focus.
        LostFocus(Ctl(f, "hora"))
        Ctl(f, "minuto").Text = ""
        LostFocus(Ctl(f, "minuto"))
        Assert.Equal({"0", "0"}, {CStr(Ctl(f, "hora").Text), CStr(Ctl(f, "minuto").Text)})
    End Sub

    <Fact>
    Public Sub Marcacao_VerificaHoraDisponivel_EveryStepBooked_AnswersNoHourFree()
        Login()
        Dim ids = Cadastros("Cliente Lotado")
        ' Monday 08:00 to 11:50 booked: the 22 steps from 08:10 find no free slot and never reach 23:00.
        Dim cols = From h In {8, 9, 10, 11} From m In {"", "1", "2", "3", "4", "5"} Select "hora" & h & m & "='True'"
        ' MySQL's INSERT ... SET form, with the column list built above and the professional as
        ' @p0.
        TestDb.Query("insert into segunda set idfuncionario=@p0, " & String.Join(",", cols), ids(1))
        Opened(Of salao.Form1)().carregasegundafeira()
        Dim f = Abre(Of salao.marcacao)("Button5")
        Ctl(f, "txtfuncionario").Text = ids(1).ToString
        ' The private field diadasemana is set by reflection, with no date chosen on the form.
        GetType(salao.marcacao).GetField("diadasemana", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(f, 2)
        ' "24:00:00" is the answer when every step is booked.
        Assert.Equal("24:00:00", f.VerificaHoraDisponivel("08:00"))
    End Sub

    <Fact>
    Public Sub Marcacao_ConsultaHoras_BookedWindows_SuggestTheNextFree_AndAFreeAskIsTakenAsAsked()
        Login()
        Dim ids = Cadastros("Cliente Noite")
        For Each h In {"20:30", "21:00"}
            TestDb.Query("insert into agenda (idcliente, idfuncionario, nome, hora, data1) values (@p0, @p1, 'Cliente Noite', @p2, curdate())", ids(0), ids(1), h)
        Next
        Dim f = Abre(Of salao.marcacao)("Button5")
        Ctl(f, "dataescolha").Value = Date.Today
        Ctl(f, "txtfuncionario").Text = ids(1).ToString
        ' With 20:30 and 21:00 booked, asking for 20:40 gets the message suggesting 21:30.
        f.consultahoras("20:40:00")
        Dialogs.Pump(200)
        Assert.Contains(Dialogs.Texts, Function(t) t.EndsWith("próximo as 21:30"))
        Dialogs.Texts.Clear()
        ' The texts are not cleared before the final Empty check, so the 21:35 call must raise no
        ' message either.
        f.consultahoras("21:35:00")
        TestDb.Query("delete from agenda where idfuncionario=@p0 and hora='21:00'", ids(1))
        ' Once the 21:00 booking is deleted, a request for 21:10 is accepted as asked, with no
        ' message.
        f.consultahoras("21:10:00")
        Dialogs.Pump(200)
        Assert.Empty(Dialogs.Texts)
    End Sub

    <Fact>
    Public Sub Marcacao_GravarOrdemServico_StoresTheQrCodeOfTheNewOrder()
        Login()
        Dim f = Abre(Of salao.marcacao)("Button5")
        Ctl(f, "hora").Text = "10"
        Ctl(f, "minuto").Text = "00"
        ' The order is written with no appointment, id 0, and barra "0".
        f.gravar_ordemservico(0, "OS-QR1", "0", "OPER", Date.Today, "")
        ' The QR printed with the OS holds the number of the order just written.
        Dim os = TestDb.Query("select idordemservico, qrcod from ordemservico where numos='OS-QR1'").Rows(0)
        Using imagem As New Bitmap(New MemoryStream(CType(os("qrcod"), Byte())))
            ' ZXing decodes the stored image. An image that cannot be read gives Nothing through
            ' ?., and the Equal fails instead of throwing.
            Assert.Equal(os("idordemservico").ToString, New ZXing.BarcodeReader().Decode(imagem)?.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OrdemServicoe_Gravar_NewBarcodeAndAddress_StoresTheBarcode_AndKeepsTheCoordinatesWhenNotLocated()
        Login()
        Dim id = OS("Cliente Barra", "OS-R7")
        ' Coordinates stored before saving. With no geolocation answer, these must stay.
        TestDb.Query("update agenda set latitude='-22.9', longitude='-43.2' where idagenda=@p0", id)
        Dim ed = Editor("OS-R7")
        Ctl(ed, "barra").Text = "777"
        Ctl(ed, "txtendereco").Text = "RUA B 2"
        Click(Ctl(ed, "btngrava"))
        ' The new barra is written over the '0' that OS() stored.
        Assert.Equal("777", TestDb.Query("select barra from ordemservico where idagenda=@p0", id).Rows(0)(0))
        ' The address is not geolocated here (no answer from the service): the stored coordinates stay.
        Assert.Equal(New Object() {"-22.9", "-43.2"}, TestDb.Query("select latitude, longitude from agenda where idagenda=@p0", id).Rows(0).ItemArray)
    End Sub

    <Fact>
    Public Sub OrdemServicoe_StartedOSWithoutLoggedEntryDate_LoadsWhole_AndShowsItsPreview()
        Login()
        Dim id = OS("Cliente Inicio", "OS-I1")
        ' The start of service is set on the agenda. No entry time is logged for the order.
        TestDb.Query("update agenda set inicioatendimento=concat(curdate(), ' 08:15') where idagenda=@p0", id)
        TestDb.Query("update ordemservico set imagemprevia='previa.jpg' where idagenda=@p0", id)
        Dim ed = Editor("OS-I1")
        ' tempoentrada shows "NI" when no entry time is logged, and the order still loads whole,
        ' showing its preview.
        Assert.Equal("NI", Ctl(ed, "tempoentrada").Text)
        Assert.True(CBool(Ctl(ed, "picprevia").Visible))
    End Sub

    <Fact>
    Public Sub Orcamento_ClienteWithNothingTyped_ListsTheQuotesOfEveryClient()
        Login()
        ' The quote is dated 10 days ago, inside the −11 to −9 window below.
        TestDb.Query("insert into orcamento (nomecliente, data, finalizado, aprovado, valor, idprofissional, nomepro, idcliente) values ('Paciente Sem Nome Digitado', date_sub(curdate(), interval 10 day), 'N', 'N', 30, 0, 'Prof Q', 0)")
        TestDb.Query("insert into itens_orcamento (nomeproduto, preco, quantidade, subtotal, idorcamento, idproduto) values ('Limpeza', 30, 1, 30, (select max(idorcamento) from orcamento), 0)")
        Dim f = Abre(Of salao.orcamento)("ORÇAMENTOSCLÍNICOSToolStripMenuItem")
        Ctl(f, "datainicial").Value = Date.Today.AddDays(-11)
        Ctl(f, "datafinal").Value = Date.Today.AddDays(-9)
        ' cliente is ticked with no name typed, so the quote is listed whatever client it belongs
        ' to.
        Ctl(f, "cliente").Checked = True
        Click(Ctl(f, "Button1"))
        Dim nomes = Find(Of DataGridView)(f, "grademovimento").Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(3).Value)).ToList()
        Assert.Equal({"Paciente Sem Nome Digitado"}, nomes)
    End Sub
End Class
