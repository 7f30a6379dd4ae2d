''' <summary>
''' About box that fills its title and labels on load and closes on OK.
''' </summary>
Public Class sobre

    Private Sub sobre_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' configura o titulo
        Dim ApplicationTitle As String
        ' When no title is set, the assembly name without extension is used, so an assembly named
        ' salao gives About salao.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        Me.Text = String.Format("About {0}", ApplicationTitle)


        ' Configuracao
        Me.LabelProductName.Text = My.Application.Info.ProductName
        ' The version label takes the text of txtCaminho from Form1's default instance, not the
        ' assembly version.
        Me.LabelVersion.Text = Form1.txtCaminho.Text
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName


    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
