''' <summary>
''' Declares the venda class with a single print-button event handler.
''' </summary>
Public Class venda

    ''' <summary>
    ''' Without a Handles clause, this runs only once attached through AddHandler.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs)

    End Sub
End Class
