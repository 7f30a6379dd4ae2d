' Search form that lists suppliers in a grid and hands the chosen code to the cadastrofornecedores
' form. On load and on every change to TxtCampo it builds a select, fills the grid through
' Consulta, and relabels the columns. Enter or a double-click on a row passes that row's codigo to
' the registration form, reloads and shows it, and closes this form. The opener must set origem to
' "cadastrofornecedores", or choosing a row does nothing.
Imports MySql.Data.MySqlClient
Public Class pesquisafornecedores
    Public origem As String
    Private sql As String
    ''' <summary>
    ''' Reused for every query; Consulta clears its tables first so Tables(0) is always the newest
    ''' result.
    ''' </summary>
    Private objds As New DataSet

    Private objdt As New DataTable
    Public Sub Frmproduto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StartPosition = FormStartPosition.Manual
        Me.Top = 100
        Me.Left = 150

        ' Column order is relied on later: index 0 is codigo, which is hidden but read by the
        ' selection handlers.
        sql = "Select codigo,razaosocial, endereco ,ddd1,telefone1 from fornecedores"
        Dgdgrade.DataSource = Consulta(sql)

        Dgdgrade.Columns.Item(0).Visible = False
        Dgdgrade.Columns.Item(1).HeaderText = "Razão social"
        Dgdgrade.Columns.Item(2).HeaderText = "Endereço"
        Dgdgrade.Columns.Item(3).HeaderText = "DDD"
        Dgdgrade.Columns.Item(4).HeaderText = "Telefone1"
        TxtCampo.Focus()


    End Sub
    ''' <summary>
    ''' Each call opens a new connection from conexao. Fill opens and closes that connection itself
    ''' and loads the result into objds as its only table.
    ''' </summary>
    Private Function Consulta(ByVal sqlX As String) As DataTable
        Dim objcon As New MySqlConnection(conexao)

        Dim objdta As New MySqlDataAdapter(sqlX, objcon)
        objds.Tables.Clear()

        objdta.Fill(objds)
        objdt = objds.Tables(0)
        Return objdt
    End Function
    Private Sub TxtCampo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCampo.TextChanged
        Dim indice As DataGridTableStyle = New DataGridTableStyle
        Dim codigoBusca As Long
        ' Empty text is not numeric, so like '%%' lists every supplier again. The typed text is
        ' escaped and searched as written, commas included.
        If Not Long.TryParse(TxtCampo.Text, codigoBusca) Then
            sql = "Select codigo,razaosocial,endereco,ddd1,telefone1 from fornecedores where razaosocial like '%" & MySqlHelper.EscapeString(TxtCampo.Text) & "%' order by codigo"
        Else
            ' Text that parses as a Long searches by code only, so "12" becomes where codigo =12
            ' and a name made only of digits is never matched by name. The invariant culture keeps
            ' the number in plain digits.
            sql = "Select codigo,razaosocial, endereco ,ddd1,telefone1 from fornecedores where codigo =" & codigoBusca.ToString(Globalization.CultureInfo.InvariantCulture)

        End If
        Dgdgrade.DataSource = Consulta(sql)
        ' Setting DataSource rebuilds the grid columns, so the hidden key and headers must be
        ' applied again after every query.
        Dgdgrade.Columns.Item(0).Visible = False

        Dgdgrade.Columns.Item(1).HeaderText = "Razão social"
        Dgdgrade.Columns.Item(2).HeaderText = "Endereço"
        Dgdgrade.Columns.Item(3).HeaderText = "DDD"
        Dgdgrade.Columns.Item(4).HeaderText = "Telefone1"
    End Sub

    Private Sub Dgdgrade_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Dgdgrade.KeyDown

        If e.KeyCode = Keys.Enter Then
            If origem = "cadastrofornecedores" Then
                ' Cells(0) is the hidden codigo. It goes into status, and then the form's Load
                ' handler is run directly so it reloads using that code.
                cadastrofornecedores.status = CInt(Dgdgrade.CurrentRow.Cells(0).Value())
                cadastrofornecedores.cadastrofornecedores_Load(sender, e)
                cadastrofornecedores.Show()
                Me.Close()
            End If

        End If
    End Sub

    Private Sub Dgdgrade_CellDoubleClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgdgrade.CellDoubleClick
        ' Skips the grid's empty new-row placeholder, which has no codigo to pass on.
        If Dgdgrade.CurrentRow.IsNewRow Then Exit Sub
        If origem = "cadastrofornecedores" Then
            cadastrofornecedores.status = CInt(Dgdgrade.CurrentRow.Cells(0).Value())
            cadastrofornecedores.cadastrofornecedores_Load(sender, e)
            Me.Close()
            cadastrofornecedores.Show()
        End If
    End Sub

End Class
