''' <summary>
''' Typed DataSet of the relatorioclientesTableAdapters. Only those adapters use it.
''' </summary>
Public Class relatorioclientes
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "relatorioclientes"
        Me.Tables.Add(New agendaDataTable())
        Me.Tables.Add(New produtosDataTable())
        Me.Tables.Add(New profissionalDataTable())
        Me.Tables.Add(New caixaDataTable())
        Me.Tables.Add(New clientesDataTable())
        Me.Tables.Add(New itens_pedidosDataTable())
    End Sub

    ''' <summary>
    ''' The agenda table that relatorioclientesTableAdapters fills; Fill makes its columns through
    ''' the adapter's column mappings.
    ''' </summary>
    Public Class agendaDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("agenda")
        End Sub
    End Class

    ''' <summary>
    ''' The produtos table that relatorioclientesTableAdapters fills; Fill makes its columns through
    ''' the adapter's column mappings.
    ''' </summary>
    Public Class produtosDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("produtos")
        End Sub
    End Class

    ''' <summary>
    ''' The profissional table that relatorioclientesTableAdapters fills; Fill makes its columns
    ''' through the adapter's column mappings.
    ''' </summary>
    Public Class profissionalDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("profissional")
        End Sub
    End Class

    ''' <summary>
    ''' The caixa table that relatorioclientesTableAdapters fills; Fill makes its columns through
    ''' the adapter's column mappings.
    ''' </summary>
    Public Class caixaDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("caixa")
        End Sub
    End Class

    ''' <summary>
    ''' The clientes table that relatorioclientesTableAdapters fills; Fill makes its columns through
    ''' the adapter's column mappings.
    ''' </summary>
    Public Class clientesDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("clientes")
        End Sub
    End Class

    ''' <summary>
    ''' The itens_pedidos table that relatorioclientesTableAdapters fills; Fill makes its columns
    ''' through the adapter's column mappings.
    ''' </summary>
    Public Class itens_pedidosDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("itens_pedidos")
        End Sub
    End Class
End Class
