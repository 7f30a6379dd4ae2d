''' <summary>
''' PESQUISA DE PRODUTOS: product and service search. The caller sets tela (and origem) before
''' Show; a double-click or Enter hands the chosen idproduto back to that form: 1 marcacao (its
''' other services' code box when origem is "marcacao_outros"), 2 and 10 itensagendados (comanda,
''' venda de produtos), 5 itensagendados service swap, 3 cadastrofuncionario withdrawal, 4
''' marcacaorcamento; any other opens it in cadastroproduto.
''' </summary>
Public Class frmpesquisaproduto
    ''' <summary>
    ''' tela is read in Load to filter the list (3 and 10) and in escolher to pick the form that
    ''' receives the chosen id, so the caller must set it before Show.
    ''' </summary>
    Public tela As Integer
    Public origem As String
    ''' <summary>
    ''' origem2 is used only in the Case Else branch, where it is passed on to
    ''' cadastroproduto.passala.
    ''' </summary>
    Public origem2 As String
    Dim banco As New Clsbanco
    ''' <summary>
    ''' tabletinha is loaded once in Load, and typing only changes its DefaultView.RowFilter, so
    ''' searching never queries the database again.
    ''' </summary>
    Dim tabletinha As DataTable

    Private Sub frmpesquisaproduto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Withdrawals and product sales list products only (codigo other than '02').
        Dim filtro As String = ""
        If tela = 3 Or tela = 10 Then filtro = " and codigo <> '02'"
        tabletinha = banco.Consulta("Select idproduto, nome, codigo, qtdatu, preco, valorvenda from produtos where ativo='True'" & filtro & " order by nome")
        DgdGrade.DataSource = tabletinha
        DgdGrade.Columns(0).HeaderText = "Nº Produto"
        DgdGrade.Columns(1).HeaderText = "Nome Produto"
        DgdGrade.Columns(2).HeaderText = "Código"
        DgdGrade.Columns(3).HeaderText = "Estoque"
        DgdGrade.Columns(4).HeaderText = "Preço"
        DgdGrade.Columns(5).HeaderText = "Valor Venda"
        txttotal.Text = DgdGrade.Rows.Count
    End Sub

    Private Sub TxtCampo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCampo.TextChanged
        ' Doubling single quotes keeps the typed text a literal inside the filter expression.
        ' Typing 12 gives nome LIKE '%12%' OR codigo = '12' OR idproduto = 12.
        Dim filtro As String = TxtCampo.Text.Replace("'", "''")
        Dim condicao As String = "nome LIKE '%" & filtro & "%' OR codigo = '" & filtro & "'"
        If IsNumeric(TxtCampo.Text) Then condicao = condicao & " OR idproduto = " & Val(TxtCampo.Text)
        tabletinha.DefaultView.RowFilter = condicao
        txttotal.Text = DgdGrade.Rows.Count
    End Sub

    Public Sub Abrir()
        If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
        Me.Activate()
    End Sub

    Private Sub DgdGrade_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgdGrade.CellDoubleClick
        ' A RowIndex of -1 is the header row, so double-clicking a header selects nothing.
        If e.RowIndex >= 0 Then escolher(sender, e)
    End Sub

    Private Sub DgdGrade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgdGrade.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Marking the key handled stops the grid from moving to the next row on Enter, so
            ' CurrentRow is still the highlighted row when escolher reads it.
            e.Handled = True
            escolher(sender, e)
        End If
    End Sub

    Private Sub escolher(ByVal sender As Object, ByVal e As System.EventArgs)
        ' CurrentRow is Nothing when the list is empty or the filter matches no rows.
        If DgdGrade.CurrentRow Is Nothing Then Exit Sub
        Dim linha As DataGridViewRow = DgdGrade.CurrentRow
        Dim id As String = linha.Cells(0).Value.ToString

        Select Case tela
            Case 1
                If origem = "marcacao_outros" Then
                    marcacao.idservoutros.Text = id
                    marcacao.idservoutros_LostFocus(sender, e)
                Else
                    marcacao.txtdesc.Text = id
                    marcacao.txtdesc_LostFocus(sender, e)
                End If
            Case 2, 5, 10
                ' tela 5 comes from a double-click on a booked service: the choice replaces it.
                If tela = 5 Then itensagendados.vemdatroca = True
                itensagendados.txtdesc.Text = id
                itensagendados.txtdesc_LostFocus(sender, e)
            Case 3
                cadastrofuncionario.txtdesc.Text = id
                cadastrofuncionario.lbldesc.Text = linha.Cells(1).Value.ToString
                cadastrofuncionario.txtestoque.Text = linha.Cells(3).Value.ToString
                cadastrofuncionario.lblpreco.Text = linha.Cells(5).Value.ToString
                ' The sale value in column 5 is shown first, and the price in column 4 is used
                ' only when it is empty.
                If cadastrofuncionario.lblpreco.Text = "" Then cadastrofuncionario.lblpreco.Text = linha.Cells(4).Value.ToString
                Dim entrada As DataRow() = Form1.estoquenow.Select("idproduto='" & id & "'")
                ' With no matching stock entry, identradaproduto keeps whatever text it already
                ' had.
                If entrada.Length <> 0 Then cadastrofuncionario.identradaproduto.Text = entrada(0)(0).ToString
                cadastrofuncionario.txtdesc_LostFocus(sender, e)
            Case 4
                marcacaorcamento.txtdesc.Text = id
                marcacaorcamento.txtdesc_LostFocus(sender, e)
            Case Else
                cadastroproduto.status = id
                cadastroproduto.passala = origem2
                ' Load runs only the first time a form is shown, so calling it directly makes an
                ' open cadastroproduto read the new status.
                cadastroproduto.cadastroproduto_Load(sender, e)
                cadastroproduto.Show()
                cadastroproduto.Activate()
        End Select
        ' The search closes after every branch, including the fallback.
        Me.Close()
    End Sub
End Class
