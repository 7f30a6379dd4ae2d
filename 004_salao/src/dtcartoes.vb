''' <summary>
''' Typed DataSet of the rtpcartoes report, filled by frmcartaos.vb (card payments). Its one table
''' takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class dtcartoes
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dtcartoes"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("idcartao", GetType(String))
            Me.Columns.Add("idagenda", GetType(String))
            Me.Columns.Add("nomecliente", GetType(String))
            Me.Columns.Add("idcliente", GetType(String))
            Me.Columns.Add("data", GetType(String))
            Me.Columns.Add("bandeira", GetType(String))
            Me.Columns.Add("valor", GetType(String))
            Me.Columns.Add("datacompra", GetType(String))
            Me.Columns.Add("numparcelas", GetType(String))
        End Sub
    End Class
End Class
