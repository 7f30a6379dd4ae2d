''' <summary>
''' Products and settings: products and stock, product search, categories, suppliers, payment
''' methods, companies, operators, cost and revenue centres and bank accounts, driven through the
''' program's own forms on the test database, as a user fills them in.
''' </summary>
Public Class ProductsTests

    ''' <summary>Loads Form1's shared tables as at start-up.</summary>
    Private Shared Sub LoadMain()
        ' Called first by the tests that need no rows of their own. The tests that seed rows call
        ' TestDb.Prepare themselves, insert, and then call this; their later asserts rely on those
        ' rows still being there.
        TestDb.Prepare()
        ' The main form is built but never shown. Only the shared tables its loaders fill matter,
        ' such as Form1.estoquenow, categoriageral and centrodecustos, which later asserts read
        ' through the class.
        Dim main As New salao.Form1()
        main.carregavarservico()
        main.carregacadproduto()
        main.carregavarprodutoestoque()
        main.carregagrupoestoque()
        main.carregacentrodecusto()
        main.carregacentrodereceita()
        main.carregaoperadora()
        main.carregavarcategoria()
        main.chamaempresa()
    End Sub

    ''' <summary>The form's default instance, the one the program's menus and searches use.</summary>
    Private Shared Function DefaultForm(Of T As Form)() As T
        ' Reads the non-public shared Forms property of the generated My.MyProject class by
        ' reflection. Its per-form properties return the default instance, creating one when there
        ' is none or the last one was disposed, so the test drives the same object the program's
        ' own code reaches by writing the form's class name.
        Dim forms = GetType(salao.Form1).Assembly.GetType("salao.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        ' The property is looked up by T's simple name, so T must be a form of the program's
        ' assembly; for any other type GetProperty gives Nothing and the call throws.
        Return CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
    End Function

    ''' <summary>Opens a form's default instance as the menus do.</summary>
    Private Shared Function Open(Of T As Form)(f As T) As T
        ' Watching starts before Show, so dialogs raised while the form loads fall inside it. The
        ' pump after Show lets queued window messages run before the test reads or fills controls.
        Dialogs.Watch()
        f.Show()
        Dialogs.Pump(200)
        Return f
    End Function

    ''' <summary>
    ''' Clicks a button or tool-strip item found by name, then pumps so any dialog or reload the
    ''' click starts has run before the test asserts.
    ''' </summary>
    Private Shared Sub Click(f As Form, name As String)
        ' Found as Object because the target may be a Button or a ToolStripItem; both have
        ' PerformClick, which is called late-bound, so a control without it fails only at run
        ' time.
        Dim c As Object = Find(Of Object)(f, name)
        c.PerformClick()
        Dialogs.Pump(200)
    End Sub

    Private Shared Function Count(sql As String, ParamArray values() As Object) As Integer
        Return CInt(TestDb.Query(sql, values).Rows(0)(0))
    End Function

    ''' <summary>
    ''' Clicks a grid cell as the user does: the cell becomes current and is pressed (a button cell
    ''' stays pressed while the click runs), then the click event (OnCellContentClick or OnCellClick).
    ''' </summary>
    Private Shared Sub ClickCell(celula As DataGridViewCell, Optional evento As String = "OnCellContentClick")
        ' The protected On… methods are reached by reflection because a DataGridView has no public
        ' way to raise them.
        Dim grade = celula.DataGridView
        Dim metodo = Function(nome As String) grade.GetType().GetMethod(nome, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' The cell is made current first, as a real click does, so a handler that reads the grid's
        ' current cell or row sees the clicked one.
        grade.CurrentCell = celula
        ' A single left-button press at the cell; this precedes the click event, as with a real
        ' mouse.
        metodo("OnCellMouseDown").Invoke(grade, {New DataGridViewCellMouseEventArgs(celula.ColumnIndex, celula.RowIndex, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
        ' The event name must be a protected instance method taking DataGridViewCellEventArgs. The
        ' default suits forms that handle CellContentClick; callers pass "OnCellClick" for forms
        ' that handle CellClick.
        metodo(evento).Invoke(grade, {New DataGridViewCellEventArgs(celula.ColumnIndex, celula.RowIndex)})
    End Sub

    ''' <summary>The names the product list shows (column 2 of produtosuper).</summary>
    Private Shared Function Nomes(grade As DataGridView) As IEnumerable(Of String)
        ' Takes column 2 of every row and copies it into a list, so a grid rebuilt afterwards does
        ' not change the result; a row with an empty name cell would throw on ToString.
        Return grade.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value.ToString).ToList()
    End Function

    <Fact>
    Public Sub Service_IsSavedWithPriceAndDuration_AndOneWithoutPriceIsRefused()
        ' Starts a new service record, then saves it with only a name to check the refusal before
        ' any price is typed.
        LoadMain()
        Dim f = Open(DefaultForm(Of salao.cadastroproduto)())
        Click(f, "ToolStripButton5")
        Find(Of TextBox)(f, "txtnome").Text = "ESCOVA SERVICO"
        Click(f, "ToolStripButton3")
        Assert.Contains("Você precisa preencher o Preço", Dialogs.Texts)
        ' The refused save must leave no row with that name.
        Assert.Equal(0, Count("select count(*) from produtos where nome = @p0", "ESCOVA SERVICO"))

        ' The duration is split into an hour box and a minute box; "01" and "20" together are
        ' expected back as 1 h 20 min.
        Find(Of TextBox)(f, "txtpreco").Text = "35"
        Find(Of ComboBox)(f, "hora").Text = "01"
        Find(Of ComboBox)(f, "minuto").Text = "20"
        Find(Of CheckBox)(f, "ck3").Checked = True
        Click(f, "ToolStripButton3")
        Dim t = TestDb.Query("select idproduto, codigo, preco, duracao, ativo from produtos where nome = @p0", "ESCOVA SERVICO")
        Assert.Equal(1, t.Rows.Count)
        ' Services are stored with code "02", the same code the search test seeds for its service;
        ' the products these tests seed use "01".
        Assert.Equal("02", t.Rows(0)("codigo").ToString)
        Assert.Equal(35.0, CDbl(t.Rows(0)("preco")))
        Assert.Equal(New TimeSpan(1, 20, 0), CType(t.Rows(0)("duracao"), TimeSpan))
        ' ativo is kept as the text "True", so it is compared as a string.
        Assert.Equal("True", t.Rows(0)("ativo").ToString)
        ' The screen then shows the newest service.
        Assert.Equal(t.Rows(0)("idproduto").ToString, Find(Of TextBox)(f, "txtid").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Product_IsIncludedWithItsOpeningStock_AndANamelessOneIsRefused()
        ' The product tab (index 1) is selected before its menu item is clicked, as the user
        ' reaches the inclusion panel.
        LoadMain()
        Dim f = Open(DefaultForm(Of salao.cadastroproduto)())
        Find(Of TabControl)(f, "TabControl1").SelectedIndex = 1
        Click(f, "INCLUSÃODEPRODUTOSToolStripMenuItem1")
        ' Saving with an empty name is refused first, so the filled-in save below is the only
        ' insert.
        Click(f, "Button6")
        Assert.Contains("Você deve fornecer um nome para o produto", Dialogs.Texts)

        Find(Of TextBox)(f, "txtnomprod").Text = "SHAMPOO PRODUTOS"
        Find(Of ComboBox)(f, "cbgrupo").Text = "CABELO"
        Find(Of ComboBox)(f, "cbtipo").Text = "Un - unidade"
        Find(Of TextBox)(f, "txtestinicial").Text = "4"
        Find(Of TextBox)(f, "txtvalorcusto").Text = "3"
        ' The margin is typed with a decimal comma and is expected back as 50.5, so the comma is
        ' read as the decimal separator.
        Find(Of TextBox)(f, "txtporcentagem").Text = "50,5"
        Find(Of TextBox)(f, "txtvalorvenda").Text = "9"
        ' Both counters are read before saving, so each can be checked to have risen by exactly
        ' one.
        Dim contadores = TestDb.Query("select cadproduto, carregavarprodutoestoque from atualiza").Rows(0)
        Click(f, "Button6")
        Assert.Contains("PRODUTO INSERIDO COM SUCESSO", Dialogs.Texts)
        Dim p = TestDb.Query("select idproduto, nomedogrupo, qtdatu, ativo, porcentagem from produtos where nome = @p0", "SHAMPOO PRODUTOS")
        Assert.Equal(1, p.Rows.Count)
        Assert.Equal("CABELO", p.Rows(0)(1).ToString)
        Assert.Equal("True", p.Rows(0)(3).ToString)
        Assert.Equal(50.5D, CDec(p.Rows(0)(4)))
        Dim entrada = TestDb.Query("select qtdcomprada, valortotal, valor from entradaprodutosestoque where idproduto = @p0 and data = curdate()", p.Rows(0)(0))
        Assert.Equal(1, entrada.Rows.Count)
        Assert.Equal(4D, CDec(entrada.Rows(0)(0)))
        ' The opening entry's total is the opening stock times the unit cost: 4 × 3 = 12.
        Assert.Equal(12D, CDec(entrada.Rows(0)(1)))
        ' Its unit value, as a stock entry of the entry screen has, for the report of stock entries.
        Assert.Equal(3D, CDec(entrada.Rows(0)(2)))
        ' Both counters the other stations compare are raised, and the product list offers it at once.
        Dim agora = TestDb.Query("select cadproduto, carregavarprodutoestoque from atualiza").Rows(0)
        Assert.Equal(CInt(contadores(0)) + 1, CInt(agora(0)))
        Assert.Equal(CInt(contadores(1)) + 1, CInt(agora(1)))
        Click(f, "ALTERAÇÃODEPRODUTOSToolStripMenuItem")
        Assert.Contains("SHAMPOO PRODUTOS", Nomes(Find(Of DataGridView)(f, "gridgrupo")))
        f.Close()
    End Sub

    <Fact>
    Public Sub Product_IsEditedFromTheProductList()
        TestDb.Prepare()
        ' The margin is seeded as 50.5; the edit panel is expected to keep it through the save
        ' without losing the decimals.
        TestDb.Query("insert into produtos (codigo, nome, nomedogrupo, tipo, qtdatu, preco, porcentagem, valorvenda, ativo) values ('01', 'GEL EDITAR', 'CABELO', 'Un - unidade', 2, 3, 50.5, 6, 'True')")
        Dim id = TestDb.Query("select idproduto from produtos where nome = 'GEL EDITAR'").Rows(0)(0).ToString
        LoadMain()
        Dim f = Open(DefaultForm(Of salao.cadastroproduto)())
        Find(Of TabControl)(f, "TabControl1").SelectedIndex = 1
        Click(f, "ALTERAÇÃODEPRODUTOSToolStripMenuItem")
        Dim grade = Find(Of DataGridView)(f, "gridgrupo")
        ' Column 0 holds the product id and column 2 its name, so the seeded row is found by id.
        Dim linha = grade.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = id)
        grade.CurrentCell = linha.Cells(2)
        ' The list's Editar button column opens the product in the edit panel.
        Dim botao = grade.Columns("btneditar")
        Assert.True(botao.Visible)
        ' The form's own CellClick handler is called directly with the Editar column's index, as a
        ' click on that button raises it.
        f.gridgrupo_CellClick(grade, New DataGridViewCellEventArgs(botao.Index, linha.Index))
        Assert.Equal("GEL EDITAR", Find(Of TextBox)(f, "txtnomprod").Text)
        Find(Of TextBox)(f, "txtnomprod").Text = "GEL EDITADO"
        ' The sale price typed key by key, its decimal comma with the digits.
        Dim venda = Find(Of TextBox)(f, "txtvalorvenda")
        venda.Text = ""
        ' Each character goes through the box's OnKeyPress, so the form's key filter sees it. Only
        ' a character left unhandled is appended, as a real keystroke would be, so "7,50" reaches
        ' the box only if the filter accepts the digits and the comma.
        For Each c In "7,50"
            Dim tecla As New KeyPressEventArgs(c)
            GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(venda, {tecla})
            If Not tecla.Handled Then venda.AppendText(c)
        Next
        Click(f, "Button6")
        Dim t = TestDb.Query("select nome, valorvenda, nomedogrupo, porcentagem from produtos where idproduto = @p0", id)
        Assert.Equal("GEL EDITADO", t.Rows(0)(0).ToString)
        Assert.Equal(7.5D, CDec(t.Rows(0)(1)))
        Assert.Equal("CABELO", t.Rows(0)(2).ToString)
        ' The margin shown as "50,50" keeps its decimals.
        Assert.Equal(50.5D, CDec(t.Rows(0)(3)))
        ' The PDV's product list is reloaded with the new price.
        Assert.Equal(7.5D, CDec(salao.Form1.estoquenow.Select("idproduto = " & id)(0)("valorvenda")))
        Click(f, "ALTERAÇÃODEPRODUTOSToolStripMenuItem")
        Assert.Contains("GEL EDITADO", Nomes(grade))
        f.Close()
    End Sub

    <Fact>
    Public Sub Product_IsDeletedFromTheProductList_OnlyWithoutStock()
        TestDb.Prepare()
        ' One product with no stock and one with 3 units; only the first may be deleted.
        TestDb.Query("insert into produtos (codigo, nome, qtdatu, ativo) values ('01', 'GEL EXCLUIR', 0, 'True'), ('01', 'GEL COM ESTOQUE', 3, 'True')")
        LoadMain()
        Dim f = Open(DefaultForm(Of salao.cadastroproduto)())
        Find(Of TabControl)(f, "TabControl1").SelectedIndex = 1
        Click(f, "ALTERAÇÃODEPRODUTOSToolStripMenuItem")
        Dim grade = Find(Of DataGridView)(f, "gridgrupo")
        Assert.True(grade.Columns("btn").Visible)
        ' The list is built anew after each click, the refused one too.
        For Each nome In {"GEL COM ESTOQUE", "GEL EXCLUIR"}
            Dim linha = grade.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(2).Value.ToString = nome)
            ' AnswerYes accepts the confirmation the delete button raises.
            Dialogs.AnswerYes(Sub() ClickCell(linha.Cells("btn"), "OnCellClick"))
        Next
        Assert.Equal(0, Count("select count(*) from produtos where nome = 'GEL EXCLUIR'"))
        Assert.DoesNotContain("GEL EXCLUIR", Nomes(grade))
        ' A product with stock is kept.
        Assert.Equal(1, Count("select count(*) from produtos where nome = 'GEL COM ESTOQUE'"))
        ' After the list is rebuilt, GroupBox3 is expected to be hidden.
        Assert.False(Find(Of GroupBox)(f, "GroupBox3").Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub Product_SearchedInTheList_ShowsItsName_AndANameTypedOverRenamesNoGroup()
        TestDb.Prepare()
        TestDb.Query("insert into produtos (codigo, nome, nomedogrupo, qtdatu, ativo) values ('01', 'GEL BUSCADO', 'GRUPO DO GEL', 0, 'True')")
        Dim id = TestDb.Query("select idproduto from produtos where nome = 'GEL BUSCADO'").Rows(0)(0)
        ' A group whose id is the product's.
        TestDb.Query("replace into grupoestoque (idgrupo, nomegrupo) values (@p0, 'GRUPO DO GEL')", id)
        LoadMain()
        Dim f = Open(DefaultForm(Of salao.cadastroproduto)())
        Find(Of TabControl)(f, "TabControl1").SelectedIndex = 1
        Click(f, "ALTERAÇÃODEPRODUTOSToolStripMenuItem")
        ' Typing into the search box filters the list. In the filtered list the name is in column
        ' 1, not column 2 as in the full list that Nomes reads.
        Find(Of TextBox)(f, "TextBox1").Text = "GEL BUSC"
        Dim grade = Find(Of DataGridView)(f, "gridgrupo")
        Assert.Equal("GEL BUSCADO", grade.Rows(0).Cells(1).FormattedValue)
        grade.CurrentCell = grade.Rows(0).Cells(1)
        ' The name cell is edited as a user would: BeginEdit opens the editor, the text is
        ' replaced, and EndEdit commits it and raises the grid's end-edit handlers.
        grade.BeginEdit(False)
        grade.EditingControl.Text = "GEL NOVO"
        grade.EndEdit()
        ' Both the group with the product's id and the product's own group name must be unchanged
        ' by the typed-over name.
        Assert.Equal("GRUPO DO GEL", TestDb.Query("select nomegrupo from grupoestoque where idgrupo = @p0", id).Rows(0)(0))
        Assert.Equal("GRUPO DO GEL", TestDb.Query("select nomedogrupo from produtos where idproduto = @p0", id).Rows(0)(0))
        f.Close()
    End Sub

    <Fact>
    Public Sub StockEntry_RaisesTheStock_RecordsThePayable_AndRepricesTheProduct()
        TestDb.Prepare()
        TestDb.Query("insert into fornecedores (pessoa, razaosocial, nomefantasia) values ('Juridica', 'FORNECEDOR ESTOQUE LTDA', 'FORNECEDOR ESTOQUE')")
        TestDb.Query("insert into centrodecustoestoque (nomecentro) values ('CUSTO ESTOQUE')")
        ' Its code is a bar code, as the register stores it, not one of the services' (<= '03').
        TestDb.Query("insert into produtos (codigo, nome, qtdatu, preco, valorvenda, tipo, porcentagem, ativo) values ('7891000', 'CREME ESTOQUE', 2, 5, 8, 'Un', 50.5, 'True')")
        Dim id = TestDb.Query("select idproduto from produtos where nome = 'CREME ESTOQUE'").Rows(0)(0).ToString
        LoadMain()
        Dim f = Open(DefaultForm(Of salao.cadastroproduto)())
        Dim abas = Find(Of TabControl)(f, "TabControl1")
        abas.SelectedIndex = 2
        ' Besides selecting the entry tab, the tab control's Click is raised by reflection, so
        ' handlers tied to clicking the tab run as they do for a user.
        abas.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(abas, {EventArgs.Empty})
        Click(f, "ToolStripMenuItem2")
        Find(Of TextBox)(f, "TextBox2").Text = id
        ' The Leave handler is called directly to look the typed id up, as leaving the box would.
        f.TextBox2_Leave(Nothing, EventArgs.Empty)
        Assert.Equal("CREME ESTOQUE", Find(Of TextBox)(f, "txtnumproduto").Text)
        Find(Of NumericUpDown)(f, "txtqtdcomprada").Value = 3
        ' A new unit cost, typed with the decimal comma.
        Find(Of TextBox)(f, "txtvalorunitario").Text = "11,50"
        Find(Of ComboBox)(f, "cbfornecedor").SelectedItem = "FORNECEDOR ESTOQUE"
        Find(Of ComboBox)(f, "cbcentrodecusto").SelectedItem = "CUSTO ESTOQUE"
        Find(Of ComboBox)(f, "cbopag").Text = "PIX"
        ' The stock counter is read before saving, so the save must raise it by exactly one.
        Dim contador = Count("select carregavarprodutoestoque from atualiza")
        ' The save is checked below. Stock becomes 2 + 3 = 5. The entry row and the payable both
        ' total 3 × 11.50 = 34.50. The product is repriced: 11.50 × 50.5 % = 5.8075, so sale =
        ' 17.3075, compared as 17.31.
        Click(f, "Button7")
        Assert.Equal("5", TestDb.Query("select qtdatu from produtos where idproduto = @p0", id).Rows(0)(0).ToString)
        Assert.Equal(1, Count("select count(*) from entradaprodutosestoque where idproduto = @p0 and qtdcomprada = 3 and fornecedor = 'FORNECEDOR ESTOQUE' and data = curdate() and valor = 11.50 and valorcusto = 11.50 and valortotal = 34.50", id))
        Assert.Equal(contador + 1, Count("select carregavarprodutoestoque from atualiza"))
        Assert.Equal(1, Count("select count(*) from contaspag where nomeconta = 'CREME ESTOQUE' and pagamento = 'PIX' and centrodecusto = 'CUSTO ESTOQUE' and valor = 34.50"))
        ' The new cost and the sale price from it and the product's 50,50 %, kept with its decimals:
        ' 11,50 + 5,8075.
        Assert.Equal(1, Count("select count(*) from produtos where idproduto = @p0 and preco = 11.5 and valorvenda = 17.31 and porcentagem = 50.5", id))
        ' The PDV's product list is reloaded with that price.
        Assert.Equal(17.31D, CDec(salao.Form1.estoquenow.Select("idproduto = " & id)(0)("valorvenda")))

        ' The next entry of the same screen shows the new cost, and one at a new cost and margin
        ' prices the product from both: 20 + 60,5 %.
        Find(Of TextBox)(f, "TextBox2").Text = id
        ' Looking the same product up again must show the cost saved by the first entry.
        f.TextBox2_Leave(Nothing, EventArgs.Empty)
        Assert.Equal(11.5D, CDec(Find(Of TextBox)(f, "txtvalorunitario").Text))
        ' Its current stock, 2 + 3, not the 3 its entries bought.
        Assert.Equal("5", Find(Of TextBox)(f, "TextBox9").Text)
        Find(Of NumericUpDown)(f, "txtqtdcomprada").Value = 1
        Find(Of TextBox)(f, "txtvalorunitario").Text = "20"
        Find(Of TextBox)(f, "txtmarginlucro").Text = "60,5"
        Find(Of ComboBox)(f, "cbfornecedor").SelectedItem = "FORNECEDOR ESTOQUE"
        Find(Of ComboBox)(f, "cbcentrodecusto").SelectedItem = "CUSTO ESTOQUE"
        ' The second entry's checks: stock 5 + 1 = 6. New cost 20 at a 60.5 % margin gives 20 ×
        ' 60.5 % = 12.10, so the sale price is 32.10.
        Click(f, "Button7")
        Assert.Equal(1, Count("select count(*) from produtos where idproduto = @p0 and qtdatu = 6 and preco = 20 and valorvenda = 32.10 and porcentagem = 60.5", id))
        Assert.Equal(32.1D, CDec(salao.Form1.estoquenow.Select("idproduto = " & id)(0)("valorvenda")))
        f.Close()
    End Sub

    <Fact>
    Public Sub StockEntry_OpensFromThePurchaseList_WithItsDates()
        TestDb.Prepare()
        TestDb.Query("insert into produtos (codigo, nome, qtdatu, preco, valorvenda, tipo, porcentagem, ativo) values ('01', 'TONICO COMPRA', 2, 5, 8, 'Un', 60, 'True')")
        ' The seeded purchase has its own purchase and expiry dates, which the entry panel must
        ' show when it opens.
        TestDb.Query("insert into entradaprodutosestoque (idproduto, nomedoproduto, local, tipo, data, codbarras, qtdcomprada, valorcusto, valortotal, fornecedor, centrodecusto, datavalidade, qtdpedido) " &
                     "select idproduto, nome, '', 'Un', '2024-03-05', '', 2, 5, 10, 'FORNECEDOR COMPRA', 'CUSTO COMPRA', '2025-06-30', 2 from produtos where nome = 'TONICO COMPRA'")
        LoadMain()
        Dim f = Open(DefaultForm(Of salao.cadastroproduto)())
        Find(Of TabControl)(f, "TabControl1").SelectedIndex = 2
        Click(f, "ToolStripMenuItem3")
        ' The purchase's Compras button opens it in the entry panel.
        Dim grade = Find(Of DataGridView)(f, "dgdestoqueentrada")
        Dim linha = grade.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(2).Value.ToString = "TONICO COMPRA")
        ' The purchase row's button column is clicked through OnCellContentClick, the default.
        ClickCell(linha.Cells("btneditar"))
        Assert.Equal("TONICO COMPRA", Find(Of TextBox)(f, "txtnumproduto").Text)
        ' Only the date part is compared, because the picker's value may carry a time of day.
        Assert.Equal(#3/5/2024#, Find(Of DateTimePicker)(f, "DateTimePicker1").Value.Date)
        Assert.Equal(#6/30/2025#, Find(Of DateTimePicker)(f, "datavalidade").Value.Date)
        f.Close()
    End Sub

    <Fact>
    Public Sub LowStock_IsListed_AndItsReportOpensInThePrintWindow()
        TestDb.Prepare()
        ' Stock 1 is below the minimum of 3, so the product counts as lacking.
        TestDb.Query("insert into produtos (codigo, nome, qtdatu, qtdmin, preco, tipo, ativo) values ('01', 'ESMALTE FALTA', 1, 3, 7, 'Un', 'True')")
        TestDb.Query("insert into entradaprodutosestoque (idproduto, nomedoproduto, qtdcomprada) select idproduto, nome, 1 from produtos where nome = 'ESMALTE FALTA'")
        LoadMain()
        ' Form1.tablogo is filled here from the logo table before any print window opens.
        salao.Form1.tablogo = TestDb.Query("select imagem from logo")
        Dim f = Open(DefaultForm(Of salao.cadastroproduto)())
        Find(Of TabControl)(f, "TabControl1").SelectTab(2)
        ' The menu's click handler is called directly on the stock tab to list the products
        ' lacking.
        f.PRODUTOSEMFALTAToolStripMenuItem1_Click(Nothing, EventArgs.Empty)
        Dim grade = Find(Of DataGridView)(f, "dgdestoqueentrada")
        Assert.Contains("ESMALTE FALTA", grade.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value.ToString))
        Click(f, "Button16")
        Dim imp = DefaultForm(Of salao.frmimp)()
        Assert.True(imp.Visible)
        ' Single asserts the print window holds exactly one grid, the report.
        Dim relatorio = AllControls(imp).OfType(Of DataGridView)().Single()
        Assert.Contains("ESMALTE FALTA", Cells(relatorio))
        ' Closing a form shown without a dialog disposes it, so the next DefaultForm call returns
        ' a fresh print window for the second report.
        imp.Close()

        ' The current-stock report of the same tab.
        Click(f, "ESTOQUEATUALToolStripMenuItem")
        Click(f, "Button16")
        imp = DefaultForm(Of salao.frmimp)()
        Assert.Contains("ESMALTE FALTA", Cells(AllControls(imp).OfType(Of DataGridView)().Single()))
        imp.Close()
        f.Close()
    End Sub

    ''' <summary>
    ''' Flattens every cell of every row. Convert.ToString turns Nothing and DBNull into an empty
    ''' string, so blank report cells do not throw as they would in Nomes.
    ''' </summary>
    Private Shared Function Cells(grade As DataGridView) As IEnumerable(Of String)
        Return grade.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell)).Select(Function(c) Convert.ToString(c.Value)).ToList()
    End Function

    <Fact>
    Public Sub StockGroup_IsIncludedActive_AndOfferedToNewProducts()
        LoadMain()
        Dim f = Open(DefaultForm(Of salao.cadastroproduto)())
        Find(Of TabControl)(f, "TabControl1").SelectedIndex = 1
        ' TEToolStripMenuItem opens the stock group panel on the product tab.
        Click(f, "TEToolStripMenuItem")
        Find(Of TextBox)(f, "txtnomegrupo").Text = "GRUPO PRODUTOS"
        Click(f, "Button3")
        Assert.Equal(1, Count("select count(*) from grupoestoque where nomegrupo = @p0 and ativo = 'True'", "GRUPO PRODUTOS"))
        ' Reopening the product inclusion panel reloads the group list, which must now offer the
        ' new group.
        Click(f, "INCLUSÃODEPRODUTOSToolStripMenuItem1")
        Assert.Contains("GRUPO PRODUTOS", Find(Of ComboBox)(f, "cbgrupo").Items.Cast(Of Object).Select(Function(o) o.ToString))
        f.Close()
    End Sub

    <Fact>
    Public Sub ProductSearch_OpensTheChosenServiceInTheRegister()
        TestDb.Prepare()
        ' A service row: code "02", a price, a half-hour duration, and the package, session and
        ' additive flags false.
        TestDb.Query("insert into produtos (codigo, nome, preco, ativo, duracao, pacote, sessao, aditivos) values ('02', 'CORTE PESQUISA', 30, 'True', '00:30:00', 'False', 'False', 'False')")
        Dim id = TestDb.Query("select idproduto from produtos where nome = 'CORTE PESQUISA'").Rows(0)(0).ToString
        LoadMain()
        Dim f = Open(DefaultForm(Of salao.frmpesquisaproduto)())
        Find(Of TextBox)(f, "TxtCampo").Text = "CORTE PESQ"
        Dim grade = Find(Of DataGridView)(f, "DgdGrade")
        ' The typed text filters the search grid down to the one seeded service.
        Assert.Equal(1, grade.Rows.Count)
        grade.CurrentCell = grade.Rows(0).Cells(1)
        ' Enter is sent through the grid's protected OnKeyDown, so the search's key handler opens
        ' the current row.
        grade.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grade, {New KeyEventArgs(Keys.Enter)})
        Dialogs.Pump(200)
        ' The search opens the register's default instance, which the test reads without having
        ' opened it.
        Dim cad = DefaultForm(Of salao.cadastroproduto)()
        Assert.True(cad.Visible)
        Assert.Equal(id, Find(Of TextBox)(cad, "txtid").Text)
        Assert.Equal("CORTE PESQUISA", Find(Of Label)(cad, "nomemostra").Text)
        cad.Close()
    End Sub

    <Fact>
    Public Sub ProductSearch_HandsAProductInStockToAProfessionalsWithdrawal()
        TestDb.Prepare()
        TestDb.Query("insert into produtos (codigo, nome, qtdatu, preco, valorvenda, tipo, ativo) values ('01', 'LIXA RETIRADA', 6, 2, 4.5, 'Un', 'True')")
        TestDb.Query("insert into entradaprodutosestoque (idproduto, nomedoproduto, qtdcomprada) select idproduto, nome, 6 from produtos where nome = 'LIXA RETIRADA'")
        Dim entrada = TestDb.Query("select identradaproduto, idproduto from entradaprodutosestoque where nomedoproduto = 'LIXA RETIRADA'").Rows(0)
        LoadMain()
        ' The withdrawal tab's search button, on the register as the program creates it (its load
        ' needs the webcam driver).
        Dim f = DefaultForm(Of salao.cadastrofuncionario)()
        ' Watching is started by hand because Open, which normally starts it, is not used here.
        Dialogs.Watch()
        ' The private click handler of the withdrawal tab's search button is called by reflection.
        f.GetType().GetMethod("Button2_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
        Dialogs.Pump(200)
        Dim p = DefaultForm(Of salao.frmpesquisaproduto)()
        Assert.True(p.Visible)
        Find(Of TextBox)(p, "TxtCampo").Text = "LIXA RET"
        Dim grade = Find(Of DataGridView)(p, "DgdGrade")
        grade.CurrentCell = grade.Rows(0).Cells(1)
        grade.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grade, {New KeyEventArgs(Keys.Enter)})
        Dialogs.Pump(200)
        ' The chosen product fills the withdrawal fields: its id, name, stock of 6, its
        ' stock-entry id, a quantity of 1, and a subtotal of 1 × 4.5.
        Assert.Equal(entrada(1).ToString, Find(Of TextBox)(f, "txtdesc").Text)
        Assert.Equal("LIXA RETIRADA", Find(Of Label)(f, "lbldesc").Text)
        Assert.Equal("6", Find(Of TextBox)(f, "txtestoque").Text)
        Assert.Equal(entrada(0).ToString, Find(Of TextBox)(f, "identradaproduto").Text)
        Assert.Equal("1", Find(Of TextBox)(f, "txtqtd").Text)
        Assert.Equal(4.5, CDbl(Find(Of Label)(f, "lblsub").Text))
        ' Disposed rather than closed, since the form was never shown.
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Category_IsAdded_OfferedToProfessionals_AndABlankOneIsRefused()
        LoadMain()
        Dim f = Open(DefaultForm(Of salao.Cadastro_Categoria)())
        ' Saving with no name is refused first.
        Click(f, "Button1")
        Assert.Contains("Você deve preencher o nome da categoria", Dialogs.Texts)
        Find(Of TextBox)(f, "txtcategoria").Text = "MANICURE"
        Click(f, "Button1")
        Assert.Equal(1, Count("select count(*) from categoria where categoria = @p0", "MANICURE"))
        ' The new category must reach the shared table Form1.categoriageral, which other screens
        ' read.
        Assert.Contains("MANICURE", salao.Form1.categoriageral.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
        ' The same name typed again is refused, and the row count stays 1.
        Find(Of TextBox)(f, "txtcategoria").Text = "MANICURE"
        Click(f, "Button1")
        Assert.Contains("Essa categoria já está cadastrada", Dialogs.Texts)
        Assert.Equal(1, Count("select count(*) from categoria where categoria = @p0", "MANICURE"))
        f.Close()
    End Sub

    <Fact>
    Public Sub PaymentMethod_IsAddedAndListed_AndADuplicateIsRefused()
        LoadMain()
        Dim f = Open(DefaultForm(Of salao.formformapag)())
        Find(Of TextBox)(f, "txtnomeforma").Text = "PIX PRODUTOS"
        Click(f, "Button1")
        Assert.Equal(1, Count("select count(*) from formapag where nomeforma = @p0", "PIX PRODUTOS"))
        ' The new method must appear in the form's list at once.
        Assert.Contains("PIX PRODUTOS", Find(Of ListBox)(f, "ListBox1").Items.Cast(Of Object).Select(Function(o) o.ToString))
        ' A second save of the same name is refused, and the count stays 1.
        Find(Of TextBox)(f, "txtnomeforma").Text = "PIX PRODUTOS"
        Click(f, "Button1")
        Assert.Contains("Essa forma de pagamento já está cadastrada", Dialogs.Texts)
        Assert.Equal(1, Count("select count(*) from formapag where nomeforma = @p0", "PIX PRODUTOS"))
        f.Close()
    End Sub

    <Fact>
    Public Sub CostCentre_IsRegisteredActive_AndADuplicateIsRefused()
        LoadMain()
        Dim f = Open(DefaultForm(Of salao.cad_centro_de_custo)())
        Find(Of TextBox)(f, "txtcentrodecusto").Text = "CUSTO PRODUTOS"
        Click(f, "btngravacentrodecusto")
        Assert.Equal(1, Count("select count(*) from centrodecustoestoque where nomecentro = @p0 and ativo = 'True'", "CUSTO PRODUTOS"))
        ' The new centre must also be in the shared Form1.centrodecustos table.
        Assert.Equal(1, salao.Form1.centrodecustos.Select("nomecentro = 'CUSTO PRODUTOS'").Length)
        Find(Of TextBox)(f, "txtcentrodecusto").Text = "CUSTO PRODUTOS"
        Click(f, "btngravacentrodecusto")
        Assert.Contains("Este nome de CENTRO DE CUSTOS já está em uso", Dialogs.Texts)
        Assert.Equal(1, Count("select count(*) from centrodecustoestoque where nomecentro = @p0", "CUSTO PRODUTOS"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Operator_IsRegisteredWithARevenueCentre_AndNeedsOne()
        LoadMain()
        ' A revenue centre is registered first through its own form, whose save button carries the
        ' cost-centre button's name, so the operator can use it.
        Dim c = Open(DefaultForm(Of salao.centrodereceita)())
        Find(Of TextBox)(c, "txtcentrodereceita").Text = "RECEITA PRODUTOS"
        Click(c, "btngravacentrodecusto")
        Assert.Equal(1, Count("select count(*) from centrodereceita where nomecentro = @p0 and ativo = 'True'", "RECEITA PRODUTOS"))
        c.Close()

        Dim f = Open(DefaultForm(Of salao.cadoperadora)())
        Find(Of ComboBox)(f, "cboperadora").Text = "OPERADORA PRODUTOS"
        Find(Of NumericUpDown)(f, "numero1").Value = 10
        ' Saving with no revenue centre chosen is refused, and no operator row is written.
        Click(f, "btnajugrava")
        Assert.Contains("SELECIONE O CENTRO DE RECEITA", Dialogs.Texts)
        Assert.Equal(0, Count("select count(*) from operadora where nome = @p0", "OPERADORA PRODUTOS"))
        Find(Of ComboBox)(f, "cbcentrodereceita").Text = "RECEITA PRODUTOS"
        Click(f, "btnajugrava")
        Dim t = TestDb.Query("select vcprimeiro, centrodereceita from operadora where nome = @p0", "OPERADORA PRODUTOS")
        Assert.Equal(1, t.Rows.Count)
        ' The value typed in numero1 is stored in vcprimeiro.
        Assert.Equal("10", t.Rows(0)(0).ToString)
        Assert.Equal("RECEITA PRODUTOS", t.Rows(0)(1).ToString)
        f.Close()
    End Sub

    <Fact>
    Public Sub RevenueCentre_IsDeletedFromItsList_AndTheCostCentreOfTheSameIdStays()
        TestDb.Prepare()
        TestDb.Query("insert into centrodereceita (nomecentro, ativo) values ('RECEITA EXCLUIR', 'True')")
        Dim id = TestDb.Query("select idcentrodereceita from centrodereceita where nomecentro = 'RECEITA EXCLUIR'").Rows(0)(0)
        ' insert ignore skips the row if that id is already taken, so either way a cost centre
        ' with the revenue centre's id exists before the delete.
        TestDb.Query("insert ignore into centrodecustoestoque (idcentrodecusto, nomecentro, ativo) values (@p0, 'CUSTO MESMO ID', 'True')", id)
        LoadMain()
        Dim c = Open(DefaultForm(Of salao.centrodereceita)())
        Dim grade = Find(Of DataGridView)(c, "gridgrupo")
        ' The literal is written first, so a row with an empty name cell compares False instead of
        ' throwing.
        Dim linha = grade.Rows.Cast(Of DataGridViewRow).First(Function(r) "RECEITA EXCLUIR".Equals(r.Cells("nomecentro").Value))
        ' The row's Excluir button: the list is then built anew.
        Dialogs.AnswerYes(Sub() ClickCell(linha.Cells("btn")))
        Assert.Contains("CENTRO DE RECEITA REMOVIDO COM SUCESSO", Dialogs.Texts)
        Assert.Equal(0, Count("select count(*) from centrodereceita where nomecentro = 'RECEITA EXCLUIR'"))
        ' Deleting the revenue centre must leave the cost centre that shares its id.
        Assert.Equal(1, Count("select count(*) from centrodecustoestoque where idcentrodecusto = @p0", id))
        Assert.DoesNotContain("RECEITA EXCLUIR", grade.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells("nomecentro").Value)))
        c.Close()
    End Sub

    <Fact>
    Public Sub RevenueCentre_IsRenamedInItsList_OnlyWhenChanged_AndTheCostCentreOfTheSameIdStays()
        TestDb.Prepare()
        TestDb.Query("insert into centrodereceita (nomecentro, ativo) values ('RECEITA RENOMEIA', 'True')")
        ' The highest id is taken as the row just inserted.
        Dim id = TestDb.Query("select max(idcentrodereceita) from centrodereceita").Rows(0)(0)
        TestDb.Query("insert ignore into centrodecustoestoque (idcentrodecusto, nomecentro, ativo) values (@p0, 'CUSTO MESMO ID', 'True')", id)
        LoadMain()
        Dim c = Open(DefaultForm(Of salao.centrodereceita)())
        ' Another centre is registered, so the list is built anew with the name at index 1.
        Find(Of TextBox)(c, "txtcentrodereceita").Text = "RECEITA RENOMEIA OUTRA"
        Click(c, "btngravacentrodecusto")
        Dim grade = Find(Of DataGridView)(c, "gridgrupo")
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' Each call finds the cell again, since the list may have been rebuilt. It raises
        ' OnCellBeginEdit, sets the cell's value directly, then raises OnCellEndEdit, so the
        ' form's handlers can compare the value before and after the edit.
        Dim edita = Sub(nome As String)
                        Dim celula = grade.Rows.Cast(Of DataGridViewRow).First(Function(r) "RECEITA RENOMEIA".Equals(r.Cells("nomecentro").Value)).Cells("nomecentro")
                        grade.CurrentCell = celula
                        GetType(DataGridView).GetMethod("OnCellBeginEdit", flags).Invoke(grade, {New DataGridViewCellCancelEventArgs(celula.ColumnIndex, celula.RowIndex)})
                        celula.Value = nome
                        GetType(DataGridView).GetMethod("OnCellEndEdit", flags).Invoke(grade, {New DataGridViewCellEventArgs(celula.ColumnIndex, celula.RowIndex)})
                    End Sub
        Assert.Equal(1, grade.Columns("nomecentro").Index)
        ' Left as it was, the name saves nothing.
        edita("RECEITA RENOMEIA")
        ' Writing the same name back must bring no success message.
        Assert.DoesNotContain("CENTRO DE RECEITA ALTERADO COM SUCESSO", Dialogs.Texts)
        edita("RECEITA RENOMEADA")
        ' The rename is checked by id, and the cost centre with that id must keep its own name.
        Assert.Equal(1, Count("select count(*) from centrodereceita where idcentrodereceita = @p0 and nomecentro = 'RECEITA RENOMEADA'", id))
        Assert.Equal("CUSTO MESMO ID", TestDb.Query("select nomecentro from centrodecustoestoque where idcentrodecusto = @p0", id).Rows(0)(0))
        c.Close()
    End Sub

    <Fact>
    Public Sub CostCentre_IsToggledAndDeletedFromItsList_InEitherColumnOrder()
        TestDb.Prepare()
        For Each nome In {"CUSTO FICA", "CUSTO SAI 1", "CUSTO SAI 2"}
            TestDb.Query("insert into centrodecustoestoque (nomecentro, ativo) values (@p0, 'True')", nome)
        Next
        LoadMain()
        Dim c = Open(DefaultForm(Of salao.cad_centro_de_custo)())
        ' The list tab is selected, and the pump lets it fill before the grid is read.
        Find(Of TabControl)(c, "TabControl1").SelectedIndex = 1
        Dialogs.Pump(200)
        Dim grade = Find(Of DataGridView)(c, "gridgrupo")
        ' The column index is looked up by name at each call, never kept, because the column order
        ' changes between reloads.
        Dim celula = Function(nome As String, coluna As String) grade.Rows.Cast(Of DataGridViewRow).First(Function(r) nome.Equals(r.Cells("nomecentro").Value)).Cells(grade.Columns.Cast(Of DataGridViewColumn).First(Function(k) k.Name = coluna).Index)
        ' The first list has the check box and the button first; after each reload on screen the
        ' stored columns come first.
        Dialogs.AnswerYes(Sub() ClickCell(celula("CUSTO SAI 1", "btn")))
        ' Clicking the Ativo cell toggles the centre without a confirmation, so it is not wrapped
        ' in AnswerYes.
        ClickCell(celula("CUSTO FICA", "Ativo"))
        Dialogs.Pump(200)
        Dialogs.AnswerYes(Sub() ClickCell(celula("CUSTO SAI 2", "btn")))
        ' One success message for each of the two deletes.
        Assert.Equal(2, Dialogs.Texts.Where(Function(m) m = "CENTRO DE CUSTO REMOVIDO COM SUCESSO").Count)
        Assert.Equal(0, Count("select count(*) from centrodecustoestoque where nomecentro like 'CUSTO SAI%'"))
        Assert.Equal("False", TestDb.Query("select ativo from centrodecustoestoque where nomecentro = 'CUSTO FICA'").Rows(0)(0))
        Assert.Empty(grade.Rows.Cast(Of DataGridViewRow).Where(Function(r) Convert.ToString(r.Cells("nomecentro").Value).StartsWith("CUSTO SAI")))
        ' After the reload, the toggled centre's Ativo cell holds the boolean False.
        Assert.Equal(False, celula("CUSTO FICA", "Ativo").Value)
        c.Close()
    End Sub

    <Fact>
    Public Sub CostCentre_IsToggledAndDeletedFromTheProductsList()
        TestDb.Prepare()
        For Each nome In {"CUSTO LISTA FICA", "CUSTO LISTA SAI"}
            TestDb.Query("insert into centrodecustoestoque (nomecentro, ativo) values (@p0, 'True')", nome)
        Next
        LoadMain()
        Dim f = Open(DefaultForm(Of salao.cadastroproduto)())
        Find(Of TabControl)(f, "TabControl1").SelectedIndex = 1
        ' The cost centre list is reached from the product tab's menu; this form handles
        ' CellClick, hence "OnCellClick" below.
        Click(f, "ALTERAÇÃODECENTRODECUSTOSEXCLUSÃODECENTRODECUSTOSToolStripMenuItem")
        Dim grade = Find(Of DataGridView)(f, "gridgrupo")
        Dim celula = Function(nome As String, coluna As String) grade.Rows.Cast(Of DataGridViewRow).First(Function(r) nome.Equals(r.Cells("nomecentro").Value)).Cells(grade.Columns.Cast(Of DataGridViewColumn).First(Function(k) k.Name = coluna).Index)
        ' The Ativo tick toggles the centre and the list is built anew; X deletes it.
        ClickCell(celula("CUSTO LISTA FICA", "Ativo"), "OnCellClick")
        Dialogs.AnswerYes(Sub() ClickCell(celula("CUSTO LISTA SAI", "btn"), "OnCellClick"))
        Assert.Equal("False", TestDb.Query("select ativo from centrodecustoestoque where nomecentro = 'CUSTO LISTA FICA'").Rows(0)(0))
        Assert.Equal(0, Count("select count(*) from centrodecustoestoque where nomecentro = 'CUSTO LISTA SAI'"))
        ' Only the delete asks for confirmation; the toggle asks none.
        Assert.Equal(1, Dialogs.Texts.Where(Function(m) m.StartsWith("DESEJA MESMO REMOVER O CENTRO DE CUSTO")).Count)
        Assert.False(Find(Of GroupBox)(f, "GroupBox3").Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub CompanyAndBankAccount_AreRegistered()
        LoadMain()
        Dim f = Open(DefaultForm(Of salao.cadastro_empresaForm)())
        ' Typed in lower case; the company is expected stored in upper case.
        Find(Of ComboBox)(f, "cbempresa").Text = "seguradora produtos"
        Click(f, "btnajugrava")
        Assert.Equal(1, Count("select count(*) from empresa where empresa = @p0", "SEGURADORA PRODUTOS"))
        f.Close()

        Dim b = Open(DefaultForm(Of salao.cdbancaria)())
        ' The bank name is expected stored in upper case too, as "BANCO PRODUTOS".
        Find(Of ComboBox)(b, "cbbanco").Text = "banco produtos"
        Find(Of TextBox)(b, "txtagencia").Text = "1234"
        Find(Of TextBox)(b, "txtconta").Text = "98765"
        Find(Of TextBox)(b, "txtchave").Text = "pix@produtos"
        Click(b, "btnajugrava")
        Dim t = TestDb.Query("select agencia, conta, chavepix from bancaria where nome = @p0", "BANCO PRODUTOS")
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal("98765", t.Rows(0)(1).ToString)
        b.Close()
    End Sub

    <Fact>
    Public Sub Supplier_IsSaved_AndTheSearchOpensIt()
        LoadMain()
        Dim f = Open(DefaultForm(Of salao.cadastrofornecedores)())
        ' ToolStripButton4 starts a new supplier. The first save has no person type chosen and is
        ' refused.
        Click(f, "ToolStripButton4")
        Find(Of TextBox)(f, "txtrazaosocial").Text = "FORNECEDOR PRODUTOS LTDA"
        Click(f, "ToolStripButton5")
        Assert.Contains("Você deve selecioanar pessoa Jurídica ou Física", Dialogs.Texts)
        Find(Of ComboBox)(f, "cmbinscricao").Text = "Juridica"
        Find(Of TextBox)(f, "txtnomefantasia").Text = "FORNECEDOR PRODUTOS"
        Click(f, "ToolStripButton5")
        ' The supplier's code is read from the database so the search result can be matched
        ' against it.
        Dim codigo = TestDb.Query("select codigo from fornecedores where razaosocial = @p0", "FORNECEDOR PRODUTOS LTDA")
        Assert.Equal(1, codigo.Rows.Count)
        ' A new record is started again before searching, so the fields shown afterwards come from
        ' the search.
        Click(f, "ToolStripButton4")

        ' ToolStripButton3 opens the supplier search's default instance.
        Click(f, "ToolStripButton3")
        Dim p = DefaultForm(Of salao.pesquisafornecedores)()
        Find(Of TextBox)(p, "TxtCampo").Text = "FORNECEDOR PRODUTOS"
        Dim grade = Find(Of DataGridView)(p, "Dgdgrade")
        grade.CurrentCell = grade.Rows(0).Cells(1)
        grade.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grade, {New KeyEventArgs(Keys.Enter)})
        Dialogs.Pump(200)
        ' The code is shown in a Label, not a TextBox.
        Assert.Equal(codigo.Rows(0)(0).ToString, Find(Of Label)(f, "txtcodigo").Text)
        Assert.Equal("FORNECEDOR PRODUTOS", Find(Of TextBox)(f, "txtnomefantasia").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Supplier_SavedAgainAfterItsInsert_IsUpdated_NotInsertedTwice()
        LoadMain()
        Dim f = Open(DefaultForm(Of salao.cadastrofornecedores)())
        Click(f, "ToolStripButton4")
        Find(Of ComboBox)(f, "cmbinscricao").Text = "Juridica"
        Find(Of TextBox)(f, "txtrazaosocial").Text = "FORNECEDOR DUAS VEZES LTDA"
        Find(Of TextBox)(f, "txtnomefantasia").Text = "FORNECEDOR DUAS VEZES"
        ' Saved twice in a row; the second save must update the row written by the first, leaving
        ' one row.
        Click(f, "ToolStripButton5")
        Click(f, "ToolStripButton5")
        Assert.Equal(1, Count("select count(*) from fornecedores where razaosocial = @p0", "FORNECEDOR DUAS VEZES LTDA"))
        f.Close()
    End Sub
End Class
