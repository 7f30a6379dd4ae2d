''' <summary>
''' Lists send-event log rows whose time falls between two typed dates, but only when the checkbox
''' is ticked. The button handler turns both date texts into yyyyMMdd strings, queries through
''' banco, binds the table to the grid, then sizes and hides columns by position.
''' </summary>
Public Class log_disparo_clientes
    Dim objds As New DataSet
    Dim objdt As New DataTable
    Dim vari As Integer
    Dim banco As New Clsbanco
    Dim var As New DataTable
    Dim idpro As Integer
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Clearing first drops the previous result's columns, so the index-based sizing below
        ' applies to the new ones.
        grademovimento.Columns.Clear()
        If datainicial.Text <> "" And datafinal.Text <> "" Then
            Try
                Dim dataiformat As Date = datainicial.Text
                ' Year, month and day with no separators, so the text compares in date order
                ' against tempo.
                Dim datain = Format(dataiformat, "yyyyMMdd")

                Dim dataeformat As Date = datafinal.Text
                Dim dataen = Format(dataeformat, "yyyyMMdd")
                If ckativo.Checked = True Then
                    var = banco.Consulta("Select tp as Tipo, vl as Valor, os as OS,idagenda as ID,barra as Barra,tempo as Data,manipulador as Funcionario from logeventoenvio  where tempo  between '" & datain & "' and '" & dataen & "'")
                    grademovimento.DataSource = var
                    grademovimento.Columns(0).Width = 70
                    grademovimento.Columns(1).Width = 160
                    grademovimento.Columns(4).Width = 60
                    grademovimento.Columns(6).Width = 120
                    ' Positions follow the select list: 3 is ID and 6 is Funcionario, so both stay
                    ' hidden.
                    grademovimento.Columns(3).Visible = False
                    grademovimento.Columns(6).Visible = False
                End If
            Catch ex As Exception
                ' Any exception lands here, including a date text that will not convert, and shows
                ' the same message.
                MessageBox.Show("Nada encontrado na faixa selecionada")
            End Try
        Else
            MessageBox.Show("Você deve inserir as datas")
        End If
    End Sub

    Private Sub log_disparo_clientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
