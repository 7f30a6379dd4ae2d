''' <summary>
''' Packages, quotes and loyalty: the bridal-day quote with its PDF and e-mail, the movement of
''' finished appointments with its report, and the loyalty club parameters, driven through the
''' program's own forms on the test database.
''' </summary>
Public Class PackagesTests

    Private Shared Function Find(Of T As Class)(f As Control, name As String) As T
        Dim found = f.Controls.Find(name, True)
        Return If(found.Length > 0, TryCast(found(0), T), Nothing)
    End Function

    ''' <summary>
    ''' Opens a form's default instance, the one the menus show and the program's other classes
    ''' read, with Form1's tables loaded as at start-up.
    ''' </summary>
    Private Shared Function Open(Of T As Form)() As T
        TestDb.Prepare()
        Dim main As New salao.Form1()
        main.carregavarprofissional()
        main.carregavarcliente()
        main.carregavarservico()
        main.carrega_cidade_estados()
        main.carregaoperadora()
        main.chamaempresa()
        salao.Form1.tablogo = TestDb.Query("select imagem from logo")
        Dim forms = GetType(salao.Form1).Assembly.GetType("salao.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        Dim f = CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
        Dialogs.Watch()
        f.Show()
        Dialogs.Pump(200)
        Return f
    End Function

    ''' <summary>
    ''' A client and a bridal-day service on file; the quote screen with that client chosen, the
    ''' service ticked in its list, and GERAR ORÇAMENTO pressed.
    ''' </summary>
    Private Shared Function SaveQuote(cliente As String) As salao.pacoteservico
        TestDb.Prepare()
        TestDb.Query("insert into clientes (nome, email) values (@p0, 'noiva@localhost')", cliente)
        TestDb.Query("insert into produtos (codigo, nome, preco, sessao, pacote, gift, ativo, qtdatu) select '02', 'PENTEADO NOIVA', 150, 'False', 'False', 'False', 'True', 0 from dual where not exists (select 1 from produtos where nome = 'PENTEADO NOIVA')")
        Dim f = Open(Of salao.pacoteservico)()
        Find(Of TextBox)(f, "txtidcliente").Text = TestDb.Query("select max(id) from clientes where nome = @p0", cliente).Rows(0)(0).ToString
        Find(Of Label)(f, "lblcliente").Text = cliente
        Dim lista = Find(Of CheckedListBox)(f, "CheckedListBox1")
        Dim i = lista.Items.IndexOf("PENTEADO NOIVA")
        lista.SetItemChecked(i, True)
        lista.SelectedIndex = i
        Assert.Equal(1, Find(Of DataGridView)(f, "dgdgrade").Rows.Count)
        Assert.Equal(Format(150D, "R$ ##,##0.00"), Find(Of Label)(f, "total").Text)
        Find(Of Button)(f, "Button3").PerformClick()
        Dialogs.Pump(200)
        Return f
    End Function

    <Fact>
    Public Sub Quote_IsSavedWithTheTickedServiceAtItsPrice_AndListedForApproval()
        Dim f = SaveQuote("Noiva Pacotes Um")
        Assert.Contains("Orçamento gerado com sucesso.", Dialogs.Texts)
        Dim pacote = TestDb.Query("select idpacotedn, preco from pacotedn where nomecliente = @p0", "Noiva Pacotes Um")
        Assert.Equal(1, pacote.Rows.Count)
        Assert.Equal(150D, CDec(pacote.Rows(0)(1)))
        Dim itens = TestDb.Query("select nomeservico, preco, qtd from servicospacotesdn where idpacotedn = @p0", pacote.Rows(0)(0))
        Assert.Equal(1, itens.Rows.Count)
        Assert.Equal("PENTEADO NOIVA", itens.Rows(0)(0))
        Assert.Equal(150D, CDec(itens.Rows(0)(1)))
        Assert.Equal(1, CInt(itens.Rows(0)(2)))
        Assert.Contains(Find(Of DataGridView)(f, "gridmarcados").Rows.Cast(Of DataGridViewRow)(), Function(r) r.Cells(3).Value.ToString = "Noiva Pacotes Um")
        f.Close()
    End Sub

    <Fact>
    Public Sub Quote_WithoutServices_IsRefused()
        TestDb.Prepare()
        TestDb.Query("insert into clientes (nome) values ('Noiva Pacotes Dois')")
        Dim f = Open(Of salao.pacoteservico)()
        Find(Of TextBox)(f, "txtidcliente").Text = TestDb.Query("select max(id) from clientes where nome = 'Noiva Pacotes Dois'").Rows(0)(0).ToString
        Find(Of Label)(f, "lblcliente").Text = "Noiva Pacotes Dois"
        Find(Of Button)(f, "Button3").PerformClick()
        Dialogs.Pump(200)
        Assert.Contains("SELECIONE 1 OU MAIS SERVIÇOS PARA O ORÇAMENTO.", Dialogs.Texts)
        Assert.Equal(0, TestDb.Query("select count(*) from pacotedn where nomecliente = 'Noiva Pacotes Dois'").Rows(0)(0))
        f.Close()
    End Sub

    <Fact>
    Public Sub Quote_IsWrittenAsPdf_AndSentByEmailToTheClient()
        Dim f = SaveQuote("Noiva Pacotes Tres")
        Find(Of TabControl)(f, "TabControl1").SelectedTab = Find(Of TabPage)(f, "TabPage3")
        Dim grade = Find(Of DataGridView)(f, "gridmarcados")
        Dim linha = grade.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(3).Value.ToString = "Noiva Pacotes Tres")
        grade.CurrentCell = linha.Cells(3)
        Using servidor As New SmtpSink()
            ' A click on the row's PDF button opens the e-mail panel with the client's address.
            GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grade, {New DataGridViewCellEventArgs(9, linha.Index)})
            Assert.True(Find(Of GroupBox)(f, "paemail").Visible)
            Assert.Equal("noiva@localhost", Find(Of TextBox)(f, "email").Text)
            Find(Of Button)(f, "btenviaemail").PerformClick()
            Dialogs.Pump(300)
            Assert.Contains("Orçamento enviado para noiva@localhost.", Dialogs.Texts)
            Assert.True(File.Exists("orcamento-" & linha.Cells(0).Value.ToString & ".pdf"))
            Assert.Contains("noiva@localhost", servidor.Recipients)
            Assert.Contains("orcamento-" & linha.Cells(0).Value.ToString & ".pdf", servidor.Data)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub Movement_ListsFinishedAppointments_AndItsReportShowsThem()
        TestDb.Prepare()
        TestDb.Query("insert into profissional (nome, ferias) values ('PRO MOVIMENTO', 'N')")
        TestDb.Query("insert into clientes (nome, cidade) values ('Cliente Movimento', 'CIDADE')")
        TestDb.Query("insert into produtos (codigo, nome, preco, sessao, ativo) values ('02', 'CORTE MOVIMENTO', 60, 'False', 'True')")
        TestDb.Query("insert into agenda (idcliente, idfuncionario, nome, hora, data1, relacao_caixa, os, produto, operadora) " &
                     "select (select max(id) from clientes where nome = 'Cliente Movimento'), (select max(idfuncionario) from profissional where nome = 'PRO MOVIMENTO'), 'Cliente Movimento', '10:00', curdate(), 9901, '1', 'P', 'O'")
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, subtotal, finalizado, dn) " &
                     "select (select max(idagenda) from agenda where relacao_caixa = 9901), (select max(idproduto) from produtos where nome = 'CORTE MOVIMENTO'), 60, 1, 60, 'S', ''")
        TestDb.Query("insert into caixa (relacao_agenda, precototal, subtotal, desconto, tp, datacaixa) values (9901, 60, 60, 0, 'DINHEIRO', curdate())")
        TestDb.Query("insert into ordemservico (idagenda, barra) select max(idagenda), 'A' from agenda where relacao_caixa = 9901")
        Dim f = Open(Of salao.movimentofidelidade)()
        Find(Of Button)(f, "Button1").PerformClick()
        Dialogs.Pump(500)
        Dim grade = Find(Of DataGridView)(f, "grademovimento")
        Assert.Contains(grade.Rows.Cast(Of DataGridViewRow)(), Function(r) r.Cells(3).Value.ToString = "Cliente Movimento")

        f.tiporel = 5
        f.relatorioagenda_Click(f, EventArgs.Empty)
        Dialogs.Pump(200)
        Dim imp = Application.OpenForms.Cast(Of Form)().First(Function(x) x.Name = "frmimp")
        Dim relatorio = imp.Controls.Find("CrystalReportViewer1", True)(0).Controls.OfType(Of DataGridView)().First()
        Assert.Contains(relatorio.Rows.Cast(Of DataGridViewRow)(), Function(r) r.Cells.Cast(Of DataGridViewCell)().Any(Function(c) "Cliente Movimento".Equals(c.Value)))
        imp.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub PackageSessions_AreListed_WithWhatIsDoneAndWhatIsLeftToSchedule()
        TestDb.Prepare()
        TestDb.Query("insert into clientes (nome) values ('Cliente Sessoes')")
        TestDb.Query("insert into produtos (codigo, nome, preco, pacote, sessao, ativo) values ('02', 'PACOTE DRENAGEM', 300, 'True', 'False', 'True'), ('02', 'SESSAO DRENAGEM', 0, 'False', 'True', 'True')")
        TestDb.Query("insert into agenda (idcliente, nome, data1) select max(id), 'Cliente Sessoes', curdate() from clientes where nome = 'Cliente Sessoes'")
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, preco, quantidade, subtotal, finalizado) select (select max(idagenda) from agenda where nome = 'Cliente Sessoes'), idproduto, 300, 1, 300, 'S' from produtos where nome = 'PACOTE DRENAGEM'")
        ' One session booked and done, two still to book.
        TestDb.Query("insert into sessoes (id_sessao_produto, id_cliente, sessao_realizada, id_agenda, finalizado, ordenada, id_agenda_sessao) select p.idproduto, a.idcliente, r.feita, a.idagenda, 'False', r.feita, if(r.feita = 'True', a.idagenda, null) " &
                     "from produtos p, (select max(idagenda) idagenda, max(idcliente) idcliente from agenda where nome = 'Cliente Sessoes') a, (select 'True' feita union all select 'False' union all select 'False') r where p.nome = 'SESSAO DRENAGEM'")
        Dim f = Open(Of salao.frmpacotes)()
        Dim pacotes = Find(Of DataGridView)(f, "gradepacote")
        Dim linha = pacotes.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(0).Value.ToString = "Cliente Sessoes")
        Assert.Equal("PACOTE DRENAGEM", linha.Cells(1).Value.ToString)
        pacotes.CurrentCell = linha.Cells(0)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pacotes, {EventArgs.Empty})
        Assert.Equal(3, Find(Of DataGridView)(f, "gradesessoes").Rows.Count)
        Assert.Equal("SESSAO DRENAGEM", Find(Of Control)(f, "txtsessao").Text)
        Assert.Equal("3", Find(Of Control)(f, "txttot").Text)
        Assert.Equal("1", Find(Of Control)(f, "txtrealizadas").Text)
        Assert.Equal("2", Find(Of Control)(f, "dispagendamento").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub LoyaltyRedemptions_OfThePeriod_AreListed()
        TestDb.Prepare()
        TestDb.Query("insert into profissional (nome, ferias) values ('PRO FIDELIDADE', 'N')")
        TestDb.Query("insert into produtos (codigo, nome, preco, ativo) values ('02', 'MANICURE FIDELIDADE', 30, 'True')")
        TestDb.Query("insert into agenda (nome, idfuncionario, data1) select 'Cliente Fidelidade', max(idfuncionario), curdate() from profissional where nome = 'PRO FIDELIDADE'")
        TestDb.Query("insert into itens_pedidos (idagenda, idproduto, subtotal, finalizado) select (select max(idagenda) from agenda where nome = 'Cliente Fidelidade'), max(idproduto), 30, 'S' from produtos where nome = 'MANICURE FIDELIDADE'")
        TestDb.Query("insert into caixa (idagendamento, valor, tp, datacaixa) select max(idagenda), 30, 'Fidelidade', curdate() from agenda where nome = 'Cliente Fidelidade'")
        Dim f = Open(Of salao.consultafidelidade)()
        Find(Of RadioButton)(f, "geral").Checked = True
        Find(Of Button)(f, "Button1").PerformClick()
        Dialogs.Pump(200)
        Dim linha = Find(Of DataGridView)(f, "grademovimento").Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(1).Value.ToString = "Cliente Fidelidade")
        Assert.Equal("MANICURE FIDELIDADE", linha.Cells(2).Value.ToString)
        Assert.Equal("PRO FIDELIDADE", linha.Cells(3).Value.ToString)
        f.Close()
    End Sub

    <Fact>
    Public Sub LoyaltyParameters_AreSaved_AndARangeEndingBeforeItStartsIsRefused()
        Dim f = Open(Of salao.frmfidelis)()
        Find(Of TextBox)(f, "txtpontos").Text = "10"
        Find(Of TextBox)(f, "valor1").Text = "0"
        Find(Of TextBox)(f, "valor2").Text = "3"
        Find(Of TextBox)(f, "valor3").Text = "2"
        Find(Of TextBox)(f, "valor4").Text = "15"
        Find(Of TextBox)(f, "valor5").Text = "20"
        Find(Of Button)(f, "Button1").PerformClick()
        Dialogs.Pump(200)
        Assert.Contains("O valor final não pode ser menor ou igual que o inicial", Dialogs.Texts)
        Assert.Equal(0, TestDb.Query("select count(*) from paramfidelis where valor4 = 15").Rows(0)(0))

        Find(Of TextBox)(f, "valor3").Text = "10"
        Find(Of Button)(f, "Button1").PerformClick()
        Dialogs.Pump(200)
        Dim t = TestDb.Query("select valorpontos, valor1, valor2, valor3, valor4, valor5, valor6 from paramfidelis where valor4 = 15")
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal({10, 0, 3, 10, 15, 20, 21}, t.Rows(0).ItemArray.Select(Function(v) CInt(v)).ToArray())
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
    Public ReadOnly Recipients As New List(Of String)
    Public Data As String = ""
    Private ReadOnly listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 2526)

    Public Sub New()
        listener.Start()
        Dim worker As New Threading.Thread(AddressOf Serve)
        worker.IsBackground = True
        worker.Start()
    End Sub

    Private Sub Serve()
        Try
            Using client = listener.AcceptTcpClient(), stream = client.GetStream(),
                  reader As New StreamReader(stream), writer As New StreamWriter(stream)
                writer.AutoFlush = True
                writer.NewLine = vbCrLf
                writer.WriteLine("220 localhost")
                Do
                    Dim line = reader.ReadLine()
                    If line Is Nothing Then Exit Do
                    Dim verb = line.ToUpper()
                    If verb.StartsWith("RCPT TO:") Then Recipients.Add(line.Substring(8).Trim("<"c, ">"c, " "c))
                    If verb.StartsWith("DATA") Then
                        writer.WriteLine("354 go on")
                        Dim text As New Text.StringBuilder()
                        Do
                            line = reader.ReadLine()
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
        listener.Stop()
    End Sub
End Class
