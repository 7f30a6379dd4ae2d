''' <summary>
''' Lists, adds, renames, switches on and off, and deletes records of the centrodereceita table
''' shown in gridgrupo. Reads go through banco.Consulta, which returns DataTables. Writes go through
''' produto: its M_ properties are set first, then the matching method is called. After every write
''' the Load handler runs again, rebuilding the columns and rebinding Form1.centrodereceitatab. The
''' grid handlers accept two column layouts, one with the tick at index 0 and the id in cell 2, the
''' other with the tick at index 3 and the id in cell 0. The begin-edit and end-edit handlers share
''' the old name through nocuste.
''' </summary>
Public Class centrodereceita
    ''' <summary>
    ''' Holds the duplicate-name query result from the save handler; any row means the name is
    ''' already taken.
    ''' </summary>
    Dim tabref As DataTable
    Dim varcentrodereceita As DataTable
    ''' <summary>
    ''' Reused by each lookup and replaced by each Consulta result, so it only holds the rows of the
    ''' latest query.
    ''' </summary>
    Dim var2 As New DataTable
    ''' <summary>
    ''' One instance lives as long as the form, so M_ values set in one handler stay on it when
    ''' another handler uses it.
    ''' </summary>
    Dim produto As New clscadastroproduto
    Dim banco As New Clsbanco
    Dim nosele
    ''' <summary>
    ''' Holds the cell text captured when editing starts. At end edit it is used both to detect a
    ''' real change and as the old name.
    ''' </summary>
    Dim nocuste
    Dim verresultado As Boolean

    Private Sub centrodereceita_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs again after every save, toggle and delete. Clearing first stops the Ativo and
        ' delete columns from being added twice. The current cell is let go first: Mono's button
        ' cell, left while its rows are cleared, throws.
        gridgrupo.CurrentCell = Nothing
        gridgrupo.Columns.Clear()
        gridgrupo.DataSource = Nothing

        Dim btExcluir As New DataGridViewButtonColumn
        btExcluir.HeaderText = "Excluir"
        btExcluir.Text = "X"
        btExcluir.Name = "btn"
        btExcluir.UseColumnTextForButtonValue = True
        btExcluir.DefaultCellStyle.ForeColor = Color.Red
        btExcluir.DefaultCellStyle.BackColor = Color.Red
        Dim btalterar As New DataGridViewButtonColumn
        btalterar.HeaderText = "Editar"
        btalterar.Text = "<>"
        btalterar.Name = "btneditar"
        btalterar.UseColumnTextForButtonValue = True
        btalterar.DefaultCellStyle.ForeColor = Color.Yellow
        btalterar.DefaultCellStyle.BackColor = Color.Yellow
        Dim chkcol As New DataGridViewCheckBoxColumn
        chkcol.Name = "Ativo"
        varcentrodereceita = Form1.centrodereceitatab
        ' Columns are built only when the table has rows. An empty table leaves the grid with no
        ' columns, so no cell handler has anything to act on.
        If varcentrodereceita.Rows.Count <> 0 Then
            gridgrupo.DataSource() = varcentrodereceita
            ' The unbound tick and delete columns are added after binding, so they come after the
            ' generated ones. The fixed indexes 0 to 2 below expect id, name and stored state in
            ' that order.
            gridgrupo.Columns.AddRange(New DataGridViewCheckBoxColumn() {chkcol})
            gridgrupo.Columns.AddRange(New DataGridViewButtonColumn() {btExcluir})
            gridgrupo.Columns(0).Visible = False
            gridgrupo.Columns(1).HeaderText = "Nome Centro"
            gridgrupo.Columns(2).HeaderText = "Situação"
        End If

    End Sub

    Private Sub btngravacentrodecusto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngravacentrodecusto.Click
        If txtcentrodereceita.Text.Trim = "" Then
            MessageBox.Show("Você precisa inserir um nome para o Centro de Custo")
            txtcentrodereceita.Focus()
        Else
            ' Sqltexto doubles quotes in the typed name, so D'AGUA is matched as the literal
            ' 'D''AGUA'.
            tabref = banco.Consulta("select  * from centrodereceita where nomecentro='" + Sqltexto(txtcentrodereceita.Text) + "' ")
            If tabref.Rows.Count = 0 Then
                ' Stored as typed here, while renames in the grid are stored upper-cased.
                produto.M_centrodecusto = txtcentrodereceita.Text
                produto.gravanomecentrodereceita()
                txtcentrodereceita.Text = ""
                txtcentrodereceita.Focus()
                Call centrodereceita_Load(sender, e)
            Else
                MessageBox.Show("Este nome de CENTRO DE CUSTOS já está em uso")
                txtcentrodereceita.Text = ""
                txtcentrodereceita.Focus()
            End If
        End If
    End Sub
    Public Sub Abrir()


        ' The three checks run in order and at most one matches. Every state ends with the form in
        ' front and active, and a minimized form comes back maximized, not normal.
        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Maximized
            BringToFront()
            Activate()
        End If
        If WindowState = FormWindowState.Normal Then
            WindowState = FormWindowState.Normal
            BringToFront()
            Activate()
        End If
        If WindowState = FormWindowState.Minimized Then
            WindowState = FormWindowState.Maximized
            BringToFront()
            Activate()
        End If

    End Sub
    Private Sub gridgrupo_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles gridgrupo.CellBeginEdit
        ' If the cell holds Nothing, ToString throws, and the empty Catch leaves nocuste with its
        ' earlier value.
        Try
            If gridgrupo.Columns(e.ColumnIndex).Name = "nomecentro" Then
                nocuste = gridgrupo.CurrentCell.Value.ToString
            ElseIf e.ColumnIndex = 3 Then
                nocuste = gridgrupo.CurrentCell.Value.ToString
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub gridgrupo_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridgrupo.CellEndEdit
        Dim novovalor
        Dim iddog
        Dim novono
        ' Only edits in the nomecentro column are written back; edits in other columns are ignored
        ' here.
        If gridgrupo.Columns(e.ColumnIndex).Name = "nomecentro" Then
            iddog = gridgrupo.CurrentRow.Cells(2).Value
            ' A numeric cell 2 marks the layout with the id in cell 2. Otherwise the id is read
            ' from cell 0 and the name from cell 1.
            If IsNumeric(iddog) Then
                ' The check runs before upper-casing, so a change of case alone still writes:
                ' "loja" edited to "Loja" stores "LOJA".
                If nocuste <> gridgrupo.CurrentCell.Value.ToString Then
                    iddog = gridgrupo.CurrentRow.Cells(2).Value
                    novono = gridgrupo.CurrentCell.Value.ToString.ToUpper
                    produto.M_nomenovo = novono
                    produto.M_idcentrodecusto = iddog
                    ' alterar_nomereceita runs twice. The first call has the id and the new name.
                    ' The second adds M_nome as the old name, with M_idcentrodecusto still holding
                    ' the id. Example: "Loja" renamed to "centro" sends "CENTRO" with the id, then
                    ' "CENTRO" with old name "Loja".
                    produto.alterar_nomereceita()
                    produto.M_nomenovo = novono
                    produto.M_nome = nocuste
                    produto.alterar_nomereceita()
                Else
                End If
            Else
                If nocuste <> gridgrupo.CurrentCell.Value.ToString Then
                    iddog = gridgrupo.CurrentRow.Cells(0).Value
                    novovalor = gridgrupo.CurrentRow.Cells(1).Value.ToString.ToUpper
                    produto.M_nomenovo = novovalor
                    produto.M_idcentrodecusto = iddog
                    produto.alterar_nomereceita()
                    produto.M_nomenovo = novovalor
                    produto.M_nome = nocuste
                    produto.alterar_nomereceita()
                Else
                End If
            End If
        End If
    End Sub
    Private Sub gridgrupo_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridgrupo.CellContentClick
        Dim iddog
        Dim idresultado As Boolean
        Dim iddog2
        Dim idresultado2 As Boolean
        ' Both the index and the header text must match before the toggle runs.
        If e.ColumnIndex = 0 And gridgrupo.Columns(e.ColumnIndex).HeaderText = "Ativo" Then
            iddog = gridgrupo.CurrentRow.Cells(2).Value
            var2.Clear()
            ' The current flag is read from the database, not from the grid tick, so the stored
            ' value is what gets flipped. If no row has this id, Rows(0) throws.
            var2 = banco.Consulta("select ativo from centrodereceita where idcentrodereceita= '" & Sqltexto(iddog) & "'")
            idresultado = var2.Rows(0)(0)
            If idresultado = True Then
                produto.M_idcentrodecusto = iddog
                produto.M_ativo = False
            Else
                produto.M_idcentrodecusto = iddog
                produto.M_ativo = True
            End If
            produto.alterar_ativocentroreceita()
            Call centrodereceita_Load(sender, e)
        End If
        ' Same toggle for the layout with the tick at index 3 and the id in cell 0.
        If e.ColumnIndex = 3 And gridgrupo.Columns(e.ColumnIndex).HeaderText = "Ativo" Then
            iddog2 = gridgrupo.CurrentRow.Cells(0).Value
            var2.Clear()
            var2 = banco.Consulta("select ativo from centrodereceita where idcentrodereceita= '" & Sqltexto(iddog2) & "'")
            idresultado2 = var2.Rows(0)(0)
            If idresultado2 = True Then
                produto.M_idcentrodecusto = iddog2
                produto.M_ativo = False
            Else
                produto.M_idcentrodecusto = iddog2
                produto.M_ativo = True
            End If
            produto.alterar_ativocentroreceita()
            Call centrodereceita_Load(sender, e)
        End If
        ' The delete button and the id and name are found by name, in either column layout.
        If gridgrupo.Columns(e.ColumnIndex).Name = "btn" Then
            Dim id
            id = gridgrupo.CurrentRow.Cells("idcentrodereceita").Value
            Dim grupo
            grupo = gridgrupo.CurrentRow.Cells("nomecentro").Value
            var2.Clear()
            ' Operators refer to a centre by its name, so this looks up the name rather than the
            ' id.
            var2 = banco.Consulta("select * from operadora where centrodereceita = '" & Sqltexto(grupo) & "'")
            ' A record can only be deleted when no operadora row refers to its name. Answering No
            ' leaves it in place.
            If var2.Rows.Count = 0 Then
                If MessageBox.Show("DESEJA MESMO REMOVER O GRUPO? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Else
                    Exit Sub
                End If
                ' The delete itself is done by id, even though the usage check was done by name.
                produto.M_idcentrodecusto = id
                produto.excluirnomereceita()
                Call centrodereceita_Load(sender, e)
            Else
                MessageBox.Show("Este nome de Grupo está sendo utilizado no cadastro de produtos. Para remover um Grupo ele não pode estar sendo usado por nenhum produto no estoque. Para não ser mais utilizado clique em alterar para desativar este nome e assim não ser utilizado em novos cadastros.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    Private Sub gridgrupo_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles gridgrupo.CellFormatting
        ' If reading or comparing cell 4 throws, as when it holds no value convertible to Boolean,
        ' the Catch below does the same work for the layout with the stored value in cell 2.
        Try
            If gridgrupo.Columns.Item(e.ColumnIndex).Name = "Ativo" Then
                ' Ativo is an unbound column. Its tick is copied from the stored ativo value in
                ' cell 4, or from cell 2 in the other column layout below, only when it differs:
                ' each value set repaints the cell, and each paint runs this handler again.
                Dim select2 As Boolean = gridgrupo.Rows(e.RowIndex).Cells(4).Value = True
                If Not Equals(Me.gridgrupo.Rows(e.RowIndex).Cells(0).Value, select2) Then Me.gridgrupo.Rows(e.RowIndex).Cells(0).Value = select2
            End If
            ' The lowercase ativo is the bound stored column. Its raw value is replaced by a
            ' label, and DBNull is left to the grid's default display.
            If gridgrupo.Columns.Item(e.ColumnIndex).Name = "ativo" Then
                If Not e Is Nothing Then
                    If e.Value IsNot Nothing Then
                        Try

                            If IsDBNull(e.Value) Then
                                Return
                            End If

                            ' A stored True compares equal to "True" and shows GRUPO ATIVO; False
                            ' or any other value shows GRUPO INATIVO.
                            If e.Value = "True" Then
                                verresultado = True
                                e.Value = "GRUPO ATIVO"
                                e.FormattingApplied = True
                            Else
                                verresultado = False
                                e.Value = "GRUPO INATIVO"
                                e.FormattingApplied = False
                            End If
                        Catch fex As FormatException
                            MsgBox("Valor invalido.", CInt(e.Value.ToString))
                        End Try
                    End If
                End If
            End If
        Catch
            ' Same steps as the Try block for the other layout. An exception thrown here is not
            ' caught again and leaves the handler.
            If gridgrupo.Columns.Item(e.ColumnIndex).Name = "Ativo" Then
                Dim select2 As Boolean = gridgrupo.Rows(e.RowIndex).Cells(2).Value = True
                If Not Equals(Me.gridgrupo.Rows(e.RowIndex).Cells(3).Value, select2) Then Me.gridgrupo.Rows(e.RowIndex).Cells(3).Value = select2
            End If
            If gridgrupo.Columns.Item(e.ColumnIndex).Name = "ativo" Then
                If Not e Is Nothing Then
                    If e.Value IsNot Nothing Then
                        Try
                            If IsDBNull(e.Value) Then
                                Exit Sub
                            End If
                            If e.Value = "True" Then
                                verresultado = True
                                e.Value = "GRUPO ATIVO"
                                e.FormattingApplied = True
                            Else
                                verresultado = False
                                e.Value = "GRUPO INATIVO"
                                e.FormattingApplied = False
                            End If
                        Catch fex As FormatException
                            MsgBox("Valor invalido.", CInt(e.Value.ToString))
                        End Try
                    End If
                End If
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Nothing and DBNull become an empty string. Otherwise backslashes are doubled first and then
    ''' single quotes, so a\b'c becomes a\\b''c for use inside a quoted SQL literal.
    ''' </summary>
    Private Function Sqltexto(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then
            Return ""
        End If
        Return valor.ToString.Replace("\", "\\").Replace("'", "''")
    End Function
End Class
