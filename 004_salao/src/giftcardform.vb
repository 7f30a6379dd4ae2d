''' <summary>
''' Lists the active gift cards from the giftcard table in a grid, opens the selected card in a
''' detail panel, and saves the recipient name and card number back to the database. On load, a
''' query fills the shared DataTable and the columns are relabelled by position. A double-click
''' copies the current row into the panel. Saving reads that same current row, runs an UPDATE
''' through the banco helper and reloads the grid. The grid and the panel take turns being visible,
''' so only one row is edited at a time.
''' </summary>
Public Class giftcardform
    Private tabelagift As DataTable
    Dim banco As New Clsbanco

    Sub giftcardform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Panel1.Visible = False
        ' Only rows whose status text equals 'True' are loaded.
        tabelagift = banco.Consulta("Select * from giftcard where status='True'")
        gradecard.DataSource = tabelagift
        limpatabela()
    End Sub

    ''' <summary>
    ''' Columns are addressed by position, so this depends on the giftcard table's column order and
    ''' needs at least 13 columns, or an index throws.
    ''' </summary>
    Private Sub limpatabela()
        gradecard.Columns(0).Visible = False
        gradecard.Columns(2).Visible = False
        gradecard.Columns(3).Visible = False
        gradecard.Columns(4).Visible = False
        gradecard.Columns(7).Visible = False
        gradecard.Columns(9).Visible = False

        gradecard.Columns(1).HeaderText = "Valor:"
        gradecard.Columns(5).HeaderText = "De:"
        gradecard.Columns(6).HeaderText = "Para:"
        gradecard.Columns(8).HeaderText = "Data Gift:"
        gradecard.Columns(10).HeaderText = "Senha Sistema"
        gradecard.Columns(11).HeaderText = "Nº Cartão"
        gradecard.Columns(12).HeaderText = "Última Utilização"
    End Sub

    Private Sub gradecard_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gradecard.CellDoubleClick
        Panel1.Visible = True
        gradecard.Visible = False
        Panel1.BringToFront()
        ' The amount is shown with two decimal places, so 25 is shown as "R$: 25.00", with the
        ' decimal separator taken from the culture.
        txtvalor.Text = "R$: " & Format(gradecard.CurrentRow.Cells(1).Value, "0.00")
        txtde.Text = gradecard.CurrentRow.Cells(5).Value

        Dim sencod As Object = gradecard.CurrentRow.Cells(6).Value
        Dim cartaonumero As Object = gradecard.CurrentRow.Cells(11).Value
        txtpara.Visible = True
        txtpara.Text = sencod
        ' A card that already has a number shows it read-only in Label6. Otherwise the text box is
        ' shown so the user can type a number.
        If cartaonumero <> "" Then
            Label6.Visible = True
            Label6.Text = cartaonumero
            txtcartao.Visible = False
            txtcartao.Text = ""
        Else
            Label6.Visible = False
            Label6.Text = ""
            txtcartao.Visible = True
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfecha.Click
        Panel1.Visible = False
        gradecard.Visible = True
    End Sub

    ''' <summary>
    ''' Nothing and DBNull become "". Backslashes and single quotes are doubled, so O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return CStr(valor).Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngrava.Click
        If txtpara.Text.Trim = "" Then
            MessageBox.Show("Você deve inserir o nome do favorecido para o GIFT CARD")
            txtpara.Focus()
            Exit Sub
        End If
        Dim senhagerada As Object = gradecard.CurrentRow.Cells(10).Value
        Dim numercard As Object = gradecard.CurrentRow.Cells(11).Value
        Dim textocard
        ' This follows the same rule as the double-click: an existing number is kept, and only an
        ' empty one takes the typed value.
        If numercard <> "" Then
            Label6.Visible = True
            Label6.Text = numercard
            txtcartao.Text = ""
            txtcartao.Visible = False
            textocard = numercard

        Else
            txtcartao.Visible = True
            textocard = txtcartao.Text
        End If

        ' The WHERE clause matches on the generated password and the old card number, so a card
        ' without a number is found by its empty number.
        sqlstring = " update giftcard set para     = '" & TextoSql(txtpara.Text) & "'" _
        & ",numerocartao     = '" & TextoSql(textocard) & "'" _
        & " where senhagerada   = '" & TextoSql(senhagerada) & "' and numerocartao   = '" & TextoSql(numercard) & "'"
        banco.EXECUTAR_COMANDO(sqlstring)

        ' Reloading queries the table again, reapplies the column setup and hides the panel.
        giftcardform_Load(sender, e)
        gradecard.Visible = True


    End Sub

    Private Sub gradecard_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles gradecard.CellFormatting
        ' The column name is matched in either capitalization.
        If gradecard.Columns(e.ColumnIndex).Name = "valor" Or gradecard.Columns(e.ColumnIndex).Name = "Valor" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        If IsDBNull(e.Value) Then Return
                        ' For example, 12.5 becomes "R$ 12.50". Setting FormattingApplied stops
                        ' the grid from formatting the value again.
                        e.Value = Format(CDec(e.Value), "R$ 0.00")
                        e.FormattingApplied = True
                    Catch ex As FormatException
                        MsgBox("Valor invalido.", e.Value.ToString)
                    End Try
                End If
            End If
        End If
    End Sub
End Class
