' Books services and products for a client on this form's grid. Finishing a booking writes each
' grid row to itens_pedidos and then creates or uses up package sessions in sessoes. Cancelling
' checks the logged user's cancela flag, returns stock, deletes the booking and removes the grid
' row. The other helpers record a reservation or booking through the shared object m and insert
' the time slots into horaagenda. The button handlers open the search forms only after the client,
' and then the professional, have been chosen.
Imports System.Data.Sql
Imports System.Data.OleDb 'ADICIONADOS
Imports System.Data
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class marcacao
    Inherits System.Windows.Forms.Form


    ' faz a verificação para saber se o codigo do produto no site é o mesmo do erp 
    Public Function verificacodigo() As Integer
        ' Val turns the description text into a number, so text without a leading number looks up
        ' idproduto 0. When no row matches, the function ends without Return and yields 0.
        var2 = banco.Consulta("select codigo from produtos where idproduto=" & Val(txtdesc.Text))
        If var2.Rows.Count = 0 Then

        Else
            Return var2.Rows(0).Item(0)
        End If
    End Function

    Private Function verificacodigo2() As Integer
        var2.Clear()
        ' Uses column 4 of the selected grid row, which holds the product id in gravar_itens.
        var2 = banco.Consulta("select codigo from produtos where idproduto='" & MySqlHelper.EscapeString(Convert.ToString(dgdgrade.CurrentRow.Cells(4).Value)) & "'")

        If var2.Rows.Count = 0 Then

        Else
            Return var2.Rows(0).Item(0)
        End If
    End Function

    Private Sub dgdgrade_CellContextMenuStripNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellContextMenuStripNeededEventArgs)

    End Sub

    ''' <summary>
    ''' Double-clicking a filled row asks to confirm and then opens Form2 with cancela set to 2,
    ''' while Button5 uses 5 for the same form.
    ''' </summary>
    Private Sub dgdgrade_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgdgrade.CellDoubleClick
        dgdgrade.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        If dgdgrade.Rows.Count = 0 Then
            Exit Sub

        ElseIf dgdgrade.CurrentRow.Cells(0).Value = "" Then
            Exit Sub
        ElseIf System.Windows.Forms.MessageBox.Show("DESEJA EXCLUIR A LINHA SELECIONADA?", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            Form2.cancela = 2
            Form2.Show()
        End If
    End Sub

    Public Sub removerlinhagendamento()

        ' Only a user whose cancela column equals 1 may cancel. Any other value shows the
        ' permission message instead.
        var2 = banco.Consulta("Select cancela from usuario where id = '" & idlog & "'")
        Dim n As Object = var2.Rows(0).Item(0)
        If n = 1 Then

            If dgdgrade.Rows.Count = 0 Then

                Exit Sub

            Else

                ' Stock is returned and the footer total reduced while CurrentRow still points at
                ' the row being cancelled. The row is removed only after these steps and the
                ' cancellation record, because they all read it.
                Me.devolver_estoque()
                ' actualiza o valor do rodape 
                Me.lblgeral.Text = Format(CSng(lblgeral.Text) - CSng(dgdgrade.CurrentRow.Cells(7).Value), "R$ 0.00")
                Me.deletar_agenda()
                ' The name kept in removedor is stored as who cancelled and is cleared once the
                ' row is gone.
                m.M_canceladopor = removedor
                m.alterarcancelamento()


                dgdgrade.Rows.Remove(dgdgrade.CurrentRow)
                estoque = 0
                txtdesc.Text = ""
                removedor = ""

            End If
        Else
            MessageBox.Show("Você não tem permissão para cancelar agendamento. Chame o supervisor")
        End If
    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If dgdgrade.Rows.Count = 0 Then
            Exit Sub
        End If
        ' A booking with several items can't be cancelled as a whole. Each item must first be
        ' removed by double-clicking it.
        If dgdgrade.Rows.Count > 1 Then

            MessageBox.Show("Você não pode remover um agendamento com mais de 1 item. Remova primeiramente o Item clicando em cima do Item na grade de agendamentos.")
        Else

            Form2.cancela = 5
            Form2.Show()

        End If
    End Sub

    Sub btnfinaliza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfinaliza.Click
        verdade = False
        ' Resets verdade and testasempre before the save starts.
        testasempre = 0
        If dgdgrade.Rows.Count = 0 Then
            MessageBox.Show("Não existe nenhum agendamento marcado", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Items must be written first, because gravar_itens_sessao updates itens_pedidos rows by
        ' idagenda.
        Me.gravar_itens()
        Me.gravar_itens_sessao()

        util.Limpar_tela(Me)
        Me.lbldesc.Text = ""
        Me.lblgeral.Text = Format(lblgeral.Text, "0.00")
        Me.lblfuncionario.Text = ""
        Me.lblcliente.Text = ""
        Me.lblcliente.Enabled = True
        Me.txtcliente.Enabled = True
        Me.Button1.Enabled = True
        Me.txtcliente.Text = ""
        Me.txtdesc.Text = ""
        Me.lbldesc.Text = ""
        Me.txtfuncionario.Text = ""
        Me.todo.Text = ""
        Me.horaini.Text = ""
        Me.cboperadoras.Text = "Selecione"
        Me.cbfcm.Text = "Normal"

        Me.txtqtd.Text = "0"
        Me.lblsub.Text = "0"
        ' The grid and var are cleared before agenda_Load reloads the form, so the next booking
        ' starts empty.
        Me.dgdgrade.Rows.Clear()
        var.Clear()
        Me.agenda_Load(sender, e)
        Me.txtcliente.Focus()
        Me.pic2.Visible = True
        Me.Timer1.Start()

        agenda.Consulta()
        agenda.gravahtml()
        barra.Text = "0"
        retgarantia.Checked = False
        ' A booking started from a package passes control back to pacoteservico's double-click
        ' handler and closes this form.
        If vemdopacote = True Then
            pacoteservico.gridcontratados_CellDoubleClick(sender, e)
            Me.Close()
        End If

        ' When precifica is set, the form itensagendados is filled with the saved booking number
        ' and the OS typed here.
        If precifica = True Then

            itensagendados.Show()
            itensagendados.Abrir()
            itensagendados.from = "marcacao"
            itensagendados.dataexterna = dataexterna
            itensagendados.txtos.Text = txtnumos.Text
            itensagendados.carregaagendamento(numeroagendamento, "N")
        End If

    End Sub
    Private Sub gravar_reserva()
        ' Reservado 
        Dim data1 As Date = CDate(dataescolha.Text)
        ' Client id 0 marks a reservation with no client. The duration text from cbduracao is
        ' stored as the name.
        m.M_idcliente = 0
        m.M_idfuncionario = txtfuncionario.Text
        m.M_hora = horaescolhida
        m.M_data1 = data1
        m.M_nome = cbduracao.Text
        m.gravar_reserva()
        agenda.Timer1.Start()
        ' Setting status to False lets Button3_Click open the product search again.
        status = False
    End Sub
    Private Sub gravar_agendamento()
        ' Time and date come from the last grid row, which is the most recently added line.
        Dim idagenda As Integer = Me.dgdgrade.Rows.Count - 1
        Dim os_sem_espaco
        m.M_idcliente = CInt(txtcliente.Text)
        os_sem_espaco = txtnumos.Text
        ' Spaces are stripped from the OS number, and apostrophes in the client name become spaces
        ' before the values are stored.
        os_sem_espaco = Replace(os_sem_espaco, " ", "")
        m.M_idfuncionario = txtfuncionario.Text
        m.M_nome = Replace(lblcliente.Text, "'", " ")
        m.M_hora = dgdgrade.Rows(idagenda).Cells(1).Value
        m.M_data1 = CDate(dgdgrade.Rows(idagenda).Cells(0).Value)
        m.M_nomefunc = lblfuncionario.Text
        m.M_nomeservico = lbldesc.Text
        m.M_sms_envio = smsenviar
        m.M_nomemanipulador = Form1.nomemanipulador
        m.M_os = os_sem_espaco
        ' M_produto is set only for the origins "aqui" and "importacao especial". Any other origin
        ' leaves whatever value m already holds.
        If origem = "aqui" Then
            m.M_produto = cbempresa.Text
        ElseIf origem = "importacao especial" Then
            m.M_produto = cbempresaimporta.Text
        End If
        m.M_operadora = cboperadoras.Text
        m.M_prioridade = cbfcm.Text

        m.gravar_agendamento()
        agenda.Timer1.Start()

    End Sub

    Private Sub gravar_horaagenda(ByVal numeroagenda As Integer)
        Dim variacaoatual As String
        Dim horafinal1 As String
        Dim variacao1 As String
        Dim horatotal As String
        Dim dividir As Integer
        Dim idfunc As Integer
        Dim inicio1 As Date
        Dim idagenda As Integer
        Dim cliente As String
        variacao1 = CDate(variacao)
        horafinal1 = CDate(horafinal)
        horatotal = SOMAHORAS(CDate(variacao), CDate(horafinal))
        dividir = dividehoras(CDate(horafinal))
        variacaoatual = variacao
        idagenda = dgdgrade.Rows.Count - 1
        idfunc = CInt(txtfuncionario.Text)
        inicio1 = CDate(dataescolha.Text)
        cliente = lblcliente.Text

        ' The loop runs from 0 to dividir, so it inserts dividir + 1 slots. With dividir = 3 there
        ' are four inserts. The steps after the first two inserts are 00:10:00, and the step after
        ' the third insert (I = 2) is 00:09:00.
        For I = 0 To dividir
            variacaoatual = variacaoatual
            ' Every slot row shares the booking number, professional, date (written as yyyy-MM-dd)
            ' and client name. Only the hour changes.
            sqlstring = "insert into horaagenda (idagenda,   idfuncionario,      hora, data1,   cliente   ) values ('" & numeroagenda & "','" & idfunc & "','" & MySqlHelper.EscapeString(variacaoatual) & "','" & Format(inicio1, "yyyy-MM-dd") & "','" & MySqlHelper.EscapeString(cliente) & "')"

            banco.EXECUTAR_COMANDO(sqlstring)


            If I = dividir - 1 Then
                variacaoatual = SOMAHORAS(variacaoatual, "00:09:00")
            Else

                variacaoatual = SOMAHORAS(variacaoatual, "00:10:00")
            End If

        Next

    End Sub

    Private Function mostrar_ultimo_os() As Integer

        ' Returns the highest order-service id. The screen is cleared when the query gives no row.
        var2 = banco.Consulta("select max(idordemservico) from ordemservico")


        If var2.Rows.Count = 0 Then

            util.Limpar_tela(Me)

            Exit Function
        End If

        Return var2.Rows(0).Item(0)

    End Function

    Private Function mostrar_ultimo_agendamento() As Integer
        var2 = banco.Consulta("select max(idagenda) from agenda")


        ' With no row the screen is cleared and the function returns 0.
        If var2.Rows.Count = 0 Then
            util.Limpar_tela(Me)
        Else
            Return var2.Rows(0).Item(0)
        End If
        If vemdopacote = True Then
            sqlstring = "update "
        End If


    End Function

    Private Function mostrar_ultimo_idlog() As Integer
        var2 = banco.Consulta("select max(idlog) from logevento")

        If var2.Rows.Count = 0 Then

        Else
            Return var2.Rows(0).Item(0)
        End If

    End Function

    Private Sub gravar_itens()

        Dim itemo As String = "N"

        ' The grid columns are read by position: 4 product id, 6 type, 7 price, 8 quantity, 9
        ' subtotal, 10 booking id and 11 stock entry id.
        For i = 0 To Me.dgdgrade.Rows.Count - 1

            Dim produto As Integer = dgdgrade(4, i).Value
            Dim tipo As String = dgdgrade(6, i).Value
            Dim preco As Single = dgdgrade(7, i).Value
            Dim quantidade As Integer = dgdgrade(8, i).Value
            Dim subtotal As Single = dgdgrade(9, i).Value
            Dim idagenda As Integer
            If retgarantia.Checked Then
                idagenda = numeroagendamento
            Else
                idagenda = dgdgrade(10, i).Value
            End If


            Dim identradaproduto As Integer = dgdgrade(11, i).Value

            ' Only package bookings carry the dn marker from tipoDN ("servdn" or "pctdn") and keep
            ' the current idpacoteservico. Other bookings store "N" and package 0.
            If vemdopacote = True Then

                Dim tipopc As Object = tipoDN
                If tipopc = "servdn" Then
                    itemo = "servdn"
                ElseIf tipopc = "pctdn" Then
                    itemo = "pctdn"
                Else
                    itemo = "N"
                End If
                idpacoteservico = idpacoteservico

            Else
                idpacoteservico = 0
                itemo = "N"
            End If

            ' For the origins "aqui" and "importado", the booking number from the current save
            ' overrides both earlier choices.
            If origem = "aqui" Or origem = "importado" Then
                idagenda = numeroagendamento
            End If
            ' Values are bound by position, so any change to the column list needs the same change
            ' in the value list.
            sqlstring = "insert into itens_pedidos (idagenda,   idproduto,  preco,      quantidade, tipo,    subtotal,    identradaproduto,    idpacoteservico,    dn    ) values ('" &
            idagenda & "','" & produto & "','" & Replace(preco, ",", ".") & "','" & quantidade & "','" & MySqlHelper.EscapeString(tipo) & "','" & Replace(subtotal, ",", ".") & "','" & identradaproduto & "','" & idpacoteservico & "','" & itemo & "')"
            executarcomando(sqlstring)


            ' A "pctdn" item marks its package services as ordered and linked to this booking,
            ' then closes the package.
            If itemo = "pctdn" Then

                sqlstring = "update servicospacotesDN set ordenada='True',id_agenda='" & idagenda & "' where idpacoteservico='" & idpacoteservico & "'"
                executarcomando(sqlstring)

                sqlstring = "update pacoteDN set encerrado='True' where idagenda='" & idagenda & "'"
                executarcomando(sqlstring)

            End If

        Next


    End Sub

    Private Sub gravar_itens_sessao()


        For c = 0 To dgdgrade.Rows.Count - 1
            Dim idproduto As Integer = dgdgrade(4, c).Value
            Dim idagenda As Integer = dgdgrade(10, c).Value
            Dim cliente As Integer = CInt(txtcliente.Text)
            Dim idsessao As Integer
            ' Looks up the product in Form1.servicosuper as a package. A match means the booking
            ' sells new sessions rather than using one up.
            Dim x = Form1.servicosuper.Select(" idproduto= '" & idproduto & "' AND pacote = 'True'")
            Dim X2 As Integer = x.Length
            ' qtd de linhas

            If X2 > 0 Then
                ' Column 11 of the package row gives how many sessions to create. For example, 4
                ' inserts four rows with sessao_realizada 'False', all pointing at the session
                ' product whose idpacote is this product.
                Dim quantsessao As Integer = x(0)(11)
                Dim produtossessao As DataTable

                sqlstring = "select idproduto from produtos where sessao = 'True' and idpacote = '" & idproduto & "'"
                produtossessao = banco.Consulta(sqlstring)
                If produtossessao.Rows.Count > 0 Then idsessao = produtossessao.Rows(0).Item(0)
                ' essa condição e a que da baixa em todos da sessao 
                For j = 0 To quantsessao - 1
                    sqlstring = "insert into sessoes (id_sessao_produto,   id_cliente,  sessao_realizada,  id_agenda ) values ('" &
                    idsessao & "','" & cliente & "','False','" & idagenda & "')"
                    executarcomando(sqlstring)
                Next
            Else
                ' condição so para da baixa unica 
                For j = 0 To Me.dgdgrade.Rows.Count - 1
                    Dim agendanovo As String
                    sqlstring = "select * from produtos where sessao = 'True' and idproduto = '" & idproduto & "'"
                    var = banco.Consulta(sqlstring)
                    ' id do item 
                    Dim iditem As String
                    ' Filters the lookup again in memory. A product not flagged as a session
                    ' leaves tamanho at 0, and nothing is consumed.
                    Dim x2vindo = var.Select(" idproduto= '" & idproduto & "' AND sessao = 'True'")

                    Dim tamanho As Integer = x2vindo.Length

                    If tamanho > 0 Then
                        ' Ordering by id_sessao picks the oldest pending, unscheduled session for this
                        ' client and product. The loop stops after the first match, so each booked
                        ' item uses up one session.
                        sqlstring = "select id_sessao,id_agenda from sessoes where sessao_realizada = 'False' and id_sessao_produto = '" & idproduto & "' and id_cliente = '" & cliente & "' and ordenada='False' and id_agenda_sessao is   NULL order by id_sessao limit 1"
                        var2 = banco.Consulta(sqlstring)
                        If var2.Rows.Count = 0 Then Exit For
                        iditem = var2.Rows(0).Item(0).ToString()

                        agendanovo = var2.Rows(0).Item(1).ToString()
                        ' The chosen session is tied to the new booking and marked ordered, so the
                        ' query above won't pick it again.
                        sqlstring = " update sessoes set id_agenda_sessao     = '" & idagenda & "'" & ",ordenada     = 'True'" &
                                    " where id_sessao   = '" & MySqlHelper.EscapeString(iditem) & "'"
                        banco.EXECUTAR_COMANDO(sqlstring)
                        ' The new booking's items are linked to the booking that originally sold
                        ' the session.
                        sqlstring = " update itens_pedidos set idagendasessao     = '" & MySqlHelper.EscapeString(agendanovo) & "'" &
                                    " where idagenda   = '" & idagenda & "'"

                        banco.EXECUTAR_COMANDO(sqlstring)

                        Exit For
                    End If
                Next
            End If
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The client search form is told it was opened from here, so the client it picks can be
        ' returned to this form.
        FrmConCli.Show()
        FrmConCli.origem = "marcacao"

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' The product search opens only while status is False. A missing client clears the product
        ' fields and opens the client search instead.
        If status = False Then
            If txtcliente.Text = "" Then
                ' A warranty return needs the OS searched first, which fills the client. Asking
                ' for a client directly would skip that.
                If retgarantia.Checked Then
                    MessageBox.Show("Pesquise antes a OS inserindo os números da OS no campo OS e clicando no botão Pesquisar")
                    txtnumos.Focus()
                    Exit Sub
                End If
                Me.txtdesc.Text = ""
                Me.lbldesc.Text = ""
                Me.lblsub.Text = ""
                Me.lblpreco.Text = ""
                Me.lblest.Text = ""
                Me.txtqtd.Text = 0
                txtcliente.Focus()
                MessageBox.Show("VOCÊ DEVE SELECIONAR PRIMEIRAMENTE O CLIENTE E A DATA")
                Me.Button1_Click(sender, e)
                Exit Sub
            Else

                Frmpro.Show()
                Frmpro.origem2 = "marcacao"
            End If
        End If
    End Sub

    Public Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' For the "IKE" operator only the professional is required. Every other operator also
        ' needs a client, checked first.
        If cboperadoras.Text = "IKE" Then
            If txtfuncionario.Text = "" Then
                Me.txtdesc.Text = ""
                Me.lbldesc.Text = ""
                Me.lblsub.Text = ""
                Me.lblpreco.Text = ""
                Me.lblest.Text = ""
                Me.txtqtd.Text = 0
                MessageBox.Show("VOCÊ DEVE SELECIONAR PRIMEIRAMENTE O PROFISSIONAL E O HORÁRIO")
                ' Button3_Click runs its own client check before opening the product form. On this
                ' path the client is already set or not required.
                Me.Button3_Click(sender, e)
                Exit Sub

            End If
            frmpesquisaproduto.tela = 1
            frmpesquisaproduto.Show()
        Else
            If txtcliente.Text = "" Then
                If retgarantia.Checked Then
                    MessageBox.Show("Pesquise antes a OS inserindo os números da OS no campo OS e clicando no botão Pesquisar")
                    txtnumos.Focus()
                    Exit Sub
                End If
                MessageBox.Show("VOCÊ DEVE SELECIONAR PRIMEIRAMENTE O CLIENTE E A DATA")
                Me.Button1_Click(sender, e)
                Exit Sub
            End If


            If txtfuncionario.Text = "" Then
                Me.txtdesc.Text = ""
                Me.lbldesc.Text = ""
                Me.lblsub.Text = ""
                Me.lblpreco.Text = ""
                Me.lblest.Text = ""
                Me.txtqtd.Text = 0
                MessageBox.Show("VOCÊ DEVE SELECIONAR PRIMEIRAMENTE O PROFISSIONAL E O HORÁRIO")
                Me.Button3_Click(sender, e)
                Exit Sub
            End If


            frmpesquisaproduto.tela = 1
            frmpesquisaproduto.Show()
        End If

    End Sub

    Private Sub tipo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tipo.TextChanged
        ' Any value other than F or M is replaced by M. Setting M fires this handler again, which
        ' then exits, so it doesn't loop.
        If tipo.Text = "F" Or tipo.Text = "M" Then
            Exit Sub
        Else
            tipo.Text = "M"
        End If
    End Sub

End Class
