''' <summary>
''' Typed DataSet of the relcheqpre report, filled by Consulta_Cheque.vb (post-dated cheques). Its
''' one table takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class Dtcheqpre
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "Dtcheqpre"
        Me.Tables.Add(New chequesDataTable())
    End Sub

    Public Class chequesDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("cheques")
            Me.Columns.Add("id_cheque", GetType(String))
            Me.Columns.Add("id_agenda", GetType(String))
            Me.Columns.Add("banco", GetType(String))
            Me.Columns.Add("numero_cheque", GetType(String))
            Me.Columns.Add("data", GetType(String))
            Me.Columns.Add("valor", GetType(String))
            Me.Columns.Add("cliente", GetType(String))
        End Sub
    End Class
End Class
