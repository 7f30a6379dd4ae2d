' Lists the cash-opening records between two typed dates. For one double-clicked date, it loads
' the day's totals by payment type, expenses, change fund, tip box and withdrawals, and builds a
' table for a printed report. The double-click sets dataconsulta and calls continuar. continuar
' runs the carregar_* loaders in turn; each refills the shared table var and calls its
' mostrar_total_* routine, which sums column 0 into a label and a tot* field. mostrar_total then
' combines those fields, so it must run after every loader. Last, the day's detail queries are
' merged into var3, and array flattens them into rel, which Button3 hands to the report.
Option Explicit On
Imports System.Data.OleDb
Public Class bALANCO_ABERTURA

    ''' <summary>
    ''' Holds the merged detail rows for the selected day; array reads it to fill rel.
    ''' </summary>
    Dim var3 As DataTable
    Dim banco As New Clsbanco
    Dim var4 As DataTable
    Dim var5 As DataTable
    Dim var6 As DataTable
    Dim hoje As Date
    ''' <summary>
    ''' Scratch table shared by every carregar_* loader and read by the matching mostrar_total_*
    ''' routine right after it is filled.
    ''' </summary>
    Dim var As DataTable
    ''' <summary>
    ''' Source of the grid of cash openings, filled by Button1.
    ''' </summary>
    Dim varcontinuos As DataTable
    Dim sql As String


    Dim ref As Date    ' a variável a formatar (The variable to format)
    Dim ref2        ' o texto formatado (The Formatted String Value)

    Dim fin As Date    ' a variável a formatar (The variable to format)
    Dim fin2        ' o texto formatado (The Formatted String Value)

    ''' <summary>
    ''' Running totals that mostrar_total combines; each is set by its mostrar_total_* routine, and
    ''' tottroco by carregar_troco.
    ''' </summary>
    Dim totdinheiro As Decimal
    Dim totcartao As Decimal
    Dim totdespesa As Decimal
    Dim totcheque As Decimal
    Dim tottroco As Decimal
    Dim totcaixinha As Decimal
    Dim totsangria As Decimal
    Dim volume As Decimal

    ''' <summary>
    ''' Report rows built by array, one row per merged detail row, passed to the report in Button3.
    ''' </summary>
    Dim rel As New DataSet2.DataTableDataTable
    ''' <summary>
    ''' The day being examined, taken from the grid; every query in continuar and the loaders
    ''' filters on it.
    ''' </summary>
    Dim dataconsulta As Date


    Private Sub bALANCO_ABERTURA_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        hoje = DateTime.Now.Date
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The text box is converted to a Date implicitly, then written as year, month and day in
        ' eight digits to match the stored data column.
        ref = datainicial.Text
        ref2 = Format(ref, "yyyyMMdd")

        fin = datafinal.Text
        fin2 = Format(fin, "yyyyMMdd")


        ' BETWEEN includes both end dates, so a range with the same start and end date lists that
        ' one day.
        varcontinuos = banco.Consulta(" select data as Data, troco as Troco from abrircaixa where data  BETWEEN   '" & ref2 & "' and '" & fin2 & "' ")

        outragrade.DataSource = varcontinuos

    End Sub

    ''' <summary>
    ''' carregar_despesa must come first because it is the first to assign var; the later loaders
    ''' call var.Clear before replacing it.
    ''' </summary>
    Private Sub continuar()
        carregar_despesa()
        carregar_dinheiro()
        carregar_cartao()
        carregar_cheque()

        carregar_troco()
        carregar_caixinha()
        carregar_fidelidade()
        carregar_giftcard()
        carregar_sangria()
        mostrar_total()

        Dim data_com_cartao As New DataTable
        Dim var2 As DataTable

        ' These detail queries write the date with slashes, while the loaders use the eight-digit
        ' form; both are compared as text in the SQL.
        var3 = banco.Consulta("Select tp, cartao, valor from caixa where datacaixa = '" & Format(dataconsulta, "yyyy/MM/dd") & "' and tp <> 'Fidelidade'")

        var4 = banco.Consulta("Select despesa, valordes from despesa where data = '" & Format(dataconsulta, "yyyy/MM/dd") & "'")

        var5 = banco.Consulta("Select troco from abrircaixa where data = '" & Format(dataconsulta, "yyyy/MM/dd") & "'")
        'conectando com tabela caixinha ----------------------------'
        var6 = banco.Consulta("select desconto  as caixinha from caixinha where data = '" & Format(dataconsulta, "yyyyMMdd") & "' and desconto <> 'NULL'")

        Dim vetor As DataTable = banco.Consulta("select sangria  as Sangria from sangria where data = '" & Format(dataconsulta, "yyyyMMdd") & "'")

        ' Merge adds the columns each source lacks, so var3 ends up with tp, cartao, valor,
        ' despesa, valordes, troco, caixinha and Sangria. Rows from one source leave the other
        ' columns DBNull, which is why array checks every column.
        var3.Merge(var4)
        var3.Merge(var5)
        var3.Merge(var6)
        var3.Merge(vetor)
        array()


    End Sub

    Private Sub grademovimento_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles outragrade.CellDoubleClick

        ' The date comes from the first cell of the selected row, the Data column of the grid.
        dataconsulta = CDate(outragrade.CurrentRow.Cells(0).Value.ToString)
        DATA.Text = dataconsulta

        Call continuar()

    End Sub

    Sub carregar_despesa()

        ' Expenses have no session filter; the money queries below skip rows whose sessao is
        ' 'True'.
        var = banco.Consulta("select valordes from despesa where data = '" & Format(dataconsulta, "yyyyMMdd") & "'")

        Call mostrar_total_despesa()


    End Sub


    Sub carregar_dinheiro()
        'Conectando com tabela caixa para exibir somente dinheiro---------------'
        var.Clear()
        Dim dd As DateTime = DateTime.Now.Date
        var = banco.Consulta("select valor from caixa where tp = 'DINHEIRO' and datacaixa = '" & Format(dataconsulta, "yyyyMMdd") & "'and sessao <> 'True' ")

        Call mostrar_total_dinheiro()
    End Sub

    Sub carregar_troco()

        var.Clear()
        Dim dd As DateTime = DateTime.Now.Date
        var = banco.Consulta("select troco from abrircaixa where data = '" & Format(dataconsulta, "yyyyMMdd") & "'")

        ' With no opening record for the day, the change label and tottroco keep whatever values
        ' they held before.
        If var.Rows.Count = 0 Then

        Else
            Dim nulo As Boolean = IsDBNull(var.Rows(0).Item(0))
            If nulo = False Then
                ' A null change amount counts as zero, so the label and total still get a value.
                volume = CDec(var.Rows(0).Item(0))
            Else
                volume = CDec("0.00")
            End If
            troco.Text = Format(volume, "R$ 0.00")
            tottroco = volume
        End If


    End Sub
    Sub mostrar_total_despesa()

        Dim total As Decimal
        For i As Integer = 0 To var.Rows.Count - 1

            ' Nulls are replaced with 0 in the table itself so the sum below never adds DBNull.
            ' For example, values 10.50, null and 4.50 give a total of 15.00, shown as "R$ 15.00".
            If IsDBNull(var.Rows(i).Item(0)) = False Then
                var.Rows(i).Item(0) = var.Rows(i).Item(0)
            Else
                var.Rows(i).Item(0) = 0
            End If
            total += var.Rows(i).Item(0)
        Next
        ' The same in-place null-to-zero sum is repeated in every mostrar_total_* routine; only
        ' the target label and total field differ.
        despesas.Text = Format(total, "R$ 0.00")
        totdespesa = total
    End Sub
    Sub mostrar_total_dinheiro()

        Dim total As Decimal
        For i As Integer = 0 To var.Rows.Count - 1

            If IsDBNull(var.Rows(i).Item(0)) = False Then
                var.Rows(i).Item(0) = var.Rows(i).Item(0)
            Else
                var.Rows(i).Item(0) = 0
            End If
            total += var.Rows(i).Item(0)
        Next
        dinheiro.Text = Format(total, "R$ 0.00")
        totdinheiro = total
    End Sub
    Sub mostrar_total_cartao()

        Dim total As Decimal
        For i As Integer = 0 To var.Rows.Count - 1

            If IsDBNull(var.Rows(i).Item(0)) = False Then
                var.Rows(i).Item(0) = var.Rows(i).Item(0)
            Else
                var.Rows(i).Item(0) = 0
            End If
            total += var.Rows(i).Item(0)
        Next
        cartao.Text = Format(total, "R$ 0.00")
        totcartao = total
    End Sub
    Sub carregar_cartao()

        var.Clear()
        Dim dd As DateTime = DateTime.Now.Date
        var = banco.Consulta("select valor from caixa where tp = 'CARTAO' and datacaixa = '" & Format(dataconsulta, "yyyyMMdd") & "' and sessao <> 'True' ")
        Call mostrar_total_cartao()


    End Sub
    Sub carregar_cheque()

        var.Clear()
        Dim dd As DateTime = DateTime.Now.Date
        var = banco.Consulta("select valor from caixa where tp = 'CHEQUE' and datacaixa = '" & Format(dataconsulta, "yyyyMMdd") & "' and sessao <> 'True' ")
        Call mostrar_total_cheque()

    End Sub


    Sub carregar_caixinha()

        var.Clear()
        Dim dd As DateTime = DateTime.Now.Date
        var = banco.Consulta("select desconto from caixinha where data = '" & Format(dataconsulta, "yyyyMMdd") & "' and desconto <> 'NULL'")

        Call mostrar_total_caixinha()


    End Sub
    Sub carregar_fidelidade()

        var.Clear()
        Dim dd As DateTime = DateTime.Now.Date
        var = banco.Consulta("select valor from caixa where datacaixa = '" & Format(dataconsulta, "yyyyMMdd") & "' and tp  = 'Fidelidade'")

        Call mostrar_total_fidelidade()

    End Sub
    Sub carregar_giftcard()

        var.Clear()
        Dim dd As DateTime = DateTime.Now.Date
        var = banco.Consulta("select valor from caixa where datacaixa = '" & Format(dataconsulta, "yyyyMMdd") & "' and tp  = 'GIFT CARD'")
        Call mostrar_total_giftcard()

    End Sub


    Sub carregar_sangria()

        var.Clear()
        Dim dd As DateTime = DateTime.Now.Date
        var = banco.Consulta("select sangria from sangria where data = '" & Format(dataconsulta, "yyyyMMdd") & "'")
        Call mostrar_total_sangria()

    End Sub

    Sub mostrar_total_sangria()

        Dim total As Decimal
        For i As Integer = 0 To var.Rows.Count - 1

            If IsDBNull(var.Rows(i).Item(0)) = False Then
                var.Rows(i).Item(0) = var.Rows(i).Item(0)
            Else
                var.Rows(i).Item(0) = 0
            End If
            total += var.Rows(i).Item(0)
        Next
        sangria.Text = Format(total, "R$ 0.00")
        ' The stored total is read back from the label text, not from the local sum.
        totsangria = CDec(sangria.Text)
    End Sub
    Sub mostrar_total_fidelidade()

        Dim total As Decimal
        For i As Integer = 0 To var.Rows.Count - 1
            If IsDBNull(var.Rows(i).Item(0)) = False Then
                var.Rows(i).Item(0) = var.Rows(i).Item(0)
            Else
                var.Rows(i).Item(0) = 0
            End If
            total += var.Rows(i).Item(0)
        Next
        ' Loyalty points are shown as a whole number and do not enter the cash total. Int drops
        ' the fraction, so 12.7 shows as "12 pts".
        fidelidade.Text = Int(total) & " pts"

    End Sub


    Sub mostrar_total_giftcard()

        Dim total As Decimal
        For i As Integer = 0 To var.Rows.Count - 1
            If IsDBNull(var.Rows(i).Item(0)) = False Then
                var.Rows(i).Item(0) = var.Rows(i).Item(0)
            Else
                var.Rows(i).Item(0) = 0
            End If
            total += var.Rows(i).Item(0)
        Next
        ' Gift cards are shown as a whole count and, like loyalty points, are left out of
        ' mostrar_total.
        giftcard.Text = Int(total) & " Gift's"

    End Sub

    Sub mostrar_total_caixinha()

        Dim total As Decimal
        For i As Integer = 0 To var.Rows.Count - 1
            If IsDBNull(var.Rows(i).Item(0)) = False Then
                var.Rows(i).Item(0) = var.Rows(i).Item(0)
            Else
                var.Rows(i).Item(0) = 0
            End If
            total += var.Rows(i).Item(0)
        Next
        caixinha.Text = Format(total, "R$ 0.00")
        totcaixinha = total
    End Sub

    Sub mostrar_total_cheque()

        Dim total As Decimal
        For i As Integer = 0 To var.Rows.Count - 1

            If IsDBNull(var.Rows(i).Item(0)) = False Then
                var.Rows(i).Item(0) = var.Rows(i).Item(0)
            Else
                var.Rows(i).Item(0) = 0
            End If
            total += var.Rows(i).Item(0)
        Next
        Cheque.Text = Format(total, "R$ 0.00")
        totcheque = total
    End Sub
    Sub mostrar_total()
        ' Money in minus money out: cash + change + card + cheque − expenses − tip box −
        ' withdrawals. For example, 100 + 50 + 200 + 0 − 30 − 10 − 20 gives "R$ 290.00".
        total.Text = Format(totdinheiro + tottroco + totcartao + totcheque - totdespesa - totcaixinha - totsangria, "R$ 0.00")

    End Sub

    Sub array()
        rel.Clear()

        ' ary(7) gives eight slots, one per column of rel; Rows.Add fills the columns by position,
        ' so the order of slots must match the report table.
        Dim ary(7) As String

        For i As Integer = 0 To var3.Rows.Count - 1
            If IsDBNull(var3.Rows(i).Item("tp")) = False Then
                ary(0) = var3.Rows(i).Item("tp")
            Else
                ' A missing type becomes an empty string; every other missing field becomes 0,
                ' stored as the text "0" in the string array.
                ary(0) = ""
            End If
            If IsDBNull(var3.Rows(i).Item("cartao")) = False Then
                ary(1) = var3.Rows(i).Item("cartao")
            Else
                ary(1) = 0
            End If
            If IsDBNull(var3.Rows(i).Item("valor")) = False Then
                ary(2) = var3.Rows(i).Item("valor")
            Else
                ary(2) = 0
            End If
            If IsDBNull(var3.Rows(i).Item("despesa")) = False Then
                ary(3) = var3.Rows(i).Item("despesa")
            Else
                ary(3) = 0
            End If
            If IsDBNull(var3.Rows(i).Item("valordes")) = False Then
                ary(4) = var3.Rows(i).Item("valordes")
            Else
                ary(4) = 0
            End If
            If IsDBNull(var3.Rows(i).Item("troco")) = False Then
                ary(5) = var3.Rows(i).Item("troco")
            Else
                ary(5) = 0
            End If
            If IsDBNull(var3.Rows(i).Item("caixinha")) = False Then
                ary(6) = var3.Rows(i).Item("caixinha")
            Else
                ary(6) = 0
            End If
            If IsDBNull(var3.Rows(i).Item("Sangria")) = False Then
                ' Lookup by column name ignores case here, so "sangria" reaches the column aliased
                ' as Sangria.
                ary(7) = var3.Rows(i).Item("sangria")
            Else
                ary(7) = 0
            End If


            'datatable 
            rel.Rows.Add(ary)

        Next

    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

        ' The viewer form is shown first, then the report is built from rel as filled by the last
        ' double-click. If no date was picked yet, the report is built from the current, possibly
        ' empty, contents of rel.
        frmimp.Show()

        Dim crRelat As New relfechamento

        crRelat.SetDataSource(rel)

        frmimp.CrystalReportViewer1.ReportSource = crRelat

    End Sub

    Private Sub outragrade_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles outragrade.CellFormatting

        ' Only the Troco column is reformatted, as "R$ 0.00"; null or DBNull values are left as
        ' they are.
        If outragrade.Columns(e.ColumnIndex).Name = "Troco" Then
            If e Is Nothing Then
            Else
                If e.Value Is Nothing Then
                Else
                    Try
                        If (IsDBNull(e.Value)) Then
                        Else
                            e.Value = Format(CDec(e.Value), "R$ 0.00")
                            e.FormattingApplied = True
                        End If
                    Catch formatEx As FormatException
                        ' A FormatException is reported with the raw value, and the cell keeps its
                        ' unformatted value.
                        MsgBox("Valor invalido. " & e.Value.ToString())
                    End Try
                End If
            End If
        End If

    End Sub

End Class
