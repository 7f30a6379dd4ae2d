''' <summary>
''' Shows an image attachment of a service order (ordemservicoe.Button12, "Ver Arquivo") from the
''' address the caller puts in urlimagem.
''' </summary>
Public Class visualizador_de_imagem
    Inherits System.Windows.Forms.Form
    Public urlimagem As String
    Friend WithEvents imagem As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}

    Public Sub New()
        Me.Text = "VISUALIZAR ARQUIVO"
        Me.ClientSize = New Size(800, 600)
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Controls.Add(imagem)
    End Sub

    ''' <summary>
    ''' An address that cannot be read leaves the picture empty.
    ''' </summary>
    Private Sub visualizador_de_imagem_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            imagem.Load(urlimagem)
        Catch
        End Try
    End Sub
End Class
