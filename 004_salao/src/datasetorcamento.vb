''' <summary>
''' Typed DataSet of the rptorcamento report, filled by orcamento.vb (quote). Its one table takes,
''' by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class datasetorcamento
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "datasetorcamento"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("idorcamento", GetType(String))
            Me.Columns.Add("data", GetType(String))
            Me.Columns.Add("nomecliente", GetType(String))
            Me.Columns.Add("aprovado", GetType(String))
            Me.Columns.Add("nomepro", GetType(String))
            Me.Columns.Add("nomeproduto", GetType(String))
            Me.Columns.Add("preco", GetType(String))
            Me.Columns.Add("quantidade", GetType(String))
            Me.Columns.Add("subtotal", GetType(String))
        End Sub
    End Class
End Class
