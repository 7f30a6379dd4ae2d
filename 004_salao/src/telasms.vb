Public Class telasms
    Dim sms As New Cls_sms
    Dim banco As New Clsbanco
    Dim sql As String
    Dim var As DataTable
    Dim novo As Boolean
    Dim valor_hora As Integer
    Dim idparam As Integer
    Private Sub telasms_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            sql = "select * from paramfidelis"
            var = banco.Consulta(sql)
            ' Only the first row is read, with the hour count in column 8; a value outside
            ' numhora's 1 to 4 range throws, and the Catch then keeps the shown hour to save; with
            ' no row id read, saving is blocked.
            If var.Rows.Count > 0 Then

                idparam = var.Rows(0).Item(0)
                valor_hora = var.Rows(0).Item(8)
                numhora.Value = valor_hora
                novo = False
            Else
                novo = True
            End If

        Catch
            valor_hora = numhora.Value
            Button1.Enabled = idparam <> 0
        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If novo = True Then
            sms.M_horasms = valor_hora
            sms.Incluirhora()
        Else
            sms.M_horasms = valor_hora
            sms.M_idparametro = idparam
            sms.alterarhora()
        End If

    End Sub

    Private Sub numhora_ValueChanged(sender As Object, e As EventArgs) Handles numhora.ValueChanged
        ' numhora limits this to 1 through 4 hours.
        valor_hora = Convert.ToInt32(numhora.Value)
    End Sub
End Class
