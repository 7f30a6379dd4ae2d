' Menu click handlers and timed checks for the main form. Most handlers read one permission column
' of the usuario row whose id is idlog into the shared table var through banco.Consulta. They open
' a child form only when that column equals 1 and otherwise show an error box. Other handlers open
' a web page or the manual, or compare version files to decide whether update controls are shown.
' verificaalarme raises painelalarme for a service order whose alarm time has passed today, and
' verifica_agendamento walks today's appointments to hand reminders to finaliza_sms or mark them
' done. Every query overwrites var, and most handlers end in an empty Catch, so a missing user row
' or a failed query leaves the click without visible effect.
Imports System.IO
Imports System.Data.SqlClient
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports zen.barcode
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compared with True in ToolStripMenuItem17_Click, so VB converts this text to Boolean there.
    ''' "True" opens the map page, "False" takes the key-request path, and other text throws into
    ''' that handler's empty Catch.
    ''' </summary>
    Public mapa_liberacao As String
    ''' <summary>
    ''' Size, in hours, of the look-ahead window used by verifica_agendamento. With 2, an
    ''' appointment more than two hours ahead is skipped on that pass and is considered again on a
    ''' later call.
    ''' </summary>
    Public hora_envio As Integer


#Region "PAINEL CONSULTAS"

    ''' <summary>
    ''' Map menu item, gated by the consultas column. When allowed, it either opens the map page
    ''' hosted under banco.userftp and banco.pasta, or explains that a Google key is needed and
    ''' offers to open the Google developer console.
    ''' </summary>
    Private Sub ToolStripMenuItem17_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem17.Click
        Try
            var.Clear()
            ' The query returns a single column. If no usuario row has this id, Rows(0) throws and
            ' the empty Catch ends the click silently.
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            ' Only the value 1 grants access. 0 or any other number leads to the refusal message.
            Dim libera As Integer = var.Rows(0).Item(0)
            If libera = 1 Then
                If mapa_liberacao = True Then
                    ' The address is the php/mapa_google.php script inside the folder banco.pasta
                    ' on host banco.userftp.
                    Dim enederecoweb As String = "http://" + banco.userftp + "/" + banco.pasta + "/php/mapa_google.php"

                    Dim proc As New ProcessStartInfo


                    proc.FileName = "mapa"
                    proc.Arguments = enederecoweb
                    ' The address string itself is given to Process.Start, so the system's default
                    ' handler for http addresses opens the page.
                    Process.Start(enederecoweb)
                Else
                    MessageBox.Show("Para utilizar esta funcionalidade será necessário criar uma chave de utilização no Google. Ligue 11.5555-0100 ou 11-5555-0101 e agende seu suporte para esta tarefa", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Dim resposta As Boolean
                    ' The result is True only when the user answers Yes. Panel5 and the console
                    ' page appear only in that case.
                    resposta = MessageBox.Show("OBTER UMA CHAVE DE ACESSO", "Aviso", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes
                    If resposta = True Then
                        Panel5.Visible = True
                        Dim obtemchave As String = "https://console.developers.google.com/project"
                        System.Diagnostics.Process.Start(obtemchave)
                    End If
                End If
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If


        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Same permission pattern as above, but gated by the financeiro column. It opens
    ''' Consulta_Cheque.
    ''' </summary>
    Private Sub ToolStripMenuItem15_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem15.Click
        Try
            var.Clear()
            var = banco.Consulta("Select financeiro from usuario where id = '" & idlog & "'")
            Dim libera As Integer = var.Rows(0).Item(0)
            If libera = 1 Then
                Consulta_Cheque.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso ao Financeiro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Gated by consultas, and opens relagenda.
    ''' </summary>
    Private Sub ToolStripMenuItem20_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem20.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim libera As Integer = var.Rows(0).Item(0)
            If libera = 1 Then
                relagenda.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Opens sobre with no permission check. Any error is swallowed.
    ''' </summary>
    Private Sub ToolStripMenuItem38_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem38.Click
        Try
            sobre.Show()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Gated by consultas, and opens ConsultaRetirada.
    ''' </summary>
    Private Sub ToolStripMenuItem22_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem22.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim libera As Integer = var.Rows(0).Item(0)
            If libera = 1 Then
                ConsultaRetirada.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch

        End Try
    End Sub

