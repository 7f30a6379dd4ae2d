''' <summary>
''' Typed DataSet of the relfidelidadatal, relfidelidaprofi, relfidelidaservico, relfidelidacliente,
''' relfidelidageral reports, filled by consultafidelidade.vb (loyalty points). Its one table takes,
''' by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class dtfidelidade
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dtfidelidade"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("pontos", GetType(String))
            Me.Columns.Add("cliente", GetType(String))
            Me.Columns.Add("procedimento", GetType(String))
            Me.Columns.Add("profissional", GetType(String))
            Me.Columns.Add("data", GetType(String))
        End Sub
    End Class
End Class
