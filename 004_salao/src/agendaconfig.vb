''' <summary>
''' CONFIGURAÇÕES GERAIS: the agenda settings of the atualiza row that Form1 loaded
''' (Form1.idconfigagenda): late tolerance, agenda refresh minutes, voice and proximity alerts,
''' automatic write-off, and the default city and state. Saving writes the row and hands the new
''' values to Form1's fields.
''' </summary>
Public Class agendaconfig
    Private banco As New Clsbanco

    Private Sub agendaconfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Using con As New MySql.Data.MySqlClient.MySqlConnection(banco.conexao)
            Dim cmd As New MySql.Data.MySqlClient.MySqlCommand("select minutos, atualizaagenda, fala, proximidade, autobaixa, cidade, estado from atualiza where id = @id", con)
            cmd.Parameters.AddWithValue("@id", Form1.idconfigagenda)
            Dim tabela As New DataTable
            ' Fill opens and closes the connection on its own, and any query error is swallowed
            ' here, so the table stays empty and the next check leaves every control at its
            ' designer default.
            Try
                Dim da As New MySql.Data.MySqlClient.MySqlDataAdapter(cmd)
                da.Fill(tabela)
            Catch
            End Try
            If tabela.Rows.Count = 0 Then Exit Sub
            Dim r As DataRow = tabela.Rows(0)
            ' Val takes the leading number and the clamp keeps it inside the control's range,
            ' because setting Value outside it throws; with a range of 1 to 60, a stored 90
            ' becomes 60 and an empty column becomes 1.
            numminutos.Value = Math.Min(numminutos.Maximum, Math.Max(numminutos.Minimum, Val(r("minutos").ToString)))
            numatualiza.Value = Math.Min(numatualiza.Maximum, Math.Max(numatualiza.Minimum, Val(r("atualizaagenda").ToString)))
            ' Only an exact "S" checks the box; "N", a lowercase "s" or a null column leave it
            ' clear.
            ckfala.Checked = r("fala").ToString = "S"
            ckproximidade.Checked = r("proximidade").ToString = "S"
            ckautobaixa.Checked = r("autobaixa").ToString = "S"
            txtcidade.Text = r("cidade").ToString
            txtestado.Text = r("estado").ToString
        End Using
    End Sub

    Private Sub btngravar_Click(sender As Object, e As EventArgs) Handles btngravar.Click
        Dim fala As String = If(ckfala.Checked, "S", "N")
        Dim proximidade As String = If(ckproximidade.Checked, "S", "N")
        Dim autobaixa As String = If(ckautobaixa.Checked, "S", "N")
        Using con As New MySql.Data.MySqlClient.MySqlConnection(banco.conexao)
            Dim cmd As New MySql.Data.MySqlClient.MySqlCommand("update atualiza set minutos = @minutos, atualizaagenda = @atualizaagenda, fala = @fala, proximidade = @proximidade, autobaixa = @autobaixa, cidade = @cidade, estado = @estado where id = @id", con)
            cmd.Parameters.AddWithValue("@minutos", CInt(numminutos.Value))
            cmd.Parameters.AddWithValue("@atualizaagenda", CInt(numatualiza.Value))
            cmd.Parameters.AddWithValue("@fala", fala)
            cmd.Parameters.AddWithValue("@proximidade", proximidade)
            cmd.Parameters.AddWithValue("@autobaixa", autobaixa)
            cmd.Parameters.AddWithValue("@cidade", txtcidade.Text)
            cmd.Parameters.AddWithValue("@estado", txtestado.Text)
            cmd.Parameters.AddWithValue("@id", Form1.idconfigagenda)
            Try
                ' The command needs the connection opened explicitly, and the Using block closes
                ' it again.
                con.Open()
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show("Erro ao gravar as configurações", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Leaving here keeps Form1's fields unchanged when the row was not written.
                Exit Sub
            End Try
        End Using
        ' An id with no matching row makes the update change nothing without raising an error, so
        ' these fields are still set. alertaproximidade takes a Boolean while autobaixa keeps the
        ' "S"/"N" text.
        Form1.minutoconfig = CInt(numminutos.Value)
        Form1.atualizaagenda = CInt(numatualiza.Value)
        Form1.alertaproximidade = ckproximidade.Checked
        Form1.autobaixa = autobaixa
        Form1.cidade = txtcidade.Text
        Form1.estado = txtestado.Text
        MessageBox.Show("CONFIGURAÇÕES GRAVADAS", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
