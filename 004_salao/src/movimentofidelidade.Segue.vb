Imports MySql.Data
Imports MySql.Data.MySqlClient

Partial Public Class movimentofidelidade
    Inherits Form

    ''' <summary>
    ''' Rebuilds the movement grid from the date range and the active filters. With Panel1 hidden,
    ''' one filter is chosen by radio button; with Panel1 visible, the checkbox combination in the
    ''' Else branch applies. It is declared as a Function but never assigns a result, so callers
    ''' receive Nothing.
    ''' </summary>
    Public Function segue()
        ' Clearing first lets the grid regenerate its columns from the new table. The Exit
        ' Function paths below for an unknown name or a SELECIONE placeholder therefore leave the
        ' grid cleared.
        grademovimento.Columns.Clear()
        ' CDate parses the box text with the current culture's date format.
        Dim dti As Date = CDate(datainicial.Text)
        ' CDate throws on text it cannot parse. These conversions run before the Try below, so in
        ' both modes such an exception reaches the caller, and the grid has already been cleared.
        Dim dats As Date = CDate(datafinal.Text)
        ' Both ends of the BETWEEN on data1 are inclusive, so picking the same day in both boxes
        ' lists just that day.
        Dim dtinicial = Format(dti, "yyyyMMdd")
        ' Both bounds become eight-digit year-month-day text, the same shape Button1_Click builds,
        ' and they are quoted into every query that follows.
        Dim dtfinal = Format(dats, "yyyyMMdd")
        ' Panel1 being hidden selects the single-filter mode, in which the radio buttons are
        ' tested in order and the first checked one decides the query. When Panel1 is visible,
        ' only the checkbox combination in the Else branch counts and the radio buttons are
        ' ignored.
        If Panel1.Visible = False Then
            ' When either box is empty, the function leaves without refreshing the totals or the
            ' financial fields, and the grid stays cleared.
            If datainicial.Text <> "" And datafinal.Text <> "" Then
                ' The Try covers the queries, the fix-up, the logo column and the colouring of
                ' this mode only. The date conversions above and the refresh calls after End Try
                ' lie outside it.
                Try
                    ' The order of these ElseIf tests sets the priority. For example, if both
                    ' geral and servico were checked, geral's query would run.
                    If geral.Checked = True Then
                        ' Services are items whose produtos.codigo is '02'. Every query here also
                        ' requires itens_pedidos.finalizado 'S' and keeps only professionals with
                        ' ferias 'N'.
                        tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor  from itens_pedidos left join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente  where itens_pedidos.finalizado = 'S' and produtos.codigo = '02' and profissional.ferias='N' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "'")
                    ElseIf profissional.Checked = True Then
                        ' If names repeat, the first returned row's id is used. If nothing
                        ' matches, a message is shown and the function leaves without running the
                        ' refresh steps after the Try.
                        tabela = banco.Consulta("select idfuncionario from profissional where nome = '" & MySqlHelper.EscapeString(cbopro.Text) & "' and ferias='N'")
                        If tabela.Rows.Count = 0 Then
                            MessageBox.Show("Profissional não encontrado", "Escolha outro Profissional", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Function
                        End If
                        ' idpro is reused by the professional, service and stock-product branches,
                        ' each storing a different kind of id. It is quoted into the next query.
                        idpro = tabela.Rows(0).Item(0)

                        tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor from itens_pedidos inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente where agenda.idfuncionario = '" & idpro & "' and itens_pedidos.finalizado = 'S' and produtos.codigo = '02' and profissional.ferias='N'  and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "'  ")

                    ElseIf servico.Checked = True Then
                        ' SELECIONE is the placeholder text. While it is selected nothing is
                        ' queried and the grid stays cleared.
                        If cboprod.Text = "SELECIONE" Then
                            Exit Function
                        End If
                        ' The lookup has no codigo filter, but the list query below requires
                        ' produtos.codigo '02'. A name that belongs to a non-service product is
                        ' therefore found here and then gives an empty list, without the not-found
                        ' message.
                        tabela = banco.Consulta("select idproduto from produtos where nome = '" & MySqlHelper.EscapeString(cboprod.Text) & "'")

                        If tabela.Rows.Count = 0 Then
                            MessageBox.Show("Produto não encontrado", "Escolha outro Produto", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Function
                        End If
                        ' idpro now holds a produtos id, and the next query compares it with
                        ' itens_pedidos.idproduto instead of agenda.idfuncionario.
                        idpro = tabela.Rows(0).Item(0)
                        tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor from itens_pedidos inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente where itens_pedidos.idproduto = '" & idpro & "' and itens_pedidos.finalizado = 'S' and produtos.codigo = '02'  and profissional.ferias='N' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "' ")

                    ElseIf RadioButton1.Checked = True Then
                        ' This matches produtos.nome directly against the ComboBox1 text, with no
                        ' lookup and no placeholder check, so an unknown name just gives an empty
                        ' result.
                        tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor from itens_pedidos inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente where produtos.nome = '" & MySqlHelper.EscapeString(ComboBox1.Text) & "' and itens_pedidos.finalizado = 'S' and produtos.codigo = '02'  and profissional.ferias='N' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "' ")

                    ElseIf RadioButton2.Checked = True Then
                        ' This uses the same placeholder rule as the service filter. The operator
                        ' text is compared with agenda.operadora.
                        If cboperadora.Text = "SELECIONE" Then
                            Exit Function
                        End If
                        tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor from itens_pedidos inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente where agenda.operadora = '" & MySqlHelper.EscapeString(cboperadora.Text) & "' and itens_pedidos.finalizado = 'S' and produtos.codigo = '02'  and profissional.ferias='N' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "' ")
                    ElseIf RadioButton3.Checked = True Then
                        ' The cbempresa text is compared with agenda.produto.
                        If cbempresa.Text = "SELECIONE" Then
                            Exit Function
                        End If
                        tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor from itens_pedidos inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente where agenda.produto = '" & MySqlHelper.EscapeString(cbempresa.Text) & "' and itens_pedidos.finalizado = 'S' and produtos.codigo = '02'  and profissional.ferias='N' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "' ")
                    ElseIf produtos.Checked = True Then
                        If comboprodutos.Text = "Todos" Then
                            ' ordemservico is left joined here, so items with no service order
                            ' still appear. MySQL's CONCAT returns NULL when an argument is NULL,
                            ' so OS is NULL for them. This query has no DISTINCT, so identical
                            ' result rows are all kept.
                            tabela = banco.Consulta("select  agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor from itens_pedidos inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa left join ordemservico on ordemservico.idagenda=agenda.idagenda  inner join clientes on clientes.id=agenda.idcliente where itens_pedidos.finalizado = 'S' and produtos.codigo <> '02' and profissional.ferias='N' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "' ")
                        Else
                            ' A named product is looked up in entradaprodutosestoque rather than
                            ' in produtos. The first matching id is used.
                            tabela = banco.Consulta("select idproduto from entradaprodutosestoque where nomedoproduto = '" & MySqlHelper.EscapeString(comboprodutos.Text) & "'")
                            If tabela.Rows.Count = 0 Then
                                MessageBox.Show("Produto não encontrado", "Escolha outro Produto", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Function
                            End If
                            ' idpro now holds an id taken from entradaprodutosestoque. The next
                            ' query matches it against itens_pedidos.idproduto and inner joins
                            ' entradaprodutosestoque on that same id.
                            idpro = tabela.Rows(0).Item(0)
                            ' Here produtos is left joined and there is no codigo filter, so
                            ' Servico can come back NULL. The fix-up loop below gives such rows
                            ' the package label.
                            tabela = banco.Consulta("select  agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor from itens_pedidos inner join entradaprodutosestoque on itens_pedidos.idproduto = entradaprodutosestoque.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa left join produtos on itens_pedidos.idproduto = produtos.idproduto inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente where  itens_pedidos.idproduto = '" & idpro & "' and itens_pedidos.finalizado = 'S' and profissional.ferias='N' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "' ")
                        End If
                    ElseIf rbtipoentrada.Checked = True Then
                        ' Each of the four entry types collapses to one row per appointment
                        ' through GROUP BY agenda.idagenda, so an appointment with several items
                        ' shows the values of only one of them. Any other text, a blank one too,
                        ' runs no query and leaves the grid cleared.
                        If cbtipoentrada.Text = "SESSÃO" Then
                            ' SESSÃO compares produtos.sessao with the text 'True', the same text
                            ' the fix-up and colouring loops test for.
                            tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor from itens_pedidos inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente where itens_pedidos.finalizado = 'S' and profissional.ferias='N'  and produtos.sessao='True' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "'  group by agenda.idagenda")
                        ElseIf cbtipoentrada.Text = "FIDELIDADE" Then
                            ' Every row from this query has tp 'Fidelidade', so the fix-up loop
                            ' zeroes columns 16 and 18 on all of them. A sum over those columns
                            ' for this list is therefore 0, while Desconto keeps its values.
                            tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor from itens_pedidos inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente where itens_pedidos.finalizado = 'S' and profissional.ferias='N'  and caixa.tp='Fidelidade' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "' group by agenda.idagenda")
                        ElseIf cbtipoentrada.Text = "GIFT CARD" Then
                            ' GIFT CARD rows keep their fetched amounts and are painted orange by
                            ' the colouring loop. Like the other entry types, this query has no
                            ' codigo filter, so products can appear as well as services.
                            tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor  from itens_pedidos inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente where  itens_pedidos.finalizado = 'S' and profissional.ferias='N'  and caixa.tp='GIFT CARD' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "' group by agenda.idagenda")
                        ElseIf cbtipoentrada.Text = "CORTESIA" Then
                            ' CORTESIA rows keep their amounts and are painted aqua. This query
                            ' has the same grouping and lack of a codigo filter as the other entry
                            ' types.
                            tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor  from itens_pedidos inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente where itens_pedidos.finalizado = 'S' and profissional.ferias='N'  and caixa.tp='CORTESIA' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "' group by agenda.idagenda")
                        Else
                            Exit Function
                        End If
                    ElseIf rbcidade.Checked = True Then
                        ' This is the general service list restricted to clientes.cidade equal to
                        ' the combocidade text.
                        tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor  from itens_pedidos left join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente where itens_pedidos.finalizado = 'S' and produtos.codigo = '02' and profissional.ferias='N' and clientes.cidade= '" & MySqlHelper.EscapeString(combocidade.Text) & "' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "'")
                    Else
                        ' This is the fallback when no radio button above is checked. It does a
                        ' client-name prefix search with no codigo filter, so services and
                        ' products both appear. An empty txtcli turns the pattern into '%', which
                        ' matches every non-NULL name.
                        tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor  from itens_pedidos inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente where agenda.nome like '" & MySqlHelper.EscapeString(txtcli.Text) & "%' and itens_pedidos.idproduto = produtos.idproduto and itens_pedidos.idagenda = agenda.idagenda and agenda.idfuncionario = profissional.idfuncionario and itens_pedidos.finalizado = 'S' and profissional.ferias='N' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "' ")
                    End If

                    ' The loops below address columns by position in the select list: 6 Servico, 9
                    ' sessao, 10 tp, 11 dn, 15 Operadora, 16 Valor_Unitario, 17 Desconto, 18
                    ' Valor. Adding or reordering a selected column shifts all of these positions
                    ' and the grid cell indices used for colouring.
                    For x As Integer = 0 To tabela.Rows.Count - 1
                        ' sessao is NULL when no produtos row matched. It is set to the text False
                        ' so that the string comparisons here and in the colouring loop never meet
                        ' DBNull.
                        If IsDBNull(tabela.Rows(x)(9)) Then
                            tabela.Rows(x)(9) = "False"
                        End If
                        ' A NULL service name means no produtos row matched the item. Such rows
                        ' get the package label, so the Servico column is never empty.
                        If IsDBNull(tabela.Rows(x)(6)) Then
                            tabela.Rows(x)(6) = "Dia da Noiva / Pct Serviços"
                        End If
                        ' Session and Fidelidade rows get Valor_Unitario (16) and Valor (18) set
                        ' to 0, so they add nothing to any sum over those columns. Desconto (17)
                        ' keeps its fetched value, and GIFT CARD and CORTESIA rows keep their
                        ' amounts.
                        If tabela.Rows(x)(9) = "True" Or tabela.Rows(x)(10) = "Fidelidade" Then
                            tabela.Rows(x)(18) = 0
                            tabela.Rows(x)(16) = 0
                        End If
                    Next

                    ' This column is appended after the fix-up, so positions 0 to 18 stay as
                    ' listed above. Adding a column with a DefaultValue fills every existing row
                    ' with it. Each row therefore carries the same bytes from the first row of
                    ' Form1.tablogo, or an empty array when that table has no rows.
                    Dim coluna As Object = New DataColumn
                    ' Because coluna is declared As Object, the members inside With are late bound
                    ' and resolved by name at run time, so .dataType finds DataType regardless of
                    ' letter case.
                    With coluna
                        .dataType = Type.GetType("System.Byte[]")
                        .AllowDBNull = True
                        .ColumnName = "imagem"
                        If Form1.tablogo.Rows.Count > 0 Then
                            .DefaultValue = Form1.tablogo.Rows(0).Item(0)
                        Else
                            .DefaultValue = New Byte() {}
                        End If
                    End With
                    ' The column is appended at position 19, after Valor.
                    tabela.Columns.Add(coluna)


                    ' Binding comes before colouring because grid cells exist only once the grid
                    ' has rows. Grid row x is taken to be table row x, which holds while the grid
                    ' is not re-sorted.
                    grademovimento.DataSource = tabela
                    ' Flagged rows are first painted yellow in columns 9 to 11 and 15 to 18, then
                    ' recoloured by type. The checks run in order, so a servdn row ends up Beige
                    ' even if its tp also matched. A session-only row stays yellow, and a
                    ' Fidelidade row is GreenYellow only in columns 9 and 10.
                    For x As Integer = 0 To tabela.Rows.Count - 1
                        ' Or does not short-circuit, so all five comparisons are evaluated for
                        ' every row.
                        If tabela.Rows(x).Item(9) = "True" Or tabela.Rows(x).Item(10) = "Fidelidade" Or tabela.Rows(x).Item(10) = "GIFT CARD" Or tabela.Rows(x).Item(10) = "CORTESIA" Or tabela.Rows(x).Item(11) = "servdn" Then
                            grademovimento.Item(9, x).Style.BackColor = Color.Yellow
                            grademovimento.Item(10, x).Style.BackColor = Color.Yellow
                            grademovimento.Item(11, x).Style.BackColor = Color.Yellow
                            grademovimento.Item(15, x).Style.BackColor = Color.Yellow
                            grademovimento.Item(16, x).Style.BackColor = Color.Yellow
                            grademovimento.Item(17, x).Style.BackColor = Color.Yellow
                            grademovimento.Item(18, x).Style.BackColor = Color.Yellow
                            ' In this function a Fidelidade row's columns 11 and 15 to 18 are set
                            ' back to yellow. Button1_Click, by contrast, paints all seven of them
                            ' GreenYellow.
                            If tabela.Rows(x).Item(10) = "Fidelidade" Then
                                grademovimento.Item(9, x).Style.BackColor = Color.GreenYellow
                                grademovimento.Item(10, x).Style.BackColor = Color.GreenYellow
                                grademovimento.Item(11, x).Style.BackColor = Color.Yellow
                                grademovimento.Item(15, x).Style.BackColor = Color.Yellow
                                grademovimento.Item(16, x).Style.BackColor = Color.Yellow
                                grademovimento.Item(17, x).Style.BackColor = Color.Yellow
                                grademovimento.Item(18, x).Style.BackColor = Color.Yellow
                            End If
                            If tabela.Rows(x).Item(10) = "GIFT CARD" Then
                                grademovimento.Item(9, x).Style.BackColor = Color.Orange
                                grademovimento.Item(10, x).Style.BackColor = Color.Orange
                                grademovimento.Item(11, x).Style.BackColor = Color.Orange
                                grademovimento.Item(15, x).Style.BackColor = Color.Orange
                                grademovimento.Item(16, x).Style.BackColor = Color.Orange
                                grademovimento.Item(17, x).Style.BackColor = Color.Orange
                                grademovimento.Item(18, x).Style.BackColor = Color.Orange
                            End If
                            If tabela.Rows(x).Item(10) = "CORTESIA" Then
                                grademovimento.Item(9, x).Style.BackColor = Color.Aqua
                                grademovimento.Item(10, x).Style.BackColor = Color.Aqua
                                grademovimento.Item(11, x).Style.BackColor = Color.Aqua
                                grademovimento.Item(15, x).Style.BackColor = Color.Aqua
                                grademovimento.Item(16, x).Style.BackColor = Color.Aqua
                                grademovimento.Item(17, x).Style.BackColor = Color.Aqua
                                grademovimento.Item(18, x).Style.BackColor = Color.Aqua
                            End If
                            ' Only this test reads dn (11). The loop above never replaces a NULL
                            ' dn, whereas Button1_Click sets it to empty text.
                            If tabela.Rows(x).Item(11) = "servdn" Then
                                grademovimento.Item(9, x).Style.BackColor = Color.Beige
                                grademovimento.Item(10, x).Style.BackColor = Color.Beige
                                grademovimento.Item(11, x).Style.BackColor = Color.Beige
                                grademovimento.Item(15, x).Style.BackColor = Color.Beige
                                grademovimento.Item(16, x).Style.BackColor = Color.Beige
                                grademovimento.Item(17, x).Style.BackColor = Color.Beige
                                grademovimento.Item(18, x).Style.BackColor = Color.Beige
                            End If
                        End If
                    Next
                Catch ex As Exception
                    ' Any exception inside the Try lands here with the same message, whether it
                    ' came from a query, a conversion or the colouring loop. The refresh steps
                    ' after End Try then still run with whatever tabela holds at that point.
                    MessageBox.Show("Nada encontrado na faixa selecionada")
                End Try
            Else
                Exit Function
            End If
            ' These steps run after a successful query or a caught exception. The Exit Function
            ' paths above skip them.
            esconder()
            ' mostrar_total receives the table that was just bound, or, after a caught exception,
            ' whatever tabela held then, possibly an id lookup result.
            mostrar_total(tabela)
            mostranumero()
            array()
            ' janela is hidden only after the refresh calls, so it stays up while they run.
            janela.Visible = False
            ' Only permifinanceiro "1" shows the financial fields. The Panel1 branch never sets
            ' them, so after a combined-filter run they keep the state the last single-filter run
            ' left.
            If Form1.permifinanceiro = "1" Then
                vis1.Visible = True
                vis11.Visible = True
                vis2.Visible = True
                vis22.Visible = True
                total.Visible = True
            Else
                vis1.Visible = False
                vis11.Visible = False
                vis2.Visible = False
                vis22.Visible = False
                total.Visible = False
            End If
        Else

            ' Checkbox mapping: cpro filters profissional.nome by combopro, copera filters
            ' agenda.operadora by comboopera, cempresa filters agenda.produto by comboempresa, and
            ' ccidade filters produtos.nome by comboservico. Only nine combinations run a query.
            ' No box checked, a single box, cpro+copera+ccidade and cpro+cempresa+ccidade run
            ' none, and the function leaves with the grid cleared.
            If cpro.Checked = True And copera.Checked = True And cempresa.Checked = False And ccidade.Checked = False Then
                ' This combination filters on professional and operator. Names are compared
                ' directly, so an unknown name gives an empty grid with no message. The WHERE
                ' tests produtos.codigo, which drops left-joined rows that have no produtos match,
                ' so in this mode and in the geral and rbcidade queries only service items remain.
                tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor  from itens_pedidos left join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente  where  itens_pedidos.finalizado = 'S' and produtos.codigo = '02' and profissional.ferias='N' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "'  and profissional.nome='" & MySqlHelper.EscapeString(combopro.Text) & "' and agenda.operadora='" & MySqlHelper.EscapeString(comboopera.Text) & "'")
            ElseIf cpro.Checked = True And copera.Checked = True And cempresa.Checked = True And ccidade.Checked = False Then

                ' This combination filters on professional, operator and company, where the
                ' company comboempresa text is compared with agenda.produto.
                tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor  from itens_pedidos left join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente  where  itens_pedidos.finalizado = 'S' and produtos.codigo = '02' and profissional.ferias='N' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "'  and profissional.nome='" & MySqlHelper.EscapeString(combopro.Text) & "' and agenda.operadora='" & MySqlHelper.EscapeString(comboopera.Text) & "'  and agenda.produto='" & MySqlHelper.EscapeString(comboempresa.Text) & "'")
            ElseIf cpro.Checked = True And copera.Checked = True And cempresa.Checked = True And ccidade.Checked = True Then

                ' With all four boxes checked, the service name from comboservico is also compared
                ' with produtos.nome, so a row must match every one of the four texts.
                tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor  from itens_pedidos left join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente  where  itens_pedidos.finalizado = 'S' and produtos.codigo = '02' and profissional.ferias='N' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "'  and profissional.nome='" & MySqlHelper.EscapeString(combopro.Text) & "' and agenda.operadora='" & MySqlHelper.EscapeString(comboopera.Text) & "'  and agenda.produto='" & MySqlHelper.EscapeString(comboempresa.Text) & "' and produtos.nome='" & MySqlHelper.EscapeString(comboservico.Text) & "'")
            ElseIf cpro.Checked = False And copera.Checked = True And cempresa.Checked = True And ccidade.Checked = False Then

                ' This combination filters on operator and company, with no professional or
                ' service condition.
                tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor  from itens_pedidos left join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente  where  itens_pedidos.finalizado = 'S' and produtos.codigo = '02' and profissional.ferias='N' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "'  and agenda.operadora='" & MySqlHelper.EscapeString(comboopera.Text) & "'  and agenda.produto='" & MySqlHelper.EscapeString(comboempresa.Text) & "'")
            ElseIf cpro.Checked = False And copera.Checked = True And cempresa.Checked = False And ccidade.Checked = True Then

                ' This combination filters on operator and service name.
                tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor  from itens_pedidos left join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente  where  itens_pedidos.finalizado = 'S' and produtos.codigo = '02' and profissional.ferias='N' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "'  and agenda.operadora='" & MySqlHelper.EscapeString(comboopera.Text) & "'  and produtos.nome='" & MySqlHelper.EscapeString(comboservico.Text) & "'")
            ElseIf cpro.Checked = False And copera.Checked = True And cempresa.Checked = True And ccidade.Checked = True Then

                ' This combination filters on operator, company and service name, which is the
                ' all-four query without the professional condition.
                tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor  from itens_pedidos left join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente  where  itens_pedidos.finalizado = 'S' and produtos.codigo = '02' and profissional.ferias='N' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "'  and agenda.operadora='" & MySqlHelper.EscapeString(comboopera.Text) & "'  and agenda.produto='" & MySqlHelper.EscapeString(comboempresa.Text) & "' and produtos.nome='" & MySqlHelper.EscapeString(comboservico.Text) & "'")
            ElseIf cpro.Checked = True And copera.Checked = False And cempresa.Checked = True And ccidade.Checked = False Then

                ' This combination filters on professional and company.
                tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor  from itens_pedidos left join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente  where  itens_pedidos.finalizado = 'S' and produtos.codigo = '02' and profissional.ferias='N' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "'  and profissional.nome='" & MySqlHelper.EscapeString(combopro.Text) & "'   and agenda.produto='" & MySqlHelper.EscapeString(comboempresa.Text) & "'")
            ElseIf cpro.Checked = False And copera.Checked = False And cempresa.Checked = True And ccidade.Checked = True Then

                ' This combination filters on company and service name. Spaces inside the quoted
                ' SQL before the opening quote do not change the comparison.
                tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor  from itens_pedidos left join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente  where  itens_pedidos.finalizado = 'S' and produtos.codigo = '02' and profissional.ferias='N' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "'  and agenda.produto=   '" & MySqlHelper.EscapeString(comboempresa.Text) & "'  and produtos.nome='" & MySqlHelper.EscapeString(comboservico.Text) & "'")
            ElseIf cpro.Checked = True And copera.Checked = False And cempresa.Checked = False And ccidade.Checked = True Then

                ' This combination filters on professional and service name.
                tabela = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor  from itens_pedidos left join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente  where  itens_pedidos.finalizado = 'S' and produtos.codigo = '02' and profissional.ferias='N' and data1 BETWEEN  '" & dtinicial & "' and '" & dtfinal & "'  and profissional.nome='" & MySqlHelper.EscapeString(combopro.Text) & "'  and produtos.nome='" & MySqlHelper.EscapeString(comboservico.Text) & "'")
            Else
                Exit Function
            End If
            ' This is the same fix-up as in the single-filter mode, but this branch has no Try, so
            ' a failing query or conversion here propagates to the caller.
            For x As Integer = 0 To tabela.Rows.Count - 1
                If IsDBNull(tabela.Rows(x)(9)) Then
                    tabela.Rows(x)(9) = "False"
                End If
                If IsDBNull(tabela.Rows(x)(6)) Then
                    tabela.Rows(x)(6) = "Dia da Noiva / Pct Serviços"
                End If
                ' For example, a row with sessao 'True', Valor 50 and Desconto 5 ends with
                ' Valor_Unitario and Valor both 0 and Desconto still 5.
                If tabela.Rows(x)(9) = "True" Or tabela.Rows(x)(10) = "Fidelidade" Then
                    tabela.Rows(x)(18) = 0
                    tabela.Rows(x)(16) = 0
                End If
            Next

            ' This is the same logo column as in the single-filter mode, appended after positions
            ' 0 to 18.
            Dim coluna As Object = New DataColumn
            With coluna
                .dataType = Type.GetType("System.Byte[]")
                .AllowDBNull = True
                .ColumnName = "imagem"
                If Form1.tablogo.Rows.Count > 0 Then
                    .DefaultValue = Form1.tablogo.Rows(0).Item(0)
                Else
                    .DefaultValue = New Byte() {}
                End If
            End With
            ' As in the other mode, the logo column lands at position 19.
            tabela.Columns.Add(coluna)

            ' Unlike the single-filter mode, this branch applies no row colouring and leaves the
            ' financial fields' visibility as it was.
            grademovimento.DataSource = tabela
            ' These four calls follow the binding in the same order as the single-filter mode and
            ' Button1_Click, each getting the newly bound table.
            esconder()
            mostrar_total(tabela)
            mostranumero()
            array()
            ' janela is hidden here as well, but the Exit Function path for an unmatched checkbox
            ' combination above never reaches this line.
            janela.Visible = False

        End If

    End Function


End Class
