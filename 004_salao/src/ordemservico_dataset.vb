''' <summary>
''' Typed DataSet of the rel_os report, filled by consultaos.5.vb (service orders). Its one table
''' takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class ordemservico_dataset
    Inherits DataSet

    ''' <summary>
    ''' Tables(0) and Tables("DataTable") both reach the single table added here.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.DataSetName = "ordemservico_dataset"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        ''' <summary>
        ''' Column order is what callers rely on. Rows.Add with an object array fills columns by
        ''' position, so the 36 values map in order from idordemservico to profissional. Moving,
        ''' adding or removing a column shifts every later value. A shorter array leaves the
        ''' remaining columns null, and a longer one throws.
        ''' </summary>
        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("idordemservico", GetType(String))
            Me.Columns.Add("idagenda", GetType(String))
            Me.Columns.Add("horachegada", GetType(String))
            Me.Columns.Add("horasaida", GetType(String))
            Me.Columns.Add("mg", GetType(String))
            Me.Columns.Add("pe", GetType(String))
            Me.Columns.Add("ce", GetType(String))
            Me.Columns.Add("vtr", GetType(String))
            Me.Columns.Add("dp", GetType(String))
            Me.Columns.Add("avarias", GetType(String))
            Me.Columns.Add("dex", GetType(String))
            Me.Columns.Add("pcuti", GetType(String))
            Me.Columns.Add("revele", GetType(String))
            Me.Columns.Add("revhid", GetType(String))
            Me.Columns.Add("lubfec", GetType(String))
            Me.Columns.Add("instom", GetType(String))
            Me.Columns.Add("limpca", GetType(String))
            Me.Columns.Add("limpgo", GetType(String))
            Me.Columns.Add("cac", GetType(String))
            Me.Columns.Add("trocvd", GetType(String))
            Me.Columns.Add("fixob", GetType(String))
            Me.Columns.Add("troclamp", GetType(String))
            Me.Columns.Add("remove", GetType(String))
            Me.Columns.Add("numos", GetType(String))
            Me.Columns.Add("recebido", GetType(String))
            Me.Columns.Add("data", GetType(String))
            Me.Columns.Add("usuario", GetType(String))
            Me.Columns.Add("valor", GetType(String))
            Me.Columns.Add("nome", GetType(String))
            Me.Columns.Add("nome1", GetType(String))
            Me.Columns.Add("operadora", GetType(String))
            Me.Columns.Add("senha", GetType(String))
            ' imagem is the only column that is not a string. The value at position 32 must
            ' therefore be a Byte array or null.
            Me.Columns.Add("imagem", GetType(Byte()))
            Me.Columns.Add("barra", GetType(String))
            Me.Columns.Add("desconto", GetType(String))
            Me.Columns.Add("profissional", GetType(String))
        End Sub
    End Class
End Class
