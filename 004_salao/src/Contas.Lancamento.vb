' Handles the accounts-payable form's entry, deletion, status switching and summary. Button3_Click
' validates the fields, then acts on whichever of munico, msera, mparcelado or mrecorrente is
' True: it fills clscaixa's properties and calls its insert methods, once or once per installment,
' and uses clsban for direct SQL and MAX-id lookups. The fdfd grid events delete recurring entries
' or flip their status by id, and mostrar_total sorts the gridcontas rows by due date and paid
' flag into counts, sums and percentages. Each write path ends by calling Contas_Load to reload
' the form, and the shared var table is cleared and reused between queries. controle, set by a
' status click, decides which fdfd column a later double-click reads its id from.
Imports MySql.Data.MySqlClient

Partial Public Class Contas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks run in order, and the first failure shows a message, focuses a control and exits.
    ''' Comparisons are exact, so "SELECIONE" marks an unchosen combo and a value of "0,00" or empty
    ''' is refused. Only the first mode flag that is True is acted on. Any exception is shown in a
    ''' message box, and rows already written by Incluir before it are not removed here.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        util.Mudanca(Me)
        Try
            If txtconta.Text = "" Then
                MessageBox.Show("Preencha a descrição da Despesa!", "Aviso")
                txtconta.Focus()
                Exit Sub
            End If
            If txtvalor.Text = "0,00" Or txtvalor.Text = "" Then
                MessageBox.Show("Você deve informar o valor para a Despesa ")
                txtvalor.Focus()
                Exit Sub
            End If
            If cbopag.Text = "SELECIONE" Then
                MessageBox.Show("Você deve selecionar a Forma de Pagamento")
                cbopag.Focus()
                Exit Sub
            End If
            ' A card is demanded only when the payment form is exactly "CARTÃO".
            If cbopag.Text = "CARTÃO" And cbocartao.Text = "SELECIONE" Then
                MessageBox.Show("Você deve selecionar o Cartão escolhido")
                cbopag.Focus()
                Exit Sub
            End If
            If cbcentrodecusto.Text = "SELECIONE" Then
                MessageBox.Show("Você deve selecionar o Centro de Custo")
                cbcentrodecusto.Focus()
                Exit Sub
            End If
            If cbfornecedor.Text = "SELECIONE" Then
                MessageBox.Show("Você deve selecionar um Fornecedor")
                cbfornecedor.Focus()
                Exit Sub
            End If

            If munico = True Then

                ' Single entry: one row is written through finalizar, then the form reloads.
                finalizar()
                MessageBox.Show("Conta à pagar incluída com sucesso", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Contas_Load(sender, e)

            ElseIf msera = True Then
                ' This reads as (Text = "") = False, that is, the field is not empty; an empty
                ' field does nothing and shows no message.
                If txtvezes.Text = "" = False Then

                    If IsNumeric(txtvezes.Text) = True Then

                        Dim meses As Integer
                        ' The count is converted from the text; with 0 the loop below never runs,
                        ' but the key row is still inserted and success is still reported.
                        meses = txtvezes.Text

                        Dim intervalor As String
                        intervalor = cbfrequencia.Text
                        ' The frequency name becomes a step in days held in valor: Semanal 7,
                        ' Quinzenal 15, Mensal 30, both Bimestral spellings 60, Trimestral 90,
                        ' Semestral 180, Anual 365. Any other text leaves valor holding what it
                        ' had before.
                        Select Case intervalor
                            Case "Semanal"
                                valor = 7

                            Case "Mensal"
                                valor = 30

                            Case "Quinzenal"
                                valor = 15

                            Case "Bimestral", "Bimenstral"
                                valor = 60

                            Case "Trimestral"
                                valor = 90

                            Case "Semestral"
                                valor = 180
                            Case "Anual"
                                valor = 365

                        End Select
                        Dim dta As Date

                        ' The start date is parsed from the text by CDate under the current
                        ' culture.
                        dta = CDate(data.Text)
                        Dim s As String
                        ' A row is inserted into chavecontaspag only to obtain a fresh idfreq. The
                        ' MAX read right after is taken as that new id and stamped on every
                        ' installment as M_chaveprimaria, which ties the series together.
                        s = "insert into chavecontaspag (chave) values ('1')"
                        clsban.EXECUTAR_COMANDO(s)
                        var.Clear()

                        var = clsban.Consulta("select MAX(idfreq) from chavecontaspag")
                        Dim Codigo As Integer
                        Codigo = var.Rows(0).Item(0).ToString
                        ' Each pass writes one installment with the full txtvalor amount, named
                        ' like "Luz parc: 2 /3", then moves the date by valor days. Example:
                        ' Mensal, 3 times, starting 31/01 in a non-leap year gives 31/01, 02/03
                        ' and 01/04, because the steps are 30 days rather than calendar months.
                        For n = 0 To meses - 1

                            clscaixa.M_nomeconta = txtconta.Text & " parc: " & n + 1 & " /" & meses
                            clscaixa.M_pagamento = cbopag.Text.ToUpper
                            ' The decimal comma becomes a point, so "150,50" is passed as
                            ' "150.50".
                            clscaixa.M_valor = Replace(txtvalor.Text, ",", ".")

                            ' SELECIONE is blanked on the combo itself, so the card field is empty
                            ' when no card was picked, and the form shows the blank too.
                            If cbocartao.Text = "SELECIONE" Then cbocartao.Text = ""

                            clscaixa.M_data = dta

                            clscaixa.M_cartao = cbocartao.Text

                            clscaixa.M_chaveprimaria = Codigo
                            clscaixa.M_centrodecusto = cbcentrodecusto.Text
                            clscaixa.M_fornecedor = cbfornecedor.Text
                            clscaixa.M_dtlancamento = Now
                            clscaixa.Incluir()
                            var.Clear()
                            dta = dta.AddDays(valor)
                        Next
                        ' Success is reported only after every installment's Incluir returned
                        ' without throwing.
                        MessageBox.Show("Conta a pagar incluída com sucesso", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Contas_Load(sender, e)

                    Else
                        MessageBox.Show("Somente insira um número inteiro")
                        txtvezes.Text = ""
                        txtvezes.Focus()
                    End If
                End If

            ElseIf mparcelado = True Then

                ' Same flow as the series branch, but each installment takes its amount from
                ' txtvalorparcela and the payment text is not upper-cased.
                If txtvezesparcelado.Text = "" = False Then
                    If IsNumeric(txtvezesparcelado.Text) = True Then

                        Dim meses As Integer
                        meses = txtvezesparcelado.Text

                        Dim frequencia As String
                        frequencia = cbfrequencia.Text
                        Select Case frequencia
                            Case "Semanal"
                                valor = 7

                            Case "Mensal"
                                valor = 30

                            Case "Quinzenal"
                                valor = 15

                            Case "Bimestral", "Bimenstral"
                                valor = 60

                            Case "Trimestral"
                                valor = 90

                            Case "Semestral"
                                valor = 180
                            Case "Anual"
                                valor = 365

                        End Select
                        Dim dta As Date

                        dta = CDate(data.Text)
                        Dim s As String
                        s = "insert into chavecontaspag (chave) values ('1')"
                        clsban.EXECUTAR_COMANDO(s)
                        var.Clear()

                        ' Same key-row step as in the series branch: the newest idfreq groups
                        ' these installments.
                        var = clsban.Consulta("select MAX(idfreq) from chavecontaspag")
                        Dim Codigo As Integer
                        Codigo = var.Rows(0).Item(0).ToString
                        For n = 0 To meses - 1

                            clscaixa.M_nomeconta = txtconta.Text & " parc: " & n + 1 & " /" & meses
                            clscaixa.M_pagamento = cbopag.Text
                            clscaixa.M_valor = Replace(txtvalorparcela.Text, ",", ".")

                            If cbocartao.Text = "SELECIONE" Then cbocartao.Text = ""

                            clscaixa.M_data = dta

                            clscaixa.M_cartao = cbocartao.Text

                            clscaixa.M_chaveprimaria = Codigo
                            ' The date moves here, after M_data was already set, so this
                            ' installment keeps the current date and only the next one is shifted.
                            dta = dta.AddDays(valor)

                            clscaixa.M_centrodecusto = cbcentrodecusto.Text
                            clscaixa.M_fornecedor = cbfornecedor.Text
                            clscaixa.M_dtlancamento = Now
                            clscaixa.Incluir()
                        Next
                        var.Clear()
                        MessageBox.Show("Conta a pagar incluída com sucesso", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Contas_Load(sender, e)

                    Else
                        MessageBox.Show("Somente insira um número inteiro")
                        txtvezesparcelado.Text = ""
                        txtvezesparcelado.Focus()
                    End If
                End If

            ElseIf mrecorrente = True Then
                ' A recurring expense writes one entry plus one recorrente row, using the same
                ' frequency-to-days mapping.
                Dim frequencia As String
                frequencia = cbfrequencia.Text
                Select Case frequencia
                    Case "Semanal"
                        valor = 7

                    Case "Mensal"
                        valor = 30

                    Case "Quinzenal"
                        valor = 15

                    Case "Bimestral", "Bimenstral"
                        valor = 60

                    Case "Trimestral"
                        valor = 90

                    Case "Semestral"
                        valor = 180
                    Case "Anual"
                        valor = 365

                End Select
                clscaixa.M_nomeconta = txtconta.Text
                clscaixa.M_pagamento = cbopag.Text
                clscaixa.M_valor = Replace(txtvalor.Text, ",", ".")

                If cbocartao.Text = "SELECIONE" Then cbocartao.Text = ""
                ' The recurring entry's single row takes the chosen date as its first due date.
                clscaixa.M_data = CDate(data.Text)
                clscaixa.M_cartao = cbocartao.Text
                clscaixa.M_centrodecusto = cbcentrodecusto.Text
                clscaixa.M_fornecedor = cbfornecedor.Text
                clscaixa.M_dtlancamento = Now
                clscaixa.Incluir()

                Dim k As Integer
                var.Clear()
                ' After Incluir, the highest idcontas is taken as the row just written and passed,
                ' with the day step in M_dias, to incluirecorrente. The highest idrecorrente is
                ' then read the same way, and atualizarcontaspag is called only once
                ' M_idrecorrente holds it, so these calls must stay in this order.
                var = clsban.Consulta("select MAX(idcontas) from contaspag")
                idcontas = var.Rows(0).Item(0).ToString
                clscaixa.M_idcontas = idcontas
                clscaixa.M_dias = valor

                clscaixa.M_dtlancamento = Now
                clscaixa.incluirecorrente()
                var = clsban.Consulta("select MAX(idrecorrente) from recorrente")
                k = var.Rows(0).Item(0).ToString
                clscaixa.M_idrecorrente = k
                clscaixa.atualizarcontaspag()


                MessageBox.Show("Depesa recorrente incluída com sucesso", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Contas_Load(sender, e)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Tente Novamente", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try


    End Sub


    ''' <summary>
    ''' Writes one entry from the form fields through clscaixa.Incluir, turning an unchosen card
    ''' into an empty text and the decimal comma into a point. It returns no value, and its caller
    ''' uses it only for this effect.
    ''' </summary>
    Private Function finalizar()

        clscaixa.M_nomeconta = txtconta.Text
        clscaixa.M_pagamento = cbopag.Text
        clscaixa.M_valor = Replace(txtvalor.Text, ",", ".")

        If cbocartao.Text = "SELECIONE" Then cbocartao.Text = ""

        clscaixa.M_data = CDate(data.Text)

        clscaixa.M_cartao = cbocartao.Text

        clscaixa.M_centrodecusto = cbcentrodecusto.Text
        clscaixa.M_dtlancamento = Now
        clscaixa.M_fornecedor = cbfornecedor.Text
        clscaixa.Incluir()
        var.Clear()

    End Function
    ''' <summary>
    ''' Resets the form for a new entry: novo is set, the screen is cleared, both combos go back to
    ''' SELECIONE and the date is set to now. Because cbopag was just set to SELECIONE, the card
    ''' picture and combo end up hidden.
    ''' </summary>
    Private Sub btnnov_Click_1(sender As Object, e As EventArgs)

        novo = True
        util.Limpar_tela(Me)
        util.Limpar_tela(Me)
        util.Limpar_tela(Me)
        cbopag.Text = "SELECIONE"
        cbocartao.Text = "SELECIONE"
        data.Text = Now
        txtvalor.Text = Format(txtvalor.Text, "0,00")
        If cbopag.Text = "SELECIONE" Then
            piccartao.Visible = False
            cbocartao.Visible = False

        End If




    End Sub

    Private Sub txtvalor_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtvalor.TextChanged

    End Sub

    ''' <summary>
    ''' Deletes by the id in column 1, or by the one in column 0 once controle was set by a status
    ''' click. Nothing is deleted unless some contaspag row has chave equal to that id. In that case
    ''' Yes removes those rows and the recorrente row, and No removes only the recorrente row.
    ''' </summary>
    Private Sub fdfd_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles fdfd.CellDoubleClick
        fdfd.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Dim indice As Integer
        If fdfd.Rows.Count() = 0 Then

        Else
            ' A row whose id cell holds Nothing is ignored.
            If fdfd.CurrentRow.Cells(1).Value = Nothing Then
                Exit Sub
            End If


            If MessageBox.Show("DESEJA EXCLUIR A LINHA SELECIONADA?", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                If controle = False Then
                    indice = fdfd.CurrentRow.Cells(1).Value
                Else
                    indice = fdfd.CurrentRow.Cells(0).Value
                End If
                var.Clear()
                var = clsban.Consulta("select * from contaspag where chave= '" & indice & "'")
                If var.Rows.Count = 0 = False Then
                    If MessageBox.Show("Existem agendamentos realizados recorrentes. Você deseja remover os agendamentos já marcados juntos ou somente a Despesa recorrente?", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                        sqlstring = "delete from contaspag where chave=" & indice
                        clsban.EXECUTAR_COMANDO(sqlstring)
                        sqlstring = "delete from recorrente where idrecorrente=" & indice
                        clsban.EXECUTAR_COMANDO(sqlstring)
                    Else

                        sqlstring = "delete from recorrente where idrecorrente=" & indice
                        clsban.EXECUTAR_COMANDO(sqlstring)
                    End If
                End If
                ' Let go of the cell, as in fdfd_CellClick, before the reload clears the columns.
                fdfd.CurrentCell = Nothing
                Contas_Load(sender, e)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only clicks on column 0 or 6 act. Column 6 takes the id from cell 0, column 0 from cell 1.
    ''' The current ativo value is read from recorrente and its opposite saved through
    ''' atualizastatusrecorrente, so each click flips it. The id must exist in recorrente, because
    ''' Rows(0) is read without a count check.
    ''' </summary>
    Private Sub fdfd_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles fdfd.CellClick
        'MUDAR STATUS
        If e.ColumnIndex = 0 Or e.ColumnIndex = 6 Then
            Dim indice As Integer
            If e.ColumnIndex = 6 Then
                indice = fdfd.CurrentRow.Cells(0).Value
            Else
                indice = fdfd.CurrentRow.Cells(1).Value
            End If

            Dim stat As Object
            Dim valida As Boolean
            stat = Convert.ToBoolean(fdfd.CurrentRow.Cells(0).Value)
            var.Clear()
            var = clsban.Consulta("select ativo from recorrente where idrecorrente= '" & indice & "'")
            valida = var.Rows(0).Item(0)
            If valida = True Then
                clscaixa.M_ativo = False
            Else
                clscaixa.M_ativo = True
            End If
            clscaixa.M_idrecorrente = indice
            clscaixa.atualizastatusrecorrente()
            ' The clicked cell is let go before the reload clears fdfd's columns: Mono's grid,
            ' clearing them, leaves that cell after its row is gone and throws.
            fdfd.CurrentCell = Nothing
            Contas_Load(sender, e)
            ' Set after the reload, so the next double-click on fdfd reads its id from column 0.
            controle = True
        End If

    End Sub



    ''' <summary>
    ''' Walks gridcontas once: column 8 is the due date, column 10 the paid flag and column 4 the
    ''' amount. Unpaid rows fall into due within 0 to 3 days, more than 3 days ahead, or overdue,
    ''' and paid rows are counted apart. Labels are rewritten inside the loop, so they end with the
    ''' final counts and sums. total adds only unpaid amounts.
    ''' </summary>
    Public Sub mostrar_total()
        Dim total As Decimal
        Dim soma As Decimal
        Dim vencido As Decimal
        Dim recebidoep As Decimal

        Dim somaacima As Decimal


        Dim acima As Integer = 0

        Dim ind2d As Integer = 0

        Dim vencidai As Integer = 0
        Dim recebidos As Integer = 0

        'zerando a soma para verificação de erro de divisão por zero
        lbvol2.Text = "0"
        lbvol3.Text = "0"
        lbvol4.Text = "0"
        lbvol5.Text = "0"

        lb3diamais.Text = "0 %"
        lbpervencido.Text = "0 %"
        lbperrecebido.Text = "0 %"
        lbmenor.Text = "0 %"

        lbmenor3.Text = "0"
        lbacima.Text = "0"
        lbrecebido.Text = "0"

        'PEGANDO TODOS OS DIAS ANTES DA DATA ATUAL E SOMANDO-OS COM OS QUE JA ESTAO RECEBIDOS
        lbrecebido.Text = "0"

        'RECEBIDO 
        For i = 0 To gridcontas.Rows.Count - 1
            Dim dtvenc As Date
            Dim recebido As Boolean
            Dim dias As Integer

            dtvenc = gridcontas.Rows(i).Cells(8).Value.ToString
            recebido = gridcontas.Rows(i).Cells(10).Value
            ' A DBNull amount is set to 0 in the grid before any sum, since adding DBNull to a
            ' Decimal throws.
            If IsDBNull(gridcontas.Item(4, i).Value) Then gridcontas.Item(4, i).Value = 0
            ' dias counts from today to the due date. Due in 2 days gives 2 (near bucket), due in
            ' 5 days gives 5 (more than 3), and due yesterday gives -1 (overdue). Zero is caught
            ' by the first test and counted together with 1 to 3.
            dias = DateDiff("d", Today, dtvenc.Date)
            If recebido = False Then
                If dias = 0 Then

                    ind2d = ind2d + 1
                    lbmenor3.Text = ind2d
                    recebidoep = recebidoep + gridcontas.Item(4, i).Value
                    lbvol4.Text = Format(recebidoep, "R$ 0.00")
                ElseIf dias >= 0 And dias < 4 Then
                    ind2d = ind2d + 1
                    lbmenor3.Text = ind2d
                    recebidoep = recebidoep + gridcontas.Item(4, i).Value
                    lbvol4.Text = Format(recebidoep, "R$ 0.00")
                ElseIf dias > 3 Then

                    acima = acima + 1
                    lbacima.Text = acima
                    somaacima = somaacima + gridcontas.Item(4, i).Value
                    lbvol2.Text = Format(somaacima, "R$ 0.00")


                ElseIf dias < 0 Then
                    vencidai = vencidai + 1
                    lbvencido.Text = vencidai
                    vencido = vencido + gridcontas.Item(4, i).Value
                    lbvol3.Text = Format(vencido, "R$ 0.00")

                End If

            Else

                recebidos = recebidos + 1
                lbrecebido.Text = recebidos
                soma = soma + gridcontas.Item(4, i).Value
                lbvol5.Text = Format(soma, "R$ 0.00")

            End If


            Dim retorno As Boolean
            ' Column 10 is read through its text, so "True" or "False", and column 14 is set to 1
            ' or 0 to match.
            retorno = gridcontas.Item(10, i).Value.ToString
            If retorno = True Then
                gridcontas.Item(14, i).Value = 1
            Else
                gridcontas.Item(14, i).Value = 0
            End If


            If IsDBNull(gridcontas.Item(4, i).Value) = False Then

                gridcontas.Item(4, i).Value = gridcontas.Item(4, i).Value
            Else
                gridcontas.Item(4, i).Value = 0

            End If
            If (retorno = False) Then
                total = total + gridcontas.Item(4, i).Value

            End If
        Next
        ' The point in "R$ 0.00" prints as the current culture's decimal separator.
        Me.total.Text = Format(total, "R$ 0.00")
        'SETA TODAS AS PERCENTAGEM (%)
        Dim percentual As Object



        ' Each percentage is measured against all rows, paid ones included, so the four figures
        ' add up to 100. Example: 3 paid out of 8 rows gives 37.5, shown as "37,5 %". With no
        ' rows, 0/0 is NaN; the check below tests the ratio itself for NaN, and the
        ' label shows just "%".
        percentual = FormatNumber((recebidos / gridcontas.Rows.Count) * 100, 1)
        If Double.IsNaN(recebidos / gridcontas.Rows.Count) Then
            lbperrecebido.Text = "%"
        Else
            lbperrecebido.Text = percentual & " " & "%"
        End If

        '3 DIAS OU MAIS
        percentual = FormatNumber((acima / gridcontas.Rows.Count) * 100, 1)
        If Double.IsNaN(acima / gridcontas.Rows.Count) Then
            lb3diamais.Text = "%"
        Else
            lb3diamais.Text = percentual & " " & "%"
        End If
        'MENOS DE 3 DIAS - NÃO RECEBIDO
        percentual = FormatNumber((ind2d / gridcontas.Rows.Count) * 100, 1)
        If Double.IsNaN(ind2d / gridcontas.Rows.Count) Then
            lbmenor.Text = "%"
        Else
            lbmenor.Text = percentual & " " & "%"
        End If

        'VENCIDAS
        percentual = FormatNumber((vencidai / gridcontas.Rows.Count) * 100, 1)
        If Double.IsNaN(vencidai / gridcontas.Rows.Count) Then
            lbpervencido.Text = "%"
        Else
            lbpervencido.Text = percentual & " " & "%"
        End If
        ' lbtot shows the row count that every percentage above is divided by.
        lbtot.Text = gridcontas.Rows.Count


    End Sub

End Class
