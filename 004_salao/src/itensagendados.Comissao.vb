' Computes commission and discount totals for scheduled service items grouped by their
' cash-register link (relacao_caixa), closes session packages whose sessions are all done, records
' a loyalty entry and deletes scheduled items. mostrar_total and carregagridfinal both read a
' DataTable by column name or index, and mostrar_total also rewrites its Desconto and subtotal
' values. The other methods act on the rows of dgdgrade2 and on form fields, building SQL in the
' shared sqlstring and sending it through banco or executarcomando. Deletions remove itens_pedidos
' rows before the horaagenda rows of the same agenda.
Imports MySql.Data.MySqlClient

Partial Public Class itensagendados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the summed commission for the relacao_caixa group of the table's first row, after
    ''' helper shares are taken out. For groups with more than one appointment, it also writes the
    ''' rescaled Desconto and subtotal back into var.
    ''' </summary>
    Public Function mostrar_total(ByVal var As DataTable) 'sai atualizando so total

        Dim operahora As Clsbanco
        operahora = New Clsbanco
        Dim relacao_caixa As Integer
        Dim relacao As Integer = 0
        Dim valortotal As Decimal
        Dim desconto As Integer
        Dim des_flrpasso As Boolean
        Dim comis_sopreta As Decimal
        Dim contaregistros As Decimal = 0
        Dim comisao As Decimal
        Dim valor_produto As Decimal = 0
        Dim dev_produto As Decimal = 0
        Dim desconto1 As Integer
        Dim i As Integer
        Dim valordesc1 As Decimal = 0
        Dim devedor As Integer
        Dim pode As Integer
        Dim percent As Decimal
        Dim lancadesconot As Boolean
        Dim total_desc As Decimal
        Dim totaldesconto
        Dim total_comi As Decimal = 0
        Dim Subtot2 As Decimal
        Dim valorajud As Decimal
        Dim valor_desconto As Decimal = 0
        Dim tot_comi As Decimal
        Dim somasubtotal As Decimal
        Dim contadesconto As Decimal
        Dim oc As Integer
        Dim valorcomiajud As Decimal
        Dim pdv As Integer = 0

        For z As Integer = 0 To var.Rows.Count - 1 Step 1
            relacao_caixa = var.Rows(z).Item(1)

            ' relacao starts at 0, so a first row whose relacao_caixa is nonzero takes this
            ' branch, and a zero group goes to the Else.
            If relacao <> relacao_caixa Then
                'Faz tudo de novo 

                For Each Rew As DataRow In var.Select("relacao_caixa = '" & relacao_caixa & "'")

                    valor_produto = 0
                    ' Looks for a discounted row in the group. If the group has more than one
                    ' agenda record, the caixa discount is spread over every row of the group.
                    For Each rewx As DataRow In var.Select("relacao_caixa = '" & relacao_caixa & "'")

                        If rewx("Desconto") > 0 Then
                            'CALCULA SE TEM MAIS DE UM SERVIÇO
                            valor_produto = valor_produto + rewx("valor_itenspedido")
                            ' Counts the agenda entries that share this cash link. A single
                            ' appointment keeps its own per-row discount untouched.
                            sqlstring = "select count(idagenda) from agenda where relacao_caixa='" & relacao_caixa & "'"
                            Dim vari As DataTable = operahora.Consulta(sqlstring)

                            Dim qtdpedidos As Integer
                            qtdpedidos = vari.Rows(0).Item(0)

                            If qtdpedidos > 1 Then
                                Dim tabelacaixa As DataTable = operahora.Consulta("select * from caixa where relacao_agenda='" & relacao_caixa & "'")

                                'APLICA DESCONTO DINAMICO
                                Dim totalbruto = tabelacaixa.Rows(0).Item(2)
                                Dim totalliquido = tabelacaixa.Rows(0).Item(3)
                                ' Item 3 is caixa's desconto, so cent is the discount as a percent
                                ' of the gross. With subtotal 200 and desconto 50, cent is 25, so
                                ' an 80 item gets Desconto 20 and subtotal 60.
                                Dim cent = ((totalliquido / totalbruto)) * 100

                                For Each rew1 As DataRow In var.Select("relacao_caixa = '" & relacao_caixa & "'")
                                    des_flrpasso = True
                                    valor_desconto = (rew1("valor_itenspedido") * cent)
                                    rew1("Desconto") = (valor_desconto / 100)
                                    Subtot2 = (rew1("valor_itenspedido")) - (rew1("Desconto"))
                                    rew1("subtotal") = Subtot2
                                    totaldesconto = rew1("desconto")
                                    valor_produto = rew1("subtotal")
                                    If valor_produto = 0 Then
                                        valor_produto = 1
                                    End If
                                    percent = (rew1("desconto"))
                                    rew1("subtotal") = Subtot2
                                    rew1("Desconto") = percent
                                    ' The running subtotal is written to Total after each row, so
                                    ' the label ends up showing the sum over the whole group.
                                    somasubtotal = somasubtotal + rew1("subtotal")

                                    Total.Text = Format(somasubtotal, "R$ 0.00")

                                    '  ********************AGORA VOU PEGAR A SOMA DO VALOR ORIGINAL*************************
                                    contadesconto = contadesconto + rew1("valor_itenspedido")
                                Next
                                ' Leaves the rewx loop once the group has been rescaled, so the
                                ' rescale runs once for each outer row.
                                Exit For
                            End If
                        End If
                    Next


                    ' A null helper percentage counts as no helper, which skips the split below.
                    If IsDBNull(Rew("comiajudante")) Then 'se for nulo
                        valorajud = 0
                    Else
                        valorajud = Rew("comiajudante")
                    End If
                    percent = Rew("desconto")

                    If percent = 0 Then 'se o desconto for zero ele so sofrera alguma alteraçao do desconto do pdv

                        Subtot2 = Rew("subtotal")
                        valortotal = Rew("subtotal")
                    Else
                        If valor_produto = 0 Then
                            valor_produto = 1
                        End If
                        ' A discounted row gets its subtotal recomputed as item value minus
                        ' Desconto, and the new value is stored back in the row.
                        Subtot2 = (Rew("valor_itenspedido")) - (Rew("Desconto"))
                        Rew("subtotal") = Subtot2
                    End If
                    'TOTAL COM DESCONTO
                    valordesc1 = valordesc1 + Subtot2
                    ' The commission is the subtotal times the comi percentage. For example, a
                    ' subtotal of 100 with comi 40 gives 40.
                    tot_comi = (Rew("subtotal") * Rew("comi")) / 100


                    If valorajud > 0 Then

                        ' The helper takes comiajudante percent of the commission. With 40 and a
                        ' comiajudante of 25, the helper gets 10 and tot_comi becomes 30.
                        valorcomiajud = ((tot_comi * valorajud) / 100)
                        tot_comi = tot_comi - valorcomiajud

                    End If

                    ' With a helper share, only the reduced commission is added. Without one, the
                    ' full subtotal × comi / 100 is added.
                    If valorcomiajud > 0 Then 'se o ajudante tiver pontuaçao(q é cliente esp) vai acumular

                        total_comi = total_comi + tot_comi
                    Else
                        'SE O AJUDANTE NÃO TIVER PONTUAçÃO VAI ACUMULAR NA CONTA REAL
                        total_comi = total_comi + ((Rew("subtotal") * Rew("comi")) / 100)

                    End If

                    comis_sopreta = comis_sopreta + (valorcomiajud)
                    ' The reset is needed because the test above reads valorcomiajud, and a value
                    ' left over would make the next row without a helper count as split.
                    valorcomiajud = 0
                    desconto1 = 0
                    relacao = relacao_caixa
                Next
            Else
                ' Rows with no cash link scale their discount from Valor to valor_itenspedido.
                ' This branch adds nothing to total_comi.
                If relacao_caixa = 0 Then
                    For Each Rew As DataRow In var.Select("relacao_caixa = '" & relacao_caixa & "'")
                        percent = Rew("desconto")

                        If percent = 0 Then 'se o desconto for zero ele so sofrera alguma alteraçao do desconto do pdv

                            Subtot2 = Rew("valor_itenspedido")
                            valortotal = Rew("valor_itenspedido")
                        Else
                            valor_produto = Rew("Valor")
                            ' For example, with Valor 50 and desconto 10 the ratio is 0.2, so an
                            ' item worth 80 gets desconto 16 and subtotal 64.
                            total_desc = percent / valor_produto
                            valor_desconto = Rew("valor_itenspedido") * total_desc
                            Rew("desconto") = valor_desconto
                            Subtot2 = (Rew("valor_itenspedido")) - valor_desconto
                            Rew("subtotal") = Subtot2
                        End If
                        valordesc1 = valordesc1 + Subtot2
                        relacao = relacao_caixa
                    Next

                End If
            End If
            ' These sums of columns 14 and 15 do not affect the returned value.
            contaregistros = contaregistros + var.Rows(z).Item(14)
            comisao = comisao + var.Rows(z).Item(15)
            mostrar_total = total_comi
            ' The loop stops after its first pass, so only row 0's group is processed before the
            ' result is returned.
            Exit For
        Next

    End Function
    ''' <summary>
    ''' Walks every row and returns the sum of column 14 × column 13 / 100. Both branches add this
    ''' same term. For example, 120 at 10 percent adds 12. The other sums it builds, such as the
    ''' discounted commission in soma, are not returned.
    ''' </summary>
    Public Function carregagridfinal(ByVal var)
        Dim soma As Decimal
        Dim desc As Decimal
        Dim desconto As Decimal
        Dim id As String
        Dim abc As String = ""
        Dim percent As Decimal
        Dim descricao As String
        Dim valor_itenspedido As Single
        Dim qtd As String
        Dim preco_item As Decimal
        Dim comis As Decimal
        Dim calculasubtotprop As Decimal
        Dim subtot As Decimal
        Dim sub2 As Decimal
        Dim preco2 As Decimal
        Dim desc2 As Decimal
        Dim somasubtot2 As Decimal
        Dim somatot As Decimal
        Dim totalcomisr As Decimal

        For z As Integer = 0 To var.Rows.Count - 1
            id = var.Rows(z)(4).ToString
            descricao = var.Rows(z)(8).ToString
            qtd = var.Rows(z)(9).ToString
            valor_itenspedido = var.Rows(z)(11).ToString
            comis = var.rows(z)(10)
            preco_item = var.rows(z)(14)
            sub2 = var.rows(z)(15)
            preco2 = var.rows(z)(16)
            abc = var.rows(z)(17).ToString

            ' A failed read of column 18, for example a null, leaves the discount at 0.
            Try
                desconto = var.rows(z)(18)
            Catch
                desconto = 0
            End Try


            ' An empty column 17 means no discount split. Otherwise that row's commission on
            ' column 16 is reduced by the column 18 percentage.
            If abc = "" Then
                percent = var.rows(z)(13)
                desc = (percent / 100) * preco2
                soma = soma + desc
                somatot = somatot + (preco_item * percent) / 100
                totalcomisr = totalcomisr + (preco2 * percent) / 100
                calculasubtotprop = 0

            Else
                desconto = var.rows(z)(18)
                percent = var.rows(z)(13)
                desc = (percent / 100) * preco2
                ' For example, column 16 at 200 with 10 percent gives desc 20. A desconto of 25
                ' takes off 5, so 15 is added to soma.
                calculasubtotprop = (desc * desconto) / 100
                somasubtot2 = somasubtot2 + calculasubtotprop
                desc = desc - calculasubtotprop
                somatot = somatot + (preco_item * percent) / 100
                soma = soma + desc
                desc2 = desc2 + calculasubtotprop
                subtot = somasubtot2 - desc2
            End If
        Next
        carregagridfinal = somatot

    End Function


    ''' <summary>
    ''' For each grid row, finds the session package that matches the agenda id, the client text and
    ''' the service in column 4. When every session under that package's id_agenda is marked done,
    ''' all its rows are flagged finalizado.
    ''' </summary>
    Private Function checafinalsessao()
        Dim id_agenda_sess As Integer
        Dim clientes
        Dim id_servico_sessao
        Dim v As DataTable
        Dim id_agenda
        Dim id_agenda_grade
        Dim contador_sessao_realizada
        Dim contador_sessao

        i = 0
        For i = 0 To dgdgrade2.Rows.Count - 1
            id_agenda_sess = dgdgrade2.Rows.Item(i).Cells(0).Value
            clientes = txtcliente.Text
            id_servico_sessao = dgdgrade2.Rows(i).Cells(4).Value

            id_agenda_grade = dgdgrade2.Rows(i).Cells(11).Value

            'busca numero de sessao carregada
            v = banco.Consulta("select id_agenda from sessoes where id_agenda_sessao='" & id_agenda_sess & "' and id_cliente='" & MySqlHelper.EscapeString(clientes) & "' and id_sessao_produto='" & MySqlHelper.EscapeString(id_servico_sessao & "") & "'")

            ' A grid row with no matching session record is skipped.
            If v.Rows.Count <> 0 Then

                id_agenda = v.Rows(0).Item(0)

                'AGORA FAZ A CONTAGEM 

                v = banco.Consulta("select count(id_sessao_produto) from sessoes where id_agenda='" & MySqlHelper.EscapeString(id_agenda & "") & "'")
                contador_sessao = v.Rows(0).Item(0)

                'AGORA BUSCA A CONDIÇÃO 
                v = banco.Consulta("select count(id_sessao_produto) from sessoes where id_agenda='" & MySqlHelper.EscapeString(id_agenda & "") & "' and sessao_realizada='True'")
                contador_sessao_realizada = v.Rows(0).Item(0)

                ' The two counts are equal only when no session of the package is left undone.
                ' sessao_realizada and finalizado are compared and stored as the text 'True'.
                If contador_sessao_realizada = contador_sessao Then
                    'caso contador e contador realizadas sejam ao mesmo finaliza a msma, 
                    'situaçao 1  vou finalizar 
                    sqlstring = " update sessoes set finalizado     = 'True' where id_agenda   = '" & MySqlHelper.EscapeString(id_agenda & "") & "'"

                    banco.EXECUTAR_COMANDO(sqlstring)
                End If

            End If
        Next
    End Function

    ''' <summary>
    ''' Fills the cadastro fields before incluirfidelis is called: zero extra charge, the lblgeral
    ''' value as the discount, today's short date, and the txtagendamento value as the client id.
    ''' </summary>
    Private Function resgata_fidelidade()

        'AO INCLUIR NOVO CLIENTE 
        cadastro.M_acrescimo = 0

        ' CInt needs lblgeral to hold numeric text, or the conversion raises.
        cadastro.M_desconto = CInt(lblgeral.Text)
        cadastro.M_data = Date.Now.ToShortDateString
        cadastro.M_idcliente = CInt(txtagendamento.Text)
        cadastro.incluirfidelis()

    End Function

    ''' <summary>
    ''' Removes scheduled items and their time slots, either for one item or for every agenda in the
    ''' grid.
    ''' </summary>
    Public Sub apaga_itens()
        Dim id_agenda As Integer
        Dim i As Integer
        ' In single-item mode only the selected item goes, but every horaagenda row of its agenda
        ' is deleted too.
        If fechaunitario = True Then
            sqlstring = "delete from itens_pedidos where itens_pedidos.idagenda ='" & MySqlHelper.EscapeString(Me.idagendagrade.Text) & "' and itens_pedidos.iditens_pedidos='" & MySqlHelper.EscapeString(Me.iditenspedidos.Text) & "'"

            Call executarcomando(sqlstring)


            sqlstring = "delete from horaagenda where idagenda ='" & MySqlHelper.EscapeString(Me.idagendagrade.Text) & "'"

            Call executarcomando(sqlstring)

        Else
            ' Nothing is deleted when the screen was opened from pdv.
            If from = "pdv" Then

            Else
                For i = 0 To dgdgrade2.Rows.Count - 1

                    ' Column 0 of each grid row holds the agenda id. All of its items and time
                    ' slots are deleted.
                    id_agenda = dgdgrade2.Item(0, i).Value
                    sqlstring = "delete from itens_pedidos where itens_pedidos.idagenda =" & id_agenda

                    Call executarcomando(sqlstring)

                    sqlstring = "delete from horaagenda where idagenda =" & id_agenda

                    Call executarcomando(sqlstring)
                Next

            End If

        End If

    End Sub


End Class
