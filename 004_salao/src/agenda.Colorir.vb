Imports MySql.Data.MySqlClient

Partial Public Class agenda
    Inherits System.Windows.Forms.Form

    Private Sub colorir()
        ' The matching Catch at the end of the method is empty. The first exception anywhere stops
        ' the pass silently, whether it comes from a missing dash in a time range, a failed
        ' conversion, or an EXECUTAR_COMANDO call that throws. Rows after the failing one keep
        ' their previous colors, their notices wait for a later pass, and neither the picture loop
        ' nor ClearSelection runs.
        Try


            ' These are declared As Object. Their comparisons with string literals, and the
            ' Date.Compare calls that take them, are resolved by late binding at run time, with
            ' any text-to-date conversion following the current culture.
            Dim bloqueado, avisoEntrada, avisoFinalizado, avisoInicio, avisoNoLocal, idAgenda, tokenCliente As Object
            Dim chatAtivo As String
            Dim temImagem, encerrado As Object
            Dim sqlAviso As String
            Dim chatPendente As Integer
            Dim observacao As Object
            Dim bloqueioTotal As String
            Dim localValor, statusConfirmacao, statusChegada, vozAvisada As Object
            Dim linhaImagem, linha As Integer
            Dim hoje As Date
            Dim horaAgenda As Object
            Dim horaLimite As Date
            Dim comparaData As Integer
            Dim partesHora() As String
            Dim sqlVoz As String
            Dim threadVoz As System.Threading.Thread
            Dim indiceCor, linhaCor As Integer
            Dim retornoEntrada, retornoInicio, retornoNoLocal, retornoFinalizado As String
            ' Each layout has its own copy of the loop, time and thread locals. Only the set for
            ' the layout chosen below is filled in a given pass.
            Dim linha2 As Integer
            Dim hoje2 As Date
            Dim horaAgenda2 As Object
            Dim horaLimite2 As Date
            Dim comparaData2 As Integer
            Dim partesHora2() As String
            Dim sqlVoz2 As String
            Dim threadVoz2 As System.Threading.Thread
            Dim retornoEntrada2, retornoInicio2, retornoNoLocal2, retornoFinalizado2 As String
            Dim indiceCor2 As Integer
            Dim corPendente As Boolean
            Dim linha3 As Integer
            Dim hoje3 As Date
            Dim horaAgenda3 As Object
            Dim horaLimite3 As Date
            Dim comparaData3 As Integer
            Dim partesHora3() As String
            Dim sqlVoz3 As String
            Dim threadVoz3 As System.Threading.Thread
            Dim indiceCor3, linhaCor3 As Integer
            Dim threadImagem As System.Threading.Thread
            ' corCelula holds the text form of a cell color, and imagemMarcada holds the column 30
            ' text. Both are used only by the picture loop at the end.
            Dim corCelula, imagemMarcada As Object
            Dim h_cell As Color
            If nomes.Text = "Todos" Then
                ' With no rows the body never runs. Nothing is painted, written or sent, and the
                ' picture loop that follows has nothing to visit.
                For linha = 0 To Me.gradealemao.Rows.Count - 1

                    ' Column 21 is read with no null check. Its value goes unchanged to
                    ' verificaencerrado.
                    encerrado = gradealemao(21, linha).Value

                    ' A null note becomes an empty string, so the later <> "" test compares plain
                    ' text. A note made only of spaces still counts as present, since only the
                    ' empty string is excluded.
                    If Not IsDBNull(gradealemao(22, linha).Value) Then
                        observacao = gradealemao(22, linha).Value
                    Else
                        observacao = ""
                    End If

                    ' A null block flag becomes an empty string, which fails the "S" test below,
                    ' so the row is not painted gray.
                    If Not IsDBNull(gradealemao(23, linha).Value) Then
                        bloqueado = gradealemao(23, linha).Value
                    Else
                        bloqueado = ""
                    End If
                    ' The row id from column 0 is placed, escaped, into every update statement
                    ' this row triggers.
                    idAgenda = gradealemao(0, linha).Value
                    ' treta and vox are not declared in this method. After the loop they hold the
                    ' column 13 and column 16 values of the last row visited.
                    treta = gradealemao(13, linha).Value
                    vox = gradealemao(16, linha).Value
                    statusConfirmacao = treta
                    ' Arrival is read from column 19. That is also the cell the second layout
                    ' tests directly in its LimeGreen rule.
                    statusChegada = gradealemao(19, linha).Value
                    ' An empty arrival value counts as not arrived.
                    If statusChegada = "" Then
                        statusChegada = "False"
                    End If
                    ' vozAvisada is compared with "False" in the late Red branch only. A row
                    ' reading "False" there gets the voice flag written to the table and, when
                    ' avisovoz is on, a speech thread.
                    vozAvisada = vox

                    ' cor is not a local. It keeps column 25 for the Color.FromArgb step on column
                    ' 24, and an empty value skips that step.
                    cor = gradealemao(25, linha).Value
                    ' A null in column 36 means no entry notice is pending.
                    If (IsDBNull(gradealemao(36, linha).Value)) Then

                        avisoEntrada = "N"
                    Else
                        avisoEntrada = gradealemao(36, linha).Value
                    End If

                    ' Columns 31 to 33 are read without the null check that column 36 gets above.
                    ' Each is tested for "S" after the row has been painted.
                    avisoInicio = gradealemao(31, linha).Value
                    avisoNoLocal = gradealemao(32, linha).Value
                    avisoFinalizado = gradealemao(33, linha).Value
                    tokenCliente = gradealemao(35, linha).Value
                    If Not IsDBNull(gradealemao(38, linha).Value) Then
                        ' chatAtivo is a String, so a non-null cell is converted to text here. A
                        ' null becomes "N", and with no pending messages that shows the off icon.
                        chatAtivo = gradealemao(38, linha).Value
                    Else
                        chatAtivo = "N"
                    End If
                    ' A pending count that is not numeric fails the Integer conversion and ends
                    ' the pass.
                    If Not IsDBNull(gradealemao(39, linha).Value) Then
                        chatPendente = gradealemao(39, linha).Value
                    Else
                        chatPendente = 0
                    End If
                    ' Column 30 is read raw here. The painting branches compare it with "S" to
                    ' tint column 28.
                    temImagem = gradealemao(30, linha).Value

                    ' ToString on a cell that holds Nothing throws, and the outer Catch then ends
                    ' the pass at this row.
                    horaAgenda = gradealemao(5, linha).Value.ToString

                    ' Column 5 holds a range, and only the text after the first dash is kept. For
                    ' example "09:00 - 10:30" gives " 10:30", then "10:30" once the spaces go. A
                    ' value with no dash has no element 1, so the index fails and the outer Catch
                    ' ends the whole pass.
                    partesHora = Split(horaAgenda, "-")
                    horaAgenda = partesHora(1)

                    ' Removing every space lets the end time, for example " 10:30", parse as a
                    ' time of day in the compare below.
                    horaAgenda = horaAgenda.Replace(" ", "")
                    ' Date.Today carries no time part, so only the calendar day chosen in
                    ' verificadata affects the date compare.
                    hoje = Date.Today
                    ' Zero or less means the date chosen in verificadata is today or earlier.
                    ' Later dates skip the lateness check entirely.
                    comparaData = Date.Compare(verificadata.Value.Date, hoje)
                    ' TimeOfDay carries only the time of day. The short form drops the seconds
                    ' before the current culture turns it back into a Date. With the clock at
                    ' 14:37:52 and minutoconfig at 10 the limit is 14:47, so a slot "13:00 -
                    ' 14:30" counts as late. A limit past midnight rolls into the next day, and
                    ' then every end time of the day compares as earlier.
                    horaLimite = TimeOfDay.ToShortTimeString
                    ' minutoconfig is read through Form1's default instance. A larger value moves
                    ' the limit later and marks more rows late, and a negative value moves it
                    ' earlier.
                    horaLimite = horaLimite.AddMinutes(Form1.minutoconfig)
                    ' An empty end time takes the limit itself. The compare below then returns 0
                    ' and the row follows the not-late branch.
                    If horaAgenda = "" Then
                        horaAgenda = horaLimite
                    End If
                    ' In this layout a date after today skips all painting. Those rows keep their
                    ' current colors and still reach the notices below.
                    If comparaData <= 0 Then

                        ' A row is late when its end time falls before now plus minutoconfig
                        ' minutes. Both sides carry only a time of day, so only hours and minutes
                        ' are compared.
                        If Date.Compare(horaAgenda, horaLimite) < 0 Then

                            ' Column 12 set to "S" gives a Khaki row instead of Red. Such a row
                            ' skips the voice flag, so it is never marked announced here.
                            If gradealemao(12, linha).Value.ToString = "S" Then

                                ' The Khaki fill covers columns 5 to 8, 18, 20 and 24, sets no
                                ' text color, and leaves columns 14 and 15 to the steps below.
                                gradealemao(7, linha).Style.BackColor = Color.Khaki
                                gradealemao(6, linha).Style.BackColor = Color.Khaki
                                gradealemao(5, linha).Style.BackColor = Color.Khaki
                                gradealemao(8, linha).Style.BackColor = Color.Khaki
                                gradealemao(18, linha).Style.BackColor = Color.Khaki
                                gradealemao(20, linha).Style.BackColor = Color.Khaki
                                gradealemao(24, linha).Style.BackColor = Color.Khaki

                                ' In the Khaki branch a confirmation value other than the two
                                ' listed leaves column 15 untouched.
                                If statusConfirmacao = "CONFIRMADO" Then
                                    gradealemao(15, linha).Style.BackColor = Color.Orange
                                ElseIf statusConfirmacao = "True" Then
                                    gradealemao(15, linha).Style.BackColor = Color.GreenYellow
                                    gradealemao(15, linha).Style.ForeColor = Color.Black
                                End If

                            Else

                                ' Late rows without column 12 "S" get a red fill with white text
                                ' on the visible columns. Column 14 is included here but not in
                                ' the Khaki set.
                                gradealemao(7, linha).Style.BackColor = Color.Red
                                gradealemao(6, linha).Style.BackColor = Color.Red
                                gradealemao(5, linha).Style.BackColor = Color.Red
                                gradealemao(8, linha).Style.BackColor = Color.Red
                                gradealemao(14, linha).Style.BackColor = Color.Red
                                gradealemao(18, linha).Style.BackColor = Color.Red
                                gradealemao(20, linha).Style.BackColor = Color.Red
                                gradealemao(24, linha).Style.BackColor = Color.Red

                                ' White text goes on the same eight columns as the Red fill, so
                                ' their values stay readable.
                                gradealemao(7, linha).Style.ForeColor = Color.White
                                gradealemao(6, linha).Style.ForeColor = Color.White
                                gradealemao(5, linha).Style.ForeColor = Color.White
                                gradealemao(8, linha).Style.ForeColor = Color.White
                                gradealemao(14, linha).Style.ForeColor = Color.White
                                gradealemao(18, linha).Style.ForeColor = Color.White
                                gradealemao(20, linha).Style.ForeColor = Color.White
                                gradealemao(24, linha).Style.ForeColor = Color.White

                                ' The voice flag is written to 'True' in the table whether or not
                                ' avisovoz is on.
                                If vozAvisada = "False" Then
                                    Try
                                        ' avisovoz is tested inside the Try. A failure while
                                        ' creating or starting the speech thread is swallowed, and
                                        ' the table update below still runs.
                                        If avisovoz = True Then

                                            ' A new Fill thread is made for each late, unannounced
                                            ' row. Several late rows in one pass can therefore
                                            ' start several threads.
                                            threadVoz = New System.Threading.Thread(AddressOf Me.Fill)
                                            ' ApartmentState can only be set before the thread
                                            ' starts.
                                            threadVoz.ApartmentState = Threading.ApartmentState.STA
                                            ' nomecli is not a local. It takes this row's column 7
                                            ' value just before Start, and the next announced row
                                            ' replaces it.
                                            nomecli = gradealemao(7, linha).Value
                                            threadVoz.Start()
                                        End If

                                    Catch
                                    End Try

                                    ' EscapeString is applied to the id before it is placed inside
                                    ' the quotes of the statement.
                                    sqlVoz = "update agenda set voice='True' where idagenda ='" & MySqlHelper.EscapeString(Convert.ToString(idAgenda)) & "' "
                                    ' Only the table is written here. The grid cell in column 16
                                    ' that vozAvisada was read from keeps its old value.
                                    banco.EXECUTAR_COMANDO(sqlVoz)

                                End If

                                ' In the Red branch any confirmation value other than "CONFIRMADO"
                                ' or "True" paints column 15 red with white text, so every late
                                ' red row gets a column 15 color.
                                If statusConfirmacao = "CONFIRMADO" Then
                                    gradealemao(15, linha).Style.BackColor = Color.Orange
                                ElseIf statusConfirmacao = "True" Then
                                    gradealemao(15, linha).Style.BackColor = Color.GreenYellow
                                    gradealemao(15, linha).Style.ForeColor = Color.Black
                                Else
                                    gradealemao(15, linha).Style.BackColor = Color.Red
                                    gradealemao(15, linha).Style.ForeColor = Color.White

                                End If

                                ' Arrival "False" paints the name cell red. Every other value,
                                ' including anything unexpected, paints it yellow.
                                If statusChegada = "False" Then

                                    gradealemao(6, linha).Style.BackColor = Color.Red
                                    gradealemao(6, linha).Style.ForeColor = Color.White
                                ElseIf statusChegada = "True" Then
                                    gradealemao(6, linha).Style.BackColor = Color.Yellow
                                    gradealemao(6, linha).Style.ForeColor = Color.Black
                                Else

                                    gradealemao(6, linha).Style.BackColor = Color.Yellow
                                    gradealemao(6, linha).Style.ForeColor = Color.Black
                                End If
                                ' Placed after the arrival colors so a blocked row ends gray
                                ' whatever its arrival state.
                                If bloqueado = "S" Then
                                    gradealemao(6, linha).Style.BackColor = Color.Gray
                                    gradealemao(6, linha).Style.ForeColor = Color.White

                                End If

                                ' On this branch only a closed flag of "S" reaches
                                ' verificaencerrado.
                                If encerrado = "S" Then
                                    verificaencerrado(encerrado, linha)
                                End If

                                ' The note tint runs after the Red or Khaki fill, so column 8
                                ' shows Plum even on a late row.
                                If observacao <> "" Then

                                    gradealemao(8, linha).Style.BackColor = Color.Plum
                                    gradealemao(8, linha).Style.ForeColor = Color.White

                                End If

                                ' The picture loop at the end looks for this PaleVioletRed and
                                ' starts no load for a cell that has it.
                                If temImagem = "S" Then

                                    gradealemao(28, linha).Style.BackColor = Color.PaleVioletRed
                                    gradealemao(28, linha).Style.ForeColor = Color.White

                                End If

                                ' The off icon shows only when no chat message is pending and
                                ' chatAtivo is "S" or "N". Any pending count, or any other
                                ' chatAtivo value, shows the on icon and plays the chat alarm in
                                ' the background on every pass.
                                cellImage6.Value = My.Resources.chatappoff_fw
                                ' cellImage6 and cellImage7 are not locals. Both resource images
                                ' are fetched again for each row, and only their Value is copied
                                ' into column 45.
                                cellImage7.Value = My.Resources.chatapponn_fw
                                ' Example: chatAtivo "S" with chatPendente 2 fails both tests, so
                                ' it shows the on icon and plays the alarm. "N" with 0 shows the
                                ' off icon. The non-short-circuit And is used, and both of its
                                ' operands are plain values.
                                If chatAtivo = "S" And chatPendente = 0 Then
                                    gradealemao(45, linha).Value = cellImage6.Value
                                ElseIf chatAtivo = "N" And chatPendente = 0 Then
                                    gradealemao(45, linha).Value = cellImage6.Value
                                Else
                                    gradealemao(45, linha).Value = cellImage7.Value
                                    ' Background mode returns at once, so painting goes on while
                                    ' the sound plays. Each later row with a pending chat calls
                                    ' Play again.
                                    My.Computer.Audio.Play(My.Resources.alarmchat, AudioPlayMode.Background)
                                End If

                                ' Column 25 holds a packed ARGB integer. For example -16776961 is
                                ' opaque blue: alpha 255, red 0, green 0, blue 255. A value that
                                ' does not convert is swallowed by the local Catch. Column 24 then
                                ' keeps the color set above, and the pass goes on.
                                If Not cor = "" Then
                                    Try
                                        gradealemao(24, linha).Style.BackColor = Color.FromArgb(cor)
                                        gradealemao(24, linha).Style.ForeColor = Color.White

                                    Catch
                                    End Try

                                End If

                            End If


                        Else
                            ' A row that is not late gets only the confirmation, arrival and block
                            ' tints, with no Red fill and no table writes.
                            If statusConfirmacao = "CONFIRMADO" Then
                                gradealemao(15, linha).Style.BackColor = Color.Orange
                            ElseIf statusConfirmacao = "True" Then

                                gradealemao(15, linha).Style.BackColor = Color.GreenYellow
                                gradealemao(15, linha).Style.ForeColor = Color.Black

                            End If

                            ' Arrival "False" keeps the cell's current color here.
                            If statusChegada = "False" Then
                            ElseIf statusChegada = "True" Then
                                ' In the not-late branch, "True" and any unexpected arrival value
                                ' both give yellow, with the text color left as it was.
                                gradealemao(6, linha).Style.BackColor = Color.Yellow

                            Else

                                gradealemao(6, linha).Style.BackColor = Color.Yellow

                            End If

                            If bloqueado = "S" Then
                                ' The gray block tint is set after the yellow, so a blocked row
                                ' ends gray whatever its arrival state.
                                gradealemao(6, linha).Style.BackColor = Color.Gray
                                gradealemao(6, linha).Style.ForeColor = Color.White
                            End If

                            ' Unlike the late branch, verificaencerrado is called here for every
                            ' row, whatever encerrado holds.
                            verificaencerrado(encerrado, linha)

                            If temImagem = "S" Then

                                gradealemao(28, linha).Style.BackColor = Color.PaleVioletRed
                                gradealemao(28, linha).Style.ForeColor = Color.White

                            End If
                            cellImage6.Value = My.Resources.chatappoff_fw
                            cellImage7.Value = My.Resources.chatapponn_fw
                            ' The same icon rule as the late branch applies here. Any nonzero
                            ' pending count shows the on icon and plays the alarm.
                            If chatAtivo = "S" And chatPendente = 0 Then
                                gradealemao(45, linha).Value = cellImage6.Value
                            ElseIf chatAtivo = "N" And chatPendente = 0 Then
                                gradealemao(45, linha).Value = cellImage6.Value
                            Else
                                gradealemao(45, linha).Value = cellImage7.Value
                                My.Computer.Audio.Play(My.Resources.alarmchat, AudioPlayMode.Background)
                            End If
                            ' The ARGB step runs after the other tints, so column 24 ends with the
                            ' row's own color whenever cor converts.
                            If Not cor = "" Then
                                Try
                                    gradealemao(24, linha).Style.BackColor = Color.FromArgb(cor)
                                    gradealemao(24, linha).Style.ForeColor = Color.White

                                Catch
                                End Try


                            End If

                            'pegando a cor pela gradecor
                            indiceCor = 0
                            ' Rows whose column 0 value is contained in Form1.gradecor get column
                            ' 15 recolored, orange when the row's own column 13 is "CONFIRMADO" and
                            ' GreenYellow otherwise. This inner loop also overwrites idAgenda, so the
                            ' id is read again from the row before the notices.
                            For indiceCor = 0 To Form1.gradecor.Count - 1

                                For linhaCor = 0 To gradealemao.Rows.Count - 1
                                    ' nome is not a local. After the walk it holds the last row's
                                    ' column 0 value, and the picture loop sets it again later.
                                    nome = gradealemao(0, linhaCor).Value

                                    idAgenda = gradealemao(0, linhaCor).Value
                                    ' This reads column 13 of the walked row and replaces the
                                    ' statusConfirmacao of the row being painted. The notices that
                                    ' follow do not read it.
                                    statusConfirmacao = gradealemao(13, linhaCor).Value

                                    ' A row listed in gradecor whose confirmation is anything
                                    ' other than "CONFIRMADO", empty included, gets GreenYellow
                                    ' with black text.
                                    If Form1.gradecor.Contains(nome) Then

                                        If statusConfirmacao = "CONFIRMADO" Then
                                            gradealemao(15, linhaCor).Style.BackColor = Color.Orange
                                        Else
                                            gradealemao(15, linhaCor).Style.BackColor = Color.GreenYellow
                                            gradealemao(15, linhaCor).Style.ForeColor = Color.Black

                                        End If

                                    End If

                                Next

                            Next


                        End If

                    End If

                ' These notices run for each row, with avisoEntrada, avisoInicio, avisoNoLocal,
                ' avisoFinalizado, idAgenda and tokenCliente as read from that row.
                idAgenda = gradealemao(0, linha).Value
                ' In the second layout the same four notices go out only for late rows without
                ' column 12 "S". Here they go out for every flagged row, whatever its date or
                ' color.
                If avisoEntrada = "S" Then
                    ' The flag is cleared in the table before the push, so a push that fails
                    ' inside its Catch is not retried on a later pass. If the update itself
                    ' throws, the outer Catch ends the pass and no push is sent.
                    sqlAviso = "update agenda set avisoentrada='N' where idagenda ='" & MySqlHelper.EscapeString(Convert.ToString(idAgenda)) & "' "
                    banco.EXECUTAR_COMANDO(sqlAviso)

                    Try
                        ' All four notices share the same endpoint and the same count, tipo, color
                        ' and icone fields. Only titulo and mensagem differ, and the token goes in
                        ' as read from column 35.
                        retornoEntrada = PHP("http://" & banco.servidor & "/sistema/php/admcontrole/sendacionafacil.php", "POST", "titulo=Solicitacao de manutenção efetivada&mensagem=Sua solicitacao foi recebida com sucesso. Aguarde o profissional&count=18&token=" & tokenCliente & "&tipo=SimpleNotification&color=#ffffff&icone=zero")

                    Catch
                    End Try
                End If

                ' The same order holds as for the entry notice: clear the flag column first, then
                ' push. A row flagged in several columns sends each of its notices in one pass, in
                ' the order entry, start, on site, finished.
                If avisoInicio = "S" Then
                    sqlAviso = "update agenda set avisoinicio='N' where idagenda ='" & MySqlHelper.EscapeString(Convert.ToString(idAgenda)) & "' "
                    banco.EXECUTAR_COMANDO(sqlAviso)

                    Try
                        retornoInicio = PHP("http://" & banco.servidor & "/sistema/php/admcontrole/sendacionafacil.php", "POST", "titulo=Profissional a caminho&mensagem=O profissional já está a caminho.&count=18&token=" & tokenCliente & "&tipo=SimpleNotification&color=#ffffff&icone=zero")

                    Catch
                    End Try
                End If

                ' The on-site notice is driven by column 32. Its flag is cleared before the push,
                ' like the others.
                If avisoNoLocal = "S" Then

                    sqlAviso = "update agenda set avisonolocal='N' where idagenda ='" & MySqlHelper.EscapeString(Convert.ToString(idAgenda)) & "' "
                    banco.EXECUTAR_COMANDO(sqlAviso)

                    Try
                        retornoNoLocal = PHP("http://" & banco.servidor & "/sistema/php/admcontrole/sendacionafacil.php", "POST", "titulo=O profissional chegou&mensagem=O profissional já está no local para realizar o reparo.&count=18&token=" & tokenCliente & "&tipo=SimpleNotification&color=#ffffff&icone=zero")

                    Catch
                    End Try

                End If

                ' The finished notice is driven by column 33 and follows the same clear-then-push
                ' order.
                If avisoFinalizado = "S" Then

                    sqlAviso = "update agenda set avisofinalizado='N' where idagenda ='" & MySqlHelper.EscapeString(Convert.ToString(idAgenda)) & "' "
                    banco.EXECUTAR_COMANDO(sqlAviso)

                    Try
                        retornoFinalizado = PHP("http://" & banco.servidor & "/sistema/php/admcontrole/sendacionafacil.php", "POST", "titulo=Reparo finalizado&mensagem=O profissional já finalizou o serviço solicitado.&count=18&token=" & tokenCliente & "&tipo=SimpleNotification&color=#ffffff&icone=zero")

                    Catch
                    End Try

                End If

                Next

            ElseIf txtcategoria.Text = "Todos" Then

                ' This layout also reads bloqueioTotal from column 41 and the state in column 42.
                ' It sends the customer notices inside the loop, one set per late row.
                For linha2 = 0 To Me.gradealemao.Rows.Count - 1

                    ' Column 21 is read with no null check. It feeds both the LimeGreen rule and
                    ' verificaencerrado.
                    encerrado = gradealemao(21, linha2).Value

                    ' In this layout idAgenda is read once and not reassigned inside the loop, so
                    ' every update for the row uses this value.
                    idAgenda = gradealemao(0, linha2).Value


                    treta = gradealemao(13, linha2).Value

                    statusConfirmacao = treta
                    ' statusChegada defaults an empty cell to "False" below. The LimeGreen rule,
                    ' however, tests column 19 in the grid itself, so an empty arrival cell fails
                    ' that rule even though statusChegada reads "False".
                    statusChegada = gradealemao(19, linha2).Value


                    If Not IsDBNull(gradealemao(38, linha2).Value) Then
                        chatAtivo = gradealemao(38, linha2).Value
                    Else
                        chatAtivo = "N"
                    End If
                    If Not IsDBNull(gradealemao(39, linha2).Value) Then
                        chatPendente = gradealemao(39, linha2).Value
                    Else
                        chatPendente = 0
                    End If
                    If Not IsDBNull(gradealemao(22, linha2).Value) Then
                        observacao = gradealemao(22, linha2).Value
                    Else
                        observacao = ""
                    End If
                    If Not IsDBNull(gradealemao(23, linha2).Value) Then
                        bloqueado = gradealemao(23, linha2).Value
                    Else
                        bloqueado = ""
                    End If

                    ' The chat icon is set here for every row, before the date and lateness
                    ' checks.
                    cellImage6.Value = My.Resources.chatappoff_fw
                    cellImage7.Value = My.Resources.chatapponn_fw
                    If chatAtivo = "S" And chatPendente = 0 Then
                        gradealemao(45, linha2).Value = cellImage6.Value
                    ElseIf chatAtivo = "N" And chatPendente = 0 Then
                        gradealemao(45, linha2).Value = cellImage6.Value
                    Else
                        gradealemao(45, linha2).Value = cellImage7.Value
                        My.Computer.Audio.Play(My.Resources.alarmchat, AudioPlayMode.Background)
                    End If


                    ' cor is read after the icon step and used only by the ARGB step on column 24.
                    cor = gradealemao(25, linha2).Value
                    If (IsDBNull(gradealemao(36, linha2).Value)) Then

                        avisoEntrada = "N"
                    Else
                        avisoEntrada = gradealemao(36, linha2).Value
                    End If

                    avisoInicio = gradealemao(31, linha2).Value
                    avisoNoLocal = gradealemao(32, linha2).Value
                    avisoFinalizado = gradealemao(33, linha2).Value
                    tokenCliente = gradealemao(35, linha2).Value

                    If statusChegada = "" Then
                        statusChegada = "False"
                    End If

                    vox = gradealemao(16, linha2).Value
                    vozAvisada = vox
                    ' loc is not a local. localValor takes column 19 again and defaults empty to
                    ' "False", the same as statusChegada.
                    loc = gradealemao(19, linha2).Value
                    localValor = loc
                    If localValor = "" Then
                        localValor = "False"
                    End If


                    ' The end time is parsed the same way as in the first layout. A range without
                    ' a dash ends the pass through the outer Catch.
                    horaAgenda2 = gradealemao(5, linha2).Value.ToString

                    partesHora2 = Split(horaAgenda2, "-")
                    horaAgenda2 = partesHora2(1)

                    horaAgenda2 = horaAgenda2.Replace(" ", "")
                    hoje2 = Date.Today
                    ' As in the first layout, zero or less means the chosen date is today or
                    ' earlier.
                    comparaData2 = Date.Compare(verificadata.Value.Date, hoje2)
                    horaLimite2 = TimeOfDay.ToShortTimeString
                    horaLimite2 = horaLimite2.AddMinutes(Form1.minutoconfig)
                    If horaAgenda2 = "" Then
                        horaAgenda2 = horaLimite2
                    End If


                    ' ToString turns a null picture flag into an empty string, so it simply fails
                    ' the "S" test.
                    temImagem = gradealemao(30, linha2).Value.ToString
                    ' ToString on a null column 41 gives an empty string, so a missing total block
                    ' simply fails the "S" test.
                    bloqueioTotal = gradealemao(41, linha2).Value.ToString
                    ' Rows dated after today take the last Else. They get only the confirmation
                    ' tint, with no voice flag and no notices.
                    If comparaData2 <= 0 Then

                        If Date.Compare(horaAgenda2, horaLimite2) < 0 Then
                            ' Same late test as the first layout. Column 12 "S" keeps the row
                            ' Khaki, with no voice flag and no notices.
                            If gradealemao(12, linha2).Value.ToString = "S" Then

                                gradealemao(7, linha2).Style.BackColor = Color.Khaki
                                gradealemao(6, linha2).Style.BackColor = Color.Khaki
                                gradealemao(5, linha2).Style.BackColor = Color.Khaki
                                gradealemao(8, linha2).Style.BackColor = Color.Khaki
                                ' Unlike the first layout, the Khaki fill here also covers column
                                ' 14.
                                gradealemao(14, linha2).Style.BackColor = Color.Khaki


                                gradealemao(18, linha2).Style.BackColor = Color.Khaki
                                gradealemao(20, linha2).Style.BackColor = Color.Khaki
                                gradealemao(24, linha2).Style.BackColor = Color.Khaki

                                If statusConfirmacao = "CONFIRMADO" Then
                                    gradealemao(15, linha2).Style.BackColor = Color.Orange
                                ElseIf statusConfirmacao = "True" Then
                                    gradealemao(15, linha2).Style.BackColor = Color.GreenYellow
                                    gradealemao(15, linha2).Style.ForeColor = Color.Black
                                End If

                                ' LimeGreen applies only when every listed state is clear: columns
                                ' 42 and 19 "False", columns 23, 31 and 32 "N", and encerrado "N".
                                If gradealemao(42, linha2).Value = "False" And gradealemao(19, linha2).Value = "False" And gradealemao(23, linha2).Value = "N" And gradealemao(31, linha2).Value = "N" And gradealemao(32, linha2).Value = "N" And encerrado = "N" Then
                                    gradealemao(6, linha2).Style.BackColor = Color.LimeGreen
                                End If

                            Else

                                ' This Red fill includes column 15. For the two known confirmation
                                ' values, the tint applied right after replaces it.
                                gradealemao(7, linha2).Style.BackColor = Color.Red
                                gradealemao(6, linha2).Style.BackColor = Color.Red
                                gradealemao(5, linha2).Style.BackColor = Color.Red
                                gradealemao(8, linha2).Style.BackColor = Color.Red
                                gradealemao(14, linha2).Style.BackColor = Color.Red
                                gradealemao(15, linha2).Style.BackColor = Color.Red

                                gradealemao(18, linha2).Style.BackColor = Color.Red
                                gradealemao(20, linha2).Style.BackColor = Color.Red
                                gradealemao(24, linha2).Style.BackColor = Color.Red


                                gradealemao(5, linha2).Style.ForeColor = Color.White
                                gradealemao(6, linha2).Style.ForeColor = Color.White
                                gradealemao(7, linha2).Style.ForeColor = Color.White
                                gradealemao(8, linha2).Style.ForeColor = Color.White
                                gradealemao(14, linha2).Style.ForeColor = Color.White
                                gradealemao(15, linha2).Style.ForeColor = Color.White
                                gradealemao(18, linha2).Style.ForeColor = Color.White
                                gradealemao(20, linha2).Style.ForeColor = Color.White
                                gradealemao(24, linha2).Style.ForeColor = Color.White

                                If statusConfirmacao = "CONFIRMADO" Then
                                    gradealemao(15, linha2).Style.BackColor = Color.Orange
                                ElseIf statusConfirmacao = "True" Then
                                    gradealemao(15, linha2).Style.BackColor = Color.GreenYellow
                                    gradealemao(15, linha2).Style.ForeColor = Color.Black
                                End If

                                If gradealemao(42, linha2).Value = "False" And gradealemao(19, linha2).Value = "False" And gradealemao(23, linha2).Value = "N" And gradealemao(31, linha2).Value = "N" And gradealemao(32, linha2).Value = "N" And encerrado = "N" Then
                                    gradealemao(6, linha2).Style.BackColor = Color.LimeGreen
                                End If

                                ' A late row whose column 16 reads "False" gets the table update
                                ' whatever column 10 holds. Only the speech thread depends on
                                ' column 10.
                                If vozAvisada = "False" Then

                                    nomecli = gradealemao(7, linha2).Value


                                    ' Speech starts only for rows whose column 10 is "02". The
                                    ' voice flag below is still written for every late row that
                                    ' read "False".
                                    If Not IsDBNull(gradealemao(10, linha2).Value) AndAlso gradealemao(10, linha2).Value = "02" Then


                                        Try
                                            If avisovoz = True Then

                                                threadVoz2 = New System.Threading.Thread(AddressOf Me.Fill)
                                                ' ApartmentState must be set before Start, and
                                                ' nomecli is assigned before the thread starts.
                                                threadVoz2.ApartmentState = Threading.ApartmentState.STA
                                                nomecli = gradealemao(7, linha2).Value


                                                threadVoz2.Start()

                                            End If

                                        Catch
                                        End Try

                                    End If

                                    ' idAgenda here is the row's column 0 value, read at the top
                                    ' of this loop.
                                    sqlVoz2 = "update agenda set voice='True' where idagenda ='" & MySqlHelper.EscapeString(Convert.ToString(idAgenda)) & "' "
                                    banco.EXECUTAR_COMANDO(sqlVoz2)

                                End If

                                ' Each notice clears its flag in the table before the push, so a
                                ' failed push is not sent again on a later pass.
                                If avisoEntrada = "S" Then
                                    sqlAviso = "update agenda set avisoentrada='N' where idagenda ='" & MySqlHelper.EscapeString(Convert.ToString(idAgenda)) & "' "
                                    banco.EXECUTAR_COMANDO(sqlAviso)

                                    Try
                                        retornoEntrada2 = PHP("http://" & banco.servidor & "/sistema/php/admcontrole/sendacionafacil.php", "POST", "titulo=Solicitacao de manutenção efetivada&mensagem=Sua solicitacao foi recebida com sucesso. Aguarde o profissional&count=18&token=" & tokenCliente & "&tipo=SimpleNotification&color=#ffffff&icone=zero")

                                    Catch
                                    End Try
                                End If

                                ' The start notice is driven by column 31. The flag is cleared in
                                ' the table, then the push is attempted.
                                If avisoInicio = "S" Then
                                    sqlAviso = "update agenda set avisoinicio='N' where idagenda ='" & MySqlHelper.EscapeString(Convert.ToString(idAgenda)) & "' "
                                    banco.EXECUTAR_COMANDO(sqlAviso)

                                    Try
                                        retornoInicio2 = PHP("http://" & banco.servidor & "/sistema/php/admcontrole/sendacionafacil.php", "POST", "titulo=Profissional a caminho&mensagem=O profissional já está a caminho.&count=18&token=" & tokenCliente & "&tipo=SimpleNotification&color=#ffffff&icone=zero")

                                    Catch
                                    End Try
                                End If
                                ' The on-site notice is driven by column 32. A failed push is
                                ' swallowed after its flag is already cleared.
                                If avisoNoLocal = "S" Then

                                    sqlAviso = "update agenda set avisonolocal='N' where idagenda ='" & MySqlHelper.EscapeString(Convert.ToString(idAgenda)) & "' "
                                    banco.EXECUTAR_COMANDO(sqlAviso)

                                    Try
                                        retornoNoLocal2 = PHP("http://" & banco.servidor & "/sistema/php/admcontrole/sendacionafacil.php", "POST", "titulo=O profissional chegou&mensagem=O profissional já está no local para realizar o reparo.&count=18&token=" & tokenCliente & "&tipo=SimpleNotification&color=#ffffff&icone=zero")

                                    Catch
                                    End Try

                                End If

                                ' The finished notice is driven by column 33, with the same
                                ' clear-then-push order as the three above.
                                If avisoFinalizado = "S" Then

                                    sqlAviso = "update agenda set avisofinalizado='N' where idagenda ='" & MySqlHelper.EscapeString(Convert.ToString(idAgenda)) & "' "
                                    banco.EXECUTAR_COMANDO(sqlAviso)


                                    Try
                                        retornoFinalizado2 = PHP("http://" & banco.servidor & "/sistema/php/admcontrole/sendacionafacil.php", "POST", "titulo=Reparo finalizado&mensagem=O profissional já finalizou o serviço solicitado.&count=18&token=" & tokenCliente & "&tipo=SimpleNotification&color=#ffffff&icone=zero")

                                    Catch
                                    End Try

                                End If

                                ' Arrival "False" turns the cell red here, replacing the LimeGreen
                                ' set above. The check further down puts LimeGreen back when all
                                ' its conditions hold.
                                If statusChegada = "False" Then

                                    gradealemao(6, linha2).Style.BackColor = Color.Red
                                    gradealemao(6, linha2).Style.ForeColor = Color.White
                                ElseIf statusChegada = "True" Then
                                    gradealemao(6, linha2).Style.BackColor = Color.Yellow
                                    gradealemao(6, linha2).Style.ForeColor = Color.Black
                                Else

                                    gradealemao(6, linha2).Style.BackColor = Color.Yellow
                                    gradealemao(6, linha2).Style.ForeColor = Color.Black

                                End If
                                If bloqueado = "S" Then
                                    gradealemao(6, linha2).Style.BackColor = Color.Gray
                                    gradealemao(6, linha2).Style.ForeColor = Color.White

                                End If

                                ' Runs after the gray block tint, so a fully blocked row ends
                                ' black.
                                If bloqueioTotal = "S" Then

                                    gradealemao(6, linha2).Style.BackColor = Color.Black
                                    gradealemao(6, linha2).Style.ForeColor = Color.White

                                End If

                                If encerrado = "S" Then
                                    verificaencerrado(encerrado, linha2)
                                End If

                                ' In this layout notes come from column 22 and tint column 8.
                                If observacao <> "" Then

                                    gradealemao(8, linha2).Style.BackColor = Color.Plum
                                    gradealemao(8, linha2).Style.ForeColor = Color.White


                                End If

                                If temImagem = "S" Then

                                    gradealemao(28, linha2).Style.BackColor = Color.PaleVioletRed
                                    gradealemao(28, linha2).Style.ForeColor = Color.White

                                End If


                                ' This is the second icon step for the same row. For a late red
                                ' row with a pending chat, the alarm plays again in the same pass.
                                cellImage6.Value = My.Resources.chatappoff_fw
                                cellImage7.Value = My.Resources.chatapponn_fw
                                If chatAtivo = "S" And chatPendente = 0 Then
                                    gradealemao(45, linha2).Value = cellImage6.Value
                                ElseIf chatAtivo = "N" And chatPendente = 0 Then
                                    gradealemao(45, linha2).Value = cellImage6.Value
                                Else
                                    gradealemao(45, linha2).Value = cellImage7.Value
                                    My.Computer.Audio.Play(My.Resources.alarmchat, AudioPlayMode.Background)
                                End If
                                ' The confirmation tint on column 15 is applied again after the
                                ' arrival, block and closed steps.
                                If statusConfirmacao = "CONFIRMADO" Then
                                    gradealemao(15, linha2).Style.BackColor = Color.Orange
                                ElseIf statusConfirmacao = "True" Then
                                    gradealemao(15, linha2).Style.BackColor = Color.GreenYellow
                                    gradealemao(15, linha2).Style.ForeColor = Color.Black
                                End If

                                ' Repeated after the arrival, block and closed colors, so a row
                                ' meeting every condition still ends LimeGreen.
                                If gradealemao(42, linha2).Value = "False" And gradealemao(19, linha2).Value = "False" And gradealemao(23, linha2).Value = "N" And gradealemao(31, linha2).Value = "N" And gradealemao(32, linha2).Value = "N" And encerrado = "N" Then
                                    gradealemao(6, linha2).Style.BackColor = Color.LimeGreen
                                End If

                                ' The ARGB step comes last for late red rows, so column 24 ends
                                ' with the row's own color when cor converts.
                                If Not cor = "" Then
                                    Try
                                        gradealemao(24, linha2).Style.BackColor = Color.FromArgb(cor)
                                        gradealemao(24, linha2).Style.ForeColor = Color.White

                                    Catch
                                    End Try

                                End If

                            End If

                        Else
                            ' Not-late rows get the confirmation tint first, then the LimeGreen
                            ' rule, then the arrival, block, total block, closed, note, picture,
                            ' chat and ARGB steps.
                            If statusConfirmacao = "CONFIRMADO" Then
                                gradealemao(15, linha2).Style.BackColor = Color.Orange
                            ElseIf statusConfirmacao = "True" Then

                                gradealemao(15, linha2).Style.BackColor = Color.GreenYellow
                                gradealemao(15, linha2).Style.ForeColor = Color.Black

                            End If

                            ' LimeGreen needs column 19 "False", column 23 "N" and encerrado "N".
                            ' Those same values leave the arrival, gray block and closed steps
                            ' below doing nothing, so after this only the column 41 black tint can
                            ' change the cell.
                            If gradealemao(42, linha2).Value = "False" And gradealemao(19, linha2).Value = "False" And gradealemao(23, linha2).Value = "N" And gradealemao(31, linha2).Value = "N" And gradealemao(32, linha2).Value = "N" And encerrado = "N" Then
                                gradealemao(6, linha2).Style.BackColor = Color.LimeGreen
                            End If

                            ' Here "False" leaves column 6 as it is, which keeps a LimeGreen set
                            ' just above.
                            If statusChegada = "False" Then
                            ElseIf statusChegada = "True" Then
                                gradealemao(6, linha2).Style.BackColor = Color.Yellow
                                gradealemao(6, linha2).Style.ForeColor = Color.Black

                            Else

                                gradealemao(6, linha2).Style.BackColor = Color.Yellow
                                gradealemao(6, linha2).Style.ForeColor = Color.Black

                            End If
                            If bloqueado = "S" Then
                                gradealemao(6, linha2).Style.BackColor = Color.Gray
                                gradealemao(6, linha2).Style.ForeColor = Color.White

                            End If

                            ' The total block comes after the gray one, so a row flagged in both
                            ' columns 23 and 41 ends black with white text.
                            If bloqueioTotal = "S" Then

                                gradealemao(6, linha2).Style.BackColor = Color.Black
                                gradealemao(6, linha2).Style.ForeColor = Color.White

                            End If

                            If encerrado = "S" Then
                                verificaencerrado(encerrado, linha2)
                            End If

                            If observacao <> "" Then

                                gradealemao(8, linha2).Style.BackColor = Color.Plum
                                gradealemao(8, linha2).Style.ForeColor = Color.White


                            End If

                            If temImagem = "S" Then

                                gradealemao(28, linha2).Style.BackColor = Color.PaleVioletRed
                                gradealemao(28, linha2).Style.ForeColor = Color.White

                            End If


                            cellImage6.Value = My.Resources.chatappoff_fw
                            cellImage7.Value = My.Resources.chatapponn_fw
                            If chatAtivo = "S" And chatPendente = 0 Then
                                gradealemao(45, linha2).Value = cellImage6.Value
                            ElseIf chatAtivo = "N" And chatPendente = 0 Then
                                gradealemao(45, linha2).Value = cellImage6.Value
                            Else
                                gradealemao(45, linha2).Value = cellImage7.Value
                                My.Computer.Audio.Play(My.Resources.alarmchat, AudioPlayMode.Background)
                            End If

                            ' The same ARGB step as the late branch. A value that fails to convert
                            ' leaves column 24 as it was.
                            If Not cor = "" Then
                                Try
                                    gradealemao(24, linha2).Style.BackColor = Color.FromArgb(cor)
                                    gradealemao(24, linha2).Style.ForeColor = Color.White

                                Catch
                                End Try


                            End If

                            indiceCor2 = 0
                            corPendente = True
                            For indiceCor2 = 0 To Form1.gradecor.Count - 1

                            Next

                        End If
                    Else
                        ' A date after today gets only the confirmation tint.
                        If statusConfirmacao = "CONFIRMADO" Then
                            gradealemao(15, linha2).Style.BackColor = Color.Orange
                        ElseIf statusConfirmacao = "True" Then

                            gradealemao(15, linha2).Style.BackColor = Color.GreenYellow
                            gradealemao(15, linha2).Style.ForeColor = Color.Black

                        End If

                    End If
                Next
            Else


                ' The third layout reads other columns. The "S" test is on column 9, confirmation
                ' goes to column 12, and the name cells are columns 3, 4 and 5.
                For linha3 = 0 To Me.gradealemao.Rows.Count - 1

                    ' The closed flag and the row id come from the same columns as in the other
                    ' layouts, 21 and 0.
                    encerrado = gradealemao(21, linha3).Value

                    idAgenda = gradealemao(0, linha3).Value
                    treta = gradealemao(13, linha3).Value
                    ' cor and temImagem come from columns 25 and 30, the same columns as in the
                    ' first layout.
                    cor = gradealemao(25, linha3).Value

                    temImagem = gradealemao(30, linha3).Value

                    statusConfirmacao = treta


                    If Not IsDBNull(gradealemao(38, linha3).Value) Then
                        chatAtivo = gradealemao(38, linha3).Value
                    Else
                        chatAtivo = "N"
                    End If
                    If Not IsDBNull(gradealemao(39, linha3).Value) Then
                        chatPendente = gradealemao(39, linha3).Value
                    Else
                        chatPendente = 0
                    End If


                    ' Arrival state is read from column 16 here, the same cell later read as
                    ' vozAvisada.
                    statusChegada = gradealemao(16, linha3).Value
                    If statusChegada = "" Then
                        statusChegada = "False"
                    End If


                    ' The note in this layout comes from column 19 and tints column 5.
                    If Not IsDBNull(gradealemao(19, linha3).Value) Then
                        observacao = gradealemao(19, linha3).Value
                    Else
                        observacao = ""
                    End If
                    vox = gradealemao(16, linha3).Value
                    vozAvisada = vox

                    ' loc and localValor take column 19, which is the note cell in this layout.
                    loc = gradealemao(19, linha3).Value
                    localValor = loc
                    If localValor = "" Then
                        localValor = "False"
                    End If


                    ' The end time is parsed the same way as in the other layouts, from the text
                    ' after the first dash in column 5.
                    horaAgenda3 = gradealemao(5, linha3).Value.ToString

                    partesHora3 = Split(horaAgenda3, "-")
                    horaAgenda3 = partesHora3(1)

                    horaAgenda3 = horaAgenda3.Replace(" ", "")
                    hoje3 = Date.Today
                    comparaData3 = Date.Compare(verificadata.Value.Date, hoje3)

                    horaLimite3 = TimeOfDay.ToShortTimeString
                    horaLimite3 = horaLimite3.AddMinutes(Form1.minutoconfig)

                    ' This layout has no fallback for an empty end time. An empty value fails the
                    ' Date conversion in the compare below, and the outer Catch ends the pass.
                    If comparaData3 <= 0 Then

                        If Date.Compare(horaAgenda3, horaLimite3) < 0 Then

                            ' Column 9 "S" gives a Khaki fill on columns 3, 4, 5 and 11, with no
                            ' voice flag and no table write.
                            If gradealemao(9, linha3).Value.ToString = "S" Then

                                gradealemao(4, linha3).Style.BackColor = Color.Khaki
                                gradealemao(3, linha3).Style.BackColor = Color.Khaki
                                gradealemao(5, linha3).Style.BackColor = Color.Khaki
                                gradealemao(11, linha3).Style.BackColor = Color.Khaki


                                If statusConfirmacao = "CONFIRMADO" Then
                                    gradealemao(12, linha3).Style.BackColor = Color.Orange
                                ElseIf statusConfirmacao = "True" Then
                                    gradealemao(12, linha3).Style.BackColor = Color.GreenYellow
                                    gradealemao(15, linha3).Style.ForeColor = Color.Black
                                End If
                            Else


                                ' The Red fill covers columns 3 to 5, 11, 15, 17, 18 and 21, with
                                ' white text on the same set.
                                gradealemao(4, linha3).Style.BackColor = Color.Red
                                gradealemao(3, linha3).Style.BackColor = Color.Red
                                gradealemao(5, linha3).Style.BackColor = Color.Red
                                gradealemao(11, linha3).Style.BackColor = Color.Red


                                gradealemao(15, linha3).Style.BackColor = Color.Red
                                gradealemao(17, linha3).Style.BackColor = Color.Red
                                gradealemao(18, linha3).Style.BackColor = Color.Red
                                gradealemao(21, linha3).Style.BackColor = Color.Red


                                gradealemao(4, linha3).Style.ForeColor = Color.White
                                gradealemao(3, linha3).Style.ForeColor = Color.White
                                gradealemao(5, linha3).Style.ForeColor = Color.White
                                gradealemao(11, linha3).Style.ForeColor = Color.White


                                gradealemao(15, linha3).Style.ForeColor = Color.White


                                gradealemao(17, linha3).Style.ForeColor = Color.White
                                gradealemao(18, linha3).Style.ForeColor = Color.White
                                gradealemao(21, linha3).Style.ForeColor = Color.White

                                ' The voice rule matches the second layout. Speech starts only for
                                ' column 10 "02", while the table update runs for every late row
                                ' reading "False".
                                If vozAvisada = "False" Then
                                    If Not IsDBNull(gradealemao(10, linha3).Value) AndAlso gradealemao(10, linha3).Value = "02" Then


                                        Try
                                            If avisovoz = True Then


                                                threadVoz3 = New System.Threading.Thread(AddressOf Me.Fill)
                                                threadVoz3.ApartmentState = Threading.ApartmentState.STA

                                                ' nomecli takes column 7 here, as in the other
                                                ' layouts, before the thread starts.
                                                nomecli = gradealemao(7, linha3).Value
                                                threadVoz3.Start()


                                            End If
                                        Catch
                                        End Try

                                    End If

                                    sqlVoz3 = "update agenda set voice='True' where idagenda ='" & MySqlHelper.EscapeString(Convert.ToString(idAgenda)) & "' "
                                    banco.EXECUTAR_COMANDO(sqlVoz3)

                                End If

                                ' Confirmation goes to column 12 in this layout. Values other than
                                ' the two listed give red with white text.
                                If statusConfirmacao = "CONFIRMADO" Then
                                    gradealemao(12, linha3).Style.BackColor = Color.Orange
                                ElseIf statusConfirmacao = "True" Then
                                    gradealemao(12, linha3).Style.BackColor = Color.GreenYellow
                                    gradealemao(12, linha3).Style.ForeColor = Color.Black
                                Else
                                    gradealemao(12, linha3).Style.BackColor = Color.Red
                                    gradealemao(12, linha3).Style.ForeColor = Color.White

                                End If

                                ' "False" keeps the Red fill set above on column 3.
                                If statusChegada = "False" Then
                                ElseIf statusChegada = "True" Then
                                    gradealemao(3, linha3).Style.BackColor = Color.Yellow
                                    gradealemao(3, linha3).Style.ForeColor = Color.Black
                                Else

                                    gradealemao(3, linha3).Style.BackColor = Color.Yellow
                                    gradealemao(3, linha3).Style.ForeColor = Color.Black
                                End If
                                If bloqueado = "S" Then
                                    gradealemao(6, linha3).Style.BackColor = Color.Gray
                                    gradealemao(6, linha3).Style.ForeColor = Color.White

                                End If

                                ' Only a closed flag of "S" reaches verificaencerrado in this
                                ' layout.
                                If encerrado = "S" Then
                                    verificaencerrado(encerrado, linha3)
                                End If

                                If observacao <> "" Then

                                    gradealemao(5, linha3).Style.BackColor = Color.Plum
                                    gradealemao(5, linha3).Style.ForeColor = Color.White


                                End If

                                If temImagem = "S" Then

                                    gradealemao(28, linha3).Style.BackColor = Color.PaleVioletRed
                                    gradealemao(28, linha3).Style.ForeColor = Color.White

                                End If

                                ' In this layout the chat icon is set only on late rows without
                                ' column 9 "S". Khaki and not-late rows keep whatever column 45
                                ' already holds.
                                cellImage6.Value = My.Resources.chatappoff_fw
                                cellImage7.Value = My.Resources.chatapponn_fw
                                If chatAtivo = "S" And chatPendente = 0 Then
                                    gradealemao(45, linha3).Value = cellImage6.Value
                                ElseIf chatAtivo = "N" And chatPendente = 0 Then
                                    gradealemao(45, linha3).Value = cellImage6.Value
                                Else
                                    gradealemao(45, linha3).Value = cellImage7.Value
                                    My.Computer.Audio.Play(My.Resources.alarmchat, AudioPlayMode.Background)
                                End If

                                ' The ARGB step runs last in the late branch, so column 24 ends
                                ' with the row's own color when cor converts.
                                If Not cor = "" Then
                                    Try
                                        gradealemao(24, linha3).Style.BackColor = Color.FromArgb(cor)
                                        gradealemao(24, linha3).Style.ForeColor = Color.White

                                    Catch
                                    End Try

                                End If

                            End If

                        Else
                            ' Not-late rows get the confirmation, arrival, block, closed, picture
                            ' and ARGB steps here, but no note tint and no chat icon.
                            If statusConfirmacao = "CONFIRMADO" Then
                                gradealemao(12, linha3).Style.BackColor = Color.Orange
                            ElseIf statusConfirmacao = "True" Then
                                gradealemao(12, linha3).Style.BackColor = Color.GreenYellow
                                gradealemao(15, linha3).Style.ForeColor = Color.Black
                            End If

                            If statusChegada = "False" Then
                            ElseIf statusChegada = "True" Then
                                gradealemao(3, linha3).Style.BackColor = Color.Yellow
                            Else


                                gradealemao(3, linha3).Style.BackColor = Color.Yellow

                            End If
                            If bloqueado = "S" Then
                                gradealemao(6, linha3).Style.BackColor = Color.Gray
                                gradealemao(6, linha3).Style.ForeColor = Color.White

                            End If

                            If encerrado = "S" Then
                                verificaencerrado(encerrado, linha3)
                            End If

                            If temImagem = "S" Then

                                gradealemao(28, linha3).Style.BackColor = Color.PaleVioletRed
                                gradealemao(28, linha3).Style.ForeColor = Color.White

                            End If

                            If Not cor = "" Then
                                Try
                                    gradealemao(24, linha3).Style.BackColor = Color.FromArgb(cor)
                                    gradealemao(24, linha3).Style.ForeColor = Color.White

                                Catch
                                End Try

                            End If

                            'pegando a cor pela gradecor
                            indiceCor3 = 0
                            ' This is the same repeated walk as in the first layout. It writes
                            ' column 12 instead of column 15, and the index is again not read
                            ' inside.
                            For indiceCor3 = 0 To Form1.gradecor.Count - 1

                                ' statusConfirmacao and idAgenda are overwritten as in the first
                                ' layout. Nothing later in this row's iteration reads them.
                                For linhaCor3 = 0 To gradealemao.Rows.Count - 1
                                    nome = gradealemao(0, linhaCor3).Value

                                    idAgenda = gradealemao(0, linhaCor3).Value
                                    statusConfirmacao = gradealemao(13, linhaCor3).Value

                                    If Form1.gradecor.Contains(nome) Then

                                        If statusConfirmacao = "CONFIRMADO" Then
                                            gradealemao(12, linhaCor3).Style.BackColor = Color.Orange
                                        Else
                                            gradealemao(12, linhaCor3).Style.BackColor = Color.GreenYellow
                                            gradealemao(15, linhaCor3).Style.ForeColor = Color.Black

                                        End If

                                    End If

                                Next
                            Next

                        End If

                    End If
                Next

            End If


            ' Starts a background picture load per row. An empty column 28 skips the row. An empty
            ' column 30 also skips the row.
            linhaImagem = 0
            ' This loop runs after whichever layout was chosen and visits every row of the grid.
            For linhaImagem = 0 To Me.gradealemao.Rows.Count - 1
                ' A Thread object is created for each row before any test, whether or not it is
                ' started.
                threadImagem = New System.Threading.Thread(AddressOf Me.Fill222)
                ' nome and numerosenha are shared fields assigned before the thread is started.
                nome = Me.gradealemao(0, linhaImagem).Value

                ' numerosenha takes this row's column 28 text before the test, so it already holds
                ' that text when a load starts.
                numerosenha = gradealemao(28, linhaImagem).Value.ToString
                If gradealemao(28, linhaImagem).Value.ToString = "" Then
                    ' For an empty column 28, nome is set to that empty text, and no thread is
                    ' started or aborted for the row.
                    nome = gradealemao(28, linhaImagem).Value.ToString
                Else
                    ' ToString gives an empty string for a null column 30, which the length test
                    ' below then skips.
                    imagemMarcada = gradealemao(30, linhaImagem).Value.ToString

                    ' The color is read after the layout code has run. It reflects a PaleVioletRed
                    ' set earlier in this pass or left over from a previous one.
                    h_cell = gradealemao(28, linhaImagem).Style.BackColor
                    corCelula = h_cell.ToString

                    ' Continue For moves to the next row before the thread is either started or
                    ' aborted.
                    If imagemMarcada.length < 1 Then
                        Continue For
                    End If
                    ' Color.ToString gives "Color [PaleVioletRed]" only for the named color. An
                    ' equal color built from ARGB values prints its components instead and would
                    ' not match. A load starts only when column 30 is "N" and the cell was not
                    ' tinted for a picture.
                    If corCelula <> "Color [PaleVioletRed]" And imagemMarcada = "N" Then


                        ' The apartment state is set before Start, as for the speech threads.
                        threadImagem.ApartmentState = Threading.ApartmentState.STA
                        threadImagem.Start()
                        ' Gold marks the cell as having had a load started in this pass.
                        gradealemao(28, linhaImagem).Style.BackColor = Color.Gold
                    Else
                        ' The thread created for this row was never started. It is aborted here
                        ' instead.
                        threadImagem.Abort()

                    End If

                End If

            Next

            ' Clears the selection so the selection highlight does not cover the row colors.
            gradealemao.ClearSelection()
        Catch
        End Try
    End Sub

End Class
