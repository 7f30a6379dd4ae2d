' Code-behind for a scheduling form that writes each row of the dgdgrade2 grid into itens_pedidos
' and, depending on flag columns, also updates the client's ordered sessions, issues a gift card
' or advances a package. It also looks up a typed product or service code, handles grid
' double-clicks and removes items or bookings. The lookup in txtdesc_LostFocus leaves its match in
' the shared drc2 array, which mostrar_dados3 or mostrar_dados4 then reads row 0 of. SQL text
' passes through the shared sqlstring and sql variables, and query results through var, so each
' statement is built and run before the next one reuses them.
Imports Microsoft.VisualBasic.PowerPacks.Vs
Imports System.IO
Imports System.Text
Imports System.Data
Imports MySql.Data.MySqlClient

Partial Public Class itensagendados
    Inherits System.Windows.Forms.Form




    ''' <summary>
    ''' Turns every grid row into one itens_pedidos insert, followed by any session, gift card and
    ''' package updates that row's flags call for. Nothing is written when from is "pdv". The cell
    ''' indexes are fixed positions, so reordering grid columns changes what gets stored.
    ''' </summary>
    Private Sub atualizaitens()
        If from = "pdv" Then Exit Sub
        Dim itensepacote As String = ""
        For i As Integer = 0 To dgdgrade2.Rows.Count - 1

            itensepacote = dgdgrade2.Rows(i).Cells(36).Value
            Dim idprofissional As String
            ' In VB a Nothing string compares equal to "", so an empty helper cell also gives
            ' idprofissional 0, as does a helper name with no match in ajudante.
            If itensepacote <> Nothing And itensepacote <> "Selecione" Then
                Dim sqlajudante As String = "Select idajudante from ajudante where ajudante =  '" & MySqlHelper.EscapeString(itensepacote) & "'"
                Dim dta As DataTable = banco.Consulta(sqlajudante)
                If dta.Rows.Count > 0 Then
                    idprofissional = dta(0)(0)
                Else
                    idprofissional = 0
                End If
            Else
                idprofissional = 0
            End If


            Dim idsessao As Integer = dgdgrade2(4, i).Value
            Dim servicosessao As String = dgdgrade2(6, i).Value
            Dim precosessao As Single = dgdgrade2(7, i).Value
            Dim qtdsessao As Integer = dgdgrade2(8, i).Value


            Dim comissao As Single
            ' Or evaluates both operands. A row marked ordered in cell 11, or a package row with
            ' "servdn" in cell 15, takes cell 9 as its value; every other row takes cell 10.
            If dgdgrade2(11, i).Value = True Or dgdgrade2(15, i).Value = "servdn" Then
                comissao = dgdgrade2(9, i).Value
            Else

                comissao = dgdgrade2(10, i).Value
            End If

            Dim idagenda As Integer = dgdgrade2(0, i).Value
            ' Cells 11 and 12 are later compared with the text "True", so their values must
            ' convert to exactly that string to trigger the session and gift card steps.
            Dim ordenada As String = dgdgrade2(11, i).Value
            Dim datafinal As String = dgdgrade2(12, i).Value
            Dim horafinal = dgdgrade2(13, i).Value

            Dim tempomin As Integer
            ' A DBNull in cell 14 would fail to convert to Integer, so it is stored as 0 instead.
            If IsDBNull(dgdgrade2(14, i).Value) Then
                tempomin = 0
            Else
                tempomin = dgdgrade2(14, i).Value
            End If

            dn = dgdgrade2(15, i).Value
            Dim prod
            ' prod is 0 whenever no helper is chosen in the combo (cell 36). Otherwise it is the
            ' Comissao typed beside it (cell 37).
            If dgdgrade2.Rows(i).Cells(36).Value = Nothing Then
                prod = 0
            Else
                prod = dgdgrade2.Rows(i).Cells(37).Value
            End If

            ' The column names don't match the variables one to one: the service name goes into
            ' tipo, the commission value into subtotal, horafinal into identradaproduto and
            ' tempomin into idpacoteservico. The Single values go through Replace because a
            ' culture with a decimal comma would print 12,5, while SQL needs 12.5.
            Module1.sqlstring = ("insert into itens_pedidos (idagenda, " & _
                      "  idproduto, " & _
                      " preco, " & _
                      "     quantidade, " & _
                      "tipo, " & _
                      "      subtotal, " & _
                      "  finalizado, " & _
                      " idajudante,  " & _
                      "comiajudante, " & _
                      " identradaproduto,   " & _
                      " idpacoteservico,    " & _
                      "dn    " & _
                      ") " & _
                      "values   " & _
                      "('" & idagenda & "'," & _
                        "'" & idsessao & "'," & _
                        "'" & Replace(precosessao, ",", ".") & "'," & _
                        "'" & qtdsessao & "'," & _
                        "'" & MySqlHelper.EscapeString(If(servicosessao, "")) & "'," & _
                        "'" & Replace(comissao, ",", ".") & "'," & _
                        "'" & "S" & "'," & _
                         "'" & MySqlHelper.EscapeString(If(idprofissional, "")) & "'," & _
                         "'" & MySqlHelper.EscapeString(Convert.ToString(prod)) & "'," & _
                         "'" & MySqlHelper.EscapeString(Convert.ToString(horafinal)) & "'," & _
                         "'" & tempomin & "'," & _
                         "'" & MySqlHelper.EscapeString(If(dn, "")) & "'" & _
                        ")")

            Module1.executarcomando(sqlstring)

            Dim idsecao As Integer
            ' Marks only the lowest-numbered pending ordered session for this client and product
            ' as done. Sessions are therefore used up in id order, one for each grid row.
            If ordenada = "True" Then
                Dim data As DataTable = banco.Consulta("select min(id_sessao) " &
                  "from sessoes where sessao_realizada = 'False' and id_cliente= '" & MySqlHelper.EscapeString(Me.txtagendamento.Text) & "' and id_sessao_produto='" & idsessao & "'  and ordenada='true'")
                ' MIN over no matching rows still returns one row holding NULL, so the DBNull test
                ' is what stops an update when nothing is pending.
                If data.Rows.Count > 0 AndAlso Not IsDBNull(data(0)(0)) Then

                    idsecao = data(0)(0)
                    sqlstring = ("update  sessoes set sessao_realizada='True', id_agenda_sessao=" & idagenda & ", datasessao=" & Format(Date.Now.Date, "yyyyMMdd") & " where id_sessao=" & idsecao)

                    executarcomando(sqlstring)
                End If

            End If

            If datafinal = "True" Then
                Dim numerocartao As String = GetRandomPassword(10)
                ' MAX picks the newest itens_pedidos row for this booking and product, which
                ' includes the row inserted a moment ago. That row's id links the gift card to it.
                Dim dta As DataTable = banco.Consulta("select max(iditens_pedidos) from itens_pedidos where idagenda='" & idagenda & "' and idproduto='" & idsessao & "'")
                If dta.Rows.Count > 0 Then
                    idsecao = dta(0)(0)

                    ' The card's value is the same figure stored as subtotal, efetivado gets
                    ' today's date as yyyyMMdd, and senhagerada gets the 10-character code from
                    ' GetRandomPassword.
                    Module1.sqlstring = ("insert into giftcard (valor, " & _
                                                  "  idagenda, " & _
                                                  " idcliente, " & _
                                                                "     id_itens_pedidos, " & _
                                                  "denomecliente,  " & _
                                                  "     para,   " & _
                                                  "idproduto,  " & _
                                                  "efetivado , " & _
                                                  "senhagerada " & _
                                                  ") " & _
                                                "values   " & _
                                                  "('" & Replace(comissao, ",", ".") & "'," & _
                                                    "'" & idagenda & "'," & _
                                                    "'" & MySqlHelper.EscapeString(txtcliente.Text) & "'," & _
                                                     "'" & idsecao & "'," & _
                                                     "'" & MySqlHelper.EscapeString(txtnome.Text) & "'," & _
                                                     "'" & "" & "'," & _
                                                    "'" & idsessao & "'," & _
                                                         "'" & Format(Date.Now.Date, "yyyyMMdd") & "'," & _
                                                         "'" & numerocartao & "'" & _
                                                        ")")
                    Module1.executarcomando(sqlstring)

                End If

            End If

            If dn = "servdn" Then
                Dim idpacotedn As Integer

                ' For package rows, cell 14 (tempomin) carries the idpacoteservico of the package
                ' service being performed.
                sqlstring = ("update servicospacotesDN set id_agenda_servico='" & idagenda & "',ordenada='True',servico_realizado = 'True'  where idpacoteservico= '" & tempomin & "'")
                banco.EXECUTAR_COMANDO(sqlstring)

                'atualizar pacote todo servico realizado
                var = banco.Consulta("select idpacoteDN from servicospacotesDN where id_agenda_servico='" & idagenda & "'")
                ' If no package service points at this booking, idpacotedn stays 0 and both counts
                ' below run against package 0.
                If var.Rows.Count > 0 Then
                    idpacotedn = var.Rows(0)(0)
                End If
                Dim dn1 = banco.Consulta("select count(idpacoteservico) from servicospacotesDN where  idpacoteDN='" & idpacotedn & "'")
                Dim linhasdn
                Dim linhasfeitas
                If dn1.Rows.Count > 0 Then

                    linhasdn = dn1.Rows(0)(0)
                Else
                    linhasdn = 0
                End If

                Dim dn2 = banco.Consulta("select count(idpacoteservico) from servicospacotesDN where servico_realizado='true' and idpacoteDN='" & idpacotedn & "'")
                If dn2.Rows.Count > 0 Then

                    linhasfeitas = dn2.Rows(0)(0)
                Else
                    linhasfeitas = 0
                End If

                ' The package closes only when all of its services are done. For example, with 3
                ' services and 3 done, encerrado is set; with 3 and 2, it stays open.
                If linhasdn = linhasfeitas Then

                    sqlstring = ("update pacoteDN set encerrado='true' where idpacoteDN= '" & idpacotedn & "'")
                    banco.EXECUTAR_COMANDO(sqlstring)
                End If
                ' Calls the other form's handler directly with Nothing arguments to reload its
                ' contracted-package grid after the change.
                pacoteservico.gridcontratados_CellDoubleClick(Nothing, Nothing)

            End If

        Next

    End Sub


    ''' <summary>
    ''' Builds a code of the given length from ASCII letters and digits only, drawing one byte per
    ''' try from a cryptographic generator. The Static generator is created once and reused on later
    ''' calls.
    ''' </summary>
    Function GetRandomPassword(ByVal length As Integer) As String
        Static rnd As System.Security.Cryptography.RandomNumberGenerator = System.Security.Cryptography.RandomNumberGenerator.Create()
        Dim pass As New StringBuilder(length)
        Dim sorteio(0) As Byte

        For i As Integer = 1 To length
            Dim caractere As Integer
            Do
                rnd.GetBytes(sorteio)
                caractere = sorteio(0)
                ' Bytes outside 0-9, A-Z and a-z are thrown away and drawn again. Only 62 of the
                ' 256 byte values are accepted, about four draws per character, and each accepted
                ' character stays equally likely.
                Select Case caractere
                    Case 48 To 57, 65 To 90, 97 To 122
                        Exit Do
                End Select
            Loop
            pass.Append(Convert.ToChar(caractere))
        Next

        Return pass.ToString()

    End Function


    ''' <summary>
    ''' Clears the boxes that hold the grid row being edited and opens the product search. The
    ''' search gets tela 10 when this form is titled "VENDA - PRODUTOS" and tela 2 otherwise.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.idagendagrade.Text = ""
        Me.servicograde.Text = ""
        Me.datagrade.Text = ""
        Me.horagrade.Text = ""
        vemdatroca = False
        If Me.Text <> "VENDA - PRODUTOS" Then
            frmpesquisaproduto.tela = 2
            frmpesquisaproduto.Show()
        Else
            frmpesquisaproduto.tela = 10
            frmpesquisaproduto.Show()
        End If
    End Sub


    ''' <summary>
    ''' Setting Handled to True discards the keystroke, so whatever sonumeros returns decides
    ''' whether the key reaches the box.
    ''' </summary>
    Private Sub lbldesc_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    Private Sub txtdesc_DoubleClick(sender As Object, e As EventArgs) Handles txtdesc.DoubleClick

    End Sub

    Private Sub txtdesc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtdesc.KeyPress
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    Private Sub txtqtd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtqtd.KeyPress
        e.Handled = sonumeros(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Works out whether the typed code is a service or a product, then fills the entry fields
    ''' through mostrar_dados3 or mostrar_dados4. An empty box leaves everything unchanged.
    ''' </summary>
    Public Sub txtdesc_LostFocus(sender As Object, e As EventArgs) Handles txtdesc.LostFocus

        If Me.txtdesc.Text = "" Then

        Else
            Dim numero As Integer
            ' Val reads only the leading number, so "12abc" gives 12. The later lookups use the
            ' raw text instead.
            numero = Val(txtdesc.Text)
            ' A service is a servicosuper row with codigo '02'. The same code marks service rows
            ' in removeprod.
            drc2 = Form1.servicosuper.Select("idproduto='" & numero & "' and codigo='02'")
            If drc2.Length = 0 Then
                Me.eservico = False
                modoos = "produto"
                drc2 = Form1.servicogeral.Select("idproduto='" & txtdesc.Text & "' and codigo <> '02'")
                If drc2.Length = 0 Then
                    drc2 = Form1.servicogeral.Select("codigo='" & txtdesc.Text & "'")
                    Me.eservico = False
                End If
            Else
                Me.eservico = True
            End If
            If eservico = True Then
                drc2 = Form1.servicosuper.Select(" idproduto= '" & txtdesc.Text & "'")

                If drc2.Length = 0 Then

                    Exit Sub
                End If

                Try

                    ' Column 28 chooses between "aditivo" mode, which sets libera to True, and
                    ' "servico" mode, which sets it to False.
                    If drc2(0)(28) = True Then
                        txtqtd.Enabled = True
                        libera = True
                        modoos = "aditivo"

                    Else
                        txtqtd.Enabled = True
                        libera = False
                        modoos = "servico"
                    End If
                Catch ex As Exception
                    ' If reading column 28 throws, for example because it is DBNull, libera
                    ' becomes True and modoos keeps its earlier value.
                    txtqtd.Enabled = True
                    libera = True

                End Try


                ' The fields are cleared and the quantity reset to 1 before mostrar_dados3 refills
                ' them from drc2, so nothing from a previous item remains.
                txtdesc.Text = ""

                txtdescricao.Text = ""
                lblest.Text = ""
                lblpreco.Text = ""

                txtqtd.Text = 1
                lblsub2.Text = ""
                identradaproduto.Text = ""
                mostrar_dados3()

            Else
                ' Products are always filled from estoquenow. This select replaces whatever the
                ' servicogeral lookups above left in drc2.
                drc2 = Form1.estoquenow.Select("idproduto='" & txtdesc.Text & "'  ")
                If drc2.Length = 0 Then

                    txtqtd.Enabled = True

                    txtdesc.Text = ""

                    txtdescricao.Text = ""
                    lblest.Text = ""
                    lblpreco.Text = ""

                    txtqtd.Text = 1
                    lblsub2.Text = ""

                Else
                    mostrar_dados4()
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the entry fields from a stock row in drc2. Column 1 goes into both the code box and
    ''' identradaproduto, and column 5 is the price shown with two decimals.
    ''' </summary>
    Private Sub mostrar_dados4()
        txtdesc.Text = drc2(0)(1)
        txtdescricao.Text = drc2(0)(2).ToString
        lblest.Text = drc2(0)(3).ToString

        identradaproduto.Text = drc2(0)(1).ToString


        txtqtd.Text = 1
        txtqtd.Enabled = True
        Dim text As String
        text = drc2(0)(5)
        lblpreco.Text = Format(CSng(text), "0.00")

        If txtqtd.Text = "" Then
            txtqtd.Text = 0
        End If
        ' The product is computed and then overwritten by the formatted price. Because txtqtd was
        ' just set to 1, the subtotal shown still equals the price, so a price of 7 shows 7.00 in
        ' the current culture's format.
        lblsub2.Text = txtqtd.Text * lblpreco.Text
        lblsub2.Text = Format(CSng(lblpreco.Text), "0.00")

    End Sub

    ''' <summary>
    ''' A double-click on "Servico" opens the search with tela 5 and copies the row's keys into the
    ''' hidden boxes. "Profissional", "cmb", "Comissao" and "Preco" do nothing beyond that. Any
    ''' other column prepares the row for the escolha choice panel.
    ''' </summary>
    Private Sub dgdgrade2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgdgrade2.CellDoubleClick
        If dgdgrade2.Columns(e.ColumnIndex).Name = "Servico" Then
            frmpesquisaproduto.tela = 5
            frmpesquisaproduto.Show()
            idagendagrade.Text = dgdgrade2.CurrentRow.Cells(0).Value
            idproduto = dgdgrade2.CurrentRow.Cells(4).Value
            servicograde.Text = dgdgrade2.CurrentRow.Cells(5).Value
            datagrade.Text = dgdgrade2.CurrentRow.Cells(1).Value
            horagrade.Text = dgdgrade2.CurrentRow.Cells(1).Value
            iditenspedidos.Text = dgdgrade2.CurrentRow.Cells(21).Value


        ElseIf dgdgrade2.Columns(e.ColumnIndex).Name = "Profissional" Then

        ElseIf dgdgrade2.Columns(e.ColumnIndex).Name <> "cmb" And dgdgrade2.Columns(e.ColumnIndex).Name <> "Comissao" Then
            dgdgrade2.SelectionMode = DataGridViewSelectionMode.FullRowSelect

            ' When the grid has only one row, no choice panel is offered.
            If dgdgrade2.Rows.Count = 1 Then
                Exit Sub
            End If

            If dgdgrade2.Columns(e.ColumnIndex).Name = "Preco" Then


            Else
                idagendagrade.Text = dgdgrade2.CurrentRow.Cells(0).Value
                iditenspedidos.Text = dgdgrade2.CurrentRow.Cells(21).Value
                idproduto = dgdgrade2.CurrentRow.Cells(4).Value

                ' Cell 13 can be DBNull, and assigning it to Text would fail, so an empty string
                ' is stored instead.
                If IsDBNull(dgdgrade2.CurrentRow.Cells(13).Value) Then
                    identradaproduto.Text = ""
                Else
                    Me.identradaproduto.Text = dgdgrade2.CurrentRow.Cells(13).Value
                End If
                RadioButton6.Checked = False
                RadioButton7.Checked = False
                escolha.Visible = True
                ' Above dgdgrade2, as in the designer's order: under Mono the group shown late maps under it.
                escolha.BringToFront()
            End If

        End If


    End Sub

    ''' <summary>
    ''' Returns stock, deletes the current item and, for a service row, its reserved hours, then
    ''' reloads stock and marks the booking's log entries as cancelled by removedor. The Function
    ''' has no Return, so it yields Nothing.
    ''' </summary>
    Public Function removeprod()
        devolver_estoque()
        exclui_itens(cod)
        ' A service's hours go with it, as excluiagenda takes them.
        If dgdgrade2.CurrentRow.Cells(17).Value = "02" Then MySqlHelper.ExecuteNonQuery(banco.conexao, "delete from horaagenda where idagenda=@id", New MySqlParameter("@id", dgdgrade2.CurrentRow.Cells(0).Value))
        Form1.carregavarprodutoestoque()
        ' Concatenating True writes the text "True" into the cancelado column.
        sql = " update logevento set canceladopor        = '" & MySqlHelper.EscapeString(If(removedor, "")) & "' " & _
              " , cancelado            = '" & True & "' " & _
              " where idagendamento   = '" & dgdgrade2.CurrentRow.Cells(0).Value & "'"
        banco.EXECUTAR_COMANDO(sql)
    End Function

    ''' <summary>
    ''' Only a user whose cancela flag is 1 may drop a booking. Stock is returned and the booking
    ''' deleted before the row leaves the grid, and somaitens then recomputes the totals from the
    ''' rows that remain.
    ''' </summary>
    Public Sub removelinhagendamento()
        var = banco.Consulta("Select cancela from usuario where id = '" & idlog & "'")
        ' Expects the logged-in user's row to exist, because Rows(0) is read without checking the
        ' count.
        Dim podecancelar = var.Rows(0)(0)
        If podecancelar = 1 Then
            devolver_estoque()
            excluiagenda()
            dgdgrade2.Rows.Remove(dgdgrade2.CurrentRow)
            somaitens()
        Else
            MessageBox.Show("Você não tem autorização para cancelar agendamentos. Chame o Supervisor.")
        End If
    End Sub

    ''' <summary>
    ''' Fills the entry fields from a servicosuper row in drc2: column 0 is the code, 2 the
    ''' description, 4 the stock and 5 the price. The subtotal ends up equal to the price, as in
    ''' mostrar_dados4.
    ''' </summary>
    Private Sub mostrar_dados3()


        txtdesc.Text = drc2(0)(0)
        txtdescricao.Text = drc2(0)(2).ToString
        lblest.Text = drc2(0)(4)
        Dim text As String
        text = drc2(0)(5)
        lblpreco.Text = Format(CSng(text), "0.00")

        If txtqtd.Text = "" Then
            txtqtd.Text = 0
        End If
        lblsub2.Text = txtqtd.Text * lblpreco.Text
        lblsub2.Text = Format(CSng(lblpreco.Text), "0.00")

    End Sub


End Class
