''' <summary>
''' Typed DataSet of the relDespesadiaria report, filled by Despesa.vb (daily expenses). Its one
''' table takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class datasetDespesa
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "datasetDespesa"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("iddespesa", GetType(String))
            Me.Columns.Add("data", GetType(String))
            Me.Columns.Add("despesa", GetType(String))
            Me.Columns.Add("valordes", GetType(String))
            Me.Columns.Add("centrodecusto", GetType(String))
            Me.Columns.Add("logo", GetType(Byte()))
        End Sub
    End Class
End Class
