' Drives the frmpacotes countdown and tab loading. Button6 hides its controls and starts Timer2.
' Each Timer2 tick counts timeleft2 down on Label5, and the tick after it reaches zero stops the
' timer and calls gameover. Timer3 fires continua once. Choosing the second tab fills gridmarcados
' with open package bookings.
Partial Public Class frmpacotes
    Inherits System.Windows.Forms.Form

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        ' Example with timeleft2 = 3: the ticks show "2 segundos", then "1 segundos", then the
        ' deleting message. The fourth tick takes the Else branch and calls gameover.
        If timeleft2 > 0 Then
            timeleft2 = timeleft2 - 1
            If timeleft2 = 0 Then
                Label5.Text = " Apagando aguarde..."

            Else
                Label5.Text = timeleft2 & " segundos para iniciar "
            End If
        Else
            Timer2.Stop()
            Label5.Text = "Apagando aguarde..."
            gameover()
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        Label8.Visible = False
        Label5.Visible = True
        Button6.Visible = False
        Button5.Visible = False
        ' timeleft2 must already hold the countdown length. If it is 0, the first tick goes
        ' straight to gameover.
        Timer2.Start()

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Panel2.Visible = False
    End Sub

    Private Sub Timer3_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer3.Tick
        ' The timer is stopped before continua runs, so each Start produces only one call.
        Timer3.Stop()
        continua()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TabControl1.SelectedIndexChanged

        ' The index is shifted to start at one, so aba = 2 means the second tab.
        Dim aba As Integer = TabControl1.SelectedIndex + 1
        If aba = 2 Then
            ' Rows are package products from finished order items whose sessions are ordered but
            ' neither done nor finished. The GROUP BY gives one row per agenda entry.
            var3 = banco.Consulta("select distinct clientes.nome as Nome,produtos.nome as Pacote,agenda.data1  as Data, agenda.idagenda,clientes.id  from(clientes, itens_pedidos)inner join produtos on itens_pedidos.idproduto=produtos.idproduto inner join agenda on agenda.idagenda=itens_pedidos.idagenda inner join sessoes on sessoes.id_agenda=agenda.idagenda where itens_pedidos.idproduto = produtos.idproduto and produtos.pacote='true' and itens_pedidos.idagenda=agenda.idagenda and itens_pedidos.finalizado='S' and agenda.idcliente= clientes.id and sessoes.sessao_realizada='False' and sessoes.ordenada='True' and sessoes.finalizado='False' group by agenda.idagenda order by nome")
            gridmarcados.DataSource = var3
            ' Columns 3 and 4 carry idagenda and the client id. They stay in the data source but
            ' are hidden from view.
            gridmarcados.Columns(3).Visible = False
            gridmarcados.Columns(4).Visible = False
            gridmarcados.Columns(0).HeaderText = "Nome Cliente"
            gridmarcados.Columns(1).HeaderText = "Pacote"
            gridmarcados.Columns(2).HeaderText = "Data do Compra"
            gridmarcados.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End If
    End Sub

    Private Sub gridmarcados_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridmarcados.CellContentClick

    End Sub
End Class
