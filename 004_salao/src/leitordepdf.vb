''' <summary>
''' Shows a PDF attachment of a service order (ordemservicoe.Button12, "Ver Arquivo") in the Adobe
''' reader control, whose src the caller sets after Show.
''' </summary>
Public Class leitordepdf
    Inherits System.Windows.Forms.Form
    Friend WithEvents AxAcroPDF1 As New AxAcroPDFLib.AxAcroPDF With {.Dock = DockStyle.Fill}

    Public Sub New()
        Me.Text = "VISUALIZAR ARQUIVO"
        Me.ClientSize = New Size(800, 600)
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Controls.Add(AxAcroPDF1)
    End Sub
End Class
