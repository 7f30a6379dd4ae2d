''' <summary>
''' Typed DataSet of the contasreceber report, filled by CONTAS_RECEBER.LoteERelatorio.vb (bills to receive). Its
''' one table takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class dtcontasrec
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dtcontasrec"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("idcontas", GetType(String))
            Me.Columns.Add("nomeconta", GetType(String))
            Me.Columns.Add("pagamento", GetType(String))
            Me.Columns.Add("valor", GetType(String))
            Me.Columns.Add("data", GetType(String))
            Me.Columns.Add("operadora", GetType(String))
            Me.Columns.Add("centrodecusto", GetType(String))
            Me.Columns.Add("dtlancamento", GetType(String))
            Me.Columns.Add("dtrecebimento", GetType(String))
            Me.Columns.Add("logo", GetType(Byte()))
            Me.Columns.Add("lbvol5", GetType(String))
            Me.Columns.Add("total", GetType(String))
            Me.Columns.Add("pago", GetType(String))
        End Sub
    End Class
End Class
