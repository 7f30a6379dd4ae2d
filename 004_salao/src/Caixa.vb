' Shows today's cash-register totals, opens and closes the register for the current date, and
' builds the closing report. Load looks for an open abrircaixa row dated today. Only when one
' exists does it call each carregar_ routine. Each of those runs one query into the shared table
' var and hands it to a matching mostrar_total_ routine, which sums the first column into a label
' and a tot field. Closing merges today's sales, expenses, troco, caixinha and sangria rows into
' one table, copies it into rel for the relfechamento report, then marks the day closed. Each
' action button stores a number from 1 to 7 in tipo before showing Pagamentos.
Imports System.Drawing.Color
Imports MySql.Data.MySqlClient

Public Class Caixa
    ''' <summary>
    ''' Every query and command in this form goes through banco: Consulta returns a DataTable and
    ''' EXECUTAR_COMANDO runs a statement.
    ''' </summary>
    Dim banco As New Clsbanco


    ''' <summary>
    ''' Scratch table shared by every carregar_/mostrar_total_ pair; each loader replaces it, so a
    ''' loader and its mostrar_total_ routine must run back to back with nothing else touching var
    ''' in between.
    ''' </summary>
    Dim var As New DataTable
    Dim volume As Decimal
    ''' <summary>
    ''' The tot fields are written by the mostrar_total_ routines and read only by mostrar_total, so
    ''' they hold whatever the last load computed.
    ''' </summary>
    Dim totdinheiro As Decimal
    Dim totcartao As Decimal
    Dim totdespesa As Decimal
    Dim totcheque As Decimal
    Dim tottroco As Decimal
    Dim totcaixinha As Decimal
    Dim totsangria As Decimal

    ''' <summary>
    ''' Public so code outside this form can read which button last opened Pagamentos: 1 Button4, 2
    ''' Button3, 3 Button2, 4 caixinha, 5 fidelidade, 6 Button5, 7 sangria.
    ''' </summary>
    Public tipo As Integer


    Dim var2 As New DataTable
    Dim var3 As New DataTable
    Dim var4 As New DataTable
    Dim var5 As New DataTable
    Dim var6 As New DataTable
    ''' <summary>
    ''' Typed report table filled by array and bound to relfechamento when the register is closed.
    ''' </summary>
    Dim rel As New DataSet2.DataTableDataTable


    Sub Caixa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim hoje As Date = Date.Now.Date
        ' Only a row for today with caixa_aberto '1' counts as an open register; a row that was
        ' opened and later closed does not.
        var = banco.Consulta("select * from abrircaixa where data = '" & Format(hoje, "yyyyMMdd") & "' and caixa_aberto= '1' ")
        Timer1.Stop()
        ' The totals and action buttons are enabled only while the register is open; otherwise
        ' only Abrir is enabled.
        If var.Rows.Count <> 0 Then
            Call carregar_despesa()
            Call carregar_dinheiro()
            Call carregar_cartao()
            Call carregar_cheque()
            Call carregar_troco()
            Call carregar_caixinha()
            Call carregar_fidelidade()
            Call carregar_giftcard()
            Call carregar_sangria()
            ' Must come after all the loaders, because it adds up the tot fields they set.
            Call mostrar_total()
            DATA.Text = DateTime.Now.ToShortDateString
            btnfecha.Enabled = True
            Button1.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
            Button4.Enabled = True
            btncaixinha.Enabled = True
            btnfidelidade.Enabled = True
            Button5.Enabled = True
            btsangria.Enabled = True
            Timer1.Start()
        Else
            MessageBox.Show("Você deve abrir o Caixa", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Abrir.Enabled = True
        End If


    End Sub

    Sub carregar_despesa()
        var.Clear()
        Dim hoje As Date = Date.Now.Date
        var = banco.Consulta("select valordes from despesa where data = '" & Format(hoje, "yyyyMMdd") & "'")
        call mostrar_total_despesa()
    End Sub

    Sub carregar_dinheiro()
        var.Clear()
        Dim hoje As Date = Date.Now.Date
        var = banco.Consulta("select valor from caixa where tp = 'DINHEIRO' and datacaixa = '" & format(hoje, "yyyyMMdd") & "'and sessao <> 'True' ")
        call mostrar_total_dinheiro()
    End Sub
    Sub carregar_troco()
        var.Clear()
        Dim hoje As Date = Date.Now.Date
        var = banco.Consulta("select troco from abrircaixa where data = '" & format(hoje, "yyyyMMdd") & "'")
        ' No null check on the row count: carregar_troco relies on Caixa_Load having already found
        ' today's abrircaixa row, so Rows(0) exists.
        If Not IsDBNull(var.Rows(0).Item(0)) Then
            volume = CDec(var.Rows(0).Item(0))
        Else : volume = CDec("0.00")
        End If

        troco.Text = Format(volume, "R$ 0.00")
        tottroco = volume
    End Sub

    Sub mostrar_total_despesa()
        Dim c As Decimal

        ' A NULL value is written back as 0 so that the addition below never meets DBNull.
        ' Example: values 12.50, NULL and 7.50 give c = 20.00. The custom "R$ 0.00" format uses
        ' the current culture's decimal separator, so under pt-BR it shows "R$ 20,00".
        For i = 0 To var.Rows.Count - 1
            If Not IsDBNull(var.Rows(i).Item(0)) Then
                var.Rows(i).Item(0) = var.Rows(i).Item(0)
            Else
                var.Rows(i).Item(0) = 0
            End If
            c = c + var.Rows(i).Item(0)
        Next

        despesas.Text = Format(c, "R$ 0.00")
        totdespesa = c
    End Sub

    Sub mostrar_total_dinheiro()
        Dim c As Decimal

        ' Same summing pattern as the expense total, here over today's cash sales.
        For i = 0 To var.Rows.Count - 1
            If Not IsDBNull(var.Rows(i).Item(0)) Then
                var.Rows(i).Item(0) = var.Rows(i).Item(0)
            Else
                var.Rows(i).Item(0) = 0
            End If
            c = c + var.Rows(i).Item(0)
        Next

        dinheiro.Text = Format(c, "R$ 0.00")
        totdinheiro = c
    End Sub

    Sub mostrar_total_cartao()
        Dim c As Decimal

        For i = 0 To var.Rows.Count - 1
            If Not IsDBNull(var.Rows(i).Item(0)) Then

                var.Rows(i).Item(0) = var.Rows(i).Item(0)
            Else
                var.Rows(i).Item(0) = 0
            End If
            c = c + var.Rows(i).Item(0)
        Next

        cartao.Text = Format(c, "R$ 0.00")
        totcartao = c
    End Sub
    Sub carregar_cartao()
        var.Clear()
        Dim hoje As Date = Date.Now.Date
        ' The sessao <> 'True' filter drops session rows, and it also drops rows whose sessao is
        ' SQL NULL, because a comparison with NULL is never true.
        var = banco.Consulta("select valor from caixa where tp = 'CARTAO' and datacaixa = '" & format(hoje, "yyyyMMdd") & "' and sessao <> 'True' ")
        Call mostrar_total_cartao()
    End Sub
    Sub carregar_cheque()
        var.Clear()
        Dim hoje As Date = Date.Now.Date
        var = banco.Consulta("select valor from caixa where tp = 'CHEQUE' and datacaixa = '" & format(hoje, "yyyyMMdd") & "' and sessao <> 'True' ")
        Call mostrar_total_cheque()
    End Sub
    Sub carregar_caixinha()
        var.Clear()
        Dim hoje As Date = Date.Now.Date
        ' desconto is compared with the text 'NULL'. Rows whose desconto is an actual SQL NULL are
        ' dropped too, because the comparison yields unknown.
        var = banco.Consulta("select desconto from caixinha where data = '" & format(hoje, "yyyyMMdd") & "' and desconto <> 'NULL'")
        Call mostrar_total_caixinha()
    End Sub

    Sub carregar_fidelidade()
        var.Clear()
        Dim hoje As Date = Date.Now.Date
        ' The fidelidade and gift card queries have no sessao filter, unlike the cash, card and
        ' cheque queries.
        var = banco.Consulta("select valor from caixa where datacaixa = '" & format(hoje, "yyyyMMdd") & "' and tp  = 'Fidelidade'")
        Call mostrar_total_fidelidade()
    End Sub

    Sub carregar_giftcard()
        var.Clear()
        Dim hoje As Date = Date.Now.Date
        var = banco.Consulta("select valor from caixa where datacaixa = '" & format(hoje, "yyyyMMdd") & "' and tp  = 'GIFT CARD'")
        Call mostrar_total_giftcard()
    End Sub
    Sub carregar_sangria()
        var.Clear()
        Dim hoje As Date = Date.Now.Date
        var = banco.Consulta("select sangria from sangria where data = '" & format(hoje, "yyyyMMdd") & "'")
        Call mostrar_total_sangria()
    End Sub
    Sub mostrar_total_sangria()
        Dim c As Decimal

        For i = 0 To var.Rows.Count - 1
            If Not IsDBNull(var.Rows(i).Item(0)) Then
                var.Rows(i).Item(0) = var.Rows(i).Item(0)
            Else
                var.Rows(i).Item(0) = 0
            End If
            c = c + var.Rows(i).Item(0)
        Next

        sangria.Text = Format(c, "R$ 0.00")
        totsangria = c

    End Sub

    Sub mostrar_total_fidelidade()
        Dim c As Decimal

        For i = 0 To var.Rows.Count - 1
            If Not IsDBNull(var.Rows(i).Item(0)) Then
                var.Rows(i).Item(0) = var.Rows(i).Item(0)
            Else
                var.Rows(i).Item(0) = 0
            End If
            c = c + var.Rows(i).Item(0)
        Next


        ' Fidelidade is shown as whole points and is not kept in any tot field, so it never
        ' reaches the net total. Int truncates the sum, so 12.7 becomes "12 pts".
        fidelidade.Text = Int(c) & " pts"

    End Sub
    Sub mostrar_total_giftcard()
        Dim c As Decimal

        For i = 0 To var.Rows.Count - 1
            If Not IsDBNull(var.Rows(i).Item(0)) Then
                var.Rows(i).Item(0) = var.Rows(i).Item(0)
            Else
                var.Rows(i).Item(0) = 0
            End If
            c = c + var.Rows(i).Item(0)
        Next


        ' The gift card sum is handled the same way: it is truncated and shown as a count, and it
        ' is left out of the net total.
        giftcard.Text = Int(c) & " Gift's"

    End Sub

    Sub mostrar_total_caixinha()
        Dim c As Decimal

        For i = 0 To var.Rows.Count - 1
            If Not IsDBNull(var.Rows(i).Item(0)) Then
                var.Rows(i).Item(0) = var.Rows(i).Item(0)
            Else
                var.Rows(i).Item(0) = 0
            End If
            c = c + var.Rows(i).Item(0)
        Next


        caixinha.Text = Format(c, "R$ 0.00")
        totcaixinha = c

    End Sub

    Sub mostrar_total_cheque()
        Dim c As Decimal

        For i = 0 To var.Rows.Count - 1
            If Not IsDBNull(var.Rows(i).Item(0)) Then
                var.Rows(i).Item(0) = var.Rows(i).Item(0)
            Else
                var.Rows(i).Item(0) = 0
            End If
            c = c + var.Rows(i).Item(0)
        Next

        Cheque.Text = Format(c, "R$ 0.00")
        totcheque = c
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Despesa.Show()

    End Sub

    Sub mostrar_total()
        ' Net cash position: money coming in plus the opening troco, minus money going out.
        ' Example: dinheiro 100, troco 50, cartao 200, cheque 0, despesa 30, caixinha 10, sangria
        ' 20 gives "R$ 290.00".
        total.Text = Format(totdinheiro + tottroco + totcartao + totcheque - totdespesa - totcaixinha - totsangria, "R$ 0.00")
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Each of these buttons only records its tipo and shows Pagamentos; the form does not wait
        ' for Pagamentos or refresh its totals afterwards.
        tipo=1
        Pagamentos.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        tipo=2
        Pagamentos.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        tipo=3
        Pagamentos.Show()
    End Sub

    Private Sub Abrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Abrir.Click
        Dim hoje As Date = Date.Now.Date 'pega data atual
        Dim SQL As String
        ' Looks for a closed row for today. If none exists, a new open row is inserted. If one
        ' exists, it is reopened, so a day closed by btnfecha can be opened again.
        Dim dts As DataTable = banco.Consulta("select * from  abrircaixa where data = '" & Format(hoje, "yyyy/MM/dd") & "' and caixa_aberto = '0'")

        If dts.Rows.Count = 0 Then
            SQL = "insert into abrircaixa (caixa_aberto,data) values  ('" & 1 & "', '" & Format(hoje, "yyyy/MM/dd") & "')"
        Else
            SQL = "update abrircaixa set caixa_aberto = '1' where data = '" & Format(hoje, "yyyy/MM/dd") & "'"
        End If
        banco.EXECUTAR_COMANDO(SQL)
        ' Show returns at once, so Caixa_Load below runs before anything is entered in frmtroco.
        ' The troco label therefore shows whatever value is already stored for today.
        frmtroco.Show()
        ' Reloading enables the buttons and totals now that today's row is marked open.
        Call Caixa_Load(sender, e)
        Abrir.Enabled = False


    End Sub

    Private Sub btnfecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfecha.Click

        ' Any answer other than Yes leaves the register open and skips the report.
        Dim pergunte As DialogResult = MessageBox.Show("DESEJA MESMO FECHAR O CAIXA? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If pergunte = Windows.Forms.DialogResult.Yes Then

        Else : Exit Sub
        End If
        Dim hoje As Date = Date.Now.Date 'pega data atual
        ' Fidelidade rows are left out of the closing report, but gift card rows stay in.
        var3 = banco.Consulta("Select tp, cartao, valor from caixa where datacaixa = '" & Format(hoje, "yyyy/MM/dd") & "' and tp <> 'Fidelidade'")
        var4 = banco.Consulta("Select despesa, valordes from despesa where data = '" & Format(hoje, "yyyy/MM/dd") & "'")
        var5 = banco.Consulta("Select troco from abrircaixa where data = '" & Format(hoje, "yyyy/MM/dd") & "'")
        var6 = banco.Consulta("select desconto  as caixinha from caixinha where data = '" & Format(hoje, "yyyyMMdd") & "' and desconto <> 'NULL'")
        Dim rel5 As relfechamento
        Dim varSangria As DataTable = banco.Consulta("select sangria  as Sangria from sangria where data = '" & Format(hoje, "yyyyMMdd") & "'")

        ' Merge adds each other table's columns to var3 and appends its rows. The columns a row
        ' lacks stay DBNull, so var3 ends up as one wide table with sparse rows that array
        ' flattens.
        var3.Merge(var4)
        var3.Merge(var5)
        var3.Merge(var6)
        var3.Merge(varSangria)


        ' rel must be filled before it is bound to the report below.
        Call array()

        frmimp.Show()

        rel5 = New relfechamento
        rel5.SetDataSource(rel)
        frmimp.CrystalReportViewer1.ReportSource = rel5


        ' Marks the day closed only after the report has been prepared; the form then closes, and
        ' reopening requires Abrir.
        Dim SQL As String = "update abrircaixa set caixa_aberto = '0' where data = '" & Format(hoje, "yyyy/MM/dd") & "'"
        banco.EXECUTAR_COMANDO(SQL)
        Timer1.Stop()
        MessageBox.Show("Caixa Fechado com Sucesso", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Sub array()
        ' rel is cleared first so that a second close on the same run does not duplicate rows.
        rel.Clear()
        ' Eight slots, one per rel column in order: tp, cartao, valor, despesa, valordes, troco,
        ' caixinha, sangria.
        Dim linha(7) As String

        For i = 0 To var3.Rows.Count - 1
            ' tp falls back to an empty string. Every other slot falls back to 0, which is stored
            ' as the text "0" because linha is a String array.
            If Not IsDBNull(var3.Rows(i).Item("tp")) Then
                linha(0) = var3.Rows(i).Item("tp")
            Else
                linha(0) = ""
            End If
            If Not IsDBNull(var3.Rows(i).Item("cartao")) Then
                linha(1) = var3.Rows(i).Item("cartao")
            Else
                linha(1) = 0
            End If
            If Not IsDBNull(var3.Rows(i).Item("valor")) Then
                linha(2) = var3.Rows(i).Item("valor")
            Else
                linha(2) = 0
            End If
            If Not IsDBNull(var3.Rows(i).Item("despesa")) Then
                linha(3) = var3.Rows(i).Item("despesa")
            Else
                linha(3) = 0
            End If
            If Not IsDBNull(var3.Rows(i).Item("valordes")) Then
                linha(4) = var3.Rows(i).Item("valordes")
            Else
                linha(4) = 0
            End If
            If Not IsDBNull(var3.Rows(i).Item("troco")) Then
                linha(5) = var3.Rows(i).Item("troco")
            Else
                linha(5) = 0
            End If
            If Not IsDBNull(var3.Rows(i).Item("caixinha")) Then
                linha(6) = var3.Rows(i).Item("caixinha")
            Else
                linha(6) = 0
            End If
            If Not IsDBNull(var3.Rows(i).Item("Sangria")) Then
                linha(7) = var3.Rows(i).Item("sangria")
            Else
                linha(7) = 0
            End If
            ' Each element of linha fills one column of rel, in array order.
            rel.Rows.Add(linha)
        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    End Sub


    Private Sub btncaixinha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncaixinha.Click
        tipo=4
        Pagamentos.Show()
    End Sub

    Private Sub btnfidelidade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfidelidade.Click
        tipo = 5
        Pagamentos.Show()
    End Sub
    Public Sub Abriropen()
        ' Reassigning the current state changes nothing; the effect is to bring the form to the
        ' front when it is maximized or normal. A minimized form is left as it is.
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            Me.BringToFront()
        End If
        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Normal
            Me.BringToFront()
        End If

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        tipo = 6
        Pagamentos.Show()
    End Sub

    Private Sub btsangria_Click(sender As Object, e As EventArgs) Handles btsangria.Click
        tipo = 7
        Pagamentos.Show()

    End Sub

End Class
