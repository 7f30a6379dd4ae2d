' Handles week ticks, searches and sector records on a Windows Forms screen. Ticking a week cell
' in dgdpcm is turned into a column name from c1 to c52 and passed to pcm.alterarexec together
' with the row id. A search button rebuilds the grid's delete-button column, queries cpmativos by
' equipment text and hands the result to colorirpcm. A toolbar button inserts or updates a
' setoresativos row, depending on whether idsetor holds an id. Two LostFocus handlers recompute
' the load field from area, occupants and electronics, each weighted by 600.
Imports System.Data.SqlClient
Imports MySql
Partial Public Class pcmbase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Columns 0 to 6 are skipped, so only week columns reach alteracpm. For example, a tick in
    ''' column 9 sends semana 9, which alteracpm turns into c3.
    ''' </summary>
    Private Sub dgdpcm_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgdpcm.CellValueChanged
        ' Mono also raises this for each cell that Rows.Add fills; only the ticked week cell counts.
        If dgdpcm.Rows.Count = 0 OrElse e.ColumnIndex < 7 OrElse dgdpcm.CurrentCell Is Nothing OrElse dgdpcm.CurrentCell.ColumnIndex <> e.ColumnIndex Then

        Else
            ' Cell 0 of the row carries the record id that alterarexec uses to find the row.
            Dim IDV = dgdpcm.Rows(e.RowIndex).Cells(0).Value
            ' The cell's Object value is converted implicitly to Boolean, and an empty (Nothing)
            ' value becomes False.
            Dim escolhido As Boolean = dgdpcm.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            ' The raw grid column index is passed on, and the subtraction of 6 happens inside
            ' alteracpm.
            Dim semana = e.ColumnIndex
            alteracpm(semana, escolhido, IDV)
        End If
    End Sub
    ''' <summary>
    ''' The parameters are untyped Object, so comparisons and arithmetic here are late bound. The
    ''' grid column index maps to week semana - 6, so column 7 gives c1 and column 58 gives c52; any
    ''' other index matches no branch and nothing is written.
    ''' </summary>
    Private Sub alteracpm(semana, escolhido, id)
        ' A ticked value that compares equal to "True" is replaced by the lowercase string "true".
        ' An unticked False is passed on as a Boolean, so alterarexec receives either a string or
        ' a Boolean.
        If escolhido = "True" Then
            escolhido = "true"
        End If

        ' Worked value: column 7 minus 6 gives week 1, and column 30 gives week 24.
        Dim semana2 = semana - 6
        Dim coluna As String
        ' Each branch below sets the matching column name and makes the same call, so any week
        ' from 1 to 52 triggers exactly one alterarexec.
        If semana2 = 1 Then
            coluna = "c1"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 2 Then
            coluna = "c2"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 3 Then
            coluna = "c3"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 4 Then
            coluna = "c4"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 5 Then
            coluna = "c5"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 6 Then
            coluna = "c6"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 7 Then
            coluna = "c7"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 8 Then
            coluna = "c8"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 9 Then
            coluna = "c9"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 10 Then
            coluna = "c10"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 11 Then
            coluna = "c11"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 12 Then
            coluna = "c12"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 13 Then
            coluna = "c13"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 14 Then
            coluna = "c14"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 15 Then
            coluna = "c15"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 16 Then
            coluna = "c16"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 17 Then
            coluna = "c17"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 18 Then
            coluna = "c18"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 19 Then
            coluna = "c19"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 20 Then
            coluna = "c20"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 21 Then
            coluna = "c21"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 22 Then
            coluna = "c22"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 23 Then
            coluna = "c23"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 24 Then
            coluna = "c24"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 25 Then
            coluna = "c25"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 26 Then
            coluna = "c26"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 27 Then
            coluna = "c27"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 28 Then
            coluna = "c28"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 29 Then
            coluna = "c29"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 30 Then
            coluna = "c30"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 31 Then
            coluna = "c31"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 32 Then
            coluna = "c32"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 33 Then
            coluna = "c33"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 34 Then
            coluna = "c34"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 35 Then
            coluna = "c35"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 36 Then
            coluna = "c36"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 37 Then
            coluna = "c37"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 38 Then
            coluna = "c38"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 39 Then
            coluna = "c39"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 40 Then
            coluna = "c40"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 41 Then
            coluna = "c41"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 42 Then
            coluna = "c42"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 43 Then
            coluna = "c43"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 44 Then
            coluna = "c44"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 45 Then
            coluna = "c45"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 46 Then
            coluna = "c46"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 47 Then
            coluna = "c47"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 48 Then
            coluna = "c48"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 49 Then
            coluna = "c49"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 50 Then
            coluna = "c50"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        If semana2 = 51 Then
            coluna = "c51"
            pcm.alterarexec(id, coluna, escolhido)
        End If
        ' Week 52 is the last branch, so grid columns beyond index 58 never reach the database.
        If semana2 = 52 Then
            coluna = "c52"
            pcm.alterarexec(id, coluna, escolhido)
        End If

    End Sub
    Private Sub gridcpm_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridcpm.CellContentClick


    End Sub

    ''' <summary>
    ''' Runs a search: it clears the rows and picture, recreates the delete column, queries
    ''' cpmativos and stores the result in var before colouring the grid.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        dgdpcm.Rows.Clear()
        PictureBox1.Image = Nothing

        ' Columns.Remove throws when no column named "btn" exists, as on the first search. The
        ' empty Catch lets the code continue, so exactly one button column is present after each
        ' search.
        Try

            dgdpcm.Columns.Remove("btn")

        Catch

        End Try

        Dim btn As New DataGridViewButtonColumn
        ' With this setting every button shows the column Text "X" instead of the cell's own
        ' value.
        btn.UseColumnTextForButtonValue = True
        btn.HeaderText = "Excluir"
        btn.Text = "X"
        btn.Name = "btn"

        ' Both colours are red, so the button face and its text share one colour.
        btn.DefaultCellStyle.ForeColor = Color.Red
        btn.DefaultCellStyle.BackColor = Color.Red

        dgdpcm.Columns.AddRange(New DataGridViewButtonColumn() {btn})
        ' The typed text is escaped and wrapped in % wildcards. An empty search box gives '%%',
        ' which matches every row whose equipamento is not null.
        var = banco.Consulta("select * from cpmativos where equipamento  LIKE '%" & escapasql(cbbusca.Text) & "%'")

        ' colorirpcm receives the query result held in var and fills the grid from it.
        colorirpcm(var)
    End Sub

    ''' <summary>
    ''' Closing only hides Panel1, so its controls keep their values for the next time it is shown.
    ''' </summary>
    Private Sub Button8_Click_1(sender As Object, e As EventArgs) Handles Button8.Click
        Panel1.Visible = False
    End Sub

    ''' <summary>
    ''' Saves a sector record. The outer test returns silently when the name or department is empty;
    ''' the inner checks then require a client and a name that is not only spaces.
    ''' </summary>
    Private Sub ToolStripButton6_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        If txtinputsetores.Text = "" Or txtinputdepartamento.Text = "" Then
        Else
            If txtclisetores.Text.Trim = "" Then
                MessageBox.Show("SELECIONE O CLIENTE",
                                "IDENTIFICAÇÃO DE CLIENTE", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If
            If txtinputsetores.Text.Trim = "" Then
                MessageBox.Show("PREENCHA O NOME/SETOR/ANDAR/SALA/BAIA",
                                "IDENTIFICAÇÃO DE LOCAL", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If
            If txtinputdepartamento.Text = "" Then
                MessageBox.Show("PREENCHA O DEPARTAMENTO",
                                "DEPARTAMENTO", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If
            ' An empty idsetor means a new record, so it inserts; otherwise it updates the row
            ' with that idsetor.
            If idsetor.Text = "" Then
                Dim str As String
                ' All seven values are written as quoted strings, including the numeric ones and
                ' the client id.
                str = "insert into setoresativos (nome,departamento,ocupantes,areaclimatizada,cargatermica,eletronicos,idcliente)" &
            " values ('" & escapasql(txtinputsetores.Text) & "','" & escapasql(txtinputdepartamento.Text) & "','" & escapasql(txtocupantes.Text) & "','" & escapasql(txtarea.Text) & "','" & escapasql(txtcarga.Text) & "','" & escapasql(txteletronico.Text) & "','" & escapasql(txtidclisetor.Text) & "')"
                banco.EXECUTAR_COMANDO(str)
                MessageBox.Show("REGISTRO CADASTRADO COM SUCESSO",
                       "Aviso", MessageBoxButtons.OK, MessageBoxIcon.None)
                ' Only the insert path clears the name and department and reruns pcmbase_Load to
                ' reload the form's data; the update path leaves the fields as they are.
                txtinputdepartamento.Text = ""
                txtinputsetores.Text = ""
                pcmbase_Load(sender, e)
            Else
                Dim str As String
                ' Every column is rewritten from the current text boxes, including idcliente, so
                ' blank boxes overwrite stored values with empty strings.
                str = "update setoresativos set " &
                    "nome='" & escapasql(txtinputsetores.Text) & "'" &
                    ",departamento='" & escapasql(txtinputdepartamento.Text) & "'" &
                    ",ocupantes='" & escapasql(txtocupantes.Text) & "'" &
                    ",areaclimatizada='" & escapasql(txtarea.Text) & "'" &
                        ",cargatermica='" & escapasql(txtcarga.Text) & "'" &
                        ", eletronicos ='" & escapasql(txteletronico.Text) & "'" &
                        ", idcliente ='" & escapasql(txtidclisetor.Text) & "'" &
                    " where" &
                    " idsetor='" & escapasql(idsetor.Text) & "'"
                banco.EXECUTAR_COMANDO(str)
                MessageBox.Show("REGISTRO ALTERADO COM SUCESSO",
                               "Aviso", MessageBoxButtons.OK, MessageBoxIcon.None)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Recomputes txtcarga as area×600 + max(occupants−1, 0)×600 + electronics×600. For example,
    ''' area 10, occupants 3 and electronics 2 give 6000 + 1200 + 1200 = 8400.
    ''' </summary>
    Private Sub txteletronico_LostFocus(sender As Object, e As EventArgs) Handles txteletronico.LostFocus
        Dim populacao = 600
        Dim areaclimatizada = 600
        Dim perda = 600
        Dim eletronico = 600

        ' Spaces are stripped and blanks become "0", and the cleaned text is written back so the
        ' boxes show what was used.
        txtocupantes.Text = Replace(txtocupantes.Text, " ", "")
        txtarea.Text = Replace(txtarea.Text, " ", "")
        txteletronico.Text = Replace(txteletronico.Text, " ", "")
        If txtocupantes.Text = "" Then
            txtocupantes.Text = "0"
        End If
        If txtarea.Text = "" Then
            txtarea.Text = "0"
        End If
        If txteletronico.Text = "" Then
            txteletronico.Text = "0"
        End If

        Dim pessoas As Double
        ' The first occupant is not counted, so 0 or 1 occupant adds nothing. CDbl throws
        ' InvalidCastException on text that is not numeric.
        pessoas = CDbl(txtocupantes.Text) - 1

        If pessoas < 0 Then
            pessoas = 0
        End If

        Dim parte1, parte2, parte3
        ' Multiplying the text by an Integer relies on late-bound conversion of the string to a
        ' number, so non-numeric area or electronics text throws here.
        parte1 = txtarea.Text * areaclimatizada
        parte2 = parte1 + (pessoas * perda)
        parte3 = parte2 + (eletronico * txteletronico.Text)
        txtcarga.Text = parte3.ToString
    End Sub


    ''' <summary>
    ''' Uses the same formula as the electronics handler, but only when occupants and area are both
    ''' non-empty. A box holding only spaces passes this test and is then treated as 0.
    ''' </summary>
    Private Sub txtarea_LostFocus(sender As Object, e As EventArgs) Handles txtarea.LostFocus
        If txtocupantes.Text = "" Or txtarea.Text = "" Then
        Else
            Dim populacao = 600
            Dim areaclimatizada = 600
            Dim perda = 600
            Dim eletronico = 600

            txtocupantes.Text = Replace(txtocupantes.Text, " ", "")
            txtarea.Text = Replace(txtarea.Text, " ", "")
            txteletronico.Text = Replace(txteletronico.Text, " ", "")
            If txtocupantes.Text = "" Then
                txtocupantes.Text = "0"
            End If
            If txtarea.Text = "" Then
                txtarea.Text = "0"
            End If
            If txteletronico.Text = "" Then
                txteletronico.Text = "0"
            End If

            Dim pessoas As Double
            pessoas = CDbl(txtocupantes.Text) - 1

            If pessoas < 0 Then
                pessoas = 0
            End If

            Dim parte1, parte2, parte3
            parte1 = txtarea.Text * areaclimatizada
            parte2 = parte1 + (pessoas * perda)
            parte3 = parte2 + (eletronico * txteletronico.Text)
            txtcarga.Text = parte3.ToString

        End If
    End Sub

    ''' <summary>
    ''' Doubles every backslash and every single quote, so O'Brien\x becomes O''Brien\\x, and the
    ''' result goes between quotes in the SQL text built above.
    ''' </summary>
    Private Function escapasql(valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

End Class
