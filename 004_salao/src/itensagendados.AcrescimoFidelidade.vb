' Part of the itensagendados form that handles two checkout steps: sharing out the amount in
' txtrettroco among the professionals and helpers listed in gradefuncionario, and choosing a
' payment method. The two radio buttons fill the grid's valorprofissional and valorajudante
' columns, either with a fixed equal split or with an editable suggestion. btngravaprofi then
' checks that the grid adds up to that amount, writes one caixinha row per person and closes the
' form. The payment check boxes switch one another off: fidelidade works out the client's loyalty
' points for the current year from finished orders and the fidelidade table, and ckgiftcard locks
' the other methods while panelcard is open. valor2_TextChanged recomputes valor4 from the two
' entered amounts and the total in lblgeral.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Partial Public Class itensagendados
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Splits the amount in txtrettroco equally and locks the grid. The part after End If runs on
    ''' both check and uncheck; when the button is being unchecked, gerar1 and sobra keep their
    ''' default 0, so every share is written as 0.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        Dim gerar1, sobra As Decimal
        If RadioButton1.Checked = True Then
            Dim totalcliente As Decimal = 0


            ' An empty grid leaves nothing to split, and exiting here keeps the panels hidden.
            If gradefuncionario.Rows.Count = 0 Then


                Exit Sub

            End If

            For cont7 As Decimal = 0 To gradefuncionario.Rows.Count - 1
                Dim app = gradefuncionario.Rows(cont7).Cells(1).Value
                Dim ajud = gradefuncionario.Rows(cont7).Cells(3).Value

                If app <> Nothing Then
                    totalcliente += 1
                End If
                If ajud <> 0 Then
                    totalcliente += 1
                End If


            Next
            ' Each named professional and each nonzero cell 3 is one head. With a tip of 100 and
            ' three heads every share is 33.33, and the cent left over (sobra) goes to the first
            ' row's professional, 33.34, so that the shares add up to the tip. If no row counts a
            ' head, totalcliente is 0 and the Decimal division throws.
            gerar1 = CDec(txtrettroco.Text) / totalcliente
            ' Rounding to cents before computing sobra makes sobra the exact remainder, which can
            ' be negative: 200 over three heads gives 66.67 each, 200.01 in all, and sobra is
            ' -0.01.
            gerar1 = Math.Round(gerar1, 2)
            sobra = CDec(txtrettroco.Text) - gerar1 * totalcliente

        End If
        Dim dtv As DataTable = DirectCast(gradefuncionario.DataSource, DataTable)
        Dim dr As DataRow
        For Each dr In dtv.Rows
            ' Every row's professional gets the share, while the helper amount is written only on
            ' rows whose ajudante column is not null.
            dr.Item("valorprofissional") = gerar1
            If (Not IsDBNull(dr.Item("ajudante"))) Then
                dr.Item("valorajudante") = (gerar1)
            End If
        Next
        ' Row 0 absorbs the remainder so the written shares sum exactly to the total, which
        ' btngravaprofi later demands.
        If sobra <> 0 Then dtv.Rows(0).Item("valorprofissional") = gerar1 + sobra
        gradefuncionario.DataSource = dtv
        ' The equal split is locked here; RadioButton2 reopens column 2 for editing.
        gradefuncionario.ReadOnly = True
        panelprofissional.Visible = True
        labeloque.Visible = True
        btngravacaixinha.Visible = False
        gradefuncionario.Visible = True
        btngravaprofi.Visible = True
    End Sub

    ''' <summary>
    ''' Cell 2 holds the professional's amount and cell 5 the helper's, and their sum over all rows
    ''' must equal txtrettroco exactly: with 100 to share, 50, 30 and 20 pass, while 50 and 30 (80)
    ''' are refused as smaller.
    ''' </summary>
    Private Sub btngravaprofi_Click(sender As Object, e As EventArgs) Handles btngravaprofi.Click
        Dim profissional As Object = 0
        Dim acrescimo2, acrescimo As Object
        Dim ajudante As Object = 0
        Dim ajudatt As Object = 0
        Dim totalacresc As Object = 0
        Dim acrescajudante As Object = 0
        Dim totalacresc2 As Object = 0

        For cont As Decimal = 0 To (gradefuncionario.Rows.Count - 1)
            If IsDBNull(gradefuncionario.Rows(CInt(cont)).Cells(2).Value) = False Then
                ' CellEndEdit blanks non-numeric entries; a blank cell 2 is written back as 0, so
                ' the insert loop below also stores 0 for it.
                If gradefuncionario.Rows(cont).Cells(2).Value = "" Then
                    gradefuncionario.Rows(cont).Cells(2).Value = 0
                End If
                acrescimo = gradefuncionario.Rows(cont).Cells(2).Value
                totalacresc += acrescimo

            Else
                totalacresc = totalacresc
            End If

            If IsDBNull(gradefuncionario.Rows(CInt(cont)).Cells(5).Value) = False Then
                ' A blank helper amount adds nothing to the sum, but the cell itself stays blank.
                If gradefuncionario.Rows(cont).Cells(5).Value = "" Then
                    totalacresc2 = totalacresc2
                Else
                    acrescimo2 = gradefuncionario.Rows(cont).Cells(5).Value
                    totalacresc2 += acrescimo2

                End If
            Else
                totalacresc2 = totalacresc2
            End If
        Next
        acrescajudante = totalacresc + totalacresc2
        ' Decimal equality is required, so a mismatch of even one cent leaves the form open with
        ' nothing written.
        If CDec(acrescajudante) > CDec(txtrettroco.Text) Then
            MessageBox.Show("O VALOR INSERIDO É MAIOR QUE O VALOR DA CAIXINHA. CONFIRA OS VALORES")
            Exit Sub
        ElseIf CDec(acrescajudante) < CDec(txtrettroco.Text) Then
            MessageBox.Show("O VALOR INSERIDO É MENOR QUE O VALOR DA CAIXINHA. CONFIRA OS VALORES")
            Exit Sub
        Else

        End If

        For cont2 As Decimal = 0 To (gradefuncionario.Rows.Count - 1)
            profissional = gradefuncionario.Rows(CInt(cont2)).Cells(1).Value
            acrescimo = gradefuncionario.Rows(CInt(cont2)).Cells(2).Value
            ' One caixinha row per professional, flagged 'False'; the comma-to-period swap turns
            ' the locally formatted decimal into SQL's decimal point, and the date is today's in
            ' year-month-day form.
            sqlstring = "insert into caixinha (acrescimo  , nomeprofissional        , data        , ajudante        ) values        (" & "'" & textoSql(Replace(acrescimo, ",", ".")) & "'" & "," & "'" & textoSql(profissional) & "'" & "," & "'" & Format(Date.Now, "yyyy-MM-dd") & "'" & "," & "'False'" & ")"
            executarcomando(sqlstring)
            ajudante = gradefuncionario.Rows(CInt(cont2)).Cells(4).Value
            ajudatt = gradefuncionario.Rows(CInt(cont2)).Cells(5).Value
            ' A second row, flagged 'True', is written only when cell 4 holds a non-empty helper
            ' name.
            If IsDBNull(ajudante) = False Then
                If ajudante <> "" Then
                    sqlstring = "insert into caixinha (acrescimo  , nomeprofissional        , data        , ajudante        ) values        (" & "'" & textoSql(Replace(ajudatt, ",", ".")) & "'" & "," & "'" & textoSql(ajudante) & "'" & "," & "'" & Format(Date.Now, "yyyy-MM-dd") & "'" & "," & "'True'" & ")"
                    executarcomando(sqlstring)
                End If
            End If
        Next
        ' The form closes only after every insert has been issued.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Manual split: each share is prefilled with the rounded equal amount, and the user edits
    ''' column 2 (and column 5 on rows with a helper). No remainder is added here, so 100 over three
    ''' heads prefills 33.33 three times, 99.99 in all, which btngravaprofi refuses until the user
    ''' adjusts it.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then

            Dim linha2 As Integer
            Dim gerar As Decimal
            Dim totalcliente As Decimal = 0


            panelprofissional.Visible = True
            labeloque.Visible = True
            btngravacaixinha.Visible = False
            gradefuncionario.Visible = True
            btngravaprofi.Visible = True
            gradefuncionario.ReadOnly = False
            gradefuncionario.Columns(0).ReadOnly = True
            gradefuncionario.Columns(1).ReadOnly = True
            gradefuncionario.Columns(2).ReadOnly = False
            gradefuncionario.Columns(3).ReadOnly = True
            gradefuncionario.Columns(4).ReadOnly = True
            gradefuncionario.Columns(5).ReadOnly = True

            ' Sorting is disabled because linha2 below indexes grid rows in DataTable order, and a
            ' sorted grid would unlock column 5 on the wrong rows.
            gradefuncionario.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            gradefuncionario.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            gradefuncionario.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
            gradefuncionario.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
            gradefuncionario.Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
            gradefuncionario.Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable

            If gradefuncionario.Rows.Count = 0 Then


                Exit Sub

            End If

            For cont5 As Decimal = 0 To gradefuncionario.Rows.Count - 1
                Dim app = gradefuncionario.Rows(cont5).Cells(1).Value
                Dim ajud = gradefuncionario.Rows(cont5).Cells(3).Value
                If app <> Nothing Then
                    totalcliente += 1
                End If
                If ajud <> 0 Then
                    totalcliente += 1
                End If


            Next
            ' As in RadioButton1, a grid where no row counts a head leaves totalcliente at 0, and
            ' this division throws.
            gerar = CDec(txtrettroco.Text) / totalcliente

            gerar = Math.Round(gerar, 2)


            Dim dtv As DataTable = DirectCast(gradefuncionario.DataSource, DataTable)

            Dim dr As DataRow
            Dim x As Integer = dtv.Rows.Count - 1


            linha2 = 0
            For Each dr In dtv.Rows
                Dim totalclientes As Integer = dtv.Rows.Count - 1
                dr.Item("valorprofissional") = gerar
                If (Not IsDBNull(dr.Item("ajudante"))) Then
                    ' Unlocks the helper amount cell only on rows that have an ajudante,
                    ' overriding the column-wide read-only set above.
                    gradefuncionario.Columns(5).DataGridView.Rows(linha2).Cells(5).ReadOnly = False
                    dr.Item("valorajudante") = gerar
                End If
                linha2 += 1
            Next
            gradefuncionario.DataSource = dtv
            panelprofissional.Visible = True
            labeloque.Visible = True
            btngravacaixinha.Visible = False
            gradefuncionario.Visible = True
            btngravaprofi.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' For the allowed check-box combinations, valor4 is the entered amounts minus the total in
    ''' lblgeral: valor1 50, valor2 30 and lblgeral 70 give 10. With only ckbox2 checked and ckbox4
    ''' clear, valor2 is left out.
    ''' </summary>
    Private Sub valor2_TextChanged(sender As Object, e As EventArgs) Handles valor2.TextChanged

        ' Text that CSng cannot parse, such as letters, throws InvalidCastException, which is
        ' swallowed so valor4 keeps its last value.
        Try
        If ckbox1.Checked = True And ckbox2.Checked = True And ckbox3.Checked = False Then
            ' Periods become commas so that CSng, which parses with the current culture, reads a
            ' comma decimal; assigning Text raises this event again, but the second pass leaves
            ' the text unchanged.
            valor2.Text = Replace(valor2.Text, ".", ",")
            If valor1.Text = "" Then
                ' Blank fields are written back as 0; for valor2 this re-enters the handler.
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
                valor4.Text = CSng(valor1.Text) - CSng(lblgeral.Text)
            End If
        ElseIf ckbox2.Checked = True And ckbox3.Checked = True And ckbox1.Checked = False Then
            If valor1.Text = "" Then
                valor1.Text = 0
            End If
            If valor2.Text = "" Then
                valor2.Text = 0
            End If
            valor4.Text = CSng(valor1.Text) + CSng(valor2.Text) - CSng(lblgeral.Text)
        ElseIf ckbox1.Checked = True And ckbox3.Checked = True And ckbox2.Checked = False Then
            If valor1.Text = "" Then
                valor1.Text = 0
            End If
            If valor2.Text = "" Then
                valor2.Text = 0
            End If
            valor4.Text = CSng(valor1.Text) + CSng(valor2.Text) - CSng(lblgeral.Text)
        End If
        Catch ex As InvalidCastException
        End Try
    End Sub


    ''' <summary>
    ''' Non-numeric entries are blanked; btngravaprofi later reads a blank cell 2 as 0 and leaves a
    ''' blank cell 5 out of the sum.
    ''' </summary>
    Private Sub gradefuncionario_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles gradefuncionario.CellEndEdit
        If Not IsNumeric(gradefuncionario.CurrentCell.Value) Then
            MessageBox.Show("Você deve colocar somente números")
            gradefuncionario.CurrentCell.Value = ""
            gradefuncionario.CurrentCell.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Offers loyalty points as payment only when the client's balance for the current year covers
    ''' the total in lblgeral; otherwise it unchecks itself and falls back to ckbox1.
    ''' </summary>
    Private Sub fidelidade_CheckedChanged(sender As Object, e As EventArgs) Handles fidelidade.CheckedChanged
        If fidelidade.Checked = True Then

            Dim horafinal, horainicial As String
            Dim Consulta As DataTable
            Dim acrescre, pontosp, idlinha, cont, calculo, somapontos, resp, contlin, pego, totalpontofid, pegacliente As Integer
            Dim pregshould As Object
            Dim valorponto As Integer
            Dim desconto, totaldesc, totalsub, subtotalp As Double
            Dim datainicial, ano, datafinal As String
            Dim validade As Date
            Dim dataa, datan As Date
            Dim pontosfid, pontosv, pontosatuais As Integer
            ckbox1.Checked = False
            ckbox2.Checked = False
            ckbox3.Checked = False
            ckgiftcard.Checked = False

            ' The year bounds are text, the current year followed by 0101 and 1231, compared with
            ' data1 in the query.
            datainicial = Date.Now.Year & "0101"
            datafinal = Date.Now.Year & "1231"
            dataa = New Date(CLng(Date.Now.Year & "0101"))
            datan = New Date(CLng(Date.Now.Year & "1231"))
            Consulta = New DataTable

            ' Joining caixa repeats a caixa's subtotal and desconto once per order item, and the
            ' loop below must not count them twice.
            Consulta = banco.Consulta("select agenda.idagenda, agenda.data1 as Data_Agenda,agenda.hora, agenda.nome as Cliente,agenda.idfuncionario,profissional.nome as Profissional, produtos.nome as Servico, caixa.precototal,  agenda.relacao_caixa,   itens_pedidos.subtotal as valor_itenspedido, caixa.desconto, caixa.subtotal  from itens_pedidos inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join agenda on itens_pedidos.idagenda = agenda.idagenda  inner join profissional  on agenda.idfuncionario = profissional.idfuncionario inner join caixa on caixa.relacao_agenda = agenda.relacao_caixa  where data1 BETWEEN  '" & datainicial & "' and '" & datafinal & "' and agenda.idcliente = '" & textoSql(txtagendamento.Text) & "' and itens_pedidos.idproduto = produtos.idproduto and itens_pedidos.idagenda = agenda.idagenda and agenda.idfuncionario = profissional.idfuncionario and itens_pedidos.finalizado = 'S'")
            cont = 0
            acrescre = 1
            ' Adds each caixa's subtotal and desconto once. A new caixa is detected when
            ' relacao_caixa (column 8) differs from the previous row's, and cont trails linhaatual
            ' by one. For relacao_caixa 5, 5, 7, caixa 5 is added at row 0, row 1 is skipped, and
            ' caixa 7 is added at row 2. A caixa whose rows are not adjacent is counted again.
            For linhaatual As Integer = 0 To Consulta.Rows.Count - 1
                Dim linha = Consulta.Rows(linhaatual)
                pontosp = Consulta.Rows(cont).Item(8)
                If linha.Item("relacao_caixa") = (pontosp) Then
                    If acrescre = 1 Then
                        subtotalp = linha("subtotal")
                        desconto = linha("desconto")
                        totaldesc += desconto
                        totalsub += subtotalp
                        If linha.Item("relacao_caixa") = pontosp Then
                            acrescre = 2
                        Else
                            acrescre = 1
                        End If
                    ElseIf acrescre = 2 Then
                        totalsub = totalsub
                        totaldesc = totaldesc
                        cont += 1
                    Else
                    End If
                Else
                    cont += 1
                    idlinha = Consulta.Rows(cont).Item(8)
                    If linha.Item("relacao_caixa") = idlinha Then
                        acrescre = 2
                        totaldesc += linha.Item("desconto")
                        totalsub += linha.Item("subtotal")
                    Else
                        acrescre = 1
                        totaldesc = totaldesc
                        totalsub = totalsub
                    End If
                End If

            Next
            ' Assigning the Double difference to an Integer rounds it to whole currency.
            contlin = totalsub - totaldesc

            Consulta.Clear()

            Consulta = banco.Consulta("select * from fidelidade where data BETWEEN '" & datainicial & "' and '" & datafinal & "' and idcliente = '" & textoSql(txtagendamento.Text) & "' order by idpontos")
            pegacliente = 0
            pontosp = 0
            desconto = 0.0
            Try
                If Consulta.Rows.Count <> 0 Then
                    For i = 0 To Consulta.Rows.Count - 1
                        Dim linha = Consulta.Rows(i)
                        ' acrescimo entries build the balance and desconto entries are subtracted
                        ' from it below; Val reads a null desconto as 0.
                        pegacliente += linha.Item("idpontos")
                        pontosp += linha.Item("acrescimo")
                        desconto += Val(linha("desconto").ToString)
                        If Not IsDBNull(linha.Item("resgate")) Then validade = linha.Item("resgate")
                    Next
                Else
                    pegacliente = 0
                    pontosp = 0
                    desconto = 0.0
                End If
            Catch ex As Exception
                ' Any failure while reading these rows exits with no message and leaves fidelidade
                ' checked.
                Exit Sub
            End Try
            Consulta.Clear()
            Consulta = banco.Consulta("select * from paramfidelis")
            If Consulta.Rows.Count > 0 Then
                Dim linha = Consulta.Rows(0)
                valorponto = linha("valorpontos")
            Else
                MessageBox.Show("O VALOR DOS PONTOS NÃO FOI CONFIGURADO NO CLUBE FIDELIDADE. ESTA FORMA DE PAGAMENTO NÃO PODE SER SELECIONADA NO MOMENTO")
                fidelidade.Checked = False
                ckbox1.Checked = True
                Exit Sub
            End If

            ' contlin 250 with valorponto 10 gives 25 points; the Integer assignment rounds any
            ' fractional points.
            calculo = (contlin / valorponto)


            totalpontofid = (calculo + pontosp)
            ' With 25 computed points, 5 from acrescimo and 10 of desconto, the balance is 20.
            totalpontofid = totalpontofid - desconto


            ' Unchecking fidelidade in these branches re-enters this handler through its Else
            ' branch.
            If totalpontofid = 0 Then

                MessageBox.Show("O CLIENTE NÃO POSSUI PONTOS NO CLUB FIDELIDADE. SELECIONE OUTRA FORMA DE PAGAMENTO")
                fidelidade.Checked = False
                ckbox1.Checked = True
                Exit Sub
            ElseIf totalpontofid < lblgeral.Text Then
                MessageBox.Show("O CLIENTE NÃO POSSUI PONTOS SUFICIENTES NO CLUB FIDELIDADE. SELECIONE OUTRA FORMA DE PAGAMENTO")
                fidelidade.Checked = False
                ckbox1.Checked = True
                Exit Sub
            Else

            End If


            lblreceber.Visible = True
            lblreceber.Text = "Pontos:"
            lblreceber.Top = 467
            lblreceber.Left = 576
            ' ckbox1 is checked again after the other methods were cleared at the start.
            ckbox1.Checked = True


            txtreceber.Visible = True
            ' The amount received is fixed at the total as a whole number and locked, and the
            ' change fields are hidden.
            txtreceber.Text = CInt(lblgeral.Text)
            txtreceber.Top = 460
            txtreceber.Left = 644
            txtreceber.ReadOnly = True

            txttroco.Visible = False
            lbltroco.Visible = False

        Else
            ' Also reached when the branches above uncheck fidelidade; it restores ckbox1 and
            ' makes txtreceber editable.
            fidelidade.Checked = False
            ckbox1.Checked = True
            txtreceber.ReadOnly = False
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            imp = True
        Else
            imp = False
        End If
    End Sub

    Private Sub CheckBox1_Click(sender As Object, e As EventArgs) Handles CheckBox1.Click

        If CheckBox1.Enabled = False Then
            MessageBox.Show("As configurações atuais não permitem impressão de cupom não fiscal")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' While a gift card is being used, the other payment methods and the finish buttons stay
    ''' disabled until the box is unchecked.
    ''' </summary>
    Private Sub ckgiftcard_CheckedChanged(sender As Object, e As EventArgs) Handles ckgiftcard.CheckedChanged
        If ckgiftcard.Checked = True Then
            TextBox1.Text = ""
            TextBox1.Focus()
            ckbox1.Checked = False
            ckbox2.Checked = False
            ckbox3.Checked = False
            fidelidade.Checked = False
            ' Unchecking fidelidade runs its Else branch, which checks ckbox1 again, so ckbox1 is
            ' cleared a second time here.
            ckbox1.Checked = False

            ckbox1.Enabled = False
            ckbox2.Enabled = False
            ckbox3.Enabled = False
            fidelidade.Enabled = False
            btnfinaliza.Enabled = False
            Button1.Enabled = False
            EXCLUIR.Enabled = False
            panelcard.Visible = True
            lbldesc.ReadOnly = True
        Else
            ckgiftcard.Checked = False
            ckbox1.Checked = True
            txtreceber.ReadOnly = False
            panelcard.Visible = False
            panelpagamento.Visible = False
            txtgranafalta.Text = ""
            btnfinaliza.Enabled = True
            Button1.Enabled = True
            EXCLUIR.Enabled = True
            txttroco.ReadOnly = True
            ' This restore branch ends with txtreceber read-only; Button5 makes it editable again
            ' after triggering this branch.
            txtreceber.ReadOnly = True
            lbldesc.ReadOnly = False
            ckbox1.Enabled = True
            ckbox1.Enabled = True
            ckbox2.Enabled = True
            ckbox3.Enabled = True
            fidelidade.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Closes the gift card panel. Unchecking ckgiftcard runs that handler's restore branch, and
    ''' the line after it overrides the branch's final read-only setting on txtreceber.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        panelcard.Visible = False
        ckgiftcard.Checked = False
        ckbox1.Checked = True
        txtreceber.ReadOnly = False
        panelcard.Visible = False
    End Sub


End Class
