Imports MySql.Data.MySqlClient
Imports Zen.Barcode
Imports System.Data.Odbc
Imports System.Drawing.Font
Imports System.Drawing.Drawing2D

Partial Public Class frmpacotes
    Inherits System.Windows.Forms.Form

    'CONFIRMA AGENDA
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        'Grava as Marções
        'verifica o total de itens da lista para verificar se exise agendamento
        Dim numero_reg_lista
        ' The number of rows in listafinal decides everything below. An empty list stops here,
        ' before the permission query runs.
        numero_reg_lista = listafinal.Items.Count
        If numero_reg_lista = 0 Then 'não existe registros
            MessageBox.Show("Não existem agendamentos a serem gravados", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'sempre maior lista 300 de sessoes 300
        'predio  310 de sessoes 300
        If numero_reg_lista < CInt(agendadamanual.Text) Then 'maior que o número de registros adquiridos
            ' agendadamanual holds the number of pending sessions. The list must have at least
            ' that many rows: with 6 pending sessions, a list of 5 is refused and a list of 6 or 7
            ' passes. CInt needs the text to be numeric.
            MessageBox.Show("Não pode ser gravados número menor de dias do que sessões pendentes", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Column 3 of each row holds the slot status. One row marked "Ocupado" blocks the whole
        ' save, so nothing is written partially.
        For i = 0 To listafinal.Items.Count - 1
            If listafinal.Items.Item(i).SubItems(3).Text = "Ocupado" Then
                MessageBox.Show("O horário selecionado não pode ser agendado pois esta ocupado", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Next
        ' autorizacao2 is read from the agendamento column of the logged-in user, Form1.idlog.
        ' Only the value 1 lets the flow continue.
        Dim autorizacao2 As Integer
        'verifica permissao para execução da função
        Try
            Try
                ' The shared var table is emptied before it is reused. A failure here, such as var
                ' still being Nothing, is ignored so the query below can still replace it.
                var.Clear()
            Catch
            End Try
            var = banco.Consulta("Select agendamento from usuario where id = '" & Form1.idlog & "'")
            ' If no user row comes back, Rows(0) throws. The outer Catch then shows the same
            ' message as a denied user, so a missing user and an unauthorized user look the same
            ' on screen.
            autorizacao2 = var.Rows(0).Item(0)
            If autorizacao2 = 1 Then
            Else
                MessageBox.Show("O usuário não tem permissão para acessar Agendamentos", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Catch
            MessageBox.Show("O usuário não tem permissão para acessar Agendamentos", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        'ativa mensagem com tempo de atraso para o cancelamento
        Panel1.Visible = True
        ' Nothing is saved at this point. The panel only offers Button2 (confirm) and Button4
        ' (cancel). Label4 stays hidden until Button2 starts the countdown that ends in
        ' tempodegravar.
        Label2.Visible = True
        Label4.Visible = False
        Label1.Visible = True
        Label3.Visible = True
        txtpendente2.Visible = True
        Button4.Visible = True
        Button2.Visible = True

    End Sub

    ''' <summary>
    ''' Resets the scheduling inputs to their starting state without touching the database.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        lista11.Clear()
        lista1.Clear()
        cbopro.Text = "Selecione"
        ' If the value actually changes, this raises vzssemana_ValueChanged_1, which also clears
        ' listafinal and resizes dinamica.
        vzssemana.Value = 1
        painel.Visible = False
        ' Unchecking a box that is checked runs its CheckedChanged handler. That handler rolls
        ' back numero and unchecks every other day, so these lines mostly act on the first box
        ' that was still checked.
        seg.Checked = False
        ter.Checked = False
        qua.Checked = False
        qui.Checked = False
        sex.Checked = False
        sab.Checked = False
        dom.Checked = False
        idprof.Text = ""
        numerodef.Text = ""
        idagenda.Text = ""
    End Sub

    ''' <summary>
    ''' vzssemana sets how many weekdays per week can be chosen. Changing it throws away the built
    ''' lists and every day choice.
    ''' </summary>
    Private Sub vzssemana_ValueChanged_1(sender As Object, e As EventArgs) Handles vzssemana.ValueChanged
        lista11.Clear()
        listafinal.Clear()
        ' The day flags are set to False before the boxes are unchecked. A False flag makes each
        ' day handler take its rollback branch, so numero is decremented and the dinamica slots
        ' are cleared for days that were selected.
        segunda = False
        terca = False
        quarta = False
        quinta = False
        sexta = False
        sabado = False
        domingo = False
        seg.Checked = False
        ter.Checked = False
        qua.Checked = False
        qui.Checked = False
        sex.Checked = False
        sab.Checked = False
        dom.Checked = False
        Dim valor As Integer
        ' ReDim takes an upper bound, not a count. For 3 sessions per week, valor is 2 and
        ' dinamica gets slots 0 to 2. Preserve keeps the codes already stored within the new
        ' bound.
        valor = vzssemana.Value - 1
        ReDim Preserve dinamica(valor)
    End Sub

    ''' <summary>
    ''' Keeps the chosen date from being in the past and works out the weekday of the chosen date.
    ''' </summary>
    Private Sub dataescolha_ValueChanged_1(sender As Object, e As EventArgs) Handles dataescolha.ValueChanged
        Dim dia As Object
        'DATA DE ESCOLHA MENOR QUE DATA ATUAL
        If dataescolha.Value < DateTime.Now Then
            ' The comparison includes the time of day, so a past value is replaced by the current
            ' moment.
            dataescolha.Value = DateTime.Now
        Else
            dia = dataescolha.Value.ToShortDateString
            hoje = dia
            Dim d As Object
            ' With vbSunday, Weekday numbers Sunday as 1 through Saturday as 7; a Monday gives 2.
            ' The day checkboxes below store the same numbering in dinamica.
            d = Weekday(hoje, vbSunday)
            diasemana = fechacombo(d)

            d = retnomedia(d)

        End If

    End Sub

    Private Sub cbopro_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles cbopro.SelectedIndexChanged
        ' A new professional invalidates the slots built for the previous one, so both lists are
        ' emptied.
        lista11.Clear()
        listafinal.Clear()

        ' Backslashes are doubled and single quotes are doubled before the name goes into the
        ' quoted literal, so a name with an apostrophe still forms a valid string.
        sql = "select idfuncionario,numerodefinido from profissional where nome= '" & cbopro.Text.Replace("\", "\\").Replace("'", "''") & "'"
        var = banco.Consulta(sql)
        ' Only the first matching row is used. When nothing matches, both id fields are emptied.
        If var.Rows.Count > 0 Then
            Dim dado1 As Integer
            Dim dado2 As Integer
            dado1 = var.Rows(0)(0)
            dado2 = var.Rows(0)(1)
            idprof.Text = dado1
            numerodef.Text = dado2
        Else
            idprof.Text = ""
            numerodef.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Every day checkbox follows the same protocol. The day flag is set True before verificanumero
    ''' runs. On "exit" the flag stays True and the box is unchecked; that re-enters this handler,
    ''' which sees the flag and skips the rollback. On success, the day code goes into
    ''' dinamica(numero), numero advances, and the flag returns to False so a later manual uncheck
    ''' is rolled back.
    ''' </summary>
    Private Sub seg_CheckedChanged_1(sender As Object, e As EventArgs) Handles seg.CheckedChanged
        If seg.Checked = True Then
            segunda = True
            valorteste = verificanumero()

            If valorteste = "exit" Then
                segunda = True
                seg.Checked = False
                Exit Sub
            End If
            ' Monday is stored as 2, matching Weekday(..., vbSunday). Slots fill in click order:
            ' checking Wednesday and then Monday gives dinamica(0)=4 and dinamica(1)=2.
            dinamica(numero) = 2
            numero = numero + 1
            segunda = False
        Else
            ' A manual uncheck removes the last stored code and then unchecks all days. Each box
            ' still checked re-enters its own handler with a False flag, so every selection is
            ' undone, not just this one.
            If segunda <> True Then
                segunda = False
                numero = numero - 1
                ' Clears the single slot at the new numero, the one filled most recently, back to
                ' its default value.
                Array.Clear(dinamica, numero, 1)
                seg.Checked = False
                ter.Checked = False
                qua.Checked = False
                qui.Checked = False
                sex.Checked = False
                sab.Checked = False
                dom.Checked = False
            End If
        End If
        ' The list is rebuilt after both a check and an uncheck. The rejected "exit" path returns
        ' earlier and skips this call.
        atualizalista()
    End Sub

    Private Sub ter_CheckedChanged_1(sender As Object, e As EventArgs) Handles ter.CheckedChanged
        If ter.Checked = True Then
            terca = True
            valorteste = verificanumero()

            If valorteste = "exit" Then
                terca = True
                ter.Checked = False
                Exit Sub
            End If
            ' Tuesday is stored as 3. Apart from the code and the flag, this handler follows the
            ' same protocol as seg.
            dinamica(numero) = 3
            numero = numero + 1
            terca = False
        Else
            If terca <> True Then
                terca = False
                numero = numero - 1
                Array.Clear(dinamica, numero, 1)
                seg.Checked = False
                ter.Checked = False
                qua.Checked = False
                qui.Checked = False
                sex.Checked = False
                sab.Checked = False
                dom.Checked = False
            End If
        End If
        atualizalista()
    End Sub

    Private Sub qua_CheckedChanged_1(sender As Object, e As EventArgs) Handles qua.CheckedChanged
        If qua.Checked = True Then
            quarta = True
            valorteste = verificanumero()

            If valorteste = "exit" Then
                quarta = True
                qua.Checked = False
                Exit Sub
            End If

            ' Wednesday is stored as 4.
            dinamica(numero) = 4
            numero = numero + 1
            quarta = False
        Else
            If quarta <> True Then
                quarta = False
                numero = numero - 1
                Array.Clear(dinamica, numero, 1)
                seg.Checked = False
                ter.Checked = False
                qua.Checked = False
                qui.Checked = False
                sex.Checked = False
                sab.Checked = False
                dom.Checked = False
            End If
        End If
        atualizalista()
    End Sub

    Private Sub qui_CheckedChanged_1(sender As Object, e As EventArgs) Handles qui.CheckedChanged
        If qui.Checked = True Then
            quinta = True
            valorteste = verificanumero()

            If valorteste = "exit" Then
                quinta = True
                qui.Checked = False
                Exit Sub
            End If
            ' Thursday is stored as 5.
            dinamica(numero) = 5
            numero = numero + 1
            quinta = False
        Else
            If quinta <> True Then
                quinta = False
                numero = numero - 1
                Array.Clear(dinamica, numero, 1)
                seg.Checked = False
                ter.Checked = False
                qua.Checked = False
                qui.Checked = False
                sex.Checked = False
                sab.Checked = False
                dom.Checked = False
            End If
        End If
        atualizalista()
    End Sub

    Private Sub sex_CheckedChanged_1(sender As Object, e As EventArgs) Handles sex.CheckedChanged
        If sex.Checked = True Then
            sexta = True
            valorteste = verificanumero()

            If valorteste = "exit" Then
                sexta = True
                sex.Checked = False
                Exit Sub
            End If
            ' Friday is stored as 6.
            dinamica(numero) = 6
            numero = numero + 1
            sexta = False
        Else
            If sexta <> True Then
                sexta = False
                numero = numero - 1
                Array.Clear(dinamica, numero, 1)
                seg.Checked = False
                ter.Checked = False
                qua.Checked = False
                qui.Checked = False
                sex.Checked = False
                sab.Checked = False
                dom.Checked = False
            End If
        End If
        atualizalista()
    End Sub

    Private Sub sab_CheckedChanged_1(sender As Object, e As EventArgs) Handles sab.CheckedChanged
        If sab.Checked = True Then
            sabado = True
            valorteste = verificanumero()

            If valorteste = "exit" Then
                sabado = True
                sab.Checked = False
                Exit Sub
            End If
            ' Saturday is stored as 7, the highest value Weekday returns with vbSunday.
            dinamica(numero) = 7
            numero = numero + 1
            sabado = False
        Else
            If sabado <> True Then
                sabado = False
                numero = numero - 1
                Array.Clear(dinamica, numero, 1)
                seg.Checked = False
                ter.Checked = False
                qua.Checked = False
                qui.Checked = False
                sex.Checked = False
                sab.Checked = False
                dom.Checked = False
            End If
        End If
        atualizalista()
    End Sub

    Private Sub dom_CheckedChanged_1(sender As Object, e As EventArgs) Handles dom.CheckedChanged
        If dom.Checked = True Then
            domingo = True
            valorteste = verificanumero()
            If valorteste = "exit" Then
                domingo = True
                dom.Checked = False
                Exit Sub
            End If
            ' Sunday is stored as 1, not 8, because Weekday numbering with vbSunday starts the
            ' week on Sunday.
            dinamica(numero) = 1
            numero = numero + 1
            domingo = False
        Else 'se for false
            If domingo <> True Then
                domingo = False
                numero = numero - 1
                Array.Clear(dinamica, numero, 1)
                seg.Checked = False
                ter.Checked = False
                qua.Checked = False
                qui.Checked = False
                sex.Checked = False
                sab.Checked = False
                dom.Checked = False
            End If
        End If
        atualizalista()
    End Sub

    ''' <summary>
    ''' Loads into griddatas the open session bookings linked to the appointment double-clicked in
    ''' gridmarcados. Cell 3 holds that agenda id and cell 4 the client id.
    ''' </summary>
    Private Sub gridmarcados_DoubleClick(sender As Object, e As EventArgs) Handles gridmarcados.DoubleClick
        If gridmarcados.Rows.Count = 0 Then

            Exit Sub
        End If
        idtrec2 = gridmarcados.CurrentRow.Cells(3).Value
        Dim idcliente = gridmarcados.CurrentRow.Cells(4).Value
        Dim pro As Object

        'Verifica se pacote que 
        'possui a sessaÕ  Atenção, não mexa onde possui ;)
        var3 = banco.Consulta("select idproduto from itens_pedidos  where idagenda='" & idtrec2 & "'")
        ' The first item row of the clicked agenda gives the product id. The next query treats
        ' that id as a package and looks for its product flagged as a session.
        pro = var3.Rows(0)(0).ToString
        var3 = banco.Consulta("select idproduto from produtos where idpacote= '" & pro & "'" & "   and sessao='True'")

        ' If the package has no session product, the lookup stops here with a message and
        ' griddatas is left as it was.
        If var3.Rows.Count = 0 Or var3.Rows.Count = 0 Then
            MessageBox.Show("Não foi encontrado sessão que atenda a esta consulta. Verifique se o pacote possue a sessão ou se foi removida do sistema a Sessão deste pacote. Se foi removida a sessão ou vendido o pacote sem a sessão, o procedimento deverá ser refeito.")
            Exit Sub
        End If

        pro = var3.Rows(0)(0).ToString
        ' Returns agenda id, client name, date, hour, service and professional for unfinished
        ' items (finalizado='N') whose idagendasessao points to the clicked appointment. The
        ' clientes table is joined by comma and filtered by client id.
        var3 = banco.Consulta("select  agenda.idagenda,clientes.nome,agenda.data1,agenda.hora,produtos.nome,profissional.nome from clientes,agenda inner join itens_pedidos on itens_pedidos.idagenda=agenda.idagenda inner join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on profissional.idfuncionario=agenda.idfuncionario  where clientes.id='" & idcliente & "'" & "   and produtos.sessao='True' and itens_pedidos.finalizado='N' and itens_pedidos.idagendasessao='" & idtrec2 & "'" & "")
        ' The columns are rebuilt on every double-click, which also removes the old rows. Their
        ' Name values are what griddatas_CellFormatting matches on.
        griddatas.Columns.Clear()
        griddatas.Columns.Add("idag", "Nº Ag.")
        griddatas.Columns.Add("nome_cliente", "Cliente")
        griddatas.Columns.Add("data_marcada", "Data")
        griddatas.Columns.Add("diasemana", "Dia")
        griddatas.Columns.Add("hora_marcada", "Hora")
        griddatas.Columns.Add("servico", "Serviço")
        griddatas.Columns.Add("profissional", "Profissional")

        For i = 0 To var3.Rows.Count - 1
            ' The Dia column is not in the query. It is derived from the date text through Weekday
            ' and retnomedia, in the same column order the query returns.
            griddatas.Rows.Add(var3.Rows(i)(0).ToString,
                                      var3.Rows(i)(1).ToString, var3.Rows(i)(2).ToString, retnomedia(Weekday(var3.Rows(i)(2).ToString, vbSunday)), var3.Rows(i)(3).ToString,
                                      var3.Rows(i)(4).ToString, var3.Rows(i)(5).ToString)
        Next

        ' The id column is hidden but kept, because gameover reads Cells(0) of every row to know
        ' which agendas to delete.
        griddatas.Columns(0).Visible = False
        griddatas.SelectionMode = DataGridViewSelectionMode.FullRowSelect

    End Sub

    ''' <summary>
    ''' Colors cells by the column Name given when the columns were added: ivory with red text for
    ''' the professional, ivory with dark blue for the service, and azure with dark blue for hour,
    ''' day and date. Setting FormattingApplied tells the grid the value needs no further
    ''' conversion. A DBNull value leaves the cell unstyled.
    ''' </summary>
    Private Sub griddatas_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles griddatas.CellFormatting

        If Me.griddatas.Columns(e.ColumnIndex).Name = "profissional" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        If IsDBNull(e.Value) Then Exit Sub
                        e.Value = e.Value
                        e.FormattingApplied = True
                        e.CellStyle.BackColor = Color.Ivory
                        e.CellStyle.ForeColor = Color.Red
                        e.CellStyle.Format.ToUpper()
                    Catch ex As FormatException
                        MsgBox("Valor invalido.", e.Value.ToString())
                    End Try
                End If
            End If
        End If

        If Me.griddatas.Columns(e.ColumnIndex).Name = "servico" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        If IsDBNull(e.Value) Then Exit Sub
                        e.Value = e.Value
                        e.FormattingApplied = True
                        e.CellStyle.BackColor = Color.Ivory
                        e.CellStyle.ForeColor = Color.DarkBlue
                    Catch ex As FormatException
                        MsgBox("Valor invalido.", e.Value.ToString())
                    End Try
                End If
            End If
        End If

        If Me.griddatas.Columns(e.ColumnIndex).Name = "hora_marcada" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        If IsDBNull(e.Value) Then Exit Sub
                        e.Value = e.Value
                        e.FormattingApplied = True
                        e.CellStyle.BackColor = Color.Azure
                        e.CellStyle.ForeColor = Color.DarkBlue
                    Catch ex As FormatException
                        MsgBox("Valor invalido.", e.Value.ToString())
                    End Try
                End If
            End If
        End If

        If Me.griddatas.Columns(e.ColumnIndex).Name = "diasemana" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        If IsDBNull(e.Value) Then Exit Sub
                        e.Value = e.Value
                        e.FormattingApplied = True
                        e.CellStyle.BackColor = Color.Azure
                        e.CellStyle.ForeColor = Color.DarkBlue

                    Catch ex As FormatException
                        MsgBox("Valor invalido.", e.Value.ToString())
                    End Try
                End If
            End If
        End If

        If Me.griddatas.Columns(e.ColumnIndex).Name = "data_marcada" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        If IsDBNull(e.Value) Then Exit Sub
                        e.Value = e.Value
                        e.FormattingApplied = True
                        e.CellStyle.BackColor = Color.Azure
                        e.CellStyle.ForeColor = Color.DarkBlue
                    Catch ex As FormatException
                        MsgBox("Valor invalido.", e.Value.ToString())
                    End Try
                End If
            End If
        End If

    End Sub

    Private Sub griddatas_DoubleClick(sender As Object, e As EventArgs) Handles griddatas.DoubleClick
        griddatas.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Dim t As DialogResult
        If griddatas.Rows.Count = 0 Then

            Exit Sub
        End If
        ' Cancelling covers all rows in griddatas, not only the selected one.
        t = MessageBox.Show("DESEJA DESMARCAR AS DATAS AGENDADAS?", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If t = Windows.Forms.DialogResult.Yes Then
            ' totremo keeps how many dates are about to be removed; treta later shows this count
            ' in Label7.
            totremo = griddatas.Rows.Count
            Form2.cancela = 8
            Form2.Show()
        End If
    End Sub

    ''' <summary>
    ''' Shows Panel2 with the number of dates to be removed and its two buttons.
    ''' </summary>
    Sub treta()
        Panel2.Visible = True
        Label7.Text = totremo
        Button6.Visible = True
        Button5.Visible = True
    End Sub

    ''' <summary>
    ''' For every row in griddatas, deletes the unfinished item rows, the agenda row and the
    ''' horaagenda rows for that id. It then releases the linked package session and flags the log
    ''' entry as cancelled. Afterwards the grid columns are dropped and the form is reloaded through
    ''' its Load handler.
    ''' </summary>
    Private Sub gameover()
        'caso de erro aqui precismos tirar o -1
        Dim g As Object
        Dim k As Integer
        If griddatas.Rows.Count <> 0 Then
            g = griddatas.CurrentRow.Cells(0).Value.ToString

            For i = 0 To griddatas.Rows.Count - 1

                ' k is converted to Integer from the hidden id column; each row is processed
                ' independently.
                k = griddatas.Rows(i).Cells(0).Value.ToString

                ' Only items with finalizado='N' are deleted, so finished items of the same agenda
                ' remain.
                sql2 = "delete  from itens_pedidos where idagenda = '" & k & "'" & " and finalizado='N'"
                banco.EXECUTAR_COMANDO(sql2)

                sql2 = "delete  from agenda where idagenda = '" & k & "'"
                banco.EXECUTAR_COMANDO(sql2)

                sql2 = "delete  from horaagenda where idagenda = '" & k & "'"
                banco.EXECUTAR_COMANDO(sql2)
                'atualiza na tabela de sessoes de pacotes caso exista
                sqlstring = "update sessoes set ordenada = 'False', id_agenda_sessao= (NULL) where id_agenda_sessao = '" & k & "'"
                banco.EXECUTAR_COMANDO(sqlstring)

                'aqui vamos fazer as alterações no logevento
                Call alterarcancelamento(k)
            Next

        End If
        griddatas.Columns.Clear()
        Call frmpacotes_Load(Nothing, Nothing)
        Panel2.Visible = False
    End Sub

    ''' <summary>
    ''' Marks the log entries of one appointment as cancelled and records removedor as the
    ''' canceller. Joining the Boolean True into the string writes the text 'True', the same text
    ''' convention the queries use for sessao.
    ''' </summary>
    Sub alterarcancelamento(idagendamento)
        sql = " update logevento" &
        " set canceladopor        = '" & removedor & "' " &
        " , cancelado            = '" & True & "' " &
        " where idagendamento   = '" & idagendamento & "'"
        banco.EXECUTAR_COMANDO(sql)
    End Sub

    'CONFIRMA CACELAMENTO DO AGENDAMENTO
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        'oculta as mensagens
        Label2.Visible = False
        ' The confirm and cancel controls are hidden once the countdown starts, so Button4 can no
        ' longer abort the save from here on.
        Label4.Visible = True
        Label1.Visible = False
        Button2.Visible = False
        Button4.Visible = False
        Label3.Visible = False
        txtpendente2.Visible = False
        Timer1.Start()
    End Sub

    'CANCELA CACELAMENTO DO AGENDAMENTO alterar()
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        'oculta as mensagens de aguarde com contador regressivo
        Panel1.Visible = False
    End Sub

    ''' <summary>
    ''' Writes one appointment per row of listafinal, taking the date from column 1 and the time
    ''' from column 2. In each pass, gravar_agendamento runs first so that
    ''' mostrar_ultimo_agendamento and mostrar_ultimo_idlog read the ids it just created. Those ids
    ''' go into marcacao and into the item and horaagenda rows. Then the form is reset and reloaded.
    ''' </summary>
    Private Sub tempodegravar()
        Dim datamarcada As Object
        Dim dv As Date
        Dim valortemp As String
        Dim horamarcada As Object
        'verifica nova agenda , cadastra error
        'nova e mostra o ultimo idagendamento
        For i = 0 To listafinal.Items.Count - 1
            datamarcada = listafinal.Items(i).SubItems(1).Text
            horamarcada = listafinal.Items(i).SubItems(2).Text
            dv = horamarcada
            valortemp = Format(dv, "HH:mm")
            valortemp = CDate(valortemp)
            Call gravar_agendamento(horamarcada, datamarcada)
            ' This must come right after gravar_agendamento in the same pass. Otherwise the items
            ' and horaagenda rows would be attached to a different agenda id.
            numeroagendamento = mostrar_ultimo_agendamento()
            numerolog = mostrar_ultimo_idlog()

            Me.marcacao.M_id = numeroagendamento
            Me.marcacao.M_idlog = numerolog
            Me.marcacao.alterar()
            Call gravar_itens(numeroagendamento, precograva)
            Call gravar_horaagenda(numeroagendamento, datamarcada)
        Next
        lista11.Clear()
        lista1.Clear()
        cbopro.Text = "Selecione"
        vzssemana.Value = 1
        painel.Visible = False
        seg.Checked = False
        ter.Checked = False
        qua.Checked = False
        qui.Checked = False
        sex.Checked = False
        sab.Checked = False
        dom.Checked = False
        idprof.Text = ""
        numerodef.Text = ""
        idagenda.Text = ""
        Panel1.Visible = False
        ' Runs once after the loop, so several dates produce a single confirmation.
        MessageBox.Show("Marcação realizada com Sucesso", "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
        agenda.gravahtml()
        gradesessoes.DataSource = Nothing
        Call frmpacotes_Load(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Counts timeleft down once per tick. With timeleft at 3, the label shows 2 and then 1, then
    ''' switches to "Gravando aguarde..." at 0, and the next tick saves. The timer is stopped before
    ''' tempodegravar, so message boxes shown during the save cannot let another tick start a second
    ''' save.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If timeleft > 0 Then
            timeleft = timeleft - 1
            If timeleft = 0 Then
                Label4.Text = " Gravando aguarde..."
            Else
                Label4.Text = timeleft & " segundos para iniciar "
            End If
        Else
            Timer1.Stop()
            Label4.Text = "Gravando aguarde..."

            'tempo de gravar

            Call tempodegravar()
        End If
    End Sub

End Class
