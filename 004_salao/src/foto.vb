''' <summary>
''' The photos of a service order, one at a time. ordemservicoe.botaofoto hands over its photo list
''' (tabela: file name in "foto", text in "desc"), the photo count in qt and the order, client and
''' date labels. The files are read from the server's /sistema/fotos/ folder, as ordemservicoe
''' reads them.
''' </summary>
Public Class foto
    Public tabela As DataTable
    Dim banco As New Clsbanco
    Dim atual As Integer

    Private Sub foto_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        atual = 0
        mostrar()
    End Sub

    Private Sub mostrar()
        imagem.Image = Nothing
        lbdesc.Text = ""
        If tabela Is Nothing OrElse tabela.Rows.Count = 0 Then
            qt.Text = "0 / 0"
            Exit Sub
        End If
        qt.Text = (atual + 1) & " / " & tabela.Rows.Count
        lbdesc.Text = tabela.Rows(atual)("desc").ToString
        ' A photo that cannot be fetched leaves the picture empty; its text is still shown.
        Try
            Dim client As New Net.WebClient
            imagem.Image = New Bitmap(New IO.MemoryStream(client.DownloadData("http://" & banco.servidor & "/sistema/fotos/" & tabela.Rows(atual)("foto").ToString)))
        Catch
        End Try
    End Sub

    Private Sub btanterior_Click(sender As Object, e As EventArgs) Handles btanterior.Click
        If atual > 0 Then
            atual -= 1
            mostrar()
        End If
    End Sub

    Private Sub btproxima_Click(sender As Object, e As EventArgs) Handles btproxima.Click
        If tabela IsNot Nothing AndAlso atual < tabela.Rows.Count - 1 Then
            atual += 1
            mostrar()
        End If
    End Sub
End Class
