''' <summary>
''' Typed DataSet of the Rel_Cliservi report, filled by Rel_Clientes.vb (services of a client). Its
''' one table takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class detcliservico
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "detcliservico"
        Me.Tables.Add(New agendaDataTable())
    End Sub

    Public Class agendaDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("agenda")
            Me.Columns.Add("data", GetType(String))
            Me.Columns.Add("nome", GetType(String))
            Me.Columns.Add("servico", GetType(String))
            Me.Columns.Add("profissional", GetType(String))
            Me.Columns.Add("preco", GetType(String))
            Me.Columns.Add("quantidade", GetType(String))
            Me.Columns.Add("subtotal", GetType(String))
        End Sub
    End Class
End Class
