''' <summary>
''' Typed DataSet of the rel_det_faturados report, filled by detalhesfaturados.vb and
''' lotesabertos.vb (billed lots). Its one table takes, by position, the array the caller passes to
''' Rows.Add.
''' </summary>
Public Class detalhes_fatu
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "detalhes_fatu"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("data", GetType(String))
            Me.Columns.Add("produto", GetType(String))
            Me.Columns.Add("os", GetType(String))
            Me.Columns.Add("profissional", GetType(String))
            Me.Columns.Add("cliente", GetType(String))
            Me.Columns.Add("servico", GetType(String))
            Me.Columns.Add("valor", GetType(String))
            Me.Columns.Add("numnf", GetType(String))
            Me.Columns.Add("numlote", GetType(String))
            Me.Columns.Add("imagem", GetType(Byte()))
            Me.Columns.Add("operadora", GetType(String))
        End Sub
    End Class
End Class
