''' <summary>
''' Typed DataSet of the rel_contas report, filled by Contas.Pesquisa.vb (bills to pay). Its one table
''' takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class dtcontas
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dtcontas"
        Me.Tables.Add(New DataTableDataTable())
        Me.Tables.Add(New contaspagDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("idcontas", GetType(String))
            Me.Columns.Add("nomeconta", GetType(String))
            Me.Columns.Add("pagamento", GetType(String))
            Me.Columns.Add("valor", GetType(String))
            Me.Columns.Add("dtlancamento", GetType(String))
            Me.Columns.Add("operadora", GetType(String))
            Me.Columns.Add("centrodecusto", GetType(String))
            Me.Columns.Add("data", GetType(String))
            Me.Columns.Add("pago", GetType(String))
            Me.Columns.Add("imagem", GetType(Byte()))
            Me.Columns.Add("lbvol5", GetType(String))
            Me.Columns.Add("total", GetType(String))
        End Sub
    End Class

    ''' <summary>
    ''' The contaspag table that dtcontasTableAdapters fills; Fill makes its columns through the
    ''' adapter's column mappings.
    ''' </summary>
    Public Class contaspagDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("contaspag")
        End Sub
    End Class
End Class
