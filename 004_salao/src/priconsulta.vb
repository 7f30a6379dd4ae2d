''' <summary>
''' PRONTUÁRIO (menus CONSULTA and ANAMNESE): the patient chosen through FrmConCli (origem
''' "prontuario"), the record of the first consultation (table consulta), the patient's quotes
''' (orcamento, opened in marcacaorcamento) and evolution sheets (evolucaoestetica, opened in
''' fichaestetica). Forms that change a quote or a sheet set txtidcliente again to reload the lists.
''' </summary>
Public Class priconsulta
    Dim banco As New Clsbanco

    Public Sub Abrir()
        If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
        Me.BringToFront()
    End Sub

    Private Sub btncliente_Click(sender As Object, e As EventArgs) Handles btncliente.Click
        FrmConCli.Show()
        FrmConCli.origem = "prontuario"
    End Sub

    Private Function consultar(ByVal sql As String) As DataTable
        Return MySql.Data.MySqlClient.MySqlHelper.ExecuteDataset(banco.conexao, sql, New MySql.Data.MySqlClient.MySqlParameter("@id", CInt(txtidcliente.Text)), New MySql.Data.MySqlClient.MySqlParameter("@nome", txtnome.Text)).Tables(0)
    End Function

    ''' <summary>
    ''' Column order read by the double-clicks: quotes 0 idorcamento, 1 Data, 2 Profissional, 3
    ''' idprofissional; sheets 0 idevolucao, 4 OS. marcacaoficha stores a new sheet with idpaciente 0,
    ''' so sheets are also found by the patient's name, which FrmConCli sets after the id.
    ''' </summary>
    Private Sub txtidcliente_TextChanged(sender As Object, e As EventArgs) Handles txtidcliente.TextChanged, txtnome.TextChanged
        If Not IsNumeric(txtidcliente.Text) OrElse CInt(txtidcliente.Text) = 0 Then Exit Sub
        gradeorcamento.DataSource = consultar("select idorcamento, data as Data, nomepro as Profissional, idprofissional, valor as Valor, aprovado as Aprovado, finalizado as Finalizado from orcamento where idcliente=@id order by data desc, idorcamento desc")
        gradeorcamento.Columns(0).Visible = False
        gradeorcamento.Columns(3).Visible = False
        gradeficha.DataSource = consultar("select idevolucao, data as Data, nomeevolucao as Nome, nomeprofissional as Profissional, numos as OS from evolucaoestetica where idpaciente=@id or nomepaciente=@nome order by data desc")
        gradeficha.Columns(0).Visible = False
        Dim registrada As Boolean = consultar("select idpaciente from consulta where idpaciente=@id").Rows.Count <> 0
        lbconsulta.Text = If(registrada, "Primeira consulta registrada", "Primeira consulta não registrada")
        btnconsulta.Enabled = Not registrada
    End Sub

    Private Sub btnconsulta_Click(sender As Object, e As EventArgs) Handles btnconsulta.Click
        If Not IsNumeric(txtidcliente.Text) Then
            MessageBox.Show("SELECIONE O PACIENTE")
            Exit Sub
        End If
        MySql.Data.MySqlClient.MySqlHelper.ExecuteNonQuery(banco.conexao, "insert into consulta (paciente, idpaciente) values (@paciente, @id)",
            New MySql.Data.MySqlClient.MySqlParameter("@paciente", txtnomepaciente.Text), New MySql.Data.MySqlClient.MySqlParameter("@id", CInt(txtidcliente.Text)))
        txtidcliente_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Novo Orçamento: marcacaorcamento with novo set, so its first OK stores the quote.
    ''' </summary>
    Private Sub btnorcamento_Click(sender As Object, e As EventArgs) Handles btnorcamento.Click
        If Not IsNumeric(txtidcliente.Text) Then
            MessageBox.Show("SELECIONE O PACIENTE")
            Exit Sub
        End If
        marcacaorcamento.Close()
        marcacaorcamento.novo = True
        marcacaorcamento.valor = 0
        marcacaorcamento.idorcamento = 0
        marcacaorcamento.txtidcliente.Text = txtidcliente.Text
        marcacaorcamento.lblnomecliente.Text = txtnome.Text
        marcacaorcamento.lbldata.Text = Date.Today.ToShortDateString
        marcacaorcamento.Show()
    End Sub

    Private Sub gradeorcamento_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gradeorcamento.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim linha As DataGridViewRow = gradeorcamento.Rows(e.RowIndex)
        marcacaorcamento.Close()
        marcacaorcamento.novo = False
        marcacaorcamento.idorcamento = linha.Cells(0).Value
        marcacaorcamento.valor = linha.Cells(0).Value
        marcacaorcamento.txtidcliente.Text = txtidcliente.Text
        marcacaorcamento.lblnomecliente.Text = txtnome.Text
        marcacaorcamento.lbldata.Text = If(IsDBNull(linha.Cells(1).Value), "", CDate(linha.Cells(1).Value).ToShortDateString)
        marcacaorcamento.lblnomepro.Text = linha.Cells(2).Value.ToString
        marcacaorcamento.txtidmedico.Text = linha.Cells(3).Value.ToString
        marcacaorcamento.Show()
    End Sub

    Private Sub gradeficha_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gradeficha.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        fichaestetica.Show()
        fichaestetica.nomecliente.Text = txtnome.Text
        fichaestetica.txtnome.Text = txtnome.Text
        ' Emptied first so that the same OS read again still reloads the sheets.
        fichaestetica.txtos.Text = ""
        fichaestetica.txtos.Text = gradeficha.Rows(e.RowIndex).Cells(4).Value.ToString
    End Sub
End Class
