Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms
Imports agsXMPP
Imports System.Threading.Thread
Imports System.Media
Imports agsXMPP.Xml.Dom
Imports System.Xml
Imports System.IO
Imports System.Data.OleDb
Imports System.Net
Imports System.Text
Partial Public Class agenda
    Inherits System.Windows.Forms.Form

    Private Sub txtcategoria_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcategoria.SelectedValueChanged

        If txtcategoria.Text = "Todos" Then

            nomes.Visible = False
            Label3.Visible = False
        Else
            nomes.Visible = True
            Label3.Visible = True
        End If

        categoria = txtcategoria.Text
        carrega_combofuncionario()
        Consulta()
    End Sub
    ''' <summary>
    ''' Hides columns and sets widths on gradealemao according to how many columns its bound
    ''' DataTable has, with each count corresponding to one query shape. Any exception ends the
    ''' method silently, so settings after the failing line are not applied.
    ''' </summary>
    Sub esconder()
        Try
            Dim teste = gradealemao.Columns.Count
            Dim dtagendatotal As New DataTable
            ' The DataSource replaces the New DataTable. A source that is not a DataTable throws
            ' here and is swallowed.
            dtagendatotal = gradealemao.DataSource
            If dtagendatotal.Columns.Count = 10 Then
                gradealemao.Columns.Item(0).Visible = False
                gradealemao.Columns.Item(1).Visible = False
                gradealemao.Columns.Item(2).Visible = False
                gradealemao.Columns.Item(7).Visible = False
            ElseIf dtagendatotal.Columns.Count = 11 Then
                gradealemao.Columns.Item(0).Visible = False
                gradealemao.Columns.Item(1).Visible = False
                gradealemao.Columns.Item(2).Visible = False
                gradealemao.Columns.Item(7).Visible = False

                gradealemao.Columns.Item(9).Visible = False
                gradealemao.Columns.Item(10).Visible = False


            ElseIf dtagendatotal.Columns.Count = 36 Then
                gradealemao.Columns.Item(0).Visible = False
                gradealemao.Columns.Item(1).Visible = False
                gradealemao.Columns.Item(2).Visible = False
                gradealemao.Columns.Item(3).Visible = False
                gradealemao.Columns.Item(4).Visible = False
                gradealemao.Columns.Item(9).Visible = False
                gradealemao.Columns.Item(10).Visible = False
                gradealemao.Columns.Item(11).Visible = False
                gradealemao.Columns.Item(12).Visible = False
                gradealemao.Columns.Item(13).Visible = False
                gradealemao.Columns.Item(16).Visible = False
                gradealemao.Columns.Item(17).Visible = False
                gradealemao.Columns.Item(19).Visible = False
                gradealemao.Columns.Item(21).Visible = False
                gradealemao.Columns.Item(22).Visible = False
                gradealemao.Columns.Item(23).Visible = False
                gradealemao.Columns.Item(25).Visible = False
                gradealemao.Columns.Item(26).Visible = False
                gradealemao.Columns.Item(27).Visible = False
                gradealemao.Columns.Item(29).Visible = False
                gradealemao.Columns.Item(30).Visible = False
                gradealemao.Columns.Item(31).Visible = False
                gradealemao.Columns.Item(32).Visible = False
                gradealemao.Columns.Item(33).Visible = False
                gradealemao.Columns.Item(34).Visible = False
                gradealemao.Columns.Item(35).Visible = False
                gradealemao.Columns.Item(36).Visible = False
            ElseIf dtagendatotal.Columns.Count = 43 Then
                gradealemao.Columns.Item(0).Visible = False
                gradealemao.Columns.Item(1).Visible = False
                gradealemao.Columns.Item(2).Visible = False
                gradealemao.Columns.Item(3).Visible = False
                gradealemao.Columns.Item(4).Visible = False
                gradealemao.Columns.Item(9).Visible = False
                gradealemao.Columns.Item(10).Visible = False
                gradealemao.Columns.Item(11).Visible = False
                gradealemao.Columns.Item(12).Visible = False
                gradealemao.Columns.Item(13).Visible = False
                gradealemao.Columns.Item(16).Visible = False
                gradealemao.Columns.Item(17).Visible = False
                gradealemao.Columns.Item(19).Visible = False
                gradealemao.Columns.Item(21).Visible = False
                gradealemao.Columns.Item(22).Visible = False
                gradealemao.Columns.Item(23).Visible = False
                gradealemao.Columns.Item(25).Visible = False
                gradealemao.Columns.Item(26).Visible = False
                gradealemao.Columns.Item(27).Visible = False
                gradealemao.Columns.Item(29).Visible = False
                gradealemao.Columns.Item(30).Visible = False
                gradealemao.Columns.Item(31).Visible = False
                gradealemao.Columns.Item(32).Visible = False
                gradealemao.Columns.Item(33).Visible = False
                gradealemao.Columns.Item(34).Visible = False
                gradealemao.Columns.Item(35).Visible = False
                gradealemao.Columns.Item(36).Visible = False
                gradealemao.Columns.Item(37).Visible = False
                gradealemao.Columns.Item(38).Visible = False
                gradealemao.Columns.Item(39).Visible = False
                gradealemao.Columns.Item(40).Visible = False
                gradealemao.Columns.Item(41).Visible = False
                gradealemao.Columns.Item(42).Visible = False
                gradealemao.Columns.Item(5).Width = 100
                gradealemao.Columns.Item(6).Width = 120
                gradealemao.Columns.Item(7).Width = 100
                gradealemao.Columns.Item(14).Width = 110
                gradealemao.Columns.Item(15).Width = 80
                gradealemao.Columns.Item(18).Width = 80
                gradealemao.Columns.Item(20).Width = 80
                gradealemao.Columns.Item(24).Width = 80
                gradealemao.Columns.Item(28).Width = 80
                gradealemao.Columns.Item(43).Width = 40
                gradealemao.Columns.Item(44).Width = 40
                gradealemao.Columns.Item(45).Width = 40

            ElseIf dtagendatotal.Columns.Count = 12 Then
                ' The 12-column shape turns column 3 back on.
                gradealemao.Columns.Item(3).Visible = True
                gradealemao.Columns.Item(8).Visible = False
                gradealemao.Columns.Item(9).Visible = False
            ElseIf dtagendatotal.Columns.Count = 15 Then
                gradealemao.Columns.Item(0).Visible = False
                gradealemao.Columns.Item(1).Visible = False
                gradealemao.Columns.Item(2).Visible = False
                gradealemao.Columns.Item(6).Visible = False
                gradealemao.Columns.Item(7).Visible = False
                gradealemao.Columns.Item(8).Visible = False
                gradealemao.Columns.Item(9).Visible = False
                gradealemao.Columns.Item(10).Visible = False
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Clicking a column header stops the Timer1 refresh and switches the indicators to off. It
    ''' does the same as picon_Click but leaves ultimostatus unchanged.
    ''' </summary>
    Private Sub gradealemao_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles gradealemao.ColumnHeaderMouseClick
        Try
            Timer1.Stop()
            picoff.Visible = True
            desligado.Visible = True
            picon.Visible = False
            ligado.Visible = False
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Restarts Timer1 and shows the on indicators. picon_Click reverses this, and both set
    ''' ultimostatus to True.
    ''' </summary>
    Sub picoff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picoff.Click
        ultimostatus = True
        Timer1.Start()
        picoff.Visible = False
        desligado.Visible = False
        picon.Visible = True
        ligado.Visible = True

    End Sub
    Sub picon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picon.Click
        ultimostatus = True
        Timer1.Stop()
        picoff.Visible = True
        desligado.Visible = True
        picon.Visible = False
        ligado.Visible = False
    End Sub
    ''' <summary>
    ''' Opens the client registration form for the id in cell 11 of gradealemao, reloading it the
    ''' same way as the gradeorcamento handler. Errors are ignored.
    ''' </summary>
    Private Sub btncadastro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            If gradealemao.CurrentRow.Cells(11).Value.ToString <> Nothing Then
                cadastrocliente.Show()
                cadastrocliente.status = gradealemao.CurrentRow.Cells(11).Value.ToString
                cadastrocliente.cadastrocliente_Load(sender, e)
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Looks up the active professional whose id matches the second argument and whose latitude and
    ''' longitude are set. It sends that position as the origin and the given address as the
    ''' destination to the Distance Matrix XML service, then shows the first two text values of the
    ''' reply in lbprev and lbdis on Panel3. Nothing is returned.
    ''' </summary>
    Private Function checar_proximidade(ByVal endereco, ByVal idfuncionario)
        Dim urldistancematrix As String = "https://maps.googleapis.com/maps/api/distancematrix/xml?origins="
        Dim enderecos As Object
        Dim lat, lng, tmp As Object
        Dim idprofissional, nomeprofissional As Object
        Dim url, sqlstring As String
        Dim proxyHTTP As WebClient
        Dim resultado As Array
        Dim ileitor As XmlTextReader
        Dim ijanela As Integer
        Dim tabela_m, tabela_mm As DataTable
        Dim duracao, distancia As String
        Dim resultado2 As Array
        Dim iTexto2 As String

        sqlstring = "select idfuncionario,nome,latitude,longitude from profissional where latitude <> '" & "' and longitude <> '" & "' and idfuncionario ='" & idfuncionario & "' and ativo ='True'"


        tabela_m = banco.Consulta(sqlstring)
        ' With no matching professional, only the message is shown and no request is made.
        If tabela_m.Rows.Count = 0 Then
            MessageBox.Show("O profissional não está logado no aplicativo.")
            Exit Function
        End If
        For i = 0 To tabela_m.Rows.Count - 1
            idprofissional = tabela_m.Rows(i).Item(0)
            nomeprofissional = tabela_m.Rows(i).Item(1)
            lat = tabela_m.Rows(i).Item(2)
            lng = tabela_m.Rows(i).Item(3)

            ' Each coordinate pair is appended as "lat,lng|". Example: -23.5 and -46.6 give
            ' "-23.5,-46.6|", so tmp ends with a pipe.
            If Not IsDBNull(lat) And Not IsDBNull(lng) Then
                enderecos = enderecos + lat & "," & lng & "|"
                tmp = enderecos

            End If


        Next
        ' EscapeDataString encodes "+" as %2B. Turning it back into "+" keeps the plus-joined
        ' words as separate terms, so "Rua+A" stays "Rua+A", while any remaining spaces become
        ' %20.
        url = urldistancematrix & tmp & "&destinations=" & Uri.EscapeDataString(endereco & "").Replace("%2B", "+") & "&mode=CAR&language=PT&sensor=false&key=" & Form1.chavegooglemaps & " "


        proxyHTTP = New WebClient
        proxyHTTP.Encoding = Encoding.UTF8
        iTexto2 = proxyHTTP.DownloadString(url)
        proxyHTTP.Dispose()

        ' The XmlTextReader fetches the URL itself and reads the reply as XML, with DTDs ignored.
        ileitor = New XmlTextReader(url)
        ileitor.DtdProcessing = DtdProcessing.Ignore
        ijanela = 0


        tabela_mm = New DataTable()

        Dim teste As New Stack
        Dim teste2 As New Stack

        'criando as colunas da tabela
        tabela_mm.Columns.Add("id", GetType(System.Int32))
        tabela_mm.Columns.Add("nome", GetType(System.String))
        tabela_mm.Columns.Add("latitude", GetType(System.String))
        tabela_mm.Columns.Add("longitude", GetType(System.DateTime))
        tabela_mm.Columns.Add("duracao", GetType(System.String))
        tabela_mm.Columns.Add("distancia", GetType(System.DateTime))
        ' Every "text" element is read in document order. Even positions (0, 2, …) are pushed onto
        ' teste2 and odd positions onto teste. Example: texts A, B, C, D put A and C in teste2 and
        ' B and D in teste.
        While ileitor.Read()

            If ileitor.NodeType = XmlNodeType.Element AndAlso ileitor.Name = "text" Then
                If ijanela Mod 2 = 0 Then
                    teste2.Push(ileitor.ReadElementString())
                Else
                    teste.Push(ileitor.ReadElementString())
                End If
                ijanela += 1
            End If


        End While
        ileitor.Close()
        resultado = teste.ToArray
        resultado2 = teste2.ToArray
        ' Stack.ToArray returns the last pushed item first, so reversing restores document order
        ' and index 0 is the first text of each stack. With no text elements, index 0 throws, and
        ' that exception goes to the caller.
        Array.Reverse(resultado)
        Array.Reverse(resultado2)
        duracao = resultado(0)
        distancia = resultado2(0)
        Panel3.Visible = True
        Panel3.BringToFront()
        lbprev.Text = distancia
        lbdis.Text = duracao

    End Function

    ''' <summary>
    ''' Checks the cancela permission of user idlog, and only 1 allows removal. It deletes the
    ''' booking in vari (item lines, agenda, horaagenda) and marks its logevento row as cancelled by
    ''' removedor. vari must already be set, as the grid handler does.
    ''' </summary>
    Function removecomautorizacao()

        var = banco.Consulta("Select cancela from usuario where id = '" & idlog & "'")
        Dim abrircancela = var.Rows(0).Item(0)
        Dim sqlstring As String

        If abrircancela = 1 Then

            Try
                sqlstring = "delete  from itens_pedidos where idagenda = '" & vari & "'"
                banco.EXECUTAR_COMANDO(sqlstring)

                sqlstring = "delete  from agenda where idagenda = '" & vari & "'"
                banco.EXECUTAR_COMANDO(sqlstring)

                sqlstring = "delete  from horaagenda where idagenda = '" & vari & "'"
                banco.EXECUTAR_COMANDO(sqlstring)

                ' Concatenating removedor with "" turns Nothing into an empty string before
                ' escaping. True is written into the SQL text as 'True'.
                sqlstring = " update logevento set canceladopor        = '" & MySqlHelper.EscapeString(removedor & "") & "'" & _
                "  , cancelado            = '" & True & "' " & _
                " where idagendamento   = '" & vari & "'"
                banco.EXECUTAR_COMANDO(sqlstring)
                MessageBox.Show("AGENDAMENTO REMOVIDO", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' removedor is cleared only after every command succeeds. On failure it keeps its
                ' value.
                removedor = ""
            Catch ex As Exception
                MessageBox.Show("Erro ao excluir o Agendamento", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Dim frm As Form
            Dim aberto As Boolean
            For Each frm In My.Application.OpenForms
                If frm Is My.Forms.m_marcacao Then
                    aberto = True
                    Exit For
                End If
            Next
            ' If that form is not open, the function returns without closing marcacao.
            If aberto = False Then Exit Function
            marcacao.Close()
        Else
            MessageBox.Show("Você não tem permissão para cancelar agendamento. Chame o supervisor")
        End If
    End Function

    ''' <summary>
    ''' Lists free 10-minute slots for the professional named in nomes on datainvertida3, from the
    ''' current time until 21:10. The name lookup takes Rows(0), so an unknown name throws out of
    ''' this handler.
    ''' </summary>
    Private Sub btdetalhes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btdetalhes.Click

        gradelivre.Rows.Clear()

        btdetalhes.Visible = False
        btfecha.Visible = True


        sqlstring2 = "select idfuncionario from profissional where nome= '" & MySqlHelper.EscapeString(nomes.Text) & "'"
        var2 = Consulta(sqlstring2)
        Dim var3 As Integer
        Dim hora As String
        var3 = var2.Rows(0)(0)
        sqlstring2 = "select hora from agenda where data1='" & datainvertida3 & "' and idfuncionario= '" & (var3) & "'"


        var2 = Consulta(sqlstring2)

        ' If the professional has no agenda rows that day, every slot is reported free and the
        ' details grid and buttons are hidden.
        If var2.Rows.Count = 0 Then
            gradelivre.Visible = False
            MessageBox.Show("Este profissional tem todos os horários livres")
            btfecha.Visible = False
            btdetalhes.Visible = False

        Else
            'pegando primeiro horário ocupado
            hora = var2.Rows(0)(0).ToString

            ' Rounds the current minute down to a multiple of ten. Example: 14:37 gives minuAtu
            ' 30, and hora becomes the time 14:30.
            Dim horAtu = Date.Now.Hour
            Dim minuAtu = Date.Now.Minute
            If minuAtu >= 0 And minuAtu < 10 Then
                minuAtu = "00"
            ElseIf minuAtu >= 10 And minuAtu < 20 Then
                minuAtu = "10"
            ElseIf minuAtu >= 20 And minuAtu < 30 Then
                minuAtu = "20"
            ElseIf minuAtu >= 30 And minuAtu < 40 Then
                minuAtu = "30"
            ElseIf minuAtu >= 40 And minuAtu < 50 Then
                minuAtu = "40"
            Else
                minuAtu = "50"
            End If

            hora = CDate(horAtu & ":" & minuAtu)

            ' For a past date the method stops here, with gradelivre already cleared and btfecha
            ' visible.
            If verificadata.Value < Date.Now.Date Then
                Exit Sub
            End If

            ' Steps through the day in 10-minute increments with SOMAHORAS, skipping times earlier
            ' than the current time of day. Each remaining slot is added when horaagenda has no
            ' row for it. Example: at 14:37 the 14:30 slot is skipped and 14:40 through 21:00 are
            ' checked.
            While CDate(hora) < CDate("21:10:00")
                If Not (CDate(hora) < CDate(Date.Now.TimeOfDay.ToString)) Then
                    sqlstring2 = " select hora from horaagenda where data1 =" & datainvertida3 & " and hora= '" & hora & "' and idfuncionario= '" & var3 & "'"
                    Dim x As DataTable = Consulta(sqlstring2)

                    If x.Rows.Count = 0 Then
                        gradelivre.Rows.Add(hora)

                    End If
                End If
                hora = SOMAHORAS(hora, "00:10:00")

            End While
            ' An empty result hides the grid and both buttons.
            If gradelivre.Rows.Count = 0 Then
                MessageBox.Show("Este profissional tem todos os horários livres")
                gradelivre.Visible = False
                btfecha.Visible = False
                btdetalhes.Visible = False
            Else

                gradelivre.Visible = True


            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns to the main grid and hides the free-slot view with its buttons.
    ''' </summary>
    Private Sub btfecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btfecha.Click
        gradealemao.Visible = True
        btdetalhes.Visible = False
        btfecha.Visible = False
        gradelivre.Visible = False
    End Sub

    Private Sub txtcategoria_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtcategoria.SelectedIndexChanged

        If txtcategoria.Text = "Todos" Then

            btdetalhes.Visible = False

        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

    End Sub
    ''' <summary>
    ''' Writes the day's open bookings to the HTML file ARQUIVO: a styled header with column titles,
    ''' one table row per record, then the closing tags. In the WHERE clause, And binds tighter than
    ''' Or. It matches rows with product code 02 that have finalizado 'N' on the date selected in
    ''' verificadata, or any row on that date where finalizado is null.
    ''' </summary>
    Function gravahtml()
        sqlstringagenda = "Select " & _
" agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado" & _
",concat (agenda.horaini,' - ',agenda.hora)as Hora" & _
",profissional.nome as Profissional, agenda.nome as Cliente," & _
" produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo," & _
"agenda.presente,concat(ordemservico.numos,'/',ordemservico.barra) as OS,TIMEDIFF(NOW()," & _
"(select concat(agenda.data1, ' ',agenda.hora) from agenda where agenda.idagenda=ordemservico.idagenda))  as TD from" & _
" agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = " & _
"itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional " & _
"on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left " & _
" join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda" & _
" left join itens_pedidos on agenda.idagenda = " & _
"itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where  produtos.codigo = 02 and xx.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and xx.finalizado='N' or " & _
"xx.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and xx.finalizado is null order by agenda.hora asc"
        ' The query runs outside the Try, so a database error leaves this function unhandled.
        ' Errors while writing the file are swallowed by the empty Catch.
        Dim ag As DataTable = Consulta(sqlstringagenda)
        Try
            Dim escrever As StreamWriter = New StreamWriter(ARQUIVO)

            Try


                ' The box height is 135 plus 20 px per row. Example: 5 rows give 135 + (4*20 + 20)
                ' = 235px, and no rows give 135px.
                cabecalho = "<html><head><meta http-equiv='Content-Type' content='text/html'; charset=utf-8>" + _
            "<title>Agenda OFF LINE</b><br></title>" + _
    " <style type='text/css'><!-- " + _
      "#main {" + _
            "	margin: 0 auto;" + _
            "	width: 1100px;" + _
        "} " + _
        "#Div {background-color:rgb(255,221,238);width:954px;height:" & 135 + ((ag.Rows.Count - 1) * 20 + 20) & "px;border-color:rgb(133,59,120);border-width:1px;-moz-border-radius:30px ;" + _
"-webkit-border-radius:30px ;border-radius:30px ;border-style:solid;}" + _
"CENTRALIZA {text-align: center;}" + _
        " #main #Div table tr td {" + _
            "text-align: center;" + _
        "} " + _
        "body {" + _
            "margin-left: 10px;" + _
            "	margin-top: 10px;" + _
            "	margin-right: 10px;" + _
            "	margin-bottom: 10px;" + _
        "} " + _
        ".medium {font-family: Verdana, Arial, Helvetica, sans-serif;font-size: 17px;font-weight: bold;color: #FFDDEE;text-decoration: none} " + _
" .normal {font-family: Verdana, Arial, Helvetica, sans-serif; font-size: 17px; font-weight: normal; color: #853B78}" + _
"--></style>" + _
"<head><meta http-equiv='Content-Type' content='text/html; charset=utf-8' /><title>Agenda Off line</title></head>" + _
"<body>" + _
"<div id='main'>" + _
"<div id='Div'>" + _
"<table width='605' border='0' align='center'>" + _
  "<tr>" + _
"<td width='595'><span class='normal'><b> AGENDA OFF LINE </b></span></td>" + _
"</tr>" + _
"</table>" + _
  "<table border='0' align='center'>" + _
"<tr>" + _
"<td width='86' bgcolor='#FF4FA7' class='medium'>Hora</td>" + _
"<td width='220' bgcolor='#FF4FA7' class='medium'>Profissional</td>" + _
"<td width='220' bgcolor='#FF4FA7' class='medium'>Cliente</td>" + _
"<td width='175' bgcolor='#FF4FA7' class='medium'>Serviço</td>" + _
"<td width='168' bgcolor=#FF4FA7 class='medium'>Duração</td>" + _
"</tr>"




                escrever.WriteLine(cabecalho)
                For k As Integer = 0 To ag.Rows.Count - 1
                    ' Query columns 5 to 9 are Hora, Profissional, Cliente, Servico and Duracao.
                    ' They are written into the cells without HTML encoding.
                    horaz = ag.Rows(k).Item(5).ToString
                    profissionalz = ag.Rows(k).Item(6).ToString
                    clientez = ag.Rows(k).Item(7).ToString
                    servicoz = ag.Rows(k).Item(8).ToString
                    duracaoz = ag.Rows(k).Item(9).ToString

                    meio = "<tr><td valign='top' bgcolor='#FFFFFF' class='normal'><b>" & horaz & "</b></td>" & _
                    "<td valign='top' bgcolor='#FFFFFF' class='normal'>" & profissionalz & "</td>" & _
                    "<td valign='top' bgcolor='#FFFFFF' class='normal'>" & clientez & "</td>" & _
                    "<td valign='top' bgcolor='#FFFFFF' class='normal'>" & servicoz & "</td>" & _
                    "<td valign='top' bgcolor='#FFFFFF' class='normal'>" & duracaoz & "</td>" & _
                    "</tr>"

                    escrever.WriteLine(meio)


                Next


                final = " </div></table>" & _
              "<div class='clearFloat'></div>" & _
            "</div>" & _
            "</body>" & _
            "</html>"
                escrever.WriteLine(final)

            Finally
                ' The writer is closed even when building or writing the page fails.
                escrever.Close()
            End Try

        Catch

        End Try

    End Function

    ''' <summary>
    ''' Shows evolucao and then calls its Abrir to load it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        evolucao.Show()
        evolucao.Abrir()

    End Sub

    ''' <summary>
    ''' Opens marcacao only when the agendamento permission of user Form1.idlog is 1; otherwise a
    ''' denial message is shown. Any error, including a missing user row, is silently ignored.
    ''' </summary>
    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            var.Clear()
            var = banco.Consulta("Select agendamento from usuario where id = '" & Form1.idlog & "'")
            Dim abrirm As Integer = var.Rows(0).Item(0)

            If abrirm = 1 Then
                marcacao.Show()
                marcacao.Abrir()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar Agendamentos", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub

End Class
