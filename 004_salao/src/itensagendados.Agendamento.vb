' Sells or settles the items of a salon appointment, or of a counter sale when from is "pdv", and
' writes the matching database rows. On load the form hides most controls and checks whether
' today's cash register is open. It fills the payment-method combos and, in "pdv" mode, sets the
' professional "Em Aberto" and the client "Balcao" as defaults. The write methods insert rows into
' itens_pedidos, agenda, ordemservico, horaagenda and logevento. Most SQL is built by
' concatenation, with text passed through textosql; gravar_horaagenda uses parameters instead.
' State is shared through outer variables such as sql, var, from, cancela, libera, eservico,
' operadora, nfinalizado and id. gravar_horaagenda reads the hour stored on an agenda row, so it
' can only run once that row exists.
Imports agsXMPP.protocol
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.IO.Ports
Imports System.Net.Mail
Imports Zen.Barcode
Imports CrystalDecisions.CrystalReports.Engine



Partial Public Class itensagendados
    Inherits System.Windows.Forms.Form

    Private Property strNum As Object


    Private Sub itensagendados_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Load starts by hiding the tip (caixinha), professional, payment and client-selection
        ' controls; the later branches show only what the current mode needs.
        escolha.Visible = False
        txtcliente.Visible = False
        nomecli.Visible = False
        btpdv.Visible = False
        num3.Visible = False
        panelcard.Visible = False
        panelpagamento.Visible = False
        num1.Visible = False
        num2.Visible = False
        consultapagos.Visible = False
        ' When imp is False, CheckBox1 is cleared and also disabled, so the user cannot tick it on
        ' this form.
        If imp = True Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
            CheckBox1.Enabled = False

        End If
        txttroco.ReadOnly = True
        btnfinaliza.Visible = True
        Button1.Visible = True
        valor4.ReadOnly = True
        valor2.ReadOnly = True
        btngravacaixinha.Visible = False
        rbcaixinha1.Visible = False
        rbcaixinha2.Visible = False
        rbcaixinha3.Visible = False
        txtrettroco.Visible = False
        gradefuncionario.Visible = False
        btngravaprofi.Visible = False
        panelprofissional.Visible = False
        labeloque.Visible = False
        piccaixinha.Visible = False
        ' With cancela = 1 the form only views the record: util.Bloquea_tela is applied, the
        ' finish, payment and checkbox controls are disabled, and EXCLUIR is shown.
        If cancela = 1 Then
            util.Bloquea_tela(Me)
            btnfinaliza.Enabled = False
            ckbox1.Checked = False
            Button1.Enabled = False
            ckbox1.Enabled = False
            ckbox2.Enabled = False
            ckbox3.Enabled = False
            EXCLUIR.Visible = True
            Button2.Enabled = False
            Button3.Enabled = False
            lbltroco.Visible = False
            txttroco.Visible = False
        Else
            ' The register counts as open only if abrircaixa has a row for today, with the date
            ' formatted yyyy/MM/dd and caixa_aberto='1'.
            sql = "select * from abrircaixa where caixa_aberto='1' and data='" & Format(Date.Today, "yyyy/MM/dd") & "'"
            var = banco.Consulta(sql)
            If var.Rows.Count = 0 Then ' caixa fechado

                ' With no such row, the finish button keeps working but is relabelled to ask for
                ' the register to be opened; no payment fields are rearranged.
                btnfinaliza.Text = "ABRA O CAIXA"
                btnfinaliza.Enabled = True
                ckbox1.Checked = False
            Else
                ' Register open: the amount-to-receive field is moved to fixed coordinates, the
                ' split-payment fields are hidden, and the shared flag itensagendadosaberto is
                ' set.
                txtreceber.Visible = True
                lblreceber.Visible = True
                txtreceber.Top = 460
                txtreceber.Left = 644
                lblreceber.Top = 470
                lblreceber.Left = 546
                lbltroco.Visible = False
                txttroco.Visible = False
                itensagendadosaberto = True
                nome1.Visible = False
                valor1.Visible = False
                nome2.Visible = False
                valor2.Visible = False
                nome3.Visible = False
                valor3.Visible = False
                nome4.Visible = False
                valor4.Visible = False
                ckbox4.Visible = False
                ckbox5.Visible = False
                cartao1.Visible = False
                cartao2.Visible = False
            End If

            ' carregacombo runs on every path except cancel mode, whether the register is open or
            ' closed.
            carregacombo()
            ' Counter-sale mode relabels the form and zeroes the totals. It also requires two
            ' fixed records, and without either one the form closes and Exit Sub skips the rest of
            ' the load.
            If from = "pdv" Then

                btnfinaliza.Text = "FECHA PEDIDO"
                txtcliente.Visible = True
                nomecli.Visible = True
                btpdv.Visible = True
                Me.BackgroundImage = My.Resources.pdvfundo_fw

                CheckBox2.Visible = False
                rotulo.Visible = False
                labelagendamento.Visible = False
                Me.Text = "VENDA - PRODUTOS"
                lbldesc.Text = "0,00"
                lblgeral.Text = "0,00"
                Label1.Text = "0,00"
                txttroco.Visible = False
                lbltroco.Visible = False
                Dim rows() As DataRow
                ' Column 0 of the matched row fills txtfuncionario and column 1 fills nomefunc;
                ' when several rows match, only the first is used.
                rows = Form1.profissionalgeral.Select("nome = 'Em Aberto' and ferias='N'")
                If rows.Length = 0 Then
                    MessageBox.Show("Não é possível abrir a tela de vendas de produto. Cadastre no sistema o profissional: Em Aberto")
                    Me.Close()
                    Exit Sub
                End If
                txtfuncionario.Text = rows(0).Item(0)
                nomefunc.Text = rows(0).Item(1)
                Dim rows2() As DataRow
                ' The client lookup uses the same rule: the first row named 'Balcao' supplies the
                ' id (column 0) and the name (column 1).
                rows2 = Form1.clientegeral.Select("nome = 'Balcao'")
                If rows2.Length = 0 Then
                    MessageBox.Show("Não é possível abrir a tela de vendas de produto. Cadastre no sistema o cliente: Balcao")
                    Me.Close()
                    Exit Sub
                End If
                txtcliente.Text = rows2(0).Item(0)
                nomecli.Text = rows2(0).Item(1)
            Else

            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the three payment combos from Form1.formapagvar and returns no value. Each row adds
    ''' its nomeforma to every combo in the same order, so a given index means the same payment form
    ''' in all three.
    ''' </summary>
    Private Function carregacombo()

        tabelaforma = Form1.formapagvar
        If tabelaforma.Rows.Count <> 0 Then
            Dim linha As DataRow

            For i = 0 To tabelaforma.Rows.Count - 1
                linha = tabelaforma.Rows(i)
                cartao1.Items.Add(linha.Item("nomeforma"))
                cartao2.Items.Add(linha.Item("nomeforma"))
                combocard.Items.Add(linha.Item("nomeforma"))
            Next
            cartao1.Enabled = True
            ' The row count is non-zero here, so index 0 exists in each combo.
            cartao1.SelectedIndex = 0
            cartao2.SelectedIndex = 0
            combocard.SelectedIndex = 0
        Else
            ' With no payment forms the combos may have no items; the exception from Items(0) is
            ' caught and ignored, leaving the combos empty.
            Try
                cartao1.Text = cartao1.Items.Item(0).ToString
                cartao2.Text = cartao2.Items.Item(0).ToString
                combocard.Text = combocard.Items.Item(0).ToString
            Catch
            End Try
        End If

        ' The num fields are hidden again whichever branch ran.
        num1.Visible = False
        num2.Visible = False
        num3.Visible = False

    End Function

    Public Sub Abrir()
        ' A minimized window is restored to normal and brought to front.
        If Me.WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Normal
        End If
        ' A window that was minimized is Normal by this point; a maximized window keeps its state
        ' and is only brought forward.
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            Me.BringToFront()
        End If
        ' This branch brings forward both windows that were already normal and windows just
        ' restored from minimized.
        If Me.WindowState = FormWindowState.Normal Then  'Se o formulário estiver normal
            Me.WindowState = FormWindowState.Normal
            Me.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Inserts one itens_pedidos row for the product on screen, with tipo fixed to "M".
    ''' </summary>
    Sub gravar_itens()

        Dim iidagenda As Integer
        Dim ipreco, isubtotal As Single
        Dim iqtd As Integer

        ' The texts are converted implicitly, so non-numeric text in txtdesc, lblpreco, txtqtd or
        ' lblsub2 raises InvalidCastException before anything is written.
        Dim iproduto As Integer = txtdesc.Text
        Dim itipo As String = "M"
        ipreco = lblpreco.Text
        iqtd = txtqtd.Text
        isubtotal = lblsub2.Text

        ' In "pdv" mode the appointment id comes from txtagendamento; otherwise it comes from
        ' txtid, which carregaagendamento fills with agenda.idagenda.
        If from = "pdv" Then
            iidagenda = txtagendamento.Text
        Else
            iidagenda = txtid.Text


        End If

        ' ipreco and isubtotal are Singles, so with a comma-decimal culture 12.5 becomes "12,5";
        ' Replace turns it back into '12.5' for the SQL text.
        sqlstring = "insert into itens_pedidos (idagenda,   idproduto,  preco,      quantidade, tipo,    subtotal,    identradaproduto,    numos    ) " & _
                          "values ('" & iidagenda & "','" & iproduto & "','" & Replace(ipreco, ",", ".") & "','" & iqtd & "','" & itipo & "','" & Replace(isubtotal, ",", ".") & "','" & textosql(identradaproduto.Text) & "','" & textosql(txtos.Text) & "')"
        executarcomando(sqlstring)


    End Sub

    Sub gravar_agendamento()
        Dim h, hora As Integer
        Dim horacheg As String
        Dim data_moto As Object

        Dim id As Object
        ' Format pads the hour, but assigning it to the Integer h drops the padding, and the
        ' minute is never padded: at 9:05 horacheg becomes "9:5".
        h = Format(Date.Now.Hour, "00")
        hora = Date.Now.Minute

        horacheg = h & ":" & hora

        ' The appointment date is taken from column 1 of the first row of dgdgrade2 and written as
        ' yyyy-MM-dd in every insert below.
        data_moto = CDate(dgdgrade2.Item(1, 0).Value)
        Dim D21 As Date = CDate(data_moto)
        ' With libera True the agenda row stores produtograde, horaini "||" and voice "True",
        ' using the current time as hora.
        If libera = True Then

            sqlstring = "insert into agenda (idcliente,          idfuncionario,      nome,               hora,               data1,              os,              produto,              horaini,              voice              ) values ('" & textosql(txtagendamento.Text) & "','" & textosql(txtfuncionario.Text) & "','" & textosql(txtnome.Text) & "','" & horacheg & "','" & Format(D21, "yyyy-MM-dd") & "','" & textosql(txtos.Text) & "','" & textosql(produtograde.Text) & "','" & "||" & "','" & "True" & "')"
            banco.EXECUTAR_COMANDO(sqlstring)


        Else

            ' In this branch eservico is False, so result always ends as False and is written as
            ' the text "False" in voice, with horaini "|-".
            If eservico = False Then
                Dim result As Boolean = True
                If eservico = True Then
                    result = True
                Else

                    result = False
                End If

                sqlstring = "insert into agenda (idcliente,          idfuncionario,      nome,               hora,               data1,              os,              horaini,              voice              ) values ('" & textosql(txtagendamento.Text) & "','" & textosql(txtfuncionario.Text) & "','" & textosql(txtnome.Text) & "','" & horacheg & "','" & Format(D21, "yyyy-MM-dd") & "','" & textosql(txtos.Text) & "','" & "|-" & "','" & result & "')"
                banco.EXECUTAR_COMANDO(sqlstring)
            Else
                If eservico = True Then
                    ' A service booking uses txthora instead of the current time and also stores
                    ' produtograde, latitude, longitude and operadora.
                    sqlstring = "insert into agenda (idcliente,          idfuncionario,      nome,               hora,               data1,              os,              produto,              horaini,              voice ,             latitude,              longitude ,             operadora              ) values ('" & textosql(txtagendamento.Text) & "','" & textosql(txtfuncionario.Text) & "','" & textosql(txtnome.Text) & "','" & textosql(txthora.Text) & "','" & Format(D21, "yyyy-MM-dd") & "','" & textosql(txtos.Text) & "','" & textosql(produtograde.Text) & "','" & "" & "  ::00" & "','" & "True" & "','" & textosql(txtlatitude.Text) & "','" & textosql(txtlongitude.Text) & "','" & textosql(operadora) & "')"
                    banco.EXECUTAR_COMANDO(sqlstring)
                    ' The largest idagenda is taken as the row just inserted and links the new
                    ' ordemservico row to it.
                    id = mostrar_ultimo_agendamento()

                    ' The order gets the placeholder horachegada "  ::00", horasaida from txthora,
                    ' and the shared barra and operadora values.
                    sqlstring = "insert into ordemservico (idagenda  , horachegada  , horasaida        , numos        , data        , barra        , operadora        , produto        ) " & _
                              "values        ('" & textosql(id) & "'" & ", '  ::00'" & ",'" & textosql(txthora.Text) & "'" & ",'" & textosql(txtos.Text) & "'" & ",'" & Format(D21, "yyyy-MM-dd") & "'" & ",'" & textosql(barra) & "'" & ",'" & textosql(operadora) & "'" & ",'" & textosql(produtograde.Text) & "'" & ")"
                    executarcomando(sqlstring)
                Else

                    sqlstring = "insert into agenda (idcliente,          idfuncionario,      nome,               hora,               data1,              os              ) values ('" & textosql(txtagendamento.Text) & "','" & textosql(txtfuncionario.Text) & "','" & textosql(txtnome.Text) & "','" & horacheg & "','" & Format(D21, "yyyy-MM-dd") & "','" & textosql(txtos.Text) & "')"
                    banco.EXECUTAR_COMANDO(sqlstring)


                End If
            End If
        End If
        ' A logevento row is written after every branch. id is set only in the service branch;
        ' elsewhere it is Nothing, so textosql writes an empty idagendamento.
        sqlstring = ("insert into logevento (data,                  hora,                  cliente,               funcionario,           servico,               canceladopor,          nomemanipulador,       idagendamento       ) values ('" & Format(D21, "yyyy-MM-dd") & "','" & horacheg & "','" & textosql(txtnome.Text) & "','" & textosql(nomepro) & "','" & textosql(txtdescricao.Text) & "','" & "" & "','" & textosql(Form1.nomemanipulador) & "','" & textosql(id) & "'" & ")")
        banco.EXECUTAR_COMANDO(sqlstring)

    End Sub

    ''' <summary>
    ''' The hours of a service added here, in horaagenda, as a booking writes its own
    ''' (marcacao.gravar_horaagenda): from the hour gravar_agendamento gave its agenda row, one row
    ''' every 10 minutes of the service's duration, the last one 9 minutes after the one before.
    ''' </summary>
    Sub gravar_horaagenda(numeroagenda As Integer)
        ' One query reads the agenda row and the product in txtdesc, and a product with no
        ' duration counts as 00:00:00. If either record is missing, Rows(0) throws and nothing is
        ' inserted.
        Dim linha As DataRow = MySqlHelper.ExecuteDataset(banco.conexao, "select agenda.idfuncionario, agenda.hora, agenda.data1, agenda.nome, ifnull(produtos.duracao, '00:00:00') from agenda, produtos where agenda.idagenda=@id and produtos.idproduto=@produto", New MySqlParameter("@id", numeroagenda), New MySqlParameter("@produto", txtdesc.Text)).Tables(0).Rows(0)
        ' Assigning to Integer rounds half to even: 30 minutes gives 3, 45 gives 4 (4.5) and 55
        ' gives 6 (5.5).
        Dim dividir As Integer = TimeSpan.Parse(linha(4).ToString).TotalMinutes / 10
        For I = 0 To dividir
            ' For 30 minutes, dividir is 3 and the offsets are 0, 10, 20 and 29. For a zero
            ' duration, the I > 0 test keeps the single offset at 0 rather than -1.
            Dim minutos As Integer = If(I = dividir And I > 0, I * 10 - 1, I * 10)
            ' agenda.hora must come back as a TimeSpan (a TIME column) for the CType to succeed;
            ' each slot keeps the agenda row's professional, date and client name.
            MySqlHelper.ExecuteNonQuery(banco.conexao, "insert into horaagenda (idagenda, idfuncionario, hora, data1, cliente) values (@id, @funcionario, @hora, @data, @cliente)", New MySqlParameter("@id", numeroagenda), New MySqlParameter("@funcionario", linha(0)), New MySqlParameter("@hora", CType(linha(1), TimeSpan).Add(TimeSpan.FromMinutes(minutos))), New MySqlParameter("@data", linha(2)), New MySqlParameter("@cliente", linha(3)))
        Next
    End Sub

    ''' <summary>
    ''' Escapes a value for use inside single-quoted SQL literals; Nothing and DBNull both become an
    ''' empty string through Convert.ToString.
    ''' </summary>
    Private Shared Function textosql(valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function

    ''' <summary>
    ''' Returns the highest idagenda in agenda. When the query yields no row, util.Limpar_tela runs
    ''' and the function returns the Integer default, 0.
    ''' </summary>
    Private Function mostrar_ultimo_agendamento() As Integer
        var.Clear()
        var = banco.Consulta("select max(idagenda) from agenda")
        If var.Rows.Count = 0 Then
            util.Limpar_tela(Me)
        Else
            mostrar_ultimo_agendamento = var.Rows(0).Item(0)
        End If
    End Function
    ''' <summary>
    ''' Points logevento row idlog at the appointment in id; it uses the outer id and idlog, not the
    ''' local id of gravar_agendamento.
    ''' </summary>
    Sub alterar()

        sql = (" update logevento" & _
          " set idagendamento        = '" & textosql(id) & "' " & _
             " where idlog   = '" & textosql(idlog) & "'")
        banco.EXECUTAR_COMANDO(sql)

    End Sub

    ''' <summary>
    ''' Loads appointment e into the form and then loads its items; finalizado is used only on the
    ''' levantaitens4 path.
    ''' </summary>
    Sub carregaagendamento(ByRef e, finalizado)


        ' The inner joins need at least one item with a known product and professional, otherwise
        ' no row comes back. Group by folds the result to one row per appointment, and the code
        ' reads it by column position (1 idcliente, 7 numos, 9 barra, 11 operadora).
        var = banco.Consulta("select agenda.idagenda,agenda.idcliente,profissional.nome,agenda.nome,itens_pedidos.finalizado,itens_pedidos.subtotal,produtos.codigo,ordemservico.numos,agenda.produto,(select ordemservico.barra where ordemservico.idagenda = '" & textosql(e) & "')as barra,agenda.orcamento,agenda.operadora,agenda.latitude,agenda.longitude,ordemservico.avarias,ordemservico.laudo,ordemservico.orcamento from agenda inner join itens_pedidos on itens_pedidos.idagenda=agenda.idagenda inner join profissional on profissional.idfuncionario=agenda.idfuncionario inner join produtos on produtos.idproduto=itens_pedidos.idproduto left join ordemservico on ordemservico.numos=agenda.os and agenda.idagenda = ordemservico.idagenda where agenda.idagenda =  '" & textosql(e) & "' and agenda.idagenda = itens_pedidos.idagenda and profissional.idfuncionario = agenda.idfuncionario group by agenda.idagenda")

        If var.Rows.Count <> 0 Then

            Dim orc
            lbldesc.Text = "0,00"
            ' Both txtagendamento and txtcliente receive the client id, while txtid receives the
            ' appointment id used by gravar_itens outside "pdv" mode.
            txtagendamento.Text = var.Rows(0).Item(1)
            txtcliente.Text = var.Rows(0).Item(1)
            txtid.Text = var.Rows(0).Item(0)
            txtnome.Text = var.Rows(0).Item(3)
            nomefunc.Text = var.Rows(0).Item(2)
            operadora = var.Rows(0).Item(11)
            If Not IsDBNull(var.Rows(0).Item(12)) Then
                txtlatitude.Text = var.Rows(0).Item(12)
            Else
                txtlatitude.Text = ""
            End If
            If Not IsDBNull(var.Rows(0).Item(13)) Then
                txtlongitude.Text = var.Rows(0).Item(13)
            Else
                txtlongitude.Text = ""
            End If

            orc = var.Rows(0).Item(10)
            ' Without a service order number, the appointment id is handed to agenda.corretor and
            ' agenda.Panel2 is shown. This form then closes before loading items, and the Exit Sub
            ' also skips objcon.Close.
            If Not IsDBNull(var.Rows(0).Item(7)) Then
                txtos.Text = var.Rows(0).Item(7)
            Else
                agenda.corretor = e
                agenda.Panel2.Visible = True
                agenda.Panel2.BringToFront()
                txtos.Text = ""

                Me.Close()
                Exit Sub
            End If
            If Not IsDBNull(var.Rows(0).Item(9)) Then
                txtbarra.Text = var.Rows(0).Item(9)

            Else
                txtbarra.Text = ""
            End If

            If IsDBNull(var.Rows(0).Item(8)) Then  'coluna produto  produto grade
                produtograde.Text = ""
            Else
                produtograde.Text = var.Rows(0).Item(8)
            End If
            ' An orcamento value of "S" marks the appointment as a quote: CheckBox2 is ticked and
            ' checaorcamento is set. Any other value unticks CheckBox2 but leaves checaorcamento
            ' as it was.
            If (orc = "S") Then
                rotulo.Text = "Enviar OS para Agenda"
                checaorcamento = True
                CheckBox2.Checked = True
            Else
                rotulo.Text = "Enviar OS para Orçamento"
                CheckBox2.Checked = False
            End If

            ' When nfinalizado is 1, levantaitens4 runs with finalizado and nfinalizado is reset
            ' to 0, so the next load takes the levantaitens path.
            If nfinalizado <> 1 Then
                levantaitens(txtid.Text)
            Else
                levantaitens4(txtid, finalizado)
                nfinalizado = 0
            End If

        Else
            MessageBox.Show("Refaça a Consulta")
        End If
        ' objcon is closed both when the appointment is found and when it is not.
        objcon.Close()

    End Sub


End Class
