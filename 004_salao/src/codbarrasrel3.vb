''' <summary>
''' Typed DataSet of the CrystalReport1 report, filled by cadastroproduto.Etiquetas.vb (labels of a
''' search). Its one table takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class codbarrasrel3
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "codbarrasrel3"
        Me.Tables.Add(New DataTable1DataTable())
    End Sub

    Public Class DataTable1DataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable1")
            Me.Columns.Add("idproduto", GetType(String))
            Me.Columns.Add("nome", GetType(String))
            Me.Columns.Add("codbarras", GetType(String))
            Me.Columns.Add("valorvenda", GetType(String))
        End Sub
    End Class
End Class
