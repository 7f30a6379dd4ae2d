' Lists billing batches not yet received within a date range, one row per batch with its summed
' value, and lets the user open a batch's service orders, pick a batch for contas_receber, or
' print the open batch's details. Button1_Click queries the rows, groups them by batch and binds
' the result to gradelote, and soma totals it. Clicking a row's Visualizar button, or calling
' carregaote, loads that batch into gradedetalhes, totals it with soma2 and copies it into the
' shared report table rel through array, which Button2_Click then hands to the report. The flag
' umavez, reset on each click, lets gradelote_CellFormatting colour batch cells from their stored
' colour until it reaches a checked row. The public flag vemdofaturamento decides whether the
' checkbox column shows and whether detail cells open itensagendados.
Imports System.Data
Imports MySql.Data.MySqlClient
Public Class lotesabertos


    ''' <summary>
    ''' ref and fin hold the start and end dates read from the pickers; ref2 and fin2 hold the same
    ''' dates as yyyyMMdd strings for the query.
    ''' </summary>
    Dim ref As Date
    Dim ref2
    Dim [fin] As Date
    Dim fin2
    Dim sql As String
    Dim tabela As DataTable
    ''' <summary>
    ''' Every query in this form goes through banco.Consulta, whose result is used as a DataTable.
    ''' </summary>
    Dim banco As New Clsbanco
    Dim var As DataTable
    Dim idfaturamento As Integer
    ''' <summary>
    ''' umavez gates gradelote_CellFormatting: True lets it run, it becomes False once a checked row
    ''' is formatted, and gradelote_CellClick and carregaote set it back to True.
    ''' </summary>
    Dim umavez = True
    Public vemdofaturamento As Boolean = False
    Dim corlote
    ''' <summary>
    ''' rel is the report table that array fills for the batch last opened and that Button2_Click
    ''' reads; array clears it before each fill, so batches never mix.
    ''' </summary>
    Dim rel As New detalhes_fatu.DataTableDataTable

    Private Sub lotesabertos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ano As Date
        Dim data As DateTime = Date.Now
        ' The first day of the current month is built as text and converted under the current
        ' culture, so the day/month order must match the system date format; in March the text is
        ' "01/3/" followed by the year.
        Dim inicio As Date = "01" & "/" & Month(data) & "/" & Year(data)
        Dim fim As Date = Func_Ultimo_Dia_Mes(ano)

        ' Only the start picker is preset; the end picker keeps its own value.
        dtini.Value = inicio

        ' The detail-view controls start hidden; the Visualizar click and carregaote show them,
        ' and btvoltar hides them again.
        labeldetalhes.Visible = False
        valordetalhes.Visible = False
        gradedetalhes.Visible = False
        btvoltar.Visible = False
        labellote.Visible = False
        qtdlote.Visible = False
        btremover.Visible = False
        btmudar.Visible = False


    End Sub
    ''' <summary>
    ''' Goes to the first of the month, adds one month and steps back one day, so months of 28, 29,
    ''' 30 and 31 days are handled alike; any day of February in a leap year gives the 29th.
    ''' </summary>
    Function Func_Ultimo_Dia_Mes(ByVal [paramDataX] As DateTime) As DateTime
        Dim ultimodia As Date
        ultimodia = DateAdd("m", 1, DateSerial(Year([paramDataX]), Month([paramDataX]), 1))
        ultimodia = DateAdd("d", -1, ultimodia)
        Return (ultimodia)
        'Sempre retornará o último dia referente à paramDataX do mês/ano correspondente.
        'Retorno: Type Date às 00:00
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim row As DataRow

        gradelote.Columns.Clear()

        ' The picker text is turned back into a Date and then formatted as yyyyMMdd, so the
        ' BETWEEN test uses year-month-day order whatever the display format is.
        ref = dtini.Text
        ref2 = Format(ref, "yyyyMMdd")

        [fin] = dtfin.Text
        fin2 = Format([fin], "yyyyMMdd")
        ' Only rows not yet received (recebido = 'N') that already have a batch number come back,
        ' one per agenda.os group, with the two dates inserted as text literals.
        sql = ("select  idfaturamento,faturamento.cliente as Cliente,numlote,datafatu as Data_entrada,dataprevi as Data_prevista,centrodecusto as Centro_Custo,valor as Valor,numnf as NF,agenda.idagenda,faturamento.corlote from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda where datafatu  BETWEEN  '" & ref2 & "' and '" & fin2 & "' and faturamento.recebido ='N' and faturamento.numlote IS NOT NULL group by agenda.os")

        tabela = banco.Consulta(sql)
        ' listapesquisada records each batch number once it has become a row, so each batch
        ' appears only once.
        Dim listapesquisada As New List(Of String)
        ''duvida se essa variavel n esta dando conflito solução criar tabela f1



        Dim tabfat = New DataTable
        ' tabfat's column order sets the grid indices used here and in soma, CellClick and
        ' CellFormatting: 0 id, 1 Cliente, 2 Lote, 6 Valor, 7 NF, 8 idagenda, 9 corlote.
        tabfat.Columns.Add(New DataColumn("idfaturamento", Type.GetType("System.Int32")))
        tabfat.Columns.Add(New DataColumn("cliente", Type.GetType("System.String")))
        tabfat.Columns.Add(New DataColumn("numlote", Type.GetType("System.String")))
        tabfat.Columns.Add(New DataColumn("Data_Fat.", Type.GetType("System.DateTime")))
        tabfat.Columns.Add(New DataColumn("Data_Rec", Type.GetType("System.DateTime")))
        tabfat.Columns.Add(New DataColumn("Centro_Custo", Type.GetType("System.String")))
        tabfat.Columns.Add(New DataColumn("Valor", Type.GetType("System.Decimal")))
        tabfat.Columns.Add(New DataColumn("NF", Type.GetType("System.String")))
        tabfat.Columns.Add(New DataColumn("idagenda", Type.GetType("System.String")))
        tabfat.Columns.Add(New DataColumn("corlote", Type.GetType("System.String")))
        ' The renames give the grid columns the names Cliente and Lote; CellFormatting looks for
        ' the name Lote to colour the batch cell.
        tabfat.Columns(1).ColumnName = "Cliente"
        tabfat.Columns(2).ColumnName = "Lote"


        For i As Integer = 0 To tabela.Rows.Count - 1
            Dim nlote = CStr(tabela.Rows(i).Item(2))
            If Not listapesquisada.Contains(nlote) Then
                listapesquisada.Add(nlote)
                Dim somatotal As Decimal = 0
                Dim filtro() As DataRow
                Dim var As DataTable
                ' All rows of the same batch are gathered so their Valor can be totalled; orders
                ' of 50, 30 and 20 in batch 7 give a single row for batch 7 with 100.
                filtro = tabela.Select("numlote = '" & nlote & "'")

                For Each row In filtro

                    somatotal += row("Valor")

                Next row


                ' After the loop, row still holds the last matching row, so a batch's id, client,
                ' dates, cost centre, NF, agenda and colour come from its last order, while only
                ' the value is summed.
                Dim NF As String
                If Not (IsDBNull(row("NF"))) Then
                    NF = row("NF").ToString()
                Else
                    ' A missing invoice number shows as a placeholder symbol rather than a blank
                    ' cell.
                    NF = "⌧"
                End If

                ' Every value goes in as text, the Decimal total included; Rows.Add converts each
                ' one to its typed column, so the dates must parse in the current culture.
                Dim linhadatabela() As String = {CStr(row("idfaturamento")), CStr(row("cliente")), CStr(row("numlote")), row("Data_entrada").ToString(), row("Data_prevista").ToString(), CStr(row("Centro_Custo")), somatotal, NF, CStr(row("idagenda")), row("corlote").ToString()}
                tabfat.Rows.Add(linhadatabela)

                listapesquisada.Add(nlote)
                Dim corlote1 = nlote
            End If
        Next

        ' Binding first and appending columns afterwards puts the checkbox at index 10 and the
        ' Visualizar button at index 11.
        gradelote.DataSource = tabfat

        Dim Checkbox As New DataGridViewCheckBoxColumn
        Checkbox.HeaderText = "Selecionar"
        Checkbox.DataPropertyName = "selecao"
        Checkbox.Name = "Checkbox"
        gradelote.Columns.AddRange(New DataGridViewColumn() {Checkbox})


        Dim novocol As New DataGridViewButtonColumn()
        novocol.HeaderText = "Visualizar"
        novocol.Text = "Ver detalhes"
        novocol.Name = "visualizar"
        novocol.UseColumnTextForButtonValue = True
        novocol.DefaultCellStyle.ForeColor = Color.Yellow
        novocol.DefaultCellStyle.BackColor = Color.Yellow
        gradelote.Columns.AddRange(New DataGridViewButtonColumn() {novocol})
        ' The id, agenda and colour columns are hidden but can still be read by index.
        gradelote.Columns(0).Visible = False
        gradelote.Columns(8).Visible = False
        gradelote.Columns(9).Visible = False
        ' The checkbox column is visible only when vemdofaturamento is set.
        If vemdofaturamento = True Then
            gradelote.Columns(10).Visible = True
        Else
            gradelote.Columns(10).Visible = False
        End If
        qtd.Text = gradelote.Rows.Count
        soma()

    End Sub

    ''' <summary>
    ''' Copies each detail row into rel in the report's column order, putting "N/A", empty text or
    ''' False in place of nulls depending on the field; numnf is copied unchanged. The empty Catch
    ''' stops at the first row that fails and keeps the rows already added.
    ''' </summary>
    Sub array(ByVal varfatu As Object)
        rel.Clear()


        ' One slot per column of the report table, in its column order. The array is reused across
        ' rows, so every slot is set again for each row.
        Dim linha(10)

        Try


            For i As Integer = 0 To varfatu.Rows.Count - 1

                If Not IsDBNull(varfatu.Rows(i)("Data")) Then
                    linha(0) = varfatu.Rows(i)("Data")
                Else
                    linha(0) = "N/A"
                End If

                If Not IsDBNull(varfatu.Rows(i)("Produto")) Then
                    linha(1) = varfatu.Rows(i)("Produto").ToString()
                Else
                    linha(1) = "N/A"
                End If
                If Not IsDBNull(varfatu.Rows(i)("OS")) Then
                    Dim OS = varfatu.Rows(i)("OS")
                    linha(2) = OS
                Else
                    linha(2) = ""
                End If

                If Not IsDBNull(varfatu.Rows(i)("Profissional")) Then
                    Dim profissional = varfatu.Rows(i)("Profissional")
                    linha(3) = profissional
                Else
                    linha(3) = ""
                End If

                If Not IsDBNull(varfatu.Rows(i)("Cliente")) Then
                    linha(4) = varfatu.Rows(i)("Cliente")
                Else
                    linha(4) = "N/A"
                End If
                If Not IsDBNull(varfatu.Rows(i)("Servico")) Then
                    linha(5) = varfatu.Rows(i)("Servico")
                Else
                    linha(5) = False
                End If

                If Not IsDBNull(varfatu.Rows(i)("Valor")) Then
                    linha(6) = (varfatu.Rows(i)("Valor"))
                Else
                    linha(6) = False
                End If

                linha(7) = varfatu.Rows(i)("numnf")

                If Not IsDBNull(varfatu.Rows(i)("numlote")) Then
                    linha(8) = varfatu.Rows(i)("numlote")
                Else
                    linha(8) = ""
                End If

                ' imagem is the byte column that CellClick and carregaote add to the detail table
                ' with the logo as default, so the logo reaches each report row.
                If Not IsDBNull(varfatu.Rows(i)("imagem")) Then
                    linha(9) = (varfatu.Rows(i)("imagem"))
                Else
                    linha(9) = ""
                End If


                If Not IsDBNull(varfatu.Rows(i)("Operadora")) Then
                    linha(10) = (varfatu.Rows(i)("Operadora"))
                Else
                    linha(10) = ""
                End If

                rel.Rows.Add(linha)


            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Totals column 6 (Valor) of gradelote, counting DBNull as zero; batches of 100 and 45.5 give
    ''' "R$ 145.50", using the current culture's decimal separator. The label is written inside the
    ''' loop, so with no rows it keeps its earlier text.
    ''' </summary>
    Private Function soma()

        Dim valor1

        Dim v As Decimal


        Dim j As Single
        For i As Integer = 0 To gradelote.Rows.Count - 1
            valor1 = gradelote.Item(6, i).Value

            If IsDBNull(valor1) Then
                valor1 = 0
            End If


            v = v + valor1


            valor.Text = Format(v, "R$ 0.00")

        Next

    End Function

    ''' <summary>
    ''' Computes the same kind of total over column 9 of gradedetalhes, which is Valor in the detail
    ''' query, and also shows the detail total label.
    ''' </summary>
    Private Function soma2()

        Dim valor1

        Dim v As Decimal

        labeldetalhes.Visible = True
        valordetalhes.Visible = True
        Dim j As Single
        For i As Integer = 0 To gradedetalhes.Rows.Count - 1
            valor1 = gradedetalhes.Item(9, i).Value
            If IsDBNull(valor1) Then
                valor1 = 0
            End If

            v = v + valor1

            valordetalhes.Text = Format(v, "R$ 0.00")

        Next
    End Function

    ''' <summary>
    ''' Resetting umavez lets CellFormatting colour again after the view changes; clicks on headers
    ''' (negative index) are ignored.
    ''' </summary>
    Private Sub gradelote_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gradelote.CellClick

        umavez = True
        Dim i As Integer = 0
        If e.ColumnIndex < 0 OrElse e.RowIndex < 0 Then Exit Sub

        ' The branch taken depends on the header text of the clicked column, so renaming a header
        ' changes what a click does.
        If gradelote.Columns(e.ColumnIndex).HeaderText = "Visualizar" Then
            gradedetalhes.Columns.Clear()
            qtdlote.Visible = True
            qtd.Visible = False
            gradedetalhes.Visible = True
            labellote.Visible = True
            gradelote.Visible = False
            dtini.Visible = False
            dtfin.Visible = False
            lbdataini.Visible = False
            lbdatafin.Visible = False
            valor.Visible = False
            labeltotal.Visible = False


            ' The batch number in column 2 of the clicked row is escaped with
            ' MySqlHelper.EscapeString before it goes into the query text. The select list sets
            ' the detail indices: 3 Data, 9 Valor, 14 idfuncionario, 15 relacao_caixa.
            sql = ("select faturamento.idfaturamento,ordemservico.idordemservico,ordemservico.idagenda, agenda.data1 as Data, agenda.produto as Produto, concat(ordemservico.numos,'/',ordemservico.barra) as OS,profissional.nome as Profissional,agenda.nome as Cliente,produtos.nome as Servico,caixa.valor as Valor,faturamento.numnf,faturamento.numlote,( caixa.desconto/itens_pedidos.subtotal ) *100  as Desconto, faturamento.cliente as Operadora,agenda.idfuncionario,agenda.relacao_caixa from ordemservico inner join agenda on ordemservico.idagenda=agenda.idagenda inner join clientes on agenda.idcliente=clientes.id inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join itens_pedidos on itens_pedidos.idagenda = agenda.idagenda inner join produtos on itens_pedidos.idproduto=produtos.idproduto  inner join faturamento on faturamento.idagenda=agenda.idagenda inner join caixa on caixa.relacao_agenda=agenda.relacao_caixa where faturamento.numlote='" & MySqlHelper.EscapeString(gradelote.Item(2, e.RowIndex).Value & "") & "' group by agenda.os")
            var = banco.Consulta(sql)

            gradedetalhes.DataSource = var
            ' The added byte-array column imagem defaults to the first cell of Form1.tablogo, or
            ' to an empty array when that table has no rows.
            Dim newcol = New DataColumn
            newcol.DataType = System.Type.GetType("System.Byte[]")
            newcol.AllowDBNull = True
            newcol.ColumnName = "imagem"

            If Form1.tablogo.Rows.Count > 0 Then
                newcol.DefaultValue = Form1.tablogo.Rows(0).Item(0)
            Else
                newcol.DefaultValue = New Byte() {}
            End If
            var.Columns.Add(newcol)
            colunasimagem(gradedetalhes)

            ''Add CheckBox
            Dim Checkbox As New DataGridViewCheckBoxColumn
            Checkbox.HeaderText = "Selecionar"
            Checkbox.DataPropertyName = "selecao"
            Checkbox.Name = "Checkbox"
            gradedetalhes.Columns.AddRange(New DataGridViewColumn() {Checkbox})

            ' idfaturamento keeps the id of the batch opened from the grid; carregaote does not
            ' set it.
            idfaturamento = gradelote.Item(0, e.RowIndex).Value
            labellote.Text = "Ordens de Serviços do LOTE: " & gradelote.Item(2, e.RowIndex).Value & " - NF nº: " & gradelote.Item(7, e.RowIndex).Value

            qtdlote.Text = gradedetalhes.Rows.Count

            ' Of the query columns, only 3 to 9 (Data to Valor) stay visible; the ids and
            ' everything after Valor are hidden.
            gradedetalhes.Columns(0).Visible = False
            gradedetalhes.Columns(1).Visible = False
            gradedetalhes.Columns(2).Visible = False
            gradedetalhes.Columns(10).Visible = False
            gradedetalhes.Columns(11).Visible = False
            gradedetalhes.Columns(12).Visible = False
            gradedetalhes.Columns(13).Visible = False
            gradedetalhes.Columns(14).Visible = False
            gradedetalhes.Columns(15).Visible = False
            gradedetalhes.Columns(16).Visible = False
            gradedetalhes.Columns(17).Visible = False
            gradedetalhes.Columns(8).Width = 100
            btvoltar.Visible = True

            ' soma2 reads the bound grid, then array fills rel from the same DataTable, so a print
            ' done afterwards shows this batch.
            soma2()
            array(var)
        ElseIf gradelote.Columns(e.ColumnIndex).HeaderText = "Selecionar" Then

            ' The batch and colour handed to contas_receber come from the clicked row. The colour
            ' is the BackColor set while formatting, so it is empty if that cell was never
            ' formatted.
            contas_receber.lote = gradelote.Item(2, e.RowIndex).Value
            Dim cor As Color = gradelote.Item(2, e.RowIndex).Style.BackColor
            contas_receber.corlote = cor

            ' Once the batch and its colour are handed over, insertloteexistente runs on
            ' contas_receber and this form closes.
            contas_receber.insertloteexistente()
            Me.Close()

        ElseIf CStr(gradelote.Columns(9).HeaderText) = "Gravar" Then

            ' This test reads the header of column 9 whatever column was clicked; when that header
            ' is Gravar, the last branch is skipped.
            Exit Sub

        ElseIf (TypeOf gradelote.Columns(e.ColumnIndex) Is DataGridViewButtonColumn) AndAlso e.RowIndex >= 0 Then

            ' This branch takes the batch from the first grid row rather than the clicked one, and
            ' the colour from the text of txtcor, then calls segueojogo and closes.
            contas_receber.lote = gradelote.Item(2, 0).Value

            contas_receber.corlote = txtcor.Text

            contas_receber.segueojogo()
            Me.Close()

        End If

    End Sub
    ''' <summary>
    ''' Builds one string per selected row of faturados.gradeos from its first three cells as
    ''' "id,client value", so 12, "ABC" and "50" give "12,ABC 50"; with nothing selected it throws
    ''' instead of returning an empty list.
    ''' </summary>
    Private Function GetLinhasSelecionadas() As List(Of String)
        If (faturados.gradeos.SelectedRows.Count > 0) Then

            Dim selecionadas As DataGridViewSelectedRowCollection = faturados.gradeos.SelectedRows

            Dim lista As List(Of String) = New List(Of String)()
            For linha As Integer = 0 To selecionadas.Count - 1
                Dim idfaturamento As Integer = CInt(selecionadas(linha).Cells(0).Value)
                Dim idcliente As String = CStr(selecionadas(linha).Cells(1).Value)
                Dim valor As String = CStr(selecionadas(linha).Cells(2).Value)

                lista.Add(idfaturamento.ToString + "," + idcliente + " " + valor)


            Next

            Return lista

        Else

            Throw New Exception("Não existem linhas selecionadas !!")

        End If
    End Function
    ''' <summary>
    ''' Goes back to the batch list by undoing the visibility changes of the detail view; both grids
    ''' keep their data.
    ''' </summary>
    Private Sub btvoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btvoltar.Click
        gradelote.Visible = True
        gradedetalhes.Visible = False
        labellote.Visible = False
        btvoltar.Visible = False
        dtini.Visible = True
        dtfin.Visible = True
        qtdlote.Visible = False
        qtd.Visible = True
        lbdataini.Visible = True
        lbdatafin.Visible = True
        btremover.Visible = False
        btmudar.Visible = False
        labeldetalhes.Visible = False
        valordetalhes.Visible = False
        labeltotal.Visible = True
        valor.Visible = True
    End Sub

    ''' <summary>
    ''' Opens the detail view for the given batch number without a click, running the same query,
    ''' column setup, total and report fill as the Visualizar branch; its label leaves out the NF,
    ''' and it returns Nothing.
    ''' </summary>
    Function carregaote(ByVal lote)

        umavez = True
        labeltotal.Visible = False
        valor.Visible = False
        Dim varcarrega = Nothing

        Dim i As Integer = 0


        gradedetalhes.Columns.Clear()
        qtdlote.Visible = True
        qtd.Visible = False
        gradedetalhes.Visible = True
        labellote.Visible = True
        gradelote.Visible = False
        dtini.Visible = False
        dtfin.Visible = False
        lbdataini.Visible = False
        lbdatafin.Visible = False


        sql = ("select faturamento.idfaturamento,ordemservico.idordemservico,ordemservico.idagenda, agenda.data1 as Data, agenda.produto as Produto, concat(ordemservico.numos,'/',ordemservico.barra) as OS,profissional.nome as Profissional,agenda.nome as Cliente,produtos.nome as Servico,caixa.valor as Valor,faturamento.numnf,faturamento.numlote,( caixa.desconto/itens_pedidos.subtotal ) *100  as Desconto, faturamento.cliente as Operadora,agenda.idfuncionario,agenda.relacao_caixa from ordemservico inner join agenda on ordemservico.idagenda=agenda.idagenda inner join clientes on agenda.idcliente=clientes.id inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join itens_pedidos on itens_pedidos.idagenda = agenda.idagenda inner join produtos on itens_pedidos.idproduto=produtos.idproduto  inner join faturamento on faturamento.idagenda=agenda.idagenda inner join caixa on caixa.relacao_agenda=agenda.relacao_caixa where faturamento.numlote='" & MySqlHelper.EscapeString(lote & "") & "' group by agenda.os")
        var = banco.Consulta(sql)

        gradedetalhes.DataSource = var
        Dim newcol = New DataColumn
        newcol.DataType = System.Type.GetType("System.Byte[]")
        newcol.AllowDBNull = True
        newcol.ColumnName = "imagem"

        If Form1.tablogo.Rows.Count > 0 Then
            newcol.DefaultValue = Form1.tablogo.Rows(0).Item(0)
        Else
            newcol.DefaultValue = New Byte() {}
        End If
        var.Columns.Add(newcol)
        colunasimagem(gradedetalhes)

        ''Add CheckBox
        Dim Checkbox As New DataGridViewCheckBoxColumn
        Checkbox.HeaderText = "Selecionar"
        Checkbox.DataPropertyName = "selecao"
        Checkbox.Name = "Checkbox"
        gradedetalhes.Columns.AddRange(New DataGridViewColumn() {Checkbox})
        labellote.Text = "Ordens de Serviços do LOTE: " & lote

        qtdlote.Text = gradedetalhes.Rows.Count

        gradedetalhes.Columns(0).Visible = False
        gradedetalhes.Columns(1).Visible = False
        gradedetalhes.Columns(2).Visible = False
        gradedetalhes.Columns(10).Visible = False
        gradedetalhes.Columns(11).Visible = False
        gradedetalhes.Columns(12).Visible = False
        gradedetalhes.Columns(13).Visible = False
        gradedetalhes.Columns(14).Visible = False
        gradedetalhes.Columns(15).Visible = False
        gradedetalhes.Columns(16).Visible = False
        gradedetalhes.Columns(17).Visible = False
        gradedetalhes.Columns(8).Width = 100
        btvoltar.Visible = True
        soma2()
        array(var)

        Return varcarrega
    End Function

    ''' <summary>
    ''' Counts the detail rows whose Checkbox cell is True and shows a warning when the count is
    ''' zero.
    ''' </summary>
    Private Sub btremover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btremover.Click
        Dim selecione
        selecione = 0

        For Each Row As DataGridViewRow In gradedetalhes.Rows
            If Row.Cells("Checkbox").Value = True Then
                selecione = selecione + 1
            End If
        Next

        If selecione > 0 Then

        Else
            MessageBox.Show("Selecione ao menos uma OS")
        End If
    End Sub
    ''' <summary>
    ''' Runs for each gradelote cell while umavez is True. The first checked row it meets gets a
    ''' green checkbox cell and sets umavez to False, which stops all further colouring until the
    ''' next click; unchecked rows get an ivory checkbox cell. Any error, such as a missing colour,
    ''' is swallowed and the cell keeps its default look.
    ''' </summary>
    Private Sub gradelote_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles gradelote.CellFormatting

        If umavez = True Then
            Try

                Dim pegacor As String

                Dim idagenda = gradelote.Rows(e.RowIndex).Cells(8).Value

                Dim linhas = gradelote.Rows.Count - 1

                If gradelote.Rows(e.RowIndex).Cells("Checkbox").Value = True Then

                    gradelote.Rows(e.RowIndex).Cells("Checkbox").Style.BackColor = Color.Green

                    umavez = False
                    gradelote.Invalidate()

                    If i <= linhas Then
                        gradelote.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = True
                        gradelote.Invalidate()
                    Else
                        gradelote.Invalidate()
                        umavez = False
                    End If

                    i = i + 1

                Else
                    gradelote.Rows(e.RowIndex).Cells("Checkbox").Style.BackColor = Color.Ivory
                    gradelote.Columns(9).HeaderCell.Value = "Selecionar"
                End If

                If gradelote.Columns(e.ColumnIndex).Name = "Lote" Then

                    ' corlote (column 9) holds four comma-separated numbers taken in FromArgb
                    ' order: alpha, red, green, blue. "255,0,0,0" gives opaque black, and Invert
                    ' then makes the text white so it stays readable.
                    pegacor = gradelote.Rows(e.RowIndex).Cells(9).Value

                    Dim vetorcor() As String = pegacor.Split(","c)
                    '11, 89, 99, 0

                    gradelote.Rows(e.RowIndex).Cells(2).Style.BackColor = Color.FromArgb(vetorcor(0), vetorcor(1), vetorcor(2), vetorcor(3))

                    gradelote.Rows(e.RowIndex).Cells(2).Style.ForeColor = Invert(Color.FromArgb(vetorcor(0), vetorcor(1), vetorcor(2), vetorcor(3)))

                End If

                If gradelote.Columns(e.ColumnIndex).Name = "lote" Then

                    Dim corlote As Color = gradelote.Rows(e.RowIndex).Cells(2).Style.BackColor

                    Dim valorcor As String = gradelote.Rows(e.RowIndex).Cells(9).Value


                End If

            Catch

            End Try
        End If

    End Sub

    ''' <summary>
    ''' XOR with &amp;HFFFFFF flips the red, green and blue bits and leaves alpha alone; opaque
    ''' black &amp;HFF000000 becomes &amp;HFFFFFFFF, opaque white.
    ''' </summary>
    Public Function Invert(ByVal Culoare As Color) As Color
        'Returns the complement of a color
        Return Color.FromArgb(Culoare.ToArgb() Xor &HFFFFFF)
    End Function

    Private Sub gradelote_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gradelote.CellValueChanged

    End Sub

    ''' <summary>
    ''' A checkbox cell stays dirty until the user leaves the cell; committing at once stores the
    ''' tick in the cell value right away, so CellFormatting sees it.
    ''' </summary>
    Private Sub gradelote_CurrentCellDirtyStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gradelote.CurrentCellDirtyStateChanged
        If gradelote.IsCurrentCellDirty Then
            gradelote.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' When vemdofaturamento is False, a click on the Data column (3) of a detail row opens
    ''' itensagendados with cancela = 1 and passes it the row's column 15 value, which is
    ''' relacao_caixa in the detail query. Errors appear in a message box with the full exception
    ''' text.
    ''' </summary>
    Private Sub gradedetalhes_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles gradedetalhes.CellClick

        If vemdofaturamento = False Then
            If e.ColumnIndex = 3 Then
                Dim idagendamento As Integer
                Dim tabela = New DataTable
                Try

                    idagendamento = gradedetalhes.CurrentRow.Cells(14).Value


                    Dim relacao = gradedetalhes.CurrentRow.Cells(15).Value


                    Dim idcliente = gradedetalhes.CurrentRow.Cells(15).Value

                    itensagendados.cancela = 1
                    itensagendados.Show()


                    itensagendados.levantaitens2(idcliente)

                Catch ex As Exception
                    MessageBox.Show(ex.ToString)

                End Try

            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows frmimp and gives a new rel_det_faturados report the rel table as its data, so it
    ''' prints whatever array loaded last; rel is empty until a batch has been opened.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim arraydados = New DataTable
        frmimp.Show()
        Dim relatorio = New rel_det_faturados()
        arraydados = rel
        relatorio.SetDataSource(arraydados)
        frmimp.CrystalReportViewer1.ReportSource = relatorio

    End Sub
End Class
