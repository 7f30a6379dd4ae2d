''' <summary>
''' Typed DataSet of the rel_osimprime, rel_previa reports, filled by ordemservicoe.Impressao.vb (printed
''' service order); ordemservicoe.AnexosHistorico.vb sets url. Its one table takes, by position, the array the
''' caller passes to Rows.Add.
''' </summary>
Public Class osimprime
    Inherits DataSet

    ''' <summary>
    ''' Names the set "osimprime" and adds its only table, so the table is both Tables(0) and
    ''' Tables("DataTable").
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.DataSetName = "osimprime"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            ' Each column's position is the index its value takes in the Rows.Add array: line
            ' order here gives idordemservico 0, numos 23, cliente 29 and url 57, for 58 columns
            ' in all. Inserting or reordering a column shifts every later index for all callers.
            ' Under ADO.NET rules, a shorter array leaves the trailing columns at their defaults,
            ' and a longer one throws.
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
            Me.Columns.Add("produto", GetType(String))
            Me.Columns.Add("profissional", GetType(String))
            Me.Columns.Add("cliente", GetType(String))
            Me.Columns.Add("valor", GetType(String))
            Me.Columns.Add("endereco", GetType(String))
            Me.Columns.Add("bairro", GetType(String))
            Me.Columns.Add("cidade", GetType(String))
            Me.Columns.Add("estado", GetType(String))
            Me.Columns.Add("senha", GetType(String))
            Me.Columns.Add("outros", GetType(String))
            Me.Columns.Add("barra", GetType(String))
            ' imagem (38) and assinatura (39) are the first of the six Byte() columns, so the
            ' values at these positions must be byte arrays rather than text. asspro, qrcod,
            ' imagemprevia, termoprevia and emailprevia (52 to 56) follow the same rule.
            Me.Columns.Add("imagem", GetType(Byte()))
            Me.Columns.Add("assinatura", GetType(Byte()))
            Me.Columns.Add("equipamento", GetType(String))
            Me.Columns.Add("marcamodelo", GetType(String))
            Me.Columns.Add("complemento", GetType(String))
            Me.Columns.Add("operadora", GetType(String))
            Me.Columns.Add("dataentrada", GetType(String))
            Me.Columns.Add("inicioatendimento", GetType(String))
            Me.Columns.Add("chegadaaolocal", GetType(String))
            Me.Columns.Add("encerramento", GetType(String))
            Me.Columns.Add("tempoentrada", GetType(String))
            Me.Columns.Add("deslocamento", GetType(String))
            Me.Columns.Add("tpexecucao", GetType(String))
            Me.Columns.Add("infopro", GetType(String))
            Me.Columns.Add("asspro", GetType(Byte()))
            Me.Columns.Add("qrcod", GetType(Byte()))
            Me.Columns.Add("imagemprevia", GetType(Byte()))
            Me.Columns.Add("termoprevia", GetType(Byte()))
            Me.Columns.Add("emailprevia", GetType(Byte()))
            ' url is the last column, index 57, and the only one after the binary preview columns.
            ' A value set by name keeps working if columns are added, but a positional array has
            ' to grow with it.
            Me.Columns.Add("url", GetType(String))
        End Sub
    End Class
End Class
