Imports System.Data.Odbc
Imports System.Text.RegularExpressions
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Data.SqlClient

Partial Public Class marcacao
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Click handler for btnok whose branch depends on btnok.Text. "Pesquisar" lists matching order
    ''' numbers. "Gerar OS" either saves a new appointment and order or, when retgarantia is
    ''' checked, saves a warranty return against an existing order. The handler can call itself once
    ''' to switch from the first case to the second.
    ''' </summary>
    Public Sub btnok_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        ' Spaces are stripped before any lookup, e.g. "00 0042" becomes "000042". The barcode is
        ' copied into pesqbarra with its spaces removed, while barra.Text itself keeps them.
        txtnumos.Text = Replace(txtnumos.Text, " ", "")
        Dim pesqbarra = Replace(barra.Text, " ", "")

        ' When autoret is "ok" the open-window check is skipped. Otherwise, if the order form
        ' already has a window handle, it is restored to normal size and the handler returns
        ' without searching or saving anything.
        If autoret = "ok" Then
        Else

            If ordemservicoe.IsHandleCreated = True Then
                ordemservicoe.WindowState = FormWindowState.Normal
                MessageBox.Show("VOCÊ PRECISA FECHAR A TELA DE OS ANTES DE INSERIR UMA NOVA OS")
                Return

            End If
            If ordemservicoe.IsHandleCreated = False Then
            End If
        End If
        ' Reached only when autoret is "ok" or the order form has no window handle. The form is
        ' closed before the branches below fill its fields and show it again.
        ordemservicoe.Close()
        Dim sql
        Dim ct As Integer


        '---INICIO DA PESQUISA -----

        If Me.btnok.Text = "Pesquisar" Then

            ' Backslashes and single quotes are doubled so the typed number can sit inside the
            ' quoted LIKE literal, e.g. O'1 becomes O''1.
            Dim numospesquisa As String = Replace(Replace(txtnumos.Text, "\", "\\"), "'", "''")
            ' Matches numos anywhere in the text, then keeps only rows whose barra equals the
            ' smallest barra among those matches. If "42" matches orders with barra 5 and 3, only
            ' the barra 3 orders are listed. Grouping by idordemservico gives one row per order
            ' even when the appointment has several itens_pedidos rows. Column 23 of this list is
            ' numos.
            sql = "select ordemservico.idordemservico,ordemservico.idagenda,ordemservico.horachegada,ordemservico.horasaida,ordemservico.mg,ordemservico.pe,ordemservico.ce,ordemservico.vtr,ordemservico.dp,ordemservico.avarias,ordemservico.dex,ordemservico.pcuti,ordemservico.revele,ordemservico.revhid,ordemservico.lubfec,ordemservico.instom,ordemservico.limpca,ordemservico.limpgo,ordemservico.cac,ordemservico.trocvd,ordemservico.fixob,ordemservico.troclamp,ordemservico.remove,ordemservico.numos,ordemservico.recebido,ordemservico.data,ordemservico.usuario, agenda.produto, agenda.data1 as Data,profissional.nome as Profissional,agenda.nome as Cliente,itens_pedidos.subtotal as Valor,clientes.endereco,clientes.bairro,clientes.cidade,clientes.estado,clientes.id,agenda.idfuncionario,ordemservico.fotoinicial,ordemservico.fotofinal,ordemservico.barra  from ordemservico inner join agenda on ordemservico.idagenda=agenda.idagenda inner join clientes on agenda.idcliente=clientes.id inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join itens_pedidos on itens_pedidos.idagenda = agenda.idagenda where ordemservico.numos like '%" & numospesquisa & "%' and ordemservico.barra=(select min(barra) from ordemservico where numos like '%" & numospesquisa & "%')  group by ordemservico.idordemservico"
            ' table is a form-level field, and the warranty branch below also assigns it.
            table = banco.Consulta(sql)


            ' On a hit, the text box is swapped for the combo. The combo is filled with each found
            ' numos, so two orders sharing a number and barra show that number twice.
            If table.Rows.Count <> 0 Then

                txtnumos.Visible = False
                cbnumos.Visible = True

                cbnumos.Items.Clear()
                For i As Integer = 0 To (table.Rows.Count - 1)

                    cbnumos.Items.Add(table.Rows(i).Item(23).ToString)

                Next
                ' An index of -1 leaves nothing selected, so the user must pick an entry.
                cbnumos.SelectedIndex = -1
            End If


            ' With no match the handler returns without a message, and txtnumos stays visible.
            If table.Rows.Count = 0 Then

                Return

            End If

            '--- FIM DA PESQUISA


        ElseIf Me.btnok.Text = "Gerar OS" Then

            '----- GERAR OS

            If gravaempresa = True Then
                ' grava_empresa runs before any validation below, so it still runs when a later
                ' check stops the save.
                grava_empresa()
            End If
            ' Unchecked retgarantia means a new order; the Else branch further down handles a
            ' warranty return.
            If retgarantia.Checked = False Then

                ' When verdade is set, grid rows whose hidden product code (column 4) equals
                ' txtdesc.Text are counted, starting at 1 for the item being added.
                If verdade = True Then

                    'make sure there is sufficient number of sessions
                    Dim contarso As Integer = 1
                    For i = 0 To dgdgrade.Rows.Count - 1
                        If dgdgrade.Item(4, i).Value = txtdesc.Text Then
                            contarso = contarso + 1
                        End If
                        ' The check runs after each row. With numerosessoes 3, two matching rows
                        ' give 3 and the item is allowed, while a third matching row gives 4 and
                        ' the handler stops here.
                        If contarso > numerosessoes = True Then
                            MessageBox.Show("O NÚMERO DE SESSÕES RESTANTE DESTE CLIENTE É " & numerosessoes)
                            Return
                        End If
                    Next
                End If

                ' The "HH:MM" text is converted to a Date here, so a non-time text in hora or
                ' minuto raises a cast error before any validation message.
                Dim horamarcada As Date = hora.Text & ":" & minuto.Text
                Dim mytime As String = Format(horamarcada, "HH:mm")
                mytime = CDate(mytime)

                'cria ddt

                Dim ddt As New DataTable
                Dim contador As Integer = (dgdgrade.Rows.Count - 1)



                ' Val reads only the leading number of the label, e.g. "12un" gives 12.
                If (lblest.Text <> "") Then
                    estoque = Val(lblest.Text)
                End If

                ' The checks run in order and only the first failure shows its message. None of
                ' these branches returns, so control still reaches the Activate call at the end of
                ' this branch. With vemdopacote set, a missing client closes the form instead of
                ' warning.
                If txtcliente.Text = "" Then
                    If vemdopacote = True Then
                        Me.Close()
                    Else
                        MessageBox.Show("SELECIONE O CLIENTE")
                        lblcliente.Focus()
                    End If

                ElseIf txtfuncionario.Text = "" Then
                    MessageBox.Show("SELECIONE O PROFISSIONAL")
                    lbldesc.Focus()
                ElseIf txtdesc.Text = "" Then
                    MessageBox.Show("SELECIONE O PRODUTO")
                ElseIf txtqtd.Text = "" Or lblpreco.Text = "" Then
                    MessageBox.Show("DIGITE A QUANTIDADE")
                    txtqtd.Focus()
                ElseIf txtqtd.Text = 0 Then
                    MessageBox.Show("DIGITE UMA QUANTIDADE DIFERENTE DE ZERO")
                    txtqtd.Focus()
                Else
                    ' When precisa is set, company, operator, order number and barcode are all
                    ' required. "Selecione", "Preencha a Empresa" and "Insira o Número da OS"
                    ' count as not filled.
                    If precisa = True Then
                        If cbempresa.Text = "Selecione" Or cbempresa.Text = "Preencha a Empresa" Then
                            MessageBox.Show("Você deve selecionar Empresa e Operadora")
                            cbempresa.Focus()
                            Return
                        End If
                        If cboperadoras.Text = "Selecione" Then
                            MessageBox.Show("Você deve selecionar a Operadora")
                            cbempresa.Focus()
                            Return
                        End If
                        If txtnumos.Text = "Insira o Número da OS" Or txtnumos.Text.Trim = "" Then
                            MessageBox.Show("Você deve preencher o numero da OS (Ordem de Serviço)")
                            Return
                        End If

                        ' A missing barcode only makes picbarra visible and returns, with no
                        ' message box.
                        If pesqbarra = "" Or txtnumos.Text.Trim = "" Then
                            picbarra.Visible = True
                            Return
                        End If

                    Else
                    End If


                    ' checaos returns "no" when any saved order already has this numos, whatever
                    ' its barra.
                    Dim check As String = checaos(txtnumos.Text, pesqbarra)

                    If check = "no" Then
                        Dim resp As DialogResult = MessageBox.Show("JÁ EXISTE NO SISTEMA UMA OS COM NÚMERO E BARRA IGUAL. ACIONAR RETORNO EM GARANTIA OU COMPLEMENTO DE OS?", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        ' Yes sets vemdela, checks retgarantia and calls this handler again with
                        ' the same arguments. btnok.Text is still "Gerar OS", so the inner call
                        ' takes the warranty branch. Exit Sub then stops this outer call from
                        ' going on.
                        If resp = Windows.Forms.DialogResult.Yes Then

                            vemdela = True

                            retgarantia.Checked = True
                            btnok_Click_1(sender, e)
                            Exit Sub
                        Else

                            ' No resets the entry fields. It asks verifica_num_os for a fresh
                            ' number and zero-pads it, e.g. 43 becomes "0000000043", and barra is
                            ' set back to "0".
                            txtcliente.Text = ""
                            txtfuncionario.Text = ""
                            lblcliente.Text = ""
                            lblfuncionario.Text = ""
                            lbldesc.Text = ""
                            txtdesc.Text = ""
                            lblpreco.Text = ""
                            lblest.Text = ""
                            txtqtd.Text = "0"
                            lblsub.Text = "0"
                            cbempresa.Text = "Selecione"
                            Dim c As Integer = verifica_num_os()
                            Dim x = c.ToString()
                            txtnumos.Text = x.PadLeft(10, "0")
                            barra.Text = "0"
                            modelo.Text = ""
                            txtcomplemento.Text = ""
                            equipo.Text = ""
                            cboperadoras.Text = "Selecione"
                            cbfcm.Text = "Normal"
                            Return

                        End If


                    Else

                        ' CDec raises an error when codprod is empty or not numeric.
                        Dim codigo As Decimal
                        codigo = CDec(codprod.Text)
                        ' The string "02" is converted to a number, so this is true when codprod
                        ' holds 2, e.g. "2" or "02".
                        If Convert.ToDouble(codigo) = "02" Then
                            If lblfuncionario.Text = "Em Aberto" Then


                            Else


                            End If

                        End If
                        ' Price and subtotal are rewritten with two decimals in the current
                        ' culture, e.g. 12.5 becomes 12.50.
                        lblpreco.Text = Format(CSng(lblpreco.Text), "0.00")
                        lblsub.Text = Format(CSng(lblsub.Text), "0.00")

                        ' An empty product-entry id becomes 0. Any other text is converted to
                        ' Integer, and non-numeric text raises an error.
                        Dim idprod As Integer
                        If identradaproduto.Text = "" Then
                            idprod = 0
                        Else
                            idprod = identradaproduto.Text
                        End If
                        'GRID

                        Me.btnok.Enabled = False
                        ' Grid columns are date, time, professional id, professional name, product
                        ' code, product description, tipo, price, quantity, subtotal, appointment
                        ' id and product-entry id. The appointment id here is the value from
                        ' before this save and is replaced after gravar_agendamento.
                        dgdgrade.Rows.Add(dataescolha.Value.Date().ToShortDateString, hora.Text & ":" & minuto.Text, txtfuncionario.Text, lblfuncionario.Text, txtdesc.Text, lbldesc.Text, tipo.Text, lblpreco.Text, txtqtd.Text, lblsub.Text, numeroagendamento, idprod)

                        ' Columns 2, 4 and 11 hold ids and are hidden again after every add.
                        dgdgrade.Columns(2).Visible = False
                        dgdgrade.Columns(4).Visible = False
                        dgdgrade.Columns(11).Visible = False

                        ' The nearest-professional check runs only when Form1.alertaproximidade is
                        ' set and calendario shows today's date, compared as short date strings.
                        If Form1.alertaproximidade = True AndAlso DateTime.Now.ToShortDateString = calendario.Value.ToShortDateString Then

                            ' The address is joined as street, bairro, UF and city separated by
                            ' commas.
                            Dim idfuncio As Integer = checar_proximidade(lbendereco.Text & "," & lbbairro.Text & "," & lbuf.Text & "," & lbcidade.Text)
                            ' The message shown treats 1000000000 as the case where no
                            ' professional is logged in.
                            If idfuncio = 1000000000 Then
                                MessageBox.Show("O sistema está configurado para mostrar o profissional mais perto, mas nenhum funcionário está logado no sistema")
                            Else
                                ' The text id is compared with the returned number. Because the
                                ' grid row was already added, a switch here shows in the grid only
                                ' when that row is rebuilt after the save.
                                If txtfuncionario.Text <> idfuncio Then
                                    Dim respost As DialogResult = MessageBox.Show("O profissional mais perto do local de atendimento é o profissinal: " & nomeprofiproximidade & ". Deseja alterar o profissional", "Atenção", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                                    If respost = Windows.Forms.DialogResult.Yes Then
                                        txtfuncionario.Text = idfuncio
                                        lblfuncionario.Text = nomeprofiproximidade
                                    Else
                                    End If
                                End If
                            End If

                        End If

                        'GRAVA
                        gravar_agendamento()

                        ' The running total adds this subtotal, e.g. "10.00" plus "25.50" gives
                        ' "35.50".
                        lblgeral.Text = Format(CSng(lblgeral.Text) + CSng(lblsub.Text), "0.00")

                        ' The newest appointment id is read right after gravar_agendamento.
                        ' gravar_horaagenda, the log lookup and the order save all use it, so this
                        ' read must come first.
                        numeroagendamento = mostrar_ultimo_agendamento()
                        ' Its hours, as long as the service lasts, as the reserve writes them.
                        horafinal = durapro.Text
                        gravar_horaagenda(numeroagendamento)
                        numerolog = mostrar_ultimo_idlog()
                        m.M_id = numeroagendamento
                        m.M_idlog = numerolog
                        m.alterar()

                        ' For "importado" appointments the order form is neither filled nor shown,
                        ' and the entry fields are not cleared. The Else branch only stores the id
                        ' in the grid and saves the order.
                        If origem <> "importado" Then

                            ' The order form is filled before gravar_ordemservico and shown after
                            ' it. The save reads ordemservicoe.origem to decide whether
                            ' horachegada is written, and this branch assigns origem only after
                            ' the save.
                            ordemservicoe.idagenda.Text = numeroagendamento
                            ordemservicoe.txtidcliente.Text = txtcliente.Text
                            ordemservicoe.txtproduto.Text = cbempresa.Text
                            ordemservicoe.txtcli.Text = lblcliente.Text.Trim
                            ordemservicoe.dataos.Value = dataescolha.Value

                            txtnumos.Text = LTrim(txtnumos.Text)
                            txtnumos.Text = RTrim(txtnumos.Text)
                            txtnumos.Text = Replace(txtnumos.Text, " ", "")
                            ' The last argument is empty, so the INSERT has no dp column.
                            gravar_ordemservico(numeroagendamento, txtnumos.Text, pesqbarra, cboperadoras.Text, dataescolha.Value, "")
                            ' The id of the order just inserted is read right after the insert and
                            ' passed to the order form.
                            numeroidordemservico = mostrar_ultimo_os()
                            ordemservicoe.idordemservico.Text = numeroidordemservico
                            ordemservicoe.txtnumos.Text = txtnumos.Text
                            ordemservicoe.txtnumosclone.Text = txtnumos.Text
                            ordemservicoe.txtnomepro.Text = lblfuncionario.Text
                            ordemservicoe.txtidfuncionario.Text = txtfuncionario.Text
                            ordemservicoe.bckfunc.Text = txtfuncionario.Text
                            ordemservicoe.txtendereco.Text = lbendereco.Text
                            ordemservicoe.txtenderecoclone.Text = lbendereco.Text
                            ordemservicoe.txtcidade.Text = lbcidade.Text
                            ordemservicoe.txtcidadeclone.Text = lbcidade.Text
                            ordemservicoe.txtbairro.Text = lbbairro.Text
                            ordemservicoe.txtbairroclone.Text = lbbairro.Text
                            ordemservicoe.txtuf.Text = lbuf.Text
                            ordemservicoe.txtufclone.Text = lbuf.Text
                            ' Single quotes are removed from the dp description, e.g. "a'b"
                            ' becomes "ab".
                            ordemservicoe.txtdp.Text = Replace(lbdescricaodp.Text, "'", "")
                            ordemservicoe.txtoperadora.Text = cboperadoras.Text
                            ' lbcontato is trimmed in place before its text is copied.
                            lbcontato.Text = lbcontato.Text.Trim
                            ordemservicoe.txtnomeusuario.Text = lbcontato.Text
                            ordemservicoe.txthorasaida.Text = hora.Text & ":" & minuto.Text
                            ordemservicoe.txthorasaidaclone.Text = hora.Text & ":" & minuto.Text

                            'teste barra

                            pesqbarra = LTrim(pesqbarra)
                            pesqbarra = RTrim(pesqbarra)
                            pesqbarra = Replace(pesqbarra, " ", "")

                            ordemservicoe.barra.Text = pesqbarra
                            ordemservicoe.barraclone.Text = pesqbarra
                            ' The arrival time on the order form comes from horaini.
                            ordemservicoe.txthorachegada.Text = horaini.Text
                            ordemservicoe.todo.Text = todo.Text
                            ordemservicoe.txtequipamento.Text = equipo.Text
                            ordemservicoe.txtmarcamodelo.Text = modelo.Text
                            ordemservicoe.txtcomple.Text = txtcomplemento.Text
                            ordemservicoe.txtcompleclone.Text = txtcomplemento.Text
                            ordemservicoe.txtsenha.Text = senha.Text
                            ordemservicoe.txtavaria.Text = referencia.Text

                            ' Without precisa, the generate, Button5 and finish buttons are
                            ' disabled after a save. With precisa, Button5 and finish are enabled
                            ' again.
                            If precisa = False Then
                                btnok.Enabled = False
                                Button5.Enabled = False
                                btnfinaliza.Enabled = False
                            Else
                                Button5.Enabled = True
                                btnfinaliza.Enabled = True
                            End If

                            ' For product code 2 the order form opens in "marcacao" mode with
                            ' Button1 hidden and btnrecebido disabled. Any other code calls
                            ' baixarestoque instead.
                            If Convert.ToDouble(codigo) = "02" Then
                                ordemservicoe.origem = "marcacao"
                                ordemservicoe.Show()
                                ordemservicoe.StartPosition = FormStartPosition.CenterScreen
                                ordemservicoe.BringToFront()
                                ordemservicoe.Button1.Visible = False
                                ordemservicoe.btnrecebido.Enabled = False
                            Else
                                baixarestoque()

                            End If

                            Dim novonum As Integer = numeroagendamento

                            ' The last grid row is rebuilt so that it carries the new appointment
                            ' id and any professional chosen by the proximity prompt.
                            dgdgrade.Rows.RemoveAt(dgdgrade.Rows.Count - 1)
                            dgdgrade.Rows.Add(dataescolha.Value.Date().ToShortDateString, hora.Text & ":" & minuto.Text, txtfuncionario.Text, lblfuncionario.Text, txtdesc.Text, lbldesc.Text, tipo.Text, lblpreco.Text, txtqtd.Text, lblsub.Text, numeroagendamento, idprod)

                            ' apagar clears the product fields. The lines after it also clear
                            ' address, contact and equipment fields and load a fresh zero-padded
                            ' order number for the next entry.
                            apagar()

                            lbdescricaodp.Text = ""
                            lbcontato.Text = ""
                            durapro.Text = ""
                            codprod.Text = ""
                            lbendereco.Text = ""
                            senha.Text = ""
                            referencia.Text = ""
                            lbcidade.Text = ""
                            lbbairro.Text = ""
                            lbuf.Text = ""
                            horaini.Text = ""
                            Dim c As Integer = verifica_num_os()
                            Dim x = c.ToString()
                            txtnumos.Text = x.PadLeft(10, "0")
                            barra.Text = "0"
                            modelo.Text = ""
                            txtcomplemento.Text = ""
                            equipo.Text = ""
                            cbempresa.Text = "Selecione"
                            cboperadoras.Text = "Selecione"
                            cbfcm.Text = "Normal"
                        Else
                            ' Only the appointment id cell of the last row is updated before the
                            ' order is saved.
                            dgdgrade.Rows(dgdgrade.Rows.Count - 1).Cells(10).Value = numeroagendamento
                            gravar_ordemservico(numeroagendamento, txtnumos.Text, pesqbarra, cboperadoras.Text, dataescolha.Value, "")
                            numeroidordemservico = mostrar_ultimo_os()
                        End If

                    End If

                End If
                ' Also reached after a validation message above, because those branches do not
                ' return.
                ordemservicoe.Activate()

                ' --- Garantia


            Else 'retgarantia = true

                ' Same escaping as the search, but the warranty lookup needs an exact numos match.
                ' Column 41 adds agenda.operadora.
                Dim numospesquisa As String = Replace(Replace(txtnumos.Text, "\", "\\"), "'", "''")
                sql = "select ordemservico.idordemservico,ordemservico.idagenda,ordemservico.horachegada,ordemservico.horasaida,ordemservico.mg,ordemservico.pe,ordemservico.ce,ordemservico.vtr,ordemservico.dp,ordemservico.avarias,ordemservico.dex,ordemservico.pcuti,ordemservico.revele,ordemservico.revhid,ordemservico.lubfec,ordemservico.instom,ordemservico.limpca,ordemservico.limpgo,ordemservico.cac,ordemservico.trocvd,ordemservico.fixob,ordemservico.troclamp,ordemservico.remove,ordemservico.numos,ordemservico.recebido,ordemservico.data,ordemservico.usuario, agenda.produto, agenda.data1 as Data,profissional.nome as Profissional,agenda.nome as Cliente,itens_pedidos.subtotal as Valor,clientes.endereco,clientes.bairro,clientes.cidade,clientes.estado,clientes.id,agenda.idfuncionario,ordemservico.fotoinicial,ordemservico.fotofinal,ordemservico.barra,agenda.operadora   from ordemservico inner join agenda on ordemservico.idagenda=agenda.idagenda inner join clientes on agenda.idcliente=clientes.id inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join itens_pedidos on itens_pedidos.idagenda = agenda.idagenda where ordemservico.numos ='" & numospesquisa & "' and ordemservico.barra=(select min(barra) from ordemservico where numos='" & numospesquisa & "')  group by ordemservico.idordemservico"
                table = banco.Consulta(sql)

                ' cbnumos is refilled here, but its visibility is left as it was.
                If table.Rows.Count <> 0 Then

                    cbnumos.Items.Clear()
                    For i As Integer = 0 To (table.Rows.Count - 1)

                        cbnumos.Items.Add(table.Rows(i).Item(23).ToString)

                    Next

                End If


                ' An unknown order number stops the handler with a message.
                If table.Rows.Count = 0 Then

                    MessageBox.Show("OS NÃO ENCONTRADA")
                    Return

                End If

                ' Only the first row is used. Column 36 is the client id, 30 the client name, 27
                ' the product shown as company, 32 to 35 street, bairro, city and state, 1 the
                ' original appointment id and 41 the operator.
                txtcliente.Text = (table.Rows(0).Item(36))
                lblcliente.Text = (table.Rows(0).Item(30))
                cbempresa.Text = (table.Rows(0).Item(27))
                lbendereco.Text = (table.Rows(0).Item(32))
                lbcidade.Text = (table.Rows(0).Item(34))
                lbuf.Text = (table.Rows(0).Item(35))
                lbbairro.Text = (table.Rows(0).Item(33))
                idagendaret.Text = (table.Rows(0).Item(1))
                cboperadoras.Text = (table.Rows(0).Item(41))

                Dim idprod As Integer
                If identradaproduto.Text = "" Then
                    idprod = 0
                Else
                    idprod = identradaproduto.Text
                End If
                'GRID

                If txtdesc.Text = "" Then

                    frmpesquisaproduto.tela = 1
                    frmpesquisaproduto.Show()
                    frmpesquisaproduto.origem = "retgarantia"
                    frmpesquisaproduto.Activate()
                    Return


                ElseIf pesqbarra = "" Or pesqbarra = "0" Then


                    barra.Text = ""
                    picbarra.Visible = True


                    Return

                End If

                ' checaos2 blocks only an exact numos and barra pair. If order 0000000042 with
                ' barra 7 exists, barra 8 passes and barra 7 is refused.
                Dim checando As String = checaos2(txtnumos.Text, pesqbarra)


                If checando = "no" Then

                    MessageBox.Show("JÁ EXISTE NO SISTEMA UMA OS COM NÚMERO DE BARRA IGUAL. ALTERE O NÚMERO DA BARRA", "AVISO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    barra.Text = ""
                    picbarra.Visible = True

                    Return

                End If

                ' Same nearest-professional prompt as in the new-order branch, under the same
                ' conditions.
                If Form1.alertaproximidade = True AndAlso DateTime.Now.ToShortDateString = calendario.Value.ToShortDateString Then

                    Dim idfuncio As Integer = checar_proximidade(lbendereco.Text & "," & lbbairro.Text & "," & lbuf.Text & "," & lbcidade.Text)
                    If idfuncio = 1000000000 Then
                        MessageBox.Show("O sistema está configurado para mostrar o profissional mais perto, mas nenhum funcionário está logado no sistema")
                    Else
                        If txtfuncionario.Text <> idfuncio Then
                            Dim respost As DialogResult = MessageBox.Show("O profissional mais perto do local de atendimento é o profissional: " & nomeprofiproximidade & ". Deseja alterar o profissional", "Atenção", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                            If respost = Windows.Forms.DialogResult.Yes Then
                                txtfuncionario.Text = idfuncio
                                lblfuncionario.Text = nomeprofiproximidade
                            Else
                            End If
                        End If
                    End If

                End If


                ' The row is added with the previous appointment id, and its cell 10 is corrected
                ' once the new id is known.
                dgdgrade.Rows.Add(dataescolha.Value.Date().ToShortDateString, hora.Text & ":" & minuto.Text, txtfuncionario.Text, lblfuncionario.Text, txtdesc.Text, lbldesc.Text, tipo.Text, lblpreco.Text, txtqtd.Text, lblsub.Text, numeroagendamento, idprod)

                dgdgrade.Columns(2).Visible = False
                dgdgrade.Columns(4).Visible = False
                dgdgrade.Columns(11).Visible = False

                'GRAVA

                gravar_agendamento()

                lblgeral.Text = Format(CSng(lblgeral.Text) + CSng(lblsub.Text), "0.00")

                numeroagendamento = mostrar_ultimo_agendamento()
                ' Its hours, as long as the service lasts, as the reserve writes them.
                horafinal = durapro.Text
                gravar_horaagenda(numeroagendamento)
                numerolog = mostrar_ultimo_idlog()
                m.M_id = numeroagendamento
                m.M_idlog = numerolog
                m.alterar()
                ' The last grid row now gets the id of the appointment just saved.
                dgdgrade.Rows(dgdgrade.Rows.Count - 1).Cells(10).Value = numeroagendamento

                ordemservicoe.txtnomepro.Text = lblfuncionario.Text
                ordemservicoe.txtidfuncionario.Text = txtfuncionario.Text
                ordemservicoe.bckfunc.Text = txtfuncionario.Text
                ordemservicoe.dataos.Value = dataescolha.Value


                ordemservicoe.txthorasaida.Text = hora.Text & ":" & minuto.Text
                ordemservicoe.txthorasaidaclone.Text = hora.Text & ":" & minuto.Text
                ordemservicoe.barra.Text = LTrim(pesqbarra)
                ordemservicoe.barra.Text = RTrim(pesqbarra)
                ordemservicoe.barraclone.Text = pesqbarra
                ' The new order row is linked to the new appointment. The order form, however,
                ' gets the original appointment in idagenda and the new one in idretgarantia.
                gravar_ordemservico(numeroagendamento, txtnumos.Text, pesqbarra, cboperadoras.Text, dataescolha.Value, "")
                numeroidordemservico = mostrar_ultimo_os()
                ordemservicoe.idordemservico.Text = numeroidordemservico
                ordemservicoe.idretgarantia.Text = numeroagendamento
                ordemservicoe.idagenda.Text = idagendaret.Text
                ordemservicoe.txtnumos.Text = txtnumos.Text
                ordemservicoe.txtnumosclone.Text = txtnumos.Text
                ordemservicoe.txtequipamento.Text = equipo.Text
                ordemservicoe.txtcomple.Text = txtcomplemento.Text
                ordemservicoe.txtsenha.Text = senha.Text
                ordemservicoe.txtavaria.Text = referencia.Text
                ' os takes column 40, the barra of the original order, which is the smallest barra
                ' for that number.
                ordemservicoe.os = (table.Rows(0).Item(40))
                ordemservicoe.origem = "retgarantia"
                ordemservicoe.Show()
                ordemservicoe.StartPosition = FormStartPosition.CenterScreen
                ordemservicoe.BringToFront()
                ' carregaos runs after os and origem are set and the form is shown.
                ordemservicoe.carregaos()
                ordemservicoe.Button1.Visible = False
                ordemservicoe.btnrecebido.Enabled = False
                ordemservicoe.Activate()

                ' btnok stays disabled after a warranty return, and no branch here enables it
                ' again.
                btnok.Enabled = False

                lbdescricaodp.Text = ""
                lbcontato.Text = ""
                durapro.Text = ""
                codprod.Text = ""
                lbendereco.Text = ""
                senha.Text = ""
                referencia.Text = ""
                lbcidade.Text = ""
                lbbairro.Text = ""
                lbuf.Text = ""
                horaini.Text = ""
                ' A fresh zero-padded number from verifica_num_os is loaded, ready for the next
                ' order.
                Dim c As Integer = verifica_num_os()
                Dim x = c.ToString()
                txtnumos.Text = x.PadLeft(10, "0")
                barra.Text = "0"
                modelo.Text = ""
                txtcomplemento.Text = ""
                equipo.Text = ""
                cbempresa.Text = "Selecione"
                cboperadoras.Text = "Selecione"
                cbfcm.Text = "Normal"

            End If
        End If


    End Sub
End Class
