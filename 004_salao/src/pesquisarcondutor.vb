''' <summary>
''' Lists drivers in a grid and, on double-click, hands the chosen id and name to the form named by
''' origem. Loading fills the grid with id and name; a double-click either fills the checklist
''' fields or loads cadcondutores by that id, then closes this form.
''' </summary>
Public Class pesquisarcondutor
    Dim banco As New Clsbanco
    Public origem As Object
    Private Sub pesquisarcondutor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim tabela As DataTable

        tabela = banco.Consulta("select idcondutor, nome as Nome from condutores")
        gradecondutor.DataSource = tabela
        ' Hidden but kept, since the double-click reads the driver id from cell 0.
        gradecondutor.Columns.Item(0).Visible = False
    End Sub

    Private Sub gradecondutor_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gradecondutor.CellContentClick

    End Sub

    Private Sub gradecondutor_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gradecondutor.CellDoubleClick
        ' The blank new-row placeholder holds no driver, so it is ignored.
        If gradecondutor.CurrentRow.IsNewRow Then Exit Sub
        Dim idcondutor As Integer = gradecondutor.CurrentRow.Cells(0).Value
        Dim nomecondutor As String = gradecondutor.CurrentRow.Cells(1).Value
        ' An origem matching neither case changes nothing and leaves this form open.
        Select Case origem
            Case "checklist"
                checklist.txtidcondutor.Text = idcondutor
                checklist.txtcondutor.Text = nomecondutor
                Me.Close()
        End Select

        Select Case origem
            Case "condutor"
                cadcondutores.origem = "cadcondutores"
                cadcondutores.idcondutor.Text = idcondutor
                cadcondutores.cadcondutores_Load(sender, e)
                Me.Close()
        End Select
    End Sub

End Class
