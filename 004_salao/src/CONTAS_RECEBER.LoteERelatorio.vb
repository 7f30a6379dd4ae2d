' Sends the grid rows the user has selected to a billing batch, saves a destination picked in a
' grid combo box, and fills the report table. For each selected row, segueojogo and
' insertloteexistente insert one faturamento row and stamp the same batch number and color onto
' the contas_receber row. Both read the batch from the class fields lote and corlote. Button8 only
' asks for confirmation and opens lotesabertos; it writes nothing itself. After writing, most
' paths call Button1_Click to reload the grid, and array copies var into rel, which Button7 hands
' to the Crystal report.
Imports System.Timers
Imports System.Threading
Partial Public Class contas_receber
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Confirms the move, then shows lotesabertos with vemdofaturamento set to True; the batch is
    ''' chosen and rows are written from there, not here.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If gridcontas.SelectedRows.Count > 0 Then

            Dim resulto As Integer
            resulto = MessageBox.Show("DESEJA ENVIAR AS " & gridcontas.SelectedRows.Count & " OS SELECIONADAS PARA UM LOTE EXIXTENTE DE FATURAMENTO?", "FATURAMENTO", MessageBoxButtons.YesNo)
            If resulto = vbNo Then
                Exit Sub
            End If
            lotesabertos.Visible = True
            lotesabertos.vemdofaturamento = True


        Else
            MessageBox.Show("VOCÊ TEM DE SELCIONAR AO MENOS UMA LINHA PARA ENVIR PARA UM LOTE EXISTENTE")
        End If


    End Sub

    ''' <summary>
    ''' Works in two passes. The first pass aborts the whole batch if any selected row is already
    ''' painted with the color stored in its cell 22. The second pass writes every selected row.
    ''' </summary>
    Function segueojogo()
        For Each r As DataGridViewRow In gridcontas.SelectedRows

            ' Cell 22 holds "A,R,G,B" text, e.g. "255,0,128,0" gives Color.FromArgb(255,0,128,0).
            ' A row with fewer than four parts is not checked.
            Dim myArray() = r.Cells(22).Value.ToString.Split(",")


            If myArray.Length >= 4 AndAlso r.Cells("dtlancamento").Style.BackColor = Color.FromArgb(myArray(0), myArray(1), myArray(2), myArray(3)) Then
                ' Clearing the selection before Exit Function means nothing is inserted for any
                ' row, not just the matching one.
                gridcontas.ClearSelection()
                Exit Function

            End If

        Next



        For Each r As DataGridViewRow In gridcontas.SelectedRows
            Dim data
            Dim data1 = ""
            ' Each date is converted through its string form and formatted as year, month and day
            ' digits with no separators, the form sent in the SQL.
            Dim dia As Date = r.Cells("dtlancamento").Value.ToString()

            data = Format(dia, "yyyyMMdd")
            ' A null dtrecebimento leaves data1 as "", so dataprevi is written as an empty string.
            If Not IsDBNull(r.Cells("dtrecebimento").Value) Then
                Dim dia1 As Date = r.Cells("dtrecebimento").Value.ToString()

                data1 = Format(dia1, "yyyyMMdd")
            End If


            ' valor has its decimal comma turned into a dot, e.g. "12,50" becomes "12.50". faturec
            ' is always 'S'.
            sqlstring = "insert  faturamento (datafatu,  dataprevi,  centrodecusto,  valor,    cliente,      faturec,      idagenda,     numlote,      idcontas,      corlote      ) values (     '" & data & "'" & ",'" & data1 & "'" & ",'" & sqltexto(r.Cells("centrodecusto").Value.ToString) & "'" & ",'" & sqltexto(Replace(r.Cells("valor").Value, ",", ".")) & "'" & ",'" & sqltexto(r.Cells("nomeconta").Value.ToString) & "'" & ",'" & "S" & "'" & ",'" & sqltexto(r.Cells("idagenda").Value) & "'" & ",'" & lote & "'" & ",'" & sqltexto(r.Cells("idcontas").Value.ToString) & "'" & ",'" & sqltexto(corlote) & "'" & ")"
            executarcomando(sqlstring)


            ' Marks the account with the same batch and color as the faturamento row just
            ' inserted, so the two tables agree.
            sqlstring = "update contas_receber set lote = '" & lote & "', cordolote = '" & sqltexto(corlote) & "' where idcontas = '" & sqltexto(r.Cells("idcontas").Value.ToString) & "'"

            banco.EXECUTAR_COMANDO(sqlstring)
        Next

    End Function
    ''' <summary>
    ''' Does the same writes as segueojogo's second pass, without the color check, but first
    ''' normalizes corlote to plain numbers and reloads the grid at the end.
    ''' </summary>
    Function insertloteexistente()

        ' When corlote is a Color built from ARGB values, its text is like "Color [A=255, R=0,
        ' G=128, B=0]". Stripping brackets, the word, the letters, "=" and spaces leaves
        ' "255,0,128,0", the comma form that segueojogo splits.
        Dim cor As String = corlote.ToString.Replace("[", "")
        cor = cor.Replace("]", "")
        cor = cor.Replace("Color", "")
        cor = cor.Replace("A", "")
        cor = cor.Replace("R", "")
        cor = cor.Replace("G", "")
        cor = cor.Replace("B", "")
        cor = cor.Replace("=", "")
        cor = cor.Replace(" ", "")

        For Each r As DataGridViewRow In gridcontas.SelectedRows
            Dim data
            Dim data1 = ""
            Dim dia As Date = r.Cells("dtlancamento").Value.ToString()

            data = Format(dia, "yyyyMMdd")
            If Not IsDBNull(r.Cells("dtrecebimento").Value) Then
                Dim dia1 As Date = r.Cells("dtrecebimento").Value.ToString()

                data1 = Format(dia1, "yyyyMMdd")
            End If


            sqlstring = "insert  faturamento (datafatu,  dataprevi,  centrodecusto,  valor,    cliente,      faturec,      idagenda,     numlote,      idcontas,      corlote      ) values (     '" & data & "'" & ",'" & data1 & "'" & ",'" & sqltexto(r.Cells("centrodecusto").Value.ToString) & "'" & ",'" & sqltexto(Replace(r.Cells("valor").Value, ",", ".")) & "'" & ",'" & sqltexto(r.Cells("nomeconta").Value.ToString) & "'" & ",'" & "S" & "'" & ",'" & sqltexto(r.Cells("idagenda").Value) & "'" & ",'" & lote & "'" & ",'" & sqltexto(r.Cells("idcontas").Value.ToString) & "'" & ",'" & sqltexto(cor) & "'" & ")"
            executarcomando(sqlstring)


            sqlstring = "update contas_receber set lote = '" & lote & "', cordolote = '" & sqltexto(cor) & "' where idcontas = '" & sqltexto(r.Cells("idcontas").Value.ToString) & "'"
            banco.EXECUTAR_COMANDO(sqlstring)
        Next
        ' Reloads the grid so the new batch numbers and colors appear.
        Button1_Click(Nothing, Nothing)
    End Function

    Private Sub gridcontas_CellBeginEdit(ByVal sender As Object,
    ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles gridcontas.CellBeginEdit
        ' Remembers the id in column 0 of the row being edited;
        ' editingComboBox_SelectedIndexChanged uses it to target its update.
        idcontaeditada = gridcontas.Rows.Item(e.RowIndex).Cells(0).Value
        teste = gridcontas.Rows.Item(e.RowIndex).Cells(25).Value

    End Sub

    Private Sub gridcontas_CellEndEdit(ByVal sender As Object,
   ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridcontas.CellEndEdit
        Dim id = gridcontas.Rows.Item(e.RowIndex).Cells(0).Value
    End Sub

    ''' <summary>
    ''' Disables tempo before reloading so the timer does not fire again while Button1_Click runs.
    ''' </summary>
    Public Sub DispararTimer(ByVal sender As Object, ByVal e As ElapsedEventArgs)
        Me.tempo.Enabled = False
        Call Button1_Click(sender, e)
    End Sub


    Private Sub gridcontas_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles gridcontas.EditingControlShowing


        Dim myCB As ComboBox
        Try
            myCB = TryCast(e.Control, ComboBox)
            If myCB IsNot Nothing Then
                ' The grid reuses its editing control, so removing the handler before adding it
                ' keeps one subscription; otherwise each edit would add another and repeat the
                ' update.
                RemoveHandler myCB.SelectedIndexChanged, AddressOf editingComboBox_SelectedIndexChanged
                AddHandler myCB.SelectedIndexChanged, AddressOf editingComboBox_SelectedIndexChanged
            End If
        Catch
        End Try
    End Sub

    Private Sub editingComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)

        Dim selected_selection As ComboBox = sender
        Dim selected_selectionindex As String


        selected_selectionindex = selected_selection.SelectedIndex.ToString
        ' SelectedIndex -1 means no item is chosen, so nothing is saved.
        If selected_selectionindex <> -1 Then
            ' Saves the chosen text as destino of the account remembered in CellBeginEdit, then
            ' reloads the grid.
            sqlstring = "update contas_receber set destino='" & sqltexto(selected_selection.Text) & "' where idcontas='" & sqltexto(idcontaeditada) & "'"
            clsban.EXECUTAR_COMANDO(sqlstring)
            Call Button1_Click(sender, e)

        End If

    End Sub


    Private Function sqltexto(ByVal texto As Object) As String
        ' Concatenating with "" turns the value into text before MySqlHelper escapes quotes and
        ' backslashes for the string literals built above.
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString("" & texto)
    End Function

    ''' <summary>
    ''' Handling DataError with an empty body stops the grid from showing its default error dialog.
    ''' </summary>
    Private Sub gridcontas_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles gridcontas.DataError
        Dim teste

    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        ' rel is only meaningful after a search has loaded rows, so the report is refused on an
        ' empty grid.
        If gridcontas.Rows.Count = 0 Then
            MessageBox.Show("Você deve realizar a Pesquisa", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


        frmimp.Show()

        Dim rpt As New contasreceber

        ' Binds rel, filled by array, as the report's data.
        rpt.SetDataSource(rel)
        frmimp.CrystalReportViewer1.ReportSource = rpt


    End Sub

    ''' <summary>
    ''' Rebuilds rel from var, one row per var row, with the 13 values placed by position in rel's
    ''' column order.
    ''' </summary>
    Sub array()
        rel.Clear()


        ' vetor(12) holds 13 elements, indices 0 to 12. The same array is reused for each row
        ' because Rows.Add copies its values into a new row.
        Dim vetor(12)

        For vol As Integer = 0 To var.Rows.Count - 1
            If Not IsDBNull(var.Rows(vol)("idcontas")) Then

                vetor(0) = var.Rows(vol)("idcontas")
            Else
                ' Each column has its own null substitute: "'" for the id, "00:00" for the name, 0
                ' for numeric and date fields, and "" for text.
                vetor(0) = "'"
            End If

            If Not IsDBNull(var.Rows(vol)("nomeconta")) Then
                vetor(1) = var.Rows(vol)("nomeconta").ToString
            Else
                vetor(1) = "00:00"
            End If

            If Not IsDBNull(var.Rows(vol)("pagamento")) Then
                vetor(2) = var.Rows(vol)("pagamento")
            Else
                vetor(2) = ""
            End If

            If Not IsDBNull(var.Rows(vol)("valor")) Then
                vetor(3) = var.Rows(vol)("valor")
            Else
                vetor(3) = 0
            End If
            If Not IsDBNull(var.Rows(vol)("data")) Then
                vetor(4) = var.Rows(vol)("data")
            Else
                vetor(4) = 0
            End If

            If Not IsDBNull(var.Rows(vol)("operadora")) Then
                vetor(5) = var.Rows(vol)("operadora")
            Else
                vetor(5) = ""
            End If
            If Not IsDBNull(var.Rows(vol)("centrodecusto")) Then
                vetor(6) = var.Rows(vol)("centrodecusto")
            Else
                vetor(6) = ""
            End If
            If Not IsDBNull(var.Rows(vol)("dtlancamento")) Then
                vetor(7) = var.Rows(vol)("dtlancamento")
            Else
                vetor(7) = ""
            End If
            If Not IsDBNull(var.Rows(vol)("dtrecebimento")) Then
                vetor(8) = var.Rows(vol)("dtrecebimento")
            Else
                vetor(8) = 0
            End If

            Try
                ' If tablogo has no row, the error is swallowed and vetor(9) keeps the previous
                ' row's value, or Nothing on the first row.
                vetor(9) = Form1.tablogo.Rows(0)(0)
            Catch

            End Try

            ' The label and total texts are repeated on every report row.
            vetor(10) = lbvol5.Text
            vetor(11) = total.Text

            If Not IsDBNull(var.Rows(vol)("pago")) Then
                vetor(12) = var.Rows(vol)("pago")
            Else
                ' A null pago is reported as False.
                vetor(12) = False
            End If

            rel.Rows.Add(vetor)
        Next

    End Sub

End Class
