''' <summary>
''' Typed DataSet of the CrystalReport1 report, filled by cadastroproduto.CodigoBarras.vb (labels of a stock
''' entry). Its one table takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class datacodbarras
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "datacodbarras"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("identradaproduto", GetType(String))
            Me.Columns.Add("idproduto", GetType(String))
            Me.Columns.Add("nomedoproduto", GetType(String))
            Me.Columns.Add("local", GetType(String))
            Me.Columns.Add("tipo", GetType(String))
            Me.Columns.Add("valor", GetType(String))
            Me.Columns.Add("data", GetType(String))
            Me.Columns.Add("notacompra", GetType(String))
            Me.Columns.Add("codbarras", GetType(String))
            Me.Columns.Add("fabricante", GetType(String))
            Me.Columns.Add("qtdcomprada", GetType(String))
            Me.Columns.Add("valorcusto", GetType(String))
            Me.Columns.Add("valortotal", GetType(String))
            Me.Columns.Add("fornecedor", GetType(String))
            Me.Columns.Add("centrodecusto", GetType(String))
            Me.Columns.Add("obs", GetType(String))
            Me.Columns.Add("datavalidade", GetType(String))
            Me.Columns.Add("lote", GetType(String))
        End Sub
    End Class
End Class
