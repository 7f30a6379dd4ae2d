' Drives the grid of a service-order search form. Typed text in the search box is forced to upper
' case, and a double click opens one of three other forms for the clicked order. esconde trims the
' grid to its display columns, and mostrar_total rewrites each caixa group's discounts in the
' table it is given and sums the totals shown below the grid. All three grid methods address cells
' by fixed column index, so the grid's column order is shared by all of them: for example 1 is the
' agenda id, 23 the order number, 31 the client name and 41 the barcode, as the double-click
' handler passes them on. mostrar_total also expects grid row i to be row i of its table.
Imports MySql.Data.MySqlClient
Imports agsXMPP
Imports agsXMPP.protocol.client
Imports Zen.Barcode
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Globalization.DateTimeFormatInfo
Imports System.Drawing.Imaging
Imports System.Web
Imports RatingControl
Imports System.Runtime.InteropServices
Partial Public Class consultaos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The upper-case character is inserted as the selection and the key is marked handled, which
    ''' replaces the lower-case keystroke; like a normal keystroke it overwrites any selected text,
    ''' and other characters pass through unchanged.
    ''' </summary>
    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        If Char.IsLower(e.KeyChar) Then
            TextBox1.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If
    End Sub

    Private Sub gradeos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gradeos.CellDoubleClick
        ' Double clicks on the row-header column are ignored. A click on a column header (row -1)
        ' still passes, and every branch reads from CurrentRow rather than from e.RowIndex.
        If e.ColumnIndex < 0 Then Exit Sub
        ' The header text of the clicked column picks the target: Empresa opens detalhesos, Data1
        ' opens fichaestetica, and any other column opens ordemservicoe.
        If gradeos.Columns(e.ColumnIndex).HeaderText = "Empresa" Then
            detalhesos.os = gradeos.CurrentRow.Cells(23).Value
            detalhesos.oscli.Text = gradeos.CurrentRow.Cells(23).Value
            detalhesos.nomcli.Text = gradeos.CurrentRow.Cells(31).Value
            detalhesos.barra.Text = gradeos.CurrentRow.Cells(41).Value
            detalhesos.Show()
            detalhesos.BringToFront()
        ElseIf gradeos.Columns(e.ColumnIndex).HeaderText = "Data1" Then
            Dim idagendamento As Integer
            Dim numos As String
            Dim barra As String
            idagendamento = gradeos.CurrentRow.Cells(1).Value
            numos = gradeos.CurrentRow.Cells(23).Value
            barra = gradeos.CurrentRow.Cells(41).Value
            ' Here the form is shown before its fields are filled, the reverse of the other
            ' branches; cell 31 goes into both name boxes.
            fichaestetica.Show()
            fichaestetica.origem = "ordemservico"
            fichaestetica.nomecliente.Text = gradeos.CurrentRow.Cells(31).Value
            fichaestetica.txtidagenda.Text = idagendamento
            fichaestetica.txtprofissional.Text = gradeos.CurrentRow.Cells(30).Value
            fichaestetica.txtnome.Text = gradeos.CurrentRow.Cells(31).Value
            fichaestetica.txtos.Text = numos
        Else
            ' Cancelled orders open with origem "log" and estado "alterado" and keep tipoos from
            ' seletageral; the active list instead uses origem "consultaos" and derives tipoos
            ' from rbtodas.
            If rbcanceladas.Checked = True Then
                ' The form is closed first, then refilled and shown, so it comes up again for the
                ' newly clicked row instead of staying open on an earlier one.
                ordemservicoe.Close()
                ordemservicoe.idagenda.Text = gradeos.CurrentRow.Cells(1).Value
                ordemservicoe.origem = "log"
                ordemservicoe.estado = "alterado"
                ordemservicoe.txtnumos.Text = gradeos.CurrentRow.Cells(23).Value
                ordemservicoe.barra.Text = gradeos.CurrentRow.Cells(41).Value
                ordemservicoe.tipoos = seletageral
                ordemservicoe.Show()
                ordemservicoe.BringToFront()
            Else
                ordemservicoe.Close()
                ordemservicoe.idagenda.Text = gradeos.CurrentRow.Cells(1).Value
                ordemservicoe.origem = "consultaos"
                ordemservicoe.txtnumos.Text = gradeos.CurrentRow.Cells(23).Value
                ordemservicoe.barra.Text = gradeos.CurrentRow.Cells(41).Value
                ' This value is replaced by the rbtodas test right below, so tipoos ends up as the
                ' string "True" when all orders are listed and "False" otherwise.
                ordemservicoe.tipoos = seletageral
                If rbtodas.Checked = True Then
                    ordemservicoe.tipoos = "True"
                Else
                    ordemservicoe.tipoos = "False"
                End If
                ordemservicoe.BringToFront()
                ordemservicoe.Show()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Columns 0–26, 32–42 and 57 are hidden in every view, which leaves 27–31 on screen plus
    ''' whatever part of 43–56 the view allows.
    ''' </summary>
    Private Sub esconde()
        gradeos.Columns(0).Visible = False
        gradeos.Columns(1).Visible = False
        gradeos.Columns(2).Visible = False
        gradeos.Columns(3).Visible = False
        gradeos.Columns(4).Visible = False
        gradeos.Columns(5).Visible = False
        gradeos.Columns(6).Visible = False
        gradeos.Columns(7).Visible = False
        gradeos.Columns(8).Visible = False
        gradeos.Columns(9).Visible = False
        gradeos.Columns(10).Visible = False
        gradeos.Columns(11).Visible = False
        gradeos.Columns(12).Visible = False
        gradeos.Columns(13).Visible = False
        gradeos.Columns(14).Visible = False
        gradeos.Columns(15).Visible = False
        gradeos.Columns(16).Visible = False
        gradeos.Columns(17).Visible = False
        gradeos.Columns(18).Visible = False
        gradeos.Columns(19).Visible = False
        gradeos.Columns(20).Visible = False
        gradeos.Columns(21).Visible = False
        gradeos.Columns(22).Visible = False
        gradeos.Columns(23).Visible = False
        gradeos.Columns(24).Visible = False
        gradeos.Columns(25).Visible = False
        gradeos.Columns(26).Visible = False
        gradeos.Columns(32).Visible = False
        gradeos.Columns(33).Visible = False
        gradeos.Columns(34).Visible = False
        gradeos.Columns(35).Visible = False
        gradeos.Columns(36).Visible = False
        gradeos.Columns(37).Visible = False
        gradeos.Columns(38).Visible = False
        gradeos.Columns(39).Visible = False
        gradeos.Columns(40).Visible = False
        gradeos.Columns(41).Visible = False
        gradeos.Columns(42).Visible = False
        gradeos.Columns(57).Visible = False

        ' Outside the cancelled view, 43–45 and 47–56 are hidden too, so only column 46 of that
        ' range stays visible, and colorir runs. In the cancelled view nothing here touches those
        ' columns, so they keep whatever visibility they already had.
        If rbcanceladas.Checked = False Then
            gradeos.Columns(43).Visible = False
            gradeos.Columns(44).Visible = False
            gradeos.Columns(45).Visible = False
            gradeos.Columns(47).Visible = False
            gradeos.Columns(48).Visible = False
            gradeos.Columns(49).Visible = False
            gradeos.Columns(50).Visible = False
            gradeos.Columns(51).Visible = False
            gradeos.Columns(52).Visible = False
            gradeos.Columns(53).Visible = False
            gradeos.Columns(54).Visible = False
            gradeos.Columns(55).Visible = False
            gradeos.Columns(56).Visible = False
            colorir()
        End If
        ' Fill mode shares the grid's width among the visible columns; Mono shares it again only on a
        ' layout, not when a column is hidden, so the columns left would keep 1/58 of the width.
        gradeos.PerformLayout()



    End Sub
    ''' <summary>
    ''' Recomputes desconto and Valor on the rows of tabela group by group, keyed by relacao_caixa,
    ''' then sums three grid columns into the labels under the grid. A group's discount ratio comes
    ''' from its caixa row: the fourth column divided by the third, times 100. For example 20 over
    ''' 200 gives 10, so a row with Valor_Unitario 50 gets desconto 5 and Valor 45.
    ''' </summary>
    Sub mostrar_total(tabela As DataTable)
        Dim desct, valor, total, descconta As Decimal
        Dim idagen, idagenorde As Integer
        Dim ios As String
        Dim pesquisa As DataTable
        Dim sessao As Boolean = False
        Dim valoritem, valortot, valoritem_incial, percent, perc As Decimal
        Dim bi, soma_desc, bonus As Decimal
        Dim conta_agenda As Integer
        Dim desconta, conta, cortesia, cortesia_desconto, desc_item As Object
        Dim rowsltivre() As DataRow
        ' All reads and writes for one row sit inside a single Try. Any failure (a null cell, an
        ' empty query result read at Rows(0), a failed division) skips the rest of that row,
        ' including its share of desct and total.
        For i As Integer = 0 To tabela.Rows.Count - 1
            Try
                ' An order not yet closed has no caixa group (null) and counts as group 0.
                idagenorde = If(IsDBNull(gradeos.Item(45, i).Value), 0, gradeos.Item(45, i).Value)
                ' ios and the column 54 test further down decide which amount column this row adds
                ' to desct.
                ios = gradeos.Item(53, i).Value

                ' A group is processed only at its first grid row in a run. idagen starts at 0, so
                ' leading rows of group 0 fall to the Else. Because only the last group is
                ' remembered, a group whose rows are not adjacent is processed again when it
                ' reappears.
                If (idagen <> idagenorde) Then ' se a proxima row for diferente do  ultimo idagenda

                    ' Select returns every row of the group wherever it sits in the table, so the
                    ' writes below also reach rows the outer loop has not yet visited.
                    rowsltivre = tabela.Select("relacao_caixa = '" & idagenorde & "'")
                    For Each DataRow1 In rowsltivre

                        ' Discounted, non-session, non-Fidelidade rows get the ratio applied here
                        ' before the general passes below. Each pass recomputes desconto from
                        ' Valor_Unitario rather than from the previous desconto, so repeating a
                        ' pass leaves the same numbers.
                        If DataRow1.Item("tp") <> "Fidelidade" AndAlso (DataRow1.Item("desconto") > 0 And DataRow1.Item("sessao") = "False") Then
                            valor = valor + DataRow1.Item("Valor_Unitario")

                            sqlstring = "select count(idagenda) from agenda where relacao_caixa='" & idagenorde & "'"
                            pesquisa = banco.Consulta(sqlstring)

                            conta_agenda = pesquisa.Rows(0).Item(0)
                            ' This pass runs only when more than one agenda row shares this
                            ' relacao_caixa; it reads Rows(0) of the caixa lookup directly.
                            If (conta_agenda > 1) Then
                                pesquisa = banco.Consulta("select * from caixa where relacao_agenda='" & idagenorde & "'")
                                desconta = pesquisa.Rows(0).Item(2)
                                conta = pesquisa.Rows(0).Item(3)
                                If (conta = 0 And desconta = 0) Then
                                    cortesia_desconto = 0
                                Else
                                    ' This division has no local Try, so if it throws, the whole
                                    ' grid row ends in the outer Catch.
                                    cortesia_desconto = (conta / desconta) * 100
                                End If

                                rowsltivre = tabela.Select("relacao_caixa = '" & idagenorde & "'")
                                For Each DataRow5 In rowsltivre

                                    percent = DataRow5.Item("Valor_Unitario") * cortesia_desconto
                                    DataRow5.Item("desconto") = percent / 100
                                    valoritem = DataRow5.Item("Valor_Unitario") - DataRow5.Item("desconto")
                                    DataRow5.Item("Valor") = valoritem
                                    desc_item = DataRow5.Item("desconto")
                                    valor = DataRow5.Item("Valor")
                                    If (valor = 0) Then
                                        valor = 1
                                    End If

                                    descconta = descconta + DataRow5.Item("desconto")
                                    vis22.Text = Format(descconta, "R$ 0.00")


                                    DataRow5.Item("Valor") = valoritem
                                    valortot = valortot + DataRow5.Item("Valor")

                                Next DataRow5
                            End If
                            pesquisa = banco.Consulta("select * from caixa where relacao_agenda='" & idagenorde & "'")
                            desconta = pesquisa.Rows(0).Item(2)
                            conta = pesquisa.Rows(0).Item(3)
                            ' If the division throws, this group gets no ratio discount.
                            cortesia_desconto = 0
                            Try
                                If (conta = 0 And desconta = 0) Then
                                    cortesia_desconto = 0
                                Else
                                    cortesia_desconto = (conta / desconta) * 100
                                End If

                            Catch
                            End Try


                            rowsltivre = tabela.Select("relacao_caixa = '" & idagenorde & "'")
                            For Each DataRow5 In rowsltivre

                                percent = DataRow5.Item("Valor_Unitario") * cortesia_desconto
                                DataRow5.Item("desconto") = percent / 100
                                valoritem = DataRow5.Item("Valor_Unitario") - DataRow5.Item("desconto")
                                DataRow5.Item("Valor") = valoritem
                                desc_item = DataRow5.Item("desconto")
                                valor = DataRow5.Item("Valor")
                                If (valor = 0) Then
                                    valor = 1
                                End If

                                descconta = descconta + DataRow5.Item("desconto")
                                vis22.Text = Format(descconta, "R$ 0.00")


                                DataRow5.Item("Valor") = valoritem
                                valortot = valortot + DataRow5.Item("Valor")

                            Next DataRow5
                        End If


                        ' From here on, the passes run for every row of the group, once per
                        ' DataRow1, whatever its tp or desconto.
                        valor = valor + DataRow1.Item("Valor_Unitario")
                        sqlstring = "select count(idagenda) from agenda where relacao_caixa='" & idagenorde & "'"
                        pesquisa = banco.Consulta(sqlstring)

                        conta_agenda = pesquisa.Rows(0).Item(0)
                        If (conta_agenda > 1) Then
                            pesquisa = banco.Consulta("select * from caixa where relacao_agenda='" & idagenorde & "'")
                            desconta = pesquisa.Rows(0).Item(2)
                            conta = pesquisa.Rows(0).Item(3)
                            Try
                                If (conta = 0 And desconta = 0) Then
                                    cortesia = 0
                                Else
                                    cortesia = (conta / desconta) * 100
                                End If
                            Catch
                            End Try


                            rowsltivre = tabela.Select("relacao_caixa = '" & idagenorde & "'")
                            For Each DataRow4 In rowsltivre

                                percent = DataRow4.Item("Valor_Unitario") * cortesia
                                DataRow4.Item("desconto") = percent / 100
                                valoritem = DataRow4.Item("Valor_Unitario") - DataRow4.Item("desconto")
                                DataRow4.Item("Valor") = valoritem
                                desc_item = DataRow4.Item("desconto")
                                valor = DataRow4.Item("Valor")
                                If (valor = 0) Then
                                    valor = 1
                                End If

                                descconta = descconta + DataRow4.Item("desconto")
                                vis22.Text = Format(descconta, "R$ 0.00")


                                DataRow4.Item("Valor") = valoritem
                                valortot = valortot + DataRow4.Item("Valor")

                            Next DataRow4
                        End If
                        pesquisa = banco.Consulta("select * from caixa where relacao_agenda='" & idagenorde & "'")
                        ' A group without a caixa row gets ratio 0, which resets each row's
                        ' desconto to 0 and its Valor to Valor_Unitario.
                        If pesquisa.Rows.Count = 0 Then
                            desconta = 0
                            conta = 0
                        Else
                            desconta = pesquisa.Rows(0).Item(2)
                            conta = pesquisa.Rows(0).Item(3)
                        End If


                        cortesia = 0
                        Try
                            If (conta = 0 And desconta = 0) Then
                                cortesia = 0
                            Else
                                cortesia = (conta / desconta) * 100
                            End If
                        Catch
                        End Try
                        rowsltivre = tabela.Select("relacao_caixa = '" & idagenorde & "'")
                        For Each DataRow2 In rowsltivre

                            ' This last pass sets the values the rows keep. Gift card and cortesia
                            ' amounts are added after desconto is reset from the ratio, so each
                            ' amount is counted once even though the pass repeats for every row of
                            ' the group.
                            percent = DataRow2.Item("Valor_Unitario") * cortesia
                            DataRow2.Item("desconto") = percent / 100
                            valoritem = DataRow2.Item("Valor_Unitario") - DataRow2.Item("desconto")
                            DataRow2.Item("Valor") = valoritem
                            desc_item = DataRow2.Item("desconto")
                            valor = DataRow2.Item("Valor")
                            If (valor = 0) Then
                                valor = 1
                            End If
                            descconta = descconta + DataRow2.Item("desconto")
                            vis22.Text = Format(descconta, "R$ 0.00")

                            ' A GIFT CARD row also takes the valor of its own caixa entry, matched
                            ' by idagendamento and tp, as extra discount. For example, a ratio
                            ' discount of 5 plus a 20 gift card on a 50 item gives desconto 25 and
                            ' Valor 25.
                            If DataRow2.Item("tp") = "GIFT CARD" Then
                                Dim idagendamento
                                Dim rsmenot
                                idagendamento = DataRow2.Item("idagenda")
                                rsmenot = banco.Consulta("select valor from caixa where idagendamento=" & idagendamento & " and tp='GIFT CARD'")
                                If rsmenot.Rows.Count <> 0 Then
                                    Dim somposititem
                                    somposititem = rsmenot.Rows(0)(0)


                                    DataRow2.Item("desconto") = DataRow2.Item("desconto") + somposititem
                                    DataRow2.Item("Valor") = DataRow2.Item("Valor_Unitario") - DataRow2.Item("desconto")


                                End If
                            End If

                            ' CORTESIA rows work the same way with their own caixa entry; if none
                            ' exists, the row keeps only the ratio discount.
                            If DataRow2.Item("tp") = "CORTESIA" Then
                                Dim idagendamento
                                Dim rsmenot
                                idagendamento = DataRow2.Item("idagenda")
                                rsmenot = banco.Consulta("select valor from caixa where idagendamento=" & idagendamento & " and tp='CORTESIA'")
                                If rsmenot.Rows.Count <> 0 Then
                                    Dim somposititem
                                    somposititem = rsmenot.Rows(0)(0)


                                    DataRow2.Item("desconto") = DataRow2.Item("desconto") + somposititem
                                    DataRow2.Item("Valor") = DataRow2.Item("Valor_Unitario") - DataRow2.Item("desconto")


                                End If
                            End If


                        Next DataRow2
                        ' Set once per DataRow1, so the next grid row with the same relacao_caixa
                        ' skips the group branch.
                        idagen = idagenorde

                    Next DataRow1
                Else
                    ' Only group 0 is reworked on repeat rows; a repeated nonzero group does
                    ' nothing here.
                    If idagenorde = 0 Then

                        rowsltivre = tabela.Select("relacao_caixa = '" & idagenorde & "'")
                        For Each DataRow3 In rowsltivre
                            descconta = DataRow3.Item("desconto")
                            If (descconta = 0) Then

                                bi = DataRow3.Item("Valor_Unitario")
                                valoritem_incial = DataRow3.Item("Valor_Unitario")
                            Else
                                valor = DataRow3.Item("Valor")
                                ' The discount is rescaled from Valor to Valor_Unitario. With unit
                                ' price 100, desconto 10 and Valor 90, the share is 10/90 ≈
                                ' 0.1111, so desconto becomes 11.11 and Valor 88.89. This runs for
                                ' each grid row of group 0 that reaches it, each time on the
                                ' values the previous run wrote; a zero Valor with a nonzero
                                ' desconto throws.
                                percent = descconta / valor
                                perc = DataRow3.Item("Valor_Unitario") * percent
                                DataRow3.Item("desconto") = perc
                                bi = DataRow3.Item("Valor_Unitario") - perc

                                DataRow3.Item("Valor") = bi
                            End If


                            soma_desc = soma_desc + bi

                            idagen = idagenorde

                        Next DataRow3
                    End If
                End If
                ' Non-session rows outside Fidelidade add column 50 to desct, and every other row
                ' adds column 49. Column 51 always goes into total, so desct 100 and total 10 show
                ' R$ 90.00 in txtvalor.
                If (ios = "False") And gradeos.Item(54, i).Value <> "Fidelidade" Then
                    desct = desct + gradeos.Item(50, i).Value
                Else
                    desct = desct + gradeos.Item(49, i).Value
                End If

                total = total + gradeos.Item(51, i).Value


            Catch ex As Exception
            End Try
            ' The labels are rewritten after every row, outside the Try, so they show the sums
            ' reached so far even when a row failed. With an empty table they keep their previous
            ' text.
            txtvalor.Text = Format(desct - total, "R$ 0.00")
            vis11.Text = Format(desct, "R$ 0.00")
            ' This replaces the running discount that the group loops wrote into vis22, so after
            ' each row the label shows the summed column 51.
            vis22.Text = Format(total, "R$ 0.00")
            vis1.Visible = True
            vis11.Visible = True
            vis2.Visible = True
            vis22.Visible = True


        Next i

        ' An empty grid leaves lbcontagem at its previous count.
        If gradeos.Rows.Count > 0 Then
            lbcontagem.Text = gradeos.Rows.Count
        End If

    End Sub

End Class
