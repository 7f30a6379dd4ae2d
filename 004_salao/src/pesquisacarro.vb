' Lists every vehicle from the veiculos table in a grid and lets the user pick one.
' Double-clicking a row passes that row's id to the cadveiculos form, reruns that form's load
' routine so it can use the id, and then closes this search form.
Imports System.Data

Public Class pesquisacarro
    Dim banco As New Clsbanco
    Dim sqlstring As String

    Private Sub pesquisacarro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim tab As DataTable
        tab = banco.Consulta("select idveiculo,veiculo as Veiculo,modelo as Modelo from veiculos")
        gradecarro.DataSource = tab


        ' Column 0 holds idveiculo. It is hidden from view but still read on double-click to
        ' identify the chosen vehicle.
        gradecarro.Columns(0).Visible = False

    End Sub

    Private Sub gradecarro_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gradecarro.CellContentClick


    End Sub

    Private Sub gradecarro_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gradecarro.CellDoubleClick
        ' The grid's blank new-row placeholder has no id, so double-clicking it does nothing.
        If gradecarro.CurrentRow.IsNewRow Then Exit Sub
        Dim idVeiculo As Integer = gradecarro.CurrentRow.Cells(0).Value
        cadveiculos.origem = "cadveiculos"
        cadveiculos.variavel = idVeiculo
        ' Both fields are set before the load routine is called so that the routine sees the
        ' chosen vehicle.
        Call cadveiculos.cadveiculos_Load(sender, e)
        Me.Close()
    End Sub
End Class
