' Reads a change amount from txttroco, checks it as a decimal and stores it in the troco column of
' today's abrircaixa row through banco. After the update the form closes and salao.Caixa's
' Caixa_Load runs both before and after the success message.
Imports System.Data.OleDb
Imports System.Globalization

Public Class frmtroco

    Dim banco As New Clsbanco
    Sub BTNOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNOK.Click
        Dim dataatual As Date = System.DateTime.Now.Date
        Dim Strsql As String

        ' Commas become dots before the invariant-culture parse, so "12,50" parses as 12.50, while
        ' "1.234,5" becomes "1.234.5" and is rejected.
        txttroco.Text = Replace(txttroco.Text, ",", ".")
        If txttroco.Text.Trim = "" Then
            MessageBox.Show("Voce deve Colocar um Valor", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            Dim valor As Decimal
            If Not Decimal.TryParse(txttroco.Text.Trim, NumberStyles.Number, CultureInfo.InvariantCulture, valor) Then
                MessageBox.Show("Valor invalido", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Only rows whose data equals today's formatted date are updated; if there is no such
            ' row, nothing changes.
            Strsql = "update abrircaixa " & _
                    " set " & _
                    " troco = '" & valor.ToString(CultureInfo.InvariantCulture) & "' " & _
                    " where data = '" & Format(dataatual, "yyyy/MM/dd") & "'"


            banco.EXECUTAR_COMANDO(Strsql)
            Me.Close()
            salao.Caixa.Caixa_Load(sender, e)
            MessageBox.Show("Caixa Aberto com Sucesso", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            salao.Caixa.Caixa_Load(sender, e)
        End If
    End Sub
    Private Sub frmtroco_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Private Sub frmtroco_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
