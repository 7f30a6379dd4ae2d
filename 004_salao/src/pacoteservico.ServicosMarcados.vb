Imports System.Data.SqlClient
Imports System
Imports System.Data
Imports System.IO
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing


Partial Public Class pacoteservico
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Remove button (column 6) of an item. After a Yes, it deletes the item, removes the grid row,
    ''' recomputes the total, runs alteraprecopacoteDN and reloads the form. The reload empties
    ''' gridservicos, so ajusta_gridmarcados then refills it for the same idtrec2. Any exception
    ''' shows one generic error message, and the steps already run stay in place.
    ''' </summary>
    Private Sub gridservicos_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridservicos.CellClick


        If e.ColumnIndex = 6 Then



            If MessageBox.Show("Deseja Remover do Pacote este serviço?", "Atenção", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

                Exit Sub

            End If


            Try
                ' When this is the quote's only row, the quote header itself is deleted first and
                ' the total and client name are cleared, so no header is left without items.
                If gridservicos.Rows.Count = 1 Then

                    sql = "delete  from pacoteDN where idpacoteDN = '" & idtrec2 & "'"
                    banco.EXECUTAR_COMANDO(sql)
                    txttot.Text = ""
                    nomecliente.Text = ""

                End If
                ' The item id is the hidden column 0 of CurrentRow, taken from the first column of
                ' its servicospacotesDN row.
                sql = "delete  from servicospacotesDN where idpacoteservico = '" & gridservicos.CurrentRow.Cells(0).Value & "'"
                banco.EXECUTAR_COMANDO(sql)
                gridservicos.Rows.Remove(gridservicos.CurrentRow)
                soma()
                pacote.alteraprecopacoteDN()
                pacoteservico_Load(sender, e)
                ajusta_gridmarcados()

            Catch ex As Exception

                MessageBox.Show("Erro ao excluir o serviço", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try


        End If
    End Sub


    ''' <summary>
    ''' A click on a quantity, discount or subtotal opens it for editing at once (CellEndEdit then
    ''' saves it); the Remove button of column 6 is gridservicos_CellClick's, so it is left to it.
    ''' </summary>
    Private Sub gridservicos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridservicos.CellContentClick
        If e.RowIndex >= 0 AndAlso {"qtd", "desco", "sub"}.Contains(gridservicos.Columns(e.ColumnIndex).Name) Then gridservicos.BeginEdit(True)
    End Sub

    ''' <summary>
    ''' Adds up column 5 (subtotal) of every gridservicos row and writes the sum as "R$ ##,##0.00".
    ''' For subtotals 90 and 40.5, the sum 130.5 shows with two decimals and the current culture's
    ''' separators. Writing txttot raises txttot_TextChanged, which enables adding services when the
    ''' sum is nonzero.
    ''' </summary>
    Public Sub soma()

        Dim i As Integer
        Dim cont2 As Decimal
        For i = 0 To gridservicos.Rows.Count - 1
            cont2 = cont2 + CDec(gridservicos(5, i).Value.ToString)

        Next
        txttot.Text = Format(cont2, "R$ ##,##0.00")

    End Sub

    ''' <summary>
    ''' Draws icons over gridmarcados' button columns on data rows: print on column 8, delete on
    ''' column 7 and a status icon on column 6. Column 9 (PDF) keeps its text. Each icon is 10×10,
    ''' placed 10 px right and 5 px below the cell's corner after the default cell is painted. A
    ''' missing file is downloaded and that paint exits without the icon. Using disposes each image,
    ''' which frees the file.
    ''' </summary>
    Private Sub gridmarcados_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles gridmarcados.CellPainting
        Dim IconColumn As Integer = 8

        If e.ColumnIndex = IconColumn AndAlso e.RowIndex >= 0 Then
            e.Paint(e.CellBounds, DataGridViewPaintParts.All)
            Dim cell As DataGridViewButtonCell = TryCast(gridmarcados(7, e.RowIndex), DataGridViewButtonCell)
            If System.IO.File.Exists(Application.StartupPath & "C:\OS Admin\imagens\print.png") = False Then
                If Not System.IO.File.Exists("C:/OS Admin/imagens/print.png") Then
                    My.Computer.Network.DownloadFile("http://www.imagens-programa.example/programa2/imagens/print.png", "C:/OS Admin/imagens/print.png", "", "", True, 500, True)
                    Exit Sub
                End If
            End If
            Using Edit As Image = Image.FromFile("C:\OS Admin\imagens\print.png")
                e.Graphics.DrawImage(Edit, e.CellBounds.Left + 10, e.CellBounds.Top + 5, 10, 10)
            End Using
            e.Handled = True
        End If

        If e.ColumnIndex = 7 AndAlso e.RowIndex >= 0 Then
            e.Paint(e.CellBounds, DataGridViewPaintParts.All)
            Dim cell As DataGridViewButtonCell = TryCast(gridmarcados(6, e.RowIndex), DataGridViewButtonCell)
            If System.IO.File.Exists(Application.StartupPath & "C:\OS Admin\imagens\delete.png") = False Then
                If Not System.IO.File.Exists("C:/OS Admin/imagens/delete.png") Then
                    My.Computer.Network.DownloadFile("http://www.imagens-programa.example/programa2/imagens/delete.png", "C:/OS Admin/imagens/delete.png", "", "", True, 500, True)
                    Exit Sub
                End If
            End If
            Using Edit As Image = Image.FromFile("C:\OS Admin\imagens\delete.png")
                e.Graphics.DrawImage(Edit, e.CellBounds.Left + 10, e.CellBounds.Top + 5, 10, 10)
            End Using
            e.Handled = True
        End If

        If e.ColumnIndex = 6 AndAlso e.RowIndex >= 0 Then
            e.Paint(e.CellBounds, DataGridViewPaintParts.All)
            Dim cell As DataGridViewButtonCell = TryCast(gridmarcados(5, e.RowIndex), DataGridViewButtonCell)

            If System.IO.File.Exists(Application.StartupPath & "C:\OS Admin\imagens\shopping.png") = False Then
                If Not System.IO.File.Exists("C:/OS Admin/imagens/shopping.png") Then
                    My.Computer.Network.DownloadFile("http://www.imagens-programa.example/programa2/imagens/shopping.png", "C:/OS Admin/imagens/shopping.png", "", "", True, 500, True)
                    Exit Sub
                End If
            End If

            If System.IO.File.Exists(Application.StartupPath & "C:\BririTra\imagens\ok.png") = False Then
                If Not System.IO.File.Exists("C:/OS Admin/imagens/ok.png") Then
                    My.Computer.Network.DownloadFile("http://www.imagens-programa.example/programa2/imagens/ok.png", "C:/OS Admin/imagens/ok.png", "", "", True, 500, True)
                    Exit Sub
                End If
            End If

            ' Cell 5 is the hidden finalizado value: a "True" row gets the ok icon and anything
            ' else gets the shopping icon. Both files are checked before either one is drawn.
            If gridmarcados(5, e.RowIndex).Value = True Then
                Using Edit As Image = Image.FromFile("C:\OS Admin\imagens\ok.png")
                    e.Graphics.DrawImage(Edit, e.CellBounds.Left + 10, e.CellBounds.Top + 5, 10, 10)
                End Using
                e.Handled = True
            Else
                Using Edit As Image = Image.FromFile("C:\OS Admin\imagens\shopping.png")
                    e.Graphics.DrawImage(Edit, e.CellBounds.Left + 10, e.CellBounds.Top + 5, 10, 10)
                End Using
                e.Handled = True


            End If

        End If


    End Sub
    Sub array()

        Dim i As Integer


        rel.Clear()
        ' Nine slots, indexes 0 to 8, are reused for every row. Rows.Add copies the values into a
        ' new DataRow, so reusing the array does not change rows already added.
        Dim row(8) As Object 'Change this to the number of columns you have
        For i = 0 To var3.Rows.Count - 1
            If Not IsDBNull(var3.Rows(i)("nomeservico")) Then
                row(0) = var3.Rows(i)("nomeservico")
            Else
                row(0) = "'"
            End If
            If Not IsDBNull(var3.Rows(i)("nomecliente")) Then
                row(1) = var3.Rows(i)("nomecliente").ToString
            Else
                row(1) = "00:00"
            End If

            If Not IsDBNull(var3.Rows(i)("servico_realizado")) Then
                row(2) = var3.Rows(i)("servico_realizado")
            Else
                row(2) = ""
            End If
            If Not IsDBNull(var3.Rows(i)("dataservico")) Then
                row(3) = var3.Rows(i)("dataservico")
            Else
                row(3) = 0
            End If
            If Not IsDBNull(var3.Rows(i)("preco")) Then
                row(4) = var3.Rows(i)("preco")
            Else
                row(4) = ""
            End If
            If Not IsDBNull(var3.Rows(i)("imagem")) Then
                row(5) = var3.Rows(i)("imagem")
            Else
                row(5) = ""
            End If
            If Not IsDBNull(var3.Rows(i)("qtd")) Then
                row(6) = var3.Rows(i)("qtd")
            Else
                row(6) = 1
            End If
            If Not IsDBNull(var3.Rows(i)("desco")) Then
                row(7) = var3.Rows(i)("desco")
            Else
                row(7) = 0
            End If
            If Not IsDBNull(var3.Rows(i)("sub")) Then
                row(8) = var3.Rows(i)("sub")
            Else
                row(8) = 1
            End If


            rel.Rows.Add(row)

        Next


    End Sub
    ''' <summary>
    ''' Dispatches on the button column clicked in gridmarcados: 8 prints the quote, 9 hands over to
    ''' btpdf_Click, 7 deletes the quote and its items, and 6 approves it. The row acted on is
    ''' CurrentRow.
    ''' </summary>
    Private Sub gridmarcados_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridmarcados.CellContentClick

        If IsDBNull(gridmarcados.CurrentRow.Cells(0).Value) Then
            Exit Sub
        End If


        If e.ColumnIndex = 8 Then
            If Not MessageBox.Show("Deseja imprimir relatório do Orçamento para " & gridmarcados.CurrentRow.Cells(3).Value.ToString.ToUpper & " ?", "Atenção", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

                Try
                    Dim rpcnooiva As rpcnoiva
                    idtrec2 = gridmarcados.CurrentRow.Cells(0).Value
                    nomecliente.Text = gridmarcados.CurrentRow.Cells(3).Value


                    ' Loads the quote's items whose ordenada is 'False' into var3, the table
                    ' array() reads.
                    var3 = banco.Consulta("select * from servicospacotesDN where idpacoteDN='" & idtrec2 & "'  and ordenada='False' order by nomeservico")


                    ' Adds an imagem byte-array column to var3. Its default is the first cell of
                    ' Form1.tablogo, or an empty array when that table has no rows, so every item
                    ' row carries the logo into the report.
                    Dim col As Object
                    col = New DataColumn()
                    col.dataType = System.Type.GetType("System.Byte[]")
                    col.AllowDBNull = True
                    col.ColumnName = "imagem"
                    If Form1.tablogo.Rows.Count > 0 Then
                        col.DefaultValue = Form1.tablogo.Rows(0)(0)
                    Else
                        col.DefaultValue = New Byte() {}
                    End If

                    var3.Columns.Add(col)

                    ' A quote with no listed items opens no report and shows no message.
                    If var3.Rows.Count = 0 Then
                        Exit Sub
                    End If

                    ' rel is filled before the viewer is shown, then handed to a new rpcnoiva
                    ' report as its data source.
                    array()

                    frmimp.Show()

                    rpcnooiva = New rpcnoiva
                    rpcnooiva.SetDataSource(rel)
                    frmimp.CrystalReportViewer1.ReportSource = rpcnooiva
                Catch ex As Exception
                    MessageBox.Show("Erro ao gerar o relatório", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)


                End Try

            End If
        End If

        ' btpdf_Click receives this handler's arguments unchanged.
        If e.ColumnIndex = 9 Then
            btpdf_Click(sender, e)
        End If


        ' Deletes the header and then every item of the quote by idpacoteDN, as two separate
        ' commands. It then empties gridservicos and reloads the form.
        If e.ColumnIndex = 7 Then

            If MessageBox.Show("Deseja remover este Orçamento e seus itens?", "Atenção", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

                Exit Sub

            End If


            Try

                idtrec2 = gridmarcados.CurrentRow.Cells(0).Value
                sql = "delete  from pacoteDN where idpacoteDN = '" & idtrec2 & "'"
                banco.EXECUTAR_COMANDO(sql)
                txttot.Text = ""
                nomecliente.Text = ""

                sql = "delete  from servicospacotesDN where idpacoteDN = '" & idtrec2 & "'"
                banco.EXECUTAR_COMANDO(sql)
                gridservicos.Rows.Clear()
                pacoteservico_Load(sender, e)

            Catch ex As Exception

                MessageBox.Show("Houve um problema ao excluir o serviço. Verifique se tudo occoreu corretamente", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If


        ' A quote already marked finalizado is left alone. Otherwise finalizado is set to 'True'
        ' and the form reloaded. The load lists only quotes whose finalizado is 'false', so the
        ' approved quote then leaves the list.
        If e.ColumnIndex = 6 Then

            If gridmarcados.Rows(e.RowIndex).Cells(5).Value = True Then
                Exit Sub
            End If

            sql = "update pacoteDN set finalizado = 'True' where idpacoteDN = '" & gridmarcados.CurrentRow.Cells(0).Value & "'"
            banco.EXECUTAR_COMANDO(sql)

            pacoteservico_Load(sender, e)


        End If
    End Sub

    ''' <summary>
    ''' Binds cbprofissa to a list that starts with a placeholder meusdados of id 1000000. It then
    ''' holds the id (column 0) and name (column 1) of each professional with a non-empty name;
    ''' getName is shown and getId is the value. With no professionals the combo is left as it was.
    ''' status is set True after binding.
    ''' </summary>
    Sub carrega_combo3()

        Dim ArrayNames As New ArrayList
        Dim varsuper As DataRow()
        ArrayNames.Clear()

        varsuper = Form1.profissionalsuper.Select("nome <> ''")
        If varsuper.Length <> 0 Then
            ArrayNames.Add(New meusdados(1000000, "Selecione o Profissional"))
            For i As Integer = 0 To varsuper.Length - 1
                ArrayNames.Add(New meusdados(varsuper(i)(0), varsuper(i)(1)))
            Next
            With Me.cbprofissa
                .DataSource = ArrayNames
                .DisplayMember = "getName"
                .ValueMember = "getId"
            End With
            status = True
        Else

        End If
    End Sub
    ''' <summary>
    ''' Same binding for cboprod, built from the code-02 services of the load's linhas filter. Names
    ''' come from column 2, and the placeholder "Selecione o serviço" is the text btnroxo_Click
    ''' checks for.
    ''' </summary>
    Sub carrega_combo2()

        Dim ArrayNames As New ArrayList
        Dim varsuper As DataRow()
        ArrayNames.Clear()

        varsuper = Form1.servicosuper.Select("codigo='02' and sessao='False' and pacote='False' and gift='False'")
        If varsuper.Length <> 0 Then
            ArrayNames.Add(New meusdados(1000000, "Selecione o serviço"))
            For i As Integer = 0 To varsuper.Length - 1
                ArrayNames.Add(New meusdados(varsuper(i)(0), varsuper(i)(2)))
            Next
            With Me.cboprod
                .DataSource = ArrayNames
                .DisplayMember = "getName"
                .ValueMember = "getId"
            End With
            status = True
        Else

        End If
    End Sub

    ''' <summary>
    ''' Only ever enables the add-service controls; disabling happens in pacoteservico_Load. A total
    ''' of zero or an empty text leaves them as they are.
    ''' </summary>
    Private Sub txttot_TextChanged(sender As Object, e As System.EventArgs) Handles txttot.TextChanged
        'SE TIVER CLIENTE, LIBERA A ADIÇÃO DE SERVIÇOS 2
        Dim x As Object = Replace(txttot.Text, "R$", "")
        If x <> "" AndAlso x <> 0 Then
            cboprod.Enabled = True
            btnroxo.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Keeps the chosen service's id in Temp, its name in valor and its price (column 5) in
    ''' precosegundo for btnroxo_Click. The compared text is what a nested meusdados object's
    ''' default ToString gives, which SelectedValue can return while the list is being bound; that
    ''' case is skipped. When no service matches, for example when the placeholder's id matches
    ''' none, precosegundo keeps its previous value.
    ''' </summary>
    Private Sub cboprod_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboprod.SelectedIndexChanged

        Temp = cboprod.SelectedValue.ToString
        valor = cboprod.Text
        Dim varbuscaproduto As DataRow()
        If Temp = "salao.pacoteservico+meusdados" Then

        Else

            varbuscaproduto = Form1.servicosuper.Select("codigo='02' and sessao='False' and idproduto='" & Temp & "' ")
            If varbuscaproduto.Length <> 0 Then

                precosegundo = varbuscaproduto(0)(5)

            Else

                Exit Sub

            End If

        End If
    End Sub

    ''' <summary>
    ''' Adds the selected service to the quote opened by double-click, using idtrec2, idcli and
    ''' nomecliente. With the placeholder selected, it shows the selservico hint in place of
    ''' nomecliente instead; selservico_LostFocus swaps them back.
    ''' </summary>
    Private Sub btnroxo_Click(sender As System.Object, e As System.EventArgs) Handles btnroxo.Click

        If cboprod.Text = "Selecione o serviço" Then
            selservico.Visible = True
            nomecliente.Visible = False
            selservico.Focus()
        Else

            pacote.M_idpacoteDN = idtrec2
            pacote.M_idservico = Temp
            pacote.M_nomeservico = valor
            pacote.M_idcliente = idcli.Text
            pacote.M_nomecliente = nomecliente.Text
            pacote.M_servicorealizado = False
            pacote.M_idagenda = 0
            pacote.M_idagendaservico = 0
            pacote.M_dataservico = "2011-11-11"
            pacote.M_ordenada = False
            pacote.M_aprovado = False
            pacote.M_aprovado = False
            pacote.M_valor = precosegundo

            pacote.insere_items_pacote()

            ' The new row shows quantity 1, discount 0 and a subtotal equal to the price, so soma
            ' can include it. It is replaced once the reload clears the grid and
            ' ajusta_gridmarcados reloads the items from the database.
            gridservicos.Rows.Add(Temp, valor, 1, precosegundo, 0, precosegundo)
            soma()


            pacote.alteraprecopacoteDN()
            ' The load reads neither argument, so Nothing is passed.
            pacoteservico_Load(Nothing, Nothing)
            ajusta_gridmarcados()
        End If

    End Sub
    ''' <summary>
    ''' Reloads the items of quote idtrec2 into gridservicos (not gridmarcados), overwriting var3.
    ''' It ends with soma, so txttot matches the reloaded rows.
    ''' </summary>
    Sub ajusta_gridmarcados()


        var3 = banco.Consulta("select * from servicospacotesDN where idpacoteDN='" & idtrec2 & "'  and ordenada='False' order by nomeservico")

        gridservicos.Columns.Clear()

        gridservicos.Columns.Add("idservico", "idservico")

        gridservicos.Columns.Add("nomeservico", "Serviço")

        ' The columns gridmarcados_CellDoubleClick builds, which soma, CellEndEdit and the Remove
        ' button of gridservicos_CellClick (column 6) read by position.
        gridservicos.Columns.Add("qtd", "Qtd")
        gridservicos.Columns.Add("preco", "Preço")
        gridservicos.Columns.Add("desco", "Desc")
        gridservicos.Columns.Add("sub", "Sub Tot")
        gridservicos.Columns(1).ReadOnly = True
        gridservicos.Columns(3).ReadOnly = True

        Dim BtnCol As New DataGridViewButtonColumn
        gridservicos.Columns.Add(BtnCol)
        BtnCol.HeaderText = "Remover"
        BtnCol.Text = "Remove"
        BtnCol.Name = "btn"
        BtnCol.UseColumnTextForButtonValue = True
        BtnCol.Width = 80
        ' Item columns 0, 3, 13, 12, 14 and 15 fill grid columns 0–5, the same mapping as
        ' gridmarcados_CellDoubleClick.
        For i = 0 To var3.Rows.Count - 1
            gridservicos.Rows.Add(var3.Rows(i).Item(0).ToString, var3.Rows(i).Item(3).ToString, var3.Rows(i).Item(13).ToString, var3.Rows(i).Item(12).ToString, var3.Rows(i).Item(14).ToString, var3.Rows(i).Item(15).ToString)


        Next
        gridservicos.Columns(0).Visible = False
        gridservicos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        soma()
    End Sub
    ''' <summary>
    ''' Ends the hint that btnroxo_Click shows when no service is chosen.
    ''' </summary>
    Private Sub selservico_LostFocus(sender As Object, e As System.EventArgs) Handles selservico.LostFocus
        selservico.Visible = False
        nomecliente.Visible = True


    End Sub
    ''' <summary>
    ''' Builds a quote from dgdgrade like Button3_Click, but needs at least two rows and takes the
    ''' value from column 4. It uses a fixed dataservico and sets no quantity, discount or total.
    ''' M_aprovado is assigned True and then False, so False is what insere_items_pacote sees. It
    ''' has no Handles clause of its own.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs)
        If txtidcliente.Text = "" Or lblcliente.Text = "" Then
            MessageBox.Show("SELECIONE UM CLIENTE PARA INSERIR OS SERVIÇOS NO ORÇAMENTO.")
            Call Button1_Click(sender, e)
            Exit Sub
        End If
        If dgdgrade.Rows.Count <= 1 Then
            MessageBox.Show("SELECIONE 2 OU MAIS SERVIÇOS PARA O ORÇAMENTO.")
            Exit Sub
        End If


        Dim lastPKValue As Integer
        lastPKValue = pacote.inserepacote
        For j As Integer = 0 To dgdgrade.Rows.Count - 1

            pacote.M_idpacoteDN = lastPKValue
            pacote.M_idservico = dgdgrade(0, j).Value
            pacote.M_nomeservico = dgdgrade(1, j).Value
            pacote.M_idcliente = txtidcliente.Text
            pacote.M_nomecliente = lblcliente.Text
            pacote.M_servicorealizado = False
            pacote.M_idagenda = 0
            pacote.M_idagendaservico = 0
            pacote.M_dataservico = "2011-11-11"
            pacote.M_ordenada = False
            pacote.M_aprovado = True
            pacote.M_aprovado = False
            pacote.M_valor = dgdgrade(4, j).Value

            pacote.insere_items_pacote()

        Next

        For i2 As Integer = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemCheckState(i2, CheckState.Unchecked)
        Next

        txtidcliente.Text = ""
        lblcliente.Text = ""

        'ONDE LIMPA O GRID DE ITENS DO PACOTE

        dgdgrade.Rows.Clear()
        pacoteservico_Load(sender, e)
    End Sub
    ''' <summary>
    ''' Stores the chosen professional's name and id; the id is also shown in profitext. It skips
    ''' the type-name value seen during binding, as cboprod_SelectedIndexChanged does.
    ''' </summary>
    Private Sub cbprofissa_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbprofissa.SelectedIndexChanged

        If cbprofissa.SelectedValue.ToString <> "salao.pacoteservico+meusdados" Then
            nomeprofissional = cbprofissa.Text
            idfuncselect = cbprofissa.SelectedValue.ToString
            profitext.Text = cbprofissa.SelectedValue.ToString
        Else
            Exit Sub
        End If

    End Sub

    Private Sub gridcontratados_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridcontratados.CellClick

        If e.ColumnIndex = 8 Then

        End If
    End Sub
End Class
