' Writes rows of the ativos table, each with a QR code image, and checklist plans in cpmativos,
' with their companion rows, to MySQL. Callers fill the private fields through the M_ properties,
' then call incluir, alterar or excluir for an ativos row, incluircpm for a plan with its 52
' flags, or alterarexec to change one flag of a plan's execution row. Inserts go through
' incluirnovoid so that the generated id can key the dependent rows: qrcod, cpmexecutados and,
' when M_pmoc is "S", the five pmoc tables. Text values pass through esc before being placed in
' SQL text, while QR images are sent as binary parameters. Every method reads the fields as they
' were last set, so set them before calling.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Drawing.Imaging
Imports Zen.Barcode

Public Class clspcm
    ''' <summary>
    ''' Supplies the connection string that incluir, alterar, incluircpm and incluirnovoid use to
    ''' open their own connections, and runs the statements whose generated id is not needed through
    ''' EXECUTAR_COMANDO.
    ''' </summary>
    Dim banco As New Clsbanco
    ''' <summary>
    ''' Key of the ativos row that alterar and excluir target, and the value incluircpm writes into
    ''' cpmativos.idativo. incluir does not set it, so it keeps whatever a caller last assigned.
    ''' </summary>
    Dim idativo As Integer
    Dim nome As String
    Dim numero, serie, transporte, operacao, manutencao, armazenagem, compra As String
    Dim origem, tag, criticidade, local, necessidade As String
    ''' <summary>
    ''' One statement buffer shared by every method. Each method overwrites it before running, so
    ''' its content is only meaningful during a single call.
    ''' </summary>
    Private sql As String
    Dim dep As String
    Private equipamento As String
    Private elaboracao As String
    Private aprovacao As String
    Private periodicidade As Integer
    Dim idcliente As Integer
    Dim idsetor As Integer
    Dim nomecli As String
    ''' <summary>
    ''' The 52 checklist flags of a plan, s1 to s52. They map one to one to columns c1 to c52 of
    ''' cpmativos and to the M_1 to M_52 properties.
    ''' </summary>
    Dim s1, s2, s3, s4, s5, s6, s7, s8, s9, s10, s11, s12, s13, s14, s15, s16, s17, s18, s19, s20, s21, s22, s23, s24 As Boolean
    Dim s25, s26, s27, s28, s29, s30, s31, s32, s33, s34, s35, s36, s37, s38, s39, s40, s41, s42, s43, s44, s45, s46, s47, s48, s49, s50, s51, s52 As Boolean
    Property M_idsetor() As Integer
        Get
            Return idsetor
        End Get
        Set(ByVal Value As Integer)
            idsetor = Value
        End Set
    End Property
    Property M_idcliente() As Integer
        Get
            Return idcliente
        End Get
        Set(ByVal Value As Integer)
            idcliente = Value
        End Set
    End Property
    Property M_nomecli() As String
        Get
            Return nomecli
        End Get
        Set(ByVal Value As String)
            nomecli = Value
        End Set
    End Property
    ''' <summary>
    ''' Declared without a type, so it holds an Object. incluircpm writes it to the pcm column, and
    ''' compares it with "S" to decide whether the pmoc rows and the plan's QR code are created.
    ''' </summary>
    Dim pmocselect
    Property M_pmoc() As String
        Get
            Return pmocselect
        End Get
        Set(ByVal Value As String)
            pmocselect = Value
        End Set
    End Property
    ''' <summary>
    ''' M_1 to M_52 are typed String but back Boolean fields. Setting one converts the text: "True",
    ''' "False", or a numeric string where nonzero means True. Any other text throws a conversion
    ''' error. Reading one returns "True" or "False".
    ''' </summary>
    Property M_1() As String
        Get
            Return s1
        End Get
        Set(ByVal Value As String)
            s1 = Value
        End Set
    End Property
    Property M_2() As String
        Get
            Return s2
        End Get
        Set(ByVal Value As String)
            s2 = Value
        End Set
    End Property
    Property M_3() As String
        Get
            Return s3
        End Get
        Set(ByVal Value As String)
            s3 = Value
        End Set
    End Property
    Property M_4() As String
        Get
            Return s4
        End Get
        Set(ByVal Value As String)
            s4 = Value
        End Set
    End Property
    Property M_5() As String
        Get
            Return s5
        End Get
        Set(ByVal Value As String)
            s5 = Value
        End Set
    End Property
    Property M_6() As String
        Get
            Return s6
        End Get
        Set(ByVal Value As String)
            s6 = Value
        End Set
    End Property
    Property M_7() As String
        Get
            Return s7
        End Get
        Set(ByVal Value As String)
            s7 = Value
        End Set
    End Property
    Property M_8() As String
        Get
            Return s8
        End Get
        Set(ByVal Value As String)
            s8 = Value
        End Set
    End Property
    Property M_9() As String
        Get
            Return s9
        End Get
        Set(ByVal Value As String)
            s9 = Value
        End Set
    End Property
    Property M_10() As String
        Get
            Return s10
        End Get
        Set(ByVal Value As String)
            s10 = Value
        End Set
    End Property
    Property M_11() As String
        Get
            Return s11
        End Get
        Set(ByVal Value As String)
            s11 = Value
        End Set
    End Property
    Property M_12() As String
        Get
            Return s12
        End Get
        Set(ByVal Value As String)
            s12 = Value
        End Set
    End Property
    Property M_13() As String
        Get
            Return s13
        End Get
        Set(ByVal Value As String)
            s13 = Value
        End Set
    End Property
    Property M_14() As String
        Get
            Return s14
        End Get
        Set(ByVal Value As String)
            s14 = Value
        End Set
    End Property
    Property M_15() As String
        Get
            Return s15
        End Get
        Set(ByVal Value As String)
            s15 = Value
        End Set
    End Property
    Property M_16() As String
        Get
            Return s16
        End Get
        Set(ByVal Value As String)
            s16 = Value
        End Set
    End Property
    Property M_17() As String
        Get
            Return s17
        End Get
        Set(ByVal Value As String)
            s17 = Value
        End Set
    End Property
    Property M_18() As String
        Get
            Return s18
        End Get
        Set(ByVal Value As String)
            s18 = Value
        End Set
    End Property
    Property M_19() As String
        Get
            Return s19
        End Get
        Set(ByVal Value As String)
            s19 = Value
        End Set
    End Property
    Property M_20() As String
        Get
            Return s20
        End Get
        Set(ByVal Value As String)
            s20 = Value
        End Set
    End Property
    Property M_21() As String
        Get
            Return s21
        End Get
        Set(ByVal Value As String)
            s21 = Value
        End Set
    End Property
    Property M_22() As String
        Get
            Return s22
        End Get
        Set(ByVal Value As String)
            s22 = Value
        End Set
    End Property
    Property M_23() As String
        Get
            Return s23
        End Get
        Set(ByVal Value As String)
            s23 = Value
        End Set
    End Property
    Property M_24() As String
        Get
            Return s24
        End Get
        Set(ByVal Value As String)
            s24 = Value
        End Set
    End Property
    Property M_25() As String
        Get
            Return s25
        End Get
        Set(ByVal Value As String)
            s25 = Value
        End Set
    End Property
    Property M_26() As String
        Get
            Return s26
        End Get
        Set(ByVal Value As String)
            s26 = Value
        End Set
    End Property
    Property M_27() As String
        Get
            Return s27
        End Get
        Set(ByVal Value As String)
            s27 = Value
        End Set
    End Property
    Property M_28() As String
        Get
            Return s28
        End Get
        Set(ByVal Value As String)
            s28 = Value
        End Set
    End Property
    Property M_29() As String
        Get
            Return s29
        End Get
        Set(ByVal Value As String)
            s29 = Value
        End Set
    End Property
    Property M_30() As String
        Get
            Return s30
        End Get
        Set(ByVal Value As String)
            s30 = Value
        End Set
    End Property
    Property M_31() As String
        Get
            Return s31
        End Get
        Set(ByVal Value As String)
            s31 = Value
        End Set
    End Property
    Property M_32() As String
        Get
            Return s32
        End Get
        Set(ByVal Value As String)
            s32 = Value
        End Set
    End Property
    Property M_33() As String
        Get
            Return s33
        End Get
        Set(ByVal Value As String)
            s33 = Value
        End Set
    End Property
    Property M_34() As String
        Get
            Return s34
        End Get
        Set(ByVal Value As String)
            s34 = Value
        End Set
    End Property
    Property M_35() As String
        Get
            Return s35
        End Get
        Set(ByVal Value As String)
            s35 = Value
        End Set
    End Property
    Property M_36() As String
        Get
            Return s36
        End Get
        Set(ByVal Value As String)
            s36 = Value
        End Set
    End Property
    Property M_37() As String
        Get
            Return s37
        End Get
        Set(ByVal Value As String)
            s37 = Value
        End Set
    End Property
    Property M_38() As String
        Get
            Return s38
        End Get
        Set(ByVal Value As String)
            s38 = Value
        End Set
    End Property
    Property M_39() As String
        Get
            Return s39
        End Get
        Set(ByVal Value As String)
            s39 = Value
        End Set
    End Property
    Property M_40() As String
        Get
            Return s40
        End Get
        Set(ByVal Value As String)
            s40 = Value
        End Set
    End Property
    Property M_41() As String
        Get
            Return s41
        End Get
        Set(ByVal Value As String)
            s41 = Value
        End Set
    End Property
    Property M_42() As String
        Get
            Return s42
        End Get
        Set(ByVal Value As String)
            s42 = Value
        End Set
    End Property
    Property M_43() As String
        Get
            Return s43
        End Get
        Set(ByVal Value As String)
            s43 = Value
        End Set
    End Property
    Property M_44() As String
        Get
            Return s44
        End Get
        Set(ByVal Value As String)
            s44 = Value
        End Set
    End Property
    Property M_45() As String
        Get
            Return s45
        End Get
        Set(ByVal Value As String)
            s45 = Value
        End Set
    End Property
    Property M_46() As String
        Get
            Return s46
        End Get
        Set(ByVal Value As String)
            s46 = Value
        End Set
    End Property
    Property M_47() As String
        Get
            Return s47
        End Get
        Set(ByVal Value As String)
            s47 = Value
        End Set
    End Property
    Property M_48() As String
        Get
            Return s48
        End Get
        Set(ByVal Value As String)
            s48 = Value
        End Set
    End Property
    Property M_49() As String
        Get
            Return s49
        End Get
        Set(ByVal Value As String)
            s49 = Value
        End Set
    End Property
    Property M_50() As String
        Get
            Return s50
        End Get
        Set(ByVal Value As String)
            s50 = Value
        End Set
    End Property
    Property M_51() As String
        Get
            Return s51
        End Get
        Set(ByVal Value As String)
            s51 = Value
        End Set
    End Property
    Property M_52() As String
        Get
            Return s52
        End Get
        Set(ByVal Value As String)
            s52 = Value
        End Set
    End Property

    ''' <summary>
    ''' The text values from M_elaboracao, M_aprovacao, M_equipamento and M_dep are stored only by
    ''' incluircpm. They go into the columns of the same names, with dep feeding the dep column.
    ''' </summary>
    Property M_elaboracao() As String
        Get
            Return elaboracao
        End Get
        Set(ByVal Value As String)
            elaboracao = Value
        End Set
    End Property
    Property M_aprovacao() As String
        Get
            Return aprovacao
        End Get
        Set(ByVal Value As String)
            aprovacao = Value
        End Set
    End Property
    Property M_equipamento() As String
        Get
            Return equipamento
        End Get
        Set(ByVal Value As String)
            equipamento = Value
        End Set
    End Property
    Property M_dep() As String
        Get
            Return dep
        End Get
        Set(ByVal Value As String)
            dep = Value
        End Set
    End Property
    ''' <summary>
    ''' Written as a quoted integer into cpmativos.periodicidade. No unit or range is enforced here.
    ''' </summary>
    Property M_periodicidade() As Integer
        Get
            Return periodicidade
        End Get
        Set(ByVal Value As Integer)
            periodicidade = Value
        End Set
    End Property
    Property M_idativo() As Integer
        Get
            Return idativo
        End Get
        Set(ByVal Value As Integer)
            idativo = Value
        End Set
    End Property
    Property M_nome() As String
        Get
            Return nome
        End Get
        Set(ByVal Value As String)
            nome = Value
        End Set
    End Property
    Property M_numero() As String
        Get
            Return numero
        End Get
        Set(ByVal Value As String)
            numero = Value
        End Set
    End Property
    Property M_serie() As String
        Get
            Return serie
        End Get
        Set(ByVal Value As String)
            serie = Value
        End Set
    End Property
    Property M_transporte() As String
        Get
            Return transporte
        End Get
        Set(ByVal Value As String)
            transporte = Value
        End Set
    End Property
    Property M_operacao() As String
        Get
            Return operacao
        End Get
        Set(ByVal Value As String)
            operacao = Value
        End Set
    End Property
    Property M_manutencao() As String
        Get
            Return manutencao
        End Get
        Set(ByVal Value As String)
            manutencao = Value
        End Set
    End Property
    Property M_armazenagem() As String
        Get
            Return armazenagem
        End Get
        Set(ByVal Value As String)
            armazenagem = Value
        End Set
    End Property
    Property M_compra() As String
        Get
            Return compra
        End Get
        Set(ByVal Value As String)
            compra = Value
        End Set
    End Property
    Property M_origem() As String
        Get
            Return origem
        End Get
        Set(ByVal Value As String)
            origem = Value
        End Set
    End Property
    Property M_tag() As String
        Get
            Return tag
        End Get
        Set(ByVal Value As String)
            tag = Value
        End Set
    End Property
    Property M_criticidade() As String
        Get
            Return criticidade
        End Get
        Set(ByVal Value As String)
            criticidade = Value
        End Set
    End Property
    ''' <summary>
    ''' The same local value is written by incluir and alterar to ativos, and by incluircpm to
    ''' cpmativos, so a plan inherits whatever was last set.
    ''' </summary>
    Property M_local() As String
        Get
            Return local
        End Get
        Set(ByVal Value As String)
            local = Value
        End Set
    End Property
    Property M_necessidade() As String
        Get
            Return necessidade
        End Get
        Set(ByVal Value As String)
            necessidade = Value
        End Set
    End Property


    ''' <summary>
    ''' Inserts one ativos row from the current fields, including the client id and name. When tag
    ''' is non-empty, it then stores a QR code of the tag in qrcod, keyed by the id the insert
    ''' generated.
    ''' </summary>
    Sub incluir()
        ' Apostrophes are removed from numero, manutencao and armazenagem before escaping, so
        ' "12'A" is stored as "12A". The other text fields are only escaped, and idcliente is
        ' written as a quoted number.
        sql = "insert into ativos( nome " &
        ", numero         " &
        ", serie       " &
        ", transporte" &
        ", operacao  " &
        ", manutencao        " &
        ", armazenagem        " &
        ", compra        " &
        ", origem        " &
        ", tag        " &
        ", criticidade        " &
        ", local        " &
        ", necessidade        " &
        ", idcliente        " &
        ", nomecliente        " &
        ") values        ('" & esc(nome) & "' ,'" & esc(Replace(numero, "'", "")) & "','" & esc(serie) & "','" & esc(transporte) & "','" & esc(operacao) & "','" & esc(Replace(manutencao, "'", "")) & "','" & esc(Replace(armazenagem, "'", "")) & "','" & esc(compra) & "','" & esc(origem) & "','" & esc(tag) & "','" & esc(criticidade) & "','" & esc(local) & "','" & esc(necessidade) & "','" & idcliente & "','" & esc(nomecli) & "')"
        ' incluirnovoid returns 0 when the insert fails. In that case the QR row below is still
        ' written, with idativo 0.
        Dim novoid As Integer = incluirnovoid(sql)
        If tag <> "" Then
            ' The new asset's id is the one generated by the insert above, and the QR row is
            ' linked to it.
            Dim barWidth As Integer = 40
            ' A separate connection is opened just for the image insert. It is not shared with the
            ' one incluirnovoid used.
            Dim Cn5 As MySqlConnection = New MySqlConnection(banco.conexao)
            Dim oBarcodeGenerator As BarcodeDraw = BarcodeDrawFactory.CodeQr
            ' The QR code encodes the tag text itself, drawn with 40 as the size argument.
            Dim imgX As Image = oBarcodeGenerator.Draw(tag, barWidth)
            Dim nome As String = "treta10.jpg"
            Dim stream As New MemoryStream()
            ' The image is encoded as JPEG into memory and then disposed. Only the encoded bytes
            ' are kept.
            imgX.Save(stream, ImageFormat.Jpeg)
            imgX.Dispose()
            Dim vet As Byte() = stream.GetBuffer()
            Dim len As UInt32 = stream.Length
            stream.Close()
            Dim cmdi2 As New MySqlCommand("insert qrcod (idativo,qrcod) values (@idativo,@img)", Cn5)
            cmdi2.Parameters.Add("@idativo", MySqlDbType.Int32).Value = novoid
            ' ToArray still returns the written bytes after a MemoryStream is closed, so reading
            ' the image after Close works. Those bytes go in as a VarBinary parameter, not as SQL
            ' text.
            cmdi2.Parameters.Add("@img", MySqlDbType.VarBinary).Value = stream.ToArray
            Cn5.Open()
            If cmdi2.ExecuteNonQuery = 1 Then
            Else
            End If
            Cn5.Close()
        End If
    End Sub
    ''' <summary>
    ''' Rewrites every column of the ativos row whose key is idativo. It calls
    ''' Form1.carregavarservico through the default form instance, refreshes the QR image when tag
    ''' is non-empty, and then shows a confirmation.
    ''' </summary>
    Sub alterar()


        ' The cleanup here differs from incluir. Commas in transporte become dots, so "1,5" is
        ' stored as "1.5", and apostrophes are stripped from operacao and manutencao rather than
        ' from numero and armazenagem.
        sql = " update ativos set nome        = '" & esc(nome) &
    "'  , numero       = '" & esc(numero) &
      "'  , serie          = '" & esc(serie) &
    "'  , transporte           = '" & esc(Replace(transporte, ",", ".")) &
    "'  , operacao       = '" & esc(Replace(operacao, "'", "")) &
    "'  , manutencao       = '" & esc(Replace(manutencao, "'", "")) &
    "'  , armazenagem       = '" & esc(armazenagem) &
    "'  , compra       = '" & esc(compra) &
    "'  , origem       = '" & esc(origem) &
    "'  , tag       = '" & esc(tag) &
    "'  , criticidade       = '" & esc(criticidade) &
    "'  , local       = '" & esc(local) &
    "'  , necessidade       = '" & esc(necessidade) &
    "'  , idcliente       = '" & idcliente &
    "'  , nomecliente       = '" & esc(nomecli) &
    "'  where idativo   = '" & idativo & "'"
        ' The row update finishes before the form call and the QR step. The ativos row is already
        ' changed even if the image step below throws.
        banco.EXECUTAR_COMANDO(sql)
        Form1.carregavarservico()
        If tag <> "" Then
            Dim barWidth As Integer = 40
            Dim Cn5 As MySqlConnection = New MySqlConnection(banco.conexao)
            Dim oBarcodeGenerator As BarcodeDraw = BarcodeDrawFactory.CodeQr
            ' The image is regenerated from the current tag, so changing the tag replaces the
            ' stored QR content.
            Dim imgX As Image = oBarcodeGenerator.Draw(tag, barWidth)
            Dim nome As String = "treta10.jpg"
            Dim stream As New MemoryStream()
            imgX.Save(stream, ImageFormat.Jpeg)
            imgX.Dispose()
            Dim vet As Byte() = stream.GetBuffer()
            Dim len As UInt32 = stream.Length
            stream.Close()
            ' This updates an existing qrcod row. An asset first saved with an empty tag has no
            ' such row, so when the update affects 0 rows the image is inserted instead.
            Dim cmdi2 As New MySqlCommand("update qrcod set qrcod = @img where idativo=@idativo", Cn5)
            ' Keyed by the idativo field, not by a generated id, because the row already exists.
            cmdi2.Parameters.Add("@idativo", MySqlDbType.Int32).Value = idativo
            cmdi2.Parameters.Add("@img", MySqlDbType.VarBinary).Value = stream.ToArray
            Cn5.Open()
            ' The fallback insert reuses the same command and its two parameters. Only the command
            ' text changes, so the image written is the same one the update tried to store.
            If cmdi2.ExecuteNonQuery = 0 Then
                cmdi2.CommandText = "insert qrcod (idativo,qrcod) values (@idativo,@img)"
                cmdi2.ExecuteNonQuery()
            End If
            Cn5.Close()
        End If
        MessageBox.Show("ATIVO ALTERADO COM SUCESSO")
    End Sub
    ''' <summary>
    ''' Removes only the ativos row whose key is idativo. This method issues no delete against
    ''' qrcod, cpmativos or the other tables written above.
    ''' </summary>
    Sub excluir()
        sql = "delete from ativos where idativo ='" & idativo & "'"
        banco.EXECUTAR_COMANDO(sql)
        MessageBox.Show("REGISTRO REMOVIDO")
    End Sub
    ''' <summary>
    ''' Creates one plan. In order, it inserts cpmativos, gets the generated id, writes a blank
    ''' execution row to cpmexecutados, and, when pmocselect is "S", adds one row to each of five
    ''' pmoc tables plus a QR code of the plan id.
    ''' </summary>
    Sub incluircpm()
        ' The flags are placed in SQL as "True" or "False". They need no esc because a Boolean can
        ' only produce those two words. Apostrophes are stripped from equipamento before it is
        ' escaped. periodicidade, idativo, idcliente and idsetor are written as quoted numbers.
        sql = "insert into cpmativos( dep " &
        ", equipamento         " &
        ", c1       " &
        ", c2" &
        ", c3  " &
        ", c4        " &
        ", c5        " &
        ", c6        " &
        ", c7        " &
        ", c8        " &
        ", c9        " &
        ", c10        " &
        ", c11        " &
        ", c12        " &
        ", c13        " &
        ", c14        " &
        ", c15        " &
        ", c16        " &
        ", c17        " &
        ", c18        " &
        ", c19        " &
        ", c20        " &
        ", c21        " &
        ", c22        " &
        ", c23        " &
        ", c24        " &
        ", c25        " &
        ", c26        " &
        ", c27        " &
        ", c28        " &
        ", c29        " &
        ", c30        " &
        ", c31        " &
        ", c32        " &
        ", c33        " &
        ", c34        " &
        ", c35        " &
        ", c36        " &
        ", c37        " &
        ", c38        " &
        ", c39        " &
        ", c40        " &
        ", c41        " &
        ", c42        " &
        ", c43        " &
        ", c44        " &
        ", c45        " &
        ", c46        " &
        ", c47        " &
        ", c48        " &
        ", c49        " &
        ", c50        " &
        ", c51        " &
        ", c52        " &
        ", elaboracao " &
        ", aprovacao " &
        ", local " &
        ", periodicidade " &
        ", idativo " &
        ", pcm " &
        ", idcliente " &
        ", idsetor ) " &
        "values        ('" & esc(dep) & "' " &
        ",'" & esc(Replace(equipamento, "'", "")) & "'" &
        ",'" & s1 & "'" &
         ",'" & s2 & "'" &
          ",'" & s3 & "'" &
           ",'" & s4 & "'" &
            ",'" & s5 & "'" &
         ",'" & s6 & "'" &
          ",'" & s7 & "'" &
           ",'" & s8 & "'" &
            ",'" & s9 & "'" &
         ",'" & s10 & "'" &
          ",'" & s11 & "'" &
           ",'" & s12 & "'" &
            ",'" & s13 & "'" &
         ",'" & s14 & "'" &
          ",'" & s15 & "'" &
           ",'" & s16 & "'" &
            ",'" & s17 & "'" &
         ",'" & s18 & "'" &
          ",'" & s19 & "'" &
           ",'" & s20 & "'" &
            ",'" & s21 & "'" &
         ",'" & s22 & "'" &
          ",'" & s23 & "'" &
           ",'" & s24 & "'" &
            ",'" & s25 & "'" &
         ",'" & s26 & "'" &
          ",'" & s27 & "'" &
           ",'" & s28 & "'" &
            ",'" & s29 & "'" &
         ",'" & s30 & "'" &
          ",'" & s31 & "'" &
           ",'" & s32 & "'" &
            ",'" & s33 & "'" &
         ",'" & s34 & "'" &
          ",'" & s35 & "'" &
           ",'" & s36 & "'" &
            ",'" & s37 & "'" &
         ",'" & s38 & "'" &
          ",'" & s39 & "'" &
           ",'" & s40 & "'" &
            ",'" & s41 & "'" &
         ",'" & s42 & "'" &
          ",'" & s43 & "'" &
           ",'" & s44 & "'" &
            ",'" & s45 & "'" &
         ",'" & s46 & "'" &
          ",'" & s47 & "'" &
           ",'" & s48 & "'" &
            ",'" & s49 & "'" &
            ",'" & s50 & "'" &
            ",'" & s51 & "'" &
            ",'" & s52 & "'" &
            ",'" & esc(elaboracao) & "'" &
               ",'" & esc(aprovacao) & "'" &
                  ",'" & esc(local) & "'" &
            ",'" & periodicidade & "'" &
            ",'" & idativo & "'" &
                 ",'" & esc(pmocselect) & "'" &
                    ",'" & idcliente & "'" &
                 ",'" & idsetor & "'" &
        ")"
        Dim idcpm As Integer = incluirnovoid(sql)
        ' The plan's id is the one generated by the insert above, and every row inserted below is
        ' keyed by it.
        ' If no id comes back, idcpm stays 0 and no execution row is written. The PMOC rows below
        ' are still inserted, with idcpm 0.
        If idcpm <> 0 Then
            ' The plan id goes into the idativo column of cpmexecutados. Every c1 to c52 starts as
            ' 'false', so a new plan begins with no step marked.
            sql = "insert into cpmexecutados( idativo " &
                    "  , c1        " &
                    ", c2        " &
                    ", c3        " &
                    ", c4        " &
                    ", c5        " &
                    ", c6        " &
                    ", c7        " &
                    ", c8        " &
                    ", c9        " &
                    ", c10        " &
                    ", c11        " &
                    ", c12        " &
                    ", c13        " &
                    ", c14        " &
                    ", c15        " &
                    ", c16        " &
                    ", c17        " &
                    ", c18        " &
                    ", c19        " &
                    ", c20        " &
                    ", c21        " &
                    ", c22        " &
                    ", c23        " &
                    ", c24        " &
                    ", c25        " &
                    ", c26        " &
                    ", c27        " &
                    ", c28        " &
                    ", c29        " &
                    ", c30        " &
                    ", c31        " &
                    ", c32        " &
                    ", c33        " &
                    ", c34        " &
                    ", c35        " &
                    ", c36        " &
                    ", c37        " &
                    ", c38        " &
                    ", c39        " &
                    ", c40        " &
                    ", c41        " &
                    ", c42        " &
                    ", c43        " &
                    ", c44        " &
                    ", c45        " &
                    ", c46        " &
                    ", c47        " &
                    ", c48        " &
                    ", c49        " &
                    ", c50        " &
                    ", c51        " &
                    ", c52        " &
                    ") values        ('" & idcpm & "'" &
                    " ,'false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false','false')"


            banco.EXECUTAR_COMANDO(sql)

        End If


        ' With pmocselect left as Nothing, the comparison treats it as an empty string. The result
        ' is False, and none of the pmoc rows are created.
        If pmocselect = "S" Then
            ' Each of the five tables receives a row holding only idcpm. Their other columns take
            ' whatever the tables default to.
            sql = "insert into mensalpmoc( idcpm " &
                       ") values        ('" & idcpm & "' " &
                       ")"
            banco.EXECUTAR_COMANDO(sql)
            sql = "insert into trimestralpmoc( idcpm " &
                                  ") values        ('" & idcpm & "' " &
                                  ")"
            banco.EXECUTAR_COMANDO(sql)
            sql = "insert into semestralpmoc( idcpm " &
                                ") values        ('" & idcpm & "' " &
                                ")"
            banco.EXECUTAR_COMANDO(sql)


            sql = "insert into controlepmoc( idcpm " &
                                       ") values        ('" & idcpm & "' " &
                                       ")"
            banco.EXECUTAR_COMANDO(sql)
            sql = "insert into ocorrenciapmoc( idcpm " &
                                       ") values        ('" & idcpm & "' " &
                                       ")"
            banco.EXECUTAR_COMANDO(sql)

            'grava qrcode para o pmoc
            Dim barWidth As Integer = 40
            Dim Cn5 As MySqlConnection = New MySqlConnection(banco.conexao)
            Dim oBarcodeGenerator As BarcodeDraw = BarcodeDrawFactory.CodeQr
            ' Here the QR content is the plan id, not a tag. An idcpm of 57 is converted to the
            ' text "57" before drawing.
            Dim imgX As Image = oBarcodeGenerator.Draw(idcpm, barWidth)
            Dim nome As String = "treta10.jpg"
            Dim stream As New MemoryStream()
            imgX.Save(stream, ImageFormat.Jpeg)
            imgX.Dispose()
            Dim vet As Byte() = stream.GetBuffer()
            Dim len As UInt32 = stream.Length
            stream.Close()
            ' This row fills the idcpm column of qrcod, unlike incluir and alterar, which fill
            ' idativo. The same table therefore holds both asset images and plan images.
            Dim cmdi2 As New MySqlCommand("insert qrcod (idcpm,qrcod) values (@idcpm,@img)", Cn5)
            cmdi2.Parameters.Add("@idcpm", MySqlDbType.Int32).Value = idcpm
            cmdi2.Parameters.Add("@img", MySqlDbType.VarBinary).Value = stream.ToArray
            Cn5.Open()
            If cmdi2.ExecuteNonQuery = 1 Then
            Else
            End If
            Cn5.Close()
        End If
    End Sub

    ''' <summary>
    ''' Sets one flag column of a cpmexecutados row. semana names the column, status is the stored
    ''' value, and id is matched against idativo, which incluircpm fills with the plan id. The
    ''' parameters are untyped, so any value that converts to text is accepted.
    ''' </summary>
    Sub alterarexec(id, semana, status)

        ' The column name cannot be escaped like a value, so backticks inside it are doubled. For
        ' example, semana "c7", status "true" and id 12 produce "update cpmexecutados set `c7` =
        ' 'true' where idativo = '12'".
        sql = " update cpmexecutados set `" & Replace(semana, "`", "``") &
         "`        = '" & esc(status) & "' " &
         " where idativo   = '" & esc(id) & "'"

        banco.EXECUTAR_COMANDO(sql)


    End Sub

    ''' <summary>
    ''' Converts a value to text for placing inside quotes in SQL. Nothing and DBNull become an
    ''' empty string, so an unset field is stored as ''. Anything else goes through CStr and then
    ''' MySqlHelper.EscapeString, which backslash-escapes quotes: "d'agua" becomes "d\'agua".
    ''' </summary>
    Private Function esc(ByVal valor As Object) As String
        If valor Is Nothing OrElse TypeOf valor Is DBNull Then Return ""
        Return MySqlHelper.EscapeString(CStr(valor))
    End Function

    ''' <summary>
    ''' Runs an insert as banco.EXECUTAR_COMANDO does (an error is discarded) and returns the id
    ''' that it generated, 0 when it fails.
    ''' </summary>
    Private Function incluirnovoid(ByVal sql As String) As Integer
        ' Each call opens its own connection so that LastInsertedId refers to this command's
        ' insert and no other.
        Dim cnIns As MySqlConnection = New MySqlConnection(banco.conexao)
        Dim cmdIns As New MySqlCommand(sql, cnIns)
        Try
            cnIns.Open()
            cmdIns.ExecuteNonQuery()
            ' LastInsertedId is a Long. An id above Integer.MaxValue makes CInt throw, and the
            ' Catch below turns that into 0 as well.
            Return CInt(cmdIns.LastInsertedId)
        Catch
            ' Any failure, whether opening, executing or converting, yields 0, which callers read
            ' as "no id". The Finally block still closes the connection after either Return.
            Return 0
        Finally
            cnIns.Close()
        End Try
    End Function
End Class
