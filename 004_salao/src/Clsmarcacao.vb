Imports System.Windows.Forms
Imports System.Drawing
Imports System.Media
Imports MySql.Data.MySqlClient
''' <summary>
''' One appointment or reservation plus its event log row, client registration and stock updates.
''' Methods read the private fields directly, so set the properties first.
''' </summary>
Public Class Clsmarcacao
    Dim sql As String
    Dim banco As New Clsbanco
    Private id As Integer
    Private idcliente As String
    Private idfuncionario As String
    Private nome As String
    Private hora As String
    Private horaini As String
    Private data1 As Date
    Private qtd As Integer
    Private idproduto As Integer
    Private telres As String
    Private novo As String = "S"
    ''' <summary>
    ''' Neither nascimento nor novo has a property, so every client added by Incluir gets this date
    ''' and "S".
    ''' </summary>
    Private nascimento As String = "2010-01-01"
    Private nomefunc As String
    Private nomeservico As String
    Private canceladopor As String
    Private nomemanipulador As String
    Private idlog As Integer
    Private sms_envio As Boolean
    Private identradaproduto As Double
    ''' <summary>
    ''' Declared without a type, so it holds an Object. M_qtdcomprada converts it to Integer on
    ''' read.
    ''' </summary>
    Private qtdcomprada
    Private os As String
    Private produto As String
    Private operadora As String
    Private prioridade As String
