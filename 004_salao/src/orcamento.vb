' Lists salon quotes ("orcamento") joined to their line items for a date range, with an optional
' filter by professional, service or client name, and can print them as a Crystal report. The
' search button or client-name typing loads rows into the shared table var and binds it to the
' grid; esconder, mostrar_total and mostranumero then reshape the grid and fill the total and
' count labels. Only the search button calls array, which copies var into the typed table rel. The
' print button binds rel to a report. The approval checkboxes set status, which every query uses
' to filter orcamento.aprovado.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class orcamento

    Dim objds As New DataSet
    Dim objdt As New DataTable
    Private vari As Integer
    Dim banco As New Clsbanco

    ''' <summary>
    ''' Shared working table: first filled with combo lists during load, then with each search
    ''' result, which array and mostrar_total read afterwards.
    ''' </summary>
    Dim var As New DataTable
    ''' <summary>
    ''' Holds the id found by the professional or service lookup; only the service query uses it in
    ''' its filter.
    ''' </summary>
    Private idpro As Integer

    ''' <summary>
    ''' Report source. It keeps whatever the last search-button run copied into it, so printing
    ''' after a client-name keystroke search still shows the earlier button result.
    ''' </summary>
    Private rel As New datasetorcamento.DataTableDataTable
    ''' <summary>
    ''' Either "S" or "N", compared against orcamento.aprovado in every search.
    ''' </summary>
    Dim status As String

    Private Sub orcamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Sets the initial status from the designer state of the checkbox, because the
        ' CheckedChanged handlers only fire on later changes.
        If cbnaoaprovado.Checked = True Then
            status = "N"
        Else
            status = "S"
        End If

        If geral.Checked = True Then
            lblnome.Text = "Geral"
        End If

        carrega_combo()
        carrega_combo2()

    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so a name stays inside its quoted SQL literal, e.g.
    ''' a'b becomes a''b and a\b becomes a\\b.
    ''' </summary>
    Private Function textosql(ByVal texto As String) As String
        Return texto.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim dtfim As Date
        Dim dtini As Date
        total.Text = ""


        ' Both date boxes must be non-empty; otherwise only a message is shown, and the trailing
        ' steps still run on the previous contents of var.
        If datainicial.Text <> "" And datafinal.Text <> "" Then

            Try

                dtini = datainicial.Text
                Dim strdtini As Object


                dtfim = datafinal.Text
                Dim strdtfim As Object
                ' Each date becomes eight digits in year-month-day order, the form placed between
                ' the quotes of the BETWEEN range.
                strdtini = Format$(dtini, "yyyyMMdd")
                strdtfim = Format$(dtfim, "yyyyMMdd")


                'COMANDO PARA PROFISSIONAL
                If geral.Checked = True Then
                    ' All four search branches select the same fifteen columns in the same order,
                    ' because esconder and mostrar_total address grid columns by position.
                    var = banco.Consulta("select orcamento.idorcamento,orcamento.data,orcamento.idcliente,orcamento.nomecliente,orcamento.finalizado,orcamento.aprovado,orcamento.valor,orcamento.idprofissional,orcamento.nomepro,itens_orcamento.iditens_orcamento,itens_orcamento.idorcamento,itens_orcamento.nomeproduto,itens_orcamento.preco,itens_orcamento.quantidade,itens_orcamento.subtotal from itens_orcamento,orcamento where orcamento.data between '" & strdtini & "' and '" & strdtfim & "'  and orcamento.idorcamento=itens_orcamento.idorcamento and orcamento.aprovado= '" & status & "' order by orcamento.nomecliente ")


                ElseIf profissional.Checked = True Then
                    ' This lookup only confirms that the typed professional exists; the following
                    ' query filters by the name in orcamento.nomepro, not by the id.
                    var = banco.Consulta("select idfuncionario from profissional where nome = '" & textosql(cbopro.Text) & "'")
                    If var.Rows.Count = 0 Then
                        MessageBox.Show("Profissional não encontrado", "Escolha outro Profissional", _
                                                       MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    ' Item(0) is idfuncionario from the first matching row; later duplicates with
                    ' the same name are ignored.
                    idpro = var.Rows(0).Item(0)

                    var = banco.Consulta("select orcamento.idorcamento,orcamento.data,orcamento.idcliente,orcamento.nomecliente,orcamento.finalizado,orcamento.aprovado,orcamento.valor,orcamento.idprofissional,orcamento.nomepro,itens_orcamento.iditens_orcamento,itens_orcamento.idorcamento,itens_orcamento.nomeproduto,itens_orcamento.preco,itens_orcamento.quantidade,itens_orcamento.subtotal from itens_orcamento,orcamento where orcamento.data between '" & strdtini & "' and '" & strdtfim & "'  and orcamento.idorcamento=itens_orcamento.idorcamento and orcamento.aprovado= '" & status & "' and orcamento.nomepro= '" & textosql(cbopro.Text) & "'   order by orcamento.nomecliente ")

                ElseIf servico.Checked = True Then
                    var = banco.Consulta("select idproduto from produtos where nome = '" & textosql(cboprod.Text) & "'")
                    If var.Rows.Count = 0 Then
                        MessageBox.Show("Serviço não encontrado", "Escolha outro Serviço", _
                                                       MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    idpro = var.Rows(0).Item(0)

                    ' Unlike the professional branch, this filter uses the looked-up product id
                    ' against itens_orcamento.idproduto.
                    var = banco.Consulta("select orcamento.idorcamento,orcamento.data,orcamento.idcliente,orcamento.nomecliente,orcamento.finalizado,orcamento.aprovado,orcamento.valor,orcamento.idprofissional,orcamento.nomepro,itens_orcamento.iditens_orcamento,itens_orcamento.idorcamento,itens_orcamento.nomeproduto,itens_orcamento.preco,itens_orcamento.quantidade,itens_orcamento.subtotal from itens_orcamento,orcamento where orcamento.data between '" & strdtini & "' and '" & strdtfim & "'  and orcamento.idorcamento=itens_orcamento.idorcamento and orcamento.aprovado= '" & status & "' and itens_orcamento.idproduto= '" & idpro & "'   order by orcamento.nomecliente ")


                ElseIf cliente.Checked = True Then
                    ' Passes dates, status and the name prefix as MySQL parameters; the trailing %
                    ' makes it a prefix match, so "Ana" matches any client name starting with Ana.
                    ' Tables(0) is the single result set.
                    var = MySqlHelper.ExecuteDataset(banco.conexao, "select orcamento.idorcamento,orcamento.data,orcamento.idcliente,orcamento.nomecliente,orcamento.finalizado,orcamento.aprovado,orcamento.valor,orcamento.idprofissional,orcamento.nomepro,itens_orcamento.iditens_orcamento,itens_orcamento.idorcamento,itens_orcamento.nomeproduto,itens_orcamento.preco,itens_orcamento.quantidade,itens_orcamento.subtotal from itens_orcamento,orcamento where orcamento.data between @ini and @fim and orcamento.idorcamento=itens_orcamento.idorcamento and orcamento.aprovado=@status and orcamento.nomecliente like @cliente order by orcamento.nomecliente", New MySqlParameter("@ini", strdtini), New MySqlParameter("@fim", strdtfim), New MySqlParameter("@status", status), New MySqlParameter("@cliente", txtcli.Text & "%")).Tables(0)

                End If
                ' With no filter radio checked, var keeps its previous contents and is rebound
                ' unchanged.
                grademovimento.DataSource = var

            Catch ex As Exception
                MessageBox.Show("Nada encontrado na faixa selecionada" & vbCrLf & ex.Message)
                ' A failed conversion or query exits here before the grid is reshaped or totals
                ' recomputed.
                Exit Sub
            End Try


        Else

            'si no hay fecha seleccionada
            MessageBox.Show("Você deve inserir as datas")
        End If
        ' These steps run after every query that completes, so they read whatever var and the grid
        ' hold at that point.
        esconder()
        mostrar_total(var)
        mostranumero()
        array()
    End Sub


    ''' <summary>
    ''' Copies each row of var into rel as nine positional values. Their order must match the column
    ''' order of the typed table, because Rows.Add with an array fills columns by position.
    ''' </summary>
    Sub array()
        rel.Clear()

        ' One array is reused for every row; Rows.Add builds a new DataRow from its values each
        ' time, so reuse does not alias earlier rows.
        Dim vetor(8) As Object
        For i As Integer = 0 To var.Rows.Count - 1


            ' DBNull fields become empty strings so the report shows blanks instead of failing on
            ' null values.
            If Not IsDBNull(var.Rows(i).Item("idorcamento")) Then
                vetor(0) = var.Rows(i).Item("idorcamento")
            Else
                vetor(0) = ""
            End If

            If Not IsDBNull(var.Rows(i).Item("data")) Then
                vetor(1) = var.Rows(i).Item("data").ToString
            Else
                vetor(1) = ""
            End If

            If Not IsDBNull(var.Rows(i).Item("nomecliente")) Then
                vetor(2) = var.Rows(i).Item("nomecliente")
            Else
                vetor(2) = ""
            End If
            If Not IsDBNull(var.Rows(i).Item("aprovado")) Then
                vetor(3) = var.Rows(i).Item("aprovado")
            Else
                vetor(3) = ""
            End If
            If Not IsDBNull(var.Rows(i).Item("nomepro")) Then
                vetor(4) = var.Rows(i).Item("nomepro")
            Else
                vetor(4) = ""
            End If

            If Not IsDBNull(var.Rows(i).Item("nomeproduto")) Then
                vetor(5) = var.Rows(i).Item("nomeproduto")
            Else
                vetor(5) = ""
            End If

            If Not IsDBNull(var.Rows(i).Item("preco")) Then
                vetor(6) = var.Rows(i).Item("preco")
            Else
                vetor(6) = ""
            End If

            If Not IsDBNull(var.Rows(i).Item("quantidade")) Then
                vetor(7) = var.Rows(i).Item("quantidade")
            Else
                vetor(7) = ""
            End If
            If Not IsDBNull(var.Rows(i).Item("subtotal")) Then
                vetor(8) = var.Rows(i).Item("subtotal")
            Else
                vetor(8) = ""
            End If

            rel.Rows.Add(vetor)

        Next


    End Sub

    ''' <summary>
    ''' Re-runs the client search on every keystroke, but only when the client filter is active and
    ''' the text is not blank.
    ''' </summary>
    Private Sub txtcli_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcli.TextChanged

        var.Clear()
        ' Parses both date boxes on each keystroke, before it checks whether the client filter is
        ' active.
        Dim dtini As Date = datainicial.Text
        Dim strdtini As Object = Format$(dtini, "yyyyMMdd")
        Dim dtfim As Date = datafinal.Text
        Dim strdtfim As Object = Format$(dtfim, "yyyyMMdd")


        If cliente.Checked = True And txtcli.Text.Trim <> "" Then


            ' Uses textosql escaping and a trailing % for a prefix match, the same filter the
            ' search button applies through parameters.
            var = banco.Consulta("select orcamento.idorcamento,orcamento.data,orcamento.idcliente,orcamento.nomecliente,orcamento.finalizado,orcamento.aprovado,orcamento.valor,orcamento.idprofissional,orcamento.nomepro,itens_orcamento.iditens_orcamento,itens_orcamento.idorcamento,itens_orcamento.nomeproduto,itens_orcamento.preco,itens_orcamento.quantidade,itens_orcamento.subtotal from itens_orcamento,orcamento where orcamento.data between '" & strdtini & "' and '" & strdtfim & "'  and orcamento.idorcamento=itens_orcamento.idorcamento and orcamento.aprovado= '" & status & "' and orcamento.nomecliente like '" & textosql(txtcli.Text) & "%'   order by orcamento.nomecliente ")

            grademovimento.DataSource = var
            esconder()
            mostrar_total(var)
            mostranumero()

        End If

    End Sub
    ''' <summary>
    ''' Fills the professional combo, with "SELECIONE" as the first entry so the combo has a visible
    ''' entry before any choice.
    ''' </summary>
    Sub carrega_combo()
        var.Clear()
        Dim sql As String = "select nome from profissional order by nome"
        var = banco.Consulta(sql)
        ' The placeholder is added even when the query returns names, so names start at index 1.
        cbopro.Items.Add("SELECIONE")

        If var.Rows.Count <> 0 Then
            Dim row As DataRow
            ' passa por toda a DataTable e armazena os dados no objeto ComboBox
            For n As Integer = 0 To var.Rows.Count - 1
                row = var.Rows(n)
                cbopro.Items.Add(row.Item("nome"))
            Next
            cbopro.Enabled = True
        Else
            Try
                ' With no professionals, the combo shows the placeholder; the empty Catch covers
                ' an Items lookup that fails.
                cbopro.Text = cbopro.Items(0).ToString
            Catch
            End Try
        End If

    End Sub
    Sub carrega_combo2()
        var.Clear()
        ' codigo is compared as a string against '02', so only codes that sort at or below '02' in
        ' text order are listed.
        Dim sql As String = "select nome from produtos where codigo <='02' order by nome"
        var = banco.Consulta(sql)
        If var.Rows.Count <> 0 Then
            Dim row As DataRow
            ' passa por toda a DataTable e armazena os dados no objeto ComboBox
            For n As Integer = 0 To var.Rows.Count - 1
                row = var.Rows(n)
                cboprod.Items.Add(row.Item("nome"))
            Next
            cboprod.Enabled = True
            Try
                ' Preselects the first service so a service search has a name to look up without
                ' user choice.
                cboprod.Text = cboprod.Items(0).ToString
            Catch
            End Try
        Else

        End If

    End Sub
    ''' <summary>
    ''' Sums the grid's column 14 (subtotal) for as many rows as var2 has, so it depends on the grid
    ''' being bound to that same table in query order.
    ''' </summary>
    Sub mostrar_total(ByVal var2 As DataTable)

        Dim valortotal As Decimal

        For i As Integer = 0 To var2.Rows.Count - 1
            valortotal += grademovimento.Item(14, i).Value
        Next

        ' mostra o total em $ 
        total.Text = Format$(valortotal, "R$ ##,##0.00")

    End Sub
    Private Sub grademovimento_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles grademovimento.CellFormatting
        ' Column names come from the query's column names, so only the price and subtotal columns
        ' get currency formatting; the stored values stay numeric for mostrar_total.
        If (grademovimento.Columns(e.ColumnIndex).Name = "preco" Or grademovimento.Columns(e.ColumnIndex).Name = "subtotal") Then

            If (Not e Is Nothing) Then
                If (Not e.Value Is Nothing) Then

                    Try
                        ' Null cells are left unformatted; returning here keeps the default
                        ' display.
                        If IsDBNull(e.Value) Then
                            Return
                        End If

                        e.Value = Format$(CDec(e.Value), "R$ ##,##0.00")

                        ' Tells the grid the value is final so it does not apply its own
                        ' formatting to the string.
                        e.FormattingApplied = True


                    Catch fex As FormatException

                        MsgBox("Valor invalido.", e.Value.ToString())
                    End Try
                End If
            End If
        End If
    End Sub
    Private Sub mostranumero()
        ' Counts grid rows, which are shown as the number of records found.
        txttotal.Text = grademovimento.Rows.Count & " econtrado(s)"
    End Sub

    ''' <summary>
    ''' Column indexes follow the SELECT order: 0 idorcamento, 1 data, 2 idcliente, 3 nomecliente, 4
    ''' finalizado, 5 aprovado, 6 valor, 7 idprofissional, 8 nomepro, 9 and 10 the two item/quote
    ''' ids, 11 nomeproduto, 12 preco, 13 quantidade, 14 subtotal.
    ''' </summary>
    Private Sub esconder()
        grademovimento.Columns(0).Visible = False
        grademovimento.Columns(2).Visible = False
        grademovimento.Columns(4).Visible = False
        grademovimento.Columns(5).Visible = False
        grademovimento.Columns(6).Visible = False
        grademovimento.Columns(7).Visible = False
        grademovimento.Columns(9).Visible = False
        grademovimento.Columns(10).Visible = False

        grademovimento.Columns(1).HeaderText = "Data"
        grademovimento.Columns(3).HeaderText = "Cliente"
        grademovimento.Columns(8).HeaderText = "Profissional"
        grademovimento.Columns(11).HeaderText = "Serviço"
        grademovimento.Columns(12).HeaderText = "Preço"
        grademovimento.Columns(13).HeaderText = "Qtd"
        grademovimento.Columns(14).HeaderText = "Sub Total"


    End Sub

    ''' <summary>
    ''' The four filter radios only switch which input is visible; Button1_Click reads the Checked
    ''' states directly to pick the query.
    ''' </summary>
    Private Sub geral_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles geral.CheckedChanged
        If geral.Checked = True Then
            lblnome.Visible = False
            cbopro.Visible = False
            cboprod.Visible = False
            txtcli.Visible = False
        End If
    End Sub

    Private Sub profissional_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles profissional.CheckedChanged
        If profissional.Checked = True Then
            lblnome.Visible = True
            lblnome.Text = "Profissional"
            cbopro.Visible = True
            cboprod.Visible = False
            txtcli.Visible = False
        End If
    End Sub

    Private Sub servico_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles servico.CheckedChanged


        If servico.Checked = True Then
            lblnome.Visible = True
            lblnome.Text = "Serviço"
            cboprod.Visible = True
            txtcli.Visible = False
            cbopro.Visible = False
        End If

    End Sub

    Private Sub cliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cliente.CheckedChanged
        If cliente.Checked = True Then
            lblnome.Visible = True
            lblnome.Text = "Cliente"
            txtcli.Visible = True
            cboprod.Visible = False
            cbopro.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' The two approval checkboxes act as a pair: checking one unchecks the other. Unchecking
    ''' either leaves status at its last value.
    ''' </summary>
    Private Sub cbnaoaprovado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbnaoaprovado.CheckedChanged
        If cbnaoaprovado.Checked = True Then
            status = "N"
            cbaprovado.Checked = False
        End If

    End Sub

    Private Sub cbaprovado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbaprovado.CheckedChanged

        If cbaprovado.Checked = True Then
            status = "S"
            cbnaoaprovado.Checked = False
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' The viewer form is shown before its report source is swapped.
        frmimp.Show()
        Dim crystalreport As New rptorcamento
        crystalreport.SetDataSource(rel)
        ' Keeps the previously shown report so it can be disposed after the viewer switches to the
        ' new one, never while still attached.
        Dim anterior As ReportDocument = TryCast(frmimp.CrystalReportViewer1.ReportSource, ReportDocument)
        frmimp.CrystalReportViewer1.ReportSource = crystalreport
        If anterior IsNot Nothing Then anterior.Dispose()

    End Sub
End Class
