' Holds the data of one salon professional in private fields exposed through A_ properties, and
' turns that data into MySQL commands for the profissional table and the especialidades commission
' table. Callers set the properties first and then call one action method, which reads the fields
' and never takes arguments. Each method builds its SQL text by concatenation, runs it through the
' instance's Clsbanco object, and reports the outcome with a message box or with controls on the
' cadastrofuncionario form. Text values pass through textosql before they are placed inside quoted
' literals. Inserting, changing or removing a professional also calls
' Form1.carregavarprofissional.
Imports MySql.Data.MySqlClient
Imports agsXMPP

Public Class Clscadastrofuncionario
    ''' <summary>
    ''' Each instance creates its own Clsbanco, and every command in this class goes through it, via
    ''' EXECUTAR_COMANDO for writes and Consulta for the one read that returns a DataTable.
    ''' </summary>
    Dim banco As New Clsbanco
    Private id As Integer
    Private nome As String
    Private telefone As String
    Private telefone2 As String
    Private celular As String
    Private email As String
    Private endereco As String
    Private cep As String
    Private cidade As String
    Private formacao As String
    ''' <summary>
    ''' Every property setter declares a parameter also named Value, which shadows this field inside
    ''' the setter, so the setters assign their argument and not this field.
    ''' </summary>
    Private Value As String
    Private telreffamilia As String
    Private nascimento As Date
    Private rg As String
    Private cpf As String
    Private observacoes As String
    Private sexo As String
    Private comissao As String
    Private atendimento As String
    ''' <summary>
    ''' Holds the text of the command being built; each method overwrites it before every call to
    ''' banco, so it only ever holds the most recent statement.
    ''' </summary>
    Private sqlstring As String
    Private segunda As String
    Private terca As String
    Private quarta As String
    Private quinta As String
    Private sexta As String
    Private sabado As String
    Private domingo As String
    Private idproduto As Integer
    Private idprofissional As Integer
    Private especialidades As String
    Private idespecialidades As Integer
    Private loginpro As String
    Private senhapro As String
    Private autorizadopro As Boolean
    Private numerodefinido As Integer
    Private agenda As Boolean
    Private mostrafoto As Boolean
    Private nomefoto As String
    Private situacao As String
    ''' <summary>
    ''' Written to the ativo column, while situacao is written to the ferias column; the column
    ''' names differ from the field names.
    ''' </summary>
    Private status As String
    Private vincoperadora As String
    Private centrodecusto As String
    ''' <summary>
    ''' Receives the result of the max(idfuncionario) query in incluir, which is the only place it
    ''' is filled.
    ''' </summary>
    Private var As DataTable
    Private ponto As String
    ''' <summary>
    ''' Written to the recursowhats column, and only by alterar.
    ''' </summary>
    Private comunica As String
    Private lati As String
    Private longi As String
    Private tipo As String
    Private site As Boolean
    ''' <summary>
    ''' Only alterar reads this value; incluir leaves recursowhats unset on a new row.
    ''' </summary>
    Public Property A_comunica() As String
        Get
            Return comunica
        End Get
        Set(ByVal Value As String)
            comunica = Value
        End Set
    End Property
    ''' <summary>
    ''' Like A_comunica, this value reaches the database only through alterar, which writes it to
    ''' the ponto column.
    ''' </summary>
    Public Property A_ponto() As String
        Get
            Return ponto
        End Get
        Set(ByVal Value As String)
            ponto = Value
        End Set
    End Property
    Public Property A_centrodecusto() As String
        Get
            Return centrodecusto
        End Get
        Set(ByVal Value As String)
            centrodecusto = Value
        End Set
    End Property
    Public Property A_vincoperadora() As String
        Get
            Return vincoperadora
        End Get
        Set(ByVal Value As String)
            vincoperadora = Value
        End Set
    End Property
    Public Property A_id() As Integer
        Get
            Return id
        End Get
        Set(ByVal Value As Integer)
            id = Value
        End Set
    End Property
    Public Property A_nome() As String
        Get
            Return nome
        End Get
        Set(ByVal Value As String)
            nome = Value
        End Set
    End Property
    ''' <summary>
    ''' Maps to the telres column, while A_telefone2 maps to telcom.
    ''' </summary>
    Public Property A_telefone() As String
        Get
            Return telefone
        End Get
        Set(ByVal Value As String)
            telefone = Value
        End Set
    End Property
    Public Property A_telefone2() As String
        Get
            Return telefone2
        End Get
        Set(ByVal Value As String)
            telefone2 = Value
        End Set
    End Property
    Public Property A_celular() As String
        Get
            Return celular
        End Get
        Set(ByVal Value As String)
            celular = Value
        End Set
    End Property
    Public Property A_email() As String
        Get
            Return email
        End Get
        Set(ByVal Value As String)
            email = Value
        End Set
    End Property
    Public Property A_endereco() As String
        Get
            Return endereco
        End Get
        Set(ByVal Value As String)
            endereco = Value
        End Set
    End Property
    Public Property A_cep() As String
        Get
            Return (cep)
        End Get

        Set(ByVal Value As String)
            cep = Value
        End Set

    End Property
    Public Property A_cidade() As String
        Get
            Return (cidade)
        End Get

        Set(ByVal Value As String)
            cidade = Value
        End Set
    End Property
    Public Property A_formacao() As String
        Get
            Return (formacao)
        End Get

        Set(ByVal Value As String)
            formacao = Value
        End Set
    End Property
    Public Property A_telreffamilia() As String
        Get
            Return (telreffamilia)
        End Get

        Set(ByVal Value As String)
            telreffamilia = Value
        End Set
    End Property
    ''' <summary>
    ''' The date is concatenated into the SQL as the text that VB's Date-to-String conversion
    ''' produces, so the format of the stored text follows the current culture.
    ''' </summary>
    Public Property A_nascimento() As Date
        Get
            Return (nascimento)
        End Get

        Set(ByVal Value As Date)
            nascimento = Value
        End Set
    End Property
    Public Property A_rg() As String
        Get
            Return (rg)
        End Get
        Set(ByVal Value As String)
            rg = Value
        End Set
    End Property
    Public Property A_cpf() As String
        Get
            Return (cpf)
        End Get
        Set(ByVal Value As String)
            cpf = Value
        End Set
    End Property
    Public Property A_observacoes() As String
        Get
            Return (observacoes)
        End Get
        Set(ByVal Value As String)
            observacoes = Value
        End Set
    End Property
    Public Property A_sexo() As String
        Get
            Return (sexo)
        End Get
        Set(ByVal Value As String)
            sexo = Value
        End Set
    End Property
    Public Property A_comissao() As String
        Get
            Return (comissao)
        End Get
        Set(ByVal Value As String)
            comissao = Value
        End Set
    End Property
    Public Property A_atendimento() As String
        Get
            Return (atendimento)
        End Get
        Set(ByVal Value As String)
            atendimento = Value
        End Set
    End Property
    ''' <summary>
    ''' Each of the seven weekday properties is stored in a column of the same name in profissional,
    ''' separate from the per-weekday tables that incluir seeds.
    ''' </summary>
    Public Property A_segunda() As String
        Get
            Return (segunda)
        End Get
        Set(ByVal Value As String)
            segunda = Value
        End Set
    End Property
    Public Property A_terca() As String
        Get
            Return (terca)
        End Get
        Set(ByVal Value As String)
            terca = Value
        End Set
    End Property
    Public Property A_quarta() As String
        Get
            Return (quarta)
        End Get
        Set(ByVal Value As String)
            quarta = Value
        End Set
    End Property
    Public Property A_quinta() As String
        Get
            Return (quinta)
        End Get
        Set(ByVal Value As String)
            quinta = Value
        End Set
    End Property
    Public Property A_sexta() As String
        Get
            Return (sexta)
        End Get
        Set(ByVal Value As String)
            sexta = Value
        End Set
    End Property
    Public Property A_sabado() As String
        Get
            Return (sabado)
        End Get
        Set(ByVal Value As String)
            sabado = Value
        End Set
    End Property
    Public Property A_domingo() As String
        Get
            Return (domingo)
        End Get
        Set(ByVal Value As String)
            domingo = Value
        End Set
    End Property
    ''' <summary>
    ''' Sent to the ferias column on insert and on update.
    ''' </summary>
    Public Property A_situacao() As String
        Get
            Return (situacao)
        End Get
        Set(ByVal Value As String)
            situacao = Value
        End Set
    End Property
    Public Property A_idproduto() As Integer
        Get
            Return (idproduto)
        End Get
        Set(ByVal Value As Integer)
            idproduto = Value
        End Set
    End Property
    Public Property A_idprofissional() As Integer
        Get
            Return (idprofissional)
        End Get
        Set(ByVal Value As Integer)
            idprofissional = Value
        End Set
    End Property
    Public Property A_especialidades() As String
        Get
            Return (especialidades)
        End Get
        Set(ByVal Value As String)
            especialidades = Value
        End Set
    End Property
    Public Property A_idespecialidades() As Integer
        Get
            Return (idespecialidades)
        End Get
        Set(ByVal Value As Integer)
            idespecialidades = Value
        End Set
    End Property
    Public Property A_site() As Boolean
        Get
            Return (site)
        End Get
        Set(ByVal Value As Boolean)
            site = Value
        End Set
    End Property
    Public Property A_loginpro() As String
        Get
            Return (loginpro)
        End Get
        Set(ByVal Value As String)
            loginpro = Value
        End Set
    End Property
    Public Property A_senhapro() As String
        Get
            Return (senhapro)
        End Get
        Set(ByVal Value As String)
            senhapro = Value
        End Set
    End Property
    Public Property A_autorizadopro() As Boolean
        Get
            Return (autorizadopro)
        End Get
        Set(ByVal Value As Boolean)
            autorizadopro = Value
        End Set
    End Property
    Public Property A_numerodefinido() As Integer
        Get
            Return (numerodefinido)
        End Get
        Set(ByVal Value As Integer)
            numerodefinido = Value
        End Set
    End Property
    ''' <summary>
    ''' Exposes the Boolean agenda field as an Integer. With VB conversions, reading True gives -1,
    ''' and setting any nonzero value stores True, so setting 1 and reading it back returns -1.
    ''' </summary>
    Public Property A_permite() As Integer
        Get
            Return (agenda)
        End Get
        Set(ByVal Value As Integer)
            agenda = Value
        End Set

    End Property
    ''' <summary>
    ''' Together with A_nomefoto, this is written only by alterar; incluir omits mostrafoto and
    ''' nomefoto.
    ''' </summary>
    Public Property A_mostrafoto() As Boolean
        Get
            Return (mostrafoto)
        End Get
        Set(ByVal Value As Boolean)
            mostrafoto = Value
        End Set
    End Property
    Public Property A_nomefoto() As String
        Get
            Return (nomefoto)
        End Get
        Set(ByVal Value As String)
            nomefoto = Value
        End Set
    End Property
    Public Property A_status() As String
        Get
            Return (status)
        End Get
        Set(ByVal Value As String)
            status = Value
        End Set
    End Property
    Public Property A_lati() As String
        Get
            Return (lati)
        End Get
        Set(ByVal Value As String)
            lati = Value
        End Set
    End Property
    Public Property A_longi() As String
        Get
            Return (longi)
        End Get
        Set(ByVal Value As String)
            longi = Value
        End Set
    End Property
    Public Property A_tipo() As String
        Get
            Return (tipo)
        End Get
        Set(ByVal Value As String)
            tipo = Value
        End Set
    End Property
    ''' <summary>
    ''' Creates a new professional, then gives them an empty row in each of the seven weekday
    ''' tables, keyed by the new id.
    ''' </summary>
    Public Sub incluir()
        Try
            ' The Boolean fields site, autorizadopro and agenda are concatenated as the strings
            ' True or False, and numerodefinido as its digits, all inside quotes. A Nothing text
            ' field passes through textosql unchanged, and & treats it as empty, so that column
            ' receives ''.
            sqlstring = "insert into profissional( nome            , telres          , telcom          , cel             , email           , endereco        , cep             , cidade          , formacao     , telreffamiliar  , nascimento      , rg              , cpf             , observacao   , sexo   , comissa   , atendimento   , segunda   , terca   , quarta   , quinta   , sexta   , sabado   , domingo   , ferias   , site   , login   , senha   , ativo   , autorizado   , numerodefinido   , agenda   , tipo   , vincoperadora   , centrodecusto   , lati   , longi   ) values          ('" & textosql(nome) & "' ,'" & textosql(telefone) & "','" & textosql(telefone2) & "','" & textosql(celular) & "','" & textosql(email) & "','" & textosql(endereco) & "','" & textosql(cep) & "','" & textosql(cidade) & "','" & textosql(formacao) & "','" & textosql(telreffamilia) & "','" & nascimento & "','" & textosql(rg) & "','" & textosql(cpf) & "','" & textosql(observacoes) & "','" & textosql(sexo) & "','" & textosql(comissao) & "','" & textosql(atendimento) & "','" & textosql(segunda) & "','" & textosql(terca) & "','" & textosql(quarta) & "','" & textosql(quinta) & "','" & textosql(sexta) & "','" & textosql(sabado) & "','" & textosql(domingo) & "','" & textosql(situacao) & "','" & site & "','" & textosql(loginpro) & "','" & textosql(senhapro) & "','" & textosql(status) & "','" & autorizadopro & "','" & numerodefinido & "','" & agenda & "','" & textosql(tipo) & "','" & textosql(vincoperadora) & "','" & textosql(centrodecusto) & "','" & textosql(lati) & "','" & textosql(longi) & "')"
            banco.EXECUTAR_COMANDO(sqlstring)
            ' The new id is taken as the largest idfuncionario in the table after the insert, not
            ' returned by the insert itself.
            sqlstring = "select max(idfuncionario) from profissional"
            var = banco.Consulta(sqlstring)
            ' If max returns NULL, the conversion of DBNull to Integer throws and control goes to
            ' the Catch. Example: if the query returns 57, each insert below writes idfuncionario
            ' '57'.
            Dim x As Integer = var.Rows(0)(0)
            ' These seven inserts run as separate commands. If one fails, the rows already written
            ' stay, and the Catch reports the whole operation as failed.
            sqlstring = "insert into segunda( idfuncionario            ) values          ('" & x & "' )"
            banco.EXECUTAR_COMANDO(sqlstring)
            sqlstring = "insert into terca( idfuncionario            ) values          ('" & x & "' )"
            banco.EXECUTAR_COMANDO(sqlstring)
            sqlstring = "insert into quarta( idfuncionario            ) values          ('" & x & "' )"
            banco.EXECUTAR_COMANDO(sqlstring)
            sqlstring = "insert into quinta( idfuncionario            ) values          ('" & x & "' )"
            banco.EXECUTAR_COMANDO(sqlstring)
            sqlstring = "insert into sexta( idfuncionario            ) values          ('" & x & "' )"
            banco.EXECUTAR_COMANDO(sqlstring)
            sqlstring = "insert into sabado( idfuncionario            ) values          ('" & x & "' )"
            banco.EXECUTAR_COMANDO(sqlstring)
            sqlstring = "insert into domingo( idfuncionario            ) values          ('" & x & "' )"
            banco.EXECUTAR_COMANDO(sqlstring)
            MessageBox.Show("Registro Inserido com sucesso")
            ' The list is refreshed only after the success message has been shown.
            Form1.carregavarprofissional()
        Catch
            MessageBox.Show("Não foi possível inserir o profissional. Tente Novamente")
        End Try
    End Sub
    ''' <summary>
    ''' Rewrites every editable column of the professional whose idfuncionario equals the id field,
    ''' so the caller must set A_id and all properties first; any property left unset overwrites its
    ''' column with an empty or default value.
    ''' </summary>
    Public Sub alterar()
        Try
            ' id is concatenated without quotes as an Integer. With id left at its default 0, the
            ' update affects only a row whose idfuncionario is 0, if any.
            sqlstring = " update profissional set nome   = '" & textosql(nome) & "'  , telres           = '" & textosql(telefone) & "'  , telcom           = '" & textosql(telefone2) & "'  , cel              = '" & textosql(celular) & "'  , email            = '" & textosql(email) & "'  , endereco         = '" & textosql(endereco) & "'  , cep              = '" & textosql(cep) & "'  , cidade           = '" & textosql(cidade) & "'  , formacao         = '" & textosql(formacao) & "'  , telreffamiliar   = '" & textosql(telreffamilia) & "'  , nascimento       = '" & nascimento & "'  , rg               = '" & textosql(rg) & "'  , cpf              = '" & textosql(cpf) & "'  , observacao    = '" & textosql(observacoes) & "'  , sexo    = '" & textosql(sexo) & "'  , comissa    = '" & textosql(comissao) & "'  , atendimento    = '" & textosql(atendimento) & "'  , segunda    = '" & textosql(segunda) & "'  , terca    = '" & textosql(terca) & "'  , quarta    = '" & textosql(quarta) & "'  , quinta    = '" & textosql(quinta) & "'  , sexta    = '" & textosql(sexta) & "'  , sabado    = '" & textosql(sabado) & "'  , domingo    = '" & textosql(domingo) & "'  , ferias    = '" & textosql(situacao) & "'  , site    = '" & site & "'  , login    = '" & textosql(loginpro) & "'  , senha    = '" & textosql(senhapro) & "'  , autorizado    = '" & autorizadopro & "'  , numerodefinido    = '" & numerodefinido & "'  , agenda    = '" & agenda & "'  , ativo    = '" & textosql(status) & "'  , mostrafoto    = '" & mostrafoto & "'  , nomefoto    = '" & textosql(nomefoto) & "'  , tipo    = '" & textosql(tipo) & "'  , vincoperadora    = '" & textosql(vincoperadora) & "'  , centrodecusto    = '" & textosql(centrodecusto) & "'  , ponto    = '" & textosql(ponto) & "'  , recursowhats    = '" & textosql(comunica) & "'  , lati    = '" & textosql(lati) & "'  , longi    = '" & textosql(longi) & "'  where idfuncionario = " & id
            banco.EXECUTAR_COMANDO(sqlstring)
            ' Unlike incluir, the refresh happens before the success message is shown.
            Form1.carregavarprofissional()
            MessageBox.Show("Registro alterado com sucesso")
        Catch
            MessageBox.Show("Não foi possível alterar o registro. Tente novamente!")
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the professional row matching id and shows no success message. This statement
    ''' deletes only from profissional, not from the weekday tables that incluir seeded.
    ''' </summary>
    Public Sub remover()
        Try
            sqlstring = "delete from profissional where idfuncionario= " & id
            banco.EXECUTAR_COMANDO(sqlstring)
            Form1.carregavarprofissional()
        Catch
            MessageBox.Show("Não foi possível excluir o profissional.Tente novamente!")
        End Try
    End Sub
    ''' <summary>
    ''' Inserts one commission row linking a product and a professional, with an explicit
    ''' idespecialidades value taken from the field.
    ''' </summary>
    Public Sub gravarcomissao()
        Try
            ' comissao is stored as typed here, while both update methods below first replace
            ' commas with dots, so "12,5" is stored as "12,5" by this insert but as "12.5" by an
            ' update.
            sqlstring = "insert into especialidades(  idespecialidades       , idproduto       , idprofissional  , especialidades   , comissao        ) values          ('" & idespecialidades & "' ,'" & idproduto & "','" & idprofissional & "','" & textosql(especialidades) & "','" & textosql(comissao) & "')"
            banco.EXECUTAR_COMANDO(sqlstring)
            MessageBox.Show("Comissao de especialidade inserida com sucesso")
            ' After a successful insert, the form is put back into selection mode: save button and
            ' commission box off, specialty selector on. The Catch skips this, leaving the
            ' controls as they were.
            cadastrofuncionario.btngrava.Enabled = False
            cadastrofuncionario.comissao.Enabled = False
            cadastrofuncionario.especialidades.Enabled = True
        Catch
            MessageBox.Show("Não foi possível gravar a comissão. Tente novamente!")
        End Try
    End Sub
    ''' <summary>
    ''' Updates the commission of the rows matching the specialty name, professional and product. A
    ''' row that differs in any of the three is left untouched, and no match is not reported as an
    ''' error.
    ''' </summary>
    Public Sub alterarcomissao()
        Try
            ' The comma-to-dot replacement runs before escaping; example: "10,5" becomes '10.5'.
            ' If comissao is Nothing, Replace returns an empty string and the column receives ''.
            sqlstring = " update especialidades set comissao        = '" & textosql(Replace(comissao, ",", ".")) & "'  where especialidades   = '" & textosql(especialidades) & "' and  idprofissional ='" & idprofissional & "' and  idproduto ='" & idproduto & "'"
            banco.EXECUTAR_COMANDO(sqlstring)
            ' Success is shown by making the picok image and textook label visible and starting
            ' Timer1 on the form, not by a message box.
            cadastrofuncionario.picok.Visible = True
            cadastrofuncionario.textook.Visible = True
            cadastrofuncionario.Timer1.Start()
            cadastrofuncionario.btngrava.Enabled = False
            cadastrofuncionario.comissao.Enabled = False
            cadastrofuncionario.especialidades.Enabled = True
        Catch
            MessageBox.Show("Não foi possível alterar a comissão")
        End Try
    End Sub
    ''' <summary>
    ''' Deletes by idespecialidades alone, so it removes every especialidades row with that id,
    ''' whatever professional or product it belongs to.
    ''' </summary>
    Public Sub excluirespecialidades() 'para excluir as especialidades dos profissionais.
        Try
            sqlstring = "delete from especialidades where idespecialidades ='" & idespecialidades & "'"
            banco.EXECUTAR_COMANDO(sqlstring)
            MessageBox.Show("Especialidade descredênciada")
        Catch
            MessageBox.Show("Não foi possível descredênciar a Especialidade")
        End Try
    End Sub
    ''' <summary>
    ''' Sets the same commission on every especialidades row of the professional given by
    ''' idprofissional, whatever the product or specialty.
    ''' </summary>
    Public Sub alterarcomissaotodosservicospro()
        Try
            sqlstring = " update especialidades set comissao        = '" & textosql(Replace(comissao, ",", ".")) & "'  where idprofissional ='" & idprofissional & "'"
            banco.EXECUTAR_COMANDO(sqlstring)
            cadastrofuncionario.picok.Visible = True
            cadastrofuncionario.textook.Visible = True
            cadastrofuncionario.Timer1.Start()
            ' This method shows both the picok/textook indicator and a message box, then resets
            ' the form controls as the other commission methods do.
            MessageBox.Show("Comissao de especialidade alterada para todos os serviços com sucesso")
            cadastrofuncionario.btngrava.Enabled = False
            cadastrofuncionario.comissao.Enabled = False
            cadastrofuncionario.especialidades.Enabled = True
        Catch
            MessageBox.Show("Não foi possível alterar a comissão")
        End Try
    End Sub
    ''' <summary>
    ''' Escapes characters such as quotes and backslashes with MySqlHelper.EscapeString so the text
    ''' can sit inside a single-quoted literal; the result does not include the surrounding quotes,
    ''' which each caller adds.
    ''' </summary>
    Private Function textosql(ByVal texto As String) As String
        ' Nothing is returned as is instead of being passed to EscapeString; the callers' &
        ' concatenation then turns it into an empty string.
        If texto Is Nothing Then Return texto
        Return MySqlHelper.EscapeString(texto)
    End Function
End Class
