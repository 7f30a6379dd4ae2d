Imports System
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports System.Data.SqlClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.TextBox
Imports System.Drawing.Color
Partial Public Class agenda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Routes a double-click on the gradealemao grid by the clicked column index. Client columns
    ''' open the client form; the time column opens rescheduling or removes a reservation; order
    ''' columns open the order form; address columns open a map or a proximity check; other columns
    ''' save a colour or open the chat panel. Any exception that a branch does not catch itself ends
    ''' up in the outer Catch, which shows its message.
    ''' </summary>
    Private Sub gradealemao_CellDoubleClick1(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gradealemao.CellDoubleClick
        Try
            Dim gradecount As Object
            Dim barra As Object


            '' cliente 
            If itensagendados.IsHandleCreated Then
                ' Closes itensagendados whenever its handle exists, so each double-click starts
                ' with that form closed before a branch reopens and reloads it.
                itensagendados.Close()
            End If
            gradecount = gradealemao.Columns.Count

            ' Column 7 reads the client id from cell 11 and column 4 reads it from cell 8. If the
            ' cell is Nothing, ToString throws, the inner Try swallows the error, and nothing
            ' opens.
            If e.ColumnIndex = 7 Then
                Try
                    If gradealemao.CurrentRow.Cells(11).Value.ToString <> vbNullString Then

                        ' Show is called first, then status is set, then the load handler is
                        ' called directly. This makes the client form reload with the new id even
                        ' when it was already open and its Load event would not fire again.
                        Call cadastrocliente.Show()
                        cadastrocliente.status = gradealemao.CurrentRow.Cells(11).Value.ToString
                        Call cadastrocliente.cadastrocliente_Load(sender, e)
                    End If
                Catch
                End Try
            ElseIf e.ColumnIndex = 4 Then
                Try

                    ' Same path as column 7, but the client id comes from cell 8.
                    If gradealemao.CurrentRow.Cells(8).Value.ToString <> vbNullString Then

                        Call cadastrocliente.Show()
                        cadastrocliente.status = gradealemao.CurrentRow.Cells(8).Value.ToString
                        Call cadastrocliente.cadastrocliente_Load(sender, e)

                    End If


                Catch
                End Try
            ElseIf e.ColumnIndex = 5 Then
                ' A black background in cell 6 of the clicked row marks a refused order. The click
                ' stops at the warning until the professional is changed through the OS column.
                If gradealemao.Item(6, e.RowIndex).Style.BackColor = Black Then
                    MessageBox.Show("ALTERE O PROFISSIONAL CLICANDO NA COLUNA OS A ORDEM DE SERVIÇO FOI RECUSADA", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                '' horário 
                If IsDBNull(gradealemao.CurrentRow.Cells(10).Value) Then
                    ' A DBNull status becomes an empty string so the "reserva" comparisons below
                    ' can run on it.
                    checastatus = ""
                Else
                    checastatus = gradealemao.CurrentRow.Cells(10).Value

                End If
                ' vari holds the row's idagenda from cell 0. The delete commands and the forms
                ' opened below use it.
                vari = gradealemao.CurrentRow.Cells(0).Value
                Dim Result1 As DialogResult

                If nomes.Text = "Todos" Or txtcategoria.Text = "Todos" Then
                    verifica = gradealemao.CurrentRow.Cells(4).Value.ToString
                Else
                    verifica = gradealemao.CurrentRow.Cells(2).Value.ToString
                End If

                ' An empty client on a row that is not a reservation is treated as a free slot.
                ' Form2 opens with cancela set to 6 before Show.
                If verifica = "" And Not checastatus = "reserva" Then 'BUSCAR CLIENTE AGENDADO
                    Form2.cancela = 6
                    Form2.Show()
                ElseIf verifica = "" And checastatus = "reserva" Then
                    Dim op1 As String
                    op1 = StrConv(gradealemao.CurrentRow.Cells(6).Value.ToString, vbUpperCase)
                    ' The confirmation names the professional from the nomes filter text, not from
                    ' the row itself.
                    Result1 = MessageBox.Show("REMOVER RESERVA DE HORÁRIO PARA O PROFISSIONAL " & StrConv(nomes.Text, vbUpperCase) & " ?", "Atenção", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If Result1 = DialogResult.No Then
                        Exit Sub
                    Else
                        Dim sql As String

                        Try

                            ' The three deletes for this idagenda run as separate commands, in the
                            ' order itens_pedidos, agenda, horaagenda. If one throws, the later
                            ' ones do not run, the earlier ones stay done, and only the error
                            ' message is shown.
                            sql = "delete  from itens_pedidos where idagenda = '" & vari & "'"
                            banco.EXECUTAR_COMANDO(sql)

                            sql = "delete  from agenda where idagenda = '" & vari & "'"
                            banco.EXECUTAR_COMANDO(sql)

                            sql = "delete  from horaagenda where idagenda = '" & vari & "'"
                            banco.EXECUTAR_COMANDO(sql)
                            MessageBox.Show("RESERVA REMOVIDA", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        Catch ex As Exception
                            MessageBox.Show("Erro ao excluir o Agendamento", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        End Try
                        'botao pagar
                        Dim aberto As Boolean

                        ' marcacao is closed only when it is found among the open forms.
                        For Each form As Form In My.Application.OpenForms

                            If form Is marcacao Then
                                aberto = True
                                Exit For
                            End If

                        Next

                        If aberto = False Then
                        Else
                            marcacao.Close()

                        End If
                    End If
                Else

                    ' Reached when the row has a client. Both branches below pass the idagenda as
                    ' both arguments to remarcahorario.carregaagendamento and then call Show and
                    ' Abrir. The data is loaded before the form is displayed.
                    If nomes.Text = "Todos" Or txtcategoria.Text = "Todos" Then 'aqui quando esta por data e nao profissional ou categoria
                        vari = gradealemao.CurrentRow.Cells(0).Value
                        remarcahorario.carregaagendamento(vari, gradealemao.CurrentRow.Cells(0).Value.ToString)
                        barra = gradealemao.CurrentRow.Cells(0).Value.ToString

                        remarcahorario.Show()
                        remarcahorario.Abrir()

                    ElseIf nomes.Text <> "Todos" Or txtcategoria.Text <> "Todos" Then  'abre remarcar se esta filtrado por psrofissional e categoria 
                        vari = gradealemao.CurrentRow.Cells(0).Value
                        remarcahorario.carregaagendamento(vari, gradealemao.CurrentRow.Cells(0).Value.ToString)
                        barra = gradealemao.CurrentRow.Cells(0).Value.ToString

                        remarcahorario.Show()
                        remarcahorario.Abrir()

                    Else
                        itensagendados.Show()
                        itensagendados.Abrir()
                        barra = gradealemao.CurrentRow.Cells(2).Value.ToString
                        itensagendados.dataconsulta = verificadata.Value
                        itensagendados.carregaagendamento(vari, gradealemao.CurrentRow.Cells(2).Value.ToString)

                    End If
                End If

            ElseIf e.ColumnIndex = 8 Then

                '' resumo cliente aqui 
                If IsDBNull(gradealemao.CurrentRow.Cells(13).Value) Then
                    ' For column 8 the status comes from cell 13 and the client from cell 3,
                    ' whatever the filter.
                    checastatus = ""
                Else
                    checastatus = gradealemao.CurrentRow.Cells(13).Value

                End If
                verifica = gradealemao.CurrentRow.Cells(3).Value.ToString
                vari = gradealemao.CurrentRow.Cells(0).Value
                If verifica = "" And Not checastatus = "reserva" Then
                    Form2.cancela = 6
                    Form2.Show()

                    Exit Sub
                ElseIf verifica = "" And checastatus = "reserva" Then
                    Dim Result1 As DialogResult
                    ' Unlike the column 5 path, this confirmation names the professional from cell
                    ' 6 of the row.
                    Result1 = MessageBox.Show("REMOVER RESERVA DE HORÁRIO PARA O PROFISSIONAL " & StrConv(gradealemao.CurrentRow.Cells(6).Value.ToString, vbUpperCase) & "?", "Atenção", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If Result1 = DialogResult.No Then
                        Exit Sub
                    Else
                        Dim sql As String

                        Try
                            sql = "delete  from itens_pedidos where idagenda = '" & vari & "'"
                            banco.EXECUTAR_COMANDO(sql)

                            sql = "delete  from agenda where idagenda = '" & vari & "'"
                            banco.EXECUTAR_COMANDO(sql)

                            sql = "delete  from horaagenda where idagenda = '" & vari & "'"
                            banco.EXECUTAR_COMANDO(sql)
                            MessageBox.Show("RESERVA REMOVIDA", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        Catch ex As Exception
                            MessageBox.Show("Erro ao excluir o Agendamento", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        End Try

                        'botao pagar
                        Dim aberto As Boolean

                        For Each form As Form In My.Application.OpenForms

                            If form Is marcacao Then
                                aberto = True
                                Exit For
                            End If

                        Next

                        If aberto = False Then
                        Else
                            marcacao.Close()

                        End If

                        ' After a reservation is removed the handler stops here, so the summary
                        ' form is not opened for the deleted row.
                        Exit Sub

                    End If
                ElseIf verifica = "0" And checastatus = "False" Then
                    ' A client value of "0" with status "False" is treated as a free slot, the
                    ' same way as an empty client.
                    Form2.cancela = 6
                    Form2.Show()

                    Exit Sub
                End If

                ' The summary form's query date comes from cell 2 of the row.
                itensagendados.dataconsulta = gradealemao.CurrentRow.Cells(2).Value

                '******barra de complemento

                barra = gradealemao.CurrentRow.Cells(14).Value
                Dim palavra() As String
                ' Splits cell 14 on "/" and keeps the trimmed part after the first slash, so "12/
                ' 345" gives "345". With no slash, index 1 throws and barra is set to 0.
                palavra = Split(barra, "/")
                Try
                    itensagendados.barra = palavra(1).ToString.Trim
                Catch
                    itensagendados.barra = 0

                End Try
                '' hora 
                Dim horaresumo As String
                ' Splits cell 5 on "-" and keeps the second part with its leading spaces removed;
                ' a value such as "08:00 - 09:00" gives "09:00". If the cell has no hyphen, the
                ' index throws and the outer Catch reports it.
                palavra = Split(gradealemao.CurrentRow.Cells(5).Value, "-")
                horaresumo = LTrim(palavra(1))
                itensagendados.txthora.Text = horaresumo

                itensagendados.Show()
                itensagendados.Abrir()

                If nomes.Text = "Todos" Or txtcategoria.Text = "Todos" Then
                    If (gradealemao.CurrentRow.Cells(4).Value = Nothing) Then
                        Exit Sub
                    Else
                        itensagendados.carregaagendamento(vari, gradealemao.CurrentRow.Cells(4).Value.ToString)

                    End If
                Else
                    itensagendados.carregaagendamento(vari, gradealemao.CurrentRow.Cells(4).Value.ToString)

                End If

            ElseIf e.ColumnIndex = 3 Then '' abre remarcar aqui 
                If nomes.Text = "Todos" Or txtcategoria.Text = "Todos" Then
                    verifica = gradealemao.CurrentRow.Cells(3).Value.ToString

                Else
                    verifica = gradealemao.CurrentRow.Cells(2).Value.ToString
                End If
                vari = gradealemao.CurrentRow.Cells(0).Value
                If verifica = "" Then
                    Exit Sub
                Else
                    vari = gradealemao.CurrentRow.Cells(0).Value
                    remarcahorario.carregaagendamento(vari, gradealemao.CurrentRow.Cells(0).Value.ToString)
                    barra = gradealemao.CurrentRow.Cells(0).Value.ToString
                    remarcahorario.Show()
                    remarcahorario.Abrir()
                End If


            ElseIf e.ColumnIndex = 15 Then
                ' When a real professional is chosen, it builds the client's address (client id
                ' from cell 8) and passes it to checar_proximidade together with the value in cell
                ' 1.
                If nomes.Text <> "Todos" And nomes.Text <> "Categoria sem Profissional" And nomes.Text <> "" Then
                    Dim apelido2 As Object
                    Dim dt5L As DataTable
                    Dim sqlL As String

                    apelido2 = gradealemao.CurrentRow.Cells(1).Value

                    ' Only Rows(0) is read. If no client matches, the index throws and the outer
                    ' Catch reports it.
                    dt5L = banco.Consulta("select endereco,cidade,estado,bairro from clientes where id = '" & gradealemao.CurrentRow.Cells(8).Value.ToString & "'")
                    Dim Strr1 As New System.Text.StringBuilder
                    Strr1.Append("")
                    Dim endereco As Object = dt5L.Rows(0).Item(0)
                    Dim cidade As Object = dt5L.Rows(0).Item(1)
                    Dim estado As Object = dt5L.Rows(0).Item(2)
                    Dim bairro As Object = dt5L.Rows(0).Item(3)
                    Dim travas As String = String.Empty
                    Dim traval As String = String.Empty
                    Dim travae As String = String.Empty
                    Dim travac As String = String.Empty
                    Dim travab As String = String.Empty
                    If IsDBNull(endereco) Then
                        endereco = ""
                    End If
                    If IsDBNull(cidade) Then
                        cidade = ""
                    End If

                    If IsDBNull(estado) Then
                        estado = ""
                    End If

                    If IsDBNull(bairro) Then
                        bairro = ""
                    End If

                    ' Spaces in street, city and state become "+", and the pieces are joined with
                    ' "+", while the district is appended unchanged. For example, "Rua A",
                    ' "Centro", "Sao Paulo", "SP" give "Rua A" becomes "Rua+A" and the result is
                    ' "Rua+A+Centro+Sao+Paulo+SP". An empty street makes the string start with
                    ' "+".
                    If endereco <> String.Empty Then
                        travas = endereco.Replace(" ", "+")
                        Strr1.Append(travas)
                    End If


                    'aqui sessão de montagem do endereco 
                    If bairro <> String.Empty Then
                        traval = bairro.ToString()
                        Strr1.Append("+" & traval)
                    End If

                    If cidade <> String.Empty Then
                        travac = cidade.Replace(" ", "+")

                        Strr1.Append("+" & travac)
                    End If

                    If estado <> String.Empty Then
                        travae = estado.Replace(" ", "+")

                        Strr1.Append("+" & travae)
                    End If


                    sqlL = Strr1.ToString
                    checar_proximidade(sqlL, apelido2)
                Else
                    ' Without a chosen professional, column 15 works on attendance instead. Rows
                    ' whose status in cell 13 is "reserva" are left alone.
                    checastatus = gradealemao.CurrentRow.Cells(13).Value
                    If checastatus = "reserva" Then
                        Exit Sub

                    End If

                    rowToDelete = gradealemao.CurrentRow.Cells(0).Value
                    id = gradealemao.CurrentRow.Cells(0).Value
                    If Not IsDBNull(gradealemao.CurrentRow.Cells(15).Value) Then
                        Dim checacor As Object
                        checacor = (gradealemao.CurrentRow.Cells(13).Value)
                        ' If the status is "CONFIRMADO", the idagenda is removed from
                        ' Form1.gradecor and presente and info are cleared. If it is "True", the
                        ' same update runs but gradecor is left as is. Any other value shows
                        ' Panel7.
                        If checacor = "CONFIRMADO" Then

                            Form1.gradecor.Remove(rowToDelete)
                            sql = "update agenda set presente='False', info='' where idagenda ='" & id & "' "
                            banco.EXECUTAR_COMANDO(sql)

                        Else
                            If checacor = "True" Then

                                sql = "update agenda set presente='False', info='' where idagenda ='" & id & "' "
                                banco.EXECUTAR_COMANDO(sql)

                            Else
                                Panel7.Visible = True
                            End If
                        End If

                    End If
                End If

                ' After either path, timeLabel is rebuilt with valrecebido as the minutes (5 gives
                ' "00:5:00"), and Consulta reloads the grid.
                timeLabel.Text = "00:" & valrecebido & ":00"
                Consulta()

            ElseIf e.ColumnIndex = 12 Then 'clicou na coluna desmarca presença 
                Dim apelido As Object
                Dim rowToDel As Object
                Dim sql As String
                ' Column 12 toggles presence. The key kept in Form1.gradecor is the value in cell
                ' 4, while the update targets the idagenda in cell 0. Whether the key is in
                ' gradecor decides whether presente is written as 'True' or 'False'.
                apelido = gradealemao.CurrentRow.Cells(0).Value
                rowToDel = gradealemao.CurrentRow.Cells(4).Value
                'antigo
                If Form1.gradecor.Contains(rowToDel) Then
                    Form1.gradecor.Remove(rowToDel)
                    sql = "update agenda set presente='False' where idagenda ='" & apelido & "' "
                    banco.EXECUTAR_COMANDO(sql)
                Else
                    Form1.gradecor.Add(rowToDel) 'adiciona id da linha nagrade
                    sql = "update agenda set presente='True' where idagenda ='" & apelido & "' "
                    banco.EXECUTAR_COMANDO(sql)
                End If


                '' novo 
                If Form1.gradecor.Contains(rowToDel) Then
                    Form1.gradecor.Remove(rowToDel)
                    sql = "update agenda set presente='False' where idagenda ='" & apelido & "' "
                    banco.EXECUTAR_COMANDO(sql)
                Else
                    Form1.gradecor.Add(rowToDel) 'adiciona id da linha nagrade
                    sql = "update agenda set presente='True' where idagenda ='" & apelido & "' "
                    banco.EXECUTAR_COMANDO(sql)
                End If

            ElseIf e.ColumnIndex = 44 Then

                Dim gps1 As Object

                ' The tracking URL is built from banco.userftp and banco.pasta. The professional
                ' (cell 1) and the name (cell 6) go in single quotes in the query string, and
                ' Process.Start opens it with the system's default handler.
                gps1 = "http://" & banco.userftp & "/" & banco.pasta & "/php/mapa_rastreador.php?funcionario='" & gradealemao.CurrentRow.Cells(1).Value.ToString & "'&nome='" & gradealemao.CurrentRow.Cells(6).Value.ToString & "'"

                Process.Start(gps1)

            ElseIf e.ColumnIndex = 20 Or e.ColumnIndex = 17 Then


                Dim dt5 As DataTable
                ' Column 17 reads the client id from cell 8 and column 20 reads it from cell 11.
                If e.ColumnIndex = 17 Then

                    dt5 = banco.Consulta("select endereco,cidade,estado,cep from clientes where id = '" & gradealemao.CurrentRow.Cells(8).Value.ToString & "'")

                Else
                    dt5 = banco.Consulta("select endereco,cidade,estado,cep from clientes where id = '" & gradealemao.CurrentRow.Cells(11).Value.ToString & "'")

                End If

                ' The variable names do not match the selected columns. pais holds endereco,
                ' estado holds cidade, cidade holds estado, and bairro holds cep.
                Dim pais As Object = dt5.Rows(0).Item(0)
                Dim estado As Object = dt5.Rows(0).Item(1)
                Dim cidade As Object = dt5.Rows(0).Item(2)
                Dim bairro As Object = dt5.Rows(0).Item(3)

                If IsDBNull(pais) Then
                    pais = ""
                End If
                If IsDBNull(estado) Then
                    estado = ""
                End If

                If IsDBNull(cidade) Then
                    cidade = ""
                End If

                If IsDBNull(bairro) Then
                    bairro = ""
                End If

                If IsDBNull(bairro) Then
                    bairro = ""
                End If

                Dim trava As String = String.Empty
                Dim travae As String = String.Empty
                Dim travac As String = String.Empty
                Dim travab As String = String.Empty

                Dim Strr As New System.Text.StringBuilder
                ' Builds a maps query in the order street, city, state, postcode. Spaces become
                ' "+" except in the postcode, so "Rua A", "Campinas", "SP", "13000000" give
                ' "...?q=Rua+A+Campinas+SP+13000000".
                Strr.Append("http://maps.google.com/maps?q=")
                If pais <> String.Empty Then
                    trava = pais.Replace(" ", "+")
                    Strr.Append(trava)
                End If


                'aqui sessão de montagem do endereco 
                If estado <> String.Empty Then
                    travae = estado.Replace(" ", "+")
                    Strr.Append("+" & travae)
                End If

                If cidade <> String.Empty Then
                    travac = cidade.Replace(" ", "+")
                    Strr.Append("+" & travac)
                End If

                If bairro <> String.Empty Then
                    travab = bairro.ToString()
                    Strr.Append("+" & travab)

                End If

                Dim c As String
                c = Strr.ToString
                Process.Start(c)


            ElseIf e.ColumnIndex = 11 Then

                ' Column 11 opens the order form only when cell 11 is not DBNull. origem, the
                ' idagenda and the OS number are set before Show and Abrir, so the form loads with
                ' them.
                ordemservicoe.origem = "agenda"

                If Not IsDBNull(gradealemao.CurrentRow.Cells(11).Value) Then
                    ordemservicoe.idagenda.Text = gradealemao.CurrentRow.Cells(0).Value
                    ordemservicoe.os = gradealemao.CurrentRow.Cells(11).Value
                    ordemservicoe.Show()
                    ordemservicoe.Abrir()

                End If

            ElseIf e.ColumnIndex = 14 Then

                Dim idagenda As Object
                Dim status As Object

                idagenda = gradealemao.CurrentRow.Cells(0).Value
                status = gradealemao.CurrentRow.Cells(13).Value


                ' Column 14 follows the same path as column 11, but takes the OS number from cell
                ' 14.
                ordemservicoe.origem = "agenda"

                If Not IsDBNull(gradealemao.CurrentRow.Cells(14).Value) Then
                    ordemservicoe.idagenda.Text = gradealemao.CurrentRow.Cells(0).Value
                    ordemservicoe.os = gradealemao.CurrentRow.Cells(14).Value
                    ordemservicoe.Show()
                    ordemservicoe.Abrir()

                End If

            ElseIf e.ColumnIndex = 18 Or e.ColumnIndex = 15 Then

                ' Column 18 builds the same joined address as the column 15 branch, but for the
                ' client id in cell 11, and passes it to checar_proximidade with the value in cell
                ' 1.
                Dim apelido1 As Object
                apelido1 = gradealemao.CurrentRow.Cells(1).Value
                Dim dt5l As DataTable
                dt5l = banco.Consulta("select endereco,cidade,estado,bairro from clientes where id = '" & gradealemao.CurrentRow.Cells(11).Value.ToString & "'")
                Dim strr2 As New System.Text.StringBuilder
                strr2.Append("")
                Dim endereco As Object = dt5l.Rows(0).Item(0)
                Dim cidade As Object = dt5l.Rows(0).Item(1)
                Dim estado As Object = dt5l.Rows(0).Item(2)
                Dim bairro As Object = dt5l.Rows(0).Item(3)
                If IsDBNull(endereco) Then
                    endereco = ""
                End If
                If IsDBNull(cidade) Then
                    cidade = ""
                End If

                If IsDBNull(estado) Then
                    estado = ""
                End If

                If IsDBNull(bairro) Then
                    bairro = ""
                End If
                Dim travas As String = String.Empty
                Dim traval As String = String.Empty
                Dim travae As String = String.Empty
                Dim travac As String = String.Empty
                Dim travab As String = String.Empty

                ' Same assembly as above: "+" replaces spaces in street, city and state, and the
                ' district is added unchanged after the street.
                If endereco <> String.Empty Then
                    travas = endereco.Replace(" ", "+")
                    strr2.Append(travas)
                End If


                'aqui sessão de montagem do endereco 
                If bairro <> String.Empty Then
                    traval = bairro.ToString()
                    strr2.Append("+" & traval)
                End If

                If cidade <> String.Empty Then
                    travac = cidade.Replace(" ", "+")

                    strr2.Append("+" & travac)
                End If

                If estado <> String.Empty Then
                    travae = estado.Replace(" ", "+")

                    strr2.Append("+" & travae)
                End If



                Dim endsql As String = strr2.ToString
                checar_proximidade(endsql, apelido1)


            ElseIf e.ColumnIndex = 24 Then
                ' The chosen colour is stored as its ARGB integer text; pure red, for example, is
                ' saved as '-65536'. The update only runs when the dialog returns OK.
                If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Dim cor As Color
                    cor = ColorDialog1.Color
                    Dim corconvert As Object = cor.ToArgb
                    Dim sqlupdate As Object

                    sqlupdate = " update agenda set corpersonalizada        = '" & corconvert & "' " & " where idagenda   = '" & gradealemao.CurrentRow.Cells(0).Value & "'"
                    Banco.EXECUTAR_COMANDO(sqlupdate)
                End If

            ElseIf e.ColumnIndex = 32 Then
            ElseIf e.ColumnIndex = 45 Then
                ' Column 45 opens the chat panel for the row. It fills in the idagenda, the
                ' current operator, the professional (cell 6) and the OS (cell 14), then loads
                ' that idagenda's mini chat page from banco.servidor.
                Panel6.Visible = True
                idagendachat.Text = gradealemao.CurrentRow.Cells(0).Value
                txtoperador.Text = Form1.nomemanipulador
                txtprofissional.Text = gradealemao.CurrentRow.Cells(6).Value
                txtos.Text = gradealemao.CurrentRow.Cells(14).Value
                WebBrowser2.Navigate("http://" & banco.servidor & "/minichat/lerminichat.php?origem=base&idagenda=" & gradealemao.CurrentRow.Cells(0).Value)

            ElseIf e.ColumnIndex = 42 Or e.ColumnIndex = 28 Then
            End If
        Catch ex As Exception
            ' Catches whatever the per-branch Try blocks do not, such as missing rows, failed
            ' splits or failed commands, and shows the exception text.
            MessageBox.Show(ex.Message, "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)


        End Try


    End Sub

End Class
