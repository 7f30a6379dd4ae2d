''' <summary>
''' Typed DataSet of the despcombustivel report, filled by abastece.Menu.vb (fuel). Its one table
''' takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class relcombustivel3
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "relcombustivel3"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("idabastecimento", GetType(String))
            Me.Columns.Add("data", GetType(String))
            Me.Columns.Add("posto", GetType(String))
            Me.Columns.Add("tp_comb", GetType(String))
            Me.Columns.Add("preco", GetType(String))
            Me.Columns.Add("hodometro", GetType(String))
            Me.Columns.Add("gasto", GetType(String))
            Me.Columns.Add("lt", GetType(String))
            Me.Columns.Add("veiculo", GetType(String))
            Me.Columns.Add("imagem", GetType(Byte()))
        End Sub
    End Class
End Class
