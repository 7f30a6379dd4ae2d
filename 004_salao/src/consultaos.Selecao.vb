' Lets the user tick service orders in gradeos for billing and colours each row from the status
' flags in columns 42, 43 and 44. Each click is committed at once and checked in the value-changed
' handler. That handler keeps a tick only when the flags read "S", "False" and "N"; otherwise it
' clears the tick and paints the Checkbox cell Red or SkyBlue. colorir paints the same states
' across the whole grid and adds Gold, and a Gold Checkbox cell makes the value-changed handler
' and Button4 pass the row by. Button4 counts the kept ticks and opens a confirmation panel.
Partial Public Class consultaos
    Inherits System.Windows.Forms.Form

    Private Sub gradeos_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gradeos.CellContentClick

        ' Ticks in this column are acted on in gradeos_CellValueChanged once the dirty-state
        ' handler commits them; this branch does nothing.
        If gradeos.Columns(e.ColumnIndex).HeaderText = "Enc." Then


        End If

    End Sub

    Private Sub gradeos_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gradeos.CellValueChanged

        ' A Gold Checkbox cell leaves the row as it is, whatever the tick does.
        If gradeos.Rows(e.RowIndex).Cells("Checkbox").Style.BackColor = Color.Gold Then


        Else
            If gradeos.Columns(e.ColumnIndex).HeaderText = "Enc." Then
                ' An unticked box skips the checks below and goes on to the Try block.
                Dim isChecked As Boolean = CBool(gradeos.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)

                Dim selectedId = gradeos.Rows(e.RowIndex).Cells(1).Value

                If isChecked = False Then

                Else
                    ' Example: flags N, any, N give Red; S, False, N give Green; every other mix
                    ' gives SkyBlue. Red and SkyBlue both clear the tick.
                    Dim finalizado = gradeos.Rows(e.RowIndex).Cells(42).Value
                    Dim fechadaop = gradeos.Rows(e.RowIndex).Cells(43).Value
                    Dim fechadafat = gradeos.Rows(e.RowIndex).Cells(44).Value

                    ' An unfinished item ("N") with "N" billing cannot go to billing, so the tick is
                    ' cleared and the row shows Red.
                    If finalizado = "N" And fechadafat = "N" Then

                        'Imposs
                        gradeos.Rows(e.RowIndex).Cells("Checkbox").Style.BackColor = Color.Red
                        gradeos.Rows(e.RowIndex).Cells("Checkbox").Style.SelectionBackColor = Color.Red
                        ' Writing False raises CellValueChanged again. That nested call sees an
                        ' unticked box and leaves the Red colour in place.
                        gradeos.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = False

                        gradeos.Invalidate()

                        Return

                    End If

                    If finalizado = "S" And fechadaop = "False" And fechadafat = "N" Then

                        'Aguard Enc
                        gradeos.Rows(e.RowIndex).Cells("Checkbox").Style.BackColor = Color.Green
                        gradeos.Rows(e.RowIndex).Cells("Checkbox").Style.SelectionBackColor = Color.Green
                        ' The tick is already True and is not written again: Mono raises CellValueChanged
                        ' for a Value set to what it holds, which would run this handler again.

                        gradeos.Invalidate()

                        Return

                    End If

                    ' Any other mix lands here, such as a row whose column 44 is not N: SkyBlue
                    ' marks it and the tick is cleared.
                    gradeos.Rows(e.RowIndex).Cells("Checkbox").Style.BackColor = Color.SkyBlue
                    gradeos.Rows(e.RowIndex).Cells("Checkbox").Style.SelectionBackColor = Color.SkyBlue
                    gradeos.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = False

                    gradeos.Invalidate()

                    Return
                End If
            End If

            ' Reached for an unticked box or for another column. An unticked box keeps the colour
            ' it was given before.
            Try
                If gradeos.Columns(e.ColumnIndex).HeaderText = "Enc." Then
                    Dim idcell = DirectCast(gradeos.Rows(e.RowIndex).Cells("Checkbox"), DataGridViewCheckBoxCell)

                    If CBool(idcell.Value) Then
                        gradeos.Rows(e.RowIndex).Cells("Checkbox").Style.BackColor = Color.Green
                        gradeos.Rows(e.RowIndex).Cells("Checkbox").Style.SelectionBackColor = Color.Green
                    Else

                    End If
                    gradeos.Invalidate()

                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try


        End If

    End Sub

    ''' <summary>
    ''' Commits a checkbox click at once so CellValueChanged fires on the click itself instead of
    ''' only when the cell loses focus. Mono raises no dirty state for a check box cell: there the
    ''' tick is committed when the next click moves the current cell or the grid loses the focus.
    ''' </summary>
    Private Sub gradeos_CurrentCellDirtyStateChanged(sender As Object, e As System.EventArgs) Handles gradeos.CurrentCellDirtyStateChanged



        If gradeos.IsCurrentCellDirty Then
            gradeos.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If

    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click


        ' total is a late-bound Object, so the += and > resolve at run time on its integer value.
        Dim total As Object = 0
        For Each row As DataGridViewRow In gradeos.Rows
            ' Counts rows whose tick survived the value-changed checks; a ticked row with a Gold
            ' Checkbox cell is left out.
            If row.Cells("Checkbox").Value = True And row.Cells("Checkbox").Style.BackColor <> Color.Gold Then
                total += 1
            End If
        Next

        If total > 0 Then
            Panel1.Visible = True
            ' Above gradeos, as in the designer's order: under Mono the panel shown late maps under it.
            Panel1.BringToFront()
            Label1.Text = "Você possui " & total & " OS selecionadas para serem enviadas para Faturamento. Deseja continuar?"
            ' The client box starts with the operator chosen for the search.
            cbclientes.Text = cboperadoras.Text
        Else
            MessageBox.Show("Selecione ao menos uma OS")
        End If

    End Sub

    ''' <summary>
    ''' Repaints cells 57 and 46 of every row and changes no tick. Example: S, True, N give Gold; S,
    ''' False, N fall to the final Else and give Green; N, any, N give Red. Anything else, such as S
    ''' with column 44 S, gives SkyBlue.
    ''' </summary>
    Private Function colorir()


        For Each rowx As DataGridViewRow In gradeos.Rows


            Dim selectedId = rowx.Cells(1).Value
            Dim Ok = rowx.Cells(42).Value
            Dim OpOp = rowx.Cells(43).Value

            Dim OpFat = rowx.Cells(44).Value

            If Ok = "N" And OpFat = "N" Then

                'Imposs
                rowx.Cells(57).Style.BackColor = Color.Red
                rowx.Cells(57).Style.SelectionBackColor = Color.Red

                rowx.Cells(46).Style.BackColor = Color.Red
                rowx.Cells(46).Style.SelectionBackColor = Color.Red


            ElseIf Ok = "S" And OpOp = True And OpFat = "N" Then

                rowx.Cells(57).Style.BackColor = Color.Gold
                rowx.Cells(57).Style.SelectionBackColor = Color.Gold

                rowx.Cells(46).Style.BackColor = Color.Gold
                rowx.Cells(46).Style.SelectionBackColor = Color.Gold

            ElseIf Not (Ok = "S" And OpOp = False And OpFat = "N") Then

                rowx.Cells(57).Style.BackColor = Color.SkyBlue
                rowx.Cells(57).Style.SelectionBackColor = Color.SkyBlue

                rowx.Cells(46).Style.BackColor = Color.SkyBlue
                rowx.Cells(46).Style.SelectionBackColor = Color.SkyBlue

            Else

                rowx.Cells(57).Style.BackColor = Color.Green
                rowx.Cells(57).Style.SelectionBackColor = Color.Green

                rowx.Cells(46).Style.BackColor = Color.Green
                rowx.Cells(46).Style.SelectionBackColor = Color.Green

            End If


        Next

        ' One repaint after the loop covers every row changed.
        gradeos.Invalidate()


    End Function


    Private Sub rbtodas_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbtodas.CheckedChanged
        If rbtodas.Checked Then
            cboperadoras.Enabled = True
            ' Clearing the columns drops the whole layout, so the numbered and named cells used
            ' above exist again only after the grid is filled again.
            gradeos.Columns.Clear()
        End If
    End Sub

    Private Sub rbcanceladas_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbcanceladas.CheckedChanged
        If rbcanceladas.Checked Then
            cboperadoras.Enabled = False
            gradeos.Columns.Clear()
            ' Button2 stays off while cancelled orders are chosen and comes back when another
            ' option takes the check.
            Button2.Enabled = False
        Else
            Button2.Enabled = True


        End If
    End Sub


End Class
