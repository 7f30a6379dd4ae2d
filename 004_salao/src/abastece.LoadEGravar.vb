' Records vehicle expenses (fuel, fines and maintenance) in MySQL through one form. On load it
' fills the vehicle, driver and supplier combo boxes and then shows one fuel record. The save menu
' item checks which tab is selected, validates that tab's fields, and then inserts or updates. An
' empty id text box means a new record. After an insert, the highest id in the table is read back
' into that box, so the next save on that tab becomes an update.
Imports MySql.Data.MySqlClient
Imports System.Globalization


Partial Public Class abastece
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The combo boxes are filled before the record is read, so the supplier and vehicle names
    ''' later assigned to cbpostoz and cbveiculosz already exist as items.
    ''' </summary>
    Public Sub abastece_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        panelcombustivel.Visible = False
        panelmulta.Visible = False
        panelmanutencao.Visible = False

        carrega_combo_veiculos()
        carrega_condutores()
        carrega_combo_fornecedores()

        Dim tabelalogo As DataTable

        Dim dtabertura = dataini.Value
        Dim ano_mes_dia_abertural = Format(dtabertura, "yyyyMMdd")

        Dim dtfechamento = datafim.Value
        Dim ano_mes_dia_fechamento = Format(dtfechamento, "yyyyMMdd")

        tabelalogo = New DataTable

        ' With origem equal to "pesquisa_combustivel" the record whose id is in idabastece is
        ' shown; otherwise the row with the highest idabastecimento is shown.
        If origem = "pesquisa_combustivel" Then

            tab = banco.Consulta("select idabastecimento,data as Data,posto as Posto,tpcomb Tp_Comb,preco as Preco,hodometro as Hodometro,gasto as Gasto,litros as Lt,veiculo as Veiculo from " & _
                                              "abastecimento where idabastecimento='" & escapa_sql(idabastece) & "'")

        Else

            tab = banco.Consulta("select idabastecimento,data as Data,posto as Posto,tpcomb Tp_Comb,preco as Preco,hodometro as Hodometro,gasto as Gasto,litros as Lt,veiculo as Veiculo from " & _
                                 "abastecimento where idabastecimento=(select max(idabastecimento)from abastecimento)")

        End If

        ' Adds a nullable byte-array column named "imagem". Its default is the first cell of
        ' Form1.tablogo when that table has rows, otherwise an empty byte array, so the default is
        ' never DBNull.
        Dim col As Object = New DataColumn
        col.dataType = System.Type.GetType("System.Byte[]")
        col.AllowDBNull = True
        col.ColumnName = "imagem"

        If Form1.tablogo.Rows.Count > 0 Then
            col.DefaultValue = Form1.tablogo.Rows(0)(0)
        Else
            col.DefaultValue = New Byte() {}
        End If

        tab.Columns.Add(col)

        ' Only the first row is used, and its cells are read by position in the order of the
        ' select list. Item 4 is preco and item 6 is gasto, each shown after the prefix "R$ ".
        If tab.Rows.Count > 0 Then


            idabastecimentoz.Text = tab.Rows(0).Item(0).ToString
            ' The date goes through its string form, so the current culture must be able to parse
            ' that string back.
            vencimentoz.Value = CType(tab.Rows(0).Item(1).ToString, Date)
            cbpostoz.Text = tab.Rows(0).Item(2).ToString
            cbcombz.Text = tab.Rows(0).Item(3).ToString
            precoz.Text = "R$ " & tab.Rows(0).Item(4).ToString
            hodometroz.Text = tab.Rows(0).Item(5).ToString
            gastoz.Text = "R$ " & tab.Rows(0).Item(6).ToString
            litrosz.Text = tab.Rows(0).Item(7)
            cbveiculosz.Text = tab.Rows(0).Item(8).ToString

        End If
    End Sub

    Sub carrega_condutores()

        cbcondutor.Items.Add("Todos")


        Dim table1 As DataTable
        table1 = New DataTable
        table1.Clear()

        table1 = banco.Consulta("select nome " & _
                                " from condutores")
        If table1.Rows.Count <> 0 Then
            For i As Integer = 0 To table1.Rows.Count - 1
                Dim dtvei As String = CStr(table1.Rows(i)(0))
                cbcondutor.Items.Add(dtvei)
            Next
        Else

        End If

    End Sub


    Sub carrega_combo_veiculos()

        cbvei.Items.Add("Todos")

        Dim table1 As DataTable
        table1 = New DataTable
        table1.Clear()

        table1 = banco.Consulta("select veiculo " & _
                                " from veiculos")
        If table1.Rows.Count <> 0 Then
            For i As Integer = 0 To table1.Rows.Count - 1
                Dim dtvei As String = CStr(table1.Rows(i)(0))
                cbveiculosz.Items.Add(dtvei)
                cbvei.Items.Add(dtvei)
                cbveiculo2.Items.Add(dtvei)
                veiculo.Items.Add(dtvei)
            Next
        Else

        End If

    End Sub

    Sub carrega_combo_fornecedores()

        cbpos.Items.Add("Todos")

        Dim table1 As DataTable
        table1 = New DataTable
        table1.Clear()

        table1 = banco.Consulta("select nomefantasia " & _
                                " from fornecedores")
        If table1.Rows.Count <> 0 Then
            For i As Integer = 0 To table1.Rows.Count - 1
                Dim dtvei As String = CStr(table1.Rows(i)(0))

                cbposto.Items.Add(dtvei)
                cbpos.Items.Add(dtvei)
                cboficina.Items.Add(dtvei)
                cbpostoz.Items.Add(dtvei)
            Next
        Else

        End If

    End Sub

    ''' <summary>
    ''' Tab index 1 is fuel, 2 is fines and 0 is maintenance; any other index saves nothing.
    ''' Validation compares each field with its placeholder text and stops at the first failure with
    ''' a message.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        If TabControl1.SelectedIndex = 1 Then '' Combustivel

            If cbveiculosz.Text = "Selecione" Then
                MessageBox.Show("Você precisa selecionar um Veículo")
                Return
            End If
            If cbpostoz.Text = "Selecione" Then
                MessageBox.Show("Selecione um fornecedor de combustível")
                Return
            End If
            If cbcombz.Text = "Selecione" Then
                MessageBox.Show("Selecione um tipo de combustívbel")
                Return
            End If
            If idabastecimentoz.Text = "" Then
                incluir_despesa()
            Else


                editar_despesa()


            End If


        ElseIf TabControl1.SelectedIndex = 2 Then  '' Multas

            If cbveiculo2.Text = "Selecione" Then
                MessageBox.Show("Selecione um veículo")
                Return
            End If
            If local.Text = "" Then
                MessageBox.Show("Insira o local da multa")
                Return
            End If
            If natureza.Text = "Selecione" Then

                MessageBox.Show("Selecione a natureza da multa")
                Return
            End If
            If infracao.Text = "" Then

                MessageBox.Show("Descreva a infração da multa")
                Return
            End If
            If cbcondutor.Text = "Selecione" Then

                MessageBox.Show("Selecione um condutor")
                Return
            End If

            If TextBox7.Text = "" Then

                insere_multa()

            Else

                atualiza_multa()

            End If


        ElseIf TabControl1.SelectedIndex = 0 Then   '' Manutencao

            If cboficina.Text = "Selecione" Then
                MessageBox.Show("Selecione a oficina de reparo")
                Return
            End If

            ' This check returns without showing a message, unlike the other checks.
            If veiculo.Text = "Selecione o veículo" Then

                Return
            End If

            If idmanutencao.Text = "" Then

                insere_manutencao()

            Else

                atualiza_manutencao()

            End If


        End If


    End Sub

    ''' <summary>
    ''' CStr of Nothing followed by concatenation with "" gives an empty string. The escaped result
    ''' is only meant to be placed inside single-quoted SQL literals, as every caller does.
    ''' </summary>
    Private Function escapa_sql(ByVal valor As Object) As String
        Return MySqlHelper.EscapeString(CStr(valor) & "")
    End Function

    ''' <summary>
    ''' Dates are written as yyyy-MM-dd and the cost with the invariant culture, so the decimal
    ''' separator is always a dot. For example, a cost of 150.5 becomes '150.5' whatever the UI
    ''' culture is.
    ''' </summary>
    Private Function insere_manutencao()

        Dim Table1 As DataTable


        ' Converting through ToShortDateString and back to Date keeps only the calendar day, with
        ' the time at midnight.
        Dim dtentrada As Date = entrada.Value.ToShortDateString

        Dim dtsaida As Date = saida.Value.ToShortDateString

        Dim gast As Decimal
        ' An empty cost box leaves gast at its default of 0.
        If txtgasto.Text = "" Then

        Else

            ' CType parses with the current culture, so the thousands and decimal marks typed in
            ' the box must follow it.
            gast = CType(txtgasto.Text, Decimal)
        End If

        gast = Replace(gast, "R$ ", "")

        sqlstring = "insert into manutencao (entrada,   saida,  dias,      oficina, gasto,    veiculo,    manutencao,    memorando    ) " & _
           "values ('" & Format(dtentrada, "yyyy-MM-dd") & "','" & Format(dtsaida, "yyyy-MM-dd") & "','" & escapa_sql(dias.Text) & "','" & _
           escapa_sql(cboficina.Text) & "','" & gast.ToString(CultureInfo.InvariantCulture) & "','" & _
           escapa_sql(veiculo.Text) & "','" & escapa_sql(manutencao.Text) & "','" & _
           escapa_sql(memorando.Text) & "')"

        executarcomando(sqlstring)


        Table1 = New DataTable
        Table1.Clear()

        ' Reading max(idmanutencao) right after the insert assumes it returns the new row's id.
        ' Putting that id in idmanutencao makes the next save call atualiza_manutencao.
        Table1 = banco.Consulta("select max(idmanutencao) " & _
                                " from manutencao")

        If Table1.Rows.Count <> 0 Then

            idmanutencao.Text = Table1.Rows(0).Item(0).ToString

        End If

        MessageBox.Show("Manutenção inserida com sucesso")

    End Function


    ''' <summary>
    ''' Builds the same fields as insere_manutencao and targets the row whose id is shown in
    ''' idmanutencao, which an earlier insert or load must have filled.
    ''' </summary>
    Private Function atualiza_manutencao()

        Dim dtentrada As Date = entrada.Value.ToShortDateString


        Dim dtsaida As Date = saida.Value.ToShortDateString


        Dim sql As String


        Dim gast As Decimal
        If txtgasto.Text = "" Then

        Else

            gast = CType(txtgasto.Text, Decimal)
        End If

        gast = Replace(gast, "R$ ", "")

        sql = " update manutencao set  entrada = '" & Format(dtentrada, "yyyy-MM-dd") & "'  , saida = '" & Format(dtsaida, "yyyy-MM-dd") & "'  , dias           = '" & escapa_sql(dias.Text) & "'  , oficina           = '" & escapa_sql(cboficina.Text) & "'  , gasto              = '" & gast.ToString(CultureInfo.InvariantCulture) & "'  , veiculo              = '" &
         escapa_sql(veiculo.Text) & "'  , manutencao              = '" & escapa_sql(manutencao.Text) & "'  , memorando            = '" & escapa_sql(memorando.Text) & "'  where idmanutencao = '" & escapa_sql(idmanutencao.Text) & "'"
        ' This goes through banco.EXECUTAR_COMANDO, while the inserts use executarcomando.
        banco.EXECUTAR_COMANDO(sql)
        MessageBox.Show("Manutenção atualizada com sucesso")
    End Function

    ''' <summary>
    ''' Three pickers give three dates: dia comes from datamulta, vencimento from multavencimento
    ''' and pagamento from datapagamento, each formatted as yyyy-MM-dd.
    ''' </summary>
    Private Function insere_multa()

        Dim dtvencimento As Date = multavencimento.Value.ToShortDateString

        Dim dtentrada As Date = datamulta.Value.ToShortDateString

        Dim dtsaida As Date = datapagamento.Value.ToShortDateString

        Dim Table1 As DataTable


        Dim gast As Decimal
        If multagasto.Text = "" Then

        Else

            gast = CType(multagasto.Text, Decimal)
        End If

        gast = Replace(gast, "R$ ", "")

        ' Column and value order must match one to one; gasto is the tenth value and uses the
        ' invariant culture, while placa comes last from multaplaca.
        sqlstring = "insert into multas (veiculo,   dia,  horario,      local, natureza,    infracao,    condutor,    vencimento,    pagamento,    gasto,    placa    ) " & _
                    "values ('" & escapa_sql(cbveiculo2.Text) & "','" & Format(dtentrada, "yyyy-MM-dd") & "','" & _
                    escapa_sql(horario.Text) & "','" & escapa_sql(local.Text) & "','" & escapa_sql(natureza.Text) & "','" & _
                             escapa_sql(infracao.Text) & "','" & escapa_sql(cbcondutor.Text) & "','" & _
                    Format(dtvencimento, "yyyy-MM-dd") & "','" & Format(dtsaida, "yyyy-MM-dd") & "','" & _
                        gast.ToString(CultureInfo.InvariantCulture) & "','" & escapa_sql(multaplaca.Text) & "')"

        executarcomando(sqlstring)


        Table1 = New DataTable
        Table1.Clear()

        ' The highest idmulta is copied into TextBox7, which the save handler checks to choose
        ' atualiza_multa on the next save.
        Table1 = banco.Consulta("select max(idmulta) " & _
                                " from multas")

        If Table1.Rows.Count <> 0 Then

            TextBox7.Text = Table1.Rows(0).Item(0).ToString

        End If

        MessageBox.Show("Multa inserida com sucesso")

    End Function

End Class
