' Loads the first row of the maps table into the form, keeps two text boxes in step with two track
' bars, and saves the values back on Button1. The idmaps text decides how the save runs: when it
' is empty a row is inserted, then the first row's id is read back so later clicks update that
' row. Every value is put into the SQL text after EscaparSql doubles quotes and backslashes.
Imports System.Data.OleDb
Imports System.Windows.Forms

Public Class mapaconfig
    Private Sub mapaconfig_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim objClsBancoMySQL As New Clsbanco()
        Dim objClsBancoMySQL2 As New Clsbanco()

        Dim sql As String = "select * from maps"
        Dim Dt As DataTable = objClsBancoMySQL.Consulta(sql)
        Dim Linha As DataRow

        Try
            ' Only row 0 is used. With no rows, idmaps stays empty, so the next save inserts. Any
            ' error while filling the fields is swallowed by the empty Catch.
            If (Dt.Rows.Count() > 0) Then
                Linha = Dt.Rows(0)
                idmaps.Text = (Linha("idmaps"))
                latitudeini.Text = (Linha("latitudeini"))
                longitudeini.Text = (Linha("longitudeini"))
                Dim x1, x2 As Object
                x1 = Linha("zoom")
                x2 = Linha("fator")
                ' A zoom or fator value outside the track bar's range throws here, so the fields
                ' after this line stay unfilled.
                trac1.Value = CType(x1, Integer)
                zo.Text = CType(x1, String)
                trac2.Value = CType(x2, Integer)
                valatu.Text = CType(x2, String)
            End If
        Catch
        End Try
    End Sub

    Private Sub Label4_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub trac1_Scroll(sender As System.Object, e As System.EventArgs) Handles trac1.Scroll
        zo.Text = trac1.Value
    End Sub


    Private Sub trac2_Scroll(sender As System.Object, e As System.EventArgs) Handles trac2.Scroll
        valatu.Text = trac2.Value
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        If idmaps.Text = "" Then
            sqlstring = "insert into maps (latitudeini,   longitudeini,      zoom, fator   ) values ('" & EscaparSql(latitudeini.Text) & "','" & EscaparSql(longitudeini.Text) & "','" & EscaparSql(zo.Text) & "','" & EscaparSql(valatu.Text) & "')"
            executarcomando(sqlstring)
            ' This assumes the new row comes back first when the table is read again.
            Dim DtNovo As DataTable = New Clsbanco().Consulta("select * from maps")
            If (DtNovo.Rows.Count() > 0) Then idmaps.Text = (DtNovo.Rows(0)("idmaps"))
        Else
            sqlstring = "update maps set latitudeini='" & EscaparSql(latitudeini.Text) & "',longitudeini='" & EscaparSql(longitudeini.Text) & "',zoom='" & EscaparSql(zo.Text) & "' ,fator='" & EscaparSql(valatu.Text) & "'   where idmaps='" & EscaparSql(idmaps.Text) & "'"
            executarcomando(sqlstring)
            MessageBox.Show("Atualizado com Sucesso")
        End If

    End Sub

    Private Function EscaparSql(valor As String) As String
        ' For example, O'B\ becomes O''B\\, so the value cannot end the quoted SQL literal.
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

End Class
