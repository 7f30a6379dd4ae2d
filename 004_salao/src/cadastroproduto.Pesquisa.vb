' Filters the product form's grid as the user types in the search box, with the mode taken from
' the caption in titulodatagrid: group names, cost centres or products. Matches come from
' in-memory DataTables on Form1 through DataTable.Select, are kept in datalinha, and are added row
' by row to gridgrupo after its columns are rebuilt by hand. When the box is empty, the code hands
' control to the matching menu-item handler or to carregagrupoprodutos to show the full list
' again. Column order matters, because rows are added by position and hidden columns are chosen by
' index.
Imports MySql.Data.MySqlClient
Partial Public Class cadastroproduto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every keystroke, so each change rebuilds gridgrupo from scratch. When the box is
    ''' empty, the checks at the top exit before any column work for the modes that have a reload
    ''' routine.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text = "" And titulodatagrid.Text = "Centro de Custo" Then
            'CHAMA A ROTINA DE ALTERAÇAO DO GRID
            ALTERAÇÃODECENTRODECUSTOSEXCLUSÃODECENTRODECUSTOSToolStripMenuItem_Click(sender, e)
            Exit Sub

        ElseIf TextBox1.Text = "" And titulodatagrid.Text = "Nome Grupo" Then

        ElseIf TextBox1.Text = "" And titulodatagrid.Text = "Nome Produto" Then
            'CHAMA A ROTINA DE ALTERAÇAO DO GRID
            ALTERAÇÃODEPRODUTOSToolStripMenuItem_Click(sender, e)
            Exit Sub
        ElseIf TextBox1.Text = "" And titulodatagrid.Text = "outro" Then
            'CHAMA A ROTINA DE ALTERAÇAO DO GRID
            ALTERAÇÃODEPRODUTOSToolStripMenuItem_Click(sender, e)
            Exit Sub

        End If
        ' An empty box in group mode gets here because its ElseIf above does nothing. It is then
        ' handled by the reload inside this branch.
        If titulodatagrid.Text = "Nome Grupo" Then
            'VAMOS CONFIGURAR O GRID PARA EXCLUIR DELETAR E EXIBIR UMA DETERMINADA LINHA
            gridgrupo.Columns.Clear()
            ' Unbinding is needed before Rows.Add below, which throws while the grid has a data
            ' source.
            gridgrupo.DataSource = Nothing
            Dim btnexcluir As New DataGridViewButtonColumn

            btnexcluir.HeaderText = "Excluir"
            btnexcluir.Text = "X"
            btnexcluir.Name = "btn"
            ' Each button cell shows the fixed text X instead of a cell value.
            btnexcluir.UseColumnTextForButtonValue = True
            Dim Alterar As New DataGridViewCheckBoxColumn
            Alterar.Name = "Alterar"

            ' ReDim to -1 leaves datalinha as a zero-length array, so matches from the previous
            ' search don't outlive the full reload.
            If TextBox1.Text = "" Then
                ReDim datalinha(-1)
                carregagrupoprodutos()
                Exit Sub
            Else
                ' Single quotes are doubled for the filter string, then [, ], * and % are wrapped
                ' in brackets so LIKE treats them literally. For example, typing 50% gives LIKE
                ' '%50[%]%'. The equality clause only needs the quote doubling.
                datalinha = Form1.grupoestoque.Select("nomegrupo LIKE '%" + System.Text.RegularExpressions.Regex.Replace(TextBox1.Text.Replace("'", "''"), "[\[\]\*%]", "[$0]") + "%' OR nomegrupo ='" + TextBox1.Text.Replace("'", "''") + "'")

            End If

            ' Declared As Object, so the property sets below are late-bound at run time.
            Dim identro As Object = New DataGridViewTextBoxColumn
            identro.Name = "identro"
            identro.HeaderText = "idgrupo"
            identro.CellTemplate = New DataGridViewTextBoxCell
            gridgrupo.Columns.Add(identro)
            Dim nomegrupo As Object = New DataGridViewTextBoxColumn
            nomegrupo.Name = "nomegrupo"
            nomegrupo.HeaderText = "Nome Grupo"
            nomegrupo.CellTemplate = New DataGridViewTextBoxCell
            gridgrupo.Columns.Add(nomegrupo)

            Dim ativos As Object = New DataGridViewTextBoxColumn
            ativos.Name = "ativo"
            ativos.HeaderText = "Status"
            ativos.CellTemplate = New DataGridViewTextBoxCell
            gridgrupo.Columns.Add(ativos)

            ' Each match supplies its first three fields in table order, which must line up with
            ' the id, name and status columns just added.
            For I As Integer = 0 To datalinha.Length - 1
                gridgrupo.Rows.Add(datalinha(I)(0), datalinha(I)(1), datalinha(I)(2))
            Next

            ' The checkbox and button columns are appended after the rows so they don't shift the
            ' positional values given to Rows.Add. Existing rows get cells for them. The layout
            ' ends as 0 id (hidden), 1 name, 2 status, 3 Alterar, 4 Excluir.
            gridgrupo.Columns.AddRange({Alterar})
            gridgrupo.Columns.AddRange({btnexcluir})
            gridgrupo.Columns(0).Visible = False


        ElseIf titulodatagrid.Text = "Centro de Custo" Then

            'VAMOS CONFIGURAR O GRID PARA EXCLUIR DELETAR E EXIBIR UMA DETERMINADA LINHA
            gridgrupo.Columns.Clear()
            gridgrupo.DataSource = Nothing
            Dim btnexcluir1 As New DataGridViewButtonColumn

            btnexcluir1.HeaderText = "Excluir"
            btnexcluir1.Text = "X"
            btnexcluir1.Name = "btn"
            btnexcluir1.UseColumnTextForButtonValue = True
            btnexcluir1.DefaultCellStyle.ForeColor = Drawing.Color.Red
            btnexcluir1.DefaultCellStyle.BackColor = Drawing.Color.Red
            Dim btneditar As New DataGridViewButtonColumn
            btneditar.HeaderText = "Editar"
            btneditar.Text = "<>"
            btneditar.Name = "btneditar"
            btneditar.UseColumnTextForButtonValue = True
            btneditar.DefaultCellStyle.ForeColor = Drawing.Color.Yellow
            btneditar.DefaultCellStyle.BackColor = Drawing.Color.Yellow
            Dim Alterar As New DataGridViewCheckBoxColumn
            Alterar.Name = "Ativo"

            If TextBox1.Text = "" Then
                ReDim datalinha(-1)
                Exit Sub
            Else
                ' Same escaping as the group search, applied to nomecentro in
                ' Form1.centrodecustos.
                datalinha = Form1.centrodecustos.Select("nomecentro LIKE '%" + System.Text.RegularExpressions.Regex.Replace(TextBox1.Text.Replace("'", "''"), "[\[\]\*%]", "[$0]") + "%' OR nomecentro ='" + TextBox1.Text.Replace("'", "''") + "'")
            End If

            Dim identro As Object = New DataGridViewTextBoxColumn
            identro.Name = "identro"
            identro.HeaderText = "idcentro"
            identro.CellTemplate = New DataGridViewTextBoxCell
            gridgrupo.Columns.Add(identro)
            Dim nomegrupo As Object = New DataGridViewTextBoxColumn
            nomegrupo.Name = "nomecentro"
            nomegrupo.HeaderText = "Nome Centro"
            nomegrupo.CellTemplate = New DataGridViewTextBoxCell
            gridgrupo.Columns.Add(nomegrupo)


            Dim ativos As Object = New DataGridViewTextBoxColumn
            ativos.Name = "ativo"
            ativos.HeaderText = "Status"
            ativos.CellTemplate = New DataGridViewTextBoxCell
            gridgrupo.Columns.Add(ativos)

            For I As Integer = 0 To datalinha.Length - 1
                gridgrupo.Rows.Add(datalinha(I)(0), datalinha(I)(1), datalinha(I)(2))
            Next

            ' The layout ends as 0 id (hidden), 1 name, 2 status, 3 the checkbox named Ativo, 4
            ' Excluir.
            gridgrupo.Columns.AddRange({Alterar})
            gridgrupo.Columns.AddRange({btnexcluir1})
            gridgrupo.Columns(0).Visible = False

        Else
            'VAMOS CONFIGURAR O GRID PARA EXCLUIR DELETAR E EXIBIR UMA DETERMINADA LINHA
            gridgrupo.Columns.Clear()
            gridgrupo.DataSource = Nothing
            Dim btnexcluir2 As New DataGridViewButtonColumn

            btnexcluir2.HeaderText = "Excluir"
            btnexcluir2.Text = "X"
            btnexcluir2.Name = "btn"
            btnexcluir2.UseColumnTextForButtonValue = True
            btnexcluir2.DefaultCellStyle.ForeColor = Drawing.Color.Red
            btnexcluir2.DefaultCellStyle.BackColor = Drawing.Color.Red
            Dim btneditar2 As New DataGridViewButtonColumn
            btneditar2.HeaderText = "Editar"
            btneditar2.Text = "<>"
            btneditar2.Name = "btneditar"
            btneditar2.UseColumnTextForButtonValue = True
            btneditar2.DefaultCellStyle.ForeColor = Drawing.Color.Yellow
            btneditar2.DefaultCellStyle.BackColor = Drawing.Color.Yellow
            Dim Alterar As New DataGridViewCheckBoxColumn
            Alterar.Name = "Ativo"

            ' With an empty box, only titles other than the two handled at the top reach this
            ' exit, and they leave the grid with no columns.
            If TextBox1.Text = "" Then
                ReDim datalinha(-1)
                Exit Sub
            Else
                datalinha = Form1.produtosuper.Select("nome LIKE '%" + System.Text.RegularExpressions.Regex.Replace(TextBox1.Text.Replace("'", "''"), "[\[\]\*%]", "[$0]") + "%' OR nome ='" + TextBox1.Text.Replace("'", "''") + "'")
                ' When no name matches, the text is tried as an exact product code, so typing a
                ' code that appears in no name still finds the row. With neither match, the method
                ' exits and leaves the grid without columns.
                If datalinha.Length = 0 Then
                    datalinha = Form1.produtosuper.Select("codigo='" + TextBox1.Text.Replace("'", "''") + "'")
                    If datalinha.Length = 0 Then
                        Exit Sub
                    End If
                End If

            End If

            Dim identro As Object = New DataGridViewTextBoxColumn
            identro.Name = "idproduto"
            identro.HeaderText = "Nº Produto"
            identro.CellTemplate = New DataGridViewTextBoxCell
            gridgrupo.Columns.Add(identro)
            Dim nomegrupo As Object = New DataGridViewTextBoxColumn
            nomegrupo.Name = "numeroproduto"
            nomegrupo.HeaderText = "Nome Produto"
            nomegrupo.CellTemplate = New DataGridViewTextBoxCell
            gridgrupo.Columns.Add(nomegrupo)


            Dim ativos As Object = New DataGridViewTextBoxColumn
            ativos.Name = "ativo"
            ativos.HeaderText = "Ativo"
            ativos.CellTemplate = New DataGridViewTextBoxCell
            gridgrupo.Columns.Add(ativos)

            Dim codigo As Object = New DataGridViewTextBoxColumn
            codigo.Name = "codigo"
            codigo.HeaderText = "Código"
            codigo.CellTemplate = New DataGridViewTextBoxCell
            gridgrupo.Columns.Add(codigo)

            For I As Integer = 0 To datalinha.Length - 1
                ' The visible name column takes field 2 of the row. The positions here must follow
                ' the four text columns added above.
                gridgrupo.Rows.Add(datalinha(I)(0), datalinha(I)(2), datalinha(I)(2), datalinha(I)(3))
            Next

            gridgrupo.Columns.AddRange({Alterar})
            gridgrupo.Columns.AddRange({btneditar2, btnexcluir2})
            ' The indexes count the four text columns first, then Alterar at 4, btneditar2 at 5
            ' and btnexcluir2 at 6. Only the name and the two buttons stay visible.
            gridgrupo.Columns(0).Visible = False
            gridgrupo.Columns(2).Visible = False
            gridgrupo.Columns(3).Visible = False
            gridgrupo.Columns(4).Visible = False

            ' A fixed width for the only visible text column, which gives the name most of the
            ' row.
            gridgrupo.Columns(1).Width = 550

        End If
    End Sub

End Class
