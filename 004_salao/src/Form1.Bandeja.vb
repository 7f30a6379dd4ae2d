Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.Threading.Thread
Imports System.Drawing.Printing
Imports System.Text
Imports System.Net
Imports System.IO
Imports System.Xml
Imports System.Data.OleDb
Imports AxAcroPDFLib
Imports Zen.Barcode


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Main window partial that runs the tray icon, the update notice, the menu entries that open
    ''' other screens, a weather panel and a route distance lookup. Most menu handlers share one
    ''' gate: they read one permission column of the logged user's row (id idlog) into the shared
    ''' table Var, open the screen when that value is 1 and warn otherwise. An empty Catch means any
    ''' query failure leaves nothing opened. The update path starts when picatualiza becomes
    ''' visible: that shows the tray icon and calls SetBalloonTip2 before the balloon appears.
    ''' Timer2 drives periodic checks, one of them gated by sms_liberacao, and sigla is the city
    ''' code placed in the forecast address.
    ''' </summary>
    Public sigla As String
    ''' <summary>
    ''' Inside PictureBox18_Click_1 a local of the same name hides this field, so that method never
    ''' reads or writes it.
    ''' </summary>
    Public cidade As String

    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        ' Value 1 in financeiro opens Balanco_caixa. If idlog has no row, Rows(0) throws and the
        ' empty Catch ends the click silently; a null column fails the Integer conversion the same
        ' way.
        Try
            Var.Clear()
            Var = banco.Consulta("Select financeiro from usuario where id = '" & idlog & "'")
            Dim verifica As Integer
            verifica = Var.Rows(0).Item(0)
            If verifica = 1 Then
                Balanco_caixa.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso ao Financeiro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub

    Private Sub MaximizaBririTraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaximizaBririTraToolStripMenuItem.Click
        ' Show makes the form visible again if it was hidden, then it is maximized, activated and
        ' focused so it comes in front of other windows.
        Show()
        Me.WindowState = FormWindowState.Maximized
        Me.Activate()
        Me.Focus()
    End Sub

    Private Sub FecharProgramaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FecharProgramaToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        ' Double click reuses the menu handler; passing MouseEventArgs works because that handler
        ' takes EventArgs.
        MaximizaBririTraToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' A left click on the tray icon brings the window back as MAXIMIZAR does; the right button
    ''' keeps ContextMenuStrip1.
    ''' </summary>
    Private Sub NotifyIcon1_MouseClick(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseClick
        If e.Button = MouseButtons.Left Then MaximizaBririTraToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The tray icon's only balloon is the update notice: hovering shows it again while an update
    ''' waits (picatualiza), without SetBalloonTip2's voice.
    ''' </summary>
    Private Sub NotifyIcon1_MouseMove(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseMove
        If picatualiza.Visible = True Then NotifyIcon1.ShowBalloonTip(30000)
    End Sub

    ''' <summary>
    ''' Closing the main window ends the program (FECHAR PROGRAMA only calls Close): the screens
    ''' still open close with it and the tray icon goes. A screen that refuses to close (marcacao
    ''' with items booked) keeps the main window open.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' ToList takes a snapshot because each Close removes a form from OpenForms, and
        ' enumerating the live collection while it changes would throw.
        For Each tela As Form In My.Application.OpenForms.Cast(Of Form)().ToList()
            If tela IsNot Me Then tela.Close()
        Next
        ' Only visible forms count here, so a hidden form left open does not stop the program from
        ' closing.
        If My.Application.OpenForms.Cast(Of Form)().Any(Function(tela) tela IsNot Me And tela.Visible) Then
            e.Cancel = True
            Exit Sub
        End If
        ' Hiding the icon before exit removes it from the notification area at once instead of
        ' leaving a stale icon until the mouse passes over it.
        NotifyIcon1.Visible = False
    End Sub

    Private Sub SUPORTEREMOTOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SUPORTEREMOTOToolStripMenuItem.Click
        ' The download happens only when the helper executable is missing; once it exists, later
        ' clicks start it directly.
        If System.IO.File.Exists("C:/OS Admin/TeamViewer_dalmetix.exe") = False Then
            MessageBox.Show("O OS Admin fará o Download do assistente para Suporte Remoto. Você deve fazer o Download. Ao terminar o Download o sistema executará o assistente.")
            ' Arguments: empty user name and password, a progress dialog shown to the user, a 500
            ' ms connection timeout, and overwrite of any existing file. There is no Try here, so
            ' a failed download raises out of the click.
            My.Computer.Network.DownloadFile("https://www.fornecedor.example/suporte/TeamViewer_setup.exe", "C:/OS Admin/TeamViewer_dalmetix.exe", "", "", True, 500, True)
            ' The file is checked again because the download may not have produced it; it is
            ' started only if it is now present.
            If System.IO.File.Exists("C:/OS Admin/TeamViewer_dalmetix.exe") = False Then

            Else
                Process.Start("C:/OS Admin/TeamViewer_dalmetix.exe")
            End If
        Else
            Process.Start("C:/OS Admin/TeamViewer_dalmetix.exe")
        End If
    End Sub

    Private Sub SANGRIAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SANGRIAToolStripMenuItem.Click
        ' Two gates in sequence: financeiro must be 1 and then caixa must be 1. Each level has its
        ' own empty Catch, so a failure in either one shows nothing.
        Try
            var.Clear()
            var = banco.Consulta("Select financeiro from usuario where id = '" & idlog & "'")
            Dim verifica As Integer
            verifica = var.Rows(0).Item(0)
            If verifica = 1 Then
                Try
                    var.Clear()
                    var = banco.Consulta("Select caixa from usuario where id = '" & idlog & "'")
                    Dim caixa As Integer
                    caixa = var.Rows(0).Item(0)
                    If caixa = 1 Then
                        ' Show comes first so the form is created and displayed before Abriropen
                        ' runs on it, then Activate brings it to the front.
                        frmsangria.Show()
                        frmsangria.Abriropen()
                        frmsangria.Activate()
                    Else
                        MessageBox.Show("O usuário não tem SANGRIA", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Catch
                End Try
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso ao Financeiro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub

    Private Sub picatualiza_VisibleChanged(sender As Object, e As EventArgs) Handles picatualiza.VisibleChanged
        ' Showing picatualiza switches the tray icon on, attaches ContextMenuStrip1 and calls
        ' SetBalloonTip2, so title and text are set before ShowBalloonTip displays them. Hiding
        ' picatualiza only hides seta; the tray icon stays.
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
Private Sub SetBalloonTip2()
    Dim t As Object
    Dim d As Exception
    ' While primavez is True the news panel opens and the news page loads; the flag is then
    ' cleared, so later calls only set the balloon and speak.
    If primavez = True Then
        Panel6.Visible = True
        Button13.Visible = True
        WebBrowser2.Navigate("http://www.fornecedor.example/novidades/novidades.html")
        primavez = False
    End If
    NotifyIcon1.BalloonTipTitle = "OS Admin"
    NotifyIcon1.BalloonTipText = "Você precisa atualizar o seu software"
    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
    Try
        ' Late-bound COM voice object; if the speech component is missing, CreateObject or speak
        ' throws and the Catch lets the method end normally with the balloon already set.
        t = CreateObject("SAPI.spvoice")
        t.speak("Você precisa atualizar o seu software. Atualize agora sua versão.")
    Catch d
    End Try
End Sub
    Private Sub DIADANOIVAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DIADANOIVAToolStripMenuItem.Click
        ' Consultas gate; when granted it also hides Panel10 after opening pacoteservico.
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim verifica As Integer
            verifica = var.Rows(0).Item(0)
        If verifica = 1 Then
            pacoteservico.Show()
            Panel10.Visible = False
        Else
            MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Catch
        End Try
    End Sub

    Private Sub SEGURADORAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SEGURADORAToolStripMenuItem.Click
        ' Cadastro gate for cadastro_empresaForm, with the same silent end on a missing row.
        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim verifica As Integer
            verifica = var.Rows(0).Item(0)
            If verifica = 1 Then
                cadastro_empresaForm.Show()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar o Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub

    Private Sub PACOTESDESERVIÇOSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PACOTESDESERVIÇOSToolStripMenuItem.Click
        ' Consultas gate for frmpacotes.
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim verifica As Integer
            verifica = var.Rows(0).Item(0)
            If verifica = 1 Then
                frmpacotes.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub

    Private Sub CONSULTAABERTURAFECHAMENTODECAIXAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CONSULTAABERTURAFECHAMENTODECAIXAToolStripMenuItem.Click
        ' Financeiro gate for BALANCO_ABERTURA.
        Try
            var.Clear()
            var = banco.Consulta("Select financeiro from usuario where id = '" & idlog & "'")
            Dim verifica As Integer
            verifica = var.Rows(0).Item(0)
            If verifica = 1 Then
                BALANCO_ABERTURA.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso ao Financeiro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub

    Private Sub MAPADEOSGOOLEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MAPADEOSGOOLEToolStripMenuItem.Click
        ' Opens mapa with no user permission or license check, unlike
        ' MAPAOSToolStripMenuItem_Click.
        mapa.Show()
    End Sub

    Private Sub VISUALZIARNONAVEGADORToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VISUALZIARNONAVEGADORToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim verifica As Integer
            verifica = var.Rows(0).Item(0)
            If verifica = 1 Then
                'Verifica se tem a permissão do google para funcionar o mapa
                If CBool(mapa_liberacao) = True Then
                    Dim pagina As String
                    Dim caminho As Object
                    Dim psi As Object
                    Dim app As String

                    ' The page address is built from banco.userftp as host and banco.pasta as
                    ' folder, ending in php/mapa_google.php. Process.Start on a web address opens
                    ' it in the default browser.
                    caminho = "http://" + banco.userftp + "/" + banco.pasta + "/php/mapa_google.php"
                    app = caminho
                    psi = New ProcessStartInfo
                    pagina = "mapa"
                    psi.FileName = pagina
                    psi.Arguments = caminho
                    Process.Start(caminho)
                Else
                    MessageBox.Show("Para utilizar esta funcionalidade será necessário criar uma chave de utilização no Google. Ligue 11.5550-0100 ou 11-5550-0101 e agende seu suporte para esta tarefa", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' This second prompt appears only after the first message is dismissed; Yes
                    ' shows Panel5 and opens the key console in the browser, No ends the click.
                    If MessageBox.Show("OBTER UMA CHAVE DE ACESSO", "Aviso", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                        Panel5.Visible = True
                        Dim url As String = "https://console.developers.google.com/project"
                        Process.Start(url)
                        ' Esta parte acima eu faço sem se preocupar se o usuário realmente instalou o navegador
                        'pois sei que ele terá pelo menos o Internet Explorer (e tomara que não o Opera). Para ser
                        'mais gracioso, usaria um try/catch equanto executasse o link e se o erro acontecesse,
                        'diria que o usuário tem que ter um navegador instalado.
                    End If
                End If
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub

    Private Sub MAPAOSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MAPAOSToolStripMenuItem.Click
        ' CBool accepts "True", "False" or numeric text in mapa_liberacao; any other text throws,
        ' and with no Try here the exception leaves the click.
        If CBool(mapa_liberacao) = True Then
            mapa.Show()
        Else
            MessageBox.Show("Esta funcionalidade precisa ter liberação para utilização. Contrate o pacote de Mapa. Ligue 11.5550-0100", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub CONFIGURAÇÕESDEMAPAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CONFIGURAÇÕESDEMAPAToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim verifica As Integer
            verifica = var.Rows(0).Item(0)
            If verifica = 1 Then
                mapaconfig.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub

    Private Sub BLOCODENOTASToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLOCODENOTASToolStripMenuItem.Click
        ' StartInfo is filled before Start, so the maximized window style applies to the new
        ' Notepad window.
        Dim processo As New Process()
        processo.StartInfo.FileName = "Notepad.exe"
        processo.StartInfo.WindowStyle = ProcessWindowStyle.Maximized
        processo.Start()
    End Sub

    Private Sub RASTREAMENTOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RASTREAMENTOToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim verifica As Integer
            verifica = var.Rows(0).Item(0)
            If verifica = 1 Then
                ' origem2 is set before Show, so the value is already in place when the form
                ' loads.
                Frmpro.origem2 = "form1"
                Frmpro.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub

    Private Sub VEÌCULOSDEFROTAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VEÌCULOSDEFROTAToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim verifica As Integer
            verifica = var.Rows(0).Item(0)
            If verifica = 1 Then
                ' Activate brings an already open instance to the front, since Show on a form that
                ' is already visible does not.
                cadveiculos.Show()
                cadveiculos.Activate()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar o Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub

    Private Sub CONDUTORESToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CONDUTORESToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & idlog & "'")
            Dim verifica As Integer
            verifica = var.Rows(0).Item(0)
            If verifica = 1 Then
                cadcondutores.Show()
                cadcondutores.Activate()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar o Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub


    Private Sub PictureBox18_Click_1(sender As Object, e As EventArgs) Handles PictureBox18.Click
        Try

            Dim url As String
            ' sigla is the city code in the request path; an empty or unknown code yields a
            ' response without /cidade/nome, which ends in the outer Catch.
            url = "http://servicos.cptec.inpe.br/XML/cidade/" + sigla + "/previsao.xml"
            ' primeiro cria o XMLTextReader usando a URL

            Dim reader As New XmlTextReader(url)

            Dim valurl As Object
            ' This valurl is a local Object starting as Nothing; the first += treats Nothing as an
            ' empty string. It hides the valurl member that Button12_Click uses.
            valurl += "<font face='arial'>" 'títulos
            valurl += "<img src='http://www.fornecedor.example/fixo/bannertempo.png' alt='Tempo' style='width:300px;height:50px;>"
            valurl += "<font face='arial'><h3> PREVISÃO DO TEMPO - REGIÕES </h3><br>"
            Dim html As HtmlDocument
            Dim cidade As XmlNodeList
            ' create new XmlDocument and load XML with URL
            Dim xml_doc As New XmlDocument()
            Try
                ' A failed load is swallowed here and leaves xml_doc empty. The next lookup then
                ' finds no node, Item(0) is Nothing, and InnerText throws into the outer Catch,
                ' which shows PictureBox18.
                xml_doc.Load(url)

            Catch
            End Try

            cidade = xml_doc.SelectNodes("/cidade/nome")
            Dim NomeAtributo As Object
            NomeAtributo = cidade.Item(0).InnerText
            valurl += "<p><font color='#000000'>CIDADE:" & NomeAtributo & "</font></p>"


            cidade = xml_doc.SelectNodes("/cidade/previsao")
            ' Each previsao child is read by position, not by name: 0 date, 1 weather code turned
            ' into display text by checatempo, 2 maximum, 3 minimum, 4 UV index. A node with fewer
            ' than five children throws and stops the page at that point.
            For Each node As XmlNode In cidade

                Dim data As Date
                ' The text is converted to Date under the current culture, so a date the culture
                ' cannot parse throws into the outer Catch.
                data = node.ChildNodes.Item(0).InnerText
                data = data.ToString("dd-MM-yyyy")

                valurl += "<br><font color='##000000'>Data:" & data & "</font>"

                Dim NomeAtributotempo As Object
                NomeAtributotempo = node.ChildNodes.Item(1).InnerText


                Dim NomeAtributotempmanha As Object
                NomeAtributotempmanha = checatempo(NomeAtributotempo)
                valurl += "<br><font color='##000000'>Tempo:" & NomeAtributotempmanha & "</font>"

                Dim Atributomaxima As Object
                Atributomaxima = node.ChildNodes.Item(2).InnerText
                valurl += "<br><font color='##000000'>Máxima:" & Atributomaxima & "</font>"

                Dim Atributominima As Object
                Atributominima = node.ChildNodes.Item(3).InnerText
                valurl += "<br><font color='##000000'>Mínima:" & Atributominima & "</font>"

                Dim raiosuv As Object
                raiosuv = node.ChildNodes.Item(4).InnerText
                valurl += "<br><font color='##000000'>Raios UV:" & raiosuv & "</font></h4>"

            Next

            ' Assigning DocumentText replaces whatever WebBrowser2 showed, including the news page
            ' SetBalloonTip2 may have loaded.
            WebBrowser2.DocumentText = valurl
            html = WebBrowser2.Document

        Catch ex As Exception
            PictureBox18.Visible = True

        End Try
        ' These lines run after success and after failure, so the panel and its button appear even
        ' when the forecast could not be loaded.
        Panel6.Visible = True
        Button13.Visible = True
    End Sub

    Private Sub CORREÇÃODEOSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CORREÇÃODEOSToolStripMenuItem.Click
        ' Consultas gate for correcaoos.
        Try
                var.Clear()
                var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
                Dim verifica As Integer
                verifica = var.Rows(0).Item(0)
                If verifica = 1 Then
                    correcaoos.Show()
                Else
                    MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Catch
            End Try
    End Sub

    Private Sub ORDEMSERVIÇORASTREAMENTOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ORDEMSERVIÇORASTREAMENTOToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim verifica As Integer
            verifica = var.Rows(0).Item(0)
            If verifica = 1 Then

            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub

    Private Sub ORÇAMENTOSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ORÇAMENTOSToolStripMenuItem.Click
        ' Consultas gate for admorcamento.
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & idlog & "'")
            Dim verifica As Integer
            verifica = var.Rows(0).Item(0)
            If verifica = 1 Then
                admorcamento.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub

    Private Sub CANCELAMENTODEOSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CANCELAMENTODEOSToolStripMenuItem.Click
        ' Unlike the other gates, this one has no Try, so a missing row or a null cancela raises
        ' out of the click. It clears tabela's rows, and the query replaces Var.
        tabela.Rows.Clear()
        Var = banco.Consulta("Select cancela from usuario where id = '" & idlog & "'")
        Dim verifica As Integer
        verifica = Var.Rows(0).Item(0)
        If verifica = 1 Then
            cancelaos.Show()
        Else
            MessageBox.Show("Esta funcionalidade precisa ter liberação para Cancelamento de Vendas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Text converted to Boolean on each Timer2 tick; it decides whether verifica_agendamento runs.
    ''' </summary>
    Public sms_liberacao As String
Private Sub Timer2_Tick_1(sender As Object, e As EventArgs) Handles Timer2.Tick
    Try
        ' A value such as "True" or "1" runs the scheduling check. Text that cannot be converted
        ' throws, and the Catch then skips verificaalarme for that tick as well.
        If CBool(sms_liberacao) Then
            verifica_agendamento()
        Else
        End If
        verificaalarme()
    Catch
    End Try
        ' statusos sits outside the Try, so it runs on every tick even when the checks above fail,
        ' and its own exceptions are not caught here.
        statusos()
    End Sub

    ''' <summary>
    ''' Appended as the key parameter at the end of the distance request built in Button12_Click.
    ''' </summary>
    Public chavematrix As String

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim result As String
        ' The valurl member supplies the start of the request address, so origem's text follows it
        ' directly. For origin A and destination B the address continues
        ' A&destinations=B&mode=CAR, with the key last; the text is inserted exactly as typed.
        result = valurl & origem.Text & "&destinations=" & destino.Text & "&mode=CAR&language=PT&sensor=false&avoidTolls=TRUE&key=" & chavematrix & ""
        Try
            Dim wc As New WebClient
            wc.Encoding = Encoding.UTF8
            'result é o link que vai carregar o xml
            Dim json As String = wc.DownloadString(result)


            Dim xmlDoc As XmlTextReader
            xmlDoc = New XmlTextReader(result)
            xmlDoc.XmlResolver = Nothing
            Dim marker As Integer = 0
            Dim dt As New DataTable
            Dim destinationStack As New Stack
            Dim durationStack As New Stack
            Dim duracao As String
            Dim distancia As String
            dt.Columns.Add("id", GetType(Integer))
            dt.Columns.Add("nome", GetType(String))
            dt.Columns.Add("latitude", GetType(String))
            dt.Columns.Add("longitude", GetType(Date))
            dt.Columns.Add("duracao", GetType(String))
            dt.Columns.Add("distancia", GetType(Date))
            ' Each "text" element is assigned by count: even counts (0, 2, ...) are durations and
            ' odd counts are distances. For example, texts "1 h 5 min" then "80 km" push the first
            ' onto durationStack and the second onto destinationStack.
            While xmlDoc.Read
                If xmlDoc.NodeType = XmlNodeType.Element AndAlso xmlDoc.Name = "text" Then
                    If marker Mod 2 = 0 Then
                        durationStack.Push(xmlDoc.ReadElementString)
                    Else
                        destinationStack.Push(xmlDoc.ReadElementString)
                    End If
                    marker += 1
                Else
                    xmlDoc.Read()
                End If
            End While

            ' Stack.ToArray lists items from last pushed to first, so index 0 holds the final
            ' distance and duration in the response. If none were found, arr(0) throws and the
            ' empty Catch leaves kilometragem and tempochegada unchanged.
            Dim arr As Array = destinationStack.ToArray
            Dim duracao2 As Array = durationStack.ToArray

            distancia = arr(0)
            duracao = duracao2(0)
            kilometragem.Text = distancia
            tempochegada.Text = duracao

        Catch
        End Try

    End Sub

End Class