#Region "Propriedades"
    ''' <summary>
    ''' Propriedade para Armazenar o id
    ''' </summary>
    ''' <value>campo inter para armazenar o id do agendamento</value>
    Property M_id() As Integer
        Get
            Return id
        End Get
        Set(ByVal Value As Integer)
            id = Value
        End Set
    End Property

    ''' <summary>
    ''' Propriedade para Armazenar o id da entrada de produtos 
    ''' </summary>
    ''' <value>campo inter para armazenar o identrada do produto</value>
    Public Property M_identradaproduto() As Double
        Get
            Return identradaproduto
        End Get
        Set(ByVal Value As Double)
            identradaproduto = Value
        End Set
    End Property

    ''' <summary>
    ''' Propriedade para armazenar a quantidade de produtos comprados
    ''' </summary>
    ''' <value>campo inter para armazenar a qtdd de produtos comprados </value>
    Property M_qtdcomprada() As Integer
        Get
            Return qtdcomprada
        End Get
        Set(ByVal Value As Integer)
            qtdcomprada = Value
        End Set
    End Property

    ''' <summary>
    ''' Propriedade para Armazenar o id do Log
    ''' </summary>
    ''' <value>campo inter para armazenar o id do log</value>
    Property M_idlog() As Integer
        Get
            Return idlog
        End Get
        Set(ByVal Value As Integer)
            idlog = Value
        End Set
    End Property

    ''' <summary>
    ''' Propriedade para Armazenar o id do Cliente
    ''' </summary>
    ''' <value>campo inter para armazenar o id do cliente</value>
    Property M_idcliente() As Integer
        Get
            ' The field is a String, so the Integer is converted both ways. Reading it when it
            ' holds non-numeric text throws.
            Return idcliente
        End Get
        Set(ByVal Value As Integer)
            idcliente = Value
        End Set
    End Property
    ''' <summary>
    ''' Propriedade para Armazenar o id do Funcionario que vai atender
    ''' </summary>
    ''' <value>Campo varchar(2) para armazenar o id do funcionario que vai atender</value>
    Property M_idfuncionario() As String
        Get
            Return idfuncionario
        End Get
        Set(ByVal Value As String)
            idfuncionario = Value
        End Set
    End Property
    ''' <summary>
    ''' Propriedade para Armazenar a operadora de celular. Exemplo, vivo, claro, tim ect.
    ''' </summary>
    ''' <value>Campo varchar(30) para armazenar a operadora</value>
    Property M_operadora() As String
        Get
            Return operadora
        End Get
        Set(ByVal Value As String)
            operadora = Value
        End Set
    End Property

    ''' <summary>
    ''' Prorpriedade para armazenar o id do produto que vai atender
    ''' </summary>
    ''' <value>Campo int para armazenar o id do Produto(tabela produto) que vai atender</value>
    Property M_idproduto() As Integer
        Get
            Return idproduto
        End Get
        Set(ByVal Value As Integer)
            idproduto = Value
        End Set
    End Property

    ''' <summary>
    ''' Propriedade para Armazenar o nome do cliente enviada para a tela de agendamento
    ''' </summary>
    ''' <value>Campo varchar(50) para armazenar o nome do cliente</value>
    Property M_nome() As String
        Get
            Return nome
        End Get
        Set(ByVal Value As String)
            nome = Value
        End Set
    End Property

    ''' <summary>
    ''' Propriedade para Armazenar o telefone residencial do cliente
    ''' </summary>
    ''' <value>Campo varchar(20) para armazenar o telefone do cliente</value>
    Property M_telefone() As String
        Get
            Return telres
        End Get
        Set(ByVal Value As String)
            telres = Value
        End Set
    End Property

    ''' <summary>
    ''' Propriedade para armazenar a hora que o atendimento foi marcado
    ''' </summary>
    ''' <value>Campo varchar[5] para armazenar a hora que vai acontecer o atendimento</value>
    Property M_hora() As String
        Get
            Return hora
        End Get
        Set(ByVal Value As String)
            hora = Value
        End Set
    End Property
    Property M_horaini() As String
        Get
            Return horaini
        End Get
        Set(ByVal Value As String)
            horaini = Value
        End Set
    End Property
    ''' <summary>
    ''' Prorpriedade para armazenar a data da agendamento
    ''' </summary>
    ''' <value>DateTime para armazenar a data do atendimento</value>
    Property M_data1() As Date
        Get
            Return data1
        End Get
        Set(ByVal Value As Date)
            data1 = Value
        End Set
    End Property
    ''' <summary>
    ''' Propriedae para armazenar a Qtdade
    ''' </summary>
    ''' <value>int para armazenar a QTDE de tudo</value>
    Property M_qtd() As Integer
        Get
            Return qtd
        End Get
        Set(ByVal Value As Integer)
            qtd = Value
        End Set
    End Property

    ''' <summary>
    ''' Propriedae para armazenar o Nome do Funcionario para cadastrar no log
    ''' </summary>
    ''' <value>string para armazenar o funcionario para cadastrar no log</value>
    Property M_nomefunc() As String
        Get
            Return nomefunc
        End Get
        Set(ByVal Value As String)
            nomefunc = Value
        End Set
    End Property

    ''' <summary>
    ''' Propriedae para armazenar o Nome do Serviço para cadastrar no log
    ''' </summary>
    ''' <value>string para armazenar o Serviço para cadastrar no log</value>
    Property M_nomeservico() As String
        Get
            Return nomeservico
        End Get
        Set(ByVal Value As String)
            nomeservico = Value
        End Set
    End Property

    ''' <summary>
    ''' Propriedae para armazenar o Nome do quem cancelou para cadastrar no log
    ''' </summary>
    ''' <value>string para armazenar o quemcancelou para cadastrar no log</value>
    Property M_canceladopor() As String
        Get
            Return canceladopor
        End Get
        Set(ByVal Value As String)
            canceladopor = Value
        End Set
    End Property

    ''' <summary>
    ''' Propriedae para armazenar o Nome do Manipulador de Agendamento para cadastrar no log
    ''' </summary>
    ''' <value>string para armazenar o Nome do Manipulador de Agendamento para cadastrar no log</value>
    Property M_nomemanipulador() As String
        Get
            Return nomemanipulador
        End Get
        Set(ByVal Value As String)
            nomemanipulador = Value
        End Set
    End Property

    ''' <summary>
    ''' Propriedade para armazenar se o envio de SMS está habilitado ou não para enviar o básico (Confirmado ou Cancelado)
    ''' </summary>
    ''' <value>bool que Recebe true or false </value>
    Property M_sms_envio() As Boolean
        Get
            Return sms_envio
        End Get
        Set(ByVal Value As Boolean)
            sms_envio = Value
        End Set
    End Property
    ''' <summary>
    ''' Propriedade para casdastrar a OS
    ''' </summary>
    ''' <value>recebe varchar da OS</value>
    Property M_os() As String
        Get
            Return os
        End Get
        Set(ByVal Value As String)
            os = Value
        End Set
    End Property
    ''' <summary>
    ''' Propriedade para casdastrar o nome do produto
    ''' </summary>
    ''' <value>recebe varchar do Produto</value>
    Property M_produto() As String
        Get
            Return produto
        End Get
        Set(ByVal Value As String)
            produto = Value
        End Set
    End Property
    Property M_prioridade() As String
        Get
            Return prioridade
        End Get
        Set(ByVal Value As String)
            prioridade = Value
        End Set
    End Property


