''' <summary>
''' Edits supplier records on one form. On load it queries the fornecedores table through Clsbanco,
''' fetching either every row with the highest codigo first or only the row whose codigo equals
''' status, and copies the first row's 24 columns into the text boxes and combos. The save button
''' checks three required fields, then gravar_dados copies the controls into the shared
''' Clsfornecedores object and calls incluir when txtcodigo is blank, or alterar otherwise. Delete
''' and refresh reuse the load handler, and both new inserts and deletes reset status to 0 first.
''' The search form is opened with its origem set to this form's name.
''' </summary>
Public Class cadastrofornecedores
    ''' <summary>
    ''' Holds the last query result. mostrar_dados reads only row 0 and reads it by column position,
    ''' so the table's column order must match the mapping there.
    ''' </summary>
    Dim var As New DataTable
    ''' <summary>
    ''' A value of 0 loads the supplier with the highest codigo, and any other value is used as the
    ''' codigo to load. It is public and is read on every call to the load handler.
    ''' </summary>
    Public status As Integer
    Dim banco As New Clsbanco
    Dim fornecedores As New Clsfornecedores
    Dim util As New Clsutil
   
    ''' <summary>
    ''' Runs from the Load event and also directly with Nothing arguments after save, delete and
    ''' refresh, and it never uses sender or e. Combo texts are reset to SELECIONE before the query,
    ''' and mostrar_dados overwrites them when a row is found.
    ''' </summary>
    Public Sub cadastrofornecedores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        cmbpessoa.Visible = False
        cmbpessoa.Text = "SELECIONE"
        cmbinscricao.Text = "SELECIONE"
        cmbatividade.Text = "SELECIONE"

        var.Clear()
        ' For example, status = 0 returns all suppliers sorted descending, so row 0 has the
        ' largest codigo. status = 12 returns only rows whose codigo is 12, with the number placed
        ' in quotes inside the SQL text.
        If status = 0 Then
            var = banco.Consulta("select * from fornecedores order by codigo desc")
        Else
            var = banco.Consulta("select * from fornecedores where codigo= '" & status & "' order by codigo desc")
        End If
        ' With no rows the screen is cleared instead of read, because mostrar_dados indexes row 0
        ' and would throw on an empty table.
        If var.Rows.Count = 0 Then
            util.Limpar_tela(Me)
        Else
            mostrar_dados()
            txtrazaosocial.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Maps columns by index, not by name: column 0 goes to the code, and column 23 goes to the
    ''' activity combo. ToString turns DBNull into an empty string, so null columns show as blank
    ''' fields.
    ''' </summary>
    Private Sub mostrar_dados()
        txtcodigo.Text = var.Rows(0).Item(0).ToString
        cmbpessoa.Text = var.Rows(0).Item(1).ToString
        txtrazaosocial.Text = var.Rows(0).Item(2).ToString
        txtnomefantasia.Text = var.Rows(0).Item(3).ToString
        txtendereco.Text = var.Rows(0).Item(4).ToString
        txtbairro.Text = var.Rows(0).Item(5).ToString
        txtcidade.Text = var.Rows(0).Item(6).ToString
        txtuf.Text = var.Rows(0).Item(7).ToString
        txtcep.Text = var.Rows(0).Item(8).ToString
        txtddd1.Text = var.Rows(0).Item(9).ToString
        txttelefone1.Text = var.Rows(0).Item(10).ToString
        txtddd2.Text = var.Rows(0).Item(11).ToString
        txttelefone2.Text = var.Rows(0).Item(12).ToString
        txtddd3.Text = var.Rows(0).Item(13).ToString
        txttelefone3.Text = var.Rows(0).Item(14).ToString
        txtdddfax.Text = var.Rows(0).Item(15).ToString
        txttelfax.Text = var.Rows(0).Item(16).ToString
        txtemail.Text = var.Rows(0).Item(17).ToString
        txtwww.Text = var.Rows(0).Item(18).ToString
        cmbinscricao.Text = var.Rows(0).Item(19).ToString
        txtvalorinscricao.Text = var.Rows(0).Item(20).ToString
        txtinscricaoest.Text = var.Rows(0).Item(21).ToString
        txtinscricaomun.Text = var.Rows(0).Item(22).ToString
        cmbatividade.Text = var.Rows(0).Item(23).ToString
    End Sub
    Private Sub gravar_dados()
        ' A blank code means a new record, so every field except M_codigo is copied and incluir is
        ' called. The form then reloads with status 0, which shows the row with the highest
        ' codigo.
        If txtcodigo.Text.Trim = "" Then
            fornecedores.M_pessoa = cmbinscricao.Text
            fornecedores.M_razaosocial = txtrazaosocial.Text
            fornecedores.M_nomefantasia = txtnomefantasia.Text
            fornecedores.M_endereco = txtendereco.Text
            fornecedores.M_bairro = txtbairro.Text
            fornecedores.M_cidade = txtcidade.Text
            fornecedores.M_uf = txtuf.Text
            fornecedores.M_cep = txtcep.Text
            fornecedores.M_ddd1 = txtddd1.Text
            fornecedores.M_telefone1 = txttelefone1.Text
            fornecedores.M_ddd2 = txtddd2.Text
            fornecedores.M_telefone2 = txttelefone2.Text
            fornecedores.M_ddd3 = txtddd3.Text
            fornecedores.M_telefone3 = txttelefone3.Text
            fornecedores.M_dddfax = txtdddfax.Text
            fornecedores.M_telfax = txttelfax.Text
            fornecedores.M_email = txtemail.Text
            fornecedores.M_www = txtwww.Text
            fornecedores.M_inscricao = cmbinscricao.Text
            fornecedores.M_valorinscricao = txtvalorinscricao.Text
            fornecedores.M_inscricaoest = txtinscricaoest.Text
            fornecedores.M_inscricaomun = txtinscricaomun.Text
            fornecedores.M_atividade = cmbatividade.Text
            fornecedores.incluir()
            status = 0
            cadastrofornecedores_Load(Nothing, Nothing)
        Else
            ' An existing code is copied along with the other fields before alterar is called. The
            ' form is not reloaded, so the controls keep the edited values.
            fornecedores.M_codigo = txtcodigo.Text
            fornecedores.M_pessoa = cmbinscricao.Text
            fornecedores.M_razaosocial = txtrazaosocial.Text
            fornecedores.M_nomefantasia = txtnomefantasia.Text
            fornecedores.M_endereco = txtendereco.Text
            fornecedores.M_bairro = txtbairro.Text
            fornecedores.M_cidade = txtcidade.Text
            fornecedores.M_uf = txtuf.Text
            fornecedores.M_cep = txtcep.Text
            fornecedores.M_ddd1 = txtddd1.Text
            fornecedores.M_telefone1 = txttelefone1.Text
            fornecedores.M_ddd2 = txtddd2.Text
            fornecedores.M_telefone2 = txttelefone2.Text
            fornecedores.M_ddd3 = txtddd3.Text
            fornecedores.M_telefone3 = txttelefone3.Text
            fornecedores.M_dddfax = txtdddfax.Text
            fornecedores.M_telfax = txttelfax.Text
            fornecedores.M_email = txtemail.Text
            fornecedores.M_www = txtwww.Text
            fornecedores.M_inscricao = cmbinscricao.Text
            fornecedores.M_valorinscricao = txtvalorinscricao.Text
            fornecedores.M_inscricaoest = txtinscricaoest.Text
            fornecedores.M_inscricaomun = txtinscricaomun.Text
            fornecedores.M_atividade = cmbatividade.Text
            fornecedores.alterar()
        End If
    End Sub
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' Clearing the code first is what sends the next save down the incluir branch.
        txtcodigo.Text = ""
        Limpar_tela(Me)
        txtrazaosocial.Focus()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click

        ' The checks run in order and stop at the first failure, focusing that control. Only these
        ' three fields are required.
        If cmbinscricao.Text = "" Or cmbinscricao.Text = "SELECIONE" Then
            MessageBox.Show("Você deve selecioanar pessoa Jurídica ou Física")
            cmbinscricao.Focus()
            Exit Sub
        End If
        If txtrazaosocial.Text = "" Then
            MessageBox.Show("O campo Razão Social deve ser preenchido")
            txtrazaosocial.Focus()
            Exit Sub
        End If
        If txtnomefantasia.Text = "" Then
            MessageBox.Show("O campo Nome Fantasia deve ser preenchido")
            txtnomefantasia.Focus()
            Exit Sub
        End If

        gravar_dados()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' Delete works on the loaded record's code, so it refuses to run when no code is shown.
        If txtcodigo.Text.Trim = "" Then
            MessageBox.Show("Você tem de selecionar um registro primeiro")
            Exit Sub
        End If
        Dim resposta As DialogResult = MessageBox.Show("Deseja mesmo Remover?", "Aviso", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If resposta = DialogResult.Yes Then

            fornecedores.M_codigo = txtcodigo.Text
            fornecedores.excluir()
            ' Resetting status and clearing the code before the reload makes the form show the
            ' remaining supplier with the highest codigo, or a cleared screen when none are left.
            status = 0
            txtcodigo.Text = ""
            cadastrofornecedores_Load(Nothing, Nothing)
        End If

    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ' Reruns the query with the current status, replacing any unsaved edits on screen.
        cadastrofornecedores_Load(Nothing, Nothing)
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Uses the default form instance, and origem is assigned only after Show has been called.
        pesquisafornecedores.Show()
        pesquisafornecedores.origem = "cadastrofornecedores"
    End Sub

    Private Sub txtrazaosocial_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtrazaosocial.KeyPress
        ' Each lowercase keystroke is replaced by its uppercase form inserted at the caret.
        ' Setting e.Handled stops the original character, and all other characters pass through
        ' unchanged.
        If Char.IsLower(e.KeyChar) Then
            txtrazaosocial.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If
    End Sub

    Private Sub txtnomefantasia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtnomefantasia.KeyPress
        ' Applies the same uppercase rule to the trade name box.
        If Char.IsLower(e.KeyChar) Then
            txtnomefantasia.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If
    End Sub

End Class
