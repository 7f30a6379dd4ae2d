' Lists professionals who are not on vacation in a grid with a name column and a Site checkbox,
' and saves each row's checkbox to the database when the button is clicked. Load runs the query
' through Consulta, passes the result through colunalogica for the site column, then binds it
' behind two manually added columns. The button handler reuses one cls_statuspro instance, setting
' its name and site for each row before calling alterar.
Imports MySql.Data.MySqlClient

Public Class Form3

    Dim objds As New System.Data.DataSet
    Dim objdt As New DataTable
    Dim sqlstring As String
    Dim classepro As New cls_statuspro

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        sqlstring = "Select  nome,site from profissional where ferias='N' order by nome"
        Dim dtx As New DataTable
        dtx = colunalogica(Consulta(sqlstring), "site")


        Dim colnome As New DataGridViewTextBoxColumn
        colnome.DataPropertyName = "nome"
        colnome.HeaderText = "Nome"

        Dim colCheck As New DataGridViewCheckBoxColumn
        colCheck.HeaderText = "Site"
        colCheck.DataPropertyName = "site"

        Me.gradegeral.Columns.AddRange(colnome, colCheck)
        Me.gradegeral.DataSource = dtx


    End Sub

    ''' <summary>
    ''' Clears the form-level DataSet before each Fill, so the returned table is always this query's
    ''' result and any table from an earlier call is dropped.
    ''' </summary>
    Private Function Consulta(ByVal sqlX As String) As DataTable

        Dim cnx As New MySqlConnection(conexao)
        Dim dta As New MySqlDataAdapter(sqlX, cnx)

        objds.Tables.Clear()
        dta.Fill(objds)
        objdt = objds.Tables(0)

        Return objdt

    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ativo As String

        ' One update runs per grid row, matched by name, so rows that share a name all get the
        ' last value written.
        For i As Integer = 0 To Me.gradegeral.Rows.Count - 1
            classepro.M_nome = Me.gradegeral.Rows(i).Cells(0).Value
            ativo = Me.gradegeral.Rows(i).Cells(1).Value.ToString()
            ' An empty cell becomes "False". The string is then converted to the Boolean M_site,
            ' so only "True" or "False" text is accepted.
            If ativo = "" Then ativo = False
            classepro.M_site = ativo
            classepro.alterar()
        Next
        MessageBox.Show("Profissional ALTERADO COM SUCESSO")
    End Sub
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
