' Shows products whose CODIGO is '02' in a grid with an editable "site" checkbox and writes each
' row's flag back to the produtos table by product name. The form loads the rows through Consulta
' and binds them to two columns. On the button click it copies each grid row into one shared
' Clsservicoweb instance and calls alterar. Clsservicoweb turns the name and flag it holds into an
' UPDATE statement and passes it to banco.EXECUTAR_COMANDO. It can also update the clients table
' the same way.
Imports MySql.Data.MySqlClient

''' <summary>
''' Callers must set M_nome and the matching flag (M_site or M_aciona) before calling alterar or
''' alterarcliente, because both build their statement from the current field values.
''' </summary>
Public Class Clsservicoweb
    Private banco As New Clsbanco
    Private nome As String
    Private site As Boolean
    Private aciona As String
    Private sql As String

    Public Property M_nome() As String
        Get
            Return nome
        End Get
        Set(value As String)
            nome = value
        End Set
    End Property

    Public Property M_site() As Boolean
        Get
            Return site
        End Get
        Set(value As Boolean)
            site = value
        End Set
    End Property
    Public Property M_aciona() As Boolean
        Get
            Return aciona
        End Get
        Set(value As Boolean)
            aciona = value
        End Set
    End Property

    Public Sub alterar()
        ' The Boolean site is concatenated as text, so the stored value is "True" or "False". Only
        ' nome is escaped, and a null nome matches rows with an empty name. Every product sharing
        ' that name is updated.
        sql = " update produtos set site        = '" _
                 & site & "'  where nome   = '" _
                & MySqlHelper.EscapeString(If(nome, "")) & "' "

        banco.EXECUTAR_COMANDO(sql)
    End Sub
    Public Sub alterarcliente()
        sql = " update clientes set acionafacil        = '" _
                  & aciona & "'  where nome   = '" _
                 & MySqlHelper.EscapeString(If(nome, "")) & "' "

        banco.EXECUTAR_COMANDO(sql)
    End Sub

End Class
Public Class servicoweb
    Dim objds As New DataSet
    Dim objdt As New DataTable
    Dim sqlstring As String
    Dim classeweb As New Clsservicoweb
    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        sqlstring = "Select  nome,site from produtos WHERE CODIGO='02' order by nome"
        Dim dt As New DataTable
        dt = colunalogica(Consulta(sqlstring), "site")
        Dim c1check As DataGridViewCheckBoxColumn
        Dim c1 As New DataGridViewTextBoxColumn()

        c1.DataPropertyName = "nome"
        c1.HeaderText = "Nome"

        c1check = New DataGridViewCheckBoxColumn()
        c1check.HeaderText = "Site"
        c1check.DataPropertyName = "site"
        gradegeral.Columns.AddRange(New DataGridViewColumn() {c1, c1check})
        gradegeral.DataSource = dt
    End Sub

    Private Function Consulta(ByVal sqlX As String) As DataTable
        Dim objconexao = New MySqlConnection(conexao)
        Dim objdataadapter = New MySqlDataAdapter(sqlX, objconexao)

        ' Clearing first makes Tables(0) hold only this query's rows, instead of adding them to
        ' the previous result. The returned table is the shared objdt, so a later call replaces
        ' it.
        objds.Tables.Clear()
        objdataadapter.Fill(objds)
        objdt = objds.Tables(0)
        Return objdt

    End Function
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim f As String
        ' Rows are saved one at a time, in grid order, through the same classeweb instance, so
        ' each alterar uses the name and flag set just before it.
        For i = 0 To gradegeral.Rows.Count - 1
            classeweb.M_nome = gradegeral.Rows(i).Cells(0).Value
            ' A checkbox with no value gives an empty string, which becomes "False". Assigning to
            ' M_site then converts the "True" or "False" text to a Boolean, e.g. "" -> "False" ->
            ' False.
            f = gradegeral.Rows(i).Cells(1).Value.ToString
            If f = "" Then
                f = False
            End If
            classeweb.M_site = f
            classeweb.alterar()
        Next
        MessageBox.Show("SERVIÇO ALTERADO COM SUCESSO")

    End Sub

End Class
