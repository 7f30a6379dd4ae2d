''' <summary>
''' Finance and reports: payables (Contas), receivables (contas_receber), cash flow, commissions
''' (com), billing (faturados) and card receivables (frmcartaos), driven through the program's own
''' forms and handlers on the test database, as the menus open them.
''' </summary>
Public Class FinanceTests
    Implements IDisposable

    Private Shared Function Find(Of T As Class)(f As Form, name As String) As T
        Return TryCast(f.Controls.Find(name, True).FirstOrDefault(), T)
    End Function

    ''' <summary>The form's default instance, the one the program's menus open.</summary>
    Private Shared Function Padrao(Of T As Form)() As T
        Dim forms = GetType(salao.Form1).Assembly.GetType("salao.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
    End Function

    ''' <summary>Runs one of the form's event handlers, as its control does.</summary>
    Private Shared Sub Dispara(f As Form, handler As String, Optional e As EventArgs = Nothing)
        Try
            f.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(f, {f, If(e, EventArgs.Empty)})
        Catch ex As Reflection.TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    ''' <summary>Shows the tab page that holds a control, as the user does before typing into it.</summary>
    Private Shared Sub Mostra(c As Control)
        Dim p = c
        Do While p IsNot Nothing
            If TypeOf p Is TabPage Then CType(p.Parent, TabControl).SelectedTab = CType(p, TabPage)
            p = p.Parent
        Loop
        Dim h = c.Handle
    End Sub

    ''' <summary>Loads Form1's shared tables as at start-up, for a user with the finance permission.</summary>
    Private Shared Sub Inicia()
        TestDb.Prepare()
        Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("pt-BR")
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        If TestDb.Query("select * from centrodereceita where nomecentro = 'RECEITA FIN'").Rows.Count = 0 Then
            TestDb.Query("insert into centrodereceita (nomecentro) values ('RECEITA FIN')")
            TestDb.Query("insert into centrodecustoestoque (nomecentro) values ('CUSTO FIN')")
            TestDb.Query("insert into fornecedores (nomefantasia) values ('FORNECEDOR FIN')")
        End If
        salao.Form1.tablogo = TestDb.Query("select imagem from logo")
        salao.Form1.permifinanceiro = "1"
        salao.Form1.centrodereceitatab = TestDb.Query("select * from centrodereceita order by nomecentro")
        salao.Form1.centrodecustos = TestDb.Query("select * from centrodecustoestoque order by nomecentro")
        salao.Form1.operadoras = TestDb.Query("select * from operadora order by nome")
        Dialogs.Watch()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Name <> "Form1" AndAlso Not x.IsDisposed).ToList()
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub Bill_IsAdded_ListedByDueDate_AndPaidIntoTheCashFlow()
        Inicia()
        Dim f = Padrao(Of salao.Contas)()
        f.Show()
        Mostra(Find(Of DateTimePicker)(f, "data"))
        Find(Of TextBox)(f, "txtconta").Text = "LUZ FIN"
        Find(Of TextBox)(f, "txtvalor").Text = "120,50"
        Find(Of ComboBox)(f, "cbopag").Text = "DINHEIRO"
        Find(Of ComboBox)(f, "cbcentrodecusto").Text = "CUSTO FIN"
        Find(Of ComboBox)(f, "cbfornecedor").Text = "FORNECEDOR FIN"
        Dispara(f, "Button3_Click")
        Dim conta = TestDb.Query("select idcontas, valor, pago from contaspag where nomeconta = 'LUZ FIN'")
        Assert.Equal(120.5D, CDec(conta.Rows(0)("valor")))
        Assert.Equal("False", conta.Rows(0)("pago"))

        Dispara(f, "Button1_Click")
        Dim grade = Find(Of DataGridView)(f, "gridcontas")
        Dim linha = grade.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = "LUZ FIN").Index
        Dispara(f, "gridcontas_CellContentClick", New DataGridViewCellEventArgs(14, linha))
        Assert.Equal("True", TestDb.Query("select pago from contaspag where idcontas = @p0", conta.Rows(0)("idcontas")).Rows(0)(0))
        Assert.Equal(120.5D, CDec(TestDb.Query("select debito from fluxo_caixa where origem = 'contasapagar' and id = @p0", conta.Rows(0)("idcontas")).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Receivable_IsAdded_Listed_AndReceivedIntoTheCashFlow_ButRefusedWithoutAName()
        Inicia()
        Dim f = Padrao(Of salao.contas_receber)()
        f.Show()
        Mostra(Find(Of DateTimePicker)(f, "data"))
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
        Assert.NotEqual("0", Find(Of Label)(f, "lbmenor3").Text)

        Dispara(f, "gridcontas_CellContentClick", New DataGridViewCellEventArgs(24, linha))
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
        Assert.Equal("30", TestDb.Query("select dias from recorrentereceita where idcontas = @p0", id).Rows(0)(0).ToString())
        Assert.Equal(contas, TestDb.Query("select count(*) from contaspag").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub CashFlow_OpensOnTheCurrentMonth_WithItsCreditsAndDebits()
        Inicia()
        TestDb.Query("insert into fluxo_caixa (data, descri, debito, credito, origem) values (@p0, 'FLUXO FIN', 0, 75.25, 'teste')", Date.Today)
        Dim f = Padrao(Of salao.fluxo_de_caixa)()
        f.Show()
        Dim grade = Find(Of DataGridView)(f, "gridfluxo")
        Assert.Contains(grade.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells(2).Value) = "FLUXO FIN")
        Assert.NotEqual(Format(0, "R$ 0.00"), Find(Of Label)(f, "lbcredito").Text)
        Dispara(f, "Button2_Click")
        Dim viewer As Object = Find(Of Control)(Padrao(Of salao.frmimp)(), "CrystalReportViewer1")
        Assert.IsType(Of salao.fluxo_caixa)(viewer.ReportSource)
    End Sub

    ''' <summary>A finished 50.00 service of a professional whose rate for it is 40 %.</summary>
    Private Shared Function Atendimento(profissional As String, operadora As String) As Integer
        TestDb.Query("insert into profissional (nome, ferias) values (@p0, 'N')", profissional)
        Dim pro = TestDb.Query("select max(idfuncionario) from profissional").Rows(0)(0)
        TestDb.Query("insert into produtos (nome, codigo) values ('SERVICO FIN', '02')")
        Dim prod = TestDb.Query("select max(idproduto) from produtos").Rows(0)(0)
        TestDb.Query("insert into especialidades (idproduto, idprofissional, especialidades, comissao) values (@p0, @p1, 'SERVICO FIN', 40)", prod, pro)
        TestDb.Query("insert into clientes (nome) values ('CLIENTE FIN')")
        Dim cli = TestDb.Query("select max(id) from clientes").Rows(0)(0)
        TestDb.Query("insert into agenda (idcliente, idfuncionario, nome, hora, data1, os, operadora) values (@p0, @p1, 'CLIENTE FIN', '10:00', @p2, @p3, @p4)", cli, pro, Date.Today, profissional, operadora)
        Dim ag As Integer = CInt(TestDb.Query("select max(idagenda) from agenda").Rows(0)(0))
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
        f.Abrir()
        Find(Of ComboBox)(f, "cboprofissional").Text = "PROFISSIONAL COM FIN"
        Dispara(f, "Button1_Click")
        Assert.Equal(1, Find(Of DataGridView)(f, "gradecomissao").Rows.Count)
        Assert.Equal(Format(20, "R$ 0.00"), Find(Of Label)(f, "lbtotal").Text)
    End Sub

    <Fact>
    Public Sub Billing_ListsTheInvoicedBatch_AndTheForecastOfAClient()
        TestDb.Query("insert into operadora (nome) values ('OPERADORA FIN')")
        Dim ag = Atendimento("PROFISSIONAL FAT FIN", "OPERADORA FIN")
        TestDb.Query("insert into faturamento (datafatu, dataprevi, valor, cliente, faturec, idagenda, numlote, recebido, desconto, centrodecusto, corlote) values (@p0, @p0, 50, 'OPERADORA FIN', 'S', @p1, 901, 'N', 0, 'RECEITA FIN', '255,1,2,3')", Date.Today, ag)
        TestDb.Query("insert into faturamento (datafatu, dataprevi, valor, cliente, faturec, idagenda, numlote, recebido, desconto) values (@p0, @p0, 30, 'OPERADORA FIN', 'N', @p1, 902, 'N', 0)", Date.Today, ag)
        Inicia()
        Dim f = Padrao(Of salao.faturados)()
        f.Show()
        Find(Of ComboBox)(f, "cboperadoras").Text = "OPERADORA FIN"
        Find(Of RadioButton)(f, "r2").Checked = True
        Dispara(f, "Button1_Click")
        Assert.Equal(1, Find(Of DataGridView)(f, "gradeos").Rows.Count)
        Assert.Equal(Format(50, "R$ 0.00"), Find(Of Label)(f, "txtvalor").Text)

        ' The forecast by period joins the professional too, whose table also has a centrodecusto.
        Find(Of RadioButton)(f, "r1").Checked = True
        Dialogs.Texts.Clear()
        Dispara(f, "Button10_Click")
        Assert.Empty(Dialogs.Texts)
        Assert.Equal(1, Find(Of DataGridView)(f, "gradeos").Rows.Count)
    End Sub

    <Fact>
    Public Sub CardReceivables_AreListedByDueDate()
        Inicia()
        TestDb.Query("insert into cartoespag (idagenda, nomecliente, idcliente, data, bandeira, valor, datacompra, numparcelas) values (0, 'CARTAO FIN', 0, @p0, 'VISA', 33, @p0, '1')", Date.Today)
        Dim f = Padrao(Of salao.frmcartaos)()
        f.Show()
        Find(Of ComboBox)(f, "cbocartao").Text = "Todos"
        Dispara(f, "btnpes_Click")
        Assert.Contains(Find(Of DataGridView)(f, "grdbalanco").Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells(2).Value) = "CARTAO FIN")
    End Sub
End Class
