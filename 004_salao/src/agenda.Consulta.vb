Imports System.Drawing
Imports System.Text.RegularExpressions
Imports agsXMPP
Imports System.Drawing.Imaging
Imports System
Imports System.Linq
Imports System.Data
Imports CrystalDecisions.CrystalReports.Engine
Imports Zen.Barcode
Imports System.Drawing.Drawing2D
Partial Public Class agenda
    Inherits System.Windows.Forms.Form

    Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        ' Builds the timer text as "00:" plus valrecebido plus ":00", so a valrecebido of 15 gives
        ' "00:15:00", then reloads the grid.
        timeLabel.Text = "00" & ":" & valrecebido & ":" & "00"
        'JOGO DE TODOS NA GRADE ALEMAO
        Consulta()
    End Sub

    Sub carrega_combo()
        ' Clearing first keeps repeated calls from duplicating entries.
        txtcategoria.Items.Clear()
        var = Form1.categoriageral
        If var.Rows.Count <> 0 Then
            For Each R As DataRow In var.Rows
                txtcategoria.Items.Add(R("categoria"))
            Next

            txtcategoria.Enabled = True
            txtcategoria.Text = "Todos"
            txtcategoria.Items.Add("Todos")
        Else
            txtcategoria.Items.Add("Preencha a Categoria")
            txtcategoria.Text = txtcategoria.Items(0).ToString
        End If
    End Sub
    Sub carrega_operadora()
        ' Works like carrega_combo: each row's "nome" becomes an item. An empty table leaves the
        ' combo with no items and sets no default text.
        cboperadora.Items.Clear()
        var = Form1.operadoras
        If var.Rows.Count <> 0 Then
            For Each R As DataRow In var.Rows
                cboperadora.Items.Add(R("nome"))
            Next
        Else
        End If
    End Sub
    Sub gradehorarios()

        ' data1 is compared with the date as an unquoted eight-digit yyyyMMdd number. Only items
        ' with finalizado = 'N' are joined, so an appointment whose items are all finished is not
        ' listed.
        Dim Consulta1 As DataTable = banco.Consulta("Select agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,agenda.hora as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico from profissional,agenda,itens_pedidos, produtos where agenda.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and itens_pedidos.finalizado= 'N' and agenda.idagenda=itens_pedidos.idagenda and itens_pedidos.idproduto = produtos.idproduto and agenda.idfuncionario=profissional.idfuncionario  group by agenda.hora asc")
        Dim consultahora As DataTable
        Dim idagenda As Integer
        ' A day with no open orders adds no rows.
        If Consulta1.Rows.Count > 0 Then idagenda = CInt(Consulta1.Rows(0).Item(0).ToString)

        ' For each open appointment, one grid row is added per matching horaagenda entry, so an
        ' appointment with three stored hours adds three rows. Rows are appended to whatever
        ' gradealemao already holds.
        For x As Integer = 0 To Consulta1.Rows.Count - 1
            idagenda = CInt(Consulta1.Rows(x).Item(0).ToString)
            consultahora = banco.Consulta("Select hora from horaagenda where idagenda = '" & idagenda & "'")
            For index As Integer = 0 To consultahora.Rows.Count - 1
                gradealemao.Rows.Add("teste")
            Next
        Next x
    End Sub


    Sub consulta_status(ByVal idconsulta As String)
        ' Stores the presente value of the matching appointment in the shared field treta. If no
        ' row matches, treta keeps its previous value.
        var = banco.Consulta("select presente from agenda  where idagenda = '" & idconsulta & "'")
        If var.Rows.Count <> 0 Then
            treta = var.Rows(0).Item(0)
        Else
        End If
    End Sub
    Sub carrega_combofuncionario()
        Dim myarray As New ArrayList()
        Dim meusdados As meusdados
        myarray.Clear()
        nomes.Enabled = True
        ' Filters the cached professional table by the shared categoria and keeps only rows with
        ' ferias = 'N'. Columns 0 and 1 of each row are taken as id and name.
        Dim rows As DataRow() = Form1.profissionalgeral.Select("formacao = '" & categoria & "' and ferias='N'")

        If rows.Length <> 0 Then
            With myarray
                meusdados = New meusdados(1000000, "Todos")
                .Add(meusdados)
                For index As Integer = 0 To rows.Length - 1
                    meusdados = New meusdados(rows(index)(0), rows(index)(1))
                    .Add(meusdados)
                Next
            End With
            ' Binding the list makes the combo show each item's getName and return its getId as
            ' the selected value.
            With nomes
                .DataSource = myarray
                .DisplayMember = "getName"
                .ValueMember = "getId"
            End With
            ' status is set only here; the empty branch leaves it unchanged.
            status = True
        Else
            ' Consulta checks for this exact text to leave the grid empty, so a change here must
            ' be made there too.
            nomes.Text = "Categoria sem Profissional"
            nomes.Enabled = False
        End If

    End Sub

    Sub Consulta()
        ' Columns are cleared first so that the image columns added at the end of a previous call
        ' do not stay beside the new bound columns.
        gradealemao.Columns.Clear()
        ' With no grouping column, the GROUP BY clause would end in "agenda." and the query would
        ' fail. The default idagenda gives one row per appointment.
        If termo = Nothing Then termo = "idagenda"

        If txtcategoria.Text = "Todos" Then
            gradealemao.Columns.Clear()


            ' Sorting by hora orders by the agenda column. Any other ordenacao value is used as
            ' the name of a profissional column.
            If ordenacao = "hora" Then

                ' In SQL, AND binds tighter than OR. A row therefore qualifies either as a codigo
                ' 02 service on the date with finalizado 'N' and orcamento 'N', or as an
                ' appointment on the date with no order item at all. The select list has 43 items,
                ' so the bound columns take indexes 0 to 42. Adding, removing or reordering an
                ' item shifts every index used below.
                sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,concat (agenda.horaini,' - ',agenda.hora)as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,TIMEDIFF(NOW(),(select concat(agenda.data1, ' ',agenda.hora) from agenda where agenda.idagenda=ordemservico.idagenda))  as TD,agenda.voice,produtos.aditivos,clientes.bairro as Bairro,agenda.nolocal,clientes.cidade as Cidade,agenda.encerrado,ordemservico.pcuti,agenda.acaminho,agenda.operadora as Operadora,agenda.corpersonalizada,agenda.corpersonalizada,ordemservico.observacao,ordemservico.senha as Senha,agenda.latitude,agenda.checasenha,agenda.avisoinicio,agenda.avisonolocal,agenda.avisofinalizado,agenda.pcm,agenda.token,agenda.avisoentrada,agenda.status_sms,(select vistobase from minichat ORDER BY id DESC limit 1) as vistobase ,(select Count(id) from minichat where agenda.idagenda=minichat.idagenda and vistobase='N') as nummesg,profissional.ativo as status,agenda.recusado,ordemservico.atualizar  from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where produtos.codigo = 02 and xx.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda." & termo & " order by agenda." & ordenacao & " asc"
                gradealemao.DataSource = Consulta(sqlstring)
            Else
                ' Uses the same select and filter but has no GROUP BY, so an appointment with
                ' several joined items can appear once per item. Rows are ordered by the chosen
                ' profissional column.
                sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,concat (agenda.horaini,' - ',agenda.hora)as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,TIMEDIFF(NOW(),(select concat(agenda.data1, ' ',agenda.hora) from agenda where agenda.idagenda=ordemservico.idagenda))  as TD,agenda.voice,produtos.aditivos,clientes.bairro as Bairro,agenda.nolocal,clientes.cidade as Cidade,agenda.encerrado,ordemservico.pcuti,agenda.acaminho,agenda.operadora as Operadora,agenda.corpersonalizada,agenda.corpersonalizada,ordemservico.observacao,ordemservico.senha as Senha,agenda.latitude,agenda.checasenha,agenda.avisoinicio,agenda.avisonolocal,agenda.avisofinalizado,agenda.pcm,agenda.token,agenda.avisoentrada,agenda.status_sms,(select vistobase from minichat ORDER BY id DESC limit 1) as vistobase ,(select Count(id) from minichat where agenda.idagenda=minichat.idagenda and vistobase='N') as nummesg,profissional.ativo as status,agenda.recusado,ordemservico.atualizar  from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where produtos.codigo = 02 and xx.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null order by profissional." & ordenacao & " asc"
                gradealemao.DataSource = Consulta(sqlstring)
            End If
        Else
            ' Both queries in this branch group by termo, including the one ordered by a
            ' profissional column.
            If nomes.Text = "Todos" Then
                gradealemao.Columns.Clear()

                If ordenacao = "hora" Then

                    sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,concat (agenda.horaini,' - ',agenda.hora)as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,TIMEDIFF(NOW(),(select concat(agenda.data1, ' ',agenda.hora) from agenda where agenda.idagenda=ordemservico.idagenda))  as TD,agenda.voice,produtos.aditivos,clientes.bairro as Bairro,agenda.nolocal,clientes.cidade as Cidade,agenda.encerrado,ordemservico.pcuti,agenda.acaminho,agenda.operadora as Operadora,agenda.corpersonalizada,agenda.corpersonalizada,ordemservico.observacao,ordemservico.senha as Senha,agenda.latitude,agenda.checasenha,agenda.avisoinicio,agenda.avisonolocal,agenda.avisofinalizado,agenda.pcm,agenda.token,agenda.avisoentrada,agenda.status_sms ,(select vistobase from minichat ORDER BY id DESC limit 1) as vistobase ,(select Count(id) from minichat where agenda.idagenda=minichat.idagenda and vistobase='N') as nummesg,profissional.ativo as status,agenda.recusado,ordemservico.atualizar  from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where produtos.codigo = 02 and xx.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda." & termo & " order by agenda." & ordenacao & " asc"
                    gradealemao.DataSource = Consulta(sqlstring)
                Else
                    sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,concat (agenda.horaini,' - ',agenda.hora)as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,TIMEDIFF(NOW(),(select concat(agenda.data1, ' ',agenda.hora) from agenda where agenda.idagenda=ordemservico.idagenda))  as TD,agenda.voice,produtos.aditivos,clientes.bairro as Bairro,agenda.nolocal,clientes.cidade as Cidade,agenda.encerrado,ordemservico.pcuti,agenda.acaminho,agenda.operadora as Operadora,agenda.corpersonalizada,agenda.corpersonalizada,ordemservico.observacao,ordemservico.senha as Senha,agenda.latitude,agenda.checasenha,agenda.avisoinicio,agenda.avisonolocal,agenda.avisofinalizado,agenda.pcm,agenda.token,agenda.avisoentrada,agenda.status_sms ,(select vistobase from minichat ORDER BY id DESC limit 1) as vistobase ,(select Count(id) from minichat where agenda.idagenda=minichat.idagenda and vistobase='N') as nummesg,profissional.ativo as status,agenda.recusado,ordemservico.atualizar  from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where produtos.codigo = 02 and xx.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda." & termo & " order by profissional." & ordenacao & " asc"

                    gradealemao.DataSource = Consulta(sqlstring)
                End If
            Else
                ' This text is set by carrega_combofuncionario when the category has no
                ' professional. The grid is then left empty.
                If nomes.Text = "Categoria sem Profissional" Then
                    gradealemao.DataSource = Nothing
                    Exit Sub
                Else
                    ' Rebinds whatever query sqlstring last held, so the grid shows the same query
                    ' as the previous load.
                    gradealemao.DataSource = Consulta(sqlstring)
                End If
            End If
        End If


        ' The bound columns end at 42, so the three image columns land at 43 ("B/A"), 44 ("APP")
        ' and 45 ("CHAT"). Naming them by index depends on that count of 43.
        Dim imagem1 As New DataGridViewImageColumn
        Dim imagem2 As New DataGridViewImageColumn
        Dim imagem3 As New DataGridViewImageColumn
        gradealemao.Columns.Add(imagem1)
        gradealemao.Columns.Item(43).Name = "B/A"
        gradealemao.Columns.Add(imagem2)
        gradealemao.Columns.Item(44).Name = "APP"
        gradealemao.Columns.Add(imagem3)
        gradealemao.Columns.Item(45).Name = "CHAT"

        ' Each row gets new cell objects because a DataGridViewCell instance can sit in only one
        ' grid position at a time.
        For i As Integer = 0 To gradealemao.Rows.Count - 1
            Dim c1 As New DataGridViewImageCell
            Dim c2 As New DataGridViewImageCell
            Dim c3 As New DataGridViewImageCell
            Dim c4 As New DataGridViewImageCell
            Dim c5 As New DataGridViewImageCell
            Dim c6 As New DataGridViewImageCell
            Dim x, y, z

            Dim ckc6 As New DataGridViewImageCell
            ' Image.FromFile throws if the file is missing at this fixed path; each image loads
            ' once per form.
            Static imgcheck As Image = Image.FromFile("c:\OS Admin\imagens\check.png")
            Static imgdelete As Image = Image.FromFile("c:\OS Admin\imagens\delete.png")
            c1.Value = imgcheck
            c2.Value = imgdelete
            ' Column 40 is profissional.ativo, aliased as status. Its text "True" selects
            ' notalk2_fw and anything else selects notalk3_fw. This icon is used only when the APP
            ' cell falls back to c3.
            If gradealemao.Item(40, i).Value = "True" Then
                c3.Value = My.Resources.notalk2_fw
            Else
                c3.Value = My.Resources.notalk3_fw
            End If


            c5.Value = My.Resources.yesfcm
            c6.Value = My.Resources.chatappoff_fw
            ckc6.Value = My.Resources.chatapponn_fw
            ' Column 29 is agenda.latitude, 37 is agenda.status_sms and 38 is vistobase, counted
            ' from the select list order.
            x = gradealemao.Item(29, i).Value
            y = gradealemao.Item(37, i).Value
            z = gradealemao.Item(38, 0).Value
            ' A NULL latitude becomes an empty string, so the test below treats missing and empty
            ' values alike.
            If IsDBNull(x) Then
                x = ""
            End If
            If IsDBNull(z) Then
                z = "S"
            End If
            ' A row with no latitude gets the delete image in "B/A"; a row with any latitude gets
            ' the check image, zoomed.
            If x = "" Then
                c2.ImageLayout = DataGridViewImageCellLayout.NotSet
                gradealemao.Rows(i).Cells(43) = c2

            Else
                c1.ImageLayout = DataGridViewImageCellLayout.Zoom
                gradealemao.Rows(i).Cells(43) = c1
            End If
            ' A true status_sms shows yesfcm in "APP"; otherwise the cell shows the
            ' professional-status icon chosen above.
            If y = True Then
                c5.ImageLayout = DataGridViewImageCellLayout.Zoom
                gradealemao.Rows(i).Cells(44) = c5
            Else
                c3.ImageLayout = DataGridViewImageCellLayout.Normal
                gradealemao.Rows(i).Cells(44) = c3
            End If


        Next i
        ' esconder and colorir run only after the grid has been bound and given its icons. The
        ' placeholder branch exits before it reaches them.
        esconder()
        colorir()

    End Sub


End Class
