' Sums, colours and edits a grid of amounts receivable. mostrar_total walks every row of
' gridcontas and sorts each one by the flag in column 12 (received or open) and by its whole-day
' distance from today to the date in column 19. It then writes counts, money totals and percentage
' shares to the summary labels. CellFormatting uses the same day buckets for each cell to write a
' status text into column 25 and to colour columns 24 and 14. CellDoubleClick deletes the clicked
' entry and, optionally, its recurring record, then calls Button1_Click. CellClick keeps some rows
' from staying highlighted.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Color
Imports System.Globalization 'BIBLIOTECA DE CULTURA
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared

Partial Public Class contas_receber
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes all summary labels from the rows currently in gridcontas. Every label is reset
    ''' first, so a bucket that gets no rows in the loop still shows zero and not a figure from an
    ''' earlier call.
    ''' </summary>
    Public Sub mostrar_total()

        Dim total3 As Decimal
        Dim total2 As Decimal
        Dim total5 As Decimal
        Dim total4 As Decimal
        Dim total_geral As Decimal

        ' Declared As New Integer, so a, x, n and r all start at 0. n is never assigned before the
        ' loop but still starts at zero.
        Dim a, x, n, r As New Integer
        Dim h As Integer = 0
        Dim status As Boolean
        Dim diferenca As Integer
        Dim pag As Date
        a = 0
        r = 0

        lbvol2.Text = "0"
        lbvol3.Text = "0"
        lbvol4.Text = "0"
        lbvol5.Text = "0"
        lb3diamais.Text = "0 %"
        lbpervencido.Text = "0 %"
        lbperrecebido.Text = "0 %"
        lbmenor.Text = "0 %"
        lbmenor3.Text = "0"
        lbacima.Text = "0"
        lbrecebido.Text = "0"
        lbvencido.Text = "0"
        For x = 0 To gridcontas.Rows.Count - 1

            ' The date is read through its text, so it is parsed with the current culture's date
            ' format.
            pag = gridcontas.Rows(x).Cells(19).Value.ToString 'DATA NCIMENTO
            status = CBool(gridcontas.Rows(x).Cells(12).Value)
            ' A null amount is written back into the grid as 0, so the Decimal sums below and the
            ' later reads of column 3 get a number.
            If IsDBNull(gridcontas.Item(3, x).Value) Then gridcontas.Item(3, x).Value = 0
            ' DateDiff with "d" counts whole days, so it starts from Today, not Now: a row due
            ' tomorrow gives 1 at any hour today.
            diferenca = DateDiff("d", Today, pag) 'DIFERENCA EM DIAS PARA O ANIVERSARIO

            ' Open rows fall into three groups. Due today or within 3 days goes to a and total2,
            ' more than 3 days ahead goes to n and total3, and past due goes to h and total4. For
            ' example, today +2 adds to a, today +7 adds to n, and today -2 adds to h.
            If status = False Then 'E novo se o credito foi utilizado
                ' This branch and the next update the same counter and total in the same way. Here
                ' lbmenor3 is given a + 1 before a is incremented, so it ends up with the same
                ' value.
                If diferenca = 0 Then
                    lbmenor3.Text = a + 1
                    a = (a + 1)
                    total2 += gridcontas.Item(3, x).Value
                    lbvol4.Text = Format(total2, "R$ 0.00")
                ElseIf diferenca >= 0 And diferenca < 4 Then
                    a = (a + 1)
                    lbmenor3.Text = a
                    total2 += gridcontas.Item(3, x).Value
                    lbvol4.Text = Format(total2, "R$ 0.00")
                ElseIf diferenca > 3 Then
                    n = (n + 1)
                    lbacima.Text = n
                    total3 += gridcontas.Item(3, x).Value
                    lbvol2.Text = Format(total3, "R$ 0.00")
                ElseIf diferenca < 0 Then
                    h += 1
                    lbvencido.Text = h
                    total4 += gridcontas.Item(3, x).Value
                    lbvol3.Text = Format(total4, "R$ 0.00")
                End If

            Else
                ' Received rows are counted here whatever their date, so a received row never adds
                ' to the due or overdue buckets.
                r = (r + 1)
                lbrecebido.Text = r
                total5 += gridcontas.Item(3, x).Value
                lbvol5.Text = Format(total5, "R$ 0.00")
            End If
            ' Column 12 is read again through its text and written back as a real Boolean, so
            ' later reads of the cell, including CellFormatting, see True or False.
            Dim cor As Boolean = CBool(gridcontas.Item(12, x).Value.ToString)
            If cor = True Then
                gridcontas.Item(12, x).Value = True
            Else
                gridcontas.Item(12, x).Value = False
            End If
            If Not IsDBNull(gridcontas.Item(3, x).Value) Then
                gridcontas.Item(3, x).Value = gridcontas.Item(3, x).Value
            Else
                gridcontas.Item(3, x).Value = 0
            End If

            ' The grand total includes only rows that are not received. With open amounts of 10
            ' due today, 20 due later and 30 overdue, plus 50 received, total shows 60.00 while
            ' lbvol5 shows 50.00.
            If cor = False Then
                total_geral += gridcontas.Item(3, x).Value
            End If

        Next
        total.Text = Format(total_geral, "R$ 0.00")
        ' Each row lands in exactly one of r, a, n or h, so the four shares below add up to 100
        ' apart from rounding to one decimal. Because tot_linhas is an Object, each division is
        ' late-bound and gives a Double.
        Dim tot_linhas As Object = gridcontas.Rows.Count
        Dim result As Object
        ' Shares are over all rows, received ones included: 3 received out of 12 rows gives 25.0
        ' %. With no rows, 0 / 0 gives NaN. The check tests the ratio itself for NaN, so
        ' the label then shows only "%".
        result = FormatNumber((r / tot_linhas * 100), 1)

        If Double.IsNaN(r / tot_linhas) Then
            lbperrecebido.Text = "%"
        Else
            lbperrecebido.Text = result & " %"

        End If

        ' Share of open rows due more than 3 days ahead.
        result = FormatNumber(n / tot_linhas * 100, 1)

        If Double.IsNaN(n / tot_linhas) Then
            lb3diamais.Text = "%"
        Else
            lb3diamais.Text = result & " %"

        End If

        ' Share of open rows due today or within 3 days.
        result = FormatNumber(a / tot_linhas * 100, 1)

        If Double.IsNaN(a / tot_linhas) Then
            lbmenor.Text = "%"
        Else
            lbmenor.Text = result & " %"

        End If


        ' Share of open rows already past due.
        result = FormatNumber(h / tot_linhas * 100, 1)

        If Double.IsNaN(h / tot_linhas) Then
            lbpervencido.Text = "%"
        Else
            lbpervencido.Text = result & " %"

        End If
        lbtot.Text = gridcontas.Rows.Count
    End Sub

    ''' <summary>
    ''' Brings the form to the front without changing its size unless it is minimized. Maximized and
    ''' normal windows keep their state, and a minimized window is maximized. Only one branch runs
    ''' per call, because the state each branch sets fails the checks after it.
    ''' </summary>
    Sub Abrir()
        If Me.WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Maximized
            Me.BringToFront()
            Me.Activate()
        End If
        If Me.WindowState = FormWindowState.Normal Then
            WindowState = FormWindowState.Normal
            Me.BringToFront()
            Me.Activate()
        End If
        If Me.WindowState = FormWindowState.Minimized Then
            WindowState = FormWindowState.Maximized
            Me.BringToFront()
            Me.Activate()
        End If

    End Sub


    ''' <summary>
    ''' Column 22 is ignored on double-click. Elsewhere the row must have 0 in column 17, a row in
    ''' the grid, an id in column 0 and a Yes to the confirmation. The entry is then deleted, the
    ''' cash-flow credit for that id is handled, and Button1_Click is called.
    ''' </summary>
    Private Sub gridcontas_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridcontas.CellDoubleClick
        If e.ColumnIndex = 22 Then

        Else
            ' A non-zero column 17 blocks deletion here. The comparison with 0 is late-bound on
            ' the cell's object value.
            If gridcontas.CurrentRow.Cells(17).Value = 0 Then

            Else
                MessageBox.Show("VOCÊ NÃO PODE REMOVER UMA OS FECHADA POR ESTA FUNÇÃO, VÁ EM MOVIMENTO POR PERÍODO E REMOVA A OS", "Aviso")
                Exit Sub
            End If
            Dim remove As Integer
            gridcontas.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            If gridcontas.Rows.Count = 0 Then
                Exit Sub
            End If
            ' A row with no id in column 0 has nothing to delete, so the handler stops before the
            ' confirmation.
            If gridcontas.CurrentRow.Cells(0).Value = Nothing Then
                Exit Sub
            End If
            If MessageBox.Show("DESEJA EXCLUIR A LINHA SELECIONADA?", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            Else
                Exit Sub
            End If
            remove = gridcontas.CurrentRow.Cells(0).Value
            ' var is the grid's table. The edit the double-click opened on the cell is cancelled
            ' before it is cleared: Mono's grid, left editing a row that is gone, throws on the reload.
            gridcontas.CancelEdit()
            var.Clear()
            ' Recurring records are looked up by the same idcontas as the entry. The result
            ' replaces the grid's table in var.
            var = clsban.Consulta("select * from recorrentereceita where idcontas= '" & remove & "'")
            If var.Rows.Count <> 0 Then
                ' Yes deletes this entry by idcontas and every recurring record with the same
                ' idcontas. No, and the case with no recurring record, delete the contas_receber
                ' rows matching idcontas.
                If MessageBox.Show("Existe uma Despesa Recorrente agregada a esta Despesa. Você deseja remover a Despesa Recorrente agregada junto ou somente esta Despesa? Se for Junto despesa e despesa recorrente clique sim e so for somente esta despesa clique não", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    sqlstring = "delete from contas_receber where idcontas=" & remove
                    clsban.EXECUTAR_COMANDO(sqlstring)
                    sqlstring = "delete from recorrentereceita where idcontas=" & remove
                    clsban.EXECUTAR_COMANDO(sqlstring)
                Else
                    sqlstring = "delete from contas_receber where idcontas=" & remove
                    clsban.EXECUTAR_COMANDO(sqlstring)
                End If
            Else
                sqlstring = "delete from contas_receber where idcontas=" & remove
                clsban.EXECUTAR_COMANDO(sqlstring)
            End If
            ' The removed id is handed to clscaixa before excluirfluxocredito is called. This
            ' happens in every delete branch, including when only the entry itself was removed.
            clscaixa.M_idorigem = remove
            clscaixa.excluirfluxocredito()
            ' Called with this handler's own sender and event arguments once the deletes are done.
            Button1_Click(sender, e)
        End If
    End Sub


    ''' <summary>
    ''' XOR with &amp;HFFFFFF flips the red, green and blue bits and leaves alpha alone. For
    ''' example, ARGB 255,0,128,255 becomes 255,255,127,0, which gives a contrasting text colour on
    ''' the custom background.
    ''' </summary>
    Function Invert(ByVal Culoare As Color) As Color
        Return Color.FromArgb(Culoare.ToArgb Xor &HFFFFFF)
    End Function

    ''' <summary>
    ''' Runs for each cell as it is painted and handles columns by name. The whole body sits in a
    ''' Try with an empty Catch, so any failure, such as a date that cannot be parsed or a colour
    ''' string with fewer than four parts, leaves the cell with its default look.
    ''' </summary>
    Private Sub gridcontas_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles gridcontas.CellFormatting
        Try
            ' A received row (column 12 True) shows its status checkbox as ticked.
            If gridcontas.Columns(e.ColumnIndex).Name = "status" Then 'baixar caixa receber
                Dim baixar As Object
                baixar = gridcontas.Rows(e.RowIndex).Cells(12).Value
                If baixar = True Then
                    gridcontas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = True
                End If
            End If

            'VALOR TOTAL DO GRID
            If (gridcontas.Columns(e.ColumnIndex).Name = "valor") Then
                If Not e Is Nothing Then
                    If (Not e.Value Is Nothing) Then
                        ' there is a value
                        Try
                            If IsDBNull(e.Value) Then
                                Exit Sub
                            Else
                                ' With the current culture's decimal separator, an amount of 12.5
                                ' shows as "R$ 12.50". FormattingApplied stops the grid from
                                ' formatting the value again.
                                e.Value = Format(CDec(e.Value), "R$ 0.00")
                                e.FormattingApplied = True
                            End If
                        Catch ex As FormatException
                            'ok, so this isn't a formatted number, let's not try to compare it with numbers XD
                            MsgBox("Valor invalido.", e.Value.ToString)
                        End Try
                    End If
                End If
            End If

            'CHECK
            If gridcontas.Columns(e.ColumnIndex).Name = "Checkbox" Then
                Dim valor As Object
                valor = gridcontas.Rows(e.RowIndex).Cells(12).Value
                If valor = True Then
                    gridcontas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = True
                End If
            End If

            'FA2 - Contas a receber Caso a Conta AGUARDE RECEBIMENTO, colocar a mensagem AGUARDANDO RECEBIMENTO a receber.
            If gridcontas.Columns(e.ColumnIndex).Name = "dtrecebimento" Then
                ' Uses the same day buckets as mostrar_total, but writes text to column 25 and
                ' colours column 24. For example, 2 days ahead shows "Faltam 2 dia(s) p/ vencer"
                ' on yellow, and 5 days behind shows "Vencido a 5 dia(s)" on red. The values are
                ' written into the cells during formatting.
                Dim pag As Date = gridcontas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
                Dim status As Boolean
                status = CBool(gridcontas.Rows(e.RowIndex).Cells(12).Value)

                Dim diferenca As Integer = DateDiff("d", Today, pag) 'DIFERENCA EM DIAS PARA O ANIVERSARIOS
                If status = False Then
                    If diferenca = 0 Then
                        gridcontas.Rows(e.RowIndex).Cells(25).Value = "Vence hoje"
                        gridcontas.Rows(e.RowIndex).Cells(24).Style.BackColor = Color.Yellow
                    ElseIf diferenca >= 0 And diferenca < 4 Then
                        gridcontas.Rows(e.RowIndex).Cells(25).Value = "Faltam " & diferenca & " dia(s) p/ vencer"
                        gridcontas.Rows(e.RowIndex).Cells(24).Style.BackColor = Color.Yellow
                    ElseIf diferenca > 3 Then
                        gridcontas.Rows(e.RowIndex).Cells(25).Value = "Faltam " & diferenca & " dia(s) p/ vencer"
                        gridcontas.Rows(e.RowIndex).Cells(24).Style.BackColor = Color.SteelBlue
                        gridcontas.Rows(e.RowIndex).Cells(25).Style.ForeColor = Color.SteelBlue
                        gridcontas.Rows(e.RowIndex).Cells(24).Style.Font = New Font("Arial", 9, FontStyle.Bold)
                    ElseIf diferenca < 0 Then
                        ' The negative day count is flipped so the message reads as a positive
                        ' number of days overdue.
                        diferenca = diferenca * -1
                        gridcontas.Rows(e.RowIndex).Cells(25).Value = "Vencido a " & diferenca & " dia(s)"
                        gridcontas.Rows(e.RowIndex).Cells(24).Style.BackColor = Color.Red
                        gridcontas.Rows(e.RowIndex).Cells(25).Style.ForeColor = Color.Red
                        gridcontas.Rows(e.RowIndex).Cells(24).Style.Font = New Font("Arial", 9, FontStyle.Bold)
                    End If
                Else
                    ' A received row gets green text in column 25, and column 24 keeps its style.
                    gridcontas.Rows(e.RowIndex).Cells(25).Value = "Pagamento Recebido"
                    gridcontas.Rows(e.RowIndex).Cells(25).Style.ForeColor = Color.Green
                    gridcontas.Rows(e.RowIndex).Cells(25).Style.Font = New Font("Arial", 9, FontStyle.Bold)
                End If
            End If

            'FA2 - Contas a receber Caso a Conta AGUARDE RECEBIMENTO, colocar a mensagem AGUARDANDO RECEBIMENTO a receber.
            If gridcontas.Columns(e.ColumnIndex).Name = "dtlancamento" Then 'Tratativa | Status de Vencimento de Contas a Receber | Caso a Conta AGUARDE RECEBIMENTO, colocar a mensagem AGUARDANDO RECEBIMENTO a receber. 
                ' When column 20 is not null, column 22 holds "alpha,red,green,blue" text, such as
                ' "255,0,128,255". Each part is converted to a number for Color.FromArgb, and the
                ' inverted colour is used for the text.
                If Not IsDBNull(gridcontas.Rows(e.RowIndex).Cells(20).Value) Then
                    Dim str As String = CStr(gridcontas.Rows(e.RowIndex).Cells(22).Value)
                    Dim vars As String() = str.Split(New Char() {","c})

                    gridcontas.Rows(e.RowIndex).Cells(14).Style.BackColor = Color.FromArgb(vars(0), vars(1), vars(2), vars(3))
                    gridcontas.Rows(e.RowIndex).Cells(14).Style.ForeColor = Invert(Color.FromArgb(vars(0), vars(1), vars(2), vars(3)))

                    gridcontas.Rows(e.RowIndex).Cells(14).Style.Font = New Font("Arial", 9, FontStyle.Bold)
                ElseIf gridcontas.Rows(e.RowIndex).Cells(2).Value = "FATURADO" Then
                    Dim listarcomissao As Integer = 0
                    Dim datalancamento As Date = gridcontas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
                    Dim statuscaixa As Boolean = CBool(gridcontas.Rows(e.RowIndex).Cells(12).Value)

                    Dim diferenca As Integer = DateDiff("d", Today, datalancamento) 'DIFERENCA EM DIAS PARA O ANIVERSARIO

                    If statuscaixa = False Then
                        ' Open FATURADO rows dated today or earlier get an orange column 14.
                        ' Future dates keep the default style.
                        If diferenca = 0 Then
                            gridcontas.Rows(e.RowIndex).Cells(14).Style.BackColor = Color.Orange
                            gridcontas.Rows(e.RowIndex).Cells(14).Style.ForeColor = Color.Black

                            gridcontas.Rows(e.RowIndex).Cells(14).Style.Font = New Font("Arial", 9, FontStyle.Bold)
                        ElseIf diferenca >= 0 And diferenca < 4 Then

                        ElseIf diferenca > 3 Then

                        ElseIf diferenca < 0 Then
                            diferenca = diferenca * -1

                            gridcontas.Rows(e.RowIndex).Cells(14).Style.BackColor = Color.Orange
                            gridcontas.Rows(e.RowIndex).Cells(14).Style.ForeColor = Color.Black

                            gridcontas.Rows(e.RowIndex).Cells(14).Style.Font = New Font("Arial", 9, FontStyle.Bold)
                        ElseIf diferenca > 4 Then

                        End If
                    Else
                    End If
                End If
            End If

            ' Shows column 21 in the destino column, with a null value shown as an empty string.
            If gridcontas.Columns(e.ColumnIndex).Name = "destino" Then
                Dim linha As Object = gridcontas.Rows(e.RowIndex).Cells(21).Value
                If IsDBNull(linha) Then
                    e.Value = ""
                Else
                    e.Value = linha
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Clicks on columns 22, 19 and 14 clear the whole selection. On other columns the current row
    ''' is deselected when column 14 has the row's custom colour or no back colour. Rows coloured
    ''' otherwise, such as the orange ones, stay highlighted.
    ''' </summary>
    Private Sub gridcontas_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridcontas.CellClick
        Dim customSEL As String
        Dim custom As String()
        If e.ColumnIndex = 22 Or e.ColumnIndex = 19 Or e.ColumnIndex = 14 Then
            gridcontas.ClearSelection()
        Else
            Try
                customSEL = CStr(gridcontas.Rows(e.RowIndex).Cells(22).Value)
                custom = customSEL.Split(New Char() {","c})
                If gridcontas.Rows(e.RowIndex).Cells(14).Style.BackColor = Color.FromArgb(custom(0), custom(1), custom(2), custom(3)) Or gridcontas.Rows(e.RowIndex).Cells(14).Style.BackColor = Nothing Then
                    gridcontas.CurrentRow.Selected = False
                End If
            Catch
                ' Reached when column 22 cannot be read or split into four parts, for example when
                ' it is null. Only the check for no back colour is left.
                If gridcontas.Rows(e.RowIndex).Cells(14).Style.BackColor = Nothing Then
                    gridcontas.CurrentRow.Selected = False
                End If
            End Try
        End If
    End Sub
End Class
