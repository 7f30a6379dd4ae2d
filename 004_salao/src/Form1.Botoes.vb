' Gates the main window's buttons and menu items behind per-user permission flags and opens the
' matching forms. Almost every handler follows the same path. It clears the shared table var, runs
' banco.Consulta to read one flag column from usuario for the row whose id is idlog, and converts
' the first cell to Integer. It then either shows the target form or explains the refusal in a
' MessageBox. Only a flag equal to 1 grants access, and empty Catch blocks make a missing row, a
' null flag or a failing query end the handler silently. Button7 instead gathers map coordinates,
' and two menu items open their forms without reading any flag.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Id of the usuario row whose flags every permission check reads; it is concatenated, wrapped
    ''' in single quotes, into each WHERE clause, so each check reflects whatever value this field
    ''' holds at the moment of the click.
    ''' </summary>
    Public idlog As Integer

    ''' <summary>
    ''' Opens itensagendados in sales mode, gated by the financeiro flag.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Try
            ' Clear empties the previous result table before the variable is pointed at the new
            ' query result.
            var.Clear()
            var = banco.Consulta("Select financeiro from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            ' Rows(0) throws when no usuario row matches, and a DBNull cell fails the Integer
            ' conversion; either exception lands in the outer empty Catch, so the user sees
            ' nothing at all.
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                Try
                    ' from is assigned before Show so the value is already in place when
                    ' itensagendados loads and displays.
                    itensagendados.from = "pdv"
                    itensagendados.Show()

                Catch

                    ' This inner Catch covers only the opening of the form, so a failure there
                    ' gets this message while failures of the permission query stay silent.
                    MessageBox.Show("Não foi possível abrir o módulo de vendas. Se o problema persistir entre em contato com o suporte", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso ao Financeiro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens cadastrofuncionario gated by the cadastro flag; Button3, Button4 and most of the menu
    ''' handlers below read the same column.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try

            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                ' Show comes first so Abrir runs on a form that is already displayed, and Activate
                ' comes last to bring it to the front even when it was already open behind other
                ' windows.
                cadastrofuncionario.Show()
                cadastrofuncionario.Abrir()
                cadastrofuncionario.Activate()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar o Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Same check and call order as Button2, but the target is cadastrocliente.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                cadastrocliente.Show()
                cadastrocliente.Abrir()
                cadastrocliente.Activate()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar o Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Builds a list of starting coordinates from the maps table and then reveals rota; it reads no
    ''' permission flag and has no Try, so a failing query or conversion raises out of this handler.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        Dim localizacao
        Dim sql As Object = "select latitudeini,longitudeini from maps"
        Dim tb As DataTable = banco.Consulta(sql)
        ' An empty maps table only shows this message, and rota stays hidden.
        If tb.Rows.Count = 0 Then
            MessageBox.Show("Não foi possível GEOLOCALIZAR.")
        Else
            Dim longitude, latitude
            For i = 0 To tb.Rows.Count - 1
                latitude = tb.Rows(i)(0)
                longitude = tb.Rows(i)(1)
                ' A row is kept only when both columns are non-null; if every row is skipped,
                ' origem.Text keeps its previous content, yet rota is still made visible
                ' afterwards.
                If Not IsDBNull(latitude) And Not IsDBNull(longitude) Then

                    ' The + is applied before the & operators, so localizacao is combined with
                    ' latitude first and then the comma, longitude and pipe are appended; with
                    ' text values, rows "1","2" and "3","4" give "1,2|3,4|", ending with a pipe.
                    localizacao = localizacao + latitude & "," & longitude & "|"
                    ' origem.Text is rewritten after each append, so once the loop ends it holds
                    ' the whole accumulated string.
                    origem.Text = localizacao

                End If
            Next
            rota.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Opens marcacao gated by the agendamento flag, using the same Show, Abrir, Activate order as
    ''' Button2.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Try
            var.Clear()
            var = banco.Consulta("Select agendamento from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                marcacao.Show()
                marcacao.Abrir()
                marcacao.Activate()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar Agendamentos", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens cadastroproduto gated by the cadastro flag; unlike its neighbours this handler has no
    ''' Try, so a missing row or a null flag raises out of the handler instead of being ignored.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        var.Clear()
        var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
        Dim abrir As Integer
        abrir = var.Rows(0)(0)
        If abrir = 1 Then
            cadastroproduto.Show()
            cadastroproduto.Abrir()
            cadastroproduto.Activate()
        Else
            MessageBox.Show("O usuário não tem permissão para acessar o Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Opens Caixa gated by the caixa flag; this form is initialised through Abriropen rather than
    ''' Abrir, still between Show and Activate.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Try
            var.Clear()
            var = banco.Consulta("Select caixa from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                Caixa.Show()
                Caixa.Abriropen()
                Caixa.Activate()

            Else
                MessageBox.Show("O usuário não tem permissão para acessar o Caixa", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    Private Sub SistemaEmailMarketingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SistemaEmailMarketingToolStripMenuItem.Click
        Try
            Dim servidor As New Clsbanco
            Process.Start("http://www." & servidor.userftp & "/email/index.html")
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens priconsulta gated by the consulta column, without Abrir or Activate.
    ''' </summary>
    Private Sub CONSULTAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CONSULTAToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consulta from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                priconsulta.Show()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar Anamnese", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' The Try block holds no statements, so clicking this item has no effect.
    ''' </summary>
    Private Sub FICHADEEVOLUÇÃOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FICHADEEVOLUÇÃOToolStripMenuItem.Click
        Try
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens admorcamento directly, with no permission query and no Try around it.
    ''' </summary>
    Private Sub ORÇAMENTOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ORÇAMENTOToolStripMenuItem.Click
        admorcamento.Show()
    End Sub

    ''' <summary>
    ''' Opens consultaos gated by the consulta column, the same column that CONSULTA and Button9
    ''' read.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click

        Try
            var.Clear()
            var = banco.Consulta("Select consulta from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                consultaos.Show()
                consultaos.Activate()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar Tela de OS", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens Abastece, also gated by the consulta column, then activates it.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click

        Try
            var.Clear()
            var = banco.Consulta("Select consulta from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                Abastece.Show()
                Abastece.Activate()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar Frota de Veículos", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens formcaixinha gated by the financeiro flag, with the same nested Try as Button8 so a
    ''' failure to open the form gets its own message.
    ''' </summary>
    Private Sub CONSULTACAIXINHAToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CONSULTACAIXINHAToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select financeiro from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                Try
                    formcaixinha.Show()

                Catch

                    MessageBox.Show("Não foi possível abrir o Caixinha. Se o problema persistir entre em contato com o suporte", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso ao Financeiro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens cadajudante gated by the cadastro flag, calling neither Abrir nor Activate.
    ''' </summary>
    Private Sub CADASTRODEAJUDANTEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadastroAjudanteToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                cadajudante.Show()
            Else
                MessageBox.Show("O usuário não tem permissão para realizar Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Menu counterpart of Button5: same agendamento check and same Show then Abrir sequence, but
    ''' without Activate.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        Try
            var.Clear()
            var = banco.Consulta("Select agendamento from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                marcacao.Show()
                marcacao.Abrir()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar Agendamentos", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Reads the consultas column, which is a different column from consulta used by CONSULTA,
    ''' Button9 and Button10, so a user can hold one of these flags without the other.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                ' Abrir follows Show here too, matching the order used by the other handlers that
                ' call it.
                movimentofidelidade.Show()
                movimentofidelidade.Abrir()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens agenda gated by the agendamento flag and then calls its Abrir.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Try
            var.Clear()
            var = banco.Consulta("Select agendamento from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                agenda.Show()
                agenda.Abrir()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar a Agendamentos", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens FrmConCli gated by the cadastro flag.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click

        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                FrmConCli.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Menu counterpart of Button3: same cadastro check and calls, without Activate.
    ''' </summary>
    Private Sub ToolStripMenuItem27_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem27.Click
        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                cadastrocliente.Show()
                cadastrocliente.Abrir()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Menu counterpart of Button4, but wrapped in a Try, so here a missing row or null flag is
    ''' ignored instead of raising.
    ''' </summary>
    Private Sub ToolStripMenuItem25_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem25.Click
        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                cadastroproduto.Show()
                cadastroproduto.Abrir()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens Frmpro gated by the cadastro flag.
    ''' </summary>
    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                Frmpro.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Menu counterpart of Button2: same cadastro check, Show then Abrir, without Activate.
    ''' </summary>
    Private Sub ToolStripMenuItem26_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem26.Click
        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                cadastrofuncionario.Show()
                cadastrofuncionario.Abrir()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens frmpesquisaproduto gated by the cadastro flag.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                frmpesquisaproduto.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens Rel_Clientes gated by the consultas column, the same one ToolStripMenuItem5 reads.
    ''' </summary>
    Private Sub ToolStripMenuItem19_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem19.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                Rel_Clientes.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens Despesa gated by the despesas flag and then calls its Abrir.
    ''' </summary>
    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        Try
            var.Clear()
            var = banco.Consulta("Select despesas from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                Despesa.Show()
                Despesa.Abrir()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar Despesas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens cadastrofornecedores gated by the cadastro flag.
    ''' </summary>
    Private Sub ToolStripMenuItem28_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem28.Click

        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then

                cadastrofornecedores.Show()

            Else
                MessageBox.Show("O usuário não tem permissão para acessar o Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens Contas gated by the contas flag and then calls its Abrir.
    ''' </summary>
    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        Try
            var.Clear()
            var = banco.Consulta("Select contas from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                Contas.Show()
                Contas.Abrir()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar Contas à Pagar", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Menu counterpart of Button6: same caixa check, Show then Abriropen, without Activate.
    ''' </summary>
    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        Try
            var.Clear()
            var = banco.Consulta("Select caixa from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                Caixa.Show()
                Caixa.Abriropen()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar o Caixa", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens the usuario form gated by the permissoes column.
    ''' </summary>
    Private Sub ToolStripMenuItem34_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem34.Click
        Try
            var.Clear()
            var = banco.Consulta("Select permissoes from usuario where id = '" & idlog & "'")
            Dim abrir As Integer
            abrir = var.Rows(0)(0)
            If abrir = 1 Then
                usuario.Show()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar a Tela de Usuário e Permissões", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

End Class
