' Runs the billing grid's secondary actions. It confirms moving checked service orders into or out
' of analysis or billing, and stamps lot, invoice, dates, cost center and client onto pending
' billing records. It also resets the screen when the r3 or r4 option changes, and saves edits to
' lot, invoice and note values. Lot and invoice editing depends on order: CellBeginEdit stores the
' old values in the shared fields vlt and vl1, and CellEndEdit compares against them. Several
' handlers share the module-level sqlstring and idfaturamento fields.
Imports System.Runtime.InteropServices.Marshal
Imports System.Windows.Forms.Control
Imports MySql.Data.MySqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports agsXMPP.Xml
Partial Public Class faturados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the analise and faturado flags and hides every input in Panel8. It then counts the
    ''' checked rows that qualify for the mode named by Button12's caption. A count above zero opens
    ''' Panel8 as a confirmation with that count. For example, three checked rows with one Gold
    ''' checkbox cell give o = 2, so the message reads "Você possui 2 OS…".
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        analise = True
        faturado = True
        Dim o = 0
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


        Label30.Visible = True
        l1.Visible = False
        l2.Visible = False
        l3.Visible = False
        l4.Visible = False
        l5.Visible = False
        l06.Visible = False

        ' This caption is set by R4_CheckedChanged, so removal from analysis is only offered after
        ' switching to r4.
        If Button12.Text = "Remover da Análise" Then

            For Each r As DataGridViewRow In gradeos.Rows
                ' Checked rows whose checkbox cell is Gold are left out of the count.
                If r.Cells("Checkbox").Value = True And r.Cells("Checkbox").Style.BackColor <> Color.Gold Then
                    o += 1
                End If
            Next
            If o > 0 Then
                Panel8.Visible = True
                Label30.Text = "Você possui " & o & " OS selecionadas para serem removidas da ANÁLISE. Deseja continuar?"


                ' Copies the operator choice into the client box so the confirmation starts on the
                ' client already being viewed.
                cbclientes.Text = cboperadoras.Text
                PictureBox3.Visible = True
                PictureBox4.Visible = True
            Else
                MessageBox.Show("Selecione ao menos uma OS")
            End If
            Exit Sub
        End If
        ' Here only checkbox cells painted Gray count, unlike the other two modes.
        If Button12.Text = "Remover do Faturado" Then

            For Each r As DataGridViewRow In gradeos.Rows
                If r.Cells("Checkbox").Value = True And r.Cells(
                    "Checkbox").Style.BackColor = Color.Gray Then
                    o += 1
                End If
            Next
            If o > 0 Then
                Panel8.Visible = True
                Label30.Text = "Você possui " & o & " OS selecionadas para serem RETIRADAS DO FATURAMENTO. Deseja continuar?"


                cbclientes.Text = cboperadoras.Text
                PictureBox3.Visible = True
                PictureBox4.Visible = True
            Else
                MessageBox.Show("Selecione ao menos uma OS")
            End If
            Exit Sub
        End If
        ' With any other caption, the default action sends rows to analysis, using the same
        ' non-Gold filter as removal.
        For Each r As DataGridViewRow In gradeos.Rows
            If r.Cells("Checkbox").Value = True And r.Cells(
                    "Checkbox").Style.BackColor <> Color.Gold Then

                o += 1

            End If
        Next

        If o > 0 Then
            Panel8.Visible = True
            Label30.Text = "Você possui " & o & " OS selecionadas para serem enviadas para ANÁLISE. Deseja continuar?"


            cbclientes.Text = cboperadoras.Text
            PictureBox3.Visible = True
            PictureBox4.Visible = True
        Else
            MessageBox.Show("Selecione ao menos uma OS")
        End If
    End Sub

    ''' <summary>
    ''' Three guards stop the method before any database work: an empty invoice number, an empty
    ''' lot, or no single client chosen. It then finds the unbilled records and marks each one
    ''' billed.
    ''' </summary>
    Private Sub btfaturar_Click(sender As Object, e As EventArgs) Handles btfaturar.Click

        If txtnota.Text = "" Then
            MessageBox.Show("Insira o número da Nota Fiscal")
            Exit Sub
        End If

        If txtlote.Text = "" Then
            MessageBox.Show("Insira o número do Lote")
            Exit Sub
        End If


        If cbclientes.Text = "" Or cbclientes.Text = "Todos" Then
            MessageBox.Show("Selecione o Cliente")
            Exit Sub
        End If

        ' Picks records dated between start and final for the operator, still unbilled (faturec
        ' 'N') and not received, whose items are finalized and whose service order is received.
        ' Grouping by idagenda keeps one row per appointment even though the joins can repeat it.
        ' Dates are compared as yyyyMMdd text.
        Dim dt As DataTable = banco.Consulta("select idfaturamento from faturamento inner join agenda on agenda.idagenda=faturamento.idagenda inner join itens_pedidos on agenda.idagenda=itens_pedidos.idagenda inner join clientes on clientes.id=agenda.idcliente inner join ordemservico on ordemservico.idagenda=agenda.idagenda where datafatu BETWEEN   '" & Format(start.Value, "yyyyMMdd") & "' and '" & Format(final.Value, "yyyyMMdd") & "'  and faturamento.cliente='" & MySqlHelper.EscapeString(cboperadoras.Text) & "' and faturamento.faturec='N' and itens_pedidos.finalizado='S' and ordemservico.recebido='True' and  faturamento.recebido='N' group by faturamento.idagenda")

        ' When nothing matches, the loop is skipped and the panel still closes, so the user gets
        ' no message.
        For j As Integer = 0 To dt.Rows.Count - 1

            idfaturamento = dt.Rows(j).Item("idfaturamento")
            ' Setting faturec to 'S' takes the record out of this query's own filter, so running
            ' it again does not bill it twice. datain becomes the billing date and datafim the
            ' expected date.
            sqlstring = " update faturamento set numlote   = '" & MySqlHelper.EscapeString(txtlote.Text) & "' " & " , numnf           = '" & MySqlHelper.EscapeString(txtnota.Text) & "' " & " , datafatu        = '" & Format(datain.Value, "yyyyMMdd") & "'" & " , dataprevi       = '" & Format(datafim.Value, "yyyyMMdd") & "'" & " , centrodecusto   = '" & MySqlHelper.EscapeString(ComboBox1.Text) & "' " & " , cliente         = '" & MySqlHelper.EscapeString(cbclientes.Text) & "' " & " , faturec         = 'S' " & " where idfaturamento = " & idfaturamento
            banco.EXECUTAR_COMANDO(sqlstring)

        Next


        Panel8.Visible = False
    End Sub

    ''' <summary>
    ''' Puts Button12 into removal mode, clears the grid columns and zeroes the totals. It also
    ''' disables the filter and billing controls. The handler does not test r4.Checked, so it runs
    ''' these steps on both check and uncheck.
    ''' </summary>
    Private Sub R4_CheckedChanged(sender As Object, e As EventArgs) Handles r4.CheckedChanged
        Button12.Text = "Remover da Análise"

        gradeos.Columns.Clear()
        labeldesp.Text = "R$0,00"
        labelcaixa.Text = "R$0,00"
        labelcomi.Text = "R$0,00"
        txtvalor.Text = "0"
        labelacumulado.Text = "R$0,00"
        qtd.Text = ""
        btacao.Visible = False

        Button12.Enabled = True
        nunnf.Enabled = False
        nunlote.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        Button2.Enabled = False
        Button1.Enabled = False
        ini3.Enabled = False
        fin3.Enabled = False
        ini4.Enabled = False
        fin4.Enabled = False
        datainicial.Enabled = False
        datafinal.Enabled = False
        Button1.Enabled = False

        Button11.Enabled = False
        fin4.Enabled = False
        combocentro.Enabled = False
    End Sub

    ''' <summary>
    ''' Hides Button12 and clears the grid on every change, but re-enables the filter controls only
    ''' when r3 becomes checked.
    ''' </summary>
    Private Sub r3_CheckedChanged(sender As Object, e As EventArgs) Handles r3.CheckedChanged
        Button12.Visible = False
        gradeos.Columns.Clear()
        labeldesp.Text = "R$0,00"
        labelcaixa.Text = "R$0,00"
        labelcomi.Text = "R$0,00"
        txtvalor.Text = "0"
        labelacumulado.Text = "R$0,00"
        qtd.Text = ""
        If r3.Checked = True Then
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
            datainicial.Enabled = True
            datafinal.Enabled = True
            Button1.Enabled = True

            Button11.Enabled = True
            Button12.Visible = False
            fin4.Enabled = True
            combocentro.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Saves the lot (column 1) and invoice (column 2) before editing, so CellEndEdit can tell
    ''' whether either changed. A DBNull lot is stored as "" and a DBNull invoice as 0.
    ''' </summary>
    Private Sub gradeos_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles gradeos.CellBeginEdit
        If Not IsDBNull(gradeos.Rows.Item(e.RowIndex).Cells(1).Value) = True Then
            vlt = gradeos.Rows.Item(e.RowIndex).Cells(1).Value
        Else


            vlt = ""

        End If
        If Not IsDBNull(gradeos.Rows.Item(e.RowIndex).Cells(2).Value) = True Then
            vl1 = gradeos.Rows.Item(e.RowIndex).Cells(2).Value
        Else


            vl1 = 0

        End If
    End Sub

    ''' <summary>
    ''' Handles the lot first, then the invoice. A rejected duplicate lot exits early, so an invoice
    ''' change in the same edit is not processed.
    ''' </summary>
    Private Sub gradeos_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles gradeos.CellEndEdit
        Dim lotenovo
        Dim notanova
        If Not IsDBNull(gradeos.Rows.Item(e.RowIndex).Cells(1).Value) = True Then
            lotenovo = gradeos.Rows.Item(e.RowIndex).Cells(1).Value
        Else


            lotenovo = ""

        End If
        If vlt.ToString <> lotenovo.ToString() Then
            Dim id As Object = gradeos.Rows.Item(e.RowIndex).Cells(1).Value
            Dim dt As DataTable

            ' Checks whether the new lot value already exists anywhere in faturamento. If it does,
            ' the cell reverts to vlt and the database is left unchanged.
            dt = banco.Consulta("select numlote from faturamento where numlote ='" & MySqlHelper.EscapeString(id.ToString()) & "'")
            If dt.Rows.Count > 0 Then
                MessageBox.Show("ESTE NÙMERO DE LOTE JÁ EXISTE")


                gradeos.Rows.Item(e.RowIndex).Cells(1).Value = vlt

                Exit Sub
            End If

            ' Renames every record that has the old lot, not just this row. For example, changing
            ' lot 12 to 15 moves every record in lot 12 to lot 15. The grid is then updated to
            ' match on every row of the old lot.
            sqlstring = " update faturamento set numlote   = '" & MySqlHelper.EscapeString(lotenovo.ToString()) & "' " & " where numlote = '" & MySqlHelper.EscapeString(vlt.ToString()) & "'"
            banco.EXECUTAR_COMANDO(sqlstring)
            For i = 0 To gradeos.RowCount - 1
                If Convert.ToString(gradeos.Rows(i).Cells("Lote").Value) = vlt.ToString() Then
                    gradeos.Rows(i).Cells("Lote").Value = lotenovo
                End If
            Next
        End If

        ' Reads the invoice after the lot block, so a lot renamed above is already in the row when
        ' the invoice is applied.
        If Not IsDBNull(gradeos.Rows.Item(e.RowIndex).Cells(2).Value) = True Then
            notanova = gradeos.Rows.Item(e.RowIndex).Cells(2).Value
        Else


            notanova = 0

        End If
        ' The invoice is applied to every record of the row's lot. For example, changing NF 100 to
        ' 101 on a row in lot 15 sets NF 101 on all lot 15 records and on every grid row showing
        ' lot 15.
        If vl1.ToString <> notanova.ToString() Then

            Dim lote = gradeos.Rows.Item(e.RowIndex).Cells(1).Value
            Dim dt As DataTable
            ' Duplicate invoice numbers are refused across the whole table, and the cell goes back
            ' to vl1.
            dt = banco.Consulta("select numnf from faturamento where numnf='" & MySqlHelper.EscapeString(notanova.ToString()) & "'")
            If dt.Rows.Count > 0 Then
                MessageBox.Show("ESTE NÙMERO DE NOTA FISCAL JÁ EXISTE")


                gradeos.Rows.Item(e.RowIndex).Cells(2).Value = vl1

                Exit Sub
            End If
            sqlstring = " update faturamento set numnf   = '" & MySqlHelper.EscapeString(notanova.ToString()) & "' " & " where numlote = '" & MySqlHelper.EscapeString(lote.ToString()) & "'"
            banco.EXECUTAR_COMANDO(sqlstring)
            For i = 0 To gradeos.RowCount - 1

                If Convert.ToString(gradeos.Rows(i).Cells("Lote").Value) = lote.ToString() Then
                    gradeos.Rows(i).Cells("NF").Value = notanova
                End If
            Next


        End If

    End Sub
    ''' <summary>
    ''' Closes the custom note panel and clears its text so the next use starts empty.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        panelpersonalizado.Visible = False
        txtpersonalizado.Text = ""
    End Sub

    ''' <summary>
    ''' Writes the panel text as the note of the record held in idfatu. When num is 6, it then runs
    ''' the Button5 handler again with the same arguments.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        sqlstring = "update faturamento set obs='" & MySqlHelper.EscapeString(txtpersonalizado.Text) & "' where idfaturamento='" & idfatu & "'  "
        executarcomando(sqlstring)
        If num = 6 Then
            Button5_Click(sender, e)

        End If
    End Sub

    ''' <summary>
    ''' Shows the open-lots form and sets its vemdofaturamento flag so that form knows it was opened
    ''' from billing.
    ''' </summary>
    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles btexixstente.Click
        My.Forms.lotesabertos.Visible = True
        My.Forms.lotesabertos.vemdofaturamento = True
    End Sub

    Private Sub gradeos_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles gradeos.DataBindingComplete

    End Sub

    Private Sub Label22_Click(sender As Object, e As EventArgs) Handles Label22.Click

    End Sub

    ''' <summary>
    ''' Handling DataError keeps the grid from showing its default error dialog. The value that
    ''' could not be converted is replaced with 0.
    ''' </summary>
    Private Sub gradeos_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles gradeos.DataError
        gradeos.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
    End Sub


End Class
