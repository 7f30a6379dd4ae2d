Partial Public Class itensagendados
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Recomputes valor4 as the amount typed minus the total in lblgeral, using a different formula
    ''' for each combination of the payment checkboxes. For example, valor1 100 and valor2 50
    ''' against a total of 120 give valor4 30.
    ''' </summary>
    Private Sub valor1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valor1.TextChanged

        ' Only InvalidCastException is caught, which CSng and CDec throw on text such as "abc".
        ' valor4 then keeps its previous value, and any other exception type still propagates.
        Try
        ' ckbox1 and ckbox2 are ticked and ckbox3 is not: both amounts are summed as Single before
        ' the total is subtracted.
        If ckbox1.Checked = True And ckbox2.Checked = True And ckbox3.Checked = False Then
            If valor1.Text = "" Then
                ' Writing "0" into valor1 raises this same TextChanged handler again. The nested
                ' call computes with 0, and then this outer call carries on.
                valor1.Text = 0
            End If
            If valor2.Text = "" Then
                valor2.Text = 0
            End If
            valor4.Text = CSng(valor1.Text) + CSng(valor2.Text) - CSng(lblgeral.Text)
        ElseIf ckbox1.Checked = False And ckbox2.Checked = True And ckbox3.Checked = False Then
            If ckbox4.Checked = True Then
                If valor1.Text = "" Then
                    valor1.Text = 0
                End If
                If valor2.Text = "" Then
                    valor2.Text = 0
                End If
                valor4.Text = CSng(valor1.Text) + CSng(valor2.Text) - CSng(lblgeral.Text)
            Else
                If valor1.Text = "" Then
                    valor1.Text = 0
                End If
                valor4.Text = CDec(valor1.Text) - CDec(lblgeral.Text)

            End If

        ElseIf ckbox1.Checked = True And ckbox3.Checked = True And ckbox2.Checked = False Then
            ' ckbox1 and ckbox3 are ticked: the same sum-minus-total rule, computed in Decimal.
            If valor1.Text = "" Then
                valor1.Text = 0
            End If
            If valor2.Text = "" Then
                valor2.Text = 0
            End If
            valor4.Text = (CDec(valor1.Text) + CDec(valor2.Text)) - CDec(lblgeral.Text)
        ElseIf ckbox2.Checked = True And ckbox3.Checked = True And ckbox1.Checked = False Then
            ' ckbox2 and ckbox3 are ticked: the same Decimal sum-minus-total rule as the branch
            ' above.
            If valor1.Text = "" Then
                valor1.Text = 0
            End If
            If valor2.Text = "" Then
                valor2.Text = 0
            End If
            valor4.Text = (CDec(valor1.Text) + CDec(valor2.Text)) - CDec(lblgeral.Text)
        ElseIf ckbox1.Checked = False And ckbox2.Checked = True And ckbox3.Checked = False Then


            If valor1.Text <> "" Then
                txttroco.Text = CDbl(valor1.Text) - CDbl(lblgeral.Text)
            End If

        End If
        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub valor1_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valor1.Validated
        If valor1.Text <> "" Or valor1.Text <> Nothing Then


        End If
    End Sub

    ''' <summary>
    ''' Reformats valor2 with Format(..., "0.00") when it is blank, zero or unparseable.
    ''' </summary>
    Private Sub valor2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles valor2.LostFocus

        Try
            ' Or evaluates both sides, so CDbl also runs on blank text. That throws, so blank
            ' input always reaches the Catch branch.
            If valor2.Text = "" Or CDbl(valor2.Text) = 0 Then
                valor2.Text = Format(valor2.Text, "0.00")

            End If
        Catch
            valor2.Text = Format(valor2.Text, "0.00")
        End Try
    End Sub

    Private Sub EXCLUIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXCLUIR.Click
        ' The shared cancela field on Form2's default instance is set to 1 before that instance is
        ' shown.
        Form2.cancela = 1

        Form2.Show()
    End Sub

    ''' <summary>
    ''' Deletes a whole finished operation. It first requires the logged-in user's cancela flag to
    ''' be 1 and a Yes to the prompt. Then it undoes each grid row's stock, financial, package and
    ''' session links, and finally removes the caixa rows for the operation, giving the amount back
    ''' to the gift card when that was the payment type.
    ''' </summary>
    Sub exc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exc.Click

        Try

            var.Clear()
            Dim cancela As Integer
            ' The logged-in user's row must exist. An empty result makes Rows(0) throw, and the
            ' outer Catch shows the generic error.
            var = banco.Consulta("Select cancela from usuario where id = '" & idlog & "'")
            cancela = CInt(var.Rows(0).Item(0))

            If cancela = 1 Then
                Dim dgg As DataTable
                Dim relacao_caixa As Integer
                Dim produto As DataTable
                Dim idagenda As Integer
                Dim coluna As String

                produto = New DataTable
                dgg = New DataTable

                If MessageBox.Show("Deseja realmente excluir a Operação", "Atenção", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                    Try
                        Dim interacao As Integer

                        ' Grid cells used per row: 0 the agenda id, 4 the product, 8 the quantity,
                        ' 11 relacao_caixa, 18 the stock entry id, 19 the item type and 20 the
                        ' service kind.
                        For contador As Integer = 0 To dgdgrade2.Rows.Count - 1


                            Dim idprodutoentrada As Object = dgdgrade2.Rows(contador).Cells(18).Value

                            Dim idproduto As Integer = dgdgrade2.Rows(contador).Cells(4).Value
                            Dim tipo As String
                            ' A DBNull type in cell 19 counts as "02", which skips the stock step
                            ' below.
                            If IsDBNull(dgdgrade2.Rows(contador).Cells(19).Value) Then
                                tipo = "02"
                            Else
                                tipo = dgdgrade2.Rows(contador).Cells(19).Value
                            End If

                            Dim servico_produto As String = dgdgrade2.Rows(contador).Cells(20).Value
                            ' For a non-"02" item, the row's quantity is added back to
                            ' qtdcomprada. The result is passed to marcacao.baixarestoque through
                            ' M_identradaproduto and M_qtd. For example, a stock of 10 and a row
                            ' quantity of 2 give 12.
                            If Not tipo = "02" Then

                                var = banco.Consulta("select qtdcomprada from entradaprodutosestoque where idproduto = '" & idproduto & "'")
                                Dim qtdcom As Object = var.Rows(0).Item(0)
                                Dim qtdvendida As Object
                                qtdvendida = +dgdgrade2.Rows(contador).Cells(8).Value
                                Dim somaqtd As Object
                                somaqtd = qtdcom + qtdvendida
                                marcacao.M_identradaproduto = idprodutoentrada
                                marcacao.M_qtd = somaqtd
                                marcacao.baixarestoque()
                            End If

                            ' This is overwritten on every row, so after the loop it holds the
                            ' last row's value. That value selects the caixa rows handled after
                            ' the loop.
                            relacao_caixa = dgdgrade2.Rows(contador).Cells(11).Value

                            idagenda = dgdgrade2.Item(0, contador).Value

                            ' Each dependent table keyed by idagenda is cleared with its own
                            ' command. The outer Catch only shows a message and does not reverse
                            ' commands that already ran.
                            sql2 = "delete  from itens_pedidos where idagenda = '" & idagenda & "'"
                            banco.EXECUTAR_COMANDO(sql2)

                            sql2 = "delete from horaagenda where idagenda = '" & idagenda & "'"
                            banco.EXECUTAR_COMANDO(sql2)


                            sql2 = "delete  from giftcard where idagenda = '" & idagenda & "'"
                            banco.EXECUTAR_COMANDO(sql2)
                            ''Excluir cartao
                            produto = banco.Consulta("select * from produtos where idproduto = '" & idproduto & "'")


                            sql2 = "delete  from cartoespag where idagenda = '" & idagenda & "'"
                            banco.EXECUTAR_COMANDO(sql2)


                            sql2 = "delete  from contaspag where idagenda = '" & idagenda & "'"
                            banco.EXECUTAR_COMANDO(sql2)

                            sql2 = "delete  from contas_receber where idagenda = '" & idagenda & "'"
                            banco.EXECUTAR_COMANDO(sql2)

                            sql2 = "delete  from faturamento where idagenda = '" & idagenda & "'"
                            banco.EXECUTAR_COMANDO(sql2)

                            ''Deletar servicos de pacotesDN

                            If servico_produto = "servdn" Then
                                ' A "servdn" row was booked from a DN package. The package is
                                ' reopened and its service slot freed (set to 0, not done, not
                                ' ordered). If no link row is found, idpacoteDN stays 0 when the
                                ' grid is refreshed.
                                Dim idpacoteDN As Integer

                                var = banco.Consulta("select idpacoteDN from servicospacotesDN where id_agenda_servico='" & idagenda & "'")
                                If var.Rows.Count > 0 Then
                                    idpacoteDN = CInt(var.Rows(0).Item(0))
                                    sqlstring = "update pacoteDN set encerrado='false' where idpacoteDN= '" & idpacoteDN & "'"
                                    banco.EXECUTAR_COMANDO(sqlstring)
                                End If
                                sql2 = "update servicospacotesDN set id_agenda_servico='0',servico_realizado='False',ordenada='False' where id_agenda_servico = '" & idagenda & "'"
                                banco.EXECUTAR_COMANDO(sql2)
                                pacoteservico.atualizagridjobs(idpacoteDN)

                            End If

                            ''Deletar pacotesDN cadastrados na agenda
                            If servico_produto = "pctdn" Then
                                ' A "pctdn" row is the package itself, and its pacoteDN row must
                                ' exist. The items of every agenda already booked from its
                                ' services (id_agenda_servico other than '0') are deleted, then
                                ' its service rows and the package.
                                var = banco.Consulta("select idpacoteDN from pacoteDN where idagenda = '" & idagenda & "'")
                                Dim idpacoteDN As Object = var.Rows(0).Item(0)
                                var = banco.Consulta("select id_agenda_servico from servicospacotesDN where id_agenda = '" & idagenda & " ' and id_agenda_servico  <> '0'")
                                If Not var.Rows.Count = 0 Then
                                    For interacao = 0 To var.Rows.Count - 1
                                        sql2 = "delete  from itens_pedidos where idagenda = '" & var.Rows(interacao).Item(0) & "'"
                                        banco.EXECUTAR_COMANDO(sql2)
                                    Next
                                End If

                                sql2 = "delete  from servicospacotesDN where idpacoteDN = '" & idpacoteDN & "'"
                                banco.EXECUTAR_COMANDO(sql2)
                                sql2 = "delete  from pacoteDN where idpacoteDN = '" & idpacoteDN & "'"
                                banco.EXECUTAR_COMANDO(sql2)

                            End If

                            ' The product is classified by produtos columns 10 and 12, read by
                            ' position. Column 10 True gives "pacote", otherwise column 12 True
                            ' gives "sessao". A missing product row leaves "no".
                            coluna = "no"
                            If produto.Rows.Count <> 0 Then

                                If produto.Rows(0).Item(10) = True Then
                                    coluna = "pacote"
                                ElseIf produto.Rows(0).Item(12) = True Then
                                    coluna = "sessao"
                                Else
                                    coluna = "no"
                                End If

                            End If

                            ' For a "pacote" row, every agenda booked as a session of it loses its
                            ' items and its agenda row, and then the sessoes rows themselves go.
                            If coluna = "pacote" Then

                                produto = banco.Consulta("select id_agenda_sessao from sessoes where id_agenda = '" & idagenda & "'")
                                For interacao = 0 To produto.Rows.Count - 1


                                    sql2 = "delete  from itens_pedidos where idagenda = '" & produto.Rows(interacao).Item(0) & "'"
                                    banco.EXECUTAR_COMANDO(sql2)
                                    sql2 = "delete  from agenda where idagenda = '" & produto.Rows(interacao).Item(0) & "'"
                                    banco.EXECUTAR_COMANDO(sql2)


                                Next
                                sql2 = "delete from sessoes where id_agenda = '" & idagenda & "'"
                                banco.EXECUTAR_COMANDO(sql2)
                            ElseIf coluna = "sessao" Then
                                ' For a "sessao" row, this agenda was one session of a package,
                                ' and the first matching session is reset to unscheduled. When
                                ' there is no match, Rows(0) throws and the empty Catch skips the
                                ' reset without a message.
                                produto = banco.Consulta("select id_sessao from sessoes where id_agenda_sessao = '" & idagenda & "'")
                                Try
                                    Dim idsessao As Object = produto.Rows(0).Item(0)
                                    sqlstring = " update sessoes " & _
                                                "set sessao_realizada     = 'False'," & _
                                                "id_agenda_sessao     = (NULL)," & _
                                                "datasessao     = (NULL)," & _
                                                "finalizado     = 'False'," & _
                                                "ordenada     = 'False' " & _
                                                "where id_sessao   = '" & idsessao & "'"
                                    banco.EXECUTAR_COMANDO(sqlstring)
                                Catch
                                End Try
                            Else

                            End If
                            ' The service order for this agenda is removed last, after all package
                            ' and session handling for the row.
                            sql2 = "delete  from ordemservico where idagenda = '" & idagenda & "'"
                            banco.EXECUTAR_COMANDO(sql2)


                        Next

                        ' Only the first caixa row's idcaixa, tp, controle and valor are read. The
                        ' delete further down removes every caixa row sharing relacao_caixa. At
                        ' least one row must exist, or Rows(0) throws.
                        produto = banco.Consulta("select idcaixa,tp,controle,valor from caixa where relacao_agenda = '" & relacao_caixa & "'")
                        Dim idcaixa As Integer = produto.Rows(0).Item(0)

                        Dim tp As String = produto.Rows(0).Item(1)

                        Dim idagendamento As Integer


                        Dim valor As Object = produto.Rows(0).Item(3)
                        ' controle holds the agenda id of the gift card used. A blank value leaves
                        ' idagendamento at 0.
                        If Not produto.Rows(0).Item(2).ToString = "" Then
                            idagendamento = produto.Rows(0).Item(2)
                        End If

                        ''Excluir cheques
                        sql2 = "delete  from cheques where idcaixa = '" & idcaixa & "'"
                        ' Cheques are removed only for the idcaixa read from the first caixa row.
                        banco.EXECUTAR_COMANDO(sql2)

                        ' Agenda rows go by relacao_caixa, after every per-row step has finished.
                        sql2 = "delete  from agenda where relacao_caixa = '" & relacao_caixa & "'"
                        banco.EXECUTAR_COMANDO(sql2)
                        ' Each branch only prepares the caixa delete in sql2. It is executed once,
                        ' after the If.
                        If Not tp = "GIFT CARD" Then

                            sql2 = "delete from caixa where relacao_agenda = '" & relacao_caixa & "'"
                        Else
                            ''Se for gift, devolver o valor da exclusão
                            produto = banco.Consulta("select valor from giftcard where idagenda = '" & idagendamento & "'")
                            ' The caixa amount is added back to the gift card balance, and status
                            ' is True only when the result is positive. For example, 0 + 50 gives
                            ' 50 and True, while 0 + 0 gives False.
                            Dim totalsaldo As Object
                            Dim sttgift As Boolean
                            totalsaldo = produto.Rows(0).Item(0) + valor
                            If totalsaldo > 0 Then
                                sttgift = True
                            Else
                                sttgift = False
                            End If
                            sqlstring = " update giftcard" & _
                                        " set valor     = '" & totalsaldo & "'" & _
                                        ", status      = '" & sttgift & "'" & _
                                        " where idagenda   = '" & idagendamento & "'"
                            banco.EXECUTAR_COMANDO(sqlstring)
                            sql2 = "delete from caixa where relacao_agenda = '" & relacao_caixa & "'"

                        End If


                        ' Runs whichever caixa delete the branch above prepared.
                        banco.EXECUTAR_COMANDO(sql2)


                        MessageBox.Show("Procedimento Excluído com Sucesso", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Catch ex As Exception
                        MessageBox.Show("Erro ao excluir o Agendamento", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                    ' The form closes whether the deletion succeeded or failed.
                    ' movimentofidelidade is refreshed only if its window handle already exists.
                    Me.Close()

                    If movimentofidelidade.IsHandleCreated Then movimentofidelidade.Button1_Click(sender, e)

                Else
                    Me.Close()
                    If movimentofidelidade.IsHandleCreated Then movimentofidelidade.Button1_Click(sender, e)

                End If

            Else
                ' Reached when the user's cancela flag is anything other than 1.
                MessageBox.Show("Esta funcionalidade precisa ter liberação para Cancelamento de Vendas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            MessageBox.Show("Erro ao excluir o Agendamento", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Shows Preco, SubTotal, ValorVerdadeiro and Valor as "R$ 0.00". DBNull values are left to the
    ''' grid's default formatting. FormattingApplied stops the grid from formatting the new string
    ''' again.
    ''' </summary>
    Private Sub dgdgrade2_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgdgrade2.CellFormatting

        If dgdgrade2.Columns(e.ColumnIndex).Name = "Preco" Or _
           dgdgrade2.Columns(e.ColumnIndex).Name = "SubTotal" Or _
           dgdgrade2.Columns(e.ColumnIndex).Name = "ValorVerdadeiro" Or _
           dgdgrade2.Columns(e.ColumnIndex).Name = "Valor" Then

            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        ' Format the output and keep the formatting
                        ' for editing and copy/paste.
                        If IsDBNull(e.Value) Then
                            Exit Sub
                        Else
                            ' CDec throws InvalidCastException on non-numeric values, which is
                            ' reported in a message box.
                            e.Value = Format(CDec(e.Value), "R$ 0.00")
                        End If

                        e.FormattingApplied = True
                    Catch ex As InvalidCastException
                        MsgBox("Valor invalido. " & e.Value.ToString)
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Finishes the change ("caixinha") choice. Option 3 hides the controls and closes the form.
    ''' Option 2 converts the change into loyalty points. Option 1 does nothing here.
    ''' </summary>
    Private Sub btngravacaixinha_Click(sender As Object, e As EventArgs) Handles btngravacaixinha.Click

        If rbcaixinha3.Checked = True Then
            piccaixinha.Visible = False
            btngravacaixinha.Visible = False
            rbcaixinha1.Visible = False
            rbcaixinha2.Visible = False
            rbcaixinha3.Visible = False
            txtrettroco.Visible = False
            Me.Close()
        ElseIf rbcaixinha2.Checked = True Then
            Dim idfilha As Object
            Dim valorpontos As Object

            Dim data = Date.Now
            Dim var As DataTable
            idfilha = data.Date

            ' Only the first paramfidelis row is read. Int floors the quotient, so a change of
            ' 17.50 with valorpontos 5 gives 3 points.
            var = banco.Consulta("select valorpontos from paramfidelis")
            valorpontos = var.Rows(0).Item(0)
            ' valortroco is overwritten with the point count, so the change amount itself is no
            ' longer held after this.
            valortroco = Int(valortroco / valorpontos)
            If MessageBox.Show("O TOTAL DE PONTOS QUE SERÃO CREDITADOS PARA O CLIENTE É DE :   " & valortroco & _
                               "    VOCÊ CONFIRMA?", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
                               = Windows.Forms.DialogResult.Yes Then
                ' The point count goes into acrescimo, the client id from txtagendamento and
                ' today's date as yyyy-MM-dd.
                sqlstring = "insert into fidelidade " & _
"(acrescimo  , " & _
"idcliente        , " & _
"data        " & _
") " & _
"values        " & _
"('" & valortroco & "'" & _
",'" & txtagendamento.Text & "'" & _
",'" & Format(idfilha, "yyyy-MM-dd") & "'" & _
")"
                executarcomando(sqlstring)

                Me.Close()
            End If
            ' The controls are hidden even when the user answers No. In that case the form stays
            ' open.
            piccaixinha.Visible = False
            btngravacaixinha.Visible = False
            rbcaixinha1.Visible = False
            rbcaixinha2.Visible = False
            rbcaixinha3.Visible = False
            txtrettroco.Visible = False
        ElseIf rbcaixinha1.Checked = True Then

        End If

    End Sub

    Private Sub rbcaixinha3_CheckedChanged(sender As Object, e As EventArgs) Handles rbcaixinha3.CheckedChanged
        ' "Close" mode: the professional panel is hidden and the button is relabelled "Fechar",
        ' which btngravacaixinha_Click handles through rbcaixinha3.
        If rbcaixinha3.Checked = True Then
            gradefuncionario.Visible = False
            btngravacaixinha.Visible = True
            btngravaprofi.Visible = False
            panelprofissional.Visible = False
            labeloque.Visible = False
            btngravacaixinha.Text = "Fechar"
        End If
    End Sub

    Private Sub rbcaixinha2_CheckedChanged(sender As Object, e As EventArgs) Handles rbcaixinha2.CheckedChanged
        ' With no Checked test, this also runs when rbcaixinha2 is unchecked. The handler of the
        ' option being checked then sets its own visibility and label.
        gradefuncionario.Visible = False
        btngravacaixinha.Visible = True
        btngravaprofi.Visible = False
        panelprofissional.Visible = False
        labeloque.Visible = False
        btngravacaixinha.Text = "Grava"
    End Sub

    Private Sub rbcaixinha1_CheckedChanged(sender As Object, e As EventArgs) Handles rbcaixinha1.CheckedChanged
        'chamo a gradefuncionario
        Dim sql As String
        ' Lists the professional and helper for each agenda in id_agenda, with empty value columns
        ' to be filled in the grid.
        If rbcaixinha1.Checked = True Then
            gradefuncionario.Visible = True
            btngravacaixinha.Visible = False
            btngravaprofi.Visible = True
            panelprofissional.Visible = True
            labeloque.Visible = True
            ' id_agenda is a comma-terminated list, and Mid drops its last character, so "12,15,"
            ' becomes "12,15" inside IN (...).
            sql = "select agenda.idfuncionario, profissional.nome, (select '') as valorprofissional, itens_pedidos.idajudante, ajudante.ajudante," & _
            " (select '') as valorajudante from agenda " & _
            "inner join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda" & _
            " inner join profissional on agenda.idfuncionario = profissional.idfuncionario" & _
            " left join ajudante on itens_pedidos.idajudante = ajudante.idajudante" & _
            " where itens_pedidos.idagenda in (" & (Mid(id_agenda, 1, id_agenda.Length - 1)) & ") "

            var = banco.Consulta(sql)
            ' The grid is bound only when rows come back. Columns 0 and 3 (the ids) are hidden and
            ' the name columns are made read-only.
            If var.Rows.Count > 0 Then
                gradefuncionario.DataSource = var
                gradefuncionario.Columns(0).Visible = False
                gradefuncionario.Columns(3).Visible = False
                gradefuncionario.Columns(1).ReadOnly = True
                gradefuncionario.Columns(4).ReadOnly = True
            Else
            End If
            RadioButton1.Checked = True
        End If
        ' RadioButton1's handler is called directly even when rbcaixinha1 was unchecked, so it
        ' runs on every change of this option.
        RadioButton1_CheckedChanged(sender, e)

    End Sub



End Class
