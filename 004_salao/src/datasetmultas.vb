''' <summary>
''' Typed DataSet of the despcmulta report, filled by abastece.PesquisasETotais.vb (fines). Its one table takes, by
''' position, the array the caller passes to Rows.Add.
''' </summary>
Public Class datasetmultas
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "datasetmultas"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("idmulta", GetType(String))
            Me.Columns.Add("veiculo", GetType(String))
            Me.Columns.Add("data", GetType(String))
            Me.Columns.Add("horario", GetType(String))
            Me.Columns.Add("local", GetType(String))
            Me.Columns.Add("natureza", GetType(String))
            Me.Columns.Add("infracao", GetType(String))
            Me.Columns.Add("condutor", GetType(String))
            Me.Columns.Add("datainicio", GetType(String))
            Me.Columns.Add("datafim", GetType(String))
            Me.Columns.Add("gasto", GetType(String))
            Me.Columns.Add("placa", GetType(String))
            Me.Columns.Add("imagem", GetType(Byte()))
        End Sub
    End Class
End Class
