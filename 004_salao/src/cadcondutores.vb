' Drives a Windows Forms screen for keeping rows of the MySQL condutores table. The Load handler
' fills the fields in one of two ways. It uses the row whose idcondutor is already shown when
' origem is "cadcondutores", and otherwise the row with the highest idcondutor. The menu handlers
' clear, save, delete or cancel, and most then call Load again to refresh. Saving inserts when
' idcondutor is blank and updates otherwise, and Button2 (which opens Frmpro) is enabled only
' between Novo and a save.
Imports MySql.Data.MySqlClient

Public Class cadcondutores
    ''' <summary>
    ''' Database helper used for the update, the delete and both load queries.
    ''' </summary>
    Dim banco As New Clsbanco
    ''' <summary>
    ''' Set by whoever opens the form; only "cadcondutores" together with a filled idcondutor makes
    ''' Load fetch that specific row.
    ''' </summary>
    Public origem As String

    ''' <summary>
    ''' Escapes user text so it can sit inside the single-quoted SQL literals built below; an
    ''' embedded quote becomes \'.
    ''' </summary>
    Private Function sqltexto(ByVal valor As String) As String
        Return MySqlHelper.EscapeString(valor)
    End Function
    Private Sub NovoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NovoToolStripMenuItem.Click
        ' Blanking idcondutor makes the next save an insert, and enabling Button2 lets the user
        ' pick the employee for the new record.
        nome.Text = ""
        idpro.Text = ""
        idcondutor.Text = ""
        habilitacao.Text = ""
        categoria.SelectedIndex = -1
        Button2.Enabled = True
    End Sub

    Private Sub SalvarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvarToolStripMenuItem.Click
        ' Each check stops the save with a message; the category is rejected only while its text
        ' is still the placeholder "Selecione".
        If nome.Text = "" Then
            MessageBox.Show("Preencha o nome ou selecione o condutor")
            Exit Sub
        End If
        If habilitacao.Text = "" Then
            MessageBox.Show("Preencha o nome ou selecione a habilitação")
            Exit Sub
        End If
        If categoria.Text = "Selecione" Then
            MessageBox.Show("Selecione a categoria")
            Exit Sub
        End If
        If idcondutor.Text = "" Then
            gravacondutor()
        Else
            atualizacondutor()
        End If
        ' Button2 is disabled again after saving, so the employee link stays fixed; the update
        ' statement never writes idfuncionario.
        Button2.Enabled = False
    End Sub
    Private Function gravacondutor()
        Dim convencimento As Date
        ' The picker value goes through its short date string back into a Date, dropping the time,
        ' and is then written as yyyy-MM-dd for MySQL.
        convencimento = vencimento.Value.ToShortDateString
        sqlstring = "insert into condutores (idfuncionario,   nome,  habilitacao,      categoria, vencimento    ) values ('" & sqltexto(idpro.Text) & "','" & sqltexto(nome.Text) & "','" & sqltexto(habilitacao.Text) & "','" & sqltexto(categoria.Text) & "','" & Format(convencimento, "yyyy-MM-dd") & "')"
        Call executarcomando(sqlstring)

        ' Called with Nothing arguments; unless origem is "cadcondutores" with an id filled, this
        ' shows the row with the highest idcondutor.
        cadcondutores_Load(Nothing, Nothing)
        MessageBox.Show("Condutor inserido com sucesso")
    End Function
    Private Sub atualizacondutor()
        Dim convencimento As Date
        convencimento = vencimento.Value.ToShortDateString
        Dim sqlstring As String
        ' Only nome, habilitacao, categoria and vencimento change, matched on the id currently
        ' shown.
        sqlstring = " update condutores set nome   = '" & sqltexto(nome.Text) & "'  , habilitacao           = '" & sqltexto(habilitacao.Text) & "'  , categoria           = '" & sqltexto(categoria.Text) & "'  , vencimento              = '" & Format(convencimento, "yyyy-MM-dd") & "'  where idcondutor = '" & sqltexto(idcondutor.Text) & "'"
        banco.EXECUTAR_COMANDO(sqlstring)
        ' Hides a control on the cadastrocliente form; unlike the insert, this path does not
        ' reload the fields.
        cadastrocliente.tempoimagem.Visible = False

        MessageBox.Show("Condutor atualizado com sucesso")
    End Sub
    Private Sub RemoverToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoverToolStripMenuItem.Click
        ' Nothing is deleted unless a record is loaded.
        If idcondutor.Text = "" Then
            Exit Sub
        End If
        If MessageBox.Show("DESEJA REMOVER O CONDUTOR DO CADASTRO?", "AVISO", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            sqlstring = "delete from condutores where idcondutor ='" & sqltexto(idcondutor.Text) & "'"
            banco.EXECUTAR_COMANDO(sqlstring)
            cadcondutores_Load(sender, e)
        End If
    End Sub
    Public Sub cadcondutores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If origem = "cadcondutores" And idcondutor.Text <> "" Then
            Button2.Enabled = False
            Dim sql As String
            sql = "select idcondutor,idfuncionario,nome,habilitacao,categoria,vencimento from condutores where idcondutor='" & sqltexto(idcondutor.Text) & "'"
            Dim tabela As DataTable = banco.Consulta(sql)
            ' An empty first column leaves the fields as they were.
            If tabela.Rows(0).Item(0).ToString = "" Then Exit Sub
            idcondutor.Text = tabela.Rows(0).Item(0).ToString
            idpro.Text = tabela.Rows(0).Item(1).ToString
            nome.Text = tabela.Rows(0).Item(2).ToString
            habilitacao.Text = tabela.Rows(0).Item(3).ToString
            categoria.Text = tabela.Rows(0).Item(4).ToString
            ' The stored date text is converted implicitly to the picker's Date value.
            vencimento.Value = tabela.Rows(0).Item(5).ToString
        Else
            Button2.Enabled = False
            Dim sql As String
            ' On an empty table max(idcondutor) still returns one row holding NULL, whose ToString
            ' is empty, so the check below exits.
            sql = "select max(idcondutor),idfuncionario,nome,habilitacao,categoria,vencimento from condutores where idcondutor = (select max(idcondutor) from condutores)"
            Dim tabela As DataTable = banco.Consulta(sql)
            If tabela.Rows(0).Item(0).ToString = "" Then Exit Sub
            idcondutor.Text = tabela.Rows(0).Item(0).ToString
            idpro.Text = tabela.Rows(0).Item(1).ToString
            nome.Text = tabela.Rows(0).Item(2).ToString
            habilitacao.Text = tabela.Rows(0).Item(3).ToString
            categoria.Text = tabela.Rows(0).Item(4).ToString
            vencimento.Value = tabela.Rows(0).Item(5).ToString
        End If
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Frmpro.Show()
        Frmpro.origem2 = "cadcondutor"
    End Sub

    Private Sub CANCELARToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CANCELARToolStripMenuItem.Click
        ' Discards unsaved edits by reloading from the database.
        cadcondutores_Load(sender, e)
    End Sub

    Private Sub PesquisarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PesquisarToolStripMenuItem.Click
        ' origem is set before Show so the search form sees which screen called it.
        pesquisarcondutor.origem = "condutor"
        pesquisarcondutor.Show()
    End Sub
End Class
