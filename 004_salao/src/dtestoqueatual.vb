''' <summary>
''' Typed DataSet of the relestoque report, filled by cadastroproduto.RelatorioEstoque.vb (current stock). Its one
''' table takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class dtestoqueatual
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dtestoqueatual"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("idproduto", GetType(String))
            Me.Columns.Add("nome", GetType(String))
            Me.Columns.Add("qtdatu", GetType(String))
            Me.Columns.Add("preco", GetType(String))
            Me.Columns.Add("valorvenda", GetType(String))
            Me.Columns.Add("logo", GetType(Byte()))
        End Sub
    End Class
End Class
