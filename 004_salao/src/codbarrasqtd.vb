''' <summary>
''' Typed DataSet of the CrystalReport1 report, filled by cadastroproduto.Etiquetas.vb (labels by
''' quantity). Its one table takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class codbarrasqtd
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "codbarrasqtd"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("idproduto", GetType(String))
            Me.Columns.Add("nome", GetType(String))
            Me.Columns.Add("codbarras", GetType(String))
            Me.Columns.Add("valorvenda", GetType(String))
        End Sub
    End Class
End Class
