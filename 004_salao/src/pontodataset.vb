''' <summary>
''' Typed DataSet of the ponto report, filled by tela_ponto.vb (time clock). Its one table takes, by
''' position, the array the caller passes to Rows.Add.
''' </summary>
Public Class pontodataset
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "pontodataset"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("idponto", GetType(String))
            Me.Columns.Add("nome", GetType(String))
            Me.Columns.Add("data", GetType(String))
            Me.Columns.Add("diasemana", GetType(String))
            Me.Columns.Add("horasini", GetType(String))
            Me.Columns.Add("horasaida", GetType(String))
            Me.Columns.Add("horavolta", GetType(String))
            Me.Columns.Add("horafim", GetType(String))
            Me.Columns.Add("htrab", GetType(String))
            Me.Columns.Add("logo", GetType(Byte()))
        End Sub
    End Class
End Class
