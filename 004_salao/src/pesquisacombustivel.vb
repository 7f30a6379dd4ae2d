' Searches fuel records in the abastecimento table whose data falls between the two dates typed on
' the form, and shows them in a grid. The same query runs once on load and again on each button
' click. esconde then hides or narrows columns. Double-clicking a row passes its id to the
' abastece form, reruns that form's load routine and closes this form.
Imports System.Data
Imports MySql.Data.MySqlClient

Public Class pesquisacombustivel
    Dim tab As New DataTable
    Dim banco As New Clsbanco

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
      
        ' CDate parses the text using the current culture. The yyyyMMdd form makes the quoted
        ' bounds sort in date order when compared as text.
        Dim dati = Format(CDate(dataini.Text), "yyyyMMdd")
        Dim datf = Format(CDate(datafim.Text), "yyyyMMdd")

        Dim tab = banco.Consulta("select idabastecimento,data as Data,posto as Posto,tpcomb as Combustivel,preco as Preco,hodometro as Hodometro,gasto as Gasto,litros as Lt,veiculo as Veiculo from abastecimento where data " & _
        " BETWEEN  '" & dati & "' and '" & datf & "'")
        ' With no matches the grid is emptied, so no earlier result stays on show.
        If tab.Rows.Count > 0 Then

            grade.DataSource = tab
        Call esconde()
        Else
            grade.DataSource = Nothing
        End If

    End Sub

    Private Sub pesquisacombustivel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim dati = Format(CDate(dataini.Text), "yyyyMMdd")
        Dim datf = Format(CDate(datafim.Text), "yyyyMMdd")

        Dim tab = banco.Consulta("select idabastecimento,data as Data,posto as Posto,tpcomb Combustivel,preco as Preco,hodometro as Hodometro,gasto as Gasto,litros as Lt,veiculo as Veiculo from abastecimento where data " & _
        " BETWEEN  '" & dati & "' and '" & datf & "'")
        ' Unlike the button handler, an empty result on load leaves the grid unchanged.
        If tab.Rows.Count > 0 Then

            grade.DataSource = tab

            Call esconde()
        End If

    End Sub

    Private Function esconde()
        ' The positions follow the select list. Column 0 is the id, 1 is Data at 55 pixels, and 5
        ' and 6 are Hodometro and Gasto.
        If grade.Rows.Count > 0 Then
            grade.Columns(0).Visible = False
            grade.Columns(1).Width = 55
            grade.Columns(5).Visible = False
            grade.Columns(6).Visible = False
            grade.Columns(0).Visible = False
        End If

    End Function

    Private Sub grade_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grade.CellContentClick

    End Sub

    Private Sub grade_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grade.CellDoubleClick
        Dim idabastece As Integer = grade.CurrentRow.Cells(0).Value
        ' The origin text and the id are set before the load routine is called so that it can look
        ' up this record.
        abastece.origem = "pesquisa_combustivel"
        abastece.idabastece = idabastece
        Call abastece.abastece_Load(sender, e)
        Me.Close()

    End Sub
End Class
