Imports MySql.Data.MySqlClient
''' <summary>
''' Holds one client's record in private fields exposed through M_ properties and turns it into
''' MySQL statements that are run through a Clsbanco instance. Callers fill the properties and then
''' call one method: Incluir or alterar for the clientes table, Incluiremail or alteraremail for the
''' client's row in emails, Incluirfoto or excluirfoto for galeriafotos, incluirfidelis for
''' fidelidade, and excluir to remove a client together with its e-mail row. String fields pass
''' through Esc, and dates are written as yyyyMMdd text. alterar stores the e-mail held before the
''' update in emailanterior, and alteraremail uses it to find the mailing row, so alterar is
''' expected to run first.
''' </summary>
Public Class Clscadastro
    Private id As Int32
    Private nome As String
    Private telres As String
    Private telcom As String
    Private cel As String
    Private email As String
    Private endereco As String
    Private cep As String
    Private cidade As String
    Private nascimento As Date
    Private rg As String
    Private cpf As String
    Private observacoes As String
    Private sql As String
    ''' <summary>
    ''' Statements are run through this instance. Its conexao also serves the parameterized read in
    ''' alterar, and its Consulta returns the DataTable that alteraremail reads.
    ''' </summary>
    Private banco As New Clsbanco
    Private imagem As String
    Private estado As String
    Private nomefoto As String
    Private senha As String
    Private autorizado As String
    Private loggin As String
    Private profissional As String
    Private acrescimo As Int32
    Private desconto As Int32
    Private idcliente As Int32
    Private data As Date
    Private resgate As Date
    Private complemento As String
    Private aciona As String
    Private cnpj As String
    ''' <summary>
    ''' Set only by alterar. It stays empty until then, and alteraremail falls back to the current
    ''' email while it is empty.
    ''' </summary>
    Private emailanterior As String
    ''' <summary>
    ''' Passed with e to cadastrocliente.TabPage3_Click after a photo insert. Neither field is
    ''' assigned in this class, so the handler receives Nothing for both.
    ''' </summary>
    Private sender As Object
    Private e As EventArgs
    Dim sms As New Cls_sms

    Property M_cnpj() As String
        Get
            Return Me.cnpj
        End Get
        Set(ByVal value As String)
            Me.cnpj = value
        End Set
    End Property

    ''' <summary>
    ''' Written to and read from the acionafacil column, not a column named aciona.
    ''' </summary>
    Property M_aciona() As String
        Get
            Return Me.aciona
        End Get
        Set(ByVal value As String)
            Me.aciona = value
        End Set
    End Property


    ''' <summary>
    ''' The meaning depends on the method. It is clientes.id in alterar and excluir, idcliente in
    ''' Incluirfoto, and idfoto in excluirfoto, so set it to the key that the chosen method expects.
    ''' </summary>
    Property M_id() As Int32
        Get
            Return Me.id
        End Get
        Set(ByVal value As Int32)
            Me.id = value
        End Set
    End Property

    Property M_nome() As String
        Get
            Return Me.nome
        End Get
        Set(ByVal value As String)
            Me.nome = value
        End Set
    End Property

    Property M_telres() As String
        Get
            Return Me.telres
        End Get
        Set(ByVal value As String)
            Me.telres = value
        End Set
    End Property

    Property M_telcom() As String
        Get
            Return Me.telcom
        End Get
        Set(ByVal value As String)
            Me.telcom = value
        End Set
    End Property

    Property M_cel() As String
        Get
            Return Me.cel
        End Get
        Set(ByVal value As String)
            Me.cel = value
        End Set
    End Property

    Property M_email() As String
        Get
            Return Me.email
        End Get
        Set(ByVal value As String)
            Me.email = value
        End Set
    End Property

    Property M_endereco() As String
        Get
            Return Me.endereco
        End Get
        Set(ByVal value As String)
            Me.endereco = value
        End Set
    End Property

    Property M_cep() As String
        Get
            Return Me.cep
        End Get
        Set(ByVal value As String)
            Me.cep = value
        End Set
    End Property

    Property M_cidade() As String
        Get
            Return Me.cidade
        End Get
        Set(ByVal value As String)
            Me.cidade = value
        End Set
    End Property

    ''' <summary>
    ''' Sent as yyyyMMdd text. An unset value is Date's default, 0001-01-01, so it is written as
    ''' '00010101'.
    ''' </summary>
    Property M_nascimento() As Date
        Get
            Return Me.nascimento
        End Get
        Set(ByVal value As Date)
            Me.nascimento = value
        End Set
    End Property

    Property M_rg() As String
        Get
            Return Me.rg
        End Get
        Set(ByVal value As String)
            Me.rg = value
        End Set
    End Property

    Property M_cpf() As String
        Get
            Return Me.cpf
        End Get
        Set(ByVal value As String)
            Me.cpf = value
        End Set
    End Property

    Property M_observacoes() As String
        Get
            Return Me.observacoes
        End Get
        Set(ByVal value As String)
            Me.observacoes = value
        End Set
    End Property

    Property M_imagem() As String
        Get
            Return Me.imagem
        End Get
        Set(ByVal value As String)
            Me.imagem = value
        End Set
    End Property
    Property M_estado() As String
        Get
            Return Me.estado
        End Get
        Set(ByVal value As String)
            Me.estado = value
        End Set
    End Property
    Property M_nomefoto() As String
        Get
            Return Me.nomefoto
        End Get
        Set(ByVal value As String)
            Me.nomefoto = value
        End Set
    End Property
    Property M_senha() As String
        Get
            Return Me.senha
        End Get
        Set(ByVal value As String)
            Me.senha = value
        End Set
    End Property
    Property M_autorizado() As String
        Get
            Return Me.autorizado
        End Get
        Set(ByVal value As String)
            Me.autorizado = value
        End Set
    End Property
    Property M_loggin() As String
        Get
            Return Me.loggin
        End Get
        Set(ByVal value As String)
            Me.loggin = value
        End Set
    End Property
    Property M_profissional() As String
        Get
            Return Me.profissional
        End Get
        Set(ByVal value As String)
            Me.profissional = value
        End Set
    End Property
    ''' <summary>
    ''' Used only by incluirfidelis. Every other method takes the client key from M_id.
    ''' </summary>
    Property M_idcliente() As Int32
        Get
            Return Me.idcliente
        End Get
        Set(ByVal value As Int32)
            Me.idcliente = value
        End Set
    End Property
    ''' <summary>
    ''' Although it is an integer, it is inserted inside quotes. For example, 5 becomes '5', and
    ''' MySQL converts it for the column.
    ''' </summary>
    Property M_acrescimo() As Int32
        Get
            Return Me.acrescimo
        End Get
        Set(ByVal value As Int32)
            Me.acrescimo = value
        End Set
    End Property
    Property M_desconto() As Int32
        Get
            Return Me.desconto
        End Get
        Set(ByVal value As Int32)
            Me.desconto = value
        End Set
    End Property

    ''' <summary>
    ''' Inserted into fidelidade as yyyyMMdd text. For example, 2 March of a year becomes year
    ''' followed by 0302.
    ''' </summary>
    Property M_data() As Date
        Get
            Return Me.data
        End Get
        Set(ByVal value As Date)
            Me.data = value
        End Set
    End Property

    Property M_resgate() As Date
        Get
            Return Me.resgate
        End Get
        Set(ByVal value As Date)
            Me.resgate = value
        End Set
    End Property

    Property M_complemento() As String
        Get
            Return Me.complemento
        End Get
        Set(ByVal value As String)
            Me.complemento = value
        End Set
    End Property

    ''' <summary>
    ''' Turns Nothing into an empty string so that unset fields are written as '' instead of
    ''' failing. Otherwise it escapes the value with MySqlHelper.EscapeString, so a name such as
    ''' O'Neil keeps its quote inside the SQL literal.
    ''' </summary>
    Private Function Esc(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Builds one insert that lists twenty columns and their values in the same order. Adding a
    ''' column means adding it to both lists at the same position.
    ''' </summary>
    Public Sub Incluir()
        sql = "insert into clientes( " &
        "nome            , " &
        "telres          , " &
        "telcom          , " &
        "cel             , " &
        "email           , " &
        "endereco        , " &
        "cep             , " &
        "cidade          , " &
        "nascimento      , " &
        "rg              , " &
        "cpf             , " &
        "observacoes     , " &
        "imagem          , " &
        "estado          , " &
        "senha          , " &
        "autorizado     , " &
        "loggin         , " &
        "complemento    , " &
        "cnpj    , " &
        "acionafacil " &
        ") values          (" &
        "'" & Esc(nome) & "' ," &
        "'" & Esc(telres) & "'," &
        "'" & Esc(telcom) & "'," &
        "'" & Esc(cel) & "'," &
        "'" & Esc(email) & "'," &
        "'" & Esc(endereco) & "'," &
        "'" & Esc(cep) & "'," &
        "'" & Esc(cidade) & "'," &
        "'" & Format(nascimento, "yyyyMMdd") & "'," &
        "'" & Esc(rg) & "'," &
        "'" & Esc(cpf) & "'," &
        "'" & Esc(observacoes) & "'," &
        "'" & Esc(imagem) & "'," &
        "'" & Esc(estado) & "'," &
        "'" & Esc(senha) & "'," &
        "'" & Esc(autorizado) & "'," &
        "'" & Esc(loggin) & "'," &
        "'" & Esc(complemento) & "'," &
        "'" & Esc(cnpj) & "'," &
        "'" & Esc(aciona) & "')"

        banco.EXECUTAR_COMANDO(sql)

        Try
        Catch
        End Try

        ' Reached only if EXECUTAR_COMANDO returns without throwing. The message does not check
        ' how many rows were inserted.
        MessageBox.Show("Cadastro Inserido com sucesso")

    End Sub

    ''' <summary>
    ''' Adds the mailing-list row that alteraremail and excluir later find by e-mail address.
    ''' nomemarketing is always the literal 'Clientes'.
    ''' </summary>
    Public Sub Incluiremail()
        sql = "insert into emails( " &
        "nomecliente            , " &
        "email           , " &
        "nomemarketing          " &
        ") values          (" &
        "'" & Esc(nome) & "' ," &
        "'" & Esc(email) & "'," &
        "'" & "Clientes')"

        banco.EXECUTAR_COMANDO(sql)
    End Sub

    ''' <summary>
    ''' Links a photo to a client. id goes into idcliente here, and the photo's own key is assigned
    ''' by the table.
    ''' </summary>
    Public Sub Incluirfoto()
        sql = "insert into galeriafotos( " &
        "nomefoto            , " &
        "nomecliente          , " &
        "profissional          , " &
        "idcliente          " &
        ") values          (" &
        "'" & Esc(nomefoto) & "' ," &
        "'" & Esc(nome) & "'," &
        "'" & Esc(profissional) & "'," &
        "'" & id & "')"

        banco.EXECUTAR_COMANDO(sql)
        ' Hides the form's image timer indicator and reruns the third tab's click handler, so the
        ' gallery shown on cadastrocliente is rebuilt after the insert.
        cadastrocliente.tempoimagem.Visible = False
        MessageBox.Show("Foto Inserida com sucesso")
        cadastrocliente.TabPage3_Click(Me.sender, Me.e)
    End Sub

    ''' <summary>
    ''' Here id must hold the photo's idfoto rather than a client id. Only that one gallery row is
    ''' matched.
    ''' </summary>
    Public Sub excluirfoto()
        sql = "delete from galeriafotos where idfoto ='" & id & "'"
        banco.EXECUTAR_COMANDO(sql)
        MessageBox.Show("Foto removida com sucesso")
    End Sub

    Public Sub alterar()
        ' Every column is overwritten from the current fields, so the whole record must be loaded
        ' into the properties first. An unloaded field would store '' or '00010101'.
        sql = " update clientes set " &
            "nome   = " & "'" & Esc(nome) & "' " & " , " &
            "telres           = " & "'" & Esc(telres) & "' " & " , " &
            "telcom           = " & "'" & Esc(telcom) & "' " & " , " &
            "cel              = " & "'" & Esc(cel) & "' " & " , " &
            "email            = " & "'" & Esc(email) & "' " & " , " &
            "endereco         = " & "'" & Esc(endereco) & "' " & " , " &
            "cep              = " & "'" & Esc(cep) & "' " & " , " &
            "cidade           = " & "'" & Esc(cidade) & "' " & " , " &
            "nascimento       = " & "'" & Format(nascimento, "yyyyMMdd") & "' " & " , " &
            "rg               = " & "'" & Esc(rg) & "' " & " , " &
            "cpf              = " & "'" & Esc(cpf) & "' " & " , " &
            "observacoes      = " & "'" & Esc(observacoes) & "' " & " , " &
            "imagem      = " & "'" & Esc(imagem) & "' " & " , " &
            "estado      = " & "'" & Esc(estado) & "' " & " , " &
            "senha      = " & "'" & Esc(senha) & "' " & " , " &
            "autorizado      = " & "'" & Esc(autorizado) & "' " & " , " &
            "loggin      = " & "'" & Esc(loggin) & "' " & " , " &
            "imagem      = " & "'" & Esc(imagem) & "' " & " , " &
            "complemento      = " & "'" & Esc(complemento) & "' " & " , " &
            "cnpj      = " & "'" & Esc(cnpj) & "' " & " , " &
            "acionafacil   = " & "'" & Esc(aciona) & "' " &
            " where id = " & id

        ' The e-mail before the update, so alteraremail finds the mailing row by it.
        Dim da As New MySqlDataAdapter("select email from clientes where id = @id", banco.conexao)
        da.SelectCommand.Parameters.AddWithValue("@id", id)
        Dim anterior As New DataTable
        da.Fill(anterior)
        emailanterior = ""
        ' An id with no stored row leaves emailanterior empty. DBNull.ToString also gives an empty
        ' string, and in both cases alteraremail searches by the new email instead.
        If anterior.Rows.Count <> 0 Then emailanterior = anterior.Rows(0).Item(0).ToString()

        ' The old e-mail is read above, before this update runs. Swapping these steps would
        ' capture the new address and lose the link to the mailing row.
        banco.EXECUTAR_COMANDO(sql)
        cadastrocliente.tempoimagem.Visible = False
        MessageBox.Show("Cadastro atualizado com sucesso")
    End Sub

    Public Sub alteraremail()
        Dim tabela As DataTable
        Dim idemail As String

        ' Example: the stored address was a@x and the new one is b@x. The search uses a@x and then
        ' rewrites that row to b@x. Without a prior alterar, it searches for b@x.
        Dim emailbusca As String = If(String.IsNullOrEmpty(emailanterior), email, emailanterior)
        tabela = banco.Consulta("select idemail from emails where email = '" & Esc(emailbusca) & "'")
        If tabela.Rows.Count <> 0 Then
            ' Only the first matching row is updated. The value is taken from the first column and
            ' converted implicitly to a string for concatenation.
            idemail = tabela.Rows(0).Item(0)
        Else
            ' With no mailing row for that address, nothing is changed, and no row is created in
            ' its place.
            Exit Sub
        End If

        sql = "update emails set nomecliente   = " & "'" & Esc(nome) & "' " & " , " &
            "email       = " & "'" & Esc(email) & "'" & " , " &
            "nomemarketing  = " & "'" & "Clientes" & "'" & " where idemail = " & idemail

        banco.EXECUTAR_COMANDO(sql)
    End Sub


    ''' <summary>
    ''' The clientes row is matched by id and the emails row by the current email, so both
    ''' properties must describe the same client.
    ''' </summary>
    Public Sub excluir()
        sql = "delete from clientes where id ='" & id & "'"
        banco.EXECUTAR_COMANDO(sql)
        ' Every emails row with that address is removed, not just one.
        sql = "delete from emails where email ='" & Esc(email) & "'"
        banco.EXECUTAR_COMANDO(sql)
    End Sub
    ''' <summary>
    ''' Writes one loyalty entry keyed by idcliente, not id. acrescimo and desconto are sent as
    ''' quoted integers, and data is sent as yyyyMMdd.
    ''' </summary>
    Public Sub incluirfidelis()
        sql = "insert into fidelidade( " &
        "acrescimo            , " &
        "desconto          , " &
         "idcliente          , " &
         "data             " &
        ") values          (" &
        "'" & acrescimo & "' ," &
        "'" & desconto & "','" &
        idcliente & "','" &
         Format(data, "yyyyMMdd") & "')"
        banco.EXECUTAR_COMANDO(sql)
    End Sub
End Class