#End Region

#Region "PAINEL CADASTROS"

    ''' <summary>
    ''' Gated by the cadastro column, and opens Cadastro_Categoria.
    ''' </summary>
    Private Sub ToolStripMenuItem24_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem24.Click
        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim libera As Integer = var.Rows(0).Item(0)
            If libera = 1 Then
                Cadastro_Categoria.Show()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If


        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Opens the manual PDF with the default handler. It has no permission check and no Try block,
    ''' so a failure to start the handler reaches the caller of the event.
    ''' </summary>
    Private Sub ToolStripMenuItem39_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem39.Click
        Process.Start("http://www.suporte-sistema.example/programa2/MANUAL_BRIRITRA_v1.pdf")
    End Sub

    ''' <summary>
    ''' Gated by cadastro, and opens frmfidelis. CLUBEFIDELIDADEToolStripMenuItem opens the same
    ''' form but checks the fidelidade column instead.
    ''' </summary>
    Private Sub ToolStripMenuItem35_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem35.Click

        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim libera As Integer = var.Rows(0).Item(0)
            If libera = 1 Then
                frmfidelis.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch

        End Try


    End Sub

    ''' <summary>
    ''' Gated by cadastro, and opens Form3.
    ''' </summary>
    Private Sub ToolStripMenuItem30_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem30.Click
        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim libera As Integer = var.Rows(0).Item(0)
            If libera = 1 Then
                Form3.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Update check. When config.ini exists, it first downloads the remote assembly.txt over the
    ''' local copy and then compares it with versao.txt. Without config.ini, it compares whatever
    ''' assembly.txt is already on disk and only toggles the update controls.
    ''' </summary>
    Private Sub ToolStripMenuItem40_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem40.Click
        Try
            If File.Exists("C:\OS Admin\config.ini") = True Then
                Try
                    ' The arguments are no credentials, no progress UI, a 500 ms connection
                    ' timeout and overwrite on. A timeout or failure is reported to the user
                    ' with a message.
                    My.Computer.Network.DownloadFile("http://www.suporte-sistema.example/programa/assembly.txt", "C:/OS Admin/assembly.txt", "", "", False, 500, True)
                    ' A True result counts as "no update". The download on the previous line must
                    ' finish first, or the comparison uses the old assembly.txt.
                    Dim igual As Boolean = comparaArquivos.comparador("C:\OS Admin\versao.txt", "C:\OS Admin\assembly.txt")
                    If igual = True Then
                        MsgBox("Não há atualizações disponíveis.", MsgBoxStyle.Information)
                        btnatu2.Visible = False
                        btnatu3.Visible = False
                        picatualiza.Visible = False
                    Else
                        ' Runs only when the two files differ after a successful download.
                        atu()
                    End If
                Catch ex As Exception
                    ' Covers both the download and the comparison. A timeout after 500 ms ends up
                    ' here with the exception text shown.
                    MsgBox("Não foi possível verificar atualizações: " & ex.Message, MsgBoxStyle.Exclamation)
                End Try

            Else
                Try
                    ' No download happens on this path. If either file is missing or unreadable,
                    ' the empty Catch leaves the controls as they were.
                    Dim igual As Boolean = comparaArquivos.comparador("C:\OS Admin\versao.txt", "C:\OS Admin\assembly.txt")
                    If igual = True Then
                        MsgBox("Não há atualizações disponíveis.", MsgBoxStyle.Information)
                        btnatu2.Visible = False
                        btnatu3.Visible = False
                        picatualiza.Visible = False
                    Else
                        ' picatualiza's visibility set here is what verifica_agendamento tests at
                        ' its end to decide whether to show the tray balloon.
                        btnatu2.Visible = True
                        btnatu3.Visible = True
                        picatualiza.Visible = True
                    End If
                Catch

                End Try

            End If

        Catch

        End Try


    End Sub

    ''' <summary>
    ''' Gated by cadastro, and opens Form4.
    ''' </summary>
    Private Sub ToolStripMenuItem31_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem31.Click
        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim libera As Integer = var.Rows(0).Item(0)
            If libera = 1 Then
                Form4.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Gated by cadastro, and opens servicoweb.
    ''' </summary>
    Private Sub ToolStripMenuItem32_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem32.Click
        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim libera As Integer = var.Rows(0).Item(0)
            If libera = 1 Then
                servicoweb.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch

        End Try


    End Sub

    ''' <summary>
    ''' Gated by the permissoes column. Abrir is called after Show, so it runs on a form that is
    ''' already displayed.
    ''' </summary>
    Private Sub USUÁRIOSDOSISTEMAToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles USUÁRIOSDOSISTEMAToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select permissoes from usuario where id = '" & idlog & "'")
            Dim libera As Integer = var.Rows(0).Item(0)
            If libera = 1 Then
                usuario.Show()
                usuario.Abrir()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar a Tela de Usuário e Permissões", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Gated by consultas, and opens frmpacotes.
    ''' </summary>
    Private Sub PACOTESToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PACOTESToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim libera As Integer = var.Rows(0).Item(0)
            If libera = 1 Then
                frmpacotes.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Gated by consultas, and opens consultafidelidade.
    ''' </summary>
    Private Sub CONSULTASAÍDAPORCLUBEFIDELIDADEToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CONSULTASAÍDAPORCLUBEFIDELIDADEToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim libera As Integer = var.Rows(0).Item(0)
            If libera = 1 Then
                consultafidelidade.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch

        End Try
    End Sub

#End Region

#Region "PAINEL FIDELIDADE"

    ''' <summary>
    ''' Gated by the fidelidade column rather than cadastro, and opens frmfidelis.
    ''' </summary>
    Private Sub CLUBEFIDELIDADEToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles CLUBEFIDELIDADEToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select fidelidade from usuario where id = '" & idlog & "'")
            Dim libera As Integer = var.Rows(0).Item(0)
            If libera = 1 Then
                frmfidelis.Show()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar as configuraçãoes do Clube Fidelidade", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try
    End Sub

