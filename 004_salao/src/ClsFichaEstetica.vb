' Holds one aesthetics evolution record (a header naming the patient, professional, date and
' service order) together with one of its item rows, and writes them to MySQL. Callers fill the M_
' properties first and then call one method. Each method builds SQL text from the current field
' values and hands it to banco.EXECUTAR_COMANDO. Headers go to evolucaoestetica and items to
' itens_evolucao, linked by idevolucao. Editing or deleting a single item is keyed by
' iditensevolucao.
Imports MySql.Data.MySqlClient

Public Class ClsFichaEstetica


    ''' <summary>
    ''' Shared by the header and the item statements. If it is never set it keeps Date.MinValue,
    ''' which is written as '0001-01-01'.
    ''' </summary>
    Private data As Date
    Private idevolucao As Integer
    Private nomeevolucao As String
    Private idprofissional As Integer
    Private nomeprofissional As String
    Private idpaciente As Integer
    Private nomepaciente As String
    Private traproposto As String
    Private numero As String
    Private observacoes As String

    Private iditensdevolucao As Integer
    ''' <summary>
    ''' Each instance creates its own Clsbanco, and every statement below runs through it.
    ''' </summary>
    Private banco As New Clsbanco

    ''' <summary>
    ''' Written to the numos column of evolucaoestetica.
    ''' </summary>
    Private os As String

    Public Property M_iditensevolucao() As Integer
        Get
            Return iditensdevolucao
        End Get
        Set(ByVal value As Integer)
            iditensdevolucao = value
        End Set
    End Property

    Public Property M_os() As String
        Get
            Return os
        End Get
        Set(ByVal value As String)
            os = value
        End Set
    End Property

    Public Property M_traproposto() As String
        Get
            Return traproposto
        End Get
        Set(ByVal value As String)
            traproposto = value
        End Set
    End Property

    Public Property M_observacoes() As String
        Get
            Return observacoes
        End Get
        Set(ByVal value As String)
            observacoes = value
        End Set
    End Property

    Public Property M_numero() As String
        Get
            Return numero
        End Get
        Set(ByVal value As String)
            numero = value
        End Set
    End Property

    Public Property M_idevolucao() As Integer
        Get
            Return idevolucao
        End Get
        Set(ByVal value As Integer)
            idevolucao = value
        End Set
    End Property

    Public Property M_data() As Date
        Get
            Return data
        End Get
        Set(ByVal value As Date)
            data = value
        End Set
    End Property

    Public Property M_nomeevolucao() As String
        Get
            Return nomeevolucao
        End Get
        Set(ByVal value As String)
            nomeevolucao = value
        End Set
    End Property

    Public Property M_idprofissional() As Integer
        Get
            Return idprofissional
        End Get
        Set(ByVal value As Integer)
            idprofissional = value
        End Set
    End Property

    Public Property M_nomeprofissional() As String
        Get
            Return nomeprofissional
        End Get
        Set(ByVal value As String)
            nomeprofissional = value
        End Set
    End Property

    Public Property M_idpaciente() As Integer
        Get
            Return idpaciente
        End Get
        Set(ByVal value As Integer)
            idpaciente = value
        End Set
    End Property

    Public Property M_nomepaciente() As String
        Get
            Return nomepaciente
        End Get
        Set(ByVal value As String)
            nomepaciente = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing becomes an empty string, so an unset text field is written as ''. Other text goes
    ''' through MySqlHelper.EscapeString so that an embedded quote cannot close the literal; for
    ''' example O'Neil becomes O\'Neil.
    ''' </summary>
    Private Shared Function Escapar(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    Public Sub gravar_evolucaoestetica()
        ' The insert supplies no idevolucao, and no generated key is read back. M_idevolucao must
        ' therefore be set separately before gravar_item can link items to this header.
        sqlstring = "insert into evolucaoestetica (data,          nomeevolucao,        idprofissional,               nomeprofissional,               idpaciente ,     nomepaciente,             numos             ) values ('" & Format(data, "yyyy-MM-dd") & "','" & Escapar(nomeevolucao) & "','" & idprofissional & "','" & Escapar(nomeprofissional) & "','" & idpaciente & "','" & Escapar(nomepaciente) & "','" & Escapar(os) & "')"
        banco.EXECUTAR_COMANDO(sqlstring)
    End Sub

    Public Sub gravar_item()
        ' Integer fields are concatenated inside quotes; for example, idevolucao 7 is written as
        ' '7'.
        sqlstring = "insert into itens_evolucao (idevolucao,          data,        numero,               observacoes,               traproposto      ) values ('" & idevolucao & "','" & Format(data, "yyyy-MM-dd") & "','" & Escapar(numero) & "','" & Escapar(observacoes) & "','" & Escapar(traproposto) & "')"
        banco.EXECUTAR_COMANDO(sqlstring)
    End Sub


    Public Sub alterar_itens()
        ' Overwrites every column of one item, including its idevolucao and date. The row is
        ' chosen by iditensevolucao, which is appended without quotes. If M_iditensevolucao is
        ' left at 0, the clause reads "where iditensevolucao = 0".
        sqlstring = " update itens_evolucao set idevolucao      = '" & idevolucao & "'  , data          = '" & Format(data, "yyyy-MM-dd") & "'  , numero              = '" & Escapar(numero) & "'  , observacoes            = '" & Escapar(observacoes) & "'  , traproposto               = '" & Escapar(traproposto) & "'  where iditensevolucao = " & iditensdevolucao & ""
          banco.EXECUTAR_COMANDO(sqlstring)
    End Sub


    Public Sub deletar_evolucao()

        ' The header and then its items are removed, both matched on the same idevolucao. The two
        ' commands run one after the other, so the header row is gone before the item delete runs.
        sqlstring = "delete from evolucaoestetica where idevolucao=  '" & idevolucao & "'"
        banco.EXECUTAR_COMANDO(sqlstring)

        sqlstring = "delete from itens_evolucao where idevolucao='" & idevolucao & "'"
        banco.EXECUTAR_COMANDO(sqlstring)
    End Sub

    Public Sub deletar_sessao()

        ' Removes only the single item row. The header and any other items of the same evolution
        ' stay in place.
        sqlstring = "delete from itens_evolucao where iditensevolucao='" & iditensdevolucao & "'"
        banco.EXECUTAR_COMANDO(sqlstring)

    End Sub


End Class
