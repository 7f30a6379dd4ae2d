''' <summary>
''' CATEGORIA FUNCIONÁRIO: the categoria table, whose names fill the professional register's
''' category box (Form1.categoriageral). Cadastrar adds a name; a double-click removes one.
''' </summary>
Public Class Cadastro_Categoria
    Dim banco As New Clsbanco

    Private Sub executar(ByVal sql As String, ByVal categoria As String)
        Using con As New MySql.Data.MySqlClient.MySqlConnection(banco.conexao)
            Dim cmd As New MySql.Data.MySqlClient.MySqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@categoria", categoria)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        Form1.carregavarcategoria()
        Cadastro_Categoria_Load(Nothing, Nothing)
    End Sub

    Public Sub Cadastro_Categoria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list is cleared before it is refilled, so calling this again after each insert or
        ' delete does not duplicate names. The names are sorted by the query.
        Dim tabela As DataTable = banco.Consulta("select categoria from categoria order by categoria")
        ListBox1.Items.Clear()
        For Each r As DataRow In tabela.Rows
            ListBox1.Items.Add(r(0).ToString)
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If txtcategoria.Text.Trim = "" Then
            MessageBox.Show("Você deve preencher o nome da categoria", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtcategoria.Focus()
            Exit Sub
        End If
        ' The duplicate check uses the list as last loaded, not the table. The comparison is exact
        ' string equality, so a name that differs only in letter case gets through.
        If ListBox1.Items.Contains(txtcategoria.Text.Trim) Then
            MessageBox.Show("Essa categoria já está cadastrada", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        executar("insert into categoria (categoria) values (@categoria)", txtcategoria.Text.Trim)
        txtcategoria.Text = ""
    End Sub

    Private Sub ListBox1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDoubleClick
        ' A double-click with nothing selected does nothing.
        If ListBox1.SelectedItem Is Nothing Then Exit Sub
        If MessageBox.Show("Deseja mesmo Remover?", "Aviso", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            ' The delete matches by name, so every row whose categoria equals the selected text is
            ' removed.
            executar("delete from categoria where categoria = @categoria", ListBox1.SelectedItem.ToString)
        End If
    End Sub
End Class
