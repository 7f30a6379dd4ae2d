' Windows Forms screen for creating, showing, editing and deleting catalogue records of kinds
' common, package, session, gift and additive. mostrar_dados copies row 0 of linhas into the
' controls and the shared flags (pacote, sessao, gift, varaditivo, verifica, verificapacote, id,
' numero). The radio handlers switch which controls are visible and also set those flags.
' ToolStripButton3 validates the input, builds horaescolhida and then calls gravar_dadosproduto.
' gravar_dadosproduto fills produto and calls incluir when txtid is empty, or alterar when it is
' not. ToolStripButton4 classifies the record and checks itens_pedidos before it calls excluir.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Partial Public Class cadastroproduto
    Inherits Form

    ''' <summary>
    ''' Reads row 0 of linhas by column position and puts the form into display mode. The columns
    ''' used are 0 id, 2 name, 3 category, 5 price, 6 description, 8 duration, 9 site, 10 package,
    ''' 11 count, 12 session, 13 package id, 14/15 linked session, 16 gift, 25 active, 28 additive
    ''' and 29 info. Any exception, such as an empty linhas or a DBNull in a column that is not
    ''' checked, stops the filling at that point and is swallowed by the empty Catch.
    ''' </summary>
    Private Sub mostrar_dados()
        Try
            lbtitsessao.Visible = False
            lbtitpacote.Visible = False
            txtservcomum.Visible = False
            txtid.Text = linhas(0)(0).ToString

            hora.Enabled = True
            minuto.Enabled = True
            site.Enabled = True
            Panel4.Visible = True
            nomemostra.Visible = True
            txtnome.Visible = False
            nomemostra.Text = linhas(0)(2).ToString
            txtcategoria.Text = linhas(0)(3).ToString
            ' The price is shown with two decimals, for example 35.5 becomes "R$ 35.50", with the
            ' decimal separator taken from the current culture. The label gets a copy because
            ' txtpreco is hidden just below.
            txtpreco.Text = Format(CDec(linhas(0)(5)), "R$ 0.00")
            lbtxtpreco.Text = txtpreco.Text
            txtdescricao.Text = linhas(0)(6).ToString

            txtpreco.Visible = False
            lbtxtpreco.Visible = True
            Dim duracao As String

            duracao = linhas(0)(8).ToString

            ' The duration text is read as "hh:mm…", so "01:30:00" gives hora "01" and minuto
            ' "30". An empty value shows 00:00. A value shorter than five characters throws and
            ' ends up in the outer Catch.
            If duracao = "" Then

                hora.Text = "00"
                minuto.Text = "00"
            Else

                hora.Text = duracao.Substring(0, 2)
                minuto.Text = duracao.Substring(3, 2)


            End If
            Dim myRows() As DataRow
            If linhas(0)(9) = False Then


                site.Checked = False
            Else


                site.Checked = True
            End If
            ' pacote is copied into verificapacote, and gravar_dadosproduto saves that flag as
            ' M_pacote when the package radio is not checked.
            pacote = linhas(0)(10)

            If pacote = True Then
                verificapacote = True
                rdbpacote.Checked = True
            Else
                verificapacote = False
                rdbpacote.Checked = False
            End If

            ' A null count leaves numero with its previous value and does not reset it.
            If Not IsDBNull(linhas(0)(11)) Then
                numero = linhas(0)(11)


            End If

            sessao = linhas(0)(12)
            gift = linhas(0)(16)
            varaditivo = linhas(0)(28)

            If gift = True Then

                lblgift.Visible = True
            Else

                lblgift.Visible = False
            End If

            ' Here sessao only sets verifica; the session radio itself is checked further down, in
            ' the session branch.
            If sessao = True Then
                verifica = True
            Else
                rdbsessao.Checked = False
                verifica = False

            End If
            ' id holds the package id of a session. A null keeps the value from the last record
            ' shown, and gravar_dadosproduto later writes it as M_idpacote.
            If Not IsDBNull(linhas(0)(13)) Then
                id = linhas(0)(13)


            End If
            ' The common-service label appears only when all four kind flags are False.
            If pacote = False And gift = False And sessao = False And varaditivo = False Then

                txtservcomum.Visible = True

            End If
            If varaditivo = True Then
                txtaditivos.Visible = True
            End If
            If linhas(0)(25) = True Then
                ck3.Checked = True
            Else

                ck3.Checked = False

            End If
            If linhas(0)(28) = True Then
                aditivos.Checked = True
            Else

                aditivos.Checked = False

            End If
            txtinfopro.Text = linhas(0)(29)
            ' The branches are tried in order: package, then session, then anything that is
            ' neither session, package nor gift, then gift. Additive records fall into the third
            ' branch because varaditivo is not part of that test.
            If pacote = True Then
                Panel1.Visible = True
                numeric.Visible = True
                numeric.Text = numero
                numeric.Enabled = False
                lbselecione2.Visible = True
                lbtitpacote.Visible = True
                lbtitsessao.Visible = False
                lbselecione3.Visible = False

            Else
                If sessao = True Then
                    lbtitpacote.Visible = False
                    lbtitsessao.Visible = True
                    lbselecione3.Visible = True
                    cbpacote.Visible = True
                    cbpacote.Enabled = False
                    rdbsessao.Checked = True
                    ' Finds the parent package in Form1.servicosuper by id, code '02', active and
                    ' package flags, and shows its column 2 in cbpacote. If no row matches, the
                    ' combo text stays as it was.
                    myRows = Form1.servicosuper.Select("idproduto= '" & id & "' " & " and codigo = '02' and ativo='True' and pacote='True'")
                    If myRows.Length = 0 Then
                    Else
                        cbpacote.Text = myRows(0)(2).ToString
                    End If
                Else
                    If sessao = False And pacote = False And gift = False Then
                        panel2.Visible = True
                        ' Column 14 holds the linked session id. A value of 0 means no link and
                        ' hides panel2. A null skips this block, so panel2 stays visible with
                        ' whatever labels it already had.
                        If Not IsDBNull(linhas(0)(14)) Then

                            If linhas(0)(14) = 0 Then
                                cbvinculo.Checked = False
                                lbidsessao.Text = ""
                                lbvinculo.Text = ""
                                panel2.Visible = False

                            Else
                                vinculo = linhas(0)(14)
                                nomevinculo = linhas(0)(15)
                                cbvinculo.Checked = True
                                lbidsessao.Text = vinculo.ToString
                                lbvinculo.Text = nomevinculo.ToString
                                panel2.Visible = True


                            End If

                        End If


                    Else
                        If sessao = False And pacote = False And gift = True Then

                            vinculo = 0
                            nomevinculo = ""
                            lbidsessao.Text = ""
                            lbvinculo.Text = ""
                            cbvinculo.Checked = False
                            panel2.Visible = False
                            lblgift.Visible = True

                        End If
                    End If
                End If
            End If





        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Builds produto from the controls. The kind blocks run in the order package, session, common,
    ''' gift, additive, and a later block overwrites fields set by an earlier one. For example, with
    ''' additives checked the result is M_numero 1, M_aditivos True and M_gift False, whatever the
    ''' earlier blocks set. Some fields are set before the package count check can exit, but nothing
    ''' is stored, because incluir and alterar are only reached at the end.
    ''' </summary>
    Private Sub gravar_dadosproduto()

        If rdbpacote.Checked = True Then

            produto.M_pacote = True
            produto.M_numero = Convert.ToInt32(numeric.Value)
            produto.M_idpacote = IsDBNull("")
            produto.M_aditivos = False
            produto.M_vinculo = 0
            produto.M_nomevinculo = ""

            ' A package needs a count above 1. Exiting here leaves produto half filled, but
            ' nothing is persisted.
            If numeric.Value = 1 Then
                MessageBox.Show("Pacotes tem mais de uma sessão")
                Exit Sub
            End If

        Else
            produto.M_pacote = verificapacote
            produto.M_idpacote = id
            produto.M_numero = Convert.ToInt32(numeric.Value)

        End If
        ' For a session, the package chosen in escolhapacote becomes M_idpacote, and the count and
        ' link are cleared.
        If rdbsessao.Checked = True Then
            produto.M_aditivos = False
            produto.M_sessao = True
            produto.M_idpacote = escolhapacote
            produto.M_numero = 0
            produto.M_vinculo = 0
            produto.M_nomevinculo = ""

        Else
            produto.M_sessao = verifica
            produto.M_idpacote = id
            produto.M_numero = Convert.ToInt32(numeric.Value)


        End If

        ' For a plain common item, the link comes from the labels only when grava is set through
        ' cbvinculo. ToolStripButton3 refuses to save a checked link with an empty lbvinculo, so
        ' lbidsessao normally holds a numeric id when this runs.
        If rdbpacote.Checked = False And rdbsessao.Checked = False And rdbgift.Checked = False And aditivos.Checked = False Then

            produto.M_gift = False
            produto.M_aditivos = False
            produto.M_sessao = False
            produto.M_pacote = False
            If grava = True Then
                produto.M_vinculo = lbidsessao.Text
                produto.M_nomevinculo = lbvinculo.Text

            Else
                produto.M_vinculo = 0
                produto.M_nomevinculo = ""
            End If
        End If
        If rdbgift.Checked = True Then

            produto.M_sessao = False
            produto.M_idpacote = IsDBNull("")
            produto.M_pacote = False
            produto.M_numero = 0
            produto.M_vinculo = 0
            produto.M_nomevinculo = ""
            produto.M_gift = True

        Else
            produto.M_gift = False

        End If
        If aditivos.Checked = True Then

            produto.M_sessao = False
            produto.M_idpacote = IsDBNull("")
            produto.M_pacote = False
            produto.M_numero = 1
            produto.M_vinculo = 0
            produto.M_nomevinculo = ""
            produto.M_gift = False
            produto.M_aditivos = True

        Else
            produto.M_gift = rdbgift.Checked
            produto.M_aditivos = False

        End If



        ' An empty txtid means a new record. novo is cleared, so the duplicate-name check in
        ' ToolStripButton3 does not run again for this entry.
        If txtid.Text = "" Then
            novo = False

            produto.M_nomeproduto = Replace(txtnome.Text, "'", "")
            produto.M_categoria = txtcategoria.Text
            produto.M_codigo = "02"
            produto.M_qtdatu = 1
            produto.M_qtdmin = 1
            produto.M_estideal = 1
            ' The price is normalised in place: "R$ 35,50" becomes "R$ 35.50" and then " 35.50".
            ' The leading space stays in the text and is visible in the box.
            txtpreco.Text = Replace(txtpreco.Text, ",", ".")
            txtpreco.Text = Replace(txtpreco.Text, "R$", "")
            produto.M_preco = txtpreco.Text
            produto.M_descricao = txtdescricao.Text
            ' horaescolhida must already be built by ToolStripButton3 before this method is
            ' called.
            produto.M_duracao = horaescolhida

            If site.Checked = True Then

                produto.M_site = True

            Else

                produto.M_site = False
            End If

            If ck3.Checked = True Then

                produto.M_ativo = True
            Else

                produto.M_ativo = False
            End If

            produto.M_infopro = txtinfopro.Text

            produto.incluir()
            status = 0
            ' After the insert the form reloads through its Load handler, with Nothing passed for
            ' both arguments.
            cadastroproduto_Load(Nothing, Nothing)

        Else

            ' Update path: txtid identifies the row for alterar, and the price goes through the
            ' same two replacements as in the insert path.
            produto.M_idproduto = txtid.Text
            produto.M_nome = txtnome.Text
            produto.M_codigo = "02"
            produto.M_categoria = txtcategoria.Text
            produto.M_qtdatu = "1"
            produto.M_qtdmin = "1"
            txtpreco.Text = Replace(txtpreco.Text, ",", ".")
            txtpreco.Text = Replace(txtpreco.Text, "R$", "")
            produto.M_preco = txtpreco.Text
            produto.M_descricao = txtdescricao.Text
            produto.M_duracao = horaescolhida
            If site.Checked = True Then

                produto.M_site = True

            Else

                produto.M_site = False
            End If
            produto.M_idpacote = id
            ' When the link box is unchecked, only the on-screen labels are cleared; the M_vinculo
            ' value set earlier in this method is not changed here.
            If cbvinculo.Checked = True Then
            Else
                lbidsessao.Text = ""
                lbvinculo.Text = ""

            End If
            If ck3.Checked = True Then
                produto.M_ativo = True

            Else
                produto.M_ativo = False
            End If

            If aditivos.Checked = True Then
                produto.M_aditivos = True

            Else
                produto.M_aditivos = False
            End If

            produto.M_infopro = txtinfopro.Text

            produto.alterar()
            lbtxtpreco.Text = Replace(lbtxtpreco.Text, ".", ",")
            ' The label is rebuilt from the normalised text with invariant parsing, which accepts
            ' the leading space. " 35.50" becomes 35.50 and is shown as "R$ 35.50", with the
            ' separator from the current culture.
            lbtxtpreco.Text = Format(Decimal.Parse(txtpreco.Text, Globalization.CultureInfo.InvariantCulture), "R$ 0.00")


        End If

    End Sub

    Private Sub txtpreco_TextChanged(sender As Object, e As EventArgs)

        If txtpreco.Text = "" Then
            txtpreco.Text = Format(txtpreco.Text, "0.00")
        End If

    End Sub
    ''' <summary>
    ''' Each lowercase key is replaced by its uppercase form inserted at the caret, and Handled
    ''' suppresses the original key. Pasted text does not go through this.
    ''' </summary>
    Private Sub txtcategoria_KeyPress(sender As Object, e As KeyPressEventArgs)

        If Char.IsLower(e.KeyChar) Then
            txtcategoria.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If


    End Sub
    Private Sub txtnome_KeyPress(sender As Object, e As KeyPressEventArgs)

        If Char.IsLower(e.KeyChar) Then
            txtnome.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Whatever sonumeros returns becomes Handled, and True discards the key.
    ''' </summary>
    Private Sub lblqtd_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = sonumeros(e.KeyChar)

    End Sub
    Private Sub txtqtdmin_KeyPress(sender As Object, e As KeyPressEventArgs)

        e.Handled = sonumeros(e.KeyChar)
    End Sub
    ''' <summary>
    ''' Fills cbpacote with the packages that have no session yet. For each row flagged as a
    ''' package, it looks for any row whose idpacote equals that package's id. For example, with
    ''' packages 5 and 7 and a session pointing at 5, the list is (0, "SELECIONE UM PACOTE") and (7,
    ''' name of 7). The placeholder text is what ToolStripButton3 compares against.
    ''' </summary>
    Public Sub carrega_pacotes()
        Dim lista As ArrayList = New ArrayList


        Dim tbpacotes As New DataTable
        lista.Clear()
        ' Clears the shared var table, which other handlers reuse for query results.
        var.Clear()


        Try

            Dim myRows() As DataRow
            Dim myRow() As DataRow

            myRows = Form1.servicosuper.Select("pacote='True'")
            If myRows.Length = 0 Then
                cbpacote.Text = "Sem Pacotes Cadastrados"
            Else
                With lista
                    .Add(New meusdados(0, "SELECIONE UM PACOTE"))

                    For i As Integer = 0 To myRows.Length - 1
                        myRow = Form1.servicosuper.Select("idpacote ='" & myRows(i)(0) & "'")
                        If myRow.Length = 0 Then
                            lista.Add(New meusdados(myRows(i)(0), myRows(i)(2)))

                        End If

                    Next
                End With

                With cbpacote
                    .DataSource = lista

                    ' These member names must match properties on meusdados for the binding to
                    ' show names and return ids.
                    .DisplayMember = "getName"
                    .ValueMember = "getId"

                End With
                status = -1

            End If
        Catch
            MessageBox.Show("Não foi possível carregar os pacotes", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Makes session mode exclusive of package and common modes, sets the matching flags and
    ''' reloads the list of packages that can still take a session.
    ''' </summary>
    Private Sub rdbsessao_CheckedChanged_1(sender As Object, e As EventArgs)
        If rdbsessao.Checked = True Then

            lbselecione2.Visible = False
            cbpacote.Visible = True
            lbselecione3.Visible = True
            numeric.Visible = False
            rdbpacote.Checked = False
            rdbcomum.Checked = False
            verifica = True
            verificapacote = False
            carrega_pacotes()
        End If
    End Sub
    ''' <summary>
    ''' Makes package mode exclusive and shows the count selector. The same flags are set by
    ''' rdbpacote_CheckedChanged_2.
    ''' </summary>
    Private Sub rdbpacote_CheckedChanged_1(sender As Object, e As EventArgs)

        If rdbpacote.Checked = True Then
            lbselecione2.Visible = True
            lbselecione3.Visible = False
            numeric.Visible = True
            cbpacote.Visible = False
            rdbsessao.Checked = False
            rdbcomum.Checked = False
            verificapacote = True
            verifica = False

        End If

    End Sub

    ''' <summary>
    ''' A minimized window is maximized and brought to the front. Because the state is then
    ''' Maximized, the second test does not run. A window that is already maximized is left as it
    ''' is.
    ''' </summary>
    Public Sub Abrir()
        If (windowstate = FormWindowState.Minimized) Then
            windowstate = FormWindowState.Maximized
            Me.BringToFront()
        End If

        If (windowstate = FormWindowState.Normal) Then
            windowstate = FormWindowState.Normal
            Me.BringToFront()
        End If

    End Sub

    Private Sub btnpro_Click(sender As Object, e As EventArgs)
        Panel3.Visible = True

    End Sub

    ''' <summary>
    ''' Each time Panel3 becomes visible, it loads the session products into datavinculo. Column 0
    ''' (the id) is kept in the grid but narrowed, so a double click can still read Cells(0).
    ''' </summary>
    Private Sub Panel3_VisibleChanged1(sender As Object, e As EventArgs) Handles Panel3.VisibleChanged
        Dim comando As String

        If Panel3.Visible = True Then
            comando = "select idproduto,nome from produtos where sessao='True' order by nome"
            var = banco.Consulta(comando)
            If var.Rows.Count = 0 Then

            Else
                datavinculo.DataSource = var
                datavinculo.Columns(0).Visible = True
                datavinculo.Columns(0).Width = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the chosen session's id and name into the labels that gravar_dadosproduto reads when
    ''' grava is set, then closes the picker.
    ''' </summary>
    Private Sub datavinculo_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles datavinculo.CellDoubleClick
        Dim idsessao As Integer
        Dim nomesessao As String
        idsessao = CInt(datavinculo.CurrentRow.Cells(0).Value.ToString())
        nomesessao = datavinculo.CurrentRow.Cells(1).Value.ToString
        lbidsessao.Text = idsessao
        lbvinculo.Text = nomesessao
        Panel3.Visible = False

    End Sub
    Private Sub txtcodigo_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    Private Sub txtcodigo_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub ToolStripButton1_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        mostrar_dados()
    End Sub

    ''' <summary>
    ''' The two origem fields are assigned after Show and Abrir have already run.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        frmpesquisaproduto.Show()
        frmpesquisaproduto.Abrir()
        frmpesquisaproduto.origem = "cadastroproduto"
        frmpesquisaproduto.origem2 = "passala"
    End Sub

    ''' <summary>
    ''' Checks run in this order before saving: duplicate name (new records only), link chosen,
    ''' price, name, package chosen for a session, package not already linked (new records only),
    ''' and duration. The first failure exits. A duplicate such as "CORTE" is replaced with the
    ''' suggestion "CORTE1".
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        Dim pacotejasessao As DataTable = New DataTable
        Dim nomedigitado As String

        If novo = True Then
            ' The name is compared with apostrophes removed and escaped through
            ' MySqlHelper.EscapeString before it is concatenated into the query.
            pacotejasessao = banco.Consulta("select * from produtos where nome='" & MySqlHelper.EscapeString(Replace(txtnome.Text, "'", "")) & "' ")
            If pacotejasessao.Rows.Count = 0 Then

            Else

                MessageBox.Show("Já existe um PRODUTO/SERVIÇO com nome identico cadastrado. Por favor faça uma variação como no exemplo: " & txtnome.Text & "1")
                nomedigitado = txtnome.Text
                txtnome.Text = ""
                txtnome.Focus()
                txtnome.Text = nomedigitado & "1"
                Exit Sub

            End If
        End If

        If cbvinculo.Checked = True Then
            If lbvinculo.Text = "" Then
                MessageBox.Show("Selecione uma sessão para vincular")

                Panel3.Visible = True
                Exit Sub
            End If
        End If

        If txtpreco.Text.Trim = "" Then
            MessageBox.Show("Você precisa preencher o Preço")
            txtpreco.Focus()
            Exit Sub

        ElseIf txtnome.Text.Trim = "" Then

            MessageBox.Show("VOCÊ DEVE PREENCHER O NOME")

            txtnome.Focus()
            Exit Sub
        End If
        If rdbsessao.Checked = True Then
            If cbpacote.Text = "SELECIONE UM PACOTE" Then
                MessageBox.Show("VOCÊ DEVE SELECIONAR UM PACOTE")
                cbpacote.Focus()
                Exit Sub
            Else
                If rdbsessao.Checked = True And novo = True Then

                    ' Any product row whose idpacote equals the selected package means it already
                    ' has a session. The form is reloaded and novo is cleared.
                    pacotejasessao = banco.Consulta("select idpacote from produtos where idpacote = '" & MySqlHelper.EscapeString(Convert.ToString(cbpacote.SelectedValue)) & "'" & "  ")
                    If pacotejasessao.Rows.Count = 0 Then

                    Else
                        MessageBox.Show("ESTE PACOTE JÁ TEM SESSÃO VÍNCULADA")
                        cadastroproduto_Load(Nothing, Nothing)
                        novo = False
                        hora.Enabled = True
                        minuto.Enabled = True

                        Exit Sub
                    End If

                End If

            End If
        ElseIf aditivos.Checked = True Then


        End If

        ' Builds the duration from the two boxes, for example "01" and "30" give "01:30:00".
        ' "00:00:00" is rejected only for new records that are neither packages nor additives.
        horaescolhida = hora.Text + ":" + minuto.Text + ":00"
        If txtid.Text.Trim = "" Then
            var.Clear()

            var = banco.Consulta("select codigo from produtos")

            If horaescolhida = "00:00:00" And rdbpacote.Checked = False And aditivos.Checked = False Then

                MessageBox.Show("Preencha o tempo de Duração do Serviço/Procedimento", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Exit Sub
            End If
        End If

        gravar_dadosproduto()
    End Sub

    ''' <summary>
    ''' Sets analise to "True" for a package (and warns about the session removed with it), "sessao"
    ''' for a session, or "False" otherwise, and passes it to excluir. The confirmation text depends
    ''' on whether itens_pedidos references the id. A txtid with no matching product makes Rows(0)
    ''' throw.
    ''' </summary>
    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        Dim analisapacote As DataTable = New DataTable

        If txtid.Text <> "" Then
            analisapacote = banco.Consulta("select pacote from produtos where idproduto = '" & MySqlHelper.EscapeString(txtid.Text) & "'")
            If analisapacote.Rows(0)(0) = True Then
                analisapacote = banco.Consulta("select nome from produtos where idpacote = '" & MySqlHelper.EscapeString(txtid.Text) & "'")
                If analisapacote.Rows.Count = 0 Then

                Else
                    MessageBox.Show("A sessão deste pacote é:" & analisapacote.Rows(0)(0).ToString & " e será removida junto com o pacote.")

                End If
                analise = "True"
            Else
                analisapacote = banco.Consulta("select sessao from produtos where idproduto = '" & MySqlHelper.EscapeString(txtid.Text) & "'")
                If analisapacote.Rows(0)(0) = True Then
                    analise = "sessao"
                Else
                    analise = "False"
                End If

            End If
            analisapacote = banco.Consulta("select idproduto from itens_pedidos where idproduto = '" & MySqlHelper.EscapeString(txtid.Text) & "'")
            If analisapacote.Rows.Count = 0 Then
                If MessageBox.Show("DESEJA MESMO REMOVER? ATENÇÃO!!! Ao excluir um produto já vinculado com vendas, estas deixarão de refletir nas comissãos. Somente adicionando novamente o produto e vinculando com o profissional no cadastro de profissional será mostrado nas comissões.", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    produto.M_id = txtid.Text
                    produto.M_analise = analise
                    produto.M_idpacote = id
                    produto.excluir()
                    lblnumservice.Text = ""
                    txtnome.Text = ""
                    nomemostra.Text = ""
                    txtobs.Text = ""
                    hora.Text = "00"
                    minuto.Text = "00"
                    cadastroproduto_Load(Nothing, Nothing)

                End If
            Else

                MessageBox.Show("Existe serviços/produtos já agendados se houver a exclusão haverá alteração nas consultas", "Atençao", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If MessageBox.Show("DESEJA MESMO REMOVER?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    produto.M_id = txtid.Text
                    produto.M_analise = analise
                    produto.excluir()
                    cadastroproduto_Load(Nothing, Nothing)
                Else
                    Exit Sub

                End If
            End If
        Else

            MessageBox.Show("Selecione o Produto", "Nenhum Produto Selecionado", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If


    End Sub

    ''' <summary>
    ''' Resets the screen for a new entry and sets novo so the duplicate-name check runs. Several
    ''' controls are set twice, and the later assignment wins: the duration ends at 00:00 and Panel4
    ''' ends hidden. id and numero go back to 0 so nothing carries over from the last record shown.
    ''' </summary>
    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        txtaditivos.Visible = False
        lbtxtpreco.Text = ""
        nomemostra.Visible = False
        txtnome.Visible = True
        nomemostra.Text = ""
        Panel4.Visible = True
        rdbcomum.Checked = True
        aditivos.Visible = True
        lbselecione3.Visible = False
        hora.Text = "00"
        minuto.Text = "30"
        hora.Enabled = True
        minuto.Enabled = True
        site.Checked = True
        site.Enabled = True

        txtnome.Focus()
        numeric.Visible = False
        cbpacote.Visible = False
        lbselecione2.Visible = False
        picSELECIONE.Visible = True
        rdbcomum.Visible = True
        lbcomum.Visible = True
        rdbpacote.Visible = False
        rdbsessao.Visible = False
        cbpacote.Visible = False
        lbpacote.Visible = False
        lbsessao.Visible = False
        lbSELECIONE.Visible = True


        cbvinculo.Checked = False

        lblgift.Visible = False

        util.Limpar_tela(TabPage1)
        Panel4.Visible = False
        panel2.Visible = False
        Panel1.Visible = True
        rdbpacote.Checked = False
        novo = True

        status = 0
        verificapacote = False
        verifica = False
        sessao = False
        rdbsessao.Checked = False
        hora.Text = "00"
        minuto.Text = "00"
        cbpacote.Enabled = True
        numeric.Enabled = True
        lbtitsessao.Visible = False
        lbtitpacote.Visible = False
        txtservcomum.Visible = True
        numeric.Value = 1
        numero = 0
        id = 0
    End Sub

    ''' <summary>
    ''' Common mode clears the package and session flags and id, and sets a default duration of
    ''' 00:30. The kind labels are updated only while creating a record.
    ''' </summary>
    Private Sub rdbcomum_CheckedChanged(sender As Object, e As EventArgs) Handles rdbcomum.CheckedChanged

        If rdbcomum.Checked = True Then
            site.Checked = True
            site.Enabled = True
            cbvinculo.Enabled = True
            Panel4.Visible = True
            rdbpacote.Checked = False
            rdbsessao.Checked = False
            numeric.Visible = False
            cbpacote.Visible = False
            lbselecione2.Visible = False
            lbselecione3.Visible = False
            verifica = False
            verificapacote = False
            id = 0
            hora.Enabled = True
            minuto.Enabled = True
            site.Checked = True
            site.Enabled = True
            hora.Text = "00"
            minuto.Text = "30"
            If novo = True Then
                txtservcomum.Visible = True
                txtaditivos.Visible = False
                lblgift.Visible = False
                lbtitsessao.Visible = False
                lbtitpacote.Visible = False
            End If
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' grava follows the checkbox and decides whether gravar_dadosproduto reads the link labels.
    ''' Unchecking it also clears the chosen session and hides both panels.
    ''' </summary>
    Private Sub cbvinculo_CheckedChanged_1(sender As Object, e As EventArgs) Handles cbvinculo.CheckedChanged


        If cbvinculo.Checked = True Then

            grava = True
            panel2.Visible = True
        Else

            grava = False
            panel2.Visible = False
            lbvinculo.Text = ""
            lbidsessao.Text = ""
            Panel3.Visible = False
        End If

    End Sub

    Private Sub btnduvida_Click_1(sender As Object, e As EventArgs) Handles btnduvida.Click
        If Panel5.Visible = False Then
            Panel5.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Package mode turns off the site option and linking, and shows the count selector. The labels
    ''' change only while creating a record.
    ''' </summary>
    Private Sub rdbpacote_CheckedChanged_2(sender As Object, e As EventArgs) Handles rdbpacote.CheckedChanged
        If rdbpacote.Checked = True Then

            site.Checked = False
            site.Enabled = False
            lbselecione2.Visible = True
            lbselecione3.Visible = False
            numeric.Visible = True
            cbpacote.Visible = False
            rdbsessao.Checked = False
            cbvinculo.Enabled = False
            rdbcomum.Checked = False
            verificapacote = True
            verifica = False
            If novo = True Then
                txtaditivos.Visible = False
                txtservcomum.Visible = False
                lblgift.Visible = False
                lbtitsessao.Visible = False
                lbtitpacote.Visible = True
            End If

        End If
    End Sub
End Class
