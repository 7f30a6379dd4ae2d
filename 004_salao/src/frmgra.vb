''' <summary>
''' Sets relagenda.gra to 3, 2 or 1 from the checked option, leaving it unchanged if none is
''' checked, then runs relagenda.Button3_Click and closes this form.
''' </summary>
Public Class frmgra

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        If dtfinali.Checked = True Then
            relagenda.gra = 3
        ElseIf profinal.Checked = True Then
            relagenda.gra = 2
        ElseIf provalor.Checked = True Then
            relagenda.gra = 1
        End If

        relagenda.Button3_Click(sender, e)
        Me.Close()
    End Sub
End Class
