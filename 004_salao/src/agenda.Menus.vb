Imports MySql.Data.MySqlClient

Partial Public Class agenda
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


#End Region

    ''' <summary>
    ''' Each menu handler follows one rule: read a single permission column of the usuario row for
    ''' the logged-in user and open the screen only when it equals 1. The columns used are
    ''' agendamento, consultas, cadastro, caixa, despesas, contas, financeiro and permissoes.
    ''' </summary>
    Private Sub AGENDASEMANALToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Each handler reuses var rather than a local table: it empties it, then replaces it with
        ' the new result of banco.Consulta. Every permission check below therefore reads only the
        ' row its own query returned.
        Try
            var.Clear()

            ' The id is put inside single quotes, so an idlog of 7 builds "where id = '7'". The
            ' query reads only the agendamento column, so at most one cell decides access.
            var = banco.Consulta("Select agendamento from usuario where id = '" & Form1.idlog & "'")
            ' The column is converted to Integer and only 1 opens the screen; any other number
            ' denies. With no matching row or a null column this line throws, and the empty Catch
            ' ends the handler silently, with no screen and no message. The same holds in every
            ' handler below.
            Dim pefil As Integer = var.Rows(0).Item(0)
            ' A stored 1 opens the weekly agenda, while 0 or any other number shows the message.
            ' Show runs before Abrir, the same pair Button1_Click uses for marcacao.
            If pefil = 1 Then
                evolucao.Show()
                evolucao.Abrir()
            Else
                ' The message appears only after a row was found, so a denied user always sees it.
                ' A missing row ends silently in the Catch instead.
                MessageBox.Show("O usuário não tem permissão para acessar a tela de Agenda Semanal", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shares the agendamento column with the weekly agenda, so a single permission opens both
    ''' scheduling screens.
    ''' </summary>
    Private Sub AGENDAPORPROFISSIONALToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Clear has its own Try here, so if it fails, the lookup and permission check below
            ' still run. In the other handlers a failing Clear goes to the outer Catch and nothing
            ' opens.
            Try
                var.Clear()
            Catch ex As Exception

            End Try

            ' The query and the Integer check work the same as in the weekly agenda handler, still
            ' keyed by Form1.idlog.
            var = banco.Consulta("Select agendamento from usuario where id = '" & Form1.idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                ' agendafeminina is only shown. Unlike the weekly agenda, no Abrir call follows to
                ' set its window state.
                agendafeminina.Show()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar Agendamentos", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Gated by the consultas column, which later handlers in this class also use for the package,
    ''' client and report screens.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            var.Clear()

            var = banco.Consulta("Select consultas from usuario where id = '" & Form1.idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                ' Show then Abrir, so movimentofidelidade goes through its own Abrir after
                ' becoming visible.
                movimentofidelidade.Show()
                movimentofidelidade.Abrir()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Gated by cadastro. The next handler reads the same column and differs only in the form it
    ''' opens.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            var.Clear()

            var = banco.Consulta("Select cadastro from usuario where id = '" & Form1.idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                ' frmpesquisaproduto is opened with Show alone, with no Abrir call.
                frmpesquisaproduto.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same cadastro check as the handler above, so a user allowed one of the two screens is
    ''' allowed both.
    ''' </summary>
    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            var.Clear()

            var = banco.Consulta("Select cadastro from usuario where id = '" & Form1.idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                Frmpro.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Packages are gated by consultas, not cadastro, even though they sit beside the registration
    ''' screens.
    ''' </summary>
    Private Sub PACOTESToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            var.Clear()

            var = banco.Consulta("Select consultas from usuario where id = '" & Form1.idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                frmpacotes.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A click always opens giftcardform, whatever the user's permission columns hold.
    ''' </summary>
    Private Sub GIFTCARDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Opens with no permission lookup, unlike the gated menu items.
        giftcardform.Show()
    End Sub

    ''' <summary>
    ''' Uses the consultas column and the same wording as the fidelity movement message, not the
    ''' Consultas message the packages handler shows.
    ''' </summary>
    Private Sub DIADANOIVAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            var.Clear()

            var = banco.Consulta("Select consultas from usuario where id = '" & Form1.idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)

            If pefil = 1 Then
                pacoteservico.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the cash screen. Its visible result depends on both the caixa column and the Abriropen
    ''' call that follows Show.
    ''' </summary>
    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            var.Clear()

            ' The caixa column gates both the cash screen and the withdrawal screen (SANGRIA).
            var = banco.Consulta("Select caixa from usuario where id = '" & Form1.idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                Caixa.Show()
                ' Caixa is prepared with Abriropen, not Abrir. SANGRIA uses the same call on
                ' frmsangria.
                Caixa.Abriropen()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar o Caixa", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The despesas column gates only the expenses screen. No other handler here reads it.
    ''' </summary>
    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            var.Clear()

            var = banco.Consulta("Select despesas from usuario where id = '" & Form1.idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                Despesa.Show()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar Despesas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The contas column gates only the accounts payable screen.
    ''' </summary>
    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            var.Clear()

            var = banco.Consulta("Select contas from usuario where id = '" & Form1.idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                Contas.Show()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar Contas à Pagar", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' First of the handlers gated by financeiro. The cheque, receipt and card due date screens
    ''' read the same column.
    ''' </summary>
    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            var.Clear()

            var = banco.Consulta("Select financeiro from usuario where id = '" & Form1.idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                Balanco_caixa.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso ao Financeiro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The cheque query reads financeiro like the cash balance screen, so both follow a single
    ''' permission.
    ''' </summary>
    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            var.Clear()

            var = banco.Consulta("Select financeiro from usuario where id = '" & Form1.idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                Consulta_Cheque.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso ao Financeiro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The small cash screen is shown to every user. The Catch differs from the rest in that it
    ''' reports the failure.
    ''' </summary>
    Private Sub CONSULTACAIXINHAToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            ' This is the only handler here whose Catch tells the user something. It also has no
            ' permission lookup.
            formcaixinha.Show()

        Catch ex As Exception
            ' Reached only when formcaixinha.Show throws. The exception itself is not shown or
            ' kept.
            MessageBox.Show("Não foi possível abrir o Caixinha. Se o problema persistir entre em contato com o suporte", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    Private Sub CONSULTASAÍDAPORCLUBEFIDELIDADEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            var.Clear()

            var = banco.Consulta("Select consultas from usuario where id = '" & Form1.idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)

            If pefil = 1 Then
                consultafidelidade.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Two conditions must both pass here: the Form1.imp setting and then the financeiro column.
    ''' </summary>
    Private Sub ªVIARECIBOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Form1.imp is checked before the database, so when it is False the screen is refused
            ' without any permission lookup.
            If Form1.imp = False Then
                MessageBox.Show("As configurações atuais não permitem esta funcionalidade")
                ' Exit Sub leaves inside the Try, so the message is the only effect and var is
                ' left untouched.
                Exit Sub
            Else
                ' var is cleared only on the allowed path, after the Form1.imp check has passed.
                var.Clear()

                var = banco.Consulta("Select financeiro from usuario where id = '" & Form1.idlog & "'")
                Dim pefil As Integer = var.Rows(0).Item(0)
                If pefil = 1 Then
                    ' The receipt screen is shown only when Form1.imp is True and financeiro holds
                    ' 1.
                    imprimircupom.Show()
                Else
                    MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso ao Financeiro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The card due date screen is gated by financeiro, with the same message as the other
    ''' financial screens.
    ''' </summary>
    Private Sub CONSULTAVENCIMENTOSCARTÃOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            var.Clear()

            var = banco.Consulta("Select financeiro from usuario where id = '" & Form1.idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                frmcartaos.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso ao Financeiro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Reads caixa like the cash screen, so withdrawals follow the same permission as cash.
    ''' </summary>
    Private Sub SANGRIAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            var.Clear()

            var = banco.Consulta("Select caixa from usuario where id = '" & Form1.idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                ' Show, then Abriropen, then Activate. This is the only handler here that calls
                ' Activate itself.
                frmsangria.Show()
                frmsangria.Abriropen()
                ' Activate runs after Show and Abriropen so the form is brought to the front even
                ' when it was already open.
                frmsangria.Activate()
            Else
                ' Shown when caixa is not 1. The text names SANGRIA, not the cash screen.
                MessageBox.Show("O usuário não tem SANGRIA", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Client search is gated by cadastro and still keyed by Form1.idlog, the last cadastro handler
    ''' to use it.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            var.Clear()

            var = banco.Consulta("Select cadastro from usuario where id = '" & Form1.idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                FrmConCli.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Gated by consultas. com gets both Show and Abrir.
    ''' </summary>
    Private Sub ToolStripMenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            var.Clear()

            var = banco.Consulta("Select consultas from usuario where id = '" & Form1.idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                ' Show makes com visible before Abrir runs, following the same order as the other
                ' Show/Abrir pairs.
                com.Show()
                com.Abrir()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The client report is gated by consultas and keyed by Form1.idlog. The agenda report handler
    ''' that follows switches to this form's idlog.
    ''' </summary>
    Private Sub ToolStripMenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            var.Clear()

            var = banco.Consulta("Select consultas from usuario where id = '" & Form1.idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                Rel_Clientes.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Agenda report, gated by consultas. The change of id source applies from here on.
    ''' </summary>
    Private Sub ToolStripMenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            var.Clear()

            ' From here on the lookups use this form's own idlog, not Form1.idlog. It is an
            ' Integer that starts at 0, so it must be set before these menu items are used, or the
            ' check reads the row with id 0.
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            ' pefil is built the same way as above. Only the id used in the query differs, so the
            ' result depends on this form's idlog having been set.
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                relagenda.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The withdrawal consultation uses consultas, not caixa. Access to cash does not grant it and
    ''' lacking it does not block cash.
    ''' </summary>
    Private Sub ToolStripMenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            var.Clear()

            ' Keyed by this form's idlog, like every handler from the agenda report onward.
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                ConsultaRetirada.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Category registration, gated by cadastro through this form's idlog.
    ''' </summary>
    Private Sub ToolStripMenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            var.Clear()

            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                Cadastro_Categoria.Show()
            Else
                ' Its wording differs from the cadastro messages keyed by Form1.idlog, but the
                ' rule is the same: any value other than 1 is refused.
                MessageBox.Show("O usuário não tem permissão para acessar Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Supplier registration, same cadastro check as the category handler.
    ''' </summary>
    Private Sub ToolStripMenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            var.Clear()

            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                cadastrofornecedores.Show()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar o Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Product registration. It pairs Show with Abrir, unlike frmpesquisaproduto, which is opened
    ''' with Show alone.
    ''' </summary>
    Private Sub ToolStripMenuItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            var.Clear()

            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                cadastroproduto.Show()
                ' Abrir runs only after the cadastro check has passed, never for a refused user.
                cadastroproduto.Abrir()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Employee registration, gated by cadastro, with Show followed by Abrir.
    ''' </summary>
    Private Sub ToolStripMenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Try
            var.Clear()

            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                cadastrofuncionario.Show()
                cadastrofuncionario.Abrir()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Helper registration, gated by cadastro and opened with Show alone.
    ''' </summary>
    Private Sub CADASTRODEAJUDANTEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            var.Clear()

            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                cadajudante.Show()
            Else
                MessageBox.Show("O usuário não tem permissão para realizar Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Client registration, gated by cadastro. Show is followed by Abrir, as for products and
    ''' employees.
    ''' </summary>
    Private Sub ToolStripMenuItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            var.Clear()

            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                cadastrocliente.Show()
                cadastrocliente.Abrir()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The users and permissions screen. A user holding cadastro but not permissoes is refused
    ''' here.
    ''' </summary>
    Private Sub USUÁRIOSDOSISTEMAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            var.Clear()

            ' User and permission management has its own column, permissoes, separate from
            ' cadastro.
            var = banco.Consulta("Select permissoes from usuario where id = '" & idlog & "'")
            ' A 1 in permissoes opens usuario with Show and Abrir. Any other number shows the
            ' dedicated message.
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                usuario.Show()
                usuario.Abrir()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar a Tela de Usuário e Permissões", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Payment methods are gated by cadastro, keyed by this form's idlog.
    ''' </summary>
    Private Sub FORMasDepagamentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            var.Clear()

            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim pefil As Integer = var.Rows(0).Item(0)
            If pefil = 1 Then
                formformapag.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Runs once per Start: it hides the picok/labelok confirmation and stops itself, so the
    ''' confirmation stays up for one timer interval.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        picok.Visible = False
        labelok.Visible = False
        ' Stopping inside the tick keeps later intervals from firing, so the next Start is what
        ' shows the next cycle.
        Timer3.Stop()
    End Sub

    ''' <summary>
    ''' picvozsim and picvoznot work as one toggle, and exactly one of them is visible at a time.
    ''' Clicking this one turns spoken notices off and stores 'N' in the fala column of the atualiza
    ''' row with id 1, so the choice is kept in the database.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picvozsim.Click
        ' avisovoz is the in-memory flag, and the two pictures show it. All three change together
        ' so they agree on screen.
        avisovoz = False
        picvozsim.Visible = False
        picvoznot.Visible = True
        ' sqlstring2 is shared with other commands, so it holds this update text until something
        ' else overwrites it.
        sqlstring2 = "update atualiza set fala='N' where id='1'"
        ' The pictures and avisovoz change before the update runs. If EXECUTAR_COMANDO throws, the
        ' screen shows notices as off while retvoz still holds the previous letter.
        banco.EXECUTAR_COMANDO(sqlstring2)
        ' retvoz gets the same letter just written, which is the value agenda_Load treats as
        ' turning notices off.
        retvoz = "N"

    End Sub

    ''' <summary>
    ''' Mirror of PictureBox1_Click: turns spoken notices back on and stores 'S' in the same row.
    ''' </summary>
    Private Sub picvoznot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picvoznot.Click
        ' Sets the flag and the pictures to the on state before any database work.
        avisovoz = True
        picvozsim.Visible = True
        picvoznot.Visible = False
        ' The update targets the same atualiza row with id 1 that the off toggle writes.
        sqlstring2 = "update atualiza set fala='S' where id='1'"
        ' Same order as the off toggle: if this update throws, the screen already shows notices as
        ' on.
        banco.EXECUTAR_COMANDO(sqlstring2)
        ' "S" is neither "N" nor empty, so the check in agenda_Load turns notices on when it next
        ' reads this value.
        retvoz = "S"
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Opens with no permission lookup.
        checastatuspro.Show()
    End Sub
End Class
