' Maintains the list of empresa names in the same way. The combo box mirrors Form1.empresa, and
' the save and delete buttons check that table before sending insert or delete statements through
' Clsbanco. Names are uppercased with ToUpper before both the check and the SQL, so lowercase text
' is matched and stored in uppercase. carrega_empresa calls Form1.chamaempresa itself before
' reading Form1.empresa.
Imports MySql.Data.MySqlClient

Public Class cadastro_empresaForm
    Dim sql As String
    Dim banco As New Clsbanco
    Dim var As New DataTable
    Dim linhas() As DataRow
    Private Sub cadastro_empresaForm6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        carrega_empresa()
    End Sub

    ''' <summary>
    ''' Calls Form1.chamaempresa first, then copies the empresa column into the combo box and
    ''' selects the first item. With zero rows, a placeholder item is shown instead.
    ''' </summary>
    Private Sub carrega_empresa()
        Form1.chamaempresa()
        cbempresa.Items.Clear()
        var = Form1.empresa
        If var.Rows.Count <> 0 Then
            For Each row As DataRow In var.Rows
                cbempresa.Items.Add(row.Item("empresa"))
            Next
            cbempresa.Enabled = True
            cbempresa.Text = cbempresa.Items(0).ToString
        Else
            cbempresa.Items.Add("Preencha a Empresa")
            cbempresa.Text = cbempresa.Items(0).ToString
        End If
    End Sub

    Private Sub btnajugrava_Click(sender As Object, e As EventArgs) Handles btnajugrava.Click
        ' The placeholder counts as empty, so it can never be stored as a name.
        If cbempresa.Text.Trim = "" OrElse cbempresa.Text = "Preencha a Empresa" Then
            MessageBox.Show("PREENCHA O NOME DA EMPRESA", "EMPRESA EM BRANCO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The name is uppercased before matching. For example, pasted acme is checked as 'ACME',
        ' the same value inserted below, so case variants count as duplicates.
        linhas = Form1.empresa.Select("empresa='" & cbempresa.Text.ToUpper.Replace("'", "''") & "'")
        If linhas.Length = 0 Then
            sql = "insert into empresa (empresa) values ('" & MySqlHelper.EscapeString(cbempresa.Text.ToUpper) & "')"
            banco.EXECUTAR_COMANDO(sql)
            MessageBox.Show("EMPRESA CADASTRADO COM SUCESSO", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.None)
            Form1.carregaajudante()
            carrega_empresa()
        Else
            MessageBox.Show("JÁ EXISTE NO SISTEMA UMA EMPRESA DE MESMO NOME. ALTERE O NOME.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.None)
        End If
    End Sub

    Private Sub btnexclui_Click(sender As Object, e As EventArgs) Handles btnexclui.Click
        ' Deletion goes ahead only when the uppercased name exists in Form1.empresa.
        If cbempresa.Text.Trim = "" OrElse Form1.empresa.Select("empresa='" & cbempresa.Text.ToUpper.Replace("'", "''") & "'").Length = 0 Then
            MessageBox.Show("Escolha a Empresa que Deseja Excluir", "Empresa em Branco", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        sql = "delete empresa from empresa where empresa =('" & MySqlHelper.EscapeString(cbempresa.Text.ToUpper) & "')"
        banco.EXECUTAR_COMANDO(sql)
        ' Form1.chamaempresa runs before Form1.empresa is read to decide how to reset the combo
        ' box.
        Form1.chamaempresa()
        MessageBox.Show("Empresa Excluída com Sucesso", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.None)
        var = Form1.empresa
        ' With rows left the list is rebuilt and the first name selected. Otherwise only the
        ' placeholder text is shown.
        If var.Rows.Count <> 0 Then
            cbempresa.Items.Clear()
            cbempresa.Text = "Escolha a Empresa"
            carrega_empresa()
        Else
            cbempresa.Items.Clear()
            cbempresa.Text = "Preencha a Empresa"
        End If
    End Sub

    Private Sub cbempresa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbempresa.KeyPress
        ' Lowercase keystrokes are replaced with their uppercase form at the caret, and the
        ' original key is suppressed.
        If System.Char.IsLower(e.KeyChar) Then
            cbempresa.SelectedText = System.Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If
    End Sub
End Class
