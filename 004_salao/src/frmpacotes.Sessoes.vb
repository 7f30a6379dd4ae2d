' Handles the session-booking step of the package form. Double-clicking a session row checks that
' the package still has sessions to book, looks up its unbooked sessions and opens the booking
' panel. vedia tells whether a professional works on a given weekday. The btnPrint handler checks
' the chosen date and time, the professional and the per-week counts, then starts Timer3 to carry
' on. The shared fields var, lista11, listafinal and numero carry state between these handlers.
Imports MySql.Data.MySqlClient

Partial Public Class frmpacotes
    Inherits System.Windows.Forms.Form


    Private Sub gradesessoes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gradesessoes.DoubleClick
        If gradesessoes.Rows.Count = 0 Then
        Else
            ' The pending count is read from the label text; zero means nothing is left to book.
            If Me.dispagendamento.Text = 0 Then
                MessageBox.Show("As sessões deste pacote já foram agendadas")
            Else
                Dim idagenda As Object = gradesessoes.CurrentRow.Cells(3).Value.ToString()
                Dim codsessao As Object = gradesessoes.CurrentRow.Cells(2).Value.ToString()

                Me.idservice.Text = idagenda

                ' The package id comes from the current row of gradepacote, not gradesessoes. Only
                ' sessions with ordenada='False' and no id_agenda_sessao count as still unbooked.
                var = banco.Consulta("select * from sessoes where id_agenda='" & MySqlHelper.EscapeString(Convert.ToString(gradepacote.CurrentRow.Cells(3).Value)) & "' and ordenada='False' and id_agenda_sessao is NULL ")

                If var.Rows.Count = 0 Then
                    MessageBox.Show("As sessões deste pacote já foram agendadas")
                Else
                    painel.Visible = True
                    carrega_combo()
                End If



            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns 1 when the professional accepts bookings on the weekday of dataprovisoria. Otherwise
    ''' it shows a message and returns 0.
    ''' </summary>
    Function vedia(ByVal dataprovisoria, ByVal idfuncionario)
        Dim dia As String
        Dim dt As DataTable
        ' Reads only the first row, so the id must match a profissional record.
        dt = banco.Consulta("select *from profissional where idfuncionario= '" & MySqlHelper.EscapeString(Convert.ToString(idfuncionario)) & "'")
        Dim s, t, qa, qi, se, d
        ' Columns 18 to 24 hold one flag per day, with "S" meaning the day is blocked. Saturday is
        ' column 23 and Sunday is column 24.
        s = dt.Rows(0).Item(18)
        t = dt.Rows(0).Item(19)
        qa = dt.Rows(0).Item(20)
        qi = dt.Rows(0).Item(21)
        se = dt.Rows(0).Item(22)
        d = dt.Rows(0).Item(24)
        Dim st = dt.Rows(0).Item(23)
        ' Because Sunday is the first day, Sunday gives 1 and Saturday gives 7. A Wednesday gives
        ' 4 and is checked against qa.
        dia = Weekday(dataprovisoria, FirstDayOfWeek.Sunday)

        If s = "S" And dia = 2 Then
            MessageBox.Show("Esse profissional não aceita agendamentos na Segunda-Feira")

            Return 0

        ElseIf t = "S" And dia = 3 Then
            MessageBox.Show("Esse profissional não aceita agendamentos na Terça-Feira")

            Return 0
        ElseIf qa = "S" And dia = 4 Then
            MessageBox.Show("Esse profissional não aceita agendamentos na Quarta-Feira")

            Return 0

        ElseIf qi = "S" And dia = 5 Then
            MessageBox.Show("Esse profissional não aceita agendamentos na Quinta-Feira")

            Return 0
        ElseIf se = "S" And dia = 6 Then
            MessageBox.Show("Esse profissional não aceita agendamentos nas Sexta-Feira")
            Return 0
        ElseIf st = "S" And dia = 7 Then
            MessageBox.Show("Esse profissional não aceita agendamentos no Sabado")
            Return 0
        ElseIf d = "S" And dia = 1 Then
            MessageBox.Show("Esse profissional não aceita agendamentos no Domingo")
            Return 0
        End If
        Return 1
    End Function

    Private Sub btnPrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click


        ' Builds a "year/month/day hour:minute" text from the picker and the hour and minute
        ' fields, then converts it to a Date.
        Dim datss As Date = CStr(dataescolha.Value.Date.Year) + "/" + CStr(dataescolha.Value.Date.Month) + "/" + CStr(dataescolha.Value.Date.Day) + " " + hora.Text + ":" + minuto.Text
        If datss < Date.Now Then
            MessageBox.Show("VOCÊ NÃO PODE REALIZAR AGENDAMENTOS PARA DATAS E HORÁRIOS PASSADAS")
            ' Clears both lists so no results from an earlier search stay on screen.
            lista11.Clear()
            listafinal.Clear()
        Else
            lista11.Clear()
            listafinal.Clear()
            Me.hoje = dataescolha.Value.Date.ToShortDateString

            lista11.View = View.Details
            lista11.GridLines = True
            lista11.FullRowSelect = True

            ' ListView.Clear also removes columns, so they are added again on each click.
            lista11.Columns.Add("Dia", 60)
            lista11.Columns.Add("Data", 100)
            lista11.Columns.Add("Hora")

            If cbopro.Text = "" Or cbopro.Text = "Selecione" Then
                MessageBox.Show("Selecione um profissional")
                cbopro.Focus()
            Else
                sessoes = dispagendamento.Text
                vzxporsemana = vzssemana.Text
                ' There must be at least as many pending sessions as weekly visits. For example, 2
                ' pending with 3 per week is refused.
                If sessoes < vzxporsemana Then
                    MessageBox.Show("O número de pendêntes é menor que a quantidade de dias por semana")
                Else
                    ' numero must be nonzero and not below vzssemana.Value.
                    If numero = 0 Then
                        MessageBox.Show("Você tem de selecionar " & Me.vzssemana.Value & " dia(s) por semana ")
                    Else
                        If numero < CInt(Me.vzssemana.Value) Then
                            MessageBox.Show("Você esta escolhendo dias da semana em quantidade menor que quantidade por semana")
                        Else

                            ' Label10 is shown and Timer3 is started to continue the booking.
                            Me.Label10.Visible = True
                            listafinal.Clear()
                            Me.Timer3.Start()

                        End If
                    End If
                End If

            End If

        End If
    End Sub


End Class
