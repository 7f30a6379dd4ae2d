' Lays out and prints a receipt-style quote slip ("ORÇAMENTO") for one stored receipt. On load,
' the form takes the receipt code from the caller or asks the user for it. It then reads the
' header row from num_cnf and the item rows from itens_cnf into the shared fields. The PrintPage
' handler draws the slip from those fields, so it needs Load to have filled them first. Item rows
' stack 20 units apart, and every footer line is placed relative to the item count.
Imports MySql.Data.MySqlClient


Public Class imprimircupom
    Dim banco As New Clsbanco()
    ''' <summary>
    ''' Receipt code. The caller sets it before showing the form; if it is left as Nothing, Load
    ''' asks the user for it. Load resets it to "" when the receipt is not found.
    ''' </summary>
    Public codigo As String
    Public FormataZerosEsq
    Dim tam = Len(codigo)
    Public datagravacao
    Public horagravacao
    Public nomecliente
    Public manipulador
    ''' <summary>
    ''' Rows of itens_cnf for the receipt, read by column position. Columns 3–7 are per item;
    ''' columns 8–14 hold totals and payments and are read from the first row only.
    ''' </summary>
    Public dados As New DataTable
    Dim site As String
    Dim valorunitario, valortotal
    Dim stringtratada As String
    Dim tamanho As Integer
    Dim nomeprof As String
    Dim numb
    ''' <summary>
    ''' Payment amounts already formatted as "0.00" text. They are only assigned when the matching
    ''' column is non-empty.
    ''' </summary>
    Dim valor1fin, valor2fin As Object
    ''' <summary>
    ''' Number of item rows drawn, i.e. the last loop index plus one. It is the base offset for
    ''' every footer line.
    ''' </summary>
    Dim vlfinal As Integer
    Dim forma1 As String
    Dim vl1
    Dim forma2 As String
    Dim vl2
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' Draws the whole slip on one page. The column x positions (0, 105, 150/152, 185/190, 235/240)
    ''' line up each header caption with its item values.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Pads the code with zeros to eight characters, e.g. "123" becomes "00000123".
        FormataZerosEsq = codigo.PadLeft(8, "0")

        e.Graphics.DrawString("ORÇAMENTO", New Font("arial", 10, FontStyle.Bold), System.Drawing.Brushes.Black, 95, 0)

        e.Graphics.DrawString(Form1.nomecliente, New Font("arial", 7, FontStyle.Regular), System.Drawing.Brushes.Black, 0, 30)
        e.Graphics.DrawString("COD: " & FormataZerosEsq, New Font("arial", 7, FontStyle.Regular), System.Drawing.Brushes.Black, 190, 30)
        e.Graphics.DrawString(banco.cnpjcliente, New Font("arial", 7, FontStyle.Regular), System.Drawing.Brushes.Black, 0, 45)
        e.Graphics.DrawString(datagravacao, New Font("arial", 7, FontStyle.Regular), System.Drawing.Brushes.Black, 110, 45)
        e.Graphics.DrawString(horagravacao, New Font("arial", 7, FontStyle.Regular), System.Drawing.Brushes.Black, 168, 45)
        e.Graphics.DrawString("AT: " & manipulador, New Font("arial", 7, FontStyle.Regular), System.Drawing.Brushes.Black, 225, 45)
        e.Graphics.DrawLine(Pens.Black, 0, 65, 300, 65)
        e.Graphics.DrawString("Descrição", New Font("arial", 7, FontStyle.Regular), Brushes.Black, 0, 75)
        e.Graphics.DrawString("Prof.", New Font("arial", 7, FontStyle.Regular), Brushes.Black, 105, 75)
        e.Graphics.DrawString("Qtd", New Font("arial", 7, FontStyle.Regular), Brushes.Black, 150, 75)
        e.Graphics.DrawString("VU", New Font("arial", 7, FontStyle.Regular), Brushes.Black, 190, 75)
        e.Graphics.DrawString("VT", New Font("arial", 7, FontStyle.Regular), Brushes.Black, 240, 75)
        e.Graphics.DrawLine(Pens.Black, 0, 95, 300, 95) ' ITENS
        Dim iCont As Integer = 0

        site = banco.servidor
        iCont = 0
        Dim i As Integer
        Dim x As Integer
        ' Each item takes a 20-unit band starting at y = 105. Row 0 is drawn at 105 and row 2 at
        ' 145.
        For i = 0 To dados.Rows.Count - 1
            valorunitario = dados.Rows(i).Item(6).ToString
            valortotal = dados.Rows(i).Item(7).ToString
            valorunitario = Format(CDbl(valorunitario), "0.00")
            valortotal = Format(CDbl(valortotal), "0.00")
            stringtratada = dados.Rows(i).Item(3).ToString
            tamanho = Len(stringtratada)
            ' Cuts long descriptions to fit the column: a 20-character text prints as its first 15
            ' characters followed by ".".
            If tamanho > 15 Then
                stringtratada = stringtratada.Substring(0, 15)
                stringtratada = stringtratada & "."
            End If
            nomeprof = dados.Rows(i).Item(4).ToString
            ' Keeps only the professional's first word: "Ana Paula" has its space at index 3, so
            ' it prints "Ana". A name whose first space is at index 0 or 1, or that has no space,
            ' prints whole.
            numb = nomeprof.IndexOf(Space(1))
            If numb > 1 Then
                x = nomeprof.IndexOf(" ")
                nomeprof = nomeprof.Substring(0, x)

            End If
            e.Graphics.DrawString(stringtratada, New Font("arial", 6.5, FontStyle.Regular), Brushes.Black, 0, i * 20 + 105)
            e.Graphics.DrawString(nomeprof, New Font("arial", 7, FontStyle.Regular), Brushes.Black, 105, (i * 20) + 105)
            e.Graphics.DrawString(dados.Rows(i).Item(5).ToString & " x", New Font("arial", 7, FontStyle.Regular), Brushes.Black, 152, (i * 20) + 105)
            e.Graphics.DrawString(valorunitario, New Font("arial", 7, FontStyle.Regular), Brushes.Black, 185, (i * 20) + 105)
            e.Graphics.DrawString(valortotal, New Font("arial", 7, FontStyle.Regular), Brushes.Black, 235, (i * 20) + 105)
            vlfinal = i + 1

        Next
        ' The separator sits just below the last item band. With 3 items, vlfinal is 3 and the
        ' line is drawn at y = 165.
        e.Graphics.DrawLine(Pens.Black, 0, (vlfinal * 20) + 105, 300, (vlfinal * 20) + 105)

        e.Graphics.DrawString("Sub Total", New Font("arial", 7, FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 108)
        e.Graphics.DrawString("Desconto", New Font("arial", 7, FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 123)
        e.Graphics.DrawString("TOTAL   ", New Font("arial", 8, FontStyle.Bold), Brushes.Black, 0, (vlfinal * 20) + 138)
        ' Subtotal, discount and total are printed as stored in columns 8, 9 and 10 of the first
        ' item row, with no number formatting.
        e.Graphics.DrawString("R$  " & dados.Rows(0).Item(8).ToString, New Font("arial", 7, FontStyle.Regular), Brushes.Black, 220, (vlfinal * 20) + 108)
        e.Graphics.DrawString("R$  " & dados.Rows(0).Item(9).ToString, New Font("arial", 7, FontStyle.Regular), Brushes.Black, 220, (vlfinal * 20) + 123)
        e.Graphics.DrawString("R$  " & dados.Rows(0).Item(10).ToString, New Font("arial", 8, FontStyle.Bold), Brushes.Black, 217, (vlfinal * 20) + 138)
        e.Graphics.DrawLine(Pens.Black, 0, (vlfinal * 20) + 160, 300, (vlfinal * 20) + 160)
        e.Graphics.DrawString("Forma(s) pag.: ", New Font("arial", 7, FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 165)
        ' CRIADO EM 3/01/2023
        ' PARA INCLUIR 2ª FORMA DE PAGAMENTO
        If dados.Rows(0).Item(12).ToString <> "" Then
            valor1fin = Format(CDbl(dados.Rows(0).Item(12).ToString), "0.00")
        End If
        If dados.Rows(0).Item(14).ToString <> "" Then
            valor2fin = Format(CDbl(dados.Rows(0).Item(14).ToString), "0.00")
        End If
        forma1 = dados.Rows(0).Item(11).ToString
        forma2 = dados.Rows(0).Item(13).ToString
        e.Graphics.DrawString(forma1, New Font("arial", 7, FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 180)
        e.Graphics.DrawString("R$: " & valor1fin, New Font("arial", 7, FontStyle.Regular), Brushes.Black, 220, (vlfinal * 20) + 180)
        ' With no second payment method, the jump skips its line at +195. The label then sets
        ' iCont to 15 in both branches, so the footer starts at the same place either way.
        If forma2 = "" Then
            GoTo 0
        Else
            e.Graphics.DrawString(forma2, New Font("arial", 7, FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 195)
            e.Graphics.DrawString("R$: " & valor2fin, New Font("arial", 7, FontStyle.Regular), Brushes.Black, 220, (vlfinal * 20) + 195)
        End If
0:      iCont = 15
        ' This uses the nomecliente field loaded from num_cnf. The header line above reads
        ' Form1.nomecliente instead.
        e.Graphics.DrawString("Nome: " & nomecliente, New Font("arial", 7, FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 210 + iCont)

        e.Graphics.DrawString("Obrigado pela preferência.Volte sempre", New Font("arial", 7, FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 225 + iCont)
        e.Graphics.DrawString("Visite nosso site: " & site, New Font("arial", 7, FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 240 + iCont)
        e.Graphics.DrawString("Este orçamento não vale como comprovante fiscal", New Font("arial", 7, FontStyle.Regular), Brushes.Black, 0, (vlfinal * 20) + 285 + iCont)
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' Converts the spinner value to a zoom factor: 10 gives 1.0 and 15 gives 1.5.
        ' Convert.ToInt32 rounds a fractional spinner value first.
        Dim ratio As Integer = Convert.ToInt32(NumericUpDown1.Value)
        PrintPreviewControl1.Zoom = CDbl(ratio) * 0.1
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the header and items before the form is shown. It closes the form early when either
    ''' query returns nothing.
    ''' </summary>
    Private Sub imprimircupom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opened from the 2ª VIA RECIBO menu with no receipt set: the receipt code (COD on the slip)
        ' is asked for, the last one offered, and its num_cnf and itens_cnf rows are loaded.
        If codigo = Nothing Then
            ' Offers the highest existing receipt number as the InputBox default. The default is
            ' blank only if the result set has no rows at all.
            Dim ultimo As DataTable = banco.Consulta("select max(cod_num_cnf) from num_cnf")
            codigo = InputBox("Código do recibo", Me.Text, If(ultimo.Rows.Count = 0, "", ultimo.Rows(0).Item(0).ToString)).Trim
        End If
        Dim cabecalho As New DataTable
        Using con As New MySqlConnection(conexao)
            Dim adaptador As New MySqlDataAdapter("select data_cnf, hora_cnf, atendente, nomecliente from num_cnf where cod_num_cnf = @codigo", con)
            ' The header lookup passes the code through Val, so it is matched as a number. The
            ' item lookup passes the same code as the raw text.
            adaptador.SelectCommand.Parameters.AddWithValue("@codigo", Val(codigo))
            adaptador.Fill(cabecalho)
            adaptador = New MySqlDataAdapter("select * from itens_cnf where codigo_cnf = @codigo", con)
            adaptador.SelectCommand.Parameters.AddWithValue("@codigo", codigo)
            ' Clears rows left from an earlier load so that Fill does not append to them.
            dados.Clear()
            adaptador.Fill(dados)
        End Using
        ' Requires both a header and at least one item. PrintPage reads dados.Rows(0) and
        ' cabecalho gives the date, time, attendant and customer.
        If cabecalho.Rows.Count = 0 Or dados.Rows.Count = 0 Then
            MessageBox.Show("Recibo não encontrado", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            codigo = ""
            Me.Close()
            Exit Sub
        End If
        ' Converts the stored date with CDate and keeps only the short date text in the current
        ' culture's format.
        datagravacao = CDate(cabecalho.Rows(0).Item(0)).ToShortDateString
        horagravacao = cabecalho.Rows(0).Item(1).ToString
        manipulador = cabecalho.Rows(0).Item(2).ToString
        nomecliente = cabecalho.Rows(0).Item(3).ToString
    End Sub
End Class
