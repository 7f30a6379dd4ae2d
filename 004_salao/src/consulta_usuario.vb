Imports System.Data.OleDb

Public Class consulta_usuario


    Private banco As New Clsbanco
    ''' <summary>
    ''' Holds the latest search result bound to the grid.
    ''' </summary>
    Dim [var] As New DataTable

    Private Sub TextBox1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Prefix search on every keystroke: typing an produces like 'an%'.
        var = banco.Consulta("Select id,usuario from usuario where usuario like '" & Replace(TextBox1.Text, "'", "''") & "%'")
        grade.DataSource = var
        ' Column 0 is id, kept for the double-click but hidden.
        grade.Columns(0).Visible = False
    End Sub

    Private Sub grade_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grade.CellContentDoubleClick
        If (grade.Rows.Count = 0) Then
            Exit Sub
        End If
        ' Passes the selected row's hidden id to the usuario form through its tipo member.
        usuario.tipo = CInt(grade.CurrentRow.Cells(0).Value.ToString)
        Me.Close()
        usuario.Show()
        ' Calls the load handler directly after Show.
        usuario.usuario_Load(sender, e)
    End Sub

    Private Sub consulta_usuario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