#End Region

    Private Shared Function Escapar(ByVal texto As String) As String
        If texto Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(texto)
    End Function

    ''' <summary>
    ''' sub para gravar o Agendamento
    ''' </summary>
    Sub gravar_agendamento()
        ' The slash-free "yyyy-MM-dd" format does not depend on culture. Sms_envio is written as
        ' the text "True" or "False".
        sqlstring = "insert into agenda (idcliente,          idfuncionario,      nome,               hora,               data1,              sms_envio ,         os,          produto,          horaini,          operadora,          prioridade          ) values ('" & Escapar(idcliente) & "','" & Escapar(idfuncionario) & "','" & Escapar(nome) & "','" & Escapar(hora) & "','" & Format(data1, "yyyy-MM-dd") & "','" & sms_envio & "','" & Escapar(os) & "','" & Escapar(produto) & "','" & Escapar(horaini) & "','" & Escapar(operadora) & "','" & Escapar(prioridade) & "')"
        banco.EXECUTAR_COMANDO(sqlstring)
        ' The log row is written after the agenda row, with canceladopor empty and no
        ' idagendamento. alterar later fills that id using M_idlog.
        sqlstring = "insert into logevento (data,                  hora,                  cliente,               funcionario,           servico,               canceladopor,          nomemanipulador       ) values ('" & Format(data1, "yyyy-MM-dd") & "','" & Escapar(hora) & "','" & Escapar(nome) & "','" & Escapar(nomefunc) & "','" & Escapar(nomeservico) & "','','" & Escapar(nomemanipulador) & "')"
        banco.EXECUTAR_COMANDO(sqlstring)
    End Sub

    ''' <summary>
    ''' sub para gravar o Reserva
    ''' </summary>
    Sub gravar_reserva()
        ' Presente = 'reserva' marks the row as a reservation. Unlike gravar_agendamento, no log
        ' row is written and sms_envio, os and produto stay unset.
        sqlstring = "insert into agenda (idcliente,          idfuncionario,      nome,               hora,               data1,              presente              ) values ('" & Escapar(idcliente) & "','" & Escapar(idfuncionario) & "','" & Escapar(nome) & "','" & Escapar(hora) & "','" & Format(data1, "yyyy-MM-dd") & "','reserva')"
        banco.EXECUTAR_COMANDO(sqlstring)
    End Sub
    Sub baixarestoque()
        ' Sets qtdatu to M_qtd instead of subtracting. The caller passes the remaining stock, for
        ' example 10 on hand minus 2 used gives M_qtd = 8.
        sqlstring = "update produtos set qtdatu = '" & qtd & "' where idproduto = '" & idproduto & "'"
        banco.EXECUTAR_COMANDO(sqlstring)
        ' Reloads the product and service data on the default Form1 instance so it shows the new
        ' stock.
        Form1.carregavarprodutoestoque()
        Form1.carregavarservico()
    End Sub
    Sub devolverestoque()
        ' The row is chosen by M_identradaproduto compared against idproduto. The Double goes in
        ' unquoted, so 15.0 becomes "15". Qtdcomprada is also set absolutely, from M_qtd.
        sqlstring = "update entradaprodutosestoque set qtdcomprada = " & qtd & " where idproduto = " & identradaproduto
        banco.EXECUTAR_COMANDO(sqlstring)
        Form1.carregavarprodutoestoque()
        Form1.carregavarservico()
    End Sub

    ''' <summary>
    ''' incluir novo cliente
    ''' </summary>
    Sub Incluir()

        sql = "insert into clientes( nome          , telres        , nascimento        , novo          ) values        ('" & Escapar(nome) & "' ,'" & Escapar(telres) & "','" & nascimento & "','" & novo & "')"
        banco.EXECUTAR_COMANDO(sql)
        sqlstring = "select max(id) from clientes"
        banco.EXECUTAR_COMANDO(sqlstring)
     End Sub
    ''' <summary>
    ''' Sub para Alterar o ID do EVENTO no LOGEvento
    ''' </summary>
    Sub alterar()
        ' Ties the log row M_idlog to the appointment M_id. This must run after
        ' gravar_agendamento, once the new agenda id is known.
        sql = " update logevento set idagendamento        = '" & id & "'  where idlog   = '" & idlog & "'"
        banco.EXECUTAR_COMANDO(sql)
     End Sub

    ''' <summary>
    ''' Sub para Alterar o cancelado por e o cancelado no LOGEvento
    ''' </summary>
    Sub alterarcancelamento()
        ' Marks every log row of the appointment M_id as cancelled. The True constant is written
        ' as the text "True".
        sql = " update logevento set canceladopor        = '" & Escapar(canceladopor) & "'  , cancelado            = '" & True & "'  where idagendamento   = '" & id & "'"
        banco.EXECUTAR_COMANDO(sql)
     End Sub


End Class
