' Maintains the list of ajudante names. The combo box mirrors the shared table
' Form1.tabelaajudante. The save and delete buttons check that table first, then send insert or
' delete statements through Clsbanco. After each database change, Form1.carregaajudante is called
' before the combo box is rebuilt from Form1.tabelaajudante.
Imports MySql.Data.MySqlClient

Public Class cadajudante
    Dim sql As String
    Dim banco As New Clsbanco
    Dim var As New DataTable
    ''' <summary>
    ''' Rows returned by the duplicate check in the save handler.
    ''' </summary>
    Dim linhas() As DataRow

    Private Sub cadajudante_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        carrega_ajudante()

    End Sub

    Private Sub btnajugrava_Click(sender As Object, e As EventArgs) Handles btnajugrava.Click
        ' The placeholder text counts as empty, so the entry shown for an empty table can never be
        ' saved as a name.
        If cbajudante.Text.Trim = "" OrElse cbajudante.Text = "Preencha o Ajudante" Then
            MessageBox.Show("PREENCHA O NOME DO AJUDANTE", "Ajudante em Branco", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The duplicate check runs against the in-memory table. Single quotes are doubled for
        ' DataTable filter syntax, e.g. O'NEIL becomes 'O''NEIL', while the SQL below uses
        ' MySqlHelper.EscapeString instead.
        linhas = Form1.tabelaajudante.Select("ajudante='" & cbajudante.Text.Replace("'", "''") & "'")
        If linhas.Length = 0 Then
            sql = "insert into ajudante (ajudante) values ('" & MySqlHelper.EscapeString(cbajudante.Text) & "')"
            banco.EXECUTAR_COMANDO(sql)
            MessageBox.Show("AJUDANTE CADASTRADO COM SUCESSO", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.None)
            ' The shared table is reloaded first because carrega_ajudante reads
            ' Form1.tabelaajudante to rebuild the list.
            Form1.carregaajudante()
            carrega_ajudante()
        Else
            MessageBox.Show("JÁ EXISTE NO SISTEMA UM AJUDANTE DE MESMO NOME. ALTERE O NOME.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.None)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the list from Form1.tabelaajudante and selects the first entry. With zero rows it
    ''' shows a single placeholder item, which the save handler rejects.
    ''' </summary>
    Private Sub carrega_ajudante()
        cbajudante.Items.Clear()
        var = Form1.tabelaajudante
        If var.Rows.Count <> 0 Then
            For Each row As DataRow In var.Rows
                cbajudante.Items.Add(row.Item("ajudante"))
            Next
            cbajudante.Enabled = True
            cbajudante.Text = cbajudante.Items(0).ToString
        Else
            cbajudante.Items.Add("Preencha o Ajudante")
            cbajudante.Text = cbajudante.Items(0).ToString
        End If
    End Sub

    Private Sub btnexclui_Click(sender As Object, e As EventArgs) Handles btnexclui.Click
        ' Deletion goes ahead only for a name present in the shared table, so typed text that
        ' matches no row is refused.
        If cbajudante.Text.Trim = "" OrElse Form1.tabelaajudante.Select("ajudante='" & cbajudante.Text.Replace("'", "''") & "'").Length = 0 Then
            MessageBox.Show("Escolha a Categoria que Deseja Excluir", "Ajudante em Branco", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        sql = "delete ajudante from ajudante where ajudante =('" & MySqlHelper.EscapeString(cbajudante.Text) & "')"
        banco.EXECUTAR_COMANDO(sql)
        Form1.carregaajudante()
        MessageBox.Show("Ajudante Excluído com Sucesso", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.None)
        var = Form1.tabelaajudante
        ' With rows left the list is rebuilt. With none, the placeholder text is shown without
        ' being added as an item.
        If var.Rows.Count <> 0 Then
            cbajudante.Items.Clear()
            cbajudante.Text = "Escolha o Ajudante"
            carrega_ajudante()
        Else
            cbajudante.Items.Clear()
            cbajudante.Text = "Preencha o Ajudante"
        End If

    End Sub

    Private Sub cbajudante_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbajudante.KeyPress
        ' Each lowercase key is inserted at the caret as uppercase and the original keystroke is
        ' suppressed, so typed names come out uppercase.
        If System.Char.IsLower(e.KeyChar) Then
            cbajudante.SelectedText = System.Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If
    End Sub
End Class
