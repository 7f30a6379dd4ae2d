' Partial form class that drives the product register screen: it relabels the active flag in
' gridgrupo, switches between its panels from menu items, and fills the group, supplier and
' cost-centre combo boxes. Each menu handler shows one of GroupBox1, GroupBox2 or GroupBox3 and
' hides the others, including GroupBox12, then resets fields or reloads data. The group-edit menu
' writes "Nome Grupo" into titulodatagrid, and the grid formatter reads that text to pick its
' label wording. The combo loaders share the form-level tables var and unica, and each clears its
' combo before refilling it. Key-press handlers limit the numeric boxes to digits and control
' keys.
Partial Public Class cadastroproduto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns the raw ativo value into a status label whose wording depends on titulodatagrid: "Nome
    ''' Grupo" gives GRUPO labels, "Centro de Custo" gives CUSTO labels, and any other title gives
    ''' PRODUTO labels.
    ''' </summary>
    Private Sub gridgrupo_CellFormatting(ByVal sender As Object, _
           ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) _
           Handles gridgrupo.CellFormatting
        If titulodatagrid.Text = "Nome Grupo" Then

            If Me.gridgrupo.Columns(e.ColumnIndex).Name =
      "ativo" Then

                If Not e Is Nothing Then
                    If Not e.Value Is Nothing Then
                        Try
                            ' A DBNull cell is left for the grid to show as it is, and Exit Sub
                            ' skips the rest of the handler for that cell.
                            If IsDBNull(e.Value) Then Exit Sub
                            ' Any non-null value other than "True" takes the inactive branch, so
                            ' "False" is shown as GRUPO INATIVO.
                            If e.Value = "True" Then
                                ' verresultado records the active flag of the last formatted
                                ' "ativo" cell. The "Alterar" cell reads the flag from the
                                ' "ativo" cell of its own row.
                                verresultado = True
                                e.Value = "GRUPO ATIVO"
                                e.FormattingApplied = True

                            Else
                                verresultado = False
                                e.Value = "GRUPO INATIVO"
                                ' With FormattingApplied False the grid still applies its own
                                ' formatting to the replacement text.
                                e.FormattingApplied = False
                            End If

                        Catch ex As FormatException
                            MsgBox("Valor invalido.", e.Value.ToString)
                        End Try
                    End If
                End If
            End If
            ' The Alterar cell becomes a Boolean; a Nothing or DBNull ativo value counts as
            ' inactive and yields False.
            If Me.gridgrupo.Columns(e.ColumnIndex).Name =
      "Alterar" Then
                Try
                    Dim valorativo As Object = Me.gridgrupo.Rows(e.RowIndex).Cells("ativo").Value
                    ' Nothing and DBNull are tested first so ToString is never called on them;
                    ' both a Boolean True and the string "True" give the text "True".
                    If Not valorativo Is Nothing AndAlso Not IsDBNull(valorativo) AndAlso valorativo.ToString = "True" Then
                        e.Value = True
                        e.FormattingApplied = True
                    Else
                        e.Value = False
                        e.FormattingApplied = False
                    End If

                Catch ex1 As FormatException
                    MsgBox("Valor invalido.", e.Value.ToString)
                End Try
            End If
        Else

            ' Outside the group view the same mapping runs, and the only remaining choice is
            ' between the CUSTO and PRODUTO wording.
            If Me.gridgrupo.Columns(e.ColumnIndex).Name =
"ativo" Then

                If Not e Is Nothing Then
                    If Not e.Value Is Nothing Then
                        Try
                            If IsDBNull(e.Value) Then Exit Sub
                            If e.Value = "True" Then
                                verresultado = True
                                If titulodatagrid.Text = "Centro de Custo" Then
                                    e.Value = "CUSTO ATIVO"
                                Else
                                    e.Value = "PRODUTO ATIVO"
                                End If
                                e.FormattingApplied = True

                            Else
                                verresultado = False
                                If titulodatagrid.Text = "Centro de Custo" Then
                                    e.Value = "CUSTO INATIVO"
                                Else
                                    e.Value = "PRODUTO INATIVO"
                                End If

                                e.FormattingApplied = False
                            End If

                        Catch ex2 As FormatException
                            MsgBox("Valor invalido.", e.Value.ToString)
                        End Try
                    End If
                End If
            End If
            If Me.gridgrupo.Columns(e.ColumnIndex).Name =
      "ativo" Then


                Try
                    If e.Value = "True" Then
                        e.FormattingApplied = True
                    Else
                        e.FormattingApplied = False
                    End If

                Catch ex3 As FormatException
                    MsgBox("Valor invalido.", e.Value.ToString)
                End Try
            End If
        End If
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Process.Start resolves calc.exe through the normal executable search path, so no full
        ' path is given.
        System.Diagnostics.Process.Start("calc.exe")
    End Sub
    ''' <summary>
    ''' Shows only the group entry panel and puts the cursor in the group name box.
    ''' </summary>
    Private Sub TEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TEToolStripMenuItem.Click
        Me.GroupBox1.Visible = True
        Me.GroupBox2.Visible = False
        Me.GroupBox3.Visible = False
        Me.GroupBox12.Visible = False
        Me.txtnomegrupo.Focus()
    End Sub
    ''' <summary>
    ''' The title is set before carregagrupoprodutos runs, so cells formatted while the grid loads
    ''' already get the GRUPO labels.
    ''' </summary>
    Private Sub ALTERAÇÃODEGRUPOSEXCLUSÃODEGRUPOSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALTERAÇÃODEGRUPOSEXCLUSÃODEGRUPOSToolStripMenuItem.Click
        Me.TextBox1.Text = ""
        Me.titulodatagrid.Text = "Nome Grupo"
        Me.GroupBox2.Text = "ALTERAÇÃO DE GRUPOS / EXCLUSÃO DE GRUPOS"
        Me.GroupBox1.Visible = False
        Me.GroupBox2.Visible = True
        Me.GroupBox3.Visible = False
        Me.GroupBox12.Visible = False
        carregagrupoprodutos()
    End Sub
    ''' <summary>
    ''' Prepares the panel for a new product: the initial stock box becomes editable, the group list
    ''' is reloaded, text fields are blanked and numeric fields are set to zero.
    ''' </summary>
    Private Sub INCLUSÃODEPRODUTOSToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INCLUSÃODEPRODUTOSToolStripMenuItem1.Click
        Me.GroupBox1.Visible = False
        Me.GroupBox2.Visible = False
        Me.GroupBox3.Visible = True
        Me.GroupBox12.Visible = False
        Me.GroupBox3.Text = "INCLUSÃO DE PRODUTOS"
        Me.lbtitulogeral.Text = "INCLUSÃO DE PRODUTOS"
        Me.txtestinicial.ReadOnly = False
        Me.lblestoque.Text = "Estoque Inicial"
        Me.Button4.Text = "Cancela Inclusão"
        ' carrega_combo clears cbgrupo, so it has to run before the "Selecione" placeholder is
        ' written into the combo text further down.
        carrega_combo()
        Me.txtidproduto.Text = ""
        Me.txtnomprod.Text = ""
        Me.cbgrupo.Text = ""
        Me.cbtipo.Text = ""
        Me.txtvalor.Text = ""
        Me.txtlocal.Text = ""
        Me.txtcodigoprod.Text = ""
        Me.txtfabricante.Text = ""

        ' The Integer 0 is converted by VB to the text "0" in each numeric box.
        Me.txtestmin.Text = 0
        Me.txtestideal.Text = 0
        Me.txtestinicial.Text = 0
        Me.txtvalorcusto.Text = 0
        Me.txtporcentagem.Text = 0
        Me.txtvalorvenda.Text = 0
        Me.txtncm.Text = ""
        Me.txtobs.Text = ""
        Me.cbgrupo.Text = "Selecione"
        Me.cbtipo.Text = "Selecione"
        ' New products start out active.
        Me.ckativo.Checked = True

    End Sub
    ''' <summary>
    ''' Fills cbcentrodecusto from Form1.centrodecustos through unica, with "SELECIONE" first so
    ''' that index 0 is the placeholder and row i sits at index i+1.
    ''' </summary>
    Public Sub carrega_combo3()
        'produtos combo
        cbcentrodecusto.DataSource = Nothing ' opcional 
        cbcentrodecusto.Items.Clear()  'opcional
        cbcentrodecusto.Items.Remove(Me.cbcentrodecusto.DisplayMember)
        Dim linha As DataRow
        Dim i As Integer
        unica = Form1.centrodecustos
        If unica.Rows.Count <> 0 Then
            cbcentrodecusto.Items.Add("SELECIONE")
            For i = 0 To unica.Rows.Count - 1
                linha = unica.Rows(i)
                cbcentrodecusto.Items.Add(linha("nomecentro"))
            Next
            cbcentrodecusto.Enabled = True
            cbcentrodecusto.SelectedIndex = 0
        Else
            Try
                cbcentrodecusto.Text = cbcentrodecusto.Items(0).ToString
            Catch
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Reads supplier trade names in alphabetical order through banco.Consulta into the shared var
    ''' table; for example, two suppliers give three items, "SELECIONE" plus both names.
    ''' </summary>
    Public Sub carrega_combo2()
        'produtos combo
        cbfornecedor.DataSource = Nothing ' opcional 
        cbfornecedor.Items.Clear()  'opcional
        cbfornecedor.Items.Remove(Me.cbfornecedor.DisplayMember)
        Dim sql As String
        Dim linha As DataRow
        Dim i As Integer
        var.Clear()
        sql = "select nomefantasia from fornecedores order by nomefantasia"
        var = banco.Consulta(sql)
        If var.Rows.Count <> 0 Or var.Rows.Count <> 0 Then
            cbfornecedor.Items.Add("SELECIONE")
            For i = 0 To var.Rows.Count - 1
                linha = var.Rows(i)
                cbfornecedor.Items.Add(linha("nomefantasia"))
            Next
            cbfornecedor.Enabled = True
            cbfornecedor.SelectedIndex = 0
        Else
            Try
                cbfornecedor.Text = cbfornecedor.Items(0).ToString
            Catch
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Loads only groups whose ativo column is 'True', sorted by name; it adds no "SELECIONE" item
    ''' and sets no SelectedIndex, so the caller sets the combo text itself.
    ''' </summary>
    Public Sub carrega_combo()

        'produtos combo
        cbgrupo.DataSource = Nothing ' opcional 
        cbgrupo.Items.Clear()  'opcional
        cbgrupo.Items.Remove(Me.cbgrupo.DisplayMember)
        Dim sql As String
        Dim linha As DataRow
        Dim i As Integer

        var.Clear()
        sql = "select nomegrupo from grupoestoque where ativo='True' order by nomegrupo "
        var = banco.Consulta(sql)
        If var.Rows.Count <> 0 Then
            For i = 0 To var.Rows.Count - 1
                linha = var.Rows(i)
                cbgrupo.Items.Add(linha("nomegrupo"))
            Next
            cbgrupo.Enabled = True
        Else
            Try
                cbgrupo.Text = cbgrupo.Items(0).ToString
            Catch
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Setting Handled drops any key that is neither a digit nor a control key such as Backspace,
    ''' so separators like "," or "." are rejected as well.
    ''' </summary>
    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Applied to txtvalor, so a price can only be typed as whole digits; pasted text does not pass
    ''' through KeyPress and is not filtered.
    ''' </summary>
    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtvalor.KeyPress
        If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' txtestmin, txtestideal and txtestinicial each get the same digit-only filter.
    ''' </summary>
    Private Sub TextBox5_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtestmin.KeyPress
        If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    Private Sub TextBox6_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtestideal.KeyPress
        If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    Private Sub TextBox10_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtestinicial.KeyPress
        If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Left-pads the product id with zeros to eight characters when the box loses focus, so "123"
    ''' becomes "00000123"; text of eight or more characters is left unchanged.
    ''' </summary>
    Private Sub TextBox16_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtidproduto.LostFocus
        Me.txtidproduto.Text = Me.txtidproduto.Text.PadLeft(8, "0")
    End Sub

    ''' <summary>
    ''' When a grid cell opens a TextBox editor, typed text is forced to upper case; other editor
    ''' types are left as they are.
    ''' </summary>
    Private Sub gridgrupo_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles gridgrupo.EditingControlShowing
        If TypeOf e.Control Is TextBox Then
            Dim tx As TextBox = e.Control
            tx.CharacterCasing = CharacterCasing.Upper
        End If
    End Sub
End Class
