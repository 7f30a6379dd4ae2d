''' <summary>
''' Button1 opens the form tied to the first checked option, testing Clientes, Produto, funcionario
''' and then Fornecedores in that order. It then closes this chooser, even when nothing was checked.
''' </summary>
Public Class Escolher_cadastro
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Clientes.Checked = True Then
            cadastrocliente.Show()
        ElseIf Produto.Checked = True Then
            cadastroproduto.Show()
        ElseIf funcionario.Checked = True Then
            cadastrofuncionario.Show()
        ElseIf Fornecedores.Checked = True Then
            cadastrofornecedores.Show()
        End If
        Me.Close()
    End Sub

End Class
