''' <summary>
''' Typed DataSet of the relproduto report, filled by cadastroproduto.ProdutosEmFalta.vb and Frmproduto_falta.vb
''' (products). Its one table takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class Dtproduto
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "Dtproduto"
        Me.Tables.Add(New DataTableDataTable())
        Me.Tables.Add(New produtosDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("idproduto", GetType(String))
            Me.Columns.Add("codigo", GetType(String))
            Me.Columns.Add("nome", GetType(String))
            Me.Columns.Add("categoria", GetType(String))
            Me.Columns.Add("qtdatu", GetType(String))
            Me.Columns.Add("preco", GetType(String))
            Me.Columns.Add("descricao", GetType(String))
            Me.Columns.Add("qtdmin", GetType(String))
            Me.Columns.Add("imagem", GetType(Byte()))
        End Sub
    End Class

    ''' <summary>
    ''' The produtos table that DtprodutoTableAdapters fills; Fill makes its columns through the
    ''' adapter's column mappings.
    ''' </summary>
    Public Class produtosDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("produtos")
        End Sub
    End Class
End Class
