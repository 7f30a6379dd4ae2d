' Runs a client-registration form's webcam photo workflow, along with settings loading and a notes
' editor. Config_ini fills shared fields from key=value lines, and the photo code later uses those
' fields to build FTP and HTTP addresses. btnIniciar picks a capture device and
' abreJanelaVisualizacao opens a live preview inside picCaptura, keeping the window handle in
' hHwnd. btnSalvar grabs a frame through the clipboard, closes the preview, saves a JPEG, uploads
' it by FTP and by a multipart POST, and then records it through cadastro. xeque1 switches between
' a client photo and a professional photo, and lista lets the user preview or delete stored
' photos.
Imports System.IO
Imports System.Drawing.Imaging
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Net
Imports System.Net.Sockets
Imports System.Net.Mail
Imports System.Text
Imports System.Runtime.InteropServices

Partial Public Class cadastrocliente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared without a return type, so it returns Object; both Return statements hand back the
    ''' function's own result variable, which is never assigned, so callers get Nothing. The real
    ''' output is the shared fields it sets: servidor, porta, user, Senha, database, userftp,
    ''' dominio, pasta and senhaftp.
    ''' </summary>
    Public Function Config_ini()
        Dim arquivo As StreamReader
        ' When the file is absent nothing is assigned, and every field keeps whatever value it
        ' already had.
        If File.Exists("C:\OS Admin\config.ini") Then
            arquivo = New StreamReader("C:\OS Admin\config.ini")
            Do While Not arquivo.EndOfStream
                ' Trimming strips leading spaces so each key can be matched from column 1;
                ' linhaTexto is a shared field, not a local.
                linhaTexto = Trim(arquivo.ReadLine())

                ' The first matching prefix wins, so a key whose name begins with an earlier key's
                ' name is taken by that earlier branch unless that branch excludes it. Values start one character past "key=":
                ' "servidor=db1" read from position 10 gives "db1". The length argument caps the
                ' value, 38 characters here, and a shorter line just returns what remains.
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
                    userftp = Mid(linhaTexto, 5, 68)
                ElseIf Mid(linhaTexto, 1, 7) = "dominio" Then
                    dominio = Mid(linhaTexto, 9, 30)
                ElseIf Mid(linhaTexto, 1, 5) = "pasta" Then
                    pasta = Mid(linhaTexto, 7, 30)
                ElseIf Mid(linhaTexto, 1, 8) = "senhaftp" Then
                    senhaftp = Mid(linhaTexto, 10, 30)
                End If
            Loop
            ' The reader is closed only on this path, after the whole file has been read.
            arquivo.Close()
            Return Config_ini
        Else
            If File.Exists("C:\OS Admin\config.ini") Then
                Dim arquivo2 = New StreamReader("C:\OS Admin\config.ini")
                Do While Not arquivo2.EndOfStream
                    linhaTexto = Trim(arquivo2.ReadLine())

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
                        userftp = Mid(linhaTexto, 5, 68)
                    ElseIf Mid(linhaTexto, 1, 7) = "dominio" Then
                        dominio = Mid(linhaTexto, 9, 30)
                    ElseIf Mid(linhaTexto, 1, 5) = "pasta" Then
                        pasta = Mid(linhaTexto, 7, 30)
                    ElseIf Mid(linhaTexto, 1, 8) = "senhaftp" Then
                        senhaftp = Mid(linhaTexto, 10, 30)
                    End If
                Loop
                Return Config_ini
            Else

            End If

        End If

    End Function

    ''' <summary>
    ''' Swaps the main panel for the capture controls: it hides the title, the profissional combo
    ''' and the second save button, then shows start, save and stop plus the back button. xeque1 is
    ''' reset to unchecked, so a capture starts in client-photo mode.
    ''' </summary>
    Private Sub capcap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles capcap.Click
        btnvoltar.Visible = True
        titulo.Visible = False
        capcap.Visible = False
        cboprofissional.Visible = False
        xeque2.Visible = False
        btnsalvar2.Visible = False
        lblDevice.Visible = False
        lblDevice.Visible = False
        cam.Visible = False
        piccheck.Visible = True
        xeque1.Visible = True
        xeque1.Checked = False
        driver.Visible = False
        lblDevice.Visible = False
        lstDispositivos.Visible = False
        btnIniciar.Visible = True
        btnSalvar.Visible = True
        btnParar.Visible = True
        picaviso.Visible = True
    End Sub

    ''' <summary>
    ''' Opens the preview for the device index already stored in iDevice. hHwnd is shared with
    ''' fechaJanelaVisualizacao and btnSalvar, so this must run before either of them uses the
    ''' handle.
    ''' </summary>
    Private Sub abreJanelaVisualizacao()

        ' Criar o objeto de visualização
        Dim hDispAltura As Integer = picCaptura.Height
        Dim hDispLargura As Integer = picCaptura.Width

        ' The window is created as a visible child of picCaptura at a fixed 640x480 and is resized
        ' to the picture box further down.
        hHwnd = capCreateCaptureWindowA(iDevice, WS_VISIBLE Or WS_CHILD, 0, 0, 640, 480, picCaptura.Handle.ToInt32(), 0)

        ' Conectar com o driver
        If SendMessage(hHwnd, WM_CAP_DRIVER_CONNECT, iDevice, 0) Then
            ' Ajuste de Escala
            SendMessage(hHwnd, WM_CAP_SET_SCALE, True, 0)

            ' Ajuste da Taxa de Preview
            SendMessage(hHwnd, WM_CAP_SET_PREVIEWRATE, 66, 0)

            ' Iniciar streaming do vídeo
            SendMessage(hHwnd, WM_CAP_SET_PREVIEW, True, 0)

            ' Ajuste do tamanho da janela
            SetWindowPos(hHwnd, HWND_BOTTOM, 0, 0, picCaptura.Width, picCaptura.Height, SWP_NOMOVE Or SWP_NOZORDER)

            ' Habilita o botão Copiar
            btnSalvar.Enabled = True
            btnParar.Enabled = True
            ' Disabling start while a preview is open stops a second capture window from replacing
            ' the handle held in hHwnd.
            btnIniciar.Enabled = False

            ' Adiciona o dispositivo à lista para o usuário
            ' visualizá-lo
            lblDevice.Items.Clear()
            lblDevice.Visible = True
            cam.Visible = True
            lstDispositivos.Visible = True
            lblDevice.Items.Add("Camera operacional")
            driver.Visible = True
            picCaptura.Visible = True
            picaviso.Visible = False
            picaviso2.Visible = False
            titulofoto2.Visible = True

        Else
            ' Error connecting to device => close window
            DestroyWindow(hHwnd)

            ' Let user know why the dialog box is closing
            lblDevice.Items.Clear()
            lblDevice.Visible = True
            lblDevice.Visible = True
            cam.Visible = True
            lblDevice.Items.Add("Camera não inicializada")

            ' Disable those buttons which use the connection
            ' to the selected video capture device
            btnSalvar.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Disconnects the driver before destroying the window, in that order, because the disconnect
    ''' message is sent to the window itself.
    ''' </summary>
    Private Sub fechaJanelaVisualizacao()

        ' Desconecta-se do dispositivo
        SendMessage(hHwnd, WM_CAP_DRIVER_DISCONNECT, iDevice, 0)

        ' Destrói a janela de visualização
        DestroyWindow(hHwnd)

    End Sub

    ''' <summary>
    ''' vaso is hidden on every start attempt, even when no device is selected.
    ''' </summary>
    Private Sub btnIniciar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIniciar.Click
        vaso.Visible = False

        ' Pega qual dispositivo foi escolhido
        ' na lista de dispositivos
        iDevice = lstDispositivos.SelectedIndex
        ' SelectedIndex is -1 when nothing is selected; any other value is passed unchanged as the
        ' capture driver index, so a list row's position is its driver number.
        If iDevice <> -1 Then

            abreJanelaVisualizacao()
        Else
            MsgBox("Selecione um dispositivo de video...")
        End If

    End Sub

    ''' <summary>
    ''' The whole save chain runs in one handler: frame grab, file save, FTP upload, HTTP POST,
    ''' database update and screen reset. A missing bitmap or a cancelled dialog stops the chain
    ''' early.
    ''' </summary>
    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click

        ' In professional mode a professional must be chosen first; both an empty combo and the
        ' placeholder "Selecione" are refused.
        If xeque1.Checked = True Then
            If comboprofissional.Text = "" Or comboprofissional.Text = "Selecione" Then
                MessageBox.Show("Você deve selecionar o profissional", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If
        ' WM_CAP_EDIT_COPY puts the current preview frame on the clipboard, and the next line
        ' reads it back as the image to save.
        SendMessage(hHwnd, WM_CAP_EDIT_COPY, 0, 0)
        Dim data As IDataObject = Clipboard.GetDataObject()

        ' If the clipboard holds no bitmap, the handler skips everything below except the final
        ' part that hides the preview controls.
        If data.GetDataPresent(GetType(Bitmap)) Then

            Dim image As Image = CType(data.GetData(GetType(Bitmap)), Image)

            picCaptura.Image = image
            ' The preview is closed right after the frame is taken, so picCaptura keeps showing
            ' the still image.
            fechaJanelaVisualizacao()
            btnSalvar.Enabled = False
            btnParar.Enabled = False
            btnIniciar.Enabled = True
            Dim tempFileName As String
            tempFileName = System.IO.Path.GetTempFileName

            image.Save(tempFileName, ImageFormat.Jpeg)
            System.IO.File.Delete(tempFileName)
            ' Abrindo a caixa de dialogo para o usuário selecionar o local e o nome para
            ' salvar o arquivo

            sfdImage.Filter = "Images (*.JPG)|*.JPG"
            sfdImage.Title = "Imagem da Web Cam"

            If sfdImage.ShowDialog() = DialogResult.OK Then

                ' An empty name, or one equal to the dialog title, leaves without uploading; the
                ' captured image stays in picCaptura.
                If sfdImage.FileName = "" Or sfdImage.FileName = "Imagem da Web Cam" Then

                    Exit Sub
                End If
                image.Save(sfdImage.FileName, ImageFormat.Jpeg)

                Dim DT As Object

                ' DT holds only the file name, without the folder, and is used below to build the
                ' public image address.
                DT = My.Computer.FileSystem.GetName(sfdImage.FileName)

                ' Unchecked means the photo belongs to the client: every client field is copied
                ' into cadastro and saved through alterar. Checked means a professional photo,
                ' recorded through Incluirfoto.
                If xeque1.Checked = False Then

                    ' This runs outside the Try, so txtid must already hold the numeric id of a
                    ' saved client.
                    cadastro.M_id = CInt(txtid.Text)
                    cadastro.M_nome = txtnome.Text
                    cadastro.M_telres = txttelefone.Text
                    cadastro.M_telcom = txttelefonecom.Text
                    cadastro.M_cel = txtcelular.Text
                    cadastro.M_email = txtemail.Text
                    cadastro.M_endereco = txtendereco.Text
                    cadastro.M_cep = txtcep.Text
                    cadastro.M_cidade = txtcidade.Text
                    cadastro.M_nascimento = calendario.Value.Date
                    cadastro.M_rg = txtrg.Text
                    cadastro.M_cpf = txtcpf.Text
                    cadastro.M_observacoes = txtobservacoes.Text
                    cadastro.M_estado = txtestado.Text
                    cadastro.M_senha = txtsenha.Text
                    cadastro.M_loggin = txtloggin.Text
                    cadastro.M_autorizado = autorizado.Text
                    ' Only the bare file name is stored, matching the name the file gets on the
                    ' FTP server below.
                    cadastro.M_imagem = My.Computer.FileSystem.GetName(sfdImage.FileName)
                    cadastro.M_profissional = comboprofissional.Text

                    Try

                        tempoimagem.Visible = True
                        picCaptura.Visible = False
                        ' Uploads to the root of host userftp under the same file name, with
                        ' dominio as the user name and Senha as the password; True shows the
                        ' progress UI and 500 is the connection timeout in milliseconds.
                        My.Computer.Network.UploadFile(sfdImage.FileName, _
                                                                "ftp://" & userftp & "/" & My.Computer.FileSystem.GetName(sfdImage.FileName), "" & dominio & "", "" & Senha & "", True, 500)

                        Dim FilePath As String
                        ' Path.Combine returns the second argument unchanged when it is an
                        ' absolute path, so FilePath is the file the dialog just saved.
                        FilePath = IO.Path.Combine(Application.StartupPath, sfdImage.FileName)
                        Dim url As String = "http://" & userftp & "/" & pasta & "/php/" & "upload.php"

                        Dim buff() As Byte
                        ' A random file name such as "abcd1234.xyz" serves as the multipart
                        ' boundary, so it is unlikely to appear inside the JPEG bytes.
                        Dim boundary As String = System.IO.Path.GetRandomFileName()

                        ' Builds the single part header: the boundary line, a form-data
                        ' disposition for field "uploaded_file" with the file name, the content
                        ' type, and a blank line before the raw bytes.
                        Dim bufferString As New System.Text.StringBuilder()
                        bufferString.AppendLine("--" & boundary)
                        bufferString.Append("Content-Disposition: form-data; name=""uploaded_file"";")
                        bufferString.AppendFormat("filename=""{0}""", System.IO.Path.GetFileName(FilePath))
                        bufferString.AppendLine()
                        bufferString.AppendLine("Content-Type: application/octet-stream")
                        bufferString.AppendLine()

                        Dim formDataBytes() As Byte = System.Text.Encoding.Default.GetBytes(bufferString.ToString())
                        Dim boundaryBytes() As Byte = System.Text.Encoding.ASCII.GetBytes(vbCrLf & "--" & boundary & "--" & vbCrLf)

                        '  Make the request and get back the response
                        Dim req As Net.HttpWebRequest = Net.WebRequest.Create(url)
                        req.ContentType = "multipart/form-data; boundary=" & boundary
                        ' The length must equal the bytes written below. For example, a 150-byte
                        ' header, a 20000-byte JPEG and a 12-character boundary give 150 + 20000 +
                        ' 20, where the 20 counts CRLF, "--", 12, "--" and CRLF.
                        req.ContentLength = formDataBytes.Length + New System.IO.FileInfo(FilePath).Length + boundaryBytes.Length
                        req.Method = "POST"

                        ' The writes follow the order header, file bytes, closing boundary, which
                        ' is the same order counted in ContentLength.
                        Using stream As System.IO.Stream = req.GetRequestStream()
                        stream.Write(formDataBytes, 0, formDataBytes.Length)

                        buff = My.Computer.FileSystem.ReadAllBytes(FilePath)

                        stream.Write(buff, 0, buff.Length)

                        stream.Write(boundaryBytes, 0, boundaryBytes.Length)

                        stream.Close() 'Fecha a stream, que agora possui o arquivo
                        End Using
                        ' GetResponse sends the request and waits for the server; an error status
                        ' raises an exception that lands in the Catch below.
                        req.GetResponse().Close()
                        tempoimagem.Visible = False
                        titulofoto2.Visible = True

                        ' The database row is updated only after both uploads succeed, so a failed
                        ' transfer leaves the stored image name unchanged.
                        cadastro.alterar()

                        ' Desabilita a janela de captura de vídeo
                        lblDevice.Visible = False
                        driver.Visible = False
                        cam.Visible = False
                        lstDispositivos.Visible = False
                        picCaptura.Visible = False

                        ' The address points at the imgclientes/ampli folder of the site, under
                        ' the name saved in DT.
                        Dim endereco As Object = "http://" & userftp &
                                               "/" & pasta & "/imgclientes/ampli/" & DT

                        ' Both browsers get the same inline page that shows the new photo at
                        ' 265x220 with no margins or scrollbars.
                        WebBrowser1.Navigate("about:<html><body scroll='no' leftmargin='0' topmargin='0'><img src=' " & endereco & "' width='265' height='220' align='top'></img></body></html>")
                        WebBrowser2.Navigate("about:<html><body scroll='no' leftmargin='0' topmargin='0'><img src=' " & endereco & "' width='265' height='220' align='top'></img></body></html>")
                        fechaJanelaVisualizacao()

                        picaviso.Visible = False
                        picaviso2.Visible = False
                        piccheck.Visible = False
                        titulofoto.Visible = False

                        tempoimagem.Visible = False
                        btnvoltar.Visible = False

                        vaso.Visible = False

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

                        btnIniciar.Visible = False
                        btnSalvar.Visible = False
                        btnsalvar2.Visible = False
                        btnParar.Visible = False

                        xeque1.Visible = False
                        xeque2.Visible = False
                        ' Re-running the form's Load handler refreshes the screen with the data
                        ' just saved.
                        cadastrocliente_Load(sender, e)

                    Catch ex As Exception

                        ' Any failure in the FTP upload, the POST or alterar ends here and shows
                        ' the same FTP message; controls already hidden stay hidden, apart from
                        ' the wait image.
                        MessageBox.Show("No Momento o FTP está inoperante", "Tente Novamente Mais Tarde", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        tempoimagem.Visible = False
                    End Try

                Else

                    ' In the professional path the record carries the client id, the client name,
                    ' the photo name and the chosen professional.
                    Try

                        tempoimagem.Visible = True
                        picCaptura.Visible = False
                        cadastro.M_nome = txtnome.Text
                        cadastro.M_nomefoto = My.Computer.FileSystem.GetName(sfdImage.FileName)
                        cadastro.M_id = CInt(txtid.Text)
                        cadastro.M_profissional = comboprofissional.Text

                        My.Computer.Network.UploadFile(sfdImage.FileName, "ftp://" & userftp & "/" & My.Computer.FileSystem.GetName(sfdImage.FileName), "" & dominio & "", "" & Senha & "", True, 500)

                        Dim strFilePath As String
                        strFilePath = IO.Path.Combine(Application.StartupPath, sfdImage.FileName)

                        Dim strUrl As String = "http://" & userftp & "/" & pasta & "/php/" & "upload.php"

                        'Set random boundary so as to not
                        'confuse the receiver with parsing
                        Dim strBoundary As String = System.IO.Path.GetRandomFileName()

                        Dim bufferString As New StringBuilder()
                        bufferString.AppendLine("--" & strBoundary)
                        bufferString.Append("Content-Disposition: form-data; name=""uploaded_file"";")
                        bufferString.AppendFormat("filename=""{0}""", System.IO.Path.GetFileName(strFilePath))
                        bufferString.AppendLine()
                        bufferString.AppendLine("Content-Type: application/octet-stream")
                        bufferString.AppendLine()

                        ' This path encodes the part header as UTF-8; ContentLength below is
                        ' computed from these same bytes, so the two stay consistent.
                        Dim formDataBytes() As Byte = Encoding.UTF8.GetBytes(bufferString.ToString())

                        Dim byoundaryBytes() As Byte = Encoding.ASCII.GetBytes(vbCrLf & "--" & strBoundary & "--" & vbCrLf)

                        Dim req As Net.HttpWebRequest = Net.WebRequest.Create(strUrl)
                        'Set the content type of the request
                        req.ContentType = "multipart/form-data; boundary=" & strBoundary

                        'Set the method of the request
                        req.ContentLength = formDataBytes.Length + New System.IO.FileInfo(strFilePath).Length + byoundaryBytes.Length
                        req.Method = "POST"

                        req.GetLifetimeService()

                        Using objStream As IO.Stream = req.GetRequestStream()

                        objStream.Write(formDataBytes, 0, formDataBytes.Length)

                        Dim bytesArquivo() As Byte = My.Computer.FileSystem.ReadAllBytes(strFilePath)

                        objStream.Write(bytesArquivo, 0, bytesArquivo.Length)

                        objStream.Write(byoundaryBytes, 0, byoundaryBytes.Length)
                        objStream.Close()
                        End Using
                        req.GetResponse().Close()

                        ' Incluirfoto runs only after the server has accepted the file, and
                        ' alterar follows it.
                        cadastro.Incluirfoto()

                        titulofoto2.Visible = True
                        tempoimagem.Visible = False
                        titulofoto2.Visible = True

                        cadastro.alterar()

                        ' Desabilita a janela de captura de vídeo
                        lblDevice.Visible = False
                        driver.Visible = False
                        cam.Visible = False
                        lstDispositivos.Visible = False
                        picCaptura.Visible = False

                    Catch ex As Exception

                        MessageBox.Show("No Momento o FTP está inoperante", "Tente Novamente Mais Tarde", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        titulofoto2.Visible = False
                        titulofoto.Visible = False
                        vaso.Visible = False
                        picCaptura.Visible = False

                        picaviso.Visible = False
                        picaviso2.Visible = False

                        tempoimagem.Visible = False
                    End Try

                End If
                ' Runs after either branch once a file name was accepted. It closes the capture
                ' again and reloads var4 with every row of the profissional table.
                fechaJanelaVisualizacao()
                var4.Clear()
                var4 = clsban.Consulta("select * from profissional")

            End If

            ' The preview and photo titles are hidden whether or not the save dialog was
            ' confirmed.
            titulofoto.Visible = False
            titulofoto2.Visible = False
            picCaptura.Visible = False

            If xeque1.Checked = True Then
            End If

        End If
    End Sub

    ''' <summary>
    ''' Stops the preview and restores the button states so a new capture can start. The hint
    ''' picture shown depends on the mode: picaviso2 for professional, picaviso for client.
    ''' </summary>
    Private Sub btnParar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParar.Click

        fechaJanelaVisualizacao()

        titulofoto.Visible = False
        titulofoto2.Visible = False
        picCaptura.Visible = False
        btnSalvar.Enabled = False
        btnIniciar.Enabled = True
        btnParar.Enabled = False
        lblDevice.Items.Clear()
        lblDevice.Visible = False
        lblDevice.Visible = False
        lstDispositivos.Visible = False
        cam.Visible = False
        driver.Visible = False

        If xeque1.Checked = True Then

            picaviso2.Visible = True
            picaviso.Visible = False
        Else
            picaviso2.Visible = False
            picaviso.Visible = True

        End If
    End Sub

    Private Sub mostrafoto_Click(sender As System.Object, e As System.EventArgs) Handles mostrafoto.Click

    End Sub

    ''' <summary>
    ''' Acts on the clicked cell's text: dates are ignored, numbers are treated as a photo id to
    ''' delete, and any other text is treated as an image file name to preview.
    ''' </summary>
    Private Sub lista_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lista.MouseUp

        Dim item As System.Windows.Forms.ListViewHitTestInfo = lista.HitTest(e.Location)
        Dim text
        Try

            ' Clicking outside any cell leaves SubItem empty; the failed read is caught and the
            ' handler exits.
            text = item.SubItem.Text
        Catch
            Exit Sub
        End Try
        Dim teste As Boolean
        teste = IsDate(text)
        If teste = False Then
            ' For example, a cell reading "42" asks for confirmation and deletes photo 42, while
            ' "foto.jpg" opens a preview.
            If IsNumeric(text.ToString) = True Then
                If MessageBox.Show("Deseja mesmo Remover?", "Aviso", _
                                                MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = _
                            DialogResult.Yes Then

                    cadastro.M_id = CInt(item.SubItem.Text)
                    cadastro.excluirfoto()

                    ' The row is removed using the first selected index, which relies on the click
                    ' having already selected that row.
                    lista.Items.RemoveAt(lista.SelectedIndices(0))
                    mostrafoto.Image = Nothing
                End If

            Else
                Try

                    Dim endereco As Object = "http://" & userftp &
                                        "/" & pasta & "/imgclientes/ampli/" & text
                    WebBrowser3.Navigate("about:<html><body scroll='no' leftmargin='0' topmargin='0'><img src='" & endereco & "'></img></body></html>")
                Catch
                    ' If building the address or navigating fails, a fixed error image is shown at
                    ' the standard 265x220 size.
                    WebBrowser3.Navigate("about:<html><body scroll='no' leftmargin='0' topmargin='0'><img src='http://www.imagens-sistema.example/sistema/imgclientes/erroimagem.jpg' width='265' height='220' align='top'></img></body></html>")

                End Try

            End If

        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The two boxes are kept exclusive: checking xeque1 clears xeque2, shows the professional
    ''' combo reset to "Selecione", and picks the hint picture.
    ''' </summary>
    Private Sub xeque1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xeque1.CheckedChanged

        If xeque1.Checked = True Then
            xeque2.Checked = False

            comboprofissional.Visible = True
            comboprofissional.Text = "Selecione"

            picfuncionario.Visible = True
            titulofoto.Visible = False
            ' btnIniciar is disabled while a preview runs; in that case both hints are hidden.
            ' Otherwise picaviso2 shows only when picCaptura is not visible.
            If btnIniciar.Enabled = True Then

                If xeque1.Checked = True Then

                    If picCaptura.Visible = True Then
                        picaviso2.Visible = False
                        picaviso.Visible = False
                    Else
                        picaviso2.Visible = True
                        picaviso.Visible = False

                    End If

                Else

                    If picCaptura.Visible = True Then
                        picaviso2.Visible = False
                        picaviso.Visible = False
                    Else

                        picaviso2.Visible = False
                        picaviso.Visible = True

                    End If

                End If

            Else
                picaviso2.Visible = False
                picaviso.Visible = False
            End If

        Else

            ' In client mode the combo is hidden, and the client hint picaviso shows only while no
            ' preview or still image is visible.
            comboprofissional.Visible = False

            picfuncionario.Visible = False
            titulofoto.Visible = False
            picaviso2.Visible = False
            If picCaptura.Visible = False Then
                picaviso.Visible = True
            Else

                picaviso.Visible = False

            End If

        End If

    End Sub

    ''' <summary>
    ''' vaso's visibility decides whether a hint is shown: while vaso is hidden, checking shows
    ''' picaviso2 and unchecking shows picaviso; while it is visible, both hints stay hidden.
    ''' </summary>
    Private Sub xeque2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xeque2.CheckedChanged
        If xeque2.Checked = True Then

            If vaso.Visible = False Then
                comboprofissional.Visible = True
                comboprofissional.Text = "Selecione"
                picfuncionario.Visible = True
                picaviso2.Visible = True
                vaso.Visible = False
                titulofoto.Visible = False
                picaviso.Visible = False
            Else

                picaviso.Visible = False
                picaviso2.Visible = False
                comboprofissional.Visible = True
                picfuncionario.Visible = True
            End If

        Else

            If vaso.Visible = False Then

                comboprofissional.Visible = False
                picfuncionario.Visible = False
                picaviso2.Visible = False
                picaviso.Visible = True
            Else
                picaviso2.Visible = False
                picaviso.Visible = False
                comboprofissional.Visible = False
                picfuncionario.Visible = False

            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the second notes box into the obs2 column of the current client and then reloads
    ''' Form1's client data.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim vbanco As New Clsbanco

        ' The client must already be saved, because the update is keyed on the id in txtid.
        If txtid.Text.Trim = "" Then
            MessageBox.Show("Você deve cadastrar o cliente e salvar", "Aviso", MessageBoxButtons.OK)
            Exit Sub
        End If
        ' EscapeString escapes quotes in the note text so it stays inside the SQL literal; Val
        ' reads the leading number of the id, so "12abc" becomes 12.
        Dim text As String = " update clientes set obs2   = '" & MySqlHelper.EscapeString(txtobs2.Text) & "'  where id = " & Val(txtid.Text)
        vbanco.EXECUTAR_COMANDO(text)
        MessageBox.Show("Observações Cadastrada com Sucesso", "Sucesso", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Form1.carregavarcliente()
    End Sub

    ''' <summary>
    ''' Only the text box is cleared after confirmation; the database keeps the old note until
    ''' Button2 saves again.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If MessageBox.Show("Atenção Deseja Remover todo o Conteudo?", "Aviso",
                                        MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
            txtobs2.Text = ""
        Else

            Exit Sub
        End If
    End Sub
End Class
