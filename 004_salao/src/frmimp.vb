''' <summary>
''' Form whose two load handlers are empty; only frmimp_Load is wired.
''' </summary>
Public Class frmimp

    Private Sub CrystalReportViewer1_Load(sender As Object, e As EventArgs)

    End Sub

    Private Sub frmimp_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
