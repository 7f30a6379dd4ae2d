''' <summary>
''' Typed DataSet of the rel_faturados, rel_recebidos, rel_previstos, rel_analise reports, filled by
''' faturados.PesquisaPeriodo.vb (billing). Its one table takes, by position, the array the caller passes to
''' Rows.Add.
''' </summary>
Public Class faturamento
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "faturamento"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("lote", GetType(String))
            Me.Columns.Add("nf", GetType(String))
            Me.Columns.Add("data", GetType(String))
            Me.Columns.Add("datapagamento", GetType(String))
            Me.Columns.Add("centro_receita", GetType(String))
            Me.Columns.Add("valor", GetType(String))
            Me.Columns.Add("imagem", GetType(Byte()))
            Me.Columns.Add("despesa", GetType(String))
            Me.Columns.Add("caixa", GetType(String))
            Me.Columns.Add("comissao", GetType(String))
            Me.Columns.Add("acumulado", GetType(String))
            Me.Columns.Add("os", GetType(String))
            Me.Columns.Add("motivo", GetType(String))
            Me.Columns.Add("obs", GetType(String))
            Me.Columns.Add("cliente", GetType(String))
            Me.Columns.Add("desconto_ajuste_lote", GetType(String))
        End Sub
    End Class
End Class
