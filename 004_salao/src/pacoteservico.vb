Partial Public Class pacoteservico
    Inherits System.Windows.Forms.Form

    Private Sub mostrar_dados()
        CheckedListBox1.Items.Clear()
        Dim texto As String = ""

        For i As Integer = 0 To linhas.Length - 1
            ' Column 2 of each row is the item text, and grid column 1 is compared against it when
            ' rows are removed.
            CheckedListBox1.Items.Add(CStr(linhas(i)(2).ToString)) 'campo pro

        Next

    End Sub
    Private Sub mostrar_dados2()
        CheckedListBox2.Items.Clear()
        Dim texto As String = ""

        For i As Integer = 0 To linhas2.Length - 1
            CheckedListBox2.Items.Add(CStr(linhas2(i)(2).ToString)) 'campo pro

        Next

    End Sub
    Public Sub mostrar_total()
        Dim somar As Decimal
        For i = 0 To dgdgrade.Rows.Count - 1
            ' Adds column 6 (tottotal) of every row. An empty grid leaves the sum at 0.
            somar = somar + dgdgrade.Item(6, i).Value.ToString
        Next
        ' The group and decimal separators follow the current culture, so 1234.5 shows as 1,234.50
        ' or 1.234,50 after the R$.
        total.Text = Format(somar, "R$ ##,##0.00")
    End Sub

    Private Sub ToolStripStatusLabel1_Click(sender As Object, e As EventArgs)
        ' This check only rejects an empty grid, so a single row passes.
        If txtidcliente.Text = "" Or lblcliente.Text = "" Then
            MessageBox.Show("SELECIONE UM CLIENTE PARA INSERIR OS SERVIÇOS NO ORÇAMENTO.")
            Button1_Click(sender, e)
        ElseIf dgdgrade.Rows.Count = 0 Then
            MessageBox.Show("SELECIONE 2 OU MAIS SERVIÇOS PARA O ORÇAMENTO.")
        Else

        End If
    End Sub

    Private Sub StatusStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)
        ' Needs a client and at least two grid rows. With no client, the client lookup is opened.
        If txtidcliente.Text = "" Or lblcliente.Text = "" Then
            MessageBox.Show("SELECIONE UM CLIENTE PARA INSERIR OS SERVIÇOS NO ORÇAMENTO.")
            Button1_Click(sender, e)
        ElseIf dgdgrade.Rows.Count <= 1 Then
            MessageBox.Show("SELECIONE 2 OU MAIS SERVIÇOS PARA O ORÇAMENTO.")
        Else

        End If
    End Sub

    'redefine o valor do item depois do valor da célula ser alterado
    Private Sub dgdgrade_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgdgrade.CellBeginEdit
        desctemp = dgdgrade(3, dgdgrade.CurrentRow.Index).Value
        qtdtemp = dgdgrade(5, dgdgrade.CurrentRow.Index).Value
    End Sub

    Private Sub dgdgrade_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgdgrade.CellEndEdit
        If dgdgrade.Columns(e.ColumnIndex).Name = "desc" Then
            ' The discount is an amount, not a percentage. For example, price 50 with discount 10
            ' gives a subtotal of 40.
            dgdgrade(4, dgdgrade.CurrentRow.Index).Value =
           dgdgrade(2, dgdgrade.CurrentRow.Index).Value - dgdgrade(3, dgdgrade.CurrentRow.Index).Value
        End If
        If dgdgrade.Columns(e.ColumnIndex).Name = "subtotal" Then
            ' Editing the subtotal works backwards to the discount. For example, price 50 with
            ' subtotal 45 gives a discount of 5.
            dgdgrade(3, dgdgrade.CurrentRow.Index).Value =
           dgdgrade(2, dgdgrade.CurrentRow.Index).Value - dgdgrade(4, dgdgrade.CurrentRow.Index).Value
        End If
        ' The line total is always rebuilt after any edit. For example, subtotal 40 times quantity
        ' 3 gives 120. The running total is refreshed after it.
        dgdgrade(6, dgdgrade.CurrentRow.Index).Value =
           dgdgrade(4, dgdgrade.CurrentRow.Index).Value * dgdgrade(5, dgdgrade.CurrentRow.Index).Value
        mostrar_total()
    End Sub

    'ao clicar numa celula da coluna, desmarca checkboxlist
    Private Sub dgdgrade_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgdgrade.CellDoubleClick
        ' Double-clicking an editable column (price, discount, quantity, subtotal) only edits the
        ' cell. Any other column removes the row and unchecks its service.
        If dgdgrade.Columns(e.ColumnIndex).Name = "preco" Then
            Exit Sub
        ElseIf dgdgrade.Columns(e.ColumnIndex).Name = "desc" Then
            Exit Sub
        ElseIf dgdgrade.Columns(e.ColumnIndex).Name = "qtd" Then
            Exit Sub
        ElseIf dgdgrade.Columns(e.ColumnIndex).Name = "subtotal" Then
            Exit Sub
        End If

        Dim existe As Boolean
        Dim i, j, k, l As Integer
        ' Choose which list to uncheck: a row counts as coming from list 1 when list 1's selected
        ' item contains the row's description text. Otherwise list 2 is searched.
        If CheckedListBox1.SelectedItem.ToString.Contains(dgdgrade.Item(1, dgdgrade.CurrentRow.Index).Value) = True Then
            existe = True
        Else
            existe = False
        End If
        If existe = True Then
            For i = 0 To CheckedListBox1.CheckedItems.Count - 1
                Temp = CheckedListBox1.CheckedItems(i)
                If Temp = dgdgrade.Item(1, dgdgrade.CurrentRow.Index).Value.ToString Then
                    ' FindString returns the first item that starts with this text, ignoring case,
                    ' so the first such item is the one unchecked.
                    j = CheckedListBox1.FindString(Temp)
                    CheckedListBox1.SetItemCheckState(j, CheckState.Unchecked)
                    Exit For
                End If
            Next
            ' The row is removed only after its item is unchecked, because the item text is read
            ' from this row.
            dgdgrade.Rows.Remove(dgdgrade.CurrentRow)
            mostrar_total()
        Else
            For k = 0 To CheckedListBox2.CheckedItems.Count - 1
                Temp = CheckedListBox2.CheckedItems(k)
                If Temp = dgdgrade.Item(1, dgdgrade.CurrentRow.Index).Value.ToString Then
                    l = CheckedListBox2.FindString(Temp)
                    CheckedListBox2.SetItemCheckState(l, CheckState.Unchecked)
                    Exit For
                End If
            Next
            dgdgrade.Rows.Remove(dgdgrade.CurrentRow)
            mostrar_total()
        End If

    End Sub
    Private Sub dgdgrade_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgdgrade.CellFormatting
        If dgdgrade.Columns(e.ColumnIndex).Name = "preco" _
        Or dgdgrade.Columns(e.ColumnIndex).Name = "subtotal" _
        Or dgdgrade.Columns(e.ColumnIndex).Name = "desc" _
        Or dgdgrade.Columns(e.ColumnIndex).Name = "tottotal" _
        Then
            If e IsNot Nothing Then
                If e.Value IsNot Nothing Then

                    Try

                        ' A DBNull value is left alone, so an empty cell stays blank instead of
                        ' showing R$ 0.00.
                        If IsDBNull(e.Value) Then Exit Sub 'não produz valor quando nada foi digitado
                        e.Value = Format(CSng(e.Value), "R$ 0.00")
                        ' Marks the value as final, so the grid applies no further formatting to
                        ' the "R$" text.
                        e.FormattingApplied = True
                    Catch ex As System.FormatException
                        MsgBox("Valor invalido.", CInt(e.Value.ToString))
                    End Try

                End If

            End If
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        FrmConCli.Show()
        FrmConCli.origem = "pacoteservico"

    End Sub

End Class
