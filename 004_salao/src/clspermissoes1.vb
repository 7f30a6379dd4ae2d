''' <summary>
''' Holds one row of the usuario table, a login name, a password and one integer flag per program
''' area, and writes it to the database through Clsbanco.EXECUTAR_COMANDO. Callers set the M_
''' properties first, then call Incluir to add a row or alterar to rewrite the row whose id is M_id;
''' excluir deletes by an id passed as text. Each method builds its SQL by concatenating the
''' property values and then shows a confirmation message box. Several properties map to columns
''' with other names: M_despesa to despesas, M_cancelavenda to cancela, and M_anamnese to consulta,
''' while M_consulta goes to consultas.
''' </summary>
Public Class clspermissoes1


   ''' <summary>
   ''' Read only by alterar's WHERE clause; an Integer defaults to 0 until set.
   ''' </summary>
   Private id As Integer
    Private usuario As String
    Private senha As String
    ''' <summary>
    ''' The permission flags are stored and sent as integers and written as quoted text literals in
    ''' the SQL.
    ''' </summary>
    Private agendamento As Integer
    Private financeiro As Integer
    Private cadastro As Integer
    Private permissoes As Integer
    Private despesa As Integer
    Private contas As Integer
    Private finalagenda As Integer
    Private caixa As Integer
    Private consultas As Integer
    Private cancelavenda As Integer
    Private anamnese As Integer
    Private fidelidade As Integer

    ''' <summary>
    ''' The last statement built, shared by all three methods and overwritten on each call.
    ''' </summary>
    Private sql As String
    Private banco As New Clsbanco


    Public Property M_id() As Integer
        Get
            Return id
        End Get

        Set(ByVal value As Integer)
            id = value
        End Set
    End Property
    Public Property M_usuario() As String
        Get
            Return usuario
        End Get
        Set(ByVal value As String)
            usuario = value
        End Set
    End Property

    Public Property M_senha() As String
        Get
            Return senha
        End Get

        Set(ByVal value As String)
            senha = value
        End Set
    End Property
    Public Property M_agendamento() As Integer
        Get
            Return agendamento
        End Get

        Set(ByVal value As Integer)
            agendamento = value
        End Set
    End Property
    Public Property M_financeiro() As Integer
        Get
            Return financeiro
        End Get

        Set(ByVal value As Integer)
            financeiro = value
        End Set
    End Property
    Public Property M_cadastro() As Integer
        Get
            Return cadastro
        End Get

        Set(ByVal value As Integer)
            cadastro = value
        End Set
    End Property
    Public Property M_permissoes() As Integer
        Get
            Return permissoes
        End Get

        Set(ByVal value As Integer)
            permissoes = value
        End Set
    End Property
    Public Property M_despesa() As Integer
        Get
            Return despesa
        End Get

        Set(ByVal value As Integer)
            despesa = value
        End Set
    End Property
    Public Property M_contas() As Integer
        Get
            Return contas
        End Get

        Set(ByVal value As Integer)
            contas = value
        End Set
    End Property
    Public Property M_finalagenda() As Integer
        Get
            Return finalagenda
        End Get

        Set(ByVal value As Integer)
            finalagenda = value
        End Set
    End Property
    Public Property M_caixa() As Integer
        Get
            Return caixa
        End Get

        Set(ByVal value As Integer)
            caixa = value
        End Set
    End Property
    Public Property M_consulta() As Integer
        Get
            Return consultas
        End Get

        Set(ByVal value As Integer)
            consultas = value
        End Set
    End Property
    Public Property M_cancelavenda() As Integer
        Get
            Return cancelavenda
        End Get

        Set(ByVal value As Integer)
            cancelavenda = value
        End Set
    End Property
    Public Property M_anamnese() As Integer
        Get
            Return anamnese
        End Get

        Set(ByVal value As Integer)
            anamnese = value
        End Set
    End Property
    Public Property M_fidelidade() As Integer
        Get
            Return fidelidade
        End Get

        Set(ByVal value As Integer)
            fidelidade = value
        End Set
    End Property

    Public Sub Incluir()
        ' Single quotes in the name and password are doubled, so O'Brien becomes O''Brien; the
        ' flags are quoted, so 1 becomes '1', and the column order must match the value order.
        sql = "insert into usuario (usuario,senha,agendamento,financeiro,cadastro,permissoes,despesas,contas,finalagenda,caixa,consultas,cancela,consulta,fidelidade) values  ('" & Replace(M_usuario, "'", "''") & "','" & Replace(M_senha, "'", "''") & "','" & M_agendamento & "','" & M_financeiro & "','" & M_cadastro & "','" & M_permissoes & "','" & M_despesa & "','" & M_contas & "','" & M_finalagenda & "','" & M_caixa & "','" & M_consulta & "','" & M_cancelavenda & "','" & M_anamnese & "','" & M_fidelidade & "')"
        banco.EXECUTAR_COMANDO(sql)
        MessageBox.Show("Usuário incluído com sucesso", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Public Sub alterar()
        ' The id is appended unquoted as a number; if M_id was never set it is 0, and the
        ' statement targets id 0.
        sql = (" update usuario set usuario        = '" & Replace(M_usuario, "'", "''") & "'  , senha      = '" & Replace(M_senha, "'", "''") & "'  , agendamento     = '" & M_agendamento & "'" & "  , financeiro     = '" & M_financeiro & "'" & "  , cadastro     = '" & M_cadastro & "'" & "  , permissoes     = '" & M_permissoes & "'" & "  , despesas     = '" & M_despesa & "'" & "  , contas     = '" & M_contas & "'" & "  , finalagenda     = '" & M_finalagenda & "'" & "  , caixa     = '" & M_caixa & "'" & "  , consultas     = '" & M_consulta & "'" & "  , cancela     = '" & M_cancelavenda & "'" & "  , consulta     = '" & M_anamnese & "'" & "  , fidelidade     = '" & M_fidelidade & "'" & "  where id   = " & M_id)
        banco.EXECUTAR_COMANDO(sql)
        MessageBox.Show("Conta alterada com sucesso")

    End Sub
    ''' <summary>
    ''' The id arrives as a string, is escaped, and is compared as a quoted literal, e.g. '7'.
    ''' </summary>
    Public Sub excluir(ByVal delete As String)
        sql = "delete from usuario where id='" & Replace(delete, "'", "''") & "'"
        banco.EXECUTAR_COMANDO(sql)
        MessageBox.Show("Cadastro excluído com Sucesso", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

End Class
