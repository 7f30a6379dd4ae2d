''' <summary>
''' Draws a QR code of txtQRCode's text into picqrcod with Zen.Barcode's CodeQr on each change, and
''' clears the picture when the text is empty. btncliente sets FrmConCli.origem to "qrcod" before
''' showing it, and nomecliente is stored only in lblcliente.
''' </summary>
Public Class qrcod

    ''' <summary>
    ''' Set by FrmConCli after txtQRCode; shown beside the code.
    ''' </summary>
    Public Property nomecliente As String
        Get
            Return lblcliente.Text
        End Get
        Set(value As String)
            lblcliente.Text = value
        End Set
    End Property

    Private Sub btncliente_Click(sender As Object, e As EventArgs) Handles btncliente.Click
        FrmConCli.origem = "qrcod"
        FrmConCli.Show()
    End Sub

    Private Sub txtQRCode_TextChanged(sender As Object, e As EventArgs) Handles txtQRCode.TextChanged
        If txtQRCode.Text = "" Then
            picqrcod.Image = Nothing
        Else
            picqrcod.Image = Zen.Barcode.BarcodeDrawFactory.CodeQr.Draw(txtQRCode.Text, 40)
        End If
    End Sub
End Class
