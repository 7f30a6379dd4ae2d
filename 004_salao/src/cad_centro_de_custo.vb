' Maintains cost centres in a grid form: new names are added only if no row in
' centrodecustoestoque already has that name, and existing rows can be renamed, switched active or
' inactive, or deleted once no other table refers to them. Reads go through banco.Consulta with
' values escaped by textosql, while every write sets the needed M_ properties on produto and then
' calls one of its methods. After each change the Load handler rebuilds the grid from
' Form1.centrodecustos. The grid handlers accept two column layouts: checkbox and delete button
' first (indices 0 and 1, data in 2 to 4), or data first (0 to 2, checkbox 3, button 4).
Imports MySql.Data.MySqlClient

Public Class cad_centro_de_custo
    Dim tabref As DataTable
    ''' <summary>
    ''' Table shown in the grid, taken from Form1.centrodecustos on each reload.
    ''' </summary>
    Dim varcentrodecusto As DataTable
    ''' <summary>
    ''' Scratch table reused by the click handler for each lookup; each query replaces it with a
    ''' fresh result.
    ''' </summary>
    Dim var2 As New DataTable
    Dim produto As New clscadastroproduto
    Dim banco As New Clsbanco
    ''' <summary>
    ''' nocuste holds a cell's text from before an edit, so CellEndEdit can tell whether the value
    ''' really changed.
    ''' </summary>
    Dim nosele, nocuste As Object
    Dim verresultado As Boolean

    ''' <summary>
    ''' Escapes a value for use inside a single-quoted MySQL literal. Backslashes are doubled and
    ''' quotes are doubled, so O'Neil\A becomes O''Neil\\A. Nothing becomes an empty string.
    ''' </summary>
    Private Function textosql(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Only blank or all-space input is refused; the name is stored and checked as typed, without
    ''' trimming. In both the saved and the duplicate case the text box is cleared and gets focus
    ''' again.
    ''' </summary>
    Private Sub btngravacentrodecusto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngravacentrodecusto.Click
        If txtcentrodecusto.Text.Trim = "" Then
            MessageBox.Show("Você precisa inserir um nome para o Centro de Custo")
            txtcentrodecusto.Focus()
        Else
            ' Exact-name lookup. Any row returned blocks the insert.
            tabref = banco.Consulta("select  * from centrodecustoestoque where nomecentro='" & textosql(txtcentrodecusto.Text) & "' ")
            If tabref.Rows.Count = 0 Then
                produto.M_centrodecusto = txtcentrodecusto.Text
                produto.gravanomecentrodecusto()

                txtcentrodecusto.Text = ""
                txtcentrodecusto.Focus()
                ' Reloads the grid so the new row shows.
                cad_centro_de_custo_Load(sender, e)
            Else
                MessageBox.Show("Este nome de CENTRO DE CUSTOS já está em uso")
                txtcentrodecusto.Text = ""
                txtcentrodecusto.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Also called after every save, toggle and delete. Clearing columns and DataSource first stops
    ''' the checkbox and button columns being added again on each reload. If the table has no rows,
    ''' the grid is left with no columns. The current cell is let go first: Mono's button cell, left
    ''' while its rows are cleared, throws.
    ''' </summary>
    Private Sub cad_centro_de_custo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.gridgrupo.CurrentCell = Nothing
        Me.gridgrupo.Columns.Clear()
        Me.gridgrupo.DataSource = Nothing

        Dim coladeletar As New DataGridViewButtonColumn
        coladeletar.HeaderText = "Excluir"
        coladeletar.Text = "X"
        coladeletar.Name = "btn"
        coladeletar.UseColumnTextForButtonValue = True
        coladeletar.DefaultCellStyle.ForeColor = Color.Red
        coladeletar.DefaultCellStyle.BackColor = Color.Red

        Dim coladeeditar As New DataGridViewButtonColumn
        coladeeditar.HeaderText = "Editar"
        coladeeditar.Text = "<>"
        coladeeditar.Name = "btneditar"
        coladeeditar.UseColumnTextForButtonValue = True
        coladeeditar.DefaultCellStyle.ForeColor = Color.Yellow
        coladeeditar.DefaultCellStyle.BackColor = Color.Yellow

        Dim ativo As New DataGridViewCheckBoxColumn
        ativo.Name = "Ativo"

        ' Columns are cleared before this point, so the checkbox and button columns below are
        ' added exactly once per reload.
        varcentrodecusto = Form1.centrodecustos
        If varcentrodecusto.Rows.Count <> 0 Then

            Me.gridgrupo.DataSource = varcentrodecusto
            Me.gridgrupo.Columns.AddRange(ativo)
            Me.gridgrupo.Columns.AddRange(coladeletar)
            Me.gridgrupo.Columns(0).Visible = False
            Me.gridgrupo.Columns(1).HeaderText = "Nome Centro"
            Me.gridgrupo.Columns(2).HeaderText = "Situação"

        End If

    End Sub
    ''' <summary>
    ''' Brings the form to the front and activates it. A maximized or normal window keeps its state,
    ''' while a minimized one is restored as maximized.
    ''' </summary>
    Public Sub Abrir()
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

    ''' <summary>
    ''' Outside the nomecentro column, a cell at index 3 has its text stored in nocuste before
    ''' editing starts. Any exception, such as reading a null value, is swallowed and nocuste keeps
    ''' its previous value.
    ''' </summary>
    Private Sub gridgrupo_CellBeginEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles gridgrupo.CellBeginEdit
        Try
            If Me.gridgrupo.Columns(e.ColumnIndex).Name = "nomecentro" Then
                If Me.gridgrupo.Columns(e.ColumnIndex).Name = "Ativo" Then
                    nocuste = Me.gridgrupo.CurrentRow.Cells(1).Value.ToString
                End If
            Else
                If e.ColumnIndex = 3 Then
                    nocuste = Me.gridgrupo.CurrentCell.Value.ToString
                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Acts only on the nomecentro column, and saves a rename only when the text differs from
    ''' nocuste. The new name is stored in upper case.
    ''' </summary>
    Private Sub gridgrupo_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridgrupo.CellEndEdit
        If Me.gridgrupo.Columns(e.ColumnIndex).Name = "nomecentro" Then
            Dim idnarede As Object = Me.gridgrupo.CurrentRow.Cells(2).Value
            ' A numeric cell 2 is read as the id (checkbox-first layout, name in the current
            ' cell). Otherwise the id is taken from cell 0 and the name from cell 1.
            If IsNumeric(idnarede) = True Then
                If nocuste <> Me.gridgrupo.CurrentCell.Value.ToString Then
                    idnarede = Me.gridgrupo.CurrentRow.Cells(2).Value
                    Dim nome = Me.gridgrupo.CurrentCell.Value.ToString.ToUpper
                    produto.M_nomenovo = nome
                    produto.M_idcentrodecusto = idnarede
                    produto.alterar_nomecusto()
                Else

                End If
            Else
                If nocuste <> Me.gridgrupo.CurrentCell.Value.ToString Then
                    idnarede = Me.gridgrupo.CurrentRow.Cells(0).Value
                    Dim nome = Me.gridgrupo.CurrentRow.Cells(1).Value.ToString.ToUpper
                    produto.M_nomenovo = nome
                    produto.M_idcentrodecusto = idnarede
                    produto.alterar_nomecusto()

                Else

                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Each branch checks both the column index and the column's header or name, so a click only
    ''' acts in the layout it was written for.
    ''' </summary>
    Private Sub gridgrupo_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridgrupo.CellContentClick

        If e.ColumnIndex = 0 And Me.gridgrupo.Columns(e.ColumnIndex).HeaderText = "Ativo" Then
            Dim idcentro As Object = Me.gridgrupo.CurrentRow.Cells(2).Value
            var2.Clear()
            ' The current flag is read from the database rather than from the checkbox. The update
            ' then writes its opposite, so a stored 1 becomes False and a stored 0 becomes True.
            var2 = banco.Consulta("select ativo from centrodecustoestoque where idcentrodecusto= '" & textosql(idcentro) & "'")
            If var2.Rows(0).Item(0) Then
                produto.M_idcentrodecusto = idcentro
                produto.M_ativo = False
            Else
                produto.M_idcentrodecusto = idcentro
                produto.M_ativo = True
            End If
            produto.alterar_ativocentrocusto()
            cad_centro_de_custo_Load(sender, e)

        End If
        ' Same toggle for the data-first layout, where the id is in cell 0.
        If e.ColumnIndex = 3 And Me.gridgrupo.Columns(e.ColumnIndex).HeaderText = "Ativo" Then

            Dim idcentro As Object = Me.gridgrupo.CurrentRow.Cells(0).Value
            var2.Clear()
            var2 = banco.Consulta("select ativo from centrodecustoestoque where idcentrodecusto= '" & textosql(idcentro) & "'")
            If var2.Rows(0).Item(0) Then
                produto.M_idcentrodecusto = idcentro
                produto.M_ativo = False
            Else
                produto.M_idcentrodecusto = idcentro
                produto.M_ativo = True
            End If
            produto.alterar_ativocentrocusto()
            cad_centro_de_custo_Load(sender, e)

        End If

        ' Delete in the checkbox-first layout: the name in cell 3 is searched in produtos,
        ' profissional and abastecimento. Each table that still uses it shows its own message.
        If e.ColumnIndex = 1 And Me.gridgrupo.Columns(e.ColumnIndex).Name = "btn" Then

            Dim iddogrupo As Object = Me.gridgrupo.CurrentRow.Cells(2).Value
            Dim nogrupo As Object = Me.gridgrupo.CurrentRow.Cells(3).Value
            Dim x, y, z As String
            x = "No"
            y = "No"
            z = "No"

            var2.Clear()
            var2 = banco.Consulta("select * from produtos where nomedogrupo = '" & textosql(nogrupo) & "'")

            If var2.Rows.Count = 0 Then
                x = "passed"
            Else

                MessageBox.Show("Este nome de Centro de Custo está sendo utilizado no cadastro de produtos. Para remover um Centro de Custo ele não pode estar sendo usado por nenhum produto no estoque. Para não ser mais utilizado, clique em alterar para desativar este nome e assim não ser utilizado em novos cadastros.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            var2.Clear()
            var2 = banco.Consulta("select * from profissional where centrodecusto = '" & textosql(nogrupo) & "'")
            If var2.Rows.Count = 0 Then
                y = "passed"
            Else
                MessageBox.Show("Este nome de Centro de Custo está sendo utilizado no cadastro de Profissional. Para remover um Centro de Custo ele não pode estar sendo usado por nenhum Profissional no Csdastro de Profissional. Para não ser mais utilizado, clique em alterar para desativar este nome e assim não ser utilizado em novos cadastros.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            var2.Clear()
            var2 = banco.Consulta("select * from abastecimento where centrodecusto = '" & textosql(nogrupo) & "'")
            If var2.Rows.Count = 0 Then
                z = "passed"
            Else
                MessageBox.Show("Este nome de Centro de Custo está sendo utilizado no cadastro de Profissional. Para remover um Centro de Custo ele não pode estar sendo usado por nenhum Profissional no CAdastro de Profissional. Para não ser mais utilizado, clique em alterar para desativar este nome e assim não ser utilizado em novos cadastros.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Deletion runs only if all three lookups came back empty and the user confirms.
            ' Otherwise nothing is removed.
            If x = "passed" And z = "passed" And y = "passed" Then
                If (MessageBox.Show("DESEJA MESMO REMOVER O CENTRO DE CUSTO? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                    produto.M_idcentrodecusto = iddogrupo
                    produto.excluirnomecusto()
                    cad_centro_de_custo_Load(sender, e)
                Else
                    Exit Sub
                End If
            Else

            End If
        End If
        ' Delete in the data-first layout: only produtos is checked before asking for
        ' confirmation, and a Yes deletes the row by the id in cell 0.
        If e.ColumnIndex = 4 And Me.gridgrupo.Columns(e.ColumnIndex).Name = "btn" Then
            Dim iddogrupo As Object = Me.gridgrupo.CurrentRow.Cells(0).Value
            Dim nogrupo As Object = Me.gridgrupo.CurrentRow.Cells(1).Value


            var2.Clear()
            var2 = banco.Consulta("select * from produtos where nomedogrupo = '" & textosql(nogrupo) & "'")
            If var2.Rows.Count = 0 Then

                If (MessageBox.Show("DESEJA MESMO REMOVER O GRUPO? ATENÇÃO!!!", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                Else
                    Exit Sub
                End If
                produto.M_idcentrodecusto = iddogrupo
                produto.excluirnomecusto()
                cad_centro_de_custo_Load(sender, e)
            Else
                MessageBox.Show("Este nome de Grupo está sendo utilizado no cadastro de produtos. Para remover um Grupo ele não pode estar sendo usado por nenhum produto no estoque. Para não ser mais utilizado clique em alterar para desativar este nome e assim não ser utilizado em novos cadastros.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Keeps the checkbox in step with the stored flag and replaces the flag's display text with a
    ''' label. The checkbox column is named Ativo and the bound flag column ativo, so the two tests
    ''' tell them apart by case.
    ''' </summary>
    Private Sub gridgrupo_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles gridgrupo.CellFormatting
        Try
            If Me.gridgrupo.Columns(e.ColumnIndex).Name = "Ativo" Then
                ' Mirrors the stored state into the checkbox, only when it differs: each value set
                ' repaints the cell, and each paint runs this handler again.
                Dim x As Boolean = Me.gridgrupo.Rows(e.RowIndex).Cells(4).Value = True
                If Not Equals(Me.gridgrupo.Rows(e.RowIndex).Cells(0).Value, x) Then Me.gridgrupo.Rows(e.RowIndex).Cells(0).Value = x
            End If

            ' A flag equal to "True" is shown as GRUPO ATIVO and marked as formatted. Anything
            ' else is shown as GRUPO INATIVO, with FormattingApplied left false. DBNull is left
            ' unchanged.
            If Me.gridgrupo.Columns(e.ColumnIndex).Name = "ativo" Then

                If Not (e Is Nothing) Then
                    If Not (e.Value Is Nothing) Then
                        Try
                            If IsDBNull(e.Value) Then
                                Exit Sub
                            End If
                            If (e.Value = "True") Then
                                verresultado = True
                                e.Value = "GRUPO ATIVO"

                                e.FormattingApplied = True
                            Else
                                verresultado = False
                                e.Value = "GRUPO INATIVO"

                                e.FormattingApplied = False
                            End If
                        Catch erroformato As FormatException
                            MsgBox("Valor invalido.", CInt(e.Value.ToString()))
                        End Try
                    End If
                End If
            End If
        Catch
            ' If the checkbox-first attempt throws, the same steps run again with the data-first
            ' indices: flag in cell 2, checkbox in cell 3.
            If Me.gridgrupo.Columns(e.ColumnIndex).Name = "Ativo" Then
                Dim x As Boolean = Me.gridgrupo.Rows(e.RowIndex).Cells(2).Value = True
                If Not Equals(Me.gridgrupo.Rows(e.RowIndex).Cells(3).Value, x) Then Me.gridgrupo.Rows(e.RowIndex).Cells(3).Value = x
            End If

            If Me.gridgrupo.Columns(e.ColumnIndex).Name = "ativo" Then

                If Not (e Is Nothing) Then
                    If Not (e.Value Is Nothing) Then
                        Try
                            If IsDBNull(e.Value) Then
                                Exit Sub
                            End If
                            If (e.Value = "True") Then
                                verresultado = True
                                e.Value = "GRUPO ATIVO"

                                e.FormattingApplied = True
                            Else
                                verresultado = False
                                e.Value = "GRUPO INATIVO"

                                e.FormattingApplied = False
                            End If
                        Catch erroformato As FormatException
                            MsgBox("Valor invalido.", CInt(e.Value.ToString()))
                        End Try
                    End If
                End If
            End If
        End Try
    End Sub
End Class
