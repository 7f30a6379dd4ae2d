' Saves the work-order form by copying its controls into the shared `ordem` object and calling its
' update methods along one of two paths chosen by `origem`. The warranty-return path needs a
' barcode, records the checklist, times and technician, then calls alteraros and may hand off to
' `marcacao` for pricing or finalizing. Every other origin checks address and city, rewrites the
' client address when needed, updates agenda times and technician, and renumbers the OS and
' barcode in three tables after a duplicate check. It then resets `marcacao` with the next padded
' OS number. Helper functions escape SQL literals, detect duplicate OS numbers and add a missing
' company, and the cancel button decides by origin whether closing needs confirmation.
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports salao.BDMouse
Imports Zen.Barcode

Partial Public Class ordemservicoe
    Inherits System.Windows.Forms.Form

    Public Sub btngrava_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngrava.Click

        ' Only "retgarantia" takes the warranty branch; every other value of `origem`, including
        ' empty, takes the general branch below.
        If origem = "retgarantia" Then
            'grava dados de retorno de garantia
            If barra.Text = "" Then
                ' An empty barcode stops the save here, before any property of `ordem` is written
                ' or any database call is made.
                MessageBox.Show(" Preencha o número da barra")
                barra.Focus()
                Return
            Else
                ' Coordinates and distance are looked up only when `Form1.mapa_liberacao` is on;
                ' the address is joined with " , ", so "Rua A", "Centro", "Cidade", "SP" becomes
                ' "Rua A , Centro , Cidade , SP".
                If Form1.mapa_liberacao Then
                    buscarcoordenadas()
                    checar_kilometragem(txtendereco.Text & " , " & txtbairro.Text & " , " & txtcidade.Text & " , " & txtuf.Text)
                End If
                ' The warranty branch keys the agenda with `idretgarantia`, not `idagenda`, and
                ' sets it again before the technician and OS updates so each call sees the same
                ' id.
                ordem.M_idagenda = idretgarantia.Text
                ' Each checklist checkbox is copied one to one into a Boolean property of `ordem`;
                ' unchecked boxes write False, so cleared items are saved as well.
                If cbmg.Checked = True Then
                    ordem.M_mg = True
                Else
                    ordem.M_mg = False
                End If
                If cbpe.Checked = True Then
                    ordem.M_pe = True
                Else
                    ordem.M_pe = False
                End If

                If cbce.Checked = True Then
                    ordem.M_ce = True
                Else
                    ordem.M_ce = False
                End If

                If cbvtr.Checked = True Then
                    ordem.M_vtr = True
                Else
                    ordem.M_vtr = False
                End If
                ordem.M_dp = txtdp.Text.Trim
                ordem.M_avarias = txtavaria.Text.Trim
                ' Single quotes are stripped from these two free-text fields only; `txtdex` is
                ' also trimmed, `txtpec` is not.
                ordem.M_dex = txtdex.Text.Trim.Replace("'", "")
                ordem.M_pcuti = txtpec.Text.Replace("'", "")
                If cbrevele.Checked = True Then
                    ordem.M_revele = True
                Else
                    ordem.M_revele = False
                End If
                If cbolho.Checked = True Then
                    ordem.M_instom = True
                Else
                    ordem.M_instom = False
                End If

                If cbcac.Checked = True Then
                    ordem.M_cac = True
                Else
                    ordem.M_cac = False
                End If

                If cbtroclamp.Checked = True Then
                    ordem.M_troclamp = True
                Else
                    ordem.M_troclamp = False
                End If

                If cbrevhid.Checked = True Then
                    ordem.M_revhid = True
                Else
                    ordem.M_revhid = False
                End If

                If cblimca.Checked = True Then
                    ordem.M_limpca = True
                Else
                    ordem.M_limpca = False
                End If

                If cbtrvd.Checked = True Then
                    ordem.M_trocvd = True
                Else
                    ordem.M_trocvd = False
                End If

                If cblubfec.Checked = True Then
                    ordem.M_lubfec = True
                Else
                    ordem.M_lubfec = False
                End If

                If cblimpgo.Checked = True Then
                    ordem.M_limpgo = True
                Else
                    ordem.M_limpgo = False
                End If

                If cbfix.Checked = True Then
                    ordem.M_fixob = True
                Else
                    ordem.M_fixob = False
                End If

                If cbmoveis.Checked = True Then
                    ordem.M_remove = True
                Else
                    ordem.M_remove = False
                End If

                ' grava os dados padrão

                '  alteração de entrada agenda e relatorio 
                ' ALTERAÇÃO DE HORA CHEGADA SOMENTE SE MUDAR
                If txthorachegada.Text.Trim <> txthorachegadaclone.Text Then
                    ' The agenda start time is changed only when arrival differs from the copy
                    ' held in the clone box; otherwise a "::00" placeholder is set, but the box
                    ' text replaces it before alteraros runs.
                    ordem.M_horaini = txthorachegada.Text
                    ordem.alterahoraentradaagenda()
                    ordem.M_horachegada = txthorachegada.Text
                Else
                    ordem.M_horachegada = "::00"
                End If

                ordem.M_horasaida = txthorasaida.Text
                ordem.M_idagenda = idretgarantia.Text
                ordem.M_data = dataos.Value
                ordem.M_numos = Replace(txtnumos.Text.Trim, " ", "")
                ordem.M_usuario = txtnomeusuario.Text.Trim

                ' grava troca de funcionário para atendimento
                If txtidfuncionario.Text <> bckfunc.Text Then
                    ' The technician is reassigned only when the selected id differs from the
                    ' backup in `bckfunc`, so an unchanged choice makes no extra update.
                    ordem.M_idagenda = idretgarantia.Text
                    ordem.M_idpro = txtidfuncionario.Text
                    ordem.alterarprofissional()
                End If

                ' Spaces are removed from anywhere in the barcode, not only the ends, so " 12 34 "
                ' is stored as "1234".
                Dim codbarra As Object
                codbarra = barra.Text.Trim
                codbarra = Replace(codbarra, " ", "")
                ordem.M_barra = codbarra
                ordem.M_senha = txtsenha.Text.Trim
                ordem.M_outros = txtoutros.Text.Trim
                ordem.M_produto = txtproduto.Text.Trim
                ordem.M_operadora = txtoperadora.Text.Trim
                ordem.M_equipamento = txtequipamento.Text
                ordem.M_marcamodelo = txtmarcamodelo.Text
                ordem.M_complemento = txtcomple.Text
                ordem.M_ordemservico = idordemservico.Text

                ordem.M_km = kilometragem.Text
                ordem.M_horachegada = txthorachegada.Text
                ordem.M_laudo = txtlaudo.Text.Trim
                ordem.M_orcamento = txtorcamento.Text.Trim
                ' alteraros runs once, after every property above is set, so it sees the complete
                ' warranty record.
                ordem.alteraros()

                ' Pricing flags go to `marcacao` before any finalize call, so `btnfinaliza_Click`
                ' already sees `precifica` and the OS date.
                If ckprecificar.Checked = True Then
                    marcacao.precifica = True
                    marcacao.dataexterna = dataos.Value
                End If
                If finaliza = True Then
                    marcacao.btnfinaliza_Click(sender, e)
                End If

                ' The form closes first and `marcacao` is re-enabled afterwards; this branch
                ' always closes once the barcode is filled.
                Me.Close()
                marcacao.btnok.Enabled = True
            End If
        Else
            ' Only address and city are required here; neighborhood, state and complement may be
            ' blank.
            If txtendereco.Text.Trim = "" Then
                MessageBox.Show("Você deve preencher o Endereço do atendimento")
                Return
            End If
            If txtcidade.Text.Trim = "" Then
                MessageBox.Show("Você deve preencher a Cidade do atendimento")
                Return
            End If
            ' checa se o endereço foi alterado
            If (origem <> "agenda" And origem <> "consultaos") Then
                ' Coming from any origin other than agenda or consultaos, the client address is
                ' always rewritten; from those two it is rewritten only when one of the five
                ' address fields differs from its clone copy.
                atulizaendereco = True
            Else
                If txtcidadeclone.Text <> txtcidade.Text Then
                    atulizaendereco = True
                End If
                If txtcompleclone.Text <> txtcomple.Text Then
                    atulizaendereco = True
                End If
                If txtenderecoclone.Text <> txtendereco.Text Then
                    atulizaendereco = True
                End If
                If txtufclone.Text <> txtuf.Text Then
                    atulizaendereco = True
                End If
                If txtbairroclone.Text <> txtbairro.Text Then
                    atulizaendereco = True
                End If
            End If


            ' fim de checagem do endereço
            ordem.M_barra = "0"
            ' These address properties feed `ordem.alterar`; `M_barra` was set to "0" just above
            ' and is replaced by the real barcode further down before alteraros.
            ordem.M_endereco = txtendereco.Text.Trim
            ordem.M_bairro = txtbairro.Text.Trim
            ordem.M_cidade = txtcidade.Text.Trim
            ordem.M_uf = txtuf.Text.Trim
            ordem.M_idcliente = txtidcliente.Text
            ordem.M_complemento = txtcomple.Text
            If atulizaendereco = True Then
                ' After the client row is updated, `Form1.carregavarcliente` reloads the client
                ' data held by the main form.
                ordem.alterar()
                Form1.carregavarcliente()

            End If

            ' Coordinates are recomputed for new bookings from marcacao or whenever the address
            ' was rewritten, and still only when mapping is enabled.
            If origem = "marcacao" Or atulizaendereco = True Then
                If Form1.mapa_liberacao Then
                    buscarcoordenadas()
                    checar_kilometragem(txtendereco.Text & " , " & txtbairro.Text & " , " & txtcidade.Text & " , " & txtuf.Text)
                End If
            End If


            ' grava os dados de agenda 
            ordem.M_idagenda = idagenda.Text
            'grava os dados de produto e equipamento

            If cbmg.Checked = True Then
                ordem.M_mg = True
            Else
                ordem.M_mg = False
            End If
            If cbpe.Checked = True Then
                ordem.M_pe = True
            Else
                ordem.M_pe = False
            End If

            If cbce.Checked = True Then
                ordem.M_ce = True
            Else
                ordem.M_ce = False
            End If

            If cbvtr.Checked = True Then
                ordem.M_vtr = True
            Else
                ordem.M_vtr = False
            End If

            ' Unlike the warranty branch, defect and damage texts are saved untrimmed.
            ordem.M_dp = txtdp.Text
            ordem.M_avarias = txtavaria.Text
            ordem.M_dex = txtdex.Text.Replace("'", "")
            ordem.M_pcuti = txtpec.Text.Replace("'", "")

            If cbrevele.Checked = True Then
                ordem.M_revele = True
            Else
                ordem.M_revele = False
            End If

            If cbolho.Checked = True Then
                ordem.M_instom = True
            Else
                ordem.M_instom = False
            End If

            If cbcac.Checked = True Then
                ordem.M_cac = True
            Else
                ordem.M_cac = False
            End If

            If cbtroclamp.Checked = True Then
                ordem.M_troclamp = True
            Else
                ordem.M_troclamp = False
            End If

            If cbrevhid.Checked = True Then
                ordem.M_revhid = True
            Else
                ordem.M_revhid = False
            End If

            If cblimca.Checked = True Then
                ordem.M_limpca = True
            Else
                ordem.M_limpca = False
            End If

            If cbtrvd.Checked = True Then
                ordem.M_trocvd = True
            Else
                ordem.M_trocvd = False
            End If

            If cblubfec.Checked = True Then
                ordem.M_lubfec = True
            Else
                ordem.M_lubfec = False
            End If

            If cblimpgo.Checked = True Then
                ordem.M_limpgo = True
            Else
                ordem.M_limpgo = False
            End If

            If cbfix.Checked = True Then
                ordem.M_fixob = True
            Else
                ordem.M_fixob = False
            End If

            If cbmoveis.Checked = True Then
                ordem.M_remove = True
            Else
                ordem.M_remove = False
            End If

            ' relatorio hora chegada 
            If txthorachegada.Text <> txthorachegadaclone.Text Then
                ' A changed arrival time updates the agenda start; an unchanged one still fills
                ' both properties but makes no agenda call.
                ordem.M_horaini = txthorachegada.Text
                ordem.alterahoraentradaagenda()
                ordem.M_horachegada = txthorachegada.Text
            Else
                ordem.M_horaini = txthorachegada.Text
                ordem.M_horachegada = txthorachegada.Text
            End If
            ' From "marcacao_outros" the agenda start is pushed even when arrival did not change;
            ' if it did change, this makes a second identical update.
            If origem = "marcacao_outros" Then
                ordem.alterahoraentradaagenda()
            End If
            ' relatorio hora saida
            If txthorasaida.Text.Trim <> txthorasaidaclone.Text Then
                ' Exit time reaches the agenda through alterahorasaida only when the trimmed box
                ' differs from its clone; otherwise it is only carried into alteraros.
                ordem.M_horasaida = txthorasaida.Text
                ordem.M_idagenda = idagenda.Text
                ordem.alterahorasaida()
            Else
                ordem.M_horasaida = txthorasaida.Text

            End If
            ordem.M_data = dataos.Value
            ordem.M_numos = Replace(txtnumos.Text.Trim, " ", "")
            ordem.M_usuario = txtnomeusuario.Text

            ordem.M_senha = txtsenha.Text.Trim
            ordem.M_outros = txtoutros.Text.Trim

            ' grava troca de funcionário para atendimento
            If txtidfuncionario.Text.Trim <> bckfunc.Text.Trim Then
                ' Both ids are trimmed here, matching the trimmed comparison that decides whether
                ' the technician changed.
                ordem.M_idagenda = idagenda.Text.Trim
                ordem.M_idpro = txtidfuncionario.Text.Trim
                ordem.alterarprofissional()
            End If

            Dim codbarra As Object
            codbarra = barra.Text.Trim
            codbarra = Replace(codbarra, " ", "")
            ' The space-free barcode replaces the "0" set earlier in this branch.
            ordem.M_barra = codbarra
            ordem.M_produto = txtproduto.Text.Trim
            ordem.M_equipamento = txtequipamento.Text
            ordem.M_marcamodelo = txtmarcamodelo.Text
            ordem.M_ordemservico = idordemservico.Text
            ordem.M_operadora = txtoperadora.Text.Trim

            ordem.M_laudo = txtlaudo.Text.Trim
            ordem.M_orcamento = txtorcamento.Text.Trim
            ' edição dos dados de os/ barra
            If txtnumos.Text <> txtnumosclone.Text Or barra.Text <> barraclone.Text Then
                Dim resultado
                ' The duplicate check runs only when the OS number or barcode was edited;
                ' `checaos` ignores the current agenda, so re-saving the same number is not a
                ' conflict.
                resultado = checaos(txtnumos.Text, barra.Text)
                If resultado = "no" Then
                    If MessageBox.Show("JÁ EXISTE NO SISTEMA UMA OS COM NÚMERO IGUAL. DESEJA ABRIR UM RETORNO DE OS?", "ATENÇÃO", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        ' Whether the user opens a return or declines, the save stops: Yes ticks
                        ' the return checkbox, No restores the number and barcode from their clone
                        ' copies, and nothing is written.
                        ckabreretorno.Checked = True
                        Return
                    Else
                        barra.Text = barraclone.Text
                        txtnumos.Text = txtnumosclone.Text
                        Return
                    End If
                End If
                ' efetuar alteração de numear os em outra tabela
                sqlstring = "update agenda set os='" & escapatextosql(txtnumos.Text.Trim) & "' where idagenda='" & escapatextosql(idagenda.Text) & "'"
                executarcomando(sqlstring)
                sqlstring = "update ordemservico set numos='" & escapatextosql(txtnumos.Text.Trim) & "', barra='" & escapatextosql(barra.Text.Trim) & "' where idagenda='" & escapatextosql(idagenda.Text) & "'"
                executarcomando(sqlstring)
                sqlstring = "update historico set numos='" & escapatextosql(txtnumos.Text.Trim) & "', barra='" & escapatextosql(barra.Text.Trim) & "' where idagenda='" & escapatextosql(idagenda.Text) & "'"
                executarcomando(sqlstring)

            End If


            ' With no order-service id, alteraros runs with the properties already set; any
            ' exception from clearing the `marcacao` labels is ignored so the save still finishes.
            If idordemservico.Text = "" Then
                ordem.alteraros()
                Try
                    marcacao.lbendereco.Text = ""
                    marcacao.lbcidade.Text = ""
                    marcacao.lbbairro.Text = ""
                    marcacao.lbuf.Text = ""
                    marcacao.lbdescricaodp.Text = ""
                    marcacao.lbcontato.Text = ""
                    marcacao.btnok.Enabled = True
                Catch

                End Try
            Else
                ' With an existing id, password, complement and distance are set again right
                ' before alteraros, then the consultaos list is reloaded unless the form came from
                ' the agenda.
                ordem.M_ordemservico = idordemservico.Text.Trim
                ordem.M_senha = txtsenha.Text.Trim
                ordem.M_complemento = txtcomple.Text
                ordem.M_km = kilometragem.Text
                ordem.alteraros()
                Try
                    marcacao.lbendereco.Text = ""
                    marcacao.lbcidade.Text = ""
                    marcacao.lbbairro.Text = ""
                    marcacao.lbuf.Text = ""
                    marcacao.lbdescricaodp.Text = ""
                    marcacao.lbcontato.Text = ""
                Catch

                End Try
                If origem <> "agenda" Then
                    consultaos.consultaos_Load(sender, e)
                End If
            End If
            marcacao.cbempresa.Text = "Selecione a Seguradora"
            Dim numinatual
            ' The next OS number from `marcacao` is padded to ten digits, so 457 becomes
            ' "0000000457".
            numinatual = marcacao.verifica_num_os()
            Dim numinatual2
            numinatual2 = numinatual.ToString()
            marcacao.txtnumos.Text = numinatual2.PadLeft(10, "0")
            marcacao.btnok.Enabled = True
            marcacao.Button5.Enabled = True
            marcacao.btnfinaliza.Enabled = True
            ' Only the two marcacao origins close the form here; other origins leave it open after
            ' saving.
            If origem = "marcacao" Or origem = "marcacao_outros" Then
                If ckprecificar.Checked = True Then
                    marcacao.precifica = True
                    marcacao.dataexterna = dataos.Value
                End If
                If finaliza = True Then
                    ' Finalize is called with Nothing for sender and arguments, unlike the
                    ' warranty branch, which passes its own.
                    marcacao.btnfinaliza_Click(Nothing, Nothing)
                End If

                ' For "marcacao_outros" with pricing ticked, the scheduled-items form is opened,
                ' given its origin, date and OS number, then loaded by `idagenda` with "N".
                If ckprecificar.Checked = True And origem = "marcacao_outros" Then
                    itensagendados.Show()
                    itensagendados.Abrir()
                    itensagendados.from = "marcacao"
                    itensagendados.dataexterna = dataos.Value
                    itensagendados.txtos.Text = txtnumos.Text
                    itensagendados.carregaagendamento(idagenda.Text, "N")
                End If
                Me.Close()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Backslashes are doubled before single quotes, so a\'b becomes a\\''b and the value stays
    ''' inside its quoted SQL literal; CStr turns Nothing into an empty string.
    ''' </summary>
    Private Function escapatextosql(ByVal valor As Object) As String
        Return Replace(Replace(CStr(valor), "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Returns "no" when another agenda's ordemservico row already has this numos, otherwise "ok".
    ''' </summary>
    Private Function checaos(numos, barra)
        Dim retorno As String
        Dim dt As DataTable
        ' Rows of the current `idagenda` are excluded, so only another booking with the same OS
        ' number makes the result "no"; the barcode takes no part in the query.
        dt = banco.Consulta("select * from ordemservico where numos= '" & escapatextosql(numos) & "' and idagenda <> '" & escapatextosql(idagenda.Text) & "' ")
        If dt.Rows.Count > 0 Then
            retorno = "no"
        Else
            retorno = "ok"
        End If
        Return retorno
    End Function


    ''' <summary>
    ''' Looks up the product text in the empresa table and inserts it in upper case when no row
    ''' matches; the lookup uses the text as typed, and any error is swallowed with nothing
    ''' reported.
    ''' </summary>
    Function verificaempresa()
        Try
            Dim sqlstring As String
            Dim dt As New DataTable
            dt = banco.Consulta("select empresa from empresa where empresa = '" & escapatextosql(txtproduto.Text) & "'  ")
            If dt.Rows.Count <> 0 Then
            Else
                'inserir
                sqlstring = "insert into empresa( " &
                "empresa            ) " &
                "values          " &
                "('" & escapatextosql(txtproduto.Text.ToUpper) & "' )"

                banco.EXECUTAR_COMANDO(sqlstring)
            End If
        Catch
        End Try
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Frmpro is opened with `origem2` set to "ordemservico" so it knows which caller it
        ' serves; it is shown before position and topmost are set.
        Frmpro.origem2 = "ordemservico"
        Frmpro.Show()
        Frmpro.StartPosition = FormStartPosition.CenterScreen
        Frmpro.TopMost = False
    End Sub

    Private Sub btncancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancelar.Click
        ' Confirmation is asked for every origin except consultaos, agenda, log and empty, since
        ' VB compares Nothing equal to an empty string.
        If origem <> "consultaos" And origem <> "agenda" And origem <> Nothing And origem <> "log" Then
            ' Answering No keeps this form open and makes the `marcacao` Button5 visible and
            ' enabled again.
            If MessageBox.Show("Deseja Fechar esta tela? Será necessário na tela anterior cancelar a Ordem de Serviço", "Fechamento", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                marcacao.Button5.Visible = True
                marcacao.Button5.Enabled = True
            Else

                ' On Yes, only marcacao and retgarantia close after the warning; other origins,
                ' such as "marcacao_outros", leave the form open.
                If origem = "marcacao" Or origem = "retgarantia" Then
                    MessageBox.Show("Será necessário na tela anterior de Marcação cancelar a Ordem de Serviço ou a mesma ficará perdida no sistema sem possibilidade de utilizar este número de OS no futuro")
                    marcacao.Button5.Visible = True
                    marcacao.Button5.Enabled = True
                    Me.Close()
                End If

            End If
        Else
            ' For the listed origins the form closes at once, without warning, after `marcacao`
            ' Button5 is shown and enabled.
            marcacao.Button5.Visible = True
            marcacao.Button5.Enabled = True
            Me.Close()
        End If
    End Sub
End Class
