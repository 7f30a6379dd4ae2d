''' <summary>
''' Typed DataSet of the qrcod_mail report, filled by pcmbase.Relatorio.vb (QR labels). Its one table
''' takes, by position, the array the caller passes to Rows.Add.
''' </summary>
Public Class qrcodimprimi
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "qrcodimprimi"
        Me.Tables.Add(New DataTableDataTable())
    End Sub

    Public Class DataTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("DataTable")
            Me.Columns.Add("id", GetType(String))
            Me.Columns.Add("idpcm", GetType(String))
            Me.Columns.Add("qrcod", GetType(Byte()))
            Me.Columns.Add("tag", GetType(String))
        End Sub
    End Class
End Class
