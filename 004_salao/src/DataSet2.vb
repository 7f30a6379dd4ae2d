''' <summary>
''' Typed DataSet of the relfechamento report, filled by Caixa.vb and bALANCO_ABERTURA.vb (closing
''' of the till). Its one table takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class DataSet2
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "DataSet2"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("tp", GetType(String))
            Me.Columns.Add("cartao", GetType(String))
            Me.Columns.Add("valor", GetType(String))
            Me.Columns.Add("despesa", GetType(String))
            Me.Columns.Add("valordes", GetType(String))
            Me.Columns.Add("troco", GetType(String))
            Me.Columns.Add("caixinha", GetType(String))
            Me.Columns.Add("sangria", GetType(String))
        End Sub
    End Class
End Class
