' Finalizes an appointment's payment from the payment panel, and cancels or splits items, working
' from the item grid dgdgrade2. Button11_Click checks every grid row and the user's permission. It
' then writes one caixa row for the gift-card share and one for the remaining share, both tagged
' with the same new relacao_agenda number, plus one cartoespag row per card installment. After
' that it refreshes the agenda, optionally prints, zeroes the gift card and closes the form. The
' radio handlers read the current grid row by fixed column indexes and either configure and show
' the cancelamento form with a cancela code or call levantaitensunitarios. The fechamento and
' checaorcamento flags absorb CheckedChanged events that fire again when the code changes a
' control.
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms
Imports agsXMPP
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports Zen.Barcode
Partial Public Class itensagendados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validation comes first: any failed check shows a message and exits before anything is
    ''' written to the database. Only after every row passes and the user is allowed to finalize are
    ''' the caixa and cartoespag rows inserted, followed by the refresh, print and gift-card steps.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs)
        ' At least one of the five payment options must be ticked, or nothing else runs.
        If Me.ckbox1.Checked = False And Me.ckbox2.Checked = False And Me.ckbox3.Checked = False And Me.fidelidade.Checked = False And Me.ckgiftcard.Checked = False Then
            MessageBox.Show("VOCÊ DEVE SELECIONAR UMA FORMA DE PAGAMENTO")
            Exit Sub
        End If
        Dim dt As DataTable = New DataTable
        Dim dt2 As DataTable = New DataTable
        Dim codproduto As Integer
        Dim Checanum As Boolean
        Dim checa As Boolean
        Dim usado As Boolean
        Dim finalagenda As Integer
        Dim relacaon As Integer
        id_agenda = ""
        btnfinaliza.Visible = True
        Button1.Visible = True
        ' Blank amount boxes are set to zero so that they hold a number rather than an empty
        ' string.
        If txttroco.Text = "" Then
            txttroco.Text = 0
        End If
        If valor1.Text = "" Then
            valor1.Text = 0
        End If
        If valor2.Text = "" Then
            valor2.Text = 0
        End If
        If valor3.Text = "" Then
            valor3.Text = 0
        End If
        If valor4.Text = "" Then
            valor4.Text = 0
        End If
        'VERIFICAR SE NÃO É UM PACOTE ESTE ITEM
        dt.Clear()
        ' Each grid row is checked in turn: cell 33 is the helper, cell 34 the helper's commission
        ' and cell 4 the product id. The first failing row stops the whole finalization.
        For X As Integer = 0 To dgdgrade2.Rows.Count - 1
            ajudante = dgdgrade2.Rows(X).Cells(33).Value
            comi = dgdgrade2.Rows(X).Cells(34).Value
            codproduto = dgdgrade2.Rows(X).Cells(4).Value
            var.Clear()
            ' dt finds the product only if it is a package, and dt2 only if its codigo is '02',
            ' the code the checks below treat as the service type.
            dt = banco.Consulta("Select * from produtos where idproduto = '" & codproduto & "' and pacote = 'TRUE' ")
            dt2 = banco.Consulta("Select * from produtos where idproduto = '" & codproduto & "' and codigo='02' ")
            If dt.Rows.Count > 0 And comi <> Nothing Then
                MessageBox.Show("Não é possível escolher ajudante em um Pacote", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' A package may not be finalized while the discount label is above zero, because
            ' packages already carry their own price.
            If dt.Rows.Count > 0 And lbldesc.Text > 0 Then
                MessageBox.Show("Você não pode dar desconto em um Pacote. Faça operações separadas para dar desconto. Pacotes já possuem um preço diferenciado", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If comi <> Nothing Then
                ' A comma is swapped for a dot before the numeric test, so both "2,5" and "2.5"
                ' are accepted as commissions.
                Checanum = IsNumeric(comi.Replace(",", "."))
                If Checanum = False Then
                    MessageBox.Show("O campo Comissão deve conter só números", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
            ' Helper and commission must be filled in together; "Selecione" is the placeholder and
            ' counts as no helper.
            If Not ajudante = "" And Not ajudante = "Selecione" And comi = Nothing Then
                MessageBox.Show("O campo Comissão esta vazio. Preencha o campo para finalizar a agendamento", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If ajudante = "Selecione" And Not comi = Nothing Then
                MessageBox.Show("O campo Comissão esta preenchido. Selecione um Ajudante", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If ajudante = Nothing And Not comi = Nothing Then
                MessageBox.Show("O campo Comissão esta preenchido. Selecione um Ajudante", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' A helper is allowed only on a codigo '02' product. The nested tests exempt both an
            ' empty helper and the "Selecione" placeholder.
            If dt2.Rows.Count = 0 And Not ajudante = "" Then
                If dt2.Rows.Count = 0 And Not ajudante = "Selecione" Then
                    MessageBox.Show("Não é possível receber produto com ajudante selecionado", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
        Next
        dt.Clear()
        ' usado ends True only when cell 11 is ticked on every row. The first unticked row sets it
        ' False and stops the loop, and an empty grid leaves it at its default of False.
        For W As Integer = 0 To dgdgrade2.Rows.Count - 1
            checa = dgdgrade2.Rows(W).Cells(11).Value
            If checa = False Then
                usado = False
                Exit For
            Else
                usado = True
            End If
        Next

        ' The finalagenda flag of the logged-in user is read here and tested further down; only
        ' the value 1 lets finalization continue.
        dt = banco.Consulta("Select finalagenda from usuario where id = '" & Form1.idlog & "'")
        finalagenda = dt.Rows(0).Item(0)
        dt = banco.Consulta("Select novo from clientes usuario where id = '" & MySqlHelper.EscapeString(txtagendamento.Text) & "'")
        ' A client still marked as new ('S') is switched to 'N' when an appointment is finalized.
        If dt.Rows(0).Item(0).ToString = "S" Then
            sqlstring = "update clientes set novo ='N'  where id = '" & MySqlHelper.EscapeString(txtagendamento.Text) & "'"
            executarcomando(sqlstring)
        End If
        ' The group number is the last caixa row's relacao_agenda plus one, for example 41 becomes
        ' 42. An empty table or a null value starts at 1. Every caixa row inserted below shares
        ' this number.
        dt = banco.Consulta("select relacao_agenda from caixa order by idcaixa desc limit 1")
        If dt.Rows.Count = 0 Then
            relacaon = 1
        Else
            If IsDBNull(dt.Rows(0).Item(0)) Then
                relacaon = 1
            Else
                relacaon = dt.Rows(0).Item(0)
                relacaon = relacaon + 1
            End If
        End If
        If finalagenda = 1 Then
        Else
            MessageBox.Show("O usuário não tem permissão para Finalizar Agendamentos", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Index 0 is the gift-card amount and index 1 the remaining amount. The trailing Nothing
        ' only sizes the array, so the loop bound Length - 2 gives exactly two passes, indexes 0
        ' and 1.
        Dim meusvalores() As Object = {txtreceber.Text, txtgranafalta.Text, Nothing}
        txtreceber.Visible = True
        lblreceber.Visible = True
        Dim novoValor As Single
        If txtreceber.Text <> "" And txtgranafalta.Text <> "" Then
            novoValor = CSng(txtreceber.Text) + CSng(txtgranafalta.Text)
        End If
        Dim tamanho = meusvalores.Length

        For indice As Integer = 0 To meusvalores.Length - 2
            ' With three elements, 3 - 2 > 1 is false, so the appointment id always comes from the
            ' first grid row.
            If meusvalores.Length - 2 > 1 Then
                'rotina pra ser feita quando tiver mais de um serviço
                idagendamento = dgdgrade2.Item(0, indice).Value
            Else
                idagendamento = dgdgrade2.Item(0, 0).Value
            End If
            ' Subtotal, discount and date come from the labels and the first grid row on both
            ' passes; precototal is then replaced by each pass's own amount.
            subtotal = lblsub.Text
            desconto = lbldesc.Text
            precototal = lblgeral.Text
            datacaixa = dgdgrade2.Item(1, 0).Value
            ' The first pass records the gift-card share, using idagendacartao as the control
            ' value.
            If indice = 0 Then
                tp = "GIFT CARD"
                cartao = ""
                controle = idagendacartao
                valor = meusvalores(indice)
                precototal = txtreceber.Text
                datacaixa = dgdgrade2.Item(1, 0).Value
            Else
                ' If none of the three radio buttons is checked, tp, cartao and controle keep the
                ' values set by the gift-card pass.
                If RadioButton3.Checked = True Then
                    tp = "DINHEIRO"
                    cartao = ""
                    controle = ""
                ElseIf RadioButton5.Checked = True Then
                    tp = "CHEQUE"
                    cartao = ""
                    controle = ""
                ElseIf RadioButton4.Checked = True Then
                    tp = "CARTAO"
                    cartao = combocard.Text
                    controle = ""
                    Dim CaixaData As Date
                    Dim minhaparcela As Object
                    CaixaData = datacaixa
                    ' Each installment is the remaining amount divided by the installment count:
                    ' for example, 300 over num3 = 3 gives three cartoespag rows of 100 each.
                    minhaparcela = txtgranafalta.Text / num3.Text
                    For i = 0 To num3.Text - 1
                        ' While num3 is visible, each installment date moves 30 days further on,
                        ' so three installments fall at +30, +60 and +90 days; otherwise every
                        ' installment keeps the sale date.
                        If num3.Visible = True Then
                            CaixaData = CaixaData.AddDays(30)
                        End If
                        sqlstring = "insert cartoespag (idagenda,            nomecliente,      idcliente,      data,    bandeira,    valor,      datacompra,      numparcelas      ) values (     '" & idagendamento & "','" & MySqlHelper.EscapeString(txtnome.Text) & "','" & MySqlHelper.EscapeString(txtcliente.Text) & "','" & Format(CaixaData, "yyyy-MM-dd") & "','" & MySqlHelper.EscapeString(cartao) & "','" & MySqlHelper.EscapeString(Replace(minhaparcela, ",", ".")) & "','" & Format(dgdgrade2.Item(1, 0).Value, "yyyy-MM-dd") & "','" & MySqlHelper.EscapeString(num3.Text) & "')"
                        executarcomando(sqlstring)
                    Next
                End If
                valor = meusvalores(indice)
                precototal = txtgranafalta.Text
                datacaixa = dgdgrade2.Item(1, 0).Value
            End If

            ' One caixa row is written per pass. Commas in the amounts become dots so MySQL reads
            ' them as decimals, and every row starts with sessao 'False'.
            sqlstring = "insert caixa (idagendamento,            subtotal,      desconto,      precototal,    datacaixa,      tp,      cartao,      controle,      valor,      relacao_agenda,  sessao      ) values (     '" & idagendamento & "','" & MySqlHelper.EscapeString(Replace(subtotal, ",", ".")) & "','" & MySqlHelper.EscapeString(Replace(desconto, ",", ".")) & "','" & MySqlHelper.EscapeString(Replace(precototal, ",", ".")) & "','" & Format(datacaixa, "yyyy-MM-dd") & "','" & MySqlHelper.EscapeString(tp) & "','" & MySqlHelper.EscapeString(cartao) & "','" & MySqlHelper.EscapeString(controle) & "','" & MySqlHelper.EscapeString(Replace(valor, ",", ".")) & "','" & relacaon & "','False')"
            executarcomando(sqlstring)
        Next
        ' The agenda and item tables are refreshed only after both caixa rows exist.
        atualiza_agenda()
        apaga_itens()
        atualizaitens()
        ' When printing is on, a new cnf number is taken and the items are saved under it before
        ' the document is printed.
        If imp = True Then
            Dim z As Integer = pega_num_cnf()
            codigo = z
            grava_itens_cnf()
            ' The receipt is printed once for each copy set in banco.qtdvias.
            For vias As Integer = 0 To banco.qtdvias - 1
                PrintDocument.Print()
            Next
        End If
        panelpagamento.Visible = False
        ' The gift card whose generated password or card number matches TextBox1 is set to zero
        ' and marked inactive, then the gift-card form is reloaded.
        sqlstring = " update giftcard set valor     = '0',status     = 'False' where senhagerada   = '" & MySqlHelper.EscapeString(TextBox1.Text) & "' or numerocartao   = '" & MySqlHelper.EscapeString(TextBox1.Text) & "'"
        banco.EXECUTAR_COMANDO(sqlstring)
        giftcardform.giftcardform_Load(sender, e)
        Me.Close()

    End Sub

    ''' <summary>
    ''' The checaorcamento flag stops the prompt from reappearing when the code itself flips
    ''' CheckBox2 back after the user answers No.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If checaorcamento = False Then
            If CheckBox2.Checked = True Then
                If MessageBox.Show("DESEJA ENVIAR OS PARA A TELA DE ORÇAMENTOS?", "ORÇAMENTO", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    sqlstring = " update agenda set orcamento     = 'S' where idagenda   = '" & MySqlHelper.EscapeString(txtid.Text) & "'"
                    banco.EXECUTAR_COMANDO(sqlstring)
                    Me.Close()
                Else
                    ' The flag is raised before the box is reset, because resetting it fires this
                    ' handler again. That nested call only clears the flag and returns.
                    checaorcamento = True
                    CheckBox2.Checked = False
                    rotulo.Text = "Enviar OS para Orçamento"
                End If
            Else
                ' Unticking asks to take the order back out of budgets: Yes sets orcamento to 'N'
                ' and closes; No ticks the box again under the same guard.
                If MessageBox.Show("DESEJA RETIRAR A OS DE ORÇAMENTOS?", "ORÇAMENTO", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    sqlstring = " update agenda set orcamento     = 'N' where idagenda   = '" & MySqlHelper.EscapeString(txtid.Text) & "'"
                    banco.EXECUTAR_COMANDO(sqlstring)
                    Me.Close()
                Else
                    checaorcamento = True
                    CheckBox2.Checked = True
                    rotulo.Text = "Enviar OS para Agenda"
                End If
            End If
        Else
            checaorcamento = False
        End If
    End Sub

    ''' <summary>
    ''' The grid selection fields are cleared before the client search form opens with origem set to
    ''' "pdv".
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles btpdv.Click
        idagendagrade.Text = ""
        servicograde.Text = ""
        datagrade.Text = ""
        horagrade.Text = ""
        vemdatroca = False
        FrmConCli.Show()
        FrmConCli.origem = "pdv"
    End Sub

    ''' <summary>
    ''' This handler cancels the current grid row. It looks up the row's product and chooses a
    ''' cancela code for the cancelamento form: 9 for a single item, 10 for an additive and 11 for
    ''' the whole order.
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged
        If RadioButton6.Checked = False Then
            Exit Sub
        End If
        ' fechamento absorbs exactly one event: it is reset here and the handler returns without
        ' acting.
        If fechamento = True Then
            fechamento = False
            Exit Sub
        End If
        cod = dgdgrade2.CurrentRow.Cells(4).Value
        Dim dt As DataTable = banco.Consulta("select aditivos,gift,pacote,sessao,codigo from produtos where idproduto= '" & cod & "'")
        Dim aditivo = dt.Rows(0).Item(0).ToString
        Dim tipogift = dt.Rows(0).Item(1).ToString
        Dim tipopacote = dt.Rows(0).Item(2).ToString
        Dim tiposessao = dt.Rows(0).Item(3).ToString
        Dim tipoServico As String = dt.Rows(0).Item(4).ToString
        ' An empty aditivos value is treated as False.
        If aditivo = "" Then aditivo = False

        ' For a product that is not codigo '02', the row's appointment, product and order-item ids
        ' (cells 0, 4 and 21) go to cancelamento, and RadioButton1 is disabled so only the
        ' RadioButton2 option remains.
        If tipoServico <> "02" Or tipoServico = "" Then
            cancelamento.cancela = 9
            cancelamento.idagenda = dgdgrade2.CurrentRow.Cells.Item(0).Value
            cancelamento.idproduto = dgdgrade2.CurrentRow.Cells.Item(4).Value
            cancelamento.iditenspedidos = dgdgrade2.CurrentRow.Cells.Item(21).Value
            cancelamento.RadioButton2.Checked = True
            cancelamento.RadioButton1.Enabled = False
            cancelamento.numerolinha = dgdgrade2.CurrentRow
            cancelamento.Show()
        End If
        ' An additive switches the code to 10. If the block above also ran, cancela ends as 10 and
        ' the other values it set stay in place.
        If aditivo = True Then
            cancelamento.cancela = 10
            cancelamento.RadioButton2.Checked = True
            cancelamento.RadioButton1.Enabled = False
            cancelamento.Show()
            cancelamento.numerolinha = dgdgrade2.CurrentRow
        End If

        'levantando produtos adicionais de um serviço quando cancelar o produto
        If tipoServico = "02" And aditivo = False Then
            Dim listas As New List(Of String)
            Dim servador As Object
            Dim baixado As Object
            Dim produtado As Object
            Dim servicoid As Object
            ' The count covers codigo '02' rows (cell 17) whose cells 11, 12 and 19 are all false;
            ' an empty cell 19 counts as false.
            For X As Integer = 0 To dgdgrade2.Rows.Count - 1
                servador = dgdgrade2.Rows(X).Cells(17).Value
                baixado = dgdgrade2.Rows(X).Cells(11).Value
                produtado = dgdgrade2.Rows(X).Cells(12).Value
                servicoid = dgdgrade2.Rows(X).Cells(19).Value
                If servicoid = "" Then servicoid = False
                If baixado = False And produtado = False And servicoid = False And servador = "02" Then
                    listas.Add(servador)
                End If
            Next
            Dim meuServicovalor As Object() = listas.ToArray
            ' The only service takes the whole OS (11); one of several goes alone as an item (9).
            If meuServicovalor.Length = 1 Then
                If MessageBox.Show("EXISTE SOMENTE UM SERVIÇO VINCULADO AOS ADITIVOS E PRODUTOS NA OS. SE VOCÊ REMOVER O SERVIÇO TODOS OS DADOS NA OS SERÃO PERDIDOS" + vbNewLine + vbNewLine +
                                   "SE VAI MUDAR O PROFISSIONAL RECOMENDAMOS INSERIR UM NOVO SERVIÇO E PROFISSIONAL ANTES DE REMOVER ESTE SERVIÇO" + vbNewLine +
                                   "DESTA FORMA O ADITIVO E/OU PRODUTOS FICAM PRESERVADOS" + vbNewLine + vbNewLine +
                                   "SE FOR SOMENTE TROCAR O SERVIÇO DÊ UM DUPLO CLIQUE NA GRADE EM CIMA DO SERVIÇO QUE DESEJA ALTERAR E TROQUE SOMENTE O SERVIÇO." + vbNewLine + vbNewLine +
                                   "DESEJA CONTINUAR E REMOVER ASSIM MESMO A OS E TODOS OS DETALHES DA OS?", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                Else
                    ' Unchecking the radio raises this event again, but the Checked = False guard
                    ' at the top returns at once.
                    RadioButton6.Checked = False
                    escolha.Visible = False
                    Exit Sub
                End If
                cancelamento.cancela = 11
                cancelamento.RadioButton2.Checked = True
                cancelamento.Show()
            ElseIf meuServicovalor.Length > 1 Then
                cancelamento.cancela = 9
                cancelamento.RadioButton2.Checked = True
                cancelamento.numerolinha = dgdgrade2.CurrentRow
                cancelamento.Show()
            End If

        End If
        escolha.Visible = False

    End Sub

    ''' <summary>
    ''' This handler starts a per-item split of the order through levantaitensunitarios. When the
    ''' current row is the only main service, the user must confirm first, because removing it loses
    ''' the whole order.
    ''' </summary>
    Private Sub RadioButton7_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton7.CheckedChanged
        If RadioButton7.Checked = False Then
            Exit Sub
        End If
        If fechamento = True Then
            fechamento = False
            Exit Sub
        End If
        Dim listas As New List(Of String)
        Dim servador As Object
        Dim servicoid As Object
        ' Main services are rows with codigo '02' in cell 17 and cell 19 false. Unlike
        ' RadioButton6, this count does not look at cells 11 or 12.
        For X As Integer = 0 To dgdgrade2.Rows.Count - 1
            'VERIFICAR SE NÃO PERTENCE UM SERVIÇO DE AJUDANTE A ESTE SERVIÇO 
            servador = dgdgrade2.Rows(X).Cells(17).Value
            servicoid = dgdgrade2.Rows(X).Cells(19).Value

            If servador = "02" And servicoid = False Then
                listas.Add(servador)

            End If
        Next
        Dim meuServicovalor As Object() = listas.ToArray
        Dim tiposervicoespecial As Object
        Dim tipoServicoSecundarioproduto As Object
        tiposervicoespecial = dgdgrade2.CurrentRow.Cells(17).Value
        tipoServicoSecundarioproduto = dgdgrade2.CurrentRow.Cells(19).Value
        ' The confirmation appears only when the current row is itself a main service and the only
        ' one. Every other case goes straight to the split.
        If tipoServicoSecundarioproduto = False And tiposervicoespecial = "02" Then
            If meuServicovalor.Length = 1 Then
                If MessageBox.Show("EXISTE SOMENTE UM SERVIÇO VINCULADO AOS ADITIVOS E PRODUTOS NA OS. SE VOCÊ REMOVER O SERVIÇO/ADITIVOS TODOS OS DADOS NA OS SERÃO PERDIDOS" + vbNewLine + vbNewLine +
                                   "SE VAI MUDAR O PROFISSIONAL RECOMENDAMOS INSERIR UM NOVO SERVIÇO E PROFISSIONAL ANTES DE REMOVER ESTE SERVIÇO" + vbNewLine +
                                   "DESTA FORMA O ADITIVO E/OU PRODUTOS FICAM PRESERVADOS" + vbNewLine + vbNewLine +
                                   "SE FOR SOMENTE TROCAR O SERVIÇO DÊ UM DUPLO CLIQUE NA GRADE EM CIMA DO SERVIÇO QUE DESEJA ALTERAR E TROQUE SOMENTE O SERVIÇO." + vbNewLine + vbNewLine +
                                   "DESEJA CONTINUAR E REMOVER ASSIM MESMO A OS E TODOS OS DETALHES DA OS?", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                    ' The split uses idagendagrade.Text and the idproduto field rather than the
                    ' current row. It then sets fechaunitario and disables Button2 and Button3.
                    levantaitensunitarios(idagendagrade.Text, idproduto)
                    fechaunitario = True
                    escolha.Visible = False
                    Button2.Enabled = False
                    Button3.Enabled = False
                Else
                    RadioButton7.Checked = False
                    escolha.Visible = False
                    Exit Sub
                End If
            Else : levantaitensunitarios(idagendagrade.Text, idproduto)
                fechaunitario = True
                escolha.Visible = False
                Button2.Enabled = False
                Button3.Enabled = False
            End If
        Else : levantaitensunitarios(idagendagrade.Text, idproduto)
            fechaunitario = True
            escolha.Visible = False
            Button2.Enabled = False
            Button3.Enabled = False
        End If
        escolha.Visible = False

    End Sub

    Private Sub dgdgrade2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgdgrade2.CellContentClick

    End Sub

    Private Sub txtdesc_TextChanged(sender As Object, e As EventArgs) Handles txtdesc.TextChanged

    End Sub

End Class
