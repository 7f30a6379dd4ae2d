' Lists logged appointment events for a date range in a grid, and can open a form for a
' double-clicked row. Three mutually exclusive checkboxes choose active, cancelled or finalized
' records. The button converts both date boxes to yyyyMMdd text and queries through the database
' helper. It then sizes columns by their position in the chosen query. Each checkbox handler
' clears the other two boxes and the grid. The double-click handler relies on the column layout
' set by the button to read the hidden id.
Imports System.Drawing.Printing

Public Class logagendamento

    Dim objds As DataSet = New DataSet
    Dim objdt As DataTable = New DataTable
    Dim vari As Integer

    Private banco As New Clsbanco
    Dim var As New DataTable
    Dim idpro As Integer
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Each query returns a different column set, so leftover columns would misalign the
        ' index-based sizing below.
        grademovimento.Columns.Clear()
        If datainicial.Text <> "" And datafinal.Text <> "" Then
            Try
                ' Text that isn't a valid date throws here, and the Catch then reports "nothing
                ' found" rather than a bad date.
                Dim dados As Date = datainicial.Text
                ' yyyyMMdd strings sort in date order, so the BETWEEN comparison keeps the range
                ' and includes both end days.
                Dim di As Object = Format(dados, "yyyyMMdd")

                Dim dadosf As Date = datafinal.Text
                Dim di1 As Object = Format(dadosf, "yyyyMMdd")

                If ckativo.Checked = True Then
                    var = banco.Consulta("Select data as Data,hora as Hora,cliente as Cliente,funcionario as Profissional,servico as Procedimento,nomemanipulador as Agendado_por, datamodifica as Efetivado,idagendamento  from logevento  where data  between '" & di & "' and '" & di1 & "'  and cancelado='False' ")
                    grademovimento.DataSource = var
                    grademovimento.Columns(0).Width = 70
                    grademovimento.Columns(1).Width = 60
                    ' Index 6 is Efetivado and index 7 is idagendamento. The id is hidden but kept
                    ' in the data so the double-click handler can read it.
                    grademovimento.Columns(6).Width = 120
                    grademovimento.Columns(7).Visible = False
                Else
                    If ckcancelado.Checked = True Then
                        var = banco.Consulta("Select data as Data,hora as Hora,cliente as Cliente,funcionario as Profissional,servico as Procedimento,nomemanipulador as Agendado_por, canceladopor as Cancelado_por,datamodifica as Efetivado,idagendamento from logevento  where data  between '" & di & "' and '" & di1 & "'  and cancelado='True' ")
                        grademovimento.DataSource = var
                        grademovimento.Columns(0).Width = 70
                        grademovimento.Columns(1).Width = 60
                        ' The extra Cancelado_por column shifts Efetivado to index 7 and the id to
                        ' index 8.
                        grademovimento.Columns(7).Width = 120
                        grademovimento.Columns(8).Visible = False
                    Else
                        If ckfinalizado.Checked = True Then
                            ' When no box is checked, none of the branches run, so the grid stays
                            ' empty with no message.
                            var = banco.Consulta("Select data as Data,cliente as Cliente,nomemanipulador as Finalizado_por, datamodifica as Efetivado,idagendamento from logfinalizado  where data  between '" & di & "' and '" & di1 & "'")
                            grademovimento.DataSource = var
                            grademovimento.Columns(0).Width = 70
                            grademovimento.Columns(1).Width = 150
                            grademovimento.Columns(2).Width = 100
                            grademovimento.Columns(3).Width = 100
                            grademovimento.Columns(4).Width = 100

                        End If
                    End If
                End If

            Catch ex As Exception
                MessageBox.Show("Nada encontrado na faixa selecionada")
            End Try
        Else
            MessageBox.Show("Você deve inserir as datas")

        End If

    End Sub

    Private Sub ckativo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckativo.CheckedChanged
        If ckativo.Checked = True Then
            ckcancelado.Checked = False
            ckfinalizado.Checked = False
            ' Setting the other boxes to False raises their handlers, but those do nothing because
            ' their own box is now unchecked.
            grademovimento.DataSource = Nothing
        End If
    End Sub

    Private Sub ckcancelado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckcancelado.CheckedChanged
        If ckcancelado.Checked = True Then
            ckativo.Checked = False
            ckfinalizado.Checked = False
            grademovimento.DataSource = Nothing
        End If
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckfinalizado.CheckedChanged
        If ckfinalizado.Checked = True Then
            ckativo.Checked = False
            ckcancelado.Checked = False
            grademovimento.DataSource = Nothing
        End If
    End Sub

    Private Sub grademovimento_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grademovimento.CellDoubleClick
        Dim idagendamento As Integer
        If ckfinalizado.Checked = True Then
            Exit Sub
        End If
        If ckativo.Checked = True Then
            ' In active mode the id is read at position 7. In the other mode it is read by column
            ' name, because cancelled results place it at index 8.
            idagendamento = grademovimento.CurrentRow.Cells(7).Value
        Else
            idagendamento = grademovimento.CurrentRow.Cells("idagendamento").Value
        End If

        ordemservicoe.origem = "log"
        ordemservicoe.idagenda.Text = idagendamento
        ' Cancelled rows mark the form's estado as "alterado", and the others mark it "ok".
        If ckcancelado.Checked = True Then
            ordemservicoe.estado = "alterado"
        Else
            ordemservicoe.estado = "ok"
        End If
        ' In active mode the form's fields are set, but Show is never called.
        If ckativo.Checked = False Then
            ordemservicoe.Show()
        End If
    End Sub

End Class
