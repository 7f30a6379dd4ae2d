' Manages the accounts-payable grid on the Contas form: it colours each row by due date and paid
' state, toggles the paid flag, moves due dates through a calendar panel, deletes entries and
' totals the amounts. Cell formatting writes a status text to column 15 and a colour to column 14.
' mostrar_total2 later reads those colours back to choose which amounts enter the total, so the
' total depends on formatting having run first. Clicking column 8 opens Panel15 and stores
' origemcalenda and linha, which Button5_Click reads when it saves the new date.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Partial Public Class Contas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Totals column 4 over the rows whose column 14 colour is Red, plus the rows whose colour name
    ''' compares equal to 0, and shows the sum in the total label.
    ''' </summary>
    Public Sub mostrar_total2()

        Dim soma2 As Decimal

        Dim y As Integer
        Dim cc As Object


        For y = 0 To gridcontas.Rows.Count - 1

            ' The colour name is text such as "Red", "Yellow", "Green" or "SteelBlue", as set by
            ' the formatting and click handlers.
            cc = gridcontas.Item(14, y).Style.BackColor.Name

            If Not IsDBNull(gridcontas.Item(4, y).Value) Then
                gridcontas.Item(4, y).Value = gridcontas.Item(4, y).Value
            Else
                ' An empty amount becomes 0, so the additions below never see DBNull.
                gridcontas.Item(4, y).Value = 0
            End If


            If cc = "Red" Then
                soma2 += gridcontas.Item(4, y).Value

            End If


            ' Comparing the name text with 0 converts the text to a number. A name such as "Red"
            ' cannot convert and throws, and the empty Catch skips it. Only a name that reads as
            ' zero adds here, so yellow, green and steel-blue rows never enter the total.
            Try


                If cc = 0 Then
                    soma2 += gridcontas.Item(4, y).Value

                End If
            Catch
            End Try


        Next


        ' For red rows of 120.5 and 30, the label reads "R$ 150.50".
        total.Text = Format(soma2, "R$ 0.00")

    End Sub

    Private Sub gridcontas_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridcontas.CellContentClick
        Dim idcontas As Object = gridcontas.Rows(e.RowIndex).Cells(0).Value
        Dim sqlstring As Object
        ' Column 10 holds the paid flag from the data. It and column 0 are read on every content
        ' click, before the column is checked.
        Dim status As Boolean = gridcontas.Rows(e.RowIndex).Cells(10).Value

        If (e.ColumnIndex = 14) Then

            idcontas = gridcontas.Rows(e.RowIndex).Cells(0).Value
            status = gridcontas.Rows(e.RowIndex).Cells(10).Value

            Dim diaa As Date = Date.Today
            Dim datainicial As String = gridcontas.Rows(e.RowIndex).Cells(8).Value.ToString
            ' Result is negative when the due date is before today and zero when it is today.
            Dim Result As Integer = Date.Compare(CDate(datainicial), diaa)


            ' An unpaid bill is being marked paid: the cell turns green and a cash-flow entry is
            ' built from the row.
            If status = False Then
                gridcontas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = True
                gridcontas.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = Color.Green
                clscaixa.M_data = CDate(gridcontas.Rows(e.RowIndex).Cells(8).Value.ToString)
                clscaixa.M_descricao = CStr(gridcontas.Rows(e.RowIndex).Cells(1).Value)
                ' A comma decimal separator becomes a dot, so "150,50" reaches M_valor as
                ' "150.50".
                clscaixa.M_valor = Replace(gridcontas.Rows(e.RowIndex).Cells(4).Value, ",", ".")
                If IsDBNull(gridcontas.Rows(e.RowIndex).Cells(7).Value) Then
                    ' A missing cost centre is passed as an empty string.
                    clscaixa.M_centrodecusto = ""

                Else
                    clscaixa.M_centrodecusto = CStr(gridcontas.Rows(e.RowIndex).Cells(7).Value)
                End If

                clscaixa.M_idorigem = CInt(gridcontas.Rows(e.RowIndex).Cells(0).Value)
                clscaixa.M_origem = "contasapagar"
                ' Every M_ field is filled before incluifluxo is called, and only then is the bill
                ' flagged paid in contaspag.
                clscaixa.incluifluxo()
                sqlstring = "update contaspag set pago='True' where idcontas='" & idcontas & "'"
                clsban.EXECUTAR_COMANDO(sqlstring)
            Else
                ' Un-paying an overdue bill paints it red. One due today gets an empty colour,
                ' which mostrar_total2 counts. A future bill keeps its colour here.
                If Result < 0 Then

                    gridcontas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = False
                    gridcontas.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = Color.Red
                    clscaixa.M_idorigem = CInt(gridcontas.Rows(e.RowIndex).Cells(0).Value)
                ElseIf Result = 0 Then

                    gridcontas.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = Color.Empty
                End If

                clscaixa.M_idorigem = CInt(gridcontas.Rows(e.RowIndex).Cells(0).Value)
                ' The cash-flow entry with this row's id as origin is removed, then the bill is
                ' flagged unpaid.
                clscaixa.excluirfluxo()
                sqlstring = "update contaspag set pago='False' where idcontas='" & idcontas & "'"
                clsban.EXECUTAR_COMANDO(sqlstring)
            End If

            ' The reload runs before the total, so mostrar_total2 reads the colours the grid now
            ' holds.
            Button1_Click(sender, e)
            Call mostrar_total2()

        ElseIf e.ColumnIndex = 8 Then

            ' A paid bill's due date cannot be changed.
            If status = True Then
                MessageBox.Show("VOCÊ NÃO PODE MUDAR A DATA DE UMA DESPESA COM STATUS RECEBIDO")
            Else
                Panel15.Visible = True
                Dim dataclicada As String = gridcontas.Rows(e.RowIndex).Cells(8).Value.ToString
                ' The date text is split on "/" and rebuilt from its first three parts, so
                ' anything after a third slash is dropped.
                Dim pData() As String = dataclicada.Split("/"c)
                calenda.SetDate(CDate(pData(0) & "/" & pData(1) & "/" & pData(2)))
                Panel15.Visible = True
                ' These form fields tell Button5_Click which row to update and why the calendar
                ' was opened.
                origemcalenda = "vencimento"
                linha = e.RowIndex
            End If

        End If


    End Sub

    ''' <summary>
    ''' Runs for each cell as it is painted, so it must stay cheap and free of database calls.
    ''' </summary>
    Private Sub gridcontas_CellFormatting1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles gridcontas.CellFormatting

        If gridcontas.Columns(e.ColumnIndex).Name = "Checkbox" Then

            Dim cor As Object
            cor = gridcontas.Rows(e.RowIndex).Cells(14).Value
            ' The "Checkbox" column is ticked whenever column 14 holds True.
            If cor = True Then
                gridcontas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = True
            End If
        End If

        If gridcontas.Columns(e.ColumnIndex).Name = "valor" Then
            If e IsNot Nothing Then

                If e.Value IsNot Nothing Then
                    Try
                        If IsDBNull(e.Value) Then
                            ' A DBNull amount is left unformatted.
                            Exit Sub

                        End If
                        ' 1234.5 shows as "R$ 1234.50". FormattingApplied stops the grid from
                        ' formatting the value again.
                        e.Value = Format(CDec(e.Value), "R$ 0.00")
                        e.FormattingApplied = True

                    Catch FormatException As FormatException
                        MsgBox("Valor invalido.", CInt(e.Value.ToString))
                    End Try
                End If

            End If
        End If



        If gridcontas.Columns(e.ColumnIndex).Name = "data" Then

            Dim dataatual As Date = CDate((gridcontas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString))
            ' Here the paid state comes from column 14, the grid's checkbox, not column 10.
            Dim status As Boolean = gridcontas.Rows(e.RowIndex).Cells(14).Value

            ' Days from today to the due date: zero means due today, negative means overdue. For a
            ' bill due two days ago, x is -2 and the row reads "Vencido a 2 dia(s)".
            Dim x As Integer = DateDiff("d", Today, dataatual)

            If status = False Then

                ' Zero is tested first, so the next branch only covers 1 to 3 days.
                If x = 0 Then

                    gridcontas.Rows(e.RowIndex).Cells(15).Value = "Vence hoje"
                    gridcontas.Rows(e.RowIndex).Cells(14).Style.BackColor = Color.Yellow
                ElseIf (x >= 0 And x < 4) Then


                    gridcontas.Rows(e.RowIndex).Cells(15).Value = "Faltam " & x & " dia(s) p/ vencer"
                    gridcontas.Rows(e.RowIndex).Cells(14).Style.BackColor = Color.Yellow

                ElseIf x > 3 Then

                    ' With x = 5 the row reads "Faltam 5 dia(s) p/ vencer" in bold steel blue.
                    gridcontas.Rows(e.RowIndex).Cells(15).Value = "Faltam " & x & " dia(s) p/ vencer"
                    gridcontas.Rows(e.RowIndex).Cells(14).Style.BackColor = Color.SteelBlue
                    gridcontas.Rows(e.RowIndex).Cells(15).Style.ForeColor = Color.SteelBlue
                    gridcontas.Rows(e.RowIndex).Cells(15).Style.Font = New Font("Arial", 9, FontStyle.Bold)

                ElseIf x < 0 Then

                    ' The sign is flipped so the message shows a positive count of overdue days.
                    x = x * -1

                    gridcontas.Rows(e.RowIndex).Cells(15).Value = "Vencido a " & x & " dia(s)"
                    gridcontas.Rows(e.RowIndex).Cells(14).Style.BackColor = Color.Red
                    gridcontas.Rows(e.RowIndex).Cells(15).Style.ForeColor = Color.Red
                    gridcontas.Rows(e.RowIndex).Cells(15).Style.Font = New Font("Arial", 9, FontStyle.Bold)

                End If

            Else
                ' Conta já está paga.
                gridcontas.Rows(e.RowIndex).Cells(15).Value = "Conta Paga"
                ' Paid rows are painted green, which keeps them out of mostrar_total2's total.
                gridcontas.Rows(e.RowIndex).Cells(14).Style.BackColor = Color.Green
                gridcontas.Rows(e.RowIndex).Cells(15).Style.ForeColor = Color.Green
                gridcontas.Rows(e.RowIndex).Cells(15).Style.Font = New Font("Arial", 9, FontStyle.Bold)
            End If
        End If

    End Sub

    ''' <summary>
    ''' A checkbox change is committed as soon as the cell becomes dirty, so its value is stored at
    ''' once rather than when the cell loses focus.
    ''' </summary>
    Private Sub gridcontas_CurrentCellDirtyStateChanged1(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridcontas.CurrentCellDirtyStateChanged
        If gridcontas.IsCurrentCellDirty = True Then
            gridcontas.CommitEdit(DataGridViewDataErrorContexts.Commit)

            Dim sem As Object = gridcontas.CurrentCell.Value

            If gridcontas.IsCurrentCellDirty = True Then
                gridcontas.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
            gridcontas.ClearSelection()
        End If
    End Sub

    ''' <summary>
    ''' After each bind no row appears selected.
    ''' </summary>
    Private Sub gridcontas_DataBindingComplete1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles gridcontas.DataBindingComplete
        gridcontas.ClearSelection()
    End Sub

    ''' <summary>
    ''' Does nothing on an empty grid or a row whose first cell is empty. Otherwise it calls
    ''' carrega_pesquisa.
    ''' </summary>
    Private Sub gridcontas_DoubleClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridcontas.DoubleClick

        If gridcontas.Rows.Count = 0 Then
            Exit Sub
        End If

        status = gridcontas.CurrentRow.Cells(0).Value.ToString
        If status = "" Then

            Exit Sub
        End If
        carrega_pesquisa()

    End Sub

    ''' <summary>
    ''' Columns 14 and 8 are handled by the single-click handler, so a double click there does
    ''' nothing.
    ''' </summary>
    Private Sub gridcontas_CellDoubleClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridcontas.CellDoubleClick
        Dim idcontps As Integer
        If e.ColumnIndex = 14 Or e.ColumnIndex = 8 Then

        Else
            ' A row with a value in column 11 cannot be deleted here.
            If Not IsDBNull(gridcontas.CurrentRow.Cells(11).Value) Then
                MessageBox.Show("VOCÊ NÃO PODE REMOVER UMA OS FECHADA POR ESTA FUNÇÃO, VÁ EM MOVIMENTO POR PERÍODO E REMOVA A OS", "Aviso")
                Exit Sub
            End If
            gridcontas.SelectionMode = DataGridViewSelectionMode.FullRowSelect

            ' EXIBIR MENSAGEM AO EXCLUIR UMA ENTRADA
            ' DO GRIDVIEW , CONFIRMAR A EXCLUSÃO
            If gridcontas.Rows.Count = 0 Then
                Exit Sub

            End If
            If gridcontas.CurrentRow.Cells(0).Value = Nothing Then
                Exit Sub
            End If
            If MessageBox.Show("DESEJA EXCLUIR A LINHA SELECIONADA?", "AVISO",
                MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                ' The id is read only after the user confirms.
                idcontps = gridcontas.CurrentRow.Cells(0).Value

            Else
                Exit Sub
            End If

            ' var is the grid's table. The edit the double-click opened on the cell is cancelled
            ' before it is cleared: Mono's grid, left editing a row that is gone, throws on the reload.
            gridcontas.CancelEdit()
            var.Clear()
            var = clsban.Consulta("select * from recorrente where idcontas= '" & idcontps & "'")
            ' When a recurring entry is linked, Yes deletes both rows and No deletes only the
            ' bill. Every branch deletes the contaspag row.
            If var.Rows.Count <> 0 Then

                If MessageBox.Show("Existe uma Despesa Recorrente agregada a esta Despesa. Você deseja remover a Despesa Recorrente agregada junto ou somente esta Despesa? Se for Junto despesa e despesa recorrente clique sim e so for somente esta despesa clique não", "AVISO",
         MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    sqlstring = "delete from contaspag where idcontas=" & idcontps
                    clsban.EXECUTAR_COMANDO(sqlstring)


                    sqlstring = "delete from recorrente where idcontas=" & idcontps
                    clsban.EXECUTAR_COMANDO(sqlstring)

                Else

                    sqlstring = "delete from contaspag where idcontas=" & idcontps
                    clsban.EXECUTAR_COMANDO(sqlstring)
                End If

            Else
                sqlstring = "delete from contaspag where idcontas=" & idcontps
                clsban.EXECUTAR_COMANDO(sqlstring)
            End If


            ' The bill's cash-flow entry is removed after the delete, then Button1_Click runs.
            clscaixa.M_idorigem = idcontps
            clscaixa.excluirfluxo()
            Call Button1_Click(sender, e)


        End If

    End Sub

    ''' <summary>
    ''' Hides the calendar panel without saving a date.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Panel15.Visible = False

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim data As String
        If origemcalenda = "vencimento" Then
            ' The chosen day is written as yyyy-MM-dd text.
            data = Format(calenda.SelectionStart, "yyyy-MM-dd")
            ' linha, set by the column 8 click, picks the row whose id is updated.
            sqlstring = "update contaspag set data = '" & data & "' where idcontas = '" & gridcontas.Rows(linha).Cells(0).Value & "'"
            banco.EXECUTAR_COMANDO(sqlstring)
        End If
        Panel15.Visible = False
        ' The panel is hidden and Button1_Click runs whether or not a date was saved.
        Call Button1_Click(sender, e)
    End Sub

    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click

    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub
End Class
