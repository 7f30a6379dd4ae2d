Imports MySql.Data.MySqlClient
Imports MySql.Data
''' <summary>
''' A password check that must pass before a removal or cancellation on another form is carried out.
''' The caller sets cancela to pick the action and, for some actions, numerolinha to the grid row
''' involved, then shows this form. picaviso_Click looks the typed user up in the usuario table and,
''' on a match, hands that user's id as idlog and the typed name as removedor to the target form
''' before calling its removal routine. The two radio buttons set the cancelaos flag that some
''' actions pass along.
''' </summary>
Public Class cancelamento
    ''' <summary>
    ''' Action code read by picaviso_Click. Values 1 to 6 and 8 to 11 each pick one target routine.
    ''' Any other value, such as 0 or 7, opens Form1 and records the user as the logged-in operator.
    ''' </summary>
    Public cancela As Integer
    Dim tabela As DataTable
    Dim Sql As String
    Dim banco As New Clsbanco
    ''' <summary>
    ''' Starts False and is changed only by the radio button handlers. Actions 4, 9, 10 and 11 read
    ''' it.
    ''' </summary>
    Dim cancelaos As Boolean = False
    ''' <summary>
    ''' Declared without a type, so its members are looked up at run time. Actions 9 and 10 expect a
    ''' grid row whose DataBoundItem exposes a Row. If it is unset or of another kind, the exception
    ''' ends in the Catch message box.
    ''' </summary>
    Public numerolinha
    Dim modo As String
Public idagenda As Integer
Public idproduto As Integer
Public iditenspedidos As Integer


    Private Sub cancelamento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter runs the same check as clicking the confirm image. The key event arguments are
        ' passed on as plain EventArgs.
        If e.KeyCode = Keys.Enter Then
            picaviso_Click(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Every branch runs the same lookup and treats zero returned rows as a failed login. Otherwise
    ''' it takes the id in the first column of the first row. Any exception, whether from the query
    ''' or from a target form, is shown as a message and leaves this form open.
    ''' </summary>
    Private Sub picaviso_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picaviso.Click
        Try
            If cancela = 11 Then
                ' Both typed values are escaped with MySqlHelper.EscapeString before being placed
                ' inside the quoted literals. A quote typed in the name or password therefore
                ' stays part of the value.
                Me.Sql = "select id from usuario where usuario='" & MySqlHelper.EscapeString(Me.txtnome.Text) & "' and senha='" & MySqlHelper.EscapeString(Me.txtsenha.Text) & "'"
                Me.tabela = (Me.banco.Consulta(Me.Sql))

                ' With no matching row the form stays open, so the user can correct the entry and
                ' press Enter again.
                If (Me.cancela = 11) And ((Me.tabela.Rows.Count = 0)) Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf (Me.cancela = 11) And ((Me.tabela.Rows.Count <> 0)) Then
                    ' The user's id and name are passed on only when cancelaos is True. When it is
                    ' False, idlog and removedor on itensagendados keep whatever they already
                    ' held.
                    If cancelaos = True Then
                        itensagendados.idlog = Me.tabela.Rows(0)(0)
                        itensagendados.removedor = Me.txtnome.Text
                        itensagendados.cancelaos = True
                    Else
                        itensagendados.cancelaos = False
                    End If
                    ' The deletion runs before itensagendados is closed, while that form still
                    ' exists.
                    itensagendados.excluiagenda()
                    itensagendados.Close()
                    Me.Close()
                End If
            ElseIf cancela = 10 Then
                Me.Sql = "select id from usuario where usuario='" & MySqlHelper.EscapeString(Me.txtnome.Text) & "' and senha='" & MySqlHelper.EscapeString(Me.txtsenha.Text) & "'"
                Me.tabela = (Me.banco.Consulta(Me.Sql))

                If (Me.cancela = 10) And ((Me.tabela.Rows.Count = 0)) Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf (Me.cancela = 10) And ((Me.tabela.Rows.Count <> 0)) Then
                    If cancelaos = True Then
                        itensagendados.idlog = Me.tabela.Rows(0)(0)
                        itensagendados.removedor = Me.txtnome.Text
                        itensagendados.cancelaos = True
                    Else
                        itensagendados.cancelaos = False
                    End If
                    ' Removes the item identified by itensagendados.cod, a value set on that form
                    ' and not by this one.
                    itensagendados.exclui_itens(itensagendados.cod)
                    ' The row is removed from the DataTable behind the grid, not through the grid.
                    numerolinha.DataBoundItem.Row.Table.Rows.Remove(numerolinha.DataBoundItem.Row)
                    ' This runs only after the row has left the table, so whatever it reads from
                    ' that table no longer includes the removed item.
                    itensagendados.somaitens()
                    Me.Close()
                End If
            ElseIf cancela = 9 Then
                Me.Sql = "select id from usuario where usuario='" & MySqlHelper.EscapeString(Me.txtnome.Text) & "' and senha='" & MySqlHelper.EscapeString(Me.txtsenha.Text) & "'"
                Me.tabela = (Me.banco.Consulta(Me.Sql))

                If (Me.cancela = 9) And ((Me.tabela.Rows.Count = 0)) Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf (Me.cancela = 9) And ((Me.tabela.Rows.Count <> 0)) Then
                    If cancelaos = True Then
                        itensagendados.idlog = Me.tabela.Rows(0)(0)
                        itensagendados.removedor = Me.txtnome.Text
                        itensagendados.cancelaos = True
                    Else
                        itensagendados.cancelaos = False
                    End If
                    ' Example: with RadioButton2 checked, cancelaos is True. idlog and removedor
                    ' are set, removeprod runs, the row leaves the table, the total is
                    ' recalculated, and this form closes. With RadioButton1 checked, only
                    ' cancelaos = False is passed on.
                    itensagendados.removeprod()
                    ' The row goes from the grid's table: Mono's Rows.Remove leaves a bound row's data in place.
                    numerolinha.DataBoundItem.Row.Table.Rows.Remove(numerolinha.DataBoundItem.Row)
                    itensagendados.somaitens()
                    Me.Close()
                End If
            ElseIf cancela = 1 Then
                Me.Sql = "select id from usuario where usuario='" & MySqlHelper.EscapeString(Me.txtnome.Text) & "' and senha='" & MySqlHelper.EscapeString(Me.txtsenha.Text) & "'"
                Me.tabela = (Me.banco.Consulta(Me.Sql))

                If (Me.cancela = 1) And ((Me.tabela.Rows.Count = 0)) Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf (Me.cancela = 1) And ((Me.tabela.Rows.Count <> 0)) Then
                    ' Unlike actions 9 to 11, this passes the user along whatever the radio
                    ' buttons say. It then runs the other form's click handler directly, with this
                    ' form's sender and event arguments.
                    itensagendados.idlog = Me.tabela.Rows(0)(0)
                    itensagendados.removedor = Me.txtnome.Text
                    itensagendados.exc_Click(sender, e)
                    Me.Close()

                End If
            ElseIf cancela = 2 Then
                Me.Sql = "select id from usuario where usuario='" & MySqlHelper.EscapeString(Me.txtnome.Text) & "' and senha='" & MySqlHelper.EscapeString(Me.txtsenha.Text) & "'"
                Me.tabela = (Me.banco.Consulta(Me.Sql))

                If (Me.cancela = 2) And ((Me.tabela.Rows.Count = 0)) Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf (Me.cancela = 2) And ((Me.tabela.Rows.Count <> 0)) Then
                    marcacao.idlog = Me.tabela.Rows(0)(0)
                    marcacao.removedor = Me.txtnome.Text
                    marcacao.removerlinhagendamento()
                    Me.Close()

                End If
            ElseIf cancela = 3 Then
                Me.Sql = "select id from usuario where usuario='" & MySqlHelper.EscapeString(Me.txtnome.Text) & "' and senha='" & MySqlHelper.EscapeString(Me.txtsenha.Text) & "'"
                Me.tabela = (Me.banco.Consulta(Me.Sql))

                If (Me.cancela = 3) And ((Me.tabela.Rows.Count = 0)) Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf (Me.cancela = 3) And ((Me.tabela.Rows.Count <> 0)) Then
                    itensagendados.idlog = Me.tabela.Rows(0)(0)
                    itensagendados.removedor = Me.txtnome.Text
                    itensagendados.removelinhagendamento()
                    Me.Close()

                End If
            ElseIf cancela = 4 Then
                Me.Sql = "select id from usuario where usuario='" & MySqlHelper.EscapeString(Me.txtnome.Text) & "' and senha='" & MySqlHelper.EscapeString(Me.txtsenha.Text) & "'"
                Me.tabela = (Me.banco.Consulta(Me.Sql))

                If (Me.cancela = 4) And ((Me.tabela.Rows.Count = 0)) Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf (Me.cancela = 4) And ((Me.tabela.Rows.Count <> 0)) Then
                    itensagendados.idlog = Me.tabela.Rows(0)(0)
                    itensagendados.removedor = Me.txtnome.Text
                    ' The flag is copied as it is, so both True and False reach cancelapelobotao
                    ' together with the user's id and name.
                    itensagendados.cancelaos = Me.cancelaos
                    itensagendados.cancelapelobotao()
                    Me.Close()
                End If
            ElseIf cancela = 5 Then
                Me.Sql = "select id from usuario where usuario='" & MySqlHelper.EscapeString(Me.txtnome.Text) & "' and senha='" & MySqlHelper.EscapeString(Me.txtsenha.Text) & "'"
                Me.tabela = (Me.banco.Consulta(Me.Sql))

                If (Me.cancela = 5) And ((Me.tabela.Rows.Count = 0)) Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf (Me.cancela = 5) And ((Me.tabela.Rows.Count <> 0)) Then
                    marcacao.idlog = Me.tabela.Rows(0)(0)
                    marcacao.removedor = Me.txtnome.Text
                    marcacao.Button4_Click_1(sender, e)
                    Me.Close()

                End If
            ElseIf cancela = 6 Then
                Me.Sql = "select id from usuario where usuario='" & MySqlHelper.EscapeString(Me.txtnome.Text) & "' and senha='" & MySqlHelper.EscapeString(Me.txtsenha.Text) & "'"
                Me.tabela = (Me.banco.Consulta(Me.Sql))

                If (Me.cancela = 6) And ((Me.tabela.Rows.Count = 0)) Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf (Me.cancela = 6) And ((Me.tabela.Rows.Count <> 0)) Then
                    agenda.idlog = Me.tabela.Rows(0)(0)
                    agenda.removedor = Me.txtnome.Text
                    agenda.removecomautorizacao()
                    Me.Close()
                End If
            ElseIf cancela = 8 Then
                Me.Sql = "select id from usuario where usuario='" & MySqlHelper.EscapeString(Me.txtnome.Text) & "' and senha='" & MySqlHelper.EscapeString(Me.txtsenha.Text) & "'"
                Me.tabela = (Me.banco.Consulta(Me.Sql))

                If (Me.cancela = 8) And ((Me.tabela.Rows.Count = 0)) Then
                    MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                ElseIf (Me.cancela = 8) And ((Me.tabela.Rows.Count <> 0)) Then
                    frmpacotes.idlog = Me.tabela.Rows(0)(0)
                    frmpacotes.removedor = Me.txtnome.Text
                    frmpacotes.treta()
                    Me.Close()
                End If
            Else
                ' Inside this Else the code is already past the branch for 1, so the check always
                ' passes for any code that reaches here.
                If cancela <> 1 Then
                    Me.Sql = "select id from usuario where usuario='" & MySqlHelper.EscapeString(Me.txtnome.Text) & "' and senha='" & MySqlHelper.EscapeString(Me.txtsenha.Text) & "'"
                    Me.tabela = (Me.banco.Consulta(Me.Sql))

                    If (Me.cancela <> 1) And ((Me.tabela.Rows.Count = 0)) Then
                        MessageBox.Show("Não existe este usuário ou a senha foi digitada errada")
                    ElseIf (Me.cancela <> 1) And ((Me.tabela.Rows.Count <> 0)) Then
                        ' Form1 is shown before idlog and nomemanipulador are assigned. Code that
                        ' runs while it is being shown still sees their earlier values.
                        Form1.Show()
                        Form1.idlog = Me.tabela.Rows(0)(0)
                        ' Only this target receives the id converted to text. Form1 and marcacao
                        ' receive the raw value from the table.
                        itensagendados.idlog = Me.tabela.Rows(0)(0).ToString()
                        marcacao.idlog = Me.tabela.Rows(0)(0)
                        Form1.nomemanipulador = Me.txtnome.Text
                        Me.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each handler sets the flag from its own button's state. When exactly one button is checked,
    ''' both handlers leave the same value, whichever event fires last.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            cancelaos = False
        Else
            cancelaos = True
        End If
    End Sub

    ''' <summary>
    ''' Checking this button is the only way cancelaos becomes True.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            cancelaos = True
        Else
            cancelaos = False
        End If
    End Sub

    Private Sub cancelamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
