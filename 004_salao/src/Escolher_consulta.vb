''' <summary>
''' Button1 shows the search form for the first checked option among Clientes, Produto and
''' funcionario, in that order, then always closes this chooser.
''' </summary>
Public Class Escolher_consulta
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Clientes.Checked = True Then
            FrmConCli.Show()
        ElseIf Produto.Checked = True Then
            frmpesquisaproduto.Show()
        ElseIf funcionario.Checked = True Then
            Frmpro.Show()
        End If
        Me.Close()
    End Sub
End Class
