' Loads the items and payments of one cash-register relation into the dgdgrade2 grid and the
' form's labels, lists a client's pending items for today, totals the grid, and records a receipt
' number. levantaitens2 and levantaitens3 both fill dgdgrade2 and then call somaitens, which
' derives the subtotal and net total from the grid and from lbldesc, so the grid and the discount
' label must be set before it runs. Consulta fills the shared objds5 dataset after clearing it, so
' each call replaces the table returned by the previous one. pega_num_cnf inserts a receipt row
' and reads its generated key back.
Imports MySql.Data.MySqlClient
Partial Public Class itensagendados
    Inherits System.Windows.Forms.Form

    Public Sub levantaitens2(ByVal relacao As Object)
        Dim desc As Double
        Dim geral As Double
        Dim data As Date = Date.Now().Date

        Dim linha As Integer
        Dim coluna As Integer
        Dim dtadm As DataTable
        dtadm = New DataTable

        ' The caixa subquery collapses payments to one row per relation: desconto is the largest
        ' discount, and tp is 'Fidelidade' if any payment has it, else the largest tp. Because
        ' that join is inner, agendas without a caixa row return nothing. Later code reads columns
        ' by position: 5 Servico, 7 Preco, 10 Valor, 12 nome, 14 desconto, 15 a second subtotal,
        ' 16 sessao, 17 tp, 21 os.
        dtadm = banco.Consulta("select agenda.idagenda as Agenda," +
              " agenda.data1 as Data, " +
              "profissional.nome as Profissional," +
              " agenda.hora as Hora," +
              " itens_pedidos.idproduto as Produto," +
              "produtos.nome as Servico," +
              "itens_pedidos.tipo as TS," +
              "itens_pedidos.preco as Preco,itens_pedidos.quantidade as Quantidade," +
              "itens_pedidos.subtotal as SubTotal, " +
              "itens_pedidos.subtotal as Valor," +
              " agenda.relacao_caixa," +
              " agenda.nome, agenda.nome as Clientes, " +
              "caixa.desconto," +
              " itens_pedidos.subtotal as valor,produtos.sessao,caixa.tp,itens_pedidos.identradaproduto,produtos.codigo,itens_pedidos.dn,agenda.os" +
              " from agenda" +
              " inner join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda" +
              " inner join profissional on agenda.idfuncionario = profissional.idfuncionario" +
              " left join produtos on itens_pedidos.idproduto = produtos.idproduto" +
              " inner join (select relacao_agenda, max(desconto) as desconto, coalesce(max(case when tp = 'Fidelidade' then tp end), max(tp)) as tp from caixa group by relacao_agenda) caixa on agenda.relacao_caixa = caixa.relacao_agenda " +
              " where agenda.relacao_caixa = '" & MySqlHelper.EscapeString(relacao & "") & "' ")

        ' Client name, reference date and os are all taken from the first returned row.
        txtnome.Text = dtadm.Rows(0).Item(12)
        datareferencia = dtadm.Rows(0).Item(1)
        osreferencia = dtadm.Rows(0).Item(21)

        If dtadm.Rows.Count > 0 Then
            For linha = 0 To dtadm.Rows.Count - 1

                ' A null sessao comes from the left join finding no product, or from a product
                ' without sessao; the row is then marked False and relabelled as a package.
                If IsDBNull(dtadm.Rows(linha).Item(16)) Then
                    dtadm.Rows(linha).Item(16) = False
                    dtadm.Rows(linha).Item(5) = "Dia da Noiva / Pct Serviços"

                End If
                ' Session items and every item under a Fidelidade payment get zero price and
                ' value. Since tp is aggregated for the whole relation, a single Fidelidade
                ' payment zeroes all rows. SubTotal (column 9) keeps its original amount.
                If dtadm.Rows(linha).Item(16) = "True" Or dtadm.Rows(linha).Item(17) = "Fidelidade" Then
                    dtadm.Rows(linha).Item(10) = 0
                    dtadm.Rows(linha).Item(7) = 0

                End If

            Next
            dgdgrade2.DataSource = dtadm
        End If

        dgdgrade2.DataSource = dtadm
        objcon.Close()
        ' Cell (0,0) holds the Agenda id of the first grid row.
        txtagendamento.Text = dgdgrade2.Item(0, 0).Value
        txtid.Text = txtagendamento.Text
        ' desc is the relation-wide discount; geral is only the first row's subtotal, and
        ' somaitens later overwrites lblgeral with subtotal minus discount.
        desc = dtadm.Rows(0).Item(14)
        geral = dtadm.Rows(0).Item(15)
        Dim relacao1 As Integer
        relacao1 = dtadm.Rows(0).Item(11)



        lbldesc.Text = Format(desc, "0.00")
        lblgeral.Text = Format(geral, "0.00")
        txttroco.Visible = False
        lbltroco.Visible = False
        ckbox1.Visible = False
        ckbox2.Visible = False
        ckbox3.Visible = False
        fidelidade.Visible = False

        dgdgrade2.Columns(0).Visible = False
        dgdgrade2.Columns(4).Visible = False
        dgdgrade2.Columns(6).Visible = False
        ' Valor stays visible and editable because somaitens sums this column whenever from is not
        ' "pdv".
        dgdgrade2.Columns(10).Visible = True
        dgdgrade2.Columns(12).Visible = False
        dgdgrade2.Columns(14).Visible = False
        dgdgrade2.Columns(15).Visible = False
        dgdgrade2.Columns(16).Visible = False
        dgdgrade2.Columns(17).Visible = False
        dgdgrade2.Columns(18).Visible = False
        dgdgrade2.Columns(9).Visible = False
        dgdgrade2.Columns(11).Visible = False
        dgdgrade2.Columns(13).Visible = False
        dgdgrade2.Columns(19).Visible = False
        dgdgrade2.Columns(20).Visible = False
        dgdgrade2.Columns(1).Width = 80
        dgdgrade2.Columns(2).Width = 110
        dgdgrade2.Columns(3).Width = 60
        dgdgrade2.Columns(5).Width = 100
        dgdgrade2.Columns(7).Width = 40
        dgdgrade2.Columns(8).Width = 20
        dgdgrade2.Columns(10).Width = 70
        dgdgrade2.Columns(10).ReadOnly = False
        dgdgrade2.Columns(8).HeaderText = "Qtd."
        ' Runs after lbldesc is set, because somaitens subtracts that label from the summed
        ' column.
        somaitens()
        nome1.Visible = False
        nome3.Visible = False
        valor1.Visible = False
        valor3.Visible = False
        valor2.Visible = False

        lblexpress.Visible = False
        valor4.Visible = False

        txttroco.Visible = False
        lbltroco.Visible = False
        txtreceber.Visible = False
        lblreceber.Visible = False

        consultapagos.Visible = True
        btrecibo.Visible = True
        btrecibo2.Visible = True

        btrecibo.Location = New Point(280, 497)
        btrecibo2.Location = New Point(366, 497)

        ' Returns one row per recorded payment, so two identical payments both show.
        dtadm = banco.Consulta("select tp, cartao, valor from caixa where relacao_agenda = '" & MySqlHelper.EscapeString(relacao & "") & "'")
        Dim array1() As String
        Dim array2() As String
        Dim text1 As String = ""
        Dim numeros As String = ""

        If dtadm.Rows.Count > 0 Then
            For coluna = 0 To dtadm.Rows.Count - 1
                ' Types and amounts are joined with "/" so they can be split in parallel; two
                ' payments "A" 50 and "B" 30 give "A/B/" and "50/30/".
                text1 += dtadm.Rows(coluna).Item(0) + "/"
                numeros += dtadm.Rows(coluna).Item(2).ToString & "/"
            Next
            txttroco.Visible = False
            lbltroco.Visible = False
            array1 = text1.Split("/")
            array2 = numeros.Split("/")

            ' The trailing "/" leaves an empty last element, hence Length - 2. Only the first two
            ' payments are shown: the first on lblexpress/valor2, the second on nome1/valor1.
            For coluna = 0 To array1.Length - 2
                If coluna = 0 Then
                    lblexpress.Visible = True
                    lblexpress.Text = array1(coluna) & " R$:"
                    valor2.Visible = True
                    valor2.Text = array2(coluna)

                End If

                If coluna = 1 Then
                    nome1.Visible = True
                    nome1.Text = array1(coluna) & " R$:"
                    valor1.Visible = True
                    valor1.Text = array2(coluna)
                End If


            Next

        End If

    End Sub

    Public Sub levantaitens3()

        Dim data As Date = Date.Now().Date
        ' Lists today's unfinished items (finalizado <> 'S') for the client typed in txtcliente;
        ' the date is embedded as yyyyMMdd, while the client id goes in as a parameter.
        sqlstring = "select agenda.idagenda as Agenda," +
              " agenda.data1 as Data, " +
              "profissional.nome as Profissional," +
              " agenda.hora as Hora," +
              " itens_pedidos.idproduto as Produto," +
              "produtos.nome as Servico," +
              "itens_pedidos.tipo as TS," +
              "itens_pedidos.preco as Preco,itens_pedidos.quantidade as Quantidade," +
              "itens_pedidos.subtotal as SubTotal " +
              "from profissional,clientes,itens_pedidos,agenda,produtos where clientes.id = @cliente and itens_pedidos.finalizado <> 'S'  and agenda.idcliente = clientes.id and agenda.idagenda = itens_pedidos.idagenda and itens_pedidos.idproduto = produtos.idproduto" +
              " and agenda.idfuncionario = profissional.idfuncionario and agenda.data1 = '" & Format(data, "yyyyMMdd") & "'"
        dgdgrade2.DataSource = Consulta(sqlstring, New MySqlParameter("@cliente", txtcliente.Text))
        objcon.Close()
        dgdgrade2.Columns(0).Visible = False
        dgdgrade2.Columns(4).Visible = False

        somaitens()

    End Sub

    ''' <summary>
    ''' Opens its own connection through the adapter and fills the shared objds5, so the returned
    ''' table is replaced by the next call to Consulta.
    ''' </summary>
    Private Function Consulta(ByVal sqlX As String, ByVal ParamArray parametros() As MySqlParameter) As DataTable
        Dim conn As New MySqlConnection(conexao)
        Dim comando As New MySqlDataAdapter(sqlX, conn)
        comando.SelectCommand.Parameters.AddRange(parametros)
        objds5.Tables.Clear()
        comando.Fill(objds5)
        objdt5 = objds5.Tables(0)
        Return objdt5
    End Function

    Public Sub somaitens()

        Dim total As Double
        ' An empty grid closes the form unless fechaunitario is set; with it set, the loop below
        ' does not run and the labels keep their values.
        If dgdgrade2.Rows.Count = 0 And fechaunitario = False Then
            Me.Close()
            Exit Sub
        End If

        ' Accumulates SubTotal in pdv mode and Valor otherwise, updating the labels on each row so
        ' the last pass holds the full sum; rows 40 and 60 with discount 10 end with lblsub
        ' "100.00" and lblgeral "90.00".
        For i = 0 To dgdgrade2.Rows.Count - 1
            If from = "pdv" Then
                total += dgdgrade2.Item(9, i).Value
            Else
                total += dgdgrade2.Item(10, i).Value
            End If

            lblsub.Text = Format(total, "0.00")
            Label1.Text = lblsub.Text
            If lbldesc.Text = "" Then
                lbldesc.Text = 0
            End If

            ' The two label strings are converted to numbers implicitly before subtracting.
            lblgeral.Text = Format(lblsub.Text - lbldesc.Text, "0.00")
            txtreceber.Text = lblgeral.Text
        Next

    End Sub

    ''' <summary>
    ''' The receipt number is read back as the cod_num_cnf generated by the insert. Returns Nothing
    ''' when that query has no rows.
    ''' </summary>
    Private Function pega_num_cnf()
        '//inserir código do num_cnf ao caixa!


        sql = "insert into num_cnf (data_cnf, " &
                 "                 hora_cnf, " &
                 "                 atendente, " &
                 "             nomecliente " &
                 "             ) values ('" + Format(datagravacao, "yyyy-MM-dd") + "','" + horagravacao + "','" + MySqlHelper.EscapeString(Form1.nomemanipulador & "") + "','" + MySqlHelper.EscapeString(txtnome.Text & "") + "')"

        ' Keeps its default of 0 when the insert fails, so the lookup below then searches for id
        ' 0.
        Dim novoid As Long
        ' As EXECUTAR_COMANDO, a failed insert is discarded; no number is then read back.
        Try
            Using connCnf As New MySqlConnection(conexao)
                Dim cmdCnf As New MySqlCommand(sql, connCnf)
                connCnf.Open()
                cmdCnf.ExecuteNonQuery()
                novoid = cmdCnf.LastInsertedId
            End Using
        Catch
        End Try

        Dim num_cnf As DataTable
        ' Reads the key back by id instead of trusting LastInsertedId alone, so a row must
        ' actually exist before a number is returned.
        num_cnf = MySqlHelper.ExecuteDataset(conexao, "select cod_num_cnf from num_cnf where cod_num_cnf = @id", New MySqlParameter("@id", novoid)).Tables(0)
        Dim numcnf As Integer
        ' The function has no declared return type, so it returns Object: a boxed Integer when
        ' found, a true Nothing otherwise rather than 0.
        If num_cnf.Rows.Count <> 0 Then
            numcnf = num_cnf.Rows(0).Item(0)
            Return numcnf
        Else
            Return Nothing
        End If
    End Function

End Class
