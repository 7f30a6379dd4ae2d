''' <summary>
''' Lists the multas rows whose dia falls between the dates typed in dataini and datafim, showing
''' them in grade with the first column hidden. Load runs the search when the form opens, and
''' Button1 reruns it. Double-clicking a row sets abastece's origem to "multa", puts that row's
''' idmulta in abastece's TextBox7, calls abastece's tab-change handler, then closes this form.
''' </summary>
Public Class pesquisamultas
    Dim banco As New Clsbanco
    Dim tab As DataTable
    Private Sub pesquisamultas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim data, data2 As Date
        data = CDate(dataini.Text)
        Dim comecando = Format(data, "yyyyMMdd")
        data2 = CDate(datafim.Text)
        ' Both bounds use four year digits, two month digits and two day digits, the text the
        ' query compares dia against.
        Dim terminando = Format(data2, "yyyyMMdd")
        ' idmulta is selected first so that esconde hides it and the double-click reads it at
        ' index 0; the other columns get aliases as grid headers.
        Dim tab As DataTable = banco.Consulta("select idmulta, veiculo as Veiculo, dia as Data,horario as Horario,local as Local,natureza as Natureza,infracao as Infracao,condutor as Condutor,vencimento as Vencimento,pagamento as Pagamento,gasto as Gasto,placa as Placa  from multas where dia  BETWEEN  '" & comecando & "' and '" & terminando & "'")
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
    Public Function esconde()
        grade.Columns.Item(0).Visible = False
    End Function


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        pesquisamultas_Load(sender, e)
    End Sub

    Private Sub grade_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grade.CellContentClick

    End Sub

    Private Sub grade_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grade.CellDoubleClick
        Dim id As Integer
        ' The conversion to Integer fails if the cell is not numeric.
        id = grade.CurrentRow.Cells(0).Value
        abastece.origem = "multa"
        abastece.TextBox7.Text = id
        ' origem and the id are set before this call so the handler sees them.
        abastece.TabControl1_SelectedIndexChanged(sender, e)
        Me.Close()

    End Sub
End Class
