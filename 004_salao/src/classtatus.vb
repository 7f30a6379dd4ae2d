' Holds a professional's name and vacation value and writes them to the profissional table through
' Clsbanco. Set both properties before calling alterar.
Imports MySql.Data.MySqlClient
Public Class classtatus
    Private nome As String
    Private ferias As String

    Dim banco As New Clsbanco
    Dim sql As String

    Property M_nome() As String
        Get
            Return nome
        End Get
        Set(ByVal value As String)
            nome = value
        End Set
    End Property
    Property M_ferias() As String
        Get
            Return ferias
        End Get
        Set(ByVal value As String)
            ferias = value
        End Set
    End Property
    Public Sub alterar()
        ' A null field becomes an empty string before escaping, so the statement is always built.
        Dim nomeSeguro As String = MySqlHelper.EscapeString(If(nome, ""))
        Dim feriasSeguro As String = MySqlHelper.EscapeString(If(ferias, ""))
        ' The name is both written and matched, so only ferias actually changes, on every row
        ' whose nome equals it.
        sql = " update profissional set nome        = '" & nomeSeguro & "' , ferias        = '" & feriasSeguro & "'  where nome   = '" & nomeSeguro & "' "
        banco.EXECUTAR_COMANDO(sql)
    End Sub
End Class
