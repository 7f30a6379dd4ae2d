''' <summary>
''' Lists saved checklists newest first. A double-click passes the chosen id to the checklist form,
''' has it load that record, then closes this list.
''' </summary>
Public Class pesquisachecklist
    Dim banco As New Clsbanco

    Private Sub pesquisachecklist_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gradecheck.DataSource = banco.Consulta("select idcheck, data as Data, condutor as Condutor, km as Km from checklistin order by idcheck desc")
        ' Column 0 holds idcheck, hidden but still read by the double-click.
        gradecheck.Columns(0).Visible = False
    End Sub

    Private Sub gradecheck_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gradecheck.CellDoubleClick
        If gradecheck.CurrentRow Is Nothing Then Exit Sub
        checklist.txtidchecklist.Text = gradecheck.CurrentRow.Cells(0).Value.ToString
        checklist.carregachecklist()
        Me.Close()
    End Sub
End Class
