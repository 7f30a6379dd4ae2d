''' <summary>
''' Packages, quotes and loyalty: the bridal-day quote with its PDF and e-mail, the movement of
''' finished appointments with its report, and the loyalty club parameters, driven through the
''' program's own forms on the test database.
''' </summary>
Public Class PackagesTests

    ''' <summary>
    ''' Opens a form's default instance, the one the menus show and the program's other classes
    ''' read, with Form1's tables loaded as at start-up.
    ''' </summary>
    Private Shared Function Open(Of T As Form)() As T
        ' Each call starts from a prepared test database, then fills Form1's shared data the way
        ' start-up does: professionals, clients, services, cities and states, operators, the
        ' company, and the logo table read straight into the shared field Form1.tablogo. The
        ' instance built here only serves to run those loaders; the form returned later is a
        ' different instance.
        TestDb.Prepare()
        Dim main As New salao.Form1()
        main.carregavarprofissional()
        main.carregavarcliente()
        main.carregavarservico()
        main.carrega_cidade_estados()
        main.carregaoperadora()
        main.chamaempresa()
        salao.Form1.tablogo = TestDb.Query("select imagem from logo")
        ' My.MyProject.Forms is a Friend shared property, so it is reached by reflection with
        ' NonPublic and Static flags. Each of its properties is named after a form type and
        ' returns that form's default instance, creating it when there is none.
        Dim forms = GetType(salao.Form1).Assembly.GetType("salao.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        ' The property is looked up by the type's short name, so T must be a form of the salao
        ' project that has a default instance in My.Forms; any other type makes GetProperty return
        ' Nothing and the call fail.
        Dim f = CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
        ' Watch is called before Show, so the form's Load and first painting already run under it;
        ' the 200 ms pump then lets the events queued by Show finish before the test touches any
        ' control.
        Dialogs.Watch()
        f.Show()
        Dialogs.Pump(200)
        Return f
    End Function

    ''' <summary>The main window's user, as the login leaves it: admin.</summary>
    Private Shared Sub Admin()
        ' Reads the same default Form1 that Open and the program's forms use, so idlog set here is
        ' what they see as the logged-in user.
        Dim forms = GetType(salao.Form1).Assembly.GetType("salao.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        ' The id is read from the usuario table rather than fixed, so it matches whatever id the
        ' prepared database gave admin; Rows(0) fails when no admin row exists.
        CType(forms.GetType().GetProperty("Form1").GetValue(forms), salao.Form1).idlog = TestDb.Query("select id from usuario where usuario = 'admin'").Rows(0)(0)
    End Sub

    ''' <summary>
    ''' Raises a control's event the way Windows Forms does internally, by calling its protected
    ''' On&lt;event&gt; method through reflection with the given arguments. The event name must
    ''' match an On method of the control's type exactly, for example "CellDoubleClick" calls
    ''' OnCellDoubleClick.
    ''' </summary>
    Private Shared Sub Raise(c As Control, evento As String, args As EventArgs)
        c.GetType().GetMethod("On" & evento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {args})
    End Sub

    ''' <summary>
    ''' A client and a bridal-day service on file; the quote screen with that client chosen, the
    ''' service ticked in its list, and GERAR ORÇAMENTO pressed (unless gerar is False).
    ''' </summary>
    Private Shared Function SaveQuote(cliente As String, Optional gerar As Boolean = True, Optional servico As String = "PENTEADO NOIVA", Optional preco As Decimal = 150D) As salao.pacoteservico
        ' Each quote test gets its own client name, so the queries below that filter by
        ' nomecliente or max(id) find only that test's rows.
        TestDb.Prepare()
        TestDb.Query("insert into clientes (nome, email) values (@p0, 'noiva@localhost')", cliente)
        ' The insert ... select ... from dual where not exists adds the service only when no
        ' product of that name is on file. Two tests both use MAQUIAGEM CENTAVOS at 45.50, so the
        ' second finds the existing row instead of a duplicate, and IndexOf below still matches a
        ' single list item.
        TestDb.Query("insert into produtos (codigo, nome, preco, sessao, pacote, gift, ativo, qtdatu) select '02', @p0, @p1, 'False', 'False', 'False', 'True', 0 from dual where not exists (select 1 from produtos where nome = @p0)", servico, preco)
        Dim f = Open(Of salao.pacoteservico)()
        ' max(id) picks the client just inserted even if an earlier run left another client with
        ' the same name.
        Find(Of TextBox)(f, "txtidcliente").Text = TestDb.Query("select max(id) from clientes where nome = @p0", cliente).Rows(0)(0).ToString
        Find(Of Label)(f, "lblcliente").Text = cliente
        Dim lista = Find(Of CheckedListBox)(f, "CheckedListBox1")
        ' IndexOf returns -1 when the service is not in the form's list, and SetItemChecked then
        ' throws an ArgumentOutOfRangeException, so a missing service stops the test here.
        Dim i = lista.Items.IndexOf(servico)
        lista.SetItemChecked(i, True)
        ' The item is both ticked and selected. The assertion that follows expects dgdgrade to
        ' hold exactly one row, the ticked service, by this point.
        lista.SelectedIndex = i
        Assert.Equal(1, Find(Of DataGridView)(f, "dgdgrade").Rows.Count)
        ' Both sides go through the same Format pattern, so the culture's separators match. For
        ' the default price 150 the label must read as 150 with two decimals behind the R$ sign.
        Assert.Equal(Format(preco, "R$ ##,##0.00"), Find(Of Label)(f, "total").Text)
        ' With gerar False the quote stays unsaved and the form is left with the service in its
        ' grid, for tests that only exercise the grid.
        If gerar Then Find(Of Button)(f, "Button3").PerformClick()
        Dialogs.Pump(200)
        Return f
    End Function

    <Fact>
    Public Sub Quote_IsSavedWithTheTickedServiceAtItsPrice_AndListedForApproval()
        ' Saved with the default service PENTEADO NOIVA at 150.
        Dim f = SaveQuote("Noiva Pacotes Um")
        Assert.Contains("Orçamento gerado com sucesso.", Dialogs.Texts)
        Dim pacote = TestDb.Query("select idpacotedn, preco from pacotedn where nomecliente = @p0", "Noiva Pacotes Um")
        Assert.Equal(1, pacote.Rows.Count)
        Assert.Equal(150D, CDec(pacote.Rows(0)(1)))
        ' The service rows hang from the quote by idpacotedn. One ticked service gives one row
        ' with quantity 1 and the catalogue price.
        Dim itens = TestDb.Query("select nomeservico, preco, qtd from servicospacotesdn where idpacotedn = @p0", pacote.Rows(0)(0))
        Assert.Equal(1, itens.Rows.Count)
        Assert.Equal("PENTEADO NOIVA", itens.Rows(0)(0))
        Assert.Equal(150D, CDec(itens.Rows(0)(1)))
        Assert.Equal(1, CInt(itens.Rows(0)(2)))
        ' Cell 3 of gridmarcados holds the client name, so this checks that the saved quote was
        ' added to the list of quotes awaiting approval.
        Assert.Contains(Find(Of DataGridView)(f, "gridmarcados").Rows.Cast(Of DataGridViewRow)(), Function(r) r.Cells(3).Value.ToString = "Noiva Pacotes Um")
        f.Close()
    End Sub

    <Fact>
    Public Sub Quote_PriceWithCents_IsSavedWithItsCents()
        ' 45.50 is chosen so that a price stored or read as a whole number would show up as 45 or
        ' 46.
        Dim f = SaveQuote("Noiva Pacotes Centavos", servico:="MAQUIAGEM CENTAVOS", preco:=45.5D)
        Assert.Equal(45.5D, CDec(TestDb.Query("select preco from pacotedn where nomecliente = @p0", "Noiva Pacotes Centavos").Rows(0)(0)))
        f.Close()
    End Sub

    <Fact>
    Public Sub Quote_ServiceQuantityEdited_ChangesTheServiceAndTheQuotePrice()
        Dim f = SaveQuote("Noiva Pacotes Quatro")
        Dim grade = Find(Of DataGridView)(f, "gridmarcados")
        ' The row is picked by the client name in cell 3; cell 0 of the same row holds the quote's
        ' idpacotedn, which the queries below use.
        Dim linha = grade.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(3).Value.ToString = "Noiva Pacotes Quatro")
        grade.CurrentCell = linha.Cells(3)
        ' A double-click on the quote loads its services into gridservicos, which is edited next.
        Raise(grade, "CellDoubleClick", New DataGridViewCellEventArgs(3, linha.Index))
        Dim servicos = Find(Of DataGridView)(f, "gridservicos")
        servicos.CurrentCell = servicos.Rows(0).Cells(2)
        ' BeginEdit, a new value, then EndEdit is the order the grid raises for a typed edit; the
        ' form recalculates on CellEndEdit. Column 2 is the quantity: 2 × 150 = 300, expected in
        ' the total label, the item's sub and the quote's preco.
        Raise(servicos, "CellBeginEdit", New DataGridViewCellCancelEventArgs(2, 0))
        servicos.Rows(0).Cells(2).Value = "2"
        Raise(servicos, "CellEndEdit", New DataGridViewCellEventArgs(2, 0))
        Dialogs.Pump(200)
        Assert.Equal(Format(300D, "R$ ##,##0.00"), Find(Of Label)(f, "txttot").Text)
        Dim item = TestDb.Query("select qtd, sub from servicospacotesdn where idpacotedn = @p0", linha.Cells(0).Value)
        ' The database values are compared as decimals, so the test passes whatever numeric type
        ' the columns return.
        Assert.Equal({2D, 300D}, item.Rows(0).ItemArray.Select(Function(v) CDec(v)).ToArray())
        Assert.Equal(300D, CDec(TestDb.Query("select preco from pacotedn where idpacotedn = @p0", linha.Cells(0).Value).Rows(0)(0)))
        f.Close()
    End Sub

    <Fact>
    Public Sub QuoteServices_OpenForEditingOnAClick_AndRemovingOneKeepsTheirColumns()
        Dim f = SaveQuote("Noiva Pacotes Cinco")
        Dim grade = Find(Of DataGridView)(f, "gridmarcados")
        Dim linha = grade.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(3).Value.ToString = "Noiva Pacotes Cinco")
        ' A second service of 90 is added straight to the database, so the quote has two services
        ' when it is opened.
        TestDb.Query("insert into servicospacotesdn (idpacotedn, nomeservico, ordenada, preco, qtd, desco, sub) values (@p0, 'MAQUIAGEM NOIVA', 'False', 90, 1, 0, 90)", linha.Cells(0).Value)
        grade.CurrentCell = linha.Cells(3)
        Raise(grade, "CellDoubleClick", New DataGridViewCellEventArgs(3, linha.Index))
        Dim servicos = Find(Of DataGridView)(f, "gridservicos")
        servicos.CurrentCell = servicos.Rows(0).Cells(2)
        ' A click on the quantity cell is expected to put it in edit mode. CancelEdit and EndEdit
        ' then leave edit mode without changing the value, before the remove click.
        Raise(servicos, "CellContentClick", New DataGridViewCellEventArgs(2, 0))
        Assert.True(servicos.IsCurrentCellInEditMode)
        servicos.CancelEdit()
        servicos.EndEdit()
        ' Remove (column 6) takes one service out; the grid is built again with the same columns.
        servicos.CurrentCell = servicos.Rows(0).Cells(1)
        ' AnswerYes answers Yes to the confirmation raised by the click on the remove column.
        Dialogs.AnswerYes(Sub() Raise(servicos, "CellClick", New DataGridViewCellEventArgs(6, 0)))
        Assert.DoesNotContain("Erro ao excluir o serviço", Dialogs.Texts)
        ' Two services were on file; after the removal one is left for the quote.
        Assert.Equal(1, TestDb.Query("select count(*) from servicospacotesdn where idpacotedn = @p0", linha.Cells(0).Value).Rows(0)(0))
        ' After the grid is rebuilt, column 6 must still be the one named "btn" and the grid must
        ' show only the remaining service.
        Assert.Equal("btn", servicos.Columns(6).Name)
        Assert.Equal(1, servicos.Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub QuoteGrid_AClickOnAPrice_OpensItForEditing()
        ' gerar is False, so the quote is not saved and dgdgrade still holds the ticked service.
        Dim f = SaveQuote("Noiva Pacotes Seis", False)
        Dim grade = Find(Of DataGridView)(f, "dgdgrade")
        ' Column 2, the price, is expected to open for editing on a content click; column 1 is
        ' expected to stay read-only.
        grade.CurrentCell = grade.Rows(0).Cells(2)
        Raise(grade, "CellContentClick", New DataGridViewCellEventArgs(2, 0))
        Assert.True(grade.IsCurrentCellInEditMode)
        grade.CancelEdit()
        grade.EndEdit()
        grade.CurrentCell = grade.Rows(0).Cells(1)
        Raise(grade, "CellContentClick", New DataGridViewCellEventArgs(1, 0))
        Assert.False(grade.IsCurrentCellInEditMode)
        f.Close()
    End Sub

    <Fact>
    Public Sub Quote_WithoutServices_IsRefused()
        ' Built by hand rather than through SaveQuote, because no service must be ticked here.
        TestDb.Prepare()
        TestDb.Query("insert into clientes (nome) values ('Noiva Pacotes Dois')")
        Dim f = Open(Of salao.pacoteservico)()
        Find(Of TextBox)(f, "txtidcliente").Text = TestDb.Query("select max(id) from clientes where nome = 'Noiva Pacotes Dois'").Rows(0)(0).ToString
        Find(Of Label)(f, "lblcliente").Text = "Noiva Pacotes Dois"
        Find(Of Button)(f, "Button3").PerformClick()
        Dialogs.Pump(200)
        ' The refusal must come with its message, and no pacotedn row may be written for the
        ' client.
        Assert.Contains("SELECIONE 1 OU MAIS SERVIÇOS PARA O ORÇAMENTO.", Dialogs.Texts)
        Assert.Equal(0, TestDb.Query("select count(*) from pacotedn where nomecliente = 'Noiva Pacotes Dois'").Rows(0)(0))
        f.Close()
    End Sub

    <Fact>
    Public Sub Quote_IsWrittenAsPdf_AndSentByEmailToTheClient()
        Dim f = SaveQuote("Noiva Pacotes Tres")
        ' The quotes grid is reached through its tab, so TabPage3 is selected first.
        Find(Of TabControl)(f, "TabControl1").SelectedTab = Find(Of TabPage)(f, "TabPage3")
        Dim grade = Find(Of DataGridView)(f, "gridmarcados")
        Dim linha = grade.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(3).Value.ToString = "Noiva Pacotes Tres")
        grade.CurrentCell = linha.Cells(3)
        ' The sink listens on port 2526 for the life of the Using block, so the e-mail sent below
        ' reaches it.
        Using servidor As New SmtpSink()
            ' A click on the row's PDF button opens the e-mail panel with the client's address.
            GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grade, {New DataGridViewCellEventArgs(9, linha.Index)})
            Assert.True(Find(Of GroupBox)(f, "paemail").Visible)
            Assert.Equal("noiva@localhost", Find(Of TextBox)(f, "email").Text)
            ' The send writes the PDF and mails it; the 300 ms pump lets the send and its message
            ' box complete.
            Find(Of Button)(f, "btenviaemail").PerformClick()
            Dialogs.Pump(300)
            Assert.Contains("Orçamento enviado para noiva@localhost.", Dialogs.Texts)
            ' The PDF is looked for in the working directory under orcamento- followed by the
            ' quote's idpacotedn, and that same file name must appear in the message text the sink
            ' received.
            Assert.True(File.Exists("orcamento-" & linha.Cells(0).Value.ToString & ".pdf"))
            Assert.Contains("noiva@localhost", servidor.Recipients)
            Assert.Contains("orcamento-" & linha.Cells(0).Value.ToString & ".pdf", servidor.Data)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub Movement_ListsFinishedAppointments_AndItsReportShowsThem()
        TestDb.Prepare()
        ' One finished appointment is built across several tables: a professional, a client with a
        ' city, a service, the booking, its finished item, a cash entry and a service order.
        TestDb.Query("insert into profissional (nome, ferias) values ('PRO MOVIMENTO', 'N')")
        TestDb.Query("insert into clientes (nome, cidade) values ('Cliente Movimento', 'CIDADE')")
        TestDb.Query("insert into produtos (codigo, nome, preco, sessao, ativo) values ('02', 'CORTE MOVIMENTO', 60, 'False', 'True')")
        ' relacao_caixa 9901 ties the booking to the caixa row whose relacao_agenda is also 9901;
        ' the item, the service order and the later update find it by that number.
        TestDb.Query("insert into agenda (idcliente, idfuncionario, nome, hora, data1, relacao_caixa, os, produto, operadora) " &
                     "select (select max(id) from clientes where nome = 'Cliente Movimento'), (select max(idfuncionario) from profissional where nome = 'PRO MOVIMENTO'), 'Cliente Movimento', '10:00', curdate(), 9901, '1', 'P', 'O'")
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, subtotal, finalizado, dn) " &
                     "select (select max(idagenda) from agenda where relacao_caixa = 9901), (select max(idproduto) from produtos where nome = 'CORTE MOVIMENTO'), 60, 1, 60, 'S', ''")
        TestDb.Query("insert into caixa (relacao_agenda, precototal, subtotal, desconto, tp, datacaixa) values (9901, 60, 60, 0, 'DINHEIRO', curdate())")
        TestDb.Query("insert into ordemservico (idagenda, barra) select max(idagenda), 'A' from agenda where relacao_caixa = 9901")
        Dim f = Open(Of salao.movimentofidelidade)()
        Find(Of Button)(f, "Button1").PerformClick()
        ' A search with the form's default filters must list the finished appointment; cell 3
        ' holds the client name.
        Dialogs.Pump(500)
        Dim grade = Find(Of DataGridView)(f, "grademovimento")
        Assert.Contains(grade.Rows.Cast(Of DataGridViewRow)(), Function(r) r.Cells(3).Value.ToString = "Cliente Movimento")

        ' tiporel 5 picks the report that relatorioagenda_Click opens, and the handler is called
        ' directly as a click would call it.
        f.tiporel = 5
        f.relatorioagenda_Click(f, EventArgs.Empty)
        Dialogs.Pump(200)
        ' The report window is found by its name, frmimp, among the open forms; its rows are read
        ' from the DataGridView placed inside the control named CrystalReportViewer1.
        Dim imp = Application.OpenForms.Cast(Of Form)().First(Function(x) x.Name = "frmimp")
        Dim relatorio = imp.Controls.Find("CrystalReportViewer1", True)(0).Controls.OfType(Of DataGridView)().First()
        Assert.Contains(relatorio.Rows.Cast(Of DataGridViewRow)(), Function(r) r.Cells.Cast(Of DataGridViewCell)().Any(Function(c) "Cliente Movimento".Equals(c.Value)))
        imp.Close()

        ' The entry-type filter searched before a type is chosen runs no query, without an error.
        Dialogs.Errors.Clear()
        ' Dialogs.Errors is cleared before each search, so each assertion covers only that search.
        Find(Of RadioButton)(f, "rbtipoentrada").Checked = True
        Find(Of Button)(f, "Button1").PerformClick()
        Dialogs.Pump(500)
        Assert.Empty(Dialogs.Errors)

        ' The combined filter with professional, operator and service, a combination that has no
        ' query of its own, searches without an error.
        Dialogs.Errors.Clear()
        ' Button5 comes before the three checkboxes, so the combined-filter choices are visible
        ' when they are ticked.
        Find(Of Button)(f, "Button5").PerformClick()
        For Each caixa In {"cpro", "copera", "ccidade"}
            Find(Of CheckBox)(f, caixa).Checked = True
        Next
        Find(Of Button)(f, "Button1").PerformClick()
        Dialogs.Pump(500)
        Assert.Empty(Dialogs.Errors)

        ' Searched by client, an item paid with loyalty points adds nothing to the revenue.
        TestDb.Query("update caixa set tp = 'Fidelidade' where relacao_agenda = 9901")
        Find(Of RadioButton)(f, "Cliente").Checked = True
        Find(Of TextBox)(f, "txtcli").Text = "Cliente Movimento"
        Find(Of Button)(f, "Button1").PerformClick()
        Dialogs.Pump(200)
        ' Rows(0) is taken to be the client's item, the only row the client filter should return;
        ' its Valor and the total label must both be zero.
        Assert.Equal(0D, CDec(grade.Rows(0).Cells("Valor").Value))
        Assert.Equal(Format(0, "R$ 0.00"), Find(Of Label)(f, "total").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub PackageSessions_AreListed_WithWhatIsDoneAndWhatIsLeftToSchedule()
        TestDb.Prepare()
        TestDb.Query("insert into clientes (nome) values ('Cliente Sessoes')")
        ' A package product of 300 and a separate session product of 0; the sessions below point
        ' to the session product.
        TestDb.Query("insert into produtos (codigo, nome, preco, pacote, sessao, ativo) values ('02', 'PACOTE DRENAGEM', 300, 'True', 'False', 'True'), ('02', 'SESSAO DRENAGEM', 0, 'False', 'True', 'True')")
        TestDb.Query("insert into agenda (idcliente, nome, data1) select max(id), 'Cliente Sessoes', curdate() from clientes where nome = 'Cliente Sessoes'")
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, subtotal, finalizado) select (select max(idagenda) from agenda where nome = 'Cliente Sessoes'), idproduto, 300, 1, 300, 'S' from produtos where nome = 'PACOTE DRENAGEM'")
        ' One session booked and done, two still to book.
        TestDb.Query("insert into sessoes (id_sessao_produto, id_cliente, sessao_realizada, id_agenda, finalizado, ordenada, id_agenda_sessao) select p.idproduto, a.idcliente, r.feita, a.idagenda, 'False', r.feita, if(r.feita = 'True', a.idagenda, null) " &
                     "from produtos p, (select max(idagenda) idagenda, max(idcliente) idcliente from agenda where nome = 'Cliente Sessoes') a, (select 'True' feita union all select 'False' union all select 'False') r where p.nome = 'SESSAO DRENAGEM'")
        Dim f = Open(Of salao.frmpacotes)()
        Dim pacotes = Find(Of DataGridView)(f, "gradepacote")
        ' Cell 0 of gradepacote is the client and cell 1 the package, as the assertion shows.
        Dim linha = pacotes.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(0).Value.ToString = "Cliente Sessoes")
        Assert.Equal("PACOTE DRENAGEM", linha.Cells(1).Value.ToString)
        pacotes.CurrentCell = linha.Cells(0)
        ' OnDoubleClick is taken from Control, since a double-click on the grid itself, not on a
        ' cell, opens the package's sessions.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pacotes, {EventArgs.Empty})
        Assert.Equal(3, Find(Of DataGridView)(f, "gradesessoes").Rows.Count)
        Assert.Equal("SESSAO DRENAGEM", Find(Of Control)(f, "txtsessao").Text)
        ' Three sessions in all, one done, and 3 − 1 = 2 still free to book.
        Assert.Equal("3", Find(Of Control)(f, "txttot").Text)
        Assert.Equal("1", Find(Of Control)(f, "txtrealizadas").Text)
        Assert.Equal("2", Find(Of Control)(f, "dispagendamento").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub PackageSessions_AreScheduled_AndTheirBookingsCancelledWithAPassword()
        TestDb.Prepare()
        ' The professional works no weekday by its flags; scheduling below goes by the date picked
        ' on the panel.
        TestDb.Query("insert into profissional (nome, ferias, numerodefinido, segunda, terca, quarta, quinta, sexta, sabado, domingo) values ('PRO PACOTE', 'N', '1', 'N', 'N', 'N', 'N', 'N', 'N', 'N')")
        TestDb.Query("insert into clientes (nome) values ('Cliente Agenda Pacote')")
        TestDb.Query("insert into produtos (codigo, nome, preco, pacote, sessao, ativo) values ('02', 'PACOTE MASSAGEM', 200, 'True', 'False', 'True')")
        ' The session product points to the package by idpacote, read with max(idproduto) just
        ' after the package was inserted.
        TestDb.Query("insert into produtos (codigo, nome, preco, pacote, sessao, ativo, duracao, idpacote) select '02', 'SESSAO MASSAGEM', 0, 'False', 'True', 'True', '00:30', max(idproduto) from produtos where nome = 'PACOTE MASSAGEM'")
        TestDb.Query("insert into agenda (idcliente, nome, data1) select max(id), 'Cliente Agenda Pacote', curdate() from clientes where nome = 'Cliente Agenda Pacote'")
        Dim venda As Integer = TestDb.Query("select max(idagenda) from agenda where nome = 'Cliente Agenda Pacote'").Rows(0)(0)
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, subtotal, finalizado) select @p0, idproduto, 200, 1, 200, 'S' from produtos where nome = 'PACOTE MASSAGEM'", venda)
        ' The package's two sessions, as marcacao.gravar_itens_sessao writes them when the package is sold.
        TestDb.Query("insert into sessoes (id_sessao_produto, id_cliente, sessao_realizada, id_agenda) select p.idproduto, a.idcliente, 'False', a.idagenda from produtos p, agenda a, (select 1 union all select 2) n where p.nome = 'SESSAO MASSAGEM' and a.idagenda = @p0", venda)
        Dim f = Open(Of salao.frmpacotes)()
        ' Admin is set after the form opens; the cancellation at the end needs a logged-in user.
        Admin()

        ' The package, then its sessions, then the scheduling panel: one day a week from next week.
        Dim pacotes = Find(Of DataGridView)(f, "gradepacote")
        pacotes.CurrentCell = pacotes.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(0).Value.ToString = "Cliente Agenda Pacote").Cells(0)
        ' The first double-click opens the package's sessions, the second opens the scheduling
        ' panel, which must then be visible.
        Raise(pacotes, "DoubleClick", EventArgs.Empty)
        Raise(Find(Of DataGridView)(f, "gradesessoes"), "DoubleClick", EventArgs.Empty)
        Assert.True(Find(Of Panel)(f, "painel").Visible)
        Find(Of ComboBox)(f, "cbopro").SelectedItem = "PRO PACOTE"
        ' Starting a week ahead keeps both dates in the future. With one session a week, two
        ' sessions give the start day and the same weekday one week later.
        Dim dia = Date.Today.AddDays(7)
        Find(Of DateTimePicker)(f, "dataescolha").Value = dia
        Find(Of ComboBox)(f, "hora").Text = "10"
        Find(Of ComboBox)(f, "minuto").Text = "00"
        ' btnPrint fills listafinal with the proposed dates, one per session; subitem 1 is the
        ' date and subitem 3 the slot's state, which must be free.
        Find(Of Button)(f, "btnPrint").PerformClick()
        Dialogs.Pump(1500)
        Dim datas = Find(Of ListView)(f, "listafinal")
        Assert.Equal({dia, dia.AddDays(7)}, datas.Items.Cast(Of ListViewItem)().Select(Function(x) CDate(x.SubItems(1).Text)).ToArray())
        Assert.All(datas.Items.Cast(Of ListViewItem)(), Sub(x) Assert.Equal("Livre", x.SubItems(3).Text))
        ' Button3 and then Button2 confirm the booking. The long pump leaves time for every
        ' session's booking to be written.
        Find(Of Button)(f, "Button3").PerformClick()
        Find(Of Button)(f, "Button2").PerformClick()
        Dialogs.Pump(9000)
        Assert.Contains("Marcação realizada com Sucesso", Dialogs.Texts)
        ' Each booked session is joined to its own booking and that booking's items; each item's
        ' idagendasessao must hold the sale's idagenda.
        Dim marcadas = TestDb.Query("select a.data1, i.idagendasessao from sessoes s join agenda a on a.idagenda = s.id_agenda_sessao join itens_pedidos i on i.idagenda = a.idagenda where s.id_agenda = @p0 and s.ordenada = 'True' order by a.data1", venda)
        Assert.Equal({dia, dia.AddDays(7)}, marcadas.Rows.Cast(Of DataRow)().Select(Function(r) CDate(r(0))).ToArray())
        Assert.All(marcadas.Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal(venda, CInt(r(1))))

        ' The booked dates, cancelled after a Yes and the password of a user.
        Find(Of TabControl)(f, "TabControl1").SelectedIndex = 1
        Dim marcados = Find(Of DataGridView)(f, "gridmarcados")
        marcados.CurrentCell = marcados.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(r.Cells(3).Value) = venda).Cells(0)
        Raise(marcados, "DoubleClick", EventArgs.Empty)
        ' Two booked dates, one for each session.
        Assert.Equal(2, Find(Of DataGridView)(f, "griddatas").Rows.Count)
        Dialogs.AnswerYes(Sub() Raise(Find(Of DataGridView)(f, "griddatas"), "DoubleClick", EventArgs.Empty))
        ' Confirming the cancellation opens Form2, which asks for a user and password; its
        ' picaviso image acts as the button.
        Dim senha = Application.OpenForms.OfType(Of salao.Form2)().First()
        Find(Of TextBox)(senha, "txtnome").Text = "admin"
        Find(Of TextBox)(senha, "txtsenha").Text = "errada"
        Raise(Find(Of PictureBox)(senha, "picaviso"), "Click", EventArgs.Empty)
        Dialogs.Pump(200)
        ' A wrong password gives its message and leaves Panel2 hidden, so nothing can be cancelled
        ' yet.
        Assert.Contains("Não existe este usuário ou a senha foi digitada errada", Dialogs.Texts)
        Assert.False(Find(Of Panel)(f, "Panel2").Visible)
        Find(Of TextBox)(senha, "txtsenha").Text = "admin"
        Raise(Find(Of PictureBox)(senha, "picaviso"), "Click", EventArgs.Empty)
        Dialogs.Pump(200)
        Assert.True(Find(Of Panel)(f, "Panel2").Visible)
        ' Button6 cancels the bookings. Afterwards no session of the sale is booked, only the
        ' sale's own booking remains, and two cancelled events are logged for admin, one per date.
        Find(Of Button)(f, "Button6").PerformClick()
        Dialogs.Pump(9000)
        Assert.Equal(0L, CLng(TestDb.Query("select count(*) from sessoes where id_agenda = @p0 and (ordenada = 'True' or id_agenda_sessao is not null)", venda).Rows(0)(0)))
        Assert.Equal(0L, CLng(TestDb.Query("select count(*) from agenda where nome = 'Cliente Agenda Pacote' and idagenda <> @p0", venda).Rows(0)(0)))
        Assert.Equal(2L, CLng(TestDb.Query("select count(*) from logevento where cliente = 'Cliente Agenda Pacote' and cancelado = 'True' and canceladopor = 'admin'").Rows(0)(0)))
        f.Close()
    End Sub

    <Fact>
    Public Sub PackageSessions_BeyondTheFullWeeks_AreScheduledOneEach_OnTheNextChosenDays()
        TestDb.Prepare()
        ' Same setup as the previous test, but with three sessions and no idpacote on the session
        ' product.
        TestDb.Query("insert into profissional (nome, ferias, numerodefinido, segunda, terca, quarta, quinta, sexta, sabado, domingo) values ('PRO RESTO', 'N', '1', 'N', 'N', 'N', 'N', 'N', 'N', 'N')")
        TestDb.Query("insert into clientes (nome) values ('Cliente Resto')")
        TestDb.Query("insert into produtos (codigo, nome, preco, pacote, sessao, ativo) values ('02', 'PACOTE RESTO', 300, 'True', 'False', 'True')")
        TestDb.Query("insert into produtos (codigo, nome, preco, pacote, sessao, ativo, duracao) values ('02', 'SESSAO RESTO', 0, 'False', 'True', 'True', '00:30')")
        TestDb.Query("insert into agenda (idcliente, nome, data1) select max(id), 'Cliente Resto', curdate() from clientes where nome = 'Cliente Resto'")
        Dim venda As Integer = TestDb.Query("select max(idagenda) from agenda where nome = 'Cliente Resto'").Rows(0)(0)
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, subtotal, finalizado) select @p0, idproduto, 300, 1, 300, 'S' from produtos where nome = 'PACOTE RESTO'", venda)
        ' Three sessions to book, twice a week on two days in a row: one full week and one session more.
        TestDb.Query("insert into sessoes (id_sessao_produto, id_cliente, sessao_realizada, id_agenda) select p.idproduto, a.idcliente, 'False', a.idagenda from produtos p, agenda a, (select 1 union all select 2 union all select 3) n where p.nome = 'SESSAO RESTO' and a.idagenda = @p0", venda)
        Dim f = Open(Of salao.frmpacotes)()
        Dim pacotes = Find(Of DataGridView)(f, "gradepacote")
        pacotes.CurrentCell = pacotes.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(0).Value.ToString = "Cliente Resto").Cells(0)
        Raise(pacotes, "DoubleClick", EventArgs.Empty)
        Raise(Find(Of DataGridView)(f, "gradesessoes"), "DoubleClick", EventArgs.Empty)
        Find(Of ComboBox)(f, "cbopro").SelectedItem = "PRO RESTO"
        ' Two sessions a week: the picked day plus the ticked day. The checkbox array runs from
        ' Sunday, and Weekday returns 1 for Sunday, so subtracting 1 gives the index of the day
        ' after dia.
        Find(Of NumericUpDown)(f, "vzssemana").Value = 2
        Dim dia = Date.Today.AddDays(7)
        Find(Of DateTimePicker)(f, "dataescolha").Value = dia
        Find(Of CheckBox)(f, {"dom", "seg", "ter", "qua", "qui", "sex", "sab"}(Weekday(dia.AddDays(1)) - 1)).Checked = True
        Find(Of ComboBox)(f, "hora").Text = "10"
        Find(Of ComboBox)(f, "minuto").Text = "00"
        Find(Of Button)(f, "btnPrint").PerformClick()
        Dialogs.Pump(1500)
        Dim datas = Find(Of ListView)(f, "listafinal").Items.Cast(Of ListViewItem)().Select(Function(x) CDate(x.SubItems(1).Text)).ToArray()
        ' The first full week takes dia and dia + 1. The third session is the rest, placed on the
        ' next picked day, dia + 7.
        Assert.Equal({dia, dia.AddDays(1), dia.AddDays(7)}, datas)
        f.Close()
    End Sub

    <Fact>
    Public Sub LoyaltyRedemptions_OfThePeriod_AreListed()
        TestDb.Prepare()
        TestDb.Query("insert into profissional (nome, ferias) values ('PRO FIDELIDADE', 'N')")
        ' A loyalty redemption is a finished item plus a caixa entry of type 'Fidelidade' for the
        ' same booking, linked by idagendamento.
        TestDb.Query("insert into produtos (codigo, nome, preco, ativo) values ('02', 'MANICURE FIDELIDADE', 30, 'True')")
        TestDb.Query("insert into agenda (nome, idfuncionario, data1) select 'Cliente Fidelidade', max(idfuncionario), curdate() from profissional where nome = 'PRO FIDELIDADE'")
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, subtotal, finalizado) select (select max(idagenda) from agenda where nome = 'Cliente Fidelidade'), max(idproduto), 30, 'S' from produtos where nome = 'MANICURE FIDELIDADE'")
        TestDb.Query("insert into caixa (idagendamento, valor, tp, datacaixa) select max(idagenda), 30, 'Fidelidade', curdate() from agenda where nome = 'Cliente Fidelidade'")
        Dim f = Open(Of salao.consultafidelidade)()
        ' The general option searches without a client filter. Cells 1, 2 and 3 are the client,
        ' the service and the professional.
        Find(Of RadioButton)(f, "geral").Checked = True
        Find(Of Button)(f, "Button1").PerformClick()
        Dialogs.Pump(200)
        Dim linha = Find(Of DataGridView)(f, "grademovimento").Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(1).Value.ToString = "Cliente Fidelidade")
        Assert.Equal("MANICURE FIDELIDADE", linha.Cells(2).Value.ToString)
        Assert.Equal("PRO FIDELIDADE", linha.Cells(3).Value.ToString)
        f.Close()
    End Sub

    ''' <summary>The comanda of an appointment of today for the client: one service of 80.00 on its OS.</summary>
    Private Shared Function Comanda(cliente As String, servico As String) As salao.itensagendados
        ' The booking's os is 'OS-' plus the client name, and the service order's numos matches
        ' it; idfuncionario is the newest professional on file.
        TestDb.Query("insert into agenda (idcliente, idfuncionario, nome, hora, data1, os, operadora, orcamento) select (select max(id) from clientes where nome = @p0), (select max(idfuncionario) from profissional), @p0, '10:00', curdate(), concat('OS-', @p0), '', 'N'", cliente)
        ' max(idagenda) is read straight after the insert, so it is this booking's id, which the
        ' service order and the item use.
        Dim id As Integer = TestDb.Query("select max(idagenda) from agenda").Rows(0)(0)
        TestDb.Query("insert into ordemservico (idagenda, numos, barra, data) values (@p0, concat('OS-', @p1), '', curdate())", id, cliente)
        ' Without dn, as frmpacotes.gravar_itens writes a package session's item.
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, tipo, subtotal, finalizado, identradaproduto, idpacoteservico) select @p0, max(idproduto), 80, 1, 'M', 80, 'N', 0, 0 from produtos where nome = @p1", id, servico)
        ' A new instance, not the default one. Show comes before from and dataexterna are set, and
        ' carregaagendamento runs last, loading the booking with "N" after those fields are in
        ' place.
        Dim f As New salao.itensagendados()
        f.Show()
        f.from = "marcacao"
        f.dataexterna = Date.Today
        Dialogs.Pump(100)
        f.carregaagendamento(id, "N")
        Dialogs.Pump(100)
        Return f
    End Function

    <Fact>
    Public Sub LoyaltyPoints_AreCreditedFromTheChangeOfAFinishedComanda_AtTheValueOfAPoint()
        TestDb.Prepare()
        Dialogs.Watch()
        Admin()
        ' valorpontos 10 sets the money value of one point; valor1 to valor6 hold the ranges that
        ' frmfidelis validates.
        TestDb.Query("insert into paramfidelis (valorpontos, valor1, valor2, valor3, valor4, valor5, valor6) values (10, 0, 100, 200, 300, 400, 500)")
        TestDb.Query("insert into profissional (nome, ferias) values ('PRO PONTOS', 'N')")
        TestDb.Query("insert into clientes (nome, novo) values ('Cliente Pontos', 'N')")
        TestDb.Query("insert into produtos (codigo, nome, preco, sessao, gift, aditivos, pacote) values ('02', 'ESCOVA PONTOS', 80, 'False', 'False', 'False', 'False')")
        ' An open cash register for today with 50 of change.
        TestDb.Query("insert into abrircaixa (caixa_aberto, data, troco) values (1, curdate(), 50)")
        Dim f = Comanda("Cliente Pontos", "ESCOVA PONTOS")
        ' Paying 105 for the 80 service leaves 25 of change; the change is then credited as
        ' points. At 10 a point, 25 / 10 gives 2 whole points, and 5 is not credited.
        Find(Of TextBox)(f, "txtreceber").Text = Format(105, "0.00")
        Find(Of Button)(f, "btnfinaliza").PerformClick()
        Dialogs.Pump(200)
        ' 25.00 of change at 10.00 a point: 2 points for the client.
        Find(Of RadioButton)(f, "rbcaixinha2").Checked = True
        ' The change is recorded with rbcaixinha2 and the Yes answer; the message must show 2 as
        ' the points credited.
        Dialogs.AnswerYes(Sub() Find(Of Button)(f, "btngravacaixinha").PerformClick())
        Assert.Contains(Dialogs.Texts, Function(t) t.Contains("CREDITADOS PARA O CLIENTE É DE :   2 "))
        ' A single fidelidade row for the client, with acrescimo 2 and today's date.
        Dim pontos = TestDb.Query("select acrescimo, data from fidelidade where idcliente = (select max(id) from clientes where nome = 'Cliente Pontos')")
        Assert.Equal(1, pontos.Rows.Count)
        Assert.Equal(2, CInt(pontos.Rows(0)(0)))
        Assert.Equal(Date.Today, CDate(pontos.Rows(0)(1)))

        ' A second comanda of 80.00 paid in points: 8 from the first and 2 from its change are not enough.
        Dim g = Comanda("Cliente Pontos", "ESCOVA PONTOS")
        ' Ticking fidelidade checks the balance: 80 at 10 a point needs 8 points and the client
        ' has 2, so the payment is refused with its message.
        Find(Of CheckBox)(g, "fidelidade").Checked = True
        Dialogs.Pump(200)
        Assert.Contains("O CLIENTE NÃO POSSUI PONTOS SUFICIENTES NO CLUB FIDELIDADE. SELECIONE OUTRA FORMA DE PAGAMENTO", Dialogs.Texts)
        g.Close()

        f.Close()
    End Sub

    <Fact>
    Public Sub PackageSession_FinishedInItsComanda_IsDone_AndClosesThePackage()
        TestDb.Prepare()
        Dialogs.Watch()
        Admin()
        TestDb.Query("insert into profissional (nome, ferias) values ('PRO SESSAO FEITA', 'N')")
        TestDb.Query("insert into clientes (nome, novo) values ('Cliente Sessao Feita', 'N')")
        TestDb.Query("insert into produtos (codigo, nome, preco, pacote, sessao, gift, aditivos) values ('02', 'SESSAO LIMPEZA', 80, 'False', 'True', 'False', 'False')")
        TestDb.Query("insert into abrircaixa (caixa_aberto, data, troco) values (1, curdate(), 50)")
        ' The sale is the booking created here. Its id is read before Comanda adds the session's
        ' own booking.
        TestDb.Query("insert into agenda (idcliente, nome, data1) select max(id), 'Cliente Sessao Feita', curdate() from clientes")
        Dim venda As Integer = TestDb.Query("select max(idagenda) from agenda").Rows(0)(0)
        ' The package's only session, booked for today.
        Dim f = Comanda("Cliente Sessao Feita", "SESSAO LIMPEZA")
        ' The session is written after Comanda, so max(idagenda) is the comanda's booking and the
        ' session counts as booked on it.
        TestDb.Query("insert into sessoes (id_sessao_produto, id_cliente, sessao_realizada, id_agenda, finalizado, ordenada, id_agenda_sessao) select (select max(idproduto) from produtos where nome = 'SESSAO LIMPEZA'), (select max(id) from clientes where nome = 'Cliente Sessao Feita'), 'False', @p0, 'False', 'True', max(idagenda) from agenda", venda)
        ' Nothing is received, since the session is already paid for in its package.
        Find(Of TextBox)(f, "txtreceber").Text = Format(0, "0.00")
        Find(Of Button)(f, "btnfinaliza").PerformClick()
        Dialogs.Pump(300)
        Dim sessao = TestDb.Query("select sessao_realizada, finalizado, datasessao from sessoes where id_agenda = @p0", venda)
        ' Finishing the comanda must mark the session both done and finished, with today as its
        ' date.
        Assert.Equal({"True", "True"}, {sessao.Rows(0)(0).ToString, sessao.Rows(0)(1).ToString})
        Assert.Equal(Date.Today, CDate(sessao.Rows(0)(2)))
        f.Close()
    End Sub

    <Fact>
    Public Sub LoyaltyParameters_AreSaved_AndARangeEndingBeforeItStartsIsRefused()
        ' paramfidelis is emptied first, so the save starts from a fresh table and the counts
        ' below see only this test's row.
        TestDb.Query("delete from paramfidelis")
        Dim f = Open(Of salao.frmfidelis)()
        Find(Of TextBox)(f, "txtpontos").Text = "10"
        Find(Of TextBox)(f, "valor1").Text = "0"
        ' valor3 of 2 is not above valor2 of 3, so the save is refused with its message and no row
        ' is written.
        Find(Of TextBox)(f, "valor2").Text = "3"
        Find(Of TextBox)(f, "valor3").Text = "2"
        Find(Of TextBox)(f, "valor4").Text = "15"
        Find(Of TextBox)(f, "valor5").Text = "20"
        Find(Of Button)(f, "Button1").PerformClick()
        Dialogs.Pump(200)
        Assert.Contains("O valor final não pode ser menor ou igual que o inicial", Dialogs.Texts)
        Assert.Equal(0, TestDb.Query("select count(*) from paramfidelis where valor4 = 15").Rows(0)(0))

        ' With valor3 at 10, above valor2's 3, the save succeeds.
        Find(Of TextBox)(f, "valor3").Text = "10"
        Find(Of Button)(f, "Button1").PerformClick()
        Dialogs.Pump(200)
        Dim t = TestDb.Query("select valorpontos, valor1, valor2, valor3, valor4, valor5, valor6 from paramfidelis where valor4 = 15")
        Assert.Equal(1, t.Rows.Count)
        ' valor6 is stored as 21, one above valor5's 20, although the form's fields shown here go
        ' only up to valor5.
        Assert.Equal({10, 0, 3, 10, 15, 20, 21}, t.Rows(0).ItemArray.Select(Function(v) CInt(v)).ToArray())

        ' Saved again, the same row takes the new value.
        Find(Of TextBox)(f, "txtpontos").Text = "20"
        Find(Of Button)(f, "Button1").PerformClick()
        Dialogs.Pump(200)
        Assert.Equal({20}, TestDb.Query("select valorpontos from paramfidelis").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(0))).ToArray())
        f.Close()
        ' The table is left as a fresh one, for the comandas of the other tests.
        TestDb.Query("delete from paramfidelis")
    End Sub

    ''' <summary>The quote of a client opened for editing, and a way to edit a cell of its first service.</summary>
    Private Shared Function OpenQuote(f As salao.pacoteservico, cliente As String) As Action(Of Integer, String)
        ' The quote's row is found by client name in cell 3 and double-clicked, loading its
        ' services into gridservicos.
        Dim grade = Find(Of DataGridView)(f, "gridmarcados")
        Dim linha = grade.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(3).Value.ToString = cliente)
        grade.CurrentCell = linha.Cells(3)
        Raise(grade, "CellDoubleClick", New DataGridViewCellEventArgs(3, linha.Index))
        Dim servicos = Find(Of DataGridView)(f, "gridservicos")
        ' The returned action edits row 0 of gridservicos at the given column with BeginEdit, a
        ' value and EndEdit, so each call is recalculated and saved as a typed edit.
        Return Sub(coluna, valor)
                   servicos.CurrentCell = servicos.Rows(0).Cells(coluna)
                   Raise(servicos, "CellBeginEdit", New DataGridViewCellCancelEventArgs(coluna, 0))
                   servicos.Rows(0).Cells(coluna).Value = valor
                   Raise(servicos, "CellEndEdit", New DataGridViewCellEventArgs(coluna, 0))
               End Sub
    End Function

    <Fact>
    Public Sub QuoteService_EditedAgain_SavesTheDiscountOfEachUnit()
        Dim f = SaveQuote("Noiva Pacotes Sete")
        Dim edita = OpenQuote(f, "Noiva Pacotes Sete")
        ' Quantity 2, a discount of 25 on each, then a subtotal of 240 for both: 30 off each 150.
        edita(2, "2")
        edita(4, "25")
        edita(5, "240")
        Dim id = TestDb.Query("select idpacotedn from pacotedn where nomecliente = 'Noiva Pacotes Sete'").Rows(0)(0)
        Dim item = TestDb.Query("select qtd, desco, sub from servicospacotesdn where idpacotedn = @p0", id)
        Assert.Equal({2D, 30D, 240D}, item.Rows(0).ItemArray.Select(Function(v) CDec(v)).ToArray())
        Assert.Equal(240D, CDec(TestDb.Query("select preco from pacotedn where idpacotedn = @p0", id).Rows(0)(0)))
        f.Close()
    End Sub

    <Fact>
    Public Sub QuoteTotal_KeepsTheCentsOfItsServices()
        Dim f = SaveQuote("Noiva Pacotes Oito", servico:="MAQUIAGEM CENTAVOS", preco:=45.5D)
        ' Three units at 45.50 give 136.50; the cents must survive in both the label and the
        ' quote's preco.
        OpenQuote(f, "Noiva Pacotes Oito")(2, "3")
        Assert.Equal(Format(136.5D, "R$ ##,##0.00"), Find(Of Label)(f, "txttot").Text)
        Assert.Equal(136.5D, CDec(TestDb.Query("select preco from pacotedn where nomecliente = 'Noiva Pacotes Oito'").Rows(0)(0)))
        f.Close()
    End Sub

    <Fact>
    Public Sub Movement_ClientSearch_OfAClientWithoutCity_SpreadsARelationZeroDiscountOnce()
        TestDb.Prepare()
        TestDb.Query("insert into profissional (nome, ferias) values ('PRO SEM CIDADE', 'N')")
        TestDb.Query("insert into clientes (nome) values ('Cliente Sem Cidade')")
        ' Two services of 50 on one booking, a client with no city, and relacao_caixa 0.
        TestDb.Query("insert into produtos (codigo, nome, preco, sessao, ativo) values ('02', 'CORTE SEM CIDADE', 50, 'False', 'True'), ('02', 'ESCOVA SEM CIDADE', 50, 'False', 'True')")
        TestDb.Query("insert into agenda (idcliente, idfuncionario, nome, hora, data1, relacao_caixa, os, produto, operadora) " &
                     "select (select max(id) from clientes where nome = 'Cliente Sem Cidade'), (select max(idfuncionario) from profissional where nome = 'PRO SEM CIDADE'), 'Cliente Sem Cidade', '10:00', curdate(), 0, '2', 'P', 'O'")
        Dim ag = TestDb.Query("select max(idagenda) from agenda where nome = 'Cliente Sem Cidade'").Rows(0)(0)
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, subtotal, finalizado, dn) select @p0, idproduto, 50, 1, 50, 'S', '' from produtos where nome like '% SEM CIDADE'", ag)
        ' A caixa row with relacao_agenda 0: subtotal 100, discount 10, total 90.
        TestDb.Query("insert into caixa (relacao_agenda, precototal, subtotal, desconto, tp, datacaixa) values (0, 90, 100, 10, 'DINHEIRO', curdate())")
        TestDb.Query("insert into ordemservico (idagenda, barra) values (@p0, 'A')", ag)
        Dim f = Open(Of salao.movimentofidelidade)()
        Find(Of RadioButton)(f, "Cliente").Checked = True
        Find(Of TextBox)(f, "txtcli").Text = "Cliente Sem Cidade"
        Find(Of Button)(f, "Button1").PerformClick()
        Dialogs.Pump(200)
        ' Each item keeps the discount once: 50 less 10, not rescaled again for the second row.
        Dim linhas = Find(Of DataGridView)(f, "grademovimento").Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).ToList()
        Assert.Equal(2, linhas.Count)
        Assert.All(linhas, Sub(r) Assert.Equal(40D, CDec(r.Cells("Valor").Value)))
        Assert.Equal(Format(80, "R$ 0.00"), Find(Of Label)(f, "total").Text)
        f.Close()
    End Sub

