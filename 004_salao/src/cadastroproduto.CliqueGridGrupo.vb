' Handles clicks on the gridgrupo grid of the product form, choosing an action from the clicked
' column and from caption texts that tell which list is shown (groups, cost centers or products).
' Columns 1 and 5/31 switch to the edit panel and fill it from DataTables held on Form1, then take
' the starting stock from Form1.servicogeral. Column 3 flips an active flag that is read back from
' the database. Columns 4 and 6/32 delete a cost center, group or product only when nothing still
' uses it. Changes go through the shared produto object, whose M_ members are set before its
' action method is called, and query results pass through the shared var2 table; most changes then
' reload the list shown.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Partial Public Class cadastroproduto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each branch below matches one column index, and any other column does nothing. Grid cells
    ''' are read from gridgrupo.CurrentRow, not from e.RowIndex, so the row that is used is
    ''' whichever row the grid has made current.
    ''' </summary>
    Public Sub gridgrupo_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridgrupo.CellClick
        Dim idgrupo As Integer
        Dim nomegrupo As String
        Dim ativogrupo As Boolean
        Dim idcentrocusto As Integer
        Dim ativocentrodecusto As Boolean
        ' Object rather than Integer, because the product id cell value is pasted straight into
        ' the query text.
        Dim idproduto As Object
        Dim ativoproduto As Boolean

        ' Column 1 edits the product whose id is held in the form member status, not the id in the
        ' clicked row.
        If e.ColumnIndex = 1 Then

            If GroupBox10.Text = "PRODUTOS ESTOQUE" Then

                ' On the "PRODUTOS ESTOQUE" list the edit only goes on when passala holds
                ' "passala"; otherwise the click is ignored. Other lists skip this check.
                If passala = "passala" Then
                Else
                    Exit Sub
                End If

            End If

            ' Hides the list panels and shows GroupBox3 as the edit panel. The starting stock is
            ' read-only there, so it can only come from the lookup further down.
            GroupBox1.Visible = False
            GroupBox2.Visible = False

            GroupBox3.Visible = True
            GroupBox3.Text = " ALTERAÇÃO DE PRODUTOS"
            lbtitulogeral.Text = "ALTERAÇÃO DE PRODUTOS"
            lblestoque.Text = "Estoque Inicial"
            txtestinicial.ReadOnly = True
            ' Runs before any field is filled, so the texts written into cbgrupo and cbtipo below
            ' come after whatever this load puts in them.
            Call carrega_combo()
            ' Rows with codigo '02' are left out. When no row matches, GoTo skips filling the
            ' fields, but the stock lookup at sai2 still runs.
            linhasproduto = Form1.servicosuper.Select(" idproduto= '" & status & "' AND codigo <> '02' ")
            If linhasproduto.Length = 0 Then
                GoTo sai2

            Else

                ' Fields are read by column position: 0 id, 1 code, 2 name, 4 stock, 5 cost, 6
                ' notes, 7 minimum, 17 group, 18 type, 19 location, 20 manufacturer, 21 ideal
                ' stock, 22 percentage, 23 sale price, 24 NCM, 25 active. Reordering the table's
                ' columns would put values in the wrong boxes.
                txtidproduto.Text = linhasproduto(0)(0).ToString
                txtnomprod.Text = linhasproduto(0)(2).ToString
                cbgrupo.Text = linhasproduto(0)(17).ToString
                cbtipo.Text = linhasproduto(0)(18).ToString
                txtlocal.Text = linhasproduto(0)(19).ToString
                txtcodigoprod.Text = linhasproduto(0)(1).ToString
                txtfabricante.Text = linhasproduto(0)(20).ToString
                txtestmin.Text = linhasproduto(0)(7).ToString
                txtestideal.Text = linhasproduto(0)(21).ToString
                txtestinicial.Text = linhasproduto(0)(4).ToString
                txtporcentagem.Text = linhasproduto(0)(22).ToString
                txtvalorvenda.Text = linhasproduto(0)(23).ToString
                txtncm.Text = linhasproduto(0)(24).ToString
                txtobs.Text = linhasproduto(0)(6).ToString
                txtvalorcusto.Text = linhasproduto(0)(5).ToString



                Dim valorativo As Object = linhasproduto(0)(25)
                ' Late-bound comparison of the Object value from column 25.
                If valorativo = True Then
                    ckativo.Checked = True
                Else
                    ckativo.Checked = False
                End If

            End If

sai2:

            ' Only idproduto filters this lookup. When nothing is found, the starting stock shows
            ' 0.
            linhasproduto = Form1.servicogeral.Select(" idproduto= '" & status & "' ")

            If linhasproduto.Length = 0 Then
                txtestinicial.Text = 0
            Else
                Dim resultado As Object = linhasproduto(0)(4)
                ' These checks are separate Ifs, so the last one that matches sets the text. Only
                ' "Cx" looks at cbtipo; the rest look at textapresentacao. Un, Lt, Sc, Pct and Cx
                ' go through CInt, which rounds half to even (2.5 gives 2, 3.5 gives 4). Dz, kg,
                ' g, L, Cm, M and ml keep decimals. If none matches, the box keeps its earlier
                ' text.
                If cbtipo.Text = "Cx" Then : txtestinicial.Text = CInt(resultado) : End If
                If textapresentacao.Text = "Un" Then : txtestinicial.Text = CInt(resultado) : End If
                If textapresentacao.Text = "Dz" Then : txtestinicial.Text = CDec(resultado) : End If
                If textapresentacao.Text = "kg" Then : txtestinicial.Text = CDec(resultado) : End If
                If textapresentacao.Text = "g" Then : txtestinicial.Text = CDec(resultado) : End If
                If textapresentacao.Text = "Lt" Then : txtestinicial.Text = CInt(resultado) : End If
                If textapresentacao.Text = "L" Then : txtestinicial.Text = CDec(resultado) : End If
                If textapresentacao.Text = "Cm" Then : txtestinicial.Text = CDec(resultado) : End If
                If textapresentacao.Text = "M" Then : txtestinicial.Text = CDec(resultado) : End If
                If textapresentacao.Text = "Sc" Then : txtestinicial.Text = CInt(resultado) : End If
                If textapresentacao.Text = "Pct" Then : txtestinicial.Text = CInt(resultado) : End If
                If textapresentacao.Text = "ml" Then : txtestinicial.Text = CDec(resultado) : End If
            End If


        ElseIf e.ColumnIndex = 2 Then
            ' On the stock list column 2 ends the click; elsewhere it does nothing either.
            If GroupBox10.Text = "PRODUTOS ESTOQUE" Then

                Exit Sub

            End If

        ElseIf e.ColumnIndex = 3 Then

            ' Column 3 toggles the active flag. The current flag is read again from the table, so
            ' the toggle flips the stored value rather than the one shown in the grid. An id
            ' that is no longer in the table ends the click.
            If titulodatagrid.Text = "Nome Grupo" Then
                Dim ativogravado As Boolean
                ' The grid's cell 3 value is read into ativogrupo, but the decision below uses the
                ' value stored in the table.
                idgrupo = gridgrupo.CurrentRow.Cells(0).Value
                ativogrupo = Convert.ToBoolean(gridgrupo.CurrentRow.Cells(3).Value)

                var2.Clear()
                var2 = banco.Consulta("select ativo from grupoestoque where idgrupo= '" & idgrupo & "'")
                If var2.Rows.Count = 0 Then Exit Sub
                ativogravado = var2.Rows(0).Item(0)
                ' Stored True sends False, and stored False sends True. This branch passes a
                ' Boolean; the cost center and product branches pass the strings "False" and
                ' "True".
                If ativogravado = True Then
                    produto.M_idgrupo = idgrupo
                    produto.M_alterarnomegrupoproduto = False
                Else
                    produto.M_idgrupo = idgrupo
                    produto.M_alterarnomegrupoproduto = True
                End If
                ' Saves the flag, then shows GroupBox2 and reloads the group list so the grid
                ' shows the new value.
                produto.alterar_nomegrupoprodutos()
                GroupBox1.Visible = False
                GroupBox2.Visible = True

                Call carregagrupoprodutos()

            ElseIf titulodatagrid.Text = "Centro de Custo" Then
                Dim ativogravado As Boolean
                idcentrocusto = gridgrupo.CurrentRow.Cells(0).Value
                ativocentrodecusto = Convert.ToBoolean(gridgrupo.CurrentRow.Cells(3).Value)

                var2.Clear()
                var2 = banco.Consulta("select ativo from centrodecustoestoque where idcentrodecusto= '" & idcentrocusto & "'")
                If var2.Rows.Count = 0 Then Exit Sub
                ativogravado = var2.Rows(0).Item(0)
                If ativogravado = True Then
                    produto.M_idcentrodecusto = idcentrocusto
                    produto.M_ativo = "False"
                Else
                    produto.M_idcentrodecusto = idcentrocusto
                    produto.M_ativo = "True"
                End If
                produto.alterar_ativocentrocusto()
                GroupBox1.Visible = False
                GroupBox2.Visible = True

                ' Reloads the cost center list by calling that menu item's click handler directly.
                Call ALTERAÇÃODECENTRODECUSTOSEXCLUSÃODECENTRODECUSTOSToolStripMenuItem_Click(sender, e)

            Else
                Dim ativogravado As Boolean
                idproduto = gridgrupo.CurrentRow.Cells(0).Value
                ativoproduto = Convert.ToBoolean(gridgrupo.CurrentRow.Cells(3).Value)

                var2.Clear()
                var2 = banco.Consulta("select ativo from produtos where idproduto= '" & idproduto & "'")
                If var2.Rows.Count = 0 Then Exit Sub
                ativogravado = var2.Rows(0).Item(0)
                If ativogravado = True Then
                    produto.M_idproduto = idproduto
                    produto.M_alterarnomeproduto = "False"
                Else
                    produto.M_idproduto = idproduto
                    produto.M_alterarnomeproduto = "True"
                End If
                produto.alterar_nomeprodutos()
                GroupBox1.Visible = False
                GroupBox2.Visible = True

                ' Reloads the product list through the product menu handler, the same way the cost
                ' center branch does.
                Call ALTERAÇÃODEPRODUTOSToolStripMenuItem_Click(sender, e)
            End If

        ElseIf e.ColumnIndex = 4 Then

            ' Column 4 deletes. A cost center counts as in use when any stock entry names it in
            ' entradaprodutosestoque.centrodecusto; a group counts as in use when any product has
            ' it in nomedogrupo. Names are passed through MySqlHelper.EscapeString before they go
            ' into the query.
            If titulodatagrid.Text = "Centro de Custo" Then


                idcentrocusto = gridgrupo.CurrentRow.Cells(0).Value
                Dim Nome_centrocusto As Object = gridgrupo.CurrentRow.Cells(1).Value

                var2.Clear()
                var2 = banco.Consulta("select * from entradaprodutosestoque where centrodecusto = '" & MySqlHelper.EscapeString(Convert.ToString(Nome_centrocusto)) & "'")
                If var2.Rows.Count = 0 Then
                    If MessageBox.Show("DESEJA MESMO REMOVER O CENTRO DE CUSTO? ATENÇÃO!!!", "", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                        produto.M_idcentrodecusto = idcentrocusto
                        ' Deletes by id, although the usage check was done by name.
                        produto.excluirnomecusto()
                    Else
                        Exit Sub
                    End If

                Else
                    MessageBox.Show("Este nome de CENTRO DE CUSTO está sendo utilizado no movimento de estoque. Para remover um CENTRO DE CUSTO ele não pode estar sendo usado por nenhuma movimentação no estoque. Para não ser mais utilizado clique em alterar para desativar este CENTRO DE CUSTO e assim não ser utilizado em novas entradas no estoque ou altere as entradas com este CENTRO DE CUSTO.", "", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Hand)
                End If

                ' Every path for cost centers ends here, so the focus calls after this If are
                ' reached only for groups and other titles.
                Exit Sub

            ElseIf titulodatagrid.Text = "Nome Grupo" Then
                idgrupo = gridgrupo.CurrentRow.Cells(0).Value
                nomegrupo = gridgrupo.CurrentRow.Cells(1).Value
                var2.Clear()
                ' A Nothing name is searched as an empty string.
                var2 = banco.Consulta("select * from produtos where nomedogrupo = '" & MySqlHelper.EscapeString(If(nomegrupo, "")) & "'")
                If var2.Rows.Count = 0 Then
                    ' Yes falls through to the delete after End If. No reloads the group list and
                    ' ends the click.
                    If MessageBox.Show("DESEJA MESMO REMOVER O GRUPO? ATENÇÃO!!!", "", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    Else
                        Call carregagrupoprodutos()
                        Exit Sub
                    End If
                    produto.M_idgrupo = idgrupo
                    produto.excluirnomegrupo()
                    Call carregagrupoprodutos()
                Else
                    ' The group is in use. The user is told to deactivate it instead, and the list
                    ' is reloaded.
                    MessageBox.Show("Este nome de Grupo está sendo utilizado no cadastro de produtos. Para remover um Grupo ele não pode estar sendo usado por nenhum produto no estoque. Para não ser mais utilizado clique em alterar para desativar este nome e assim não ser utilizado em novos cadastros.", "", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Hand)
                    Call carregagrupoprodutos()
                End If

            End If
            ' txtnumprodu gets focus last, so it ends up focused.
            txtvalorcusto.Focus()
            txtnumprodu.Focus()

        ElseIf e.ColumnIndex = 31 Or e.ColumnIndex = 5 Then

            ' Same edit panel setup as column 1, but the id comes from the clicked row, and the
            ' data comes from Form1.produtosuper.
            GroupBox1.Visible = False
            GroupBox2.Visible = False

            GroupBox3.Visible = True
            GroupBox3.Text = " ALTERAÇÃO DE PRODUTOS"
            lbtitulogeral.Text = "ALTERAÇÃO DE PRODUTOS"
            lblestoque.Text = "Estoque Inicial"
            txtestinicial.ReadOnly = True
            Call carrega_combo()
            Dim idp As Object = gridgrupo.CurrentRow.Cells(0).Value
            Dim nomep As Object = gridgrupo.CurrentRow.Cells(1).Value
            ' An empty id cell ends the click before any lookup.
            If idp = Nothing Then
                Exit Sub
            End If
            linhasproduto = Form1.produtosuper.Select(" idproduto= '" & idp & "' AND codigo <> '02' ")
            If linhasproduto.Length = 0 Then
                GoTo sai
            Else

                txtidproduto.Text = linhasproduto(0)(0).ToString

                txtnomprod.Text = linhasproduto(0)(2).ToString

                ' Unlike column 1, null fields get defaults here: "Selecione" for group, type,
                ' location and code, an empty string for manufacturer, NCM and notes, and 0 for
                ' the numbers.
                If Not IsDBNull(linhasproduto(0)(17)) Then
                    cbgrupo.Text = linhasproduto(0)(17).ToString
                Else
                    cbgrupo.Text = "Selecione"
                End If
                If Not IsDBNull(linhasproduto(0)(18)) Then
                    cbtipo.Text = linhasproduto(0)(18).ToString
                Else
                    cbtipo.Text = "Selecione"
                End If
                If Not IsDBNull(linhasproduto(0)(19)) Then
                    txtlocal.Text = linhasproduto(0)(19).ToString
                Else
                    txtlocal.Text = "Selecione"
                End If
                If Not IsDBNull(linhasproduto(0)(1)) Then
                    txtcodigoprod.Text = linhasproduto(0)(1).ToString
                Else
                    txtcodigoprod.Text = "Selecione"
                End If
                If Not IsDBNull(linhasproduto(0)(20)) Then
                    txtfabricante.Text = linhasproduto(0)(20).ToString
                Else
                    txtfabricante.Text = ""
                End If
                If Not IsDBNull(linhasproduto(0)(7)) Then
                    txtestmin.Text = linhasproduto(0)(7).ToString
                Else
                    txtestmin.Text = 0
                End If
                If Not IsDBNull(linhasproduto(0)(21)) Then
                    txtestideal.Text = linhasproduto(0)(21).ToString
                Else
                    txtestideal.Text = 0
                End If
                If Not IsDBNull(linhasproduto(0)(22)) Then
                    txtporcentagem.Text = linhasproduto(0)(22).ToString
                Else
                    txtporcentagem.Text = 0
                End If

                If Not IsDBNull(linhasproduto(0)(23)) Then
                    txtvalorvenda.Text = linhasproduto(0)(23).ToString
                Else
                    txtvalorvenda.Text = 0
                End If
                If Not IsDBNull(linhasproduto(0)(24)) Then
                    txtncm.Text = linhasproduto(0)(24).ToString
                Else
                    txtncm.Text = ""
                End If
                If Not IsDBNull(linhasproduto(0)(6)) Then
                    txtobs.Text = linhasproduto(0)(6).ToString
                Else
                    txtobs.Text = ""
                End If
                If Not IsDBNull(linhasproduto(0)(5)) Then
                    txtvalorcusto.Text = linhasproduto(0)(5).ToString
                Else
                    txtvalorcusto.Text = 0
                End If
                Dim valorativo As Object = linhasproduto(0)(25)
                If valorativo = True Then
                    ckativo.Checked = True
                Else
                    ckativo.Checked = False
                End If

            End If
sai:

            ' Same stock lookup and unit handling as column 1. This branch never fills
            ' txtestinicial from the product row, so if no unit matches, the box keeps the text it
            ' had before.
            linhasproduto = Form1.servicogeral.Select(" idproduto= '" & idp & "' ")

            If linhasproduto.Length = 0 Then
                txtestinicial.Text = 0
            Else
                Dim resultado As Object = linhasproduto(0)(4)
                If cbtipo.Text = "Cx" Then : txtestinicial.Text = CInt(resultado) : End If
                If textapresentacao.Text = "Un" Then : txtestinicial.Text = CInt(resultado) : End If
                If textapresentacao.Text = "Dz" Then : txtestinicial.Text = CDec(resultado) : End If
                If textapresentacao.Text = "kg" Then : txtestinicial.Text = CDec(resultado) : End If
                If textapresentacao.Text = "g" Then : txtestinicial.Text = CDec(resultado) : End If
                If textapresentacao.Text = "Lt" Then : txtestinicial.Text = CInt(resultado) : End If
                If textapresentacao.Text = "L" Then : txtestinicial.Text = CDec(resultado) : End If
                If textapresentacao.Text = "Cm" Then : txtestinicial.Text = CDec(resultado) : End If
                If textapresentacao.Text = "M" Then : txtestinicial.Text = CDec(resultado) : End If
                If textapresentacao.Text = "Sc" Then : txtestinicial.Text = CInt(resultado) : End If
                If textapresentacao.Text = "Pct" Then : txtestinicial.Text = CInt(resultado) : End If
                If textapresentacao.Text = "ml" Then : txtestinicial.Text = CDec(resultado) : End If
            End If

        ElseIf e.ColumnIndex = 6 Or e.ColumnIndex = 32 Then
            ' Columns 6 and 32 delete a product. The cell value is converted to Integer for the
            ' id.
            Dim idprodutoexcluir As Integer = gridgrupo.CurrentRow.Cells(0).Value
            Dim nomep As Object = gridgrupo.CurrentRow.Cells(1).Value

            var2.Clear()
            var2 = banco.Consulta("select qtdatu from produtos where idproduto = '" & idprodutoexcluir & "'")
            If var2.Rows.Count = 0 Then Exit Sub
            ' A product id that is no longer in produtos ends the click.
            Dim qtdatu As Integer = var2.Rows(0).Item(0)

            ' Deletion is allowed only when the stored quantity, converted to Integer, is 0. For
            ' example, a stored 3 shows the warning and reloads the list. The value is converted
            ' with rounding, so a stored 0.4 becomes 0 and counts as empty.
            If qtdatu = 0 Then
                If MessageBox.Show("DESEJA MESMO REMOVER O PRODUTO? ATENÇÃO!!!", "", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    produto.M_idproduto = idprodutoexcluir
                    produto.excluirproduto()
                    ' After the delete, Form1.atucadproduto is called and the product list is
                    ' reloaded through its menu handler.
                    Form1.atucadproduto()
                    Call ALTERAÇÃODEPRODUTOSToolStripMenuItem_Click(sender, e)
                Else
                    Exit Sub
                End If
                produto.M_idproduto = idprodutoexcluir

            Else
                ' The product still has stock. The user is told to deactivate it instead, and the
                ' list is reloaded.
                MessageBox.Show("Este Produto está sendo usado no Estoque. Para remover um produto ele não pode ter qunatidade no estoque. Para não ser mais utilizado clique em alterar para desativar este Produto e assim não ter novas entradas no estoque.", "", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Hand)
                Call ALTERAÇÃODEPRODUTOSToolStripMenuItem_Click(sender, e)
            End If

        End If


    End Sub


End Class
