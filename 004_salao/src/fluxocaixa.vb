''' <summary>
''' Typed DataSet of the fluxo_caixa report, filled by fluxo_de_caixa.vb (cash flow). Its one table
''' takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class fluxocaixa
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "fluxocaixa"
        ' Adding the table here means a new fluxocaixa starts with exactly one table, named
        ' "DataTable", which callers can reach as Tables(0).
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            ' Every column but imagem is String, so amounts such as debito, credito and total are
            ' kept as text and need converting before any arithmetic.
            Me.Columns.Add("idfluxo", GetType(String))
            Me.Columns.Add("data", GetType(String))
            Me.Columns.Add("descri", GetType(String))
            Me.Columns.Add("debito", GetType(String))
            Me.Columns.Add("credito", GetType(String))
            Me.Columns.Add("idproduto", GetType(String))
            Me.Columns.Add("idagenda", GetType(String))
            Me.Columns.Add("os", GetType(String))
            Me.Columns.Add("centrodecusto", GetType(String))
            Me.Columns.Add("id", GetType(String))
            Me.Columns.Add("origem", GetType(String))
            ' imagem is the only Byte() column, so the value put in this position must be a byte
            ' array or DBNull.
            Me.Columns.Add("imagem", GetType(Byte()))
            Me.Columns.Add("dataini", GetType(String))
            Me.Columns.Add("datafim", GetType(String))
            Me.Columns.Add("totaldebito", GetType(String))
            Me.Columns.Add("totalcredito", GetType(String))
            Me.Columns.Add("total", GetType(String))
        End Sub
    End Class
End Class
