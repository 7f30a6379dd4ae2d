Imports MySql.Data.MySqlClient

''' <summary>
''' Loads one booking into the form and lets the user pick a new date, time, optional arrival time
''' and optionally another professional. It checks the choice against the professional's weekday
''' flags and the clock. It then rewrites the agenda row, the linked ordemservico row and the
''' booking's ten-minute horaagenda slots, and closes. Callers fill the form through
''' carregaagendamento or carregaagendamentoorcamento before the user confirms.
''' </summary>
Public Class remarcahorario
    ''' <summary>
    ''' Untyped flag set by the caller before loading. When it equals 1, the loaders stop after
    ''' filling the header boxes and set nfinalizado to 0 instead of filling the item grid. Left as
    ''' Nothing, it compares to 1 as 0, so the items are loaded.
    ''' </summary>
    Public recebe
    ' The screen that opened it, set before carregaagendamento: "agendafeminina" or none (the agenda).
    Public origem As String
    ''' <summary>
    ''' Filled on Load with the picker's date as yyyy-MM-dd text.
    ''' </summary>
    Dim datainvertida
    Dim status As Boolean

    ''' <summary>
    ''' Shared by Consulta. Each call clears the set and Fill adds a new table, which objdt then
    ''' points to. A table returned earlier is no longer part of objds after the next call.
    ''' </summary>
    Dim objds As New DataSet
    Dim objdt As New DataTable
    Dim sqlstring As String
    Dim datainvertida3
    Dim vari As Integer
    ''' <summary>
    ''' Holds the last result of banco.Consulta for the loaders and mostrar_ultimo_agendamento; each
    ''' query replaces it rather than adding to it.
    ''' </summary>
    Dim var As New DataTable
    Dim banco As New Clsbanco
    ''' <summary>
    ''' Going through ToShortDateString drops the time, so this is midnight of the day the form
    ''' object was created, not the current moment.
    ''' </summary>
    Dim datamomento As Date = DateTime.Now.ToShortDateString
    Public cancela As Integer
    Dim util As Clsutil
    Dim categoria As String
    Dim rel As New DataTable
    Public nfinalizado As Integer
    ''' <summary>
    ''' Service duration text read from produtos.duracao in atualizaragenda, or "00:00:00" when that
    ''' column is null. gravar_horaagenda turns it into a number of ten-minute slots.
    ''' </summary>
    Dim horafinal As String
    ''' <summary>
    ''' Start time of the new booking, set in btnfinaliza_Click from the hour and minute boxes. It
    ''' is the first slot gravar_horaagenda writes, so it must be set before atualizaragenda runs.
    ''' </summary>
    Dim variacao As String
    Dim var2 As DataTable
    ''' <summary>
    ''' Outcome flag of consultahoras and consultahoras2. It is -1 when the requested start was
    ''' found free and 0 when a different time was suggested to the user.
    ''' </summary>
    Dim hrcerta As Integer
    ''' <summary>
    ''' End of the window searched by consultahoras2. Being a field, it keeps its value from one
    ''' call to the next.
    ''' </summary>
    Dim hrtotal As String
    Dim mini As Integer
    Dim numeroagendamento As Integer
    ''' <summary>
    ''' New booking time, written to agenda.hora and ordemservico.horasaida. horagravacaoini holds
    ''' the optional arrival time for agenda.horaini and ordemservico.horachegada, or "" when none
    ''' was entered.
    ''' </summary>
    Dim horagravacao As Date
    ''' <summary>
    ''' Becomes True only through verificaegrava. From then on, the updates and slot inserts take
    ''' outropro.Text as the professional id, and the agenda update also resets the presence fields.
    ''' </summary>
    Dim mudapro As Boolean = False
    ''' <summary>
    ''' Weekday of dataescolha as Weekday returns it with its default Sunday start, so 1 is Sunday
    ''' and 7 is Saturday. It is set only in dataescolha_ValueChanged and picks the Form1 weekday
    ''' table in VerificaHoraDisponivel.
    ''' </summary>
    Dim diasemana As Integer
    Dim horagravacaoini As String

    ''' <summary>
    ''' Fills the header boxes for booking e, whose id is escaped before it is quoted into the SQL.
    ''' The grouping by idagenda returns at most one row. Its positions are 0 idagenda, 1 idcliente,
    ''' 2 professional name, 3 agenda name and 7 idfuncionario.
    ''' </summary>
    Public Sub carregaagendamento(ByRef e, ByVal finalizado)

        var = banco.Consulta("select agenda.idagenda,agenda.idcliente,profissional.nome,agenda.nome," & _
                              "itens_pedidos.finalizado,itens_pedidos.subtotal,produtos.codigo,agenda.idfuncionario,itens_pedidos.idproduto from agenda,itens_pedidos,profissional,produtos where agenda.idagenda = " & _
                              "'" & MySqlHelper.EscapeString(Convert.ToString(e)) & "' " & _
                              " and agenda.idagenda = itens_pedidos.idagenda and profissional.idfuncionario = agenda.idfuncionario group by agenda.idagenda")

        ' With no matching booking every box keeps its old value and the user is only asked to
        ' search again.
        If var.Rows.Count <> 0 Then
            txtid.Text = var.Rows(0).Item(1)
            txtnomefuncionario.Text = var.Rows(0).Item(2)
            txtidfuncionario.Text = var.Rows(0).Item(7)
            txtagendamento.Text = var.Rows(0).Item(0)
            txtnome.Text = var.Rows(0).Item(3)
            ' levantaitens reads txtid and txtagendamento, so the box assignments above must run
            ' first.
            If recebe <> 1 Then
                levantaitens(txtagendamento.Text)
            Else
                nfinalizado = 0
            End If
        Else
            MessageBox.Show("Refaça a Consulta")

        End If
        objcon.Close()
    End Sub
    ''' <summary>
    ''' Same as carregaagendamento, except that the query also returns agenda.data1 at position 9.
    ''' That date is passed on, so the item lookup uses the booking's own date instead of the date
    ''' on an agenda screen.
    ''' </summary>
    Public Sub carregaagendamentoorcamento(ByRef e, ByVal finalizado)

        var = banco.Consulta("select agenda.idagenda,agenda.idcliente,profissional.nome,agenda.nome," & _
                              "itens_pedidos.finalizado,itens_pedidos.subtotal,produtos.codigo,agenda.idfuncionario,itens_pedidos.idproduto,agenda.data1 from agenda,itens_pedidos,profissional,produtos where agenda.idagenda = " & _
                              "'" & MySqlHelper.EscapeString(Convert.ToString(e)) & "' " & _
                              " and agenda.idagenda = itens_pedidos.idagenda and profissional.idfuncionario = agenda.idfuncionario group by agenda.idagenda")

        If var.Rows.Count <> 0 Then
            txtid.Text = var.Rows(0).Item(1)
            txtnomefuncionario.Text = var.Rows(0).Item(2)
            txtidfuncionario.Text = var.Rows(0).Item(7)
            txtagendamento.Text = var.Rows(0).Item(0)
            txtnome.Text = var.Rows(0).Item(3)
            Dim dat2
            ' Kept as the raw cell value; levantaitensorcamento slices its text form by position.
            dat2 = var.Rows(0).Item(9)

            If recebe <> 1 Then
                levantaitensorcamento(txtagendamento.Text, dat2)
            Else
                nfinalizado = 0
            End If
        Else
            MessageBox.Show("Refaça a Consulta")

        End If
        objcon.Close()
    End Sub

    ''' <summary>
    ''' Fills dgdgrade2 with the booking's unfinished items for the given date. It then copies the
    ''' first row's type, time, date and arrival time into the edit boxes. The client and booking
    ''' come from txtid and txtagendamento.
    ''' </summary>
    Private Sub levantaitensorcamento(ByVal pedido, ByVal dataconsulta)
        Dim data


        ' The date text is cut by position (day at 1-2, month at 4-5, year at 7-10) and rebuilt as
        ' yyyyMMdd, the form atualizaragenda writes into agenda.data1. Any failure is swallowed
        ' and data stays Nothing, which joins into the query as an empty string.
        Try
            Dim dataconsulta2 As Object = New Date
            dataconsulta2 = dataconsulta.ToString
            Dim d
            Dim M
            Dim a

            d = Mid(dataconsulta2, 1, 2)
            M = Mid(dataconsulta2, 4, 2)
            a = Mid(dataconsulta2, 7, 4)
            data = a & M & d

        Catch

        End Try

        ' Result columns by position are 0 Agenda, 1 Data, 2 Profissional, 3 Hora, 4 Produto, 5
        ' Servico, 6 TS, 7 Preco, 8 Quantidade, 9 SubTotal and 10 horaini. Items with finalizado
        ' 'S' are left out, so a booking whose items are all finished gives an empty grid.
        sqlstring = "select agenda.idagenda as Agenda, agenda.data1 as Data, profissional.nome as Profissional, agenda.hora as Hora, itens_pedidos.idproduto as Produto," & _
                                 "produtos.nome as Servico,itens_pedidos.tipo as TS,itens_pedidos.preco as Preco,itens_pedidos.quantidade as Quantidade,itens_pedidos.subtotal as SubTotal,agenda.horaini " & _
                                  " from profissional,clientes,itens_pedidos,agenda,produtos where clientes.id = '" & txtid.Text & "' and agenda.data1 = '" & data & "' and " & _
                                  "itens_pedidos.finalizado <> 'S' " & _
                                  " and agenda.idcliente = clientes.id and agenda.idagenda = itens_pedidos.idagenda and itens_pedidos.idproduto = produtos.idproduto and agenda.idagenda = " & _
                                  "'" & txtagendamento.Text & "'" & _
                                  " and agenda.idfuncionario = profissional.idfuncionario"
        dgdgrade2.DataSource = Consulta(sqlstring)
        objcon.Close()
        ' Consulta returns Nothing when the query raises, after showing the error, so there are no
        ' columns to hide.
        If dgdgrade2.DataSource Is Nothing Then
            Exit Sub
        End If

        ' Hidden columns are still read later. Column 4, the product id, feeds verificacodigo and
        ' the duration lookup; column 10 holds the arrival time.
        dgdgrade2.Columns(0).Visible = False
        dgdgrade2.Columns(4).Visible = False
        dgdgrade2.Columns(10).Visible = False
        ' Without a row the edit boxes keep whatever they held before.
        If CType(dgdgrade2.DataSource, DataTable).Rows.Count = 0 Then
            Exit Sub
        End If
        txttipo.Text = dgdgrade2.Item(6, 0).Value
        Dim texto
        texto = Convert.ToString(dgdgrade2.Item(3, 0).Value)
        ' Hora is expected as "HH:mm..." text: "14:30:00" gives hora "14" and minuto "30". A value
        ' shorter than five characters makes Substring throw.
        hora.Text = texto.Substring(0, 2)
        minuto.Text = Convert.ToString(texto.Substring(3, 2))
        dataescolha.Value = Convert.ToDateTime(dgdgrade2.Item(1, 0).Value)
        Dim status As Boolean
        ' Empty text and "::00" both count as no arrival time, so both arrival boxes are cleared.
        status = (dgdgrade2.Item(10, 0).Value = "" Or dgdgrade2.Item(10, 0).Value = "::00")
        If status = True Then

            horaini.Text = ""
            minutoini.Text = ""
        Else
            Dim texto2 As Object = Convert.ToString(dgdgrade2.Item(10, 0).Value)
            ' A single space clears only the hour here. The minute Substring on that text then
            ' throws, and the Catch clears both boxes.
            If texto2 = " " Then
                horaini.Text = ""
            Else

                horaini.Text = texto2.Substring(0, 2)
            End If

            Try
                minutoini.Text = Convert.ToString(texto2.Substring(3, 2))

                ' Text such as "10::0" yields ":0" as the minute, which is treated as no minute.
                status = (minutoini.Text = ":0")
                If status = True Then
                    minutoini.Text = ""
                End If


            Catch
                minutoini.Text = ""
                horaini.Text = ""
            End Try

        End If
    End Sub


    ''' <summary>
    ''' Same item loading and field parsing as levantaitensorcamento; only the source of the date
    ''' differs. A change to the parsing below must be made in both methods.
    ''' </summary>
    Private Sub levantaitens(ByVal pedido)
        Dim data As Date
        ' The booking is looked up on the date of the screen that opened it, then origem is let go.
        data = If(origem = "agendafeminina", agendafeminina.verificadata.Value, agenda.verificadata.Value)
        origem = ""
        ' The yyyyMMdd format matches what atualizaragenda writes into agenda.data1.
        sqlstring = "select agenda.idagenda as Agenda, agenda.data1 as Data, profissional.nome as Profissional, agenda.hora as Hora, itens_pedidos.idproduto as Produto," & _
                                 "produtos.nome as Servico,itens_pedidos.tipo as TS,itens_pedidos.preco as Preco,itens_pedidos.quantidade as Quantidade,itens_pedidos.subtotal as SubTotal,agenda.horaini " & _
                                  " from profissional,clientes,itens_pedidos,agenda,produtos where clientes.id = '" & txtid.Text & "' and agenda.data1 = '" & Format(data, "yyyyMMdd") & "'" & _
                                  "and itens_pedidos.finalizado <> 'S' " & _
                                  " and agenda.idcliente = clientes.id and agenda.idagenda = itens_pedidos.idagenda and itens_pedidos.idproduto = produtos.idproduto and agenda.idagenda = " & _
                                  "'" & txtagendamento.Text & "'" & _
                                  " and agenda.idfuncionario = profissional.idfuncionario"
        dgdgrade2.DataSource = Consulta(sqlstring)
        objcon.Close()
        If dgdgrade2.DataSource Is Nothing Then
            Exit Sub
        End If

        dgdgrade2.Columns(0).Visible = False
        dgdgrade2.Columns(4).Visible = False
        dgdgrade2.Columns(10).Visible = False
        If CType(dgdgrade2.DataSource, DataTable).Rows.Count = 0 Then
            Exit Sub
        End If
        txttipo.Text = dgdgrade2.Item(6, 0).Value
        Dim texto
        texto = Convert.ToString(dgdgrade2.Item(3, 0).Value)
        hora.Text = texto.Substring(0, 2)
        minuto.Text = Convert.ToString(texto.Substring(3, 2))
        dataescolha.Value = Convert.ToDateTime(dgdgrade2.Item(1, 0).Value)
        Dim status As Boolean
        status = (dgdgrade2.Item(10, 0).Value = "" Or dgdgrade2.Item(10, 0).Value = "::00")
        If status = True Then

            horaini.Text = ""
            minutoini.Text = ""
        Else
            Dim texto2 As Object = Convert.ToString(dgdgrade2.Item(10, 0).Value)
            If texto2 = " " Then
                horaini.Text = ""
            Else

                horaini.Text = texto2.Substring(0, 2)
            End If

            Try
                minutoini.Text = Convert.ToString(texto2.Substring(3, 2))

                status = (minutoini.Text = ":0")
                If status = True Then
                    minutoini.Text = ""
                End If


            Catch
                minutoini.Text = ""
                horaini.Text = ""
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Runs a query on a new connection, which Fill opens and closes itself. On any exception the
    ''' message is shown and the function ends without a Return, so the caller gets Nothing.
    ''' </summary>
    Private Function Consulta(ByVal sqlX As String) As DataTable
        Dim objcon As New MySqlConnection(conexao)
        Dim dr As New MySqlDataAdapter(sqlX, objcon)
        Try
            objds.Tables.Clear()
            dr.Fill(objds)
            objdt = objds.Tables(0)
            Return objdt

        Catch ex As Exception

            MessageBox.Show(ex.Message, "ERRO! CONTATE O SUPORTE TECNICO", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function
    ''' <summary>
    ''' Applies the chosen date and times. It rewrites the agenda row, updates the ordemservico
    ''' times when an arrival time was entered, then replaces the booking's horaagenda slots using
    ''' the product duration. variacao, horagravacao, horagravacaoini and the first grid row must be
    ''' set before it runs.
    ''' </summary>
    Private Function atualizaragenda()

        Dim sqlstring As String

        ' A change of professional also writes presente and nolocal as 'False' and acaminho as
        ' 'N', and sets atualizar='True' on the ordemservico row. Without a change, only hora,
        ' data1 and horaini are written.
        If mudapro = True Then
            ' The round trip through ToShortDateString and CDate keeps only the date part before
            ' it is formatted as yyyyMMdd.
            sqlstring = "update agenda set hora='" & horagravacao & "',idfuncionario='" & outropro.Text & "', data1=" & _
            "'" & Format(CDate(dataescolha.Value.Date.ToShortDateString), "yyyyMMdd") & "',horaini='" & horagravacaoini & "',presente='False',acaminho='N',nolocal='False' where idagenda =" & _
              txtagendamento.Text
            banco.EXECUTAR_COMANDO(sqlstring)
            sqlstring = "update ordemservico set atualizar='True' where idagenda ='" & txtagendamento.Text & "'"
            banco.EXECUTAR_COMANDO(sqlstring)
        Else
            sqlstring = "update agenda set hora='" & horagravacao & "',data1=" & _
            "'" & Format(CDate(dataescolha.Value.Date.ToShortDateString), "yyyyMMdd") & "',horaini='" & horagravacaoini & "' where idagenda =" & _
              txtagendamento.Text
            banco.EXECUTAR_COMANDO(sqlstring)
        End If

        Dim status As Boolean
        ' Both arrival boxes must be non-empty. With either one empty, ordemservico keeps its old
        ' times and date.
        status = (horaini.Text <> "" And minutoini.Text <> "")
        If status = True Then
            sqlstring = "update ordemservico set horachegada='" & horagravacaoini & "', horasaida='" & horagravacao & "' , data='" & Format(CDate(dataescolha.Value.Date.ToShortDateString), "yyyyMMdd") & "' where idagenda ='" & txtagendamento.Text & "'"
            banco.EXECUTAR_COMANDO(sqlstring)
        End If


        banco.EXECUTAR_COMANDO(sqlstring)

        ' The agenda of one professional reads horaagenda: its rows move too, as long as the service lasts.
        horafinal = Convert.ToString(MySqlHelper.ExecuteScalar(conexao, "select ifnull(duracao,'00:00:00') from produtos where idproduto=@id", New MySqlParameter("@id", dgdgrade2.Item(4, 0).Value)))
        ' The old slots are deleted before the new ones are written, so the booking never holds
        ' rows at both its old and new times.
        apagarhora()
        gravar_horaagenda(txtagendamento.Text)

        ' Only an agenda already on screen is refreshed: a reschedule started from the agenda of
        ' one professional has no agenda open, and one built here would have no grid columns.
        If agenda.IsHandleCreated Then agenda.Consulta()
    End Function
    ''' <summary>
    ''' Removes every horaagenda row whose idagenda equals the booking shown in txtagendamento.
    ''' </summary>
    Private Function apagarhora()

        Dim sqlstring As String

        sqlstring = "delete from horaagenda where idagenda=" & txtagendamento.Text
        banco.EXECUTAR_COMANDO(sqlstring)

    End Function
    ''' <summary>
    ''' Writes the booking's hora and data1 again with the values atualizaragenda has just used;
    ''' horaini and the professional are left as they are.
    ''' </summary>
    Private Function apagaragendamento()
        Dim sqlstring As String
        sqlstring = "update agenda set hora='" & horagravacao & "',data1=" & _
        "'" & Format(CDate(dataescolha.Value.Date.ToShortDateString), "yyyyMMdd") & "' where idagenda =" & _
              txtagendamento.Text
        banco.EXECUTAR_COMANDO(sqlstring)
        If mudapro = True Then

        Else

        End If


    End Function

    ''' <summary>
    ''' Writes one horaagenda row every ten minutes from variacao, quantidade+1 rows in all, where
    ''' quantidade is the duration in tens of minutes. The step before the final row is nine
    ''' minutes. For a 30-minute service at 14:00, quantidade is 3 and rows are written at 14:00,
    ''' 14:10, 14:20 and 14:29.
    ''' </summary>
    Private Sub gravar_horaagenda(ByVal numeroagenda As Integer)

        Dim data2 As Date
        Dim hora2 As String
        Dim variacaoatual As String
        Dim i As Integer
        Dim cliente As String
        Dim valor1 As String
        Dim valor2 As String
        Dim valor3 As String
        Dim ultimalinha As Integer
        valor1 = CDate(variacao)
        valor2 = CDate(horafinal)
        valor3 = SOMAHORAS(variacao, horafinal)


        Dim quantidade As Integer
        ' dividehoras reads only hours and minutes, so any seconds in the duration are dropped.
        quantidade = dividehoras(CDate(horafinal))

        variacaoatual = variacao
        For i = 0 To quantidade

            ultimalinha = dgdgrade2.Rows.Count - 2

            Dim idprofissional As Integer
            ' Each slot is filed under the new professional when one was chosen, otherwise under
            ' the booking's current one.
            If mudapro = True Then
                idprofissional = CInt(outropro.Text)
            Else
                idprofissional = CInt(txtidfuncionario.Text)
            End If

            data2 = CDate(dataescolha.Value.Date.ToShortDateString)
            hora2 = variacaoatual
            cliente = txtnome.Text
            sqlstring = "insert into horaagenda (idagenda,   idfuncionario,      hora, data1,   cliente   ) values " & _
            "('" & numeroagenda & "','" & idprofissional & "','" & MySqlHelper.EscapeString(variacaoatual) & "','" & Format(data2, "yyyy-MM-dd") & "','" & MySqlHelper.EscapeString(cliente) & "')"
            executarcomando(sqlstring)


            If i = quantidade - 1 Then

                variacaoatual = SOMAHORAS(variacaoatual, "00:09:00")

            Else
                variacaoatual = SOMAHORAS(variacaoatual, "00:10:00")

            End If

        Next i

    End Sub
    ''' <summary>
    ''' Returns the largest idagenda in agenda. var is cleared first, so the loader's rows are gone.
    ''' When no row comes back, the screen is cleared through util and 0 is returned.
    ''' </summary>
    Private Function mostrar_ultimo_agendamento() As Integer
        Dim numero As Integer

        var.Clear()

        var = banco.Consulta("select max(idagenda) from agenda")

        If var.Rows.Count = 0 Then
            util.Limpar_tela(Me)
        Else
            numero = Me.var.Rows(0).Item(0)
        End If

        Return numero

    End Function
    ''' <summary>
    ''' Brings the form forward. A minimized form comes back maximized, while a maximized or normal
    ''' one keeps its state.
    ''' </summary>
    Public Sub Abrir()
        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Maximized
            BringToFront()
            Activate()

        End If


        If WindowState = FormWindowState.Normal Then
            WindowState = FormWindowState.Normal
            BringToFront()
            Activate()
        End If

        If WindowState = FormWindowState.Minimized Then
            WindowState = FormWindowState.Maximized
            BringToFront()
            Activate()
        End If


    End Sub
    ''' <summary>
    ''' After a Yes, checks in order the professional's weekday blocks, that the chosen moment is
    ''' not past, and that the start is not too late in the day. It then updates the booking through
    ''' atualizaragenda by date branch, resets the message flags and closes. Each failed check shows
    ''' a message and returns with the form still open and nothing written.
    ''' </summary>
    Private Sub btnfinaliza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfinaliza.Click
        Dim codigo As Integer

        If MessageBox.Show("DESEJA MESMO REMARCAR?", "ATENÇÃO", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then

            ' The professional row is read for the new professional when one was picked, else for
            ' the current one. An id with no row makes Rows(0) throw.
            Dim DIASEMANA1 As DataTable
            If mudapro = True Then
                DIASEMANA1 = banco.Consulta("select *from profissional where idfuncionario= '" & outropro.Text & "'")
            Else
                DIASEMANA1 = banco.Consulta("select *from profissional where idfuncionario= '" & txtidfuncionario.Text & "'")
            End If


            Dim data4 As Object
            Dim Diasemana2 As String
            data4 = CDate(dataescolha.Text)


            Dim domingo, segundafeira, terça, quarta, quinta, sexta, sabado As Object


            ' Positions 18 to 24 of the professional row hold one flag per weekday, Monday to
            ' Sunday. "S" means the professional takes no bookings on that day.
            segundafeira = DIASEMANA1.Rows(0).Item(18)
            terça = DIASEMANA1.Rows(0).Item(19)
            quarta = DIASEMANA1.Rows(0).Item(20)
            quinta = DIASEMANA1.Rows(0).Item(21)
            sexta = DIASEMANA1.Rows(0).Item(22)
            sabado = DIASEMANA1.Rows(0).Item(23)
            domingo = DIASEMANA1.Rows(0).Item(24)

            ' Weekday numbers run from 1 for Sunday to 7 for Saturday, so Monday is 2 and Sunday
            ' is 1, as the tests below expect.
            Diasemana2 = Weekday(data4)

            If segundafeira = "S" And Diasemana2 = 2 Then
                MessageBox.Show("Esse profissional não aceita agendamentos na Segunda-Feira")
                Exit Sub

            End If

            If terça = "S" And Diasemana2 = 3 Then
                MessageBox.Show("Esse profissional não aceita agendamentos na Terça-Feira")
                Exit Sub
            End If

            If quarta = "S" And Diasemana2 = 4 Then
                MessageBox.Show("Esse profissional não aceita agendamentos na Quarta-Feira")
                Exit Sub
            End If


            If quinta = "S" And Diasemana2 = 5 Then
                MessageBox.Show("Esse profissional não aceita agendamentos na Quinta-Feira")
                Exit Sub
            End If

            If sexta = "S" And Diasemana2 = 6 Then
                MessageBox.Show("Esse profissional não aceita agendamentos nas Sexta-Feira")
                Exit Sub
            End If


            If sabado = "S" And Diasemana2 = 7 Then
                MessageBox.Show("Esse profissional não aceita agendamentos no Sabado")
                Exit Sub
            End If

            If domingo = "S" And Diasemana2 = 1 Then
                MessageBox.Show("Esse profissional não aceita agendamentos no Domingo")
                Exit Sub

            End If


            Dim data222, auxcomp As Date
            Dim staus As Boolean

            Dim horaalterada As String
            Dim auxvarifinal As String
            ' The hour and minute boxes are joined as "HH:mm" and read back as a time; text that
            ' is not a valid time throws here.
            data222 = CDate(hora.Text + ":" + minuto.Text)
            horaalterada = Format(data222, "HH:mm")
            horaalterada = CDate(horaalterada)
            ' The arrival time is optional. If either box is empty, the implicit conversion to
            ' Date fails and auxvarifinal becomes "", so no arrival time is written.
            Try
                Dim dataini As Date
                dataini = horaini.Text + ":" + minutoini.Text

                auxvarifinal = Format(dataini, "HH:mm")
                auxvarifinal = CDate(auxvarifinal)
            Catch
                auxvarifinal = ""

            End Try

            Dim DATA4444 As Date
            DATA4444 = dataescolha.Value
            auxcomp = DATA4444.Date.ToShortDateString

            ' The picker's date plus the new time is compared with the current moment. A slot
            ' earlier today, such as 09:00 when it is already 10:00, is refused, and any earlier
            ' date always fails this test.
            auxcomp = CDate(auxcomp) & " " & horaalterada
            staus = (auxcomp < DateTime.Now)
            If staus = True Then
                MessageBox.Show("O HORÁRIO QUE DESEJA AGENDAR ESTA INCORRETO. VOCÊ DESEJA MARCAR " & data222 & " MAS O HORÁRIO ATUAL É " & CDate(DateTime.Now.ToShortTimeString))
                Exit Sub
            End If

            variacao = CDate(horaalterada)

            Dim data4445

            ' Start plus ten minutes is checked against the 23:10 limit. Reaching it stops the
            ' reschedule, and the user is told to pick another date.
            data4445 = SOMAHORAS(variacao, CDate("00:10:00"))


            staus = (data4445 >= CDate("#23:10:00 PM#"))


            If staus = True Then

                MessageBox.Show("Este agendamento ultrapassa a agenda de hoje. Selecione outra data.")

                Exit Sub
            End If


            ' Both values reach the SQL updates as text, so their string form is what the database
            ' stores.
            horagravacao = CDate(horaalterada)
            horagravacaoini = auxvarifinal

            Dim dt As New DataTable

            Dim qtd As Integer

            qtd = dt.Rows.Count

            Dim i
            i = qtd

            If CDate(dataescolha.Value.Date.ToShortDateString) < CDate(DateTime.Now.ToShortDateString) Then
                MessageBox.Show("Você deve marca na Data Atual ou nas datas futuras", "Data Atrasada", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dataescolha.Focus()

            Else


                ' For a future date, the product code picks the path. Codes 1 and 2 run
                ' atualizaragenda once; any other code runs it twice. Each run deletes the
                ' booking's slots before writing them, so the second run leaves the same rows.
                If CDate(dataescolha.Value.Date.ToShortDateString) <> CDate(DateTime.Now.ToShortDateString) Then
                    codigo = verificacodigo()
                    If codigo = 1 Or codigo = 2 Then
                        variacao = CDate(horaalterada)
                        atualizaragenda()
                        hora.Focus()
                    Else
                        atualizaragenda()


                    End If
                    If codigo = 1 Or codigo = 2 Then

                    Else
                        atualizaragenda()
                    End If

                Else
                    ' For today, the hour box is compared as a number with the current hour, so
                    ' "09" against hour 10 is refused.
                    If CDate(dataescolha.Value.Date.ToShortDateString) = CDate(DateTime.Now.ToShortDateString) Then
                        Dim agr As Date

                        agr = DateTime.Now
                        Dim agrcomp As Integer
                        agrcomp = agr.Hour
                        If hora.Text < agrcomp Then
                            MessageBox.Show("O HORÁRIO AGENDADO PARECE ESTAR ERRADO")
                            Exit Sub

                        End If


                        Dim retorno As Object
                        codigo = verificacodigo()
                        If codigo = 1 Or codigo = 2 Then
                            variacao = CDate(horaalterada)
                            ' consultahoras2 may show a suggested window, but its result is not
                            ' checked, and the update below goes ahead at the chosen time.
                            retorno = consultahoras2(variacao, horafinal)
                            atualizaragenda()

                        Else
                            atualizaragenda()
                        End If
                        ' Runs after atualizaragenda and writes hora and data1 again with the same
                        ' values.
                        apagaragendamento()


                        ' Stores the highest idagenda in agenda into numeroagendamento.
                        numeroagendamento = mostrar_ultimo_agendamento()
                    End If
                End If


            End If
            Dim sqlstring As String

            ' Every confirmed reschedule, whichever branch ran, resets status_sms to 'False'.
            ' voice is reset only when the product code is 1 or 2; codigo stays 0 if no date
            ' branch set it.
            sqlstring = "update agenda set status_sms='False' where idagenda='" & txtagendamento.Text & "'"
            banco.EXECUTAR_COMANDO(sqlstring)

            If codigo = 1 Or codigo = 2 Then


                sqlstring = "update agenda set voice='False' where idagenda='" & txtagendamento.Text & "'"
                banco.EXECUTAR_COMANDO(sqlstring)
            End If
            Me.Close()
        End If


    End Sub
    ''' <summary>
    ''' The time's "HH:mm:ss" text loses its colons and is cut into a column suffix: a leading zero
    ''' keeps one digit ("09:00:00" to "9"), a "000" after the hour keeps two ("14:00:00" to "14"),
    ''' else three ("14:30:00" to "143"). Rows of the diasemana table in Form1 are then matched on
    ''' that column for the professional.
    ''' </summary>
    Function VerificaHoraDisponivel(ByVal variacao As String) As String


        Dim datatableDisponibildades As New DataTable
        Dim data77 As Date
        data77 = dataescolha.Text

        Dim variacao1 As String = CDate(variacao)
        variacao1 = variacao1.Replace(":", "")
        Dim dengo() As DataRow
        Dim cont As Integer


        If Mid(variacao1, 1, 1) = 0 Then
            variacao1 = Mid(variacao1, 2, 1)
        Else

            If Mid(variacao1, 3, 3) = 0 Then
                variacao1 = Mid(variacao1, 1, 2)
            Else
                variacao1 = Mid(variacao1, 1, 3)
            End If

        End If

        ' Keys above 230, such as "231" for 23:10, end the search with "24:00:00" after a message.
        If CInt(variacao1) > 230 Then
            MessageBox.Show("O HORÁRIO ULTRAPASSA A AGENDA DE HOJE. MARQUE PARA OUTRA DATA.")
            variacao1 = "24:00:00"
            Return variacao1
        End If


        Select Case diasemana
            Case 1
                ' Selects the professional's rows whose hora column for this key holds 'True'. The
                ' same filter is built for each weekday table.
                dengo = Form1.domingo.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacao1 & " = 'True'  ")


            Case 2
                dengo = Form1.segundafeira.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacao1 & " = 'True'  ")

            Case 3
                dengo = Form1.tercafeira.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacao1 & " = 'True'  ")

            Case 4
                dengo = Form1.quartafeira.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacao1 & " = 'True'  ")

            Case 5
                dengo = Form1.quintafeira.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacao1 & " = 'True'  ")

            Case 6
                dengo = Form1.sextafeira.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacao1 & " = 'True'  ")

            Case 7
                dengo = Form1.sabado.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacao1 & " = 'True'  ")

        End Select


        cont = dengo.Length

        ' No 'True' row at the requested time returns "23:00:00" straight away.
        If cont = 0 Then
            variacao1 = "23:00:00"
            Return variacao1
        Else
            If cont > 0 Then
                Dim status As Boolean
                status = False
                Dim j As Integer
                Dim variacan2 As String
                ' Up to 22 passes, each ten minutes later than the last. The first pass starts
                ' from the requested time and later ones from the previous result. The first pass
                ' counts as a start for the else branch, because status is set True at its end.
                For j = 0 To 21
                    If status = False Then
                        variacao1 = SOMAHORAS(variacao, "00:10:00")
                        variacan2 = variacao1.Replace(":", "")
                        ' After a leading zero, two characters are kept here, so "091000" gives
                        ' "91". "60" to "90" are then cut to one digit to match the whole-hour
                        ' columns from 06:00 to 09:00.
                        If Mid(variacan2, 1, 1) = 0 Then
                            variacan2 = Mid(variacan2, 2, 2)
                        Else

                            If Mid(variacan2, 3, 3) = 0 Then
                                variacan2 = Mid(variacan2, 1, 2)
                            Else
                                variacan2 = Mid(variacan2, 1, 3)
                            End If

                        End If
                        If variacan2 = "60" Then
                            variacan2 = "6"
                        End If

                        If variacan2 = "70" Then
                            variacan2 = "7"
                        End If

                        If variacan2 = "80" Then
                            variacan2 = "8"
                        End If

                        If variacan2 = "90" Then
                            variacan2 = "9"
                        End If

                        status = True
                        Select Case diasemana
                            Case 1
                                dengo = Form1.domingo.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacan2 & " = 'True'  ")

                            Case 2
                                dengo = Form1.segundafeira.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacan2 & " = 'True'  ")

                            Case 3
                                dengo = Form1.tercafeira.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacan2 & " = 'True'  ")

                            Case 4
                                dengo = Form1.quartafeira.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacan2 & " = 'True'  ")

                            Case 5
                                dengo = Form1.quintafeira.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacan2 & " = 'True'  ")

                            Case 6
                                dengo = Form1.sextafeira.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacan2 & " = 'True'  ")

                            Case 7
                                dengo = Form1.sabado.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacan2 & " = 'True'  ")

                        End Select
                    Else
                        variacao1 = SOMAHORAS(variacao1, "00:10:00")
                        variacan2 = variacao1.Replace(":", "")
                        If Mid(variacan2, 1, 1) = 0 Then
                            variacan2 = Mid(variacan2, 2, 2)
                        Else

                            If Mid(variacan2, 3, 3) = 0 Then
                                variacan2 = Mid(variacan2, 1, 2)
                            Else
                                variacan2 = Mid(variacan2, 1, 3)
                            End If

                        End If
                        If variacan2 = "60" Then
                            variacan2 = "6"
                        End If

                        If variacan2 = "70" Then
                            variacan2 = "7"
                        End If

                        If variacan2 = "80" Then
                            variacan2 = "8"
                        End If

                        If variacan2 = "90" Then
                            variacan2 = "9"
                        End If

                        Select Case diasemana
                            Case 1
                                dengo = Form1.domingo.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacan2 & " = 'True'  ")

                            Case 2
                                dengo = Form1.segundafeira.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacan2 & " = 'True'  ")

                            Case 3
                                dengo = Form1.tercafeira.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacan2 & " = 'True'  ")

                            Case 4
                                dengo = Form1.quartafeira.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacan2 & " = 'True'  ")

                            Case 5
                                dengo = Form1.quintafeira.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacan2 & " = 'True'  ")

                            Case 6
                                dengo = Form1.sextafeira.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacan2 & " = 'True'  ")

                            Case 7
                                dengo = Form1.sabado.Select(" idfuncionario= '" & txtidfuncionario.Text & "' and hora" & variacan2 & " = 'True'  ")

                        End Select
                    End If
                    cont = dengo.Length
                    Dim hr As Integer
                    ' The suffix is read as a number. The first step whose column has no 'True'
                    ' row is returned; if 21:00 still has one, the search ends with "24:00:00".
                    hr = variacan2
                    If cont = 0 Then
                        Return variacao1
                    End If

                    If hr = 21 Then
                        variacao1 = "24:00:00"

                        Return variacao1
                    End If

                Next j

            End If

        End If

        ' Reached when all 22 steps matched 'True' rows without reaching 21:00.
        variacao1 = "23:00:00"

        Return variacao1

    End Function
    ''' <summary>
    ''' Reads produtos.codigo for the product in the first grid row. An empty code or a missing
    ''' product gives 0; btnfinaliza_Click treats 1 and 2 specially.
    ''' </summary>
    Function verificacodigo() As Integer
        Dim resp As Integer
        var2 = banco.Consulta("select codigo from produtos where idproduto=" & dgdgrade2.Item(4, 0).Value)
        If var2.Rows.Count = 0 Then

        Else

            If var2.Rows(0).Item(0) = "" Then
                resp = 0
            Else
                resp = var2.Rows(0).Item(0)
            End If

        End If

        Return resp



    End Function

    ''' <summary>
    ''' Searches horaagenda for the professional's slots on the chosen date between a start and
    ''' hrtotal, for up to 103 passes. A free requested start sets hrcerta to -1; a start that had
    ''' to move sets hrcerta to 0 and shows the suggested window. The return value is 0 on every
    ''' path, so callers read hrcerta and hrtotal.
    ''' </summary>
    Function consultahoras2(ByVal variacao As String, ByVal horafinal As String) As Integer


        Dim mult, i As Integer
        Dim resp As Integer
        Dim hr As String
        Dim datatableDisponibildades As New DataTable
        Dim datatableDisponibildades2 As New DataTable
        Dim data77 As Date

        data77 = dataescolha.Text
        Dim variacao3, horafinal3 As String

        ' An empty duration is treated as "00:00:00".
        If horafinal = "" Then
            horafinal = "00:00:00"
        End If
        variacao3 = CDate(variacao)
        horafinal3 = CDate(horafinal)


        For mult = 0 To 102
            ' When hrtotal differs from hr, it is first moved back one minute with SOMAHORAS2.
            ' Both branches then run the same range query.
            If hrtotal <> hr Then
                hrtotal = SOMAHORAS2(hrtotal, "00:01:00")

                datatableDisponibildades2 = banco.Consulta("Select hora from horaagenda where hora between " & "'" & variacao & _
                      "'" & "and " & "'" & hrtotal & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                      "and idfuncionario = '" & txtidfuncionario.Text & "'")
            Else
                datatableDisponibildades2 = banco.Consulta("Select hora from horaagenda where hora between " & "'" & variacao & _
                      "'" & "and " & "'" & hrtotal & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                      "and idfuncionario = '" & txtidfuncionario.Text & "'")
            End If


            If datatableDisponibildades2.Rows.Count = 0 Then
                Dim status3 As Boolean
                ' variacao3 is the start's text after a round trip through CDate. This stays true
                ' only while variacao has not been moved by a busy pass.
                status3 = variacao3 = variacao

                If status3 = True Then
                    hrcerta = -1
                    Exit For

                Else
                    hrcerta = 0
                    ' The suggested window ends one minute after the current hrtotal.
                    hrtotal = SOMAHORAS(hrtotal, "00:01:00")
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo sugerido entre às " & variacao & " e " & hrtotal & "")
                    Exit For
                End If

            Else

                hrtotal = SOMAHORAS3(hrtotal, "00:01:00")

                ' Only the row at index Count-1 is used. Its time plus one minute becomes the next
                ' start.
                For i = 0 To datatableDisponibildades2.Rows.Count
                    If i = datatableDisponibildades2.Rows.Count - 1 Then
                        variacao = datatableDisponibildades2.Rows(i).Item(0).ToString
                        variacao = SOMAHORAS(variacao, "00:01:00")


                    End If


                Next i

                ' The next window runs from the moved start for the length of the service.
                hrtotal = SOMAHORAS(variacao, horafinal)

            End If

        Next mult


        Return resp

    End Function

    ''' <summary>
    ''' Walks half-hour windows from 08:00 to 21:59, querying agenda.hora for the professional on
    ''' the chosen date. A busy window moves variacao to the end of the next window, so the
    ''' following block tests that one. The first free window after a move is suggested with hrcerta
    ''' 0. For example, 08:10 in a busy 08:00–08:29 becomes 08:59, and if 08:30 onward is free the
    ''' user is told 08:30.
    ''' </summary>
    Function consultahoras(ByVal variacao As String) As Integer

        Dim resp As Integer
        Dim datatableDisponibildades As New DataTable
        Dim data77 As Date
        Dim status As Boolean

        data77 = dataescolha.Text
        Dim variacao3 As String
        variacao3 = CDate(variacao)


        'PRIMEIRO CASO: A PRIMEIRA HORA DIGITADA CONTEM DENTRO DO INTERVALO DE TEMPO DE 08:00 à 08:29 minutos.
        status = (CDate(variacao) >= CDate("08:00:00") And CDate(variacao) <= CDate("08:29:00"))
        ' In the first window a free result sets hrcerta to 0 and returns at once. Later windows
        ' set -1 when the requested time itself is free.
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("08:00:00") & _
                  "'" & "and " & "'" & CDate("08:29:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")

            If datatableDisponibildades.Rows.Count = 0 Then
                'dentro do intervalo de tempo determinado,não ha nenhum horario agendado
                hrcerta = 0
                Return resp

            Else
                variacao = CDate("08:59:00")

            End If

        End If


        ' The blocks from here follow one pattern. When the requested, unmoved time is in a free
        ' window, hrcerta becomes -1 and the method goes on. The later blocks no longer match that
        ' time, so it ends with 0.
        status = (CDate(variacao) >= CDate("08:30:00") And CDate(variacao) <= CDate("08:59:00"))
        If status = True Then


            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("08:30:00") & _
                  "'" & "and " & "'" & CDate("09:59:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")


            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then
                hrcerta = -1

                status = (variacao <> variacao3)
                If status = True Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo sugerido às 08:30", "Aviso", MessageBoxButtons.OK)
                    hrcerta = 0
                    resp = hrcerta
                    Return resp
                End If

            Else
                ' A busy window pushes variacao to the end of the next half-hour, which the next
                ' block then tests.
                variacao = CDate("09:29:00")
            End If

        End If


        status = (CDate(variacao) >= CDate("09:00:00") And CDate(variacao) <= CDate("09:29:00"))
        If status = True Then


            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("09:00:00") & _
                  "'" & "and " & "'" & CDate("09:29:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")


            status = (datatableDisponibildades.Rows.Count = 0)

            If status = True Then
                hrcerta = -1
                status = (variacao <> variacao3)

                If status = True Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo sugerido às 09:00")
                    hrcerta = 0
                    resp = hrcerta
                    Return resp
                End If

            Else
                variacao = CDate("09:59:00")


            End If


        End If


        status = (CDate(variacao) >= CDate("09:30:00") And CDate(variacao) <= CDate("09:59:00"))
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("09:30:00") & _
                  "'" & "and " & "'" & CDate("09:59:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")

            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then

                hrcerta = -1
                status = (variacao <> variacao3)

                If status = True Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo sugerido às 09:30")
                    resp = hrcerta

                    Return resp
                End If

            Else
                variacao = CDate("10:29:00")

            End If


        End If
        '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
        status = (CDate(variacao) >= CDate("10:00:00") And CDate(variacao) <= CDate("10:29:00"))
        If status = True Then
            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("10:00:00") & _
                    "'" & "and " & "'" & CDate("10:29:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                    "and idfuncionario = '" & txtidfuncionario.Text & "'")
            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then
                hrcerta = -1
                status = (variacao <> variacao3)

                If status = True Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo sugerido às 10:00")
                    hrcerta = 0
                    resp = hrcerta

                    Return resp
                End If

            Else
                variacao = CDate("10:59:00")
            End If


        End If


        status = (CDate(variacao) >= CDate("10:30:00") And CDate(variacao) <= CDate("10:59:00"))
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("10:30:00") & _
                  "'" & "and " & "'" & CDate("10:59:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")
            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then
                hrcerta = -1
                status = (variacao <> variacao3)
                If status = True Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo sugerido às 10:30")
                    hrcerta = 0
                    resp = hrcerta

                    Return resp
                End If
            Else
                variacao = CDate("11:29:00")

            End If
        End If

        ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
        status = (CDate(variacao) >= CDate("11:00:00") And CDate(variacao) <= CDate("11:29:00"))
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("11:00:00") & _
                  "'" & "and " & "'" & CDate("11:29:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")
            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then
                hrcerta = -1
                status = (variacao <> variacao3)
                If status = True Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo sugerido às 11:00")
                    hrcerta = 0
                    resp = hrcerta

                    Return resp
                End If
            Else
                variacao = (CDate("11:59:00"))

            End If
        End If

        'intervalo de tempo: 11:30 to 11:59 e 11:00 to 11:29

        status = (CDate(variacao) >= CDate("11:30:00") And CDate(variacao) <= CDate("11:59:00"))
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("11:30:00") & _
                  "'" & "and " & "'" & CDate("11:59:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")


            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then
                hrcerta = -1
                status = (variacao <> variacao3)
                If status = True Then

                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo sugerido às 11:30")
                    hrcerta = 0
                    resp = hrcerta
                    Return resp
                End If

            Else
                variacao = CDate("12:29:00")
            End If
        End If

        status = (CDate(variacao) >= CDate("12:00:00") And CDate(variacao) <= CDate("12:29:00"))
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("12:00:00") & _
                  "'" & "and " & "'" & CDate("12:29:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")
            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then
                hrcerta = -1
                status = (variacao <> variacao3)
                If status = True Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo sugerido às 12:00")

                    hrcerta = 0
                    resp = hrcerta

                    Return resp
                End If

            Else
                variacao = CDate("12:59:00")

            End If
        End If


        status = (CDate(variacao) >= CDate("12:30:00") And CDate(variacao) <= CDate("12:59:00"))
        If status = True Then
            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("12:30:00") & _
                  "'" & "and " & "'" & CDate("12:59:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")
            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then
                hrcerta = -1
                status = (variacao <> variacao3)
                If status = True Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo sugerido às 12:30")
                    hrcerta = 0
                    resp = hrcerta
                    Return resp
                End If
            Else
                variacao = CDate("13:29:00")
            End If
        End If

        'intervalo de tempo: 13:30 to 13:59 e 13:00 to 13:29

        status = (CDate(variacao) >= CDate("13:00:00") And CDate(variacao) <= CDate("13:29:00"))
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("13:00:00") & _
                  "'" & "and " & "'" & CDate("13:29:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")
            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then
                hrcerta = -1
                status = (variacao <> variacao3)
                If status = True Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo sugerido às 13:00")
                    hrcerta = 0
                    resp = hrcerta

                    Return resp
                End If

            Else
                variacao = CDate("13:59:00")

            End If

        End If

        status = (CDate(variacao) >= CDate("13:30:00") And CDate(variacao) <= CDate("13:59:00"))
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("13:30:00") & _
                  "'" & "and " & "'" & CDate("13:59:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")
            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then
                hrcerta = -1
                status = (variacao <> variacao3)

                If status = True Then

                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo sugerido às 13:30")
                    hrcerta = 0
                    resp = hrcerta

                    Return resp
                End If

            Else
                variacao = CDate("14:29:00")

            End If

        End If

        status = (CDate(variacao) >= CDate("14:00:00") And CDate(variacao) <= CDate("14:29:00"))
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("14:00:00") & _
                  "'" & "and " & "'" & CDate("14:29:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")

            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then
                hrcerta = -1

                status = (variacao <> variacao3)

                If status = True Then
                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo sugerido às 14:00")
                    hrcerta = 0
                    resp = hrcerta

                    Return resp
                End If

            Else
                variacao = (CDate("14:59:00"))

            End If
        End If

        status = (CDate(variacao) >= CDate("14:30:00") And CDate(variacao) <= CDate("14:59:00"))
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("14:30:00") & _
                  "'" & "and " & "'" & CDate("14:59:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")

            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then

                hrcerta = -1


                status = (variacao <> variacao3)

                If status = True Then

                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo sugerido às 14:30")
                    hrcerta = 0
                    resp = hrcerta

                    Return resp
                End If

            Else
                variacao = CDate("15:29:00")
            End If
        End If

        'intervalo de tempo: 15:30 to 15:59 e 15:00 to 15:29

        status = (CDate(variacao) >= CDate("15:00:00") And CDate(variacao) <= CDate("15:29:00"))
        If status = True Then
            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("15:00:00") & _
                  "'" & "and " & "'" & CDate("15:29:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")

            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then
                hrcerta = -1

                status = (variacao <> variacao3)

                If status = True Then

                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo sugerido às 15:00")
                    hrcerta = 0
                    resp = hrcerta

                    Return resp
                End If

            Else
                variacao = (CDate("15:59:00"))

            End If
        End If


        status = (CDate(variacao) >= CDate("15:30:00") And CDate(variacao) <= CDate("15:59:00"))
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("15:30:00") & _
                  "'" & "and " & "'" & CDate("15:59:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")

            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then

                hrcerta = -1


                status = (variacao <> variacao3)

                If status = True Then

                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo sugerido às 15:30")
                    hrcerta = 0
                    resp = hrcerta

                    Return resp
                End If

            Else
                variacao = CDate("16:29:00")
            End If
        End If

        status = (CDate(variacao) >= CDate("16:00:00") And CDate(variacao) <= CDate("16:29:00"))
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("16:00:00") & _
                  "'" & "and " & "'" & CDate("16:29:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")

            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then
                hrcerta = -1

                status = (variacao <> variacao3)

                If status = True Then

                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo sugerido às 16:00:00")
                    hrcerta = 0
                    resp = hrcerta

                    Return resp
                End If

            Else
                variacao = CDate("16:59:00")

            End If
        End If

        status = (CDate(variacao) >= CDate("16:30:00") And CDate(variacao) <= CDate("16:59:00"))
        If status = True Then

            Dim trajeto As String
            ' Same query as the other blocks, built into trajeto before it runs.
            trajeto = "Select hora from agenda where hora between '" & CDate("16:30:00") & _
                  "'" & "and " & "'" & CDate("16:59:00") & "' and data1 = '" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'"
            datatableDisponibildades = banco.Consulta(trajeto)

            status = datatableDisponibildades.Rows.Count = 0

            If status = True Then
                hrcerta = -1
                status = (variacao <> variacao3)

                If status = True Then

                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo às 16:30")
                    hrcerta = 0
                    resp = hrcerta

                    Return resp
                End If

            Else
                variacao = CDate("17:29:00")

            End If
        End If

        status = (CDate(variacao) >= CDate("17:00:00") And CDate(variacao) <= CDate("17:29:00"))
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("17:00:00") & _
                  "'" & "and " & "'" & CDate("17:29:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")

            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then
                hrcerta = -1
                status = (variacao <> variacao3)

                If status = True Then

                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo as 17:00")
                    hrcerta = 0
                    resp = hrcerta

                    Return resp
                End If

            Else
                variacao = (CDate("17:59:00"))

            End If
        End If

        status = (CDate(variacao) >= CDate("17:30:00") And CDate(variacao) <= CDate("17:59:00"))
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("17:30:00") & _
                  "'" & "and " & "'" & CDate("17:59:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")

            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then
                hrcerta = -1

                status = (variacao <> variacao3)

                If status = True Then

                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo as 17:30")
                    hrcerta = 0
                    resp = hrcerta

                    Return resp
                End If

            Else
                variacao = CDate("18:29:00")
            End If
        End If

        'INTERVALO DE TEMPO 18:30 to 18:59 e 18:00 to 18:29
        status = (CDate(variacao) >= CDate("18:00:00") And CDate(variacao) <= CDate("18:29:00"))
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("18:00:00") & _
                  "'" & "and " & "'" & CDate("18:29:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")

            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then
                hrcerta = -1
                status = (variacao <> variacao3)

                If status = True Then

                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo as 18:00")
                    hrcerta = 0
                    resp = hrcerta

                    Return resp
                End If

            Else
                variacao = CDate("18:59:00")
            End If
        End If

        status = (CDate(variacao) >= CDate("18:30:00") And CDate(variacao) <= CDate("18:59:00"))
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("18:30:00") & _
                  "'" & "and " & "'" & CDate("18:50:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")

            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then
                hrcerta = -1
                status = (variacao <> variacao3)

                If status = True Then

                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo as 18:30")
                    hrcerta = 0
                    resp = hrcerta

                    Return resp

                End If

            Else
                variacao = CDate("19:29:00")

            End If
        End If

        '-----------------------------------------------------------------------------------------------------------------------------------------------------------

        'INTERVALO DE TEMPO 19:00 ás 19:29

        status = (CDate(variacao) >= CDate("19:00:00") And CDate(variacao) <= CDate("19:29:00"))
        If status = True Then
            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("19:00:00") & _
                  "'" & "and " & "'" & CDate("19:29:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")
            status = datatableDisponibildades.Rows.Count = 0

            If status = True Then
                hrcerta = -1

                status = (variacao <> variacao3)
                If status = True Then

                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo as 19:00")

                    hrcerta = 0
                    resp = hrcerta

                    Return resp
                End If

            Else
                variacao = CDate("19:59:00")
            End If
        End If

        ' This window's upper bound uses <, so 19:59 itself is not matched here.
        status = (CDate(variacao) >= CDate("19:30:00") And CDate(variacao) < CDate("19:59:00"))
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("19:30:00") & _
                  "'" & "and " & "'" & CDate("19:59:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")

            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then
                hrcerta = -1
                status = (variacao <> variacao3)

                If status = True Then

                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo as 19:30")
                    hrcerta = 0
                    resp = hrcerta

                    Return resp
                End If

            Else
                variacao = CDate("20:29:00")

            End If
        End If

        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------


        'intervalo: 20:00 to 20:29

        status = (CDate(variacao) >= CDate("20:00:00") And CDate(variacao) <= CDate("20:29:00"))
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("20:00:00") & _
                  "'" & "and " & "'" & CDate("20:29:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")

            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then
                hrcerta = -1
                status = (variacao <> variacao3)

                If status = True Then

                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo as 20:00")
                    hrcerta = 0
                    resp = hrcerta

                    Return resp
                End If

            Else
                variacao = CDate("20:29:00")
            End If
        End If


        'intervalo: 20:30 ás 20:59
        status = (CDate(variacao) >= CDate("20:30:00") And CDate(variacao) <= CDate("20:59:00"))
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("20:30:00") & _
                  "'" & "and " & "'" & CDate("20:59:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")

            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then
                hrcerta = -1
                status = (variacao <> variacao3)

                If status = True Then

                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo as 20:30")
                    hrcerta = 0
                    resp = hrcerta

                    Return resp
                End If
                variacao = (CDate("20:59:00"))

            End If
        End If


        ' From 21:00 the tested range reaches 21:39, and a free result sets hrcerta to 0 rather
        ' than -1.
        status = (CDate(variacao) >= CDate("21:00:00") And CDate(variacao) <= CDate("21:39:00"))
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("21:30:00") & _
                  "'" & "and " & "'" & CDate("21:29:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")

            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then
                hrcerta = 0
                status = (variacao <> variacao3)

                If status = True Then

                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo as 21:00")
                    hrcerta = 0
                    resp = hrcerta

                    Return resp

                End If
                variacao = (CDate("21:59:00"))

            End If
        End If

        ' The last window stores the suggestion in resp without returning, so control falls
        ' through to the final Return.
        status = (CDate(variacao) >= CDate("21:30:00") And CDate(variacao) <= CDate("21:59:00"))
        If status = True Then

            datatableDisponibildades = banco.Consulta("Select hora from agenda where hora between " & "'" & CDate("21:30:00") & _
                  "'" & "and " & "'" & CDate("21:59:00") & "' and data1 = " & "'" & Format(data77, "yyyyMMdd") & "'" & _
                  "and idfuncionario = '" & txtidfuncionario.Text & "'")

            status = datatableDisponibildades.Rows.Count = 0
            If status = True Then

                hrcerta = -1
                status = (variacao <> variacao3)

                If status = True Then

                    MessageBox.Show("Existe um agendamento marcado no intervalo de tempo.Horário sugerido mais próximo as 21:30")
                    hrcerta = 0
                    resp = hrcerta

                Else


                End If
            Else


            End If

            '--------------------------------------------------------------------------------------------------------------------------------------------------
        Else

        End If


        ' At this point resp still holds 0.
        Return resp

    End Function
    ''' <summary>
    ''' Adds two times part by part. Hours, minutes and seconds are cut by position from each
    ''' value's text and summed, then added with DateAdd onto midnight so overflow carries.
    ''' "14:55:00" plus "00:10:00" gives 65 minutes, returned as 15:05:00. The text must read
    ''' "HH:mm:ss" for the positions to line up.
    ''' </summary>
    Function SOMAHORAS(ByVal HORA1 As Date, ByVal HORA2 As Date) As Date
        Dim auxhora As String = "00:00:00"
        Dim auxhora2 As String = "00:00:00"
        Dim uh, nh, sh, horadouble, minutodouble, segundoouble, uh22, nh22, sh22 As Integer
        '' SOMAR PRIMEIRO AS HORAS ENTRE SI
        uh = Mid(HORA1, 1, 2) ' CAPTURA OS DOIS PRIMEROS CARACTERES
        uh22 = Mid(HORA2, 1, 2)
        horadouble = Val(uh) + Val(uh22)
        nh = Mid(HORA1, 4, 2) ' CAPTURA OS DOIS MEIO CARACTERES
        nh22 = Mid(HORA2, 4, 2)
        minutodouble = Val(nh) + Val(nh22)

        sh = Mid(HORA1, 7, 2) ' CAPTURA OS DOIS ÚLTIMOS CARACTERES
        sh22 = Mid(HORA2, 7, 2)
        segundoouble = Val(sh) + Val(sh22)

        auxhora2 = DateAdd("h", horadouble, auxhora)
        auxhora = auxhora2

        auxhora2 = DateAdd("n", minutodouble, auxhora)
        auxhora = auxhora2


        auxhora2 = DateAdd("s", segundoouble, auxhora)
        auxhora = auxhora2

        Return CDate(auxhora)
    End Function
    ''' <summary>
    ''' Subtracts part by part the same way, and negative parts borrow through DateAdd: "14:05:00"
    ''' minus "00:10:00" gives 14 hours and -5 minutes, returned as 13:55:00.
    ''' </summary>
    Function SOMAHORAS2(ByVal HORA1 As Date, ByVal HORA2 As Date) As Date
        Dim auxhora As String = "00:00:00"
        Dim auxhora2 As String = "00:00:00"
        Dim uh, nh, sh, horadouble, minutodouble, segundoouble, uh22, nh22, sh22 As Integer
        uh = Mid(HORA1, 1, 2) ' CAPTURA OS DOIS PRIMEROS CARACTERES
        uh22 = Mid(HORA2, 1, 2)
        horadouble = Val(uh) - Val(uh22)
        nh = Mid(HORA1, 4, 2) ' CAPTURA OS DOIS MEIO CARACTERES
        nh22 = Mid(HORA2, 4, 2)
        minutodouble = Val(nh) - Val(nh22)

        sh = Mid(HORA1, 7, 2) ' CAPTURA OS DOIS ÚLTIMOS CARACTERES
        sh22 = Mid(HORA2, 7, 2)
        segundoouble = Val(sh) - Val(sh22)



        auxhora2 = DateAdd("h", horadouble, auxhora)
        auxhora = auxhora2

        auxhora2 = DateAdd("n", minutodouble, auxhora)
        auxhora = auxhora2


        auxhora2 = DateAdd("s", segundoouble, auxhora)
        auxhora = auxhora2


        Return CDate(auxhora)
    End Function

    ''' <summary>
    ''' Same arithmetic as SOMAHORAS: each part is summed and any overflow carries through DateAdd.
    ''' </summary>
    Function SOMAHORAS3(ByVal HORA1 As Date, ByVal HORA2 As Date) As Date

        Dim auxhora As String = "00:00:00"
        Dim auxhora2 As String = "00:00:00"
        Dim uh, nh, sh, horadouble, minutodouble, segundoouble, uh22, nh22, sh22 As Integer
        '' SOMAR PRIMEIRO AS HORAS ENTRE SI
        uh = Mid(HORA1, 1, 2) ' CAPTURA OS DOIS PRIMEROS CARACTERES
        uh22 = Mid(HORA2, 1, 2)
        horadouble = Val(uh) + Val(uh22)
        nh = Mid(HORA1, 4, 2) ' CAPTURA OS DOIS MEIO CARACTERES
        nh22 = Mid(HORA2, 4, 2)
        minutodouble = Val(nh) + Val(nh22)

        sh = Mid(HORA1, 7, 2) ' CAPTURA OS DOIS ÚLTIMOS CARACTERES
        sh22 = Mid(HORA2, 7, 2)
        segundoouble = Val(sh) + Val(sh22)




        auxhora2 = DateAdd("h", horadouble, auxhora)
        auxhora = auxhora2

        auxhora2 = DateAdd("n", minutodouble, auxhora)
        auxhora = auxhora2


        auxhora2 = DateAdd("s", segundoouble, auxhora)
        auxhora = auxhora2

        Return CDate(auxhora)
    End Function
    ''' <summary>
    ''' Converts a duration into tens of minutes: hours times 60 plus minutes, divided by 10, with
    ''' seconds ignored. The Double result is rounded to Integer by banker's rounding, so 45 minutes
    ''' gives 4 and 55 gives 6.
    ''' </summary>
    Function dividehoras(ByVal HORA1 As Date) As Integer
        Dim auxhora As String = "00:00:00"
        Dim auxhora2 As String = "00:00:00"
        Dim uh, minutoshora, nh, somad As Integer

        uh = Mid(HORA1, 1, 2) ' CAPTURA OS DOIS PRIMEROS CARACTERES
        minutoshora = Val(uh) * 60

        nh = Mid(HORA1, 4, 2) ' CAPTURA OS DOIS MEIO CARACTERES
        somad = Val(nh) + minutoshora
        somad = somad / 10

        Return somad
    End Function

    Private Sub remarcahorario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        datainvertida = Format(dataescolha.Value, "yyyy-MM-dd")
    End Sub


    Private Sub hora_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hora.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Shows the professional picker and sets its origem2 to "remarcacao".
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Frmpro.Show()
        Frmpro.origem2 = "remarcacao"

    End Sub
    ''' <summary>
    ''' Switches the reschedule to another professional. It sets mudapro, shows the name and puts
    ''' the id in both outropro and txtidfuncionario. The weekday check, the availability lookups
    ''' and the slot inserts then all use the new id.
    ''' </summary>
    Public Function verificaegrava(ByVal idprofi, ByVal nomepro)
        mudapro = True
        txtnomefuncionario.Text = nomepro
        outropro.Text = idprofi
        txtidfuncionario.Text = idprofi
    End Function

    ''' <summary>
    ''' Keeps diasemana in step with the picker. VerificaHoraDisponivel depends on it, and until
    ''' this handler runs it stays 0, which matches none of that method's Case branches.
    ''' </summary>
    Private Sub dataescolha_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dataescolha.ValueChanged

        diasemana = Weekday(dataescolha.Value)
        Dim sigla As String

        Select Case diasemana
            Case 1
                sigla = "domingo"

            Case 2
                sigla = "segundafeira"
            Case 3
                sigla = "tercafeira"
            Case 4
                sigla = "quartafeira"
            Case 5
                sigla = "quntafeira"
            Case 6
                sigla = "sextafeira"
            Case 7
                sigla = "sabado"


        End Select

    End Sub
End Class
