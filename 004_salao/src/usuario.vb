Imports MySql.Data.MySqlClient
Public Class usuario

    Dim util As New Clsutil

    Dim acesso As New clspermissoes1
    ''' <summary>
    ''' Permission flags, one per checkbox, each held as 1 when its box is checked and 0 when not.
    ''' The CheckedChanged handlers below keep them in step with the boxes, and btngra_Click copies
    ''' them into acesso when saving, so the saved values come from these fields rather than from
    ''' reading the boxes directly.
    ''' </summary>
    Dim agendamento, financa, cadastramento, r, des, cont, final, cx, cons, canvenda, varanamnese, varfidelidade As Integer
    ''' <summary>
    ''' Mode switch for the form: 0 means a new user is being created, and any other value is the id
    ''' of the user being edited. It is public so it can be set before the form loads, because
    ''' usuario_Load reads it to decide whether to fetch a row.
    ''' </summary>
    Public tipo As Integer
    Dim banco As New Clsbanco
    ''' <summary>
    ''' Holds the usuario row fetched for the id in tipo; mostrar_dados reads it by column position.
    ''' </summary>
    Dim var As New DataTable
    ''' <summary>
    ''' Saves the form in one of two ways chosen by tipo: insert when it is 0, update of row tipo
    ''' otherwise. Both paths validate the same fields, reject a name already used by another user,
    ''' then reset tipo to 0 so the next save inserts. If any step throws, the message is shown and
    ''' the form keeps its contents, because the clearing at the end is skipped.
    ''' </summary>
    Private Sub btngra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngra.Click
        util.Mudanca(Me)
        Try
            If tipo = 0 Then
                If txtusuario.Text.Trim = "" Then
                    MessageBox.Show("Preencha o Usuario!", "Aviso")
                    txtusuario.Focus()
                    Exit Sub
                End If


                If senha.Text.Trim = "" Then
                    MessageBox.Show("Preencha sua senha!", "Aviso")
                    senha.Focus()
                    Exit Sub

                End If

                ' Validação de senha repitida
                If senharepete.Text.Trim = "" Then
                    MessageBox.Show("Repita a senha", "Aviso")
                    senharepete.Focus()
                    Exit Sub
                End If


                ' The comparison uses trimmed text, so "abc " and "abc" count as equal, while
                ' senha.Text is passed on untrimmed.
                If senharepete.Text.Trim <> senha.Text.Trim Then
                    MessageBox.Show("As senhas são diferentes", "Aviso")
                    Exit Sub


                End If


                ' Any existing row with this exact name blocks the insert; the name is escaped
                ' before being placed in the query text.
                Dim con As DataTable
                con = banco.Consulta("select * from usuario where usuario='" & MySqlHelper.EscapeString(txtusuario.Text) & "' ")

                If con.Rows.Count <> 0 Then
                    MessageBox.Show("Já existe um USUÁRIO com nome identico cadastrado. Por favor selecione um nome diferente")
                    Exit Sub
                End If


                acesso.M_usuario = txtusuario.Text
                acesso.M_senha = senha.Text
                acesso.M_agendamento = agendamento
                acesso.M_financeiro = financa
                acesso.M_cadastro = cadastramento
                acesso.M_permissoes = r
                acesso.M_despesa = des
                acesso.M_contas = cont
                acesso.M_finalagenda = final
                acesso.M_caixa = cx
                acesso.M_consulta = cons
                acesso.M_cancelavenda = canvenda
                acesso.M_anamnese = varanamnese
                acesso.M_fidelidade = varfidelidade
                ' Incluir runs after all fields, including every permission flag, have been set on
                ' acesso.
                acesso.Incluir()
                tipo = 0
            Else
                If txtusuario.Text.Trim = "" Then
                    MessageBox.Show("Prencha o Usuario!", "Aviso")
                    txtusuario.Focus()
                    Exit Sub
                ElseIf senha.Text.Trim = "" Then
                    MessageBox.Show("Cadastre sua senha!", "Aviso")
                    senha.Focus()
                    Exit Sub
                Else
                    ' Validação de senha repitida-
                    If senharepete.Text.Trim = "" Then
                        MessageBox.Show("Repita a senha", "Aviso")
                        senharepete.Focus()
                        Exit Sub
                    ElseIf senharepete.Text.Trim <> senha.Text.Trim Then
                        MessageBox.Show("As senhas são diferentes", "Aviso")
                        Exit Sub
                    End If
                End If

                Dim con As DataTable
                ' The id <> @id condition leaves out the row being edited, so keeping its own name
                ' passes. Example: editing id 5 named "ana" ignores row 5, but another "ana"
                ' stored with id 7 still blocks the save.
                con = MySqlHelper.ExecuteDataset(banco.conexao, "select * from usuario where usuario=@usuario and id <> @id", New MySqlParameter("@usuario", txtusuario.Text), New MySqlParameter("@id", tipo)).Tables(0)

                If con.Rows.Count <> 0 Then
                    MessageBox.Show("Já existe um USUÁRIO com nome identico cadastrado. Por favor selecione um nome diferente")
                    Exit Sub
                End If

                acesso.M_usuario = txtusuario.Text
                acesso.M_senha = senha.Text
                acesso.M_agendamento = agendamento
                acesso.M_financeiro = financa
                acesso.M_cadastro = cadastramento
                acesso.M_caixa = cx
                acesso.M_cancelavenda = canvenda
                acesso.M_consulta = cons
                acesso.M_contas = cont
                acesso.M_despesa = des
                acesso.M_finalagenda = final
                acesso.M_permissoes = r
                acesso.M_anamnese = varanamnese
                acesso.M_fidelidade = varfidelidade
                ' M_id tells alterar which row to update; it must be set before alterar is called.
                acesso.M_id = tipo
                acesso.alterar()
                tipo = 0
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Tente Novamente", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' Unchecking each box here fires its CheckedChanged handler, which puts the matching flag
        ' back to 0 before the screen is cleared.
        limparcombo()
        util.Limpar_tela(Me)
    End Sub

    ''' <summary>
    ''' Each of these handlers maps one checkbox to one flag. They also fire when code sets Checked,
    ''' so mostrar_dados, limparcombo and CheckBox1 update the flags without touching them directly.
    ''' </summary>
    Private Sub agenda_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles agenda.CheckedChanged
        If agenda.Checked = True Then
            agendamento = 1
        Else
            agendamento = 0
        End If
    End Sub

    Private Sub Financeiro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Financeiro.CheckedChanged
        If Financeiro.Checked = True Then
            financa = 1
        Else
            financa = 0
        End If
    End Sub

    Private Sub Cadastro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cadastro.CheckedChanged
        If Cadastro.Checked = True Then
            cadastramento = 1
        Else
            cadastramento = 0
        End If
    End Sub

    Private Sub user_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles user.CheckedChanged
        If user.Checked = True Then
            r = 1
        Else
            r = 0
        End If
    End Sub

    Private Sub Despesas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Despesas.CheckedChanged
        If Despesas.Checked = True Then
            des = 1
        Else
            des = 0
        End If
    End Sub

    Private Sub Contas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Contas.CheckedChanged
        If Contas.Checked = True Then
            cont = 1
        Else
            cont = 0
        End If
    End Sub

    Private Sub finalizaagenda_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles finalizaagenda.CheckedChanged
        If finalizaagenda.Checked = True Then
            final = 1
        Else
            final = 0
        End If
    End Sub

    Private Sub Caixa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Caixa.CheckedChanged
        If Caixa.Checked = True Then
            cx = 1
        Else
            cx = 0
        End If
    End Sub

    Private Sub Consultas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Consultas.CheckedChanged
        If Consultas.Checked = True Then
            cons = 1
        Else
            cons = 0
        End If
    End Sub

    Private Sub Cancelavenda_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancelavenda.CheckedChanged
        If Cancelavenda.Checked = True Then
            canvenda = 1
        Else
            canvenda = 0
        End If
    End Sub

    Private Sub anamnese_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles anamnese.CheckedChanged
        If anamnese.Checked = True Then
            varanamnese = 1
        Else
            varanamnese = 0
        End If
    End Sub

    Private Sub fidelidade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fidelidade.CheckedChanged
        If fidelidade.Checked = True Then
            varfidelidade = 1
        Else
            varfidelidade = 0
        End If
    End Sub

    ''' <summary>
    ''' The sim/no indicators start hidden and appear only once the text fields change. A nonzero
    ''' tipo loads that user's row, and mostrar_dados expects it to hold at least one row.
    ''' </summary>
    Public Sub usuario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sim1.Visible = False
        sim2.Visible = False
        sim3.Visible = False
        no1.Visible = False
        no2.Visible = False
        no3.Visible = False
        If tipo <> 0 Then
            var = banco.Consulta("select * from usuario where id = '" & tipo & "'")
            mostrar_dados() 'Chama sub rotina para mostrar os dados na tela
        End If
    End Sub

    Private Sub btnconsulta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnconsulta.Click
        ' Opens the user lookup form; the shown code does not read anything back from it.
        consulta_usuario.Show()
    End Sub

    ''' <summary>
    ''' Fills the screen from the first row of var using a fixed column order: 0 id, 1 name, 2
    ''' password, 3 to 12 permission flags, 13 anamnese, 14 fidelidade. Columns 3 to 12 go through
    ''' CInt with no null check, so they must hold numbers. Writing into the text boxes fires their
    ''' TextChanged handlers, which sets the sim/no indicators to match the loaded data.
    ''' </summary>
    Sub mostrar_dados()
        txtid.Text = var.Rows(0)(0).ToString
        txtusuario.Text = var.Rows(0)(1).ToString
        senha.Text = var.Rows(0)(2).ToString
        ' The password goes into both boxes, and senha is filled first. When senharepete changes
        ' it then compares against the new senha text and shows sim3; in the reverse order it
        ' would compare against the old text.
        senharepete.Text = var.Rows(0)(2).ToString
        ' Setting Checked afterwards fires the handler, which writes the same 0 or 1 back into the
        ' flag. Any value other than 1 leaves the box unchecked, and that handler then turns the
        ' flag into 0.
        agendamento = CInt(var.Rows(0)(3))
        If agendamento = 1 Then
            agenda.Checked = True
        Else
            agenda.Checked = False
        End If
        financa = CInt(var.Rows(0)(4))
        If financa = 1 Then
            Financeiro.Checked = True
        Else
            Financeiro.Checked = False
        End If
        cadastramento = CInt(var.Rows(0)(5))
        If cadastramento = 1 Then
            Cadastro.Checked = True
        Else
            Cadastro.Checked = False
        End If
        r = CInt(var.Rows(0)(6))
        If r = 1 Then
            user.Checked = True
        Else
            user.Checked = False
        End If
        des = CInt(var.Rows(0)(7))
        If des = 1 Then
            Despesas.Checked = True
        Else
            Despesas.Checked = False
        End If
        cont = CInt(var.Rows(0)(8))
        If cont = 1 Then
            Contas.Checked = True
        Else
            Contas.Checked = False
        End If
        final = CInt(var.Rows(0)(9))
        If final = 1 Then
            finalizaagenda.Checked = True
        Else
            finalizaagenda.Checked = False
        End If
        cx = CInt(var.Rows(0)(10))
        If cx = 1 Then
            Caixa.Checked = True
        Else
            Caixa.Checked = False
        End If
        cons = CInt(var.Rows(0)(11))
        If cons = 1 Then
            Consultas.Checked = True
        Else
            Consultas.Checked = False
        End If
        canvenda = CInt(var.Rows(0)(12))
        If canvenda = 1 Then
            Cancelavenda.Checked = True
        Else
            Cancelavenda.Checked = False
        End If
        ' Unlike the earlier columns, anamnese and fidelidade may be DBNull, and a null is treated
        ' as 0 (unchecked).
        If Not IsDBNull(var.Rows(0)(13)) Then
            varanamnese = CInt(var.Rows(0)(13))
        Else
            varanamnese = 0
        End If
        If varanamnese = 1 Then
            anamnese.Checked = True

        Else
            anamnese.Checked = False
        End If
        If Not IsDBNull(var.Rows(0)(14)) Then
            varfidelidade = CInt(var.Rows(0)(14))
        Else
            varfidelidade = 0
        End If

        If varfidelidade = 1 Then
            fidelidade.Checked = True
        Else
            fidelidade.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' An empty txtid means no user has been loaded on screen, so there is nothing to delete. A
    ''' delete goes ahead only after the user answers Yes and is done by the id text shown on
    ''' screen.
    ''' </summary>
    Private Sub btnexcluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnexcluir.Click
        If txtid.Text = "" Then
            MessageBox.Show("Não há registro para remover", "Aviso")
        Else
            If MessageBox.Show("Deseja mesmo Remover?", "Aviso", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                acesso.excluir(txtid.Text)
                ' The screen and the checkboxes are cleared after the delete. Clearing the boxes
                ' also resets the flags through their handlers.
                util.Limpar_tela(Me)
                limparcombo()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unchecks the twelve permission boxes. CheckBox1 is not touched, so it can stay checked after
    ''' a clear.
    ''' </summary>
    Sub limparcombo()
        agenda.Checked = False
        Financeiro.Checked = False
        Cadastro.Checked = False
        user.Checked = False
        Despesas.Checked = False
        Contas.Checked = False
        finalizaagenda.Checked = False
        Caixa.Checked = False
        Consultas.Checked = False
        Cancelavenda.Checked = False
        anamnese.Checked = False
        fidelidade.Checked = False
    End Sub

    ''' <summary>
    ''' Brings the form to the front only when it is maximized or normal. A minimized form is left
    ''' as it is.
    ''' </summary>
    Sub Abrir()
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            Me.BringToFront()
        End If
        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Normal
            Me.BringToFront()
        End If
    End Sub


    ''' <summary>
    ''' Checking this box checks all twelve permission boxes, and their handlers set every flag to
    ''' 1. Unchecking it does nothing, so the individual boxes keep whatever state they have.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            agenda.Checked = True
            Financeiro.Checked = True
            Cadastro.Checked = True
            user.Checked = True
            Despesas.Checked = True
            Contas.Checked = True
            finalizaagenda.Checked = True
            Caixa.Checked = True
            Consultas.Checked = True
            Cancelavenda.Checked = True
            anamnese.Checked = True
            fidelidade.Checked = True
        End If
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles no1.Click

    End Sub

    ''' <summary>
    ''' Each field has a pair of indicators, sim and no, and exactly one of the two is shown: no
    ''' while the trimmed text is empty, sim otherwise.
    ''' </summary>
    Private Sub txtusuario_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtusuario.TextChanged
        If txtusuario.Text.Trim = "" Then
            sim1.Visible = False
            no1.Visible = True
        Else
            sim1.Visible = True
            no1.Visible = False
        End If
    End Sub

    Private Sub senha_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles senha.TextChanged
        If senha.Text.Trim = "" Then
            sim2.Visible = False
            no2.Visible = True
        Else
            sim2.Visible = True
            no2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The match test here uses untrimmed text, while the save check trims both values first. The
    ''' result is worked out again only when this box changes, so editing senha afterwards leaves
    ''' sim3 or no3 as it was.
    ''' </summary>
    Private Sub senharepete_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles senharepete.TextChanged
        If senharepete.Text.Trim = "" Then
            sim3.Visible = False
            no3.Visible = True
        Else
            If senharepete.Text = senha.Text Then
                sim3.Visible = True
                no3.Visible = False
            Else
                sim3.Visible = False
                no3.Visible = True
            End If
        End If

    End Sub
End Class
