' Holds one supplier record in memory and writes it to the fornecedores table. Callers fill the M_
' properties and call incluir to add a row, or set M_codigo and call alterar or excluir to change
' or remove the row with that code. Each of the three methods builds its statement in the shared
' sql field, passes it to banco.EXECUTAR_COMANDO, and then shows a confirmation box. Text values
' go through Escapar and sit between single quotes, while codigo is an Integer concatenated as a
' number.
Imports MySql.Data.MySqlClient
Public Class Clsfornecedores
    ''' <summary>
    ''' One Clsbanco per supplier object, shared by incluir, alterar and excluir to run their
    ''' statements.
    ''' </summary>
    Private banco As New Clsbanco
    ''' <summary>
    ''' Row key: incluir leaves it out of the column list, while alterar and excluir match on it. It
    ''' stays at the Integer default of 0 until M_codigo is set.
    ''' </summary>
    Private codigo As Integer
    ''' <summary>
    ''' From here down each field matches a fornecedores column of the same name and is written as
    ''' quoted text.
    ''' </summary>
    Private pessoa As String
    Private razaosocial As String
    Private nomefantasia As String
    Private endereco As String
    Private bairro As String
    Private cidade As String
    Private uf As String
    Private cep As String
    Private ddd1 As String
    Private telefone1 As String
    Private ddd2 As String
    Private telefone2 As String
    Private ddd3 As String
    Private telefone3 As String
    Private dddfax As String
    Private telfax As String
    Private email As String
    Private www As String
    Private inscricao As String
    ''' <summary>
    ''' Kept as String like the other fields, so it is stored exactly as typed and quoted in the
    ''' SQL.
    ''' </summary>
    Private valorinscricao As String
    Private inscricaoest As String
    Private inscricaomun As String
    Private atividade As String
    ''' <summary>
    ''' Scratch text for the last statement built; each write method overwrites it before running.
    ''' </summary>
    Private sql As String


    ''' <summary>
    ''' Must be set before alterar or excluir, because both use it in their where clause; incluir
    ''' ignores it.
    ''' </summary>
    Public Property M_codigo As Integer
        Set(ByVal valor As Integer)
            codigo = valor
        End Set
        Get
            Return codigo
        End Get
    End Property
    Public Property M_pessoa As String
        Set(ByVal valor As String)
            pessoa = valor
        End Set
        Get
            Return pessoa
        End Get
    End Property
    Public Property M_razaosocial As String
        Set(ByVal valor As String)
            razaosocial = valor
        End Set
        Get
            Return razaosocial
        End Get
    End Property
    Public Property M_nomefantasia As String
        Set(ByVal valor As String)
            nomefantasia = valor
        End Set
        Get
            Return nomefantasia
        End Get
    End Property
    Public Property M_endereco As String
        Set(ByVal valor As String)
            endereco = valor
        End Set
        Get
            Return endereco
        End Get
    End Property
    Public Property M_bairro As String
        Set(ByVal valor As String)
            bairro = valor
        End Set
        Get
            Return bairro
        End Get
    End Property
    Public Property M_cidade As String
        Set(ByVal valor As String)
            cidade = valor
        End Set
        Get
            Return cidade
        End Get
    End Property
    Public Property M_uf As String
        Set(ByVal valor As String)
            uf = valor
        End Set
        Get
            Return uf
        End Get
    End Property
    Public Property M_cep As String
        Set(ByVal valor As String)
            cep = valor
        End Set
        Get
            Return cep
        End Get
    End Property
    Public Property M_ddd1 As String
        Set(ByVal valor As String)
            ddd1 = valor
        End Set
        Get
            Return ddd1
        End Get
    End Property
    Public Property M_telefone1 As String
        Set(ByVal valor As String)
            telefone1 = valor
        End Set
        Get
            Return telefone1
        End Get
    End Property
    Public Property M_ddd2 As String
        Set(ByVal valor As String)
            ddd2 = valor
        End Set
        Get
            Return ddd2
        End Get
    End Property
    Public Property M_telefone2 As String
        Set(ByVal valor As String)
            telefone2 = valor
        End Set
        Get
            Return telefone2
        End Get
    End Property
    Public Property M_ddd3 As String
        Set(ByVal valor As String)
            ddd3 = valor
        End Set
        Get
            Return ddd3
        End Get
    End Property
    Public Property M_telefone3 As String
        Set(ByVal valor As String)
            telefone3 = valor
        End Set
        Get
            Return telefone3
        End Get
    End Property
    Public Property M_dddfax As String
        Set(ByVal valor As String)
            dddfax = valor
        End Set
        Get
            Return dddfax
        End Get
    End Property
    Public Property M_telfax As String
        Set(ByVal valor As String)
            telfax = valor
        End Set
        Get
            Return telfax
        End Get
    End Property
    Public Property M_email As String
        Set(ByVal valor As String)
            email = valor
        End Set
        Get
            Return email
        End Get
    End Property
    Public Property M_www As String
        Set(ByVal valor As String)
            www = valor
        End Set
        Get
            Return www
        End Get
    End Property
    Public Property M_inscricao As String
        Set(ByVal valor As String)
            inscricao = valor
        End Set
        Get
            Return inscricao
        End Get
    End Property
    Public Property M_valorinscricao As String
        Set(ByVal valor As String)
            valorinscricao = valor
        End Set
        Get
            Return valorinscricao
        End Get
    End Property
    Public Property M_inscricaoest As String
        Set(ByVal valor As String)
            inscricaoest = valor
        End Set
        Get
            Return inscricaoest
        End Get
    End Property
    Public Property M_inscricaomun As String
        Set(ByVal valor As String)
            inscricaomun = valor
        End Set
        Get
            Return inscricaomun
        End Get
    End Property
    Public Property M_atividade As String
        Set(ByVal valor As String)
            atividade = valor
        End Set
        Get
            Return atividade
        End Get
    End Property
    ''' <summary>
    ''' Unset properties are Nothing and become an empty string here, so they are saved as '' rather
    ''' than NULL. Other values go through MySqlHelper.EscapeString, which backslash-escapes quotes,
    ''' so an input such as Casa D'Ouro becomes Casa D\'Ouro and stays inside its quotes.
    ''' </summary>
    Private Function Escapar(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function
    ''' <summary>
    ''' Sends 23 columns and 23 values in the same order, so a new column must be added at the same
    ''' position in both lists. codigo is not sent.
    ''' </summary>
    Public Sub incluir()
        sql = "insert into fornecedores(pessoa         , " & _
            "razaosocial       , " & _
            "nomefantasia, " & _
            "endereco  , " & _
            "bairro        , " & _
            "cidade        , " & _
            "uf        , " & _
            "cep        , " & _
            "ddd1        , " & _
            "telefone1        , " & _
            "ddd2        , " & _
            "telefone2        , " & _
            "ddd3        , " & _
            "telefone3        , " & _
            "dddfax        , " & _
            "telfax        , " & _
            "email        , " & _
            "www        , " & _
            "inscricao        , " & _
            "valorinscricao        , " & _
            "inscricaoest        , " & _
            "inscricaomun        , " & _
            "atividade        ) values        ('" & Escapar(pessoa) & "','" & Escapar(razaosocial) & "','" & Escapar(nomefantasia) & "'," & _
            "'" & Escapar(endereco) & "','" & Escapar(bairro) & "','" & Escapar(cidade) & "','" & Escapar(uf) & "','" & Escapar(cep) & "','" & Escapar(ddd1) & "'," & _
            "'" & Escapar(telefone1) & "','" & Escapar(ddd2) & "','" & Escapar(telefone2) & "','" & Escapar(ddd3) & "','" & Escapar(telefone3) & "','" & Escapar(dddfax) & "','" & Escapar(telfax) & "'," & _
            "'" & Escapar(email) & "','" & Escapar(www) & "','" & Escapar(inscricao) & "','" & Escapar(valorinscricao) & "','" & Escapar(inscricaoest) & "','" & Escapar(inscricaomun) & "','" & Escapar(atividade) & "')"

        ' The message box is reached only after EXECUTAR_COMANDO returns; an exception from it
        ' skips the message.
        banco.EXECUTAR_COMANDO(sql)
        MessageBox.Show("FORNECEDOR INSERIDO COM SUCESSO")
    End Sub
    ''' <summary>
    ''' Rewrites every column of the matching row from the current properties, so any property not
    ''' loaded before the call overwrites its column with ''. With codigo = 7 the statement ends in
    ''' where codigo = 7.
    ''' </summary>
    Public Sub alterar()
        sql = " update fornecedores set " & _
            "codigo        = '" & codigo & "' " & _
            " , pessoa            = '" & Escapar(pessoa) & "' " & _
            " , razaosocial       = '" & Escapar(razaosocial) & "' " & _
            " , nomefantasia          = '" & Escapar(nomefantasia) & "' " & _
            " , endereco           = '" & Escapar(endereco) & "' " & _
            " , bairro       = '" & Escapar(bairro) & "' " & _
            " , cidade       = '" & Escapar(cidade) & "' " & _
            " , uf       = '" & Escapar(uf) & "' " & _
            " , cep       = '" & Escapar(cep) & "' " & _
            " , ddd1       = '" & Escapar(ddd1) & "' " & _
            " , telefone1       = '" & Escapar(telefone1) & "' " & _
            " , ddd2       = '" & Escapar(ddd2) & "' " & _
            " , telefone2       = '" & Escapar(telefone2) & "' " & _
            " , ddd3       = '" & Escapar(ddd3) & "' " & _
            " , telefone3  = '" & Escapar(telefone3) & "' " & _
            " , dddfax     = '" & Escapar(dddfax) & "' " & _
            " , telfax     = '" & Escapar(telfax) & "' " & _
            " , email      = '" & Escapar(email) & "' " & _
            " , www       = '" & Escapar(www) & "' " & _
            ", inscricao       = '" & Escapar(inscricao) & "' " & _
            ", valorinscricao       = '" & Escapar(valorinscricao) & "' " & _
            " , inscricaoest       = '" & Escapar(inscricaoest) & "' " & _
            " , inscricaomun       = '" & Escapar(inscricaomun) & "' " & _
            " , atividade       = '" & Escapar(atividade) & "' " & _
            " where codigo   = " & codigo


        ' As in incluir, the confirmation follows only a normal return from the command.
        banco.EXECUTAR_COMANDO(sql)
        MessageBox.Show("FORNECEDOR ALTERADO COM SUCESSO")

    End Sub
    ''' <summary>
    ''' Removes only the row whose key equals the current codigo. For example, 7 gives where codigo
    ''' ='7'. Nothing in this method checks how many rows were affected before the message is shown.
    ''' </summary>
    Public Sub excluir()
        sql = "delete from fornecedores where codigo ='" & codigo & "'"
        banco.EXECUTAR_COMANDO(sql)
        MessageBox.Show("FORNECEDOR REMOVIDO COM SUCESSO")
    End Sub
End Class
