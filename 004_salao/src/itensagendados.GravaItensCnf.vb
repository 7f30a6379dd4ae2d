' Saves the items of a salon booking, taken from the grid dgdgrade2, to the database.
' grava_itens_cnf works out up to two payment methods and amounts from the checkboxes, combos and
' labels, then inserts one itens_cnf row per grid row. Each of those rows repeats the same payment
' and form totals. gravar_itens_pdv walks the same grid, lowers each product's stock through
' baixarestoquepdv and valorestoquepdv, and inserts an itens_pedidos row before asking Form1 to
' reload its stock data. Both methods build their SQL in the shared sqlstring field, and sqltexto
' doubles single quotes so text fits inside the quoted literals.
Imports System.Data.OleDb
Imports System.Data
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class itensagendados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing or DBNull becomes an empty string, so the column receives ''. Otherwise quotes are
    ''' doubled, so it's becomes it''s.
    ''' </summary>
    Private Function sqltexto(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return Replace(CStr(valor), "'", "''")
    End Function

    Private Function grava_itens_cnf()

        ' An exception at any step ends the method without notice, and rows already inserted stay
        ' in itens_cnf.
        Try

            Dim fopa As Object
            Dim fopb As Object
            Dim nums As String
            Dim nums2 As String
            Dim nums3 As String
            ' These are cleared first so amounts from an earlier call do not carry over into a
            ' branch that leaves them untouched.
            valor1fin = ""
            valor2fin = ""
            If valor1.Text <> "" Then

                ' Format follows the current culture and can give 12,50. The insert later swaps
                ' the comma for a dot to give 12.50.
                valor1fin = Format(CDbl(valor1.Text), "0.00")
            End If

            If valor2.Text <> "" Then
                valor2fin = Format(CDbl(valor2.Text), "0.00")
            End If


            ' The checkbox combination chooses the pair of methods fopa and fopb. Any combination
            ' not matched here falls to the final Else.
            If ckbox1.Checked = True And ckbox2.Checked = True And ckbox3.Checked = False Then ' DINHEIRO + CARTAO
                fopa = "DINHEIRO"
                fopb = cartao2.Text
                ' The instalment count from num2 is appended only for a method other than CHEQUE
                ' or DINHEIRO while num2 is shown. For example, a card named C with 3 becomes "C 3
                ' X".
                If fopb <> "CHEQUE" And (fopb <> "DINHEIRO" And num2.Visible) Then
                    nums = num2.Text
                    fopb = fopb & " " & num2.Text & " X"
                Else : nums = ""
                End If




            ElseIf ckbox1.Checked = True And ckbox3.Checked = True And ckbox2.Checked = False Then 'DINHEIRO + CHEQUE
                fopa = "DINHEIRO"
                fopb = "CHEQUE"
            ElseIf ckbox1.Checked = False And ckbox2.Checked = True And ckbox3.Checked = False Then ' CARTAO
                fopa = cartao1.Text
                fopb = ""
                ' A single card pays the whole lblgeral total, so any typed amounts are replaced
                ' and the second amount is cleared.
                valor1fin = Format(CDbl(lblgeral.Text), "0.00")
                valor2fin = ""

                If fopa <> "CHEQUE" And (fopa <> "DINHEIRO" And num1.Visible) Then
                    nums2 = num1.Text
                    fopa = fopa & " " & num1.Text & " X"
                Else : nums2 = ""
                End If

                ' With ckbox4 shown and checked, the single-card case becomes two cards. It keeps
                ' the amounts set just above.
                If ckbox4.Visible = True And ckbox4.Checked = True Then 'CARTAO + CARTAO
                    fopa = cartao1.Text
                    fopb = cartao2.Text

                    If fopb <> "CHEQUE" And (fopb <> "DINHEIRO" And num2.Visible) Then
                        nums = num2.Text
                        fopb = fopb & " " & num2.Text & " X"
                    Else : nums = ""
                    End If
                End If

            ElseIf ckbox1.Checked = True And ckbox3.Checked = True And ckbox2.Checked = False Then ' DINHEIRO + CHEQUE
                fopa = "DINHEIRO"
                fopb = "CHEQUE"
            ElseIf ckbox2.Checked = True And ckbox3.Checked = True And ckbox1.Checked = False Then ' CARTAO + CHEQUE
                fopa = cartao1.Text
                fopb = "CHEQUE"
                If fopa <> "CHEQUE" And (fopa <> "DINHEIRO" And num1.Visible) Then
                    nums3 = num1.Text
                    fopa = fopa & " " & num1.Text & " X"
                Else : nums3 = ""
                End If
            ElseIf ckbox2.Checked = False And ckbox3.Checked = False And ckbox1.Checked = False And ckgiftcard.Checked = True Then  ' GIFT CARD
                ' The gift card amounts are taken as typed from txtreceber and txtgranafalta,
                ' without the 0.00 formatting used in the other branches.
                fopa = "GIFT CARD"
                fopb = combocard.Text
                valor1fin = txtreceber.Text
                valor2fin = txtgranafalta.Text

                If fopb <> "CHEQUE" And (fopb <> "DINHEIRO" And num3.Visible) Then
                    nums3 = num3.Text
                    fopb = fopb & " " & num3.Text & " X"
                Else : nums3 = ""
                End If

            Else : valor1fin = Format(CDbl(lblgeral.Text), "0.00")
                ' Any other combination, such as no box checked and no gift card, records tp as
                ' the only method for the full lblgeral total.
                fopa = tp
                fopb = ""
            End If

            ' Each grid row gets its own insert, but the payment methods, amounts and form totals
            ' are the same on every row.
            For i As Integer = 0 To dgdgrade2.Rows.Count - 1


                forma1 = fopa
                forma2 = fopb
                vl1 = valor1fin
                vl2 = valor2fin

                valorunitario = dgdgrade2.Rows(i).Cells(7).Value
                valortotal = dgdgrade2.Rows(i).Cells(9).Value
                valorunitario = Format(CDbl(valorunitario), "0.00")
                valortotal = Format(CDbl(valortotal), "0.00")
                stringtratada = dgdgrade2.Rows(i).Cells(5).Value
                tamanho = Len(stringtratada)

                ' A description longer than 15 characters is cut to 15 and gets a dot. A
                ' 20-character text is stored as 16 characters.
                If tamanho > 15 Then
                    stringtratada = stringtratada.Substring(0, 15)
                    stringtratada = stringtratada & "."
                End If

                nomeprof = dgdgrade2.Rows(i).Cells(2).Value
                ' The name is cut to its first word only when the first space is at index 2 or
                ' later. For "Xxx Yyy" the space is at 3, giving "Xxx", while a space at index 0
                ' or 1 leaves the name whole.
                numb = nomeprof.IndexOf(Space(1))
                If numb > 1 Then
                    Dim val1 As Integer
                    val1 = nomeprof.IndexOf(" ")
                    nomeprof = nomeprof.Substring(0, val1)
                End If

                valorunitario = dgdgrade2.Rows(i).Cells(7).Value
                valortotal = dgdgrade2.Rows(i).Cells(9).Value
                valorunitario = Format(CDbl(valorunitario), "0.00")
                valortotal = Format(CDbl(valortotal), "0.00")
                ' Every value is written as a quoted literal, and each decimal has its comma
                ' replaced by a dot before insertion.
                sqlstring = "insert into itens_cnf (" &
                        "codigo_cnf, " &
                        "        cod_serv, " &
                        "        descricao, " &
                        "        profissional, " &
                        "     qtd, " &
                        "           vu, " &
                        "               vt, " &
                        "              sub_total, " &
            "        desconto, " &
            "         total ,  " &
            "         forma1, " &
            "           valor1, " &
            "           forma2 , " &
            "          valor2 " &
            "           ) values ('" & sqltexto(codigo) & "'" &
            ",'" & codserv & "'" &
            ",'" & sqltexto(stringtratada) & "'" &
            ",'" & sqltexto(nomeprof) & "'" &
            ",'" & sqltexto(dgdgrade2.Rows(i).Cells(8).Value) & "'" &
            ",'" & Replace(valorunitario, ",", ".") & "'" &
            ",'" & Replace(valortotal, ",", ".") & "'" &
            ",'" & sqltexto(Replace(lblsub.Text, ",", ".")) & "'" &
            ",'" & sqltexto(Replace(lbldesc.Text, ",", ".")) & "'" &
            ",'" & sqltexto(Replace(lblgeral.Text, ",", ".")) & "'" &
            ",'" & sqltexto(forma1) & "'" &
            ",'" & sqltexto(Replace(vl1, ",", ".")) & "'" &
            ",'" & sqltexto(forma2) & "'" &
            ",'" & sqltexto(Replace(vl2, ",", ".")) & "'" &
            ")"
                banco.EXECUTAR_COMANDO(sqlstring)


            Next
        Catch
        End Try
    End Function

    ''' <summary>
    ''' For each grid row, the stock of the product in cell 4 is lowered by the quantity in cell 8,
    ''' and then an itens_pedidos row is inserted.
    ''' </summary>
    Public Sub gravar_itens_pdv()
        Dim idproduto, qtd, idproduto2, iddetalhasalao As Integer

        Dim subtotal As Single
        Dim tipo As String
        Dim preco As Single

        For i As Integer = 0 To dgdgrade2.Rows.Count - 1
            idproduto = dgdgrade2.Rows(i).Cells(4).Value
            tipo = "M"
            subtotal = dgdgrade2.Rows(i).Cells(10).Value
            qtd = dgdgrade2.Rows(i).Cells(8).Value
            preco = dgdgrade2.Rows(i).Cells(9).Value
            iddetalhasalao = dgdgrade2.Rows(i).Cells(0).Value

            ' When cell 13 is DBNull, idproduto2 keeps the value from the previous row, or 0 on
            ' the first row.
            If IsDBNull(dgdgrade2.Rows(i).Cells(13).Value) = False Then
                idproduto2 = dgdgrade2.Rows(i).Cells(13).Value

            Else
            End If
            ' The stock is updated before the itens_pedidos insert, so a failing insert leaves the
            ' stock already lowered.
            baixarestoquepdv(idproduto, qtd, idproduto2)

            sqlstring = "insert into itens_pedidos (idagenda,   idproduto,  preco,      quantidade, tipo,    subtotal,    finalizado,    identradaproduto,    numos    ) values ('" & sqltexto(dgdgrade2.Rows(i).Cells(0).Value) & "'," _
                & "'" & idproduto & "'," _
                & "'" & Replace(subtotal, ",", ".") & "','" & qtd & "','" & tipo & "','" & Replace(preco, ",", ".") & "','S','" & idproduto2 & "','" & "PRODUTO" & "')"
            executarcomando(sqlstring)
        Next
        ' The reload runs once, after all rows have been processed.
        Form1.carregavarprodutoestoque()
    End Sub
    ''' <summary>
    ''' The new stock is the product's current stock minus qtd, e.g. 10 - 3 = 7.
    ''' </summary>
    Private Sub baixarestoquepdv(produto As Object, qtd As Object, idproduto As Object)
        Dim estoqueatual As Object
        estoqueatual = valorestoquepdv(produto)
        qtd = estoqueatual - qtd
        ' The read in valorestoquepdv and this update are separate statements, and the result of
        ' the subtraction is written as the new qtdatu.
        sqlstring = "update produtos set qtdatu = '" & qtd & "' where idproduto = '" & produto & "'"
        executarcomando(sqlstring)
    End Sub
    ''' <summary>
    ''' With no matching product row this returns 0, so the stock written becomes minus the
    ''' quantity sold.
    ''' </summary>
    Private Function valorestoquepdv(idproduto As Object) As Integer
        var = banco.Consulta("select qtdatu from produtos where idproduto='" & idproduto & "'")
        Dim qtds As Integer
        If var.Rows.Count = 0 Then
        Else
            ' Only the first row returned is used, and its qtdatu is converted to Integer.
            qtds = var.Rows(0).Item(0)
        End If
        Return qtds
    End Function
End Class
