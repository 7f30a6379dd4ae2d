''' <summary>
''' Typed DataSet of the Rel_cligeral report, filled by Rel_Clientes.vb (all clients). Its one table
''' takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class dtclientesgeral
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dtclientesgeral"
        Me.Tables.Add(New clientesDataTable())
    End Sub

    Public Class clientesDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("clientes")
            Me.Columns.Add("id", GetType(String))
            Me.Columns.Add("nome", GetType(String))
            Me.Columns.Add("telres", GetType(String))
            Me.Columns.Add("telcom", GetType(String))
            Me.Columns.Add("cel", GetType(String))
            Me.Columns.Add("nascimento", GetType(String))
            Me.Columns.Add("email", GetType(String))
            Me.Columns.Add("endereco", GetType(String))
            Me.Columns.Add("cep", GetType(String))
            Me.Columns.Add("cidade", GetType(String))
            Me.Columns.Add("observacoes", GetType(String))
        End Sub
    End Class
End Class
