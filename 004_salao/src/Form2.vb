''' <summary>
''' Asks for a user name and password, looks up the matching usuario id with a Clsbanco query, and
''' hands that id and name to an action on another form. The public cancela field picks which form
''' and method receive them. Any value without its own branch opens Form1 as a login instead.
''' picaviso_Click does this work and also runs when Enter is pressed, through Form2_KeyDown, while
''' Button1_Click repeats the same branches. On load the form sets three Form1 flags and closes both
''' connections held by its own Clsbanco instance.
''' </summary>
Public Class Form2
    Dim sql As String
    Dim sql2 As String
    ''' <summary>
    ''' Each lookup goes through Consulta on this instance, and verifica closes its objcon and
    ''' objcon2 connections.
    ''' </summary>
    Dim banco As New Clsbanco
    ''' <summary>
    ''' Holds the last lookup result; a match leaves the user id at row 0, column 0.
    ''' </summary>
    Dim var1 As New DataTable
    Dim var2 As New DataTable
    ''' <summary>
    ''' Chooses the action run after a good login: 1 to 6 and 8 each have a branch, and every other
    ''' value, such as 0 or 7, takes the final branch that opens Form1. It is set on the form
    ''' instance before the form is used.
    ''' </summary>
    Public cancela As Integer

    ''' <summary>
    ''' Makes a value fit inside a single-quoted SQL literal by doubling backslashes and then single
    ''' quotes, so O'Neil becomes O''Neil and a\b becomes a\\b. Both fields of every lookup pass
    ''' through it.
    ''' </summary>
    Private Function SqlTexto(valor As String) As String
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' The message box and Me.Close in the outer Catch run only if something in the outer Try
    ''' throws.
    ''' </summary>
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            Try

            Catch

            End Try

            ' Sets three public flags on the default Form1 instance to True before any login
            ' happens.
            Form1.sms_liberacao = True
            Form1.gcm_liberacao = True
            Form1.mapa_liberacao = True
        Catch
            MessageBox.Show("Seu computador informa que o Modem ou um cabo de rede parecem estar desligados, desconectados ou com problema. Verifique sua conexão com a internet. Não há conexão com o seu DOMÍNIO/NUVEM.")
            Me.Close()
        End Try


        ' Runs after the Try block whatever its outcome, so both connections start closed.
        verifica()

    End Sub

    ''' <summary>
    ''' Uses the same branches as picaviso_Click, with two differences: its Catch swallows errors
    ''' without any message, and its final branch also calls Form1.boasvindas.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)


        Try

            If cancela = 1 Then
                ' The query matches the user name and password as typed, both passed through
                ' SqlTexto, and asks only for the id.
                sql = "select id from usuario where usuario='" & SqlTexto(txtnome.Text) & "' and senha='" & SqlTexto(txtsenha.Text) & "'"
                var1 = banco.Consulta(sql)
                ' The repeated cancela test always holds inside this branch, so only the row count
                ' decides between the error message and the action.
                If cancela = 1 And var1.Rows.Count = 0 Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")


                ElseIf cancela = 1 And var1.Rows.Count <> 0 Then
                    ' The target form's idlog and removedor are set before its handler is called,
                    ' so that handler can read them.
                    itensagendados.idlog = var1.Rows(0)(0)
                    itensagendados.removedor = txtnome.Text
                    itensagendados.exc_Click(sender, e)
                    Me.Close()

                End If


            ElseIf cancela = 2 Then
                sql = "select id from usuario where usuario='" & SqlTexto(txtnome.Text) & "' and senha='" & SqlTexto(txtsenha.Text) & "'"
                var1 = banco.Consulta(sql)
                If cancela = 2 And var1.Rows.Count = 0 Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf cancela = 2 And var1.Rows.Count <> 0 Then
                    marcacao.idlog = var1.Rows(0)(0)
                    marcacao.removedor = txtnome.Text
                    marcacao.removerlinhagendamento()
                    Me.Close()


                End If


            ElseIf cancela = 3 Then
                sql = "select id from usuario where usuario='" & SqlTexto(txtnome.Text) & "' and senha='" & SqlTexto(txtsenha.Text) & "'"
                var1 = banco.Consulta(sql)
                If cancela = 3 And var1.Rows.Count = 0 Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf cancela = 3 And var1.Rows.Count <> 0 Then
                    itensagendados.idlog = var1.Rows(0)(0)
                    itensagendados.removedor = txtnome.Text
                    itensagendados.removelinhagendamento()
                    Me.Close()


                End If

            ElseIf cancela = 4 Then
                sql = "select id from usuario where usuario='" & SqlTexto(txtnome.Text) & "' and senha='" & SqlTexto(txtsenha.Text) & "'"
                var1 = banco.Consulta(sql)
                If cancela = 4 And var1.Rows.Count = 0 Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf cancela = 4 And var1.Rows.Count <> 0 Then
                    itensagendados.idlog = var1.Rows(0)(0)
                    itensagendados.removedor = txtnome.Text
                    itensagendados.cancelapelobotao()
                    Me.Close()


                End If
            ElseIf cancela = 5 Then
                sql = "select id from usuario where usuario='" & SqlTexto(txtnome.Text) & "' and senha='" & SqlTexto(txtsenha.Text) & "'"
                var1 = banco.Consulta(sql)
                If cancela = 5 And var1.Rows.Count = 0 Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf cancela = 5 And var1.Rows.Count <> 0 Then
                    marcacao.idlog = var1.Rows(0)(0)
                    marcacao.removedor = txtnome.Text
                    marcacao.Button4_Click_1(sender, e)
                    Me.Close()

                End If


            ElseIf cancela = 6 Then
                sql = "select id from usuario where usuario='" & SqlTexto(txtnome.Text) & "' and senha='" & SqlTexto(txtsenha.Text) & "'"
                var1 = banco.Consulta(sql)
                If cancela = 6 And var1.Rows.Count = 0 Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf cancela = 6 And var1.Rows.Count <> 0 Then
                    agenda.idlog = var1.Rows(0)(0)
                    agenda.removedor = txtnome.Text
                    agenda.removecomautorizacao()
                    Me.Close()

                End If
            ElseIf cancela = 8 Then
                sql = "select id from usuario where usuario='" & SqlTexto(txtnome.Text) & "' and senha='" & SqlTexto(txtsenha.Text) & "'"
                var1 = banco.Consulta(sql)
                If cancela = 8 And var1.Rows.Count = 0 Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf cancela = 8 And var1.Rows.Count <> 0 Then
                    frmpacotes.idlog = var1.Rows(0)(0)
                    frmpacotes.removedor = txtnome.Text
                    frmpacotes.treta()
                    Me.Close()

                End If
            ElseIf cancela <> 1 Then
                ' Reached for any cancela other than 1 to 6 and 8, because every earlier branch
                ' failed to match.
                sql = "select id from usuario where usuario='" & SqlTexto(txtnome.Text) & "' and senha='" & SqlTexto(txtsenha.Text) & "'"
                var1 = banco.Consulta(sql)
                If cancela <> 1 And var1.Rows.Count = 0 Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf cancela <> 1 And var1.Rows.Count <> 0 Then
                    Form1.nomemanipulador = txtnome.Text
                    Form1.Show()
                    Form1.idlog = var1.Rows(0)(0)
                    itensagendados.idlog = var1.Rows(0)(0).ToString
                    marcacao.idlog = var1.Rows(0)(0)
                    ' Called only here, after Show and after idlog is set.
                    Form1.boasvindas()

                    Me.Close()


                End If
            End If
        Catch
        End Try



    End Sub

    ''' <summary>
    ''' Enter submits the same way as clicking picaviso, with the key event passed on as e.
    ''' </summary>
    Private Sub Form2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            picaviso_Click(sender, e)
        End If
    End Sub

    Private Sub txtnome_TextChanged(sender As Object, e As EventArgs) Handles txtnome.TextChanged

    End Sub

    ''' <summary>
    ''' Runs one lookup of usuario by name and password, then dispatches on cancela. No match shows
    ''' an error and keeps the form open. A match copies the id and name to the chosen form, calls
    ''' its action and closes this form.
    ''' </summary>
    Private Sub picaviso_Click(sender As Object, e As EventArgs) Handles picaviso.Click

        Try


            ' Each branch builds and runs its own copy of the same query before checking the
            ' result.
            If cancela = 1 Then
                sql = "select id from usuario where usuario='" & SqlTexto(txtnome.Text) & "' and senha='" & SqlTexto(txtsenha.Text) & "'"
                var1 = banco.Consulta(sql)
                ' Zero rows means no user has both this name and this password.
                If cancela = 1 And var1.Rows.Count = 0 Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")


                ElseIf cancela = 1 And var1.Rows.Count <> 0 Then
                    ' Raises the exc_Click handler on itensagendados directly, passing this form's
                    ' sender and event args.
                    itensagendados.idlog = var1.Rows(0)(0)
                    itensagendados.removedor = txtnome.Text
                    itensagendados.exc_Click(sender, e)
                    Me.Close()

                End If


            ElseIf cancela = 2 Then
                sql = "select id from usuario where usuario='" & SqlTexto(txtnome.Text) & "' and senha='" & SqlTexto(txtsenha.Text) & "'"
                var1 = banco.Consulta(sql)
                If cancela = 2 And var1.Rows.Count = 0 Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf cancela = 2 And var1.Rows.Count <> 0 Then
                    ' cancela 2 and 5 both act on marcacao: 2 calls removerlinhagendamento, and 5
                    ' raises Button4_Click_1.
                    marcacao.idlog = var1.Rows(0)(0)
                    marcacao.removedor = txtnome.Text
                    marcacao.removerlinhagendamento()
                    Me.Close()


                End If


            ElseIf cancela = 3 Then
                sql = "select id from usuario where usuario='" & SqlTexto(txtnome.Text) & "' and senha='" & SqlTexto(txtsenha.Text) & "'"
                var1 = banco.Consulta(sql)
                If cancela = 3 And var1.Rows.Count = 0 Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf cancela = 3 And var1.Rows.Count <> 0 Then
                    itensagendados.idlog = var1.Rows(0)(0)
                    itensagendados.removedor = txtnome.Text
                    itensagendados.removelinhagendamento()
                    Me.Close()


                End If

            ElseIf cancela = 4 Then
                ' For example, cancela = 4 with a matching login sets itensagendados.idlog to the
                ' found id, sets removedor to the typed name, runs cancelapelobotao and then
                ' closes this form.
                sql = "select id from usuario where usuario='" & SqlTexto(txtnome.Text) & "' and senha='" & SqlTexto(txtsenha.Text) & "'"
                var1 = banco.Consulta(sql)
                If cancela = 4 And var1.Rows.Count = 0 Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf cancela = 4 And var1.Rows.Count <> 0 Then
                    itensagendados.idlog = var1.Rows(0)(0)
                    itensagendados.removedor = txtnome.Text
                    itensagendados.cancelapelobotao()
                    Me.Close()


                End If
            ElseIf cancela = 5 Then
                sql = "select id from usuario where usuario='" & SqlTexto(txtnome.Text) & "' and senha='" & SqlTexto(txtsenha.Text) & "'"
                var1 = banco.Consulta(sql)
                If cancela = 5 And var1.Rows.Count = 0 Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf cancela = 5 And var1.Rows.Count <> 0 Then
                    marcacao.idlog = var1.Rows(0)(0)
                    marcacao.removedor = txtnome.Text
                    marcacao.Button4_Click_1(sender, e)
                    Me.Close()

                End If


            ElseIf cancela = 6 Then
                sql = "select id from usuario where usuario='" & SqlTexto(txtnome.Text) & "' and senha='" & SqlTexto(txtsenha.Text) & "'"
                var1 = banco.Consulta(sql)
                If cancela = 6 And var1.Rows.Count = 0 Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf cancela = 6 And var1.Rows.Count <> 0 Then
                    ' cancela 6 goes to agenda and cancela 8 goes to frmpacotes, each with the
                    ' same idlog and removedor pattern.
                    agenda.idlog = var1.Rows(0)(0)
                    agenda.removedor = txtnome.Text
                    agenda.removecomautorizacao()
                    Me.Close()

                End If
            ElseIf cancela = 8 Then
                sql = "select id from usuario where usuario='" & SqlTexto(txtnome.Text) & "' and senha='" & SqlTexto(txtsenha.Text) & "'"
                var1 = banco.Consulta(sql)
                If cancela = 8 And var1.Rows.Count = 0 Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf cancela = 8 And var1.Rows.Count <> 0 Then
                    frmpacotes.idlog = var1.Rows(0)(0)
                    frmpacotes.removedor = txtnome.Text
                    frmpacotes.treta()
                    Me.Close()

                End If
            ElseIf cancela <> 1 Then
                ' The login path: for example, cancela = 0 and a good password show Form1 and give
                ' the id to Form1, itensagendados and marcacao.
                sql = "select id from usuario where usuario='" & SqlTexto(txtnome.Text) & "' and senha='" & SqlTexto(txtsenha.Text) & "'"
                var1 = banco.Consulta(sql)
                If cancela <> 1 And var1.Rows.Count = 0 Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf cancela <> 1 And var1.Rows.Count <> 0 Then
                    ' The typed name reaches Form1 before Show, and the id is set only after Show
                    ' returns.
                    Form1.nomemanipulador = txtnome.Text
                    Form1.Show()
                    Form1.idlog = var1.Rows(0)(0)
                    ' itensagendados gets the id as a string here, while Form1 and marcacao get
                    ' the raw cell value.
                    itensagendados.idlog = var1.Rows(0)(0).ToString
                    marcacao.idlog = var1.Rows(0)(0)

                    Me.Close()


                End If
            End If
        Catch ex As Exception
            ' Any exception from the query or from a target form's handler lands here, and this
            ' form stays open.
            MessageBox.Show("Não foi possível validar o usuário. Verifique sua conexão com o banco de dados." & vbCrLf & ex.Message)
        End Try


    End Sub

    Private Sub txtsenha_TextChanged(sender As Object, e As EventArgs) Handles txtsenha.TextChanged

    End Sub

    ''' <summary>
    ''' Asks before quitting the whole application, not just this form.
    ''' </summary>
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        Dim resposta As String
        resposta = MsgBox("TEM CERTEZA QUE QUER FECHAR?", vbQuestion + vbYesNo, "OS ADMIN")
        ' On Yes the form closes, Application.Exit runs, and execution then reaches End, which
        ' stops the process at once. On No, Exit Sub returns before End.
        If resposta = vbYes Then
            Me.Close()
            Application.Exit()


        Else

            Exit Sub
        End If
        End

    End Sub
    ''' <summary>
    ''' Closes each connection only when it is Open and leaves a connection in any other state as it
    ''' is.
    ''' </summary>
    Sub verifica()
        If banco.objcon2.State = ConnectionState.Open Then
            banco.objcon2.Close()
        End If
        If banco.objcon.State = ConnectionState.Open Then
            banco.objcon.Close()
        End If

    End Sub

End Class
