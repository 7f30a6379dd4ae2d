Imports System.Data
Imports System.Data.OleDb

Partial Public Class movimentofidelidade
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Runs only when Cliente is checked and txtcli has text. It lists finished items in the date
    ''' range whose appointment client name contains that text, prepares and colours the rows the
    ''' way segue does, appends the logo column and refreshes the totals. On any other input it
    ''' starts Timer1 instead. The permission block at the end runs on every path.
    ''' </summary>
    Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' janela carries the warning while the query runs. It is hidden again at the end of the
        ' search path, but the Timer1 path leaves it visible.
        janela.Visible = True
        janela.Text = "ATENÇÃO! Dependendo do intervalo do período e da velocidade da conexão pode levar vários minutos. O computador pode informar que não está respondendo durante o processo. Aguarde o processamento."
        ' This test uses the untrimmed text and the one below trims it. A name made only of spaces
        ' therefore passes here, clears the grid columns and var, and loads nothing.
        If txtcli.Text <> "" And Cliente.Checked = True Then
            grademovimento.Columns.Clear()
            var.Clear()
            ' Assigning the text to a Date converts it with the current culture. Unparsable text
            ' throws here, and this handler has no Try around it.
            Dim x As Date = datainicial.Text
            Dim do1 As Object = Format(x, "yyyyMMdd")

            Dim y As Date = datafinal.Text
            Dim do2 As Object = Format(y, "yyyyMMdd")

            Dim w As Integer

            'carrega a grade
            If Cliente.Checked And txtcli.Text.Trim <> "" Then
                ' The name is matched anywhere in agenda.nome, because the pattern has % at both
                ' ends. Backslashes and single quotes are doubled before the text goes in, while %
                ' or _ typed by the user still act as LIKE wildcards. There is no produtos.codigo
                ' filter, so services and products both appear.
                var = banco.Consulta("select distinct agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora as Hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,  produtos.sessao,caixa.tp,itens_pedidos.dn,concat(agenda.os,'/',ordemservico.barra) as OS,clientes.cidade as Cidade,agenda.produto as Prod,agenda.operadora as Operadora,  itens_pedidos.subtotal as Valor_Unitario, caixa.desconto as Desconto,  itens_pedidos.subtotal as Valor from itens_pedidos inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa inner join ordemservico on ordemservico.idagenda=agenda.idagenda inner join clientes on clientes.id=agenda.idcliente where itens_pedidos.finalizado = 'S' and agenda.nome like '%" & txtcli.Text.Replace("\", "\\").Replace("'", "''") & "%' and profissional.ferias='N' and data1 BETWEEN  '" & do1 & "' and '" & do2 & "'")
                If var.Rows.Count > 0 Then


                    For w = 0 To var.Rows.Count - 1
                        If IsDBNull(var.Rows(w).Item(9)) Then
                            var.Rows(w).Item(9) = "False"
                        End If
                        If IsDBNull(var.Rows(w).Item(6)) Then
                            var.Rows(w).Item(6) = "Dia da Noiva / Pct Serviços"
                        End If
                        ' Unlike segue, tp (10) and dn (11) are also replaced, here with empty
                        ' text. The comparisons below and in the colouring loop therefore never
                        ' meet DBNull in columns 9 to 11.
                        If IsDBNull(var.Rows(w).Item(10)) Then
                            var.Rows(w).Item(10) = ""
                        End If
                        If IsDBNull(var.Rows(w).Item(11)) Then
                            var.Rows(w).Item(11) = ""
                        End If
                        ' This zeroes Valor (18) and Valor_Unitario (16) for session, Fidelidade
                        ' and servdn rows, while segue zeroes only session and Fidelidade rows.
                        ' For example, a servdn row with Valor 80 shows 0 here but 80 in segue.
                        If var.Rows(w).Item(9) = "True" Or var.Rows(w).Item(10) = "Fidelidade" Or var.Rows(w).Item(11) = "servdn" Then
                            var.Rows(w).Item(18) = 0
                            var.Rows(w).Item(16) = 0
                        End If

                    Next

                    ' The table is bound before colouring because grid cells exist only once the
                    ' grid has rows. Grid row w is treated as table row w.
                    grademovimento.DataSource = var

                    For w = 0 To var.Rows.Count - 1
                        If var.Rows(w).Item(9) = "True" Or var.Rows(w).Item(10) = "Fidelidade" Or var.Rows(w).Item(10) = "GIFT CARD" Or var.Rows(w).Item(10) = "CORTESIA" Or var.Rows(w).Item(11) = "servdn" Then
                            grademovimento.Item(9, w).Style.BackColor = Color.Yellow
                            grademovimento.Item(10, w).Style.BackColor = Color.Yellow
                            grademovimento.Item(11, w).Style.BackColor = Color.Yellow
                            grademovimento.Item(15, w).Style.BackColor = Color.Yellow
                            grademovimento.Item(16, w).Style.BackColor = Color.Yellow
                            grademovimento.Item(17, w).Style.BackColor = Color.Yellow
                            grademovimento.Item(18, w).Style.BackColor = Color.Yellow
                            If var.Rows(w).Item(10) = "Fidelidade" Then

                                ' In this handler a Fidelidade row turns GreenYellow in all seven
                                ' coloured columns, whereas segue leaves columns 11 and 15 to 18
                                ' yellow.
                                grademovimento.Item(9, w).Style.BackColor = Color.GreenYellow
                                grademovimento.Item(10, w).Style.BackColor = Color.GreenYellow
                                grademovimento.Item(11, w).Style.BackColor = Color.GreenYellow

                                grademovimento.Item(15, w).Style.BackColor = Color.GreenYellow
                                grademovimento.Item(16, w).Style.BackColor = Color.GreenYellow
                                grademovimento.Item(17, w).Style.BackColor = Color.GreenYellow
                                grademovimento.Item(18, w).Style.BackColor = Color.GreenYellow
                            End If
                            If var.Rows(w).Item(10) = "GIFT CARD" Then

                                grademovimento.Item(9, w).Style.BackColor = Color.Orange
                                grademovimento.Item(10, w).Style.BackColor = Color.Orange
                                grademovimento.Item(11, w).Style.BackColor = Color.Orange

                                grademovimento.Item(15, w).Style.BackColor = Color.Orange
                                grademovimento.Item(16, w).Style.BackColor = Color.Orange
                                grademovimento.Item(17, w).Style.BackColor = Color.Orange
                                grademovimento.Item(18, w).Style.BackColor = Color.Orange
                            End If
                            If var.Rows(w).Item(10) = "CORTESIA" Then

                                grademovimento.Item(9, w).Style.BackColor = Color.Aqua
                                grademovimento.Item(10, w).Style.BackColor = Color.Aqua
                                grademovimento.Item(11, w).Style.BackColor = Color.Aqua
                                ' CORTESIA alone also paints column 12 (OS), which is hidden
                                ' further down, so that colour is not seen.
                                grademovimento.Item(12, w).Style.BackColor = Color.Aqua

                                grademovimento.Item(15, w).Style.BackColor = Color.Aqua
                                grademovimento.Item(16, w).Style.BackColor = Color.Aqua
                                grademovimento.Item(17, w).Style.BackColor = Color.Aqua
                                grademovimento.Item(18, w).Style.BackColor = Color.Aqua

                            End If

                            If var.Rows(w).Item(11) = "servdn" Then


                                grademovimento.Item(9, w).Style.BackColor = Color.Beige
                                grademovimento.Item(10, w).Style.BackColor = Color.Beige
                                grademovimento.Item(11, w).Style.BackColor = Color.Beige

                                grademovimento.Item(15, w).Style.BackColor = Color.Beige
                                grademovimento.Item(16, w).Style.BackColor = Color.Beige
                                grademovimento.Item(17, w).Style.BackColor = Color.Beige
                                grademovimento.Item(18, w).Style.BackColor = Color.Beige
                            End If
                        End If
                    Next
                    ' The logo column is appended after colouring, so it becomes position 19 and
                    ' the indices 0 to 18 used above stay valid. Its DefaultValue fills every
                    ' existing row.
                    Dim x3 = New DataColumn()

                    x3.dataType = Type.GetType("System.Byte[]")
                    x3.AllowDBNull = True
                    x3.ColumnName = "imagem"
                    If Form1.tablogo.Rows.Count > 0 Then
                        x3.DefaultValue = Form1.tablogo.Rows(0).Item(0)

                    Else
                        x3.DefaultValue = New Byte() {}
                    End If

                    var.Columns.Add(x3)

                    grademovimento.DataSource = var
                    ' This hides OS (12) and Cidade (13) by position, so a change to the select
                    ' list also changes which columns are hidden.
                    grademovimento.Columns(12).Visible = False
                    grademovimento.Columns(13).Visible = False
                    janela.Visible = False
                    esconder()
                    mostrar_total(var)
                    mostranumero()
                    array()
                End If
            End If
            ' Reached also when the query returned no rows. In that case the grid keeps no columns
            ' and the total, number and array refresh calls are skipped.
            janela.Visible = False

        Else
            ' Reached when Cliente is unchecked or txtcli is empty. No query runs in this handler
            ' on that path.
            Timer1.Start()
        End If
        ' Only the text "1" shows the five financial controls, and any other value hides them.
        ' This runs after both the search path and the Timer1 path.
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
    End Sub


End Class
