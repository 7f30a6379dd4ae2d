''' <summary>
''' Typed DataSet of the dtcomiTableAdapters. Only those adapters use it.
''' </summary>
Public Class dtcomi
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dtcomi"
        Me.Tables.Add(New agendaDataTable())
    End Sub

    ''' <summary>
    ''' The agenda table that dtcomiTableAdapters fills; Fill makes its columns through the
    ''' adapter's column mappings.
    ''' </summary>
    Public Class agendaDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("agenda")
        End Sub
    End Class
End Class
