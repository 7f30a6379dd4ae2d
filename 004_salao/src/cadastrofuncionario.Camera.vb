' Maintains employee records on this form: removing, clearing and reloading them, and taking a
' photo from a webcam for the selected record. The webcam part uses the Windows capture library
' (avicap32) through Win32 messages. abreJanelaVisualizacao stores the capture window handle in
' hHwnd and the device index in iDevice. btnSalvar_Click and fechaJanelaVisualizacao then use both
' values, so a preview must be started before a frame can be saved. Saving copies the frame
' through the clipboard and writes it as a JPEG. It uploads the file over FTP and again as an HTTP
' multipart POST, then passes the field values held in the shared funcionario object to alterar.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Imports System.Drawing.Printing
Imports System.Data.Odbc


Partial Public Class cadastrofuncionario
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Delete handler. It requires a loaded id, protects the record named exactly "Em Aberto", and
    ''' asks for confirmation before calling remover. After removal it resets status, asks Form1 to
    ''' run carregavarprofissional, and reruns this form's Load handler to refresh the screen.
    ''' </summary>
    Private Sub ToolStripButton9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click

        If txtid.Text.Trim = "" Then
            MessageBox.Show("Você tem de selecionar um registro primeiro")
            Exit Sub
        End If
        If txtnome.Text = "Em Aberto" Then
            MessageBox.Show("Você não pode remover o profissional 'Em Aberto' pois é usado pelo sistema")
            Exit Sub
        End If

        If MessageBox.Show("Deseja mesmo Remover?", "Aviso", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' The id goes onto the shared funcionario object, so remover works on whatever record
            ' is shown in txtid at this moment.
            funcionario.A_id = txtid.Text
            funcionario.remover()
            status = 0
            Form1.carregavarprofissional()

            ' The Load handler is called directly with Nothing for sender and e, so it must not
            ' rely on either argument.
            cadastrofuncionario_Load(Nothing, Nothing)

        End If

    End Sub

    ''' <summary>
    ''' "New" handler: empties the first tab and the form's lists, tables and grid so a fresh record
    ''' can be typed. It also sets btnovoacionado so later code can tell it is working on a new
    ''' entry.
    ''' </summary>
    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        util.Limpar_tela(Me.TabPage1)

        ' Checking chknao also unchecks chksim through the paired CheckedChanged handlers below.
        chknao.Checked = True
        Me.txtid.Text = ""
        btnovoacionado = True
        txtnome.Focus()
        ' The current date, without its time part, is converted to text and assigned to the date
        ' picker.
        calendario.Text = Date.Now.Date
        Me.varespecialidades.Clear()
        Me.varfuncionario.Clear()
        especialidades.Items.Clear()
        executadas.Items.Clear()
        ' A new empty DataTable replaces the grid's source, which clears the grid without touching
        ' the old table.
        Me.dgdgrade.DataSource = New DataTable
        txtfuncionario.Text = ""
        nomeprofissional.Text = ""
        ' Placeholder text shown in the category box until a category is chosen.
        txtformacao.Text = "Selecione a Categoria"


    End Sub

    Private Sub ToolStripButton7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click

        ' orientacao is set before Show and Abrir, so the value is already in place when Frmpro
        ' opens.
        Frmpro.orientacao = "cadfunc"
        Frmpro.Show()
        Frmpro.Abrir()
    End Sub

    ''' <summary>
    ''' Reload handler: reruns the Load handler, then clears btnovoacionado. The flag is cleared
    ''' after the reload, so it stays False once the screen has been refreshed.
    ''' </summary>
    Private Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        cadastrofuncionario_Load(sender, e)
        btnovoacionado = False
    End Sub

    ''' <summary>
    ''' chknao and chksim are kept as an exclusive yes/no pair. Each handler sets the other box to
    ''' the opposite state. Example: checking chknao sets chksim to False. chksim's handler then
    ''' sets chknao to True, which it already is, so no further CheckedChanged event fires and the
    ''' chain stops.
    ''' </summary>
    Private Sub chknao_CheckedChanged_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chknao.CheckedChanged

        If chknao.Checked = True Then
            chksim.Checked = False
        Else
            chksim.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the chknao handler. Together the two handlers keep exactly one of the two boxes
    ''' checked.
    ''' </summary>
    Private Sub chksim_CheckedChanged_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chksim.CheckedChanged

        If chksim.Checked = True Then
            chknao.Checked = False
        Else
            chknao.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Brings the form to the front only when it is maximized or normal. Setting WindowState to the
    ''' value it already has changes nothing, and a minimized form falls through both tests
    ''' untouched.
    ''' </summary>
    Public Sub Abrir()
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            Me.BringToFront()
        End If
        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Normal
            Me.BringToFront()
        End If

    End Sub

    Public Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Add qualquer inicialização após a chamada InitializeComponent().

    End Sub

    ''' <summary>
    ''' Form-level tables. varfuncionario and varespecialidades are emptied by the New handler, so
    ''' their rows do not survive into a new entry.
    ''' </summary>
    Dim var As New DataTable
    Dim varfuncionario As New DataTable
    Dim varespecialidades As New DataTable
    Dim d3 As New DataTable
    Dim varverifica As New DataTable
    Dim tabelafuncionario As New DataTable


    ''' <summary>
    ''' One funcionario instance serves the delete handler and the photo save. Properties set by one
    ''' operation stay on the object until they are overwritten.
    ''' </summary>
    Dim funcionario As New Clscadastrofuncionario
    Dim util As New Clsutil
    Dim banco As New Clsbanco
    Dim marcacao As New Clsmarcacao


    ''''PROFISSIONAIS


    Dim chaveamento As Boolean = False

    ''' <summary>
    ''' Switches the side panel into webcam mode. It hides the menu items and shows the start, save
    ''' and stop buttons. The device labels and lists stay hidden until a preview has actually
    ''' started.
    ''' </summary>
    Private Sub capcap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles capcap.Click
        btnvoltar.Visible = True
        titulo.Visible = False
        capcap.Visible = False
        cboprofissional.Visible = False
        btnsalvar2.Visible = False
        lblDevice.Visible = False

        lblDevice.Visible = False
        cam.Visible = False
        driver.Visible = False
        lblDevice.Visible = False

        lstDispositivos.Visible = False
        btnIniciar.Visible = True
        btnSalvar.Visible = True
        btnParar.Visible = True
    End Sub

    ''' <summary>
    ''' Switches the panel into its other mode, the one with btnsalvar2. The menu items are hidden
    ''' before the id check, so if no record is loaded the menu stays hidden and only btnvoltar
    ''' brings it back.
    ''' </summary>
    Private Sub cboprofissional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboprofissional.Click

        btnvoltar.Visible = True
        titulo.Visible = False
        cboprofissional.Visible = False
        capcap.Visible = False

        ' A record must already exist, because the photo data is stored against the id in txtid.
        If txtid.Text.Trim = "" Then
            MessageBox.Show("Você deve Salvar os dados do cliente Primeiro!", "Atenção", MessageBoxButtons.OK)
            Exit Sub
        End If

        btnsalvar2.Visible = True
        lblDevice.Visible = False

        driver.Visible = False
        lstDispositivos.Visible = False
        picCaptura.Visible = False
        btnIniciar.Visible = False
        btnSalvar.Visible = False
        btnParar.Visible = False
        lblDevice.Visible = False

        lblDevice.Visible = False
        cam.Visible = False
    End Sub

    ''' <summary>
    ''' Reads key=value lines from a fixed config path into shared settings. A file with no matching
    ''' lines changes nothing.
    ''' </summary>
    Public Function Config_ini()
        ' When the file is absent, the function exits and the settings keep whatever values they
        ' already had.
        If File.Exists("C:\OS Admin\config.ini") Then

            Dim arq As New StreamReader("C:\OS Admin\config.ini")
            While arq.EndOfStream = False

                ' Lines are trimmed first, so leading spaces do not stop a key from matching. Keys
                ' match by prefix only, and the first matching branch wins.
                linhaTexto = Trim(arq.ReadLine)
                If Mid(linhaTexto, 1, 8) = "servidor" Then
                    ' Mid is 1-based. The value starts one position after the "=", at the key
                    ' length plus 2. "servidor" has 8 letters, so its value starts at position 10,
                    ' and anything beyond 38 characters is cut off.
                    servidor = Mid(linhaTexto, 10, 38)
                ElseIf Mid(linhaTexto, 1, 5) = "porta" Then
                    ' Example: for "porta=21", Mid(linhaTexto, 7, 27) yields "21".
                    porta = Mid(linhaTexto, 7, 27)
                ElseIf Mid(linhaTexto, 1, 4) = "user" Then
                    user = Mid(linhaTexto, 6, 27)
                ElseIf Mid(linhaTexto, 1, 5) = "senha" And Mid(linhaTexto, 1, 8) <> "senhaftp" Then
                    Senha = Mid(linhaTexto, 7, 30)
                ElseIf Mid(linhaTexto, 1, 8) = "database" Then
                    database = Mid(linhaTexto, 10, 30)
                ElseIf Mid(linhaTexto, 1, 3) = "ftp" Then
                    ' Any line starting with "ftp" lands here. Its value starts after "ftp=" and
                    ' is capped at 64 characters. userftp later forms the host part of the FTP and
                    ' HTTP addresses.
                    userftp = Mid(linhaTexto, 5, 64)
                ElseIf Mid(linhaTexto, 1, 7) = "dominio" Then
                    dominio = Mid(linhaTexto, 9, 30)
                ElseIf Mid(linhaTexto, 1, 5) = "pasta" Then
                    pasta = Mid(linhaTexto, 7, 30)
                ElseIf Mid(linhaTexto, 1, 8) = "senhaftp" Then
                    senhaftp = Mid(linhaTexto, 10, 30)
                End If

            End While
            ' Closing the reader releases the config file.
            arq.Close()
        Else
            If File.Exists("C:\OS Admin\config.ini") Then

                Dim arq As New StreamReader("C:\OS Admin\config.ini")
                While arq.EndOfStream = False

                    linhaTexto = Trim(arq.ReadLine)
                    If Mid(linhaTexto, 1, 8) = "servidor" Then
                        servidor = Mid(linhaTexto, 10, 38)
                    ElseIf Mid(linhaTexto, 1, 5) = "porta" Then
                        porta = Mid(linhaTexto, 7, 27)
                    ElseIf Mid(linhaTexto, 1, 4) = "user" Then
                        user = Mid(linhaTexto, 6, 27)
                    ElseIf Mid(linhaTexto, 1, 5) = "senha" And Mid(linhaTexto, 1, 8) <> "senhaftp" Then
                        Senha = Mid(linhaTexto, 7, 30)
                    ElseIf Mid(linhaTexto, 1, 8) = "database" Then
                        database = Mid(linhaTexto, 10, 30)
                    ElseIf Mid(linhaTexto, 1, 3) = "ftp" Then
                        userftp = Mid(linhaTexto, 5, 64)
                    ElseIf Mid(linhaTexto, 1, 7) = "dominio" Then
                        dominio = Mid(linhaTexto, 9, 30)
                    ElseIf Mid(linhaTexto, 1, 5) = "pasta" Then
                        pasta = Mid(linhaTexto, 7, 30)
                    ElseIf Mid(linhaTexto, 1, 8) = "senhaftp" Then
                        senhaftp = Mid(linhaTexto, 10, 30)
                    End If

                End While
            Else
                Exit Function
            End If
        End If


    End Function

