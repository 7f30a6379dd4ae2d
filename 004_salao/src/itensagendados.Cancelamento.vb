Partial Public Class itensagendados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the booking in the current grid row, taking its id from cell 0. In order, it
    ''' releases sessions that were used by the booking, deletes its items, the agenda row and its
    ''' hours, deletes or reassigns the service order, deletes the booking's own sessions, removes
    ''' its gift cards and marks the event log as cancelled.
    ''' </summary>
    Public Sub excluiagenda()

        ' Permission is read for Form1.idlog, and Rows(0) expects the user row to exist.
        var = banco.Consulta("Select agendamento from usuario where id = '" & Form1.idlog & "'")
        Dim idpcancelado As Integer
        Dim codigoplano As String
        ' Only an agendamento value of 1 allows the deletion; any other value shows the refusal
        ' message and changes nothing.
        If var.Rows(0).Item(0) = 1 Then
            sqlstring = "select itens_pedidos.idproduto,produtos.codigo from itens_pedidos,produtos  where idagenda = '" & dgdgrade2.CurrentRow.Cells(0).Value & "' and itens_pedidos.idproduto=produtos.idproduto"

            var = banco.Consulta(sqlstring)
            If var.Rows.Count > 0 Then
                ' Only the first item row is read, so with several items the session check below
                ' depends on the product of the first one.
                idpcancelado = var.Rows(0).Item(0)
                codigoplano = var.Rows(0).Item(1)
                sqlstring = "select  * from produtos where idproduto='" & idpcancelado & "' and sessao = 'True'"

                var = banco.Consulta(sqlstring)
                If var.Rows.Count > 0 Then
                    ' Sessions taken by this booking through id_agenda_sessao are unlinked and
                    ' lose the ordered flag rather than being deleted; sessao_realizada is left as
                    ' it was.
                    sqlstring = " update sessoes set id_agenda_sessao        = (NULL) , ordenada        = 'False'  where id_agenda_sessao  = '" & dgdgrade2.CurrentRow.Cells(0).Value & "'"
                    banco.EXECUTAR_COMANDO(sqlstring)
                End If
            End If

            If codigoplano < 2 Then
            End If

            Dim sql As String

            ' Items go before the agenda row itself, both matched by the same agenda id.
            sql = "delete from itens_pedidos where idagenda = '" & dgdgrade2.CurrentRow.Cells(0).Value & "'"
            banco.EXECUTAR_COMANDO(sql)

            sql = "delete from agenda where idagenda = '" & dgdgrade2.CurrentRow.Cells(0).Value & "'"
            banco.EXECUTAR_COMANDO(sql)
            ' Its hours go with it, as CANCELAR OS takes them.
            MySql.Data.MySqlClient.MySqlHelper.ExecuteNonQuery(banco.conexao, "delete from horaagenda where idagenda=@id", New MySql.Data.MySqlClient.MySqlParameter("@id", dgdgrade2.CurrentRow.Cells(0).Value))

            ' cancelaos decides whether the service order is deleted with the booking or kept and
            ' moved to the client in txtcliente.
            If cancelaos = True Then
                sql2 = "delete  from ordemservico where idagenda = '" & dgdgrade2.CurrentRow.Cells(0).Value & "'"
                banco.EXECUTAR_COMANDO(sql2)
            Else
                sql2 = "update  ordemservico set idcliente='" & escapa(txtcliente.Text) & "' where idagenda = '" & dgdgrade2.CurrentRow.Cells(0).Value & "'"
                banco.EXECUTAR_COMANDO(sql2)

            End If

            ' Sessions created for this booking through id_agenda are deleted outright, unlike
            ' those released above.
            sql = "delete from sessoes where id_agenda = '" & dgdgrade2.CurrentRow.Cells(0).Value & "'"
            banco.EXECUTAR_COMANDO(sql)
            ' The success message appears before the gift card delete and the log update run.
            MessageBox.Show("Agendamento excluído com Sucesso", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' This also removes any gift card that atualizaitens created for this booking when a
            ' line had datafinal set to True.
            sql = "delete  from giftcard where idagenda = '" & dgdgrade2.CurrentRow.Cells(0).Value & "'"
            banco.EXECUTAR_COMANDO(sql)

            sql = " update logevento set canceladopor        = '" & removedor & "' " & " , cancelado            = '" & True & "' " & " where idagendamento   = '" & dgdgrade2.CurrentRow.Cells(0).Value & "'"
            banco.EXECUTAR_COMANDO(sql)
        Else
            MessageBox.Show("Você não tem autorização para cancelar agendamentos. Chame o Supervisor")

        End If


    End Sub


    ''' <summary>
    ''' Deletes a single item line, matched by agenda id, product codi and the item id in
    ''' iditenspedidos, so other lines of the same product in the booking stay. removeprod calls it
    ''' after devolver_estoque.
    ''' </summary>
    Public Sub exclui_itens(ByVal codi)

        var = banco.Consulta("Select agendamento from usuario where id = '" & Form1.idlog & "'")
        If var.Rows(0).Item(0) = 1 Then
            Dim sql As String

            sql = "delete from itens_pedidos where idagenda = '" & dgdgrade2.CurrentRow.Cells(0).Value & "' and idproduto = '" & codi & "' and iditens_pedidos = '" & iditenspedidos.Text & "' "
            banco.EXECUTAR_COMANDO(sql)


        Else
            MessageBox.Show("Você não tem autorização para cancelar agendamentos. Chame o Supervisor")
        End If

        ' The log update sits after the If, so it runs whether or not the delete was allowed.
        sql = " update logevento set canceladopor        = '" & removedor & "' " & " , cancelado            = '" & True & "' " & " where idagendamento   = '" & dgdgrade2.CurrentRow.Cells(0).Value & "'"
        banco.EXECUTAR_COMANDO(sql)
    End Sub

    ''' <summary>
    ''' Copies qtdatu into the estoque field; if the query fails or finds no row, the exception is
    ''' swallowed and estoque keeps its previous value.
    ''' </summary>
    Public Sub estoque_atual(ByVal idproduto As Int32)
        Try
            Dim var As New DataTable
            var = banco.Consulta("select qtdatu from produtos where idproduto = " & idproduto)
            estoque = var.Rows(0).Item(0).ToString
        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Returns the current stock of either the product typed in txtdesc or, when that box is empty,
    ''' the product in cell 4 of the current row; with no matching product it returns 0.
    ''' </summary>
    Private Function valorestoque() As Integer


        ' The Try lets a var that is still Nothing pass without error.
        Try
            var.Clear()
        Catch ex As Exception

        End Try

        Dim idproduto2

        idproduto2 = dgdgrade2.CurrentRow.Cells(4).Value

        Dim total As Integer

        If txtdesc.Text = "" Then

            ' The grid id is written unquoted, while the typed code is escaped and quoted.
            var = banco.Consulta("select qtdatu from produtos where idproduto=" & idproduto2)
        Else
            var = banco.Consulta("select qtdatu from produtos where idproduto='" & escapa(txtdesc.Text) & "'")

        End If
        If var.Rows.Count = 0 Then

        Else

            total = var.Rows(0).Item(0)
        End If


        Return total


    End Function

    ''' <summary>
    ''' Returns produtos.codigo for the product in txtdesc, converted to Integer, so "02" becomes 2
    ''' and "01" becomes 1; a missing product gives 0.
    ''' </summary>
    Public Function verificacodigo() As integer
        Dim total As integer
        var2 = banco.Consulta("select codigo from produtos where idproduto='" & escapa(txtdesc.text) & "'")
        If var2.Rows.Count = 0 Then
        Else

            total = var2.Rows(0).Item(0)
        End If
        return total
    End Function
    ''' <summary>
    ''' Lowers stock for the product in txtdesc, skipping products whose codigo converts to 1 and
    ''' doing nothing while txtqtd is disabled.
    ''' </summary>
    private Sub baixarestoque()

        Dim estq As Single
        Dim codigo As integer
        codigo = verificacodigo()
        
        If codigo = 1 then
        Return
        End If
        
        If txtqtd.Enabled = True Then
            estoqueatual = valorestoque()

            ' The amount comes from cell 7 of the second-to-last grid row; with 3 rows that is
            ' index 1. For example, a stock of 10 and a cell value of 3 writes 7.
            estq = estoqueatual - Me.dgdgrade2.Rows(Me.dgdgrade2.Rows.Count - 2).Cells(7).Value
            sqlstring = "update produtos set qtdatu = " & estq & " where idproduto = '" & escapa(txtdesc.Text) & "'"
            executarcomando(sqlstring)
        End If

    End Sub
    ''' <summary>
    ''' Adds the current row's quantity (cell 8) back to stock for the product in cell 4, skipping
    ''' service rows whose cell 17 is "02". For example, a stock of 7 and a quantity of 3 writes 10.
    ''' </summary>
    Private Sub devolver_estoque()
        'Verificar Código
        Dim estq As Single
        Dim codigo As Integer

        codigo = dgdgrade2.CurrentRow.Cells(4).Value
        If dgdgrade2.CurrentRow.Cells(17).Value = "02" Then
            Return
        End If
        If txtqtd.Enabled = True Then
            Dim qtd
            qtd = dgdgrade2.CurrentRow.Cells(8).Value
            ' valorestoque reads stock from txtdesc when that box holds text, while the update
            ' below always targets the product in cell 4.
            estoqueatual = valorestoque()

            estq = estoqueatual + dgdgrade2.CurrentRow.Cells(8).Value
            sqlstring = "update produtos set qtdatu = " & estq & " where idproduto = " & codigo
            executarcomando(sqlstring)
        End If

    End Sub
    ''' <summary>
    ''' Escapes a value for use inside quoted SQL literals; it is Shared because it needs no form
    ''' state.
    ''' </summary>
    Private Shared Function escapa(ByVal valor As String) As String
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(valor)
    End Function
    ''' <summary>
    ''' Works like verificacodigo but for the product in cell 4 of the current row, with the id
    ''' unquoted, and returns 0 when there is no row.
    ''' </summary>
    Private Function verificacodigo2() As Integer


        var.Clear()
        Dim total As Integer
        var = banco.Consulta("select codigo from produtos where idproduto=" & dgdgrade2.CurrentRow.Cells(4).Value)
        If var.Rows.Count = 0 Then

        Else

            total = var.Rows(0).Item(0)
        End If
        Return total
    End Function
    ''' <summary>
    ''' With an empty grid the form simply closes; otherwise the cancellation screen opens in mode
    ''' 4.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        If dgdgrade2.Rows.Count = 0 Then
            Me.Close()
            Return
        End If
        cancelamento.cancela = 4
        cancelamento.Show()
    End Sub
    ''' <summary>
    ''' Cancels every line of the booking shown. For each grid row it returns stock for non-service
    ''' products, deletes or reassigns the service order, deletes the items, agenda row and hours,
    ''' and handles sessions for session products. It then logs the cancellation once against txtid,
    ''' closes relagenda, and always closes this form.
    ''' </summary>
    Public Sub cancelapelobotao()
        Dim idc As Integer
        var = banco.Consulta("Select agendamento from usuario where id = '" & idlog & "'")
        Dim comando As String
        If var.Rows(0).Item(0) = 1 Then
            ' Answering No skips every change, but the form still closes at the end.
            If MessageBox.Show("DESEJA MESMO REMOVER?", "ATENÇÃO", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then

                For i As Integer = 0 To dgdgrade2.Rows.Count - 1
                    Dim np As Object
                    np = dgdgrade2.Rows(i).Cells(13).Value
                    Dim idp As Integer
                    idp = dgdgrade2.Rows(i).Cells(4).Value
                    Dim qtdcancelado As Integer
                    ' Despite its name, qtdcancelado holds the agenda id from cell 0, which is the
                    ' key for every delete below.
                    qtdcancelado = dgdgrade2.Rows(i).Cells(0).Value
                    Dim idagendamento As Object
                    idagendamento = dgdgrade2.Rows(i).Cells(18).Value
                    sqlstring = "select codigo,sessao from produtos where idproduto = '" & idp & "'"
                    var = banco.Consulta(sqlstring)
                    Dim codigoplano As Object
                    Dim sessao As Object

                    ' Rows(0) expects the product to exist; sessao is kept for the session steps
                    ' after the deletes.
                    codigoplano = var.Rows(0).Item(0)
                    sessao = var.Rows(0).Item(1)

                    Dim x As Object

                    ' Non-service products get their quantity back. For example, qtdatu 5 and a
                    ' quantity of 2 in cell 8 give soma 7, which is passed as M_qtd, so marcacao
                    ' receives the new stock total and not the quantity returned.
                    If codigoplano <> "02" Then
                        var = banco.Consulta("select qtdatu from produtos where idproduto = '" & idp & "'")
                        x = var.Rows(0).Item(0)
                        Dim b
                        b = +dgdgrade2.Rows(i).Cells(8).Value
                        Dim soma

                        soma = x + b

                        marcacao.M_identradaproduto = np
                        marcacao.M_idproduto = idp
                        marcacao.M_qtd = soma
                        marcacao.baixarestoque()

                    End If

                    If cancelaos = True Then
                        comando = "delete from ordemservico where idagenda=" & qtdcancelado
                        banco.EXECUTAR_COMANDO(comando)
                    Else
                        sql2 = "update  ordemservico set idcliente='" & escapa(txtcliente.Text) & "' where idagenda = '" & qtdcancelado & "'"
                        banco.EXECUTAR_COMANDO(sql2)
                    End If

                    comando = "delete from itens_pedidos where idagenda=" & qtdcancelado
                    banco.EXECUTAR_COMANDO(comando)

                    comando = "delete from agenda where idagenda=" & qtdcancelado
                    banco.EXECUTAR_COMANDO(comando)
                    ' Its hours go with it, as the other cancels of a booking take them.
                    MySql.Data.MySqlClient.MySqlHelper.ExecuteNonQuery(banco.conexao, "delete from horaagenda where idagenda=@id", New MySql.Data.MySqlClient.MySqlParameter("@id", qtdcancelado))

                    ' At this point var holds the qtdatu result when stock was returned, or the
                    ' codigo/sessao result otherwise, so Rows.Count checks whichever query ran
                    ' last.
                    If sessao = True Then
                        If var.Rows.Count > 0 Then


                            idc = idp
                            sqlstring = "select  * from produtos where idproduto='" & idc & "' and sessao = 'True'"
                            var = banco.Consulta(sqlstring)
                            If var.Rows.Count > 0 Then
                                ' Sessions are released by txtid.Text rather than by the row's
                                ' agenda id, and the same goes for the delete below.
                                sqlstring = " update sessoes set id_agenda_sessao        = (NULL)  , ordenada        = 'False'  where id_agenda_sessao  = '" & txtid.Text & "'"
                                banco.EXECUTAR_COMANDO(sqlstring)
                            End If
                        End If
                    End If
                    If sessao = True Then
                        comando = "delete from sessoes where id_agenda=" & txtid.Text

                        banco.EXECUTAR_COMANDO(comando)

                    End If

                Next

                ' A single log update covers the whole booking after all rows are processed.
                sql = " update logevento set canceladopor        = '" & removedor & "' " & " , cancelado            = '" & True & "' " & " where idagendamento   = '" & txtid.Text & "'"
                banco.EXECUTAR_COMANDO(sql)

                relagenda.Close()
            End If
        Else
            MessageBox.Show("Você não tem autorização para cancelar agendamentos. Chame o Supervisor")

        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Rearranges the payment fields whenever ckbox4 changes, choosing a layout from the checked
    ''' state of ckbox1 to ckbox3. Only some combinations set amounts, and the rest just show or
    ''' hide fields.
    ''' </summary>
    Private Sub ckbox4_CheckedChanged(sender As Object, e As EventArgs) Handles ckbox4.CheckedChanged
        Dim soma1
        Dim soma2

        If ckbox4.Checked = True Then
            If ckbox1.Checked = False And ckbox2.Checked = True And ckbox3.Checked = False Then
                ' lblgeral text is divided with VB's string-to-number conversion in the current
                ' culture. For example, a total of 100,00 puts 50,00 in valor1.
                soma1 = lblgeral.Text / 2

                lblexpress.Visible = True
                lblexpress.Text = "Cartão 2 R$:"

                valor1.Text = Format(soma1, "0.00")

                lblexpress.Location = New Point(550, 492)
                cartao1.Location = New Point(400, 455)
                valor1.Location = New Point(400, 483)
                nome1.Location = New Point(305, 492)
                num1.Location = New Point(360, 456)
                np1.Location = New Point(321, 458)

                cartao2.Visible = True
                nome1.Visible = True
                valor1.Visible = True

                nome2.Visible = True
                valor2.Visible = True
                ' valor2 is the total minus the already formatted valor1, so the two always add up
                ' to lblgeral even when halving leaves an odd cent.
                valor2.Text = Format(CDbl(lblgeral.Text) - CDbl(valor1.Text), "0.00")
                valor2.ReadOnly = False
                nome3.Visible = False
                valor3.Visible = False
                nome4.Visible = True
                valor4.Visible = True
                valor4.Text = 0

                nome1.Text = "Cartão 1 R$:"
                nome2.Text = "Cartão 2 R$:"

                txttroco.Visible = False
                lbltroco.Top = 523
            ElseIf ckbox1.Checked = False And ckbox2.Checked = True And ckbox3.Checked = True Then
                nome3.Visible = True
                valor3.Visible = True
                nome4.Visible = True
                valor4.Visible = True
            ElseIf ckbox1.Checked = True And ckbox2.Checked = True And ckbox3.Checked = False Then
                nome3.Visible = True
                valor3.Visible = True
                nome4.Visible = True
                valor4.Visible = True
            Else

                ' Any other combination only hides the fourth field.
                nome4.Visible = False
                valor4.Visible = False
            End If
        Else  'Ckdbo4 é falso
            If ckbox2.Checked = True And ckbox2.Checked = False And ckbox3.Checked = False Then

                lblexpress.Visible = True
                lblexpress.Text = "Cheque R$:"

                nome4.Visible = False
                valor4.Visible = False

                nome1.Visible = True
                valor1.Visible = True


                nome2.Visible = False
                valor2.Visible = False

                cartao2.Visible = False
            ElseIf ckbox1.Checked = False And ckbox2.Checked = True And ckbox3.Checked = True Then
                soma2 = lblgeral.Text / 2
                lblexpress.Visible = True
                lblexpress.Text = "Cheque R$:"
                txtreceber.Visible = False
                lblreceber.Visible = False
                cartao1.Visible = True
                cartao2.Visible = False

                nome1.Visible = True
                valor1.Visible = True
                valor1.Text = Format(soma2, "0.00")
                nome1.Text = "Cartão R$:"

                nome2.Visible = True
                nome2.Text = "Cheque R$:"
                valor2.Visible = True
                valor2.Text = Format(CDbl(lblgeral.Text) - CDbl(valor1.Text), "0.00")
                nome3.Visible = False
                valor3.Visible = False
                valor3.Text = ""

                nome4.Visible = False
                valor4.Visible = True
                valor4.Text = 0

                ckbox4.Visible = False
                ckbox4.Checked = False

                cartao2.Visible = False
                ckbox5.Visible = False
                'Recebido'
                lbltroco.Visible = True

                lbltroco.Top = 523
            ElseIf ckbox1.Checked = True And ckbox2.Checked = True And ckbox3.Checked = False Then
                soma1 = lblgeral.Text / 2
                lblexpress.Visible = True
                lblexpress.Text = "Cartão R$:"
                txtreceber.Visible = False
                lblreceber.Visible = False
                txttroco.Visible = False
                lbltroco.Visible = True
                txttroco.Text = ""
                lbltroco.Top = 523
                nome1.Visible = True
                nome1.Text = "Dinheiro R$:"
                valor1.Visible = True
                valor1.Text = Format(soma1, "0.00")

                nome2.Visible = True
                nome2.Text = "Cartão R$:"
                valor2.Visible = True
                valor2.Text = Format(CDbl(lblgeral.Text) - CDbl(valor1.Text), "0.00")
                valor2.ReadOnly = False
                nome3.Visible = False
                valor3.Visible = False
                nome4.Visible = True
                valor4.Visible = True
                valor4.Text = 0
                ckbox4.Checked = False
                ckbox4.Visible = False
                cartao1.Visible = False
                cartao2.Visible = True
            ElseIf ckbox1.Checked = False And ckbox2.Checked = True And ckbox3.Checked = False Then
                cartao1.Location = New Point(644, 455)
                valor1.Location = New Point(644, 483)
                nome1.Location = New Point(560, 492)
                num1.Location = New Point(603, 456)
                np1.Location = New Point(565, 458)
                lblexpress.Visible = False
                txtreceber.Visible = False
                lblreceber.Visible = False
                cartao1.Visible = True
                cartao2.Visible = False

                nome1.Text = "Cartão R$:"

                ckbox5.Checked = False
                ckbox5.Visible = False

                nome1.Visible = True
                valor1.Visible = True
                valor1.Text = lblgeral.Text
                nome2.Visible = False
                valor2.Visible = False
                nome3.Visible = False
                valor3.Visible = False
                valor3.Text = ""
                nome4.Visible = True
                valor4.Visible = True
                ckbox4.Visible = True
                txttroco.Visible = False
            Else
                ' Any other combination hides every amount field.
                lblexpress.Visible = False

                nome4.Visible = False
                valor4.Visible = False

                nome1.Visible = False
                valor1.Visible = False


                nome2.Visible = False
                valor2.Visible = False

                cartao2.Visible = False

            End If


        End If
    End Sub

End Class
