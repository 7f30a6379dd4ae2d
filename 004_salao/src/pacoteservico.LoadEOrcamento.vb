Imports System.IO

Partial Public Class pacoteservico
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Form Load handler that other handlers also call directly to rebuild the screen after a quote
    ''' or item is saved, edited or removed. It reads neither sender nor e, so btnroxo_Click can
    ''' pass Nothing. It resets the panels, refills the state list and clears gridservicos and the
    ''' quote list. It rebuilds the quote list from pacoteDN only when at least one code-02 service
    ''' exists.
    ''' </summary>
    Public Sub pacoteservico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' ref2 and fin2 hold the date pickers' values as yyyyMMdd text. They bound this pacoteDN
        ' query and the identical one in gridservicos_CellEndEdit, so a new range only reaches
        ' that handler after a reload.
        ref = dtini.Value
        ref2 = Format(ref, "yyyyMMdd")
        fin = dtfin.Value
        fin2 = Format(fin, "yyyyMMdd")
        carrega_estados()
        ' The city falls back to Form1's value only when empty, so a reload keeps a city already
        ' typed. The state is defaulted the same way, after carrega_estados has refilled its list.
        If txtcidade.Text = "" Then
            txtcidade.Text = Form1.cidade
        End If
        If txtuf.Text = "" Then
            txtuf.Text = Form1.estado
        End If

        paemail.Visible = False
        picoperadora.Visible = False
        picpro.Visible = False
        pichora.Visible = False
        picminuto.Visible = False
        picprofissa.Visible = False
        cbprofissa.Visible = False

        ' Removing every column also drops every row, so gridservicos stays empty until
        ' gridmarcados_CellDoubleClick or ajusta_gridmarcados rebuilds it. The gridmarcados rows
        ' are cleared before its columns.
        gridservicos.Columns.Clear()
        gridmarcados.Rows.Clear()
        gridmarcados.Columns.Clear()
        gradejobs.Columns.Clear()
        picprofissa.Visible = False
        cbprofissa.Visible = False
        selservico.Visible = False

        Dim res As Object
        ' Strips the currency sign from the total that soma writes. The add-service combo and
        ' button are enabled only for a non-empty, nonzero total, that is while a quote with
        ' priced items is open; an empty total, as before any quote is opened, disables both.
        ' txttot_TextChanged can enable them again later, but nothing there disables them.
        res = Replace(txttot.Text, "R$", "")
        If res <> "" And res <> 0 Then
            cboprod.Enabled = True
            btnroxo.Enabled = True
        Else
            cboprod.Enabled = False
            btnroxo.Enabled = False

        End If
        ' PictureBox1 is a cue that no client is chosen. lblcliente_TextChanged and
        ' txtidcliente_TextChanged hide it as soon as either field gets text.
        If lblcliente.Text = "" Or txtidcliente.Text = "" Then
            PictureBox1.Visible = True
        End If


        ' linhas takes code-02 services whose sessao, pacote and gift flags are all 'False', the
        ' same filter carrega_combo2 uses for cboprod. linhas2 takes the other codes with the same
        ' flags and a positive qtdatu.
        linhas = Form1.servicosuper.Select("codigo='02' and sessao='False' and pacote='False' and gift='False'")

        linhas2 = Form1.servicosuper.Select("codigo <> '02' and sessao='False' and pacote='False' and gift='False' and qtdatu > 0")


        ' With no code-02 service the method stops here, leaving gridmarcados without columns and
        ' neither combo rebound, so the quote list stays empty.
        If linhas.Length = 0 Then
            Exit Sub
        End If
        gridmarcados.Columns.Clear()
        mostrar_dados()
        mostrar_dados2()
        carrega_combo2()
        carrega_combo3()

        ' var3 is a shared field. This overwrites it with the open quotes (encerrado and
        ' finalizado both false) dated within the range, sorted by client. array() and the item
        ' handlers later reuse the same field for item rows.
        var3 = banco.Consulta("select * from pacoteDN where datapacoteDN BETWEEN   '" & ref2 & "' and '" & fin2 & "' and encerrado='false' and  finalizado='false' order by nomecliente")
        gridmarcados.Columns.Add("idpacotedn", "idpacotedn")
        gridmarcados.Columns.Add("idcliente", "idcliente")
        gridmarcados.Columns.Add("dataorcamento", "Data Orçamento")
        gridmarcados.Columns.Add("cliente", "Cliente")
        gridmarcados.Columns.Add("preco", "Preço")
        gridmarcados.Columns.Add("finalizado", "finalizado")
        ' pacoteDN columns are copied by position: 0 id, 2 client id, 1 date, 3 client name, 6
        ' price and 7 finalizado, giving grid columns 0–5. The four button columns that follow
        ' land at 6 Aprovar, 7 Remover, 8 Imprimir and 9 PDF, the indexes that
        ' gridmarcados_CellContentClick and gridmarcados_CellPainting test.
        ' gridservicos_CellEndEdit rebuilds the same layout and must change with this one.
        For i = 0 To var3.Rows.Count - 1
            gridmarcados.Rows.Add(var3.Rows(i)(0).ToString, var3.Rows(i)(2).ToString, var3.Rows(i)(1).ToString, var3.Rows(i)(3).ToString, var3.Rows(i)(6).ToString, var3.Rows(i)(7).ToString)

        Next

        Dim dCol As New DataGridViewButtonColumn()
        gridmarcados.Columns.Add(dCol)
        dCol.HeaderText = "Aprovar"
        dCol.Text = "Aprovar"
        dCol.Name = "btncompra"
        dCol.UseColumnTextForButtonValue = True
        dCol.Width = 90

        Dim dCol3 As New DataGridViewButtonColumn()
        gridmarcados.Columns.Add(dCol3)
        dCol3.HeaderText = "Remover"
        dCol3.Text = "Remove"
        dCol3.Name = "btnserv"
        dCol3.UseColumnTextForButtonValue = True
        dCol3.Width = 90

        Dim dCol2 As New DataGridViewButtonColumn()
        gridmarcados.Columns.Add(dCol2)
        dCol2.HeaderText = "Imprimir"
        dCol2.Text = "Imp"
        dCol2.Name = "btimp"
        dCol2.UseColumnTextForButtonValue = True
        dCol2.Width = 50

        Dim dCol4 As New DataGridViewButtonColumn()
        gridmarcados.Columns.Add(dCol4)
        dCol4.HeaderText = "PDF"
        dCol4.Text = "PDF"
        dCol4.Name = "pdf"
        dCol4.UseColumnTextForButtonValue = True
        dCol4.Width = 50

        ' The ids and the finalizado flag stay hidden but keep their indexes 0, 1 and 5, which the
        ' click, formatting and painting handlers still read.
        gridmarcados.Columns(0).Visible = False
        gridmarcados.Columns(1).Visible = False
        gridmarcados.Columns(5).Visible = False

    End Sub

    ''' <summary>
    ''' Fills the txtuf list from column 1 of Form1.estados. dt3 starts as a new table and is then
    ''' pointed at Form1.estados, so the Clear only empties the throwaway table and never the shared
    ''' one. An empty table leaves one placeholder item selected. Any exception is swallowed, and
    ''' the list keeps whatever was filled before it.
    ''' </summary>
    Sub carrega_estados()
        Try
            Dim dt3 As New DataTable
            dt3.Clear()
            dt3 = Form1.estados

            txtuf.Items.Clear()
            If dt3.Rows.Count <> 0 Then

                For I As Integer = 0 To dt3.Rows.Count - 1
                    Dim estado As String
                    estado = dt3.Rows(I)(1)
                    txtuf.Items.Add(estado)
                Next
                txtuf.Enabled = True
            Else
                txtuf.Items.Add("Nenhum Estado Encontrado")
                txtuf.Text = txtuf.Items(0).ToString
            End If

        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Hides the no-client cue as soon as a client name is shown.
    ''' </summary>
    Private Sub lblcliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblcliente.TextChanged
        If lblcliente.Text <> "" Then
            PictureBox1.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' The keystroke is suppressed whenever sonumeros returns True for that character.
    ''' </summary>
    Private Sub txtidcliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtidcliente.KeyPress
        e.Handled = sonumeros(CStr(e.KeyChar))

    End Sub

    ''' <summary>
    ''' On leaving the id box, a non-blank id is looked up in Form1.clientegeral. An unknown id
    ''' clears both client fields and moves focus to Button1; a known one shows the name. result2 is
    ''' the shared field that mostrar_cliente reads.
    ''' </summary>
    Private Sub txtidcliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtidcliente.LostFocus
        If txtidcliente.Text.Trim <> "" Then

            result2 = Form1.clientegeral.Select("id='" & txtidcliente.Text & "'")
            If result2.Length = 0 Then
                txtidcliente.Text = ""
                lblcliente.Text = ""
                Button1.Focus()
            Else
                mostrar_cliente()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Reads column 1 of the first match; it relies on the caller having checked that result2 is
    ''' not empty.
    ''' </summary>
    Private Sub mostrar_cliente()

        lblcliente.Text = result2(0)(1).ToString

    End Sub
    Private Sub txtidcliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtidcliente.TextChanged
        If txtidcliente.Text <> "" Then
            PictureBox1.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Creates a new quote. It needs a client and at least one row in dgdgrade. It inserts the
    ''' header first, then one item per grid row under the header's id, then clears the entry
    ''' controls and reloads the form.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        If txtidcliente.Text = "" Or lblcliente.Text = "" Then
            MessageBox.Show("SELECIONE UM CLIENTE PARA INSERIR OS SERVIÇOS NO ORÇAMENTO.")
            Button1_Click(sender, e)


            Exit Sub
        End If

        If dgdgrade.Rows.Count <= 0 Then
            MessageBox.Show("SELECIONE 1 OU MAIS SERVIÇOS PARA O ORÇAMENTO.")

            Exit Sub
        End If

        ' inserepacote returns the new header id, which every item below carries as M_idpacoteDN,
        ' so the header must exist before any item is inserted.
        Dim idpacote4 As Integer = pacote.inserepacote()

        ' One timestamp is taken before the loop, so every item of this quote gets the same
        ' dataservico.
        Dim dttt As Object = DateTime.Now()

        ' The shared pacote object is refilled field by field for each row, and
        ' insere_items_pacote is called once per row. dgdgrade columns used: 0 service id, 1 name,
        ' 2 value, 3 discount, 5 quantity and 6 total.
        For ii As Integer = 0 To dgdgrade.Rows.Count - 1
            pacote.M_idpacoteDN = idpacote4
            pacote.M_idservico = dgdgrade.Item(0, ii).Value
            pacote.M_nomeservico = dgdgrade.Item(1, ii).Value
            pacote.M_idcliente = txtidcliente.Text
            pacote.M_nomecliente = lblcliente.Text
            pacote.M_servicorealizado = False
            pacote.M_idagenda = 0
            pacote.M_idagendaservico = 0
            pacote.M_dataservico = dttt
            pacote.M_ordenada = False
            pacote.M_aprovado = False
            pacote.M_valor = dgdgrade.Item(2, ii).Value
            pacote.M_qtd = dgdgrade.Item(5, ii).Value
            pacote.M_desc = dgdgrade.Item(3, ii).Value
            pacote.M_total = dgdgrade.Item(6, ii).Value
            pacote.insere_items_pacote()

        Next

        For ix As Integer = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemCheckState(ix, CheckState.Unchecked)
        Next

        txtidcliente.Text = ""
        lblcliente.Text = ""
        dgdgrade.Rows.Clear()
        MessageBox.Show("Orçamento gerado com sucesso.")
        ' The reload rebuilds the quote list from the database and resets the panels.
        pacoteservico_Load(sender, e)

    End Sub

    ''' <summary>
    ''' Shows prices as "R$ 0.00" through a Single conversion and leaves DBNull as it is. It also
    ''' turns the finalizado text into a status word.
    ''' </summary>
    Private Sub gridmarcados_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles gridmarcados.CellFormatting
        If gridmarcados.Columns(e.ColumnIndex).Name = "preco" Then
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        If IsDBNull(e.Value) = True Then
                            Exit Sub
                        End If

                        e.Value = Format(CType(e.Value, Single), "R$ 0.00")
                        e.FormattingApplied = True
                    Catch exc As FormatException
                        MsgBox("Valor invalido.", e.Value.ToString)
                    End Try
                End If
            End If
        End If
        If gridmarcados.Columns(e.ColumnIndex).Name = "finalizado" Then
            ' Cell 5 holds the text "True" or "False" copied at load. VB converts it for the
            ' comparison, so "True" shows Aprovado and "False" shows Aguardando.
            If gridmarcados.Item(5, e.RowIndex).Value = True Then
                e.Value = "Aprovado"
                e.FormattingApplied = True
            Else
                e.Value = "Aguardando"
                e.FormattingApplied = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking a quote row loads its items into gridservicos. It stores the quote id in
    ''' idtrec2 and the client in nomecliente and idcli, which btnroxo_Click and the Remove button
    ''' of gridservicos then use. A double-click on column 6, the Aprovar button, is ignored. The
    ''' values come from CurrentRow, not e.RowIndex.
    ''' </summary>
    Private Sub gridmarcados_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridmarcados.CellDoubleClick

        If e.ColumnIndex = 6 Then
            Exit Sub
        End If
        If gridmarcados.Rows.Count = 0 Then
            Exit Sub
        End If
        idtrec2 = gridmarcados.CurrentRow.Cells(0).Value
        nomecliente.Text = gridmarcados.CurrentRow.Cells(3).Value
        idcli.Text = gridmarcados.CurrentRow.Cells(1).Value
        ' Only items whose ordenada is 'False' are listed.
        var3 = banco.Consulta("select * from servicospacotesDN where idpacoteDN='" & idtrec2 & "'  and ordenada='False' order by nomeservico")
        gridservicos.Columns.Clear()
        gridservicos.Columns.Add("idservico", "idservico")
        gridservicos.Columns.Add("nomeservico", "Serviço")
        gridservicos.Columns.Add("qtd", "Qtd")
        gridservicos.Columns.Add("preco", "Preço")
        gridservicos.Columns.Add("desco", "Desc")
        gridservicos.Columns.Add("sub", "Sub Tot")

        ' Name and price are read-only, so only quantity, discount and subtotal can be edited.
        gridservicos.Columns(1).ReadOnly = True
        gridservicos.Columns(3).ReadOnly = True

        Dim dCol As New DataGridViewButtonColumn()
        gridservicos.Columns.Add(dCol)
        dCol.HeaderText = "Remover"
        dCol.Text = "Remove"
        dCol.Name = "btn"
        dCol.UseColumnTextForButtonValue = True
        dCol.Width = 80

        ' Item columns map by position: 0 to hidden column 0 (the id that the update and the
        ' delete use as idpacoteservico), 3 name, 13 quantity, 12 price, 14 discount and 15
        ' subtotal. Column 6 is the Remove button. ajusta_gridmarcados builds the identical
        ' layout.
        For i = 0 To var3.Rows.Count - 1
            gridservicos.Rows.Add(var3.Rows(i)(0).ToString, var3.Rows(i)(3).ToString, var3.Rows(i)(13).ToString, var3.Rows(i)(12).ToString, var3.Rows(i)(14).ToString, var3.Rows(i)(15).ToString)
        Next

        gridservicos.Columns(2).Width = 90

        gridservicos.Columns(0).Visible = False
        gridservicos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        soma()

    End Sub

    ''' <summary>
    ''' After an edit, recomputes the row from the other values and saves it. Quantity, price,
    ''' discount and subtotal must all hold numeric text, or nothing happens. Editing the subtotal
    ''' derives the discount as price − subtotal / quantity; editing the discount or the quantity
    ''' derives subtotal = quantity × (price − discount). Example: price 50, quantity 2 and discount
    ''' 5 give subtotal 90; typing subtotal 80 instead gives discount 50 − 40 = 10.
    ''' </summary>
    Private Sub gridservicos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridservicos.CellEndEdit


        If Convert.ToString(gridservicos.Item(2, gridservicos.CurrentRow.Index).Value) = "" Or Not IsNumeric(gridservicos.Item(2, gridservicos.CurrentRow.Index).Value) Then

            Exit Sub
        End If

        If Convert.ToString(gridservicos.Item(3, gridservicos.CurrentRow.Index).Value) = "" Or Not IsNumeric(gridservicos.Item(3, gridservicos.CurrentRow.Index).Value) Then

            Exit Sub
        End If


        If Convert.ToString(gridservicos.Item(4, gridservicos.CurrentRow.Index).Value) = "" Or Not IsNumeric(gridservicos.Item(4, gridservicos.CurrentRow.Index).Value) Then

            Exit Sub
        End If

        If Convert.ToString(gridservicos.Item(5, gridservicos.CurrentRow.Index).Value) = "" Or Not IsNumeric(gridservicos.Item(5, gridservicos.CurrentRow.Index).Value) Then

            Exit Sub
        End If

        If gridservicos.Columns(e.ColumnIndex).Name = "sub" Then

            gridservicos.Item(4, gridservicos.CurrentRow.Index).Value = gridservicos.Item(3, gridservicos.CurrentRow.Index).Value - gridservicos.Item(5, gridservicos.CurrentRow.Index).Value / gridservicos.Item(2, gridservicos.CurrentRow.Index).Value
        End If
        If gridservicos.Columns(e.ColumnIndex).Name = "desco" Then

            gridservicos.Item(5, gridservicos.CurrentRow.Index).Value = (gridservicos.Item(3, gridservicos.CurrentRow.Index).Value - gridservicos.Item(4, gridservicos.CurrentRow.Index).Value) * gridservicos.Item(2, gridservicos.CurrentRow.Index).Value
        End If

        If gridservicos.Columns(e.ColumnIndex).Name = "qtd" Then

            gridservicos.Item(5, gridservicos.CurrentRow.Index).Value = gridservicos.Item(2, gridservicos.CurrentRow.Index).Value * (gridservicos.Item(3, gridservicos.CurrentRow.Index).Value - gridservicos.Item(4, gridservicos.CurrentRow.Index).Value)
        End If

        Dim d1 As Decimal
        Dim d2 As Decimal
        Dim d3 As Decimal
        Dim d4 As Integer

        d1 = Replace(gridservicos.CurrentRow.Cells(3).Value, "R$", "")
        d2 = gridservicos.CurrentRow.Cells(4).Value
        d3 = gridservicos.CurrentRow.Cells(5).Value
        d4 = gridservicos.CurrentRow.Cells(2).Value
        ' Round-trips the price through "0.00" text to keep two decimals before it goes into the
        ' update.
        d1 = Format(d1, "0.00")

        ' compara is the subtotal captured by gridservicos_CellBeginEdit, so the row is written
        ' only when its subtotal changed. With the discount equal to the price, a quantity change
        ' keeps the subtotal at 0 and saves nothing.
        If compara <> gridservicos.CurrentRow.Cells(5).Value Then
            'SALVAR NO BANCO A ALTERAÇÃO DOS DADOS
            sql = " update servicospacotesDN set preco   = '" & d1 & "' " &
                 " , qtd           = '" & d4 & "' " &
                 " , desco           = '" & d2 & "' " &
                 " , sub              = '" & d3 & "' " &
                 " where idpacoteservico = '" & gridservicos.CurrentRow.Cells(0).Value & "'"
            ' After the write, soma refreshes the total and alteraprecopacoteDN runs. gridmarcados
            ' is then rebuilt with the same query and layout as pacoteservico_Load, so the list
            ' reflects the change.
            banco.EXECUTAR_COMANDO(sql)
            soma()
            '' ATUALIZAR NO GRID PACOTES
            pacote.alteraprecopacoteDN()

            var3 = banco.Consulta("select * from pacoteDN where datapacoteDN BETWEEN   '" & ref2 & "' and '" & fin2 & "' and encerrado='false' and  finalizado='false' order by nomecliente")
            gridmarcados.Columns.Clear()
            gridmarcados.Columns.Add("idpacotedn", "idpacotedn")
            gridmarcados.Columns.Add("idcliente", "idcliente")
            gridmarcados.Columns.Add("dataorcamento", "Data Orçamento")
            gridmarcados.Columns.Add("cliente", "Cliente")
            gridmarcados.Columns.Add("preco", "Preço")
            gridmarcados.Columns.Add("finalizado", "finalizado")


            For i = 0 To var3.Rows.Count - 1
                gridmarcados.Rows.Add(var3.Rows(i)(0).ToString, var3.Rows(i)(2).ToString, var3.Rows(i)(1).ToString, var3.Rows(i)(3).ToString, var3.Rows(i)(6).ToString, var3.Rows(i)(7).ToString)
            Next

            Dim dCol As New DataGridViewButtonColumn()
            gridmarcados.Columns.Add(dCol)
            dCol.HeaderText = "Aprovar"
            dCol.Text = "Situação"
            dCol.Name = "btncompra"
            dCol.UseColumnTextForButtonValue = True
            dCol.Width = 90

            Dim dCol3 As New DataGridViewButtonColumn()
            gridmarcados.Columns.Add(dCol3)
            dCol3.HeaderText = "Remover"
            dCol3.Text = "Remove"
            dCol3.Name = "btnserv"
            dCol3.UseColumnTextForButtonValue = True
            dCol3.Width = 90

            Dim dCol2 As New DataGridViewButtonColumn()
            gridmarcados.Columns.Add(dCol2)
            dCol2.HeaderText = "Imprimir"
            dCol2.Text = "Imp"
            dCol2.Name = "btimp"
            dCol2.UseColumnTextForButtonValue = True
            dCol2.Width = 50

            Dim dCol4 As New DataGridViewButtonColumn()
            gridmarcados.Columns.Add(dCol4)
            dCol4.HeaderText = "PDF"
            dCol4.Text = "PDF"
            dCol4.Name = "pdf"
            dCol4.UseColumnTextForButtonValue = True
            dCol4.Width = 50

            gridmarcados.Columns(0).Visible = False
            gridmarcados.Columns(1).Visible = False
            gridmarcados.Columns(5).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Snapshots the row before editing. compara and comparasubtotal both take the subtotal (cell
    ''' 5), comparadesconto takes cell 4 and comparaqtd takes cell 2. CellEndEdit compares against
    ''' compara, and gridservicos_CellFormatting writes the snapshot back.
    ''' </summary>
    Private Sub gridservicos_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles gridservicos.CellBeginEdit
        compara = gridservicos.CurrentRow.Cells(5).Value
        comparadesconto = gridservicos.CurrentRow.Cells(4).Value
        comparaqtd = gridservicos.CurrentRow.Cells(2).Value
        comparasubtotal = gridservicos.CurrentRow.Cells(5).Value
    End Sub

    ''' <summary>
    ''' For price, subtotal and discount cells, a numeric value is shown as "R$ 0.00" through
    ''' Decimal. A non-numeric or empty value instead writes the CellBeginEdit snapshot back into
    ''' CurrentRow and leaves the cell unformatted.
    ''' </summary>
    Private Sub gridservicos_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles gridservicos.CellFormatting
        If gridservicos.Columns(e.ColumnIndex).Name = "preco" Or gridservicos.Columns(e.ColumnIndex).Name = "sub" Or gridservicos.Columns(e.ColumnIndex).Name = "desco" Then
            If Not IsNumeric(e.Value) OrElse e.Value.ToString = "" Then
                gridservicos.CurrentRow.Cells(5).Value = compara
                gridservicos.CurrentRow.Cells(4).Value = comparadesconto
                gridservicos.CurrentRow.Cells(2).Value = comparaqtd
                gridservicos.CurrentRow.Cells(5).Value = comparasubtotal
                Exit Sub
            End If
            If Not e Is Nothing Then
                If Not e.Value Is Nothing Then
                    Try
                        If IsDBNull(e.Value) = True Then
                            Exit Sub
                        End If

                        e.Value = Format(CType(e.Value, Decimal), "R$ 0.00")
                        e.FormattingApplied = True
                    Catch exc As FormatException
                        MsgBox("Valor invalido.", e.Value.ToString)
                    End Try
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' iCustomColumn is 1 only for data cells of column 6, the Remove button, and VB reads it as
    ''' the Boolean test. The default cell is painted first, then a 10×10 delete icon 10 px right of
    ''' and 5 px below the cell's top-left corner. If the icon file is absent, it is downloaded
    ''' (progress UI shown, 500 ms timeout, overwrite allowed) and this paint exits, so the grid
    ''' draws the cell normally until a later repaint.
    ''' </summary>
    Private Sub gridservicos_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles gridservicos.CellPainting
        Dim iCustomColumn As Integer, iCell As DataGridViewButtonCell
        Dim btnCustomColumn As Image
        If Not e.ColumnIndex = 6 OrElse e.RowIndex < 0 Then iCustomColumn = 0 Else iCustomColumn = 1
        If iCustomColumn Then
            e.Paint(e.CellBounds, DataGridViewPaintParts.All) 'paint the base first
            iCell = TryCast(gridservicos(6, e.RowIndex), DataGridViewButtonCell)
            If Not File.Exists(Application.StartupPath + "C:\BririTra\imagens\delete.png") Then
                If Not File.Exists("C:/BririTra/imagens/delete.png") Then
                    My.Computer.Network.DownloadFile("http://downloads.example/programa2/imagens/delete.png",
        "C:/BririTra/imagens/delete.png",
        "", "", True, 500, True)
                    Exit Sub
                End If
            End If

            btnCustomColumn = Image.FromFile("C:\BririTra\imagens\delete.png")

            e.Graphics.DrawImage(btnCustomColumn, e.CellBounds.Left + 10, e.CellBounds.Top + 5, 10, 10)
            ' Image.FromFile keeps the file locked until the image is disposed, so the image is
            ' released right after drawing.
            btnCustomColumn.Dispose()
            e.Handled = True
        End If
    End Sub
End Class
