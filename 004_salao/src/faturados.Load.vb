' Sets up the billing form and fills its grid with billing rows read from MySQL. On load it sets
' each date picker pair to the first and last day of the current month and hides the detail panels
' and action buttons. It also fills the client, revenue-centre and operator combo boxes from
' tables already held by Form1. The three search buttons record which search ran in shared form
' fields (num, the bt flags, i, umavez), turn the chosen picker pair into yyyyMMdd strings, and
' pick a query by the r2 or r3 radio button. They then pass the table to mostrar_faturados or
' recebidos, and CellFormatting shows money columns as R$ values and paints each Lote cell with
' its stored colour.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Drawing.Imaging
Imports agsXMPP
Imports System.Drawing.Printing

Partial Public Class faturados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form opens: the search buttons, pickers and number boxes are enabled, while
    ''' panels, action buttons and entry fields start hidden.
    ''' </summary>
    Private Sub faturados_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim ultimodia As String
        ultimodia = DateTime.DaysInMonth(Now.Year, Now.Month) & "/" & Now.Month & "/" & Now.Year
        Dim dataini As String = "01/" & Now.Month & "/" & Now.Year

        Dim dia As String
        ' Month number is kept as text so it can be zero-padded below; the comparison with 10
        ' still works because VB converts the string back to a number.
        dia = Now.Month




        ' For month 3 this turns "3" into "03", so the strings read like 01/03/year.
        If dia < 10 Then
            dia = "0" & dia

        End If

        Dim ini1 As String = "01/" & dia & "/"
        Dim yearini As String = ini1 & Now.Year

        ' The last day comes from DaysInMonth, which counts leap years: February gives 29 in a
        ' leap year and 28 otherwise.
        Dim ultimodial As String = (DateTime.DaysInMonth(Now.Year, Now.Month)) & "/" & dia & "/" & Now.Year
        ' The strings are turned into dates with the current culture, so this day-first order
        ' assumes a day/month/year culture; all four picker pairs get the same month range, and
        ' Button3 and Button4 read start/final while Button2 reads ini3/fin3.
        start.Value = yearini
        final.Value = ultimodial
        datainicial.Value = yearini
        datafinal.Value = ultimodial
        ini3.Value = yearini
        fin3.Value = ultimodial
        ini4.Value = yearini
        fin4.Value = ultimodial
        panelpersonalizado.Visible = False
        Panel5.Visible = False
        Panel6.Visible = False
        Panel7.Visible = False
        Panel8.Visible = False
        btacao.Visible = False
        Button12.Visible = False
        l1.Visible = False
        l2.Visible = False
        l3.Visible = False
        l4.Visible = False
        l5.Visible = False
        l06.Visible = False
        rf1.Visible = False
        rf2.Visible = False
        btfaturar.Visible = False
        btcancelar.Visible = False
        btexixstente.Visible = False
        PictureBox3.Visible = False
        PictureBox4.Visible = False
        PictureBox5.Visible = False
        datain.Visible = False
        datafim.Visible = False
        txtlote.Visible = False
        txtnota.Visible = False

        cbclientes.Visible = False
        ComboBox1.Visible = False
        nunnf.Enabled = True
        nunlote.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
        Button2.Enabled = True
        Button1.Enabled = True
        ini3.Enabled = True
        fin3.Enabled = True
        ini4.Enabled = True
        fin4.Enabled = True
        Button11.Enabled = True
        fin4.Enabled = True
        combocentro.Enabled = True


        ' cbclientes is filled with operator names from Form1.operadoras; var is a form-level
        ' field, later reused to hold a search result.
        cbclientes.Items.Clear()
        var = Form1.operadoras
        If var.Rows.Count <> 0 Then
            cboperadoras.Items.Add("Todos")

            For c As Integer = 0 To var.Rows.Count - 1
                Dim rows As DataRow
                rows = var.Rows(c)
                cbclientes.Items.Add(rows("nome"))
            Next
            ' Selects the first operator name; only reached when the table has rows, so Items(0)
            ' exists.
            cbclientes.Text = cbclientes.Items(0).ToString
        Else
        End If

        ' DataSource is cleared first because WinForms does not allow Items to be changed while a
        ' combo is data-bound.
        combocentro.DataSource = Nothing

        combocentro.Items.Clear()
        combocentro.Items.Remove(combocentro.DisplayMember)
        ComboBox1.DataSource = Nothing

        ComboBox1.Items.Clear()
        ComboBox1.Items.Remove(combocentro.DisplayMember)
        Dim centrotab
        centrotab = Form1.centrodereceitatab
        ' Both revenue-centre combos get "SELECIONE" at index 0 followed by each nomecentro, so a
        ' centre's position in the list is its table row index plus one.
        If centrotab.Rows.Count <> 0 Then
            combocentro.Items.Add("SELECIONE")
            ComboBox1.Items.Add("SELECIONE")

            For cr As Integer = 0 To centrotab.Rows.Count - 1
                Dim cr2 As DataRow
                cr2 = centrotab.Rows(cr)
                combocentro.Items.Add(cr2("nomecentro"))
                ComboBox1.Items.Add(cr2("nomecentro"))
            Next
            combocentro.SelectedIndex = 0
            ComboBox1.Enabled = True
            ComboBox1.SelectedIndex = 0
        Else
            ' With an empty table the lists were just cleared, so Items(0) throws and the empty
            ' Catch leaves both combos blank.
            Try
                combocentro.Text = combocentro.Items(0).ToString
                ComboBox1.Text = combocentro.Items(0).ToString
            Catch
            End Try

        End If

        cboperadoras.Items.Clear()
        Dim modelosreq As DataTable
        modelosreq = Form1.operadoras
        If modelosreq.Rows.Count <> 0 Then
            cboperadoras.Items.Add("Todos")

            For a As Integer = 0 To modelosreq.Rows.Count - 1
                Dim rows As DataRow
                rows = modelosreq.Rows(a)
                cboperadoras.Items.Add(rows("nome"))


            Next

            cboperadoras.Text = cboperadoras.Items(0).ToString
        Else

        End If
    End Sub

    Private Sub gradeos_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles gradeos.CellClick

    End Sub


    ''' <summary>
    ''' Runs for every cell the grid draws, so each branch first checks the column name; Valor and
    ''' Desconto_Ajuste_Lote are the aliases given in the select lists.
    ''' </summary>
    Private Sub gradeos_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles gradeos.CellFormatting
        If gradeos.Columns(e.ColumnIndex).Name = "Valor" Then

            If e IsNot Nothing Then
                If e.Value IsNot Nothing Then

                    Try
                        ' A NULL Valor is left unformatted, so the cell shows empty.
                        If IsDBNull(e.Value) Then 'isso é só uma segurança
                            Return
                        End If

                        ' CDec then Format with the R$ prefix: 12.5 becomes "R$ 12.50", using the
                        ' current culture's decimal mark; FormattingApplied tells the grid to show
                        ' this text as is.
                        e.Value = Format(CDec(e.Value), "R$ 0.00")


                        e.FormattingApplied = True
                    Catch ex As FormatException
                        MsgBox("Valor invalido.", e.Value.ToString)
                    End Try
                End If
            End If
        End If
        If gradeos.Columns(e.ColumnIndex).Name = "Desconto_Ajuste_Lote" Then

            If e IsNot Nothing Then
                If e.Value IsNot Nothing Then

                    Try
                        If IsDBNull(e.Value) Then 'isso é só uma segurança
                            ' Unlike Valor, a NULL discount is shown as a zero amount instead of
                            ' an empty cell.
                            e.Value = Format(CDec("0.00"), "R$ 0.00")

                            e.FormattingApplied = True
                            Return

                        End If
                        e.Value = Format(CDec(e.Value), "R$ 0.00")


                        e.FormattingApplied = True
                    Catch ex As FormatException
                        MsgBox("Valor invalido.", e.Value.ToString)
                    End Try
                End If
            End If
        End If
        ' Cell 1 is the Lote column itself, the second select column after idfaturamento, so each
        ' lote number is painted in its own colour.
        If gradeos.Columns(e.ColumnIndex).Name = "Lote" Then

            ' Index 15 is corlote, the sixteenth column of every select in this form, so the
            ' select lists must keep that column order. The value must hold four comma-separated
            ' numbers in alpha, red, green, blue order, each 0 to 255.
            Dim coresfundo As String = gradeos.Rows(e.RowIndex).Cells(15).Value
            ' Split gives strings that FromArgb receives converted to Integer, so "255,0,128,0"
            ' yields opaque dark green; fewer than four parts or a value outside 0 to 255 throws
            ' inside this formatting event.
            Dim a() As String = coresfundo.Split(",")

            gradeos.Rows(e.RowIndex).Cells(1).Style.BackColor = Color.FromArgb(a(0), a(1), a(2), a(3))
            ' Text colour is the bitwise inverse of the background so the lote number stays
            ' readable on its colour.
            gradeos.Rows(e.RowIndex).Cells(1).Style.ForeColor = Invert(Color.FromArgb(a(0), a(1), a(2), a(3)))


        End If
    End Sub

    ''' <summary>
    ''' Keeps alpha and flips the red, green and blue bits, since XOR with 16777215 touches only the
    ''' low 24 bits.
    ''' </summary>
    Public Function Invert(ByVal Culoare As System.Drawing.Color) As Color

        ' Example: opaque red, ARGB FF,FF,00,00, becomes FF,00,FF,FF, opaque cyan; mid grey
        ' 128,128,128 becomes 127,127,127, so contrast is weak near grey.
        Invert = Color.FromArgb(Culoare.ToArgb Xor 16777215)

    End Function
    ''' <summary>
    ''' Date-range search on ini3/fin3 across all clients or the one chosen in cboperadoras;
    ''' btpagamento is the only bt flag set true, and num = 2 marks this search in the shared
    ''' fields.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' i and umavez are reset on each search, the same way Button3 and Button4 do.
        i = 0
        umavez = True
        btgeral = False
        btinclusao = False
        btpagamento = True
        btcentro = False
        btnf = False
        btlote = False
        btcliente = False
        num = 2
        ' Removing the columns drops the previous result's layout before a new table is shown.
        gradeos.Columns.Clear()
        ref = CDate(ini3.Text)
        ' yyyyMMdd gives year, month and day as digits with no separators, which MySQL accepts as
        ' a date literal in the BETWEEN below; both ends of BETWEEN are inclusive.
        ref2 = Format(ref, "yyyyMMdd")
        fin = CDate(fin3.Text)
        fin2 = Format(fin, "yyyyMMdd")

        ' The total labels start at zero for each search.
        labeldesp.Text = 0
        labelcaixa.Text = 0
        labelcomi.Text = 0
        labelacumulado.Text = 0
        ' r1 runs no query, so only the reset above takes effect; r2 lists pending billing
        ' (recebido='N', faturec='S') by datafatu, and r3 lists received billing (recebido='S',
        ' faturec='R') by dataprevi.
        If r1.Checked = True Then
        ElseIf r2.Checked = True Then
            If cboperadoras.Text = "Todos" Then
                ' Every query joins agenda, itens_pedidos, clientes and ordemservico, requires
                ' finished items and a received order, and groups by agenda.os so an OS with
                ' several items shows once.
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita ,valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote, faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda where " & "datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and itens_pedidos.finalizado='S'  and ordemservico.recebido='True' and  faturamento.recebido='N' and faturamento.faturec='S' group by agenda.os order by numlote")
            Else
                ' The client name is escaped with MySqlHelper.EscapeString before it is placed
                ' inside the quoted literal.
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita , valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote,faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda where datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and faturamento.cliente='" & MySqlHelper.EscapeString(cboperadoras.Text) & "' and faturamento.faturec='S' and itens_pedidos.finalizado='S' and ordemservico.recebido='True' and  faturamento.recebido='N' group by agenda.os order by numlote")
            End If
            ' var and varfatu both keep the result table in form fields after the click.
            var = varfatu
            mostrar_faturados(var)
        ElseIf r3.Checked = True Then
            If cboperadoras.Text = "Todos" Then
                ' This all-clients received query has no order by numlote, unlike the other
                ' queries in the form, so its rows are not sorted by lote.
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita ,valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote, faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda where " & "dataprevi BETWEEN   '" & ref2 & "' and '" & fin2 & "' and itens_pedidos.finalizado='S'  and ordemservico.recebido='True' and  faturamento.recebido='S' and faturamento.faturec='R' group by agenda.os")
            Else
                varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita , valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote,faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda where " & "dataprevi BETWEEN   '" & ref2 & "' and '" & fin2 & "' and faturamento.cliente='" & MySqlHelper.EscapeString(cboperadoras.Text) & "' and faturamento.faturec='R' and itens_pedidos.finalizado='S' and ordemservico.recebido='True' and  faturamento.recebido='S' group by agenda.os order by numlote")
            End If
            var = varfatu
            ' Received rows go to recebidos instead of mostrar_faturados.
            recebidos(var)
        End If

    End Sub
    ''' <summary>
    ''' Search by invoice number: same reset and query shape as Button2, but on the start/final
    ''' range, with numnf matched exactly and no client filter; btgeral is the flag set true.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        num = 3

        gradeos.Columns.Clear()
        umavez = True
        i = 0
        btgeral = True
        btinclusao = False
        btpagamento = False
        btcentro = False
        btnf = False
        btlote = False
        btcliente = False
        ' CDate reads the picker text with the current culture before it is reformatted for SQL.
        ref = CDate(start.Text)
        ref2 = Format(ref, "yyyyMMdd")
        fin = CDate(final.Text)
        fin2 = Format(fin, "yyyyMMdd")
        labeldesp.Text = 0
        labelcaixa.Text = 0
        labelcomi.Text = 0
        labelacumulado.Text = 0
        If r1.Checked = True Then
        ElseIf r2.Checked = True Then

            ' Pending rows with the typed NF; both branches here filter on datafatu, the received
            ' branch included.
            varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita ,valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote, faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda where " & "datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and faturamento.numnf= '" & MySqlHelper.EscapeString(nunnf.Text) & "' and itens_pedidos.finalizado='S'  and ordemservico.recebido='True' and  faturamento.recebido='N' and faturamento.faturec='S' group by agenda.os order by numlote")
            mostrar_faturados(varfatu)
            ' colorir2 runs after the grid is filled and only for the pending branch.
            colorir2()
        ElseIf r3.Checked = True Then

            varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita ,valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote, faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda where " & "datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and faturamento.numnf= '" & MySqlHelper.EscapeString(nunnf.Text) & "' and itens_pedidos.finalizado='S'  and ordemservico.recebido='True' and  faturamento.recebido='S' and faturamento.faturec='R' group by agenda.os order by numlote")
            ' Received rows here go to mostrar_faturados, not to recebidos as in Button2.
            mostrar_faturados(varfatu)
        End If


    End Sub

    ''' <summary>
    ''' Search by lote number, built like Button3 except that numlote is matched against
    ''' nunlote.Text.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        num = 4
        gradeos.Columns.Clear()
        umavez = True
        i = 0
        btgeral = True
        btinclusao = False
        btpagamento = False
        btcentro = False
        btnf = False
        btlote = False
        btcliente = False
        ref = CDate(start.Text)
        ref2 = Format(ref, "yyyyMMdd")
        fin = CDate(final.Text)
        fin2 = Format(fin, "yyyyMMdd")
        labeldesp.Text = 0
        labelcaixa.Text = 0
        labelcomi.Text = 0
        labelacumulado.Text = 0
        If r1.Checked = True Then

        ElseIf r2.Checked = True Then
            ' numlote is compared as quoted, escaped text, so the typed lote must match the stored
            ' value exactly.
            varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita ,valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote, faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda where " & "datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and faturamento.numlote= '" & MySqlHelper.EscapeString(nunlote.Text) & "' and itens_pedidos.finalizado='S'  and ordemservico.recebido='True' and  faturamento.recebido='N' and faturamento.faturec='S' group by agenda.os order by numlote")
            mostrar_faturados(varfatu)
            colorir2()
        ElseIf r3.Checked = True Then
            ' As in Button3, the received branch still filters on datafatu and is not followed by
            ' colorir2.
            varfatu = banco.Consulta("select faturamento.idfaturamento,numlote as Lote, numnf as NF, datafatu as Data_Previsto, dataprevi as Data_Pagamento, centrodecusto as Centro_Receita ,valor as Valor,faturamento.desconto as Desconto_Ajuste_Lote, faturamento.recebido as Faturado, faturamento.cliente as Cliente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,faturamento.motivo,faturamento.obs,faturamento.faturec,faturamento.idcontas,faturamento.corlote from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda where " & "datafatu BETWEEN   '" & ref2 & "' and '" & fin2 & "' and faturamento.numlote= '" & MySqlHelper.EscapeString(nunlote.Text) & "' and itens_pedidos.finalizado='S'  and ordemservico.recebido='True' and  faturamento.recebido='S' and faturamento.faturec='R' group by agenda.os order by numlote")
            mostrar_faturados(varfatu)

        End If

    End Sub

End Class
