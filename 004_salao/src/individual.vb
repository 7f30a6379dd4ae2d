' Lists the cash records of one chosen professional between two dates, joining caixa through
' agenda to profissional, and shows a count and two sums for the same rows. On load the form fills
' the name list and sets both dates to today. The chosen name is kept in selecionado, and every
' query binds it as @nome. Button1 fills the grid, then each total routine sets sqlstring and
' calls valorunico to read one value. btnimp hands the grid's table to the report viewer.
Imports MySql.Data.MySqlClient
Public Class individual

    'PESQUISA ENTRE DUAS DATAS
    Dim selecionado As String

    ''' <summary>
    ''' Clears cboSELECIONE before adding every name from profissional, so the list never holds
    ''' stale entries; if the read fails, a message is shown and the list stays empty.
    ''' </summary>
    Private Sub individual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        datainicial.Text = Date.Now.ToShortDateString
        datafinal.Text = Date.Now.ToShortDateString


        Dim objcomando As MySqlCommand
        Dim objcon As New MySqlConnection(conexao)
        Dim objdr As MySqlDataReader = Nothing

        sqlstring = "select nome from profissional"
        objcon.Open()
        objcomando = New MySqlCommand(sqlstring, objcon)

        Try

            objdr = objcomando.ExecuteReader()
            cboSELECIONE.Items.Clear()
            While objdr.Read()

                cboSELECIONE.Items.Add(objdr.GetString(0))
            End While
        Catch ex As Exception
            MessageBox.Show("Falha ao carregar Databases:" & ex.Message)
        Finally
            ' objdr stays Nothing when ExecuteReader throws, so only an opened reader is closed.
            If objdr IsNot Nothing Then
                objdr.Close()
            End If
        End Try

        objcon.Close()

    End Sub
    Private Sub cboSELECIONE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSELECIONE.SelectedIndexChanged
        selecionado = cboSELECIONE.Text

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        Try

            Dim dtinicio As Object
            Dim dtinicio2 As Object
            Dim dtfim As Object
            Dim dtfim2 As Object
            ' CDate parses the box text using the current culture; text it can't parse throws, and
            ' the Catch below blanks the results.
            dtinicio = CDate(datainicial.Text)
            ' The yyyyMMdd text is spliced into BETWEEN without quotes, and BETWEEN includes both
            ' end days.
            dtinicio2 = Format(dtinicio, "yyyyMMdd")
            dtfim = CDate(datafinal.Text)
            dtfim2 = Format(dtfim, "yyyyMMdd")
            Dim dtbuscar As New DataTable()
            ' Only the name goes in as a parameter; the joins tie each cash row to its appointment
            ' and that appointment's professional.
            Dim da As New MySqlDataAdapter("select caixa.idcaixa,profissional.nome,caixa.subtotal,caixa.desconto,caixa.precototal from caixa,agenda,profissional where datacaixa BETWEEN " & dtinicio2 & " and " & dtfim2 & " and caixa.idagendamento = agenda.idagenda and agenda.idfuncionario = profissional.idfuncionario and profissional.nome = @nome", objcon)
            da.SelectCommand.Parameters.AddWithValue("@nome", If(selecionado, ""))
            Dim comando As New MySqlCommandBuilder(da)
            da.Fill(dtbuscar)
            gradeindividual.DataSource = dtbuscar
            ' Each total repeats the grid's date range and name filter, so the figures describe
            ' the rows shown in the grid.
            totcorte.Text = mostraregistros(dtinicio2, dtfim2)
            totdesconto.Text = mostradescontos(dtinicio2, dtfim2)
            totmovimento.Text = mostravalortotal(dtinicio2, dtfim2)

        Catch ex As Exception
            ' Blanking the grid and totals keeps results of an earlier search from standing beside
            ' the error.
            gradeindividual.DataSource = Nothing
            totcorte.Text = ""
            totdesconto.Text = ""
            totmovimento.Text = ""
            MessageBox.Show("Falha na pesquisa: " & ex.Message)
        End Try


    End Sub


    ''' <summary>
    ''' COUNT(*) returns 0 when no rows match, so the count never needs the NULL case.
    ''' </summary>
    Private Function mostraregistros(ByRef parametro, ByRef parametro2)

        sqlstring = " SELECT COUNT(*) FROM caixa,agenda,profissional where datacaixa BETWEEN " & parametro & " and " & parametro2 & " and caixa.idagendamento = agenda.idagenda and agenda.idfuncionario = profissional.idfuncionario and profissional.nome = @nome"
        Return valorunico()
    End Function

    Private Function mostradescontos(ByRef parametro, ByRef parametro2)

        ' When no rows match, SUM returns NULL, while COUNT still returns 0. The NULL result
        ' is returned as 0.
        sqlstring = " select sum(desconto) from caixa,agenda,profissional where datacaixa BETWEEN " & parametro & " and " & parametro2 & " and caixa.idagendamento = agenda.idagenda and agenda.idfuncionario = profissional.idfuncionario and profissional.nome = @nome"
        Return valorunico()
    End Function

    ''' <summary>
    ''' Sums precototal over the same filtered rows, for totmovimento.
    ''' </summary>
    Private Function mostravalortotal(ByRef parametro, ByRef parametro2)

        sqlstring = " select sum(precototal) from caixa,agenda,profissional where datacaixa BETWEEN " & parametro & " and " & parametro2 & " and caixa.idagendamento = agenda.idagenda and agenda.idfuncionario = profissional.idfuncionario and profissional.nome = @nome"
        Return valorunico()
    End Function

    ''' <summary>
    ''' Runs sqlstring with @nome set to the chosen professional and returns its single value, 0
    ''' for a NULL. The reader and the connection are closed whether or not it throws.
    ''' </summary>
    Private Function valorunico()
        ' Each call opens its own connection, so the three totals make three separate round trips.
        Dim objconx As New MySqlConnection(conexao)
        Dim objcomando As New MySqlCommand(sqlstring, objconx)
        objcomando.Parameters.AddWithValue("@nome", If(selecionado, ""))
        objconx.Open()

        Try
            objdr = objcomando.ExecuteReader()

            If objdr.Read() Then

            End If

            Return If(IsDBNull(objdr.Item(0)), 0, objdr.Item(0))
        Finally
            If objdr IsNot Nothing Then
                objdr.Close()
            End If
            objconx.Close()
        End Try
    End Function

    Private Sub btnimp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnimp.Click
        ' After a failed search DataSource was set to Nothing, so the viewer then receives no
        ' data.
        frmimp.Show()
        frmimp.CrystalReportViewer1.ReportSource = gradeindividual.DataSource
    End Sub

End Class