#Region "inclui foto"

    ''' <summary>
    ''' Handle of the capture window created by abreJanelaVisualizacao. It is later used for copying
    ''' frames and for disconnecting.
    ''' </summary>
    Private hHwnd As Integer
    ''' <summary>
    ''' Index of the capture driver, taken from the selected row of lstDispositivos.
    ''' </summary>
    Dim iDevice As Integer = 0  ' current device ID
    ''' <summary>
    ''' Capture messages are numbered as offsets from WM_USER (&amp;H400). For example,
    ''' WM_CAP_DRIVER_CONNECT is &amp;H400 + 10.
    ''' </summary>
    Private Const WM_CAP As Integer = &H400
    Private Const WM_CAP_DRIVER_CONNECT As Integer = WM_CAP + 10
    Private Const WM_CAP_DRIVER_DISCONNECT As Integer = WM_CAP + 11
    Private Const WM_CAP_EDIT_COPY As Integer = WM_CAP + 30
    Private Const WM_CAP_SET_PREVIEW As Integer = WM_CAP + 50
    Private Const WM_CAP_SET_PREVIEWRATE As Integer = WM_CAP + 52
    Private Const WM_CAP_SET_SCALE As Integer = WM_CAP + 53
    ''' <summary>
    ''' These style bits make the capture window a visible child drawn inside picCaptura.
    ''' </summary>
    Private Const WS_CHILD As Integer = &H40000000
    Private Const WS_VISIBLE As Integer = &H10000000

    ''' <summary>
    ''' SetWindowPos flags. When the call combines NOMOVE and NOZORDER, it only resizes, so the
    ''' HWND_BOTTOM argument has no effect.
    ''' </summary>
    Private Const SWP_NOMOVE As Short = &H2S
    Private Const SWP_NOSIZE As Short = 1
    Private Const SWP_NOZORDER As Short = &H4S
    Private Const HWND_BOTTOM As Integer = 1

    ''' <summary>
    ''' The ANSI entry points are used with Integer handles. capCreateCaptureWindowA returns 0 when
    ''' no window can be created.
    ''' </summary>
    Private Declare Function capCreateCaptureWindowA Lib "avicap32.dll" (ByVal lpszWindowName As String, ByVal dwStyle As Integer, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Short, ByVal hwndParent As Integer, ByVal nID As Integer) As Integer
    ''' <summary>
    ''' lParam is marshalled AsAny, so the callers can pass a plain 0.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.AsAny)> ByVal lParam As Object) As Integer
    Private Declare Function SetWindowPos Lib "user32" Alias "SetWindowPos" (ByVal hWnd As Integer, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer

    Private Declare Function DestroyWindow Lib "user32" (ByVal hndw As Integer) As Boolean
    ''' <summary>
    ''' Fills the given string buffers with the name and version of the driver at index wDriver,
    ''' returning False when no driver has that index.
    ''' </summary>
    Private Declare Function capGetDriverDescriptionA Lib "avicap32.dll" (ByVal wDriver As Short, ByVal lpszName As String, ByVal cbName As Integer, ByVal lpszVer As String, ByVal cbVer As Integer) As Boolean

    Private Sub btnIniciar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIniciar.Click
        vaso.Visible = False
        ' SelectedIndex is -1 when nothing is selected. In that case no capture window is opened
        ' and the user is only prompted.
        iDevice = Me.lstDispositivos.SelectedIndex

        ' se não existir nada selecionado, não vai adiantar nada...
        If iDevice <> -1 Then
            abreJanelaVisualizacao()
            vaso.Visible = False
        Else
            MsgBox("Selecione um dispositivo de video...")
        End If
    End Sub

    Private Sub abreJanelaVisualizacao()

        ' defini algumas variaveis com as dimensoes do picturebox que receberá as imagens capturadas
        Dim iHeight As Integer = Me.picCaptura.Height
        ' Creates a 640x480 child capture window inside picCaptura and connects it to driver
        ' iDevice. Scaling, preview and resizing are sent only if the connection succeeds. True is
        ' passed as wParam and becomes -1, which the capture messages read as "on". A preview rate
        ' of 66 ms gives about 1000/66 ≈ 15 frames per second. The final SetWindowPos shrinks or
        ' grows the window to the picture box size.
        Dim iWidth As Integer = Me.picCaptura.Width

        ' agora sim, a tao esperada chamada ao metodo da API !!!
        hHwnd = capCreateCaptureWindowA(iDevice, WS_VISIBLE Or WS_CHILD, 0, 0, 640, 480, Me.picCaptura.Handle.ToInt32, 0)

        ' conecta o programa ao driver
        If SendMessage(hHwnd, WM_CAP_DRIVER_CONNECT, iDevice, 0) Then

            ' define a escala e a taxa de preview da imagem
            SendMessage(hHwnd, WM_CAP_SET_SCALE, True, 0)
            SendMessage(hHwnd, WM_CAP_SET_PREVIEWRATE, 66, 0)

            ' habilita o preview
            SendMessage(hHwnd, WM_CAP_SET_PREVIEW, True, 0)

            ' ajusta o tamanho da janela de captura
            SetWindowPos(hHwnd, HWND_BOTTOM, 0, 0, Me.picCaptura.Width, Me.picCaptura.Height, SWP_NOMOVE Or SWP_NOZORDER)

            ' s roda o preview se a conexão deu certo.

            Me.btnSalvar.Enabled = True
            ' Save and stop become available only while a connected preview is running, and start
            ' is locked to avoid a second window.
            Me.btnParar.Enabled = True
            Me.btnIniciar.Enabled = False

            ' The status list is cleared before adding, so it always holds a single status line.
            lblDevice.Items.Clear()
            lblDevice.Visible = True

            cam.Visible = True
            lstDispositivos.Visible = True
            lblDevice.Items.Add("Camera operacional")
            driver.Visible = True
            picCaptura.Visible = True
            titulofoto2.Visible = True
        Else
            ' caso contrário, remove a janela de captura
            DestroyWindow(hHwnd)

            ' This is the failed connection path, reached after the capture window was destroyed.
            ' The status reports that the camera is not running, and saving stays disabled.
            lblDevice.Items.Clear()
            lblDevice.Visible = True

            lblDevice.Visible = True
            cam.Visible = True
            lblDevice.Items.Add("Camera não inicializada")

            Me.btnSalvar.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Stops the preview and restores the idle state. The vaso image comes back, and only the start
    ''' button is usable again.
    ''' </summary>
    Private Sub btnParar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParar.Click
        fechaJanelaVisualizacao()
        titulofoto.Visible = False

        vaso.Visible = True

        titulofoto2.Visible = False

        picCaptura.Visible = False
        Me.btnSalvar.Enabled = False
        Me.btnIniciar.Enabled = True
        Me.btnParar.Enabled = False
        lblDevice.Items.Clear()

        lblDevice.Visible = False

        lblDevice.Visible = False

        lstDispositivos.Visible = False
        cam.Visible = False
        driver.Visible = False


    End Sub

    ''' <summary>
    ''' Returns the panel to its menu state, undoing either capture mode. The preview is closed
    ''' first so no capture window stays attached to the hidden picture box.
    ''' </summary>
    Private Sub btnvoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvoltar.Click
        fechaJanelaVisualizacao()
        titulofoto.Visible = False
        tempoimagem.Visible = False
        btnvoltar.Visible = False

        titulo.Visible = True
        capcap.Visible = True
        cboprofissional.Visible = True

        lblDevice.Visible = False
        driver.Visible = False
        cam.Visible = False
        lstDispositivos.Visible = False
        lblDevice.Visible = False

        lblDevice.Visible = False

        picCaptura.Visible = False
        btnIniciar.Enabled = True
        btnIniciar.Visible = False
        btnSalvar.Visible = False
        btnsalvar2.Visible = False
        btnParar.Visible = False

        vaso.Visible = True
    End Sub

    ''' <summary>
    ''' The driver is disconnected before its window is destroyed, using the same hHwnd and iDevice
    ''' set when the preview was opened.
    ''' </summary>
    Private Sub fechaJanelaVisualizacao()
        ' fecha a janela de captura
        SendMessage(hHwnd, WM_CAP_DRIVER_DISCONNECT, iDevice, 0)

        ' destroi a janela de captura
        DestroyWindow(hHwnd)
    End Sub

    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        ' A record id is required because the saved photo name is written to the record shown in
        ' txtid.
        If txtid.Text.Trim = "" Then
            MessageBox.Show("Você deve Salvar/Selecionar os dados do cliente Primeiro!", "Atenção", MessageBoxButtons.OK)
            Exit Sub
        End If

        ' captura o conteudo que estiver na área de transferencia (no caso, uma imagem)
        SendMessage(hHwnd, WM_CAP_EDIT_COPY, 0, 0)

        ' joga a imagem na área de transferencia para o picturebox
        Dim objData As System.Windows.Forms.IDataObject

        ' abre a área de transferencia e obtém um objeto
        objData = Clipboard.GetDataObject()

        ' se o conteudo da área de transferencia é um bitmap, faz:
        If objData.GetDataPresent(GetType(System.Drawing.Bitmap)) = True Then
            ' copia o bitmap da área de transferencia para um objeto imagem
            Dim MyImage As Image = objData.GetData(GetType(System.Drawing.Bitmap))

            ' exibe o objeto imagem no controle picCaptura
            picCaptura.Image = MyImage

            ' fecha a janela de vídeo
            fechaJanelaVisualizacao()

            ' desabilita o botão de salvar
            Me.btnSalvar.Enabled = False

            ' By this point, WM_CAP_EDIT_COPY has put the current frame on the clipboard,
            ' replacing what was there. The frame was read back as a Bitmap and shown, and the
            ' preview was closed. Start is re-enabled so another capture can follow.
            Me.btnParar.Enabled = False
            Me.btnIniciar.Enabled = True

            ' salva a captura em um arquivo temporário

            Dim strTempFileName As String
            ' GetTempFileName creates an empty .tmp file, and the frame is written into it as
            ' JPEG. That temp copy is what vaso displays after a successful upload.
            strTempFileName = System.IO.Path.GetTempFileName()
            MyImage.Save(strTempFileName, System.Drawing.Imaging.ImageFormat.Jpeg)

            sfdImage.Filter = "Images (*.JPG)|*.JPG"
            sfdImage.Title = "Imagem da Web Cam"
            ' The file name is emptied so a name from an earlier save is not offered again.
            sfdImage.FileName = ""


            If sfdImage.ShowDialog = Windows.Forms.DialogResult.OK Then


                ' Guards against an empty name or the dialog title being taken as the file name.
                If sfdImage.FileName = "" Or sfdImage.FileName = "Imagem da Web Cam" Then
                    Exit Sub
                End If
                ' The user-chosen file is the one sent over FTP and in the HTTP POST. Its bare
                ' name, without the folder, becomes teste and later A_nomefoto.
                MyImage.Save(sfdImage.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)


                'Upload ftp

                teste = My.Computer.FileSystem.GetName(sfdImage.FileName)
                ' Every field on the form is copied into funcionario, so the object passed to
                ' alterar carries the current screen values together with the new photo name.
                funcionario.A_id = txtid.Text
                funcionario.A_nome = txtnome.Text
                funcionario.A_telefone = txttelefone.Text
                funcionario.A_telefone2 = txttelefone2.Text

                funcionario.A_celular = txtcelular.Text
                funcionario.A_email = txtemail.Text

                funcionario.A_endereco = txtendereco.Text

                funcionario.A_cep = txtcep.Text

                funcionario.A_cidade = txtcidade.Text

                funcionario.A_formacao = txtformacao.Text
                funcionario.A_telreffamilia = txttelreffamilia.Text

                ' Only the date part of the picker value is kept.
                funcionario.A_nascimento = calendario.Value.Date
                funcionario.A_rg = txtrg.Text
                funcionario.A_cpf = txtcpf.Text

                funcionario.A_observacoes = txtobservacoes.Text
                funcionario.A_sexo = sexo.Text

                dec = txtcomissao.Text

                ' confere a opção do atendimento na agenda.
                If chksim.Checked = True Then

                    ' The empty check must come before the comparison with 0. Comparing "" with a
                    ' number would fail to convert. Either exit leaves the JPEG saved locally, but
                    ' nothing is uploaded or stored.
                    If txtcomissao.Text = "" Then
                        MessageBox.Show("Preencher a Porcetagem de Comissão", "Aviso", MessageBoxButtons.OK)
                        Exit Sub
                    End If
                    If txtcomissao.Text = 0 Then
                        MessageBox.Show("Preencher a Porcetagem de Comissão", "Aviso", MessageBoxButtons.OK)
                        Exit Sub

                    End If
                End If

                ' Commission is forced to 0 when the box is blank or agenda attendance is off.
                ' Example: chknao checked with "12" typed stores "0".
                If txtcomissao.Text = "" Or chknao.Checked = True Then
                    txtcomissao.Text = 0
                End If

                funcionario.A_comissao = txtcomissao.Text

                funcionario.A_atendimento = cmbatendimento.Text

                ' Each working-day checkbox is stored as "S" or "N".
                If chksegunda.Checked = True Then
                    funcionario.A_segunda = "S"
                Else
                    funcionario.A_segunda = "N"
                End If

                If chkterca.Checked = True Then
                    funcionario.A_terca = "S"
                Else
                    funcionario.A_terca = "N"
                End If

                If chkquarta.Checked = True Then
                    funcionario.A_quarta = "S"
                Else
                    funcionario.A_quarta = "N"
                End If

                If chkquinta.Checked = True Then
                    funcionario.A_quinta = "S"
                Else
                    funcionario.A_quinta = "N"
                End If

                If chksexta.Checked = True Then
                    funcionario.A_sexta = "S"
                Else
                    funcionario.A_sexta = "N"
                End If

                If chksabado.Checked = True Then
                    funcionario.A_sabado = "S"
                Else
                    funcionario.A_sabado = "N"
                End If

                If chkdomingo.Checked = True Then
                    funcionario.A_domingo = "S"
                Else
                    funcionario.A_domingo = "N"
                End If

                ' These flags are stored as Booleans, unlike the day flags above.
                If site.Checked = True Then
                    funcionario.A_site = True
                Else
                    funcionario.A_site = False
                End If

                funcionario.A_loginpro = txtloginpro.Text
                funcionario.A_senhapro = txtsenhapro.Text
                If cbapp.Checked = True Then
                    funcionario.A_autorizadopro = True
                Else
                    funcionario.A_autorizadopro = False
                End If


                funcionario.A_numerodefinido = numnumero.Text

                If cbpermite.Checked = True Then
                    funcionario.A_permite = True
                Else
                    funcionario.A_permite = False
                End If

                If cbfoto.Checked = True Then

                    funcionario.A_mostrafoto = True
                Else

                    funcionario.A_mostrafoto = False
                End If

                ' Checked radio1 stores situacao "N", and any other state stores "S".
                If radio1.Checked = True Then
                    funcionario.A_situacao = "N"
                Else
                    funcionario.A_situacao = "S"
                End If

                ' The stored text is the opposite of the checkbox: checked saves "False",
                ' unchecked saves "True".
                If cbcomunica.Checked = True Then
                    funcionario.A_comunica = "False"
                Else
                    funcionario.A_comunica = "True"
                End If
                ' The stored name matches the file name used for the FTP target and in the
                ' multipart filename, so it can later be found on the server.
                funcionario.A_nomefoto = teste
                lblDevice.Visible = False

                driver.Visible = False
                lstDispositivos.Visible = False
                picCaptura.Visible = False
                btnIniciar.Visible = False
                btnSalvar.Visible = False
                btnParar.Visible = False


                '' ''************** NOVO ENVIO PARA FTP ***********************


                Try

                    ' tempoimagem is shown while the uploads run. Both calls are synchronous on
                    ' the UI thread.
                    tempoimagem.Visible = True
                    picCaptura.Visible = False
                    vaso.Visible = False


                    ' FTP upload to the root of the userftp location, using dominio as user name
                    ' and Senha as password. It shows the progress dialog and uses a 500 ms
                    ' connection timeout.
                    My.Computer.Network.UploadFile(sfdImage.FileName, "ftp://" & userftp & "/" & My.Computer.FileSystem.GetName(sfdImage.FileName), "" & dominio & "", "" & Senha & "", True, 500)

                    ' Path.Combine returns its second argument unchanged when that argument is an
                    ' absolute path, so localFile is the file chosen in the dialog.
                    Dim localFile As String = System.IO.Path.Combine(Application.StartupPath, sfdImage.FileName)
                    Dim uriString As String = "http://" & userftp & "/" & pasta & "/php/uploadpro.php"
                    ' GetRandomFileName gives a 12-character random name (8 + "." + 3). That is
                    ' unlikely to occur inside the JPEG bytes, so it can serve as the multipart
                    ' boundary.
                    Dim boundary As String = System.IO.Path.GetRandomFileName() 'Random boundary string.
                    Dim sb As StringBuilder = New StringBuilder()
                    ' The body is built as a boundary line, a Content-Disposition line naming the
                    ' field uploaded_file and the file, a Content-Type line, a blank line, the raw
                    ' file bytes, and a closing boundary line.
                    sb.AppendLine("--" & boundary)
                    sb.Append("Content-Disposition: form-data; name=""uploaded_file"";")
                    sb.AppendFormat("filename=""{0}""", System.IO.Path.GetFileName(localFile))
                    sb.AppendLine()
                    sb.AppendLine("Content-Type: application/octet-stream")
                    sb.AppendLine()
                    ' The header is encoded once, and the same bytes are both counted and written,
                    ' so the declared length matches what is sent.
                    Dim postHeader As Byte() = Encoding.Default.GetBytes(sb.ToString())
                    Dim boundaryBytes As Byte() = Encoding.ASCII.GetBytes(vbCrLf & "--" & boundary & "--" & vbCrLf)
                    ' Make a HttpWebRequest to your specified URL.
                    Dim request As HttpWebRequest = WebRequest.Create(uriString)

                    ' Send multipart/form-data data.
                    request.ContentType = "multipart/form-data; boundary=" & boundary
                    ' ContentLength must equal the exact body size and must be set before the
                    ' stream is opened. Example: a 150-byte header, a 20000-byte file and a
                    ' 20-byte trailer (2 + 2 + 12 + 2 + 2) give 20170.
                    request.ContentLength = postHeader.Length + New FileInfo(localFile).Length + boundaryBytes.Length
                    request.Method = "POST"
                    ' The Using block disposes the request stream even if a write fails.
                    Using requestStream As Stream = request.GetRequestStream()

                    'Write data to the request stream.
                    requestStream.Write(postHeader, 0, postHeader.Length)
                    Dim fileData As Byte() = My.Computer.FileSystem.ReadAllBytes(localFile)
                    requestStream.Write(fileData, 0, fileData.Length)
                    requestStream.Write(boundaryBytes, 0, boundaryBytes.Length)
                    requestStream.Close()
                    End Using
                    ' GetResponse sends the request and waits for the server's answer. Closing it
                    ' releases the connection.
                    request.GetResponse().Close()

                    tempoimagem.Visible = False
                    titulofoto2.Visible = True
                    vaso.Visible = True


                    ' alterar runs only after both uploads succeeded. If any step throws, control
                    ' jumps to Catch and the record is not updated.
                    funcionario.alterar()


                    lblDevice.Visible = False

                    driver.Visible = False
                    cam.Visible = False
                    lstDispositivos.Visible = False
                    picCaptura.Visible = False
                    ' vaso now shows the captured frame from the temp JPEG.
                    vaso.Load(strTempFileName)

                Catch ex As Exception
                    ' Any failure, whether FTP, HTTP or file access, shows the same message and
                    ' resets the panel to its menu state. vaso then loads an error image from the
                    ' server in the background.
                    MessageBox.Show("No Momento o FTP está inoperante", "Tente Novamente Mais Tarde", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    titulofoto2.Visible = False
                    picCaptura.Visible = False
                    fechaJanelaVisualizacao()
                    titulofoto.Visible = False
                    tempoimagem.Visible = False
                    btnvoltar.Visible = False

                    titulo.Visible = True
                    capcap.Visible = True
                    cboprofissional.Visible = True

                    lblDevice.Visible = False
                    driver.Visible = False
                    cam.Visible = False
                    lstDispositivos.Visible = False
                    lblDevice.Visible = False

                    lblDevice.Visible = False

                    picCaptura.Visible = False
                    btnIniciar.Enabled = True
                    btnIniciar.Visible = False
                    btnSalvar.Visible = False
                    btnsalvar2.Visible = False
                    btnParar.Visible = False

                    vaso.Visible = True
                    vaso.LoadAsync("http://" & userftp & "/" & pasta & "/imgclientes/erroimagem.jpg")

                End Try

            Else 'aqui fica sem nome
                ' This path runs when the dialog was not confirmed but FileName still holds a
                ' name. It repeats both uploads but does not fill funcionario or call alterar.
                If sfdImage.FileName <> "" Then
                Try

                    tempoimagem.Visible = True
                    picCaptura.Visible = False

                    My.Computer.Network.UploadFile(sfdImage.FileName, "ftp://" & userftp & "/" & My.Computer.FileSystem.GetName(sfdImage.FileName), "" & dominio & "", "" & Senha & "", True, 500)


                    '****Upload individual para o FTP
                    Dim localFile As String = System.IO.Path.Combine(Application.StartupPath, sfdImage.FileName)

                    Dim uriString As String = "http://" & userftp & "/" & pasta & "/php/uploadpro.php"
                    Dim boundary As String = System.IO.Path.GetRandomFileName() 'Random boundary string.

                    Dim sb As StringBuilder = New StringBuilder()

                    sb.AppendLine("--" & boundary)
                    sb.Append("Content-Disposition: form-data; name=""uploaded_file"";")
                    sb.AppendFormat("filename=""{0}""", System.IO.Path.GetFileName(localFile))
                    sb.AppendLine()
                    sb.AppendLine("Content-Type: application/octet-stream")
                    sb.AppendLine()

                    ' This header is encoded as UTF-8, unlike the other path's Encoding.Default.
                    ' The two differ only for non-ASCII file names, and the length is computed
                    ' from these same bytes.
                    Dim postHeader As Byte() = Encoding.UTF8.GetBytes(sb.ToString())
                    Dim boundaryBytes As Byte() = Encoding.ASCII.GetBytes(vbCrLf & "--" & boundary & "--" & vbCrLf)

                    ' Make a HttpWebRequest to your specified URL.
                    Dim request As HttpWebRequest = WebRequest.Create(uriString)


                    ' Send multipart/form-data data.
                    request.ContentType = "multipart/form-data; boundary=" & boundary
                    request.ContentLength = postHeader.Length + New FileInfo(localFile).Length + boundaryBytes.Length
                    request.Method = "POST"
                    request.GetLifetimeService()
                    Dim requestStream As Stream = request.GetRequestStream()


                    'Write data to the request stream.
                    requestStream.Write(postHeader, 0, postHeader.Length)
                    Dim fileData As Byte() = My.Computer.FileSystem.ReadAllBytes(localFile)
                    requestStream.Write(fileData, 0, fileData.Length)
                    requestStream.Write(boundaryBytes, 0, boundaryBytes.Length)
                    requestStream.Close()

                    titulofoto2.Visible = True
                    vaso.Visible = True

                    tempoimagem.Visible = False
                    titulofoto2.Visible = True
                    vaso.Visible = True

                    ' On success, vaso again shows the temp JPEG of the captured frame.
                    vaso.Load(strTempFileName)


                    lblDevice.Visible = False

                    driver.Visible = False
                    cam.Visible = False
                    lstDispositivos.Visible = False
                    picCaptura.Visible = False

                Catch ex As Exception
                    ' Same reset as the other path's Catch, including the background load of the
                    ' error image into vaso.
                    MessageBox.Show("No Momento o FTP está inoperante", "Tente Novamente Mais Tarde", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    titulofoto2.Visible = False
                    picCaptura.Visible = False
                    fechaJanelaVisualizacao()
                    titulofoto.Visible = False
                    tempoimagem.Visible = False
                    btnvoltar.Visible = False

                    titulo.Visible = True
                    capcap.Visible = True
                    cboprofissional.Visible = True

                    lblDevice.Visible = False
                    driver.Visible = False
                    cam.Visible = False
                    lstDispositivos.Visible = False
                    lblDevice.Visible = False

                    lblDevice.Visible = False

                    picCaptura.Visible = False
                    btnIniciar.Enabled = True
                    btnIniciar.Visible = False
                    btnSalvar.Visible = False
                    btnsalvar2.Visible = False
                    btnParar.Visible = False

                    vaso.Visible = True
                    vaso.LoadAsync("http://" & userftp & "/" & pasta & "/imgclientes/erroimagem.jpg")

                End Try
                End If


            End If

            ' The capture window is closed again after the dialog has been handled, whichever
            ' branch ran.
            fechaJanelaVisualizacao()
        End If
        ' Also reached when the clipboard held no bitmap. In that case nothing was saved or
        ' uploaded, and only these capture displays are hidden.
        titulofoto.Visible = False
        titulofoto2.Visible = False
        picCaptura.Visible = False

    End Sub
#End Region


End Class
