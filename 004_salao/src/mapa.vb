' Opens a fixed web page in the embedded browser on load, reporting navigation exceptions by
' message.
Imports System.Net.Mail

Public Class mapa

    Private Sub mapa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            WebBrowser1.Navigate("http://mapas.example/sistema/php/mapa_googlebck.php")
        Catch
            MessageBox.Show("ERRO")
        End Try

    End Sub

End Class
