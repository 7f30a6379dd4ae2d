' Turns one row of the gridcpm grid into a stored record through the pcm object, or discards a row
' without storing it. A click in the save column copies the form's header fields into pcm and
' scans the row's colored cells to mark numbered slots as "True". It then adds the ids and texts,
' calls pcm.incluircpm and drops the row from the grid. A double-click in column 1 removes the row
' directly. Both handlers depend on the grid layout: column 1 for removal, columns 3 to 54 for
' slots 1 to 52, and column 55 for saving.
Partial Public Class pcmbase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies values from the form controls into pcm and then calls incluircpm once, so each M_
    ''' value must be assigned before that call to be part of the stored entry.
    ''' </summary>
    Private Sub gridcpm_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridcpm.CellClick
        ' Only a click in column 55, the save column, builds and stores an entry. Clicks in other
        ' columns, and header clicks, do nothing here.
        If e.ColumnIndex = 55 AndAlso e.RowIndex >= 0 Then
            ' d holds the slot number, which is the column index minus 2. It is declared as
            ' Object, so the integer comparisons below are done late-bound.
            Dim d As Object = Nothing
            Dim c As Color
            pcm.M_dep = cblocal.Text
            pcm.M_equipamento = cbequipocpm.Text
            ' CInt throws an InvalidCastException when numfre's text is not a number. That ends
            ' the handler before anything is stored or removed.
            pcm.M_periodicidade = CInt(numfre.Text)
            ' Columns 2 to 54 are scanned. A cell counts as marked when its BackColor has been set
            ' to any color, even white, because an unset style color is Color.Empty. Column 2
            ' gives d = 0, which matches no branch, so only columns 3 to 54 mark slots 1 to 52.
            For i As Integer = 2 To 54
                c = gridcpm.Rows(e.RowIndex).Cells(i).Style.BackColor
                If c <> Color.Empty Then
                    Dim ob As Object
                    ob = gridcpm.Rows(e.RowIndex).Cells(i)
                    ' Example: a colored cell in column 7 gives d = 5, so s5 becomes True and
                    ' pcm.M_5 receives the string "True".
                    d = ob.ColumnIndex - 2
                    ' Each branch sets its own field sN and copies it to pcm.M_N as text.
                    ' Uncolored cells assign nothing, so this loop only ever writes "True" into a
                    ' slot, never "False".
                    If d = 1 Then
                        s1 = True
                        pcm.M_1 = CStr(s1)
                    End If
                    If d = 2 Then
                        s2 = True
                        pcm.M_2 = CStr(s2)
                    End If
                    If d = 3 Then
                        s3 = True
                        pcm.M_3 = CStr(s3)
                    End If
                    If d = 4 Then
                        s4 = True
                        pcm.M_4 = CStr(s4)
                    End If
                    If d = 5 Then
                        s5 = True
                        pcm.M_5 = CStr(s5)
                    End If
                    If d = 6 Then
                        s6 = True
                        pcm.M_6 = CStr(s6)
                    End If
                    If d = 7 Then
                        s7 = True
                        pcm.M_7 = CStr(s7)
                    End If
                    If d = 8 Then
                        s8 = True
                        pcm.M_8 = CStr(s8)
                    End If
                    If d = 9 Then
                        s9 = True
                        pcm.M_9 = CStr(s9)
                    End If
                    If d = 10 Then
                        s10 = True
                        pcm.M_10 = CStr(s10)
                    End If
                    If d = 11 Then
                        s11 = True
                        pcm.M_11 = CStr(s11)
                    End If
                    If d = 12 Then
                        s12 = True
                        pcm.M_12 = CStr(s12)
                    End If
                    If d = 13 Then
                        s13 = True
                        pcm.M_13 = CStr(s13)
                    End If
                    If d = 14 Then
                        s14 = True
                        pcm.M_14 = CStr(s14)
                    End If
                    If d = 15 Then
                        s15 = True
                        pcm.M_15 = CStr(s15)
                    End If
                    If d = 16 Then
                        s16 = True
                        pcm.M_16 = CStr(s16)
                    End If
                    If d = 17 Then
                        s17 = True
                        pcm.M_17 = CStr(s17)
                    End If
                    If d = 18 Then
                        s18 = True
                        pcm.M_18 = CStr(s18)
                    End If
                    If d = 19 Then
                        s19 = True
                        pcm.M_19 = CStr(s19)
                    End If
                    If d = 20 Then
                        s20 = True
                        pcm.M_20 = CStr(s20)
                    End If
                    If d = 21 Then
                        s21 = True
                        pcm.M_21 = CStr(s21)
                    End If
                    If d = 22 Then
                        s22 = True
                        pcm.M_22 = CStr(s22)
                    End If
                    If d = 23 Then
                        s23 = True
                        pcm.M_23 = CStr(s23)
                    End If
                    If d = 24 Then
                        s24 = True
                        pcm.M_24 = CStr(s24)
                    End If
                    If d = 25 Then
                        s25 = True
                        pcm.M_25 = CStr(s25)
                    End If
                    If d = 26 Then
                        s26 = True
                        pcm.M_26 = CStr(s26)
                    End If
                    If d = 27 Then
                        s27 = True
                        pcm.M_27 = CStr(s27)
                    End If
                    If d = 28 Then
                        s28 = True
                        pcm.M_28 = CStr(s28)
                    End If
                    If d = 29 Then
                        s29 = True
                        pcm.M_29 = CStr(s29)
                    End If
                    If d = 30 Then
                        s30 = True
                        pcm.M_30 = CStr(s30)
                    End If
                    If d = 31 Then
                        s31 = True
                        pcm.M_31 = CStr(s31)
                    End If
                    If d = 32 Then
                        s32 = True
                        pcm.M_32 = CStr(s32)
                    End If
                    If d = 33 Then
                        s33 = True
                        pcm.M_33 = CStr(s33)
                    End If
                    If d = 34 Then
                        s34 = True
                        pcm.M_34 = CStr(s34)
                    End If
                    If d = 35 Then
                        s35 = True
                        pcm.M_35 = CStr(s35)
                    End If
                    If d = 36 Then
                        s36 = True
                        pcm.M_36 = CStr(s36)
                    End If
                    If d = 37 Then
                        s37 = True
                        pcm.M_37 = CStr(s37)
                    End If
                    If d = 38 Then
                        s38 = True
                        pcm.M_38 = CStr(s38)
                    End If
                    If d = 39 Then
                        s39 = True
                        pcm.M_39 = CStr(s39)
                    End If
                    If d = 40 Then
                        s40 = True
                        pcm.M_40 = CStr(s40)
                    End If
                    If d = 41 Then
                        s41 = True
                        pcm.M_41 = CStr(s41)
                    End If
                    If d = 42 Then
                        s42 = True
                        pcm.M_42 = CStr(s42)
                    End If
                    If d = 43 Then
                        s43 = True
                        pcm.M_43 = CStr(s43)
                    End If
                    If d = 44 Then
                        s44 = True
                        pcm.M_44 = CStr(s44)
                    End If
                    If d = 45 Then
                        s45 = True
                        pcm.M_45 = CStr(s45)
                    End If
                    If d = 46 Then
                        s46 = True
                        pcm.M_46 = CStr(s46)
                    End If
                    If d = 47 Then
                        s47 = True
                        pcm.M_47 = CStr(s47)
                    End If
                    If d = 48 Then
                        s48 = True
                        pcm.M_48 = CStr(s48)
                    End If
                    If d = 49 Then
                        s49 = True
                        pcm.M_49 = CStr(s49)
                    End If
                    If d = 50 Then
                        s50 = True
                        pcm.M_50 = CStr(s50)
                    End If
                    If d = 51 Then
                        s51 = True
                        pcm.M_51 = CStr(s51)
                    End If
                    ' Slot 52 comes from column 54, the last one scanned. Column 55 is the save
                    ' column itself and is never read as a slot.
                    If d = 52 Then
                        s52 = True
                        pcm.M_52 = CStr(s52)
                    End If
                End If
            Next
            ' After the slots, the remaining fields are copied. M_local receives the same cblocal
            ' text already given to M_dep.
            pcm.M_elaboracao = txtelaboracao.Text
            pcm.M_aprovacao = txtaprovacao.Text
            pcm.M_local = cblocal.Text
            pcm.M_pmoc = pmocsel
            ' Each of these three CInt conversions throws if its text box is empty or not numeric.
            ' Because they run before incluircpm, a failure stores nothing and leaves the row in
            ' the grid.
            pcm.M_idativo = CInt(txtidativo.Text)
            pcm.M_idcliente = CInt(idcli.Text)
            pcm.M_idsetor = CInt(txtsetor.Text)
            ' The RemoveAt below uses the same e.RowIndex that was read above, so the row removed
            ' is exactly the row that was stored.
            pcm.incluircpm()
            ' The row is removed only after it has been stored.
            gridcpm.Rows.RemoveAt(e.RowIndex)
        End If
    End Sub
    ''' <summary>
    ''' Discards a grid row without building or storing an entry.
    ''' </summary>
    Private Sub gridcpm_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridcpm.CellDoubleClick
        ' Only a double-click in column 1 acts. The row is removed from the grid alone, and pcm
        ' and incluircpm are not touched.
        If e.ColumnIndex = 1 Then
            gridcpm.Rows.RemoveAt(e.RowIndex)
        End If
    End Sub
End Class
