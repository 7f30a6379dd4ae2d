' Implements a form that sends a push notification by posting a form-encoded request to a PHP
' script on the configured server. Load fills an icon grid from the icones table, downloading each
' image, and fills the professional combo box. The color button and a grid click set the shared
' fields cor and icone. The send button reads those fields together with the typed title, message
' and numbers.
Imports System
Imports System.IO
Imports System.Net

Public Class gcm
    Dim banco As New Clsbanco()
    Dim res As String
    ''' <summary>
    ''' Sent as the color parameter; stays black until a color is picked with Button5.
    ''' </summary>
    Dim cor As String = "#000000"
    ''' <summary>
    ''' Stays Nothing until an icon cell is clicked. It holds the file name without its extension.
    ''' </summary>
    Dim icone As String

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim request As WebRequest
        Dim objstream As Stream

        ' This check sits before the Try, so a value CBool cannot convert is not caught by this
        ' handler.
        If CBool(Form1.gcm_liberacao) = False Then
            MessageBox.Show("Você não tem ativação para utilizar este serviço")
            Exit Sub
        End If

        If (titulonotsim.Text.Trim = "") Then
            MessageBox.Show("Você tem que inserir um Título para a mensagem")
            titulonotsim.Focus()
            Exit Sub
        End If
        If (msgnotsimples.Text.Trim = "") Then
            MessageBox.Show("Você tem que inserir uma mensagem")
            msgnotsimples.Focus()
            Exit Sub
        End If
        res = ""
        Try
            ' Envio de mensagem sistema
            request = WebRequest.Create("http://" + banco.userftp + "/" + banco.pasta + "/php/sendgcm.php")
            request.Method = "POST"

            ' Appending an empty string turns a Nothing icone into an empty string before it is
            ' escaped, so the icone parameter is sent empty when no icon was chosen.
            Dim strRequest As String = "titulo=" + Uri.EscapeDataString(RemoveAcentos(titulonotsim.Text)) +
                "&mensagem=" + Uri.EscapeDataString(RemoveAcentos(msgnotsimples.Text)) +
                "&id=" + numid.Text +
                "&count=" + numcontagem.Text +
                "&tipo=" + "SimpleNotification" +
                 "&profissional=" + Uri.EscapeDataString(comboboxpro.Text) +
                "&color=" + cor +
                "&icone=" + Uri.EscapeDataString(icone & "")

            Dim byteRequest As Byte() = System.Text.Encoding.UTF8.GetBytes(strRequest)
            request.ContentType = "application/x-www-form-urlencoded"
            request.ContentLength = byteRequest.Length
            objstream = request.GetRequestStream()
            Using objstream
                objstream.Write(byteRequest, 0, byteRequest.Length)
                objstream.Close()
            End Using

            Using response As WebResponse = request.GetResponse()
                ' The response body is read below but never used. Success is judged only by this
                ' HTTP status description.
                res = CType(response, HttpWebResponse).StatusDescription
                objstream = response.GetResponseStream()

                Using sreader As New StreamReader(objstream)
                    Dim serverres As String = sreader.ReadToEnd()
                    sreader.Close()
                    objstream.Close()
                End Using
                response.Close()
            End Using

        Catch ex As Exception
            MessageBox.Show("Erro ao enviar a mensagem: " & ex.Message)
            Exit Sub
        End Try
        ' Only a status description of "OK" counts as sent. Any exception shows its message and
        ' leaves the form as typed; otherwise the form is reset.
        If (res = "OK") Then
            MessageBox.Show("MENSAGEM ENVIADA COM SUCESSO")
        End If
        titulonotsim.Text = ""
        msgnotsimples.Text = ""
        numid.Value = -1
        numcontagem.Value = 18

    End Sub

    ''' <summary>
    ''' Replaces each character of comAcento with the character at the same index in semAcento. With
    ''' the strings as set here, every colon becomes a space: "Hora: 10" gives "Hora  10".
    ''' </summary>
    Function RemoveAcentos(ByVal texto As String) As String
        Dim comAcento As String = ":"
        Dim semAcento As String = " "


        For i As Integer = 0 To comAcento.Length - 1
            texto = Replace(texto, comAcento(i), semAcento(i))
        Next
        Return texto
    End Function

    Private Sub gcm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        titulonotsim.Focus()
        gridicones.Columns.Clear()
        Dim wc As New WebClient()
        Dim srcImage As String = String.Empty
        Dim Dt As New DataTable()
        Dt = banco.Consulta("select * from icones order by imagem")
        gridicones.ColumnCount = 2

        gridicones.Columns(0).Name = "idicones"

        gridicones.Columns(1).Name = "nome"

        gridicones.Columns(0).Visible = False
        gridicones.Columns(1).Visible = False

        ' Rows must exist before the second loop, which addresses them by the same index a.
        For a As Integer = 0 To Dt.Rows.Count - 1 '09/06/2016   
            Dim row As String() = New String() {Dt.Rows(a)(0), Dt.Rows(a)(1)}
            gridicones.Rows.Add(row)
        Next
        Dim col As New DataGridViewImageColumn
        col.ImageLayout = DataGridViewImageCellLayout.Zoom
        gridicones.Columns.Add(col)

        For a As Integer = 0 To Dt.Rows.Count - 1 '09/06/2016   


            ' The image name comes from column 1 of each icones row. A download failure throws out
            ' of Load, because there is no Try here.
            srcImage = "http://icons.example/sistema/iconesfcm/" & Dt.Rows(a)(1)
            gridicones.Rows(a).Height = 100
            gridicones.Columns(2).Width = 238
            ' Each download runs synchronously, so Load waits for every icon in turn.
            gridicones.Rows(a).Cells(2).Value = New Bitmap(New MemoryStream(wc.DownloadData(srcImage)))

        Next

        carrega_combo_profi()
    End Sub
    Sub carrega_combo_profi()
        Dim dt As Object
        Dim sql As String = "select distinct profissional.nome from profissional,deviceid where ferias='N' and profissional.nome=deviceid.nome"
        dt = banco.Consulta(sql)

        comboboxpro.Items.Add("Todos")
        If dt.Rows.Count <> 0 Then
            For a As Integer = 0 To dt.Rows.Count - 1
                Dim dr As DataRow = dt.Rows(a)
                comboboxpro.Items.Add(dr("nome"))
            Next
            comboboxpro.Text = comboboxpro.Items(0).ToString
        Else


        End If


    End Sub

    Private Sub TabControl1_Click(sender As Object, e As EventArgs) Handles TabControl1.Click
        titulonotsim.Focus()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Button5.BackColor = ColorDialog1.Color
            ' Each channel is written as two hex digits, so R=255, G=128, B=0 gives "#FF8000".
            Dim hexColor As String = (String.Format("#{0:X2}{1:X2}{2:X2}", ColorDialog1.Color.R, ColorDialog1.Color.G, ColorDialog1.Color.B))
            cor = hexColor
        End If
    End Sub

    Private Sub gridicones_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridicones.CellContentClick
        ' Reads from CurrentRow, not e.RowIndex. Only the part before the first dot is kept, so
        ' "star.png" becomes "star" and a name with no dot is kept whole.
        icone = gridicones.CurrentRow.Cells(1).Value
        Dim arr() As Object
        arr = icone.Split(".")

        icone = arr(0)
    End Sub
End Class
