''' <summary>
''' Alarm window for the service order held in idordemservico. While the form is open, a system
''' sound repeats on every Timer1 tick. Button4 either saves a new alarm date and time taken from
''' calenda and cbminuto, or deactivates the order, and then closes the form. Button1 opens
''' ordemservicoe filled from the order's row.
''' </summary>
Public Class painelalarme
    Dim banco As New Clsbanco
    ''' <summary>
    ''' Declared without a type and set by the caller. Every query here reads it through
    ''' idordemservicotexto.
    ''' </summary>
    Public idordemservico


    Private Sub painelalarme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Hand)
        Timer1.Start()
    End Sub

    Private Sub txtbairro_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Function idordemservicotexto() As String
        ' Converts the value to a string and escapes it with MySqlHelper.EscapeString before it is
        ' quoted into SQL.
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(idordemservico))
    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Calling the Load handler again replays the sound, so it sounds once per timer interval.
        painelalarme_Load(sender, e)
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim dataalarme As Date = calenda.Value
        Dim datafinal As Object = Format(dataalarme, "yyyy-MM-dd")
        ' Keeps the date picked in calenda but takes the time of day from the clock.
        Dim tempo As Date = dataalarme.Date.Add(Date.Now.TimeOfDay)
        ' cbminuto.Text must convert to a number. Hour and Minute are not zero-padded, so 14:58
        ' plus 5 stores "15:3". The date comes from calenda, so crossing midnight stores "0:3" on
        ' the day after the chosen date.
        tempo = tempo.AddMinutes(cbminuto.Text)
        datafinal = Format(tempo, "yyyy-MM-dd")
        Dim hora As Object = tempo.Hour
        Dim minuto As Object = tempo.Minute
        ' Only the checked branch writes alarme and horalarme. Otherwise ativo alone is set to
        ' 'False'.
        If RadioButton1.Checked = True Then
            sqlstring = "update ordemservico set ativo='True' ,alarme='" & datafinal & "',horalarme='" & hora & ":" & minuto & "'  where idordemservico='" & idordemservicotexto() & "'"
            executarcomando(sqlstring)
        Else
            sqlstring = "update ordemservico set ativo='False' where idordemservico='" & idordemservicotexto() & "'"
            executarcomando(sqlstring)
        End If
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim t As DataTable
        t = banco.Consulta("select numos,barra,idagenda from ordemservico where idordemservico='" & idordemservicotexto() & "'")
        ' Assumes the query found a row. Rows(0) has nothing to read if the id matches no order.
        My.Forms.ordemservicoe.txtnumos.Text = t.Rows(0).Item(0)
        My.Forms.ordemservicoe.barra.Text = t.Rows(0).Item(1)
        My.Forms.ordemservicoe.idagenda.Text = t.Rows(0).Item(2)
        ' origem is set before Show, so ordemservicoe can read it when it opens.
        My.Forms.ordemservicoe.origem = "consultaos"
        My.Forms.ordemservicoe.Show()
    End Sub
End Class
