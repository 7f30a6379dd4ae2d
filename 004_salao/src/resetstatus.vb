' Resets one agenda entry's progress flags. Confirming sets the agenda row's four notice flags to
' 'N' and its service orders' update flag to 'False', both matched by the id in lbidagenda, then
' shows a message and closes the form.
Imports MySql.Data.MySqlClient
Imports System.Data.Sql


Public Class resetstatus
    Dim dados As DataTable
    Dim banco As New Clsbanco
    Dim Sql As String

    Private Sub resetstatus_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The label text is escaped and quoted, so the id is compared as a string.
        Sql = "update agenda set avisoinicio='N',avisonolocal='N',avisofinalizado='N', acaminho='N' where idagenda ='" & MySqlHelper.EscapeString(lbidagenda.Text) & "' "
        banco.EXECUTAR_COMANDO(Sql)

        Sql = "update ordemservico set atualizar='False' where idagenda ='" & MySqlHelper.EscapeString(lbidagenda.Text) & "' "
        banco.EXECUTAR_COMANDO(Sql)

        MessageBox.Show("ALTERAÇÃO REALIZADA COM SUCESSO")
        Me.Close()


    End Sub
End Class
