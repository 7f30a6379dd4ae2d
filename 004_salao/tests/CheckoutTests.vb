''' <summary>
''' Checkout and cash: closing a comanda and a PDV sale (itensagendados), the cash box (Caixa,
''' frmtroco, Pagamentos), withdrawals and the receipt's 2nd copy, driven through the program's
''' own forms on the test database after logging in as admin.
''' </summary>
Public Class CheckoutTests
    Implements IDisposable

    ''' <summary>
    ''' Returns the first open form of type T, or Nothing when none is open. Forms the program shows
    ''' on its own are reached this way, since the tests hold no reference to them.
    ''' </summary>
    Private Shared Function Opened(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    ''' <summary>The form's default instance, the one the program's own calls (Caixa.tipo, frmtroco.Show ...) use.</summary>
    Private Shared Function Padrao(Of T As Form)() As T
        ' Reads the project's Forms collection by reflection because it is not public outside the
        ' program's assembly. The property named after T returns the default instance, and Visual
        ' Basic creates a new one when the previous instance was disposed. That is why a screen
        ' closed earlier in a test comes back fresh when asked for again.
        Dim forms = GetType(salao.Form1).Assembly.GetType("salao.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
    End Function

    ''' <summary>Logs in as admin through Form2, as the start command does, and reloads the main window's tables.</summary>
    Private Shared Sub Login()
        ' Resets the test database before each login, so every test starts from the same tables
        ' plus whatever it inserted before calling this.
        TestDb.Prepare()
        ' The program's figures are typed and shown in its users' culture (12,50).
        Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("pt-BR")
        ' Sets the culture on the current thread as well, because DefaultThreadCurrentCulture only
        ' reaches threads started later. Without it, Format(100, "0.00") would give "100.00" where
        ' the forms expect "100,00".
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        ' Called before any form is shown, so the messages that later assertions read from
        ' Dialogs.Texts are captured from the start.
        Dialogs.Watch()
        ' The main window stays open across tests (Dispose never closes Form1), so the login
        ' through Form2 only runs the first time in a process.
        If Opened(Of salao.Form1)() Is Nothing Then
            Dim f2 As New salao.Form2()
            f2.Show()
            Dialogs.Pump(100)
            Find(Of TextBox)(f2, "txtnome").Text = "admin"
            Find(Of TextBox)(f2, "txtsenha").Text = "admin"
            ' PictureBox has no PerformClick, so the protected OnClick is invoked by reflection to
            ' raise the same Click event the login handler listens to.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Find(Of PictureBox)(f2, "picaviso"), {EventArgs.Empty})
            Dialogs.Pump(500)
        End If
        ' The main window keeps professionals, clients, payment forms and stocked products in
        ' memory. Reloading them picks up the rows each test inserted after the window first
        ' loaded.
        Dim main = Opened(Of salao.Form1)()
        main.carregavarprofissional()
        main.carregavarcliente()
        main.carregaformpag()
        main.carregavarprodutoestoque()
        ' Drops the messages raised while logging in, so a test's assertions on Dialogs.Texts only
        ' see what its own steps produced.
        Dialogs.Texts.Clear()
    End Sub

    ''' <summary>Clicks a menu item of the main window, as the user opens a screen.</summary>
    Private Shared Sub Menu(nome As String)
        ' Looks the item up by its control name, not its caption, then waits for the screen it
        ' opens to load.
        Find(Of ToolStripMenuItem)(Opened(Of salao.Form1)(), nome).PerformClick()
        Dialogs.Pump(200)
    End Sub

    ''' <summary>The rows the report viewer of frmimp shows.</summary>
    Private Shared Function LinhasDoRelatorio() As DataGridView
        ' The report viewer is searched by name inside the open frmimp, and its first DataGridView
        ' holds the report's rows. Throws if no frmimp is open or the viewer holds no grid.
        Return Find(Of Control)(Opened(Of salao.frmimp)(), "CrystalReportViewer1").Controls.OfType(Of DataGridView)().First()
    End Function


    ''' <summary>
    ''' Clears every abrircaixa row, so the cash box state depends only on this call. A negative
    ''' argument leaves the table empty, which the program reads as a box never opened today. Zero
    ''' or more inserts today's row with a float of 50, the value the opening history later expects.
    ''' </summary>
    Private Shared Sub AbreCaixa(aberto As Integer)
        TestDb.Query("delete from abrircaixa")
        If aberto >= 0 Then TestDb.Query("insert into abrircaixa (caixa_aberto, data, troco) values (@p0, curdate(), 50)", aberto)
    End Sub

    ''' <summary>An appointment of today with one service of 80.00 on its OS, as marcacao books it; returns its idagenda.</summary>
    Private Shared Function Agendamento(cliente As String, os As String, Optional gift As String = "False") As Integer
        ' Each call adds its own professional, client and service. Later rows are found with
        ' max(id), so the newest rows are the ones this appointment uses.
        TestDb.Query("insert into profissional (nome, ferias, ativo) values ('Prof Caixa', 'N', 'True')")
        TestDb.Query("insert into clientes (nome, novo) values (@p0, 'S')", cliente)
        ' The service is product code '02' priced 80. The gift argument is stored as text ("False"
        ' or "True") in the same style as the other flag columns.
        TestDb.Query("insert into produtos (codigo, nome, preco, sessao, gift, aditivos, pacote) values ('02', 'Corte Caixa', 80, 'False', @p0, 'False', 'False')", gift)
        ' The appointment is booked today at 10:00 for the newest client and professional. Its
        ' operator is left empty and orcamento is 'N'.
        TestDb.Query("insert into agenda (idcliente, idfuncionario, nome, hora, data1, os, operadora, orcamento) select (select max(id) from clientes), (select max(idfuncionario) from profissional), @p0, '10:00', curdate(), @p1, '', 'N'", cliente, os)
        Dim id As Integer = TestDb.Query("select max(idagenda) from agenda").Rows(0)(0)
        ' The OS row ties the appointment to its OS number, which the comanda and the OS cancel
        ' screen search by.
        TestDb.Query("insert into ordemservico (idagenda, numos, barra, data) values (@p0, @p1, '', curdate())", id, os)
        ' One unfinished item of type 'M' for the newest product: quantity 1, price and subtotal
        ' 80. This is the item most tests finish or remove.
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, tipo, subtotal, finalizado, identradaproduto, idpacoteservico, dn) select @p0, max(idproduto), 80, 1, 'M', 80, 'N', 0, 0, 'N' from produtos", id)
        Return id
    End Function

    ''' <summary>The hours of the given appointments in horaagenda, one row at each one's hour, as the agenda reads them.</summary>
    Private Shared Sub Horas(ParamArray ids() As Integer)
        For Each id In ids
            ' Copies the appointment's professional, hour, date and client name into horaagenda,
            ' so removal tests can check that the booked hours are freed.
            TestDb.Query("insert into horaagenda (idagenda, idfuncionario, hora, data1, cliente) select idagenda, idfuncionario, hora, data1, nome from agenda where idagenda = @p0", id)
        Next
    End Sub

    ''' <summary>Opens the comanda of an appointment as marcacao's finish button does.</summary>
    Private Shared Function Comanda(id As Integer) As salao.itensagendados
        ' Uses the default instance because the program's own code (cancel, receipt, reloads)
        ' refers to itensagendados through it. A new instance would not be the form those calls
        ' update.
        Dim f = Padrao(Of salao.itensagendados)()
        f.Show()
        ' from and dataexterna are set before loading, since carregaagendamento receives only the
        ' id and a flag.
        f.from = "marcacao"
        f.dataexterna = Date.Today
        Dialogs.Pump(100)
        ' Loads the appointment's items into dgdgrade2. Pumping messages before and after lets the
        ' form's load and its data-bound updates run.
        f.carregaagendamento(id, "N")
        Dialogs.Pump(100)
        Return f
    End Function

    ''' <summary>
    ''' A PDV sale (the counter professional and client, the cash box open) with 2 of a product of
    ''' 15.00 in stock (10 left of an entry of 12) typed into the product box and added; returns
    ''' the sale's form.
    ''' </summary>
    Private Shared Function VendaPdv(codigo As String, produto As String) As salao.itensagendados
        ' Resets the database here as well as in Login, so the product below is inserted into a
        ' clean database before Login reloads the stock list that includes it.
        TestDb.Prepare()
        ' The counter professional and client are inserted only when missing, so repeated calls
        ' never duplicate them.
        TestDb.Query("insert into profissional (nome, ferias) select 'Em Aberto', 'N' from dual where not exists (select 1 from profissional where nome = 'Em Aberto')")
        TestDb.Query("insert into clientes (nome) select 'Balcao' from dual where not exists (select 1 from clientes where nome = 'Balcao')")
        ' Price and sale value are 15 with 10 in stock. The two sold below bring the total to 30
        ' and the stock to 8.
        TestDb.Query("insert into produtos (codigo, nome, preco, valorvenda, qtdatu, sessao, gift, aditivos, pacote) values (@p0, @p1, 15, 15, 10, 'False', 'False', 'False', 'False')", codigo, produto)
        Dim idproduto As Integer = TestDb.Query("select max(idproduto) from produtos").Rows(0)(0)
        TestDb.Query("insert into entradaprodutosestoque (idproduto, nomedoproduto, valor, qtdcomprada) values (@p0, @p1, 15, 12)", idproduto, produto)
        Login()
        AbreCaixa(1)
        ' A new instance, not the default one, used as the program's PDV sale screen.
        Dim f As New salao.itensagendados()
        f.from = "pdv"
        f.Show()
        Dialogs.Pump(100)
        ' The product is typed by its id, and LostFocus is called directly because the test never
        ' moves focus. The handler looks the product up and fills its description.
        Find(Of TextBox)(f, "txtdesc").Text = idproduto.ToString
        f.txtdesc_LostFocus(f, EventArgs.Empty)
        Find(Of TextBox)(f, "txtqtd").Text = "2"
        ' Button3 adds the typed product and quantity to the sale's grid.
        Find(Of Button)(f, "Button3").PerformClick()
        Dialogs.Pump(100)
        Return f
    End Function

    ''' <summary>
    ''' xUnit calls this after each test. Closing every form but the main window keeps a later
    ''' test's Opened lookups from finding a leftover screen.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList takes a snapshot, because closing forms changes Application.OpenForms while it is
        ' being walked.
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Name <> "Form1").ToList()
            f.Close()
        Next
        Dialogs.Pump(100)
    End Sub

    <Fact>
    Public Sub Comanda_PaidInCash_WritesTheCashRow_AndFinishesTheAppointment()
        ' The appointment is seeded before Login, because Login reloads the client and
        ' professional lists the comanda reads.
        Dim id = Agendamento("Cliente Comanda", "OS-C1")
        Login()
        AbreCaixa(1)
        Dim f = Comanda(id)
        ' The grid holds the single 80.00 item from Agendamento.
        Assert.Equal(1, Find(Of DataGridView)(f, "dgdgrade2").Rows.Count)
        ' 100 received against 80 due, with cash as the default payment. The 20 difference is the
        ' change checked below.
        Find(Of TextBox)(f, "txtreceber").Text = Format(100, "0.00")
        Find(Of Button)(f, "btnfinaliza").PerformClick()
        Dialogs.Pump(200)

        Dim caixa = TestDb.Query("select tp, valor, relacao_agenda from caixa where idagendamento = @p0", id)
        Assert.Equal(1, caixa.Rows.Count)
        Assert.Equal("DINHEIRO", caixa.Rows(0)("tp"))
        ' The cash row records the 80 due, not the 100 handed over.
        Assert.Equal(80D, CDec(caixa.Rows(0)("valor")))
        ' The cash row and the appointment share the same relation value, which is how a closed
        ' comanda is found again from its payment.
        Assert.Equal(caixa.Rows(0)("relacao_agenda"), TestDb.Query("select relacao_caixa from agenda where idagenda = @p0", id).Rows(0)(0))
        Assert.Equal("S", TestDb.Query("select finalizado from itens_pedidos where idagenda = @p0", id).Rows(0)(0))
        Assert.Equal(1L, CLng(TestDb.Query("select count(*) from logfinalizado where idagendamento = @p0", id).Rows(0)(0)))
        ' The client seeded as new ('S') is marked as returning once their comanda is closed.
        Assert.Equal("N", TestDb.Query("select novo from clientes where nome = 'Cliente Comanda'").Rows(0)(0))
        ' 20.00 of change stays on screen for the caixinha choice.
        Assert.True(Find(Of TextBox)(f, "txtrettroco").Visible)
        ' Change is 100 - 80 = 20.
        Assert.Equal(Format(20, "0.00"), Find(Of TextBox)(f, "txtrettroco").Text)
        ' With the button of the ticked choice ("Fechar").
        Assert.True(Find(Of Button)(f, "btngravacaixinha").Visible)
        Assert.Equal("Fechar", Find(Of Button)(f, "btngravacaixinha").Text)
    End Sub

    <Fact>
    Public Sub Comanda_SplitInCashAndCard_WritesBothCashRows_AndTheCardInstalments()
        TestDb.Prepare()
        ' Added only if missing, and before Login so carregaformpag offers it in cartao2.
        TestDb.Query("insert into formapag (nomeforma) select 'Visa Credito' from dual where not exists (select 1 from formapag where nomeforma = 'Visa Credito')")
        Dim id = Agendamento("Cliente Cartao", "OS-C2")
        Login()
        AbreCaixa(1)
        Dim f = Comanda(id)
        ' Ticking ckbox2 adds a card to the default cash payment. The assertions show the 80 is
        ' split 40 and 40 between them.
        Find(Of CheckBox)(f, "ckbox2").Checked = True
        Find(Of ComboBox)(f, "cartao2").Text = "Visa Credito"
        ' Two instalments of the 40 on the card: 20 each, due 30 and 60 days from today.
        Find(Of NumericUpDown)(f, "num2").Value = 2
        Find(Of Button)(f, "btnfinaliza").PerformClick()
        Dialogs.Pump(200)

        ' Ordered by idcaixa, so the cash row, written first, is row 0 and the card row is row 1.
        Dim caixa = TestDb.Query("select tp, cartao, valor from caixa where idagendamento = @p0 order by idcaixa", id)
        Assert.Equal(2, caixa.Rows.Count)
        Assert.Equal("DINHEIRO", caixa.Rows(0)("tp"))
        Assert.Equal(40D, CDec(caixa.Rows(0)("valor")))
        Assert.Equal("CARTAO", caixa.Rows(1)("tp"))
        Assert.Equal("Visa Credito", caixa.Rows(1)("cartao"))
        Assert.Equal(40D, CDec(caixa.Rows(1)("valor")))
        ' datediff gives days from today, so the instalment due dates are checked without a fixed
        ' date.
        Dim parcelas = TestDb.Query("select valor, datediff(data, curdate()) from cartoespag where idagenda = @p0 order by data", id)
        Assert.Equal(2, parcelas.Rows.Count)
        Assert.Equal(20D, CDec(parcelas.Rows(0)(0)))
        Assert.Equal(30L, CLng(parcelas.Rows(0)(1)))
        Assert.Equal(60L, CLng(parcelas.Rows(1)(1)))
    End Sub

    ''' <summary>The cancel's authorisation (cancelamento): the admin's name and password, then its button.</summary>
    Private Sub Autoriza()
        ' Filled on the default instance, the one the comanda shows when a removal or cancel needs
        ' authorisation.
        Dim c = Padrao(Of salao.cancelamento)()
        Find(Of TextBox)(c, "txtnome").Text = "admin"
        Find(Of TextBox)(c, "txtsenha").Text = "admin"
        ' Same reflection as the login: the PictureBox's protected OnClick stands in for a click.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Find(Of PictureBox)(c, "picaviso"), {EventArgs.Empty})
    End Sub

    ''' <summary>A double-click on a row of a grid: on the comanda's it opens the row's choice (escolha).</summary>
    Private Shared Sub EscolheLinha(g As DataGridView, linha As Integer)
        ' The current cell is moved to the row first, so handlers that read CurrentCell see the
        ' same row as the event arguments.
        g.CurrentCell = g(1, linha)
        ' OnCellDoubleClick is protected, so it is invoked by reflection to raise CellDoubleClick
        ' as a user's double-click would.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(1, linha)})
        Dialogs.Pump(100)
    End Sub

    <Fact>
    Public Sub Comanda_CancelarOS_DeletesTheAppointment_FreesItsHoursAndPackageSession_AndGivesItsProductsStockBack()
        ' Its hours are seeded below, so their removal can be checked after the cancel.
        Dim id = Agendamento("Cliente Cancelado", "OS-C9")
        Horas(id)
        ' A product sold in the comanda: 2 of 5 in stock.
        TestDb.Query("insert into produtos (codigo, nome, preco, qtdatu, sessao, gift, aditivos, pacote) values ('', 'Creme Cancelado', 20, 5, 'False', 'False', 'False', 'False')")
        ' Two units of a product with 5 in stock. Cancelling the OS must return them: 5 + 2 = 7.
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, tipo, subtotal, finalizado, identradaproduto, idpacoteservico, dn) select @p0, max(idproduto), 20, 2, 'P', 40, 'N', 0, 0, 'N' from produtos", id)
        ' A package's session booked beside the service, as frmpacotes books it.
        TestDb.Query("insert into produtos (codigo, nome, preco, sessao, gift, aditivos, pacote) values ('02', 'Sessao Cancelada', 0, 'True', 'False', 'False', 'False')")
        ' The session item costs nothing and is an 'M' item like the service.
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, tipo, subtotal, finalizado, identradaproduto, idpacoteservico, dn) select @p0, max(idproduto), 0, 1, 'M', 0, 'N', 0, 0, 'N' from produtos", id)
        ' The session is marked as booked (ordenada 'True') and tied to this appointment through
        ' id_agenda_sessao. The cancel must set ordenada back to 'False' and clear
        ' id_agenda_sessao.
        TestDb.Query("insert into sessoes (id_sessao_produto, id_cliente, sessao_realizada, id_agenda, ordenada, id_agenda_sessao) select max(idproduto), 0, 'False', 0, 'True', @p0 from produtos", id)
        Login()
        ' Button1 is the comanda's cancel for the whole OS.
        Find(Of Button)(Comanda(id), "Button1").PerformClick()
        Dialogs.Pump(100)
        ' The authorisation is given while a yes answer is ready for the confirmation the cancel
        ' asks.
        Dialogs.AnswerYes(Sub() Autoriza())
        ' The appointment row is deleted, not just marked as cancelled.
        Assert.Equal(0L, CLng(TestDb.Query("select count(*) from agenda where idagenda = @p0", id).Rows(0)(0)))
        Assert.Equal(0L, CLng(TestDb.Query("select count(*) from horaagenda where idagenda = @p0", id).Rows(0)(0)))
        ' The session is free to be booked again.
        Assert.Equal("False", TestDb.Query("select ordenada from sessoes where id_sessao_produto = (select max(idproduto) from produtos where nome = 'Sessao Cancelada') and id_agenda_sessao is null").Rows(0)(0))
        ' The product's 2 are back in stock.
        Assert.Equal(7D, CDec(TestDb.Query("select qtdatu from produtos where nome = 'Creme Cancelado'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Comanda_RemovingItsOnlyService_DeletesTheAppointment_AndFreesItsHours()
        Dim id = Agendamento("Cliente Sem Servico", "OS-C11")
        Horas(id)
        ' A product sold in the comanda beside the service, so the comanda offers to remove the service.
        TestDb.Query("insert into produtos (codigo, nome, preco, qtdatu, sessao, gift, aditivos, pacote) values ('01', 'Shampoo Caixa', 20, 5, 'False', 'False', 'False', 'False')")
        ' With a product beside the service, the comanda has a second item. The removal choice is
        ' then offered on the service row itself.
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, tipo, subtotal, finalizado, identradaproduto, idpacoteservico, dn) select @p0, max(idproduto), 20, 1, 'P', 20, 'N', 0, 0, 'N' from produtos", id)
        Login()
        Dim f = Comanda(id)
        Dim g = Find(Of DataGridView)(f, "dgdgrade2")
        ' Column 5 of the grid holds the item's name.
        Dim linha = g.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(5).Value.ToString = "Corte Caixa").Index
        EscolheLinha(g, linha)
        ' The choice is shown in front of the grid: its colour is on screen where both lie.
        Dim escolha = Find(Of Control)(f, "escolha")
        ' A one-pixel screen capture at (10, 100) inside the escolha panel. If the grid were drawn
        ' over it, the pixel would not have the panel's colour.
        Using tela As New Bitmap(1, 1), gr = Graphics.FromImage(tela)
            gr.CopyFromScreen(escolha.PointToScreen(New Point(10, 100)), Point.Empty, New Size(1, 1))
            Assert.Equal(escolha.BackColor.ToArgb(), tela.GetPixel(0, 0).ToArgb())
        End Using
        ' RadioButton6 is the removal choice. The yes answer is ready for the question it raises.
        Dialogs.AnswerYes(Sub() Find(Of RadioButton)(f, "RadioButton6").Checked = True)
        Autoriza()
        Dialogs.Pump(200)
        ' The messages are joined so Contains can find the text inside any one of them, however it
        ' is worded around it.
        Assert.Contains("EXISTE SOMENTE UM SERVIÇO", String.Join("|", Dialogs.Texts))
        ' Removing the appointment's only service deletes the whole appointment and its hours,
        ' even though a product item remained.
        Assert.Equal(0L, CLng(TestDb.Query("select count(*) from agenda where idagenda = @p0", id).Rows(0)(0)))
        Assert.Equal(0L, CLng(TestDb.Query("select count(*) from horaagenda where idagenda = @p0", id).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Comanda_RemovingOneOfTwoServices_RemovesItsItemAndHours_AndKeepsTheOther()
        Dim id = Agendamento("Cliente Dois Servicos", "OS-C12")
        ' A service keeps the stock count PRODUTOS gives it (1).
        TestDb.Query("update produtos set qtdatu = 1 where idproduto = (select idproduto from itens_pedidos where idagenda = @p0)", id)
        ' A second service added in the comanda: its own agenda row and OS row under the same OS number.
        TestDb.Query("insert into agenda (idcliente, idfuncionario, nome, hora, data1, os, operadora, orcamento) select idcliente, idfuncionario, nome, '10:30', data1, os, operadora, orcamento from agenda where idagenda = @p0", id)
        Dim outro As Integer = TestDb.Query("select max(idagenda) from agenda").Rows(0)(0)
        ' barra '2' marks the second entry under the same OS number.
        TestDb.Query("insert into ordemservico (idagenda, numos, barra, data) values (@p0, 'OS-C12', '2', curdate())", outro)
        ' The second appointment gets a copy of the first one's service item.
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, tipo, subtotal, finalizado, identradaproduto, idpacoteservico, dn) select @p0, idproduto, preco, quantidade, tipo, subtotal, finalizado, identradaproduto, idpacoteservico, dn from itens_pedidos where idagenda = @p1", outro, id)
        ' Both appointments get their hour rows, so the test can check that only the removed one's
        ' are deleted.
        Horas(id, outro)
        Login()
        Dim f = Comanda(id)
        Dim g = Find(Of DataGridView)(f, "dgdgrade2")
        Assert.Equal(2, g.Rows.Count)
        ' The booked service goes, as the comanda advises once a new one is in.
        Dim linha = g.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = id).Index
        EscolheLinha(g, linha)
        Find(Of RadioButton)(f, "RadioButton6").Checked = True
        Autoriza()
        Dialogs.Pump(200)
        ' Single fails unless exactly one row remains, and that row must belong to the second
        ' appointment.
        Assert.Equal(outro, CInt(g.Rows.Cast(Of DataGridViewRow).Single().Cells(0).Value))
        Assert.Equal(0L, CLng(TestDb.Query("select count(*) from itens_pedidos where idagenda = @p0", id).Rows(0)(0)))
        Assert.Equal(0L, CLng(TestDb.Query("select count(*) from horaagenda where idagenda = @p0", id).Rows(0)(0)))
        Assert.Equal(1L, CLng(TestDb.Query("select count(*) from itens_pedidos where idagenda = @p0", outro).Rows(0)(0)))
        Assert.Equal(1L, CLng(TestDb.Query("select count(*) from horaagenda where idagenda = @p0", outro).Rows(0)(0)))
        ' A service gives no stock back.
        Assert.Equal(1D, CDec(TestDb.Query("select qtdatu from produtos where idproduto = (select idproduto from itens_pedidos where idagenda = @p0)", outro).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Comanda_RemovingAProduct_WithNoOrA13DigitBarcode_RemovesItsItem_AndGivesItsStockBack()
        Dim id = Agendamento("Cliente Produtos", "OS-C14")
        ' Sold beside the service: a product saved with no barcode and one with an EAN-13.
        Dim produtos = {"", "7891234567895"}
        For Each codigo In produtos
            ' Each has 5 in stock and sells 1. Removing it must bring the stock to 6.
            TestDb.Query("insert into produtos (codigo, nome, preco, qtdatu, sessao, gift, aditivos, pacote) values (@p0, @p1, 20, 5, 'False', 'False', 'False', 'False')", codigo, "Creme " & codigo.Length)
            TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, tipo, subtotal, finalizado, identradaproduto, idpacoteservico, dn) select @p0, max(idproduto), 20, 1, 'P', 20, 'N', 0, 0, 'N' from produtos", id)
        Next
        Login()
        Dim f = Comanda(id)
        Dim g = Find(Of DataGridView)(f, "dgdgrade2")
        For Each codigo In produtos
            ' Each pass removes one product item, authorised as the other removals are.
            EscolheLinha(g, g.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(5).Value.ToString = "Creme " & codigo.Length).Index)
            Find(Of RadioButton)(f, "RadioButton6").Checked = True
            Autoriza()
            Dialogs.Pump(200)
            ' The product row is read after the removal, so qtdatu already shows the returned
            ' unit.
            Dim produto = TestDb.Query("select idproduto, qtdatu from produtos where nome = @p0", "Creme " & codigo.Length).Rows(0)
            Assert.Equal(0L, CLng(TestDb.Query("select count(*) from itens_pedidos where idagenda = @p0 and idproduto = @p1", id, produto(0)).Rows(0)(0)))
            Assert.Equal(6D, CDec(produto(1)))
        Next
        ' Once both products are gone, only the service row is left in the grid.
        Assert.Equal("Corte Caixa", g.Rows.Cast(Of DataGridViewRow).Single().Cells(5).Value.ToString)
    End Sub

    <Fact>
    Public Sub Comanda_RemovingAnAdditive_RemovesItsItem_AndShowsAndTotalsTheRest()
        Dim id = Agendamento("Cliente Aditivo", "OS-C13")
        ' An additive added to the booked service, then a second service added in the comanda.
        TestDb.Query("insert into produtos (codigo, nome, preco, sessao, gift, aditivos, pacote) values ('02', 'Hidratacao Caixa', 30, 'False', 'False', 'True', 'False')")
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, tipo, subtotal, finalizado, identradaproduto, idpacoteservico, dn) select @p0, max(idproduto), 30, 1, 'M', 30, 'N', 0, 0, 'N' from produtos", id)
        TestDb.Query("insert into agenda (idcliente, idfuncionario, nome, hora, data1, os, operadora, orcamento) select idcliente, idfuncionario, nome, '10:30', data1, os, operadora, orcamento from agenda where idagenda = @p0", id)
        Dim outro As Integer = TestDb.Query("select max(idagenda) from agenda").Rows(0)(0)
        TestDb.Query("insert into ordemservico (idagenda, numos, barra, data) values (@p0, 'OS-C13', '2', curdate())", outro)
        ' Only the 80.00 service is copied to the second appointment (preco = 80), so the additive
        ' exists once, on the first.
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, tipo, subtotal, finalizado, identradaproduto, idpacoteservico, dn) select @p0, idproduto, preco, quantidade, tipo, subtotal, finalizado, identradaproduto, idpacoteservico, dn from itens_pedidos where idagenda = @p1 and preco = 80", outro, id)
        Login()
        Dim f = Comanda(id)
        Dim g = Find(Of DataGridView)(f, "dgdgrade2")
        ' Three rows: the first service, its additive and the second service.
        Assert.Equal(3, g.Rows.Count)
        Dim linha = g.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(5).Value.ToString = "Hidratacao Caixa").Index
        EscolheLinha(g, linha)
        Find(Of RadioButton)(f, "RadioButton6").Checked = True
        Autoriza()
        Dialogs.Pump(200)
        ' The additive is the only item priced 30, so price identifies it.
        Assert.Equal(0L, CLng(TestDb.Query("select count(*) from itens_pedidos where idagenda = @p0 and preco = 30", id).Rows(0)(0)))
        ' The comanda shows the two services and totals them.
        Assert.Equal({id, outro}, g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells(0).Value)).OrderBy(Function(x) x))
        ' The total after removal is 80 + 80 = 160, without the 30 of the additive.
        Assert.Equal(Format(160, "0.00"), Find(Of Control)(f, "lblgeral").Text)
    End Sub

    <Fact>
    Public Sub Comanda_FinishingOnlyTheChosenItem_ShowsAndChargesItAlone_AndLeavesTheServiceOpen()
        Dim id = Agendamento("Cliente Um Item", "OS-C47")
        ' A product of 20 beside the 80 service, for a total of 100 if both were charged.
        TestDb.Query("insert into produtos (codigo, nome, preco, qtdatu, sessao, gift, aditivos, pacote) values ('01', 'Escova Caixa', 20, 5, 'False', 'False', 'False', 'False')")
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, tipo, subtotal, finalizado, identradaproduto, idpacoteservico, dn) select @p0, max(idproduto), 20, 1, 'P', 20, 'N', 0, 0, 'N' from produtos", id)
        Login()
        AbreCaixa(1)
        Dim f = Comanda(id)
        Dim g = Find(Of DataGridView)(f, "dgdgrade2")
        EscolheLinha(g, g.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(5).Value.ToString = "Escova Caixa").Index)
        ' RadioButton7 limits the comanda to the chosen item. The grid and total then show only
        ' that item.
        Find(Of RadioButton)(f, "RadioButton7").Checked = True
        Assert.Equal("Escova Caixa", g.Rows.Cast(Of DataGridViewRow).Single().Cells(5).Value.ToString)
        ' The total shown is 20, the product alone.
        Assert.Equal(Format(20, "0.00"), Find(Of Control)(f, "lblgeral").Text)
        Find(Of TextBox)(f, "txtreceber").Text = Format(20, "0.00")
        Find(Of Button)(f, "btnfinaliza").PerformClick()
        Dialogs.Pump(200)
        ' Only the 20 of the product reaches the cash box.
        Assert.Equal(20D, CDec(TestDb.Query("select sum(valor) from caixa where idagendamento = @p0", id).Rows(0)(0)))
        ' The 80 service is still unfinished and can be closed later.
        Assert.Equal(1L, CLng(TestDb.Query("select count(*) from itens_pedidos where idagenda = @p0 and finalizado = 'N' and preco = 80", id).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Comanda_Faturado_LeavesTheReceivableOfTheOS_ForItsOperator()
        Dim id = Agendamento("Cliente Faturado", "OS-C10")
        ' The operator row carries the revenue centre that the receivable is expected to copy.
        TestDb.Query("insert into operadora (nome, centrodereceita) values ('CONVENIO C9', 'RECEITA C9')")
        TestDb.Query("update agenda set operadora = 'CONVENIO C9' where idagenda = @p0", id)
        Login()
        AbreCaixa(1)
        Dim f = Comanda(id)
        ' Faturado closes the comanda without cash, leaving the amount to be received from the
        ' operator.
        Find(Of CheckBox)(f, "faturado").Checked = True
        Find(Of Button)(f, "btnfinaliza").PerformClick()
        Dialogs.Pump(200)

        Assert.Equal("FATURADO", TestDb.Query("select tp from caixa where idagendamento = @p0", id).Rows(0)(0))
        ' What CONTAS A RECEBER, its batches and the OS cancel read: the OS's agenda, the operator
        ' billed and its revenue centre, the value, due on the closing date.
        Dim r = TestDb.Query("select nomeconta, pagamento, centrodecusto, valor, dtlancamento, dtrecebimento from contas_receber where idagenda = @p0", id)
        Assert.Equal(1, r.Rows.Count)
        ' The first three columns, in select order: the operator as the account name, FATURADO as
        ' the payment, and the operator's revenue centre.
        Assert.Equal(New Object() {"CONVENIO C9", "FATURADO", "RECEITA C9"}, r.Rows(0).ItemArray.Take(3))
        Assert.Equal(80D, CDec(r.Rows(0)("valor")))
        ' Both the entry and the due date are the closing day.
        Assert.Equal(Date.Today, CDate(r.Rows(0)("dtlancamento")))
        Assert.Equal(Date.Today, CDate(r.Rows(0)("dtrecebimento")))
    End Sub

    <Fact>
    Public Sub Comanda_IsRefused_WithTheCashBoxClosed_LessCashThanTheTotal_OrNoPermission()
        Dim id = Agendamento("Cliente Recusado", "OS-C3")
        Login()
        ' With no abrircaixa row, the comanda shows the cash box as closed.
        AbreCaixa(-1)
        Dim f = Comanda(id)
        ' The finish button's caption already warns that the cash box must be opened.
        Assert.Equal("ABRA O CAIXA", Find(Of Button)(f, "btnfinaliza").Text)
        Find(Of Button)(f, "btnfinaliza").PerformClick()
        Dialogs.Pump(300)
        Assert.Contains("Você deve abrir o Caixa", Dialogs.Texts)
        ' Besides the message, clicking opens the cash box screen.
        Assert.NotNull(Opened(Of salao.Caixa)())
        ' Closed so the next Comanda call reloads the default instance with the box now open.
        f.Close()

        AbreCaixa(1)
        f = Comanda(id)
        ' 50 received against 80 due is refused.
        Find(Of TextBox)(f, "txtreceber").Text = Format(50, "0.00")
        Find(Of Button)(f, "btnfinaliza").PerformClick()
        Dialogs.Pump(200)
        Assert.Contains("O VALOR RECEBIDO ESTÁ MENOR QUE O VALOR TOTAL DO(S) SERVIÇO(S)", Dialogs.Texts)

        ' Removes the finish permission from the admin user (id 1), checked after the amount is
        ' valid.
        TestDb.Query("update usuario set finalagenda = '0' where id = 1")
        Try
            Find(Of TextBox)(f, "txtreceber").Text = Format(80, "0.00")
            Find(Of Button)(f, "btnfinaliza").PerformClick()
            Dialogs.Pump(200)
            Assert.Contains("O usuário não tem permissão para Finalizar Agendamentos", Dialogs.Texts)
        Finally
            ' Restored in Finally, so a failed assertion cannot leave later tests without
            ' permission.
            TestDb.Query("update usuario set finalagenda = '1' where id = 1")
        End Try
        ' None of the three attempts wrote cash rows or finished the item.
        Assert.Equal(0L, CLng(TestDb.Query("select count(*) from caixa where idagendamento = @p0", id).Rows(0)(0)))
        Assert.Equal("N", TestDb.Query("select finalizado from itens_pedidos where idagenda = @p0", id).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub PdvSale_IsClosedToTheCashBox_AsAFinishedProductOrder()
        Dim f = VendaPdv("01", "Shampoo PDV")
        ' The product VendaPdv inserted last.
        Dim idproduto As Integer = TestDb.Query("select max(idproduto) from produtos").Rows(0)(0)
        ' In PDV mode the finish button is captioned for closing an order.
        Assert.Equal("FECHA PEDIDO", Find(Of Button)(f, "btnfinaliza").Text)
        ' The sale gets its own idagenda, shown in this label, under which its cash and item rows
        ' are written.
        Dim idagenda As Integer = CInt(Find(Of Label)(f, "txtagendamento").Text)
        ' Exactly the total: 2 × 15 = 30.
        Find(Of TextBox)(f, "txtreceber").Text = Format(30, "0.00")
        Find(Of Button)(f, "btnfinaliza").PerformClick()
        Dialogs.Pump(200)

        Dim caixa = TestDb.Query("select tp, valor from caixa where idagendamento = @p0", idagenda)
        Assert.Equal(1, caixa.Rows.Count)
        Assert.Equal(30D, CDec(caixa.Rows(0)("valor")))
        Dim itens = TestDb.Query("select idproduto, quantidade, finalizado, numos from itens_pedidos where idagenda = @p0", idagenda)
        Assert.Equal(1, itens.Rows.Count)
        Assert.Equal(idproduto, CInt(itens.Rows(0)("idproduto")))
        Assert.Equal("S", itens.Rows(0)("finalizado"))
        ' PDV items are filed under the OS number PRODUTO.
        Assert.Equal("PRODUTO", itens.Rows(0)("numos"))
        ' The product's own stock is lowered: 10 - 2.
        Assert.Equal(8, CInt(TestDb.Query("select qtdatu from produtos where idproduto = @p0", idproduto).Rows(0)(0)))
        ' The sale's form closes itself once the order is closed.
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub PdvSale_ACodeOfNoStockedProductLeftInTheEntryBox_ClearsOnlyThatEntry_AndTheSaleCloses()
        Dim f = VendaPdv("01", "Tonico PDV")
        Dim idagenda As Integer = CInt(Find(Of Label)(f, "txtagendamento").Text)
        ' 9999 is assumed to match no stocked product in the reset database.
        Find(Of TextBox)(f, "txtdesc").Text = "9999"
        f.txtdesc_LostFocus(f, EventArgs.Empty)
        ' The lookup clears only the description, and the product already added stays in the sale.
        Assert.Equal("", Find(Of Label)(f, "txtdescricao").Text)
        Find(Of TextBox)(f, "txtreceber").Text = Format(30, "0.00")
        Find(Of Button)(f, "btnfinaliza").PerformClick()
        Dialogs.Pump(200)

        Dim caixa = TestDb.Query("select subtotal, desconto, valor from caixa where idagendamento = @p0", idagenda)
        Assert.Equal(1, caixa.Rows.Count)
        ' The subtotal is still the 30 of the earlier item, with nothing taken off for the unknown
        ' code.
        Assert.Equal(30D, CDec(caixa.Rows(0)("subtotal")))
        Assert.Equal(0D, CDec(caixa.Rows(0)("desconto")))
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub PdvSale_ChangeLeftAsTip_IsSharedAmongTheSellersWithoutAHelper()
        Dim f = VendaPdv("03", "Creme PDV")
        ' 50 received on 30 leaves 20 of change.
        Find(Of TextBox)(f, "txtreceber").Text = Format(50, "0.00")
        Find(Of Button)(f, "btnfinaliza").PerformClick()
        Dialogs.Pump(200)
        ' rbcaixinha1 keeps the change as a tip and fills gradefuncionario with the sellers and
        ' their shares.
        Find(Of RadioButton)(f, "rbcaixinha1").Checked = True
        Dim grade = Find(Of DataGridView)(f, "gradefuncionario")
        ' The sale's seller is the counter professional, and with no helper that seller gets the
        ' whole 20.
        Assert.Equal("Em Aberto", grade.Rows(0).Cells(1).Value)
        Assert.Equal(20D, CDec(grade.Rows(0).Cells(2).Value))
    End Sub

    <Fact>
    Public Sub CashBox_OpensWithItsChangeFloat_AndDetailsTodaysCashPayments()
        Login()
        ' No abrircaixa row, so the cash box opens in its closed state.
        AbreCaixa(-1)
        ' Today's cash payments left by other tests are removed, so the list below holds only the
        ' rows this test inserts.
        TestDb.Query("delete from caixa where datacaixa = curdate() and tp = 'DINHEIRO'")
        Dim c = Padrao(Of salao.Caixa)()
        c.Show()
        Dialogs.Pump(200)
        Assert.Contains("Você deve abrir o Caixa", Dialogs.Texts)
        ' Abrir asks for the float in frmtroco before the box is opened.
        Find(Of Button)(c, "Abrir").PerformClick()
        Dialogs.Pump(200)
        Dim troco = Opened(Of salao.frmtroco)()
        ' Typed in pt-BR form. 75,50 is stored as 75.5.
        Find(Of TextBox)(troco, "txttroco").Text = "75,50"
        Find(Of Button)(troco, "BTNOK").PerformClick()
        Dialogs.Pump(300)
        Dim aberto = TestDb.Query("select caixa_aberto, troco from abrircaixa where data = curdate()")
        Assert.Equal(1, aberto.Rows.Count)
        Assert.Equal("1", aberto.Rows(0)(0).ToString)
        Assert.Equal(75.5D, CDec(aberto.Rows(0)(1)))

        ' Two cash rows of 12.5 and 7.5 and a card row of 99. Only the cash rows are expected in
        ' the payment list.
        TestDb.Query("insert into caixa (idagendamento, datacaixa, tp, cartao, valor, sessao) values (0, curdate(), 'DINHEIRO', '', 12.5, 'False'), (0, curdate(), 'DINHEIRO', '', 7.5, 'False'), (0, curdate(), 'CARTAO', 'Visa', 99, 'False')")
        c.Close()
        ' The closed default instance is replaced by a new one, which loads the rows just
        ' inserted.
        c = Padrao(Of salao.Caixa)()
        c.Show()
        Dialogs.Pump(200)
        ' Button4 opens the Pagamentos list of today's payments.
        Find(Of Button)(c, "Button4").PerformClick()
        Dialogs.Pump(200)
        Dim p = Opened(Of salao.Pagamentos)()
        Assert.Equal(2, Find(Of DataGridView)(p, "gradepagamentos").Rows.Count)
        ' 12.5 + 7.5 = 20, shown in pt-BR as R$ 20,00. The 99 on the card is left out.
        Assert.Equal(Format(20D, "R$ 0.00"), Find(Of Label)(p, "lbltotal").Text)
    End Sub

    <Fact>
    Public Sub Withdrawal_IsRecordedAfterConfirmation_AndRefusedAboveTheCashAvailable()
        Login()
        AbreCaixa(1)
        Dim s As New salao.frmsangria()
        s.Show()
        Dialogs.Pump(200)
        ' An amount well above any cash taken today, so it is refused before any question is
        ' asked.
        Find(Of TextBox)(s, "valorsangria").Text = "100000"
        Find(Of ComboBox)(s, "motivosangria").Text = "Saída de Caixa (Sangria)"
        Find(Of Button)(s, "Button1").PerformClick()
        Dialogs.Pump(200)
        ' StartsWith is used because the message continues after this text.
        Assert.True(Dialogs.Texts.Any(Function(t) t.StartsWith("A sangria não pode ser maior que o total disponível em Dinheiro")))

        ' The row count is taken before the valid withdrawal, so exactly one new row can be
        ' checked.
        Dim antes = CLng(TestDb.Query("select count(*) from sangria").Rows(0)(0))
        Find(Of TextBox)(s, "valorsangria").Text = "10"
        ' The withdrawal is saved only after a yes answer.
        Dialogs.AnswerYes(Sub() Find(Of Button)(s, "Button1").PerformClick())
        Dim linha = TestDb.Query("select sangria, motivo, nomemanipulador from sangria where data = curdate() order by sangria desc")
        ' The captured messages are attached to the failure, so a refusal's reason shows up in the
        ' test output.
        Assert.True(antes + 1 = CLng(TestDb.Query("select count(*) from sangria").Rows(0)(0)), String.Join("|", Dialogs.Texts))
        ' The new row keeps the reason chosen and the logged-in user as handler.
        Assert.Contains(linha.Rows.Cast(Of DataRow)(), Function(r) r("motivo").ToString = "Saída de Caixa (Sangria)" And r("nomemanipulador").ToString = "admin")
    End Sub

    <Fact>
    Public Sub ReceiptSecondCopy_LoadsTheReceiptByItsCode_OrSaysItIsMissing()
        TestDb.Prepare()
        ' The receipt header, with its generated code read back just below.
        TestDb.Query("insert into num_cnf (data_cnf, hora_cnf, atendente, nomecliente) values (curdate(), '10:30:00', 'admin', 'Cliente Recibo')")
        Dim codigo As String = TestDb.Query("select max(cod_num_cnf) from num_cnf").Rows(0)(0).ToString
        ' One line of the receipt, filed under that code, paid in cash.
        TestDb.Query("insert into itens_cnf (codigo_cnf, cod_serv, descricao, profissional, qtd, vu, vt, sub_total, desconto, total, forma1, valor1, forma2, valor2) values (@p0, '0', 'Corte', 'Ana', 1, 80, 80, 80, 0, 80, 'DINHEIRO', 80, '', null)", codigo)
        Login()
        Dim f As New salao.imprimircupom()
        ' The code is set before Show, since the form loads the receipt when it opens.
        f.codigo = codigo
        f.Show()
        Dialogs.Pump(300)
        Assert.False(f.IsDisposed)
        Assert.Equal("Cliente Recibo", f.nomecliente)
        Assert.Equal("admin", f.manipulador)
        Assert.Equal(1, f.dados.Rows.Count)
        ' Columns of dados are read by position: 3 is the description, 11 the first payment form.
        Assert.Equal("Corte", f.dados.Rows(0)(3).ToString)
        Assert.Equal("DINHEIRO", f.dados.Rows(0)(11).ToString)

        f = New salao.imprimircupom()
        ' A code assumed to have no receipt, which makes the form show its message.
        f.codigo = "999999"
        f.Show()
        Dialogs.Pump(200)
        Assert.Contains("Recibo não encontrado", Dialogs.Texts)
        ' A receipt that is not found closes the form.
        Assert.True(f.IsDisposed)
    End Sub
    <Fact>
    Public Sub ClosedComanda_OpenedFromCancelamentoDeOS_PrintsItsReceipt()
        Dim id = Agendamento("Cliente Reimpressao", "OS-C15")
        ' The salon's own record, which heads the receipt.
        TestDb.Query("insert into maps (nomeempresa) select 'Salao Caixa' from dual where not exists (select 1 from maps)")
        ' Comandas whose cash rows an earlier test deleted free their payment relation, which the
        ' next comanda closed would take again.
        TestDb.Query("update agenda set relacao_caixa = null where relacao_caixa not in (select relacao_agenda from caixa where relacao_agenda is not null)")
        Login()
        AbreCaixa(1)
        Dim f = Comanda(id)
        Find(Of TextBox)(f, "txtreceber").Text = Format(80, "0.00")
        Find(Of Button)(f, "btnfinaliza").PerformClick()
        Dialogs.Pump(200)

        ' Opens the OS cancel screen as a user would, from the menu.
        Menu("CANCELAMENTODEOSToolStripMenuItem")
        Dim c = Padrao(Of salao.cancelaos)()
        Find(Of TextBox)(c, "numos").Text = "OS-C15"
        ' Searches by the OS number of the comanda just closed.
        Find(Of Button)(c, "Button1").PerformClick()
        ' Double-clicking the OS row opens the closed comanda in the default itensagendados
        ' instance, where btrecibo prints its receipt.
        EscolheLinha(Find(Of DataGridView)(c, "gradeos"), 0)
        Find(Of Button)(Padrao(Of salao.itensagendados)(), "btrecibo").PerformClick()
        Dialogs.Pump(200)
        ' Single requires the service to appear exactly once in the printed rows.
        Dim linha = LinhasDoRelatorio().Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells("servico").Value.ToString = "Corte Caixa")
        Assert.Equal("Cliente Reimpressao", linha.Cells("cliente").Value.ToString)
    End Sub

    <Fact>
    Public Sub GiftCard_SoldInAComanda_IsListed_AndGetsItsHolderAndNumber()
        ' The service is flagged as a gift, so closing the comanda issues a gift card.
        Dim id = Agendamento("Cliente Presente", "OS-C4", "True")
        Login()
        AbreCaixa(1)
        Dim f = Comanda(id)
        Find(Of TextBox)(f, "txtreceber").Text = Format(80, "0.00")
        Find(Of Button)(f, "btnfinaliza").PerformClick()
        Dialogs.Pump(200)
        ' A closed comanda with a gift item gets its card row, keyed by the appointment.
        Dim card = TestDb.Query("select valor, senhagerada, status from giftcard where idagenda = @p0", id)
        Assert.Equal(1, card.Rows.Count)
        Assert.Equal(80D, CDec(card.Rows(0)("valor")))
        ' The generated code is ten characters long.
        Assert.Equal(10, card.Rows(0)("senhagerada").ToString.Length)

        Dim g As New salao.giftcardform()
        g.Show()
        Dialogs.Pump(200)
        Dim grade = Find(Of DataGridView)(g, "gradecard")
        ' Column 2 holds the card's idagenda, which picks out this test's card.
        Dim linha = grade.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(2).Value.ToString = id.ToString)
        grade.CurrentCell = linha.Cells(1)
        ' A double-click on the row loads the card into the edit fields, the same way EscolheLinha
        ' does for the comanda.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grade, {New DataGridViewCellEventArgs(1, linha.Index)})
        Find(Of TextBox)(g, "txtpara").Text = "Maria Presenteada"
        Find(Of TextBox)(g, "txtcartao").Text = "CARD-77"
        ' btngrava saves the holder and number to the selected card.
        Find(Of Button)(g, "btngrava").PerformClick()
        Dialogs.Pump(200)
        card = TestDb.Query("select para, numerocartao from giftcard where idagenda = @p0", id)
        Assert.Equal("Maria Presenteada", card.Rows(0)("para"))
        Assert.Equal("CARD-77", card.Rows(0)("numerocartao"))
    End Sub

    <Fact>
    Public Sub Balance_ByPeriod_ListsTheClosedComanda_WithItsPaymentType()
        Dim id = Agendamento("Cliente Balanco", "OS-C5")
        Login()
        AbreCaixa(1)
        Dim f = Comanda(id)
        Find(Of TextBox)(f, "txtreceber").Text = Format(80, "0.00")
        Find(Of Button)(f, "btnfinaliza").PerformClick()
        Dialogs.Pump(200)

        Dim b As New salao.Balanco_caixa()
        b.Show()
        Dialogs.Pump(100)
        ' Today as both ends of the period, so only today's closings are listed.
        Find(Of DateTimePicker)(b, "dataini").Value = Date.Today
        Find(Of DateTimePicker)(b, "Datafim").Value = Date.Today
        ' rdndin is chosen before the search, and the comanda paid in cash must be listed.
        Find(Of RadioButton)(b, "rdndin").Checked = True
        Find(Of Button)(b, "btnpes").PerformClick()
        Dialogs.Pump(100)
        ' The client name picks the row, and Single fails if the comanda is listed twice.
        Dim linha = Find(Of DataGridView)(b, "grdbalanco").Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells("Cliente").Value.ToString = "Cliente Balanco")
        Assert.Equal("DINHEIRO", linha.Cells("Tipo").Value)
        Assert.Equal(80D, CDec(linha.Cells("Valor").Value))
        ' The printed summary holds the rows the search lists.
        Find(Of RadioButton)(b, "geral").Checked = True
        Find(Of Button)(b, "Button1").PerformClick()
        Dialogs.Pump(200)
        Assert.Contains(LinhasDoRelatorio().Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells("cliente").Value) = "Cliente Balanco")
    End Sub

    <Fact>
    Public Sub CashBox_ClosesAfterConfirmation_AndShowsItsClosingReport()
        Login()
        AbreCaixa(1)
        Dim c = Padrao(Of salao.Caixa)()
        c.Show()
        Dialogs.Pump(200)
        ' Closing asks for confirmation, answered yes.
        Dialogs.AnswerYes(Sub() Find(Of Button)(c, "btnfecha").PerformClick())
        ' The day's row is kept, with caixa_aberto set to 0.
        Assert.Equal("0", TestDb.Query("select caixa_aberto from abrircaixa where data = curdate()").Rows(0)(0).ToString)
        ' The closing report is shown in frmimp.
        Assert.NotNull(Opened(Of salao.frmimp)())
    End Sub

    <Fact>
    Public Sub Comanda_NewService_IsBookedForTheProfessionalChosenInFrmfuncionario()
        Dim id = Agendamento("Cliente Escolha", "OS-C6")
        ' barra '1' on the booked OS row, so a service added to the comanda is numbered '2'.
        TestDb.Query("update ordemservico set barra = '1' where idagenda = @p0", id)
        TestDb.Query("insert into profissional (nome, ferias, ativo) values ('Prof Escolhida', 'N', 'True')")
        ' The new service costs 45, lasts 20 minutes and has nothing in stock.
        TestDb.Query("insert into produtos (codigo, nome, qtdatu, preco, duracao, sessao, gift, aditivos, pacote) values ('02', 'Escova Caixa', 0, 45, '00:20', 'False', 'False', 'False', 'False')")
        ' The service's id, typed into the comanda's product box below.
        Dim servico As Integer = TestDb.Query("select max(idproduto) from produtos").Rows(0)(0)
        ' The comanda reads the add-on flag of produtos by position (28), one place past aditivos in db/schema.sql.
        TestDb.Query("update produtos set ativo = 'True', infopro = 'False' where idproduto = @p0", servico)
        Login()
        ' Reloads the main window's services after the insert, so the comanda can find the new
        ' one.
        Opened(Of salao.Form1)().carregavarservico()
        AbreCaixa(1)
        ' Opened from the client's open bookings (Consulta Agendamentos, as AGENDAMENTO's button for
        ' them shows them), which hands the booking's hour on to the comanda.
        Dim r = Padrao(Of salao.relagenda)()
        ' estatus and idcliente are set before Show, so the search below lists this client's open
        ' bookings.
        r.estatus = 1
        r.idcliente = CInt(TestDb.Query("select idcliente from agenda where idagenda = @p0", id).Rows(0)(0))
        r.Show()
        Find(Of CheckBox)(r, "nao").Checked = True
        ' The handler is called directly, as the form's search button would call it.
        r.btnpes_Click(r, EventArgs.Empty)
        ' The double-click on the first booking opens its comanda in the default instance.
        EscolheLinha(Find(Of DataGridView)(r, "dgdagenda"), 0)
        Dim f = Padrao(Of salao.itensagendados)()
        Find(Of TextBox)(f, "txtdesc").Text = servico.ToString
        f.txtdesc_LostFocus(f, EventArgs.Empty)
        ' Adding a service to a comanda opens frmfuncionario to choose who performs it.
        Find(Of Button)(f, "Button3").PerformClick()
        Dialogs.Pump(200)
        Dim escolha = Opened(Of salao.frmfuncionario)()
        ' A name not in the list is refused, and the choice stays open.
        Find(Of ComboBox)(escolha, "cbopro").Text = "Ninguem"
        Find(Of Button)(escolha, "Button1").PerformClick()
        Dialogs.Pump(200)
        Assert.Contains("Profissional não encontrado", Dialogs.Texts)
        Find(Of ComboBox)(escolha, "cbopro").Text = "Prof Escolhida"
        Find(Of Button)(escolha, "Button1").PerformClick()
        ' A valid choice books the service and reopens the comanda.
        Dialogs.Pump(300)

        ' The new booking has an idagenda above the original's. The join requires its professional
        ' and item to exist.
        Dim nova = TestDb.Query("select a.idagenda, a.os, p.nome, i.idproduto, i.preco from agenda a join profissional p on p.idfuncionario = a.idfuncionario join itens_pedidos i on i.idagenda = a.idagenda where a.idagenda > @p0", id)
        Assert.Equal(1, nova.Rows.Count)
        Assert.Equal("OS-C6", nova.Rows(0)("os"))
        Assert.Equal("Prof Escolhida", nova.Rows(0)("nome"))
        Assert.Equal(servico, CInt(nova.Rows(0)("idproduto")))
        Assert.Equal(45D, CDec(nova.Rows(0)("preco")))
        ' The new OS row gets barra '2', one after the '1' set above.
        Assert.Equal("2", TestDb.Query("select barra from ordemservico where idagenda = @p0", nova.Rows(0)("idagenda")).Rows(0)(0).ToString)
        ' Its hours, for its 20 minutes from the hour it is booked at, go to the chosen professional.
        Dim horas = TestDb.Query("select h.hora from horaagenda h join profissional p on p.idfuncionario = h.idfuncionario where h.idagenda = @p0 and p.nome = 'Prof Escolhida' and h.data1 = curdate() and h.cliente = 'Cliente Escolha' order by h.hora", nova.Rows(0)("idagenda")).Rows.Cast(Of DataRow)()
        ' The hour rows written for the 20 minutes starting at 10:00, in the exact form stored.
        Assert.Equal({"10:00:00", "10:10:00", "10:19:00"}, horas.Select(Function(x) x(0).ToString()))
        ' The comanda opens again with both services of the OS, and the booking's hour.
        Dim grade = Find(Of DataGridView)(Padrao(Of salao.itensagendados)(), "dgdgrade2")
        ' The reopened comanda lists both services of the OS.
        Assert.Equal(2, grade.Rows.Count)
        ' The hour of the booking it was opened from.
        Assert.Equal("10:00:00", Find(Of TextBox)(Padrao(Of salao.itensagendados)(), "txthora").Text)
    End Sub

    <Fact>
    Public Sub Comanda_PaidWithCardAndChequesInInstalments_RecordsTheCheques_ListedAsPostDated()
        TestDb.Prepare()
        TestDb.Query("insert into formapag (nomeforma) select 'Visa Credito' from dual where not exists (select 1 from formapag where nomeforma = 'Visa Credito')")
        Dim id = Agendamento("Cliente Cheque", "OS-C7")
        Login()
        AbreCaixa(1)
        Dim f = Comanda(id)
        ' Cash is unticked and card (ckbox2) and cheque (ckbox3) ticked, so 30 goes on the card
        ' and 50 in cheques: 30 + 50 = 80.
        Find(Of CheckBox)(f, "ckbox1").Checked = False
        Find(Of CheckBox)(f, "ckbox3").Checked = True
        Find(Of CheckBox)(f, "ckbox2").Checked = True
        Find(Of ComboBox)(f, "cartao1").Text = "Visa Credito"
        Find(Of TextBox)(f, "valor1").Text = Format(30, "0.00")
        Find(Of TextBox)(f, "valor2").Text = Format(50, "0.00")
        ' ckbox5 opens lancacheque to enter the cheques that make up the 50.
        Find(Of CheckBox)(f, "ckbox5").Checked = True
        Dialogs.Pump(200)
        Dim lanca = Opened(Of salao.lancacheque)()
        Dim cheques = Find(Of DataGridView)(lanca, "gradecheque")
        ' The date column is left empty, so saving is refused first.
        cheques.Rows.Add("Itau", "000123", "", "50")
        Find(Of Button)(lanca, "btngrava").PerformClick()
        Dialogs.Pump(200)
        Assert.Contains("A data esta em branco", Dialogs.Texts)
        ' Written as dd/MM/yyyy, the form the cheque screen reads, 30 days ahead.
        cheques.Item(2, 0).Value = Format(Date.Today.AddDays(30), "dd/MM/yyyy")
        Find(Of Button)(lanca, "btngrava").PerformClick()
        Dialogs.Pump(200)
        ' A valid save closes the cheque screen.
        Assert.True(lanca.IsDisposed)
        Find(Of Button)(f, "btnfinaliza").PerformClick()
        Dialogs.Pump(200)

        Dim caixa = TestDb.Query("select tp, valor from caixa where idagendamento = @p0 order by idcaixa", id)
        Assert.Equal(2, caixa.Rows.Count)
        ' Card first, then cheque, in the order the rows were written.
        Assert.Equal("CARTAO", caixa.Rows(0)("tp"))
        Assert.Equal(30D, CDec(caixa.Rows(0)("valor")))
        Assert.Equal("CHEQUE", caixa.Rows(1)("tp"))
        Assert.Equal(50D, CDec(caixa.Rows(1)("valor")))

        ' Opens the cheque query from its menu.
        Menu("ToolStripMenuItem15")
        Dim consulta = Padrao(Of salao.Consulta_Cheque)()
        ' As the names stand, Datafim is set to today and dataini to 60 days ahead. The window
        ' covers the cheque due in 30 days.
        Find(Of DateTimePicker)(consulta, "Datafim").Value = Date.Today
        Find(Of DateTimePicker)(consulta, "dataini").Value = Date.Today.AddDays(60)
        Find(Of RadioButton)(consulta, "filtro").Checked = True
        Find(Of Button)(consulta, "Button1").PerformClick()
        Dialogs.Pump(100)
        ' The grid's new-row placeholder is skipped, since its cells have no value.
        Dim linha = Find(Of DataGridView)(consulta, "gradecheque").Rows.Cast(Of DataGridViewRow)().Single(Function(r) Not r.IsNewRow AndAlso r.Cells("Cliente").Value.ToString = "Cliente Cheque")
        ' The cheque is tied to the comanda's appointment.
        Assert.Equal(id, CInt(linha.Cells("Id_Agenda").Value))
        Assert.Equal("000123", linha.Cells("Numero_Cheque").Value)
        Assert.Equal(Date.Today.AddDays(30), CDate(linha.Cells("Data").Value))
    End Sub

    <Fact>
    Public Sub DailyExpense_IsChecked_Added_ListedForToday_AndPrinted()
        TestDb.Prepare()
        ' A cost centre is added and reloaded into the main window, so the expense screen offers
        ' it.
        TestDb.Query("insert into centrodecustoestoque (nomecentro) values ('LIMPEZA')")
        ' Starts with no expenses, so the count and totals below come only from this test.
        TestDb.Query("delete from despesa")
        Login()
        Opened(Of salao.Form1)().carregacentrodecusto()
        Menu("ToolStripMenuItem11")
        Dim d = Padrao(Of salao.Despesa)()
        Find(Of TextBox)(d, "txtdespesa").Text = "PAPEL TOALHA"
        ' An empty value is refused first.
        Find(Of TextBox)(d, "txtvalor").Text = ""
        Find(Of Button)(d, "btngra").PerformClick()
        Dialogs.Pump(100)
        Assert.Contains("INFORME O VALOR DA CONTA", Dialogs.Texts)
        ' With a value of 12,50 but no cost centre, saving is still refused and nothing is
        ' written.
        Find(Of TextBox)(d, "txtvalor").Text = "12,50"
        Find(Of Button)(d, "btngra").PerformClick()
        Dialogs.Pump(100)
        Assert.Contains("VOCÊ DEVE SELEIONAR O CENTRO DE CUSTO", Dialogs.Texts)
        Assert.Equal(0L, CLng(TestDb.Query("select count(*) from despesa").Rows(0)(0)))
        Find(Of ComboBox)(d, "cbcentrodecusto").Text = "LIMPEZA"
        Find(Of Button)(d, "btngra").PerformClick()
        Dialogs.Pump(100)
        Assert.Contains("Despesa incluída com sucesso", Dialogs.Texts)
        ' data = curdate() is returned as 1 when the expense is dated today.
        Dim linha = TestDb.Query("select iddespesa, valordes, centrodecusto, data = curdate() from despesa")
        Assert.Equal(1, linha.Rows.Count)
        ' The pt-BR text 12,50 is stored as 12.5.
        Assert.Equal(12.5, CDbl(linha.Rows(0)(1)))
        Assert.Equal("LIMPEZA", linha.Rows(0)(2))
        Assert.Equal(1L, CLng(linha.Rows(0)(3)))
        ' Saving also writes a cash flow row from origin despesadiaria with the expense's id.
        Assert.Equal(1L, CLng(TestDb.Query("select count(*) from fluxo_caixa where origem = 'despesadiaria' and id = @p0", linha.Rows(0)(0)).Rows(0)(0)))
        Dim grade = Find(Of DataGridView)(d, "grddespesa")
        Assert.Equal(1, grade.Rows.Count)
        ' Today's list totals the one expense: R$ 12,50.
        Assert.Equal(Format(12.5D, "R$ 0.00"), Find(Of Label)(d, "total").Text)

        ' Yesterday to today, searched by Button1 and printed by Button2.
        Find(Of DateTimePicker)(d, "dataini").Value = Date.Today.AddDays(-1)
        Find(Of DateTimePicker)(d, "Datafim").Value = Date.Today
        Find(Of Button)(d, "Button1").PerformClick()
        Find(Of Button)(d, "Button2").PerformClick()
        Dialogs.Pump(200)
        Dim relatorio = LinhasDoRelatorio()
        Assert.Equal(1, relatorio.Rows.Count)
        Assert.Equal("PAPEL TOALHA", relatorio.Rows(0).Cells("despesa").Value.ToString)
    End Sub

    <Fact>
    Public Sub OpeningHistory_ListsTheDaysFloat_AndTotalsThatDay()
        Dim id = Agendamento("Cliente Abertura", "OS-C8")
        ' The day's cash, expenses, tips and withdrawals are cleared, so the history totals only
        ' what this test writes.
        For Each tabela In {"caixa", "despesa", "caixinha", "sangria"}
            TestDb.Query("delete from " & tabela)
        Next
        Login()
        ' Also sets today's float to 50, the value the troco label must show.
        AbreCaixa(1)
        Dim f = Comanda(id)
        Find(Of TextBox)(f, "txtreceber").Text = Format(80, "0.00")
        Find(Of Button)(f, "btnfinaliza").PerformClick()
        Dialogs.Pump(200)
        ' A 10.00 expense for today, subtracted in the day's total.
        TestDb.Query("insert into despesa (data, despesa, valordes) values (curdate(), 'CAFE', 10)")

        Menu("CONSULTAABERTURAFECHAMENTODECAIXAToolStripMenuItem")
        Dim b = Padrao(Of salao.bALANCO_ABERTURA)()
        Find(Of DateTimePicker)(b, "datainicial").Value = Date.Today.AddDays(-2)
        Find(Of DateTimePicker)(b, "datafinal").Value = Date.Today
        Find(Of Button)(b, "Button1").PerformClick()
        Dialogs.Pump(100)
        Dim grade = Find(Of DataGridView)(b, "outragrade")
        ' Only today's opening is listed. AbreCaixa removed every other abrircaixa row, and the
        ' new-row placeholder is not counted.
        Assert.Equal(1, grade.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
        grade.CurrentCell = grade.Rows(0).Cells(0)
        ' Double-clicking the day fills the summary labels.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grade, {New DataGridViewCellEventArgs(0, 0)})
        Dialogs.Pump(100)
        ' The expected cash is taken from the table rather than fixed: today's cash rows that are
        ' not sessions.
        Dim dinheiro = CDec(TestDb.Query("select sum(valor) from caixa where tp = 'DINHEIRO' and datacaixa = curdate() and sessao <> 'True'").Rows(0)(0))
        Assert.Equal(Format(dinheiro, "R$ 0.00"), Find(Of Label)(b, "dinheiro").Text)
        Assert.Equal(Format(50D, "R$ 0.00"), Find(Of Label)(b, "troco").Text)
        Assert.Equal(Format(10D, "R$ 0.00"), Find(Of Label)(b, "despesas").Text)
        ' Cash plus float minus expenses. With the 80 comanda alone, that is 80 + 50 - 10 = 120.
        Assert.Equal(Format(dinheiro + 50D - 10D, "R$ 0.00"), Find(Of Label)(b, "total").Text)
        ' Printed: one row per cash row, the expense and the float.
        Find(Of Button)(b, "Button3").PerformClick()
        Dialogs.Pump(200)
        ' One row for the single cash payment, one for the expense and one for the float.
        Assert.Equal(3, LinhasDoRelatorio().Rows.Count)
    End Sub

    ''' <summary>
    ''' Xlib calls, used to ask the X server which window it shows at a point.
    ''' </summary>
    <Runtime.InteropServices.DllImport("libX11.so.6")>
    Private Shared Function XOpenDisplay(name As IntPtr) As IntPtr
    End Function
    <Runtime.InteropServices.DllImport("libX11.so.6")>
    Private Shared Function XTranslateCoordinates(display As IntPtr, src As IntPtr, dest As IntPtr, x As Integer, y As Integer, ByRef destX As Integer, ByRef destY As Integer, ByRef child As IntPtr) As Boolean
    End Function
    <Runtime.InteropServices.DllImport("libX11.so.6")>
    Private Shared Function XCloseDisplay(display As IntPtr) As Integer
    End Function

    ''' <summary>The control of the form that the X server shows where two controls overlap: the one a click there reaches.</summary>
    Private Shared Function NaFrente(f As Form, a As Control, b As Control) As Control
        ' The centre of the overlap is the point tested. Both bounds are in their parents'
        ' coordinates, so the two controls must share a parent.
        Dim area = Rectangle.Intersect(a.Bounds, b.Bounds)
        ' IntPtr.Zero opens the display named by the DISPLAY environment variable.
        Dim d = XOpenDisplay(IntPtr.Zero)
        Dim w = f.Handle, x = area.X + area.Width \ 2, y = area.Y + area.Height \ 2, filho As IntPtr
        ' Translating a window onto itself returns in filho the child window that contains the
        ' point. The loop walks down until no child is there.
        Do While XTranslateCoordinates(d, w, w, x, y, x, y, filho) AndAlso filho <> IntPtr.Zero
            ' Moves the point into the child's coordinates before descending into it.
            XTranslateCoordinates(d, w, filho, x, y, x, y, IntPtr.Zero)
            w = filho
        Loop
        XCloseDisplay(d)
        ' Maps the deepest native window back to its control. Its parents are walked up to the
        ' control placed directly on the form.
        Dim c = Control.FromChildHandle(w)
        Do While c IsNot Nothing AndAlso c.Parent IsNot f
            c = c.Parent
        Loop
        ' Returns Nothing if no window found there belongs to a control on the form.
        Return c
    End Function

    <Fact>
    Public Sub ChangeLeftAsTip_GoesToTheProfessional_WhoWithdrawsItInCaixinha()
        Dim id = Agendamento("Cliente Caixinha", "OS-C9")
        TestDb.Query("delete from caixinha")
        Login()
        AbreCaixa(1)
        Dim f = Comanda(id)
        ' 100 received on 80 leaves 20 of change to keep as a tip.
        Find(Of TextBox)(f, "txtreceber").Text = Format(100, "0.00")
        Find(Of Button)(f, "btnfinaliza").PerformClick()
        Dialogs.Pump(200)
        Find(Of RadioButton)(f, "rbcaixinha1").Checked = True
        Dim grade = Find(Of DataGridView)(f, "gradefuncionario")
        ' The tip grid and its button are shown over the item grid, where they can be clicked.
        Dialogs.Pump(100)
        Assert.Same(grade, NaFrente(f, grade, Find(Of DataGridView)(f, "dgdgrade2")))
        Assert.Same(Find(Of Button)(f, "btngravaprofi"), NaFrente(f, Find(Of Button)(f, "btngravaprofi"), Find(Of DataGridView)(f, "dgdgrade2")))
        ' The comanda's professional is listed to receive the tip.
        Assert.Equal("Prof Caixa", grade.Rows(0).Cells(1).Value)
        ' A share of 15 is less than the 20 of the tip, so saving is refused.
        grade.Rows(0).Cells(2).Value = "15"
        Find(Of Button)(f, "btngravaprofi").PerformClick()
        Dialogs.Pump(100)
        Assert.Contains("O VALOR INSERIDO É MENOR QUE O VALOR DA CAIXINHA. CONFIRA OS VALORES", Dialogs.Texts)
        grade.Rows(0).Cells(2).Value = "20"
        Find(Of Button)(f, "btngravaprofi").PerformClick()
        Dialogs.Pump(100)
        ' The 20 is credited as acrescimo to the professional.
        Assert.Equal(20D, CDec(TestDb.Query("select sum(acrescimo) from caixinha where nomeprofissional = 'Prof Caixa'").Rows(0)(0)))

        Menu("CONSULTACAIXINHAToolStripMenuItem")
        Dim c = Padrao(Of salao.formcaixinha)()
        ' Choosing the professional shows their balance of 20.
        Find(Of ComboBox)(c, "cbopro2").Text = "Prof Caixa"
        Assert.Equal(Format(20D, "0.00"), Find(Of Label)(c, "Label3").Text)
        ' Withdrawing 25 is more than the 20 held, so it is refused.
        Find(Of TextBox)(c, "txtcaix").Text = "25"
        Find(Of Button)(c, "Button3").PerformClick()
        Dialogs.Pump(100)
        Assert.Contains("O VALOR PARA RESGATE É MAIOR QUE O QUE O PROFISSIONAL POSSUI.INSIRA UM VALOR IGUAL OU MENOR QUE O TOTAL.", Dialogs.Texts)
        Find(Of TextBox)(c, "txtcaix").Text = "5"
        Find(Of Button)(c, "Button3").PerformClick()
        Dialogs.Pump(100)
        Assert.Contains("Resgate Realizado com Sucesso", Dialogs.Texts)
        ' The withdrawal is recorded as desconto.
        Assert.Equal(5D, CDec(TestDb.Query("select sum(desconto) from caixinha where nomeprofissional = 'Prof Caixa'").Rows(0)(0)))
        Find(Of ComboBox)(c, "cbopro2").Text = "Prof Caixa"
        ' The professional is chosen again to refresh the balance: 20 - 5 = 15.
        Assert.Equal(Format(15D, "0.00"), Find(Of Label)(c, "Label3").Text)
    End Sub

    <Fact>
    Public Sub ChangeLeftAsTip_SplitEvenlyInThree_AddsUpToTheTip_AndIsSaved()
        Dim id = Agendamento("Cliente Caixinha Tres", "OS-C45")
        ' Three services in the comanda: three shares of the tip.
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, tipo, subtotal, finalizado, identradaproduto, idpacoteservico, dn) select idagenda, idproduto, preco, quantidade, tipo, subtotal, finalizado, identradaproduto, idpacoteservico, dn from itens_pedidos where idagenda = @p0 union all select idagenda, idproduto, preco, quantidade, tipo, subtotal, finalizado, identradaproduto, idpacoteservico, dn from itens_pedidos where idagenda = @p0", id)
        TestDb.Query("delete from caixinha")
        Login()
        AbreCaixa(1)
        Dim f = Comanda(id)
        ' 340 received against 240 leaves a tip of 100.
        Find(Of TextBox)(f, "txtreceber").Text = Format(340, "0.00")
        Find(Of Button)(f, "btnfinaliza").PerformClick()
        Dialogs.Pump(200)
        Find(Of RadioButton)(f, "rbcaixinha1").Checked = True
        ' 100.00 evenly: 33.34 + 33.33 + 33.33.
        Find(Of Button)(f, "btngravaprofi").PerformClick()
        Dialogs.Pump(100)
        Assert.DoesNotContain("O VALOR INSERIDO É MENOR QUE O VALOR DA CAIXINHA. CONFIRA OS VALORES", Dialogs.Texts)
        ' The three shares add up to exactly 100.
        Assert.Equal(100D, CDec(TestDb.Query("select sum(acrescimo) from caixinha where nomeprofissional = 'Prof Caixa'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Comanda_SplitInCardAndCheque_OfAnOddCent_RecordsExactlyTheTotal()
        TestDb.Prepare()
        TestDb.Query("insert into formapag (nomeforma) select 'Visa Credito' from dual where not exists (select 1 from formapag where nomeforma = 'Visa Credito')")
        Dim id = Agendamento("Cliente Centavo", "OS-C20")
        ' 85.01 cannot be halved into whole cents, so the card and cheque rows must round so that
        ' together they still come to 85.01.
        TestDb.Query("update itens_pedidos set preco = 85.01, subtotal = 85.01 where idagenda = @p0", id)
        Login()
        AbreCaixa(1)
        Dim f = Comanda(id)
        Find(Of CheckBox)(f, "ckbox1").Checked = False
        Find(Of CheckBox)(f, "ckbox3").Checked = True
        Find(Of CheckBox)(f, "ckbox2").Checked = True
        ' Printed, so its items are kept for the receipt's 2nd copy (itens_cnf), to the cent.
        Find(Of CheckBox)(f, "CheckBox1").Checked = True
        Find(Of Button)(f, "btnfinaliza").PerformClick()
        Dialogs.Pump(200)
        ' The cash rows add up to exactly the total.
        Assert.Equal(85.01D, CDec(TestDb.Query("select sum(valor) from caixa where idagendamento = @p0", id).Rows(0)(0)))
        ' The newest receipt line for the service, from this closing.
        Dim cnf = TestDb.Query("select vt, total from itens_cnf where descricao = 'Corte Caixa' order by iditens_cnf desc limit 1")
        Assert.Equal({85.01D, 85.01D}, {CDec(cnf.Rows(0)(0)), CDec(cnf.Rows(0)(1))})
    End Sub

    <Fact>
    Public Sub ClosedComanda_PaidInCashAndCard_ListsEachItemOnce()
        Dim id = Agendamento("Cliente Duas Formas", "OS-C21")
        ' Clears payment relations whose cash rows are gone, so this comanda's relation cannot
        ' match an older comanda's.
        TestDb.Query("update agenda set relacao_caixa = null where relacao_caixa not in (select relacao_agenda from caixa where relacao_agenda is not null)")
        Login()
        AbreCaixa(1)
        Dim f = Comanda(id)
        ' A card next to the default cash, so the closing writes two cash rows under one relation.
        Find(Of CheckBox)(f, "ckbox2").Checked = True
        Find(Of Button)(f, "btnfinaliza").PerformClick()
        Dialogs.Pump(200)
        Dim c = Padrao(Of salao.itensagendados)()
        c.Show()
        ' Reloads the closed comanda by its payment relation, as the OS cancel screen does.
        c.levantaitens2(TestDb.Query("select relacao_caixa from agenda where idagenda = @p0", id).Rows(0)(0))
        ' The one item is listed once, although two cash rows share the relation.
        Assert.Equal(1, Find(Of DataGridView)(c, "dgdgrade2").Rows.Count)
        Assert.Equal(Format(80, "0.00"), Find(Of TextBox)(c, "lblgeral").Text)
    End Sub

    <Fact>
    Public Sub Cheque_OfSixFigures_IsSavedToTheCent()
        Login()
        ' 987654 serves only as the idcaixa these cheques are saved and read under, and old rows
        ' with it are removed first.
        TestDb.Query("delete from cheques where idcaixa = 987654")
        Dim lanca = Padrao(Of salao.lancacheque)()
        ' Filled before Show, as the comanda hands them over when it opens this screen.
        Find(Of TextBox)(lanca, "txtcaixa").Text = "987654"
        Find(Of TextBox)(lanca, "txtnome").Text = "Cliente Cheque Alto"
        lanca.Show()
        Dialogs.Pump(200)
        ' A six-figure value typed in pt-BR form with a comma before the cents.
        Find(Of DataGridView)(lanca, "gradecheque").Rows.Add("Itau", "000999", Format(Date.Today, "dd/MM/yyyy"), "123456,78")
        Find(Of Button)(lanca, "btngrava").PerformClick()
        Dialogs.Pump(200)
        ' Stored as 123456.78, cents included.
        Assert.Equal(123456.78D, CDec(TestDb.Query("select valor from cheques where idcaixa = 987654").Rows(0)(0)))
    End Sub
End Class
