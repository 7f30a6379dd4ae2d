' Lists professionals with an "Ativo" checkbox derived from the ferias column and saves each row
' back through classtatus. On load, the ferias letters are turned into checkbox values and the
' table is bound to the grid. On the button click, each row's name and translated letter are set
' on one shared classtatus instance before alterar is called.
Imports MySql.Data.MySqlClient
Public Class statusprofissional
    Dim objds As New DataSet
    Dim objdt As New DataTable
    Dim sqlstring As String
    Dim statuspro As New classtatus
    Dim f As Integer
    Private Sub statusprofissional_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        sqlstring = "Select  nome,ferias from profissional  order by nome"
        Dim dt As New DataTable
        dt = Consulta(sqlstring)
        Dim c1check As DataGridViewCheckBoxColumn


        ' Stored text is mapped to the checkbox before binding. "N" becomes checked, shown as
        ' active, and any other value, such as "S" or empty, becomes unchecked.
        For i = 0 To dt.Rows.Count - 1

            If dt.Rows(i).Item(1).ToString = "N" Then
                dt.Rows(i).Item(1) = True
            Else
                dt.Rows(i).Item(1) = False
            End If

        Next
        dt = colunalogica(dt, "ferias")

        Dim c1 As New DataGridViewTextBoxColumn()

        c1.DataPropertyName = "nome"
        c1.HeaderText = "Nome"

        c1check = New DataGridViewCheckBoxColumn()
        c1check.HeaderText = "Ativo"
        c1check.DataPropertyName = "ferias"
        gradegeral.Columns.AddRange(New DataGridViewColumn() {c1, c1check})

        gradegeral.DataSource = dt
    End Sub
    Private Function Consulta(ByVal sqlX As String) As DataTable
        Dim objconexao = New MySqlConnection(conexao)
        Dim objdataadapter = New MySqlDataAdapter(sqlX, objconexao)

        objds.Tables.Clear()
        objdataadapter.Fill(objds)
        objdt = objds.Tables(0)
        Return objdt

    End Function
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim f As String
        For i = 0 To gradegeral.Rows.Count - 1
            statuspro.M_nome = gradegeral.Rows(i).Cells(0).Value
            f = gradegeral.Rows(i).Cells(1).Value.ToString
            ' This reverses the load mapping: unchecked or empty gives "S", and checked ("True")
            ' gives "N". A row loaded as "N" or "S" and left untouched therefore saves the same
            ' letter.
            If f = "" OrElse f = "False" Then
                f = "S"
            Else
                f = "N"
            End If
            statuspro.M_ferias = f
            statuspro.alterar()
        Next
        MessageBox.Show("Profissional ALTERADO COM SUCESSO")
    End Sub
End Class
