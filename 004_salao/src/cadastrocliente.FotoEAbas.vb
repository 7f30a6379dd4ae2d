Imports System.Data
Imports System.Data.SqlClient

Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Imports System.Drawing
Imports System.Net

Imports CrystalDecisions.CrystalReports.Engine

Imports CrystalDecisions.Shared
Imports System.Security.Cryptography
Imports Zen.Barcode

Partial Public Class cadastrocliente
    Inherits System.Windows.Forms.Form


    Private Sub btnsalvar2_Click(sender As Object, e As EventArgs) Handles btnsalvar2.Click
        ' Hides the photo preview, its title and both warning icons at the start of every click,
        ' so only the outcome of this attempt is shown.
        titulofoto.Visible = False
        vaso.Visible = False
        picaviso.Visible = False

        picaviso2.Visible = False

        ' xeque2 picks the path. When checked, the photo is tied to the selected professional and
        ' saved through cadastro.Incluirfoto. Otherwise the photo becomes the client's own image
        ' and the whole client record is saved through cadastro.alterar.
        If xeque2.Checked = True Then
            ' An empty combo or the "Selecione" entry counts as no professional. Nothing is
            ' uploaded and picaviso2 marks the combo.
            If comboprofissional.Text = "" Or comboprofissional.Text = "Selecione" Then
                MessageBox.Show("Você deve selecionar o profissional", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
                picaviso2.Visible = True
            Else
                selecionar.Filter = "(Jpeg Files) *.jpg | *.jpg"
                selecionar.Title = "Selecione um arquivo JPG para inserir no campo Foto"
                ' A cancelled dialog, an empty name or the dialog's default "OpenFileDialog1" all
                ' count as no file. On this path that does nothing at all, with no warning shown.
                If selecionar.ShowDialog() <> DialogResult.OK Or selecionar.FileName = "" Or selecionar.FileName = "OpenFileDialog1" Then

                Else
                    Try

                        ' These cadastro values are set before any network call, and
                        ' cadastro.Incluirfoto reads them only after both uploads have succeeded.
                        cadastro.M_nome = txtnome.Text
                        cadastro.M_nomefoto = My.Computer.FileSystem.GetName(selecionar.FileName)
                        cadastro.M_id = txtid.Text
                        cadastro.M_profissional = comboprofissional.Text
                        ' tempoimagem shows during the transfers. The FTP upload that follows
                        ' passes dominio as user name and Senha as password, shows the framework's
                        ' progress dialog and uses a 500 millisecond connection timeout.
                        tempoimagem.Visible = True
                        ''''upload imagem

                        My.Computer.Network.UploadFile(selecionar.FileName, "ftp://" & userftp & "/" & My.Computer.FileSystem.GetName(selecionar.FileName), "" & dominio & "", "" & Senha & "", True, 500)

                        Dim filePath As String
                        Dim fileBytes As Byte()
                        Dim bytes As Byte()

                        ' Path.Combine returns its second argument unchanged when that argument is
                        ' rooted. The dialog's FileName is a full path, so filePath is simply the
                        ' selected file.
                        filePath = Path.Combine(Application.StartupPath, selecionar.FileName)
                        Dim url As String = "http://" & userftp & "/" & "" & pasta & "/php/upload.php"
                        ' A random file name serves as the multipart boundary, so it is very
                        ' unlikely to appear inside the JPEG bytes.
                        Dim boundary As String = Path.GetRandomFileName()

                        ' Builds the part header: the boundary line, then the form field
                        ' "uploaded_file" with the file name, then the content type, then a blank
                        ' line that separates the headers from the raw file bytes.
                        Dim startBuilder As StringBuilder = New StringBuilder
                        startBuilder.AppendLine("--" & boundary)
                        startBuilder.Append("Content-Disposition: form-data; name=""uploaded_file"";")
                        startBuilder.AppendFormat("filename=""{0}""", Path.GetFileName(filePath))
                        startBuilder.AppendLine()
                        startBuilder.AppendLine("Content-Type: application/octet-stream")
                        startBuilder.AppendLine()
                        Dim startHeader As Byte() = Encoding.UTF8.GetBytes(startBuilder.ToString)
                        ' The end marker starts with a newline to close the file body, then uses
                        ' the "--boundary--" form that ends the multipart message.
                        Dim endBoundary As Byte() = Encoding.ASCII.GetBytes(vbNewLine & "--" & boundary & "--" & vbNewLine)
                        Dim request As HttpWebRequest = CType(WebRequest.Create(url), HttpWebRequest)
                        request.ContentType = "multipart/form-data; boundary=" & boundary
                        ' ContentLength must equal the exact number of bytes written below. For
                        ' example, a 150-byte header, a 20000-byte file and a 20-byte end marker
                        ' give 20170. The header is counted as UTF-8 bytes, so a non-ASCII file
                        ' name still adds up correctly.
                        request.ContentLength = startHeader.Length + New FileInfo(filePath).Length + endBoundary.Length
                        request.Method = "POST"
                        Using requestStream As Stream = request.GetRequestStream()
                            requestStream.Write(startHeader, 0, startHeader.Length)
                            ' The whole file is read into memory and written in one call, between
                            ' the header and the end marker.
                            fileBytes = My.Computer.FileSystem.ReadAllBytes(filePath)
                            requestStream.Write(fileBytes, 0, fileBytes.Length)
                            requestStream.Write(endBoundary, 0, endBoundary.Length)

                            requestStream.Close()
                        End Using
                        ' GetResponse completes the request. An HTTP error status throws a
                        ' WebException into the Catch below. The response body is not read; it is
                        ' only disposed.
                        Using resposta As WebResponse = request.GetResponse()
                        End Using
                        ' Reached only if the FTP and HTTP uploads both completed without an
                        ' exception.
                        Call cadastro.Incluirfoto()
                        tempoimagem.Visible = False
                        vaso.Visible = True
                        titulofoto.Visible = True

                        ' Shows the image from the server's imgclientes folder. SafeFileName is
                        ' the bare name, matching the name the uploads used.
                        vaso.Load("http://" & userftp & "/" & "" & pasta & "" & "/imgclientes/" & selecionar.SafeFileName)

                    Catch ex As Exception
                        ' Any exception from the uploads, from Incluirfoto or from the image load
                        ' ends here, and the same FTP message is shown whatever the cause.
                        tempoimagem.Visible = False
                        MessageBox.Show("No Momento o FTP está inoperante", "Tente Novamente Mais Tarde", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        comboprofissional.Visible = True
                        picfuncionario.Visible = True
                        picaviso2.Visible = True
                        titulofoto.Visible = False
                        picaviso.Visible = False

                    End Try
                End If

            End If
        Else

            ' Photo for the client itself; no professional is needed on this path.
            selecionar.Filter = "(Jpeg Files) *.jpg | *.jpg"
            selecionar.Title = "Selecione um arquivo JPG para inserir no campo Foto"
            If selecionar.ShowDialog() <> DialogResult.OK Or selecionar.FileName = "" Or selecionar.FileName = "OpenFileDialog1" Then
                picaviso.Visible = True
            Else
                ' Copying into a new Bitmap lets the Using block dispose the image loaded from
                ' disk, which releases the file, while vaso keeps its own copy.
                Using imgArquivo As Image = Image.FromFile(selecionar.FileName)
                    vaso.Image = New Bitmap(imgArquivo)
                End Using


                Try

                    Dim TempImagem As New WebClient

                    tempoimagem.Visible = True
                    ''''upload imagem

                    My.Computer.Network.UploadFile(selecionar.FileName, "ftp://" & userftp & "/" & selecionar.SafeFileName, "" & dominio & "", "" & Senha & "", True, 500)

                    Dim filePath As String
                    Dim fileBytes As Byte()
                    Dim bytes As Byte()

                    filePath = Path.Combine(Application.StartupPath, selecionar.FileName)
                    Dim url As String = "http://" & userftp & "/" & "" & pasta & "/php/upload.php"
                    Dim boundary As String = Path.GetRandomFileName()

                    Dim startBuilder As StringBuilder = New StringBuilder
                    startBuilder.AppendLine("--" & boundary)
                    startBuilder.Append("Content-Disposition: form-data; name=""uploaded_file"";")
                    startBuilder.AppendFormat("filename=""{0}""", Path.GetFileName(filePath))
                    startBuilder.AppendLine()
                    startBuilder.AppendLine("Content-Type: application/octet-stream")
                    startBuilder.AppendLine()
                    Dim startHeader As Byte() = Encoding.UTF8.GetBytes(startBuilder.ToString)
                    Dim endBoundary As Byte() = Encoding.ASCII.GetBytes(vbNewLine & "--" & boundary & "--" & vbNewLine)
                    Dim request As HttpWebRequest = CType(WebRequest.Create(url), HttpWebRequest)
                    request.ContentType = "multipart/form-data; boundary=" & boundary
                    request.ContentLength = startHeader.Length + New FileInfo(filePath).Length + endBoundary.Length
                    request.Method = "POST"
                    Using requestStream As Stream = request.GetRequestStream()
                        requestStream.Write(startHeader, 0, startHeader.Length)
                        fileBytes = My.Computer.FileSystem.ReadAllBytes(filePath)
                        requestStream.Write(fileBytes, 0, fileBytes.Length)
                        requestStream.Write(endBoundary, 0, endBoundary.Length)

                        requestStream.Close()
                    End Using
                    Using resposta As WebResponse = request.GetResponse()
                    End Using

                    ' cami points at the ampli subfolder. Navigating to "about:" followed by
                    ' markup makes each WebBrowser render that HTML, showing the image fixed at
                    ' 265 by 220 pixels.
                    Dim cami = "http://" & userftp & "/" & "" & pasta & "" & "/imgclientes/ampli/" & selecionar.SafeFileName
                    WebBrowser1.Navigate("about:" & "<html><body scroll='no' leftmargin='0' topmargin='0'><img src='" & " " & cami & "' " & "width='265' height='220' align='top'></img></body></html>")
                    WebBrowser2.Navigate("about:" & "<html><body scroll='no' leftmargin='0' topmargin='0'><img src='" & " " & cami & "' " & "width='265' height='220' align='top'></img></body></html>")

                    ' Every form field is copied into cadastro before alterar, because alterar
                    ' saves the full record and not only the image. M_imagem gets the bare file
                    ' name, and the birth date drops its time part.
                    cadastro.M_id = txtid.Text
                    cadastro.M_nome = txtnome.Text
                    cadastro.M_telres = txttelefone.Text
                    cadastro.M_telcom = txttelefonecom.Text
                    cadastro.M_cel = txtcelular.Text
                    cadastro.M_email = txtemail.Text
                    cadastro.M_endereco = txtendereco.Text
                    cadastro.M_cel = txtcelular.Text
                    cadastro.M_cep = txtcep.Text
                    cadastro.M_cidade = txtcidade.Text
                    cadastro.M_nascimento = calendario.Value.Date
                    cadastro.M_rg = txtrg.Text
                    cadastro.M_cpf = txtcpf.Text
                    cadastro.M_observacoes = txtobservacoes.Text
                    cadastro.M_estado = txtestado.Text
                    cadastro.M_imagem = My.Computer.FileSystem.GetName(selecionar.FileName)
                    cadastro.M_senha = txtsenha.Text
                    cadastro.M_loggin = txtloggin.Text
                    cadastro.M_autorizado = autorizado.Text
                    Call cadastro.alterar()
                    ' After a successful save, closes the preview window and resets the panel with
                    ' the same visibility sequence as btnvoltar_Click.
                    Call fechaJanelaVisualizacao()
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
                    ' Form1.carregavarcliente runs first, then cadastrocliente_Load reloads this
                    ' form with the click's sender and e.
                    Form1.carregavarcliente()
                    Call cadastrocliente_Load(sender, e)

                Catch ex As Exception
                    ' Failures of either upload, of alterar or of the reset steps all show this
                    ' message. picaviso is left visible.
                    MessageBox.Show("No Momento o FTP está inoperante", "Tente Novamente", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    vaso.Visible = False
                    titulofoto.Visible = False
                    picaviso.Visible = True

                End Try
            End If
        End If
        ' Runs on every path, including a cancelled dialog or an early return from a message, so
        ' the busy indicator never stays on.
        tempoimagem.Visible = False
    End Sub

    Private Sub txtobs2_TextChanged(sender As Object, e As EventArgs) Handles txtobs2.TextChanged
        ' Each single quote typed becomes a space, so "it's" turns into "it s" as soon as it is
        ' entered.
        txtobs2.Text = Replace(txtobs2.Text, "'", " ")
    End Sub

    Private Sub btnvoltar_Click(sender As Object, e As EventArgs) Handles btnvoltar.Click

        ' Leaves the photo and capture panel without saving, then reloads the form through
        ' cadastrocliente_Load.
        Call fechaJanelaVisualizacao()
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
        Call cadastrocliente_Load(sender, e)
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        ' Clears the star control that TabControl1_Click fills from the computed points.
        taltavel.cleanRating()
    End Sub

    ''' <summary>
    ''' Redeems points. The logged-in user, Form1.idlog, must have fidelidade = 1 in usuario.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            VAR.Clear()
            VAR = clsban.Consulta("Select fidelidade from usuario where id = '" & Form1.idlog & "'")
            ' If the user row is missing, Rows(0) throws, and the Catch shows the exception text
            ' instead of the permission message.
            Dim permissao As Integer = VAR.Rows(0)(0)

            If permissao = 1 Then
                ' In VB, an empty string compares equal to Nothing, so a blank box is caught here.
                If txtresgata.Text = Nothing Then
                    MsgBox("Digite um valor para resgate")
                    Return
                End If


                ' CInt throws on non-numeric text, and the Catch reports it. Redeeming exactly the
                ' balance is allowed: 120 points with 120 redeemed passes, while 150 is refused.
                If CInt(txtpontos.Text) < CInt(txtresgata.Text) Then
                    MsgBox("O valor a ser resgatado e maior que o número de pontos")
                    txtresgata.Text = ""
                    txtresgata.Focus()
                    Return
                End If

                ' A redemption is stored as a fidelity row with acrescimo 0 and desconto equal to
                ' the amount. TabControl1_Click later subtracts the sum of desconto from the
                ' balance.
                cadastro.M_acrescimo = 0
                cadastro.M_desconto = txtresgata.Text
                cadastro.M_data = System.DateTime.Now.ToShortDateString
                cadastro.M_idcliente = valorconsulta
                Call cadastro.incluirfidelis()
                ' Updates the shown balance before the reload, so 120 points minus 50 shows 70.
                txtpontos.Text = CInt(txtpontos.Text) - CInt(txtresgata.Text)
                txtresgata.Text = ""
                ' Shows the redemption time on a 24-hour clock.
                data.Text = Format(Date.Now, "dd/MM/yyyy HH:mm:ss")
                Call cadastrocliente_Load(sender, e)

            Else
                MessageBox.Show("O USUÁRIO NÃO TEM PERMISSÃO PARA RESGATAR PONTOS", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                txtresgata.Text = ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Adds points manually. It uses the same permission check as Button4_Click, but stores the
    ''' amount as acrescimo.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            VAR = clsban.Consulta("Select fidelidade from usuario where id = '" & Form1.idlog & "'")
            Dim permissao As Integer = VAR.Rows(0)(0)

            If permissao = 1 Then
                ' OrElse returns on a blank box before the numeric comparison runs. Comparing the
                ' text with 0 converts it to a number, so non-numeric text throws and the Catch
                ' reports it.
                If coloca.Text = Nothing OrElse coloca.Text = 0 Then
                    MsgBox("Digite um valor para inserir nos pontos")
                    Return
                Else

                    cadastro.M_acrescimo = coloca.Text
                    cadastro.M_desconto = 0
                    cadastro.M_data = System.DateTime.Now.ToShortDateString
                    cadastro.M_idcliente = valorconsulta
                    Call cadastro.incluirfidelis()
                    ' Updates the shown balance, so 30 added to 70 shows 100, before
                    ' cadastrocliente_Load reloads.
                    txtpontos.Text = CInt(coloca.Text) + CInt(txtpontos.Text)
                    coloca.Text = ""
                    Call cadastrocliente_Load(sender, e)

                End If
            Else
                MessageBox.Show("O USUÁRIO NÃO TEM PERMISSÃO PARA INSERIR PONTOS", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                coloca.Text = ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TabControl1_Click(sender As Object, e As EventArgs) Handles TabControl1.Click
        ' Handles the tab control's Click and reads SelectedIndex. Index 5 computes the loyalty
        ' points and stars, 3 loads a service history and 2 loads the photo gallery. Any other
        ' index does nothing.
        If TabControl1.SelectedIndex = 5 Then

            ' Label1 is reset to zero stars so that a balance matching no band below still shows
            ' zero.
            txtfinal.Text = DateTime.Now.Year
            Label1.Text = "0 estrelas"
            ' Returns one row per finished item in the ref2 to fin2 range for client
            ' valorconsulta. A sale with several items therefore repeats its caixa subtotal and
            ' desconto on every item row. Column 8 is relacao_caixa.
            varfidelis = clsban.Consulta("select agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,   itens_pedidos.subtotal as valor_itenspedido, caixa.desconto, caixa.subtotal  from itens_pedidos inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa  where data1 BETWEEN  '" & ref2 & "' and '" & fin2 & "' and agenda.idcliente = '" & valorconsulta & "' and itens_pedidos.idproduto = produtos.idproduto and itens_pedidos.idagenda = agenda.idagenda and agenda.idfuncionario = profissional.idfuncionario and itens_pedidos.finalizado = 'S'")

            Dim cont2 As Integer
            Dim inter As Double
            Dim acrescimoli As Double
            Dim desconlist As Double
            Dim subtotalist As Double
            Dim precototal As Double
            Dim precolist As Double
            Dim contvare As Integer
            Dim contvare2 As Integer
            Dim contabens As Integer
            Dim cjvar As Integer

            ' The loop counts each run of consecutive rows that share relacao_caixa only once.
            ' contabens indexes the row compared against, and cont2 is 2 once the current run has
            ' been counted. For rows 7, 7 and 9 with subtotals 50, 50 and 80 and discounts 5, 5
            ' and 0, inter becomes 130 and acrescimoli becomes 5.
            contabens = 0
            cont2 = 1
            inter = 0
            acrescimoli = 0
            For i As Integer = 0 To varfidelis.Rows.Count - 1
                With varfidelis.Rows(i)
                    contvare = varfidelis.Rows(contabens)(8)

                    If .Item("relacao_caixa") = contvare Then
                        If cont2 = 1 Then
                            subtotalist = .Item("subtotal")
                            precolist = .Item("desconto")
                            acrescimoli = acrescimoli + precolist
                            inter = inter + subtotalist
                            If .Item("relacao_caixa") = contvare Then
                                cont2 = 2
                            Else
                                cont2 = 1
                            End If


                        ElseIf cont2 = 2 Then

                            inter = inter
                            acrescimoli = acrescimoli
                            contabens = contabens + 1
                        End If
                    Else
                        ' A new relacao_caixa value starts a run. contabens moves to the next row
                        ' and that row's totals are added, so the next row in the same run hits
                        ' the cont2 = 2 branch and is skipped.
                        contabens = contabens + 1
                        contvare2 = varfidelis.Rows(contabens)(8)
                        If .Item("relacao_caixa") = contvare2 Then
                            cont2 = 2

                            acrescimoli = acrescimoli + .Item("desconto")
                            inter = inter + .Item("subtotal")
                        Else
                            cont2 = 1

                            acrescimoli = acrescimoli
                            inter = inter


                        End If
                    End If
                End With

            Next

            ' Subtotals minus discounts, rounded into an Integer, so the example above gives 125.
            cjvar = inter - acrescimoli
            varfidelis.Clear()

            ' Sums the ledger rows in the same range. acrescimo adds manual points and desconlist
            ' collects redemptions. The loop overwrites resgate on each row, so data reflects the
            ' last row by idpontos.
            varfidelis = clsban.Consulta("select * from fidelidade where data BETWEEN '" & ref2 & "' and '" & fin2 & "' and idcliente = '" & valorconsulta & "' order by idpontos")
            idpontos = 0
            acrescimo = 0
            desconlist = 0

            Try
                If varfidelis.Rows.Count <> 0 Then

                    For i As Integer = 0 To varfidelis.Rows.Count - 1


                        objdtrw2 = varfidelis.Rows(i)
                        idpontos = idpontos + objdtrw2.Item("idpontos")
                        acrescimo = acrescimo + objdtrw2.Item("acrescimo")
                        desconlist = desconlist + objdtrw2.Item("desconto")
                        resgate = objdtrw2.Item("resgate").ToString
                        data.Text = Format(resgate, "dd/MM/yyyy hh:mm:ss")


                    Next

                Else
                    ' With no ledger rows there are no manual adjustments, and the date label says
                    ' no redemption was found.
                    idpontos = 0
                    acrescimo = 0
                    desconlist = 0
                    data.Text = "Nenhum resgate encontrado."


                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Returning here leaves txtpontos and the stars showing whatever they held before.
                Return
            End Try



            varfidelis.Clear()

            ' The first paramfidelis row supplies the points divisor and six band limits. An empty
            ' table falls back to divisor 1 and limits of 100, 200, 299, 399, 499 and 500.
            varfidelis = clsban.Consulta("select * from paramfidelis")
            If varfidelis.Rows.Count > 0 Then
                objdtrw2 = varfidelis.Rows(0)
                pontos = objdtrw2.Item("valorpontos")
                valor1 = objdtrw2.Item("valor1")
                valor2 = objdtrw2.Item("valor2")
                valor3 = objdtrw2.Item("valor3")
                valor4 = objdtrw2.Item("valor4")
                valor5 = objdtrw2.Item("valor5")
                valor6 = objdtrw2.Item("valor6")
            Else
                pontos = 1
                valor1 = 100
                valor2 = 200
                valor3 = 299
                valor4 = 399
                valor5 = 499
                valor6 = 500
            End If

            Dim calculo As Integer
            Dim calculo2 As Integer

            ' The division yields a Double that is rounded into the Integer. For example, 125 / 10
            ' = 12.5 becomes 12, plus 30 added gives 42, minus 10 redeemed gives 32. A divisor of
            ' 0 gives an infinite quotient and the Integer conversion throws.
            calculo = cjvar / pontos
            calculo = calculo + acrescimo
            calculo2 = calculo - desconlist
            txtpontos.Text = calculo2
            TabPage5.Show()
            estrelacapa.Value = 0
            taltavel.Value = 0

            ' The bands are valor1 to valor2 inclusive for 1 star, above valor2 up to valor3 for
            ' 2, and so on up to 4 stars, then valor6 or more for 5. With the defaults, 150 gives
            ' 1, 250 gives 2, 499 gives 4 and 500 gives 5. Below 100, the value stays at 0.
            If calculo2 >= valor1 And calculo2 <= valor2 Then
                estrelacapa.Value = 1
                taltavel.Value = 1
                Label1.Text = "1 estrela"

            ElseIf calculo2 > valor2 And calculo2 <= valor3 Then
                estrelacapa.Value = 2
                taltavel.Value = 2
                Label1.Text = "2 estrelas"
            ElseIf calculo2 > valor3 And calculo2 <= valor4 Then

                estrelacapa.Value = 3
                taltavel.Value = 3
                Label1.Text = "3 estrelas"

            ElseIf calculo2 > valor4 And calculo2 <= valor5 Then
                estrelacapa.Value = 4
                taltavel.Value = 4
                Label1.Text = "4 estrelas"

            ElseIf calculo2 >= valor6 Then
                estrelacapa.Value = 5
                taltavel.Value = 5

                Label1.Text = "5 estrelas"
            End If

        ElseIf TabControl1.SelectedIndex = 3 Then

            ' Loads this client's finished items whose product codigo is '02', newest first. The
            ' client is matched by txtid.Text rather than valorconsulta.
            var2 = clsban.Consulta("select agenda.data1 as Data,produtos.nome as Servico,profissional.nome as Profissional from itens_pedidos,produtos,agenda,profissional,clientes  where itens_pedidos.idproduto = produtos.idproduto and itens_pedidos.idagenda = agenda.idagenda and agenda.idcliente=clientes.id and agenda.idfuncionario = profissional.idfuncionario and produtos.codigo = '02' and itens_pedidos.finalizado = 'S' and clientes.id='" & txtid.Text & "' order by agenda.data1 desc")
            gridquimica.DataSource = var2

        ElseIf TabControl1.SelectedIndex = 2 Then
            ' lista.Clear removes both the items and the columns. That keeps Items.Item(i) aligned
            ' with row i, and it is why the three columns are added again after the loop without
            ' piling up.
            varlista.Clear()
            lista.Clear()
            varlista = clsban.Consulta("select * from galeriafotos where idcliente= '" & txtid.Text & "'")
            Label7.Text = txtnome.Text
            Label7.Visible = False
            lista.View = View.Details
            lista.LabelEdit = False
            lista.AllowColumnReorder = False
            lista.FullRowSelect = True
            lista.GridLines = True

            For i As Integer = 0 To varlista.Rows.Count - 1

                ' Column 1 fills "Nome Foto", column 4 fills "Data", and column 0 sits under
                ' "Remover".
                lista.Items.Add(varlista.Rows(i).Item(1).ToString)
                lista.Items.Item(i).SubItems.Add(varlista.Rows(i).Item(4).ToString)
                lista.Items.Item(i).SubItems.Add(varlista.Rows(i).Item(0).ToString)

            Next
            lista.Columns.Add("Nome Foto", 170)
            lista.Columns.Add("Data", 170)
            lista.Columns.Add("Remover", 80)
        End If
    End Sub

    ''' <summary>
    ''' Sets the window state to the value it already has and brings the form forward, but only when
    ''' it is maximized or normal. A minimized form is left as it is.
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

    ''' <summary>
    ''' Reloads the photo gallery the same way as the SelectedIndex = 2 branch of TabControl1_Click,
    ''' but runs when the tab page itself is clicked.
    ''' </summary>
    Public Sub TabPage3_Click(sender As Object, e As EventArgs) Handles TabPage3.Click
        varlista.Clear()
        lista.Clear()
        varlista = clsban.Consulta("select * from galeriafotos where idcliente= '" & txtid.Text & "'")
        Label7.Text = txtnome.Text
        Label7.Visible = False
        lista.View = View.Details
        lista.LabelEdit = False
        lista.AllowColumnReorder = False
        lista.FullRowSelect = True
        lista.GridLines = True

        For i As Integer = 0 To varlista.Rows.Count - 1

            lista.Items.Add(varlista.Rows(i).Item(1).ToString)
            lista.Items.Item(i).SubItems.Add(varlista.Rows(i).Item(4).ToString)
            lista.Items.Item(i).SubItems.Add(varlista.Rows(i).Item(0).ToString)

        Next
        lista.Columns.Add("Nome Foto", 170)
        lista.Columns.Add("Data", 170)
        lista.Columns.Add("Remover", 80)
    End Sub

End Class
