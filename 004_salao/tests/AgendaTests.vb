''' <summary>
''' The agenda: the day's agenda (agenda) with its quotes, history notes and proximity alarm, the
''' weekly agenda (evolucao), the agenda of one professional (agendafeminina), rescheduling
''' (remarcahorario), a professional's status (checastatuspro), the log of appointments
''' (logagendamento) and the general settings (agendaconfig), driven through the program's own
''' forms on the test database after logging in as admin.
''' </summary>
Public Class AgendaTests
    Implements IDisposable

    ''' <summary>
    ''' Public and non-public instance members together, so that reflection can reach the protected
    ''' On... methods of Control and DataGridView. These raise the same events a real click or
    ''' double-click would.
    ''' </summary>
    Private Const Flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance

    ''' <summary>
    ''' Returns the first open form of type T, or Nothing when none is open. Tests use it to pick up
    ''' the screens the program opens on its own, such as a comanda or remarcahorario opened by a
    ''' grid handler.
    ''' </summary>
    Private Shared Function Opened(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    Private Shared Sub Click(c As Control)
        ' Calling the protected OnClick raises the Click event directly. This lets it work for
        ' PictureBox and Label too, which have no PerformClick. Every simulated click is followed
        ' by a short Dialogs.Pump before the test goes on.
        GetType(Control).GetMethod("OnClick", Flags).Invoke(c, {EventArgs.Empty})
        Dialogs.Pump(100)
    End Sub

    ''' <summary>A mouse double-click on a grid cell, as the user makes it.</summary>
    Private Shared Sub DoubleClick(g As DataGridView, col As Integer, row As Integer)
        ' A real double-click selects the cell first, so CurrentCell is set before the event.
        ' Handlers that read the current cell or row then see the same cell as the event
        ' arguments.
        g.CurrentCell = g(col, row)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Flags).Invoke(g, {New DataGridViewCellEventArgs(col, row)})
        Dialogs.Pump(300)
    End Sub

    ''' <summary>A menu item at any depth of the main menu.</summary>
    Private Shared Function MenuItem(items As ToolStripItemCollection, name As String) As ToolStripMenuItem
        ' Depth-first search of the menu. Each item is checked before its own submenu, and the
        ' first match in menu order wins. Items that are not ToolStripMenuItem, such as
        ' separators, are skipped. Nothing comes back when no item at any depth has the name.
        For Each item In items.OfType(Of ToolStripMenuItem)()
            If item.Name = name Then Return item
            Dim found = MenuItem(item.DropDownItems, name)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>Opens a screen the way the main window does: its shortcut button or menu item.</summary>
    Private Shared Function Abre(Of T As Form)(item As String) As T
        Dim main = Opened(Of salao.Form1)()
        ' The name is looked up on the main window as Object because a ToolStripItem is not a
        ' Control. Menu items are then clicked with PerformClick and buttons through Click. The
        ' result is Nothing when the screen did not open, for example when a permission check
        ' refuses it.
        Dim c = Find(Of Object)(main, item)
        If TypeOf c Is ToolStripItem Then CType(c, ToolStripItem).PerformClick() Else Click(CType(c, Control))
        Dialogs.Pump(500)
        Return Opened(Of T)()
    End Function

    ''' <summary>Logs in as admin through Form2, as the start command does, and loads the main window's tables.</summary>
    Private Shared Function Login() As salao.Form1
        ' Prepare and Watch run before any form exists, so everything the login shows is already
        ' watched.
        TestDb.Prepare()
        Dialogs.Watch()
        ' Form2 is only shown when no main window is open. Dispose closes every form after each
        ' test, so in practice each test logs in again through the login screen.
        If Opened(Of salao.Form1)() Is Nothing Then
            Dim f2 As New salao.Form2()
            f2.Show()
            Dialogs.Pump(100)
            Find(Of TextBox)(f2, "txtnome").Text = "admin"
            Find(Of TextBox)(f2, "txtsenha").Text = "admin"
            ' The login is triggered by the picaviso picture, not by a button, so the reflective
            ' Click is needed here.
            Click(Find(Of PictureBox)(f2, "picaviso"))
            Dialogs.Pump(500)
        End If
        ' The day's agenda reads profissional.ativo of every booking of the day; the register
        ' (Clscadastrofuncionario) always writes it, professionals made by other screens' tests may not.
        TestDb.Query("update profissional set ativo='True' where ativo is null")
        ' Messages shown during login and setup are dropped, so a test's assertions on
        ' Dialogs.Texts only see what its own steps produced.
        Dialogs.Texts.Clear()
        ' Nothing if the login did not open the main window.
        Return Opened(Of salao.Form1)()
    End Function

    ''' <summary>
    ''' A booking as marcacao writes it (agenda, its OS and its item, the log row), of a new client
    ''' and a new professional of the given category, dias days from today; returns its idagenda.
    ''' </summary>
    Private Shared Function Agendamento(cliente As String, Optional dias As Integer = 0, Optional categoria As String = "AGENDA", Optional hora As String = "10:30") As Integer
        ' Adds the category only when it is missing. Several bookings of the same category (CAT
        ' AGENDA, CAT VOZ) therefore share one category row.
        TestDb.Query("insert into categoria (categoria) select @p0 from dual where not exists (select 1 from categoria where categoria = @p0)", categoria)
        TestDb.Query("insert into clientes (nome, bairro, cidade, novo) values (@p0, 'CENTRO', 'RIO', 'S')", cliente)
        ' Every weekday column of the new professional is 'N'.
        ' Remarcar_RecusaDiaSemAtendimentoEHorarioPassado flips one of them to 'S'.
        TestDb.Query("insert into profissional (nome, formacao, ferias, ativo, segunda, terca, quarta, quinta, sexta, sabado, domingo) values (@p0, @p1, 'N', 'True', 'N', 'N', 'N', 'N', 'N', 'N', 'N')", "Prof " & cliente, categoria)
        TestDb.Query("insert into produtos (codigo, nome, preco, duracao) values ('02', @p0, 80, '00:30')", "Corte " & cliente)
        ' The rows just inserted are taken as the highest ids. This holds only while nothing else
        ' inserts into these tables between the statements.
        Dim cli = TestDb.Query("select max(id) from clientes").Rows(0)(0)
        Dim pro = TestDb.Query("select max(idfuncionario) from profissional").Rows(0)(0)
        Dim prod = TestDb.Query("select max(idproduto) from produtos").Rows(0)(0)
        ' The OS number is 900000 plus the number of agenda rows before this insert, e.g. 12 rows
        ' give "900012". It goes into both agenda.os and ordemservico.numos, and the search by
        ' number types it back in.
        Dim numos = CStr(900000 + TestDb.Query("select count(*) from agenda").Rows(0)(0))
        ' data1 is today plus dias, so a negative dias books in the past:
        ' Orcamentos_BuscaPorPeriodo uses -3 and -30 against a window of the last five days.
        TestDb.Query("insert into agenda (idcliente, idfuncionario, nome, hora, data1, sms_envio, os, produto, horaini, operadora, prioridade) values (@p0, @p1, @p2, @p3, curdate() + interval @p4 day, 'False', @p5, '', '', '', '')", cli, pro, cliente, hora, dias, numos)
        Dim id As Integer = TestDb.Query("select max(idagenda) from agenda").Rows(0)(0)
        TestDb.Query("insert into ordemservico (idagenda, horasaida, numos, data, barra, operadora) values (@p0, @p1, @p2, curdate() + interval @p3 day, '1', '')", id, hora, numos, dias)
        ' One service item at 80 with quantity 1, so subtotal 80. finalizado is left unwritten;
        ' tests that need it NULL set it afterwards.
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, tipo, subtotal, identradaproduto, idpacoteservico, dn) values (@p0, @p1, 80, 1, 'S', 80, 0, 0, '')", id, prod)
        ' The log row carries an empty canceladopor and admin as handler.
        ' LogDeAgendamentos_ListaAtivosECancelados later marks one such row cancelled.
        TestDb.Query("insert into logevento (data, hora, cliente, funcionario, servico, canceladopor, nomemanipulador) values (curdate() + interval @p0 day, @p1, @p2, @p3, 'Corte', '', 'admin')", dias, hora, cliente, "Prof " & cliente)
        Return id
    End Function

    ''' <summary>Reloads the main window's tables that the agenda screens read, as its start does.</summary>
    Private Shared Sub Recarrega(main As salao.Form1)
        ' The register gives every professional one row in each weekday table; the agenda of one
        ' professional pairs those rows with the professionals by position.
        For Each dia In {"segunda", "terca", "quarta", "quinta", "sexta", "sabado", "domingo"}
            ' The `is not null` in the subquery matters: under SQL rules, a NOT IN whose list
            ' holds a NULL matches no row, and then no professional would get its weekday row. The
            ' table name comes only from the fixed list above.
            TestDb.Query("insert into " & dia & " (idfuncionario) select idfuncionario from profissional where idfuncionario not in (select idfuncionario from " & dia & " where idfuncionario is not null)")
        Next
        ' The main window's lists are read again after the inserts, because the agenda screens
        ' take professionals, categories and weekday rows from it.
        main.carregavarprofissional()
        main.carregavarcategoria()
        main.carregasegundafeira()
        main.carregatercafeira()
        main.carregaquartafeira()
        main.carregaquintafeira()
        main.carregasextafeira()
        main.carregasabado()
        main.carregadomingo()
    End Sub

    ''' <summary>The day's agenda, opened from the main window's Agenda button.</summary>
    Private Shared Function AbreAgenda() As salao.agenda
        ' Button1 is the main window's Agenda button. The agenda gets a further wait after Abre's
        ' own so its grid has been filled before the test reads it.
        Dim f = Abre(Of salao.agenda)("Button1")
        Dialogs.Pump(500)
        Return f
    End Function

    ''' <summary>
    ''' Column 7 holds the client's name in both gradealemao and gradeorcamento. The first matching
    ''' row is returned, or -1 when none matches. Empty cells are skipped instead of failing on
    ''' ToString.
    ''' </summary>
    Private Shared Function Linha(g As DataGridView, cliente As String) As Integer
        For i = 0 To g.Rows.Count - 1
            If g(7, i).Value IsNot Nothing AndAlso g(7, i).Value.ToString = cliente Then Return i
        Next
        Return -1
    End Function

    <Fact>
    Public Sub DiaDaAgenda_MostraOsAgendamentosDaDataEscolhida()
        ' Three bookings: one today, one tomorrow, and one today whose item has a NULL
        ' finalization. Changing verificadata makes the grid list only the chosen date.
        Dim main = Login()
        Agendamento("Cli Dia")
        Agendamento("Cli Amanha", 1)
        ' A booking whose item has no finalization (NULL) is listed as well.
        TestDb.Query("update itens_pedidos set finalizado=null where idagenda=@p0", Agendamento("Cli Sem Finalizado"))
        Recarrega(main)
        Dim f = AbreAgenda()
        Dim g = Find(Of DataGridView)(f, "gradealemao")
        Dim i = Linha(g, "Cli Dia")
        Assert.True(i >= 0)
        ' Column 6 of the day's grid holds the professional's name.
        Assert.Equal("Prof Cli Dia", g(6, i).Value.ToString)
        Assert.True(Linha(g, "Cli Sem Finalizado") >= 0)
        Assert.Equal(-1, Linha(g, "Cli Amanha"))
        Find(Of DateTimePicker)(f, "verificadata").Value = Date.Today.AddDays(1)
        Dialogs.Pump(300)
        Assert.Equal(-1, Linha(g, "Cli Dia"))
        Assert.Equal(-1, Linha(g, "Cli Sem Finalizado"))
        Assert.True(Linha(g, "Cli Amanha") >= 0)
        ' Returning to today must bring back the booking with the NULL finalization, not only show
        ' it on the first load.
        Find(Of DateTimePicker)(f, "verificadata").Value = Date.Today
        Dialogs.Pump(300)
        Assert.True(Linha(g, "Cli Sem Finalizado") >= 0)
        ' A search by name lists the booking with the day's columns, its ids hidden as on the day's agenda.
        Find(Of TextBox)(f, "campobuscanome").Text = "Cli Dia"
        Click(Find(Of Button)(f, "botaobuscanome"))
        Assert.True(Linha(g, "Cli Dia") >= 0)
        Assert.False(g.Columns(0).Visible)
    End Sub

    <Fact>
    Public Sub DiaDaAgenda_FiltraPorCategoriaEProfissional()
        ' Both bookings share the category CAT AGENDA but each has its own professional, so only
        ' the professional filter can tell them apart.
        Dim main = Login()
        Agendamento("Cli Ana", categoria:="CAT AGENDA")
        Agendamento("Cli Bia", categoria:="CAT AGENDA")
        Recarrega(main)
        Dim f = AbreAgenda()
        Dim g = Find(Of DataGridView)(f, "gradealemao")
        Find(Of ComboBox)(f, "txtcategoria").SelectedItem = "CAT AGENDA"
        Dialogs.Pump(300)
        Dim nomes = Find(Of ComboBox)(f, "nomes")
        nomes.SelectedIndex = nomes.FindStringExact("Prof Cli Ana")
        Dialogs.Pump(300)
        ' Moving the date away and back forces a reload under the category and professional that
        ' are now chosen.
        Find(Of DateTimePicker)(f, "verificadata").Value = Date.Today.AddDays(1)
        Find(Of DateTimePicker)(f, "verificadata").Value = Date.Today
        Dialogs.Pump(300)
        Assert.True(Linha(g, "Cli Ana") >= 0)
        Assert.Equal(-1, Linha(g, "Cli Bia"))
        ' A name picked while the category box is back on Todos lists the day with its icon columns.
        Find(Of ComboBox)(f, "txtcategoria").SelectedItem = "Todos"
        Dialogs.Pump(300)
        nomes.SelectedIndex = nomes.FindStringExact("Prof Cli Bia")
        Dialogs.Pump(300)
        ' Column 45 named CHAT shows that the grid was built with its icon columns on this path
        ' too.
        Assert.Equal("CHAT", g.Columns(45).Name)
        Assert.True(Linha(g, "Cli Bia") >= 0)
    End Sub

    <Fact>
    Public Sub Orcamentos_BuscaPorPeriodo()
        Dim main = Login()
        Dim dentro = Agendamento("Cli Orc Dentro", -3)
        Dim fora = Agendamento("Cli Orc Fora", -30)
        ' Both bookings are quotes, three and thirty days back; only the first falls inside the
        ' five-day window searched below.
        TestDb.Query("update agenda set orcamento='S' where idagenda in (@p0, @p1)", dentro, fora)
        Recarrega(main)
        Dim f = AbreAgenda()
        ' brorcamento switches to the quote view, which shows the period check box and, after a
        ' search, gradeorcamento.
        Click(Find(Of Button)(f, "brorcamento"))
        Dim periodo = Find(Of CheckBox)(f, "chequedata")
        Assert.True(periodo.Visible)
        periodo.Checked = True
        Find(Of DateTimePicker)(f, "datainicial").Value = Date.Today.AddDays(-5)
        Find(Of DateTimePicker)(f, "datafinal").Value = Date.Today
        Click(Find(Of Button)(f, "btbuscadata"))
        Dim g = Find(Of DataGridView)(f, "gradeorcamento")
        Assert.True(g.Visible)
        Assert.True(Linha(g, "Cli Orc Dentro") >= 0)
        Assert.Equal(-1, Linha(g, "Cli Orc Fora"))
        ' A double-click on its service opens its comanda at the booking's hour.
        DoubleClick(g, 8, Linha(g, "Cli Orc Dentro"))
        Assert.Equal("10:30:00", Find(Of TextBox)(Opened(Of salao.itensagendados)(), "txthora").Text)
        Opened(Of salao.itensagendados)().Close()
        ' btagenda returns to the day's grid and hides the quote grid again.
        Click(Find(Of Button)(f, "btagenda"))
        Assert.True(Find(Of DataGridView)(f, "gradealemao").Visible)
        Assert.False(g.Visible)
    End Sub

    <Fact>
    Public Sub Orcamentos_BuscaPorNumero_AchaOOrcamentoDoDiaSemFinalizado()
        Dim main = Login()
        Dim id = Agendamento("Cli Orc Numero")
        ' A quote of today whose item has a NULL finalization, searched by its OS number.
        TestDb.Query("update agenda set orcamento='S' where idagenda=@p0", id)
        TestDb.Query("update itens_pedidos set finalizado=null where idagenda=@p0", id)
        Recarrega(main)
        Dim f = AbreAgenda()
        Click(Find(Of Button)(f, "brorcamento"))
        ' campobusca takes agenda.os, the number Agendamento built.
        Find(Of TextBox)(f, "campobusca").Text = TestDb.Query("select os from agenda where idagenda=@p0", id).Rows(0)(0).ToString
        Click(Find(Of Button)(f, "botaobuscaw"))
        Assert.True(Linha(Find(Of DataGridView)(f, "gradeorcamento"), "Cli Orc Numero") >= 0)
    End Sub

    <Fact>
    Public Sub Orcamentos_BuscaPorNomeRepetida_MantemUmSeletorEAsColunas()
        Dim main = Login()
        Dim id = Agendamento("Cli Orc Nome")
        TestDb.Query("update agenda set orcamento='S' where idagenda=@p0", id)
        Recarrega(main)
        Dim f = AbreAgenda()
        Click(Find(Of Button)(f, "brorcamento"))
        Dim g = Find(Of DataGridView)(f, "gradeorcamento")
        ' The same name search twice. After each one the grid must still have exactly one column
        ' named cmb, so a repeated search does not add a second selector.
        For Each vez In {1, 2}
            Find(Of TextBox)(f, "campobuscanome").Text = "Cli Orc Nome"
            Click(Find(Of Button)(f, "botaobuscanome"))
            Assert.Equal(1, g.Columns.Cast(Of DataGridViewColumn).Count(Function(c) c.Name = "cmb"))
            Assert.True(Linha(g, "Cli Orc Nome") >= 0)
        Next
        ' A search by number after it lists the quote in the same columns.
        Find(Of TextBox)(f, "campobusca").Text = TestDb.Query("select os from agenda where idagenda=@p0", id).Rows(0)(0).ToString
        Click(Find(Of Button)(f, "botaobuscaw"))
        Assert.True(Linha(g, "Cli Orc Nome") >= 0)
        ' Column 0, an id column, stays hidden after the number search as well.
        Assert.False(g.Columns(0).Visible)
    End Sub

    ''' <summary>The program's images, each tagged with its resource name, so that a test can tell which icon a cell shows.</summary>
    Private Class Marcadas
        Inherits Global.System.Resources.ResourceManager
        Public Sub New()
            ' Reads the same embedded resources as the program itself, from the assembly that
            ' holds salao.agenda.
            MyBase.New("salao.Resources", GetType(salao.agenda).Assembly)
        End Sub
        Public Overrides Function GetObject(name As String, culture As Globalization.CultureInfo) As Object
            ' Each image handed out is tagged with the name it was asked for. A cell's image can
            ' then be matched to its resource name through Tag.
            Dim o = MyBase.GetObject(name, culture)
            If TypeOf o Is Image Then CType(o, Image).Tag = name
            Return o
        End Function
    End Class

    <Fact>
    Public Sub DiaDaAgenda_IconeDeCadaLinhaSegueOSeuProfissional()
        Dim main = Login()
        ' Three bookings of today: one with an active professional, one whose professional is then
        ' made inactive, and one with status_sms True.
        Agendamento("Cli Icone Ativo", hora:="07:00")
        Agendamento("Cli Icone Inativo", hora:="07:05")
        TestDb.Query("update profissional set ativo='False' where nome='Prof Cli Icone Inativo'")
        TestDb.Query("update agenda set status_sms='True' where idagenda=@p0", Agendamento("Cli Icone App", hora:="07:10"))
        Recarrega(main)
        ' The private shared resourceMan field behind My.Resources is swapped for Marcadas, so
        ' every image the program loads from now on carries its name.
        Dim campo = GetType(salao.agenda).Assembly.GetType("salao.My.Resources.Resources").GetField("resourceMan", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        campo.SetValue(Nothing, New Marcadas())
        Try
            Dim f = AbreAgenda()
            Dim g = Find(Of DataGridView)(f, "gradealemao")
            ' Reads the Tag of the image in column 44 for the three clients, in this order.
            Dim icones = Function() {"Cli Icone Ativo", "Cli Icone Inativo", "Cli Icone App"}.Select(Function(c) CStr(CType(g(44, Linha(g, c)).Value, Image).Tag))
            ' A name picked under Todos, and then another date and back: each row's APP icon follows its own professional and SMS status.
            Find(Of ComboBox)(f, "txtcategoria").SelectedItem = "AGENDA"
            Find(Of ComboBox)(f, "txtcategoria").SelectedItem = "Todos"
            Dim nomes = Find(Of ComboBox)(f, "nomes")
            nomes.SelectedIndex = nomes.FindStringExact("Prof Cli Icone Ativo")
            Dialogs.Pump(300)
            ' Active professional notalk2.fw, inactive professional notalk3.fw, and the booking
            ' with status_sms True yesfcm.
            Assert.Equal({"notalk2.fw", "notalk3.fw", "yesfcm"}, icones())
            Find(Of DateTimePicker)(f, "verificadata").Value = Date.Today.AddDays(1)
            Find(Of DateTimePicker)(f, "verificadata").Value = Date.Today
            Dialogs.Pump(300)
            Assert.Equal({"notalk2.fw", "notalk3.fw", "yesfcm"}, icones())
        Finally
            ' Resetting the field to Nothing lets My.Resources build a fresh ResourceManager on
            ' its next use, so later tests get untagged images.
            campo.SetValue(Nothing, Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub DiaDaAgenda_PintaCadaAtrasoComoAMarcacaoOGrava()
        Dim main = Login()
        ' Two late bookings with the columns that the booking screens leave unwritten.
        Agendamento("Cli Atraso Um", hora:="00:01")
        Agendamento("Cli Atraso Dois", hora:="00:02")
        Recarrega(main)
        Dim f = AbreAgenda()
        Dim g = Find(Of DataGridView)(f, "gradealemao")
        ' All professionals: each late row of a new client is Khaki.
        Assert.All({"Cli Atraso Um", "Cli Atraso Dois"}, Sub(c) Assert.Equal(Color.Khaki, g(7, Linha(g, c)).Style.BackColor))
        ' One professional under Todos: a booking with nothing started has its professional LimeGreen.
        Find(Of ComboBox)(f, "txtcategoria").SelectedItem = "AGENDA"
        Find(Of ComboBox)(f, "txtcategoria").SelectedItem = "Todos"
        Dim nomes = Find(Of ComboBox)(f, "nomes")
        nomes.SelectedIndex = nomes.FindStringExact("Prof Cli Atraso Dois")
        Dialogs.Pump(300)
        Assert.All({"Cli Atraso Um", "Cli Atraso Dois"}, Sub(c) Assert.Equal(Color.LimeGreen, g(6, Linha(g, c)).Style.BackColor))
    End Sub

    <Fact>
    Public Sub DiaDaAgenda_AvisaPorVozOAtrasoNoProfissionalDaCategoria()
        Dim main = Login()
        ' Two late bookings of the day: the first without a service (its code is null), then one of code 02.
        Dim sem = Agendamento("Cli Sem Item Voz", categoria:="CAT VOZ", hora:="00:01")
        TestDb.Query("delete from itens_pedidos where idagenda=@p0", sem)
        Dim id = Agendamento("Cli Voz", categoria:="CAT VOZ", hora:="00:02")
        ' Row 1 of atualiza with fala='S' turns the spoken warnings on; the Finally block turns
        ' them off again.
        TestDb.Query("update atualiza set fala='S' where id=1")
        Recarrega(main)
        Dim voz = Function(i As Integer) TestDb.Query("select voice from agenda where idagenda=@p0", i).Rows(0)(0).ToString
        Dim falas As New IO.StringWriter()
        Dim ouvinte As New TextWriterTraceListener(falas)
        Try
            Dim f = AbreAgenda()
            Find(Of ComboBox)(f, "txtcategoria").SelectedItem = "CAT VOZ"
            Dialogs.Pump(300)
            ' The listener is added only after the category is chosen, so the captured text comes
            ' from picking the professional.
            Trace.Listeners.Add(ouvinte)
            Dim nomes = Find(Of ComboBox)(f, "nomes")
            nomes.SelectedIndex = nomes.FindStringExact("Prof Cli Voz")
            Dialogs.Pump(1000)
            ' The booking without a service is marked announced, without a word.
            Assert.Equal("True", voz(sem))
        Finally
            Trace.Listeners.Remove(ouvinte)
            TestDb.Query("update atualiza set fala='N' where id=1")
        End Try
        ' The text traced for the second booking contains "cliente Cli Voz ". Each announced
        ' booking gets voice='True', so it is not spoken twice.
        Assert.Contains("cliente Cli Voz ", falas.ToString)
        Assert.Equal("True", voz(id))
    End Sub

    <Fact>
    Public Sub GradeDeHorarios_DiaSemItensAbertos()
        Login()
        Dim f = AbreAgenda()
        ' 400 days ahead is a date with no bookings at all.
        Find(Of DateTimePicker)(f, "verificadata").Value = Date.Today.AddDays(400)
        Dialogs.Pump(300)
        ' gradehorarios is called directly on the empty day; the grid must come out with zero
        ' rows.
        f.gradehorarios()
        Assert.Equal(0, Find(Of DataGridView)(f, "gradealemao").Rows.Count)
    End Sub

    <Fact>
    Public Sub Historico_GravaANotaOuPedeOTexto()
        Dim main = Login()
        Dim id = Agendamento("Cli Nota")
        Recarrega(main)
        Dim f = AbreAgenda()
        Dim g = Find(Of DataGridView)(f, "gradealemao")
        Dim i = Linha(g, "Cli Nota")
        ' Column 24 is the history cell. Its content click opens Panel5, where the note is typed.
        g.CurrentCell = g(24, i)
        GetType(DataGridView).GetMethod("OnCellContentClick", Flags).Invoke(g, {New DataGridViewCellEventArgs(24, i)})
        Dialogs.Pump(200)
        Assert.True(Find(Of Panel)(f, "Panel5").Visible)
        ' An empty note is refused with "Preencha a informação" and nothing is written. The second
        ' click, with text, writes one historico row dated today.
        Click(Find(Of Button)(f, "Button14"))
        Assert.Contains("Preencha a informação", Dialogs.Texts)
        Find(Of TextBox)(f, "TextBox2").Text = "cliente pediu franja"
        Click(Find(Of Button)(f, "Button14"))
        Dim h = TestDb.Query("select data, obs from historico where idagenda=@p0", id)
        Assert.Equal(1, h.Rows.Count)
        Assert.Equal(Date.Today, CDate(h.Rows(0)(0)))
        ' The history grid counts its rows without the new-row placeholder.
        Assert.Equal(1, Find(Of DataGridView)(f, "dthistorico").Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
    End Sub

    <Fact>
    Public Sub AlarmeDeProximidade_LigaEDesliga()
        Dim main = Login()
        ' Starts from the alarm off, both in atualiza row 1 and in the main window's flag, so
        ' proximidadenao is the picture shown.
        TestDb.Query("update atualiza set proximidade='N' where id=1")
        main.alertaproximidade = False
        Dim f = AbreAgenda()
        Dim nao = Find(Of PictureBox)(f, "proximidadenao")
        Assert.True(nao.Visible)
        ' proximidadenao writes 'S' and turns the main window's flag on; proximidadesim below
        ' writes 'N' and turns it off.
        Click(nao)
        Assert.Equal("S", TestDb.Query("select proximidade from atualiza where id=1").Rows(0)(0))
        Assert.True(main.alertaproximidade)
        Click(Find(Of PictureBox)(f, "proximidadesim"))
        Assert.Equal("N", TestDb.Query("select proximidade from atualiza where id=1").Rows(0)(0))
        Assert.False(main.alertaproximidade)
    End Sub

    <Fact>
    Public Sub Remarcar_MoveOAgendamentoNaAgenda()
        Dim main = Login()
        Dim id = Agendamento("Cli Remarca")
        Recarrega(main)
        Dim f = AbreAgenda()
        Dim g = Find(Of DataGridView)(f, "gradealemao")
        ' Column 5 is the hour. Its double-click opens remarcahorario for that booking.
        DoubleClick(g, 5, Linha(g, "Cli Remarca"))
        Dim r = Opened(Of salao.remarcahorario)()
        Assert.NotNull(r)
        Find(Of DateTimePicker)(r, "dataescolha").Value = Date.Today.AddDays(1)
        Find(Of Control)(r, "hora").Text = "14"
        Find(Of Control)(r, "minuto").Text = "00"
        ' AnswerYes answers the confirmation the click raises with Yes.
        Dialogs.AnswerYes(Sub() Click(Find(Of Button)(r, "btnfinaliza")))
        Dim a = TestDb.Query("select data1, hora from agenda where idagenda=@p0", id).Rows(0)
        Assert.Equal(Date.Today.AddDays(1), CDate(a(0)))
        Assert.Equal("14:00:00", a(1).ToString)
        ' The booking leaves today's grid and shows up on tomorrow's, with 14:00 in its hour
        ' column.
        Assert.Equal(-1, Linha(g, "Cli Remarca"))
        Find(Of DateTimePicker)(f, "verificadata").Value = Date.Today.AddDays(1)
        Dialogs.Pump(300)
        Dim i = Linha(g, "Cli Remarca")
        Assert.True(i >= 0)
        Assert.Contains("14:00", g(5, i).Value.ToString)
    End Sub

    <Fact>
    Public Sub Remarcar_PelaAgendaDoProfissional()
        Dim main = Login()
        ' A booking of tomorrow, found on the date the agenda of one professional shows (the day's agenda shows today).
        Dim id = Agendamento("Cli Remarca Prof", 1)
        ' The agenda of one professional reads horaagenda, so the booking's hour row is copied
        ' there from agenda.
        TestDb.Query("insert into horaagenda (idagenda, idfuncionario, hora, data1, cliente) select idagenda, idfuncionario, hora, data1, nome from agenda where idagenda=@p0", id)
        Recarrega(main)
        Dim f = Abre(Of salao.agendafeminina)("AGENDAPORPROFISSIONALToolStripMenuItem")
        Find(Of DateTimePicker)(f, "verificadata").Value = Date.Today.AddDays(1)
        ' Button2 reloads the professional agenda for the date just chosen.
        Click(Find(Of Button)(f, "Button2"))
        Dim g = Find(Of DataGridView)(f, "gradefeminina")
        ' The column is the one headed with the professional's name; the row is the one whose
        ' first cell holds 10:30:00.
        Dim col = g.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText = "Prof Cli Remarca Prof").Index
        Dim linha = g.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells(0).Value.ToString = "10:30:00").Index
        g.CurrentCell = g(col, linha)
        ' The cell click selects the booking; Label6 then opens remarcahorario for it.
        GetType(DataGridView).GetMethod("OnCellClick", Flags).Invoke(g, {New DataGridViewCellEventArgs(col, linha)})
        Click(Find(Of Label)(f, "Label6"))
        Dim r = Opened(Of salao.remarcahorario)()
        Assert.NotNull(r)
        Find(Of DateTimePicker)(r, "dataescolha").Value = Date.Today.AddDays(2)
        Find(Of Control)(r, "hora").Text = "15"
        Find(Of Control)(r, "minuto").Text = "30"
        Dialogs.AnswerYes(Sub() Click(Find(Of Button)(r, "btnfinaliza")))
        Dim a = TestDb.Query("select data1, hora, status_sms from agenda where idagenda=@p0", id).Rows(0)
        Assert.Equal(Date.Today.AddDays(2), CDate(a(0)))
        Assert.Equal("15:30:00", a(1).ToString)
        Assert.Equal("False", a(2))
        Assert.Null(Opened(Of salao.remarcahorario)())
        ' The agenda of one professional reads horaagenda: its rows move too, for the service's 30 minutes.
        Dim horas = TestDb.Query("select data1, hora from horaagenda where idagenda=@p0 order by hora", id).Rows.Cast(Of DataRow)()
        ' 30 minutes from 15:30 are written in steps of ten, with the last row at 29 minutes:
        ' 15:30, 15:40, 15:50 and 15:30+29 = 15:59.
        Assert.Equal({"15:30:00", "15:40:00", "15:50:00", "15:59:00"}, horas.Select(Function(x) x(1).ToString()))
        Assert.All(horas, Sub(x) Assert.Equal(Date.Today.AddDays(2), CDate(x(0))))
        ' After Consulta the old 10:30 cell of that professional is empty.
        f.Consulta()
        Assert.Equal("", Convert.ToString(g(col, linha).Value))
    End Sub

    <Fact>
    Public Sub Remarcar_RecusaDiaSemAtendimentoEHorarioPassado()
        Dim main = Login()
        Dim id = Agendamento("Cli Recusa")
        Dim amanha = Date.Today.AddDays(1)
        ' Weekday gives 1 for Sunday, hence domingo first and the -1. For example, a Wednesday
        ' gives 4, index 3, "quarta".
        Dim coluna = {"domingo", "segunda", "terca", "quarta", "quinta", "sexta", "sabado"}(Weekday(amanha) - 1)
        ' With that column at 'S' the professional refuses tomorrow, and the first attempt must
        ' show "Esse profissional não aceita agendamentos".
        TestDb.Query("update profissional set " & coluna & "='S' where nome='Prof Cli Recusa'")
        Recarrega(main)
        Dim f = AbreAgenda()
        Dim g = Find(Of DataGridView)(f, "gradealemao")
        DoubleClick(g, 5, Linha(g, "Cli Recusa"))
        Dim r = Opened(Of salao.remarcahorario)()
        Find(Of DateTimePicker)(r, "dataescolha").Value = amanha
        Find(Of Control)(r, "hora").Text = "14"
        Find(Of Control)(r, "minuto").Text = "00"
        Dialogs.AnswerYes(Sub() Click(Find(Of Button)(r, "btnfinaliza")))
        Assert.Contains(Dialogs.Texts, Function(t) t.StartsWith("Esse profissional não aceita agendamentos"))
        ' Yesterday is a past time and must be refused with the "HORÁRIO ... INCORRETO" message.
        ' After both refusals data1 is still today.
        Find(Of DateTimePicker)(r, "dataescolha").Value = Date.Today.AddDays(-1)
        Dialogs.AnswerYes(Sub() Click(Find(Of Button)(r, "btnfinaliza")))
        Assert.Contains(Dialogs.Texts, Function(t) t.StartsWith("O HORÁRIO QUE DESEJA AGENDAR ESTA INCORRETO"))
        Assert.Equal(Date.Today, CDate(TestDb.Query("select data1 from agenda where idagenda=@p0", id).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub AgendaSemanal_ListaOsAgendamentosDosSeteDias()
        Dim main = Login()
        ' Both bookings are two days ahead, one with a NULL finalization. They must show in lista3
        ' and not in lista1.
        Agendamento("Cli Semana", 2)
        ' A booking whose item has no finalization (NULL) is listed as well.
        TestDb.Query("update itens_pedidos set finalizado=null where idagenda=@p0", Agendamento("Cli Semana Nulo", 2))
        Recarrega(main)
        Dim f = Abre(Of salao.evolucao)("AGENDASEMANALToolStripMenuItem")
        Dim lista = Find(Of ListView)(f, "lista3")
        ' SubItems(1) holds the professional's name in these lists.
        Assert.Contains(lista.Items.Cast(Of ListViewItem), Function(x) x.SubItems(1).Text = "Prof Cli Semana")
        Assert.Contains(lista.Items.Cast(Of ListViewItem), Function(x) x.SubItems(1).Text = "Prof Cli Semana Nulo")
        Assert.DoesNotContain(Find(Of ListView)(f, "lista1").Items.Cast(Of ListViewItem), Function(x) x.SubItems(1).Text = "Prof Cli Semana")
    End Sub

    <Fact>
    Public Sub AgendaDoProfissional_MostraOClienteNaColunaDoProfissional()
        Dim main = Login()
        Agendamento("Cli Coluna")
        Recarrega(main)
        Dim f = Abre(Of salao.agendafeminina)("AGENDAPORPROFISSIONALToolStripMenuItem")
        Dim g = Find(Of DataGridView)(f, "gradefeminina")
        Dim col = g.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText = "Prof Cli Coluna").Index
        Dim linha = g.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells(0).Value.ToString = "10:30:00")
        ' The client's name, as the agenda's own refresh (Consulta) writes it and the cell's panel reads it.
        Assert.Contains("Cli Coluna", linha.Cells(col).Value.ToString)
        ' On the screen the hours stand in their cells: the first one shown whole has more colours
        ' than its background and lines.
        Dialogs.Pump(300)
        ' The first row whose shown rectangle has the full template height. This skips a row cut
        ' off at the grid's edge.
        Dim r = Enumerable.Range(0, g.RowCount).Select(Function(i) g.GetCellDisplayRectangle(0, i, True)).First(Function(x) x.Height = g.RowTemplate.Height)
        Dim cores = TestDb.Cores(g, r)
        ' More than four colours means more than background and grid lines were drawn: the hour
        ' text is really painted.
        Assert.True(cores > 4, cores & " colours")
    End Sub

    <Fact>
    Public Sub AgendaDoProfissional_ServicoAcrescentadoNaComanda_FicaNaHoraENaDataDoAgendamento()
        Dim main = Login()
        ' A booking of tomorrow at 10:30 with its hours, opened on the date the agenda of one
        ' professional shows (the day's agenda shows today).
        Dim id = Agendamento("Cli Comanda Prof", 1)
        TestDb.Query("insert into horaagenda (idagenda, idfuncionario, hora, data1, cliente) select idagenda, idfuncionario, hora, data1, nome from agenda where idagenda=@p0", id)
        ' A 40-minute service that the comanda adds to the booking.
        TestDb.Query("insert into produtos (codigo, nome, qtdatu, preco, duracao, ativo, aditivos) values ('02', 'Escova Comanda Prof', 1, 40, '00:40', 'True', 'False')")
        Dim servico As Integer = TestDb.Query("select max(idproduto) from produtos").Rows(0)(0)
        ' The comanda reads the session flag of its services, as the product register writes it.
        TestDb.Query("update produtos set sessao='False' where sessao is null")
        Recarrega(main)
        ' Services are loaded into the main window separately from Recarrega.
        main.carregavarservico()
        Dim f = Abre(Of salao.agendafeminina)("AGENDAPORPROFISSIONALToolStripMenuItem")
        Find(Of DateTimePicker)(f, "verificadata").Value = Date.Today.AddDays(1)
        Click(Find(Of Button)(f, "Button2"))
        Dim g = Find(Of DataGridView)(f, "gradefeminina")
        Dim col = g.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText = "Prof Cli Comanda Prof").Index
        DoubleClick(g, col, g.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells(0).Value.ToString = "10:30:00").Index)
        Dim comanda = Opened(Of salao.itensagendados)()
        Find(Of TextBox)(comanda, "txtdesc").Text = servico.ToString
        ' Setting Text raises no LostFocus, so the handler that looks up the typed service id is
        ' called directly.
        comanda.txtdesc_LostFocus(comanda, EventArgs.Empty)
        Click(Find(Of Button)(comanda, "Button3"))
        ' Button3 of the comanda adds the service and opens frmfuncionario, whose Button1 confirms
        ' it.
        Click(Find(Of Button)(Opened(Of salao.frmfuncionario)(), "Button1"))
        Dialogs.Pump(300)
        ' Booked at the booking's hour, as from the day's agenda, with its hours for its 40 minutes.
        Dim nova = TestDb.Query("select idagenda, hora from agenda where os=(select os from agenda where idagenda=@p0) and idagenda<>@p0", id).Rows(0)
        Assert.Equal("10:30:00", nova(1).ToString)
        Dim horas = TestDb.Query("select hora from horaagenda where idagenda=@p0 and data1=curdate() + interval 1 day order by hora", nova(0)).Rows.Cast(Of DataRow)()
        ' 40 minutes from 10:30 in steps of ten, with the last row at 39 minutes: 10:30+39 =
        ' 11:09, all on tomorrow's date.
        Assert.Equal({"10:30:00", "10:40:00", "10:50:00", "11:00:00", "11:09:00"}, horas.Select(Function(x) x(0).ToString()))
        ' The comanda opens again with both services of that date.
        Dim volta = Opened(Of salao.itensagendados)()
        Assert.NotNull(volta)
        ' The comanda reopened by the program lists both services of that date.
        Assert.Equal(2, Find(Of DataGridView)(volta, "dgdgrade2").Rows.Count)
    End Sub

    <Fact>
    Public Sub StatusProfissional_AlternaADisponibilidade()
        Dim main = Login()
        Agendamento("Cli Status")
        Recarrega(main)
        Dim f = AbreAgenda()
        ' Button3 of the day's agenda opens checastatuspro.
        Click(Find(Of Button)(f, "Button3"))
        Dim s = Opened(Of salao.checastatuspro)()
        Dim g = Find(Of DataGridView)(s, "gradepro")
        Dim i = g.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells(1).Value.ToString = "Prof Cli Status").Index
        Assert.Equal("Disponível", g(2, i).Value)
        ' A double-click on the professional writes ativo='False'. The row is looked up again
        ' because the grid is reloaded.
        DoubleClick(g, 1, i)
        Assert.Equal("False", TestDb.Query("select ativo from profissional where nome='Prof Cli Status'").Rows(0)(0))
        i = g.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells(1).Value.ToString = "Prof Cli Status").Index
        Assert.Equal("Indisponível", g(2, i).Value)
    End Sub

    <Fact>
    Public Sub ConsultaOS_PedePermissao()
        Dim main = Login()
        ' consulta='0' takes admin's right to the OS screen away; the Finally block gives it back
        ' so later tests keep it.
        TestDb.Query("update usuario set consulta='0' where usuario='admin'")
        Try
            Dim f = AbreAgenda()
            Click(Find(Of Button)(f, "Button4"))
            Assert.Contains("O usuário não tem permissão para acessar Tela de OS", Dialogs.Texts)
        Finally
            TestDb.Query("update usuario set consulta='1' where usuario='admin'")
        End Try
    End Sub

    <Fact>
    Public Sub LogDeAgendamentos_ListaAtivosECancelados()
        Dim main = Login()
        Agendamento("Cli Log Ativo")
        Agendamento("Cli Log Cancelado")
        ' Only the second log row is marked cancelled, so each check box must list exactly one of
        ' the two clients.
        TestDb.Query("update logevento set cancelado='True', canceladopor='admin' where cliente='Cli Log Cancelado'")
        Dim f = Abre(Of salao.logagendamento)("LOGDEAGENDAMENTOSToolStripMenuItem")
        Dim g = Find(Of DataGridView)(f, "grademovimento")
        Find(Of CheckBox)(f, "ckativo").Checked = True
        Click(Find(Of Button)(f, "Button1"))
        ' Column 2 of grademovimento holds the client. The new-row placeholder is left out.
        Dim clientes = Function() g.Rows.Cast(Of DataGridViewRow).Where(Function(x) Not x.IsNewRow).Select(Function(x) x.Cells(2).Value.ToString).ToList()
        Assert.Contains("Cli Log Ativo", clientes())
        Assert.DoesNotContain("Cli Log Cancelado", clientes())
        Find(Of CheckBox)(f, "ckcancelado").Checked = True
        Click(Find(Of Button)(f, "Button1"))
        Assert.Contains("Cli Log Cancelado", clientes())
        Assert.DoesNotContain("Cli Log Ativo", clientes())
    End Sub

    ''' <summary>The rows a report shows in frmimp's viewer.</summary>
    Private Shared Function Relatorio() As List(Of String)
        Dim imp = Opened(Of salao.frmimp)()
        Assert.NotNull(imp)
        ' Takes the DataGridView inside the viewer control and flattens every cell of every row
        ' into strings. Convert.ToString turns Nothing into "".
        Dim g = Find(Of Control)(imp, "CrystalReportViewer1").Controls.OfType(Of DataGridView)().First()
        Return g.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell).Select(Function(c) Convert.ToString(c.Value))).ToList()
    End Function

    <Fact>
    Public Sub RelatorioDeAgendamentos_ListaImprimeEFazOGrafico()
        Dim main = Login()
        Agendamento("Cli Relatorio")
        ' Forty days back lies outside the seven-day window searched below.
        Agendamento("Cli Fora Relatorio", -40)
        Recarrega(main)
        Dim f = Abre(Of salao.relagenda)("ToolStripMenuItem20")
        Find(Of DateTimePicker)(f, "dataini").Value = Date.Today.AddDays(-7)
        Find(Of DateTimePicker)(f, "Datafim").Value = Date.Today
        Find(Of RadioButton)(f, "geral").Checked = True
        Click(Find(Of Button)(f, "btnpes"))
        Dim nomes = Find(Of DataGridView)(f, "dgdagenda").Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells(3).Value)).ToList()
        Assert.Contains("Cli Relatorio", nomes)
        Assert.DoesNotContain("Cli Fora Relatorio", nomes)
        ' Button1 prints the listed bookings into frmimp. That viewer is closed before the chart,
        ' so Relatorio then finds the chart's viewer.
        Click(Find(Of Button)(f, "Button1"))
        Assert.Contains("Cli Relatorio", Relatorio())
        Opened(Of salao.frmimp)().Close()
        Dialogs.Pump(100)
        ' Button2 opens frmgra; provalor and its Button1 build the chart report, which must also
        ' list the client.
        Click(Find(Of Button)(f, "Button2"))
        Dim g = Opened(Of salao.frmgra)()
        Find(Of RadioButton)(g, "provalor").Checked = True
        Click(Find(Of Button)(g, "Button1"))
        Assert.Contains("Cli Relatorio", Relatorio())
    End Sub

    <Fact>
    Public Sub ConfiguracoesGerais_GravaELeDeVolta()
        Dim main = Login()
        Dim f = Abre(Of salao.agendaconfig)("CONFIGURAÇÕESGERAISToolStripMenuItem")
        Find(Of NumericUpDown)(f, "numminutos").Value = 25
        Find(Of NumericUpDown)(f, "numatualiza").Value = 7
        Find(Of CheckBox)(f, "ckproximidade").Checked = True
        Find(Of TextBox)(f, "txtcidade").Text = "NITEROI"
        ' Saving must show "CONFIGURAÇÕES GRAVADAS" and update the main window's minutoconfig,
        ' atualizaagenda and alertaproximidade.
        Click(Find(Of Button)(f, "btngravar"))
        Assert.Contains("CONFIGURAÇÕES GRAVADAS", Dialogs.Texts)
        Assert.Equal(25, main.minutoconfig)
        Assert.Equal(7, main.atualizaagenda)
        Assert.True(main.alertaproximidade)
        f.Close()
        Dialogs.Pump(100)
        ' Reopening the screen must read back the values that were just written.
        f = Abre(Of salao.agendaconfig)("CONFIGURAÇÕESGERAISToolStripMenuItem")
        Assert.Equal(25D, Find(Of NumericUpDown)(f, "numminutos").Value)
        Assert.Equal(7D, Find(Of NumericUpDown)(f, "numatualiza").Value)
        Assert.True(Find(Of CheckBox)(f, "ckproximidade").Checked)
        Assert.Equal("NITEROI", Find(Of TextBox)(f, "txtcidade").Text)
        ' Back to the seed's settings, so the other screens' tests run without the proximity alarm.
        Find(Of NumericUpDown)(f, "numminutos").Value = 10
        Find(Of NumericUpDown)(f, "numatualiza").Value = 3
        Find(Of CheckBox)(f, "ckproximidade").Checked = False
        Find(Of TextBox)(f, "txtcidade").Text = ""
        Click(Find(Of Button)(f, "btngravar"))
        Assert.False(main.alertaproximidade)
    End Sub

    ''' <summary>Closes the screens a test opened and the main window, so the next login starts it anew.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The open forms are copied into a list first, because closing one removes it from
        ' Application.OpenForms while the loop would still be walking it.
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            ' An error closing one form does not stop the remaining ones from being closed.
            Try
                f.Close()
            Catch
            End Try
        Next
        Dialogs.Pump(100)
    End Sub
End Class
