''' <summary>
''' Typed DataSet of the despmanu report, filled by abastece.PesquisasETotais.vb (maintenance). Its one table
''' takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class despmanutencao
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "despmanutencao"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("idmanutencao", GetType(String))
            Me.Columns.Add("datainicio", GetType(String))
            Me.Columns.Add("datafim", GetType(String))
            Me.Columns.Add("dias", GetType(String))
            Me.Columns.Add("oficina", GetType(String))
            Me.Columns.Add("gasto", GetType(String))
            Me.Columns.Add("veiculo", GetType(String))
            Me.Columns.Add("manutencao", GetType(String))
            Me.Columns.Add("memorando", GetType(String))
            Me.Columns.Add("imagem", GetType(Byte()))
        End Sub
    End Class
End Class
