' Copies stock data into the report tables rel4 and relatorioestoque, hands them to the Crystal
' Reports viewer on frmimp, and keeps the product price boxes in step with each other. arrayprod
' copies each row of var into rel4, and the Button17 and Button18 handlers bind rel4 to an entry
' report or chart. The current-stock menu item binds Form1.estoquenow to the grid and then calls
' matrix2, which rebuilds relatorioestoque from that grid's table. The margin, sale price and
' percentage boxes recalculate one another on typing or leaving a box, so writing into one box can
' run another box's handler.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient

Partial Public Class cadastroproduto
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds rel4 from scratch with one row per row of var. The 19 values are taken by column
    ''' name in a fixed order, which must match rel4's column order, because Rows.Add places values
    ''' by position.
    ''' </summary>
    Sub arrayprod()
        rel4.Clear()


        ' Dim array(18) gives 19 slots, indices 0 to 18. The same array is reused for every row;
        ' Rows.Add copies its values into a new row, so refilling it on the next pass does not
        ' change rows already added.
        Dim array(18)

        For i As Integer = 0 To var.Rows.Count - 1

            If Not IsDBNull(var.Rows(i)("identradaproduto")) Then
                array(0) = var.Rows(i)("identradaproduto")
            Else
                array(0) = "'"
            End If

            ' A null column is stored as an empty string or as 0, depending on the column, so rel4
            ' never gets DBNull from these fields.
            If Not IsDBNull(var.Rows(i)("idproduto")) Then
                array(1) = var.Rows(i)("idproduto").ToString
            Else
                array(1) = ""
            End If

            If Not IsDBNull(var.Rows(i)("nomedoproduto")) Then
                array(2) = var.Rows(i)("nomedoproduto")
            Else
                array(2) = ""
            End If

            If Not IsDBNull(var.Rows(i)("local")) Then
                array(3) = var.Rows(i)("local")
            Else
                array(3) = 0
            End If

            If Not IsDBNull(var.Rows(i)("tipo")) Then
                array(4) = var.Rows(i)("tipo")
            Else
                array(4) = ""
            End If

            If Not IsDBNull(var.Rows(i)("valor")) Then
                array(5) = var.Rows(i)("valor")
            Else
                array(5) = ""
            End If

            If Not IsDBNull(var.Rows(i)("data")) Then
                array(6) = var.Rows(i)("data")
            Else
                array(6) = 0
            End If

            If Not IsDBNull(var.Rows(i)("notacompra")) Then
                array(7) = var.Rows(i)("notacompra")
            Else
                array(7) = 0
            End If

            If Not IsDBNull(var.Rows(i)("codbarras")) Then
                ' The bar code is copied only when sessao is the string "False". Otherwise 0 is
                ' stored, just as for a null bar code.
                If sessao = "False" Then
                    array(8) = var.Rows(i)("codbarras")
                Else
                    array(8) = 0
                End If
            Else
                array(8) = 0
            End If

            If Not IsDBNull(var.Rows(i)("fabricante")) Then

                array(9) = var.Rows(i)("fabricante")
            Else
                array(9) = 0
            End If

            If Not IsDBNull(var.Rows(i)("qtdcomprada")) Then
                array(10) = var.Rows(i)("qtdcomprada")
            Else
                array(10) = 0
            End If

            If Not IsDBNull(var.Rows(i)("valorcusto")) Then
                array(11) = var.Rows(i)("valorcusto")
            Else
                array(11) = 0
            End If

            If Not IsDBNull(var.Rows(i)("valortotal")) Then
                array(12) = var.Rows(i)("valortotal")
            Else
                array(12) = 0
            End If

            If Not IsDBNull(var.Rows(i)("fornecedor")) Then
                array(13) = var.Rows(i)("fornecedor")
            Else
                array(13) = 0
            End If

            If Not IsDBNull(var.Rows(i)("centrodecusto")) Then

                array(14) = var.Rows(i)("centrodecusto")
            Else
                array(14) = 0
            End If

            If Not IsDBNull(var.Rows(i)("obs")) Then
                array(15) = var.Rows(i)("obs")
            Else
                array(15) = 0
            End If

            If Not IsDBNull(var.Rows(i)("datavalidade")) Then
                array(16) = var.Rows(i)("datavalidade")
            Else
                array(16) = 0
            End If

            If Not IsDBNull(var.Rows(i)("lote")) Then
                array(17) = var.Rows(i)("lote")
            Else
                array(17) = 0
            End If

            If Not IsDBNull(var.Rows(i)("qtdpedido")) Then
                array(18) = var.Rows(i)("qtdpedido")
            Else
                array(18) = 0
            End If

            rel4.Rows.Add(array)

        Next
    End Sub

    Private Sub txtvalorvenda_TextChanged(sender As Object, e As EventArgs) Handles txtvalorvenda.TextChanged

    End Sub

    ''' <summary>
    ''' Recomputes the sale price as unit price plus margin percent, e.g. unit 10 and margin 25 give
    ''' 10*25/100+10 = 12.5, shown as "12.50". The arithmetic on Text values relies on VB's implicit
    ''' string-to-number conversion. An empty, zero or non-numeric margin, or a non-numeric unit
    ''' price, leaves the sale price unchanged.
    ''' </summary>
    Private Sub txtmarginlucro_TextChanged(sender As Object, e As EventArgs) Handles txtmarginlucro.TextChanged
        If txtmarginlucro.Text = "" Or txtmarginlucro.Text = "0" Or Not IsNumeric(txtmarginlucro.Text) Or Not IsNumeric(txtvalorunitario.Text) Then

        Else
            ' Assigning txtvlenda twice raises its TextChanged twice. That handler is empty, so
            ' the only lasting effect is the two-decimal text.
            txtvlenda.Text = CDec(txtvalorunitario.Text * txtmarginlucro.Text / 100 + txtvalorunitario.Text)
            txtvlenda.Text = Format(CDec(txtvlenda.Text), "0.00")
        End If
    End Sub

    ''' <summary>
    ''' Reports on rel4 as it stands when clicked, so arrayprod must already have filled it for the
    ''' report to show current rows. The viewer form is shown before the report source is set.
    ''' </summary>
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        frmimp.Show()
        Dim rptDocument As New relatorio_entrada_estoque

        rptDocument.SetDataSource(rel4)
        frmimp.CrystalReportViewer1.ReportSource = rptDocument

    End Sub

    ''' <summary>
    ''' Same flow as Button17, but binds rel4 to the chart report instead of the list report.
    ''' </summary>
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        frmimp.Show()
        Dim rptDocument As New grafico_entrada_estoque

        rptDocument.SetDataSource(rel4)
        frmimp.CrystalReportViewer1.ReportSource = rptDocument
    End Sub


    ''' <summary>
    ''' Only the "vlcusto" and "vltotal" columns are formatted, as currency text such as 12.5 shown
    ''' as "R$ 12.50". Setting FormattingApplied stops the grid from formatting the value again. A
    ''' DBNull cell exits early and keeps the grid's default display.
    ''' </summary>
    Private Sub grademovimento_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles grademovimento.CellFormatting

        If grademovimento.Columns(e.ColumnIndex).Name = "vlcusto" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try

                        If IsDBNull(e.Value) = True Then
                            Exit Sub
                        End If
                        e.Value = Format(CDec(e.Value), "R$ 0.00")
                        e.FormattingApplied = True
                    Catch ex As FormatException

                        MsgBox("Valor invalido.", CInt(e.Value.ToString))
                    End Try
                End If
            End If
        End If

        If grademovimento.Columns(e.ColumnIndex).Name = "vltotal" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try

                        If IsDBNull(e.Value) = True Then
                            Exit Sub
                        End If
                        e.Value = Format(CDec(e.Value), "R$ 0.00")
                        e.FormattingApplied = True
                    Catch ex As FormatException

                        MsgBox("Valor invalido.", CInt(e.Value.ToString))
                    End Try
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Computes the markup percentage of sale over cost into txtporcentagem, e.g. cost 50 and sale
    ''' 80 give (80-50)*100/50 = 60, shown as "60.00". It leaves silently if either box is empty or
    ''' non-numeric.
    ''' </summary>
    Private Sub txtvalorvenda_LostFocus(sender As Object, e As EventArgs) Handles txtvalorvenda.LostFocus
        If txtvalorcusto.Text = "" Or txtvalorvenda.Text = "" Then
            Exit Sub
        End If

        Dim resul As Boolean
        resul = IsNumeric(txtvalorcusto.Text)
        If resul = False Then
            Exit Sub
        End If

        resul = IsNumeric(txtvalorvenda.Text)
        If resul = False Then
            Exit Sub
        End If

        ' A non-numeric margin is reset to 0. That assignment raises txtmarginlucro's TextChanged,
        ' whose guard ignores "0", so the sale price is not touched. The percentage is computed
        ' only when the margin box is not empty.
        resul = IsNumeric(txtmarginlucro.Text)
        If resul = False Then
            txtmarginlucro.Text = 0
        End If

        If txtmarginlucro.Text = "" Then
            txtmarginlucro.Text = 0
        Else
            ' A cost of zero is replaced by "1" before it is used as the divisor.
            If CDec(txtvalorcusto.Text) = 0 Then
                MessageBox.Show("O valor de Custo não pode ser zero.")
                txtvalorcusto.Text = "1"
            End If
            txtporcentagem.Text = CDbl((txtvalorvenda.Text - txtvalorcusto.Text) * 100 / txtvalorcusto.Text)
            txtporcentagem.Text = Format(CDec(txtporcentagem.Text), "0.00")
        End If


    End Sub

    Private Sub txtvlenda_TextChanged(sender As Object, e As EventArgs) Handles txtvlenda.TextChanged

    End Sub

    ''' <summary>
    ''' Derives the margin from the typed sale price and the unit price, the reverse of
    ''' txtmarginlucro_TextChanged. Empty or non-numeric inputs, or a zero unit price, leave it
    ''' without changing anything.
    ''' </summary>
    Private Sub txtvlenda_LostFocus(sender As Object, e As EventArgs) Handles txtvlenda.LostFocus
        If txtvalorunitario.Text = "" Or txtvlenda.Text = "" Then
            Exit Sub
        End If

        Dim resul As Boolean
        resul = IsNumeric(txtvalorunitario.Text)

        If resul = False Then
            Exit Sub
        End If

        resul = IsNumeric(txtvlenda.Text)
        If resul = False Then
            Exit Sub
        End If

        resul = IsNumeric(txtmarginlucro.Text)
        If resul = False Then
            txtmarginlucro.Text = 0
        End If


        If txtmarginlucro.Text = "" Then
            txtmarginlucro.Text = 0
        Else
            If CDec(txtvalorunitario.Text) = 0 Then
                Exit Sub
            End If
            ' Writing the margin raises txtmarginlucro's TextChanged, which recomputes the sale
            ' price from the rounded margin. For example, unit 3 and sale 4 give margin 33.333...,
            ' then "33.33", and the sale price is rewritten as 3*33.33/100+3 = 3.9999, shown as
            ' "4.00".
            txtmarginlucro.Text = CDbl((txtvlenda.Text - txtvalorunitario.Text) * 100 / txtvalorunitario.Text)
            txtmarginlucro.Text = Format(CDec(txtmarginlucro.Text), "0.00")
        End If


    End Sub

    ''' <summary>
    ''' Acts only when the box becomes checked; unchecking it changes nothing here. It clears the
    ''' package and session choices, resets verifica, verificapacote and id, and sets the time to
    ''' 00:00 with the time boxes disabled. The caption and label swap happens only when novo is
    ''' True.
    ''' </summary>
    Private Sub aditivos_CheckedChanged(sender As Object, e As EventArgs) Handles aditivos.CheckedChanged
        If aditivos.Checked = True Then
            site.Checked = False
            site.Enabled = False
            cbvinculo.Enabled = False
            Panel4.Visible = True
            rdbpacote.Checked = False
            rdbsessao.Checked = False
            numeric.Visible = False
            cbpacote.Visible = False
            lbselecione2.Visible = False
            lbselecione3.Visible = False
            verifica = False
            verificapacote = False
            id = 0
            hora.Enabled = False
            minuto.Enabled = False
            site.Checked = False
            site.Enabled = False
            hora.Text = "00"
            minuto.Text = "00"
            If novo = True Then
                txtaditivos.Visible = True
                txtservcomum.Visible = False
                lblgift.Visible = False
                lbtitsessao.Visible = False
                lbtitpacote.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs the same code as ToolStripMenuItem3 by calling its handler directly with this button's
    ''' sender and arguments.
    ''' </summary>
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        ToolStripMenuItem3_Click(sender, e)
    End Sub

    Private Sub gridgrupo_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridgrupo.CellContentClick

    End Sub


    ''' <summary>
    ''' Switches the panel to the current-stock view and rebinds dgdestoqueentrada. The grid is
    ''' bound to Form1.estoquenow, but that depends on whether Form1.magicestoque has rows. matrix2
    ''' runs either way.
    ''' </summary>
    Private Sub ESTOQUEATUALToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ESTOQUEATUALToolStripMenuItem.Click
        GroupBox11.Visible = False
        GroupBox10.Visible = True
        Button16.Visible = True
        GroupBox10.Text = "ESTOQUE"
        GroupBox5.Visible = False
        TextBox3.Visible = True
        Label35.Visible = True
        If Not varcustos.Rows.Count = 0 Then
            varcustos.Clear()
        End If

        ' Clearing the columns and the DataSource first drops the column layout of the grid's
        ' previous binding before the new table is attached.
        dgdestoqueentrada.Columns.Clear()
        dgdestoqueentrada.DataSource = Nothing


        Dim despesas
        despesas = Form1.estoquenow.Rows.Count
        If Not Form1.magicestoque.Rows.Count = 0 Then
            dgdestoqueentrada.DataSource = Form1.estoquenow
            ' Headers and widths are set by position, so estoquenow must have at least six columns
            ' in this order, plus one named "qtdatu".
            dgdestoqueentrada.Columns(0).HeaderText = "ID Entrada Estoque"
            dgdestoqueentrada.Columns(1).HeaderText = "Nº Produto"
            dgdestoqueentrada.Columns(2).HeaderText = "Nome Produto"
            dgdestoqueentrada.Columns(0).Width = 80
            dgdestoqueentrada.Columns(2).Width = 160
            dgdestoqueentrada.Columns(3).HeaderText = "Estoque"
            dgdestoqueentrada.Columns(4).HeaderText = "Vl Custo"
            dgdestoqueentrada.Columns(5).HeaderText = "Vl Venda"
            dgdestoqueentrada.Columns(0).Visible = False
            dgdestoqueentrada.Columns(3).Visible = True
            dgdestoqueentrada.Columns(4).Visible = True
            dgdestoqueentrada.Columns(5).Visible = True
            dgdestoqueentrada.Columns("qtdatu").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


        End If

        matrix2()
    End Sub

    ''' <summary>
    ''' Rebuilds relatorioestoque with one row per grid row. Row i of the grid is read through the
    ''' bound DataTable at the same index, so this relies on the grid listing the table's rows in
    ''' their original order.
    ''' </summary>
    Sub matrix2()
        relatorioestoque.Clear()

        Dim array(5)

        Dim dt As DataTable
        dt = CType(dgdestoqueentrada.DataSource, DataTable)

        For i As Integer = 0 To dgdestoqueentrada.Rows.Count - 1

            If Not IsDBNull(dt.Rows(i)("idproduto")) Then
                array(0) = dt.Rows(i)("idproduto")
            Else
                array(0) = ""
            End If


            If Not IsDBNull(dt.Rows(i)("nome")) Then
                array(1) = dt.Rows(i)("nome").ToString
            Else
                array(1) = ""
            End If

            If Not IsDBNull(dt.Rows(i)("qtdatu")) Then
                array(2) = dt.Rows(i)("qtdatu")
            Else
                array(2) = ""
            End If

            If Not IsDBNull(dt.Rows(i)("preco")) Then
                array(3) = dt.Rows(i)("preco")
            Else
                array(3) = ""
            End If

            If Not IsDBNull(dt.Rows(i)("valorvenda")) Then
                array(4) = dt.Rows(i)("valorvenda")
            Else
                array(4) = 0
            End If

            ' The first cell of Form1.tablogo's first row is repeated on every report row, so
            ' tablogo must hold at least one row.
            array(5) = Form1.tablogo.Rows(0).Item(0)

            relatorioestoque.Rows.Add(array)

        Next

    End Sub

    Private Sub txtestideal_TextChanged(sender As Object, e As EventArgs) Handles txtestideal.TextChanged

    End Sub

    Private Sub txtestinicial_TextChanged(sender As Object, e As EventArgs) Handles txtestinicial.TextChanged

    End Sub

    ''' <summary>
    ''' Holds an id and a name, set only through the constructor and read back through the two
    ''' read-only properties.
    ''' </summary>
    Structure meusdados
        Private RegiaoNome As String
        Private RegiaoId As Integer

        Sub New(ByVal id As Integer, ByVal nome As String)
            RegiaoNome = nome
            RegiaoId = id
        End Sub

        ReadOnly Property getName() As String
            Get
                Return RegiaoNome
            End Get
        End Property

        ReadOnly Property getId() As Integer
            Get
                Return RegiaoId
            End Get
        End Property

    End Structure

End Class
