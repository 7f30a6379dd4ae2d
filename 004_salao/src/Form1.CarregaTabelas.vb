' This partial Form1 code handles the main window's menu and picture-box clicks and fills
' form-level lookup tables from the MySQL database. It also builds and sends the SMS that tells a
' professional about a booking. Most screen openers follow one pattern: they read a single
' permission column from the usuario row for idlog into the shared DataTable var, and they open
' the screen only when that value is 1. The loader routines each write a query into the shared sql
' field, run it through consulta, and keep the result in a form-level table until that loader runs
' again. Every value placed inside a quoted SQL literal first goes through textosql, which escapes
' it with MySqlHelper.EscapeString.
Imports MySql.Data.MySqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Texts the professional about a booking. Any failure is reported to the user in a message
    ''' box.
    ''' </summary>
    Private Function finaliza_sms(ByVal idagenda, ByVal idcliente, ByVal idfuncionario, ByVal nomeclientefinal, ByVal hora, ByVal data, ByVal sms_envio, ByVal status_sms)
        Try

            ' The parameters are untyped, so this comparison is late-bound. Only the exact text
            ' "False" stops here; any other value goes on to the database lookup.
            If sms_envio = "False" Then Exit Function
            Dim grid2 As DataTable
            Dim sql2, data2, hora2, endereco2, empresa2, profissio2, horaagenda, serviço2, os2, dataagenda As String


            ' All filtering sits in the join conditions. The agenda row must match idagenda, must
            ' have sms_envio 'True' and must match the given hora, and the client must match
            ' idcliente. The columns come back in this order: 0 cell phone, 1 product name, 2
            ' professional name, 3 client address, 4 os, 5 hora, 6 data1. They are read below by
            ' position, and when the booking has several items only the first row is used.
            sql2 = "select profissional.cel,produtos.nome,profissional.nome,clientes.endereco,agenda.os,agenda.hora,agenda.data1 from clientes inner join itens_pedidos on  itens_pedidos.idagenda='" & textosql(idagenda) & "' " & _
                " inner join produtos on produtos.idproduto = itens_pedidos.idproduto inner join agenda on agenda.idagenda='" & textosql(idagenda) & "' inner join profissional on profissional.idfuncionario=agenda.idfuncionario and agenda.sms_envio='True' and agenda.hora='" & textosql(hora) & "' and clientes.id= '" & textosql(idcliente) & "'"
            grid2 = consulta(sql2)

            ' No row means the booking is not flagged for SMS or the hour did not match. The
            ' function then leaves without any message.
            If grid2.Rows.Count = 0 Then Exit Function

            Dim texto_email_cliente, texto_email_finalsms, primeironome, servico_final, OS_final As String

            ' A professional with no stored cell number gets no message.
            If grid2.Rows(0).Item(0).ToString = "" Then Exit Function

            Dim telefone45 As String
            ' Dashes, parentheses and spaces are removed so only the digits remain. For example,
            ' "(11) 98765-4321" becomes "11987654321".
            telefone45 = Replace(grid2.Rows(0).Item(0).ToString, "-", "")
            telefone45 = Replace(telefone45, "(", "")
            telefone45 = Replace(telefone45, ")", "")
            telefone45 = Replace(telefone45, " ", "")
            data2 = data

            hora2 = hora

            ' The client's first name is the text before the first space, so "Ana Maria" gives
            ' "Ana".
            Dim NOMEDIVIDIDO() As String = Split(nomeclientefinal, " ")

            primeironome = NOMEDIVIDIDO(0).ToString

            ' This splits the form-level nomecliente, not the parameter. Its first word becomes
            ' empresa2 and, when there is one, its second word becomes servico_final. For "Studio
            ' Bela Forma", OS_final is "Studio Bela". For a one-word "Studio", servico_final stays
            ' Nothing and OS_final is "Studio " with a trailing space.
            Dim NOMEDIVIDIDO2() As String = Split(nomecliente, " ")

            empresa2 = NOMEDIVIDIDO2(0).ToString

            serviço2 = grid2.Rows(0).Item(1).ToString
            profissio2 = grid2.Rows(0).Item(2).ToString
            endereco2 = grid2.Rows(0).Item(3).ToString
            os2 = grid2.Rows(0).Item(4).ToString
            horaagenda = grid2.Rows(0).Item(5).ToString
            dataagenda = grid2.Rows(0).Item(6).ToString

            If NOMEDIVIDIDO2.Length > 1 Then

                servico_final = NOMEDIVIDIDO2(1).ToString

            End If

            OS_final = empresa2 & " " & servico_final

            ' banco.pilates chooses between two message formats. In the default format, the text
            ' sent is percent-encoded with separators, and a plain-text version of the same
            ' content is kept in texto_email_finalsms for display on screen.
            If banco.pilates = False Then
                texto_email_cliente = "%F0%9F%A7%B0%20%0A" & "Atender OS:" & "%2A" & os2 & "%2A%0A" & "Para: %2A" & nomeclientefinal & "%2A%0A" & "Serviço:" & serviço2 & "%0A" & "Em: " & data2 & "%0A" & "End.:" & endereco2 & ". " & dataagenda & " " & "às" & horaagenda & "h" & "%0A" & "Empresa.:" & nomecliente
                texto_email_finalsms = "Atender OS:" & os2 & " Para: " & nomeclientefinal & " Serviço:" & serviço2 & " Em: " & data2 & " End.:" & endereco2 & ". " & dataagenda & " " & "às" & horaagenda & "h"
            Else
                ' The pilates format is a shorter sentence addressed by first name. It ends with
                ' OS_final and telcliente.
                texto_email_cliente = primeironome & " o agendamento para " & serviço2 & " em " & data2 & " inicia " & hora2 & "Att: " & OS_final & " " & telcliente & "."
            End If

            ' The status_sms update runs only after sms.enviasms returns without throwing. If the
            ' send fails, the booking stays unmarked and the catch below reports the error.
            If telefone45 = "" Then
            Else
                sms.enviasms(profissio2, texto_email_cliente, telefone45)
                sql2 = "update agenda set status_sms='True' where idagenda='" & textosql(idagenda) & "'"
                EXECUTAR_COMANDO(sql2)
                ' Setting smstext raises smstext_TextChanged, which shows Panel9 whenever the text
                ' is not empty.
                smstext.Text = texto_email_finalsms
            End If
        Catch ex As Exception
            MessageBox.Show("Não foi possível enviar o SMS do agendamento: " & ex.Message, "Erro", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    Private Sub SMSToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SMSToolStripMenuItem.Click
        ' The sms_liberacao flag must already be set elsewhere; when it is False the SMS screen
        ' never opens.
        If sms_liberacao = False Then MessageBox.Show("Você não tem este serviço contratado. Ligue para 11-5555-0100 e contrate o serviço") : Exit Sub
        telasms.Show()
    End Sub
    Private Sub pic3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic3.Click
        formnavegador.Show()

    End Sub
    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

    End Sub
    ''' <summary>
    ''' Each screen is opened the same way. One column of the usuario row for idlog is read, and
    ''' only the value 1 opens the screen. If no row exists, Rows(0) throws; most handlers swallow
    ''' it silently, while the weekly agenda shows an error message.
    ''' </summary>
    Private Sub AGENDASEMANALToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AGENDASEMANALToolStripMenuItem.Click
        Try
            ' var is shared by every permission check. Clearing it empties the old table before it
            ' is replaced by the new query result.
            var.Clear()
            var = banco.Consulta("Select agendamento from usuario where id = '" & textosql(idlog) & "'")
            ' The cell is converted implicitly to Integer. A missing row, a DBNull or a
            ' non-numeric value throws here and ends in the Catch below.
            Dim agendamento As Integer = var.Rows(0)(0)
            If agendamento = 1 Then
                evolucao.Show()
                ' Abrir runs after Show, so the screen is already visible when it loads.
                evolucao.Abrir()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar a tela de Agenda Semanal", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show("Não foi possível verificar a permissão para a Agenda Semanal: " & ex.Message, "Erro", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub ªVIARECIBOToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ªVIARECIBOToolStripMenuItem.Click
        Try
            ' The imp flag is checked before any query runs, so when it is off the database is
            ' never queried.
            If imp = False Then MessageBox.Show("As configurações atuais não permitem esta funcionalidade") : Exit Sub
            var.Clear()
            var = banco.Consulta("Select financeiro from usuario where id = '" & textosql(idlog) & "'")
            Dim financeiro As Integer = var.Rows(0)(0)
            If financeiro = 1 Then
                imprimircupom.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso ao Financeiro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub
    Private Sub AGENDAPORPROFISSIONALToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AGENDAPORPROFISSIONALToolStripMenuItem.Click
        Try
            ' This inner Try lets the handler go on to the query even when var is Nothing and
            ' Clear throws. Handlers without it end in their outer Catch in that case.
            Try
                var.Clear()
            Catch
            End Try
            Dim agendamento As Integer
            var = banco.Consulta("Select agendamento from usuario where id = '" & textosql(idlog) & "'")
            agendamento = var.Rows(0)(0)
            If agendamento = 1 Then
                agendafeminina.Show()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar Agendamentos", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' When the user answers Yes, this starts the updater executable, closes the form and then
    ''' calls End, which stops the process at once. The function returns no value.
    ''' </summary>
    Function atu()
        Dim result8 As Integer
        result8 = MessageBox.Show("Existe uma atualização disponível. Gostaria de atualizar agora o OS Admin? Se sim o programa será fechado para atualizar.", "Aviso", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If result8 = vbYes Then

            Process.Start("C:\OS Admin\atualiza.exe")
            Me.Close()
            End
        End If
    End Function
    Private Sub Button13_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Panel6.Visible = False
    End Sub
    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        picatualiza.Visible = False
        btnatu2.Visible = False
        btnatu3.Visible = False
    End Sub
    ''' <summary>
    ''' Does the same as atu, written inline for the btnatu2 button.
    ''' </summary>
    Private Sub PictureBox7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnatu2.Click
        Dim result3 As Integer
        result3 = MessageBox.Show("Existe uma atualização disponível. Gostaria de atualizar agora o OS Admin? Se sim o programa será fechado para atualizar.", "Aviso", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If result3 = vbYes Then

            Process.Start("C:\OS Admin\atualiza.exe")
            Me.Close()
            End
        End If
    End Sub
    ''' <summary>
    ''' Shows the release-notes panel and loads its page into WebBrowser2.
    ''' </summary>
    Private Sub PictureBox7_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnatu3.Click
        Panel6.Visible = True
        Button13.Visible = True
        WebBrowser2.Navigate("http://www.novidades-sistema.example/novidades/novidades.html")
    End Sub
    Private Sub INFORMAÇÕESSOBREAVERSÃOToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles INFORMAÇÕESSOBREAVERSÃOToolStripMenuItem.Click
        ' Shows the same panel without navigating, so WebBrowser2 keeps whatever page it last
        ' loaded.
        Panel6.Visible = True
        Button13.Visible = True

    End Sub
    Private Sub GIFTCARDToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GIFTCARDToolStripMenuItem.Click
        giftcardform.Show()
    End Sub
    Private Sub CONSULTAVENCIMENTOSCARTÃOToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CONSULTAVENCIMENTOSCARTÃOToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select financeiro from usuario where id = '" & textosql(idlog) & "'")
            Dim financeiro As Integer = var.Rows(0)(0)
            If financeiro = 1 Then
                frmcartaos.Show()
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso ao Financeiro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub
    Private Sub PROFISSIONAISATIVOSPORLOTEToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PROFISSIONAISATIVOSPORLOTEToolStripMenuItem.Click
        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & textosql(idlog) & "'")
            Dim cadastro As Integer = var.Rows(0)(0)
            If cadastro = 1 Then
                statusprofissional.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Every loader reuses the shared sql field, so the field always holds the most recent query
    ''' text.
    ''' </summary>
    Function carregaoperadora()
        sql = "select * from operadora order by nome"
        operadoras = consulta(sql)
    End Function

    ''' <summary>
    ''' Builds three professional views: the full rows of professionals not on vacation
    ''' (ferias='N'), only id and name for that same set, and every professional including those on
    ''' vacation.
    ''' </summary>
    Public Sub carregavarprofissional()
        sql = "Select * from profissional where ferias='N'  order by nome"
        profissionalgeral = consulta(sql)

        sql = "Select idfuncionario,nome from profissional where ferias='N'  order by nome"
        profissionalsuper = consulta(sql)

        sql = "Select * from profissional order by nome"
        profissi = consulta(sql)
    End Sub
    Public Sub carregavarcliente()
        ' Client lists hold at most the first 1000 rows in name order.
        sql = "Select id, nome, telres,observacoes,endereco,bairro,cidade,estado from clientes order by nome limit 1000"
        clientesuper = consulta(sql)

        sql = "Select * from clientes order by nome limit 1000"
        clientegeral = consulta(sql)

        sql = "Select proximidade from atualiza"
        proximidade = consulta(sql)

        Dim variaproximidade
        ' Reads the first column of the first atualiza row. An empty atualiza table throws here,
        ' and because this routine has no Try, the exception reaches the caller.
        variaproximidade = proximidade.Rows(0)(0)

        ' Only "S" turns the proximity alert on; any other value sets alertaproximidade to False.
        If variaproximidade = "S" Then
            alertaproximidade = True
        Else
            alertaproximidade = False
        End If
    End Sub
    Function carregaespecialidades()
        sql = "select * from especialidades"
        especialidades = consulta(sql)
    End Function
    Function carregacentrodecusto()
        sql = "select * from centrodecustoestoque order by nomecentro"
        centrodecustos = consulta(sql)
    End Function
    Function carregacentrodereceita()
        sql = "select * from centrodereceita order by nomecentro"
        centrodereceitatab = consulta(sql)
    End Function
    Function carregagrupoestoque()
        sql = "select * from grupoestoque order by nomegrupo"
        grupoestoque = consulta(sql)
    End Function
    Public Sub carregavarprodutoestoque()
        ' magicestoque has one row per stock entry with quantity bought above zero, joined to its
        ' product for type, code, margin, sale price and current quantity.
        sql = "select  entradaprodutosestoque.identradaproduto, entradaprodutosestoque.idproduto,entradaprodutosestoque.nomedoproduto,entradaprodutosestoque.local,produtos.tipo,entradaprodutosestoque.valor,entradaprodutosestoque.data,entradaprodutosestoque.notacompra,produtos.codigo,entradaprodutosestoque.fabricante,entradaprodutosestoque.qtdcomprada as Quantidade,entradaprodutosestoque.valorcusto,entradaprodutosestoque.valortotal,entradaprodutosestoque.fornecedor,entradaprodutosestoque.centrodecusto, entradaprodutosestoque.obs,entradaprodutosestoque.datavalidade,entradaprodutosestoque.lote,entradaprodutosestoque.qtdpedido ,produtos.porcentagem,produtos.valorvenda,produtos.qtdatu  from entradaprodutosestoque,produtos where entradaprodutosestoque.idproduto=produtos.idproduto and entradaprodutosestoque.qtdcomprada > '0' order by entradaprodutosestoque.nomedoproduto" 'CUIDADO AQUI
        magicestoque = consulta(sql)

        ' The left join together with the group by gives one row per product whose current
        ' quantity is above zero, including products that have no stock entry. Products with code
        ' '02' are left out.
        sql = "select  entradaprodutosestoque.identradaproduto, produtos.idproduto,produtos.nome,produtos.qtdatu, produtos.preco,produtos.valorvenda  from produtos left join  entradaprodutosestoque on entradaprodutosestoque.idproduto=produtos.idproduto where  produtos.qtdatu > '0' and produtos.codigo <> '02' group by produtos.idproduto order by produtos.nome" 'CUIDADO AQUI
        estoquenow = consulta(sql)
    End Sub
    Public Sub carrega_cidade_estados()


        sql = "select  * from tb_cidades"
        cidades = consulta(sql)
        sql = "select  * from tb_estados"
        estados = consulta(sql)
    End Sub

    Public Sub carregavarservico()

        ' servicosuper keeps active products whose code compares at or below '03'.
        sql = "Select * from produtos where codigo <= '03' and ativo='True' order by nome "
        servicosuper = consulta(sql)

        ' servicogeral gives one row per active, in-stock product that has at least one stock
        ' entry, ordered by the entry's expiry date.
        sql = "select  entradaprodutosestoque.idproduto,entradaprodutosestoque.nomedoproduto,produtos.valorvenda,produtos.tipo,produtos.qtdatu as Quantidade,entradaprodutosestoque.identradaproduto,produtos.codigo from entradaprodutosestoque,produtos where entradaprodutosestoque.idproduto=produtos.idproduto and produtos.qtdatu > '0' and ativo='True' group by produtos.idproduto order by entradaprodutosestoque.datavalidade" 'CUIDADO AQUI
        servicogeral = consulta(sql)
    End Sub
    Sub carregacadproduto()
        ' Leaves out codes '02' and '03', which the service loaders above include.
        sql = "Select * from produtos where codigo <> '03' and codigo <> '02' order by nome"
        produtosuper = consulta(sql)
    End Sub


    Public Sub carregavarcategoria()
        sql = "select categoria from categoria "
        categoriageral = consulta(sql)
    End Sub
    Public Sub carregasegundafeira()
        ' Each weekday loader joins that day's table with professionals not on vacation, ordered
        ' by professional name.
        sql = "select * from segunda,profissional where profissional.ferias='N' and segunda.idfuncionario=profissional.idfuncionario order by profissional.nome"
        segundafeira = consulta(sql)
    End Sub
    Public Sub carregatercafeira()
        sql = "select * from terca,profissional where profissional.ferias='N' and terca.idfuncionario=profissional.idfuncionario order by profissional.nome"
        tercafeira = consulta(sql)
    End Sub
    Public Sub carregaquartafeira()
        sql = "select * from quarta,profissional where profissional.ferias='N' and quarta.idfuncionario=profissional.idfuncionario order by profissional.nome"
        quartafeira = consulta(sql)
    End Sub
    Public Sub carregaquintafeira()
        sql = "select * from quinta,profissional where profissional.ferias='N' and quinta.idfuncionario=profissional.idfuncionario order by profissional.nome"
        quintafeira = consulta(sql)
    End Sub
    Public Sub carregasextafeira()
        sql = "select * from sexta,profissional where profissional.ferias='N' and sexta.idfuncionario=profissional.idfuncionario order by profissional.nome"
        sextafeira = consulta(sql)
    End Sub
    Public Sub carregasabado()
        sql = "select * from sabado,profissional where profissional.ferias='N' and sabado.idfuncionario=profissional.idfuncionario order by profissional.nome"
        sabado = consulta(sql)
    End Sub
    Public Sub carregadomingo()
        sql = "select * from domingo,profissional where profissional.ferias='N' and domingo.idfuncionario=profissional.idfuncionario order by profissional.nome"
        domingo = consulta(sql)
        ' This is the only weekday loader that also sets a flag.
        domingofeira = True
    End Sub
    Sub chamaempresa()

        ' Grouping by empresa collapses repeated company names into a single row.
        sql = "select idempresa,empresa from empresa  group by empresa order by empresa"
        empresa = consulta(sql)

    End Sub

    Sub carregaformpag()
        sql = "select * from formapag order by nomeforma"
        formapagvar = consulta(sql)
    End Sub
    Public Sub carregaajudante()
        sql = "select * from ajudante"
        tabelaajudante = consulta(sql)
    End Sub
    Public Sub carregausuario()
        ' Looks the user up by name (nomemanipulador), not by idlog.
        sql = "select * from usuario where usuario =  '" & textosql(nomemanipulador) & "'"
        tabelausuario = consulta(sql)
        ' Reads the fifth column of the select * row, so the result depends on the column order of
        ' the usuario table. If no user row matches, this throws to the caller.
        permifinanceiro = tabelausuario.Rows(0)(4).ToString
    End Sub
    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        Panel5.Visible = False
        ' When Panel7 is showing, it moves to the top-left position freed by hiding Panel5.
        If Panel7.Visible = True Then
            Panel7.Location = New Point(1, 25)
        End If

    End Sub
    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        ' Panel5 is hidden before the permission check. The Panel7 move after the Try runs whether
        ' or not access is granted.
        Panel5.Visible = False
        Try
            var.Clear()
            var = banco.Consulta("Select contas from usuario where id = '" & textosql(idlog) & "'")
            Dim permissaocontas As Integer = var.Rows(0)(0)
            If permissaocontas = 1 Then
                Contas.Show()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar Contas a Pagar", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
        If Panel7.Visible = True Then
            Panel7.Location = New Point(1, 25)
        End If
    End Sub
    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox11.Click
        Try
            var.Clear()
            ' Access here is controlled by the consultas column.
            var = banco.Consulta("Select consultas from usuario where id = '" & textosql(idlog) & "'")
            Dim financeiro As Integer = var.Rows(0)(0)
            If financeiro = 1 Then
                cadastroproduto.Show()
                ' Selects the third tab (index 2) and runs that screen's missing-products handler
                ' directly, so the list is already filled when the screen appears.
                cadastroproduto.TabControl1.SelectTab(2)

                cadastroproduto.PRODUTOSEMFALTAToolStripMenuItem1_Click(sender, e)
                PictureBox10.Visible = False
                PictureBox11.Visible = False
                PictureBox6.Visible = False
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub
    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click
        PictureBox10.Visible = False
        PictureBox11.Visible = False
        PictureBox6.Visible = False
    End Sub
    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox12.Click
        Panel8.Visible = False
        Panel1.Visible = True
        ' Besides swapping the panels, this stores statusinfo 'false' for banco.dominio through
        ' EXECUTAR_COMANDO2.
        sql = "update permissoes_os_admin set  statusinfo='false' where usuario='" & textosql(banco.dominio) & "'"
        banco.EXECUTAR_COMANDO2(sql)
    End Sub
    Private Sub PictureBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox14.Click
        ' This is the reverse of PictureBox12: the info panel appears and the other two panels are
        ' hidden.
        Panel8.Visible = True
        Panel7.Visible = False
        Panel1.Visible = False
    End Sub

    Private Sub smstext_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smstext.TextChanged
        ' The panel is only ever shown here; clearing the text does not hide it again.
        If smstext.Text <> "" Then

            Panel9.Visible = True

        End If
    End Sub
    Private Sub GOOGLECLOUDMESSAGEFORANDROIDToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GOOGLECLOUDMESSAGEFORANDROIDToolStripMenuItem.Click

    End Sub
    Private Sub GoogleCLoudMessageToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GoogleCLoudMessageToolStripMenuItem1.Click

        gcm.Show()

    End Sub
    Private Sub ToolStripMenuItem37_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem37.Click
        Process.Start("http://www.suporte-sistema.example/suporte/")
    End Sub
    Private Sub PERGUNTASFREQUENTESToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PERGUNTASFREQUENTESToolStripMenuItem.Click
        Process.Start("http://www.suporte-sistema.example/suporte/kb/index.php")
    End Sub
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick

    End Sub
    ''' <summary>
    ''' Looks for a client whose birthday is today. The query narrows the list to the current month,
    ''' and the loop compares day numbers. For example, on March 14 the query returns clients born
    ''' in month 3, and one born on 14/03/1990 makes Panel10 visible. The loop keeps going after a
    ''' match.
    ''' </summary>
    Public Sub verniver()
        Try
            Dim niver
            niver = (DateTime.Now).Day

            varniver = banco.Consulta("select id, nome as Nome, telres as Tel_Resid, telcom as Tel_Com, cel as Celular, nascimento as Nascimento, email, endereco as Endereco, cep as Cep, cidade as Cidade, observacoes from clientes where month(nascimento) = " & DateTime.Now.Month & " ")
            Dim i As Integer, data2, teste
            For i = 0 To varniver.Rows.Count - 1

                data2 = varniver.Rows(i).Item(5).ToString

                ' Column 5 is nascimento. An empty or unparseable date makes CDate throw, and the
                ' catch reports that as a connection problem.
                teste = CDate(data2).Day

                If teste = niver Then
                    Panel10.Visible = True
                End If

            Next
        Catch
            MsgBox("A conexão com o servidor está oscilando. Verifique sua conexão!", vbInformation, "Erro")
        End Try
    End Sub
    Private Sub PictureBox17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox17.Click
        Try
            var.Clear()
            var = banco.Consulta("Select consultas from usuario where id = '" & textosql(idlog) & "'")
            Dim cadastro As Integer = var.Rows(0)(0)
            If cadastro = 1 Then
                ' The birthday option is checked and the report's search handler runs before Show,
                ' so the report opens already filled.
                Rel_Clientes.aniversaio.Checked = True
                Rel_Clientes.Button3_Click(sender, e)
                Rel_Clientes.Show()
                Panel10.Visible = False
            Else
                MessageBox.Show("Esta funcionalidade precisa ter liberação para acesso a Consultas", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub
    Private Sub FORMasDepagamentToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FORMasDepagamentToolStripMenuItem.Click
        ' Access here is controlled by the cadastro column, the same check used for active
        ' professionals.
        Try
            var.Clear()
            var = banco.Consulta("Select cadastro from usuario where id = '" & textosql(idlog) & "'")
            Dim cadastro As Integer = var.Rows(0)(0)
            If cadastro = 1 Then
                formformapag.Show()
            Else
                MessageBox.Show("Esta consulta precisa ter liberação para acesso a Cadastro", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Nothing and DBNull both become an empty string. Any other value is converted with CStr and
    ''' escaped for use inside a single-quoted MySQL literal. The function is Shared, so it uses no
    ''' form state.
    ''' </summary>
    Private Shared Function textosql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return MySqlHelper.EscapeString(CStr(valor))
    End Function

End Class
