' Prints a quote receipt for the form's scheduled items onto the page that the PrintDocument
' supplies, using fixed coordinates in a layout about 300 units wide. The page handler takes
' header data from Form1, banco and the form's fields. It then draws one line for each row of
' dgdgrade2, a totals block from lblsub, lbldesc and lblgeral, the payment methods picked with the
' checkboxes, and a footer. Every position below the item list is an offset from vlfinal, the
' number of rows drawn, so those blocks move down 20 units per item. contador adds 15 more when
' the payment section takes two lines. All values are read from the grid and the controls at print
' time, so they must be filled in before printing starts.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class itensagendados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' vl1 and vl2 hold the amounts printed beside the first and second payment lines, set
    ''' differently in each payment branch.
    ''' </summary>
    Private vl1 As Object
    Private vl2 As Object
    ''' <summary>
    ''' Per-row prices, overwritten for each grid row with their "0.00" text form before drawing.
    ''' </summary>
    Private valorunitario As Object
    Private valortotal As Object
    ''' <summary>
    ''' Formatted amounts from the valor1 and valor2 boxes, shared by the two-line payment branches.
    ''' </summary>
    Private valor1fin As Object
    Private valor2fin As Object
    ''' <summary>
    ''' Holds the receipt code padded with zeros, as built at the start of each page.
    ''' </summary>
    Dim FormataZerosEsq As Object

    ''' <summary>
    ''' Draws the whole receipt in one call and never sets e.HasMorePages, so everything lands on a
    ''' single page.
    ''' </summary>
    Private Sub PrintDocument_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage

        ' Pads to eight characters, e.g. "123" becomes "00000123"; a code of eight or more
        ' characters is left as it is.
        FormataZerosEsq = codigo.PadLeft(8, "0"c)

        ' The header uses two rows at y 30 and y 45, with each value at its own fixed x position.
        e.Graphics.DrawString("ORÇAMENTO", New System.Drawing.Font("arial", 10, System.Drawing.FontStyle.Bold), Brushes.Black, 95, 0)
        e.Graphics.DrawString(Form1.nomecliente, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, 30)
        e.Graphics.DrawString("COD: " & FormataZerosEsq, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 190, 30)
        e.Graphics.DrawString(banco.cnpjcliente, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, 45)
        e.Graphics.DrawString(datagravacao, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 110, 45)
        e.Graphics.DrawString(horagravacao, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 168, 45)
        e.Graphics.DrawString("AT: " + Form1.nomemanipulador, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 225, 45)

        ' This rule and the one at y 95 frame the column headings, whose x positions match the
        ' item columns drawn in the loop.
        e.Graphics.DrawLine(Pens.Black, 0, 65, 300, 65)


        e.Graphics.DrawString("Descrição", New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, 75)
        e.Graphics.DrawString("Prof.", New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 105, 75)
        e.Graphics.DrawString("Qtd", New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 150, 75)
        e.Graphics.DrawString("VU", New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 190, 75)
        e.Graphics.DrawString("VT", New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 240, 75)

        e.Graphics.DrawLine(Pens.Black, 0, 95, 300, 95)

        ' contador stays 0 unless a payment branch draws two lines, which sets it to 15 so the
        ' footer moves down by one line.
        Dim contador As Integer = 0
        Dim cta As Integer
        Dim cta1 As Integer

        ' site and nome are read here but used only in the footer.
        site = banco.servidor
        nome = txtnome.Text

        contador = 0

        ' Each grid row gets a 20-unit band starting at y 105, so row 0 is at 105 and row 2 at
        ' 145.
        For cta = 0 To dgdgrade2.Rows.Count - 1

            ' Cells 7 and 9 feed the VU and VT columns. CDbl raises an exception on text that is
            ' not numeric, which stops the page.
            valorunitario = dgdgrade2.Rows(cta).Cells(7).Value
            valortotal = dgdgrade2.Rows(cta).Cells(9).Value
            valorunitario = Format(CDbl(valorunitario), "0.00")
            valortotal = Format(CDbl(valortotal), "0.00")
            ' Cell 5 is the description, printed in a smaller 6.5 font to fit the column.
            stringtratada = dgdgrade2.Rows(cta).Cells(5).Value
            tamanho = Len(stringtratada)
            ' A description over 15 characters is cut to 15 and ends with a dot, e.g. "Escova
            ' progressiva" (18) becomes "Escova progress.".
            If tamanho > 15 Then

                stringtratada = stringtratada.Substring(0, 15)
                stringtratada = stringtratada + "."
            End If
            ' Cell 2 is the professional's name, cut down to its first word for the narrow Prof.
            ' column.
            nomeprof = dgdgrade2.Rows(cta).Cells(2).Value

            numb = nomeprof.IndexOf(Space(1))

            ' The cut is made only when the first space is at index 2 or later. "Ana Paula" (space
            ' at 3) becomes "Ana", while a name with no space (-1) or a space at index 0 or 1
            ' prints in full.
            If numb > 1 Then
                cta1 = nomeprof.IndexOf(" ")

                nomeprof = nomeprof.Substring(0, cta1)

            End If

            ' Quantity from cell 8 gets a " x" suffix. The prices use x positions about 5 units
            ' left of their headings.
            e.Graphics.DrawString(stringtratada, New System.Drawing.Font("arial", 6.5, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (cta * 20) + 105)
            e.Graphics.DrawString(nomeprof, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 105, (cta * 20) + 105)
            e.Graphics.DrawString(dgdgrade2.Rows(cta).Cells(8).Value & " x", New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 152, (cta * 20) + 105)
            e.Graphics.DrawString(valorunitario, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 185, (cta * 20) + 105)
            e.Graphics.DrawString(valortotal, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 235, (cta * 20) + 105)
            ' After the last row, vlfinal equals the number of rows drawn, e.g. 3 for rows 0 to 2.
            vlfinal = cta + 1

        Next
        ' With 3 rows, this rule is at y 165, followed by Sub Total at 168, Desconto at 183 and
        ' TOTAL at 198.
        e.Graphics.DrawLine(Pens.Black, 0, (vlfinal * 20) + 105, 300, (vlfinal * 20) + 105)
        e.Graphics.DrawString("Sub Total", New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 108)
        e.Graphics.DrawString("Desconto", New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 123)
        e.Graphics.DrawString("TOTAL   ", New System.Drawing.Font("arial", 8, System.Drawing.FontStyle.Bold), Brushes.Black, 0, (vlfinal * 20) + 138)

        ' The totals are copied from the labels' text as shown, not recalculated from the grid.
        e.Graphics.DrawString("R$  " + lblsub.Text, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 220, (vlfinal * 20) + 108)
        e.Graphics.DrawString("R$  " + lbldesc.Text, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 220, (vlfinal * 20) + 123)
        e.Graphics.DrawString("R$  " + lblgeral.Text, New System.Drawing.Font("arial", 8, System.Drawing.FontStyle.Bold), Brushes.Black, 217, (vlfinal * 20) + 138)
        e.Graphics.DrawLine(Pens.Black, 0, (vlfinal * 20) + 160, 300, (vlfinal * 20) + 160)
        ' With 3 rows, this heading is at y 225, and the payment lines go at 240 and 255.
        e.Graphics.DrawString("Forma(s) pag.: ", New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 165)
        Dim num As String
        Dim numa As String
        Dim um2 As String
        Dim nomecard As String
        ' valor1fin and valor2fin are fields and are cleared first, so an empty box prints no
        ' amount.
        valor1fin = ""
        valor2fin = ""
        If valor1.Text <> "" Then
            valor1fin = Format(CDbl(valor1.Text), "0.00")
        End If

        If valor2.Text <> "" Then
            valor2fin = Format(CDbl(valor2.Text), "0.00")
        End If


        ' Cash plus a second method: cash with valor1, then cartao2 with valor2, adding num2's
        ' instalment count when num2 is visible.
        If ckbox1.Checked = True And ckbox2.Checked = True And ckbox3.Checked = False Then

            vl1 = valor1fin
            vl2 = valor2fin

            forma1 = "DINHEIRO"
            forma2 = cartao2.Text
            If num2.Visible = True Then
                numa = num2.Text + " x"
            Else
                numa = ""
            End If
            e.Graphics.DrawString(forma1, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 180)
            e.Graphics.DrawString("R$: " & vl1, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 220, (vlfinal * 20) + 180)
            e.Graphics.DrawString(forma2 & " " & numa, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 195)
            e.Graphics.DrawString("R$: " & vl2, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 220, (vlfinal * 20) + 195)

            contador = 15
        Else
            ' Cash plus cheque, with valor1 and valor2, on two lines.
            If ckbox1.Checked = True And ckbox3.Checked = True And ckbox2.Checked = False Then
                vl1 = valor1fin
                vl2 = valor2fin

                forma1 = "DINHEIRO"
                forma2 = "CHEQUE"
                e.Graphics.DrawString(forma1, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 180)
                e.Graphics.DrawString("R$: " & vl1, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 220, (vlfinal * 20) + 180)
                e.Graphics.DrawString(forma2, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 195)
                e.Graphics.DrawString("R$: " & vl2, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 220, (vlfinal * 20) + 195)

                contador = 15
            Else
                ' Only ckbox2 is checked: a single card from cartao1, or two cards when ckbox4 is
                ' shown and ticked.
                If ckbox1.Checked = False And ckbox2.Checked = True And ckbox3.Checked = False Then

                    forma1 = cartao1.Text
                    forma2 = ""
                    vl1 = valor1fin

                    vl2 = ""

                    ' This passes only when forma1 is neither CHEQUE nor DINHEIRO and num1 is
                    ' visible. When it passes, the instalment count
                    ' is appended, e.g. "CREDITO" with num1 at 3 becomes "CREDITO 3 X".
                    If forma1 <> "CHEQUE" And forma1 <> "DINHEIRO" And num1.Visible = True Then


                        num = num1.Text
                        forma1 = (forma1 + " ") + num1.Text + " X"
                    Else
                        num = ""
                    End If
                    ' The two-card case starts again from cartao1.Text, which drops the suffix
                    ' added above, and then builds each card's label with its own visibility
                    ' check.
                    If ckbox4.Visible = True And ckbox4.Checked = True Then

                        forma1 = cartao1.Text
                        forma2 = cartao2.Text


                        vl1 = valor1fin
                        vl2 = valor2fin

                        ' The suffix on the first card still comes from num1.Text.
                        If forma1 <> "CHEQUE" And forma1 <> "DINHEIRO" And num1.Visible = True Then


                            num = num3.Text
                            forma1 = (forma1 + " ") + num1.Text + " X"
                        Else
                            num = ""
                        End If

                        ' The second card takes its instalment count from num2, e.g. "DEBITO" with
                        ' num2 at 2 becomes "DEBITO 2 X".
                        If forma2 <> "CHEQUE" And forma2 <> "DINHEIRO" And num2.Visible = True Then


                            numa = num2.Text
                            forma2 = (forma2 + " ") + num2.Text + " X"

                        Else
                            numa = ""
                        End If

                        e.Graphics.DrawString(forma1, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 180)
                        e.Graphics.DrawString("R$: " & vl1, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 220, (vlfinal * 20) + 180)
                        e.Graphics.DrawString(forma2, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 195)
                        e.Graphics.DrawString("R$: " & vl2, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 220, (vlfinal * 20) + 195)
                        contador = 15

                    Else
                        e.Graphics.DrawString(forma1, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 180)
                        e.Graphics.DrawString("R$: " & lblgeral.Text, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 220, (vlfinal * 20) + 180)
                    End If
                Else
                    ' Card plus cheque: cartao1 with valor1, then CHEQUE with valor2. The
                    ' instalment suffix is skipped when cartao1 reads CARTAO or DINHEIRO.
                    If ckbox2.Checked = True And ckbox3.Checked = True And ckbox1.Checked = False Then

                        forma1 = cartao1.Text
                        forma2 = "CHEQUE"

                        vl1 = valor1fin
                        vl2 = valor2fin

                        If forma1 <> "CARTAO" And forma1 <> "DINHEIRO" And num1.Visible = True Then
                            nomecard = num1.Text
                            forma1 = (forma1 + " ") + num1.Text + " X"
                        Else
                            nomecard = ""
                        End If

                        e.Graphics.DrawString(forma1, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 180)
                        e.Graphics.DrawString("R$: " & vl1, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 220, (vlfinal * 20) + 180)
                        e.Graphics.DrawString(forma2, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 195)
                        e.Graphics.DrawString("R$: " & vl2, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 220, (vlfinal * 20) + 195)
                        contador = 15
                    Else
                        ' Checked before the gift card, so when both fidelidade and ckgiftcard are
                        ' ticked, only the points line prints. The grand total is shown as points.
                        If ckbox1.Checked = False And ckbox2.Checked = False And ckbox3.Checked = False And fidelidade.Checked = True Then

                            forma1 = "PTS FIDELIDADE"
                            vl1 = lblgeral.Text
                            e.Graphics.DrawString(forma1, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 180)
                            e.Graphics.DrawString("Pts: " & vl1, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 220, (vlfinal * 20) + 180)

                        Else
                            ' Gift card: the first line shows txtreceber. The second line shows
                            ' the combocard method with txtgranafalta, plus num3's count when num3
                            ' is visible.
                            If ckbox2.Checked = False And ckbox3.Checked = False And ckbox1.Checked = False And ckgiftcard.Checked = True Then

                                forma1 = "GIFT CARD"
                                forma2 = combocard.Text
                                vl1 = txtreceber.Text
                                vl2 = txtgranafalta.Text
                                If num3.Visible = True Then
                                    um2 = num3.Text + " x"
                                Else
                                    um2 = ""
                                End If

                                e.Graphics.DrawString(forma1, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 180)
                                e.Graphics.DrawString("R$: " & vl1, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 220, (vlfinal * 20) + 180)
                                e.Graphics.DrawString(forma2 & " " & um2, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 195)
                                e.Graphics.DrawString("R$: " & vl2, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 220, (vlfinal * 20) + 195)

                                contador = 15

                            Else
                                ' This case is reached when no earlier combination matches. It
                                ' prints tp with the grand total on one line, so contador stays 0.
                                forma1 = tp
                                e.Graphics.DrawString(tp, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 180)
                                e.Graphics.DrawString("R$: " & lblgeral.Text, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 220, (vlfinal * 20) + 180)
                            End If

                        End If
                    End If
                End If
            End If
        End If

        ' Footer lines are 15 units apart, starting at y 210 plus the item offset and contador.
        ' With 3 rows and two payment lines, "Nome" is at 285.
        e.Graphics.DrawString("Nome: " & nome, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 210 + contador)
        e.Graphics.DrawString("Obrigado pela preferência.Volte sempre", New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 225 + contador)
        e.Graphics.DrawString("Visite nosso site: " & site, New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 240 + contador)
        e.Graphics.DrawString("Trabalhamos bem para servir sempre ", New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 255 + contador)
        e.Graphics.DrawString("Conte com nossa empresa", New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 270 + contador)
        e.Graphics.DrawString("Este cupom não vale como comprovante fiscal", New System.Drawing.Font("arial", 7, System.Drawing.FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 285 + contador)

    End Sub

End Class
