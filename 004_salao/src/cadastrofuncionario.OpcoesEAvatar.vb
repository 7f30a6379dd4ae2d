Imports System.IO
Imports System.Net
Imports System.Text

Partial Public Class cadastrofuncionario
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hides the confirmation that alterarcomissao shows, 2 seconds after it appears.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        picok.Visible = False
        textook.Visible = False
    End Sub

    ''' <summary>
    ''' "Para todos os serviços deste profissional": btngrava then needs no service picked in
    ''' executadas, so the commission box and the save button are opened at once.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            ckunico.Checked = False
            comissao.Enabled = True
            btngrava.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' "Alterar por profissional": lists the professionals in CheckedListBox2 over executadas;
    ''' btngrava gives the commission of the service picked in executadas to each one checked.
    ''' </summary>
    Private Sub ckunico_CheckedChanged(sender As Object, e As EventArgs) Handles ckunico.CheckedChanged
        If ckunico.Checked = True Then
            CheckBox1.Checked = False
            CheckedListBox2.Items.Clear()
            For Each linha As DataRow In Form1.profissionalsuper.Rows
                CheckedListBox2.Items.Add(linha.Item(1).ToString)
            Next
            CheckedListBox2.Visible = True
            btncancela2.Visible = True
            executadas.Visible = False
        Else
            CheckedListBox2.Visible = False
            btncancela2.Visible = False
            executadas.Visible = True
        End If
    End Sub

    Private Sub CheckedListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CheckedListBox2.SelectedIndexChanged
        comissao.Enabled = True
        btngrava.Enabled = True
    End Sub

    Private Sub btncancela2_Click(sender As Object, e As EventArgs) Handles btncancela2.Click
        ckunico.Checked = False
    End Sub

    ''' <summary>
    ''' "Copiar para outros profissionais": lists the other professionals in CheckedListBox1,
    ''' with btgrava and btncancela under it.
    ''' </summary>
    Private Sub ckcopia_CheckedChanged(sender As Object, e As EventArgs) Handles ckcopia.CheckedChanged
        If ckcopia.Checked = True Then
            If txtid.Text.Trim = "" Then
                MessageBox.Show("Você tem de selecionar um registro primeiro")
                ckcopia.Checked = False
                Exit Sub
            End If
            CheckedListBox1.Items.Clear()
            For Each linha As DataRow In Form1.profissionalsuper.Rows
                If linha.Item(0).ToString <> txtid.Text Then CheckedListBox1.Items.Add(linha.Item(1).ToString)
            Next
            especialidades.Visible = False
            CheckedListBox1.Visible = True
            btgrava.Visible = True
            btgrava.Enabled = False
            btncancela.Visible = True
        Else
            CheckedListBox1.Visible = False
            btgrava.Visible = False
            btncancela.Visible = False
            especialidades.Visible = True
        End If
    End Sub

    Private Sub CheckedListBox1_Click(sender As Object, e As EventArgs) Handles CheckedListBox1.Click
        btgrava.Enabled = True
    End Sub

    ''' <summary>
    ''' Copies this professional's services, with their commissions, to every professional checked
    ''' in CheckedListBox1. A service the other professional already has is left as it is.
    ''' </summary>
    Private Sub btgrava_Click(sender As Object, e As EventArgs) Handles btgrava.Click
        If CheckedListBox1.CheckedItems.Count = 0 Then
            MessageBox.Show("Selecione os profissionais que vão receber os serviços")
            Exit Sub
        End If
        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand("insert into especialidades (idproduto, idprofissional, especialidades, comissao) select idproduto, @destino, especialidades, comissao from especialidades where idprofissional = @origem and especialidades not in (select especialidades from (select especialidades from especialidades where idprofissional = @destino) as ja)", banco.objcon)
        cmd.Parameters.AddWithValue("@origem", txtid.Text)
        cmd.Parameters.AddWithValue("@destino", 0)
        banco.Abrir()
        For Each selecionado As Object In CheckedListBox1.CheckedItems
            For Each linha As DataRow In Form1.profissionalsuper.Select("nome = '" & Replace(selecionado.ToString, "'", "''") & "'")
                cmd.Parameters("@destino").Value = linha.Item(0)
                cmd.ExecuteNonQuery()
            Next
        Next
        banco.Fechar()
        Form1.carregaespecialidades()
        MessageBox.Show("Serviços copiados com sucesso")
        ckcopia.Checked = False
    End Sub

    Private Sub btncancela_Click(sender As Object, e As EventArgs) Handles btncancela.Click
        ckcopia.Checked = False
    End Sub

    ''' <summary>
    ''' The commission is shown as "R$ 12" when porvalor is checked, else as "30 %", as pegacomissao
    ''' shows it; btngrava strips either sign.
    ''' </summary>
    Private Sub comissao_LostFocus(sender As Object, e As EventArgs) Handles comissao.LostFocus
        Dim valor As String = Trim(Replace(Replace(comissao.Text, "R$", ""), "%", ""))
        If valor = "" Then Exit Sub
        If porvalor.Checked = True Then
            comissao.Text = "R$ " & valor
        Else
            comissao.Text = valor & " %"
        End If
    End Sub

    ''' <summary>
    ''' Moving through executadas with the keyboard shows the service's commission as a click does;
    ''' a change made with the mouse button down is a click, which executadas_Click handles itself.
    ''' </summary>
    Private Sub executadas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles executadas.SelectedIndexChanged
        If executadas.Focused And executadas.SelectedIndex >= 0 And Control.MouseButtons = MouseButtons.None Then executadas_Click(sender, e)
    End Sub

    Private Sub porvalor_CheckedChanged(sender As Object, e As EventArgs) Handles porvalor.CheckedChanged
        If executadas.Text <> "" Then pegacomissao()
    End Sub

    ''' <summary>
    ''' App access is saved with the login and password beside it (gravar_dados): checking it with
    ''' either one missing asks for them.
    ''' </summary>
    Private Sub cbapp_CheckedChanged(sender As Object, e As EventArgs) Handles cbapp.CheckedChanged
        If cbapp.Checked And (txtloginpro.Text.Trim = "" Or txtsenhapro.Text.Trim = "") Then
            MessageBox.Show("Preencha o login e a senha do profissional para o acesso ao App")
            txtloginpro.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The communication flag (recursowhats) is for messages to the professional, which go to the
    ''' mobile (Form1.finaliza_sms sends none without it): checking it with no mobile asks for one.
    ''' </summary>
    Private Sub cbcomunica_CheckedChanged(sender As Object, e As EventArgs) Handles cbcomunica.CheckedChanged
        If cbcomunica.Checked And Not txtcelular.Text.Any(AddressOf Char.IsDigit) Then
            MessageBox.Show("Preencha o celular do profissional, para onde vão as comunicações")
            txtcelular.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Situação: radio1 is "N", the professional at work; on vacation (radio2) he is out of the
    ''' weekday tables, which list only ferias='N', so the days he takes bookings are closed.
    ''' </summary>
    Private Sub radio1_CheckedChanged(sender As Object, e As EventArgs) Handles radio1.CheckedChanged
        For Each dia As CheckBox In {chksegunda, chkterca, chkquarta, chkquinta, chksexta, chksabado, chkdomingo}
            dia.Enabled = radio1.Checked
        Next
    End Sub

    ''' <summary>
    ''' dissim and disnao are kept as exact opposites, like chksim and chknao.
    ''' </summary>
    Private Sub dissim_CheckedChanged(sender As Object, e As EventArgs) Handles dissim.CheckedChanged
        disnao.Checked = Not dissim.Checked
    End Sub

    Private Sub disnao_CheckedChanged(sender As Object, e As EventArgs) Handles disnao.CheckedChanged
        dissim.Checked = Not disnao.Checked
    End Sub

    ''' <summary>
    ''' The photo opens large from the address it was loaded from, as ordemservicoe shows an image.
    ''' </summary>
    Private Sub vaso_Click(sender As Object, e As EventArgs) Handles vaso.Click
        If String.IsNullOrEmpty(vaso.ImageLocation) Then Exit Sub
        visualizador_de_imagem.urlimagem = vaso.ImageLocation
        visualizador_de_imagem.Show()
    End Sub

    ''' <summary>
    ''' The name is repeated on the other tabs, as mostrar_dados does.
    ''' </summary>
    Private Sub txtnome_Leave(sender As Object, e As EventArgs) Handles txtnome.Leave
        txtfuncionario.Text = txtnome.Text
        nomeprofissional.Text = txtnome.Text
    End Sub

    ''' <summary>
    ''' A product filled in by the product search never takes the focus, so its subtotal is worked
    ''' out here as on leaving the field.
    ''' </summary>
    Private Sub txtdesc_TextChanged(sender As Object, e As EventArgs) Handles txtdesc.TextChanged
        If txtdesc.Text <> "" And lblpreco.Text <> "" Then txtdesc_LostFocus(sender, e)
    End Sub

    ''' <summary>
    ''' Offers the free avatars in gridbonecos in place of the current one.
    ''' </summary>
    Private Sub boneco_Click(sender As Object, e As EventArgs) Handles boneco.Click
        If txtid.Text.Trim = "" Then
            MessageBox.Show("Você tem de selecionar um registro primeiro")
            Exit Sub
        End If
        aguarde.Visible = True
        aguarde.Refresh()
        boneco.Visible = False
        gridbonecos.Visible = True
        Try
            chamaimagem()
        Catch
        End Try
    End Sub

    Private Sub gridbonecos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridbonecos.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        avatar = gridbonecos.Rows(e.RowIndex).Cells(1).Value.ToString
        boneco.Image = gridbonecos.Rows(e.RowIndex).Cells(2).Value
        gravaavatar.Visible = True
        gravaavatar.Enabled = True
    End Sub

    ''' <summary>
    ''' Stores the avatar chosen in gridbonecos for this professional; it is then no longer free.
    ''' </summary>
    Private Sub gravaavatar_Click(sender As Object, e As EventArgs) Handles gravaavatar.Click
        If txtid.Text.Trim = "" Or avatar = "" Then Exit Sub
        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand("update profissional set avatar = @avatar where idfuncionario = @id", banco.objcon)
        cmd.Parameters.AddWithValue("@avatar", avatar)
        cmd.Parameters.AddWithValue("@id", txtid.Text)
        banco.Abrir()
        cmd.ExecuteNonQuery()
        cmd.CommandText = "update avatar set livre = 'false' where nome = @avatar"
        cmd.ExecuteNonQuery()
        banco.Fechar()
        Form1.carregavarprofissional()
        gravaavatar.Enabled = False
        gridbonecos.Visible = False
        boneco.Visible = True
    End Sub

    ''' <summary>
    ''' "Procurar Imagem": sends a JPG file chosen on disk like btnSalvar sends a webcam frame (FTP,
    ''' then uploadpro.php), and stores its name as the professional's photo.
    ''' </summary>
    Private Sub btnsalvar2_Click(sender As Object, e As EventArgs) Handles btnsalvar2.Click
        selecionar.Filter = "(Jpeg Files) *.jpg | *.jpg"
        selecionar.Title = "Selecione um arquivo JPG para inserir no campo Foto"
        If selecionar.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Try
            tempoimagem.Visible = True
            My.Computer.Network.UploadFile(selecionar.FileName, "ftp://" & userftp & "/" & My.Computer.FileSystem.GetName(selecionar.FileName), "" & dominio & "", "" & Senha & "", True, 500)
            Dim boundary As String = Path.GetRandomFileName()
            Dim postHeader As Byte() = Encoding.UTF8.GetBytes("--" & boundary & vbCrLf & "Content-Disposition: form-data; name=""uploaded_file"";filename=""" & Path.GetFileName(selecionar.FileName) & """" & vbCrLf & "Content-Type: application/octet-stream" & vbCrLf & vbCrLf)
            Dim boundaryBytes As Byte() = Encoding.ASCII.GetBytes(vbCrLf & "--" & boundary & "--" & vbCrLf)
            Dim fileData As Byte() = File.ReadAllBytes(selecionar.FileName)
            Dim request As HttpWebRequest = WebRequest.Create("http://" & userftp & "/" & pasta & "/php/uploadpro.php")
            request.ContentType = "multipart/form-data; boundary=" & boundary
            request.ContentLength = postHeader.Length + fileData.Length + boundaryBytes.Length
            request.Method = "POST"
            Dim requestStream As Stream = request.GetRequestStream()
            requestStream.Write(postHeader, 0, postHeader.Length)
            requestStream.Write(fileData, 0, fileData.Length)
            requestStream.Write(boundaryBytes, 0, boundaryBytes.Length)
            requestStream.Close()
            tempoimagem.Visible = False
            nomefoto = My.Computer.FileSystem.GetName(selecionar.FileName)
            gravar_dados()
        Catch ex As Exception
            tempoimagem.Visible = False
            MessageBox.Show("No Momento o FTP está inoperante", "Tente Novamente Mais Tarde", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
