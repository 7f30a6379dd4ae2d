' Loads one fine or maintenance record into the form whenever the selected tab changes, based on
' the selected tab and the value of origem. The query result replaces the shared tab table. A
' byte-array column named "imagem" is then appended to it, defaulting to the first cell of
' Form1.tablogo. The first row's values are copied into the tab's controls.
Imports MySql.Data.MySqlClient

Partial Public Class abastece
    Inherits System.Windows.Forms.Form

    Public Sub TabControl1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        panelmulta.Visible = False
        panelcombustivel.Visible = False
        panelmanutencao.Visible = False
        ' One fresh column is built per call. Only one tab branch runs, so it is added once.
        ' Because it is declared Object, its members are resolved at run time.
        Dim col As Object = New DataColumn
        tab.Columns.Clear()
        ' Index 2 is the fines tab.
        If TabControl1.SelectedIndex = 2 Then

            ' When origem is "multa", the id typed in TextBox7 picks the fine. It is escaped with
            ' MySqlHelper.EscapeString and quoted.
            If origem = "multa" Then
                tab = banco.Consulta("select idmulta,veiculo,dia,horario,local,natureza,infracao,condutor,vencimento, pagamento,gasto,placa from multas where idmulta='" & MySqlHelper.EscapeString(TextBox7.Text) & "'")
            Else
                ' Otherwise the fine with the highest idmulta is shown. An empty table yields no
                ' rows.
                tab = banco.Consulta("select idmulta,veiculo,dia,horario,local,natureza,infracao,condutor,vencimento, pagamento,gasto,placa from multas where idmulta=(select max(idmulta)from multas)")
            End If

            col.dataType = System.Type.GetType("System.Byte[]")
            col.AllowDBNull = True
            col.ColumnName = "imagem"

            ' Rows already in tab receive this default when the column is added. With no logo row,
            ' they receive an empty array.
            If Form1.tablogo.Rows.Count > 0 Then
                col.DefaultValue = Form1.tablogo.Rows(0).Item(0)
            Else
                col.DefaultValue = New Byte() {}
            End If

            tab.Columns.Add(col)

            ' When no row matched, the controls keep their current values.
            If tab.Rows.Count > 0 Then

                ' Item indexes follow the select list's order; for example, Item(11) is placa.
                TextBox7.Text = tab.Rows(0).Item(0).ToString
                cbveiculo2.Text = tab.Rows(0).Item(1).ToString
                datamulta.Value = tab.Rows(0).Item(2).ToString
                horario.Text = tab.Rows(0).Item(3).ToString
                local.Text = tab.Rows(0).Item(4).ToString
                natureza.Text = tab.Rows(0).Item(5).ToString
                infracao.Text = tab.Rows(0).Item(6).ToString
                cbcondutor.Text = tab.Rows(0).Item(7).ToString
                multavencimento.Value = tab.Rows(0).Item(8).ToString
                ' A fine not paid yet has no payment date; the picker then keeps the date it shows.
                If Not IsDBNull(tab.Rows(0).Item(9)) Then datapagamento.Value = tab.Rows(0).Item(9).ToString
                multagasto.Text = tab.Rows(0).Item(10).ToString
                multaplaca.Text = tab.Rows(0).Item(11).ToString
            End If

        End If
        ' Index 0 is the maintenance tab. With select *, the item positions follow the manutencao
        ' table's own column order.
        If TabControl1.SelectedIndex = 0 Then
            ' When origem is "manutencao", the id in the idmanutencao box picks the record.
            ' Otherwise the highest id is used.
            If origem = "manutencao" Then
                tab = banco.Consulta("select * from manutencao where idmanutencao='" & MySqlHelper.EscapeString(idmanutencao.Text) & "'")
            Else
                tab = banco.Consulta("select * from manutencao where idmanutencao=(select max(idmanutencao)from manutencao)")
            End If
            ' The same image column is added as in the fines branch.
            col.dataType = System.Type.GetType("System.Byte[]")
            col.AllowDBNull = True
            col.ColumnName = "imagem"

            If Form1.tablogo.Rows.Count > 0 Then
                col.DefaultValue = Form1.tablogo.Rows(0).Item(0)
            Else
                col.DefaultValue = New Byte() {}
            End If

            tab.Columns.Add(col)

            If tab.Rows.Count > 0 Then
                idmanutencao.Text = tab.Rows(0).Item(0).ToString
                entrada.Value = tab.Rows(0).Item(1).ToString
                ' A vehicle still in the shop has no exit date; the picker then keeps the date it shows.
                If Not IsDBNull(tab.Rows(0).Item(2)) Then saida.Value = tab.Rows(0).Item(2).ToString
                dias.Text = tab.Rows(0).Item(3).ToString
                cboficina.Text = tab.Rows(0).Item(4).ToString
                txtgasto.Text = tab.Rows(0).Item(5).ToString
                veiculo.Text = tab.Rows(0).Item(6).ToString
                manutencao.Text = tab.Rows(0).Item(7).ToString
                memorando.Text = tab.Rows(0).Item(8).ToString
            End If
        End If

    End Sub
    Private Sub cboficina_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboficina.SelectedIndexChanged

    End Sub
    Private Sub cbpostoz_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbpostoz.SelectedIndexChanged

    End Sub
End Class
