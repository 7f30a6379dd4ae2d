''' <summary>
''' Sets the fabula and entrouumavez flags on itensagendados, runs its Button1_Click, then closes
''' this form. Button1 clears fabula and Button2 sets it; both reset entrouumavez. Closing this form
''' also closes itensagendados, because umavez starts True and nothing here changes it. Abrir
''' maximizes the form from any window state and brings it to the front.
''' </summary>
Public Class selecionadata
    Dim umavez As Boolean = True

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        itensagendados.fabula = False
        itensagendados.entrouumavez = False
        itensagendados.Button1_Click(sender, e)
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        itensagendados.fabula = True
        itensagendados.entrouumavez = False
        itensagendados.Button1_Click(sender, e)
        Me.Close()
    End Sub

    Private Sub selecionadata_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If umavez = True Then
            itensagendados.Close()
        End If

    End Sub
    Sub Abrir()
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            Me.BringToFront()
            Me.Activate()

        End If
        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Maximized
            Me.BringToFront()
            Me.Activate()
        End If
        If Me.WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Maximized
            Me.BringToFront()
            Me.Activate()
        End If

    End Sub
End Class
