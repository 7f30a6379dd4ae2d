' Schedules a package of items from the gradejobs grid for one client. grava first requires at
' least one row whose product has type "02" in Form1.servicosuper. It then checks and lowers stock
' for rows of other types, writes agenda, logevento, ordemservico and itens_pedidos rows for each
' "02" row, and finally points the package tables at the agenda id. Before those inserts,
' buscacoordenadas fills the shared latitude and longitude fields. geraqrcod stores a QR image on
' each order just inserted, and textoSql escapes every value concatenated into SQL. All rows
' written in one call share a single ten-digit order number.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Text
Imports System.Xml
Partial Public Class pacoteservico
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' idproduto is reassigned from column 0 of each grid row inside every loop, so the value
    ''' passed in is never read.
    ''' </summary>
    Sub grava(hora, minuto, idproduto, idservicoDN, empresa, operadora, vlorcamento, idcli)
        ' The time string is converted to a Date implicitly. For example, hora 9 and minuto 5 give
        ' "9:5", which Format turns into "09:05" for every insert below.
        Dim dia As Date = hora & ":" & minuto
        Dim hora1 As String = Format(dia, "HH:mm")
        hora1 = Format(CDate(hora1), "HH:mm")

        Dim verificador As Boolean = False

        ' A grid row with no match in Form1.servicosuper counts as no service.
        For i = 0 To gradejobs.Rows.Count - 1

            ' The scan stops at the first row whose product type is "02".
            idproduto = gradejobs.Rows(i).Cells(0).Value
            drc2 = Form1.servicosuper.Select("idproduto='" & idproduto & "'")
            Dim tipop = If(drc2.Length = 0, "", drc2(0).Item(1).ToString)
            If tipop = "02" Then
                verificador = True
                Exit For
            End If

        Next
        ' Without such a row nothing is written at all: no stock change, agenda or order.
        If verificador = False Then

            MessageBox.Show("É necessário ter um serviço junto ao produto para agendar")

        Else

            Dim numos As Integer

            ' The new order number is padded to ten digits; for example, 42 becomes "0000000042".
            ' That exact string is used later both to insert rows and to find their ids again.
            numos = verifica_num_os()

            Dim novonum As Object = numos.ToString
            Dim numosformatada = novonum.PadLeft(10, "0")
            Dim clienteresult

            clienteresult = banco.Consulta(" select * from clientes where id= '" & textoSql(idcli) & "' order by nome")

            ' The client row is read by column position: 1 name, 6 phone, 8 CPF, 23 address, 15
            ' district. If the query returns no row with id other than '0', result2(0) throws and
            ' the method stops before writing anything.
            result2 = clienteresult.Select(" id <> '0' ")
            Dim nome = result2(0).Item(1).ToString
            Dim telefone = result2(0).Item(6).ToString
            Dim cpf = result2(0).Item(8).ToString
            Dim endereco = result2(0).Item(23).ToString
            Dim bairro = result2(0).Item(15).ToString

            ' Writes the latitude and longitude fields. If nothing is found, they keep the
            ' empty value set here.
            latitude = Nothing
            longitude = Nothing
            ' The phone, CPF and district values are passed as the first three address parts, with
            ' an empty postal code. Both fields are cleared just above, so they stay empty if no
            ' location node comes back.
            buscacoordenadas(telefone, cpf, bairro, "")

            ' The coordinates are copied right away so the agenda inserts use this lookup's
            ' result.
            Dim latitude2 = latitude
            Dim longitude2 = longitude

            '############################################################################################################################################
            '############################################################################################################################################
            '############################################################################################################################################
            'VERIFICA ESTOQUE DOS PRODUTOS E DIMINUI AS QUANTIDADES
            '############################################################################################################################################
            '############################################################################################################################################
            '############################################################################################################################################

            '###################################################################ARRAYLIST######################################################################
            Dim lista = New ArrayList
            '###################################################################ARRAYLIST######################################################################

            For i = 0 To gradejobs.Rows.Count - 1
                idproduto = gradejobs.Rows(i).Cells(0).Value
                drc2 = Form1.servicosuper.Select("idproduto='" & idproduto & "'")
                ' This first pass only validates and does not write. It covers rows that have a
                ' match whose type is not "02". Unmatched rows and "02" rows are skipped.
                If drc2.Length > 0 AndAlso drc2(0).Item(1).ToString <> "02" Then
                    Dim dtverifica = MySqlHelper.ExecuteDataset(banco.conexao, "select qtdatu from produtos where idproduto=@id", New MySqlParameter("@id", idproduto)).Tables(0)
                    If dtverifica.Rows.Count > 0 Then
                        Dim qtdverifica As Integer = dtverifica.Rows(0).Item(0).ToString
                        ' A negative stock value skips the check. Otherwise, asking for more than
                        ' the stock aborts before any decrement; for example, qtdatu 3 with a
                        ' quantity of 5 in column 6 shows the message and exits.
                        If qtdverifica >= 0 AndAlso gradejobs.Rows(i).Cells(6).Value > qtdverifica Then
                            MessageBox.Show("Voce está selecionando mais unidades do que o estoque atual possui. Atualmente possuimos" & qtdverifica & " unidades no momento")
                            Exit Sub
                        End If
                    End If
                End If
            Next

            Dim continuar As Boolean = False

            ' Each decrement is written as soon as its row is checked. The quantities of all rows
            ' were already checked above, before any decrement.
            For i = 0 To gradejobs.Rows.Count - 1
                'verifica se é pct ou so prodto para diminuirestoque
                idproduto = gradejobs.Rows(i).Cells(0).Value
                drc2 = Form1.servicosuper.Select("idproduto='" & idproduto & "'")
                ' Rows with no match in servicosuper are not decremented and are not added to
                ' lista, so they get no item row.
                If drc2.Length = 0 Then
                Else
                    Dim tipoitem = drc2(0).Item(1).ToString
                    If tipoitem <> "02" Then


                        Dim dtestoque = banco.Consulta("select qtdatu from produtos where idproduto='" & textoSql(idproduto) & "'")
                        Dim valordoqtdatu As Integer
                        Dim qtquer As Integer
                        If dtestoque.Rows.Count = 0 Then
                            valordoqtdatu = 0
                        Else
                            ' The stock is read again and checked again before each write. With
                            ' qtdatu 10 and a quantity of 3, the update below stores 7.
                            valordoqtdatu = dtestoque.Rows(0).Item(0).ToString
                            If valordoqtdatu < 0 Then
                                valordoqtdatu = 0
                            Else
                                If gradejobs.Rows(i).Cells(6).Value > valordoqtdatu Then
                                    MessageBox.Show("Voce está selecionando mais unidades do que o estoque atual possui. Atualmente possuimos" & valordoqtdatu & " unidades no momento")
                                    Exit Sub
                                End If
                                qtquer = valordoqtdatu - (gradejobs.Rows(i).Cells(6).Value)
                            End If
                        End If
                        sqlstring = "update produtos set qtdatu = '" & qtquer & "' where idproduto = '" & textoSql(idproduto) & "'"
                        banco.EXECUTAR_COMANDO(sqlstring)

                        ' The Form1 product and service caches are reloaded after every decrement,
                        ' so later servicosuper lookups see the new data.
                        Form1.carregavarprodutoestoque()
                        Form1.carregavarservico()

                        ' The row index is kept so this product can be attached as an item once an
                        ' agenda id exists.
                        lista.Add(i)

                    End If
                End If
            Next

            '############################################################################################################################################
            '############################################################################################################################################
            '############################################################################################################################################
            'FIM DE VERIFICA ESTOQUE DOS PRODUTOS E DIMINUI AS QUANTIDADES
            '############################################################################################################################################
            '############################################################################################################################################
            '############################################################################################################################################

            Dim idagenda As Integer

            'GRAVAR OS PROFUTOS QUE NÃO É SUPERSERVIÇO E Q NAo E PACOT DN
            For i = 0 To gradejobs.Rows.Count - 1

                idproduto = gradejobs.Rows(i).Cells(0).Value
                drc2 = Form1.servicosuper.Select("idproduto='" & idproduto & "'")

                Dim tipo = If(drc2.Length = 0, "", drc2(0).Item(1).ToString)

                If tipo = "02" Then

                    ' Each "02" row gets its own agenda entry. The date comes from the
                    ' MonthCalendar1 selection as yyyy-MM-dd, the employee from num_pro and the
                    ' token from deviceid. The product comes from column 10, and sms_envio,
                    ' horaini and prioridade are fixed values.
                    sqlstring = "insert into agenda (idcliente,          idfuncionario,      nome,               hora,               data1,              sms_envio ,         os,          produto,          horaini,          operadora,          latitude,          longitude,          token,          prioridade          ) values ('" & textoSql(idcli) & "','" & num_pro & "','" & textoSql(nome) & "','" & hora1 & "','" & Format(MonthCalendar1.SelectionStart, "yyyy-MM-dd") & "','" & "True" & "','" & numosformatada & "','" & textoSql(gradejobs.Rows(i).Cells(10).Value) & "','" & "::00" & "','" & textoSql(operadora) & "','" & textoSql(latitude2) & "','" & textoSql(longitude2) & "','" & textoSql(deviceid) & "','" & "Normal" & "')"
                    banco.EXECUTAR_COMANDO(sqlstring)

                    ' Takes the highest agenda id of this order number as the one just inserted.
                    ' The log, order and item rows below depend on it.
                    Dim dtmaxage = banco.Consulta("select max(idagenda) from agenda where os='" & numosformatada & "'")

                    ' idagenda is declared outside the loop. When no row comes back, it keeps the
                    ' id from the previous "02" row, or 0 on the first one.
                    If dtmaxage.Rows.Count = 0 Then
                    Else
                        idagenda = dtmaxage.Rows(0).Item(0)
                    End If


                    ' The log entry takes the service text from column 1 and leaves canceladopor
                    ' empty.
                    sqlstring = "insert into logevento (data,                  hora,                  cliente,               funcionario,           servico,               canceladopor,          nomemanipulador,       idagendamento       ) values ('" & Format(MonthCalendar1.SelectionStart, "yyyy-MM-dd") & "','" & hora1 & "','" & textoSql(nome) & "','" & num_pro & "','" & textoSql(gradejobs.Rows(i).Cells(1).Value) & "','" & "" & "','" & textoSql(Form1.nomemanipulador) & "','" & idagenda & "')"
                    banco.EXECUTAR_COMANDO(sqlstring)

                    ' The order row uses columns 1, 10 and 11 of the grid row, plus the client
                    ' values read earlier.
                    sqlstring = "insert into ordemservico (idagenda,          horasaida,      dp,               numos,               data,              barra,          produto,          operadora,          endereco,          bairro,          cidade,          estado          ) values ('" & idagenda & "','" & hora1 & "','" & textoSql(gradejobs.Rows(i).Cells(1).Value) & "','" & numosformatada & "','" & Format(MonthCalendar1.SelectionStart, "yyyy-MM-dd") & "','" & "0" & "','" & textoSql(gradejobs.Rows(i).Cells(10).Value) & "','" & textoSql(gradejobs.Rows(i).Cells(11).Value) & "','" & textoSql(telefone) & "','" & textoSql(endereco) & "','" & textoSql(cpf) & "','" & textoSql(bairro) & "')"
                    banco.EXECUTAR_COMANDO(sqlstring)

                    Dim idos As Integer
                    ' The order id is found the same way as the agenda id: as the highest id
                    ' carrying this order number.
                    Dim dtmaxos = banco.Consulta("select max(idordemservico) from ordemservico where numos='" & numosformatada & "'")

                    If dtmaxos.Rows.Count = 0 Then
                    Else
                        idos = dtmaxos.Rows(0).Item(0)
                    End If

                    ' The QR image encodes the padded order number and is stored on the order row
                    ' just found.
                    geraqrcod(numosformatada, idos)

                    ' This item row belongs to the "02" row itself, with type "M", dn "pctdn" and
                    ' the package id idpacotedn.
                    sqlstring = "insert into itens_pedidos (idagenda,                  idproduto,                  quantidade,               tipo,           preco,           subtotal,              dn ,             idpacoteservico              ) values ('" & idagenda & "','" & textoSql(gradejobs.Rows(i).Cells(0).Value) & "','" & textoSql(gradejobs.Rows(i).Cells(6).Value) & "','" & "M" & "','" & textoSql(gradejobs.Rows(i).Cells(8).Value) & "','" & textoSql(gradejobs.Rows(i).Cells(9).Value) & "','" & "pctdn" & "','" & textoSql(idpacotedn) & "')"
                    banco.EXECUTAR_COMANDO(sqlstring)

                End If
            Next

            ' After the loop, idagenda holds the agenda of the last "02" row. For example, with
            ' rows A ("02"), B (product) and C ("02"), B's item is attached to C's agenda.
            For Each indice As Integer In lista
                sqlstring = "insert into itens_pedidos (idagenda,                  idproduto,                  quantidade,               tipo,           preco,           subtotal,              dn ,             idpacoteservico              ) values ('" & idagenda & "','" & textoSql(gradejobs.Rows(indice).Cells(0).Value) & "','" & textoSql(gradejobs.Rows(indice).Cells(6).Value) & "','" & "M" & "','" & textoSql(gradejobs.Rows(indice).Cells(8).Value) & "','" & textoSql(gradejobs.Rows(indice).Cells(9).Value) & "','" & "pctdn" & "','" & textoSql(idpacotedn) & "')"
                banco.EXECUTAR_COMANDO(sqlstring)
            Next
            '################################################################################################################################################################
            '####################################################################ATUALIZAR TABELAS DO PACOTE DN##############################################################
            '################################################################################################################################################################
            '################################################################################################################################################################
            sqlstring = "update pacoteDN set idagenda='" & idagenda & "' where idpacoteDN='" & textoSql(idpacotedn) & "'"
            ' The package and all of its service rows are linked to that same last agenda id, and
            ' the services are marked ordenada.
            executarcomando(sqlstring)
            sqlstring = "update servicospacotesDN set  ordenada='True', id_agenda='" & idagenda & "' where idpacoteDN='" & textoSql(idpacotedn) & "'"
            executarcomando(sqlstring)
            'SERVICO DN PACOTE SERVICO

            gradejobs.Columns.Clear()
        End If
    End Sub


    ''' <summary>
    ''' Renders numos as a QR code at size 40, saves it as JPEG into memory and writes the bytes
    ''' into ordemservico.qrcod, using parameters for the order id given.
    ''' </summary>
    Private Sub geraqrcod(numos, idordemservico)


        Dim largura As Integer = 40

        Dim connection As New MySqlConnection(banco.conexao)

        Dim qrcodeDrawing As Zen.Barcode.CodeQrBarcodeDraw = Zen.Barcode.BarcodeDrawFactory.CodeQr
        Dim qrCodeImage As System.Drawing.Image = qrcodeDrawing.Draw(numos, largura)

        Dim filePath As String = "treta10.jpg"



        Dim imagebytes As Byte()
        Dim lenght As UInteger

        Dim mstream As New MemoryStream()

        ' MemoryStream.ToArray still returns the content after Close, so the parameter below gets
        ' the full JPEG bytes.
        qrCodeImage.Save(mstream, System.Drawing.Imaging.ImageFormat.Jpeg)
        imagebytes = mstream.GetBuffer
        lenght = mstream.Length

        mstream.Close()

        Dim command As New MySqlCommand("update ordemservico set qrcod=@img where idordemservico=@idordemservico", connection)
        command.Parameters.AddWithValue("@img", mstream.ToArray())
        command.Parameters.AddWithValue("@idordemservico", idordemservico)

        ' The connection is opened only for this single update. The Finally block closes it and
        ' disposes the command and image, even if the update throws.
        Try
            connection.Open()
            If command.ExecuteNonQuery() = 1 Then
            Else
            End If
        Finally
            connection.Close()
            command.Dispose()
            qrCodeImage.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Concatenating with "" turns Nothing into an empty string and any other value into its text.
    ''' MySqlHelper.EscapeString then escapes it for use inside the single-quoted SQL literals built
    ''' in grava.
    ''' </summary>
    Private Function textoSql(valor As Object) As String
        Return MySqlHelper.EscapeString("" & valor)
    End Function

    ''' <summary>
    ''' Writes the class fields latitude and longitude from a Google Geocoding XML lookup and
    ''' returns no value. Callers read those fields after the call.
    ''' </summary>
    Private Function buscacoordenadas(endereco, cidade, estado, cep)
        Dim url As String
        Dim endereco1 As String = String.Empty
        Dim cidade1 As String = String.Empty
        Dim estado1 As String = String.Empty
        Dim cep1 As String = String.Empty
        Dim construter As New StringBuilder


        ' Each non-empty part is URI-escaped, spaces are turned from %20 into +, and the part is
        ' followed by ",+". For example, "Rua A" becomes "Rua+A,+". The postal code is escaped but
        ' keeps %20 and gets no separator.
        If endereco <> String.Empty Then
            endereco1 = Uri.EscapeDataString(endereco).Replace("%20", "+")
            construter.Append(endereco1 & ",+")
        End If
        If cidade <> String.Empty Then
            cidade1 = Uri.EscapeDataString(cidade).Replace("%20", "+")
            construter.Append(cidade1 & ",+")
        End If
        If estado <> String.Empty Then
            estado1 = Uri.EscapeDataString(estado).Replace("%20", "+")
            construter.Append(estado1 & ",+")
        End If
        If cep <> String.Empty Then
            cep1 = Uri.EscapeDataString(cep.ToString)
            construter.Append(cep1)
        End If
        Dim enderecoParaBusca As String = construter.ToString

        url = "https://maps.googleapis.com/maps/api/geocode/xml?address=" & enderecoParaBusca & "&key=" & Form1.chavegooglemaps

        Dim doc As New XmlDocument
        Try
            ' Any load failure is swallowed. The document stays empty, the node list below is
            ' empty and both fields keep their current values.
            doc.Load(url)
        Catch

        End Try

        Dim xnList As XmlNodeList = doc.SelectNodes("/GeocodeResponse/result/geometry/location")


        ' Every location node overwrites the fields, so when several results come back the last
        ' one wins. Child 0 is read as latitude and child 1 as longitude.
        For Each node As XmlNode In xnList

            latitude = node.ChildNodes.Item(0).InnerText

            longitude = node.ChildNodes.Item(1).InnerText

        Next

    End Function

    ''' <summary>
    ''' When a grid cell opens a combo box editor, this handler sets the drop-down style and suggest
    ''' autocomplete, then disables the control. As a result, combo cells cannot be changed through
    ''' editing.
    ''' </summary>
    Private Sub gradejobs_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles gradejobs.EditingControlShowing

        If TypeOf e.Control Is DataGridViewComboBoxEditingControl Then
            DirectCast(e.Control, ComboBox).DropDownStyle = ComboBoxStyle.DropDown
            DirectCast(e.Control, ComboBox).AutoCompleteSource = AutoCompleteSource.CustomSource
            DirectCast(e.Control, ComboBox).AutoCompleteMode = AutoCompleteMode.Suggest
            DirectCast(e.Control, ComboBox).Enabled = False

        End If
    End Sub
End Class
