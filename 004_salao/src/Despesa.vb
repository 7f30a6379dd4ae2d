''' <summary>
''' Records daily expenses, lists them in a grid and prints a report of them. The field status
''' drives the save button: when it is empty, btngra inserts a new expense, and when it holds an id
''' loaded by double-clicking the grid, btngra updates that record. Each insert or update is
''' mirrored into a cash-flow entry with origin "despesadiaria". The grid shows today's expenses on
''' load, or a date range through Button1, which also fills rel for printing with Button2.
''' </summary>
Public Class Despesa
    Dim util As New Clsutil
    Dim novo As Boolean = False
    Dim var As New DataTable
    Dim var2 As New DataTable
    Dim var3 As New DataTable
    Dim clsdespesa As New Clsdespesa
    ''' <summary>
    ''' This runs once at construction, when var has no rows, so it holds -1. The loops below
    ''' declare their own i.
    ''' </summary>
    Dim i As Integer = var.Rows.Count - 1
    Dim numero As Integer
    ''' <summary>
    ''' Empty means a new record. Otherwise it holds the iddespesa text of the record shown in the
    ''' form.
    ''' </summary>
    Public status As String
    Dim clsban As New Clsbanco

    ''' <summary>
    ''' Typed report table, rebuilt by array() from the last date-range query and bound to the
    ''' report by Button2.
    ''' </summary>
    Dim rel As New datasetDespesa.DataTableDataTable
    Dim unica As DataTable
    Private Sub btngra_Click(sender As Object, e As EventArgs) Handles btngra.Click
        util.Mudanca(Me)
        Try
            If status = "" Then
                If txtdespesa.Text = "" Then
                    MessageBox.Show("DESCREVA A DESPESA", "AVISO")
                    txtdespesa.Focus()

                ElseIf txtvalor.Text = "0,00" Or txtvalor.Text = "" Then
                    MessageBox.Show("INFORME O VALOR DA CONTA", "AVISO")
                    txtvalor.Focus()
                ElseIf cbcentrodecusto.Text = "SELECIONE" Then
                    MessageBox.Show("VOCÊ DEVE SELEIONAR O CENTRO DE CUSTO", "AVISO")
                    cbcentrodecusto.Focus()
                Else
                    clsdespesa.M_data = dtdespesa.Value
                    clsdespesa.M_despesa = txtdespesa.Text
                    ' The comma decimal separator becomes a dot before the value goes to
                    ' Clsdespesa, e.g. "12,50" becomes "12.50".
                    clsdespesa.M_valor = Replace(txtvalor.Text, ",", ".")
                    clsdespesa.M_centrodecusto = cbcentrodecusto.Text
                    clsdespesa.Incluir()

                    var.Clear()
                    ' After the insert, the highest iddespesa is taken as the id of the new row,
                    ' so the cash-flow entry can refer back to it through M_idorigem.
                    var = clsban.Consulta("select MAX(iddespesa) from despesa")
                    Dim iddespesa As Integer = var.Rows(0)(0).ToString
                    clsdespesa.M_idorigem = iddespesa
                    clsdespesa.M_origem = "despesadiaria"
                    clsdespesa.incluifluxo()

                End If
            Else
                If txtdespesa.Text = "" Then
                    MessageBox.Show("DESCREVA A DESPESA", "AVISO")
                    txtdespesa.Focus()

                ElseIf txtvalor.Text = "0,00" Then
                    MessageBox.Show("INFORME O VALOR DA CONTA", "AVISO")
                    txtvalor.Focus()
                ElseIf cbcentrodecusto.Text = "SELECIONE" Then
                    MessageBox.Show("VOCÊ DEVE SELEIONAR O CENTRO DE CUSTO", "AVISO")
                    cbcentrodecusto.Focus()
                Else
                    clsdespesa.M_data = dtdespesa.Value
                    clsdespesa.M_despesa = txtdespesa.Text
                    clsdespesa.M_valor = Replace(txtvalor.Text, ",", ".")
                    clsdespesa.M_id = txtid.Text
                    clsdespesa.M_centrodecusto = cbcentrodecusto.Text
                    clsdespesa.alterar()

                    ' The cash-flow entry is matched by the same id and origin that incluifluxo
                    ' used when it was created.
                    clsdespesa.M_idorigem = txtid.Text
                    clsdespesa.M_origem = "despesadiaria"
                    clsdespesa.alterarfluxo()
                End If
            End If
            
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Tente Novamente", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
        ' The reload runs whether the save succeeded or failed. It shows today's expenses again
        ' and resets the cost-center list, but status keeps its value, so the form stays in update
        ' mode for a loaded record.
        Despesa_Load(sender, e)

    End Sub
    ''' <summary>
    ''' Brings the form to the front. A minimized window is maximized, and the other states are
    ''' kept.
    ''' </summary>
    Public Sub Abrir()
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            Me.BringToFront()
            Activate()
        End If
        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Normal
            Me.BringToFront()
            Activate()
        End If
        If Me.WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Maximized
            Me.BringToFront()
            Activate()
        End If
    End Sub

    Private Sub Despesa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        carregar_grid()
        unica = Form1.centrodecustos
        cbcentrodecusto.Items.Clear()

        ' With cost centers present, "SELECIONE" is the first and selected item, and the save
        ' validation rejects it.
        If unica.Rows.Count <> 0 Then

            cbcentrodecusto.Items.Add("SELECIONE")
            For Each row As DataRow In unica.Rows
                cbcentrodecusto.Items.Add(row("nomecentro"))
            Next

            cbcentrodecusto.Enabled = True
            cbcentrodecusto.SelectedIndex = 0
        Else
            ' With no cost centers the list is empty, so Items(0) throws and the empty catch
            ' leaves the combo as it is.
            Try
                cbcentrodecusto.Text = cbcentrodecusto.Items(0).ToString

            Catch

            End Try

        End If

    End Sub
    Public Sub carregar_grid()
        var2.Clear()


        Dim hoje As Date = Date.Now.Date

        ' Dates are compared as text with a four-digit year, two-digit month and two-digit day,
        ' with no separators. Column 0 is the hidden id, column 2 holds the values summed by
        ' mostrar_total and column 3 holds the dates read by funcao_cor.
        var2 = clsban.Consulta("select iddespesa,despesa,valordes,data from despesa where data = '" & Format(hoje, "yyyyMMdd") & "'")
        grddespesa.DataSource = var2
        grddespesa.Columns(0).Visible = False
        mostrar_total()
        funcao_cor()

    End Sub

    Private Sub btnexc_Click(sender As Object, e As EventArgs) Handles btnexc.Click


        If txtid.Text = "" Then
            MessageBox.Show("Não há registro para remover", "Aviso")
        Else
            ' After deletion the screen is cleared and reloaded, and status is emptied so the next
            ' save inserts.
            If MessageBox.Show("Deseja mesmo Remover?", "Aviso", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                clsdespesa.excluir(txtid.Text)
                util.Limpar_tela(Me)
                Despesa_Load(sender, e)
                status = ""
            End If
        End If



    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        var2.Clear()

        ' The BETWEEN range includes both end dates. The centrodecusto column is selected here
        ' because array() reads it, and the today query in carregar_grid lacks it.
        var2 = clsban.Consulta("select iddespesa,despesa,valordes,data,centrodecusto from despesa where data between '" & Format(dataini.Value, "yyyyMMdd") & "' and '" & Format(Datafim.Value, "yyyyMMdd") & "'order by data")

        grddespesa.DataSource = var2
        grddespesa.Columns(0).Visible = False
        mostrar_total()
        funcao_cor()
        array()

    End Sub

    ''' <summary>
    ''' Sums column 2 of the grid, writing 0 into null cells so they count as zero. For example,
    ''' 10.5, 4.25 and a null give 14.75, shown with the current culture's decimal separator after
    ''' "R$ ".
    ''' </summary>
    Public Sub mostrar_total()
        Dim total As Decimal
        For i As Integer = 0 To grddespesa.Rows.Count - 1
            If Not IsDBNull(grddespesa.Item(2, i).Value) Then
                grddespesa.Item(2, i).Value = grddespesa.Item(2, i).Value
            Else
                grddespesa.Item(2, i).Value = 0
            End If

            total += grddespesa.Item(2, i).Value
        Next

        Me.total.Text = Format(total, "R$ 0.00")

    End Sub
    Private Sub grddespesa_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles grddespesa.CellFormatting

        ' This only changes how valordes is displayed. The underlying cell value stays numeric, so
        ' mostrar_total can still add it.
        If grddespesa.Columns(e.ColumnIndex).Name = "valordes" Then

            If e IsNot Nothing Then
                If e.Value IsNot Nothing Then
                    Try
                        e.Value = Format(CType(e.Value, Single), "R$ 0.00")
                        e.FormattingApplied = True
                    Catch ex As FormatException
                        MsgBox("Valor invalido.", CInt(e.Value.ToString))
                    End Try
                End If
            End If

        End If

    End Sub

    Private Sub grddespesa_DoubleClick(sender As Object, e As EventArgs) Handles grddespesa.DoubleClick

        If grddespesa.Rows.Count = 0 Then
            Exit Sub
        End If
        ' Column 0 is the hidden iddespesa. Storing it in status switches btngra to update mode.
        status = grddespesa.CurrentRow.Cells(0).Value.ToString
        If status = "" Then
            Exit Sub
        End If
        carrega_pesquisa()

    End Sub
    Public Sub carrega_pesquisa()
        ' Backslashes and single quotes in status are doubled before status is placed inside the
        ' quoted literal.
        var = clsban.Consulta("select * from despesa where iddespesa= '" & Replace(Replace(status, "\", "\\"), "'", "''") & "'" & " order by data ")
        mostrar_dados()
    End Sub
    Public Sub mostrar_dados()
        ' Relies on the column order of select *: id, date, description, value, then cost center.
        ' It reads only the first row.
        txtid.Text = var.Rows(0)(0).ToString
        dtdespesa.Text = var.Rows(0)(1).ToString
        txtdespesa.Text = var.Rows(0)(2).ToString
        If IsDBNull(var.Rows(0)(4)) Then
            cbcentrodecusto.Text = "SELECIONE"

        Else
            cbcentrodecusto.Text = var.Rows(0)(4).ToString
        End If

        txtvalor.Text = var.Rows(0)(3)
        ' Reformats the value with two decimals, e.g. 7.5 is shown as "7,50" under a comma
        ' culture.
        txtvalor.Text = Format(CType(txtvalor.Text, Single), "0.00")
    End Sub
    ''' <summary>
    ''' Paints the first four cells AliceBlue on every row whose date column equals today.
    ''' </summary>
    Public Sub funcao_cor()
        For i As Integer = 0 To grddespesa.Rows.Count - 1

            Dim data As Date = CDate(grddespesa.Item(3, 0).Value.ToString)
            Dim hoje As Date = Date.Now.Date

            If CDate(grddespesa.Item(3, i).Value.ToString) = Date.Now.Date Then
                grddespesa.Item(0, i).Style.BackColor = Color.AliceBlue
                grddespesa.Item(1, i).Style.BackColor = Color.AliceBlue
                grddespesa.Item(2, i).Style.BackColor = Color.AliceBlue
                grddespesa.Item(3, i).Style.BackColor = Color.AliceBlue
            End If

        Next

    End Sub

    Private Sub txtdespesa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtdespesa.KeyPress
        ' A lowercase key is replaced by its uppercase letter at the selection, and the original
        ' keystroke is suppressed.
        If Char.IsLower(e.KeyChar) = True Then
            txtdespesa.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If
    End Sub
    Private Sub btnlimpa_Click(sender As Object, e As EventArgs) Handles btnlimpa.Click
        var2.Clear()
        grddespesa.DataSource = var2
        ' With the grid emptied, Button2 finds no rows and will not print.
        total.Text = Format(0D, "R$ 0.00")
    End Sub


    Private Sub grddespesa_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grddespesa.CellContentClick

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Prints only when the grid has rows. The report gets rel, which reflects the last
        ' date-range search and not the today view.
        If grddespesa.Rows.Count = 0 Then
        Else


            frmimp.Show()
            Dim repo As New relDespesadiaria
            repo.SetDataSource(rel)
            frmimp.CrystalReportViewer1.ReportSource = repo
        End If

    End Sub

    Sub array()

        rel.Clear()

        ' Holds six values in rel's column order: id, date text, description, value, cost center,
        ' and the first cell of Form1.tablogo. Null fields get a fixed placeholder per column.
        Dim linha(5) As Object

        For i As Integer = 0 To var2.Rows.Count - 1
            If Not IsDBNull(var2.Rows(i)("iddespesa")) Then
                linha(0) = var2.Rows(i)("iddespesa")
            Else
                linha(0) = "'"
            End If
            If Not IsDBNull(var2.Rows(i)("data")) Then
                linha(1) = var2.Rows(i)("data").ToString
            Else
                linha(1) = "00:00"
            End If
            If Not IsDBNull(var2.Rows(i)("despesa")) Then
                linha(2) = var2.Rows(i)("despesa")
            Else
                linha(2) = ""
            End If
            If Not IsDBNull(var2.Rows(i)("valordes")) Then
                linha(3) = var2.Rows(i)("valordes")
            Else
                linha(3) = 0
            End If
            If Not IsDBNull(var2.Rows(i)("centrodecusto")) Then
                linha(4) = var2.Rows(i)("centrodecusto")
            Else
                linha(4) = 0
            End If
            If Form1.tablogo.Rows.Count > 0 Then
                linha(5) = Form1.tablogo.Rows(0)(0)
            Else
                ' With no logo row, this slot gets an empty object array.
                linha(5) = New Object() {}
            End If


            rel.Rows.Add(linha)

        Next
    End Sub
    Private Sub txtvalor_LostFocus(sender As Object, e As EventArgs) Handles txtvalor.LostFocus

        Try
            ' IsNumeric and CDec follow the current culture. Text that is not a number is reset to
            ' "0,00".
            If IsNumeric(txtvalor.Text) = True Then
                ' Two decimals with the current culture's separator, e.g. "8" becomes "8,00" under
                ' a comma culture, which matches the "0,00" check in btngra.
                txtvalor.Text = Format(CDec(txtvalor.Text), "0.00")
            Else
                txtvalor.Text = "0,00"
            End If
        Catch

        End Try

    End Sub

    Private Sub grddespesa_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles grddespesa.ColumnStateChanged

    End Sub
End Class
