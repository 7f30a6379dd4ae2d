Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Agendamento
Imports System.Drawing.Printing
Imports System.Drawing.Printing.PrinterSettings

Imports System.Data.OleDb

Partial Public Class frmpacotes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one horaagenda row per ten-minute slot of the procedure for the professional in
    ''' idprof and the client in txtcli. The first slot is the field variacao and the length comes
    ''' from the field horafinal, so later queries in consultahoras2 and reconsulta see those hours
    ''' as taken.
    ''' </summary>
    Private Sub gravar_horaagenda(numeroagenda As Integer, dataret As Date)

        Dim cliente As String
        Dim recebevariacao1 As String
        Dim recebevariacao2 As String
        Dim finaltotal As String
        Dim recebevariacao As String = CDate(variacao)
        recebevariacao2 = CDate(horafinal)
        finaltotal = SOMAHORAS(variacao, horafinal)

        ' ty is the duration in ten-minute units from dividehoras. The loop below runs from 0 to
        ' ty inclusive, so ty + 1 rows are written: a 00:30:00 duration gives ty 3 and four rows.
        Dim ty As Integer = dividehoras(horafinal)
        recebevariacao1 = variacao

        For i As Integer = 0 To ty
            Dim ultimoitem As Integer = listafinal.Items.Count - 1
            Dim id As Integer = CInt(idprof.Text)
            recebevariacao1 = recebevariacao1
            numeroagenda = numeroagenda
            cliente = txtcli.Text

            ' The date is written as yyyy-MM-dd. Apostrophes in the client name are doubled so the
            ' name stays inside its SQL literal.
            sqlstring = ("insert into horaagenda (idagenda,   idfuncionario,      hora, data1,   cliente   ) values ('" _
                   & numeroagenda & "','" & id & "','" & recebevariacao1 & "','" & Format(dataret, "yyyy-MM-dd") & "','" & cliente.Replace("'", "''") & "')")
            executarcomando(sqlstring)

            ' Each slot advances by ten minutes except the step into the last row, which advances
            ' by nine. Starting at 14:00:00 with ty 3, the rows hold 14:00:00, 14:10:00, 14:20:00
            ' and 14:29:00.
            If i = ty - 1 Then
                recebevariacao1 = SOMAHORAS(recebevariacao1, "00:09:00")
            Else


                recebevariacao1 = SOMAHORAS(recebevariacao1, "00:10:00")
            End If
        Next

    End Sub
    ''' <summary>
    ''' Both lookup functions read max(...) into the shared table var. When no row comes back, the
    ''' function ends without Return and yields 0, the Integer default.
    ''' </summary>
    Private Function mostrar_ultimo_idlog() As Integer
        var.Clear()
        var = banco.Consulta("select max(idlog) from logevento")
        If var.Rows.Count = 0 Then

        Else
            Return CInt(var.Rows(0).Item(0))
        End If
    End Function
    Private Function mostrar_ultimo_agendamento() As Integer
        var.Clear()
        var = banco.Consulta("select max(idagenda) from agenda")
        If var.Rows.Count = 0 Then

        Else
            Return CInt(var.Rows(0).Item(0))
        End If
    End Function
    ''' <summary>
    ''' Checks whether a procedure of length horafinal fits from variacao on datafinal for the
    ''' professional in idprof. It returns 0 with a message when the end passes midnight or when the
    ''' start had to move forward past bookings. Otherwise it returns 1, and it sets hrcerta to -1
    ''' when the requested start itself is free. reconsulta treats 0 as occupied.
    ''' </summary>
    Public Function consultahoras2(variacao As String, horafinal As String, datafinal As Date) As Integer

        Dim dttempo As DataTable
        Dim hrcompara As String
        Dim recebevariacao As String
        Dim recebevariacao2 As String
        Dim rec2 As String
        Dim datacerta As Date
        Dim dttemp2 As DataTable
        dttempo = New DataTable
        dttemp2 = New DataTable
        datacerta = dataescolha.Text
        Dim dtinicio

        recebevariacao = CDate(variacao)
        recebevariacao2 = CDate(horafinal)
        rec2 = CDate(variacao)
        ' hrtotal is the planned end. SOMAHORAS starts from day one of year 1, so its text shows
        ' only the time unless the sum passes midnight, when the next day's date appears; the
        ' check below looks for that date text.
        hrtotal = SOMAHORAS(variacao, horafinal)
        dtinicio = SOMAHORAS(variacao, horafinal)
        'faço as verificaçoes
        If hrtotal.Contains("2/1/0001") Then
            MessageBox.Show("Esse horário ultrapassa a agenda do dia de hoje. Agende um horário para o dia de amanha.")
            hrcerta = 0
            Return 0
        Else
            ' One minute is taken off the end, so a booking that starts exactly at the end does
            ' not count as a clash. hrcompara keeps this first end so the loop can tell its first
            ' pass from later ones.
            hrtotal = SOMAHORAS2(hrtotal, "00:01:00")
            hrcompara = CDate(hrtotal)
        End If
        ' Up to 79 passes, each of which either finishes or moves the start past the bookings
        ' found. If every pass finds bookings, the loop ends and 1 is returned with hrcerta left
        ' as it was.
        For i As Integer = 0 To 78
            ' On later passes hrtotal is the end computed from the moved start, and it is
            ' shortened by one minute before querying. Both branches then look for bookings
            ' between the start and the end on that date, written as yyyyMMdd.
            If hrtotal <> hrcompara Then
                hrtotal = SOMAHORAS2(hrtotal, "00:01:00")


                'verifica se o horário esta em alguma coluna enter as horas de inicio e final do profissional
                dttempo = banco.Consulta("Select hora from horaagenda where hora between '" & variacao & "'and '" & hrtotal & "' and data1 = '" & Format(datafinal, "yyyyMMdd") & "'and idfuncionario = '" & idprof.Text.Replace("'", "''") & "'")
            Else
                dttempo = banco.Consulta("Select hora from horaagenda where hora between '" & variacao & "'and '" & hrtotal & "' and data1 = '" & Format(datafinal, "yyyyMMdd") & "'and idfuncionario = '" & idprof.Text.Replace("'", "''") & "'")

            End If

            ' No booking falls in the window. If the start never moved, the slot is free as asked.
            ' Otherwise the free window begins later, and the user is told to book it by hand.
            If dttempo.Rows.Count = 0 Then

                If recebevariacao = variacao Then
                    hrcerta = -1
                    Exit For
                Else
                    hrcerta = 0
                    ' Adds back the minute removed earlier, so the message shows the full end of
                    ' the proposed window.
                    hrtotal = SOMAHORAS(hrtotal, "00:01:00")
                    MessageBox.Show("A duração deste procedimento não se encaixa a partir de '" & recebevariacao & "' no dia " & datafinal & " até o ininio do próximo horário deste profissional ocupado. Para agendar neste intervalo você deverá fazer pelo sistema manual em Adicionar Agendamento. Para agendar automáticamente o horário livre mais próximo é entre às " & variacao & " e " & hrtotal & "")
                    Return 0
                End If

            Else
                'verificou que no dia e hora tem agendamento no inicio
                'vefifica se vai ter agendamento ao fim do procedimento
                hrtotal = SOMAHORAS3(hrtotal, "00:01:00")

                ' Only the last row returned matters: the new start is one minute after its hora.
                ' For example, with start 14:00:00, duration 00:30:00 and last booking row
                ' 14:20:00, the next window runs from 14:21:00 to 14:51:00 and is checked up to
                ' 14:50:00.
                For g = 0 To dttempo.Rows.Count
                    If g = dttempo.Rows.Count - 1 Then
                        variacao = dttempo.Rows(g).Item(0).ToString
                        variacao = SOMAHORAS(variacao, "00:01:00")
                    End If
                Next


                hrtotal = SOMAHORAS(variacao, horafinal)
            End If

        Next
        Return 1

    End Function
    ''' <summary>
    ''' Adds two times field by field. Hours, minutes and seconds are read by position from each
    ''' Date's text, so that text must be two-digit HH:mm:ss, and DateAdd carries any overflow. For
    ''' example, 14:50:00 plus 00:30:00 gives 14 hours and 80 minutes, which comes out as 15:20:00.
    ''' </summary>
    Public Function SOMAHORAS(ByVal HORA1 As Date, ByVal HORA2 As Date) As Date
        Dim DATAHORAS As String = "00:00:00"
        Dim HORAS As String = "00:00:00"

        ' pegar as horas
        Dim hora As Integer = Mid(HORA1, 1, 2)
        Dim horas_2 As Integer = Mid(HORA2, 1, 2)
        Dim Total_horas As Integer = Val(hora) + Val(horas_2)

        'pegar os minutos
        Dim minutos As Integer = Mid(HORA1, 4, 2)
        Dim minutos_2 As Integer = Mid(HORA2, 4, 2)
        Dim total_minutos As Integer = Val(minutos) + Val(minutos_2)

        'pegar os segundos
        Dim segundos As Integer = Mid(HORA1, 7, 2)
        Dim segundos_2 As Integer = Mid(HORA2, 7, 2)
        Dim total_segundos As Integer = Val(segundos) + Val(segundos_2)

        'somar horas
        HORAS = DateAdd("h", Total_horas, DATAHORAS)
        DATAHORAS = HORAS
        'somar minutos
        HORAS = DateAdd("n", total_minutos, DATAHORAS)
        DATAHORAS = HORAS
        'somar segundos
        HORAS = DateAdd("s", total_segundos, DATAHORAS)
        DATAHORAS = HORAS
        Return CDate(DATAHORAS)
    End Function
    ''' <summary>
    ''' Uses the same field-by-field method but subtracts, and DateAdd borrows negative minutes. For
    ''' example, 14:00:00 minus 00:01:00 gives 14 hours and -1 minute, which is 13:59:00.
    ''' </summary>
    Public Function SOMAHORAS2(ByVal HORA1 As Date, ByVal HORA2 As Date) As Date
        Dim DATAHORAS As String = "00:00:00"
        Dim HORAS As String = "00:00:00"

        ' pegar as horas
        Dim hora As Integer = Mid(HORA1, 1, 2)
        Dim horas_2 As Integer = Mid(HORA2, 1, 2)
        Dim Total_horas As Integer = Val(hora) - Val(horas_2)

        'pegar os minutos
        Dim minutos As Integer = Mid(HORA1, 4, 2)
        Dim minutos_2 As Integer = Mid(HORA2, 4, 2)
        Dim total_minutos As Integer = Val(minutos) - Val(minutos_2)

        'pegar os segundos
        Dim segundos As Integer = Mid(HORA1, 7, 2)
        Dim segundos_2 As Integer = Mid(HORA2, 7, 2)
        Dim total_segundos As Integer = Val(segundos) - Val(segundos_2)

        'somar horas
        HORAS = DateAdd("h", Total_horas, DATAHORAS)
        DATAHORAS = HORAS
        'somar minutos
        HORAS = DateAdd("n", total_minutos, DATAHORAS)
        DATAHORAS = HORAS
        'somar segundos
        HORAS = DateAdd("s", total_segundos, DATAHORAS)
        DATAHORAS = HORAS
        Return CDate(DATAHORAS)
    End Function
    ''' <summary>
    ''' Same arithmetic as SOMAHORAS.
    ''' </summary>
    Public Function SOMAHORAS3(ByVal HORA1 As Date, ByVal HORA2 As Date) As Date
        Dim DATAHORAS As String = "00:00:00"
        Dim HORAS As String = "00:00:00"

        ' pegar as horas
        Dim hora As Integer = Mid(HORA1, 1, 2)
        Dim horas_2 As Integer = Mid(HORA2, 1, 2)
        Dim Total_horas As Integer = Val(hora) + Val(horas_2)

        'pegar os minutos
        Dim minutos As Integer = Mid(HORA1, 4, 2)
        Dim minutos_2 As Integer = Mid(HORA2, 4, 2)
        Dim total_minutos As Integer = Val(minutos) + Val(minutos_2)

        'pegar os segundos
        Dim segundos As Integer = Mid(HORA1, 7, 2)
        Dim segundos_2 As Integer = Mid(HORA2, 7, 2)
        Dim total_segundos As Integer = Val(segundos) + Val(segundos_2)

        'somar horas
        HORAS = DateAdd("h", Total_horas, DATAHORAS)
        DATAHORAS = HORAS
        'somar minutos
        HORAS = DateAdd("n", total_minutos, DATAHORAS)
        DATAHORAS = HORAS
        'somar segundos
        HORAS = DateAdd("s", total_segundos, DATAHORAS)
        DATAHORAS = HORAS
        Return CDate(DATAHORAS)

    End Function
    ''' <summary>
    ''' Turns a duration into a number of ten-minute units and ignores seconds. The Double quotient
    ''' is rounded to the nearest Integer on assignment, with ties going to the even number:
    ''' 00:45:00 gives 4, 00:55:00 gives 6 and 01:30:00 gives 9.
    ''' </summary>
    Public Function dividehoras(ByVal HORA1 As Date) As Integer
        Dim DATAHORAS As String = "00:00:00"
        Dim HORAS As String = "00:00:00"

        ' pegar as horas
        Dim hora As Integer = Mid(HORA1, 1, 2)
        Dim totalhora As Integer = Val(hora) * 60


        'pegar os minutos
        Dim minutos As Integer = Mid(HORA1, 4, 2)

        Dim total_minutos As Integer = Val(minutos) + totalhora

        total_minutos = (total_minutos / 10)


        Return (total_minutos)
    End Function
    ''' <summary>
    ''' Steps forward from variacao ten minutes at a time and returns the first time whose
    ''' profissional column hora&lt;code&gt; is not 'True' for the professional in idprof. It
    ''' returns "24:00:00" on reaching 21:00. It returns "23:00:00" when the start is 21:10 or
    ''' later, when the start column is not set, or when 22 steps pass.
    ''' </summary>
    Public Function VerificaHoraDisponivel(variacao As String) As String
        Dim horario_disponivel As String
        Dim horario As Integer
        Dim dt_inicio As DataTable
        dt_inicio = New DataTable
        Dim horassomar As String
        Dim datatime As String
        Dim datacerta As Date
        datacerta = dataescolha.Text
        datatime = CDate(variacao)
        ' The code is the hour without a leading zero followed by the tens digit of the minutes,
        ' with nothing added on the full hour. For example, 09:00:00 gives "9", 09:30:00 gives
        ' "93", 14:00:00 gives "14" and 14:30:00 gives "143".
        datatime = datatime.Replace(":", "")
        If CDbl(Mid(datatime, 1, 1)) = 0 Then
            If CDbl(Mid(datatime, 1, 1)) = 0 And CDbl(Mid(datatime, 3, 1)) = 0 Then
                datatime = Mid(datatime, 2, 1)
            Else
                datatime = Mid(datatime, 2, 2)
            End If

        Else
            If CDbl(Mid(datatime, 3, 3)) = 0 Then
                datatime = Mid(datatime, 1, 2)
            Else
                datatime = Mid(datatime, 1, 3)
            End If


        End If
        ' Codes are compared as whole numbers, so 21:00 ("21") passes while 21:10 ("211") and
        ' later are refused.
        If CInt(datatime) > 210 Then
            MessageBox.Show("O HORÁRIO ULTRAPASSA A AGENDA DE HOJE. MARQUE PARA OUTRA DATA.")
            datatime = "23:00:00"
            horario_disponivel = datatime
        Else
            dt_inicio = banco.Consulta("Select * from profissional where hora" & datatime & " = 'True' and idfuncionario = '" & idprof.Text.Replace("'", "''") & "'")


            ' With no table, the function returns horario_disponivel before any value was set to
            ' it, which is Nothing.
            If dt_inicio Is Nothing Then
                Return horario_disponivel
            Else


                If dt_inicio.Rows.Count > 0 Then
                    Dim bool As Boolean = False
                    For i As Integer = 0 To 21
                        If bool = False Then
                            datatime = SOMAHORAS(variacao, "00:10:00")
                            horassomar = datatime.Replace(":", "")
                            If CDbl(Mid(horassomar, 1, 1)) = 0 Then


                                horassomar = Mid(horassomar, 2, 2)
                            Else
                                If CDbl(Mid(horassomar, 3, 3)) = 0 Then

                                    horassomar = Mid(horassomar, 1, 2)
                                Else


                                    horassomar = Mid(horassomar, 1, 3)
                                End If
                            End If
                            ' Inside the loop, an hour with a leading zero always keeps two
                            ' characters, so 09:00 comes out as "90". It is mapped to "9", the
                            ' form the first conversion produces.
                            If horassomar = "90" Then
                                horassomar = "9"
                            End If

                            dt_inicio = banco.Consulta("Select * from profissional where hora" & horassomar & " = 'True' and idfuncionario = '" & idprof.Text.Replace("'", "''") & "'")
                            bool = True
                        Else
                            datatime = SOMAHORAS(datatime, "00:10:00")
                            horassomar = datatime.Replace(":", "")
                            If CDbl(Mid(horassomar, 1, 1)) = 0 Then


                                horassomar = Mid(horassomar, 2, 2)
                            Else
                                If CDbl(Mid(horassomar, 3, 3)) = 0 Then

                                    horassomar = Mid(horassomar, 1, 2)
                                Else


                                    horassomar = Mid(horassomar, 1, 3)
                                End If
                            End If
                            If horassomar = "90" Then
                                horassomar = "9"
                            End If
                            dt_inicio = banco.Consulta("Select * from profissional where hora" & horassomar & " = 'True' and idfuncionario = '" & idprof.Text.Replace("'", "''") & "'")

                        End If
                        ' horario 21 means the step reached 21:00. The empty-row test runs first,
                        ' so an unset 21:00 column returns that time instead of "24:00:00".
                        horario = CInt(horassomar)
                        If dt_inicio.Rows.Count = 0 Then
                            horario_disponivel = datatime
                            Return horario_disponivel
                        End If
                        If horario = 21 Then
                            datatime = "24:00:00"
                            horario_disponivel = datatime
                            Return horario_disponivel
                        End If
                    Next
                End If
            End If



            datatime = "23:00:00"
            horario_disponivel = datatime

        End If

        Return horario_disponivel
    End Function
    ''' <summary>
    ''' diasemana counts from 1 for Sunday to 7 for Saturday, and other values leave diaescrito as
    ''' it was. The date text hoje and the day name are drawn side by side on one line.
    ''' </summary>
    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument.PrintPage
        If diasemana = 2 Then
            diaescrito = "segunda"
        ElseIf diasemana = 3 Then
            diaescrito = "terca"
        ElseIf diasemana = 4 Then
            diaescrito = "quarta"
        ElseIf diasemana = 5 Then
            diaescrito = "quinta"
        ElseIf diasemana = 6 Then
            diaescrito = "sexta"
        ElseIf diasemana = 7 Then
            diaescrito = "sabado"
        ElseIf diasemana = 1 Then
            diaescrito = "domingo"
        End If

        Using fonte As New Font("arial", 10, FontStyle.Bold)
            e.Graphics.DrawString(hoje, fonte, Brushes.Black, 0, 30)
            e.Graphics.DrawString(diaescrito, fonte, Brushes.Black, 80, 30)
        End Using
    End Sub
    ''' <summary>
    ''' Returns "exit" after a warning when numero has reached vzssemana.Value, and "fica" when
    ''' there is still room. It returns Nothing when both are zero, because no Return runs.
    ''' </summary>
    Private Function verificanumero()
        If numero <> 0 Or vzssemana.Value <> 0 Then
            If numero >= vzssemana.Value Then
                MessageBox.Show("Você quer selecionar mais dias na semana do que vezes por semana")
                Return "exit"
            End If
            Return "fica"
        Else

        End If
    End Function
    ''' <summary>
    ''' ListView.Clear drops the columns as well, so they are added again after filling. Each entry
    ''' of dinamica becomes a day name through retnomedia. "NENHUM" and empty results are skipped,
    ''' because comparing a String with Nothing treats Nothing as "".
    ''' </summary>
    Private Function atualizalista()
        lista1.Clear()
        lista11.Clear()
        listafinal.Clear()

        For i = 0 To dinamica.Length - 1
            arr(0) = retnomedia(dinamica(i))

            Dim tr As String = arr(0)
            If tr <> "NENHUM" And tr <> Nothing Then
                itm = New ListViewItem(arr)

                lista1.Items.Add(itm)
            End If
        Next

        'Atribui propriedades
        lista1.View = View.Details
        lista1.GridLines = True
        lista1.FullRowSelect = True
        lista1.Columns.Add("Dia(s) Selecionado(s)", 150)


        lista11.View = View.Details
        lista11.GridLines = True
        lista11.FullRowSelect = True
        lista11.Columns.Add("Dia", 60)
        lista11.Columns.Add("Data", 100)
        lista11.Columns.Add("Hora")
    End Function

    ''' <summary>
    ''' Cells 3 and 4 of gradepacote are agenda.idagenda and clientes.id from the load query. Any
    ''' failure while loading, such as reading an empty result by index, ends in the message shown
    ''' by the catch.
    ''' </summary>
    Private Sub gradepacote_DoubleClick(sender As Object, e As EventArgs) Handles gradepacote.DoubleClick
        If gradepacote.Rows.Count > 0 Then
            Try

                txtcli.Text = gradepacote.CurrentRow.Cells(0).Value.ToString
                txtpacote.Text = gradepacote.CurrentRow.Cells(1).Value.ToString


                idagenda.Text = gradepacote.CurrentRow.Cells(3).Value
                idcliente.Text = gradepacote.CurrentRow.Cells(4).Value
                var2 = banco.Consulta("select sessao_realizada,datasessao,id_agenda,id_sessao_produto from sessoes where  id_agenda='" & Convert.ToString(gradepacote.CurrentRow.Cells(3).Value).Replace("'", "''") & "' order by sessao_realizada")
                ' The grid is cleared first and the Check column is added after binding, so it
                ' becomes column 4, headed Status.
                gradesessoes.Columns.Clear()
                Dim col1 As New DataGridViewCheckBoxColumn()
                col1.Name = "Check"
                gradesessoes.DataSource = var2
                gradesessoes.Columns.AddRange(col1)

                gradesessoes.Columns(0).HeaderText = "Sessão Relizada"

                gradesessoes.Columns(1).HeaderText = "Data Sessão"
                gradesessoes.Columns(2).HeaderText = "id_agenda"
                gradesessoes.Columns(3).HeaderText = "id_sessao_produto"
                gradesessoes.Columns(4).HeaderText = "Status"
                gradesessoes.Columns(2).Visible = False
                gradesessoes.Columns(3).Visible = False
                ' The product name is taken from the session row that is current right after
                ' binding.
                var = banco.Consulta("select nome from produtos where idproduto='" & Convert.ToString(gradesessoes.CurrentRow.Cells(3).Value).Replace("'", "''") & "'  ")

                txtsessao.Text = var.Rows(0)(0).ToString

                var = banco.Consulta("select count(sessao_realizada) from sessoes where id_agenda='" & Convert.ToString(gradepacote.CurrentRow.Cells(3).Value).Replace("'", "''") & "'")
                txttot.Text = var.Rows(0)(0).ToString
                var = banco.Consulta("select count(sessao_realizada) from sessoes where id_agenda='" & Convert.ToString(gradepacote.CurrentRow.Cells(3).Value).Replace("'", "''") & "' and sessao_realizada='True' ")
                txtrealizadas.Text = var.Rows(0)(0).ToString
                ' Counts sessions linked to an appointment but not yet done. The next count covers
                ' sessions that are neither linked nor ordered, the ones gravar_itens can still
                ' pick, and it fills two boxes.
                var = banco.Consulta("select count(sessao_realizada) from sessoes where  id_agenda='" & Convert.ToString(gradepacote.CurrentRow.Cells(3).Value).Replace("'", "''") & "' and id_agenda_sessao is not  NULL and sessao_realizada='False' ")
                agendadamanual.Text = var.Rows(0)(0).ToString
                var = banco.Consulta("select count(sessao_realizada) from sessoes where  id_agenda='" & Convert.ToString(gradepacote.CurrentRow.Cells(3).Value).Replace("'", "''") & "' and id_agenda_sessao is NULL and ordenada = 'False'")
                dispagendamento.Text = var.Rows(0)(0).ToString
                txtpendente2.Text = var.Rows(0)(0).ToString
            Catch ex As Exception
                MessageBox.Show("Não foi possível carregar os dados das sessões deste pacote: " & ex.Message)
            End Try

        End If

    End Sub


End Class
