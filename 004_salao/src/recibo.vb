''' <summary>
''' Typed DataSet of the CrystalReport2, recibosimlificado, recibo_rpt, recibo_rpt___Copy,
''' Laudo_Com_foto2 reports, filled by itensagendados.Recibo.vb (receipt); itensagendados.FotoLaudo.vb sets
''' url. Its one table takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class recibo
    Inherits DataSet

    ''' <summary>
    ''' The table is added once, here, so Tables(0) and Tables("DataTable") are the same object that
    ''' callers fill and hand to the report.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.DataSetName = "recibo"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        ''' <summary>
        ''' Column order is the contract with callers: Rows.Add fills by index, so inserting or
        ''' moving a column shifts every later value into the wrong field.
        ''' </summary>
        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("agenda", GetType(String))
            Me.Columns.Add("subtotal", GetType(String))
            Me.Columns.Add("desconto", GetType(String))
            Me.Columns.Add("preco", GetType(String))
            Me.Columns.Add("data", GetType(String))
            Me.Columns.Add("cliente", GetType(String))
            Me.Columns.Add("endereco", GetType(String))
            Me.Columns.Add("cel", GetType(String))
            Me.Columns.Add("equipamento", GetType(String))
            Me.Columns.Add("marcamodelo", GetType(String))
            ' logo, at index 10 after marcamodelo, is the only binary column, so that slot of a
            ' caller's array must hold a Byte() or DBNull; every other column is String.
            Me.Columns.Add("logo", GetType(Byte()))
            Me.Columns.Add("servico", GetType(String))
            Me.Columns.Add("bairro", GetType(String))
            Me.Columns.Add("cidade", GetType(String))
            Me.Columns.Add("estado", GetType(String))
            Me.Columns.Add("nomeempresa", GetType(String))
            Me.Columns.Add("cnpj", GetType(String))
            Me.Columns.Add("enderecoempresa", GetType(String))
            Me.Columns.Add("bairroempresa", GetType(String))
            Me.Columns.Add("cidadeempresa", GetType(String))
            Me.Columns.Add("estadoempresa", GetType(String))
            Me.Columns.Add("cep", GetType(String))
            Me.Columns.Add("tel", GetType(String))
            Me.Columns.Add("email", GetType(String))
            Me.Columns.Add("os", GetType(String))
            Me.Columns.Add("barra", GetType(String))
            Me.Columns.Add("observacao", GetType(String))
            ' servico2 (index 27) and servico (index 11) are separate slots, as are tipolaudo and
            ' tipolaudo2 at 30 and 31.
            Me.Columns.Add("servico2", GetType(String))
            Me.Columns.Add("quantidade", GetType(String))
            Me.Columns.Add("avarias", GetType(String))
            Me.Columns.Add("tipolaudo", GetType(String))
            Me.Columns.Add("tipolaudo2", GetType(String))
            Me.Columns.Add("laudo", GetType(String))
            Me.Columns.Add("orcamento", GetType(String))
            ' url is the last of 35 columns (index 34). If a Rows.Add array is shorter than the
            ' column list, url and any other trailing columns get their default DBNull.
            Me.Columns.Add("url", GetType(String))
        End Sub
    End Class
End Class
