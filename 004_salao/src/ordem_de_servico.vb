' Stores one service order's data in private fields exposed as M_ properties. Callers fill the
' properties and then call one method, which builds SQL text and runs it through the shared
' Clsbanco instance against the agenda, clientes or ordemservico tables. The key fields must be
' set before the call, because every statement's WHERE clause is built from them: idagenda,
' idordemservico (through M_ordemservico) and idcliente. The single sql field is overwritten by
' each statement, so the methods that issue two commands run them strictly one after the other.
' After saving, alteraros also changes controls on the ordemservicoe form.
Imports MySql.Data.MySqlClient

Public Class ordem_de_servico
    ''' <summary>
    ''' Every method sends its finished SQL string to EXECUTAR_COMANDO on this one instance, so all
    ''' commands from this object share it.
    ''' </summary>
    Dim banco As New Clsbanco
    Dim produto, operadora As String
    ''' <summary>
    ''' This is the row key for the ordemservico table, used only in the WHERE clause of alteraros;
    ''' it is set and read through M_ordemservico, not a same-named property.
    ''' </summary>
    Dim idordemservico As Integer
    Dim codigo As String
    ''' <summary>
    ''' numos is written to the ordemservico table only by alteraros; excluiros and
    ''' alterarprofissional identify the order by idagenda instead.
    ''' </summary>
    Dim numos As String
    Dim data As Date
    Dim idcliente As Integer
    Dim cliente As String
    Dim idempresa As Integer
    Dim empresa As String
    ''' <summary>
    ''' endereco, bairro and cidade have .Replace called on them in alterar, so they must be
    ''' assigned before that call; a String field left as Nothing makes .Replace throw
    ''' NullReferenceException.
    ''' </summary>
    Dim endereco As String
    Dim bairro As String
    Dim cidade As String
    Dim uf As String
    Dim fotoanexa As String
    Dim mg As String
    Dim pe As String
    Dim ce As String
    Dim vtr As String
    Dim dp As String
    Dim avarias As String
    Dim asscli As String
    'formulario
    Dim nomepro As String
    Dim dex As String
    Dim pcuti As String
    Dim ckupdesc As String
    Dim revele As String
    Dim revhid As String
    Dim lubfec As String
    Dim instom As String
    Dim limpca As String
    Dim limpgo As String
    Dim cac As String
    Dim trocvd As String
    Dim fixob As String
    Dim troclamp As String
    Dim remove As String
    Dim asscli2 As String
    Dim asspres As String
    ''' <summary>
    ''' This is the agenda key shared by excluiros, alterarprofissional, alterahoraentradaagenda and
    ''' alterahorasaida; each of them filters both agenda and ordemservico rows by it.
    ''' </summary>
    Dim idagenda As Integer
    Dim idpro As Integer
    ''' <summary>
    ''' alteraros writes horachegada and horasaida exactly as held, while alterahoraentradaagenda
    ''' and alterahorasaida append ":00" to their inputs, so the expected text format depends on
    ''' which method saves it.
    ''' </summary>
    Dim horachegada As String
    Dim horasaida As String
    Dim recebido As String
    Dim usuario As String
    Dim horaini As String
    Dim barra As String
    Dim senha As String
    Dim outros As String
    Dim equipamento As String
    Dim marcamodelo As String
    Dim complemento As String
    Dim km As String
    Dim laudo As String
    Dim orcamento As String


    Public Property M_laudo As String
        Get
            Return laudo
        End Get
        Set(value As String)
            laudo = value
        End Set
    End Property
    Public Property M_orcamento As String
        Get
            Return orcamento
        End Get
        Set(value As String)
            orcamento = value
        End Set
    End Property
    Public Property M_complemento As String
        Get
            Return complemento
        End Get
        Set(value As String)
            complemento = value
        End Set
    End Property
    Public Property M_barra As String
        Get
            Return barra
        End Get
        Set(value As String)
            barra = value
        End Set
    End Property
    Public Property M_equipamento As String
        Get
            Return equipamento
        End Get
        Set(value As String)
            equipamento = value
        End Set
    End Property
    Public Property M_marcamodelo As String
        Get
            Return marcamodelo
        End Get
        Set(value As String)
            marcamodelo = value
        End Set
    End Property
    ''' <summary>
    ''' The backing field recebido is a String, so values pass through implicit conversion: setting
    ''' 5 stores "5", and reading converts the text back to Integer, which needs numeric text in the
    ''' field.
    ''' </summary>
    Public Property M_recebido As Integer
        Get
            Return recebido
        End Get
        Set(value As Integer)
            recebido = value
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
    ''' <summary>
    ''' The setter fills idordemservico, the only key alteraros uses to find the row it updates.
    ''' </summary>
    Public Property M_ordemservico As Integer
        Get
            Return idordemservico
        End Get
        Set(value As Integer)
            idordemservico = value
        End Set
    End Property
    Public Property M_usuario As String
        Get
            Return usuario
        End Get
        Set(value As String)
            usuario = value
        End Set
    End Property
    Public Property M_asspres As String
        Get
            Return asspres
        End Get
        Set(value As String)
            asspres = value
        End Set
    End Property
    Public Property M_asscli2 As String
        Get
            Return asscli2
        End Get
        Set(value As String)
            asscli2 = value
        End Set
    End Property
    Public Property M_remove As String
        Get
            Return remove
        End Get
        Set(value As String)
            remove = value
        End Set
    End Property
    Public Property M_troclamp As String
        Get
            Return troclamp
        End Get
        Set(value As String)
            troclamp = value
        End Set
    End Property
    Public Property M_fixob As String
        Get
            Return fixob
        End Get
        Set(value As String)
            fixob = value
        End Set
    End Property
    Public Property M_trocvd As String
        Get
            Return trocvd
        End Get
        Set(value As String)
            trocvd = value
        End Set
    End Property
    Public Property M_cac As String
        Get
            Return cac
        End Get
        Set(value As String)
            cac = value
        End Set
    End Property
    Public Property M_limpgo As String
        Get
            Return limpgo
        End Get
        Set(value As String)
            limpgo = value
        End Set
    End Property
    Public Property M_limpca As String
        Get
            Return limpca
        End Get
        Set(value As String)
            limpca = value
        End Set
    End Property
    Public Property M_instom As String
        Get
            Return instom
        End Get
        Set(value As String)
            instom = value
        End Set
    End Property
    Public Property M_lubfec As String
        Get
            Return lubfec
        End Get
        Set(value As String)
            lubfec = value
        End Set
    End Property
    Public Property M_revhid As String
        Get
            Return revhid
        End Get
        Set(value As String)
            revhid = value
        End Set
    End Property
    Public Property M_revele As String
        Get
            Return revele
        End Get
        Set(value As String)
            revele = value
        End Set
    End Property
    Public Property M_ckupdesc As String
        Get
            Return ckupdesc
        End Get
        Set(value As String)
            ckupdesc = value
        End Set
    End Property
    Public Property M_pcuti As String
        Get
            Return pcuti
        End Get
        Set(value As String)
            pcuti = value
        End Set
    End Property
    Public Property M_dex As String
        Get
            Return dex
        End Get
        Set(value As String)
            dex = value
        End Set
    End Property
    Public Property M_nomepro As String
        Get
            Return nomepro
        End Get
        Set(value As String)
            nomepro = value
        End Set
    End Property
    Public Property M_asscli As String
        Get
            Return asscli
        End Get
        Set(value As String)
            asscli = value
        End Set
    End Property
    Public Property M_avarias As String
        Get
            Return avarias
        End Get
        Set(value As String)
            avarias = value
        End Set
    End Property
    Public Property M_dp As String
        Get
            Return dp
        End Get
        Set(value As String)
            dp = value
        End Set
    End Property
    Public Property M_vtr As String
        Get
            Return vtr
        End Get
        Set(value As String)
            vtr = value
        End Set
    End Property
    Public Property M_ce As String
        Get
            Return ce
        End Get
        Set(value As String)
            ce = value
        End Set
    End Property
    Public Property M_pe As String
        Get
            Return pe
        End Get
        Set(value As String)
            pe = value
        End Set
    End Property
    Public Property M_mg As String
        Get
            Return mg
        End Get
        Set(value As String)
            mg = value
        End Set
    End Property
    Public Property M_fotoanexa As String
        Get
            Return fotoanexa
        End Get
        Set(value As String)
            fotoanexa = value
        End Set
    End Property
    Public Property M_uf As String
        Get
            Return uf
        End Get
        Set(value As String)
            uf = value
        End Set
    End Property
    Public Property M_bairro As String
        Get
            Return bairro
        End Get
        Set(value As String)
            bairro = value
        End Set
    End Property
    Public Property M_endereco As String
        Get
            Return endereco
        End Get
        Set(value As String)
            endereco = value
        End Set
    End Property
    Public Property M_empresa As String
        Get
            Return empresa
        End Get
        Set(value As String)
            empresa = value
        End Set
    End Property
    Public Property M_idempresa As Integer
        Get
            Return idempresa
        End Get
        Set(value As Integer)
            idempresa = value
        End Set
    End Property
    Public Property M_cliente As String
        Get
            Return cliente
        End Get
        Set(value As String)
            cliente = value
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
    Public Property M_codigo As String
        Get
            Return codigo
        End Get
        Set(value As String)
            codigo = value
        End Set
    End Property
    Public Property M_numos As String
        Get
            Return numos
        End Get
        Set(value As String)
            numos = value
        End Set
    End Property
    Public Property M_data As Date
        Get
            Return data
        End Get
        Set(value As Date)
            data = value
        End Set
    End Property
    Public Property M_cidade As String
        Get
            Return cidade
        End Get
        Set(value As String)
            cidade = value
        End Set
    End Property
    Public Property M_idpro As Integer
        Get
            Return idpro
        End Get
        Set(value As Integer)
            idpro = value
        End Set
    End Property
    Public Property M_horachegada As String
        Get
            Return horachegada
        End Get
        Set(value As String)
            horachegada = value
        End Set
    End Property
    Public Property M_horasaida As String
        Get
            Return horasaida
        End Get
        Set(value As String)
            horasaida = value
        End Set
    End Property
    Public Property M_horaini As String
        Get
            Return horaini
        End Get
        Set(value As String)
            horaini = value
        End Set
    End Property
    Public Property M_senha As String
        Get
            Return senha
        End Get
        Set(value As String)
            senha = value
        End Set
    End Property
    Public Property M_outros As String
        Get
            Return outros
        End Get
        Set(value As String)
            outros = value
        End Set
    End Property
    Public Property M_produto As String
        Get
            Return produto
        End Get
        Set(value As String)
            produto = value
        End Set
    End Property
    Public Property M_operadora As String
        Get
            Return operadora
        End Get
        Set(value As String)
            operadora = value
        End Set
    End Property
    Public Property M_km As String
        Get
            Return km
        End Get
        Set(value As String)
            km = value
        End Set
    End Property
    ''' <summary>
    ''' This is a shared buffer for the statement being built; each method assigns it fresh before
    ''' every EXECUTAR_COMANDO call, so its value after a call is only the last statement run.
    ''' </summary>
    Dim sql As String

    ''' <summary>
    ''' This deletes the agenda row matching idagenda and then always shows the confirmation box
    ''' once the command returns. The id is embedded as a quoted literal; for example, idagenda 42
    ''' gives "delete from agenda where idagenda ='42'", and MySQL compares the quoted text against
    ''' the column. No statement here touches the ordemservico table.
    ''' </summary>
    Public Sub excluiros()

        sql = "delete from agenda where idagenda ='" & idagenda & "'"
        banco.EXECUTAR_COMANDO(sql)
        MessageBox.Show("Ordem de Serviço Removida com Sucesso")
    End Sub

    ''' <summary>
    ''' This copies the order's address fields onto the customer row whose id equals idcliente.
    ''' endereco, bairro and cidade first have every apostrophe removed and are then escaped; for
    ''' example, "Rua D'Ajuda" is stored as "Rua DAjuda". uf and complemento are only escaped, so an
    ''' apostrophe in them is kept. Leaving idcliente at its default 0 targets id '0'.
    ''' </summary>
    Public Sub alterar()
        ' NOVO ENDEREÇO
        sql = " update clientes set endereco    = '" & MySqlHelper.EscapeString(endereco.Replace("'", "")) & "' " _
              & " , bairro        = '" & MySqlHelper.EscapeString(bairro.Replace("'", "")) & "' " _
               & " , cidade        = '" & MySqlHelper.EscapeString(cidade.Replace("'", "")) & "' " _
              & " , estado        = '" & MySqlHelper.EscapeString(uf) & "' " _
               & " , complemento   = '" & MySqlHelper.EscapeString(complemento) & "' " _
              & " where id       =  '" & idcliente & "' "
        ' Exactly one statement is sent here; nothing in the ordemservico table changes in this
        ' method.
        banco.EXECUTAR_COMANDO(sql)
    End Sub

    ''' <summary>
    ''' This moves the agenda entry to the professional idpro and resets its status columns to the
    ''' text values 'N' and 'False'. recusado and acaminho become 'N', while presente and nolocal
    ''' become 'False', so the two groups keep different text conventions for "no".
    ''' </summary>
    Public Sub alterarprofissional()  'atualizar app
        sql = " update agenda set idfuncionario    = '" & idpro & "' " _
             & ",recusado    = '" & "N" & "' " _
               & ",presente    = '" & "False" & "' " _
               & ",acaminho    = '" & "N" & "' " _
               & ",nolocal    = '" & "False" & "' " _
             & " where idagenda       =  '" & idagenda & "' "

        ' The agenda row is updated before the ordemservico flag is set, so the reassignment is
        ' already written when the flag is raised.
        banco.EXECUTAR_COMANDO(sql)
        ' This marks atualizar as the text 'True' on every ordemservico row linked to the same
        ' idagenda, not just one order.
        sql = " update ordemservico set atualizar    = '" & "True" & "' " _
           & " where idagenda       =  '" & idagenda & "' "
        banco.EXECUTAR_COMANDO(sql)
    End Sub
    ''' <summary>
    ''' This overwrites the checklist, equipment and report columns of the ordemservico row matching
    ''' idordemservico with the current field values. Every text value is escaped with
    ''' MySqlHelper.EscapeString. data is written as yyyy-MM-dd, so 5 March 2024 becomes
    ''' '2024-03-05', and an unset Date field gives '0001-01-01'. asscli, asscli2, asspres,
    ''' fotoanexa and barra are not part of this statement, so setting them has no effect here.
    ''' </summary>
    Public Sub alteraros()
        'alterahorachegada
        sql = " update ordemservico set horachegada    = '" & MySqlHelper.EscapeString(horachegada) & "' " _
              & " , horasaida        = '" & MySqlHelper.EscapeString(horasaida) & "' " _
              & " , mg        = '" & MySqlHelper.EscapeString(mg) & "' " _
              & " , pe        = '" & MySqlHelper.EscapeString(pe) & "' " _
              & " , ce        = '" & MySqlHelper.EscapeString(ce) & "' " _
              & " , vtr        = '" & MySqlHelper.EscapeString(vtr) & "' " _
              & " , dp        = '" & MySqlHelper.EscapeString(dp) & "' " _
              & " , avarias        = '" & MySqlHelper.EscapeString(avarias) & "' " _
              & " , dex        = '" & MySqlHelper.EscapeString(dex) & "' " _
               & " , pcuti        = '" & MySqlHelper.EscapeString(pcuti) & "' " _
              & " , revele        = '" & MySqlHelper.EscapeString(revele) & "' " _
               & " , revhid        = '" & MySqlHelper.EscapeString(revhid) & "' " _
              & " , lubfec        = '" & MySqlHelper.EscapeString(lubfec) & "' " _
              & " , instom        = '" & MySqlHelper.EscapeString(instom) & "' " _
              & " , limpca        = '" & MySqlHelper.EscapeString(limpca) & "' " _
               & " , limpgo        = '" & MySqlHelper.EscapeString(limpgo) & "' " _
              & " , cac        = '" & MySqlHelper.EscapeString(cac) & "' " _
              & " , trocvd        = '" & MySqlHelper.EscapeString(trocvd) & "' " _
              & " , fixob        = '" & MySqlHelper.EscapeString(fixob) & "' " _
              & " , troclamp        = '" & MySqlHelper.EscapeString(troclamp) & "' " _
              & " , remove        = '" & MySqlHelper.EscapeString(remove) & "' " _
               & " , numos        = '" & MySqlHelper.EscapeString(numos) & "' " _
              & " , data        = '" & Format(data, "yyyy-MM-dd") & "' " _
              & " , usuario        = '" & MySqlHelper.EscapeString(usuario) & "' " _
            & " , senha        = '" & MySqlHelper.EscapeString(senha) & "' " _
              & " , outros       = '" & MySqlHelper.EscapeString(outros) & "' " _
              & " , equipamento  = '" & MySqlHelper.EscapeString(equipamento) & "' " _
              & " , marcamodelo  = '" & MySqlHelper.EscapeString(marcamodelo) & "' " _
             & " , km  = '" & MySqlHelper.EscapeString(km) & "' " _
              & " , produto  = '" & MySqlHelper.EscapeString(produto) & "' " _
              & " , operadora  = '" & MySqlHelper.EscapeString(operadora) & "' " _
             & " , laudo  = '" & MySqlHelper.EscapeString(laudo) & "' " _
             & " , orcamento  = '" & MySqlHelper.EscapeString(M_orcamento) & "' " _
              & " where idordemservico      =  '" & idordemservico & "' "
        ' A single UPDATE is issued; if idordemservico matches no row, nothing is written, and the
        ' form steps below still run.
        banco.EXECUTAR_COMANDO(sql)
        ' This reaches the ordemservicoe form directly: labelatu is shown and its Timer1 started
        ' as soon as the command returns. The class can therefore only be used where that form
        ' exists.
        ordemservicoe.labelatu.Visible = True
        ordemservicoe.Timer1.Start()
    End Sub
    ''' <summary>
    ''' horaini must be hour:minute text, because ":00" is appended to it; for example, "08:30" is
    ''' stored as '08:30:00'. The same value goes to agenda.horaini and then to
    ''' ordemservico.horachegada, so both tables hold the same arrival time for that idagenda. The
    ''' object's own horachegada field is left unchanged.
    ''' </summary>
    Public Sub alterahoraentradaagenda()
        sql = " update agenda set horaini    = '" & MySqlHelper.EscapeString(horaini) & ":00'" _
             & "  where idagenda       =  '" & idagenda & "' "
        ' The agenda row is written first; the second statement reuses the same horaini text and
        ' the same idagenda key.
        banco.EXECUTAR_COMANDO(sql)
        sql = " update ordemservico set horachegada    = '" & MySqlHelper.EscapeString(horaini) & ":00'" _
           & "  where idagenda       =  '" & idagenda & "' "
        banco.EXECUTAR_COMANDO(sql)
    End Sub
    ''' <summary>
    ''' horasaida is saved with ":00" appended into the agenda column named hora, not horasaida, and
    ''' then into ordemservico.horasaida for the same idagenda. For example, "17:45" becomes
    ''' '17:45:00' in both tables.
    ''' </summary>
    Public Sub alterahorasaida()

        sql = " update agenda set hora    = '" & MySqlHelper.EscapeString(horasaida) & ":00'" _
             & "  where idagenda       =  '" & idagenda & "' "
        banco.EXECUTAR_COMANDO(sql)
        ' Here the ordemservico table is matched by idagenda rather than idordemservico, so every
        ' order row tied to that agenda entry receives the same exit time.
        sql = " update ordemservico set horasaida    = '" & MySqlHelper.EscapeString(horasaida) & ":00'" _
           & "  where idagenda       =  '" & idagenda & "' "
        banco.EXECUTAR_COMANDO(sql)

    End Sub
End Class
