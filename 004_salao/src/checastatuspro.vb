' Shows professionals who are not on vacation, except the one named 'Em Aberto', in a grid
' coloured by availability, and flips a professional's ativo flag on double-click. Load fills
' gradepro row by row from Clsbanco.Consulta. It turns the stored flag into Disponível or
' Indisponível and a blank type into Indefinido, then colorir paints each row by that text. The
' double-click handler reads the current flag, writes its opposite and calls the load handler
' again, so the grid and its colours show the new value.
Imports MySql.Data.MySqlClient

Public Class checastatuspro

    Dim var As DataTable
    Dim banco As New Clsbanco
    Dim ttipo As String
    Dim id As Integer
    Dim treta As String

    Private Sub checastatuspro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Needed because the double-click handler calls this load again; without the clear, every
        ' toggle would append a duplicate set of rows.
        gradepro.Rows.Clear()

        Dim X As String
        X = "select idfuncionario, nome as Nome,ativo as Status, tipo as Tipo,bairro as Bairro from profissional where ferias='N' and nome <> 'Em Aberto' order by nome "

        var = banco.Consulta(X)

        Dim kk As Integer = 0

        For i As Integer = 0 To var.Rows.Count - 1
            Dim ativo
            ativo = var.Rows(kk)(2).ToString

            ttipo = var.Rows(kk)(3).ToString

            If ttipo = "" Then
                ttipo = "Indefinido"
            End If

            ' Only the exact text "True" counts as available. "False", an empty value or anything
            ' else shows as Indisponível.
            If ativo = "True" Then
                ativo = "Disponível"
            Else
                ativo = "Indisponível"
            End If

            ' Column 0 receives idfuncionario, which the double-click handler reads back to build
            ' its queries.
            gradepro.Rows.Add(var.Rows(kk)(0), var.Rows(kk)(1).ToString, ativo, ttipo, var.Rows(kk)(4).ToString)
            kk = kk + 1
        Next

        colorir()

    End Sub

    ''' <summary>
    ''' Checks the status text in column 2 and colours columns 1 through 4, leaving column 0
    ''' unstyled. Unavailable rows also get white text so it stays readable on red.
    ''' </summary>
    Private Function colorir()
        For kk As Integer = 0 To gradepro.Rows.Count - 1

            treta = gradepro(2, kk).Value

            If gradepro(2, kk).Value.ToString() = "Disponível" Then
                gradepro(1, kk).Style.BackColor = Color.LawnGreen
                gradepro(2, kk).Style.BackColor = Color.LawnGreen
                gradepro(3, kk).Style.BackColor = Color.LawnGreen
                gradepro(4, kk).Style.BackColor = Color.LawnGreen
            Else

                gradepro(1, kk).Style.BackColor = Color.Red
                gradepro(1, kk).Style.ForeColor = Color.White
                gradepro(2, kk).Style.BackColor = Color.Red
                gradepro(2, kk).Style.ForeColor = Color.White
                gradepro(3, kk).Style.BackColor = Color.Red
                gradepro(3, kk).Style.ForeColor = Color.White
                gradepro(4, kk).Style.BackColor = Color.Red
                gradepro(4, kk).Style.ForeColor = Color.White
            End If

        Next

    End Function

    Private Sub gradepro_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gradepro.CellDoubleClick
        Dim cont As Object = Me.gradepro.Columns.Count

        ' Only double-clicks on the name, status or type columns toggle. Header clicks (RowIndex
        ' -1), column 0 and the Bairro column are ignored.
        If e.RowIndex >= 0 AndAlso (e.ColumnIndex = 1 Or e.ColumnIndex = 2 Or e.ColumnIndex = 3) Then
            Try
                'update status
                Dim feha As Object = "select ativo from profissional where idfuncionario='" & MySqlHelper.EscapeString(gradepro.CurrentRow.Cells(0).Value.ToString()) & "'"

                Dim feha_results As Object = banco.Consulta(feha)

                Dim temp As Object = feha_results.rows(0)(0).ToString()

                ' Any stored value other than "True" is treated as off, so an empty or unexpected
                ' value is set to 'True'.
                If temp = "True" Then

                    feha = "update profissional set ativo='False' where idfuncionario ='" & MySqlHelper.EscapeString(gradepro.CurrentRow.Cells(0).Value.ToString()) & "'"

                    banco.EXECUTAR_COMANDO(feha)
                Else

                    feha = "update profissional set ativo='True' where idfuncionario ='" & MySqlHelper.EscapeString(gradepro.CurrentRow.Cells(0).Value.ToString()) & "'"

                    banco.EXECUTAR_COMANDO(feha)
                End If

                ' Any exception, for example an empty result at rows(0), skips the write and the
                ' reload with no message.
                checastatuspro_Load(sender, e)

            Catch

            End Try

        End If

    End Sub

End Class
