' Handles the commission and product-withdrawal parts of the professional registration form. The
' save button turns the commission input into a percentage and finds the professional's specialty
' row for the executadas text. It then writes that percentage for several checked professionals,
' for all services of the current professional, or for a single specialty (inserting when no row
' exists, updating otherwise), and refreshes Form1's specialty data. Withdrawals go into the
' dgdgrade grid, lower stock through marcacao, insert a retiradafuncionario row and rebuild the
' grid row with the new id; double-clicking a row returns the stock and deletes it. The address
' fields become a geocoding request whose first location fills lati and longi, and two handlers
' validate the form before gravar_dados.
Imports System.Text
Imports System.Xml


Partial Public Class cadastrofuncionario
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' pomin2 always ends as a percentage. With porvalor checked, the commission is a currency
    ''' amount taken relative to txtvalor: "R$ 15" over a txtvalor of "50" gives 15 / 50 * 100 = 30.
    ''' Otherwise the text already holds a percent, and only the "%" sign is stripped.
    ''' </summary>
    Private Sub btngrava_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngrava.Click
        Dim idprodspc As Integer
        Dim idespc2 As Integer
        Dim pomin2 As Decimal
        Dim sqlstring As String

        If porvalor.Checked = True Then
            Dim vpp As Object = Replace(comissao.Text, "R$", "")
            pomin2 = vpp / txtvalor.Text * 100
        Else

            If pomin2 > 0 Then
                comissao.Text() = Math.Round(pomin2) & " " & "%"
            End If

            pomin2 = Replace(comissao.Text, "%", "")

        End If


        ' btngrava is disabled before any save. It is switched back on only by the branches that
        ' reach a save call, so it stays off after the zero-commission message.
        If chaveamento = True Then
            chaveamento = False
            comissao.Enabled = True
            btngrava.Enabled = True
        End If

        btngrava.Enabled = False

        Dim DT As New DataTable


        ' idespc2 and idprodspc stay 0 when executadas is empty or has no row for this
        ' professional. Further down, idespc2 = 0 is what chooses inserting a new specialty over
        ' updating an existing one.
        If executadas.Text <> "" Then
            DT = banco.Consulta("select idespecialidades,idproduto from especialidades where idprofissional= " & Val(txtid.Text) & " and especialidades= '" & Replace(executadas.Text, "'", "''") & "'")
            If DT.Rows.Count <> 0 Then
                idespc2 = DT.Rows(0)(0).ToString
                idprodspc = DT.Rows(0)(1).ToString

            End If
        End If


        ' ckunico copies one percentage to every professional checked in CheckedListBox2. It uses
        ' the product id found for the current professional's specialty.
        If ckunico.Checked = True Then

            If comissao.Text = "0" Or comissao.Text = "" Then
                MessageBox.Show("Atenção você deve inserir um valor de porcentagem maior que zero",
                "Atenção erro de gravação",
                MessageBoxButtons.OK,
                MessageBoxIcon.Information,
                MessageBoxDefaultButton.Button2)

            Else

                ' Each checked item is a professional name, so the id comes from looking up the
                ' name in profissional. The direct UPDATE targets that id, while the funcionario
                ' properties passed to alterarcomissao carry txtid's professional and idespc2.
                For Each selecionado As Object In Me.CheckedListBox2.CheckedItems

                    sqlstring = "Select idfuncionario from profissional where nome=" & "'" & Replace(selecionado.ToString, "'", "''") & "'"

                    Dim pdtp As DataTable = banco.Consulta(sqlstring)

                    Dim idpro As Object = pdtp.Rows(0)(0)

                    sqlstring = "UPDATE especialidades SET comissao = " & "'" & pomin2 & "'" & " WHERE idprofissional = " & "'" & idpro & "'" & " and idproduto = '" & idprodspc & "'"

                    banco.EXECUTAR_COMANDO(sqlstring)

                    funcionario.A_idespecialidades = idespc2

                    Try
                        ' The rounding is wrapped so a failure leaves pomin2 unrounded instead of
                        ' aborting the loop.
                        pomin2 = Math.Round(pomin2, 2)
                    Catch
                    End Try

                    funcionario.A_especialidades = executadas.Text
                    funcionario.A_idproduto = idprodspc
                    ' pomin2 becomes text with the culture's decimal separator, and the comma is
                    ' swapped for a dot: 33,33 is stored as "33.33".
                    funcionario.A_comissao = Replace(pomin2, ",", ".")
                    funcionario.A_idprofissional = txtid.Text
                    funcionario.alterarcomissao()
                    Form1.carregaespecialidades()
                    btngrava.Enabled = True

                Next
                ' Clears every check in CheckedListBox1 once the batch is written, so the next
                ' save starts from an empty selection.
                For Each saindo As Integer In Me.CheckedListBox1.CheckedIndices
                    CheckedListBox1.SetItemCheckState(saindo, CheckState.Unchecked)
                Next


                ' Returns the panel to single-specialty mode by hiding the multi-professional list
                ' and its cancel buttons.
                CheckedListBox2.Visible = False
                executadas.Visible = True
                btncancela2.Visible = False
                btncancela.Visible = False

            End If


        Else
            ' CheckBox1 applies pomin2 to all services of the professional in txtid. The box is
            ' unchecked afterwards, so the next save falls back to a single specialty.
            If CheckBox1.Checked = True Then

                funcionario.A_comissao = Replace(pomin2, ",", ".")
                funcionario.A_idprofissional = txtid.Text
                funcionario.alterarcomissaotodosservicospro()
                Form1.carregaespecialidades()
                btngrava.Enabled = True
                CheckBox1.Checked = False


            Else
                If idespc2 = 0 Then

                    If comissao.Text = "0" Or comissao.Text = "" Then

                        MessageBox.Show("Atenção você deve inserir um valor de porcentagem maior que zero",
                        "Atenção erro de gravação",
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Information,
                        MessageBoxDefaultButton.Button2)

                    Else
                        ' The new row takes its product id and specialty name from the form fields
                        ' identificacao and temp, not from executadas.
                        funcionario.A_idproduto = identificacao
                        funcionario.A_idprofissional = txtid.Text
                        funcionario.A_especialidades = temp
                        ' A_comissao is assigned three times. The value kept is the last one: the
                        ' unrounded pomin2 with its comma replaced by a dot.
                        funcionario.A_comissao = Replace(pomin2, "R$", "")
                        funcionario.A_comissao = Math.Round(pomin2, 2)
                        funcionario.A_comissao = Replace(pomin2, ",", ".")
                        ' The new id is one above the current maximum: a highest idespecialidades
                        ' of 41 gives 42, and an empty table gives 0 + 1 = 1.
                        funcionario.A_idespecialidades = maxidespecilidades() + 1
                        funcionario.gravarcomissao()
                        Form1.carregaespecialidades()
                        btngrava.Enabled = True
                    End If
                Else
                    ' Updates the existing row found by idespc2. The product id here is resolved
                    ' by name from produtos through pegaidproduto2, not taken from idprodspc.
                    funcionario.A_idespecialidades = idespc2
                    Try
                        pomin2 = Math.Round(pomin2, 2)
                    Catch
                    End Try

                    funcionario.A_especialidades = executadas.Text
                    funcionario.A_idproduto = pegaidproduto2()
                    funcionario.A_comissao = Replace(pomin2, ",", ".")
                    funcionario.A_idprofissional = txtid.Text
                    funcionario.alterarcomissao()
                    Form1.carregaespecialidades()
                    btngrava.Enabled = True
                End If



            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up the product whose name equals executadas and returns its id as text, or Nothing
    ''' when no product matches. It replaces the shared varverifica table, which maxidespecilidades
    ''' also uses.
    ''' </summary>
    Public Function pegaidproduto2()
        Dim vc As Object

        varverifica.Clear()
        varverifica = banco.Consulta("select idproduto from produtos where nome=" & "'" & Replace(executadas.Text, "'", "''") & "'")

        If varverifica.Rows.Count <> 0 Then
            vc = varverifica.Rows(0)(0).ToString
        Else

        End If

        Return vc
    End Function

    ''' <summary>
    ''' Returns the highest idespecialidades, 0 while there is none. The caller adds 1 to build the
    ''' next id.
    ''' </summary>
    Public Function maxidespecilidades()

        Dim vc As Object

        varverifica.Clear()
        varverifica = banco.Consulta("select max(idespecialidades) from especialidades")

        If varverifica.Rows.Count <> 0 Then
            vc = Val(varverifica.Rows(0)(0).ToString)
        Else

        End If

        Return vc
    End Function

    ''' <summary>
    ''' chksim and chknao behave as an exclusive pair: checking one unchecks the other. Only the
    ''' "sim" state shows Label2 and txtcomissao and moves focus there for entry.
    ''' </summary>
    Private Sub chksim_CheckedChanged_1(sender As Object, e As EventArgs)
        If chksim.Checked = True Then
            chknao.Checked() = False
            Label2.Visible = True
            txtcomissao.Visible = True
            txtcomissao.Focus()
        Else
            Label2.Visible = False
            txtcomissao.Visible = False

        End If
    End Sub

    Private Sub chknao_CheckedChanged_1(sender As Object, e As EventArgs)
        If chknao.Checked = True Then
            chksim.Checked() = False
            Label2.Visible = False
            txtcomissao.Visible = False
        Else
            Label2.Visible = True
            txtcomissao.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' A lower-case key is inserted at the caret as its upper-case form, and Handled suppresses the
    ''' original keystroke, so the name is always typed in capitals.
    ''' </summary>
    Private Sub txtnome_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Char.IsLower(e.KeyChar) Then
            txtnome.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Leaving the product field starts the quantity at 1 and recomputes the subtotal for that one
    ''' unit.
    ''' </summary>
    Public Sub txtdesc_LostFocus(sender As Object, e As EventArgs) Handles txtdesc.LostFocus
        txtqtd.Enabled = True
        txtqtd.Text = 1
        mostrar_dados3()
    End Sub

    ''' <summary>
    ''' Returns the codigo of the product whose id is typed in txtdesc, or 0 when none matches.
    ''' Non-numeric text passes through Val as 0.
    ''' </summary>
    Public Function verificacodigo() As Int64
        Dim dt As New DataTable
        Dim ct As Int64

        dt = banco.Consulta("select codigo from produtos where idproduto=" & Val(txtdesc.Text))

        If dt.Rows.Count = 0 Then
        Else
            ct = dt.Rows(0)(0)
        End If
        Return ct
    End Function
    ''' <summary>
    ''' Quantity times price relies on implicit text-to-number conversion, and Format prints it with
    ''' the culture's decimal separator. For example, 3 × "12,5" gives 37,5, shown as "37,50".
    ''' </summary>
    Private Sub mostrar_dados3()


        lblsub.Text = txtqtd.Text * lblpreco.Text

        lblsub.Text = Format(CSng(lblsub.Text), "0.00")

        Dim retorno As String

    End Sub

    ''' <summary>
    ''' Blank quantity or price clears the subtotal. A quantity above estoque is refused, the field
    ''' is emptied and focus returns to it. Otherwise the subtotal is computed the same way as in
    ''' mostrar_dados3.
    ''' </summary>
    Private Sub txtqtd_LostFocus(sender As Object, e As EventArgs) Handles txtqtd.LostFocus

        estoque = txtestoque.Text
        If txtqtd.Text = "" Or lblpreco.Text = "" Then
            lblsub.Text = ""
            Exit Sub
        End If
        If txtqtd.Text > estoque Then
            MessageBox.Show("ESTOQUE INSUFICIENTE, POSSUIMOS APENAS" & " " & estoque & " " & lbldesc.Text,
                               "Atualize seu estoque",
                  MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtqtd.Text = ""
            txtqtd.Focus()
        Else
            lblsub.Text = txtqtd.Text * lblpreco.Text
            lblsub.Text = Format(CSng(lblsub.Text), "0.00")
        End If
    End Sub


    ''' <summary>
    ''' The stock left after the withdrawal is passed as M_qtd, not the quantity taken. For example,
    ''' 10 in stock minus 3 taken sends 7 for the entry in identradaproduto.
    ''' </summary>
    Private Sub baixarestoque()

        Dim diminui As Single = txtestoque.Text - txtqtd.Text
        estoque = diminui
        marcacao.M_identradaproduto = identradaproduto.Text
        marcacao.M_idproduto = txtdesc.Text
        marcacao.M_qtd = diminui
        marcacao.baixarestoque()
    End Sub

    ''' <summary>
    ''' Reverses baixarestoque for the selected grid row. The stored qtdcomprada plus the row's
    ''' quantity in cell 5 (7 + 3 = 10) is written back for the entry id held in cell 8.
    ''' </summary>
    Private Sub devolver_estoque()
        Dim devolve As Single = valorestoque() + dgdgrade.CurrentRow.Cells(5).Value
        estoque = devolve
        marcacao.M_identradaproduto = dgdgrade.CurrentRow.Cells(8).Value
        marcacao.M_qtd = devolve
        marcacao.baixarestoque()
        Form1.carregavarservico()
    End Sub

    ''' <summary>
    ''' Same lookup as verificacodigo, but it reads the product id from cell 1 of the selected grid
    ''' row.
    ''' </summary>
    Private Function verificacodigo2() As Int32

        Dim cod As Int32
        var.Clear()
        var = banco.Consulta("select codigo from produtos where idproduto=" & Val(dgdgrade.CurrentRow.Cells(1).Value))
        If var.Rows.Count = 0 Then
        Else
            cod = var.Rows(0)(0)
        End If
        Return cod
    End Function
    ''' <summary>
    ''' Reads the current qtdcomprada of the entry in cell 8, or 0 when that entry has no row.
    ''' </summary>
    Private Function valorestoque() As Int32

        Dim cod As Int32
        var.Clear()
        var = banco.Consulta("select qtdcomprada from entradaprodutosestoque where identradaproduto=" & "'" & Replace(dgdgrade.CurrentRow.Cells(8).Value, "'", "''") & "'")
        If var.Rows.Count = 0 Then
        Else
            cod = var.Rows(0)(0)
        End If
        Return cod
    End Function

    ''' <summary>
    ''' Requires a professional, a product and a quantity with a price before anything is written. A
    ''' withdrawal lowers stock before the insert.
    ''' </summary>
    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click


        If txtid.Text = "" Then
            MessageBox.Show("SELECIONE O PROFISSIONAL")
            Exit Sub
        End If

        If txtdesc.Text = "" Then
            MessageBox.Show("SELECIONE O PRODUTO")

            Exit Sub
        End If

        If txtqtd.Text = "" Or lblpreco.Text = "" Then

            MessageBox.Show("Digite a Quantidade")
            txtqtd.Focus()
        Else

            Me.dgdgrade.Rows.Add(dataescolha.Value.Date.ToShortDateString, txtdesc.Text, txtfuncionario.Text, lbldesc.Text, lblpreco.Text, txtqtd.Text, lblsub.Text, identradaproduto.Text)

            baixarestoque()

            Me.gravar_retirada(dataescolha.Value.Date, txtdesc.Text, lbldesc.Text, lblpreco.Text, txtqtd.Text, lblsub.Text)
            Dim id As Integer = Me.mostrar_ultimo_retiarada

            ' The provisional row had no database id, so it is removed and re-added. The new row
            ' holds the new id in cell 7 and the entry id in cell 8, which excluir_retirada and
            ' devolver_estoque read.
            dgdgrade.Rows.RemoveAt(dgdgrade.Rows.Count - 1)

            Me.dgdgrade.Rows.Add(dataescolha.Value.Date.ToShortDateString, txtdesc.Text, txtfuncionario.Text, lbldesc.Text, lblpreco.Text, txtqtd.Text, lblsub.Text, id, identradaproduto.Text)

            ' Resets the product fields for the next withdrawal, then reloads Form1's data and
            ' recomputes the total from the grid.
            lbldesc.Text = ""
            lblpreco.Text = ""
            txtqtd.Text = 0
            lblsub.Text = "0,00"
            txtdesc.Text = ""

            Form1.carregavarservico()

            Me.mostrar_total2()
        End If

    End Sub

    ''' <summary>
    ''' The date is stored as an eight-digit year-month-day string. Price and total get a dot as
    ''' decimal separator, and every value has its single quotes doubled before being put into the
    ''' statement.
    ''' </summary>
    Private Sub gravar_retirada(ByVal datene As Object, ByVal idproduto As Object, ByVal produto As Object, ByVal pre As Object, ByVal qtd As Object, ByVal subtot As Object)
        Dim dataformatada As Object = Format(datene, "yyyyMMdd")
        sqlstring = "insert into retiradafuncionario (data, " & "  idfuncionario" & "," & "nomefun" & "," & "   idproduto" & ", " & " produto" & ", " & " preco" & ",  " & "    qtd" & ", total" & "    " & ") values (" & "'" & dataformatada & "'" & ",'" & Replace(txtid.Text, "'", "''") & "'" & ",'" & Replace(txtfuncionario.Text, "'", "''") & "'" & ",'" & Replace(idproduto, "'", "''") & "'" & ",'" & Replace(produto, "'", "''") & "'" & ",'" & Replace(Replace(pre, ",", "."), "'", "''") & "'" & ",'" & Replace(qtd, "'", "''") & "'" & ",'" & Replace(Replace(subtot, ",", "."), "'", "''") & "'" & ")"

        banco.EXECUTAR_COMANDO(sqlstring)
    End Sub

    ''' <summary>
    ''' Treats the highest id in retiradafuncionario as the row gravar_retirada just inserted, so it
    ''' must run right after that insert.
    ''' </summary>
    Private Function mostrar_ultimo_retiarada() As Int32

        Dim id As Int32
        var.Clear()
        var = banco.Consulta("select max(id) from retiradafuncionario")
        If var.Rows.Count = 0 Then
            util.Limpar_tela(Me)
        Else

            id = var.Rows(0)(0)
        End If
        Return id
    End Function
    ''' <summary>
    ''' Rows whose first cell is empty are ignored.
    ''' </summary>
    Private Sub dgdgrade_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgdgrade.CellDoubleClick
        dgdgrade.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        If dgdgrade.Rows.Count = 0 Then

            Exit Sub
        End If

        If dgdgrade.CurrentRow.Cells(0).Value = "" Then
            Exit Sub
        End If


        If MessageBox.Show("DESEJA EXCLUIR A LINHA SELECIONADA?",
                      "AVISO",
                      MessageBoxButtons.YesNo,
                      MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then



            ' Stock is returned and the database row deleted before the grid row is removed,
            ' because both calls read cells of CurrentRow.
            devolver_estoque()

            excluir_retirada()

            dgdgrade.Rows.Remove(dgdgrade.CurrentRow)
            mostrar_total2()
            ' Resets estoque and clears the product selection so a later withdrawal starts from a
            ' fresh lookup.
            estoque = 1
            txtdesc.Text = ""
            identradaproduto.Text = ""
            txtestoque.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Deletes by the retiradafuncionario id that btnok_Click stored in cell 7.
    ''' </summary>
    Private Sub excluir_retirada()
        Dim id As Int32 = dgdgrade.CurrentRow.Cells(7).Value

        sql = "delete from retiradafuncionario where id = " & "'" & id & "'"
        banco.EXECUTAR_COMANDO(sql)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' origem and tela are set before Show so frmpesquisaproduto can read them when it opens.
        frmpesquisaproduto.origem = "bloqueio"
        frmpesquisaproduto.tela = 3
        frmpesquisaproduto.Show()
    End Sub
    ''' <summary>
    ''' Sums the subtotal column 6. Null cells are written as 0 first so the addition works; for
    ''' example, 37,50 and 12,00 display as "R$ 49,50".
    ''' </summary>
    Public Sub mostrar_total2()
        Dim total As Decimal
        Dim valor As Decimal
        For z As Integer = 0 To dgdgrade.Rows.Count - 1
            If IsDBNull(dgdgrade.Item(6, z).Value) = False Then
                dgdgrade.Item(6, z).Value = dgdgrade.Item(6, z).Value
            Else
                dgdgrade.Item(6, z).Value = 0
            End If
            valor = dgdgrade.Item(6, z).Value
            total = total + valor

        Next

        Me.valor.Text = Format(total, "R$ 0.00")
    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click
        ToolStripButton5.Enabled = True
    End Sub

    Private Sub ToolStripButton8_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton8.Click
        ' Geocoding runs only when there is an address and the name is not "Em Aberto"; otherwise
        ' a warning is shown. Validation and saving continue in both cases.
        If txtendereco.Text = "" Or txtnome.Text = "Em Aberto" Then
            MessageBox.Show("Não ter endereço não permite confgurar a localização residêncial do profissional. O Ponto não poderá avaliar se está sendo feito na residência")

        Else
            buscarcoordenadas()
        End If

        Dim valida = Clsutil.ValidaCPF(txtcpf.Text)
        If txtnome.Text = "" Then
            MessageBox.Show("O Campo NOME deve ser preenchido")
            txtnome.Focus()
        Else
            If txtformacao.Text.Trim = "" Or txtformacao.Text = "Selecione a Categoria" Then
                MessageBox.Show("Selecione a Categoria do Funcionário")
            Else

                If txtformacao.Text = "Nenhuma Categoria Cadastrada" Then
                    MessageBox.Show("Cadastre a Categoria do Funcionário")
                Else
                    ' Unlike Button1_Click, this path also demands a cost center and reloads
                    ' Form1's professionals after saving.
                    If cbcentrodecusto.Text = "SELECIONE" Then
                        MessageBox.Show("SELECIONE UM CENTRO DE CUSTO")

                    Else

                        Me.gravar_dados()
                        Form1.carregavarprofissional()
                        ' The agenda of one professional pairs these tables with the professionals by position.
                        Form1.carregasegundafeira()
                        Form1.carregatercafeira()
                        Form1.carregaquartafeira()
                        Form1.carregaquintafeira()
                        Form1.carregasextafeira()
                        Form1.carregasabado()
                        Form1.carregadomingo()
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each part is percent-escaped with spaces turned into "+" and followed by ",+". For example,
    ''' "Rua A 10" becomes "Rua+A+10,+". The result is appended as the address query together with
    ''' Form1.chavegooglemaps.
    ''' </summary>
    Private Function buscarcoordenadas()


        '--------------------------------------------------------------------------
        'https://developers.google.com/maps/documentation/geocoding/intro?hl=pt-br
        'https://developers.google.com/maps/documentation/geocoding/?hl=pt-br
        '------------------------------------------------------------------------
        Dim pais As String
        Dim cidade As String
        Dim estado As String
        Dim endereco As String

        Dim ENDERECOOBTIDO As String = String.Empty
        Dim CIDADEOBTIDO As String = String.Empty
        Dim ESTADOOBTIDO As String = String.Empty
        Dim PAIS_OBTIDO As String = String.Empty
        Dim VARlocal As New StringBuilder

        endereco = txtendereco.Text
        cidade = txtcidade.Text
        estado = txtuf.Text

        ' preenche variável com a parte do endereço se possuir
        If endereco <> String.Empty Then
            ENDERECOOBTIDO = Uri.EscapeDataString(endereco).Replace("%20", "+")
            VARlocal.Append(ENDERECOOBTIDO + ",+")
        End If

        ' preenche variável com a parte da cidade se possuir
        If cidade <> String.Empty Then
            CIDADEOBTIDO = Uri.EscapeDataString(cidade).Replace("%20", "+")
            VARlocal.Append(CIDADEOBTIDO + ",+")
        End If

        ' preenche variável com a parte do estado se possuir
        If estado <> String.Empty Then
            ESTADOOBTIDO = Uri.EscapeDataString(estado).Replace("%20", "+")
            VARlocal.Append(ESTADOOBTIDO + ",+")
        End If

        ' preenche variável com a parte do país se possuir
        If pais <> String.Empty Then
            PAIS_OBTIDO = pais.ToString
            VARlocal.Append(PAIS_OBTIDO)
        End If

        Dim enderecoLink As String = VARlocal.ToString

        Dim LatLongAdiress As String = "https://maps.googleapis.com/maps/api/geocode/xml?address=" _
                                           & enderecoLink + "&key=" & Form1.chavegooglemaps


        ' cria um documento XML baseado no retorno da URL
        Dim localXML As New XmlDocument
        localXML.XmlResolver = Nothing

        ' A failed request or unreadable response is swallowed. The empty document yields no
        ' location nodes, so the failure is reported by the check below.
        Try
            localXML.Load(LatLongAdiress)
        Catch
        End Try

        ' Selects the location element under each result's geometry.
        Dim nodeListResultados As XmlNodeList = _
                localXML.SelectNodes("/GeocodeResponse/result/geometry/location")

        Dim nodeResultado As XmlNode
        Dim lat As String
        Dim lng As String

        For Each nodeResultado In nodeListResultados
            ' In the Geocoding XML, location holds lat first and lng second. When there are
            ' several results, the first one ends up in the fields.
            lat = nodeResultado.ChildNodes.Item(0).InnerText
            lng = nodeResultado.ChildNodes.Item(1).InnerText
            lati.Text = lat
            longi.Text = lng
            Exit For


        Next
        ' VB string comparison treats an unassigned String as "", so when no location was found
        ' the message shows and both coordinate fields are cleared.
        If lat = "" Then
            MessageBox.Show("Não foi possivel Geolocalizar. Verifique o endereço e tente novamente.")
            lati.Text = ""
            longi.Text = ""
        End If


    End Function

    ''' <summary>
    ''' Runs the same name and category checks as ToolStripButton8_Click_1 but skips geocoding and
    ''' the cost center. It also refuses a negative numnumero and does not reload Form1's tables.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim valida = Clsutil.ValidaCPF(txtcpf.Text)
        If txtnome.Text = "" Then
            MessageBox.Show("O Campo NOME deve ser preenchido")
            txtnome.Focus()
        Else
            If txtformacao.Text.Trim = "" Or txtformacao.Text = "Selecione a Categoria" Then
                MessageBox.Show("Selecione a Categoria do Funcionário")
            Else

                If txtformacao.Text = "Nenhuma Categoria Cadastrada" Then
                    MessageBox.Show("Cadastre a Categoria do Funcionário")
                Else
                    If numnumero.Text < 0 Then
                        MessageBox.Show("Selecione um valor de atendimento simultáneo maior ou igual a 0")
                    Else

                        Me.gravar_dados()

                    End If
                End If
            End If
        End If

    End Sub


End Class
