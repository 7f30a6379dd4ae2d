' Builds Crystal report printouts of the items attached to the current agenda entry, and switches
' the payment controls on and off. Both report buttons collect item rows in one of two ways: by
' querying the finalized items of the service order osreferencia on the reference date, or by
' taking the table bound to dgdgrade2. They put the company row from maps first and merge the item
' rows after it into tabdata. array() flattens tabdata into the shared rel table, one row per
' item, and the chosen report is bound to rel and shown in frmimp. tipolaudo and tipolaudo2 must
' be set before array() runs, because every row copies them.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class itensagendados
    Inherits System.Windows.Forms.Form

    Private Sub btrecibo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btrecibo.Click
        ' array() copies these two values into rw(30) and rw(31). Any value other than "ORÇAMENTO"
        ' sends column 40 to rw(33) instead of rw(32).
        Me.tipolaudo = "RECIBO"
        Me.tipolaudo2 = "DETALHES"
        Dim rpt As ReportDocument
        Dim dt As DataTable
        Dim rpt2 As CrystalReport2
        Dim tabsaida As DataTable
        ' When cancela = 1 the items are read again from the database. Otherwise the grid's
        ' DataSource is used, and it must be a DataTable (or Nothing) for the implicit conversion
        ' to work.
        If cancela = 1 Then

            Dim reserva As String
            Dim dt1
            reserva = Me.datareferencia.ToString()
            dataconsulta = reserva
            ' CDate parses datareferencia's text and Format turns it into compact eight-digit
            ' year-month-day text, which is then compared as a string against agenda.data1.
            dt1 = Format(CDate(dataconsulta), "yyyyMMdd")

            ' Only items marked finalizado = 'S' are read. The inner joins drop any item that
            ' lacks a matching client, product, professional or ordemservico row. array() reads
            ' the merged result by position, so reordering or adding columns here shifts every
            ' index it uses.
            tabsaida = banco.Consulta("select agenda.idagenda as Agenda, agenda.data1 as Data, profissional.nome as Profissional, agenda.hora as Hora, itens_pedidos.idproduto as Produto,produtos.nome as Servico,itens_pedidos.tipo as TS,itens_pedidos.preco as Preco,itens_pedidos.quantidade as Quantidade,itens_pedidos.subtotal as SubTotal, itens_pedidos.subtotal as ValorVerdadeiro, produtos.sessao,produtos.gift,itens_pedidos.identradaproduto,itens_pedidos.idpacoteservico,itens_pedidos.dn,profissional.idfuncionario,produtos.codigo,agenda.os,produtos.aditivos,ordemservico.barra,itens_pedidos.iditens_pedidos,agenda.operadora, clientes.telres, clientes.cel,clientes.bairro,clientes.cidade,clientes.estado,clientes.endereco,ordemservico.equipamento,ordemservico.marcamodelo,ordemservico.observacao,ordemservico.dex,ordemservico.avarias from profissional profissional inner join agenda on agenda.idfuncionario = profissional.idfuncionario inner join clientes on clientes.id=agenda.idcliente inner join itens_pedidos on itens_pedidos.idagenda=agenda.idagenda inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join ordemservico on ordemservico.idagenda=agenda.idagenda where agenda.os = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(osreferencia)) & "' and itens_pedidos.finalizado = 'S'  and agenda.idcliente = clientes.id and agenda.idagenda = itens_pedidos.idagenda and itens_pedidos.idproduto = produtos.idproduto and agenda.idfuncionario = profissional.idfuncionario and agenda.data1 = '" & dt1 & "'")
        Else
            tabsaida = Me.dgdgrade2.DataSource
        End If
        ' The maps query supplies nine company columns (0–8). Its row becomes row 0 of tabdata,
        ' and array() skips it when it builds item rows.
        tabdata = banco.Consulta("select nomeempresa,cnpj, endereco,bairro,cidade, estado,cep,tel,email from maps")
        ' Merge appends the item rows and adds their columns to the end of the schema. bairro,
        ' cidade, estado and endereco already exist from maps and are matched by name, so client
        ' address values land in columns 2–5. For the query result that gives 39 columns: 9
        ' Agenda, 10 Data, 14 Servico, 16 Preco, 17 Quantidade, 18 SubTotal, 27 os, 29 barra, 33
        ' cel, 34 equipamento, 35 marcamodelo, 36 observacao, 38 avarias.
        tabdata.Merge(tabsaida)
        array()
        rpt = New ReportDocument
        dt = New DataTable
        rpt2 = New CrystalReport2

        dt = rel
        ' dt refers to the same rel table that array() has just filled, so the report reads those
        ' rows.
        rpt2.SetDataSource(dt)

        ' The viewer form is shown first and then given the report, so it displays whatever rel
        ' held at this moment.
        frmimp.Show()
        frmimp.CrystalReportViewer1.ReportSource = rpt2
    End Sub
    ''' <summary>
    ''' Fills rel with one row per tabdata row, starting at index 1 because row 0 is the maps row.
    ''' Each DBNull is replaced with 0, "", the current time or an empty byte array, so no report
    ''' field receives DBNull. The company values rw(15)–rw(23) are read from row 0 and repeated on
    ''' every item row.
    ''' </summary>
    Public Sub array()
        rel.Clear()
        ' The 34-slot buffer is reused for every row. Rows.Add copies the values in, so earlier
        ' rows are not affected, but a slot left unwritten in one pass keeps the previous pass's
        ' value.
        Dim rw(33) As Object
        Dim dt
        Dim ob As Object
        ' If tabdata holds only the company row, the loop does not run and rel stays empty.
        For i As Integer = 1 To tabdata.Rows.Count - 1
            If Not IsDBNull(tabdata.Rows(i)(9)) Then
                rw(0) = tabdata.Rows(i)(9)
            Else
                rw(0) = 0
            End If
            If Not IsDBNull(tabdata.Rows(i)(18)) Then
                rw(1) = tabdata.Rows(i)(18)
            Else
                rw(1) = 0
            End If
            ' The form's text fields lbldesc and txtnome are copied unchanged onto every item row.
            rw(2) = Me.lbldesc.Text
            If Not IsDBNull(tabdata.Rows(i)(16)) Then
                rw(3) = tabdata.Rows(i)(16)
            Else
                rw(3) = 0
            End If
            ' Column 10 is the agenda Data value. A missing date falls back to the time the report
            ' is built.
            If Not IsDBNull(tabdata.Rows(i)(10)) Then
                ob = tabdata.Rows(i)(10)
                dt = Convert.ToDateTime(ob)
                rw(4) = dt
            Else
                rw(4) = DateTime.Now
            End If
            rw(5) = Me.txtnome.Text
            If Not IsDBNull(tabdata.Rows(i)(2)) Then
                rw(6) = tabdata.Rows(i)(2)
            Else
                rw(6) = ""
            End If
            If Not IsDBNull(tabdata.Rows(i)(33)) Then
                rw(7) = tabdata.Rows(i)(33)
            Else
                rw(7) = ""
            End If
            If Not IsDBNull(tabdata.Rows(i)(34)) Then
                rw(8) = tabdata.Rows(i)(34)
            Else
                rw(8) = ""
            End If
            If Not IsDBNull(tabdata.Rows(i)(35)) Then
                rw(9) = tabdata.Rows(i)(35)
            Else
                rw(9) = ""
            End If
            ' The logo bytes come from row 0 of Form1.tablogo, which must contain at least one row
            ' or this line throws.
            If Not IsDBNull(Form1.tablogo.Rows(0)(0)) Then
                rw(10) = Form1.tablogo.Rows(0)(0)
            Else
                rw(10) = New Byte() {}
            End If
            If Not IsDBNull(tabdata.Rows(i)(14)) Then
                rw(11) = tabdata.Rows(i)(14)
            Else
                rw(11) = ""
            End If
            If Not IsDBNull(tabdata.Rows(i)(3)) Then
                rw(12) = tabdata.Rows(i)(3)
            Else
                rw(12) = ""
            End If
            If Not IsDBNull(tabdata.Rows(i)(4)) Then
                rw(13) = tabdata.Rows(i)(4)
            Else
                rw(13) = ""
            End If
            If Not IsDBNull(tabdata.Rows(i)(5)) Then
                rw(14) = tabdata.Rows(i)(5)
            Else
                rw(14) = ""
            End If
            ' These nine reads always use row 0, whatever i is, so every report row repeats the
            ' company's name, cnpj, address, phone and email.
            If Not IsDBNull(tabdata.Rows(0)(0)) Then
                rw(15) = tabdata.Rows(0)(0)
            Else
                rw(15) = ""
            End If
            If Not IsDBNull(tabdata.Rows(0)(1)) Then
                rw(16) = tabdata.Rows(0)(1)
            Else
                rw(16) = ""
            End If
            If Not IsDBNull(tabdata.Rows(0)(2)) Then
                rw(17) = tabdata.Rows(0)(2)
            Else
                rw(17) = ""
            End If
            If Not IsDBNull(tabdata.Rows(0)(3)) Then
                rw(18) = tabdata.Rows(0)(3)
            Else
                rw(18) = ""
            End If
            If Not IsDBNull(tabdata.Rows(0)(4)) Then
                rw(19) = tabdata.Rows(0)(4)
            Else
                rw(19) = ""
            End If
            If Not IsDBNull(tabdata.Rows(0)(5)) Then
                rw(20) = tabdata.Rows(0)(5)
            Else
                rw(20) = ""
            End If
            If Not IsDBNull(tabdata.Rows(0)(6)) Then
                rw(21) = tabdata.Rows(0)(6)
            Else
                rw(21) = ""
            End If
            If Not IsDBNull(tabdata.Rows(0)(7)) Then
                rw(22) = tabdata.Rows(0)(7)
            Else
                rw(22) = ""
            End If
            If Not IsDBNull(tabdata.Rows(0)(8)) Then
                rw(23) = tabdata.Rows(0)(8)
            Else
                rw(23) = ""
            End If
            ' Columns 27, 29 and 36 hold os, barra and observacao when tabdata was built from the
            ' query.
            If Not IsDBNull(tabdata.Rows(i)(27)) Then
                rw(24) = tabdata.Rows(i)(27)
            Else
                rw(24) = ""
            End If
            If Not IsDBNull(tabdata.Rows(i)(29)) Then
                rw(25) = tabdata.Rows(i)(29)
            Else
                rw(25) = ""
            End If
            If Not IsDBNull(tabdata.Rows(i)(36)) Then
                rw(26) = tabdata.Rows(i)(36)
            Else
                rw(26) = ""
            End If
            ' Column 14 (Servico) is copied into both rw(11) and rw(27).
            If Not IsDBNull(tabdata.Rows(i)(14)) Then
                rw(27) = tabdata.Rows(i)(14)
            Else
                rw(27) = ""
            End If
            If Not IsDBNull(tabdata.Rows(i)(17)) Then
                rw(28) = tabdata.Rows(i)(17)
            Else
                rw(28) = ""
            End If
            If Not IsDBNull(tabdata.Rows(i)(38)) Then
                rw(29) = tabdata.Rows(i)(38)
            Else
                rw(29) = ""
            End If
            rw(30) = Me.tipolaudo
            rw(31) = Me.tipolaudo2
            ' This guard is needed because the query-built table ends at index 38, so rw(32) and
            ' rw(33) come out "" there. Only a wider grid table can supply columns 39 and 40.
            If tabdata.Columns.Count > 39 AndAlso Not IsDBNull(tabdata.Rows(i)(39)) Then
                rw(32) = tabdata.Rows(i)(39)
            Else
                rw(32) = ""
            End If
            ' For "ORÇAMENTO", column 40 replaces rw(32) and rw(33) is left as it was. Both
            ' buttons in this class set "RECIBO", so they take the else branch.
            If Me.tipolaudo = "ORÇAMENTO" Then
                If tabdata.Columns.Count > 40 AndAlso Not IsDBNull(tabdata.Rows(i)(40)) Then
                    rw(32) = tabdata.Rows(i)(40)
                Else
                    rw(32) = ""
                End If
            Else
                If tabdata.Columns.Count > 40 AndAlso Not IsDBNull(tabdata.Rows(i)(40)) Then
                    rw(33) = tabdata.Rows(i)(40)
                Else
                    rw(33) = ""
                End If
            End If
            rel.Rows.Add(rw)
        Next
    End Sub

    Private Sub valor4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valor4.TextChanged
    End Sub

    Private Sub faturado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles faturado.CheckedChanged
        ' Checking faturado clears and disables the payment-type, fidelidade, gift card and
        ' cortesia boxes, disables Button1 and EXCLUIR, and moves focus to a cleared TextBox1.
        ' btnfinaliza stays enabled.
        If faturado.Checked = True Then
            verificainicio = False
            Me.TextBox1.Text = ""
            TextBox1.Focus()
            Me.ckbox1.Checked = False
            Me.ckbox2.Checked = False
            Me.ckbox3.Checked = False
            Me.fidelidade.Checked = False
            Me.ckgiftcard.Checked = False
            Me.ckgiftcard.Enabled = False
            Me.ckcortesia.Checked = False
            Me.ckcortesia.Enabled = False
            Me.ckbox1.Enabled = False
            Me.ckbox2.Enabled = False
            Me.ckbox3.Enabled = False
            Me.fidelidade.Enabled = False
            btnfinaliza.Enabled = True
            Me.Button1.Enabled = False
            Me.EXCLUIR.Enabled = False
            Me.panelcard.Visible = False
            Me.lbldesc.ReadOnly = False
        Else
            ' Unchecking restores the controls and selects ckbox1 as the default. It also makes
            ' txtreceber editable and txttroco read-only, and clears txtgranafalta.
            Me.ckgiftcard.Checked = False
            Me.ckbox1.Checked = True
            Me.txtreceber.ReadOnly = False
            Me.panelcard.Visible = False
            panelpagamento.Visible = False
            txtgranafalta.Text = ""
            btnfinaliza.Enabled = True
            Me.Button1.Enabled = True
            Me.EXCLUIR.Enabled = True
            Me.txttroco.ReadOnly = True
            Me.lbldesc.ReadOnly = False
            Me.ckbox1.Enabled = True
            Me.ckbox1.Enabled = True
            Me.ckbox2.Enabled = True
            Me.ckbox3.Enabled = True
            Me.fidelidade.Enabled = True
            Me.ckgiftcard.Enabled = True
            Me.ckcortesia.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Does the same as btrecibo_Click but binds rel to the recibosimlificado report instead of
    ''' CrystalReport2, so both reports must accept the same rel columns.
    ''' </summary>
    Private Sub btrecibo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btrecibo2.Click
        Dim rpt As ReportDocument
        Dim dt As DataTable
        Me.tipolaudo = "RECIBO"
        Me.tipolaudo2 = "DETALHES"
        Dim tabsaida As DataTable
        If cancela = 1 Then

            Dim reserva As String
            Dim dt1
            reserva = Me.datareferencia.ToString()
            dataconsulta = reserva
            dt1 = Format(CDate(dataconsulta), "yyyyMMdd")

            tabsaida = banco.Consulta("select agenda.idagenda as Agenda, agenda.data1 as Data, profissional.nome as Profissional, agenda.hora as Hora, itens_pedidos.idproduto as Produto,produtos.nome as Servico,itens_pedidos.tipo as TS,itens_pedidos.preco as Preco,itens_pedidos.quantidade as Quantidade,itens_pedidos.subtotal as SubTotal, itens_pedidos.subtotal as ValorVerdadeiro, produtos.sessao,produtos.gift,itens_pedidos.identradaproduto,itens_pedidos.idpacoteservico,itens_pedidos.dn,profissional.idfuncionario,produtos.codigo,agenda.os,produtos.aditivos,ordemservico.barra,itens_pedidos.iditens_pedidos,agenda.operadora, clientes.telres, clientes.cel,clientes.bairro,clientes.cidade,clientes.estado,clientes.endereco,ordemservico.equipamento,ordemservico.marcamodelo,ordemservico.observacao,ordemservico.dex,ordemservico.avarias from profissional profissional inner join agenda on agenda.idfuncionario = profissional.idfuncionario inner join clientes on clientes.id=agenda.idcliente inner join itens_pedidos on itens_pedidos.idagenda=agenda.idagenda inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join ordemservico on ordemservico.idagenda=agenda.idagenda where agenda.os = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(osreferencia)) & "' and itens_pedidos.finalizado = 'S'  and agenda.idcliente = clientes.id and agenda.idagenda = itens_pedidos.idagenda and itens_pedidos.idproduto = produtos.idproduto and agenda.idfuncionario = profissional.idfuncionario and agenda.data1 = '" & dt1 & "'")
        Else
            tabsaida = Me.dgdgrade2.DataSource
        End If
        tabdata = banco.Consulta("select nomeempresa,cnpj, endereco,bairro,cidade, estado,cep,tel,email from maps")
        tabdata.Merge(tabsaida)
        array()
        rpt = New ReportDocument
        dt = New DataTable
        Dim rpt2 = New recibosimlificado
        dt = rel
        rpt2.SetDataSource(dt)

        frmimp.Show()
        frmimp.CrystalReportViewer1.ReportSource = rpt2
    End Sub


    ''' <summary>
    ''' Unchecks RadioButton6, sets fechamento to True and hides the escolha panel.
    ''' </summary>
    Private Sub Button10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Me.RadioButton6.Checked = False
        Me.fechamento = True
        Me.escolha.Visible = False
    End Sub

    Private Sub escolha_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles escolha.Enter

    End Sub


    Private Sub txtbarra_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbarra.TextChanged


    End Sub

End Class
