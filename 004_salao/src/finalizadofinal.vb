''' <summary>
''' Typed DataSet of the rel_finalizados, gra_agenda reports, filled by relagenda.vb (finished
''' appointments). Its one table takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class finalizadofinal
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "finalizadofinal"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("data", GetType(String))
            Me.Columns.Add("hora", GetType(String))
            Me.Columns.Add("nome", GetType(String))
            Me.Columns.Add("servico", GetType(String))
            Me.Columns.Add("profissional", GetType(String))
            Me.Columns.Add("total", GetType(String))
            Me.Columns.Add("finalizado", GetType(String))
            Me.Columns.Add("idagenda", GetType(String))
        End Sub
    End Class
End Class
