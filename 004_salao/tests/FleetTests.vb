''' <summary>
''' Fleet, vehicle checklists, map settings, QR codes and the time clock, driven through the
''' program's own forms on the test database, as a user fills them in.
''' </summary>
Public Class FleetTests

    ''' <summary>
    ''' Returns the main window, logging in first only when no Form1 is open yet. The first call
    ''' resets the test database, shows the login form, fills user and password and clicks the login
    ''' picture; later calls find Form1 already open and return it at once. So the reset here runs
    ''' only once while the main window stays open, and tests that need fresh data call
    ''' TestDb.Prepare themselves.
    ''' </summary>
    Private Shared Function Main() As salao.Form1
        Dim f1 = Application.OpenForms.OfType(Of salao.Form1)().FirstOrDefault()
        If f1 IsNot Nothing Then Return f1
        TestDb.Prepare()
        Dialogs.Watch()
        Dim f2 As New salao.Form2()
        f2.Show()
        Dialogs.Pump(100)
        ' The login screen is filled as a user types it: the name box and the password box are
        ' both set to "admin" before the click.
        Find(Of TextBox)(f2, "txtnome").Text = "admin"
        Find(Of TextBox)(f2, "txtsenha").Text = "admin"
        Dim pic = Find(Of PictureBox)(f2, "picaviso")
        ' PictureBox has no PerformClick, so its protected OnClick is called through reflection
        ' with NonPublic and Instance flags; this raises the same Click event a mouse click on the
        ' picture does.
        pic.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pic, {EventArgs.Empty})
        Dialogs.Pump(500)
        ' First, not FirstOrDefault: if the login did not open the main window, this throws and
        ' the test fails here instead of later on a Nothing form.
        Return Application.OpenForms.OfType(Of salao.Form1)().First()
    End Function

    ''' <summary>
    ''' Searches a menu depth first for an item with the given Name, descending into every drop-down
    ''' item's own items. It returns the first match in menu order and Nothing when no item at any
    ''' depth has that name.
    ''' </summary>
    Private Shared Function MenuItem(items As ToolStripItemCollection, name As String) As ToolStripItem
        For Each item In items.OfType(Of ToolStripItem)()
            If item.Name = name Then Return item
            If TypeOf item Is ToolStripDropDownItem Then
                Dim found = MenuItem(CType(item, ToolStripDropDownItem).DropDownItems, name)
                If found IsNot Nothing Then Return found
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>Opens a screen from the main window as a user does: its button or menu item.</summary>
    Private Shared Function Open(item As String, form As String) As Form
        ' Opens the screen through the main window: a button with that name is clicked if there is
        ' one, otherwise every menu strip is searched for a menu item of that name.
        Dim f1 = Main()
        Dialogs.Watch()
        Dim b = Find(Of Button)(f1, item)
        If b IsNot Nothing Then
            b.PerformClick()
        Else
            For Each strip In AllControls(f1).OfType(Of MenuStrip)()
                Dim m = MenuItem(strip.Items, item)
                ' Each menu strip is searched, so a name found in two strips is clicked in both;
                ' when no button or item matches, nothing is clicked and the lookup below throws.
                If m IsNot Nothing Then m.PerformClick()
            Next
        End If
        Dialogs.Pump(200)
        ' The opened screen is found by its form Name among all open forms; First throws when the
        ' click opened nothing with that name.
        Return Application.OpenForms.Cast(Of Form)().First(Function(f) f.Name = form)
    End Function

    ''' <summary>
    ''' Counts the rows in the first grid of the open print window and closes that window. Closing
    ''' it matters: the next print opens a new frmimp, and without the close this lookup could find
    ''' the older one and count its rows instead.
    ''' </summary>
    Private Shared Function ReportRows() As Integer
        Dim imp = Application.OpenForms.Cast(Of Form)().First(Function(f) f.Name = "frmimp")
        Dim grid = AllControls(imp).OfType(Of DataGridView)().First()
        Dim n = grid.Rows.Count
        imp.Close()
        Return n
    End Function

    ''' <summary>
    ''' Resets the database and seeds one vehicle, one supplier and one driver. The fleet tests type
    ''' these names into combo boxes, so each must exist before the fleet screen opens.
    ''' </summary>
    Private Shared Sub Frota()
        TestDb.Prepare()
        TestDb.Query("insert into veiculos (veiculo, modelo, ano, renavan, chassi, documentacao, placa) values ('Carro Frota', 'Uno', '2010', '123', 'X', 'ok', 'AAA1234')")
        ' The same supplier serves as fuel station on the fuel tab and as workshop on the
        ' maintenance tab.
        TestDb.Query("insert into fornecedores (nomefantasia) values ('Posto Frota')")
        TestDb.Query("insert into condutores (idfuncionario, nome, habilitacao, categoria, vencimento) values (0, 'Condutor Frota', '999', 'B', '2030-01-01')")
    End Sub

    <Fact>
    Public Sub Fleet_FuelFineAndMaintenance_AreSavedPerVehicle_AndTheFuelReportShowsThem()
        Frota()
        ' Button9 of the main window opens the fleet screen. As this test uses it, tab 0 holds
        ' maintenance, tab 1 fuel and tab 2 fines, and the toolbar items act on whichever tab is
        ' selected.
        Dim f = Open("Button9", "abastece")
        Dim tabs = Find(Of TabControl)(f, "TabControl1")
        tabs.SelectedIndex = 1
        Find(Of ComboBox)(f, "cbveiculosz").Text = "Carro Frota"
        Find(Of ComboBox)(f, "cbpostoz").Text = "Posto Frota"
        Find(Of ComboBox)(f, "cbcombz").Text = "DIESEL"
        ' The figures agree: a price of 5 times 20 litres is the 100 spent.
        Find(Of TextBox)(f, "precoz").Text = "5"
        Find(Of TextBox)(f, "gastoz").Text = "100"
        Find(Of TextBox)(f, "litrosz").Text = "20"
        Find(Of TextBox)(f, "hodometroz").Text = "1000"
        ' ToolStripMenuItem3 is the save used on every tab; ToolStripMenuItem5 is New and
        ' ToolStripMenuItem2 opens the current tab's search.
        Find(Of ToolStripMenuItem)(f, "ToolStripMenuItem3").PerformClick()
        Dialogs.Pump(100)
        ' Columns come back in the order asked: index 1 is the fuel type and index 2 the amount
        ' spent.
        Dim t = TestDb.Query("select posto, tpcomb, gasto, litros from abastecimento where veiculo = 'Carro Frota'")
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal("DIESEL", t.Rows(0)(1).ToString)
        ' CDec turns whatever numeric type the database returns into Decimal, so the comparison
        ' with 100D does not depend on the column's type.
        Assert.Equal(100D, CDec(t.Rows(0)(2)))
        ' A second fill-up after New is a new row, not an edit of the first; New asks for the
        ' station again.
        Find(Of ToolStripMenuItem)(f, "ToolStripMenuItem5").PerformClick()
        ' Only the vehicle is typed again after New; the station is left empty, which is what
        ' makes this save be refused.
        Find(Of ComboBox)(f, "cbveiculosz").Text = "Carro Frota"
        Find(Of ToolStripMenuItem)(f, "ToolStripMenuItem3").PerformClick()
        Dialogs.Pump(100)
        Assert.Contains("Selecione um fornecedor de combustível", Dialogs.Texts)
        ' Still one row: the refused save wrote nothing.
        Assert.Equal(1, TestDb.Query("select count(*) from abastecimento where veiculo = 'Carro Frota'").Rows(0)(0))
        Find(Of ComboBox)(f, "cbpostoz").Text = "Posto Frota"
        Find(Of ComboBox)(f, "cbcombz").Text = "ETANOL"
        Find(Of TextBox)(f, "precoz").Text = "4"
        Find(Of TextBox)(f, "gastoz").Text = "40"
        Find(Of ToolStripMenuItem)(f, "ToolStripMenuItem3").PerformClick()
        Dialogs.Pump(100)
        ' The second save, with the station filled in, adds a second row for the same vehicle.
        Assert.Equal(2, TestDb.Query("select count(*) from abastecimento where veiculo = 'Carro Frota'").Rows(0)(0))
        ' Opened again, the screen shows the last fill-up; saved with other litres, it keeps its
        ' station, fuel and vehicle, and the odometer's decimals.
        f.Close()
        f = Open("Button9", "abastece")
        tabs = Find(Of TabControl)(f, "TabControl1")
        tabs.SelectedIndex = 1
        Find(Of TextBox)(f, "litrosz").Text = "10"
        Find(Of TextBox)(f, "hodometroz").Text = "15655,5"
        Find(Of ToolStripMenuItem)(f, "ToolStripMenuItem3").PerformClick()
        Dialogs.Pump(100)
        Assert.Contains("Despesa de Combustível atualizada com sucesso", Dialogs.Texts)
        ' Ordering by id descending with limit 1 reads the newest row. The update keeps it newest
        ' because no row is inserted.
        Dim ultimo = TestDb.Query("select posto, tpcomb, veiculo, litros, hodometro from abastecimento order by idabastecimento desc limit 1").Rows(0)
        Assert.Equal({"Posto Frota", "ETANOL", "Carro Frota"}, {ultimo(0).ToString, ultimo(1).ToString, ultimo(2).ToString})
        Assert.Equal(10D, CDec(ultimo(3)))
        Assert.Equal(15655.5D, CDec(ultimo(4)))
        ' The fuel search lists today's fill-ups; a later search of days without any lists none.
        Find(Of ToolStripMenuItem)(f, "ToolStripMenuItem2").PerformClick()
        ' The fuel search opens already filled: both fill-ups of today are listed before its
        ' search button is pressed.
        Dim comb = Application.OpenForms.Cast(Of Form)().First(Function(x) x.Name = "pesquisacombustivel")
        Assert.Equal(2, Find(Of DataGridView)(comb, "grade").Rows.Count)
        Find(Of DateTimePicker)(comb, "dataini").Value = Date.Today.AddDays(-30)
        ' The window from 30 days ago to 6 days ago ends before today, when both fill-ups were
        ' saved, so the grid must empty.
        Find(Of DateTimePicker)(comb, "datafim").Value = Date.Today.AddDays(-6)
        Find(Of Button)(comb, "Button1").PerformClick()
        Assert.Equal(0, Find(Of DataGridView)(comb, "grade").Rows.Count)
        comb.Close()

        tabs.SelectedIndex = 2
        Find(Of ComboBox)(f, "cbveiculo2").Text = "Carro Frota"
        Find(Of TextBox)(f, "local").Text = "Avenida"
        Find(Of ComboBox)(f, "natureza").Text = "GRAVE"
        Find(Of TextBox)(f, "infracao").Text = "Velocidade"
        Find(Of ComboBox)(f, "cbcondutor").Text = "Condutor Frota"
        Find(Of TextBox)(f, "multagasto").Text = "195"
        ' The fine's own date is stored as its day, the due date as its vencimento.
        Find(Of DateTimePicker)(f, "datamulta").Value = Date.Today.AddDays(-5)
        Find(Of DateTimePicker)(f, "multavencimento").Value = Date.Today.AddDays(10)
        Find(Of ToolStripMenuItem)(f, "ToolStripMenuItem3").PerformClick()
        Dialogs.Pump(100)
        Dim idmulta = TestDb.Query("select idmulta, condutor, dia, vencimento from multas where veiculo = 'Carro Frota'")
        Assert.Equal("Condutor Frota", idmulta.Rows(0)(1).ToString)
        Assert.Equal(Date.Today.AddDays(-5), CDate(idmulta.Rows(0)(2)))
        Assert.Equal(Date.Today.AddDays(10), CDate(idmulta.Rows(0)(3)))
        Find(Of DateTimePicker)(f, "multavencimento").Value = Date.Today
        ' The fines search opens from the fines tab and brings the chosen fine back to it.
        Find(Of ToolStripMenuItem)(f, "ToolStripMenuItem2").PerformClick()
        Dialogs.Pump(200)
        Dim busca = Application.OpenForms.Cast(Of Form)().First(Function(x) x.Name = "pesquisamultas")
        ' The search starts on the fine's own day, 5 days ago.
        Find(Of DateTimePicker)(busca, "dataini").Value = Date.Today.AddDays(-5)
        Find(Of Button)(busca, "Button1").PerformClick()
        ' The grid is read once and checked after later searches, so those searches must refill
        ' this same grid rather than a new one.
        Dim grade = Find(Of DataGridView)(busca, "grade")
        ' A later search of days without fines lists none.
        Find(Of DateTimePicker)(busca, "dataini").Value = Date.Today.AddDays(-30)
        ' From 30 to 6 days ago ends one day before the fine's day, so nothing is listed.
        Find(Of DateTimePicker)(busca, "datafim").Value = Date.Today.AddDays(-6)
        Find(Of Button)(busca, "Button1").PerformClick()
        Assert.Equal(0, grade.Rows.Count)
        Find(Of DateTimePicker)(busca, "dataini").Value = Date.Today.AddDays(-5)
        Find(Of DateTimePicker)(busca, "datafim").Value = Date.Today
        Find(Of Button)(busca, "Button1").PerformClick()
        ' The current cell and the event arguments both point at column 1 of row 0, so a handler
        ' reading either one finds the same fine.
        grade.CurrentCell = grade.Rows(0).Cells(1)
        ' DataGridView has no public way to raise a cell double-click; its protected
        ' OnCellDoubleClick is invoked through reflection and raises CellDoubleClick with these
        ' arguments.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grade, {New DataGridViewCellEventArgs(1, 0)})
        Dialogs.Pump(100)
        Assert.Equal(idmulta.Rows(0)(0).ToString, Find(Of TextBox)(f, "TextBox7").Text)
        Assert.Equal("Avenida", Find(Of TextBox)(f, "local").Text)
        ' Saving the opened fine updates it, its amount too, its two dates as they were.
        Find(Of TextBox)(f, "local").Text = "Avenida B"
        ' Comma decimal again: "250,50" is expected back as 250.5.
        Find(Of TextBox)(f, "multagasto").Text = "250,50"
        Find(Of ToolStripMenuItem)(f, "ToolStripMenuItem3").PerformClick()
        Dialogs.Pump(100)
        Assert.Contains("Multa atualizada com sucesso", Dialogs.Texts)
        Dim multa = TestDb.Query("select local, dia, vencimento, gasto from multas where veiculo = 'Carro Frota'")
        Assert.Equal("Avenida B", multa.Rows(0)(0).ToString)
        Assert.Equal(250.5D, CDec(multa.Rows(0)(3)))
        Assert.Equal(Date.Today.AddDays(-5), CDate(multa.Rows(0)(1)))
        Assert.Equal(Date.Today.AddDays(10), CDate(multa.Rows(0)(2)))

        tabs.SelectedIndex = 0
        ' New clears the maintenance tab before its fields are typed.
        Find(Of ToolStripMenuItem)(f, "ToolStripMenuItem5").PerformClick()
        Find(Of ComboBox)(f, "cboficina").Text = "Posto Frota"
        Find(Of ComboBox)(f, "veiculo").Text = "Carro Frota"
        Find(Of TextBox)(f, "txtgasto").Text = "300"
        Find(Of TextBox)(f, "manutencao").Text = "Freios"
        Find(Of DateTimePicker)(f, "entrada").Value = Date.Today.AddDays(-7)
        Find(Of ToolStripMenuItem)(f, "ToolStripMenuItem3").PerformClick()
        Dialogs.Pump(100)
        Assert.Equal("Freios", TestDb.Query("select manutencao from manutencao where veiculo = 'Carro Frota'").Rows(0)(0).ToString)
        ' The maintenance search finds it by its day; a later search of days without any lists none.
        Find(Of ToolStripMenuItem)(f, "ToolStripMenuItem2").PerformClick()
        Dim manut = Application.OpenForms.Cast(Of Form)().First(Function(x) x.Name = "pesquisamanutencao")
        Find(Of DateTimePicker)(manut, "dataini").Value = Date.Today.AddDays(-7)
        Find(Of Button)(manut, "Button1").PerformClick()
        Assert.Equal(1, Find(Of DataGridView)(manut, "grade").Rows.Count)
        Find(Of DateTimePicker)(manut, "dataini").Value = Date.Today.AddDays(-30)
        Find(Of DateTimePicker)(manut, "datafim").Value = Date.Today.AddDays(-8)
        Find(Of Button)(manut, "Button1").PerformClick()
        Assert.Equal(0, Find(Of DataGridView)(manut, "grade").Rows.Count)
        manut.Close()

        tabs.SelectedIndex = 1
        ' With the reports menu open on the fuel tab, Button1 searches and Button3 prints, the
        ' date pickers left as they open; at least one printed row is expected.
        Find(Of ToolStripMenuItem)(f, "RELATÓRIOSToolStripMenuItem").PerformClick()
        Find(Of Button)(f, "Button1").PerformClick()
        Find(Of Button)(f, "Button3").PerformClick()
        Dialogs.Pump(100)
        Assert.True(ReportRows() >= 1)
        ' A later search of days without fill-ups totals none and prints none.
        Find(Of DateTimePicker)(f, "dataini").Value = Date.Today.AddDays(-30)
        Find(Of DateTimePicker)(f, "datafim").Value = Date.Today.AddDays(-20)
        Find(Of Button)(f, "Button1").PerformClick()
        ' The expected total is built with FormatNumber under the running culture, so it reads "R$
        ' 0,00" where comma is the decimal mark and "R$ 0.00" where point is.
        Assert.Equal("R$ " & FormatNumber(0, 2), Find(Of Label)(f, "txtvalor").Text)
        Find(Of Button)(f, "Button3").PerformClick()
        Dialogs.Pump(100)
        Assert.Equal(0, ReportRows())

        ' The fines and maintenance searches list them by their own panel's dates, the logo
        ' column hidden, each search as the first.
        tabs.SelectedIndex = 2
        Find(Of ToolStripMenuItem)(f, "RELATÓRIOSToolStripMenuItem").PerformClick()
        Find(Of DateTimePicker)(f, "dataini2").Value = Date.Today.AddDays(-5)
        ' The search runs twice: each pass must total the one fine, 250.5 after its update, and
        ' keep the imagem column at index 12 and hidden.
        For i = 1 To 2
            Find(Of Button)(f, "pesmulta").PerformClick()
            Assert.Equal("R$ " & FormatNumber(250.5, 2), Find(Of Label)(f, "labelmulta").Text)
            Assert.Equal(12, Find(Of DataGridView)(f, "grademulta").Columns("imagem").Index)
            Assert.False(Find(Of DataGridView)(f, "grademulta").Columns("imagem").Visible)
        Next
        ' A later search of days without fines totals none and prints none.
        Find(Of DateTimePicker)(f, "dataini2").Value = Date.Today.AddDays(-30)
        Find(Of DateTimePicker)(f, "datafin2").Value = Date.Today.AddDays(-20)
        Find(Of Button)(f, "pesmulta").PerformClick()
        Assert.Equal("R$ " & FormatNumber(0, 2), Find(Of Label)(f, "labelmulta").Text)
        ' impmulta prints the fines now listed, none, so the print window has no rows.
        Find(Of Button)(f, "impmulta").PerformClick()
        Dialogs.Pump(100)
        Assert.Equal(0, ReportRows())
        tabs.SelectedIndex = 0
        Find(Of ToolStripMenuItem)(f, "RELATÓRIOSToolStripMenuItem").PerformClick()
        ' DateTimePicker2 is the start (8 days ago) and DateTimePicker1 the end (6 days ago), so
        ' the range holds the entry day, 7 days ago.
        Find(Of DateTimePicker)(f, "DateTimePicker2").Value = Date.Today.AddDays(-8)
        Find(Of DateTimePicker)(f, "DateTimePicker1").Value = Date.Today.AddDays(-6)
        For i = 1 To 2
            ' Button7 searches maintenance; its grid keeps imagem at index 9 on both passes.
            Find(Of Button)(f, "Button7").PerformClick()
            Assert.Equal("Freios", Find(Of DataGridView)(f, "grademanutencao").Rows(0).Cells("manutencao").Value)
            Assert.Equal(9, Find(Of DataGridView)(f, "grademanutencao").Columns("imagem").Index)
            Assert.False(Find(Of DataGridView)(f, "grademanutencao").Columns("imagem").Visible)
        Next
        ' So does one of days without maintenance.
        Find(Of DateTimePicker)(f, "DateTimePicker2").Value = Date.Today.AddDays(-30)
        Find(Of DateTimePicker)(f, "DateTimePicker1").Value = Date.Today.AddDays(-20)
        Find(Of Button)(f, "Button7").PerformClick()
        Assert.Equal("R$ " & FormatNumber(0, 2), Find(Of Label)(f, "labelmanutencao").Text)
        ' Button4 prints the maintenance found, none after the empty search.
        Find(Of Button)(f, "Button4").PerformClick()
        Dialogs.Pump(100)
        Assert.Equal(0, ReportRows())
        f.Close()
    End Sub

    <Fact>
    Public Sub Fleet_FinesTab_ShowsAFineNotPaidYet()
        Frota()
        ' A fine dated today with a null payment; the fines tab is expected to show it when it
        ' opens.
        TestDb.Query("insert into multas (veiculo, dia, horario, local, natureza, infracao, condutor, vencimento, pagamento, gasto, placa) values ('Carro Frota', curdate(), '10:00', 'Rua Sem Pagamento', 'GRAVE', 'Velocidade', 'Condutor Frota', curdate(), null, 195, 'AAA1234')")
        Dim f = Open("Button9", "abastece")
        ' Selecting tab 2 is all it takes: the fields are read right after the switch, with no
        ' search.
        Find(Of TabControl)(f, "TabControl1").SelectedIndex = 2
        Assert.Equal("Rua Sem Pagamento", Find(Of TextBox)(f, "local").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Fleet_MaintenanceTab_ShowsAVehicleStillInTheShop()
        Frota()
        ' A maintenance row with entry but a null exit, for a vehicle not seeded by Frota.
        TestDb.Query("insert into manutencao (entrada, saida, dias, oficina, gasto, veiculo, manutencao, memorando) values ('2020-01-06', null, '', 'Posto Frota', 300, 'Carro Oficina', 'Ainda na oficina', '')")
        Dim f = Open("Button9", "abastece")
        Dim tabs = Find(Of TabControl)(f, "TabControl1")
        ' The screen opens on tab 0, so setting index 0 directly would change nothing; going to 2
        ' and back makes tab 0 be selected anew before its fields are read.
        tabs.SelectedIndex = 2
        tabs.SelectedIndex = 0
        Assert.Equal("Ainda na oficina", Find(Of TextBox)(f, "manutencao").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Vehicle_AndDriver_AreSaved_AndTheVehicleIsFoundBySearch()
        ' This test does not reset the database first; it works on what is there, and the lookups
        ' below find its rows by name and plate.
        Dim f = Open("VEÌCULOSDEFROTAToolStripMenuItem", "cadveiculos")
        Find(Of ToolStripMenuItem)(f, "NovoToolStripMenuItem").PerformClick()
        Find(Of TextBox)(f, "veiculo").Text = "Van Frota"
        Find(Of TextBox)(f, "modelo").Text = "Ducato"
        Find(Of TextBox)(f, "ano").Text = "2015"
        Find(Of TextBox)(f, "renavam").Text = "456"
        Find(Of TextBox)(f, "placa").Text = "BBB2222"
        Find(Of ToolStripMenuItem)(f, "SalvarToolStripMenuItem").PerformClick()
        Dialogs.Pump(100)
        ' Rows(0) throws when the save inserted nothing, failing the test here.
        Dim id = TestDb.Query("select idveiculo from veiculos where veiculo = 'Van Frota' and placa = 'BBB2222'").Rows(0)(0)

        Find(Of ToolStripMenuItem)(f, "PesquisarToolStripMenuItem").PerformClick()
        Dialogs.Pump(200)
        Dim busca = Application.OpenForms.Cast(Of Form)().First(Function(x) x.Name = "pesquisacarro")
        Dim grade = Find(Of DataGridView)(busca, "gradecarro")
        ' The row is found by the name in cell 1, not by position, since the grid may list other
        ' vehicles.
        Dim linha = grade.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(1).Value.ToString = "Van Frota")
        grade.CurrentCell = linha.Cells(1)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grade, {New DataGridViewCellEventArgs(1, linha.Index)})
        Dialogs.Pump(100)
        ' The double-click brings the vehicle back: its id and plate must match the saved row.
        Assert.Equal(id.ToString, Find(Of TextBox)(f, "idveiculo").Text)
        Assert.Equal("BBB2222", Find(Of TextBox)(f, "placa").Text)
        f.Close()

        ' The database is reset between the two halves, so the driver screen works on the seeded
        ' data only.
        Frota()
        Dim c = Open("CONDUTORESToolStripMenuItem", "cadcondutores")
        Find(Of ToolStripMenuItem)(c, "NovoToolStripMenuItem").PerformClick()
        Find(Of TextBox)(c, "nome").Text = "Motorista Novo"
        Find(Of TextBox)(c, "habilitacao").Text = "12345"
        Find(Of ComboBox)(c, "categoria").Text = "D"
        Find(Of ToolStripMenuItem)(c, "SalvarToolStripMenuItem").PerformClick()
        Dialogs.Pump(100)
        Assert.Equal("D", TestDb.Query("select categoria from condutores where nome = 'Motorista Novo'").Rows(0)(0).ToString)
        Assert.Contains("Condutor inserido com sucesso", Dialogs.Texts)
        ' The screen then shows the new driver, id and fields of the same row.
        Assert.Equal(TestDb.Query("select idcondutor from condutores where nome = 'Motorista Novo'").Rows(0)(0).ToString, Find(Of TextBox)(c, "idcondutor").Text)
        Assert.Equal("Motorista Novo", Find(Of TextBox)(c, "nome").Text)
        c.Close()
    End Sub

    <Fact>
    Public Sub Vehicle_WithoutPlate_IsRefused()
        Dim f = Open("VEÌCULOSDEFROTAToolStripMenuItem", "cadveiculos")
        Dim antes = TestDb.Query("select count(*) from veiculos").Rows(0)(0)
        Find(Of ToolStripMenuItem)(f, "NovoToolStripMenuItem").PerformClick()
        Find(Of TextBox)(f, "veiculo").Text = "Sem Placa"
        Find(Of TextBox)(f, "modelo").Text = "X"
        Find(Of TextBox)(f, "ano").Text = "2000"
        Find(Of TextBox)(f, "renavam").Text = "1"
        ' The plate box is never filled, so the save is expected to be refused with a message
        ' asking for the plate.
        Find(Of ToolStripMenuItem)(f, "SalvarToolStripMenuItem").PerformClick()
        Dialogs.Pump(100)
        Assert.Contains("Você precisa inserir a Placa", Dialogs.Texts)
        Assert.Equal(antes, TestDb.Query("select count(*) from veiculos").Rows(0)(0))
        f.Close()
    End Sub

    <Fact>
    Public Sub Checklist_OutAndIn_AreSaved_Found_Printed_AndDeletedTogether()
        Frota()
        Dim f = Open("CHECKLISTVEICULOSToolStripMenuItem", "checklist")
        Find(Of ComboBox)(f, "txtcondutor").Text = "Condutor Frota"
        Find(Of CheckBox)(f, "ck1").Checked = True
        Find(Of TextBox)(f, "txtkm").Text = "1500"
        Find(Of TextBox)(f, "txtobs").Text = "Saida frota"
        ' ToolStripButton6 saves the checklist into checklistin: box ck1 becomes column i1 and the
        ' driver chosen by name becomes its id.
        Find(Of ToolStripButton)(f, "ToolStripButton6").PerformClick()
        Dialogs.Pump(100)
        Dim id = TestDb.Query("select idcheck, idcondutor, i1 from checklistin where obs = 'Saida frota'")
        Assert.Equal(1, id.Rows.Count)
        Assert.Equal("True", id.Rows(0)(2).ToString)
        Dim idcheck = id.Rows(0)(0).ToString
        Assert.Equal(TestDb.Query("select idcondutor from condutores where nome = 'Condutor Frota'").Rows(0)(0).ToString, id.Rows(0)(1).ToString)
        ' The screen must show the id just saved; the second save below depends on it.
        Assert.Equal(idcheck, Find(Of Control)(f, "txtidchecklist").Text)

        Find(Of TextBox)(f, "txtkm2").Text = "1620"
        ' ToolStripButton3 saves the km2 figure into checklistiout, linked through idcheckin to
        ' the checklist saved first, so this step must come after that save.
        Find(Of ToolStripButton)(f, "ToolStripButton3").PerformClick()
        Dialogs.Pump(100)
        ' @p0 is filled from the extra argument to TestDb.Query, here the checklist id.
        Assert.Equal("1620", TestDb.Query("select km from checklistiout where idcheckin = @p0", idcheck).Rows(0)(0).ToString)

        Find(Of ToolStripButton)(f, "ToolStripButton8").PerformClick()
        Find(Of ToolStripButton)(f, "ToolStripButton1").PerformClick()
        Dialogs.Pump(200)
        Dim busca = Application.OpenForms.Cast(Of Form)().First(Function(x) x.Name = "pesquisachecklist")
        Dim grade = AllControls(busca).OfType(Of DataGridView)().First()
        ' The row is picked by the id in cell 0, so other checklists in the grid do not matter.
        Dim linha = grade.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(0).Value.ToString = idcheck)
        grade.CurrentCell = linha.Cells(1)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grade, {New DataGridViewCellEventArgs(1, linha.Index)})
        Dialogs.Pump(100)
        Assert.Equal("Saida frota", Find(Of TextBox)(f, "txtobs").Text)
        ' Opening it from the search fills both halves: the note from checklistin and the km2
        ' figure from checklistiout.
        Assert.Equal("1620", Find(Of TextBox)(f, "txtkm2").Text)

        Find(Of ToolStripButton)(f, "btnimprimir").PerformClick()
        Dialogs.Pump(100)
        ' One checklist gives exactly one row in the print window.
        Assert.Equal(1, ReportRows())

        ' The delete asks for confirmation; it runs inside Dialogs.AnswerYes, and afterwards
        ' neither table holds a row for this id.
        Dialogs.AnswerYes(Sub() Find(Of ToolStripButton)(f, "ToolStripButton7").PerformClick())
        Assert.Equal(0, TestDb.Query("select count(*) from checklistin where idcheck = @p0", idcheck).Rows(0)(0))
        Assert.Equal(0, TestDb.Query("select count(*) from checklistiout where idcheckin = @p0", idcheck).Rows(0)(0))
        f.Close()
    End Sub

    <Fact>
    Public Sub MapSettings_AreSaved_AndReadBack_AndTheMapOpens()
        Dim f = Open("CONFIGURAÇÕESDEMAPAToolStripMenuItem", "mapaconfig")
        Find(Of TextBox)(f, "latitudeini").Text = "-23.5"
        Find(Of TextBox)(f, "longitudeini").Text = "-46.6"
        ' Button1 saves the settings; the newest row of maps, by id, holds the longitude as typed.
        Find(Of Button)(f, "Button1").PerformClick()
        Dialogs.Pump(100)
        Assert.Equal("-46.6", TestDb.Query("select longitudeini from maps order by idmaps desc limit 1").Rows(0)(0).ToString)
        f.Close()
        Dialogs.Pump(100)
        ' Reopening must read back the saved latitude into its box.
        f = Open("CONFIGURAÇÕESDEMAPAToolStripMenuItem", "mapaconfig")
        Assert.Equal("-23.5", Find(Of TextBox)(f, "latitudeini").Text)
        f.Close()

        ' The map screen is opened through its own menu item; the test checks only that it becomes
        ' visible.
        Dim m = Open("MAPADEOSGOOLEToolStripMenuItem", "mapa")
        Assert.True(m.Visible)
        m.Close()
    End Sub

    <Fact>
    Public Sub TimeClock_ShowsThisMonthsPunches_AndItsReport()
        TestDb.Prepare()
        TestDb.Query("insert into profissional (nome, ferias) values ('Prof Ponto', 'N')")
        ' The punch is tied to the professional by max(idfuncionario), the highest id, which is
        ' the row just inserted when ids grow.
        TestDb.Query("insert into horaponto (idfuncionario, data, diasemana, horasini, horasaida, horavolta, horafim) select max(idfuncionario), curdate(), 'SEG', '08:00:00', '12:00:00', '13:00:00', '17:00:00' from profissional")
        Dim f = Open("PONTOELETRÔNICOToolStripMenuItem", "tela_ponto")
        Dim grade = Find(Of DataGridView)(f, "gridponto")
        ' The literal comes first in Equals, so a cell holding Nothing or a non-string compares
        ' false instead of throwing.
        Dim linha = grade.Rows.Cast(Of DataGridViewRow)().First(Function(r) "Prof Ponto".Equals(r.Cells(1).Value))
        ' Correcting a clock-in time in the grid saves it.
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' A user edit is replayed as the grid raises it: begin edit on column 4, new value, end
        ' edit. Column 4 holds horasini and column 0 the punch id used in the check.
        GetType(DataGridView).GetMethod("OnCellBeginEdit", flags).Invoke(grade, {New DataGridViewCellCancelEventArgs(4, linha.Index)})
        linha.Cells(4).Value = "08:30:00"
        GetType(DataGridView).GetMethod("OnCellEndEdit", flags).Invoke(grade, {New DataGridViewCellEventArgs(4, linha.Index)})
        Assert.Equal("08:30:00", TestDb.Query("select horasini from horaponto where idponto = @p0", linha.Cells(0).Value).Rows(0)(0).ToString)
        ' Button2 prints the punches, at least the one inserted above.
        Find(Of Button)(f, "Button2").PerformClick()
        Dialogs.Pump(100)
        Assert.True(ReportRows() >= 1)
        f.Close()
    End Sub

    <Fact>
    Public Sub QrCode_IsDrawn_ForTheClientPickedInTheSearch()
        TestDb.Prepare()
        TestDb.Query("insert into clientes (nome, endereco) values ('Cliente QR', 'Rua QR 1')")
        Dim q = Open("GERENCIARQRCODToolStripMenuItem", "qrcod")
        ' btncliente opens the client search FrmConCli; picking a client there fills the QR
        ' screen.
        Find(Of Button)(q, "btncliente").PerformClick()
        Dialogs.Pump(300)
        Dim busca = Application.OpenForms.Cast(Of Form)().First(Function(x) x.Name = "FrmConCli")
        Dim grade = Find(Of DataGridView)(busca, "DgdGrade")
        Dim linha = grade.Rows.Cast(Of DataGridViewRow)().First(Function(r) "Cliente QR".Equals(r.Cells(1).Value))
        Dim id = linha.Cells(0).Value.ToString
        grade.CurrentCell = linha.Cells(1)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grade, {New DataGridViewCellEventArgs(1, linha.Index)})
        Dialogs.Pump(100)
        ' The QR text must end with a dash and the picked client's id: for id 7 it ends in "-7".
        Assert.EndsWith("-" & id, Find(Of TextBox)(q, "txtQRCode").Text)
        Assert.NotNull(Find(Of PictureBox)(q, "picqrcod").Image)
        q.Close()
    End Sub

    <Fact>
    Public Sub Asset_IsSaved_WithItsQrCode_AndFoundInTheAssetSearch()
        TestDb.Prepare()
        ' max(id) is taken as the client just inserted.
        TestDb.Query("insert into clientes (nome) values ('Cliente PCM')")
        Dim idcli = TestDb.Query("select max(id) from clientes").Rows(0)(0).ToString
        Dim f = Open("PCMToolStripMenuItem", "pcmbase")
        ' The client id and name are set directly on the screen, without going through the client
        ' search.
        Find(Of Control)(f, "txtidcadastro").Text = idcli
        Find(Of Control)(f, "txtclicadastro").Text = "Cliente PCM"
        Find(Of Control)(f, "nomeativo").Text = "Split Sala"
        Find(Of Control)(f, "tagativo").Text = "TAG-PCM-1"
        Find(Of ToolStripButton)(f, "ToolStripButton3").PerformClick()
        Dialogs.Pump(100)
        Dim ativo = TestDb.Query("select idativo, idcliente from ativos where nome = 'Split Sala'")
        Assert.Equal(idcli, ativo.Rows(0)(1).ToString)
        Dim qr = TestDb.Query("select qrcod from qrcod where idativo = @p0", ativo.Rows(0)(0))
        ' The QR row must hold a non-empty byte array; CType throws if the column is not binary.
        Assert.True(CType(qr.Rows(0)(0), Byte()).Length > 0)

        ' ToolStripButton2 opens the asset search; any cell of any row may hold the asset name.
        Find(Of ToolStripButton)(f, "ToolStripButton2").PerformClick()
        Dialogs.Pump(200)
        Dim busca = Application.OpenForms.Cast(Of Form)().First(Function(x) x.Name = "frmpesquisaativo")
        Assert.Contains(AllControls(busca).OfType(Of DataGridView)().First().Rows.Cast(Of DataGridViewRow)(), Function(r) r.Cells.Cast(Of DataGridViewCell)().Any(Function(c) "Split Sala".Equals(c.Value)))
        busca.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub Asset_SavedWithoutTag_GetsItsQrCode_WhenItsTagIsGivenLater()
        TestDb.Prepare()
        TestDb.Query("insert into clientes (nome) values ('Cliente Sem Tag')")
        Dim idcli = TestDb.Query("select max(id) from clientes").Rows(0)(0).ToString
        Dim f = Open("PCMToolStripMenuItem", "pcmbase")
        Find(Of Control)(f, "txtidcadastro").Text = idcli
        Find(Of Control)(f, "txtclicadastro").Text = "Cliente Sem Tag"
        Find(Of Control)(f, "nomeativo").Text = "Split Sem Tag"
        ' The first save gives no tag.
        Find(Of ToolStripButton)(f, "ToolStripButton3").PerformClick()
        Dialogs.Pump(100)
        Dim id = TestDb.Query("select idativo from ativos where nome = 'Split Sem Tag'").Rows(0)(0)
        ' Putting the saved id in idativo makes the second save an update of that asset, confirmed
        ' by its message.
        Find(Of Control)(f, "idativo").Text = id.ToString
        Find(Of Control)(f, "nomeativo").Text = "Split Sem Tag"
        Find(Of Control)(f, "tagativo").Text = "TAG-DEPOIS"
        Find(Of ToolStripButton)(f, "ToolStripButton3").PerformClick()
        Dialogs.Pump(100)
        Assert.Contains("ATIVO ALTERADO COM SUCESSO", Dialogs.Texts)
        Dim qr = TestDb.Query("select qrcod from qrcod where idativo = @p0", id)
        ' Exactly one QR row: the code is added once the tag arrives, not doubled.
        Assert.Equal(1, qr.Rows.Count)
        Assert.True(CType(qr.Rows(0)(0), Byte()).Length > 0)
        f.Close()
    End Sub

    ''' <summary>Saves a weekly plan for weeks 3 and 4 of January 2026 through the PCM screen, as a user does.</summary>
    Private Shared Function NovoPlano(n As String) As Form
        ' Parameters follow the argument order: @p0 is the first extra value, @p1 the second, and
        ' so on.
        TestDb.Query("insert into clientes (nome, endereco) values (@p0, @p1)", "Cliente " & n, "Rua " & n)
        Dim idcli = TestDb.Query("select max(id) from clientes").Rows(0)(0)
        ' The client id is @p0 and the sector name @p1, though @p1 comes first in the column list.
        TestDb.Query("insert into setoresativos (nome, departamento, ocupantes, areaclimatizada, cargatermica, idcliente) values (@p1, 'TI', '4', '20', '9000', @p0)", idcli, "Sala " & n)
        TestDb.Query("insert into ativos (nome, local, tag, idcliente) values (@p1, @p2, @p3, @p0)", idcli, "Split " & n, "Sala " & n & " | TI", "TAG-" & n)
        ' A maps row is added only when the table is empty, so calling this twice in one test
        ' leaves one row.
        TestDb.Query("insert into maps (nomeempresa, responsavel) select 'Empresa PCM', 'Resp PCM' from dual where not exists (select 1 from maps)")
        Dim f = Open("PCMToolStripMenuItem", "pcmbase")
        Find(Of TabControl)(f, "TabControl1").SelectedTab = Find(Of TabPage)(f, "TabPage2")
        ' Button10 on the plan tab opens the client search; the client is picked by name with a
        ' double-click.
        Find(Of Button)(f, "Button10").PerformClick()
        Dialogs.Pump(300)
        Dim busca = Application.OpenForms.Cast(Of Form)().First(Function(x) x.Name = "FrmConCli")
        Dim grade = Find(Of DataGridView)(busca, "DgdGrade")
        Dim linha = grade.Rows.Cast(Of DataGridViewRow)().First(Function(r) ("Cliente " & n).Equals(r.Cells(1).Value))
        grade.CurrentCell = linha.Cells(1)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grade, {New DataGridViewCellEventArgs(1, linha.Index)})
        Dialogs.Pump(100)
        Find(Of ComboBox)(f, "cblocal").SelectedItem = "Sala " & n & " | TI"
        Find(Of ComboBox)(f, "cbequipocpm").SelectedItem = "Split " & n
        Find(Of RadioButton)(f, "RadioButton1").Checked = True
        Find(Of DateTimePicker)(f, "calendapcm").Value = New Date(2026, 1, 15)
        Find(Of NumericUpDown)(f, "numfre").Value = 1
        Find(Of NumericUpDown)(f, "numsem").Value = 2
        ' Button2 adds the plan to gridcpm; the click on the last row at the column given below is
        ' the step after which cpmativos holds it.
        Find(Of Button)(f, "Button2").PerformClick()
        Dim plano = Find(Of DataGridView)(f, "gridcpm")
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(plano, {New DataGridViewCellEventArgs(55, plano.Rows.Count - 1)})
        Dialogs.Pump(100)
        Return f
    End Function

    <Fact>
    Public Sub WeeklyPlan_IsSaved_ForTheAssetOfTheChosenClientAndPlace()
        TestDb.Prepare()
        Dim f = NovoPlano("Plano")
        Dim idcli = TestDb.Query("select id from clientes where nome = 'Cliente Plano'").Rows(0)(0)
        ' One row per plan: the asset and client ids, the week flags c3 to c5 and the pcm flag.
        Dim t = TestDb.Query("select idativo, idcliente, c3, c4, c5, pcm from cpmativos where equipamento = 'Split Plano'")
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal(TestDb.Query("select idativo from ativos where nome = 'Split Plano'").Rows(0)(0).ToString, t.Rows(0)(0).ToString)
        Assert.Equal(idcli.ToString, t.Rows(0)(1).ToString)
        Assert.Equal("True", t.Rows(0)(2).ToString)
        Assert.Equal("True", t.Rows(0)(3).ToString)
        Assert.NotEqual("True", t.Rows(0)(4).ToString)
        Assert.Equal("S", t.Rows(0)(5).ToString)

        ' The plan is found by its equipment, and ticking its third week records that execution.
        Find(Of TabControl)(f, "TabControl1").SelectedTab = Find(Of TabPage)(f, "TabPage4")
        Find(Of ComboBox)(f, "cbbusca").Text = "Split Plano"
        Find(Of Button)(f, "Button3").PerformClick()
        Dialogs.Pump(100)
        Dim consulta = Find(Of DataGridView)(f, "dgdpcm")
        ' In the consult grid, cell 2 is the equipment, cell 5 the client id and cell 9 the third
        ' week.
        Assert.Equal("Split Plano", consulta.Rows(0).Cells(2).Value.ToString)
        consulta.CurrentCell = consulta.Rows(0).Cells(9)
        ' The new value is set while the current cell is on it; the saved value is then read as
        ' the text "true".
        consulta.Rows(0).Cells(9).Value = True
        Dialogs.Pump(100)
        ' cpmexecutados.idativo is matched against cpmativos.idcpm, the plan's id, not the
        ' asset's.
        Assert.Equal("true", TestDb.Query("select c3 from cpmexecutados where idativo = (select idcpm from cpmativos where equipamento = 'Split Plano')").Rows(0)(0).ToString)
        ' A double-click on its place prints the plan.
        consulta.CurrentCell = consulta.Rows(0).Cells(1)
        ' A double-click on the place column prints; the print window must have rows.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(consulta, {New DataGridViewCellEventArgs(1, 0)})
        Dialogs.Pump(100)
        Assert.True(ReportRows() >= 1)
        f.Close()
    End Sub

    ''' <summary>Finds the saved plan in the consult and opens its third week, as a double-click on it does.</summary>
    Private Shared Function PlanoAberto(n As String) As Form
        ' Resets the database, saves a plan, finds it by its equipment and opens its third week,
        ' then clicks tabpcm through its protected OnClick.
        TestDb.Prepare()
        Dim f = NovoPlano(n)
        Find(Of TabControl)(f, "TabControl1").SelectedTab = Find(Of TabPage)(f, "TabPage4")
        Find(Of ComboBox)(f, "cbbusca").Text = "Split " & n
        Find(Of Button)(f, "Button3").PerformClick()
        Dialogs.Pump(100)
        Dim consulta = Find(Of DataGridView)(f, "dgdpcm")
        consulta.CurrentCell = consulta.Rows(0).Cells(9)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(consulta, {New DataGridViewCellEventArgs(9, 0)})
        Dialogs.Pump(100)
        Dim tab = Find(Of TabControl)(f, "tabpcm")
        tab.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tab, {EventArgs.Empty})
        Dialogs.Pump(100)
        Return f
    End Function

    <Fact>
    Public Sub Plan_PrintsItsQrLabel_AtTheChosenPlaceOfTheSheet()
        Dim f = PlanoAberto("Etiqueta")
        ' PictureBox2 shows the plan's QR code and labeltag its tag, "TAG-" plus the given name.
        Dim qr = Find(Of PictureBox)(f, "PictureBox2")
        Assert.NotNull(qr.Image)
        Assert.Equal("TAG-Etiqueta", Find(Of Label)(f, "labeltag").Text)
        ' Second row of the sheet: one blank label comes before the plan's label.
        Find(Of TextBox)(f, "txtlinha").Text = "2"
        ' Clicking the QR picture prints the label sheet: sheet row 2 gives one blank label plus
        ' the plan's label, two rows.
        qr.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(qr, {EventArgs.Empty})
        Dialogs.Pump(100)
        Assert.Equal(2, ReportRows())
        f.Close()
    End Sub

    <Fact>
    Public Sub Plan_IsPrinted_WithItsClientPlaceAndCompany()
        TestDb.Prepare()
        NovoPlano("Outro")
        ' Every trimestralpmoc row gets c1 = 'true' before the plan below is opened and printed.
        TestDb.Query("update trimestralpmoc set c1 = 'true'")
        Dim f = PlanoAberto("Impresso")
        Find(Of Button)(f, "btimprimir").PerformClick()
        Dialogs.Pump(100)
        ' Its quarterly checks are its own, not another plan's.
        Dim imp = Application.OpenForms.Cast(Of Form)().First(Function(x) x.Name = "frmimp")
        ' The first print row's t1 must read False for the plan printed.
        Assert.Equal("False", AllControls(imp).OfType(Of DataGridView)().First().Rows(0).Cells("t1").Value.ToString)
        Assert.True(ReportRows() >= 1)
        f.Close()
    End Sub

    <Fact>
    Public Sub AssetReport_ListsTheClientsAssetsWithQrCode()
        TestDb.Prepare()
        TestDb.Query("insert into clientes (nome) values ('Cliente Relatorio')")
        Dim idcli = TestDb.Query("select max(id) from clientes").Rows(0)(0).ToString
        Dim f = Open("PCMToolStripMenuItem", "pcmbase")
        Find(Of TabControl)(f, "TabControl1").SelectedTab = Find(Of TabPage)(f, "TabPage1")
        ' Each pass fills all four fields before saving, so the second save does not depend on
        ' what the first left on screen.
        For Each nome In {"Split Um", "Split Dois"}
            Find(Of Control)(f, "txtidcadastro").Text = idcli
            Find(Of Control)(f, "txtclicadastro").Text = "Cliente Relatorio"
            Find(Of Control)(f, "nomeativo").Text = nome
            Find(Of Control)(f, "tagativo").Text = "TAG-" & nome
            Find(Of ToolStripButton)(f, "ToolStripButton3").PerformClick()
            Dialogs.Pump(100)
        Next
        Find(Of Control)(f, "txtidcadastro").Text = idcli
        ' With the client id set, the status label is clicked, rb2 chosen, and Button9 prints; two
        ' assets give two rows.
        Find(Of ToolStripItem)(f, "ToolStripStatusLabel1").PerformClick()
        Find(Of RadioButton)(f, "rb2").Checked = True
        Find(Of Button)(f, "Button9").PerformClick()
        Dialogs.Pump(100)
        Assert.Equal(2, ReportRows())
        f.Close()
    End Sub

    <Fact>
    Public Sub Asset_EnteredAfterADelete_IsSavedAsANewAsset()
        TestDb.Prepare()
        TestDb.Query("insert into clientes (nome) values ('Cliente Troca')")
        Dim idcli = TestDb.Query("select max(id) from clientes").Rows(0)(0).ToString
        TestDb.Query("insert into ativos (nome, idcliente) values ('Split Velho', @p0)", idcli)
        Dim f = Open("PCMToolStripMenuItem", "pcmbase")
        Find(Of Control)(f, "txtidcadastro").Text = idcli
        Find(Of Control)(f, "txtclicadastro").Text = "Cliente Troca"
        ' The form is pointed at the existing asset by its id before the delete.
        Find(Of Control)(f, "idativo").Text = TestDb.Query("select idativo from ativos where nome = 'Split Velho'").Rows(0)(0).ToString
        Find(Of Control)(f, "nomeativo").Text = "Split Velho"
        ' ToolStripButton4 deletes after a confirmation, answered yes.
        Dialogs.AnswerYes(Sub() Find(Of ToolStripButton)(f, "ToolStripButton4").PerformClick())
        Find(Of Control)(f, "nomeativo").Text = "Split Novo"
        Find(Of ToolStripButton)(f, "ToolStripButton3").PerformClick()
        Dialogs.Pump(100)
        ' The name typed after the delete is saved as one new asset.
        Assert.Equal(1, CInt(TestDb.Query("select count(*) from ativos where nome = 'Split Novo'").Rows(0)(0)))
        f.Close()
    End Sub

    <Fact>
    Public Sub PlanConsult_ShowsEachPlansOwnClient()
        TestDb.Prepare()
        ' Both plans' equipment names start with "Split Dono", so that text finds both: two rows.
        NovoPlano("Dono1")
        Dim f = NovoPlano("Dono2")
        Find(Of TabControl)(f, "TabControl1").SelectedTab = Find(Of TabPage)(f, "TabPage4")
        Find(Of ComboBox)(f, "cbbusca").Text = "Split Dono"
        Find(Of Button)(f, "Button3").PerformClick()
        Dialogs.Pump(100)
        Dim consulta = Find(Of DataGridView)(f, "dgdpcm")
        Assert.Equal(2, consulta.Rows.Count)
        For Each r As DataGridViewRow In consulta.Rows
            ' Cell 2 gives the client's name: "Split Dono1" loses "Split " to give "Dono1", so the
            ' expected id is that of "Cliente Dono1".
            Dim n = r.Cells(2).Value.ToString.Replace("Split ", "")
            Assert.Equal(TestDb.Query("select id from clientes where nome = @p0", "Cliente " & n).Rows(0)(0).ToString, r.Cells(5).Value.ToString)
        Next
        ' A week ticked on one plan and committed once the focus is on the other's row is kept
        ' for the plan ticked.
        consulta.CurrentCell = consulta.Rows(1).Cells(9)
        consulta.Rows(0).Cells(9).Value = True
        Assert.Equal("true", TestDb.Query("select c3 from cpmexecutados where idativo = @p0", consulta.Rows(0).Cells(0).Value).Rows(0)(0).ToString)
        f.Close()
    End Sub

    <Fact>
    Public Sub UnsavedPlanRow_StaysWhenAnotherCellIsClicked()
        TestDb.Prepare()
        Dim f = NovoPlano("Clique")
        ' A second Button2 adds another unsaved row; clicking column 1 of the last row must leave
        ' the row count as it was.
        Find(Of Button)(f, "Button2").PerformClick()
        Dim plano = Find(Of DataGridView)(f, "gridcpm")
        Dim n = plano.Rows.Count
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(plano, {New DataGridViewCellEventArgs(1, n - 1)})
        Assert.Equal(n, plano.Rows.Count)
    End Sub

    <Fact>
    Public Sub TimeClock_NameEditedInTheGrid_IsNotSaved()
        TestDb.Prepare()
        TestDb.Query("insert into profissional (nome, ferias) values ('Prof Ponto Nome', 'N')")
        TestDb.Query("insert into horaponto (idfuncionario, data, diasemana, horasini) select max(idfuncionario), curdate(), 'SEG', '08:00:00' from profissional")
        Dim f = Open("PONTOELETRÔNICOToolStripMenuItem", "tela_ponto")
        Dim grade = Find(Of DataGridView)(f, "gridponto")
        Dim linha = grade.Rows.Cast(Of DataGridViewRow)().First(Function(r) "Prof Ponto Nome".Equals(r.Cells(1).Value))
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' Column 1 holds the name, not a time, and is edited through the same begin, value and end
        ' steps.
        GetType(DataGridView).GetMethod("OnCellBeginEdit", flags).Invoke(grade, {New DataGridViewCellCancelEventArgs(1, linha.Index)})
        linha.Cells(1).Value = "Outro Nome"
        ' Only the four time columns are saved; the name gave an update without a column.
        GetType(DataGridView).GetMethod("OnCellEndEdit", flags).Invoke(grade, {New DataGridViewCellEventArgs(1, linha.Index)})
        Assert.Equal("08:00:00", TestDb.Query("select horasini from horaponto where idponto = @p0", linha.Cells(0).Value).Rows(0)(0).ToString)
    End Sub

    <Fact>
    Public Sub MapSettings_SavedTwiceFromAFreshTable_UpdateTheOneRow()
        TestDb.Prepare()
        ' The settings table is emptied first, so the two saves below begin from no row at all.
        TestDb.Query("delete from maps")
        Dim f = Open("CONFIGURAÇÕESDEMAPAToolStripMenuItem", "mapaconfig")
        Find(Of TextBox)(f, "latitudeini").Text = "-23.5"
        Find(Of Button)(f, "Button1").PerformClick()
        Find(Of TextBox)(f, "latitudeini").Text = "-22.9"
        Find(Of Button)(f, "Button1").PerformClick()
        Dialogs.Pump(100)
        ' Comparing with a one-item array checks both that there is one row and that it holds the
        ' second latitude; two rows would fail.
        Assert.Equal({"-22.9"}, TestDb.Query("select latitudeini from maps").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString).ToArray())
        f.Close()
    End Sub
End Class