#End Region

#Region "PAINEL PRONTUÁRIO"

    ''' <summary>
    ''' No permission check. Unlike most handlers, a failure in Show or Abrir is reported to the
    ''' user instead of swallowed.
    ''' </summary>
    Private Sub FICHADEEVOLUÇÃOESTÉTICAToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FICHADEEVOLUÇÃOESTÉTICAToolStripMenuItem.Click

        Try
            fichaestetica.Show()
            fichaestetica.Abrir()
        Catch
            MessageBox.Show("Não foi possível abrir a Ficha Estética.Se o problema persistir entre em contato com o suporte", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the consulta column, and when it is 1 shows priconsulta and then calls its Abrir.
    ''' </summary>
    Private Sub ANAMNESEToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ANAMNESEToolStripMenuItem.Click

        Try
            var.Clear()
            var = banco.Consulta("Select consulta from usuario where id = '" & idlog & "'")
            Dim libera As Integer = var.Rows(0).Item(0)
            If libera = 1 Then
                priconsulta.Show()
                priconsulta.Abrir()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar Anamnese", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Opens orcamento with no permission check, and reports any failure in a message box.
    ''' </summary>
    Private Sub ORÇAMENTOSCLÍNICOSToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ORÇAMENTOSCLÍNICOSToolStripMenuItem.Click
        Try
            orcamento.Show()
        Catch
            MessageBox.Show("Houve um problema na abertura de orçamentos", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "PAINEL RELATÓRIOS"

    ''' <summary>
    ''' Gated by consultas, and opens logagendamento.
    ''' </summary>
    Private Sub LOGDEAGENDAMENTOSToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LOGDEAGENDAMENTOSToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim libera As Integer = var.Rows(0).Item(0)
            If libera = 1 Then
                logagendamento.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch

        End Try
    End Sub

#End Region

#Region "EMPRESA"


#End Region

#Region "VERIFICA ORDEM DE AGENDAMENTO E ALARME"

    ''' <summary>
    ''' Finds today's active service orders with an alarm and shows painelalarme for the first one
    ''' once its time has arrived. There is no Try here, so a bad horalarme value or a failed query
    ''' throws to the caller.
    ''' </summary>
    Private Sub verificaalarme()
        Dim agora As DateTime
        Dim year As Object
        Dim hora1 As DateTime
        agora = DateTime.Now
        ' alarme is matched as eight-digit text in year, month, day order, built from the current
        ' date.
        var = banco.Consulta("select idordemservico,alarme,obsalarme,horalarme from ordemservico where alarme = '" & Format(agora, "yyyyMMdd") & "' and alarme <> 'Null' and ativo='True'")
        ' Only Rows(0) is used below. When several orders alarm on the same day, the others are
        ' not examined on this call.
        If var.Rows.Count <> 0 Then
            Dim dia As Object = agora.Day
            Dim mês As Object = agora.Month
            year = agora.Year
            Dim hora As Object = agora.Hour
            Dim minuto As Object = agora.Minute
            'ORDEM DE SERVIÇO
            Dim vPartesHora As String() = Split(var.Rows(0).Item(3).ToString, ":")
            ' The DateTime constructor takes year, month, day, hour, minute and second in that
            ' order, so dia is the third argument. With horalarme "14:30", hora1 is
            ' today at 14:30:00.
            hora1 = New DateTime(year, mês, dia, vPartesHora(0), vPartesHora(1), 0)
            ' A result of 0 or more means now is at or after the alarm. With horalarme "14:30", a
            ' call at 14:29 does nothing, and every call from 14:30 on fills and shows the panel
            ' again.
            If DateTime.Compare(agora, hora1) >= 0 Then
                ' The order id, alarm date, note and time are copied into painelalarme before it
                ' is shown, so the panel opens with this order's data.
                painelalarme.idordemservico = var.Rows(0).Item(0).ToString
                painelalarme.calenda.Value = CDate(var.Rows(0).Item(1).ToString)
                painelalarme.detalarme.Text = var.Rows(0).Item(2).ToString
                painelalarme.horaalarme.Text = var.Rows(0).Item(3).ToString
                ' Show, BringToFront and Activate together put the panel on top with focus, even
                ' if it was already open behind other windows.
                painelalarme.Show()
                painelalarme.BringToFront()
                painelalarme.Activate()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Reminder pass over today's appointments. It resets the SMS display, sends or closes due
    ''' reminders, and then shows the update balloon when an update is pending.
    ''' </summary>
    Private Sub verifica_agendamento()
        Try
            smstext.Text = ""
            ' lbsms receives the negation of Panel9's current visibility as text, so it reads
            ' "True" when the panel was hidden. The panel is hidden on the next line.
            lbsms.Text = Not Panel9.Visible
            Panel9.Visible = False
            Dim agora As DateTime
            agora = DateTime.Now
            var.Clear()
            ' Joins each of today's agenda rows to its profissional by idfuncionario. The code
            ' below reads columns by position 0 to 11, so changing the select list shifts every
            ' Item index.
            var = banco.Consulta("select agenda.idagenda,agenda.idcliente,agenda.idfuncionario,agenda.nome,agenda.hora,agenda.data1,agenda.sms_envio,agenda.status_sms,profissional.ativo,agenda.avisoinicio,agenda.avisonolocal,agenda.avisofinalizado from agenda,profissional where agenda.data1 = '" & Format(agora, "yyyyMMdd") & "' and agenda.idfuncionario=profissional.idfuncionario")
            If var.Rows.Count > 0 Then
                ' Each row has its own Try, so a row with a malformed hour or flag is skipped
                ' without stopping the rest.
                For vinda As Integer = 0 To var.Rows.Count - 1
                    Try
                    ' The columns hold text, and VB converts them to Boolean for these
                    ' comparisons. A value that is not "True"/"False" throws, and the inner
                    ' Catch skips only that row.
                    If var.Rows(vinda).Item(6).ToString = True And var.Rows(vinda).Item(7).ToString = False Then
                        Dim agendahora As Object = var.Rows(vinda).Item(4).ToString
                        Dim ah = Split(agendahora, ":")
                        ' hora must be "HH:mm" text. For example, "09:15" becomes today at
                        ' 09:15:00.
                        Dim hora_agenda1 As DateTime = New DateTime(Year(DateTime.Now), Month(DateTime.Now), DateAndTime.Day(DateTime.Now), ah(0), ah(1), 0)
                        ' dif is the time left until the appointment and is negative once it has
                        ' passed. With hora_envio 2 at 10:00, a 13:00 appointment (3 h) is
                        ' skipped, while 11:30 (1.5 h) and any past hour continue.
                        Dim dif As Object = hora_agenda1 - agora
                        Dim dif2 As Object = TimeSpan.FromHours(hora_envio)
                        If dif > dif2 Then Continue For

                        ' A reminder is handed to finaliza_sms only when the profissional ativo
                        ' column reads True.
                        If var.Rows(vinda).Item(6).ToString = True And var.Rows(vinda).Item(7).ToString = False And var.Rows(vinda).Item(8).ToString = True Then
                            ' Reminders go to finaliza_sms only when sms_envio is True, status_sms
                            ' is False and the professional's ativo flag is True. It receives the
                            ' id, client, professional, name, hour text, date and both SMS flags.
                            finaliza_sms(var.Rows(vinda).Item(0).ToString, var.Rows(vinda).Item(1).ToString, var.Rows(vinda).Item(2).ToString, var.Rows(vinda).Item(3).ToString, agendahora, var.Rows(vinda).Item(5).ToString, var.Rows(vinda).Item(6).ToString, var.Rows(vinda).Item(7).ToString)
                        Else
                            ' For an inactive professional, the row is marked status_sms True
                            ' without sending. It then fails the status_sms False test on every
                            ' later pass.
                            Dim sql As String = "update agenda set status_sms='True' where idagenda='" & var.Rows(vinda).Item(0).ToString & "'"
                            banco.EXECUTAR_COMANDO(sql)
                        End If
                        Dim avisoinicio As Object = var.Rows(vinda).Item(4).ToString
                        Dim onlocal As Object = var.Rows(vinda).Item(9).ToString
                        Dim atrazo As Object = var.Rows(vinda).Item(10).ToString
                        Dim final As Object = var.Rows(vinda).Item(11).ToString
                    End If
                    Catch

                    End Try
                Next
            End If


        Catch

        End Try
        ' Runs after the loop even when the query failed. picatualiza, set by the update check,
        ' decides whether seta, the tray icon with ContextMenuStrip1 and a 30000 ms balloon
        ' prepared by SetBalloonTip2 are shown.
        If picatualiza.Visible = True Then
            seta.Visible = True
            NotifyIcon1.Visible = True
            NotifyIcon1.ContextMenuStrip = ContextMenuStrip1
            SetBalloonTip2()
            NotifyIcon1.ShowBalloonTip(30000)
        Else
            seta.Visible = False
        End If
    End Sub

#End Region


End Class
