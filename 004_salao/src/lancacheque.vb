' A Windows Forms dialog that enters or shows the cheques tied to the cash code typed in txtcaixa.
' On load, verificacodigo looks that code up in the cheques table. With no rows, the grid gets
' editable bank, number, date and value columns, and btngrava checks every filled row before
' inserting each one with the client name from txtnome. With rows, the grid becomes a read-only
' view of the stored cheques. Double-clicking removes a row from the grid in entry mode, or
' deletes it from the table in view mode.
Imports salao.Clsbanco
Public Class lancacheque
    Dim consultabanco As New Clsbanco
    Dim util As New Clsutil
    Dim tabelacheques As New DataTable

    Private Function codigocaixa() As String
        ' Val reads only the leading number, so "12abc" gives 12 and empty text gives 0. The
        ' invariant culture keeps a dot, not a comma, when the result is placed into SQL.
        Return Val(txtcaixa.Text).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Function sqltexto(ByVal valor As String) As String
        ' Doubles backslashes and single quotes so the text can sit inside a quoted SQL literal;
        ' for example, O'Neil becomes O''Neil.
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Returns the first idcheque stored for the current cash code, or 0 when there is none.
    ''' Callers treat 0 as entry mode and any other value as view mode. The call also replaces the
    ''' tabelacheques field.
    ''' </summary>
    Function verificacodigo() As Integer
        tabelacheques = consultabanco.Consulta("select idcheque from cheques where idcaixa=" & codigocaixa())
        If tabelacheques.Rows.Count = 0 Then
            Return 0
        End If
        Return tabelacheques.Rows(0).Item(0)
    End Function

    Private Sub lancacheque_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including the closes triggered from btngrava and from the last
        ' deletion.
        itensagendados.ckbox5.Checked = False
    End Sub

    Private Sub lancacheque_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The mode is decided once, here, from whatever txtcaixa holds when the form loads.
        Dim val = verificacodigo()
        If val = 0 Then
            ' Entry mode: column 0 is a combo box limited to this fixed bank list.
            Dim dataSource1 As New BindingSource()
            dataSource1.Add("Bradesco")
            dataSource1.Add("Itau")
            dataSource1.Add("Banco do Brasil")
            dataSource1.Add("Nossa Caixa")
            dataSource1.Add("Banco Real")
            dataSource1.Add("Unibanco")
            dataSource1.Add("Santader")
            dataSource1.Add("Hsbc")
            dataSource1.Add("Caixa Ecônomica")

            Dim vbanco As New DataGridViewComboBoxColumn
            vbanco.HeaderText = "Banco"

            vbanco.DataSource = dataSource1
            gradecheque.Columns.Add(vbanco)
            With vbanco
                .Width = 206
            End With

            Dim vnumerocheque As New DataGridViewColumn
            ' The grid columns end up as 0 bank, 1 number, 2 date and 3 value. btngrava and
            ' CellFormatting address cells by these indexes.
            gradecheque.Columns.Add("numerocheque", "Numero Cheque")
            With vnumerocheque
                .Width = 206
            End With


            Dim vdata As New DataGridViewColumn
            gradecheque.Columns.Add("Data", "Data")
            With vdata
                .Width = 206
                .ReadOnly = True

                gradecheque.Columns.Add("valor", "Valor")
                .Width = 206
            End With



        Else
            ' View mode: the aliases become the headers, and the first two columns carry the ids,
            ' so they are hidden.
            sqlstring = "Select idcheque,idcaixa,banco as Banco, numerocheque as Numero_Cheque,data1 as Data,valor as Valor from cheques where idcaixa=" & codigocaixa()
            gradecheque.DataSource = consultabanco.Consulta(sqlstring)
            gradecheque.ReadOnly = True
            gradecheque.Columns.Item(0).Visible = False
            gradecheque.Columns.Item(1).Visible = False
            btngrava.Enabled = False

        End If


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngrava.Click
        ' An editable grid counts its blank new-row placeholder, so Count - 1 is the number of
        ' filled rows and the loops stop at Count - 2.
        If gradecheque.Rows.Count - 1 > 0 Then

            For i As Integer = 0 To gradecheque.Rows.Count - 2
                ' Under VB string comparison, a cell holding Nothing also equals "", so untouched
                ' cells stop here.
                If gradecheque.Item(0, i).Value = "" Then
                    MessageBox.Show("Você precisa selecionar o banco")
                    Exit Sub
                End If
                If gradecheque.Item(1, i).Value = "" Then
                    MessageBox.Show("O campo número do cheque esta em branco")
                    Exit Sub
                End If
                If gradecheque.Item(2, i).Value = "" Then
                    MessageBox.Show("A data esta em branco")
                    Exit Sub
                End If
                If Not IsDate(gradecheque.Item(2, i).Value) Then
                    MessageBox.Show("A data é inválida")
                    Exit Sub
                End If

                ' A single space is tested as well because CellFormatting can write " " into value
                ' cells.
                If gradecheque.Item(3, i).Value = "" Or gradecheque.Item(3, i).Value = " " Then
                    MessageBox.Show("O campo valor do cheque esta em branco")
                    Exit Sub
                End If
                If Not IsNumeric(gradecheque.Item(3, i).Value) Then
                    MessageBox.Show("O valor do cheque é inválido")
                    Exit Sub
                End If

            Next

            ' Inserts start only after every row has passed validation, so one bad row stops the
            ' save before anything is written.
            For i As Integer = 0 To gradecheque.Rows.Count - 2
                Dim caixa As Integer = txtcaixa.Text
                Dim banco As String = gradecheque.Item(0, i).Value.ToString()
                Dim numerocheque As String = gradecheque.Item(1, i).Value.ToString()
                Dim data1 As Date = gradecheque.Item(2, i).Value
                data1 = Format(data1, "yyyy/MM/dd")
                Dim valor As Decimal = gradecheque.Item(3, i).Value

                ' The date goes in as yyyy/MM/dd, and a comma in the value becomes a dot; for
                ' example, 12,50 is stored as 12.50.
                sqlstring = "insert into cheques (idcaixa,   banco,  numerocheque,      data1, valor,       nomecliente ) values   ('" & caixa & "','" & sqltexto(banco) & "','" & sqltexto(numerocheque) & "','" & Format(data1, "yyyy/MM/dd") & "','" & Replace(valor, ",", ".") & "','" & sqltexto(txtnome.Text) & "')"
                executarcomando(sqlstring)

            Next

        Else
            MessageBox.Show("Você precisa lançar ao menos 1 cheque")
        End If

        ' This is reached both after saving and after the no-cheque message, so the dialog closes
        ' in either case.
        Me.Close()
    End Sub

    Private Sub gradecheque_CellDoubleClick(ByVal sender As [Object], ByVal e As DataGridViewCellEventArgs) Handles gradecheque.CellDoubleClick

        Dim val = verificacodigo()
        If val = 0 Then
            gradecheque.SelectionMode = DataGridViewSelectionMode.FullRowSelect

            ' A count of 1 means only the placeholder row exists.
            If gradecheque.Rows.Count = 1 Then
                Exit Sub
            End If

            If gradecheque.Item(0, 0).Value = Nothing Then
                Exit Sub
            End If

            ' Rows with no bank chosen, such as the placeholder, are never removed.
            If Convert.ToString(gradecheque.CurrentRow.Cells(0).Value) = "" Then

                Exit Sub
            Else
                If MessageBox.Show("DESEJA EXCLUIR A LINHA SELECIONADA?", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    gradecheque.Rows.Remove(gradecheque.CurrentRow)
                End If
            End If

        Else
            ' If the id in the last row's first cell is DBNull, nothing is deleted. Otherwise the
            ' current row's hidden idcheque picks the record to delete.
            Dim vcodigo = gradecheque.Item(0, gradecheque.Rows.Count - 1).Value

            If IsDBNull(vcodigo) Then
                Exit Sub
            End If

            If MessageBox.Show("DESEJA EXCLUIR A LINHA SELECIONADA?", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                sqlstring = "delete from cheques where idcheque =" & gradecheque.CurrentRow.Cells(0).Value
                executarcomando(sqlstring)
                gradecheque.Rows.Remove(gradecheque.CurrentRow)
                ' Once no rows remain, the dialog closes, because its cash code no longer has
                ' cheques.
                If gradecheque.Rows.Count - 1 = 0 Then
                    Me.Close()
                    itensagendados.ckbox5.Checked = False
                End If
            End If
        End If
    End Sub

    Private Sub gradecheque_CellFormatting(ByVal sender As [Object], ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles gradecheque.CellFormatting
        ' Only the column named "valor", which is created in entry mode, is handled.
        If gradecheque.Columns(e.ColumnIndex).Name = "valor" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        ' When sonumeros accepts the value, every filled value cell it also
                        ' accepts is reset to a single space, and display formatting is skipped.
                        If sonumeros(e.Value) = True Then

                            For i As Integer = 0 To gradecheque.Rows.Count - 2
                                If sonumeros(gradecheque.Item(3, i).Value) = True Then gradecheque.Item(3, i).Value = " "
                            Next
                            Exit Sub
                        End If
                        ' Other values are shown with two decimals, so 12.5 displays as 12.50,
                        ' with the decimal separator following the current culture.
                        e.Value = Format(CSng(e.Value), "0.00")
                        e.FormattingApplied = True
                    Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
                        ' Text that cannot become a number shows a message whose title is that
                        ' text, and the cell keeps it unformatted.
                        MsgBox(" Valor invalido.", MsgBoxStyle.OkOnly, e.Value.ToString)
                    End Try
                End If
            End If
        End If
    End Sub

End Class
