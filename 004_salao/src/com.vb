Imports MySql.Data.MySqlClient
''' <summary>
''' Consulta Comissões, opened by Form1 and agenda (CONSULTA COMISSÕES) and by Escolher_rela. It
''' lists the finished service items of a period, per professional, with the commission each
''' earns: the item subtotal times the professional's rate for that service (especialidades),
''' as faturados works it out.
''' </summary>
Public Class com

    Private Sub com_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        datainicial.Value = New Date(Now.Year, Now.Month, 1)
        datafinal.Value = Now.Date
        cboprofissional.Items.Clear()
        cboprofissional.Items.Add("Todos")
        Dim da As New MySqlDataAdapter("select nome from profissional order by nome", conexao)
        Dim pro As New DataTable
        da.Fill(pro)
        For Each r As DataRow In pro.Rows
            cboprofissional.Items.Add(r(0).ToString)
        Next
        cboprofissional.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Brings the form to the front, maximized if it was minimized.
    ''' </summary>
    Public Sub Abrir()
        If Me.WindowState = FormWindowState.Minimized Then WindowState = FormWindowState.Maximized
        Me.BringToFront()
        Me.Activate()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim sql As String = "select agenda.data1 as Data, agenda.hora as Hora, agenda.nome as Cliente, profissional.nome as Funcionario, produtos.nome as Produto, itens_pedidos.preco as Preco, itens_pedidos.quantidade as Qtd, itens_pedidos.subtotal as Total, especialidades.comissao as Percentual, round(itens_pedidos.subtotal * especialidades.comissao / 100, 2) as Comissao " &
            "from agenda inner join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda inner join produtos on produtos.idproduto = itens_pedidos.idproduto inner join profissional on profissional.idfuncionario = agenda.idfuncionario inner join especialidades on especialidades.idprofissional = profissional.idfuncionario and especialidades.idproduto = itens_pedidos.idproduto " &
            "where itens_pedidos.finalizado = 'S' and agenda.data1 between @ini and @fim"
        If cboprofissional.Text <> "Todos" Then sql &= " and profissional.nome = @nome"
        Dim da As New MySqlDataAdapter(sql & " order by profissional.nome, agenda.data1, agenda.hora", conexao)
        da.SelectCommand.Parameters.AddWithValue("@ini", Format(datainicial.Value, "yyyyMMdd"))
        da.SelectCommand.Parameters.AddWithValue("@fim", Format(datafinal.Value, "yyyyMMdd"))
        da.SelectCommand.Parameters.AddWithValue("@nome", cboprofissional.Text)
        Dim tabela As New DataTable
        da.Fill(tabela)
        gradecomissao.DataSource = tabela
        Dim total As Decimal = 0
        For Each r As DataRow In tabela.Rows
            If Not IsDBNull(r("Comissao")) Then total += CDec(r("Comissao"))
        Next
        lbtotal.Text = Format(total, "R$ 0.00")
    End Sub
End Class
