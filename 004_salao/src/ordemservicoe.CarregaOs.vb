' Loads one service order into this form and fills its controls from a single result row read by
' column position. The origem field decides where the order number and bar code come from and
' where the header controls sit. The tipoos field picks the query: the full joined query returns
' 113 columns, and the log query is padded out to 93. The row's values then fill the checkboxes,
' text boxes, alarm controls, photo grid, elapsed-time boxes and attachment buttons, and carregaos
' ends by calling array. Callers must set origem, tipoos, os and idagenda.Text first, because the
' method reads them without checking.
Partial Class ordemservicoe
    Inherits System.Windows.Forms.Form

    Public Sub carregaos()

        ' These untyped locals are Object and late-bound, so tests such as b = True convert the
        ' value at run time. For example, the text "True" or a nonzero number converts to True.
        Dim v, a, b, d, p, w, x, y, z, h, i, j, o, aa
        Dim u, ac, ae, af, adt1, ky, ra, alarmeativo, horalarme, minutos

        ' ab starts as an empty table. If tipoos matches none of the branches below, it stays
        ' empty and the method returns before reading any row.
        Dim ab As New DataTable

        ' The photo grid is rebuilt on every call, so photos from a previously loaded order never
        ' stay in it. Its two columns take an image and its caption.
        gridtabe.Columns.Clear()
        gridtabe.Rows.Clear()
        gridtabe.Columns.Add("foto")
        gridtabe.Columns.Add("desc")

        ' Each origem branch sets v (order number) and a (bar code) for the WHERE clause. Some
        ' branches also show or hide the sequence controls and move the header controls to fit.
        If origem = "marcacao" Then

            v = txtnumos.Text
            a = barra.Text

            PictureBox1.Visible = False
            PictureBox2.Visible = False
            TextBox1.Visible = False
            Label10.Visible = False
            de.Visible = False

            Label1.Location = New Point(515, 14)
            txtnumos.Location = New Point(610, 6)
            barra.Location = New Point(797, 3)
            txteb.Location = New Point(780, 10)

        ElseIf origem = "consultaos" Then
            ' provi keeps the number being consulted, in a field outside this method.
            provi = txtnumos.Text
            v = txtnumos.Text
            a = barra.Text

            PictureBox1.Visible = True
            PictureBox2.Visible = True
            TextBox1.Visible = True
            Label10.Visible = True
            de.Visible = True

            Label1.Location = New Point(379, 14)
            txtnumos.Location = New Point(477, 6)
            barra.Location = New Point(652, 4)
            txteb.Location = New Point(642, 10)

        ElseIf origem = "log" Then

            ' A log origin only switches the query type. v and a stay unset because the log query
            ' filters on idagenda.Text alone.
            tipoos = "logOs"

        ElseIf origem = "retgarantia" Then

            v = txtnumos.Text

            ' Under a warranty return, the bar code comes from the os field, not from the bar code
            ' box.
            a = os

            PictureBox1.Visible = False
            PictureBox2.Visible = False
            TextBox1.Visible = False
            Label10.Visible = False
            de.Visible = False

            Label1.Location = New Point(516, 10)
            txtnumos.Location = New Point(620, 4)
            barra.Location = New Point(799, 4)
            txteb.Location = New Point(787, 8)

        Else

            ' os is expected as "number/barcode". For example, "123 / AB9" gives v = "123" and a =
            ' "AB9". A first part of "False" makes the bar code box supply a instead.
            Dim partesos As String() = Split(os, "/")

            v = partesos(0).ToString().Trim

            If (v <> "False") Then

                a = partesos(1).ToString().Trim

            Else

                a = barra.Text

            End If


        End If


        ' tipoos holds a string flag, not a Boolean. "False" and "True" run the same full query
        ' and differ only in whitespace.
        If tipoos = "False" Then

            ' Several joined rows can exist per order (items, log events), and the GROUP BY brings
            ' them down to one row per order. The scalar subquery at column 41 counts every order
            ' that shares this numos. Reads below depend on these positions: 45 to 54 alarm,
            ' equipment, finalizado, operator and km; 55 to 72 photo captions and photos 3 to 10;
            ' 73 to 82 log and visit times, infopro, datamodifica and anexo; 83 to 86 p1 to p4; 87
            ' to 92 preview fields, url, laudo and orcamento.
            ab = banco.Consulta("select ordemservico.idordemservico,ordemservico.idagenda,ordemservico.horachegada,ordemservico.horasaida,ordemservico.mg,ordemservico.pe,ordemservico.ce,ordemservico.vtr,ordemservico.dp,ordemservico.avarias,ordemservico.dex,ordemservico.pcuti,ordemservico.revele,ordemservico.revhid,ordemservico.lubfec,ordemservico.instom,ordemservico.limpca,ordemservico.limpgo,ordemservico.cac,ordemservico.trocvd,ordemservico.fixob,ordemservico.troclamp,ordemservico.remove,ordemservico.numos,ordemservico.recebido,ordemservico.data,ordemservico.usuario, agenda.produto, agenda.data1 as Data,profissional.nome as Profissional,agenda.nome as Cliente,itens_pedidos.subtotal as Valor,clientes.endereco,clientes.bairro,clientes.cidade,clientes.estado,clientes.id,agenda.idfuncionario,ordemservico.fotoinicial,ordemservico.fotofinal,ordemservico.barra,(Select count(idordemservico) from ordemservico where numos='" & EscapaSql(v) & "'),ordemservico.senha,outros,ordemservico.assinatura,ordemservico.alarme,ordemservico.obsalarme,ordemservico.ativo,ordemservico.horalarme , ordemservico.equipamento, ordemservico.marcamodelo,clientes.complemento,itens_pedidos.finalizado,agenda.operadora,ordemservico.km,ordemservico.obs1,ordemservico.obs2,ordemservico.foto3,ordemservico.obs3,ordemservico.foto4,ordemservico.obs4,ordemservico.foto5,ordemservico.obs5,ordemservico.foto6,ordemservico.obs6,ordemservico.foto7,ordemservico.obs7,ordemservico.foto8,ordemservico.obs8,ordemservico.foto9,ordemservico.obs9,ordemservico.foto10,ordemservico.obs10,logevento.data as DAG,logevento.hora as HAG ,agenda.inicioatendimento,agenda.chegadaaolocal,agenda.encerramento,produtos.infopro,profissional.assinatura as asspro,ordemservico.qrcod,logevento.datamodifica,ordemservico.anexo,agenda.p1,agenda.p2,agenda.p3,agenda.p4,ordemservico.imagemprevia,ordemservico.termoprevia,ordemservico.emailprevia,url,ordemservico.laudo,ordemservico.orcamento, foto11,obs11, foto12,obs12, foto13,obs13, foto14,obs14, foto15,obs15, foto16,obs16, foto17,obs17, foto18,obs18, foto19,obs19, foto20,obs20  from ordemservico inner join agenda on ordemservico.idagenda=agenda.idagenda inner join clientes on agenda.idcliente=clientes.id inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join itens_pedidos on itens_pedidos.idagenda = agenda.idagenda inner join logevento on agenda.idagenda = logevento.idagendamento inner join produtos on itens_pedidos.idproduto = produtos.idproduto  where ordemservico.numos='" & EscapaSql(v) & "' and ordemservico.barra='" & EscapaSql(a) & "' and agenda.idagenda='" & EscapaSql(idagenda.Text) & "' group by ordemservico.idordemservico")

            var = ab

        ElseIf tipoos = "True" Then
            ab = banco.Consulta("select ordemservico.idordemservico,ordemservico.idagenda,ordemservico.horachegada,ordemservico.horasaida,ordemservico.mg,ordemservico.pe,ordemservico.ce,ordemservico.vtr,ordemservico.dp,ordemservico.avarias,ordemservico.dex,ordemservico.pcuti,ordemservico.revele,ordemservico.revhid,ordemservico.lubfec,ordemservico.instom,ordemservico.limpca,ordemservico.limpgo,ordemservico.cac,ordemservico.trocvd,ordemservico.fixob,ordemservico.troclamp,ordemservico.remove,ordemservico.numos,ordemservico.recebido,ordemservico.data,ordemservico.usuario, agenda.produto, agenda.data1 as Data,profissional.nome as Profissional,agenda.nome as Cliente,itens_pedidos.subtotal as Valor,clientes.endereco,clientes.bairro,clientes.cidade,clientes.estado,clientes.id,agenda.idfuncionario,ordemservico.fotoinicial,ordemservico.fotofinal,ordemservico.barra,(Select count(idordemservico) from ordemservico where numos='" & EscapaSql(v) & "'),ordemservico.senha,outros,ordemservico.assinatura,ordemservico.alarme,ordemservico.obsalarme,ordemservico.ativo,ordemservico.horalarme , ordemservico.equipamento, ordemservico.marcamodelo,clientes.complemento,itens_pedidos.finalizado,agenda.operadora,ordemservico.km,ordemservico.obs1,ordemservico.obs2,ordemservico.foto3,ordemservico.obs3,ordemservico.foto4,ordemservico.obs4,ordemservico.foto5,ordemservico.obs5,ordemservico.foto6,ordemservico.obs6,ordemservico.foto7,ordemservico.obs7,ordemservico.foto8,ordemservico.obs8,ordemservico.foto9,ordemservico.obs9,ordemservico.foto10,ordemservico.obs10,logevento.data as DAG,logevento.hora as HAG ,agenda.inicioatendimento,agenda.chegadaaolocal,agenda.encerramento,produtos.infopro,profissional.assinatura as asspro,ordemservico.qrcod,logevento.datamodifica,ordemservico.anexo,agenda.p1,agenda.p2,agenda.p3,agenda.p4,ordemservico.imagemprevia,ordemservico.termoprevia,ordemservico.emailprevia,url,ordemservico.laudo,ordemservico.orcamento, foto11,obs11, foto12,obs12, foto13,obs13, foto14,obs14, foto15,obs15, foto16,obs16, foto17,obs17, foto18,obs18, foto19,obs19, foto20,obs20    from ordemservico inner join agenda on ordemservico.idagenda=agenda.idagenda inner join clientes on agenda.idcliente=clientes.id inner join profissional on agenda.idfuncionario=profissional.idfuncionario inner join itens_pedidos on itens_pedidos.idagenda = agenda.idagenda inner join logevento on agenda.idagenda = logevento.idagendamento inner join produtos on itens_pedidos.idproduto = produtos.idproduto  where ordemservico.numos='" & EscapaSql(v) & "' and ordemservico.barra='" & EscapaSql(a) & "'  and agenda.idagenda='" & EscapaSql(idagenda.Text) & "' group by ordemservico.idordemservico")
            var = ab

        ElseIf tipoos = "logOs" Then
            ' The log query joins clients through the order's own idcliente. Columns 27 to 31 and
            ' 37 repeat idordemservico to keep positions aligned, and 45 to 49 hold client name,
            ' product, equipment, model and complement.
            ab = banco.Consulta("select ordemservico.idordemservico,ordemservico.idagenda,ordemservico.horachegada,ordemservico.horasaida,ordemservico.mg,ordemservico.pe,ordemservico.ce,ordemservico.vtr,ordemservico.dp,ordemservico.avarias,ordemservico.dex,ordemservico.pcuti,ordemservico.revele,ordemservico.revhid,ordemservico.lubfec,ordemservico.instom,ordemservico.limpca,ordemservico.limpgo,ordemservico.cac,ordemservico.trocvd,ordemservico.fixob,ordemservico.troclamp,ordemservico.remove,ordemservico.numos,ordemservico.recebido,ordemservico.data,ordemservico.usuario, ordemservico.idordemservico, ordemservico.idordemservico,ordemservico.idordemservico,ordemservico.idordemservico,ordemservico.idordemservico,clientes.endereco,clientes.bairro,clientes.cidade,clientes.estado,clientes.id,ordemservico.idordemservico,ordemservico.fotoinicial,ordemservico.fotofinal,ordemservico.barra,(Select count(idordemservico) from ordemservico where numos=''),ordemservico.senha,outros,ordemservico.assinatura ,clientes.nome,ordemservico.produto, ordemservico.equipamento, ordemservico.marcamodelo,clientes.complemento from ordemservico,clientes where ordemservico.idagenda='" & EscapaSql(idagenda.Text) & "' and clientes.id=(select ordemservico.idcliente)")
            ' Columns 50 to 92 of the full query have no counterpart here: empty ones stand in for
            ' them, so the reads below find them null.
            For c As Integer = ab.Columns.Count To 92
                ' The loop runs from the current count up to 92. For example, 50 columns gain 43
                ' more, which gives indexes 0 to 92, the highest index read below.
                ab.Columns.Add()
            Next
            var = ab

        Else

            ' No query ran here, so var takes the empty table and the row check below ends the
            ' method.
            var = ab

        End If


        Dim colunatab As DataColumn
        Dim colunalinha As DataColumn
        Dim colunaver As DataColumn

        ' The log variant gets no image column and no early exit. An empty log result simply skips
        ' the row block.
        If tipoos = "logOs" Then

        Else

            colunatab = New DataColumn
            colunalinha = New DataColumn
            colunaver = New DataColumn

            ' The image column holds raw bytes and is appended after the last query column.
            colunatab.dataType = System.Type.GetType("System.Byte[]")
            colunatab.AllowDBNull = True
            colunatab.ColumnName = "imagem"

            ' Its default is the first cell of Form1.tablogo's first row when that table has rows,
            ' and otherwise an empty byte array.
            If Form1.tablogo.Rows.Count > 0 Then
                colunatab.DefaultValue = Form1.tablogo.Rows(0).Item(0)
            Else
                colunatab.DefaultValue = New Byte() {}
            End If

            ab.Columns.Add(colunatab)

            ' var points to the same table as ab, so an empty result stops here. Controls outside
            ' the grid and the header layout then keep whatever they showed before.
            If var.Rows.Count = 0 Then
                Exit Sub
            End If

        End If


        If ab.Rows.Count = 0 Then

        Else

            If origem <> "retgarantia" Then
                ' A warranty return keeps the order id already in the form rather than the loaded
                ' one.
                Me.idordemservico.Text = ab.Rows(0)(0).ToString()
            End If

            Me.idagenda.Text = ab.Rows(0)(1).ToString()

            ' Each clone box receives the same value as its main box.
            Me.txthorachegada.Text = ab.Rows(0)(2).ToString()
            Me.txthorachegadaclone.Text = ab.Rows(0)(2).ToString()

            If origem <> "retgarantia" Then
                Me.txthorasaida.Text = ab.Rows(0)(3).ToString()
                Me.txthorasaidaclone.Text = ab.Rows(0)(3).ToString()
            End If


            ' Checkboxes are only ever checked in this method and never cleared. A box checked
            ' before the call therefore stays checked when the row holds false.
            b = ab.Rows(0)(4).ToString()

            If b = True Then
                Me.cbmg.Checked = True
            End If

            w = ab.Rows(0)(5).ToString()

            If w = True Then
                Me.cbpe.Checked = True
            End If

            d = ab.Rows(0)(6).ToString()

            If d = True Then
                Me.cbce.Checked = True
            End If

            adt1 = ab.Rows(0)(7).ToString()

            If adt1 = True Then
                Me.cbvtr.Checked = True
            End If


            If origem <> "retgarantia" Then
                Me.txtdp.Text = ab.Rows(0)(8).ToString().ToUpper
                Me.txtavaria.Text = ab.Rows(0)(9).ToString().ToUpper
                Me.txtdex.Text = ab.Rows(0)(10).ToString().ToUpper
                Me.txtpec.Text = ab.Rows(0)(11).ToString().ToUpper
            Else
                Me.todo.Text = ab.Rows(0)(8).ToString().ToUpper
            End If


            ' From here on the flags are compared as raw cell values, not as strings.
            z = ab.Rows(0)(12)

            If z = True Then
                Me.cbrevele.Checked = True
            End If

            If IsDBNull(Me.txtnomeusuario.Text) Then
                Me.txtnomeusuario.Text = ""
            Else
                ' The user name comes from column 26 (usuario), upper-cased.
                Me.txtnomeusuario.Text = ab.Rows(0)(26).ToString().ToUpper
            End If

            aa = ab.Rows(0)(13)

            If aa = True Then
                Me.cbrevhid.Checked = True
            End If
            p = ab.Rows(0)(14)
            If p = True Then
                Me.cblubfec.Checked = True
            End If
            u = ab.Rows(0)(15)
            If u = True Then
                Me.cbolho.Checked = True
            End If
            j = ab.Rows(0)(16)
            If j = True Then
                Me.cblimca.Checked = True
            End If
            o = ab.Rows(0)(17)
            If o = True Then
                Me.cblimpgo.Checked = True
            End If

            b = ab.Rows(0)(18)

            If b = True Then
                Me.cbcac.Checked = True
            End If

            af = ab.Rows(0)(19)

            If af = True Then
                Me.cbtrvd.Checked = True
            End If

            h = ab.Rows(0)(20)

            If h = True Then
                Me.cbfix.Checked = True
            End If

            ae = ab.Rows(0)(21)

            If ae = True Then
                Me.cbtroclamp.Checked = True
            End If

            y = ab.Rows(0)(22)

            If y = True Then
                Me.cbmoveis.Checked = True
            End If

            Me.txtnumos.Text = ab.Rows(0)(23)
            Me.txtnumosclone.Text = Me.txtnumos.Text

            ' Column 24 marks the order as received. A received order, or any order opened from
            ' the log, cannot be marked received again. Only the open, non-log case also enables
            ' the save button.
            x = ab.Rows(0)(24)

            If x = True Then
                Me.btnrecebido.Enabled = False
            Else
                If origem = "log" Then
                    Me.btnrecebido.Enabled = False
                Else
                    Me.btnrecebido.Enabled = True
                    Me.btngrava.Enabled = True
                End If

            End If

            ac = ab.Rows(0)(25)

            ' Column 25 is the order date. A warranty return keeps the date picker unchanged.
            If origem <> "retgarantia" Then
                dataos.Value = ac
            End If

            If Not IsDBNull(ab.Rows(0)(27)) Then
                Me.txtproduto.Text = ab.Rows(0)(27).ToString().Trim
            Else
                Me.txtproduto.Text = ""
            End If


            If origem <> "retgarantia" Then
                If Not IsDBNull(ab.Rows(0)(29).ToString()) Then
                    Me.txtnomepro.Text = ab.Rows(0)(29).ToString().ToUpper
                Else
                    Me.txtnomepro.Text = ""
                End If
            End If

            If Not IsDBNull(ab.Rows(0)(30).ToString()) Then
                Me.txtcli.Text = ab.Rows(0)(30).ToString().ToUpper
            Else
                Me.txtcli.Text = ""
            End If

            ' origem "log" always sets tipoos to logOs above, so column 45 here is clientes.nome
            ' from the log query.
            If origem = "log" Then
                Me.txtcli.Text = ab.Rows(0)(45).ToString().ToUpper
            End If

            Me.txtendereco.Text = ab.Rows(0)(32).ToString().ToUpper
            Me.txtenderecoclone.Text = ab.Rows(0)(32).ToString().ToUpper
            Me.txtbairro.Text = ab.Rows(0)(33).ToString().ToUpper
            Me.txtbairroclone.Text = ab.Rows(0)(33).ToString().ToUpper
            Me.txtcidade.Text = ab.Rows(0)(34).ToString().ToUpper


            ' Column 44 is the signature. The two signature icons are toggled so exactly one of
            ' them shows.
            If IsDBNull(ab.Rows(0)(44)) Then
                Me.assno.Visible = True
                Me.assok.Visible = False
            Else
                Me.assok.Visible = True
                Me.assno.Visible = False
            End If

            ' Column 83 (p1) decides the questionnaire icons. Under the log query it is a padded
            ' column, so it reads as null and quizno shows.
            If IsDBNull(ab.Rows(0)(83)) Then
                Me.quizno.Visible = True
                Me.quiz.Visible = False
            Else
                Me.quiz.Visible = True
                Me.quizno.Visible = False
            End If


            If IsDBNull(ab.Rows(0)(83)) Then
            Else
                Me.lp1.Text = ab.Rows(0)(83).ToString()
            End If

            If IsDBNull(ab.Rows(0)(84)) Then
            Else
                Me.lp2.Text = ab.Rows(0)(84).ToString()
            End If
            If IsDBNull(ab.Rows(0)(85)) Then
            Else
                Me.lp3.Text = ab.Rows(0)(85).ToString()
            End If
            If IsDBNull(ab.Rows(0)(86)) Then
            Else
                Me.lp4.Text = ab.Rows(0)(86).ToString()
            End If

            ' Complement sits at column 49 in the log query and at 51 in the full query.
            If tipoos = "logOs" Then
                Me.txtcomple.Text = ab.Rows(0)(49).ToString().ToUpper
                Me.txtcompleclone.Text = Me.txtcomple.Text
            Else
                Me.txtcomple.Text = ab.Rows(0)(51).ToString().ToUpper
                Me.txtcompleclone.Text = Me.txtcomple.Text
            End If



            Me.txtcidadeclone.Text = ab.Rows(0)(34).ToString().ToUpper
            Me.txtuf.Text = ab.Rows(0)(35).ToString().ToUpper
            Me.txtufclone.Text = ab.Rows(0)(35).ToString().ToUpper

            ' Column 36 is the client id, and column 37 the professional's id. bckfunc keeps a
            ' second copy of that id.
            If Not IsDBNull(ab.Rows(0)(36)) Then
                Me.txtidcliente.Text = ab.Rows(0)(36)
            Else
                Me.txtidcliente.Text = ""
            End If

            If origem <> "retgarantia" Then
                If Not IsDBNull(ab.Rows(0)(37)) Then
                    Me.txtidfuncionario.Text = ab.Rows(0)(37)
                    Me.bckfunc.Text = ab.Rows(0)(37)
                Else
                    Me.txtidfuncionario.Text = ""
                End If
            End If

            ' Columns 38 and 39 are the first and last photo. They are stored in fields because
            ' the grid filling further down reads them again.
            temfoto1 = ab.Rows(0)(38)
            temfoto2 = ab.Rows(0)(39)

            If Not IsDBNull(ab.Rows(0)(38)) Then
                Me.botaofoto.Visible = True
            End If

            ' Under a warranty return the bar code box keeps its current text; every other origin
            ' takes column 40.
            If origem <> "retgarantia" Then
                Me.barra.Text = ab.Rows(0)(40)
            Else
                If origem = "retgarantia" Then
                Else
                    Me.barra.Text = ab.Rows(0)(40)
                End If
            End If


            Me.barraclone.Text = Me.barra.Text


            ' Column 41 is the count of orders sharing this number. Late-bound Nothing equals
            ' zero, so a count of 0 is shown as 1.
            i = ab.Rows(0)(41)
            If i = Nothing Then
                i = 1
            End If
            Me.de.Text = i

            ' With several orders under one number, TextBox1 shows this order's 1-based position,
            ' found by matching idagenda. For example, a count of 3 with the match in the second
            ' returned row shows 2 of 3. The query sets no ORDER BY, so the position follows the
            ' order in which the database returns rows.
            If i > 1 Then

                table = banco.Consulta("select * from ordemservico where numos= '" & EscapaSql(ab.Rows(0)(23)) & "' ")

                Dim q As Integer = 0

                For q = 0 To table.Rows.Count - 1 Step 1

                    ky = table.Rows(1)(q).ToString()

                    If Me.idagenda.Text = table.Rows(q)(1).ToString() Then

                        Me.TextBox1.Text = q + 1

                    End If

                Next

            Else

                TextBox1.Text = "1"

            End If


            If (IsDBNull(ab.Rows(0)(42))) Then
                Me.txtsenha.Text = ""
            Else
                Me.txtsenha.Text = ab.Rows(0)(42).ToString().ToUpper
            End If


            If (IsDBNull(ab.Rows(0)(43))) Then
                Me.txtoutros.Text = ""
            Else
                Me.txtoutros.Text = ab.Rows(0)(43).ToString().ToUpper
            End If

            ' Under a log origin, column 46 is ordemservico.produto from the log query and
            ' replaces the product set earlier.
            If origem = "log" Then

                Me.txtproduto.Text = ab.Rows(0)(46).ToString().Trim

            End If

            Try

                ' Column 45 is the alarm date and is kept in a field for the check further down.
                ' An empty value sets the calendar to now. A value that fails conversion, such as
                ' a client name under the log query, also lands on now through the catch.
                alarme = ab.Rows(0)(45).ToString()

                If alarme = "" Then
                    calendalarme.Value = DateTime.Now
                Else
                    calendalarme.Value = alarme
                End If

            Catch ex As Exception
                calendalarme.Value = DateTime.Now
            End Try

            ' Column 46 is the alarm note (under the log query, the product).
            obsalarme.Text = ab.Rows(0)(46).ToString()

            ' Any exception in this block skips the rest of it, including the hour, minute and
            ' alarm button text. Every later field therefore depends on the earlier reads
            ' succeeding.
            Try

                alarmeativo = ab.Rows(0)(47).ToString()
                horalarme = ab.Rows(0)(48).ToString()

                ' Equipment and model shift by two columns between the log query and the full
                ' query.
                txtequipamento.Text = ab.Rows(0)(If(tipoos = "logOs", 47, 49)).ToString()
                txtmarcamodelo.Text = ab.Rows(0)(If(tipoos = "logOs", 48, 50)).ToString()
                ' Column 52 is finalizado. "S" hides Button10 and Button11.
                ra = ab.Rows(0)(52).ToString()
                txtoperadora.Text = ab.Rows(0)(53).ToString()
                kilometragem.Text = ab.Rows(0)(54).ToString()

                If ra = "S" Then
                    Button10.Visible = False
                    Button11.Visible = False
                End If


                ' The alarm time is split on colons. For example, "14:30" or "14:30:00" sets hour
                ' 14 and minute 30. A value without a colon leaves both boxes as they were.
                Dim validahora As String() = Split(horalarme, ":")

                If validahora.Length = 1 Then

                Else

                    Me.hora.Text = validahora(0).ToString()
                    minutos = validahora(1).ToString()
                    Me.minuto.Text = minutos

                End If

                ' The button shows the alarm only when a date exists and column 47 reads "True".
                ' For example, it could show "<calendar text> 14:30"; otherwise it shows "Não
                ' selecionado" and the checkbox is cleared.
                If alarme <> "" And alarmeativo = "True" Then

                    Me.btnalarme.Text = Me.calendalarme.Text & " " & Me.hora.Text & ":" & Me.minuto.Text
                    Me.ckalarme.Checked = True
                Else
                    Me.btnalarme.Text = "Não selecionado"
                    Me.ckalarme.Checked = False
                End If

            Catch ex As Exception

            End Try


            ' A null photo converts to an empty string and is skipped. Photos 1 and 2 take their
            ' captions from columns 55 and 56.
            If temfoto1.ToString() <> "" Then


                gridtabe.Rows.Add(temfoto1, ab.Rows(0)(55).ToString())

            End If

            If temfoto2.ToString() <> "" Then


                gridtabe.Rows.Add(temfoto2, ab.Rows(0)(56).ToString())

            End If


            ' Photos 3 to 10 come as photo/caption pairs in columns 57 to 72. Photos 11 to 20, at
            ' columns 93 to 112, are not added to the grid here.
            If ab.Rows(0)(57).ToString() <> "" Then


                gridtabe.Rows.Add(ab.Rows(0)(57), ab.Rows(0)(58))

            End If

            If ab.Rows(0)(59).ToString() <> "" Then

                gridtabe.Rows.Add(ab.Rows(0)(59), ab.Rows(0)(60))

            End If

            If ab.Rows(0)(61).ToString() <> "" Then


                gridtabe.Rows.Add(ab.Rows(0)(61), ab.Rows(0)(62))

            End If

            If ab.Rows(0)(63).ToString() <> "" Then

                gridtabe.Rows.Add(ab.Rows(0)(63), ab.Rows(0)(64))


            End If

            If ab.Rows(0)(65).ToString() <> "" Then


                gridtabe.Rows.Add(ab.Rows(0)(65), ab.Rows(0)(66))

            End If

            If ab.Rows(0)(67).ToString() <> "" Then

                gridtabe.Rows.Add(ab.Rows(0)(67), ab.Rows(0)(68))

            End If

            If ab.Rows(0)(69).ToString() <> "" Then


                gridtabe.Rows.Add(ab.Rows(0)(69), ab.Rows(0)(70))

            End If

            If ab.Rows(0)(71).ToString() <> "" Then


                gridtabe.Rows.Add(ab.Rows(0)(71), ab.Rows(0)(72))

            End If

            Dim dh2 As String
            ' Columns 73 and 74 are the log event's date and time.
            dh2 = ab.Rows(0)(73).ToString & " " & ab.Rows(0)(74).ToString

            txtdataentrada.Text = dh2

            ' The entry box ends up showing column 81, the log's datamodifica. The entry span
            ' below uses the same value as its start, so the two boxes agree.
            txtdataentrada.Text = ab.Rows(0)(81).ToString()


            ' Column 82 is the attachment. Its presence switches Button12 between viewing and
            ' attaching, and Button13 is visible only when something is attached.
            anexo = ab.Rows(0)(82).ToString()

            If anexo <> "" Then

                Button12.Text = "Ver Arquivo"

                Button13.Visible = True

            Else

                Button12.Text = "Anexar Arquivo"

                Button13.Visible = False

            End If


            ' The three spans chain logged entry, start, arrival and closing. For example, entry
            ' 08:00 and start 08:15 give 00:15:00. Spans over a day show as d.hh:mm:ss. An empty or
            ' unreadable value in column 81 shows the entry span as "NI".
            If Not IsDBNull(ab.Rows(0)(75)) Then

                Me.txtinicioatedimento.Text = ab.Rows(0)(75).ToString()

                Dim ss As String

                ss = ab.Rows(0)(81).ToString()

                Try

                    Dim d1 As DateTime = Convert.ToDateTime(ss)

                    Dim d2 As DateTime = Convert.ToDateTime(ab.Rows(0)(75))

                    Dim tempo As TimeSpan = d2.Subtract(d1)

                    Me.tempoentrada.Text = tempo.ToString()
                Catch ex As Exception
                    Me.tempoentrada.Text = "NI"
                End Try

            Else
                Me.txtinicioatedimento.Text = "NI"
                Me.tempoentrada.Text = "NI"
            End If

            ' Travel time is arrival (column 76) minus service start (column 75). With an empty
            ' start, d1 stays at DateTime's default (midnight, 1 Jan of year 1), and the span
            ' counts from there. This span has no Try, so an unreadable date ends carregaos with
            ' an exception.
            If Not IsDBNull(ab.Rows(0)(76)) Then


                '(inicio e chegada)

                Me.txtchegadaaolocal.Text = ab.Rows(0)(76).ToString()

                Dim v1 As String

                v1 = ab.Rows(0)(75).ToString()

                Dim d1 As DateTime

                If v1 = "" Then

                Else

                    d1 = Convert.ToDateTime(v1)

                End If

                Dim d2 As DateTime = Convert.ToDateTime(ab.Rows(0)(76))

                Dim tempo As TimeSpan = d2.Subtract(d1)

                Me.descolamento.Text = tempo.ToString()
                '(inicio e chegada)
            Else
                Me.descolamento.Text = "NI"
                Me.descolamento.Text = "NI"
                Me.txtchegadaaolocal.Text = "NI"
            End If

            ' Execution time is closing (column 77) minus arrival (column 76). If either fails to
            ' convert, both the closing box and the span show "NI".
            If Not IsDBNull(ab.Rows(0)(77)) Then
                Me.txtencerramento.Text = ab.Rows(0)(77).ToString()

                Try

                    Dim ss1 As String

                    ss1 = ab.Rows(0)(76).ToString()

                    Dim d22 As DateTime = Convert.ToDateTime(ss1)

                    Dim d3 As DateTime = Convert.ToDateTime(ab.Rows(0)(77))

                    Dim tempo As TimeSpan = d3.Subtract(d22)

                    Me.tpexecucao.Text = tempo.ToString()
                Catch ex As Exception
                    Me.txtencerramento.Text = "NI"
                    Me.tpexecucao.Text = "NI"
                End Try

            Else
                Me.txtencerramento.Text = "NI"
                Me.tpexecucao.Text = "NI"
            End If


            ' Column 78 is the product's infopro text.
            Me.txtinfopro.Text = ab.Rows(0)(78).ToString()


            Dim assprofi As Object

            assprofi = New Byte

            If Not IsDBNull(ab.Rows(0)(87)) Then
                assprofi = ab.Rows(0)(87)
            Else
                assprofi = {}
            End If

            Dim imgprevia As String

            ' Column 87 is imagemprevia in the full query. A non-empty value switches the preview
            ' icons below.
            If Not IsDBNull(ab.Rows(0)(87)) Then
                imgprevia = ab.Rows(0)(87).ToString()
            Else
                imgprevia = ""
            End If

            Dim termoprevia As String
            If Not IsDBNull(ab.Rows(0)(89)) Then
                termoprevia = ab.Rows(0)(89).ToString()
            Else
                termoprevia = ""
            End If

            ' Columns 90 to 92 are url, laudo and orcamento, and null becomes an empty box.
            If Not IsDBNull(ab.Rows(0)(90)) Then
                Me.txturl.Text = ab.Rows(0)(90).ToString()
            Else
                Me.txturl.Text = ""
            End If

            If Not IsDBNull(ab.Rows(0)(91)) Then
                Me.txtlaudo.Text = ab.Rows(0)(91).ToString()
            Else
                Me.txtlaudo.Text = ""
            End If

            If Not IsDBNull(ab.Rows(0)(92)) Then
                Me.txtorcamento.Text = ab.Rows(0)(92).ToString()
            Else
                Me.txtorcamento.Text = ""
            End If

            If imgprevia <> "" Then
                picprevia.Visible = True
                picprevianao.Visible = False
            Else
                picprevia.Visible = False
                picprevianao.Visible = True
            End If

            ' The counter shows how many grid rows were filled, out of 20. A warranty return shows
            ' 0, hides the photo button and disables the image checkbox even when photos were
            ' loaded.
            If gridtabe.Rows.Count <> 0 Then

                If origem <> "retgarantia" Then
                    pictotal.Text = gridtabe.Rows.Count & " / 20"

                    ckimg.Checked = False
                    ckimg.Enabled = True

                Else

                    pictotal.Text = 0 & " / 20"
                    botaofoto.Visible = False

                    ckimg.Checked = False
                    ckimg.Enabled = False

                End If

            Else
                pictotal.Text = 0 & " / 20"
                ckimg.Checked = False
                ckimg.Enabled = False
            End If

            ' The log query lacks the named columns that array reads for the report.
            If tipoos <> "logOs" Then array()


        End If

    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value stays inside the single-quoted SQL
    ''' literal it is placed in. For example, O'Neil\ becomes O''Neil\\, so neither the quote nor a
    ''' trailing backslash can end the literal early.
    ''' </summary>
    Private Function EscapaSql(ByVal valor As Object) As String
        Return Replace(Replace(CStr(valor), "\", "\\"), "'", "''")
    End Function

End Class
