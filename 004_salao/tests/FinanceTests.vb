''' <summary>
''' Finance and reports: payables (Contas), receivables (contas_receber), cash flow, commissions
''' (com), billing and batches (faturados, lotesabertos), card receivables (frmcartaos), withdrawals
''' (ConsultaRetirada), clients report (Rel_Clientes) and evaluations (avaliacao), driven through the program's own
''' forms and handlers on the test database, as the menus open them.
''' </summary>
Public Class FinanceTests
    Implements IDisposable

    ''' <summary>The form's default instance, the one the program's menus open.</summary>
    Private Shared Function Padrao(Of T As Form)() As T
        ' Reaches the program's default form instances through reflection: from the assembly that
        ' holds Form1 it takes the type salao.My.MyProject and reads its non-public shared Forms
        ' property.
        Dim forms = GetType(salao.Form1).Assembly.GetType("salao.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        ' The Forms object has one property per form, named after the form's type, so T's name
        ' picks it. VB's default instance is reused until it is disposed, so repeated calls within
        ' one test return the same window.
        Return CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
    End Function

    ''' <summary>Runs one of the form's event handlers, as its control does.</summary>
    Private Shared Sub Dispara(f As Form, handler As String, Optional e As EventArgs = Nothing)
        Try
            ' The handler is looked up by name among public and non-public instance methods. It is
            ' called with the form as sender and either the given arguments or EventArgs.Empty.
            ' The arguments must match the handler's second parameter type, for example
            ' DataGridViewCellEventArgs for a grid cell handler.
            f.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(f, {f, If(e, EventArgs.Empty)})
        Catch ex As Reflection.TargetInvocationException
            ' Reflection wraps anything the handler throws in a TargetInvocationException.
            ' Rethrowing the inner exception lets assertions and test output show the handler's
            ' own exception type and message.
            Throw ex.InnerException
        End Try
    End Sub

    ''' <summary>Shows the tab page that holds a control, as the user does before typing into it.</summary>
    Private Shared Sub Mostra(c As Control)
        ' Walks from the control up through all its parents and selects each enclosing TabPage in
        ' its TabControl. A control on a nested tab therefore has every level brought forward.
        Dim p = c
        Do While p IsNot Nothing
            ' Assumes a TabPage's parent is a TabControl; the CType throws otherwise.
            If TypeOf p Is TabPage Then CType(p.Parent, TabControl).SelectedTab = CType(p, TabPage)
            p = p.Parent
        Loop
        ' Reading Handle makes the control create its window handle. The value itself is not used.
        Dim h = c.Handle
    End Sub

    ''' <summary>Loads Form1's shared tables as at start-up, for a user with the finance permission.</summary>
    Private Shared Sub Inicia()
        TestDb.Prepare()
        ' pt-BR is set both as the default for new threads and on the current thread. Text such as
        ' "120,50" is then read as 120.5, and Format(120.5, "R$ 0.00") gives "R$ 120,50", as the
        ' assertions expect.
        Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("pt-BR")
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        ' The revenue centre, cost centre and supplier are inserted together and only when the
        ' revenue centre is missing. Later calls in the same run therefore add no duplicates,
        ' which would appear twice in the combo lists.
        If TestDb.Query("select * from centrodereceita where nomecentro = 'RECEITA FIN'").Rows.Count = 0 Then
            TestDb.Query("insert into centrodereceita (nomecentro) values ('RECEITA FIN')")
            TestDb.Query("insert into centrodecustoestoque (nomecentro) values ('CUSTO FIN')")
            TestDb.Query("insert into fornecedores (nomefantasia) values ('FORNECEDOR FIN')")
        End If
        ' Fills Form1's shared fields that the forms read instead of querying themselves. The "1"
        ' in permifinanceiro is the finance permission, and the lists are ordered by name as the
        ' combo boxes show them.
        salao.Form1.tablogo = TestDb.Query("select imagem from logo")
        salao.Form1.permifinanceiro = "1"
        salao.Form1.centrodereceitatab = TestDb.Query("select * from centrodereceita order by nomecentro")
        salao.Form1.centrodecustos = TestDb.Query("select * from centrodecustoestoque order by nomecentro")
        salao.Form1.operadoras = TestDb.Query("select * from operadora order by nome")
        Dialogs.Watch()
    End Sub

    ''' <summary>Logs in as admin once, then opens a screen from the main window (menu item or button), as a user does.</summary>
    Private Shared Function Abre(item As String, form As String) As Form
        ' The main window is looked for among the open forms. Only when it is absent does the
        ' login run, so later calls reuse the logged-in Form1 that Dispose leaves open.
        Dim f1 = Application.OpenForms.OfType(Of salao.Form1)().FirstOrDefault()
        If f1 Is Nothing Then
            ' Inicia runs before Form2 is created, so the culture and shared tables are in place
            ' before the login opens Form1.
            Inicia()
            Dim f2 As New salao.Form2()
            f2.Show()
            Dialogs.Pump(100)
            Find(Of TextBox)(f2, "txtnome").Text = "admin"
            Find(Of TextBox)(f2, "txtsenha").Text = "admin"
            ' The login is submitted by raising the picture box's Click through OnClick, as a
            ' user's click would.
            Clica(Find(Of PictureBox)(f2, "picaviso"))
            Dialogs.Pump(500)
            ' First throws if the login opened no Form1, so a refused login fails the test here
            ' rather than later.
            f1 = Application.OpenForms.OfType(Of salao.Form1)().First()
        End If
        Dialogs.Watch()
        ' Item names either a control on Form1 (a button or picture box) or a menu entry. Menu
        ' items are not controls, so when no control matches, the name is searched for in the
        ' MenuStrip's whole tree and clicked there.
        Dim c = Find(Of Control)(f1, item)
        If c IsNot Nothing Then
            Clica(c)
        Else
            MenuItem(Find(Of MenuStrip)(f1, "ToolStripMenuItem").Items, item).PerformClick()
        End If
        Dialogs.Pump(200)
        ' Last picks the most recently opened form with that name, so the window just opened is
        ' taken even if an older one with the same name is still open.
        Return Application.OpenForms.Cast(Of Form)().Last(Function(f) f.Name = form)
    End Function

    Private Shared Sub Clica(c As Control)
        ' Invokes the protected OnClick(EventArgs) overload, chosen by its parameter types, so
        ' Click is raised even on controls such as PictureBox that have no PerformClick.
        c.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {GetType(EventArgs)}, Nothing).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' A depth-first search of the menu tree that returns the first item whose Name matches,
    ''' checking each item before its drop-down. Items that are not menu items, such as separators,
    ''' are skipped, and Nothing is returned when no item matches.
    ''' </summary>
    Private Shared Function MenuItem(items As ToolStripItemCollection, name As String) As ToolStripMenuItem
        For Each item In items.OfType(Of ToolStripMenuItem)()
            If item.Name = name Then Return item
            Dim found = MenuItem(item.DropDownItems, name)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>The rows the report window shows, then closes it.</summary>
    Private Shared Function Relatorio() As Integer
        ' The report window must already be open, otherwise First throws.
        Dim imp = Application.OpenForms.Cast(Of Form)().First(Function(f) f.Name = "frmimp")
        ' Counts the rows of the first grid inside the report viewer, leaving out the grid's
        ' new-row placeholder. Closing the window afterwards keeps the next call from counting
        ' this report again.
        Dim n = Find(Of Control)(imp, "CrystalReportViewer1").Controls.OfType(Of DataGridView)().First().Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow)
        imp.Close()
        Return n
    End Function

    ''' <summary>
    ''' xUnit disposes the class after each test. Every open form except Form1 is closed, so each
    ''' test starts without leftover windows and Abre can skip the login. The list is copied first
    ''' because closing a form removes it from OpenForms during the loop.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Name <> "Form1" AndAlso Not x.IsDisposed).ToList()
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub Bill_IsAdded_ListedByDueDate_PaidIntoTheCashFlow_AndDeleted()
        Inicia()
        ' The default instance is the same window the menus open, so its handlers run as they do
        ' in the program.
        Dim f = Padrao(Of salao.Contas)()
        f.Show()
        ' The date picker's tab page is brought forward first, as a user would before typing into
        ' the fields on it.
        Mostra(Find(Of DateTimePicker)(f, "data"))
        Find(Of TextBox)(f, "txtconta").Text = "LUZ FIN"
        Find(Of TextBox)(f, "txtvalor").Text = "120,50"
        Find(Of ComboBox)(f, "cbopag").Text = "DINHEIRO"
        Find(Of ComboBox)(f, "cbcentrodecusto").Text = "CUSTO FIN"
        Find(Of ComboBox)(f, "cbfornecedor").Text = "FORNECEDOR FIN"
        ' Button3_Click saves the bill. The check that follows shows the value is stored as 120.5
        ' and pago as the text "False".
        Dispara(f, "Button3_Click")
        Dim conta = TestDb.Query("select idcontas, valor, pago from contaspag where nomeconta = 'LUZ FIN'")
        Assert.Equal(120.5D, CDec(conta.Rows(0)("valor")))
        Assert.Equal("False", conta.Rows(0)("pago"))

        ' Button1_Click runs the search that fills gridcontas; column 1 holds the bill's name.
        Dispara(f, "Button1_Click")
        Dim grade = Find(Of DataGridView)(f, "gridcontas")
        Dim linha = grade.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = "LUZ FIN").Index
        ' A content click on column 14 of the bill's row pays it. The assertions check that pago
        ' becomes "True" and that a fluxo_caixa debit of 120.50 appears with origem contasapagar
        ' and id equal to the bill's idcontas.
        Dispara(f, "gridcontas_CellContentClick", New DataGridViewCellEventArgs(14, linha))
        Assert.Equal("True", TestDb.Query("select pago from contaspag where idcontas = @p0", conta.Rows(0)("idcontas")).Rows(0)(0))
        Assert.Equal(120.5D, CDec(TestDb.Query("select debito from fluxo_caixa where origem = 'contasapagar' and id = @p0", conta.Rows(0)("idcontas")).Rows(0)(0)))

        ' Deleted by the user's double-click on its name, which Mono's grid opens for editing.
        grade.CurrentCell = grade.Rows(linha).Cells(1)
        grade.BeginEdit(True)
        ' The confirmation question is answered Yes, and the count of 0 shows the bill was
        ' deleted.
        Dialogs.AnswerYes(Sub() Dispara(f, "gridcontas_CellDoubleClick1", New DataGridViewCellEventArgs(1, linha)))
        Assert.Equal(0L, CLng(TestDb.Query("select count(*) from contaspag where idcontas = @p0", conta.Rows(0)("idcontas")).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Receivable_IsAdded_Listed_AndReceivedIntoTheCashFlow_ButRefusedWithoutAName()
        Inicia()
        Dim f = Padrao(Of salao.contas_receber)()
        f.Show()
        Mostra(Find(Of DateTimePicker)(f, "data"))
        ' With an empty name, saving is refused with the message below and nothing is stored.
        Find(Of TextBox)(f, "txtconta").Text = ""
        Dispara(f, "Button3_Click")
        Assert.Contains("Preencha o Nome da Receita!", Dialogs.Texts)

        Find(Of TextBox)(f, "txtconta").Text = "RECEITA X FIN"
        Find(Of TextBox)(f, "txtvalor").Text = "200,00"
        Find(Of ComboBox)(f, "cbopag").Text = "DINHEIRO"
        Find(Of ComboBox)(f, "cbcentrodereceita").Text = "RECEITA FIN"
        Find(Of DateTimePicker)(f, "data").Value = Date.Today.AddDays(2)
        Dispara(f, "Button3_Click")
        Dim conta = TestDb.Query("select idcontas, valor, date_format(dtrecebimento, '%Y-%m-%d') as venc from contas_receber where nomeconta = 'RECEITA X FIN'")
        Assert.Equal(200D, CDec(conta.Rows(0)("valor")))
        Assert.Equal(Format(Date.Today.AddDays(2), "yyyy-MM-dd"), conta.Rows(0)("venc"))

        ' Pesquisar lists it among the receivables due within three days.
        Dispara(f, "Button1_Click")
        Dim grade = Find(Of DataGridView)(f, "gridcontas")
        Dim linha = grade.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = "RECEITA X FIN").Index
        ' A receivable due in two days must make the due-within-three-days label non-zero.
        Assert.NotEqual("0", Find(Of Label)(f, "lbmenor3").Text)

        ' The user's click on the receive cell.
        Mostra(grade)
        ' Takes the visible rectangle of column 24 in the receivable's row and aims at its centre.
        ' For example, a cell at X 400 and width 80 is clicked at X 440.
        Dim celula = grade.GetCellDisplayRectangle(24, linha, False)
        Dim clique As New MouseEventArgs(MouseButtons.Left, 1, celula.X + celula.Width \ 2, celula.Y + celula.Height \ 2, 0)
        ' Sending mouse down, up and click through the grid's own protected handlers lets the grid
        ' turn the position into a cell click itself, unlike Dispara, which calls a form handler
        ' directly.
        For Each evento In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            grade.GetType().GetMethod(evento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grade, {clique})
        Next
        ' Receiving stores pago as "True" and writes a 200.00 credit to fluxo_caixa with origem
        ' contasreceber and the receivable's id.
        Assert.Equal("True", TestDb.Query("select pago from contas_receber where idcontas = @p0", conta.Rows(0)("idcontas")).Rows(0)(0))
        Assert.Equal(200D, CDec(TestDb.Query("select credito from fluxo_caixa where origem = 'contasreceber' and id = @p0", conta.Rows(0)("idcontas")).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub RecurringReceivable_IsAReceivableWithItsRecurrence_NotABill()
        Inicia()
        Dim contas = TestDb.Query("select count(*) from contaspag").Rows(0)(0)
        Dim f = Padrao(Of salao.contas_receber)()
        f.Show()
        Mostra(Find(Of DateTimePicker)(f, "data"))
        Find(Of RadioButton)(f, "rbrecorrente").Checked = True
        Find(Of TextBox)(f, "txtconta").Text = "MENSALIDADE FIN"
        Find(Of TextBox)(f, "txtvalor").Text = "50,00"
        Find(Of ComboBox)(f, "cbopag").Text = "DINHEIRO"
        Find(Of ComboBox)(f, "cbcentrodereceita").Text = "RECEITA FIN"
        Find(Of ComboBox)(f, "cbfrequencia").Text = "Mensal"
        Dispara(f, "Button3_Click")
        Dim id = TestDb.Query("select idcontas from contas_receber where nomeconta = 'MENSALIDADE FIN'").Rows(0)(0)
        ' The "Mensal" frequency is stored in recorrentereceita as 30 days.
        Assert.Equal("30", TestDb.Query("select dias from recorrentereceita where idcontas = @p0", id).Rows(0)(0).ToString())
        Assert.Equal(contas, TestDb.Query("select count(*) from contaspag").Rows(0)(0))

        ' Removed together with its recurrence (Yes): that receivable goes, and one of an
        ' instalment series whose key happens to be the same number stays.
        TestDb.Query("insert into contas_receber (nomeconta, pagamento, valor, data, dtlancamento, dtrecebimento, centrodecusto, chave, idagenda) values ('PARCELA CHAVE FIN', 'DINHEIRO', 10, curdate(), curdate(), curdate(), 'RECEITA FIN', @p0, 0)", id)
        Dispara(f, "Button1_Click")
        Dim grade = Find(Of DataGridView)(f, "gridcontas")
        Dim linha = grade.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = "MENSALIDADE FIN").Index
        ' The user's double-click on the row's value, which Mono's grid opens for editing.
        grade.CurrentCell = grade.Rows(linha).Cells(3)
        grade.BeginEdit(True)
        ' The double-click on the value cell asks a question; answering Yes removes both the
        ' receivable and its recurrence row.
        Dialogs.AnswerYes(Sub() Dispara(f, "gridcontas_CellDoubleClick", New DataGridViewCellEventArgs(3, linha)))
        Assert.Equal(0L, CLng(TestDb.Query("select count(*) from contas_receber where idcontas = @p0", id).Rows(0)(0)))
        Assert.Equal(0L, CLng(TestDb.Query("select count(*) from recorrentereceita where idcontas = @p0", id).Rows(0)(0)))
        Assert.Equal(1L, CLng(TestDb.Query("select count(*) from contas_receber where nomeconta = 'PARCELA CHAVE FIN'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Receivables_ARowWithoutAValue_CountsAsZeroInTheTotals()
        Inicia()
        ' Two receivables dated today: one with a null value and one of 30.
        TestDb.Query("insert into contas_receber (nomeconta, pagamento, valor, data, dtlancamento, dtrecebimento, centrodecusto) values ('RECEITA SEM VALOR FIN', 'DINHEIRO', null, @p0, @p0, @p0, 'RECEITA FIN'), ('RECEITA COM VALOR FIN', 'DINHEIRO', 30, @p0, @p0, @p0, 'RECEITA FIN')", Date.Today)
        Dim f = Padrao(Of salao.contas_receber)()
        f.Show()
        Dispara(f, "Button1_Click")
        Dim grade = Find(Of DataGridView)(f, "gridcontas")
        ' Rows whose column 12 is false are the open ones that the total covers.
        Dim abertas = grade.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not CBool(r.Cells(12).Value))
        ' The null value must be shown as 0 in column 3 rather than breaking the grid.
        Assert.Contains(abertas, Function(r) CStr(r.Cells(1).Value) = "RECEITA SEM VALOR FIN" AndAlso CDec(r.Cells(3).Value) = 0)
        ' The total label must equal the sum of column 3 over the open rows in pt-BR money format.
        ' If these two were the only open rows, that would be 0 + 30, shown as "R$ 30,00".
        Assert.Equal(Format(abertas.Sum(Function(r) CDec(r.Cells(3).Value)), "R$ 0.00"), Find(Of Label)(f, "total").Text)
    End Sub

    <Fact>
    Public Sub CashFlow_OpensOnTheCurrentMonth_WithItsCreditsAndDebits()
        Inicia()
        ' A 75.25 credit dated today, so it falls in the month the window opens on.
        TestDb.Query("insert into fluxo_caixa (data, descri, debito, credito, origem) values (@p0, 'FLUXO FIN', 0, 75.25, 'teste')", Date.Today)
        Dim f = Padrao(Of salao.fluxo_de_caixa)()
        f.Show()
        ' No search is run: the grid and credit label are already filled when the window is shown.
        Dim grade = Find(Of DataGridView)(f, "gridfluxo")
        Assert.Contains(grade.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells(2).Value) = "FLUXO FIN")
        Assert.NotEqual(Format(0, "R$ 0.00"), Find(Of Label)(f, "lbcredito").Text)
        ' Button2_Click prints. The report window's viewer must then hold a fluxo_caixa report as
        ' its source.
        Dispara(f, "Button2_Click")
        Dim viewer As Object = Find(Of Control)(Padrao(Of salao.frmimp)(), "CrystalReportViewer1")
        Assert.IsType(Of salao.fluxo_caixa)(viewer.ReportSource)
    End Sub

    ''' <summary>A finished 50.00 service of a professional whose rate for it is 40 %.</summary>
    Private Shared Function Atendimento(profissional As String, operadora As String) As Integer
        ' Creates a professional, a service product with code '02', and a specialty that gives
        ' this professional a 40 commission rate for it. It also creates a client and today's
        ' appointment, linking the appointment to a finished 50.00 item, a 50.00 till entry with
        ' no discount and a received service order. Each id is read back with max(), so the row
        ' just inserted is taken.
        TestDb.Query("insert into profissional (nome, ferias) values (@p0, 'N')", profissional)
        Dim pro = TestDb.Query("select max(idfuncionario) from profissional").Rows(0)(0)
        TestDb.Query("insert into produtos (nome, codigo) values ('SERVICO FIN', '02')")
        Dim prod = TestDb.Query("select max(idproduto) from produtos").Rows(0)(0)
        TestDb.Query("insert into especialidades (idproduto, idprofissional, especialidades, comissao) values (@p0, @p1, 'SERVICO FIN', 40)", prod, pro)
        TestDb.Query("insert into clientes (nome) values ('CLIENTE FIN')")
        Dim cli = TestDb.Query("select max(id) from clientes").Rows(0)(0)
        TestDb.Query("insert into agenda (idcliente, idfuncionario, nome, hora, data1, os, operadora) values (@p0, @p1, 'CLIENTE FIN', '10:00', @p2, @p3, @p4)", cli, pro, Date.Today, profissional, operadora)
        Dim ag As Integer = CInt(TestDb.Query("select max(idagenda) from agenda").Rows(0)(0))
        ' relacao_caixa is set to the appointment's own id, the same value the till row stores as
        ' relacao_agenda, which links them.
        TestDb.Query("update agenda set relacao_caixa = idagenda where idagenda = @p0", ag)
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, subtotal, finalizado) values (@p0, @p1, 50, 1, 50, 'S')", ag, prod)
        TestDb.Query("insert into caixa (idagendamento, subtotal, desconto, precototal, datacaixa, valor, relacao_agenda) values (@p0, 50, 0, 50, @p1, 50, @p0)", ag, Date.Today)
        TestDb.Query("insert into ordemservico (idagenda, numos, barra, recebido) values (@p0, @p0, 'A', 'True')", ag)
        Return ag
    End Function

    <Fact>
    Public Sub Commissions_OfAProfessional_AreTheRateOfEachFinishedService()
        Inicia()
        Atendimento("PROFISSIONAL COM FIN", "PARTICULAR")
        Dim f = Padrao(Of salao.com)()
        f.Show()
        ' Abrir runs before the professional is chosen.
        f.Abrir()
        Find(Of ComboBox)(f, "cboprofissional").Text = "PROFISSIONAL COM FIN"
        Dispara(f, "Button1_Click")
        Assert.Equal(1, Find(Of DataGridView)(f, "gradecomissao").Rows.Count)
        ' One finished 50.00 service at a 40 rate gives 50 × 40 / 100 = 20, shown as "R$ 20,00".
        Assert.Equal(Format(20, "R$ 0.00"), Find(Of Label)(f, "lbtotal").Text)
    End Sub

    <Fact>
    Public Sub Billing_ListsTheInvoicedBatch_AndTheForecastOfAClient()
        ' The operator is inserted before Inicia, so it is in Form1.operadoras when the billing
        ' window fills its list.
        TestDb.Query("insert into operadora (nome) values ('OPERADORA FIN')")
        Dim ag = Atendimento("PROFISSIONAL FAT FIN", "OPERADORA FIN")
        ' Three billing rows for the same appointment. The first has faturec S, batch 901, value
        ' 50 and a colour; the second has faturec N, batch 902, value 30; the third has faturec A,
        ' no batch, value 20.
        TestDb.Query("insert into faturamento (datafatu, dataprevi, valor, cliente, faturec, idagenda, numlote, recebido, desconto, centrodecusto, corlote) values (@p0, @p0, 50, 'OPERADORA FIN', 'S', @p1, 901, 'N', 0, 'RECEITA FIN', '255,1,2,3')", Date.Today, ag)
        TestDb.Query("insert into faturamento (datafatu, dataprevi, valor, cliente, faturec, idagenda, numlote, recebido, desconto) values (@p0, @p0, 30, 'OPERADORA FIN', 'N', @p1, 902, 'N', 0)", Date.Today, ag)
        TestDb.Query("insert into faturamento (datafatu, dataprevi, valor, cliente, faturec, idagenda, recebido, desconto) values (@p0, @p0, 20, 'OPERADORA FIN', 'A', @p1, 'N', 0)", Date.Today, ag)
        Inicia()
        Dim f = Padrao(Of salao.faturados)()
        f.Show()
        Find(Of ComboBox)(f, "cboperadoras").Text = "OPERADORA FIN"
        ' The r2 search lists only the faturec S row, so one row totalling 50.
        Find(Of RadioButton)(f, "r2").Checked = True
        Dispara(f, "Button1_Click")
        Assert.Equal(1, Find(Of DataGridView)(f, "gradeos").Rows.Count)
        Assert.Equal(Format(50, "R$ 0.00"), Find(Of Label)(f, "txtvalor").Text)

        ' The forecast by period joins the professional too, whose table also has a centrodecusto.
        Find(Of RadioButton)(f, "r1").Checked = True
        Dialogs.Texts.Clear()
        ' No dialog text shows the forecast search ran without an error message, and it finds one
        ' row.
        Dispara(f, "Button10_Click")
        Assert.Empty(Dialogs.Texts)
        Assert.Equal(1, Find(Of DataGridView)(f, "gradeos").Rows.Count)

        ' The status search of the review queue prints its row.
        Find(Of RadioButton)(f, "r1").Checked = False
        Find(Of RadioButton)(f, "r4").Checked = True
        Dispara(f, "Button10_Click")
        ' Button6_Click prints what the status search listed, one row.
        Dispara(f, "Button6_Click")
        Assert.Equal(1, Relatorio())
    End Sub

    <Fact>
    Public Sub Billing_ABatchRenamedInTheGrid_RenamesOnlyTheRowsOfThatBatch()
        TestDb.Query("insert into operadora (nome) values ('OPERADORA LOTES FIN')")
        ' Two batches, 907 and 908, each on its own appointment and professional.
        For Each lote In {"907", "908"}
            Dim ag = Atendimento("PROFISSIONAL LOTE " & lote & " FIN", "OPERADORA LOTES FIN")
            TestDb.Query("insert into faturamento (datafatu, dataprevi, valor, cliente, faturec, idagenda, numlote, recebido, desconto, centrodecusto) values (@p0, @p0, 50, 'OPERADORA LOTES FIN', 'S', @p1, @p2, 'N', 0, 'RECEITA FIN')", Date.Today, ag, lote)
        Next
        Inicia()
        Dim f = Padrao(Of salao.faturados)()
        f.Show()
        Find(Of ComboBox)(f, "cboperadoras").Text = "OPERADORA LOTES FIN"
        Find(Of RadioButton)(f, "r2").Checked = True
        Dispara(f, "Button1_Click")
        Dim grade = Find(Of DataGridView)(f, "gradeos")
        Dim linha = grade.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("Lote").Value) = "907").Index
        ' Begin-edit, value change and end-edit are raised in the order the grid raises them, with
        ' column 1 being the Lote column. Only batch 907 must become 909, while 908 keeps its
        ' number.
        Dispara(f, "gradeos_CellBeginEdit", New DataGridViewCellCancelEventArgs(1, linha))
        grade.Rows(linha).Cells("Lote").Value = "909"
        Dispara(f, "gradeos_CellEndEdit", New DataGridViewCellEventArgs(1, linha))
        Assert.Equal({"908", "909"}, grade.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("Lote").Value)).OrderBy(Function(x) x))
    End Sub

    <Fact>
    Public Sub Billing_ReceivedBatches_AreListedByTheGeneralAndTheStatusSearch()
        TestDb.Query("insert into operadora (nome) values ('OPERADORA REC FIN')")
        Dim ag = Atendimento("PROFISSIONAL REC FIN", "OPERADORA REC FIN")
        ' A received batch, 903, with faturec R and recebido S.
        TestDb.Query("insert into faturamento (datafatu, dataprevi, valor, cliente, faturec, idagenda, numlote, recebido, desconto) values (@p0, @p0, 40, 'OPERADORA REC FIN', 'R', @p1, 903, 'S', 0)", Date.Today, ag)
        Dim ag2 = Atendimento("PROFISSIONAL STATUS FIN", "OPERADORA STATUS FIN")
        TestDb.Query("insert into faturamento (datafatu, dataprevi, valor, cliente, faturec, idagenda, numlote, recebido, desconto, centrodecusto) values (@p0, @p0, 60, 'OPERADORA STATUS FIN', 'S', @p1, 905, 'S', 0, 'RECEITA FIN')", Date.Today, ag2)
        ' Links the second appointment to batch 905 through the billing row just inserted, which
        ' is the highest idfaturamento.
        TestDb.Query("insert into faturamentoos (idagenda, lote, idfaturamento) select @p0, '905', max(idfaturamento) from faturamento", ag2)
        Inicia()
        Dim f = Padrao(Of salao.faturados)()
        f.Show()
        Find(Of ComboBox)(f, "cboperadoras").Text = "OPERADORA REC FIN"
        Find(Of RadioButton)(f, "r3").Checked = True
        ' With r3 checked, Button5_Click lists the one received row of this operator.
        Dispara(f, "Button5_Click")
        Assert.Equal(1, Find(Of DataGridView)(f, "gradeos").Rows.Count)
        ' The search by payment date prints its row.
        Dispara(f, "Button2_Click")
        Dispara(f, "Button6_Click")
        Assert.Equal(1, Relatorio())

        ' The status search of a revenue centre, and its report.
        Find(Of ComboBox)(f, "cboperadoras").Text = "Todos"
        Find(Of ComboBox)(f, "combocentro").Text = "RECEITA FIN"
        Dispara(f, "Button10_Click")
        Assert.Equal(1, Find(Of DataGridView)(f, "gradeos").Rows.Count)
        Assert.Equal("905", CStr(Find(Of DataGridView)(f, "gradeos").Rows(0).Cells("Lote").Value))
        Dispara(f, "Button6_Click")
        Assert.Equal(1, Relatorio())
    End Sub

    <Fact>
    Public Sub BillingDetails_EachOrderLosesItsOwnReceiptsDiscount()
        Inicia()
        ' A bare billing row for batch 906 that the two orders below are attached to.
        TestDb.Query("insert into faturamento (numlote, recebido) values ('906', 'N')")
        Dim fat = TestDb.Query("select max(idfaturamento) from faturamento").Rows(0)(0)
        ' Two 50.00 orders, from receipts with 10 % and 20 % off.
        For Each desconto In {5, 10}
            Dim ag = Atendimento("PROFISSIONAL DESC " & desconto & " FIN", "")
            TestDb.Query("update caixa set desconto = @p0 where relacao_agenda = @p1", desconto, ag)
            TestDb.Query("insert into faturamentoos (idagenda, lote, idfaturamento) values (@p0, '906', @p1)", ag, fat)
        Next
        ' idfaturamento is set before Show, so the details window loads that batch's orders.
        Dim d As New salao.detalhesfaturados With {.idfaturamento = fat}
        d.Show()
        ' Each order keeps its own discount: 50 − 10 = 40 and 50 − 5 = 45, totalling 85.
        Assert.Equal({40D, 45D}, Find(Of DataGridView)(d, "gradeos").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CDec(r.Cells("Valor").Value)).OrderBy(Function(v) v))
        Assert.Equal(Format(85, "R$ 0.00"), Find(Of Label)(d, "txtvalor").Text)
    End Sub

    <Fact>
    Public Sub CardReceivables_AreListedByDueDate()
        Inicia()
        ' A card instalment due today; column 2 of the result grid holds the client name.
        TestDb.Query("insert into cartoespag (idagenda, nomecliente, idcliente, data, bandeira, valor, datacompra, numparcelas) values (0, 'CARTAO FIN', 0, @p0, 'VISA', 33, @p0, '1')", Date.Today)
        Dim f = Padrao(Of salao.frmcartaos)()
        f.Show()
        Find(Of ComboBox)(f, "cbocartao").Text = "Todos"
        Dispara(f, "btnpes_Click")
        Assert.Contains(Find(Of DataGridView)(f, "grdbalanco").Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells(2).Value) = "CARTAO FIN")
    End Sub
    <Fact>
    Public Sub RecurringBill_IsABillWithItsRecurrence_AndTheSearchPrints()
        ' Opened through the menu item, as a user does, rather than through the default instance.
        Dim f = Abre("ToolStripMenuItem12", "Contas")
        Mostra(Find(Of DateTimePicker)(f, "data"))
        Find(Of RadioButton)(f, "rbrecorrente").Checked = True
        Find(Of TextBox)(f, "txtconta").Text = "ALUGUEL FIN"
        Find(Of TextBox)(f, "txtvalor").Text = "900,00"
        Find(Of ComboBox)(f, "cbopag").Text = "DINHEIRO"
        Find(Of ComboBox)(f, "cbcentrodecusto").Text = "CUSTO FIN"
        Find(Of ComboBox)(f, "cbfornecedor").Text = "FORNECEDOR FIN"
        Find(Of ComboBox)(f, "cbfrequencia").Text = "Mensal"
        ' PerformClick goes through the button's own Click wiring rather than calling the handler
        ' by name.
        Find(Of Button)(f, "Button3").PerformClick()
        Dim conta = TestDb.Query("select idcontas, chave from contaspag where nomeconta = 'ALUGUEL FIN'")
        Assert.Equal("30", TestDb.Query("select dias from recorrente where idcontas = @p0", conta.Rows(0)("idcontas")).Rows(0)(0).ToString())
        ' The bill's chave must equal the id of its recurrence row, which ties the two together.
        Assert.Equal(conta.Rows(0)("chave").ToString(), TestDb.Query("select idrecorrente from recorrente where idcontas = @p0", conta.Rows(0)("idcontas")).Rows(0)(0).ToString())

        ' Its status box, clicked off and on again in the recurring grid, leaves it active.
        Dim fd = Find(Of DataGridView)(f, "fdfd")
        ' The status box is clicked twice, off and then on again. Its row is found afresh each
        ' pass by idrecorrente, and the press lands 5 pixels inside the cell's corner.
        For vez = 1 To 2
            Dim r = fd.Rows.Cast(Of DataGridViewRow)().First(Function(x) x.Cells("idrecorrente").Value.ToString() = conta.Rows(0)("chave").ToString()).Index
            Mostra(fd)
            Dim rc = fd.GetCellDisplayRectangle(fd.Columns("Alterar").Index, r, False)
            For Each ev In {"OnMouseDown", "OnMouseUp"}
                GetType(DataGridView).GetMethod(ev, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(fd, {New MouseEventArgs(MouseButtons.Left, 1, rc.X + 5, rc.Y + 5, 0)})
            Next
        Next
        ' After the two clicks, the recurrence must be active again.
        Assert.True(CBool(TestDb.Query("select ativo from recorrente where idrecorrente = @p0", conta.Rows(0)("chave")).Rows(0)(0)))

        ' The report holds the bills the search lists.
        Mostra(Find(Of Button)(f, "Button1"))
        Find(Of Button)(f, "Button1").PerformClick()
        Dim n = Find(Of DataGridView)(f, "gridcontas").Rows.Count
        Assert.True(n > 0)
        ' Button2 prints the search, and the report must hold as many rows as the grid.
        Find(Of Button)(f, "Button2").PerformClick()
        Assert.Equal(n, Relatorio())

        ' Deleted with its bill by a double-click on its name, which Mono's grid opens for editing.
        Dim rn = fd.Rows.Cast(Of DataGridViewRow)().First(Function(x) x.Cells("idrecorrente").Value.ToString() = conta.Rows(0)("chave").ToString()).Index
        fd.CurrentCell = fd.Rows(rn).Cells("nome")
        fd.BeginEdit(True)
        ' Yes to the question deletes the recurrence row along with its bill.
        Dialogs.AnswerYes(Sub() Dispara(f, "fdfd_CellDoubleClick", New DataGridViewCellEventArgs(fd.Columns("nome").Index, rn)))
        Assert.Equal(0L, CLng(TestDb.Query("select count(*) from recorrente where idrecorrente = @p0", conta.Rows(0)("chave")).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Billing_MakesABatchOfTheForecast_OpenBatchesListIt_AndOnceReceivedItIsListedReceived()
        TestDb.Query("insert into operadora (nome) values ('OPERADORA LOTE FIN')")
        Inicia()
        Dim ag = Atendimento("PROFISSIONAL LOTE FIN", "OPERADORA LOTE FIN")
        ' A forecast row (faturec N, no batch) for the appointment, to be made into a batch.
        TestDb.Query("insert into faturamento (datafatu, dataprevi, valor, cliente, faturec, idagenda, recebido, desconto) values (@p0, @p0, 50, 'OPERADORA LOTE FIN', 'N', @p1, 'N', 0)", Date.Today, ag)
        Dim f = Abre("FATURAMENTOToolStripMenuItem", "faturados")
        Find(Of ComboBox)(f, "cboperadoras").Text = "OPERADORA LOTE FIN"
        Find(Of RadioButton)(f, "r1").Checked = True
        ' r1 with Button5 lists the forecast row, which is then ticked for the action.
        Find(Of Button)(f, "Button5").PerformClick()
        Dim grade = Find(Of DataGridView)(f, "gradeos")
        Assert.Equal(1, grade.Rows.Count)
        grade.Rows(0).Cells("Checkbox").Value = True
        Find(Of Button)(f, "btacao").PerformClick()
        Clica(Find(Of PictureBox)(f, "PictureBox3"))
        ' Billing without an invoice number is refused with the message below. Once the number,
        ' batch and revenue centre are filled in, the row gets batch 904 and faturec S.
        Clica(Find(Of PictureBox)(f, "btfaturar"))
        Assert.Contains("Insira o número da Nota Fiscal", Dialogs.Texts)
        Find(Of TextBox)(f, "txtnota").Text = "7701"
        Find(Of TextBox)(f, "txtlote").Text = "904"
        Find(Of ComboBox)(f, "ComboBox1").Text = "RECEITA FIN"
        Clica(Find(Of PictureBox)(f, "btfaturar"))
        Dim fat = TestDb.Query("select numlote, numnf, faturec, corlote from faturamento where idagenda = @p0", ag)
        Assert.Equal("904", fat.Rows(0)("numlote").ToString())
        Assert.Equal("S", fat.Rows(0)("faturec"))

        ' Open batches lists the new batch (it has no colour) with its total and its details.
        Dim l = Abre("LOTESABERTOSToolStripMenuItem", "lotesabertos")
        Find(Of Button)(l, "Button1").PerformClick()
        Dim lotes = Find(Of DataGridView)(l, "gradelote")
        ' Column 2 of the open-batches grid holds the batch number; the new batch totals 50.
        Dim linha = lotes.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(2).Value) = "904").Index
        Assert.Equal(50D, CDec(lotes.Rows(linha).Cells("Valor").Value))
        ' A click in the visualizar column loads that batch's details, its one order.
        Dispara(l, "gradelote_CellClick", New DataGridViewCellEventArgs(lotes.Columns("visualizar").Index, linha))
        Assert.Equal(1, Find(Of DataGridView)(l, "gradedetalhes").Rows.Count)

        ' RECEBER of the billed batch: FATURADOS REC. then lists it, by date and by its number.
        ' r1, the forecast mode the batch was made in, lies outside r2's panel.
        Find(Of RadioButton)(f, "r1").Checked = False
        Find(Of RadioButton)(f, "r2").Checked = True
        Dispara(f, "Button1_Click")
        grade.Rows(0).Cells("Checkbox").Value = True
        Find(Of Button)(f, "btacao").PerformClick()
        ' The same action on the billed batch marks it received (recebido S). The r3 search then
        ' lists it.
        Clica(Find(Of PictureBox)(f, "PictureBox3"))
        Assert.Equal("S", TestDb.Query("select recebido from faturamento where idagenda = @p0", ag).Rows(0)(0))
        Find(Of RadioButton)(f, "r3").Checked = True
        Dispara(f, "Button1_Click")
        Assert.Equal(1, grade.Rows.Count)
        ' So does the search by payment date of its revenue centre, for every client.
        Find(Of ComboBox)(f, "cboperadoras").Text = "Todos"
        Find(Of ComboBox)(f, "combocentro").Text = "RECEITA FIN"
        ' Button11_Click searches by payment date for all clients of the revenue centre.
        Dispara(f, "Button11_Click")
        Assert.Contains(grade.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells("Lote").Value) = "904")
        Find(Of TextBox)(f, "nunlote").Text = "904"
        ' Button4_Click searches by the batch number typed in nunlote, finding exactly one row.
        Dispara(f, "Button4_Click")
        Assert.Equal(1, grade.Rows.Count)
    End Sub

    <Fact>
    Public Sub ReceivableOfAnOS_SentToANewBatch_IsListedInOpenBatches()
        Inicia()
        ' An empty operator gives an appointment of no billing client. The receivable below is
        ' linked to it by idagenda.
        Dim ag = Atendimento("PROFISSIONAL REC LOTE FIN", "")
        TestDb.Query("insert into contas_receber (nomeconta, pagamento, valor, data, dtlancamento, dtrecebimento, centrodecusto, idagenda) values ('RECEITA LOTE FIN', 'DINHEIRO', 70, @p0, @p0, @p0, 'RECEITA FIN', @p1)", Date.Today, ag)
        Dim f = Abre("CONTASARECEBERToolStripMenuItem", "contas_receber")
        Dispara(f, "Button1_Click")
        Dim grade = Find(Of DataGridView)(f, "gridcontas")
        grade.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = "RECEITA LOTE FIN").Selected = True
        ' Button2 sends the selected receivable to a new batch after a Yes. The batch number is
        ' then read from its lote column.
        Dialogs.AnswerYes(Sub() Dispara(f, "Button2_Click"))
        Dim lote = TestDb.Query("select lote from contas_receber where nomeconta = 'RECEITA LOTE FIN'").Rows(0)(0).ToString()

        Dim l = Abre("LOTESABERTOSToolStripMenuItem", "lotesabertos")
        Find(Of Button)(l, "Button1").PerformClick()
        Assert.Contains(Find(Of DataGridView)(l, "gradelote").Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells(2).Value) = lote)
    End Sub

    <Fact>
    Public Sub Receivables_WithTheReceiptDateEmptied_GoToANewAndAnExistingBatch_WithoutAnotherRowsDate()
        Inicia()
        Dim ag = Atendimento("PROFISSIONAL REC DATA FIN", "")
        For Each nome In {"REC DATA 1 FIN", "REC DATA 2 FIN", "REC DATA 3 FIN", "REC DATA 4 FIN"}
            ' Four receivables of 10, each dated today and linked to the same appointment.
            TestDb.Query("insert into contas_receber (nomeconta, pagamento, valor, data, dtlancamento, dtrecebimento, centrodecusto, idagenda) values (@p0, 'DINHEIRO', 10, @p1, @p1, @p1, 'RECEITA FIN', @p2)", nome, Date.Today, ag)
        Next
        Dim f = Abre("CONTASARECEBERToolStripMenuItem", "contas_receber")
        Dim grade = Find(Of DataGridView)(f, "gridcontas")
        ' Selects the two rows, the one with its receipt date emptied in the grid first, so it is written last.
        Dim seleciona = Sub(comData As String, semData As String)
                            Dispara(f, "Button1_Click")
                            grade.ClearSelection()
                            For Each nome In {semData, comData}
                                Dim r = grade.Rows.Cast(Of DataGridViewRow)().First(Function(x) CStr(x.Cells(1).Value) = nome)
                                If nome = semData Then r.Cells("dtrecebimento").Value = DBNull.Value
                                r.Selected = True
                            Next
                        End Sub
        ' True when exactly one billing row of the receivable, in its own batch, has a forecast
        ' date other than today. This shows the row with the emptied date did not take the other
        ' row's date (today).
        Dim semOutraData = Function(nome As String) TestDb.Query("select f.dataprevi from faturamento f join contas_receber c on c.idcontas = f.idcontas where c.nomeconta = @p0 and c.lote = f.numlote and f.dataprevi <> @p1", nome, Date.Today).Rows.Count = 1
        seleciona("REC DATA 1 FIN", "REC DATA 2 FIN")
        Dialogs.AnswerYes(Sub() Dispara(f, "Button2_Click"))
        Assert.True(semOutraData("REC DATA 2 FIN"))
        Dim lote = TestDb.Query("select lote from contas_receber where nomeconta = 'REC DATA 1 FIN'").Rows(0)(0).ToString()

        seleciona("REC DATA 3 FIN", "REC DATA 4 FIN")
        ' Button8 sends the second pair to an existing batch after a Yes. That batch is then
        ' chosen in the open-batches window by ticking the row of the first pair's batch.
        Dialogs.AnswerYes(Sub() Dispara(f, "Button8_Click"))
        Dim l = Padrao(Of salao.lotesabertos)()
        Find(Of Button)(l, "Button1").PerformClick()
        Dim lotes = Find(Of DataGridView)(l, "gradelote")
        Dispara(l, "gradelote_CellClick", New DataGridViewCellEventArgs(lotes.Columns("Checkbox").Index, lotes.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(2).Value) = lote).Index))
        Assert.True(semOutraData("REC DATA 4 FIN"))
    End Sub

    <Fact>
    Public Sub WithdrawalsReport_OfAProfessional_ListsAndTotalsThePeriod_AndPrints()
        Inicia()
        TestDb.Query("insert into profissional (nome, ferias) values ('PROFISSIONAL RET FIN', 'N')")
        Dim pro = TestDb.Query("select max(idfuncionario) from profissional").Rows(0)(0)
        ' Two withdrawals: one today of 2 × 10 = 20, and one a year ago of 10 that lies outside
        ' the period.
        TestDb.Query("insert into retiradafuncionario (data, idfuncionario, nomefun, idproduto, produto, preco, qtd, total) values (@p0, @p1, 'PROFISSIONAL RET FIN', 1, 'SHAMPOO', 10, 2, 20)", Date.Today, pro)
        TestDb.Query("insert into retiradafuncionario (data, idfuncionario, nomefun, idproduto, produto, preco, qtd, total) values (@p0, @p1, 'PROFISSIONAL RET FIN', 1, 'SHAMPOO', 10, 1, 10)", Date.Today.AddYears(-1), pro)
        Dim f = Abre("ToolStripMenuItem22", "ConsultaRetirada")
        ' Without a professional, the search is refused with the message below.
        Find(Of ComboBox)(f, "cbopro").Text = ""
        Find(Of Button)(f, "btnpes").PerformClick()
        Assert.Contains("Você deve escolher um Profissional", Dialogs.Texts)
        Find(Of ComboBox)(f, "cbopro").Text = "PROFISSIONAL RET FIN"
        ' The period from yesterday to today takes only today's withdrawal: one row totalling "R$
        ' 20,00", and a one-row report.
        Find(Of DateTimePicker)(f, "dataini").Value = Date.Today.AddDays(-1)
        Find(Of DateTimePicker)(f, "Datafim").Value = Date.Today
        Find(Of Button)(f, "btnpes").PerformClick()
        Assert.Equal(1, Find(Of DataGridView)(f, "grdcomi").Rows.Count)
        Assert.Equal(Format(20, "R$ 0.00"), Find(Of Label)(f, "valor").Text)
        Find(Of Button)(f, "Button1").PerformClick()
        Assert.Equal(1, Relatorio())
    End Sub

    <Fact>
    Public Sub ClientsReport_General_ServicesDone_AndBirthdaysOfTheMonth()
        Inicia()
        ' One client has a birthday this month and one six months later, which always falls in
        ' another month.
        TestDb.Query("insert into clientes (nome, nascimento) values ('CLIENTE ANIV FIN', @p0)", New Date(1990, Date.Today.Month, 1))
        TestDb.Query("insert into clientes (nome, nascimento) values ('CLIENTE OUTRO FIN', @p0)", New Date(1990, Date.Today.Month, 1).AddMonths(6))
        Atendimento("PROFISSIONAL CLI FIN", "PARTICULAR")
        Dim f = Abre("ToolStripMenuItem19", "Rel_Clientes")
        Find(Of RadioButton)(f, "semfiltro").Checked = True
        ' The unfiltered search lists every client in the table, and its report has the same
        ' count.
        Find(Of Button)(f, "Button1").PerformClick()
        Dim grade = Find(Of DataGridView)(f, "DgdGrade")
        Dim clientes = CInt(TestDb.Query("select count(*) from clientes").Rows(0)(0))
        Assert.Equal(clientes, grade.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
        Find(Of Button)(f, "Button2").PerformClick()
        Assert.Equal(clientes, Relatorio())

        ' The services search lists services done, including the one that Atendimento made.
        Find(Of RadioButton)(f, "servico").Checked = True
        Find(Of Button)(f, "Button1").PerformClick()
        Assert.Contains(grade.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells("Servico").Value) = "SERVICO FIN")
        ' The window is closed so the next Abre finds the one that the birthdays panel opens.
        f.Close()

        ' The birthdays panel of the main window opens the report on this month's birthdays.
        f = Abre("PictureBox17", "Rel_Clientes")
        Dim nomes = Find(Of DataGridView)(f, "DgdGrade").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("Nome").Value)).ToList()
        Assert.Contains("CLIENTE ANIV FIN", nomes)
        Assert.DoesNotContain("CLIENTE OUTRO FIN", nomes)
    End Sub

    <Fact>
    Public Sub Evaluation_OfAProfessional_GivesEachQuestionsShareOfTheTopMark()
        Inicia()
        TestDb.Query("insert into profissional (nome, ferias) values ('PROFISSIONAL AVAL FIN', 'N')")
        Dim pro = TestDb.Query("select max(idfuncionario) from profissional").Rows(0)(0)
        ' Two evaluations with marks (5, 4, 3, 5) and (5, 4, 5, 5).
        TestDb.Query("insert into agenda (idfuncionario, nome, data1, p1, p2, p3, p4) values (@p0, 'CLIENTE AVAL FIN', @p1, 5, 4, 3, 5)", pro, Date.Today)
        TestDb.Query("insert into agenda (idfuncionario, nome, data1, p1, p2, p3, p4) values (@p0, 'CLIENTE AVAL FIN', @p1, 5, 4, 5, 5)", pro, Date.Today)
        Dim f = Abre("AVALIAÇÔESToolStripMenuItem", "avaliacao")
        Find(Of ComboBox)(f, "comboboxpro").Text = "PROFISSIONAL AVAL FIN"
        Find(Of DateTimePicker)(f, "dtini").Value = Date.Today
        Find(Of DateTimePicker)(f, "dtfin").Value = Date.Today
        Find(Of Button)(f, "Button1").PerformClick()
        Dim grade = Find(Of DataGridView)(f, "gradeavalia")
        ' Each question's mean over the top mark of 5, as a percentage. For p3, (3 + 5) / 2 = 4
        ' and 4 / 5 = 80 %; the full result is 100, 80, 80, 100.
        Assert.Equal({100, 80, 80, 100}, grade.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CInt(r.Cells("%").Value)).ToArray())
        Find(Of Button)(f, "Button2").PerformClick()
        Assert.Equal(4, Relatorio())
    End Sub

    <Fact>
    Public Sub Settings_AnFtpPasswordAfterTheDatabasePassword_LeavesTheConnectionWorking()
        Inicia()
        Dim ini = "C:\OS Admin\config.ini"
        ' The original text is kept so Finally restores the file even when an assertion fails.
        Dim original = File.ReadAllText(ini)
        Try
            ' An ftp password line is appended after the existing settings. Clsbanco must read it
            ' and still run a query over its connection.
            File.WriteAllText(ini, original & "senhaftp=ftpfin" & vbLf)
            Dim banco As New salao.Clsbanco
            Assert.Equal("ftpfin", banco.senhaftp)
            Assert.Equal(1, banco.Consulta("select 1").Rows.Count)
        Finally
            File.WriteAllText(ini, original)
        End Try
    End Sub

    <Fact>
    Public Sub TipWithdrawal_WithCents_IsStoredWithItsCents()
        Inicia()
        TestDb.Query("insert into profissional (nome, ferias) values ('PROF CAIXINHA FIN', 'N')")
        ' Gives the professional a 20.00 tip balance to withdraw from.
        TestDb.Query("insert into caixinha (acrescimo, desconto, nomeprofissional, data) values (20, 0, 'PROF CAIXINHA FIN', curdate())")
        Dim c = Padrao(Of salao.formcaixinha)()
        c.Show()
        Find(Of ComboBox)(c, "cbopro2").Text = "PROF CAIXINHA FIN"
        ' "5,50" under pt-BR is 5.5, which must be stored with its cents as the desconto.
        Find(Of TextBox)(c, "txtcaix").Text = "5,50"
        Find(Of Button)(c, "Button3").PerformClick()
        Assert.Equal(5.5D, CDec(TestDb.Query("select sum(desconto) from caixinha where nomeprofissional = 'PROF CAIXINHA FIN'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Bill_DueInFourDays_IsCountedAsLater_NotAsDueSoon()
        Inicia()
        Dim f = Padrao(Of salao.Contas)()
        f.Show()
        Mostra(Find(Of DateTimePicker)(f, "data"))
        ' Due four days ahead, one day past the due-soon window.
        Find(Of DateTimePicker)(f, "data").Value = Date.Today.AddDays(4)
        Find(Of TextBox)(f, "txtconta").Text = "AGUA FIN"
        Find(Of TextBox)(f, "txtvalor").Text = "30,00"
        Find(Of ComboBox)(f, "cbopag").Text = "DINHEIRO"
        Find(Of ComboBox)(f, "cbcentrodecusto").Text = "CUSTO FIN"
        Find(Of ComboBox)(f, "cbfornecedor").Text = "FORNECEDOR FIN"
        Dispara(f, "Button3_Click")
        ' Searching only that day lists just this bill among the ones due.
        Find(Of DateTimePicker)(f, "dataini").Value = Date.Today.AddDays(4)
        Find(Of DateTimePicker)(f, "Datafim").Value = Date.Today.AddDays(4)
        Dispara(f, "Button1_Click")
        ' The labels are read before the bill is deleted, and the delete runs before the
        ' assertions. The row is therefore removed even when an assertion fails, and cannot shift
        ' later tests' counts.
        Dim acima = Find(Of Label)(f, "lbacima").Text, menor3 = Find(Of Label)(f, "lbmenor3").Text
        TestDb.Query("delete from contaspag where nomeconta = 'AGUA FIN'")
        Assert.Equal("1", acima)
        Assert.Equal("0", menor3)
    End Sub
End Class
