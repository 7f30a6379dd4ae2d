' Partial form class for the service and product registration screen. It reacts to the session and
' gift radio buttons by showing or hiding controls and setting the verifica and verificapacote
' flags. It creates a product group only after a query finds no group with that name. It fills
' gridgrupo with either stock groups or products, depending on titulodatagrid's text. Renaming a
' group or cost centre in the grid is split across CellBeginEdit, which stores the old name in
' nosele or nocuste, and CellEndEdit, which compares against it and sends the rename through
' produto.
Partial Public Class cadastroproduto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Group name as it was when editing of column 1 began in "Nome Grupo" mode. CellEndEdit
    ''' compares against it and passes it on as the old name.
    ''' </summary>
    Private nosele As Object
    ''' <summary>
    ''' Cost-centre name as it was when editing began in "Centro de Custo" mode, used in the same
    ''' way as nosele.
    ''' </summary>
    Private nocuste As Object

    ''' <summary>
    ''' Acts only when the button becomes checked, because CheckedChanged also fires on uncheck.
    ''' Session mode shows the package combo, clears the other radio buttons, sets verifica True and
    ''' verificapacote False, then reloads the packages.
    ''' </summary>
    Private Sub rdbsessao_CheckedChanged_2(sender As Object, e As EventArgs) Handles rdbsessao.CheckedChanged

        If rdbsessao.Checked = True Then
            site.Checked = True
            site.Enabled = True
            lbselecione2.Visible = False
            cbpacote.Visible = True
            lbselecione3.Visible = True
            numeric.Visible = False
            rdbpacote.Checked = False
            rdbcomum.Checked = False
            verifica = True
            verificapacote = False
            carrega_pacotes()

            ' The title labels change only while novo is True.
            If novo = True Then
                txtaditivos.Visible = False
                txtservcomum.Visible = False
                lblgift.Visible = False
                lbtitsessao.Visible = True
                lbtitpacote.Visible = False

            End If

        End If

    End Sub

    ''' <summary>
    ''' Gift mode hides the package controls and Panel4, disables site and clears verifica and
    ''' verificapacote.
    ''' </summary>
    Private Sub rdbgift_CheckedChanged_1(sender As Object, e As EventArgs) Handles rdbgift.CheckedChanged

        If rdbgift.Checked = True Then
            site.Checked = False
            site.Enabled = False
            lbselecione2.Visible = False
            cbpacote.Visible = False
            lbselecione3.Visible = False
            numeric.Visible = False
            rdbpacote.Checked = False
            rdbcomum.Checked = False
            verifica = False
            verificapacote = False
            Panel4.Visible = False
            ' The duration fields are locked and set to "00" hours and "30" minutes, so a gift
            ' cannot be given another time.
            hora.Enabled = False
            minuto.Enabled = False
            site.Checked = False
            site.Enabled = False
            hora.Text = "00"
            minuto.Text = "30"
            If novo = True Then
                txtservcomum.Visible = False
                lblgift.Visible = True
                lbtitsessao.Visible = False
                lbtitpacote.Visible = False

            End If

        End If
    End Sub

    Private Sub btnpro_Click_1(sender As Object, e As EventArgs) Handles btnpro.Click
        Panel3.Visible = True

    End Sub
    ''' <summary>
    ''' Closing Panel3 also unchecks cbvinculo. Nothing happens if the panel is already hidden.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        If Panel3.Visible = True Then
            Panel3.Visible = False
            cbvinculo.Checked = False
        End If

    End Sub

    Private Sub txtid_TextChanged(sender As Object, e As EventArgs) Handles txtid.TextChanged
        If txtid.Text = "" Then
            lblnumservice.Text = ""
        Else
            lblnumservice.Text = txtid.Text

        End If

    End Sub

    ''' <summary>
    ''' Saves a new group only when the trimmed name is non-empty and no grupoestoque row has that
    ''' exact name. Both outcomes clear the box and return focus to it.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If txtnomegrupo.Text.Trim = "" Then
            MessageBox.Show("Você precisa inserir um nome para o Grupo de Produtos")
            txtnomegrupo.Focus()
        Else
            ' Backslashes are doubled and quotes are doubled before the text is embedded, so
            ' O'Neil is sent as O''Neil. The check uses the untrimmed text.
            tabref = banco.Consulta("select  * from grupoestoque where nomegrupo='" & txtnomegrupo.Text.Replace("\", "\\").Replace("'", "''") & "' ")
            If tabref.Rows.Count = 0 Then
                'não existe a admressão
                gravanome()
                txtnomegrupo.Text = ""
                txtnomegrupo.Focus()
            Else
                MessageBox.Show("Este nome de GRUPO DE PRODUTO já está em uso")
                txtnomegrupo.Text = ""
                txtnomegrupo.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The name is set on produto before incluirnomegrupoprodutos is called, since that call takes
    ''' no arguments.
    ''' </summary>
    Private Sub gravanome()
        produto.M_nomegrupo = txtnomegrupo.Text
        produto.incluirnomegrupoprodutos()
    End Sub

    ''' <summary>
    ''' Columns are cleared first so that repeated calls do not stack extra button and checkbox
    ''' columns. If the source table is empty, the grid is left with no columns.
    ''' </summary>
    Private Sub carregagrupoprodutos()
        If titulodatagrid.Text = "Nome Grupo" Then

            gridgrupo.Columns.Clear()
            gridgrupo.DataSource = Nothing

            Dim btnExcluir As New DataGridViewButtonColumn
            btnExcluir.UseColumnTextForButtonValue = True
            btnExcluir.HeaderText = "Excluir"
            btnExcluir.Text = "X"
            btnExcluir.Name = "btn"
            btnExcluir.DefaultCellStyle.ForeColor = Color.Red
            btnExcluir.DefaultCellStyle.BackColor = Color.Red

            Dim ativo As New DataGridViewCheckBoxColumn
            ativo.Name = "Alterar"
            unicoprodutos = Form1.grupoestoque
            If Not unicoprodutos.Rows.Count = 0 Then
                gridgrupo.DataSource = unicoprodutos
                ' The unbound columns are added after binding so they come after the data columns.
                ' Index 0 is the hidden id, 1 is the editable name and 2 is the status.
                gridgrupo.Columns.AddRange(New DataGridViewColumn() {ativo})
                gridgrupo.Columns.AddRange(New DataGridViewColumn() {btnExcluir})
                gridgrupo.Columns.Item(0).Visible = False
                gridgrupo.Columns.Item(1).HeaderText = "Nome Grupo"
                gridgrupo.Columns.Item(2).HeaderText = "Status"
            End If

        Else
            ' Products mode re-queries produtos on every call and adds an Editar button before
            ' Excluir.
            var2.Clear()

            gridgrupo.Columns.Clear()

            Dim btnExcluir As New DataGridViewButtonColumn
            btnExcluir.HeaderText = "Excluir"
            btnExcluir.Text = "X"
            btnExcluir.Name = "btn"
            btnExcluir.UseColumnTextForButtonValue = True
            btnExcluir.DefaultCellStyle.ForeColor = Color.Red
            btnExcluir.DefaultCellStyle.BackColor = Color.Red

            Dim btneditar As New DataGridViewButtonColumn
            btneditar.HeaderText = "Editar"
            btneditar.Text = "<>"
            btneditar.Name = "btneditar"
            btneditar.UseColumnTextForButtonValue = True
            btneditar.DefaultCellStyle.ForeColor = Color.Yellow
            btneditar.DefaultCellStyle.BackColor = Color.Yellow

            Dim ativo As New DataGridViewCheckBoxColumn
            ativo.Name = "Ativo"

            var2 = banco.Consulta("select idproduto, nome,ativo from produtos order by nome")
            If Not var2.Rows.Count = 0 Then
                gridgrupo.DataSource = var2
                gridgrupo.Columns.AddRange(New DataGridViewColumn() {ativo})
                gridgrupo.Columns.AddRange(New DataGridViewColumn() {btneditar, btnExcluir})
                gridgrupo.Columns.Item(0).Visible = False
                gridgrupo.Columns.Item(1).HeaderText = "Nome Produto"
                gridgrupo.Columns.Item(2).HeaderText = "Status"

            End If
        End If
    End Sub

    ''' <summary>
    ''' Only column 1 is captured, into nocuste or nosele according to the mode. In any other mode
    ''' nothing is stored.
    ''' </summary>
    Private Sub gridgrupo_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles gridgrupo.CellBeginEdit
        If titulodatagrid.Text = "Centro de Custo" Then
            If e.ColumnIndex = 1 Then

                nocuste = gridgrupo.CurrentCell.Value.ToString
            End If
        ElseIf titulodatagrid.Text = "Nome Grupo" Then
            If e.ColumnIndex = 1 Then

                nosele = gridgrupo.CurrentCell.Value.ToString

            End If

        End If
    End Sub

    ''' <summary>
    ''' Column 1 holds the name of a cost centre or group; a product's name edited in the list is
    ''' not saved here. The edit is saved only when the text differs from what CellBeginEdit
    ''' captured, so leaving a cell unchanged sends nothing. The new name is stored upper-cased.
    ''' </summary>
    Private Sub gridgrupo_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles gridgrupo.CellEndEdit

        If titulodatagrid.Text = "Centro de Custo" Then
            If e.ColumnIndex = 1 Then
                ' A rename is sent only if the text changed. For example, "LIMPEZA" edited to
                ' "limpeza geral" differs, so it is saved as "LIMPEZA GERAL".
                If nocuste <> gridgrupo.CurrentCell.Value.ToString Then


                    Dim id = gridgrupo.CurrentRow.Cells(0).Value.ToString ' coluna onde ta o ID é sempre igual a 0
                    Dim nomenovo = gridgrupo.CurrentCell.Value.ToString.ToUpper

                    ' Two steps: the record is renamed by its id, then the old name in nocuste is
                    ' replaced by the new one through atualiza_nome_centro_decusto.
                    produto.M_nomenovo = nomenovo
                    produto.M_idcentrodecusto = id
                    produto.alterar_nomecusto()

                    produto.M_nomenovo = nomenovo
                    produto.M_nome = nocuste
                    produto.atualiza_nome_centro_decusto()


                End If
            End If
        ElseIf titulodatagrid.Text = "Nome Grupo" Then
            If e.ColumnIndex = 1 Then
                If nosele <> gridgrupo.CurrentCell.Value.ToString Then


                    Dim id = gridgrupo.CurrentRow.Cells(0).Value.ToString ' coluna onde ta o ID é sempre igual a 0
                    Dim nomenovo = gridgrupo.CurrentCell.Value.ToString.ToUpper

                    ' M_nomegrupo first carries the new name for alterar_nomegrupo and is then set
                    ' to the old name for the update call. Reordering these lines would send the
                    ' wrong name to one of the two calls.
                    produto.M_nomegrupo = nomenovo
                    produto.M_idgrupo = id
                    produto.alterar_nomegrupo()
                    produto.M_nomegrupo = nosele
                    produto.M_nomenovo = nomenovo
                    produto.atualiza_nome_grupo_produtoestoque()


                End If
            End If

        End If

    End Sub

End Class
