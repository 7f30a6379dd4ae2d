''' <summary>
''' Runs as a report-option dialog for two other forms. The caller sets `relatorio` to pick a mode
''' before the form loads. On load, `geral` is shown and pre-checked, and `servicoqtd` is enabled
''' only outside modes 2 and 3. The button turns the checked option into a numeric code, stores it
''' in the target form's `tiporel`, and then calls that form's report handler. Modes 1 and 2 target
''' `movimentofidelidade`, and mode 3 targets `consultafidelidade`.
''' </summary>
Public Class frmrel_agendafiinal
    ''' <summary>
    ''' Read by both the Load handler and the button. For any value other than 1, 2 or 3, the button
    ''' neither closes the form nor runs a report.
    ''' </summary>
    Public relatorio As Integer
 
    ''' <summary>
    ''' Options are tested in a fixed order, and the first checked one wins: data 1, profissional 2,
    ''' servico 3, Cliente 4, geral 5, servicoqtd 6. In mode 1, codes 1 to 4 go to Button4_Click,
    ''' while 5 and 6 go to relatorioagenda_Click. For example, checking Cliente in mode 1 sets
    ''' tiporel to 4 and runs Button4_Click.
    ''' </summary>
    Public Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If relatorio = 1 Then
            If data.Checked = True Then
                movimentofidelidade.tiporel = 1
                ' In modes 1 and 2 the dialog is closed before the target handler runs, and
                ' execution continues in this method after Close.
                Me.Close()
                movimentofidelidade.Button4_Click(sender, e)
            ElseIf profissional.Checked = True Then
                movimentofidelidade.tiporel = 2
                Me.Close()
                movimentofidelidade.Button4_Click(sender, e)
            ElseIf servico.Checked = True Then
                movimentofidelidade.tiporel = 3
                Me.Close()
                movimentofidelidade.Button4_Click(sender, e)
            ElseIf Cliente.Checked = True Then
                movimentofidelidade.tiporel = 4
                Me.Close()
                movimentofidelidade.Button4_Click(sender, e)
            ElseIf geral.Checked = True Then
                movimentofidelidade.tiporel = 5
                Me.Close()
                movimentofidelidade.relatorioagenda_Click(sender, e)
            ElseIf servicoqtd.Checked = True Then
                movimentofidelidade.tiporel = 6
                Me.Close()
                movimentofidelidade.relatorioagenda_Click(sender, e)
            End If
        End If
        ' Mode 2 sends every option to relatorioagenda_Click and has no servicoqtd branch, which
        ' matches Load disabling that option in this mode.
        If relatorio = 2 Then
            If data.Checked = True Then
                movimentofidelidade.tiporel = 1
                Me.Close()
                movimentofidelidade.relatorioagenda_Click(sender, e)
            ElseIf profissional.Checked = True Then
                movimentofidelidade.tiporel = 2
                Me.Close()
                movimentofidelidade.relatorioagenda_Click(sender, e)
            ElseIf servico.Checked = True Then
                movimentofidelidade.tiporel = 3
                Me.Close()
                movimentofidelidade.relatorioagenda_Click(sender, e)
            ElseIf Cliente.Checked = True Then
                movimentofidelidade.tiporel = 4
                Me.Close()
                movimentofidelidade.relatorioagenda_Click(sender, e)
            ElseIf geral.Checked = True Then
                movimentofidelidade.tiporel = 5
                Me.Close()
                movimentofidelidade.relatorioagenda_Click(sender, e)
            End If
        End If
        ' Mode 3 writes to consultafidelidade and runs its handler before closing, the reverse of
        ' the order used in modes 1 and 2.
        If relatorio = 3 Then
            If data.Checked = True Then
                consultafidelidade.tiporel = 1
                consultafidelidade.relatoriofidelidade_Click(sender, e)
                Me.Close()

            ElseIf profissional.Checked = True Then
                consultafidelidade.tiporel = 2
                consultafidelidade.relatoriofidelidade_Click(sender, e)
                Me.Close()
            ElseIf servico.Checked = True Then
                consultafidelidade.tiporel = 3
                consultafidelidade.relatoriofidelidade_Click(sender, e)
                Me.Close()
            ElseIf Cliente.Checked = True Then
                consultafidelidade.tiporel = 4
                consultafidelidade.relatoriofidelidade_Click(sender, e)
                Me.Close()

            ElseIf geral.Checked = True Then
                Me.Close()
                consultafidelidade.tiporel = 5
                consultafidelidade.relatoriofidelidade_Click(sender, e)
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Modes 2 and 3 disable servicoqtd because their branches have no code 6; mode 1 and any other
    ''' value leave it enabled.
    ''' </summary>
    Private Sub frmrel_agendafiinal_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If relatorio = 2 Then
            geral.Visible = True
            geral.Checked = True
            servicoqtd.Enabled = False
        ElseIf relatorio = 3 Then
            geral.Visible = True
            geral.Checked = True
            servicoqtd.Enabled = False
        Else
            geral.Visible = True
            geral.Checked = True
            servicoqtd.Enabled = True
        End If
    End Sub
End Class
