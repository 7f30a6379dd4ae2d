Imports MySql.Data.MySqlClient

''' <summary>
''' Detalhar Pagamento: today's rows behind one total of the Caixa screen, chosen by Caixa.tipo
''' (1 cash, 2 card, 3 cheque, 4 caixinha, 5 loyalty, 6 gift card, 7 withdrawal), with their sum.
''' </summary>
Public Class Pagamentos

    ''' <summary>
    ''' Builds one query from Caixa.tipo, binds today's rows to the grid, then sums their Valor
    ''' column into lbltotal.
    ''' </summary>
    Private Sub Pagamentos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Indexed by tipo minus 1, so tipo 1 reads DINHEIRO and tipo 6 reads GIFT CARD. The empty
        ' slot belongs to tipo 4, which has its own query.
        Dim formas() As String = {"DINHEIRO", "CARTAO", "CHEQUE", "", "Fidelidade", "GIFT CARD"}
        Dim sql As String
        Select Case Caixa.tipo
            Case 4
                Me.Text = "Detalhar Pagamento - CAIXINHA"
                sql = "select nomeprofissional as Profissional, acrescimo as Entrada, desconto as Valor, data as Data from caixinha where data = @data and desconto is not null"
            Case 7
                Me.Text = "Detalhar Pagamento - SANGRIA"
                sql = "select sangria as Valor, motivo as Motivo, nomemanipulador as Operador, data as Data from sangria where data = @data"
            Case Else
                ' Only tipo 1, 2, 3, 5 or 6 fits formas here, since it has six slots.
                Me.Text = "Detalhar Pagamento - " & formas(Caixa.tipo - 1)
                sql = "select caixa.idagendamento as Agenda, agenda.nome as Cliente, caixa.cartao as Cartao, caixa.valor as Valor, caixa.datacaixa as Data from caixa left join agenda on agenda.idagenda = caixa.idagendamento where caixa.datacaixa = @data and caixa.tp = @tp"
                ' Cash, card and cheque leave out rows whose sessao is the text 'True'. Loyalty
                ' and gift card keep them.
                If Caixa.tipo <= 3 Then sql = sql & " and caixa.sessao <> 'True'"
        End Select
        Dim tabela As New DataTable
        Using con As New MySqlConnection(conexao)
            Dim adaptador As New MySqlDataAdapter(sql, con)
            adaptador.SelectCommand.Parameters.AddWithValue("@data", Date.Today)
            ' The caixinha and sangria queries have no @tp. The other types match caixa.tp against
            ' the same text shown in the title.
            If Caixa.tipo <> 4 And Caixa.tipo <> 7 Then adaptador.SelectCommand.Parameters.AddWithValue("@tp", formas(Caixa.tipo - 1))
            adaptador.Fill(tabela)
        End Using
        gradepagamentos.DataSource = tabela
        Dim soma As Decimal = 0
        For Each linha As DataRow In tabela.Rows
            ' Null or non-numeric values are skipped, so an empty grid shows a total of 0.
            If IsNumeric(linha("Valor")) Then soma += CDec(linha("Valor"))
        Next
        lbltotal.Text = Format(soma, "R$ 0.00")
    End Sub
End Class
