''' <summary>
''' Holds one row of paramfidelis values in private fields exposed through M_ properties, and writes
''' them to the database by building SQL text and running it through a Clsbanco instance. Callers
''' set the properties first, then call Incluirparam to add a row or alterarparam to change an
''' existing one. The two methods share the sql field, and each shows a confirmation box after its
''' command runs.
''' </summary>
Public Class clsparamfidelis
    Private idparametro As Integer
    Private valorpontos As Integer
    Private valor1 As Integer
    Private valor2 As Integer
    Private valor3 As Integer
    Private valor4 As Integer
    Private valor5 As Integer
    Private valor6 As Integer


    ''' <summary>
    ''' Holds the statement last built. Each call to Incluirparam or alterarparam overwrites it.
    ''' </summary>
    Private sql As String


    ''' <summary>
    ''' Each instance creates its own Clsbanco, and both write methods send their SQL through it.
    ''' </summary>
    Dim banco As New Clsbanco


    ''' <summary>
    ''' Only alterarparam reads this value, in its WHERE clause. Incluirparam leaves it out of the
    ''' insert.
    ''' </summary>
    Public Property M_idparametro() As Integer
        Get
            Return idparametro
        End Get

        Set(ByVal value As Integer)
            idparametro = value
        End Set
    End Property

    Public Property M_valorpontos() As Integer
        Get
            Return valorpontos
        End Get

        Set(ByVal value As Integer)
            valorpontos = value
        End Set
    End Property


    Public Property M_valor1() As Integer
        Get
            Return valor1
        End Get

        Set(ByVal value As Integer)
            valor1 = value
        End Set
    End Property


    Public Property M_valor2() As Integer
        Get
            Return valor2
        End Get

        Set(ByVal value As Integer)
            valor2 = value
        End Set
    End Property

    Public Property M_valor3() As Integer
        Get
            Return valor3
        End Get

        Set(ByVal value As Integer)
            valor3 = value
        End Set
    End Property

    Public Property M_valor4() As Integer
        Get
            Return valor4
        End Get

        Set(ByVal value As Integer)
            valor4 = value
        End Set
    End Property


    Public Property M_valor5() As Integer
        Get
            Return valor5
        End Get

        Set(ByVal value As Integer)
            valor5 = value
        End Set
    End Property

    Public Property M_valor6() As Integer
        Get
            Return valor6
        End Get

        Set(ByVal value As Integer)
            valor6 = value
        End Set
    End Property

    Sub Incluirparam()
        ' Every integer is wrapped in single quotes, so valorpontos = 10 is sent as '10'.
        ' idparametro is not in the column list.
        sql = "insert into paramfidelis( valorpontos            , valor1           , valor2          , valor3          , valor4          , valor5          , valor6          ) values          ('" & valorpontos & "' ,'" & valor1 & "','" & valor2 & "','" & valor3 & "','" & valor4 & "','" & valor5 & "','" & valor6 & "')"

        banco.EXECUTAR_COMANDO(sql)
        ' The message appears once EXECUTAR_COMANDO returns, before the caller regains control.
        MessageBox.Show("Cadastro Inserido com sucesso")

    End Sub
    Sub alterarparam()
        ' M_idparametro must be set before this call. If no row has that id, nothing changes, but
        ' the success message is still shown.
        sql = " update paramfidelis set valorpontos   = '" & valorpontos & "'  , valor1           = '" & valor1 & "'  , valor2           = '" & valor2 & "'  , valor3              = '" & valor3 & "'  , valor4            = '" & valor4 & "'  , valor5         = '" & valor5 & "'  , valor6              = '" & valor6 & "'  where idparametro = " & idparametro
        banco.EXECUTAR_COMANDO(sql)
        MessageBox.Show("Parametros atualizados")
    End Sub


End Class
