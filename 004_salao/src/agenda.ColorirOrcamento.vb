Partial Public Class agenda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recolours every row of gradeorcamento from its end time, a flag column, a confirmation
    ''' status and an announced flag. For overdue rows not yet announced, it may speak the client's
    ''' name through SAPI and then writes voice='True' for that idagenda with
    ''' banco.EXECUTAR_COMANDO. The values of nomes.Text and txtcategoria.Text choose one of three
    ''' passes, and the third pass reads a different column layout. Only cell styles and the
    ''' database change, never cell values, so the grid must already be filled; on an empty grid
    ''' only ClearSelection runs.
    ''' </summary>
    Private Sub colorirorcamento()

        ' An exception on a row silently skips the rest of that row, and the pass goes on
        ' with the next row.
        Try

            If nomes.Text = "Todos" Then

                For k As Integer = 0 To gradeorcamento.Rows.Count - 1
                    Try

                    ' Column 0 holds the key that goes into the voice update for this row.
                    Dim idagenda As Object = gradeorcamento.Item(0, k).Value

                    ' treta and vox are not declared in this method, so after it returns they hold
                    ' the values of the last row read. In this layout column 13 is the
                    ' confirmation status and column 16 the announced flag.
                    treta = gradeorcamento.Item(13, k).Value

                    vox = gradeorcamento.Item(16, k).Value

                    Dim confirmaveis As Object = treta

                    ' Column 19 decides the colour of column 6. Comparing a DBNull here with ""
                    ' throws, so a database null in this cell skips the rest of the row.
                    Dim voz As Object = gradeorcamento.Item(19, k).Value

                    ' Empty counts as "False", which paints column 6 red on overdue rows. Any
                    ' value other than "False" or "True" still gets yellow.
                    If voz = "" Then voz = "False"

                    Dim vozerverdade As Object = vox


                    ' Value.ToString throws when the cell holds Nothing. A DBNull gives an empty
                    ' string, which then fails on the index below. Either way the row is skipped.
                    Dim hora As Object = gradeorcamento.Item(5, k).Value.ToString
                    ' Keeps the text after the first "-", so "09:00 - 10:00" gives "10:00". A
                    ' value without "-" throws here, and the Catch for the row then skips the rest of it.
                    Dim horaseparada = Split(hora, "-")
                    hora = horaseparada(1)
                    ' Spaces are removed so CDate gets a compact time such as "10:00". With more
                    ' than one "-", only the second piece is kept, so "08:00-09:00-10:00" gives
                    ' "09:00".
                    hora = hora.Replace(" ", "")

                    Dim datass As Date = Date.Today
                    ' Date.Compare gives a negative number when the picked date is before today,
                    ' zero for today and a positive one after it. Both sides are at midnight, so
                    ' the time of day plays no part.
                    Dim test = Date.Compare(verificadata.Value.Date, datass)


                    ' Turning the short time string back into a Date drops the seconds and leaves
                    ' the date part at 1 January of year 1. CDate gives the same date for a bare
                    ' time such as "15:00", so the later test compares time of day only.
                    Dim currentTime As Date = TimeOfDay.ToShortTimeString()

                    ' Moves now forward so a row counts as overdue minutoconfig minutes before its
                    ' end. With 14:20 and 60, now becomes 15:20 and an end of 15:00 is flagged.
                    ' Past midnight the date moves to 2 January, so every end time is earlier and
                    ' every row is flagged.
                    currentTime = currentTime.AddMinutes(Form1.minutoconfig)

                    ' An empty end time becomes the shifted now, which is not earlier than itself,
                    ' so such rows never count as overdue.
                    If hora = "" Then hora = currentTime

                    ' Time colouring runs only when the selected date is today or earlier. A past
                    ' date is still compared against today's clock.
                    If test <= 0 Then
                        ' CDate reads the text with the current culture, so a value that is not a
                        ' time throws and the row is skipped. With an end of "15:00" and a shifted
                        ' now of 15:20, the row is overdue; an end of "15:20" is not, since the
                        ' test is strictly less than.
                        If CDate(hora) < currentTime Then


                            ' Rows with "S" in column 12 get khaki and are never spoken or written
                            ' back. Only the other overdue rows turn red.
                            If gradeorcamento.Item(12, k).Value.ToString = "S" Then

                                ' Flagged overdue rows in this pass get khaki only on columns 5 to
                                ' 8. Column 15 changes only for the two known statuses and
                                ' otherwise keeps its earlier colour.
                                gradeorcamento.Item(7, k).Style.BackColor = Color.Khaki
                                gradeorcamento.Item(6, k).Style.BackColor = Color.Khaki

                                gradeorcamento.Item(5, k).Style.BackColor = Color.Khaki
                                gradeorcamento.Item(8, k).Style.BackColor = Color.Khaki
                                ' "CONFIRMADO" is tested before "True", and any other status
                                ' leaves column 15 as it is in this branch.
                                If confirmaveis = "CONFIRMADO" Then
                                    gradeorcamento.Item(15, k).Style.BackColor = Color.Orange

                                ElseIf confirmaveis = "True" Then
                                    gradeorcamento.Item(15, k).Style.BackColor = Color.GreenYellow
                                    ' gradealemao is indexed with this grid's row number, so it
                                    ' needs at least as many rows. Otherwise the exception skips
                                    ' the rest of this row.
                                    gradealemao.Item(15, k).Style.ForeColor = Color.Black

                                Else

                                End If


                            Else

                                ' Unflagged overdue rows get red with white text on columns 5 to
                                ' 8, 14, 18 and 20. Column 15 is set after the announce step, and
                                ' column 6 is decided again at the end.
                                gradeorcamento.Item(7, k).Style.BackColor = Color.Red
                                gradeorcamento.Item(6, k).Style.BackColor = Color.Red

                                gradeorcamento.Item(5, k).Style.BackColor = Color.Red
                                gradeorcamento.Item(8, k).Style.BackColor = Color.Red
                                gradeorcamento.Item(14, k).Style.BackColor = Color.Red
                                gradeorcamento.Item(18, k).Style.BackColor = Color.Red
                                gradeorcamento.Item(20, k).Style.BackColor = Color.Red
                                gradeorcamento.Item(7, k).Style.ForeColor = Color.White
                                gradeorcamento.Item(6, k).Style.ForeColor = Color.White

                                gradeorcamento.Item(5, k).Style.ForeColor = Color.White
                                gradeorcamento.Item(8, k).Style.ForeColor = Color.White
                                gradeorcamento.Item(14, k).Style.ForeColor = Color.White
                                gradeorcamento.Item(18, k).Style.ForeColor = Color.White
                                gradeorcamento.Item(20, k).Style.ForeColor = Color.White

                                ' Only the exact text "False" leads to speaking and the update. An
                                ' empty announced cell matches nothing, so such rows are painted
                                ' red but are never spoken or written back in this pass.
                                If vozerverdade = "False" Then


                                    ' Speech errors, such as no SAPI voice being available, are
                                    ' swallowed so the database update below still runs.
                                    Try


                                        ' avisovoz gates only the speech, not the update that
                                        ' follows it. A new SAPI voice object is created for each
                                        ' spoken row.
                                        If avisovoz = True Then
                                            Dim sap As Object
                                            sap = CreateObject("SAPI.spvoice")
                                            ' nomecli is not declared here, so after the pass it
                                            ' holds the name of the last row spoken in this
                                            ' branch.
                                            nomecli = gradeorcamento.Item(7, k).Value
                                            ' Speak without flags is synchronous, so the form
                                            ' waits until the whole sentence has been spoken.
                                            sap.speak("Atençaõ! Falta uma hora para o fim do prazo de atendimento do cliente " & nomecli & " ")
                                        End If
                                    Catch

                                    End Try
                                    ' The row is stored as announced even when avisovoz is off or
                                    ' Speak failed. A later pass that reads it back as True will
                                    ' not speak the name.
                                    Dim vozzsql As String = "update agenda set voice='" + "True' where idagenda ='" & idagenda & "' "
                                    ' The grid cell in column 16 is not changed here, so calling
                                    ' this method again before the grid is reloaded still sees
                                    ' "False" and speaks and updates the same row again.
                                    banco.EXECUTAR_COMANDO(vozzsql)

                                End If

                                ' Overdue, unflagged rows get column 15 from the status. Any
                                ' status other than the two known ones gives red with white text,
                                ' matching the rest of the row.
                                If confirmaveis = "CONFIRMADO" Then
                                    gradeorcamento.Item(15, k).Style.BackColor = Color.Orange

                                ElseIf confirmaveis = "True" Then
                                    gradeorcamento.Item(15, k).Style.BackColor = Color.GreenYellow
                                    gradealemao.Item(15, k).Style.ForeColor = Color.Black

                                Else
                                    gradeorcamento.Item(15, k).Style.BackColor = Color.Red
                                    gradeorcamento.Item(15, k).Style.ForeColor = Color.White
                                End If

                                ' Decides column 6 on its own, replacing the red set above
                                ' whenever voz is not "False".
                                If voz = "False" Then
                                    gradeorcamento.Item(6, k).Style.BackColor = Color.Red
                                    gradeorcamento.Item(6, k).Style.ForeColor = Color.White
                                ElseIf voz = "True" Then
                                    gradeorcamento.Item(6, k).Style.BackColor = Color.Yellow

                                Else
                                    gradeorcamento.Item(6, k).Style.BackColor = Color.Yellow

                                End If

                            End If

                        Else

                            ' Rows that are not overdue only have columns 15 and 6 touched. Their
                            ' other cells keep whatever style they already had, including red or
                            ' khaki from an earlier call, since nothing in this method resets
                            ' them.
                            If confirmaveis = "CONFIRMADO" Then
                                gradeorcamento.Item(15, k).Style.BackColor = Color.Orange

                            ElseIf confirmaveis = "True" Then
                                gradeorcamento.Item(15, k).Style.BackColor = Color.GreenYellow
                                gradealemao.Item(15, k).Style.ForeColor = Color.Black

                            Else
                            End If

                            ' When voz is "False", column 6 keeps its current colour. Any other
                            ' value, "True" included, gives yellow.
                            If voz = "False" Then

                            ElseIf voz = "True" Then
                                gradeorcamento.Item(6, k).Style.BackColor = Color.Yellow

                            Else
                                gradeorcamento.Item(6, k).Style.BackColor = Color.Yellow

                            End If
                            Dim j As Integer = 0
                            ' The colour for listed rows comes from each row's own column 13. The
                            ' outer loop repeats the same pass once per gradecor entry, and an
                            ' empty gradecor recolours nothing.
                            For j = 0 To Form1.gradecor.Count - 1
                                ' For each row that is not overdue, the inner loop scans the whole
                                ' grid again, once per gradecor entry. With 50 rows, none overdue,
                                ' and 3 entries, that is 50 × 3 × 50 = 7,500 inner steps in one
                                ' call.
                                For z As Integer = 0 To gradeorcamento.Rows.Count - 1
                                    nome = gradeorcamento.Item(0, z).Value
                                    Dim idage As Object = gradeorcamento.Item(0, z).Value
                                    Dim cfirmados As Object = gradeorcamento.Item(13, z).Value
                                    ' A row is matched when its column 0 value is found in
                                    ' Form1.gradecor. Matched rows with any status other than
                                    ' "CONFIRMADO", an empty one included, get GreenYellow, unlike
                                    ' the per-row rule above, which leaves unknown statuses
                                    ' uncoloured.
                                    If Form1.gradecor.Contains(nome) Then
                                        If cfirmados = "CONFIRMADO" Then
                                            gradeorcamento.Item(15, z).Style.BackColor = Color.Orange

                                        Else
                                            gradeorcamento.Item(15, z).Style.BackColor = Color.GreenYellow
                                            gradealemao.Item(15, k).Style.ForeColor = Color.Black

                                        End If
                                    End If
                                Next
                            Next


                        End If


                    Else

                    End If
                    Catch

                    End Try
                Next
            ElseIf txtcategoria.Text = "Todos" Then

                ' The second pass reads the same columns as the first. Here khaki also covers
                ' columns 14 and 18, and red also covers column 15 before the status decides it.
                For k As Integer = 0 To gradeorcamento.Rows.Count - 1
                    Try

                    Dim idagenda As Object = gradeorcamento.Item(0, k).Value

                    treta = gradeorcamento.Item(13, k).Value
                    Dim confirmaveis As Object = treta

                    Dim voz As Object = gradeorcamento.Item(19, k).Value

                    If voz = "" Then voz = "False"

                    vox = gradeorcamento.Item(16, k).Value

                    Dim vozerverdade As Object = vox
                    loc = gradeorcamento.Item(19, k).Value

                    Dim vozver As Object = loc
                    If vozver = "" Then vozver = "False"

                    Dim hora As Object = gradeorcamento.Item(5, k).Value.ToString
                    Dim horaseparada = Split(hora, "-")
                    hora = horaseparada(1)
                    hora = hora.Replace(" ", "")

                    Dim datass As Date = Date.Today
                    Dim test = Date.Compare(verificadata.Value.Date, datass)


                    Dim currentTime As Date = TimeOfDay.ToShortTimeString()
                    currentTime = currentTime.AddMinutes(Form1.minutoconfig)

                    If hora = "" Then hora = currentTime


                    If test <= 0 Then
                        If CDate(hora) < currentTime Then


                            ' Flagged overdue rows here are khaki on columns 5 to 8, 14 and 18 and
                            ' keep the text colour they already had.
                            If gradeorcamento.Item(12, k).Value.ToString = "S" Then

                                gradeorcamento.Item(7, k).Style.BackColor = Color.Khaki
                                gradeorcamento.Item(6, k).Style.BackColor = Color.Khaki

                                gradeorcamento.Item(5, k).Style.BackColor = Color.Khaki
                                gradeorcamento.Item(8, k).Style.BackColor = Color.Khaki
                                gradeorcamento.Item(14, k).Style.BackColor = Color.Khaki
                                gradeorcamento.Item(18, k).Style.BackColor = Color.Khaki

                                If confirmaveis = "CONFIRMADO" Then
                                    gradeorcamento.Item(15, k).Style.BackColor = Color.Orange
                                ElseIf confirmaveis = "True" Then
                                    gradeorcamento.Item(15, k).Style.BackColor = Color.GreenYellow
                                    gradealemao.Item(15, k).Style.ForeColor = Color.Black
                                Else
                                    ' Unlike the first pass, an unknown status here paints column
                                    ' 15 khaki, so it matches the rest of the flagged row.
                                    gradeorcamento.Item(15, k).Style.BackColor = Color.Khaki
                                End If

                            Else
                                ' Red here covers columns 5 to 8, 14, 15, 18 and 20 with white
                                ' text, one more column than in the first pass.
                                gradeorcamento.Item(7, k).Style.BackColor = Color.Red
                                gradeorcamento.Item(6, k).Style.BackColor = Color.Red

                                gradeorcamento.Item(5, k).Style.BackColor = Color.Red
                                gradeorcamento.Item(8, k).Style.BackColor = Color.Red
                                gradeorcamento.Item(14, k).Style.BackColor = Color.Red
                                ' Red here is temporary, because column 15 is recoloured just
                                ' below by confirmation status.
                                gradeorcamento.Item(15, k).Style.BackColor = Color.Red
                                gradeorcamento.Item(18, k).Style.BackColor = Color.Red
                                gradeorcamento.Item(20, k).Style.BackColor = Color.Red
                                gradeorcamento.Item(5, k).Style.ForeColor = Color.White
                                gradeorcamento.Item(6, k).Style.ForeColor = Color.White
                                gradeorcamento.Item(7, k).Style.ForeColor = Color.White
                                gradeorcamento.Item(8, k).Style.ForeColor = Color.White
                                gradeorcamento.Item(14, k).Style.ForeColor = Color.White
                                gradeorcamento.Item(15, k).Style.ForeColor = Color.White
                                gradeorcamento.Item(18, k).Style.ForeColor = Color.White
                                gradeorcamento.Item(20, k).Style.ForeColor = Color.White

                                ' nomecli is set for every row that enters this step, before the
                                ' column 10 check, so it holds the last such row's name even when
                                ' nothing was spoken.
                                If vozerverdade = "False" Then

                                    ''''''''''''''''''''''
                                    '' FEZ AGENDAMENTO PELO VOZ AVISAR SE JA NAO AVISOU
                                    '''''''''''''''''''''''
                                    nomecli = gradeorcamento.Item(7, k).Value

                                    ' Speech needs column 10 to be "02", but the update below
                                    ' marks every overdue unannounced row. Rows with other values
                                    ' are therefore recorded as announced without being spoken.
                                    If Not IsDBNull(gradeorcamento.Item(10, k).Value) AndAlso gradeorcamento.Item(10, k).Value = "02" Then
                                        ' IsDBNull is tested first because AndAlso stops before
                                        ' the comparison, which would throw on a database null. An
                                        ' empty cell simply does not equal "02" and is not spoken.
                                        Try

                                            If avisovoz = True Then

                                                Dim sapdd As Object
                                                sapdd = CreateObject("SAPI.spvoice")

                                                sapdd.speak("Atençaõ! Falta uma hora para o fim do prazo de atendimento do cliente " & nomecli & " ")
                                            End If

                                        Catch

                                        End Try

                                    End If
                                    Dim vozzsql As String = "update agenda set voice='" + "True' where idagenda ='" & idagenda & "' "
                                    banco.EXECUTAR_COMANDO(vozzsql)

                                End If

                                If confirmaveis = "CONFIRMADO" Then
                                    gradeorcamento.Item(15, k).Style.BackColor = Color.Orange
                                ElseIf confirmaveis = "True" Then
                                    gradeorcamento.Item(15, k).Style.BackColor = Color.GreenYellow
                                    gradealemao.Item(15, k).Style.ForeColor = Color.Black
                                Else
                                    gradeorcamento.Item(15, k).Style.BackColor = Color.Red
                                    gradeorcamento.Item(15, k).Style.ForeColor = Color.White
                                End If

                                ' In this pass column 6 also gets black text on yellow, replacing
                                ' the white text set with the red.
                                If voz = "False" Then
                                    gradeorcamento.Item(6, k).Style.BackColor = Color.Red
                                    gradeorcamento.Item(6, k).Style.ForeColor = Color.White

                                ElseIf voz = "True" Then
                                    gradeorcamento.Item(6, k).Style.BackColor = Color.Yellow
                                    gradeorcamento.Item(6, k).Style.ForeColor = Color.Black

                                Else
                                    gradeorcamento.Item(6, k).Style.BackColor = Color.Yellow
                                    gradeorcamento.Item(6, k).Style.ForeColor = Color.Black

                                End If

                            End If

                        Else

                            ' Rows that are not overdue get black text on a yellow column 6 unless
                            ' voz is "False". Column 15 changes only for the two known statuses.
                            If confirmaveis = "CONFIRMADO" Then
                                gradeorcamento.Item(15, k).Style.BackColor = Color.Orange
                            ElseIf confirmaveis = "True" Then
                                gradeorcamento.Item(15, k).Style.BackColor = Color.GreenYellow
                                gradealemao.Item(15, k).Style.ForeColor = Color.Black
                            Else
                            End If

                            If voz = "False" Then

                            ElseIf voz = "True" Then
                                gradeorcamento.Item(6, k).Style.BackColor = Color.Yellow
                                gradeorcamento.Item(6, k).Style.ForeColor = Color.Black

                            Else
                                gradeorcamento.Item(6, k).Style.BackColor = Color.Yellow
                                gradeorcamento.Item(6, k).Style.ForeColor = Color.Black

                            End If
                            Dim j As Integer = 0
                            Dim repetidos As Boolean = True
                            For j = 0 To Form1.gradecor.Count - 1
                            Next

                        End If
                    Else

                        ' For a date after today only the confirmation cell is coloured here. In
                        ' the other two branches such rows keep their previous colours.
                        If confirmaveis = "CONFIRMADO" Then
                            gradeorcamento.Item(15, k).Style.BackColor = Color.Orange
                        ElseIf confirmaveis = "True" Then
                            gradeorcamento.Item(15, k).Style.BackColor = Color.GreenYellow
                            gradealemao.Item(15, k).Style.ForeColor = Color.Black
                        Else
                        End If

                    End If
                    Catch

                    End Try
                Next
            Else
                For x As Integer = 0 To gradeorcamento.Rows.Count - 1
                    Try
                    Dim idagenda As Object = gradeorcamento.Item(0, x).Value

                    ' Column 10 is used twice in this layout: as the status compared with
                    ' "CONFIRMADO" and "True", and as the "02" check that allows speech.
                    treta = gradeorcamento.Item(10, x).Value
                    Dim confirmaveis As Object = treta
                    ' voz, from column 16, is only used for rows that are not overdue, where it
                    ' colours column 3. Overdue rows here have no voz-based step.
                    Dim voz As Object = gradeorcamento.Item(16, x).Value

                    If voz = "" Then voz = "False"

                    ' vox comes from column 13 here and is what the announce step tests for
                    ' "False".
                    vox = gradeorcamento.Item(13, x).Value

                    Dim vozerverdade As Object = vox

                    ' In this layout the end time is column 3, the flag column 9, confirmation
                    ' column 10, the announced value column 13 and voz column 16. There is no
                    ' empty-end fallback here, so an empty end time reaches CDate and throws into
                    ' the Catch for the row.
                    Dim hora As Object = gradeorcamento.Item(3, x).Value.ToString
                    Dim horaseparada = Split(hora, "-")
                    hora = horaseparada(1)
                    hora = hora.Replace(" ", "")

                    Dim datass As Date = Date.Today
                    ' A zero or negative result lets the time test run. A date after today changes
                    ' nothing for the row in this pass.
                    Dim test1 = Date.Compare(verificadata.Value.Date, datass)

                    Dim currentTime As Date = TimeOfDay.ToShortTimeString()
                    currentTime = currentTime.AddMinutes(Form1.minutoconfig)


                    If test1 <= 0 Then
                        If CDate(hora) < currentTime Then

                            ' Column 9 holds the flag here. Flagged overdue rows get khaki on
                            ' columns 3, 4, 5 and 11.
                            If gradeorcamento.Item(9, x).Value.ToString = "S" Then

                                gradeorcamento.Item(4, x).Style.BackColor = Color.Khaki
                                gradeorcamento.Item(3, x).Style.BackColor = Color.Khaki

                                gradeorcamento.Item(5, x).Style.BackColor = Color.Khaki
                                gradeorcamento.Item(11, x).Style.BackColor = Color.Khaki

                                If confirmaveis = "CONFIRMADO" Then
                                    gradeorcamento.Item(12, x).Style.BackColor = Color.Orange
                                ElseIf confirmaveis = "True" Then
                                    gradeorcamento.Item(12, x).Style.BackColor = Color.GreenYellow
                                    gradealemao.Item(15, x).Style.ForeColor = Color.Black
                                Else

                                End If


                            Else
                                ' Unflagged overdue rows get red with white text on columns 3, 4,
                                ' 5, 11, 15 and 17. Column 12 is decided after the announce step.
                                gradeorcamento.Item(4, x).Style.BackColor = Color.Red
                                gradeorcamento.Item(3, x).Style.BackColor = Color.Red

                                gradeorcamento.Item(5, x).Style.BackColor = Color.Red
                                gradeorcamento.Item(11, x).Style.BackColor = Color.Red
                                gradeorcamento.Item(15, x).Style.BackColor = Color.Red
                                gradeorcamento.Item(17, x).Style.BackColor = Color.Red

                                gradeorcamento.Item(4, x).Style.ForeColor = Color.White
                                gradeorcamento.Item(3, x).Style.ForeColor = Color.White

                                gradeorcamento.Item(5, x).Style.ForeColor = Color.White
                                gradeorcamento.Item(11, x).Style.ForeColor = Color.White
                                gradeorcamento.Item(15, x).Style.ForeColor = Color.White
                                gradeorcamento.Item(17, x).Style.ForeColor = Color.White

                                If vozerverdade = "False" Then


                                    ''''''''''''''''''''''
                                    '' FEZ AGENDAMENTO PELO VOZ AVISAR SE JA NAO AVISOU
                                    '''''''''''''''''''''''
                                    If Not IsDBNull(gradeorcamento.Item(10, x).Value) AndAlso gradeorcamento.Item(10, x).Value = "02" Then
                                        ' Because the speech check and the status share column 10,
                                        ' only a row whose status is "02" is spoken, and such a
                                        ' row then gets red in column 12 below.
                                        Try

                                            If avisovoz = True Then

                                                Dim sapdd As Object
                                                sapdd = CreateObject("SAPI.spvoice")

                                                ' The name is read straight from column 7, so
                                                ' nomecli is not changed by this pass.
                                                sapdd.speak("Atençaõ! Falta uma hora para o fim do prazo de atendimento do cliente " & gradeorcamento.Item(7, x).Value & " ")

                                            End If
                                        Catch

                                        End Try

                                    End If

                                    Dim vozzsql As String = "update agenda set voice='" + "True' where idagenda ='" & idagenda & "' "
                                    banco.EXECUTAR_COMANDO(vozzsql)

                                End If

                                If confirmaveis = "CONFIRMADO" Then
                                    gradeorcamento.Item(12, x).Style.BackColor = Color.Orange
                                ElseIf confirmaveis = "True" Then
                                    gradeorcamento.Item(12, x).Style.BackColor = Color.GreenYellow
                                    gradealemao.Item(15, x).Style.ForeColor = Color.Black
                                Else
                                    ' Any status other than the two known ones gives red with
                                    ' white text in column 12.
                                    gradeorcamento.Item(12, x).Style.BackColor = Color.Red
                                    gradeorcamento.Item(12, x).Style.ForeColor = Color.White
                                End If

                            End If
                        Else

                            If confirmaveis = "CONFIRMADO" Then
                                gradeorcamento.Item(12, x).Style.BackColor = Color.Orange
                            ElseIf confirmaveis = "True" Then
                                gradeorcamento.Item(12, x).Style.BackColor = Color.GreenYellow
                                gradealemao.Item(15, x).Style.ForeColor = Color.Black
                            Else
                            End If

                            ' Here the yellow lands on column 3, the end-time column of this
                            ' layout, and only for rows that are not overdue.
                            If voz = "False" Then

                            ElseIf voz = "True" Then
                                gradeorcamento.Item(3, x).Style.BackColor = Color.Yellow
                            Else
                                gradeorcamento.Item(3, x).Style.BackColor = Color.Yellow
                            End If

                            Dim c As Integer = 0
                            ' Here treta holds row x's column 10, so every listed row gets row x's
                            ' status, and the pass repeats once per gradecor entry.
                            For c = 0 To Form1.gradecor.Count - 1
                                For cc As Integer = 0 To gradeorcamento.Rows.Count - 1
                                    nome = gradeorcamento.Item(0, cc).Value
                                    Dim idage As Object = gradeorcamento.Item(0, cc).Value
                                    Dim cfirmados As Object = treta
                                    If Form1.gradecor.Contains(nome) Then

                                        ' With row x holding "CONFIRMADO", every row listed in
                                        ' gradecor turns orange in column 12; with any other value
                                        ' in row x, all of them turn GreenYellow.
                                        If treta = "CONFIRMADO" Then
                                            gradeorcamento.Item(12, cc).Style.BackColor = Color.Orange

                                        Else
                                            gradeorcamento.Item(12, cc).Style.BackColor = Color.GreenYellow
                                            gradealemao.Item(15, x).Style.ForeColor = Color.Black

                                        End If

                                    End If
                                Next
                            Next
                        End If
                    Else

                    End If
                    Catch

                    End Try
                Next
            End If
            ' Selected cells draw in the selection colour instead of their back colour, so
            ' clearing the selection lets the new colours show.
            gradeorcamento.ClearSelection()
        Catch

        End Try

    End Sub


End Class