End Class

''' <summary>
''' A mail server for the e-mail test: it takes the messages that the program's SmtpClient hands to
''' the host and port of the test configuration (system.net/mailSettings) and keeps their
''' recipients and text.
''' </summary>
Public Class SmtpSink
    Implements IDisposable
    ''' <summary>
    ''' Recipients collects every RCPT TO address, without the angle brackets and spaces. Data keeps
    ''' the text of the last DATA block, up to its lone "." line.
    ''' </summary>
    Public ReadOnly Recipients As New List(Of String)
    Public Data As String = ""
    ''' <summary>
    ''' Loopback port 2526 is the port the test mail settings must name.
    ''' </summary>
    Private ReadOnly listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 2526)

    ''' <summary>
    ''' The listener starts before the worker thread, so a connection made as soon as the
    ''' constructor returns is still accepted. As a background thread it does not keep the test
    ''' process alive.
    ''' </summary>
    Public Sub New()
        listener.Start()
        Dim worker As New Threading.Thread(AddressOf Serve)
        worker.IsBackground = True
        worker.Start()
    End Sub

    ''' <summary>
    ''' Only one connection is accepted. The server greets with 220, answers 250 to every other
    ''' command, 354 to DATA and 221 to QUIT, and ends when the client disconnects or quits.
    ''' </summary>
    Private Sub Serve()
        Try
            Using client = listener.AcceptTcpClient(), stream = client.GetStream(),
                  reader As New StreamReader(stream), writer As New StreamWriter(stream)
                writer.AutoFlush = True
                writer.NewLine = vbCrLf
                ' AutoFlush and the CRLF newline make each reply go out at once with the line
                ' ending SMTP clients wait for.
                writer.WriteLine("220 localhost")
                Do
                    Dim line = reader.ReadLine()
                    If line Is Nothing Then Exit Do
                    Dim verb = line.ToUpper()
                    ' The check is case-insensitive, because it runs on the upper-cased line,
                    ' while the address is cut from the original line after the 8 characters of
                    ' "RCPT TO:".
                    If verb.StartsWith("RCPT TO:") Then Recipients.Add(line.Substring(8).Trim("<"c, ">"c, " "c))
                    If verb.StartsWith("DATA") Then
                        writer.WriteLine("354 go on")
                        Dim text As New Text.StringBuilder()
                        Do
                            line = reader.ReadLine()
                            ' A line holding only "." ends the message; a closed connection ends
                            ' it too.
                            If line Is Nothing OrElse line = "." Then Exit Do
                            text.AppendLine(line)
                        Loop
                        Data = text.ToString()
                        writer.WriteLine("250 ok")
                    ElseIf verb.StartsWith("QUIT") Then
                        writer.WriteLine("221 bye")
                        Exit Do
                    Else
                        writer.WriteLine("250 ok")
                    End If
                Loop
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopping the listener also ends a worker still waiting in AcceptTcpClient: the exception
        ' that follows is caught, and the thread exits.
        listener.Stop()
    End Sub
End Class
