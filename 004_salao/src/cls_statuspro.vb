' Holds a professional's name and site flag and writes that flag to the profissional rows matching
' the name. Callers must set M_nome and M_site before calling alterar.
Imports MySql.Data.MySqlClient

Public Class cls_statuspro

    Private nome As String
    Private site As Boolean
    Dim banco As New Clsbanco
    Private sql As String
    Public Property M_nome() As String
        Get
            Return nome
        End Get
        Set(ByVal value As String)
            nome = value
        End Set

    End Property

    Public Property M_site() As Boolean
        Get
            Return site
        End Get
        Set(ByVal value As Boolean)
            site = value
        End Set
    End Property


    Public Sub alterar()
        ' The Boolean is concatenated as the text True or False, and a Nothing name is sent as an
        ' empty string.
        sql = " update profissional set site        = '" & site & "'  where nome   = '" & MySqlHelper.EscapeString(If(nome, "")) & "' "
        banco.EXECUTAR_COMANDO(sql)

    End Sub
End Class
