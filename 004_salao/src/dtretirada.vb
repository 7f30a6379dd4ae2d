''' <summary>
''' Typed DataSet of the Rel_retirada report, filled by ConsultaRetirada.vb (staff withdrawals). Its
''' one table takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class dtretirada
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dtretirada"
        Me.Tables.Add(New retiradafuncionarioDataTable())
    End Sub

    Public Class retiradafuncionarioDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("retiradafuncionario")
            Me.Columns.Add("id", GetType(String))
            Me.Columns.Add("data", GetType(String))
            Me.Columns.Add("idfuncionario", GetType(String))
            Me.Columns.Add("nomefun", GetType(String))
            Me.Columns.Add("idproduto", GetType(String))
            Me.Columns.Add("produto", GetType(String))
            Me.Columns.Add("preco", GetType(String))
            Me.Columns.Add("qtd", GetType(String))
            Me.Columns.Add("total", GetType(String))
        End Sub
    End Class
End Class
