''' <summary>
''' Typed DataSet of the ativosreldet, ativosrel reports, filled by pcmbase.ArraySetores.vb (assets). Its one
''' table takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class rel_ativos
    Inherits DataSet

    ''' <summary>
    ''' Builds the single table up front, so a caller can add rows to Tables(0) right after New.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.DataSetName = "rel_ativos"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            ' c0 is index 0. With eighteen columns, a caller's array runs from index 0 to index
            ' 17.
            Me.Columns.Add("c0", GetType(String))
            Me.Columns.Add("nome", GetType(String))
            Me.Columns.Add("numero", GetType(String))
            Me.Columns.Add("serie", GetType(String))
            Me.Columns.Add("transporte", GetType(String))
            Me.Columns.Add("operacao", GetType(String))
            Me.Columns.Add("manutencao", GetType(String))
            Me.Columns.Add("armazenagem", GetType(String))
            Me.Columns.Add("compra", GetType(String))
            Me.Columns.Add("origem", GetType(String))
            Me.Columns.Add("tag", GetType(String))
            Me.Columns.Add("criticidade", GetType(String))
            Me.Columns.Add("local", GetType(String))
            Me.Columns.Add("necessidade", GetType(String))
            Me.Columns.Add("idcliente", GetType(String))
            ' A DataTable rejects duplicate column names, so this second name at index 15 must
            ' stay spelled differently from nome at index 1.
            Me.Columns.Add("nome1", GetType(String))
            ' imagem (16) and qrcod (17) are the only Byte() columns, and they come after all the
            ' string columns.
            Me.Columns.Add("imagem", GetType(Byte()))
            Me.Columns.Add("qrcod", GetType(Byte()))
        End Sub
    End Class
End Class
