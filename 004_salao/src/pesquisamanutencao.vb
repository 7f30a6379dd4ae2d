''' <summary>
''' Lists the manutencao rows whose entrada falls between the dates typed in dataini and datafim,
''' showing them in grade with the first column hidden. Load runs the search when the form opens,
''' and Button1 reruns it with the dates now typed. Double-clicking a row sets abastece's origem to
''' "manutencao", puts that row's first-column value in abastece's idmanutencao box, calls
''' abastece's tab-change handler, then closes this form.
''' </summary>
Public Class pesquisamanutencao
    Dim banco As New Clsbanco
    Private Sub pesquisamanutencao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim data, data2 As Date
        ' CDate throws if the box holds text that is not a date, so the search stops there.
        data = CDate(dataini.Text)
        ' Both bounds are written as four year digits, two month digits and two day digits, which
        ' is the text the query compares entrada against.
        Dim comecando = Format(data, "yyyyMMdd")
        data2 = CDate(datafim.Text)
        Dim terminando = Format(data2, "yyyyMMdd")
        Dim tab As DataTable = banco.Consulta("select * from manutencao where entrada  BETWEEN  '" & comecando & "' and '" & terminando & "'")
        ' With no rows the grid is emptied, so no earlier search stays on show.
        If tab.Rows.Count > 0 Then
            grade.DataSource = tab
            If grade.Rows.Count > 0 Then
                esconde()
            End If
        Else
            grade.DataSource = Nothing
        End If
    End Sub
    Private Function esconde()
        ' The hidden first column is still read by the double-click handler.
        grade.Columns.Item(0).Visible = False
    End Function
    Private Sub grade_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grade.CellDoubleClick

        Dim id As Integer
        id = grade.CurrentRow.Cells(0).Value
        abastece.origem = "manutencao"
        abastece.idmanutencao.Text = id
        ' Called only after origem and the id are set, so the handler sees the new values.
        abastece.TabControl1_SelectedIndexChanged(sender, e)
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Reruns the search with the dates currently in the boxes.
        pesquisamanutencao_Load(sender, e)
    End Sub

    Private Sub grade_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grade.CellContentClick

    End Sub
End Class
