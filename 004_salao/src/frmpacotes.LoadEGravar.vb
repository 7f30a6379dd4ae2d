' Lists clients' package purchases in gradepacote according to the filter held in tpconsulta, and
' supports scheduling package sessions for them. Loading the form sets a default booking hour and
' minute, runs one of three package queries and passes the result to esconder, which hides the id
' columns; the three radio handlers set tpconsulta and rerun the load. Candidate times that
' print_porra collects in lista11 are checked one by one in reconsulta against the professional's
' existing bookings, and each becomes a Livre or Ocupado row in listafinal. gravar_itens writes
' the order line for a booked session and claims the client's next open package session, while
' gravar_agendamento hands the booking to marcacao to save. Shared form state such as tpconsulta,
' hoje, var, sessao, horafinal and precograva carries values between these steps.
Imports MySql.Data.MySqlClient
Partial Public Class frmpacotes
    Inherits System.Windows.Forms.Form

    Dim segunda As Object
    Dim terca As Object
    Dim quarta As Object
    Dim quinta As Object
    Dim sexta As Object
    Dim sabado As Object
    Dim domingo As Object

    ''' <summary>
    ''' Runs on form load and again from each radio handler whenever the filter changes, so every
    ''' call resets the hidden controls, the default time and the package grid.
    ''' </summary>
    Public Sub frmpacotes_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Label10.Visible = False
        Label4.Visible = False
        Panel1.Visible = False
        Panel2.Visible = False
        Label5.Visible = False

        ' The current hour is formatted as two digits and clamped to the 08 to 21 window, compared
        ' as a number; for example, at 06:15 horateste becomes "08" and at 23:40 it becomes "21".
        horateste = Format(Date.Now.Hour, "00")
        If horateste < 8 Then
            horateste = "08"
        ElseIf horateste > 21 Then
            horateste = "21"
        End If

        datainvertida = Format(dataescolha.Value, "yyyy-MM-dd")
        hora.Text = horateste

        mini = Date.Now.Minute

        ' At the window edges the minute is forced to "00", and this includes clamped hours.
        ' Otherwise minutes 0 to 4 give "00" and larger minutes round up to the next ten: 14:03
        ' gives 00, 14:07 gives 10 and 14:15 gives 20.
        If horateste >= 21 Or horateste <= 8 Then
            minuto.Text = "00"
        Else
            If mini >= 0 And mini < 5 Then
                minuto.Text = "00"
            ElseIf mini > 4 And mini < 11 Then
                minuto.Text = "10"
            ElseIf mini > 10 And mini < 21 Then
                minuto.Text = "20"
            ElseIf mini > 20 And mini < 31 Then
                minuto.Text = "30"
            ElseIf mini > 30 And mini < 41 Then
                minuto.Text = "40"
            Else
                ' Minutes 41 to 59 roll over to the next hour. The text "14" plus 1 is added as a
                ' number, so hora shows 15 and the minute shows "00"; at 20:50 this gives 21:00.
                hora.Text = hora.Text + 1
                minuto.Text = "00"
            End If
        End If

        ' hoje holds the chosen date as a short date string, which print_porra later writes into
        ' lista11. Weekday with Sunday as the first day returns 1 for Sunday through 7 for
        ' Saturday, the numbering that retnomedia and fechacombo expect.
        hoje = dataescolha.Value.ToShortDateString
        Dim dia_semana
        dia_semana = Weekday(hoje, FirstDayOfWeek.Sunday)

        dia_semana = retnomedia(dia_semana)
        painel.Visible = False

        ' Each of the three queries lists paid package products (finalizado 'S', pacote 'true')
        ' and groups them by agenda.idagenda, so each booking appears once. The "normal" filter
        ' keeps only bookings that still have a session with sessao_realizada 'False'.
        If tpconsulta = "normal" Then 'Executa a consulta dos maltos 
            var = banco.Consulta("select distinct clientes.nome as Nome,produtos.nome as Pacote,agenda.data1  as Data, agenda.idagenda,clientes.id  from(clientes, itens_pedidos)inner join produtos on itens_pedidos.idproduto=produtos.idproduto inner join agenda on agenda.idagenda=itens_pedidos.idagenda inner join sessoes on sessoes.id_agenda=agenda.idagenda where itens_pedidos.idproduto = produtos.idproduto and produtos.pacote='true' and itens_pedidos.idagenda=agenda.idagenda and itens_pedidos.finalizado='S' and agenda.idcliente= clientes.id and sessoes.sessao_realizada='False' group by agenda.idagenda order by nome")

        ElseIf tpconsulta = "ativo" Then 'Em Aberto'

            ' "ativo" applies no session-state filter, so it lists every such booking that has at
            ' least one session row.
            var = banco.Consulta("select distinct clientes.nome as Nome,produtos.nome as Pacote,agenda.data1  as Data, agenda.idagenda ,clientes.id from  (clientes,itens_pedidos) inner join produtos on itens_pedidos.idproduto=produtos.idproduto inner join agenda on agenda.idagenda=itens_pedidos.idagenda inner join sessoes on agenda.idagenda=sessoes.id_agenda where  itens_pedidos.idproduto=produtos.idproduto and produtos.pacote='true' and itens_pedidos.idagenda=agenda.idagenda and itens_pedidos.finalizado='S' and agenda.idcliente= clientes.id  group by agenda.idagenda order by nome")
        Else
            ' Any other tpconsulta value falls here; RadioButton2 sets "encerrado". This query
            ' keeps only bookings that have a session with sessoes.finalizado 'True'.
            var = banco.Consulta("select distinct clientes.nome as Nome,produtos.nome as Pacote,agenda.data1  as Data, agenda.idagenda ,clientes.id from  (clientes,itens_pedidos) inner join produtos on itens_pedidos.idproduto=produtos.idproduto inner join agenda on agenda.idagenda=itens_pedidos.idagenda inner join sessoes on agenda.idagenda=sessoes.id_agenda where  itens_pedidos.idproduto=produtos.idproduto and produtos.pacote='true' and itens_pedidos.idagenda=agenda.idagenda and itens_pedidos.finalizado='S' and agenda.idcliente= clientes.id and sessoes.finalizado='True'   group by agenda.idagenda order by nome") 'Encerradas'
        End If
        ' The select's column order (Nome, Pacote, Data, idagenda, id) matters: esconder hides
        ' indexes 3 and 4 and renames indexes 0 to 2.
        gradepacote.DataSource = var
        esconder()

    End Sub

    ''' <summary>
    ''' While inicio is True, the first CheckedChanged only resets the flag and skips the reload.
    ''' Later events clear the gradesessoes columns before reloading.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged_1(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged

        tpconsulta = "normal"
        If inicio = True Then
            inicio = False
            Exit Sub
        End If
        If gradesessoes.Rows.Count <> 0 Then
            gradesessoes.Columns.Clear()
        End If
        frmpacotes_Load(sender, e)

    End Sub


    ''' <summary>
    ''' CheckedChanged fires on uncheck as well as on check. Switching options therefore runs the
    ''' handler of the old button and of the new one, and each sets tpconsulta and reloads.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged_1(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        'em aberto
        tpconsulta = "ativo"

        frmpacotes_Load(sender, e)

        ' The session grid is cleared only after the reload, and any error raised while clearing
        ' it is ignored.
        Try
            If gradesessoes.Rows.Count <> 0 Then
                gradesessoes.DataSource = Nothing
            End If
        Catch
        End Try

    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        'ENCERRADOS
        tpconsulta = "encerrado"
        frmpacotes_Load(sender, e)

    End Sub

    ''' <summary>
    ''' Colors the Data cells azure and the Pacote cells ivory while leaving the values unchanged; a
    ''' DBNull value leaves the cell in its default style.
    ''' </summary>
    Private Sub gridmarcados_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles gridmarcados.CellFormatting

        If gridmarcados.Columns(e.ColumnIndex).Name = "Data" Then

            If Not e Is Nothing Then

                If Not e.Value Is Nothing Then
                    Try

                        If IsDBNull(e.Value) Then
                            Exit Sub
                        End If


                        e.Value = e.Value
                        e.CellStyle.BackColor = Color.Azure
                        e.CellStyle.ForeColor = Color.DarkBlue


                    Catch ex As FormatException

                        MsgBox("Valor invalido.", CInt(e.Value.ToString()))
                    End Try


                End If
            End If

        End If


        If gridmarcados.Columns(e.ColumnIndex).Name = "Pacote" Then


            If Not e Is Nothing Then

                If Not e.Value Is Nothing Then
                    Try
                        If IsDBNull(e.Value) Then
                            Exit Sub
                        End If

                        e.Value = e.Value
                        e.CellStyle.BackColor = Color.Ivory
                        e.CellStyle.ForeColor = Color.DarkBlue


                    Catch ex As FormatException

                        MsgBox("Valor invalido.", CInt(e.Value.ToString()))
                    End Try


                End If
            End If

        End If

    End Sub

    Private Sub esconder()

        ' Column changes happen only when the query returned rows; with an empty result this
        ' method changes nothing.
        If gradepacote.Rows.Count <> 0 Then
            gradepacote.Columns(3).Visible = False
            gradepacote.Columns(4).Visible = False
            gradepacote.Columns(0).HeaderText = "Nome Cliente"
            gradepacote.Columns(1).HeaderText = "Pacote"
            gradepacote.Columns(2).HeaderText = "Data do Compra"
        Else
        End If

    End Sub


    ''' <summary>
    ''' Checks the weekday box that matches a Weekday number (1 is Sunday, 7 is Saturday). Numbers
    ''' outside 1 to 7 change nothing, and this method never unchecks a box.
    ''' </summary>
    Private Function fechacombo(diasemana)
        If diasemana = 2 Then
            seg.Checked = True
        ElseIf diasemana = 3 Then
            ter.Checked = True
        ElseIf diasemana = 4 Then
            qua.Checked = True
        ElseIf diasemana = 5 Then
            qui.Checked = True
        ElseIf diasemana = 6 Then
            sex.Checked = True
        ElseIf diasemana = 7 Then
            sab.Checked = True
        ElseIf diasemana = 1 Then
            dom.Checked = True
        Else
        End If
    End Function

    ''' <summary>
    ''' Maps the same 1 to 7 numbering to an uppercase accented day name, which it stores in the
    ''' shared diaescrito and also returns; any other value gives "NENHUM".
    ''' </summary>
    Private Function retnomedia(diasemana)

        If diasemana = 2 Then

            diaescrito = "SEGUNDA"

        ElseIf diasemana = 3 Then


            diaescrito = "TERÇA"

        ElseIf diasemana = 4 Then


            diaescrito = "QUARTA"

        ElseIf diasemana = 5 Then


            diaescrito = "QUINTA"

        ElseIf diasemana = 6 Then



            diaescrito = "SEXTA"

        ElseIf diasemana = 7 Then


            diaescrito = "SÁBADO"

        ElseIf diasemana = 1 Then


            diaescrito = "DOMINGO"

        Else
            diaescrito = "NENHUM"

        End If

        Return diaescrito
    End Function

    ''' <summary>
    ''' Fills cbopro with "Selecione" as entry 0, followed by the professionals whose ferias is 'N',
    ''' in name order. The box is enabled only when at least one professional is found, and its text
    ''' ends as "Selecione" in both cases.
    ''' </summary>
    Public Sub carrega_combo()
        Dim linha As DataRow
        Dim item As Integer
        cbopro.Items.Clear()

        Dim sql As String = "select nome from profissional where ferias='N' order by nome"

        var = banco.Consulta(sql)
        cbopro.Items.Add("Selecione")

        If var.Rows.Count <> 0 Then

            For item = 0 To var.Rows.Count - 1
                linha = var.Rows(item)
                cbopro.Items.Add(linha("nome"))
            Next
            cbopro.Enabled = True
        Else
            Try
                cbopro.Text = cbopro.Items(0).ToString
            Catch

            End Try

        End If
        cbopro.Text = "Selecione"

    End Sub

    ''' <summary>
    ''' Formats the session grid. sessao is a shared field, and it is overwritten by whichever
    ''' sessao_realizada or Check cell was formatted last.
    ''' </summary>
    Private Sub gradesessoes_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles gradesessoes.CellFormatting

        If gradesessoes.Columns(e.ColumnIndex).Name = "sessao_realizada" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        If IsDBNull(e.Value) Then
                            Exit Sub
                        End If
                        ' Any value other than the text "True" is shown as Pendente. This also
                        ' sets sessao.
                        If e.Value = "True" Then
                            sessao = True
                            e.Value = "Sessão Realizada"
                            e.FormattingApplied = True
                            e.CellStyle.BackColor = Color.Red
                            e.CellStyle.ForeColor = Color.White

                        Else
                            e.Value = "Pendente"
                            sessao = False
                        End If
                    Catch ex As FormatException
                        MsgBox("Valor invalido.", CInt(e.Value.ToString()))
                    End Try
                End If
            End If
        End If
        ' An empty datasessao keeps its blank text but is painted red, which marks a session that
        ' has no date.
        If gradesessoes.Columns(e.ColumnIndex).Name = "datasessao" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        If IsDBNull(e.Value) Then
                            Exit Sub
                        End If
                        If e.Value <> "" Then
                            e.Value = e.Value
                            e.FormattingApplied = True
                        Else
                            e.CellStyle.BackColor = Color.Red
                            e.CellStyle.ForeColor = Color.White

                        End If
                    Catch ex As FormatException
                        MsgBox("Valor invalido.", CInt(e.Value.ToString()))
                    End Try
                End If
            End If
        End If

        ' Non-empty idagenda values are kept as they are and flagged as formatted, so the grid
        ' applies no further conversion.
        If gradesessoes.Columns(e.ColumnIndex).Name = "idagenda" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        If IsDBNull(e.Value) Then
                            Exit Sub
                        End If
                        If e.Value <> "" Then
                            e.Value = e.Value
                            e.FormattingApplied = True
                        Else

                        End If
                    Catch ex As FormatException
                        MsgBox("Valor invalido.", CInt(e.Value.ToString()))
                    End Try
                End If
            End If
        End If



        ' The Check cell shows the sessao_realizada value of its own row.
        If gradesessoes.Columns(e.ColumnIndex).Name = "Check" Then

            Try

                ' Convert.ToString turns DBNull into an empty string, so a null sessao_realizada
                ' leaves the box unchecked.
                sessao = Convert.ToString(gradesessoes.Rows(e.RowIndex).Cells("sessao_realizada").Value) = "True"

                If sessao Then

                    e.Value = True
                    e.FormattingApplied = True
                    e.CellStyle.BackColor = Color.Red


                Else

                    e.Value = False

                    e.FormattingApplied = True


                End If


            Catch ex As FormatException

                MsgBox("Valor invalido.", CInt(e.Value.ToString()))
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Appends one candidate slot to lista11, taking the weekday number in diasemana, hoje from the
    ''' load and the time in hora and minuto. The day name here is lowercase and unaccented, unlike
    ''' the one retnomedia gives. If diasemana is outside 1 to 7, diaescrito keeps its previous
    ''' value.
    ''' </summary>
    Private Sub print_porra()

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
        ' The three slots of arr2 fill lista11's columns Dia, Data and Hora.
        arr2(0) = diaescrito
        arr2(1) = hoje
        arr2(2) = hora.Text + ":" + minuto.Text
        itm2 = New ListViewItem(arr2)
        lista11.Items.Add(itm2)
    End Sub


    Private Sub reconsulta()

        ' Clear removes the columns as well as the items, so the four columns are added again on
        ' every call before the slots are re-evaluated.
        listafinal.Clear()
        listafinal.View = View.Details
        listafinal.GridLines = True
        listafinal.FullRowSelect = True
        listafinal.Columns.Add("Dia", 100)
        listafinal.Columns.Add("Data", 100)
        listafinal.Columns.Add("Hora", 100)
        listafinal.Columns.Add("Situação", 120)

        ' The duration and price of the selected product go into horafinal and precograva. If
        ' idservice matches no product, both keep the values from the previous call.
        dt2 = banco.Consulta("select duracao,preco from produtos where idproduto = '" + MySqlHelper.EscapeString(idservice.Text) + "'")
        If dt2.Rows.Count <> 0 Then
            horafinal = dt2.Rows(0)(0).ToString
            precograva = dt2.Rows(0)(1).ToString
        Else
        End If

        Dim data As Date
        Dim hora
        ' Each lista11 row carries the date text in subitem 1 and the "HH:mm" time in subitem 2,
        ' as print_porra writes them. The date text is converted to a Date using the current
        ' culture.
        For i = 0 To lista11.Items.Count - 1
            data = lista11.Items(i).SubItems(1).Text
            hora = lista11.Items(i).SubItems(2).Text
            variacao = CDate(hora)
            variacao = CDate(hora)


            ' Verifica se tem horario vago ou ocupado para sessao determinada
            Dim retorno = consultahoras2(variacao, horafinal, data)

            If retorno = 0 Then

            End If


            ' The slot is checked further only when the professional has unfinished orders
            ' (itens_pedidos.finalizado 'N') on that date. With none, the slot goes straight to
            ' Livre, whatever consultahoras2 returned.
            sql = " select * from horaagenda,itens_pedidos where idfuncionario='" + MySqlHelper.EscapeString(idprof.Text) + "' and data1= '" + Format(data, "yyyyMMdd") + "' and itens_pedidos.finalizado='N' and horaagenda.idagenda=itens_pedidos.idagenda group by hora order by hora"
            var = banco.Consulta(sql)
            If var.Rows.Count <> 0 Then
                ' The loop body runs once at most because it ends in Exit For, and the count query
                ' it runs does not depend on j.
                For j = 0 To var.Rows.Count - 1

                    'Verificar antes de ocupar o horario na grade se agenda e 
                    'a quantidade de sessoes de Determinado funcionário do pacote

                    sql2 = "select count(idhora) from horaagenda where idfuncionario= '" + MySqlHelper.EscapeString(idprof.Text) + "'" +
                              "and data1= '" + Format(data, "yyyyMMdd") + "' and hora= '" & MySqlHelper.EscapeString(CStr(hora)) & "'"

                    var2 = banco.Consulta(sql2)

                    ' A slot is Ocupado when the bookings at that exact hour reach numerodef; for
                    ' example, numerodef 2 with 2 existing rows. Below that number, a zero from
                    ' consultahoras2 still marks the slot Ocupado, and any other result marks it
                    ' Livre.
                    If var2.Rows(0)(0) >= numerodef.Text Then
                        arr3(0) = (retnomedia(Weekday(data, FirstDayOfWeek.Sunday)))
                        arr3(1) = data
                        arr3(2) = hora
                        arr3(3) = "Ocupado"
                        itm3 = New ListViewItem(arr3)
                        listafinal.Items.Add(itm3)
                        itm3.BackColor = Color.Red
                        itm3.ForeColor = Color.White

                    Else
                        If retorno = 0 Then

                            arr3(0) = (retnomedia(Weekday(data, FirstDayOfWeek.Sunday)))
                            arr3(1) = data
                            arr3(2) = hora
                            arr3(3) = "Ocupado"
                            itm3 = New ListViewItem(arr3)
                            listafinal.Items.Add(itm3)
                            itm3.BackColor = Color.Red
                            itm3.ForeColor = Color.White
                        Else
                            arr3(0) = (retnomedia(Weekday(data, FirstDayOfWeek.Sunday)))
                            arr3(1) = data
                            arr3(2) = hora
                            arr3(3) = "Livre"
                            itm3 = New ListViewItem(arr3)
                            listafinal.Items.Add(itm3)
                            itm3.BackColor = Color.Ivory
                            itm3.ForeColor = Color.Black
                        End If
                    End If

                    Exit For
                Next
            Else

                arr3(0) = (retnomedia(Weekday(data, FirstDayOfWeek.Sunday)))
                arr3(1) = data
                arr3(2) = hora
                arr3(3) = "Livre"
                itm3 = New ListViewItem(arr3)
                listafinal.Items.Add(itm3)
                itm3.BackColor = Color.Ivory
                itm3.ForeColor = Color.Black
            End If


        Next

    End Sub


    ''' <summary>
    ''' Writes one itens_pedidos line of type "M" for the booked session at full price: preco and
    ''' subtotal are both precograva and the quantity is 1. The line is linked to the package
    ''' booking by storing idagenda.Text in idagendasessao.
    ''' </summary>
    Private Sub gravar_itens(numeroagendamento, precograva) 'NOVO ADD SESSAO AGENDA

        Dim iprod As Integer
        Dim psessao As Single
        Dim tipoitem As String
        Dim subtotal As Single
        Dim quantidade As Integer
        Dim idagendar As Integer

        iprod = idservice.Text
        tipoitem = "M"
        psessao = precograva 'inserir sem desconto
        quantidade = "1"
        subtotal = precograva
        idagendar = numeroagendamento

        ' Replace turns a comma decimal separator into a dot so that MySQL reads the number. For
        ' example, a Single 45.5 rendered as "45,5" under a comma culture is sent as '45.5'.
        sqlstring = "insert into itens_pedidos (idagenda,   idproduto,  preco,      quantidade, tipo,    subtotal,    idagendasessao    ) " +
                     "values ('" & idagendar & "','" & iprod & "','" & Replace(psessao, ",", ".") & "','" +
                                CStr(quantidade) & "','" & tipoitem & "','" & Replace(psessao, ",", ".") & "','" + MySqlHelper.EscapeString(idagenda.Text) + "')"


        executarcomando(sqlstring)

        ' For session products, the method claims the client's lowest-numbered session that is not
        ' done, not yet ordered and not tied to a booking. That session gets the new booking id
        ' and ordenada 'True', so the next call picks the following session.
        sqlstring = "select * from produtos where sessao = 'True' and idproduto = '" & iprod & "'"
        var = banco.Consulta(sqlstring)
        Dim marcidsessao
        If var.Rows.Count > 0 Then
            sqlstring = "select min(id_sessao) from sessoes where sessao_realizada = 'False' and id_sessao_produto = '" &
                    iprod & "' and id_cliente = '" + MySqlHelper.EscapeString(idcliente.Text) + "' and ordenada='False' and id_agenda_sessao is " +
                  "  NULL "
            var = banco.Consulta(sqlstring)
            ' If no session matches, MIN yields NULL and ToString turns it into an empty string,
            ' which then goes into the update's where clause.
            marcidsessao = var.Rows(0)(0).ToString
            sqlstring = " update sessoes set id_agenda_sessao     = '" & idagendar & "'" _
                             & ",ordenada     = 'True'" _
                            & " where id_sessao   = '" & marcidsessao & "'"
            banco.EXECUTAR_COMANDO(sqlstring)

        End If

    End Sub


    ''' <summary>
    ''' Copies the client, professional, service, the given hora and data, and the handler name from
    ''' Form1 onto marcacao with SMS sending on. It then calls marcacao.gravar_agendamento to
    ''' persist the booking.
    ''' </summary>
    Private Sub gravar_agendamento(hora, data)
        Dim linhas As Integer
        linhas = listafinal.Items.Count - 1
        marcacao.M_idcliente = idcliente.Text
        marcacao.M_idfuncionario = idprof.Text
        marcacao.M_nome = txtcli.Text
        marcacao.M_hora = hora
        marcacao.M_data1 = data
        marcacao.M_nomefunc = cbopro.Text
        marcacao.M_nomeservico = txtsessao.Text
        marcacao.M_sms_envio = True
        marcacao.M_nomemanipulador = Form1.nomemanipulador
        marcacao.gravar_agendamento()

    End Sub

End Class
