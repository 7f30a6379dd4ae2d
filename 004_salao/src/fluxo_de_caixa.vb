' Loads cash-flow entries from the fluxo_caixa table for a date range into a grid, totals their
' debits and credits, and sends them to a Crystal report. Load sets the range to the current month
' and ends by calling Button1_Click, which requeries using the two date pickers. Each query result
' gets an extra imagem byte column holding the logo from Form1.tablogo. conta then writes the
' totals into labels, and array copies the rows, the period and those label totals into rel, so
' conta must run first. Button2_Click binds rel to a report shown in frmimp.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class fluxo_de_caixa
    ''' <summary>
    ''' Data access helper; its Consulta method returns the query result as a DataTable.
    ''' </summary>
    Dim banco As New Clsbanco
    ''' <summary>
    ''' Current query result, shared by the grid, conta and array; it is replaced on every search.
    ''' </summary>
    Dim var As DataTable
    ''' <summary>
    ''' Typed table the report is built from; array clears and refills it after each search.
    ''' </summary>
    Dim rel As New fluxocaixa.DataTableDataTable
    ''' <summary>
    ''' Shared bold font reused for every highlighted cell, so CellFormatting does not create a new
    ''' Font on each call.
    ''' </summary>
    Private Shared ReadOnly fonteDestaque As New Font("Arial", 11, FontStyle.Bold)
    ''' <summary>
    ''' Report currently shown in the viewer, kept so that it can be disposed when Button2_Click
    ''' replaces it.
    ''' </summary>
    Private relatorioAnterior As fluxo_caixa


    Private Sub fluxo_de_caixa_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Dim ima As Object = New DataColumn
        Dim datainicial
        Dim datafinal
        Dim mesatual
        Dim datainicial1 As String
        Dim datafinal1 As String
        datafinal = Date.DaysInMonth(Date.Now.Year, Date.Now.Month) & "/" & Date.Now.Month & "/" & Date.Now.Year
        datainicial = "01/" & Date.Now.Month & "/" & Date.Now.Year
        mesatual = Date.Now.Month
        If mesatual < 10 Then
            mesatual = "0" & mesatual
        End If

        ' The month is zero-padded to two digits, so for month 2 of a leap year, DaysInMonth gives
        ' 29 and datafinal1 becomes 29/02/ plus the year.
        datainicial1 = "01/" & mesatual & "/" & Date.Now.Year
        datafinal1 = Date.DaysInMonth(Date.Now.Year, Date.Now.Month) & "/" & mesatual & "/" & Date.Now.Year


        ' The pickers take these day/month/year strings, and the query below reads them back in
        ' yyyyMMdd form.
        dataini.Value = datainicial1
        Datafim.Value = datafinal1

        ' This query is replaced by Button1_Click at the end of Load, which searches again.
        var = banco.Consulta("select * from fluxo_caixa where data BETWEEN  '" & Format(dataini.Value, "yyyyMMdd") & "' and  '" & Format(Datafim.Value, "yyyyMMdd") & "'")
        ' array() below reads imagem, so Load adds it as Button1_Click does.
        With ima
            .dataType = Type.GetType("System.Byte[]")
            .AllowDBNull = True
            .ColumnName = "imagem"
            ' The first cell of the first logo row becomes the default for every row; with no logo
            ' the default is an empty byte array, so the column is never left without a value.
            If Form1.tablogo.Rows.Count > 0 Then
                .DefaultValue = Form1.tablogo.Rows(0).Item(0)
            Else
                .DefaultValue = New Byte() {}
            End If
            var.Columns.Add(ima)
        End With
        gridfluxo.DataSource = var
        colunasimagem(gridfluxo)
        Dim ano
        Dim mes
        Dim meses
        Dim hoje As Date = Date.Now
        ano = hoje.Year
        mes = hoje.Month


        ' mes is an Integer compared with string cases through late binding; the name is
        ' upper-cased below, giving a label such as the month name followed by the year.
        Select Case mes
            Case "1"
                meses = "Janeiro"
            Case "2"
                meses = "Fevereiro"
            Case "3"
                meses = "Março"
            Case "4"
                meses = "Abril"
            Case "5"
                meses = "Maio"
            Case "6"
                meses = "Junho"
            Case "7"
                meses = "Julho"
            Case "8"
                meses = "Agosto"
            Case "9"
                meses = "setembro"
            Case "10"
                meses = "Outubro"
            Case "11"
                meses = "Novembro"
            Case "12"
                meses = "Dezembro"
        End Select
        Dim formatoap As String
        formatoap = UCase(meses & " " & ano)
        lbdatafluxo.Text = formatoap
        ' Headers are set by column position, so they depend on the column order the query
        ' returns.
        gridfluxo.Columns(1).HeaderText = "Data"
        gridfluxo.Columns(2).HeaderText = "Descrição"
        gridfluxo.Columns(3).HeaderText = "Débito"
        gridfluxo.Columns(4).HeaderText = "Crédito"
        gridfluxo.Columns(7).HeaderText = "OS"
        gridfluxo.Columns(8).HeaderText = "Centro de Custo"
        ' This combo column disappears when Button1_Click clears all grid columns at the end of
        ' Load.
        Dim cmb As New DataGridViewComboBoxColumn
        cmb.HeaderText = "Select Data"
        cmb.Name = "cmb"
        cmb.MaxDropDownItems = 4

        cmb.Items.Add("True")
        cmb.Items.Add("False")
        gridfluxo.Columns.Add(cmb)
        conta()
        array()
        Button1_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Sums debit (column 3) and credit (column 4) over the grid rows, replacing DBNull cells with
    ''' 0 so that the addition works. The balance is credit minus debit, taken from the two label
    ''' texts.
    ''' </summary>
    Private Sub conta()
        Dim totaldeb As Decimal
        Dim totalcred As Decimal

        ' An empty grid still gets all three labels set to zero before leaving.
        If gridfluxo.Rows.Count = 0 Then
            lbcredito.Text = Format(0, "R$ 0.00")
            lbtotal.Text = Format(0, "R$ 0.00")
            lbdebito.Text = Format(0, "R$ 0.00")
            Exit Sub
        End If

        For a = 0 To gridfluxo.Rows.Count - 1
            ' This branch writes the existing value back unchanged, so only DBNull cells are
            ' altered.
            If Not IsDBNull(gridfluxo.Item(3, a).Value) Then
                gridfluxo.Item(3, a).Value = gridfluxo.Item(3, a).Value
            Else
                gridfluxo.Item(3, a).Value = 0
            End If

            totaldeb = totaldeb + gridfluxo.Item(3, a).Value
            lbdebito.Text = Format(totaldeb, "R$ 0.00")

            If Not IsDBNull(gridfluxo.Item(4, a).Value) Then
                gridfluxo.Item(4, a).Value = gridfluxo.Item(4, a).Value
            Else
                gridfluxo.Item(4, a).Value = 0
            End If


            totalcred = totalcred + gridfluxo.Item(4, a).Value
            lbcredito.Text = Format(totalcred, "R$ 0.00")

        Next
        ' Example: debits of 30 and credits of 100 give 70, shown in green; the reverse gives -70,
        ' shown in red.
        lbtotal.Text = Format(lbcredito.Text - lbdebito.Text, "R$ 0.00")
        If lbtotal.Text < 0 Then
            lbtotal.ForeColor = Color.Red
        Else
            lbtotal.ForeColor = Color.Green
        End If
    End Sub
    Public Sub abriropen()
        Me.BringToFront()
    End Sub
    Private Sub Label3_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub gridfluxo_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridfluxo.CellContentClick

    End Sub
    ''' <summary>
    ''' Both branches choose the column by name but style cells by fixed index, 3 for debito and 4
    ''' for credito, so those names must stay at those positions.
    ''' </summary>
    Private Sub gridfluxo_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles gridfluxo.CellFormatting
        If gridfluxo.Columns(e.ColumnIndex).Name = "debito" Then
            If Not e.Value Is Nothing Then
                If IsDBNull(e.Value) Then
                Else
                    If e.Value > 0 Then
                        e.Value = Format(CDec(e.Value), "R$ 0.00")
                        e.FormattingApplied = True
                        gridfluxo.Rows(e.RowIndex).Cells(3).Style.ForeColor = Color.Red
                        gridfluxo.Rows(e.RowIndex).Cells(3).Style.Font = fonteDestaque

                    End If
                End If
                ' Zero and negative amounts reach only this line, so they are shown as currency
                ' without the colour and bold font.
                e.Value = Format(CDec(e.Value), "R$ 0.00")

            End If
        End If

        If gridfluxo.Columns(e.ColumnIndex).Name = "credito" Then
            If Not e.Value Is Nothing Then
                If IsDBNull(e.Value) Then
                Else
                    If e.Value > 0 Then
                        e.Value = Format(CDec(e.Value), "R$ 0.00")
                        e.FormattingApplied = True
                        gridfluxo.Rows(e.RowIndex).Cells(4).Style.ForeColor = Color.RoyalBlue
                        gridfluxo.Rows(e.RowIndex).Cells(4).Style.Font = fonteDestaque
                    Else

                    End If

                End If
                e.Value = Format(CDec(e.Value), "R$ 0.00")
            End If
        End If

    End Sub


    ''' <summary>
    ''' Reruns the whole search for the picker dates. It also rebuilds the grid, because the new
    ''' DataTable replaces the old one as the data source.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim ima As Object = New DataColumn
        ' Clearing the columns first lets the rebind regenerate them from the new table's schema.
        gridfluxo.Columns.Clear()
        var.Clear()
        var = banco.Consulta("select * from fluxo_caixa where data BETWEEN  '" & Format(dataini.Value, "yyyyMMdd") & "' and  '" & Format(Datafim.Value, "yyyyMMdd") & "'")
        With ima
            .dataType = Type.GetType("System.Byte[]")
            .AllowDBNull = True
            .ColumnName = "imagem"
            If Form1.tablogo.Rows.Count > 0 Then
                .DefaultValue = Form1.tablogo.Rows(0).Item(0)
            Else
                .DefaultValue = New Byte() {}
            End If
            var.Columns.Add(ima)
        End With

        gridfluxo.DataSource = var
        colunasimagem(gridfluxo)
        ' Columns are hidden by position: id fields, idproduto, idagenda, os, the trailing columns
        ' and imagem. OS is hidden here even though it gets a header below.
        gridfluxo.Columns(0).Visible = False
        gridfluxo.Columns(5).Visible = False
        gridfluxo.Columns(6).Visible = False

        gridfluxo.Columns(7).Visible = False
        gridfluxo.Columns(9).Visible = False
        gridfluxo.Columns(10).Visible = False
        gridfluxo.Columns(11).Visible = False

        gridfluxo.Columns(1).HeaderText = "Data"
        gridfluxo.Columns(2).HeaderText = "Descrição"
        gridfluxo.Columns(3).HeaderText = "Débito"
        gridfluxo.Columns(4).HeaderText = "Crédito"
        gridfluxo.Columns(7).HeaderText = "OS"
        gridfluxo.Columns(8).HeaderText = "Centro de Custo"
        conta()
        array()

    End Sub
    ''' <summary>
    ''' Rebuilds rel from var, one report row per query row. Missing values become 0, and a missing
    ''' imagem becomes an empty Object array.
    ''' </summary>
    Public Sub array()
        rel.Clear()
        ' Holds 17 values; Rows.Add fills rel by position, so this order must match rel's column
        ' order.
        Dim adder(16) As Object

        For a = 0 To var.Rows.Count - 1
            If Not IsDBNull(var.Rows(a).Item("idfluxo")) Then
                adder(0) = var.Rows(a).Item("idfluxo")
            Else
                adder(0) = 0
            End If
            If Not IsDBNull(var.Rows(a).Item("data")) Then
                adder(1) = var.Rows(a).Item("data")
            Else
                adder(1) = 0
            End If
            If Not IsDBNull(var.Rows(a).Item("descri")) Then
                adder(2) = var.Rows(a).Item("descri")
            Else
                adder(2) = 0
            End If
            If Not IsDBNull(var.Rows(a).Item("debito")) Then
                adder(3) = var.Rows(a).Item("debito")
            Else
                adder(3) = 0
            End If
            If Not IsDBNull(var.Rows(a).Item("credito")) Then
                adder(4) = var.Rows(a).Item("credito")
            Else
                adder(4) = 0
            End If
            If Not IsDBNull(var.Rows(a).Item("idproduto")) Then
                adder(5) = var.Rows(a).Item("idproduto")
            Else
                adder(5) = 0
            End If

            If Not IsDBNull(var.Rows(a).Item("idagenda")) Then
                adder(6) = var.Rows(a).Item("idagenda")
            Else
                adder(6) = 0
            End If
            If Not IsDBNull(var.Rows(a).Item("os")) Then
                adder(7) = var.Rows(a).Item("os")
            Else
                adder(7) = 0
            End If

            If Not IsDBNull(var.Rows(a).Item("centrodecusto")) Then
                adder(8) = var.Rows(a).Item("centrodecusto")
            Else
                adder(8) = 0
            End If

            If Not IsDBNull(var.Rows(a).Item("id")) Then
                adder(9) = var.Rows(a).Item("id")
            Else
                adder(9) = 0
            End If

            If Not IsDBNull(var.Rows(a).Item("origem")) Then
                adder(10) = var.Rows(a).Item("origem")
            Else
                adder(10) = 0
            End If

            ' imagem is the column added in Button1_Click and Load. Its default value gives new
            ' rows a value, so this branch is mainly for values that are explicitly DBNull.
            If Not IsDBNull(var.Rows(a).Item("imagem")) Then
                adder(11) = var.Rows(a).Item("imagem")
            Else
                adder(11) = New Object() {}
            End If

            ' The period and the totals are copied onto every row as display text, so array must
            ' run after conta has set the labels.
            adder(12) = dataini.Text
            adder(13) = Datafim.Text
            adder(14) = lbdebito.Text
            adder(15) = lbcredito.Text
            adder(16) = lbtotal.Text
            rel.Rows.Add(adder)

        Next
    End Sub
    ''' <summary>
    ''' Shows the print form and binds a new fluxo_caixa report, filled from rel, to its viewer.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim reportDocument As ReportDocument = New ReportDocument()
        frmimp.Show()
        Dim frm As fluxo_caixa = New fluxo_caixa
        frm.SetDataSource(rel)
        frmimp.CrystalReportViewer1.ReportSource = frm
        ' The earlier report is disposed only after the viewer has switched to the new one, so the
        ' viewer never holds a disposed report.
        If relatorioAnterior IsNot Nothing Then
            relatorioAnterior.Dispose()
        End If
        relatorioAnterior = frm
        reportDocument.Dispose()
    End Sub
End Class
