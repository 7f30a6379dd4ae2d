' Checks whether a requested time of day can be booked for the chosen employee on the chosen day
' by walking half-hour slots from 08:00 to 21:59 against the agenda table. consultahoras reads the
' day from dataescolha and the employee from txtfuncionario. It then runs a fixed, time-ordered
' chain of range blocks: the block holding the requested time queries its slot, and when that slot
' is booked it moves variacao to the end of the next slot, so the following block runs next. The
' first free slot ends the chain, and when it is not the requested slot a message box suggests its
' start. The outcome is left both in the form field hrcerta and in the return value, and the two
' can differ on the same path.
Partial Class marcacao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' variacao is expected to hold only a time of day. With no date part, CDate places it on the
    ''' default date, so it compares correctly with the time-only bounds below. Text before 08:00:00
    ''' or after 21:59:00 matches no block, and neither does text between two slots such as
    ''' 08:29:30. In those cases no query runs, hrcerta is not touched and the function returns its
    ''' default of 0.
    ''' </summary>
    Public Function consultahoras(variacao As String) As Integer
        Dim dt3 As New DataTable
        Dim d As Date
        ' Uses an implicit conversion from the text box, so text that is not a date raises
        ' InvalidCastException before any query runs. Only the date part is used, formatted as
        ' yyyyMMdd to match data1.
        d = dataescolha.Text

        Dim HoraChange3 As String
        ' Assigning the Date to a String turns it back into text in the current culture's format.
        ' HoraChange3 therefore holds the normalized requested time, which the blocks compare with
        ' variacao to tell whether the chain has moved past the requested slot.
        HoraChange3 = CDate(variacao)
        ' Backslashes and single quotes are doubled so the employee text stays inside the
        ' single-quoted literal used in every query below.
        Dim idfunc As String = Replace(Replace(txtfuncionario.Text, "\", "\\"), "'", "''")
        ' Each block covers one half-hour slot with inclusive bounds at :00 to :29 or :30 to :59,
        ' in whole minutes. Control only passes forward, by setting variacao to a later slot's
        ' end, so the blocks must stay in time order. There are 28 slots, so at most 28 queries
        ' run.
        If CDate(variacao) >= CDate("08:00:00") And CDate(variacao) <= CDate("08:29:00") Then

            ' Counts bookings for this day and employee whose hora lies in the slot. The bounds
            ' are Date values joined into the SQL text, so they appear in the current culture's
            ' time format, and the database has to read that format.
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("08:00:00") & "'and '" & CDate("08:29:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            ' An empty result means the slot is free.
            If dt3.Rows.Count = 0 Then
                hrcerta = 0
                ' In the first slot the requested time can never have been moved, so no suggestion
                ' is needed. Exit Function returns the unassigned return value, 0, and hrcerta is
                ' also 0.
                Exit Function
            Else
                ' The slot is booked, so control jumps to 08:59, the end of the next slot, which
                ' the next block's range catches. The value is stored as text, so CDate has to
                ' parse it back in the same culture.
                variacao = CDate("08:59:00")
            End If
        End If
        ' Example: a request for 08:10 with a booking at 08:15 reaches this block as 08:59. If
        ' nothing is booked between 08:30 and 08:59, variacao now differs from HoraChange3, and
        ' the user is told that 08:30 is the nearest slot.
        If CDate(variacao) >= CDate("08:30:00") And CDate(variacao) <= CDate("08:59:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("08:30:00") & "'and '" & CDate("08:59:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                ' -1 marks a free slot. It survives only when this slot was the one requested.
                hrcerta = -1
                ' The two sides are equal only when their texts match exactly. That holds for an
                ' unmoved request whose text already has CDate's formatted form, and fails after
                ' any jump.
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo sugerido às 08:30", "Aviso", MessageBoxButtons.OK)

                    ' After a suggestion, hrcerta is reset to 0 and the same value is returned to
                    ' the caller.
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                ' Booked, so the chain moves on to the 09:00 slot by way of its end time.
                variacao = CDate("09:29:00")
            End If
        End If
        ' From here on every block repeats the same pattern, and only the bounds, the suggested
        ' time and the jump target change. When the requested slot is free and unmoved, no later
        ' range contains variacao. Control then falls to the end, which returns 0 while hrcerta
        ' stays at -1.
        If CDate(variacao) >= CDate("09:00:00") And CDate(variacao) <= CDate("09:29:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("09:00:00") & "'and '" & CDate("09:29:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo sugerido às 09:00")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                ' Example: a request for 09:05 with a booking at 09:20 becomes 09:59 and is
                ' checked against the 09:30 slot next.
                variacao = CDate("09:59:00")
            End If
        End If
        If CDate(variacao) >= CDate("09:30:00") And CDate(variacao) <= CDate("09:59:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("09:30:00") & "'and '" & CDate("09:59:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            ' Free slot reached: if it was moved here, the 09:30 suggestion below is shown.
            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo sugerido às 09:30")
                    ' This block has no reset to 0, so a 09:30 suggestion leaves hrcerta at -1 and
                    ' returns -1, the only path that returns a nonzero value.
                    Return hrcerta
                End If
            Else
                ' Example: a request for 09:40 with a booking at 09:45 becomes 10:29, so the 10:00
                ' block queries 10:00 to 10:29.
                variacao = CDate("10:29:00")
            End If
        End If
        If CDate(variacao) >= CDate("10:00:00") And CDate(variacao) <= CDate("10:29:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("10:00:00") & "'and '" & CDate("10:29:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1

                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo sugerido às 10:00")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                variacao = CDate("10:59:00")
            End If
        End If
        ' A run of booked slots chains forward one block per slot. A 10:05 request with bookings
        ' in both the 10:00 and 10:30 slots passes through 10:59 and 11:29 until a free slot turns
        ' up.
        If CDate(variacao) >= CDate("10:30:00") And CDate(variacao) <= CDate("10:59:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("10:30:00") & "'and '" & CDate("10:59:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo sugerido às 10:30")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                variacao = CDate("11:29:00")
            End If
        End If
        If CDate(variacao) >= CDate("11:00:00") And CDate(variacao) <= CDate("11:29:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("11:00:00") & "'and '" & CDate("11:29:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo sugerido às 11:00")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                ' The jump target is always the last minute of the next slot, so it lies inside
                ' that slot's inclusive range and never in the one after it.
                variacao = CDate("11:59:00")
            End If
        End If
        If CDate(variacao) >= CDate("11:30:00") And CDate(variacao) <= CDate("11:59:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("11:30:00") & "'and '" & CDate("11:59:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo sugerido às 11:30")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                variacao = CDate("12:29:00")
            End If
        End If
        ' The afternoon blocks keep the same rules; each one queries only its own half hour.
        If CDate(variacao) >= CDate("12:00:00") And CDate(variacao) <= CDate("12:29:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("12:00:00") & "'and '" & CDate("12:29:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo sugerido às 12:00")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                variacao = CDate("12:59:00")
            End If
        End If
        If CDate(variacao) >= CDate("12:30:00") And CDate(variacao) <= CDate("12:59:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("12:30:00") & "'and '" & CDate("12:59:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo sugerido às 12:30")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                ' Booked, so the chain moves on to the 13:00 slot.
                variacao = CDate("13:29:00")
            End If
        End If
        If CDate(variacao) >= CDate("13:00:00") And CDate(variacao) <= CDate("13:29:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("13:00:00") & "'and '" & CDate("13:29:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo sugerido às 13:00")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                variacao = CDate("13:59:00")
            End If
        End If
        If CDate(variacao) >= CDate("13:30:00") And CDate(variacao) <= CDate("13:59:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("13:30:00") & "'and '" & CDate("13:59:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo sugerido às 13:30")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                variacao = CDate("14:29:00")
            End If
        End If
        ' Example: a 14:10 request that is free and unmoved leaves hrcerta at -1, skips every
        ' later block and returns 0.
        If CDate(variacao) >= CDate("14:00:00") And CDate(variacao) <= CDate("14:29:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("14:00:00") & "'and '" & CDate("14:29:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo sugerido às 14:00")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                variacao = CDate("14:59:00")
            End If
        End If
        If CDate(variacao) >= CDate("14:30:00") And CDate(variacao) <= CDate("14:59:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("14:30:00") & "'and '" & CDate("14:59:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo sugerido às 14:30")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                variacao = CDate("15:29:00")
            End If
        End If
        If CDate(variacao) >= CDate("15:00:00") And CDate(variacao) <= CDate("15:29:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("15:00:00") & "'and '" & CDate("15:29:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo sugerido às 15:00")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                variacao = CDate("15:59:00")
            End If
        End If
        If CDate(variacao) >= CDate("15:30:00") And CDate(variacao) <= CDate("15:59:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("15:30:00") & "'and '" & CDate("15:59:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo sugerido às 15:30")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                ' Booked, so the chain moves on to the 16:00 slot by way of 16:29.
                variacao = CDate("16:29:00")
            End If
        End If
        If CDate(variacao) >= CDate("16:00:00") And CDate(variacao) <= CDate("16:29:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("16:00:00") & "'and '" & CDate("16:29:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo sugerido às 16:00:00")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                variacao = CDate("16:59:00")
            End If
        End If
        If CDate(variacao) >= CDate("16:30:00") And CDate(variacao) <= CDate("16:59:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("16:30:00") & "'and '" & CDate("16:59:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo às 16:30")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                ' Booked, so the check continues with the 17:00 slot.
                variacao = CDate("17:29:00")
            End If
        End If
        If CDate(variacao) >= CDate("17:00:00") And CDate(variacao) <= CDate("17:29:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("17:00:00") & "'and '" & CDate("17:29:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo as 17:00")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else

                variacao = CDate("17:59:00")
            End If
        End If
        If CDate(variacao) >= CDate("17:30:00") And CDate(variacao) <= CDate("17:59:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("17:30:00") & "'and '" & CDate("17:59:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo as 17:30")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                variacao = CDate("18:29:00")
            End If
        End If
        ' The evening slots follow the same chain up to the last block at 21:30.
        If CDate(variacao) >= CDate("18:00:00") And CDate(variacao) <= CDate("18:29:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("18:00:00") & "'and '" & CDate("18:29:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo as 18:00")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                variacao = CDate("18:59:00")
            End If
        End If
        If CDate(variacao) >= CDate("18:30:00") And CDate(variacao) <= CDate("18:59:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("18:30:00") & "'and '" & CDate("18:59:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo as 18:30")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                variacao = CDate("19:29:00")
            End If
        End If
        If CDate(variacao) >= CDate("19:00:00") And CDate(variacao) <= CDate("19:29:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("19:00:00") & "'and '" & CDate("19:29:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo as 19:00")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                variacao = CDate("19:59:00")
            End If
        End If
        If CDate(variacao) >= CDate("19:30:00") And CDate(variacao) <= CDate("19:59:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("19:30:00") & "'and '" & CDate("19:59:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo as 19:30")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                variacao = CDate("20:29:00")
            End If
        End If
        ' Example: a 20:05 request with a booking at 20:10 becomes 20:59 and is checked in the
        ' 20:30 block.
        If CDate(variacao) >= CDate("20:00:00") And CDate(variacao) <= CDate("20:29:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("20:00:00") & "'and '" & CDate("20:29:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo as 20:00")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                variacao = CDate("20:59:00")
            End If
        End If
        ' Last block that uses -1 to mark a free requested slot.
        If CDate(variacao) >= CDate("20:30:00") And CDate(variacao) <= CDate("20:59:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("20:30:00") & "'and '" & CDate("20:59:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo as 20:30")
                    hrcerta = 0
                    Return hrcerta
                Else
                    ' Here a free, unmoved request resets variacao to 20:59, the end of its own
                    ' slot. That is still outside the 21:00 range, so no later block runs.
                    variacao = CDate("20:59:00")
                End If
            Else
                ' Booked, so 21:29 sends the check to the 21:00 slot.
                variacao = CDate("21:29:00")
            End If
        End If
        If CDate(variacao) >= CDate("21:00:00") And CDate(variacao) <= CDate("21:29:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("21:00:00") & "'and '" & CDate("21:29:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                ' This block sets hrcerta to 0, not -1, when its slot is free, whether or not the
                ' request was moved here.
                hrcerta = 0
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo as 21:00")
                    hrcerta = 0
                    Return hrcerta
                End If
            Else
                variacao = CDate("21:59:00")
            End If
        End If
        ' Final slot, with nothing after it. If it is booked, no message appears and the function
        ' ends returning 0. hrcerta then keeps whatever value it had before the call, because
        ' booked branches never assign it.
        If CDate(variacao) >= CDate("21:30:00") And CDate(variacao) <= CDate("21:59:00") Then
            dt3 = banco.Consulta("Select hora from agenda where hora between '" & CDate("21:30:00") & "'and '" & CDate("21:59:00") & "' and data1 = '" & Format(d, "yyyyMMdd") & "'and idfuncionario = '" & idfunc & "'")

            If dt3.Rows.Count = 0 Then
                hrcerta = -1
                If variacao <> HoraChange3 Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo." &
                                         "Horário sugerido mais próximo as 21:30")
                    hrcerta = 0
                    ' A moved request gets the 21:30 suggestion and returns 0. A free, unmoved one
                    ' keeps hrcerta at -1 and falls to the end, which returns 0.
                    Return hrcerta
                Else

                End If
            Else

            End If
        Else

        End If

    End Function
End Class
