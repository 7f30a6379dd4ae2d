' Searches, totals and prints the fuel, fine and maintenance records of a form with one tab for
' each. The fine and maintenance searches turn a date range into two eight-digit year-month-day
' strings and query the database through banco.Consulta. They store the result in the shared field
' tab and add an "imagem" byte-array column. They then bind tab to a grid, copy its rows by column
' name into relmulta or relmanutencao, and sum a cost column into a label. The print buttons hand
' those copied tables, or rel for fuel, to a Crystal Reports report shown in frmimp, so a report
' only has the rows of the last search. The fuel entry fields recompute the amount spent from the
' price and the litres as the user edits them.
Imports MySql.Data.MySqlClient
Partial Public Class abastece
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds grid column 6 into the money total and column 7 into the litres total, row by row. For
    ''' example, two rows with 50 and 30 in column 6 show "R$ " followed by 80 with two decimals.
    ''' </summary>
    Public Function soma()
        Dim total As Decimal = 0
        Dim total2 As Decimal = 0
        For i As Integer = 0 To gradecombustivel.Rows.Count - 1
            Dim a As Decimal = gradecombustivel.Item(4, i).Value
            total = total + gradecombustivel.Item(6, i).Value
            total2 = total2 + gradecombustivel.Item(7, i).Value
        Next
        txtvalor.Text = "R$ " & FormatNumber(total, 2)
        ' Litres are shown as the raw decimal sum, with no currency formatting.
        txtlitros.Text = total2
    End Function

    ''' <summary>
    ''' Works on columns by position, so any change to the fuel grid's column order changes which
    ''' columns are hidden or resized.
    ''' </summary>
    Public Function corrige()
        gradecombustivel.Columns(0).Visible = False
        gradecombustivel.Columns(1).Width = 70
        gradecombustivel.Columns(3).Width = 130
        gradecombustivel.Columns(4).Width = 80
        gradecombustivel.Columns(7).Width = 70
    End Function


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        panelcombustivel.Visible = False
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        ' The tab order decides which search opens: 1 is fuel, 2 is fines, 0 is maintenance.
        If TabControl1.SelectedIndex = 1 Then
            pesquisacombustivel.Show()
        ElseIf TabControl1.SelectedIndex = 2 Then
            pesquisamultas.Show()
        ElseIf TabControl1.SelectedIndex = 0 Then
            pesquisamanutencao.Show()
        End If

    End Sub

    ''' <summary>
    ''' An empty field is left untouched; otherwise the spent amount gets the "R$ " prefix and two
    ''' decimals before litres are derived from it and the price.
    ''' </summary>
    Private Sub gasto_LostFocus(sender As Object, e As EventArgs) Handles gasto.LostFocus
        If gasto.Text = "" Then

            Exit Sub
        Else

            gasto.Text = "R$ " & FormatNumber(gasto.Text, 2)
            If gasto.Text <> "" And preco.Text <> "" Then
                Me.litros.Text = FormatNumber(Me.gasto.Text / Me.preco.Text, 2)
            End If
        End If


    End Sub
    ''' <summary>
    ''' Needs both the price and the litres, and multiplies them into the amount spent. For example,
    ''' a price of 5 and 20 litres give "R$ " followed by 100 with two decimals.
    ''' </summary>
    Private Sub preco_LostFocus(sender As Object, e As EventArgs) Handles preco.LostFocus
        If preco.Text = "" Or litros.Text = "" Then
            Exit Sub
        Else
            gasto.Text = "R$ " & FormatNumber(preco.Text * litros.Text, 2)
        End If
    End Sub
    ''' <summary>
    ''' Runs on every edit of litros, including the write made by gasto_LostFocus, so the amount
    ''' spent is recomputed whenever litres change and all three fields are filled.
    ''' </summary>
    Private Sub litros_TextChanged(sender As Object, e As EventArgs) Handles litros.TextChanged
        If preco.Text = "" Or gasto.Text = "" Or litros.Text = "" Then
            Exit Sub
        Else
            gasto.Text = "R$ " & FormatNumber(preco.Text * litros.Text, 2)
        End If

    End Sub

    ''' <summary>
    ''' Prints the fuel report from rel, which nothing in this class fills.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        frmimp.Show()
        Dim rpt As New despcombustivel
        rpt.SetDataSource(rel)
        frmimp.CrystalReportViewer1.ReportSource = rpt
    End Sub

    Private Sub gradecombustivel_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gradecombustivel.CellContentClick

    End Sub

    ''' <summary>
    ''' Looks up the plate of the chosen vehicle by name, with the text escaped by
    ''' MySqlHelper.EscapeString before it goes into the SQL; the first column of the first row is
    ''' used, and no match leaves multaplaca as it was.
    ''' </summary>
    Private Sub cbveiculo2_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles cbveiculo2.SelectedIndexChanged

        sqlstring = "select placa from  veiculos where veiculo='" & MySqlHelper.EscapeString(Me.cbveiculo2.Text) & "'"
        Dim tab = Me.banco.Consulta(sqlstring)
        If tab.rows.count > 0 Then

            Me.multaplaca.Text = tab.rows(0)(0).ToString

        Else

        End If
    End Sub
    ''' <summary>
    ''' Rebuilds relmulta from the last fine search in tab, filling one 13-slot array per row by
    ''' column name so the report does not depend on the grid's column positions. Each null gets a
    ''' fixed placeholder: 0, an empty string, "00:00", "0.00" or the same fallback string for every
    ''' date.
    ''' </summary>
    Public Sub array2()
        relmulta.clear()
        Dim rowArray(12) As Object

        For i As Integer = 0 To tab.Rows.Count - 1
            If Not IsDBNull(tab.Rows.Item(i)("idmulta")) Then
                rowArray(0) = tab.Rows.Item(i)("idmulta")
            Else
                rowArray(0) = 0
            End If


            If Not IsDBNull(tab.Rows.Item(i)("veiculo")) Then
                ' The lookup by lowercase name finds the aliased column "Veiculo" because
                ' DataTable column names match case-insensitively when no exact match exists.
                rowArray(1) = tab.Rows.Item(i)("veiculo").ToString
            Else
                rowArray(1) = ""
            End If
            ' Non-null dates become DateTime values, and null dates get a string instead.
            If Not IsDBNull(tab.Rows.Item(i)("data")) Then
                rowArray(2) = Convert.ToDateTime(tab.Rows.Item(i)("data"))
            Else
                rowArray(2) = "19800101"
            End If

            If Not IsDBNull(tab.Rows.Item(i)("horario")) Then
                rowArray(3) = tab.Rows.Item(i)("horario")
            Else
                rowArray(3) = "00:00"
            End If

            If Not IsDBNull(tab.Rows.Item(i)("local")) Then
                rowArray(4) = tab.Rows.Item(i)("local")
            Else
                rowArray(4) = ""
            End If

            If Not IsDBNull(tab.Rows.Item(i)("natureza")) Then
                rowArray(5) = tab.Rows.Item(i)("natureza")
            Else
                rowArray(5) = ""
            End If

            If Not IsDBNull(tab.Rows.Item(i)("infracao")) Then
                rowArray(6) = tab.Rows.Item(i)("infracao")
            Else
                rowArray(6) = ""
            End If



            If Not IsDBNull(tab.Rows.Item(i)("condutor")) Then
                rowArray(7) = tab.Rows.Item(i)("condutor")
            Else
                rowArray(7) = ""
            End If


            If Not IsDBNull(tab.Rows.Item(i)("vcto")) Then
                rowArray(8) = Convert.ToDateTime(tab.Rows.Item(i)("vcto"))
            Else
                rowArray(8) = "19800101"
            End If


            If Not IsDBNull(tab.Rows.Item(i)("pgto")) Then
                rowArray(9) = Convert.ToDateTime(tab.Rows.Item(i)("pgto"))
            Else
                rowArray(9) = "19800101"
            End If


            If Not IsDBNull(tab.Rows.Item(i)("gasto")) Then
                rowArray(10) = tab.Rows.Item(i)("gasto")
            Else
                rowArray(10) = "0.00"
            End If

            If Not IsDBNull(tab.Rows.Item(i)("placa")) Then
                rowArray(11) = tab.Rows.Item(i)("placa")
            Else
                rowArray(11) = ""
            End If
            ' pesmulta adds this column with a default value, so each row holds either the first
            ' logo cell or an empty byte array.
            If Not IsDBNull(tab.Rows.Item(i)("imagem")) Then
                rowArray(12) = tab.Rows.Item(i)("imagem")
            Else
                rowArray(12) = ""
            End If

            relmulta.Rows.Add(rowArray)
        Next

    End Sub

    ''' <summary>
    ''' Reads the range from the text of two fields; text that cannot be converted to a Date throws
    ''' before any query runs.
    ''' </summary>
    Private Sub pesmulta_Click(sender As Object, e As EventArgs) Handles pesmulta.Click

        Dim datacompletai = Me.dataini2.Text
        Dim datai As Date = datacompletai
        ' Turns the date into an eight-digit year-month-day string, which is what the BETWEEN
        ' filter compares against dia, with both ends included.
        Dim setdatai = Format(datai, "yyyyMMdd")

        Dim datacompletaf = Me.datafin2.Text
        Dim dataf As Date = datacompletaf
        Dim setdataf = Format(dataf, "yyyyMMdd")

        ' The aliases fix the grid order that somamulta and corrigemulta rely on: id 0, vehicle 1,
        ' date 2, time 3, place 4, nature 5, infraction 6, driver 7, due date 8, payment 9, amount
        ' 10, plate 11.
        tab = Me.banco.Consulta(" select idmulta,veiculo as Veiculo,dia as Data,horario,local as Local,natureza as Natureza,infracao as Infracao,condutor as Condutor,vencimento as Vcto, pagamento as Pgto,gasto as Gasto,placa as Placa from multas where dia BETWEEN  '" & setdatai & "' and '" & setdataf & "' ")


        Dim tab2 = New DataTable

        Dim Column As System.Data.DataColumn = New System.Data.DataColumn()

        ' Adds a byte-array column named imagem, which becomes position 12. Its default is the
        ' first cell of Form1.tablogo, or an empty array when that table has no rows, and rows
        ' already in the table take that default.
        Column.dataType = System.Type.GetType("System.Byte[]")
        Column.AllowDBNull = True
        Column.ColumnName = "imagem"
        If Form1.tablogo.Rows.Count > 0 Then
            Column.DefaultValue = Form1.tablogo.Rows(0)(0)
        Else
            Column.DefaultValue = New Byte() {}
        End If

        tab.Columns.Add(Column)

        grademulta.DataSource = (tab)
        colunasimagem(grademulta)
        ' relmulta and labelmulta are refilled even when the search finds no rows.
        array2()
        somamulta()
        ' Hides columns only when the search returned rows.
        If tab.Rows.Count > 0 Then
            corrigemulta()
        End If
    End Sub
    ''' <summary>
    ''' Sums position 10, the Gasto alias, across the grid. For example, fines of 120.50 and 80 show
    ''' "R$ " followed by 200.50.
    ''' </summary>
    Public Function somamulta()
        Dim total As Decimal = 0
        Dim total2 As Decimal = 0
        For i As Integer = 0 To grademulta.Rows.Count - 1

            total = total + grademulta.Item(10, i).Value


        Next
        labelmulta.Text = "R$ " & FormatNumber(total, 2)
    End Function
    ''' <summary>
    ''' Hides the id at position 0, the time at position 3 and the image column at position 12.
    ''' </summary>
    Public Function corrigemulta()
        grademulta.Columns(0).Visible = False
        grademulta.Columns(3).Visible = False
        grademulta.Columns(12).Visible = False

    End Function

    Private Sub impmulta_Click(sender As Object, e As EventArgs) Handles impmulta.Click
        frmimp.Show()
        Dim rpt As New despcmulta
        rpt.SetDataSource(relmulta)
        ' The report reads relmulta, which each search refills.
        frmimp.CrystalReportViewer1.ReportSource = rpt
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        panelmulta.Visible = False
    End Sub


    ''' <summary>
    ''' Counts calendar-day boundaries from entry to exit: entering on the 1st and leaving on the
    ''' 4th gives 3, and an exit before the entry gives a negative count.
    ''' </summary>
    Private Sub entrada_LostFocus(sender As Object, e As EventArgs) Handles entrada.LostFocus
        Me.dias.Text = DateDiff(DateInterval.Day, Me.entrada.Value, Me.saida.Value).ToString


    End Sub

    ''' <summary>
    ''' Same count as entrada_LostFocus, so whichever picker loses focus last updates the total.
    ''' </summary>
    Private Sub saida_LostFocus(sender As Object, e As EventArgs) Handles saida.LostFocus
        Dim totdias = DateDiff(DateInterval.Day, Me.entrada.Value, Me.saida.Value).ToString
        Me.dias.Text = totdias
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        ' The maintenance panel's own range: DateTimePicker2 is its start, DateTimePicker1 its end.
        Dim datacompletai = Me.DateTimePicker2.Value
        Dim datai As Date = datacompletai
        ' Uses the picker values directly, so this range needs no text parsing.
        Dim setdatai = Format(datai, "yyyyMMdd")

        Dim datacompletaf = Me.DateTimePicker1.Value
        Dim dataf As Date = datacompletaf
        Dim setdataf = Format(dataf, "yyyyMMdd")

        ' Selects every column, so the grid positions follow the manutencao table's own column
        ' order, with imagem appended last.
        tab = Me.banco.Consulta(" select * from manutencao where entrada BETWEEN  '" & setdatai & "' and '" & setdataf & "' ")


        Dim tab2 = New DataTable

        Dim Column As System.Data.DataColumn = New System.Data.DataColumn()

        Column.dataType = System.Type.GetType("System.Byte[]")
        Column.AllowDBNull = True
        Column.ColumnName = "imagem"
        ' Same logo default as in pesmulta.
        If Form1.tablogo.Rows.Count > 0 Then
            Column.DefaultValue = Form1.tablogo.Rows(0)(0)
        Else
            Column.DefaultValue = New Byte() {}
        End If

        tab.Columns.Add(Column)

        grademanutencao.DataSource = (tab)
        colunasimagem(grademanutencao)
        arraymanutencao()
        somamanutencao()
        If tab.Rows.Count > 0 Then
            corrigemanutencao()
        End If


    End Sub
    ''' <summary>
    ''' Hides positions 0, 3 and 9 and widens 1 and 2, all by position, which assumes the table's
    ''' column order.
    ''' </summary>
    Private Function corrigemanutencao()
        grademanutencao.Columns(0).Visible = False
        grademanutencao.Columns(3).Visible = False
        grademanutencao.Columns(9).Visible = False
        grademanutencao.Columns(1).Width = 80
        grademanutencao.Columns(2).Width = 80

    End Function
    ''' <summary>
    ''' Same copy as array2, but with 10 slots and the maintenance field names. A null day count
    ''' gets "00:00" and a null amount gets an empty string.
    ''' </summary>
    Public Sub arraymanutencao()
        relmanutencao.Clear()
        Dim rowArray(9) As Object

        For i As Integer = 0 To tab.Rows.Count - 1
            If Not IsDBNull(tab.Rows.Item(i)("idmanutencao")) Then
                rowArray(0) = tab.Rows.Item(i)("idmanutencao")
            Else
                rowArray(0) = 0
            End If


            If Not IsDBNull(tab.Rows.Item(i)("entrada")) Then
                rowArray(1) = Convert.ToDateTime(tab.Rows.Item(i)("entrada"))
            Else
                rowArray(1) = "19800101"
            End If
            If Not IsDBNull(tab.Rows.Item(i)("saida")) Then
                rowArray(2) = Convert.ToDateTime(tab.Rows.Item(i)("saida"))
            Else
                rowArray(2) = "19800101"
            End If

            If Not IsDBNull(tab.Rows.Item(i)("dias")) Then
                rowArray(3) = tab.Rows.Item(i)("dias")
            Else
                rowArray(3) = "00:00"
            End If

            If Not IsDBNull(tab.Rows.Item(i)("oficina")) Then
                rowArray(4) = tab.Rows.Item(i)("oficina")
            Else
                rowArray(4) = ""
            End If

            If Not IsDBNull(tab.Rows.Item(i)("gasto")) Then
                rowArray(5) = tab.Rows.Item(i)("gasto")
            Else
                rowArray(5) = ""
            End If

            If Not IsDBNull(tab.Rows.Item(i)("veiculo")) Then
                rowArray(6) = tab.Rows.Item(i)("veiculo")
            Else
                rowArray(6) = ""

            End If


            If Not IsDBNull(tab.Rows.Item(i)("manutencao")) Then
                rowArray(7) = tab.Rows.Item(i)("manutencao")
            Else
                rowArray(7) = ""
            End If

            If Not IsDBNull(tab.Rows.Item(i)("memorando")) Then
                rowArray(8) = tab.Rows.Item(i)("memorando")
            Else
                rowArray(8) = ""
            End If

            If Not IsDBNull(tab.Rows.Item(i)("imagem")) Then
                rowArray(9) = tab.Rows.Item(i)("imagem")
            Else
                rowArray(9) = ""
            End If

            relmanutencao.Rows.Add(rowArray)
        Next

    End Sub
    ''' <summary>
    ''' Sums grid position 5, while arraymanutencao reads gasto by name, so the two agree only while
    ''' gasto is the sixth column of manutencao.
    ''' </summary>
    Public Function somamanutencao()
        Dim total As Decimal = 0

        For i As Integer = 0 To grademanutencao.Rows.Count - 1

            total = total + grademanutencao.Item(5, i).Value


        Next
        labelmanutencao.Text = "R$ " & FormatNumber(total, 2)


    End Function

    ''' <summary>
    ''' Prints the maintenance report from relmanutencao, which Button7_Click refills.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        frmimp.Show()
        Dim rpt As New despmanu
        rpt.SetDataSource(relmanutencao)
        frmimp.CrystalReportViewer1.ReportSource = rpt
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs)

    End Sub
End Class
