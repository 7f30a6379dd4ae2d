''' <summary>
''' Typed DataSet of the CrystalReport3 report, filled by avaliacao.array(). Its one table takes, by
''' position, the array the caller passes to Rows.Add.
''' </summary>
Public Class avalporra
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "avalporra"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            ' Rows.Add with an object array fills columns by position in this order, so the
            ' caller's element 0 lands in c0, element 3 in percentual and element 13 in imagem;
            ' inserting a column here shifts every later value.
            Me.Columns.Add("c0", GetType(String))
            Me.Columns.Add("soma", GetType(String))
            Me.Columns.Add("qtd", GetType(String))
            Me.Columns.Add("percentual", GetType(String))
            Me.Columns.Add("c4", GetType(String))
            Me.Columns.Add("c5", GetType(String))
            Me.Columns.Add("c6", GetType(String))
            Me.Columns.Add("c7", GetType(String))
            Me.Columns.Add("c8", GetType(String))
            Me.Columns.Add("c9", GetType(String))
            Me.Columns.Add("c10", GetType(String))
            Me.Columns.Add("c11", GetType(String))
            Me.Columns.Add("c12", GetType(String))
            ' This column takes a Byte array, so the element at position 13 must be raw bytes or
            ' Nothing rather than text.
            Me.Columns.Add("imagem", GetType(Byte()))
            Me.Columns.Add("nome", GetType(String))
            Me.Columns.Add("pergunta", GetType(String))
        End Sub
    End Class
End Class
