' Builds and writes the database records for a service package: a package header, a schedule entry
' tied to it, an event log row, an order line, and one row for each service in the package. Values
' reach the class through the M_ properties, and for inserepacote and alteraprecopacoteDN they
' come straight from the pacoteservico form's controls. Every write goes through the shared
' Clsbanco instance as SQL text, and each new key is read back with select max(...) right after
' its insert. gravar_agendamento's update targets M_idpacoteDN, so that key, such as the one
' inserepacote returns, must be set before it runs.
Imports MySql.Data.MySqlClient
Public Class ClsPacoteServicos
    Dim idpacoteservico As Integer
    Dim idpacoteDN As Integer
    Dim idservico As Integer
    Dim idcliente As Integer
    Dim idfuncionario As Integer
    Dim nomefuncionario As String
    Dim nomecliente As String
    Dim servicorealizado As String
    Dim idagenda As Integer
    Dim idagendaservico As Integer
    Dim nomeservico As String
    Dim dataservico As Date
    Dim ordenada As String
    Dim valor As String

    Dim aprovado As String
    Dim hora As String
    ''' <summary>
    ''' One Clsbanco instance is shared by all methods for both commands and queries.
    ''' </summary>
    Dim banco As New Clsbanco
    Dim var2 As DataTable
    Dim tpdn As String
    Dim qtd As Integer
    Dim desc As String
    Dim total As String
    ''' <summary>
    ''' Holds the last agenda key read by gravar_agendamento. Because it is a field, it keeps its
    ''' value between calls, so a query with no rows leaves the previous key in place (Nothing at
    ''' first).
    ''' </summary>
    Dim ret

    ''' <summary>
    ''' This value and Data_hoje are captured once, when the object is built, so every insert stamps
    ''' rows with the construction moment rather than the call moment. TimeOfDay becomes text
    ''' through the implicit Date-to-String conversion.
    ''' </summary>
    Dim horaatu As String = TimeOfDay
    Private Data_hoje As Date = Date.Now

    Public Property M_qtd As Integer
        Get
            Return qtd
        End Get
        Set(value As Integer)
            qtd = value
        End Set
    End Property

    Public Property M_idpacoteservico As Integer
        Get
            Return idpacoteservico
        End Get
        Set(value As Integer)
            idpacoteservico = value
        End Set
    End Property
    Public Property M_idpacoteDN As Integer
        Get
            Return idpacoteDN
        End Get
        Set(value As Integer)
            idpacoteDN = value
        End Set
    End Property
    Public Property M_idservico As Integer
        Get
            Return idservico
        End Get
        Set(value As Integer)
            idservico = value
        End Set
    End Property
    Public Property M_idcliente As Integer
        Get
            Return idcliente
        End Get
        Set(value As Integer)
            idcliente = value
        End Set
    End Property
    Public Property M_nomecliente As String
        Get
            Return nomecliente
        End Get
        Set(value As String)
            nomecliente = value
        End Set
    End Property
    Public Property M_Tipodn As String
        Get
            Return tpdn
        End Get
        Set(value As String)
            tpdn = value
        End Set
    End Property

    Public Property M_hora As String
        Get
            Return hora
        End Get
        Set(value As String)
            hora = value
        End Set
    End Property
    Public Property M_idfuncionario As Integer
        Get
            Return idfuncionario
        End Get
        Set(value As Integer)
            idfuncionario = value
        End Set
    End Property
    Public Property M_nomefuncionario As String
        Get
            Return nomefuncionario
        End Get
        Set(value As String)
            nomefuncionario = value
        End Set
    End Property
    ''' <summary>
    ''' Currency text. gravar_agendamento writes it as given, while insere_items_pacote rewrites
    ''' this same field into dot-decimal form, so the order of calls changes what later reads see.
    ''' </summary>
    Public Property M_valor As String
        Get
            Return valor
        End Get
        Set(value As String)
            valor = value
        End Set
    End Property
    Public Property M_desc As String
        Get
            Return desc
        End Get
        Set(value As String)
            desc = value
        End Set
    End Property
    Public Property M_total As String
        Get
            Return total
        End Get
        Set(value As String)
            total = value
        End Set
    End Property


    Public Property M_nomeservico As String
        Get
            Return nomeservico
        End Get
        Set(value As String)
            nomeservico = value
        End Set
    End Property

    Public Property M_servicorealizado As String
        Get
            Return servicorealizado
        End Get
        Set(value As String)
            servicorealizado = value
        End Set
    End Property
    Public Property M_idagenda As Integer
        Get
            Return idagenda
        End Get
        Set(value As Integer)
            idagenda = value
        End Set
    End Property
    Public Property M_idagendaservico As Integer
        Get
            Return idagendaservico
        End Get
        Set(value As Integer)
            idagendaservico = value
        End Set
    End Property
    Public Property M_dataservico As Date
        Get
            Return dataservico
        End Get
        Set(value As Date)
            dataservico = value
        End Set
    End Property
    Public Property M_ordenada As String
        Get
            Return ordenada
        End Get
        Set(value As String)
            ordenada = value
        End Set
    End Property
    Public Property M_aprovado As String
        Get
            Return aprovado
        End Get
        Set(value As String)
            aprovado = value
        End Set
    End Property

    ''' <summary>
    ''' Escapes text for placement inside a single-quoted SQL literal. Nothing becomes an empty
    ''' string, so the concatenations never fail on a missing value.
    ''' </summary>
    Private Function SqlTexto(texto As String) As String
        If texto Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(texto)
    End Function

    ''' <summary>
    ''' Inserts the package header and returns its key as read by select max(idpacoteDN). If the
    ''' query gives no rows, the function falls through and returns Nothing.
    ''' </summary>
    Public Function inserepacote()

        Dim valor2 As Decimal
        ' Stripping "R$" lets the remaining text convert implicitly to Decimal. Format then rounds
        ' it to two places (12.344 becomes 12.34), and the resulting string converts back to
        ' Decimal.
        valor2 = Replace(pacoteservico.total.Text, "R$", "")
        valor2 = Format(valor2, "0.00")

        ' The key column gets an empty string. The price is written with the invariant culture, so
        ' its decimal separator is a dot whatever the machine's culture is.
        sqlstring = "insert into pacoteDN (idpacoteDN,        datapacoteDN,     idcliente,        nomecliente,      manipulador,      idagenda,         preco             ) values (" & 'valores
                         "'','" & Format(Data_hoje, "yyyy-MM-dd") & "','" & SqlTexto(pacoteservico.txtidcliente.Text) & "','" & SqlTexto(pacoteservico.lblcliente.Text) & "','" & SqlTexto(Form1.nomemanipulador) & "','" & idagenda & "','" & valor2.ToString(Globalization.CultureInfo.InvariantCulture) & "')"
        banco.EXECUTAR_COMANDO(sqlstring)

        ' The highest key is taken to be the row just inserted above.
        var2 = banco.Consulta("select max(idpacoteDN) from pacoteDN")
        If var2.Rows.Count = 0 Then
        Else
            Return var2.Rows(0).Item(0)
        End If
    End Function

    ''' <summary>
    ''' Creates a schedule entry dated today, links it to the package in M_idpacoteDN, logs the
    ''' event and adds one order line for the package price, then returns the new agenda key.
    ''' </summary>
    Public Function gravar_agendamento()
        sqlstring = "insert into agenda (idcliente,      idfuncionario,               nome,               hora,              data1 ,         sms_envio          ) values (" & 'valores
                    "'" & idcliente & "','" & idfuncionario & "','" & SqlTexto(nomecliente) & "','" & horaatu & "','" & Format(Data_hoje, "yyyy-MM-dd") & "','" & "False" & "')"

        banco.EXECUTAR_COMANDO(sqlstring)

        var2 = banco.Consulta("select max(idagenda) from agenda")
        If var2.Rows.Count = 0 Then
        Else

            ret = var2.Rows(0).Item(0)
        End If

        'atualiza agendamento
        sqlstring = "update pacoteDN set idagenda='" & ret & "' where idpacoteDN= '" & idpacoteDN & "'"
        banco.EXECUTAR_COMANDO(sqlstring)

        'insere log
        sqlstring = "insert into logevento (data,                  hora,                  cliente,               funcionario,           servico,               canceladopor,          nomemanipulador ,      idagendamento       ) values (" & 'valores
                       "'" & Format(Data_hoje, "yyyy-MM-dd") & "'" & ",'" & horaatu & "'" & ",'" & SqlTexto(nomecliente) & "'" & ",'" & idfuncionario & "'" & ",'" & "DN" & "'" & ",''" & ",'" & SqlTexto(Form1.nomemanipulador) & "'" & ",'" & ret & "'" & ")"
        banco.EXECUTAR_COMANDO(sqlstring)


        ' Adds one order line for the package: product 0, quantity 1, type 'M', not finished, no
        ' helper, 'pctdn' in the dn column, and valor as both price and subtotal.
        sqlstring = "insert into itens_pedidos (idagenda,      idproduto,               preco,               quantidade,              tipo,              subtotal,              finalizado,              idajudante,              comiajudante,              dn              ) values (" & 'valores
                       "'" & ret & "'" & ",'0'" & ",'" & SqlTexto(valor) & "'" & ",'1'" & ",'M'" & ",'" & SqlTexto(valor) & "'" & ",'N'" & ",'0'" & ",'0'" & ",'" & "pctdn" & "'" & ")"
        banco.EXECUTAR_COMANDO(sqlstring)

        Return ret
    End Function

    ''' <summary>
    ''' Adds one service row to the package identified by M_idpacoteDN, with ordenada and aprovado
    ''' written as the text False.
    ''' </summary>
    Public Sub insere_items_pacote()

        ' Converts Brazilian-style currency to dot-decimal text in the valor field itself, e.g.
        ' "R$1.234,50" → "1.234,50" → "1234,50" → "1234.50". The thousands dots must be removed
        ' before the comma becomes a dot, or both separators would end up as dots.
        valor = Replace(valor, "R$", "")
        valor = Replace(valor, ".", "")
        valor = Replace(valor, ",", ".")
        ' The date column takes Data_hoje, not M_dataservico. desc and total are written as given,
        ' with no currency conversion.
        sqlstring = "insert into servicospacotesDN (idpacoteservico,        idpacoteDN,     id_servico,        nomeservico,        id_cliente,      nomecliente,        servico_realizado,      id_agenda,         id_agenda_servico,         dataservico,         ordenada,         aprovado,         preco,        qtd,         desco,        sub         ) values (" & 'valores
                         "'','" & idpacoteDN & "','" & idservico & "','" & SqlTexto(nomeservico) & "','" & idcliente & "','" & SqlTexto(nomecliente) & "','" & SqlTexto(servicorealizado) & "','" & idagenda & "','" & idagendaservico & "','" & Format(Data_hoje, "yyyy-MM-dd") & "','" & False & "','" & False & "','" & SqlTexto(valor) & "','" & qtd & "','" & SqlTexto(desc) & "','" & SqlTexto(total) & "')"

        banco.EXECUTAR_COMANDO(sqlstring)
    End Sub

    ''' <summary>
    ''' Rewrites the package price from the form's txttot text, using the same currency-to-dot
    ''' conversion as insere_items_pacote, for the package whose key is pacoteservico.idtrec2. It
    ''' reads no fields of this class.
    ''' </summary>
    Public Sub alteraprecopacoteDN()
        Dim valorup
        valorup = Replace(pacoteservico.txttot.Text, "R$", "")
        valorup = Replace(valorup, ".", "")
        valorup = Replace(valorup, ",", ".")
        sqlstring = "update pacoteDN set preco='" & SqlTexto(valorup) & "' where idpacoteDN='" & pacoteservico.idtrec2 & "'"
        banco.EXECUTAR_COMANDO(sqlstring)

    End Sub


End Class
