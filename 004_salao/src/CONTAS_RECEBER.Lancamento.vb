Imports MySql.Data.MySqlClient
Imports System.Data
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class contas_receber
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves a new receivable. The checks below run first, then exactly one branch runs, chosen by
    ''' the munico, msera, mparcelado and mrecorrente flags that the radio button handlers set. If
    ''' no flag is True, nothing is saved and no message appears. Each saving branch ends by calling
    ''' contas_receber_Load, which reloads the grid for the current month.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        util.Mudanca(Me)

        ' Any exception, such as CDate failing on data.Text or an empty MAX result, ends up in the
        ' message box below. Rows that an earlier loop pass has already inserted stay in the
        ' database.
        Try

            ' The checks run in a fixed order. The first one that fails focuses its field and
            ' leaves, so nothing is written until every check passes.
            If txtconta.Text = "" Then
                MessageBox.Show("Preencha o Nome da Receita!", "Aviso")
                txtconta.Focus()
                Exit Sub
            End If

            ' Only the exact text "0,00" is treated as no value. Text such as "0" or an empty box
            ' gets past this check.
            If txtvalor.Text = "0,00" Then
                MessageBox.Show("Você deve escolher um Valor para a REceita ")
                txtvalor.Focus()
                Exit Sub
            End If

            If cbopag.Text = "SELECIONE" Then
                MessageBox.Show("Você deve selecionar a Forma de Entrada")
                cbopag.Focus()
                Exit Sub
            End If

            ' A card is required only for the two card forms. This is the same condition under
            ' which cbopag_SelectedIndexChanged makes cbocartao visible.
            If (cbopag.Text = "CARTÃO DE CRÉDITO" Or cbopag.Text = "CARTÃO DE DÉBITO") And cbocartao.Text = "SELECIONE" Then

                MessageBox.Show("Você deve selecionar o Cartão escolhido")
                cbocartao.Focus()

                Exit Sub

            End If
            If cbcentrodereceita.Text = "SELECIONE" Then

                MessageBox.Show("Você deve selecionar o Centro de Receita")
                cbcentrodereceita.Focus()

                Exit Sub

            End If

            Dim dataum As Date
            Dim frequenciacaixa As String
            Dim i As Integer
            Dim vezes As Integer
            Dim sql As String
            Dim chaveprima As Integer
            Dim datadois As Date
            Dim MDATADOIS As String
            Dim vezesparcela As Integer
            Dim sqldois As String
            Dim chaveparcela As Integer


            ' The single mode is tested first and exits, so a stale True in one of the other flags
            ' cannot add extra rows.
            If munico = True Then


                Call finalizar()

                MessageBox.Show("Receita incluída com sucesso", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Call contas_receber_Load(sender, e)
                Exit Sub

            End If

            If msera = True Then
                ' An empty txtvezes skips the series silently, with no message and no insert.
                If txtvezes.Text <> "" Then
                    If IsNumeric(txtvezes.Text) = True Then
                        ' vezes is how many copies are inserted. A value of 0 or less makes the
                        ' loop run zero times, yet the success message is still shown.
                        vezes = txtvezes.Text
                        frequenciacaixa = cbfrequencia.Text


                        ' Turns the chosen frequency into a fixed step in days, for example Mensal
                        ' to 30 and Anual to 365. Twelve Mensal steps add 360 days, so the dates
                        ' move away from calendar months. If no case matches, valor keeps whatever
                        ' value it last had on the form.
                        Select Case frequenciacaixa

                            Case = "Semanal"
                                valor = 7
                            Case = "Mensal"
                                valor = 30
                            Case = "Quinzenal"
                                valor = 15
                            Case = "Bimestral", "Bimenstral"
                                valor = 60
                            Case = "Trimestral"
                                valor = 90
                            Case = "Semestral"
                                valor = 180
                            Case = "Anual"
                                valor = 365
                        End Select

                        ' data.Text is parsed with the current culture.
                        dataum = CDate(data.Text)
                        ' Inserts one row into chavecontasreceber and reads back the highest
                        ' idfreq. The result is used as the key that every entry of this series
                        ' shares through M_chaveprimaria.
                        sql = "insert into chavecontasreceber (chave) values ('1')"
                        clsban.EXECUTAR_COMANDO(sql)
                        var.Clear()
                        var = clsban.Consulta("select MAX(idfreq) from chavecontasreceber")
                        chaveprima = var.Rows(0).Item(0).ToString
                        ' With vezes = 3, i takes the values 0, 1 and 2, so three receivables are
                        ' inserted.
                        For i = 0 To vezes - 1


                            ' The + binds tighter than &, so i + 1 is worked out first. For
                            ' txtconta "Corte" and 3 entries the names are "Corte parc: 1 /3",
                            ' "Corte parc: 2 /3" and "Corte parc: 3 /3".
                            clscaixa.M_nomeconta = txtconta.Text & " parc: " & i + 1 & " /" & vezes
                            clscaixa.M_pagamento = cbopag.Text
                            ' In this mode every entry repeats the full amount, for example
                            ' "150,00" stored as "150.00". Only the installment branch splits the
                            ' value.
                            clscaixa.M_valor = Replace(txtvalor.Text, ",", ".")

                            ' Swaps the placeholder for an empty string so that "SELECIONE" is
                            ' never stored as the card. This also changes the text shown in the
                            ' combo.
                            If cbocartao.Text = "SELECIONE" Then
                                cbocartao.Text = ""
                            End If


                            ' The launch date and the receipt date start out equal for each entry.
                            clscaixa.M_data = dataum
                            clscaixa.M_dtrecebimento = dataum
                            clscaixa.M_cartao = cbocartao.Text
                            clscaixa.M_operadora = ""
                            clscaixa.M_chaveprimaria = chaveprima
                            clscaixa.M_centrodecusto = cbcentrodereceita.Text
                            clscaixa.Incluirreceita()

                            var.Clear()
                            ' The step is added after the insert, so the first entry falls on the
                            ' picked date. With Quinzenal and a start on day D, the entries land
                            ' on D, D+15 and D+30.
                            dataum = dataum.AddDays(+valor)




                        Next

                        MessageBox.Show("Receita incluída com sucesso", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Call contas_receber_Load(sender, e)
                        Exit Sub

                    Else
                        MessageBox.Show("Somente insira um número inteiro")
                        txtvezes.Text = ""
                        txtvezes.Focus()
                        Exit Sub

                    End If
                End If
            ElseIf mparcelado = True Then

                ' Same flow as the series branch. The difference is that each entry takes the
                ' per-installment value from txtvalorparcela, not the full txtvalor.
                If txtvezesparcelado.Text <> "" Then
                    If IsNumeric(txtvezesparcelado.Text) = True Then
                        vezesparcela = txtvezesparcelado.Text
                        frequenciacaixa = cbfrequencia.Text

                        Select Case frequenciacaixa

                            Case = "Semanal"
                                valor = 7
                            Case = "Mensal"
                                valor = 30
                            Case = "Quinzenal"
                                valor = 15
                            Case = "Bimestral", "Bimenstral"
                                valor = 60
                            Case = "Trimestral"
                                valor = 90
                            Case = "Semestral"
                                valor = 180
                            Case = "Anual"
                                valor = 365
                        End Select

                        datadois = CDate(data.Text)
                        ' Creates the shared key for the installments in the same way as the
                        ' series branch.
                        sqldois = "insert into chavecontasreceber (chave) values ('1')"
                        clsban.EXECUTAR_COMANDO(sqldois)
                        var.Clear()
                        var = clsban.Consulta("select MAX(idfreq) from chavecontasreceber")
                        chaveparcela = var.Rows(0).Item(0).ToString
                        For i = 0 To vezesparcela - 1

                            clscaixa.M_nomeconta = txtconta.Text & " parc: " & i + 1 & " /" & vezesparcela
                            clscaixa.M_pagamento = cbopag.Text
                            ' txtvalorparcela holds the rounded share worked out by
                            ' mostravalorparcela. For 100 split in 3 it holds "33,33", which is
                            ' stored as "33.33" three times, a total of 99.99.
                            clscaixa.M_valor = Replace(txtvalorparcela.Text, ",", ".")

                            If cbocartao.Text = "SELECIONE" Then
                                cbocartao.Text = ""
                            End If

                            clscaixa.M_data = datadois
                            clscaixa.M_dtrecebimento = datadois
                            clscaixa.M_cartao = cbocartao.Text
                            clscaixa.M_operadora = ""
                            clscaixa.M_chaveprimaria = chaveparcela
                            ' The date moves forward only after M_data and M_dtrecebimento have
                            ' been assigned, so the current entry keeps the earlier date. The
                            ' resulting dates match the series branch.
                            datadois = datadois.AddDays(+valor)
                            clscaixa.M_centrodecusto = cbcentrodereceita.Text
                            clscaixa.Incluirreceita()

                        Next

                        var.Clear()
                        MessageBox.Show("Receita incluída com sucesso", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Call contas_receber_Load(sender, e)
                        Exit Sub

                    Else
                        MessageBox.Show("Somente insira um número inteiro")
                        txtvezesparcelado.Text = ""
                        txtvezesparcelado.Focus()
                        Exit Sub

                    End If
                End If
            ElseIf mrecorrente = True Then


                ' The recurring mode saves one receivable, then a recurrence record that stores
                ' the step in days, and finally links the two.
                Dim freactacaixarec As String
                freactacaixarec = cbfrequencia.Text
                Select Case freactacaixarec

                    Case = "Semanal"
                        valor = 7
                    Case = "Mensal"
                        valor = 30
                    Case = "Quinzenal"
                        valor = 15
                    Case = "Bimestral", "Bimenstral"
                        valor = 60
                    Case = "Trimestral"
                        valor = 90
                    Case = "Semestral"
                        valor = 180
                    Case = "Anual"
                        valor = 365
                End Select
                clscaixa.M_nomeconta = txtconta.Text
                clscaixa.M_pagamento = cbopag.Text
                clscaixa.M_valor = Replace(txtvalor.Text, ",", ".")

                If cbocartao.Text = "SELECIONE" Then
                    cbocartao.Text = ""
                End If

                ' Only one receivable is created here, on the picked date. No installment loop
                ' runs in this mode.
                clscaixa.M_data = CDate(data.Text)
                clscaixa.M_cartao = cbocartao.Text
                clscaixa.M_operadora = ""
                clscaixa.M_dtrecebimento = clscaixa.M_data
                clscaixa.M_centrodecusto = cbcentrodereceita.Text
                clscaixa.Incluirreceita()

                var.Clear()
                ' Takes the highest idcontas as the id of the row that Incluirreceita has just
                ' inserted.
                var = clsban.Consulta("select MAX(idcontas) from contas_receber")
                idcontas = var.Rows(0).Item(0).ToString
                clscaixa.M_idcontas = idcontas
                ' The recurrence stores the day step, for example 15 for Quinzenal, along with the
                ' receivable's id.
                clscaixa.M_dias = valor
                clscaixa.M_centrodecusto = cbcentrodereceita.Text
                clscaixa.incluirecorrentereceita()
                ' Takes the highest idrecorrente as the id of the recurrence record that has just
                ' been inserted.
                var = clsban.Consulta("select MAX(idrecorrente) from recorrentereceita")
                Dim idrecorrente As Integer
                idrecorrente = var.Rows(0).Item(0).ToString
                clscaixa.M_idrecorrente = idrecorrente

                ' Links the receivable to its recurring record through its chave column.
                Dim chavecmd As New MySqlCommand("update contas_receber set chave = @chave where idcontas = @id", New MySqlConnection(conexao))
                ' Values are passed as parameters. The connection is opened only around this
                ' single update and closed right after it.
                chavecmd.Parameters.AddWithValue("@chave", idrecorrente)
                chavecmd.Parameters.AddWithValue("@id", idcontas)
                chavecmd.Connection.Open()
                chavecmd.ExecuteNonQuery()
                chavecmd.Connection.Close()

                MessageBox.Show("Receita recorrente incluída com sucesso", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Call contas_receber_Load(sender, e)
                Exit Sub


            End If
        Catch ex As Exception
            ' Shows the error text. The form is not reloaded, so the user's input stays on screen.
            MessageBox.Show(ex.Message, "Tente Novamente", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The card picker is shown only for the two card forms. With any other form of payment it is
    ''' hidden, but its text is not cleared.
    ''' </summary>
    Private Sub cbopag_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbopag.SelectedIndexChanged
        If cbopag.Text = "CARTÃO DE CRÉDITO" Or cbopag.Text = "CARTÃO DE DÉBITO" Then
            piccartao.Visible = True
            cbocartao.Visible = True
        Else
            piccartao.Visible = False
            cbocartao.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' CheckedChanged fires both when a button is checked and when it is unchecked. The Checked
    ''' test means only the newly checked button sets the flags. Exactly one of the four flags ends
    ''' up True.
    ''' </summary>
    Private Sub rbunico_CheckedChanged(sender As Object, e As EventArgs) Handles rbunico.CheckedChanged
        If rbunico.Checked = True Then
            txtvalorparcela.Text = ""
            munico = True
            msera = False
            mparcelado = False
            mrecorrente = False
        End If
    End Sub
    ''' <summary>
    ''' The series mode uses txtvezes, so the installment fields are cleared and disabled.
    ''' </summary>
    Private Sub rbsera_CheckedChanged(sender As Object, e As EventArgs) Handles rbsera.CheckedChanged
        If rbsera.Checked = True Then
            munico = False
            msera = True
            mparcelado = False
            mrecorrente = False
            txtvezes.Enabled = True
            txtvezesparcelado.Text = ""
            txtvezesparcelado.Enabled = False
            txtvalorparcela.Text = ""
            txtvalorparcela.Enabled = False

            cbfrequencia.Enabled = True

        End If

    End Sub
    ''' <summary>
    ''' The installment mode clears the series count. It makes txtvalorparcela read-only because its
    ''' value is computed, and it shows the current share straight away.
    ''' </summary>
    Private Sub rbparcelado_CheckedChanged(sender As Object, e As EventArgs) Handles rbparcelado.CheckedChanged
        If rbparcelado.Checked = True Then
            munico = False
            msera = False
            mparcelado = True
            mrecorrente = False
            txtvezes.Text = ""
            txtvezes.Enabled = False
            cbfrequencia.Enabled = True

            txtvezesparcelado.Text = ""
            txtvezesparcelado.Enabled = True
            txtvalorparcela.ReadOnly = True

            Call mostravalorparcela()

        End If
    End Sub

    ''' <summary>
    ''' Writes txtvalor divided by txtvezesparcelado, rounded to 2 decimals, into txtvalorparcela,
    ''' and also returns that text. Since no return type is declared, it returns Object. The early
    ''' exits return Nothing. For example, 250 / 3 = 83.333… becomes "83,33" under a comma-decimal
    ''' culture.
    ''' </summary>
    Private Function mostravalorparcela()
        ' An empty or "0" value shows "0,00". The text "0,00" itself is not caught here and
        ' continues on to the division, which yields 0.
        If txtvalor.Text = "" Or txtvalor.Text = "0" Then
            txtvalorparcela.Text = "0,00"
        Else
            ' Without a count there is nothing to divide by, so only the focus moves.
            If txtvezesparcelado.Text = "" Or txtvezesparcelado.Text = "0" Then
                txtvezesparcelado.Focus()
            Else

                If IsNumeric(Trim(txtvalor.Text)) = False Then
                    MessageBox.Show("Você deve insere apenas números no VALOR DA DESPESA")
                    txtvalor.Text = ""
                    txtvalor.Focus()
                    Exit Function
                End If
                If IsNumeric(Trim(txtvezesparcelado.Text)) = False Then
                    MessageBox.Show("Você deve insere apenas números na QUANTIDADE DE PARCELAS")
                    txtvezesparcelado.Text = ""
                    txtvezesparcelado.Focus()
                    Exit Function
                End If
                ' Text such as "00" or "0,0" gets past the string checks, but CDbl turns it into
                ' 0. This check stops a division by zero.
                If CDbl(Trim(txtvezesparcelado.Text)) = 0 Then
                    txtvezesparcelado.Focus()
                    Exit Function
                End If

                Dim parcelas As Double
                parcelas = CDbl(Trim(txtvalor.Text)) / CDbl(Trim(txtvezesparcelado.Text))
                ' The Double is first written as text, then parsed again, rounded, and written
                ' back. That second write converts the rounded number to text with the current
                ' culture's decimal separator.
                txtvalorparcela.Text = parcelas.ToString
                txtvalorparcela.Text = System.Math.Round(CDbl(txtvalorparcela.Text), 2)
                Return txtvalorparcela.Text

            End If
        End If
    End Function

    ''' <summary>
    ''' Clears and disables both count boxes, because the recurring mode saves a single entry, and
    ''' sets formarecorrente to True.
    ''' </summary>
    Private Sub rbrecorrente_CheckedChanged(sender As Object, e As EventArgs) Handles rbrecorrente.CheckedChanged
        munico = False
        msera = False
        mparcelado = False
        mrecorrente = True
        txtvezes.Text = ""
        txtvezes.Enabled = False
        txtvezesparcelado.Text = ""
        txtvezesparcelado.Enabled = False
        txtvalorparcela.Text = ""
        formarecorrente = True

        cbfrequencia.Enabled = True

    End Sub

    ''' <summary>
    ''' Recomputes the share on each edit of the count. Empty text and "0" are skipped, but
    ''' mostravalorparcela still handles other zero forms itself.
    ''' </summary>
    Private Sub txtvezesparcelado_TextChanged(sender As Object, e As EventArgs) Handles txtvezesparcelado.TextChanged

        If txtvezesparcelado.Text = "" Or txtvezesparcelado.Text = "0" Then
            Exit Sub
        Else
            Call mostravalorparcela()
        End If
    End Sub

    ''' <summary>
    ''' The three combos are editable only while chkpes is ticked. Button1_Click applies their
    ''' filters only in that state.
    ''' </summary>
    Private Sub chkpes_CheckedChanged(sender As Object, e As EventArgs) Handles chkpes.CheckedChanged
        If chkpes.Checked = True Then
            cbopes.Enabled = True
            cbcentro.Enabled = True
            cbcentrodereceita.Enabled = True
        Else
            cbopes.Enabled = False
            cbcentro.Enabled = False
            cbcentrodereceita.Enabled = False


        End If
    End Sub

    ''' <summary>
    ''' Closes the calendar panel without writing any date.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Panel15.Visible = False
    End Sub

    ''' <summary>
    ''' Writes the date picked on calenda into the column that origemcalenda selects, for grid row
    ''' linha. Both values are set by gridcontas_CellContentClick. Cell 0 holds the row's idcontas.
    ''' Any other origemcalenda value writes nothing but still refreshes the grid.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If origemcalenda = "dtfaturameno" Then


            ' "dtfaturameno" maps to the dtlancamento column, and the date is sent as yyyy-MM-dd.
            sqlstring = "update contas_receber set dtlancamento = '" & Format(calenda.SelectionStart, "yyyy-MM-dd") & "' where idcontas = '" & gridcontas.Rows(linha).Cells(0).Value & "'"
            banco.EXECUTAR_COMANDO(sqlstring)

        Else
            If origemcalenda = "dtreceber" Then


                sqlstring = "update contas_receber set dtrecebimento = '" & Format(calenda.SelectionStart, "yyyy-MM-dd") & "' where idcontas = '" & gridcontas.Rows(linha).Cells(0).Value & "'"
                banco.EXECUTAR_COMANDO(sqlstring)

            End If

        End If

        ' Hides the panel and re-runs the search, so the grid shows the new date.
        Panel15.Visible = False
        Call Button1_Click(sender, e)
    End Sub
    Public Function RandomQBColor() As Color
        Dim UseColor As Integer

        ' The upper bound of Next is exclusive, so only QBColor indices 0 to 14 are drawn.
        UseColor = m_Rnd.Next(0, 15)
        ' Adding &HFF000000 sets the alpha byte to 255, which makes the colour opaque.
        Return Color.FromArgb(QBColor(UseColor) + &HFF000000)

    End Function
    Public Function RandomRGBColor() As Color

        ' Each channel runs from 0 to 254 because the upper bound is exclusive. Alpha is fixed at
        ' 255.
        Return Color.FromArgb(255, m_Rnd.Next(0, 255), m_Rnd.Next(0, 255), m_Rnd.Next(0, 255))
    End Function

    ''' <summary>
    ''' Sends the selected receivables to one billing lot. Each one becomes a faturamento row and is
    ''' tagged in contas_receber with the lot number and a shared random colour.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If gridcontas.SelectedRows.Count = 0 Then
            MessageBox.Show("VOCÊ TEM DE SELCIONAR AO MENOS UMA LINHA PARA ENVIR PARA CRIAR UM LOTE")

        Else
            Dim resposta As Integer
            ' MessageBox.Show returns a DialogResult, which is compared with vbNo and vbYes.
            resposta = MessageBox.Show("DESEJA ENVIAR AS " & gridcontas.SelectedRows.Count & " OS SELECIONADAS PARA UM LOTE DE FATURAMENTO?", "FATURAMENTO", MessageBoxButtons.YesNo)

            If resposta = vbNo Then
                Exit Sub
            ElseIf resposta = vbYes Then

                ' Each channel is taken from a separately drawn random colour. The lot colour is
                ' stored as text, for example "255,12,200,87", in both tables.
                Dim cor = RandomRGBColor()
                Dim rgb1 = cor.R
                cor = RandomRGBColor()
                Dim rgb2 = cor.G
                cor = RandomRGBColor()
                Dim rgb3 = cor.B

                Dim corloterandom
                corloterandom = "255," & rgb1 & "," & rgb2 & "," & rgb3


                Dim vargrid As DataTable
                ' The lot number is the highest idfaturamento before these inserts, or 1 when the
                ' column has no value yet. If no row comes back at all, num stays 0.
                vargrid = banco.Consulta("select max(idfaturamento) from faturamento")
                Dim num As Integer
                If vargrid.Rows.Count > 0 Then
                    If Not IsDBNull(vargrid.Rows(0).Item(0)) Then
                        num = vargrid.Rows(0).Item(0)
                    Else
                        num = 1
                    End If
                End If

                ' This check runs before any insert. A single selected row whose dtlancamento cell
                ' is gray cancels the whole lot without a message and clears the selection.
                For Each Row As DataGridViewRow In gridcontas.SelectedRows
                    If Row.Cells("dtlancamento").Style.BackColor = Color.Gray Then
                        gridcontas.ClearSelection()
                        Exit Sub
                    End If
                Next


                For Each Row As DataGridViewRow In gridcontas.SelectedRows

                    Dim dateentrada As Date
                    Dim dateentradaz
                    ' Both dates go through their text form and are sent as yyyyMMdd. A null
                    ' receipt date is sent as an empty string.
                    dateentrada = Row.Cells("dtlancamento").Value.ToString
                    dateentradaz = Format(dateentrada, "yyyyMMdd")

                    Dim dateprevi As Date
                    Dim dateprevieiz = ""
                    If Not IsDBNull(Row.Cells("dtrecebimento").Value) Then
                        dateprevi = Row.Cells("dtrecebimento").Value.ToString
                        dateprevieiz = Format(dateprevi, "yyyyMMdd")
                    End If

                    Dim pagamento As String
                    pagamento = Row.Cells("pagamento").Value.ToString


                    ' faturec is always "S". The centre and the client name are escaped, and the
                    ' value is changed from a decimal comma to a dot.
                    sqlstring = "insert  faturamento (" &
                                 "datafatu, " &
                                 " dataprevi, " &
                                 "centrodecusto, " &
                                 "valor, " &
                                   "cliente, " &
                                     "faturec, " &
                                    "idagenda, " &
                                    "numlote, " &
                                    "idcontas, " &
                                      "corlote " &
                                      ") values ( " &
                                    "'" & dateentradaz & "'" &
                                    ",'" & dateprevieiz & "'" &
                                    ",'" & MySqlHelper.EscapeString(Row.Cells("centrodecusto").Value.ToString) & "'" &
                                    ",'" & Replace(Row.Cells("valor").Value, ",", ".") & "'" &
                                    ",'" & MySqlHelper.EscapeString(Row.Cells("nomeconta").Value.ToString) & "'" &
                                    ",'" & "S" & "'" &
                                    ",'" & Row.Cells("idagenda").Value & "'" &
                                    ",'" & num & "'" &
                                    ",'" & Row.Cells("idcontas").Value.ToString & "'" &
                                    ",'" & corloterandom & "'" &
                                    ")"
                    executarcomando(sqlstring)


                    ' Tags the receivable with the same lot number and colour as its faturamento
                    ' row.
                    sqlstring = "update contas_receber set lote = '" & num & "', cordolote = '" & corloterandom & "' where idcontas = '" & Row.Cells("idcontas").Value.ToString & "'"
                    banco.EXECUTAR_COMANDO(sqlstring)

                Next

                ' Reloads the grid so the new lot values and colours appear.
                Call Button1_Click(sender, e)

            End If

        End If
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        gridcontas.ClearSelection()
    End Sub

    ''' <summary>
    ''' termo chooses the date column that Button1_Click and Load use both to filter and to sort.
    ''' The three radio buttons give the only values set in this form.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            termo = "dtlancamento"
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            termo = "dtrecebimento"
        End If
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            termo = "data"
        End If
    End Sub
    ''' <summary>
    ''' Pesquisar: lists the receivables of the period by the date column in termo, like Load. With
    ''' chkpes ticked, a form of payment or a centre other than SELECIONE filters the list too.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        var.Clear()
        ' Only fixed column names from termo are concatenated into the query. Dates and filter
        ' values are sent as parameters, with dates as yyyyMMdd.
        Dim sql As String = "select * from contas_receber where " & termo & " between @ini and @fim"
        ' A filter is added only when chkpes is ticked and its combo is not on SELECIONE. When
        ' both apply, they are joined with AND.
        If chkpes.Checked = True And cbopes.Text <> "SELECIONE" Then sql &= " and pagamento = @pag"
        If chkpes.Checked = True And cbcentro.Text <> "SELECIONE" Then sql &= " and centrodecusto = @centro"
        Dim da As New MySqlDataAdapter(sql & " order by " & termo, conexao)
        da.SelectCommand.Parameters.AddWithValue("@ini", Format(dataini.Value, "yyyyMMdd"))
        da.SelectCommand.Parameters.AddWithValue("@fim", Format(Datafim.Value, "yyyyMMdd"))
        ' Both filter parameters are always added. A parameter whose placeholder was not appended
        ' to the query simply goes unused.
        da.SelectCommand.Parameters.AddWithValue("@pag", cbopes.Text)
        da.SelectCommand.Parameters.AddWithValue("@centro", cbcentro.Text)
        ' A new table replaces var, so the grid binds to exactly the rows of this search.
        var = New DataTable
        da.Fill(var)
        Dim imagem As New DataColumn("imagem", GetType(Byte()))
        If Form1.tablogo.Rows.Count > 0 Then
            imagem.DefaultValue = Form1.tablogo.Rows(0).Item(0)
        Else
            imagem.DefaultValue = New Byte() {}
        End If
        var.Columns.Add(imagem)

        ' The same columns and indices as Load.
        gridcontas.Columns.Clear()
        ' Unlike Load, the grid is rebound even when no rows come back, which clears the previous
        ' results.
        gridcontas.DataSource = var
        colunasimagem(gridcontas)
        Dim Checkbox As New DataGridViewCheckBoxColumn()
        Checkbox.HeaderText = "Status"
        Checkbox.DataPropertyName = "pag"
        Checkbox.Name = "status"
        gridcontas.Columns.Add(Checkbox)
        gridcontas.Columns.Add("info", "Info")
        Dim destino As New DataGridViewComboBoxColumn
        destino.Width = 50
        destino.HeaderText = "Destino"
        destino.Name = "destino"
        destino.Items.AddRange("BRADESCO", "ITAU", "EMPRESA")
        destino.DisplayStyleForCurrentCellOnly = True
        gridcontas.Columns.Add(destino)
        For Each c As DataGridViewColumn In gridcontas.Columns
            ' Hides the same indices that Load hides one by one, so both code paths show an
            ' identical layout.
            c.Visible = Not {0, 5, 6, 7, 8, 10, 11, 12, 15, 16, 17, 18, 20, 21, 22, 23, 26}.Contains(c.Index)
        Next
        gridcontas.Columns.Item(1).HeaderText = "Receita"
        gridcontas.Columns.Item(2).HeaderText = "Forma de Pagamento"
        gridcontas.Columns.Item(3).HeaderText = "Valor"
        gridcontas.Columns.Item(4).HeaderText = "Data Lanç"
        gridcontas.Columns.Item(9).HeaderText = "Operadora"
        gridcontas.Columns.Item(13).HeaderText = "Centro de Receita"
        gridcontas.Columns.Item(14).HeaderText = "Dt Fat."
        gridcontas.Columns.Item(19).HeaderText = "Dt Rec."
        ' Totals, colouring and array run only after binding, since they work on the bound rows.
        mostrar_total()
        funcao_cor()
        array()
        gridcontas.ClearSelection()
    End Sub

    ''' <summary>
    ''' Saves one receivable, due on the date picked, as Contas.finalizar saves one bill.
    ''' </summary>
    Private Sub finalizar()
        clscaixa.M_nomeconta = txtconta.Text
        clscaixa.M_pagamento = cbopag.Text
        clscaixa.M_valor = Replace(txtvalor.Text, ",", ".")
        ' Stores an empty card instead of the placeholder, as the other branches do.
        If cbocartao.Text = "SELECIONE" Then cbocartao.Text = ""
        ' Launch date and receipt date are both the picked date.
        clscaixa.M_data = CDate(data.Text)
        clscaixa.M_dtrecebimento = CDate(data.Text)
        clscaixa.M_cartao = cbocartao.Text
        clscaixa.M_centrodecusto = cbcentrodereceita.Text
        clscaixa.Incluirreceita()
    End Sub

    ''' <summary>
    ''' Status (24) receives or un-receives the row: pago and its credit in fluxo_caixa, as
    ''' Contas does for a bill. Dt Fat. (14) and Dt Rec. (19) open the calendar for Button5.
    ''' </summary>
    Private Sub gridcontas_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridcontas.CellContentClick
        ' Header clicks arrive with a RowIndex of -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub
        Dim linhagrid As DataGridViewRow = gridcontas.Rows(e.RowIndex)
        ' Column 12 holds the received flag, read through its text form. An unreceived row gets a
        ' credit built from Dt Rec. (19), Receita (1), Valor (3) and Centro (13), and is then
        ' marked pago True. A received row has its credit removed and is set back to False.
        If e.ColumnIndex = 24 Then
            clscaixa.M_idorigem = CInt(linhagrid.Cells(0).Value)
            If CBool(linhagrid.Cells(12).Value.ToString) = False Then
                clscaixa.M_data = CDate(linhagrid.Cells(19).Value.ToString)
                clscaixa.M_descricao = linhagrid.Cells(1).Value.ToString
                ' Converts the decimal comma to a dot, as the insert paths do.
                clscaixa.M_valor = Replace(linhagrid.Cells(3).Value.ToString, ",", ".")
                clscaixa.M_centrodecusto = linhagrid.Cells(13).Value.ToString
                clscaixa.M_origem = "contasreceber"
                clscaixa.incluifluxocredito()
                sqlstring = "update contas_receber set pago='True' where idcontas='" & clscaixa.M_idorigem & "'"
            Else
                clscaixa.excluirfluxocredito()
                sqlstring = "update contas_receber set pago='False' where idcontas='" & clscaixa.M_idorigem & "'"
            End If
            clsban.EXECUTAR_COMANDO(sqlstring)
            ' Re-runs the search, so the Status box and the colours reflect the new flag.
            Button1_Click(sender, e)
        ElseIf e.ColumnIndex = 14 Or e.ColumnIndex = 19 Then
            ' Received rows keep their dates. Un-receive the row first to edit them.
            If CBool(linhagrid.Cells(12).Value.ToString) = True Then
                MessageBox.Show("VOCÊ NÃO PODE MUDAR A DATA DE UMA RECEITA COM STATUS RECEBIDO")
                Exit Sub
            End If
            ' Opens the calendar on the cell's current date, which must parse under the current
            ' culture.
            calenda.SetDate(CDate(linhagrid.Cells(e.ColumnIndex).Value.ToString))
            ' These strings must match Button5's checks exactly. Column 14 edits dtlancamento and
            ' column 19 edits dtrecebimento.
            origemcalenda = If(e.ColumnIndex = 14, "dtfaturameno", "dtreceber")
            ' Saves the row index for Button5, which reads that row's idcontas when the date is
            ' confirmed.
            linha = e.RowIndex
            Panel15.Visible = True
        End If
    End Sub
End Class
