''' <summary>
''' Typed DataSet of the rpcnoiva report, filled by pacoteservico.ServicosMarcados.vb (bride package). Its one
''' table takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class diadanoiva
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "diadanoiva"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("nomeservico", GetType(String))
            Me.Columns.Add("nomecliente", GetType(String))
            Me.Columns.Add("servico_realizado", GetType(String))
            Me.Columns.Add("dataservico", GetType(String))
            Me.Columns.Add("preco", GetType(String))
            Me.Columns.Add("imagem", GetType(Byte()))
            Me.Columns.Add("qtd", GetType(String))
            Me.Columns.Add("desco", GetType(String))
            Me.Columns.Add("sub", GetType(String))
        End Sub
    End Class
End Class
