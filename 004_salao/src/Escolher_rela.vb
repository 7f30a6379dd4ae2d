''' <summary>
''' Opens one report form when the button is clicked, picked by which option is checked; the checks
''' run in order, so the first checked option wins, and nothing opens if none is checked.
''' </summary>
Public Class Escolher_rela

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        If Clientes.Checked = True Then
            My.Forms.Rel_Clientes.Show()
        ElseIf Agendamentos.Checked = True Then
            My.Forms.relagenda.Show()
        ElseIf agenda.Checked = True Then
            My.Forms.movimentofidelidade.Show()
        ElseIf Financeiro.Checked = True Then
            My.Forms.Balanco_caixa.Show()
        ElseIf Comissao.Checked = True Then
            My.Forms.com.Show()
        End If
    End Sub
End Class
