Imports System.Data.OleDb
Imports System.Text
Imports MySql.Data
Imports agsXMPP
Imports salao.banco

Partial Public Class agenda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Routes a double-click on gradeorcamento by column index. Depending on the column, it opens a
    ''' client record, removes a reservation, opens rescheduling or item screens, toggles the
    ''' presente or nolocal flag in agenda, opens a map, checks distance, or opens a service order.
    ''' Cell positions follow the grid's column layout, so the same field is read from different
    ''' cells in different branches. Any exception that no inner Catch handles reaches the outer
    ''' Catch and is shown in a message box.
    ''' </summary>
    Private Sub gradeorcamento_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gradeorcamento.CellDoubleClick
        Dim checa As Boolean
        Dim checab As Boolean
        Dim frm As Form
        Dim frmb As Form

        Try

            ' Closes itensagendados only when its window handle exists, so the window is not left
            ' open with an earlier row's data when another cell is double-clicked.
            If itensagendados.IsHandleCreated = True Then
                itensagendados.Close()
            End If

            Dim num = gradeorcamento.Columns.Count

            ' Column 7 opens the client registration form for the client id held in cell 11.
            If e.ColumnIndex = 7 Then

                Try

                    ' In VB a string compared with Nothing is compared with the empty string, so a
                    ' DBNull cell (whose ToString is empty) skips the open. A cell whose Value is
                    ' Nothing throws on ToString, and the empty Catch below drops that silently.
                    If Not gradeorcamento.CurrentRow.Cells(11).Value.ToString = Nothing Then

                        cadastrocliente.Show()
                        ' Show can raise Load before status is assigned, so the load handler is
                        ' called again directly to load the record for this id.
                        cadastrocliente.status = gradeorcamento.CurrentRow.Cells(11).Value.ToString

                        cadastrocliente.cadastrocliente_Load(sender, e)

                    End If

                Catch
                End Try
            ElseIf e.ColumnIndex = 4 Then

                Try

                    ' Column 4 follows the same path as column 7, but the client id comes from
                    ' cell 8.
                    If Not gradeorcamento.CurrentRow.Cells(8).Value.ToString = Nothing Then

                        cadastrocliente.Show()
                        cadastrocliente.status = gradeorcamento.CurrentRow.Cells(8).Value.ToString

                        cadastrocliente.cadastrocliente_Load(sender, e)

                    End If

                Catch
                End Try

            ElseIf e.ColumnIndex = 5 Then

                ' Column 5 reads the booking status from cell 10. A DBNull status becomes "" so
                ' the comparisons with "reserva" below can run.
                If IsDBNull(gradeorcamento.CurrentRow.Cells.Item(10).Value) Then
                    checastatus = ""
                Else
                    checastatus = gradeorcamento.CurrentRow.Cells.Item(10).Value
                End If

                ' vari is form-level state holding the agenda id of the clicked row. The delete
                ' commands below use it, and so does removecomautorizacao.
                vari = gradeorcamento.CurrentRow.Cells(0).Value

                If nomes.Text = "Todos" Or txtcategoria.Text = "Todos" Then

                    verifica = gradeorcamento.CurrentRow.Cells(4).Value.ToString

                Else

                    verifica = gradeorcamento.CurrentRow.Cells(2).Value.ToString

                End If

                ' An empty slot that is not a reservation opens Form2 with cancela set to 6 and
                ' stops here.
                If verifica = "" And Not checastatus = "reserva" Then
                    Form2.cancela = 6
                    Form2.Show()
                    Exit Sub
                ElseIf verifica = "" And checastatus = "reserva" Then

                    StrConv(gradeorcamento.CurrentRow.Cells(6).Value.ToString, vbUpperCase)

                    ' Answering No leaves before any delete runs.
                    If MessageBox.Show("REMOVER RESERVA DE HORÁRIO PARA O PROFISSIONAL " & StrConv(nomes.Text, vbUpperCase) & " ?", "Atenção", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then

                        Exit Sub

                    End If

                    Try
                        ' Item lines, the agenda row and the horaagenda rows are deleted in that
                        ' order, all by idagenda. Each runs as its own command, so an exception
                        ' partway leaves the earlier deletions in place and only the generic error
                        ' message appears.
                        Dim SQL_ As String = "delete  from itens_pedidos where idagenda = '" & vari & "'"
                        banco.EXECUTAR_COMANDO(SQL_)

                        Dim SQL_s As String = "delete  from agenda where idagenda = '" & vari & "'"
                        banco.EXECUTAR_COMANDO(SQL_s)

                        Dim SQL_sd As String = "delete  from horaagenda where idagenda = '" & vari & "'"
                        banco.EXECUTAR_COMANDO(SQL_sd)

                        MessageBox.Show("RESERVA REMOVIDA", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Catch ex As Exception
                        MessageBox.Show("Erro ao excluir o Agendamento", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End Try

                    ' Closes marcacao only when it is found among the application's open forms.
                    For Each frm In My.Application.OpenForms
                        If frm Is marcacao Then
                            checa = True
                            Exit For
                        End If
                    Next

                    If checa = False Then
                    Else
                        marcacao.Close()
                    End If

                Else

                    ' A booked slot opens remarcahorario through its budget loader, which receives
                    ' the id both as its raw value and as a string.
                    vari = gradeorcamento.CurrentRow.Cells(0).Value

                    With remarcahorario
                        .carregaagendamentoorcamento(vari, gradeorcamento.CurrentRow.Cells(0).Value.ToString)
                    End With

                    Dim i = gradeorcamento.CurrentRow.Cells(0).Value.ToString

                    ' Abrir runs after Show, once the form is displayed.
                    remarcahorario.Show()
                    remarcahorario.Abrir()

                End If
            ElseIf e.ColumnIndex = 8 Then

                ' Column 8 uses the other layout: the status is in cell 13 and the booked value is
                ' in cell 3.
                If IsDBNull(gradeorcamento.CurrentRow.Cells.Item(13).Value) Then
                    checastatus = ""
                Else
                    checastatus = gradeorcamento.CurrentRow.Cells.Item(13).Value
                End If

                verifica = gradeorcamento.CurrentRow.Cells(3).Value.ToString
                vari = gradeorcamento.CurrentRow.Cells(0).Value

                If verifica = "" And Not checastatus = "reserva" Then
                    Form2.cancela = 6
                    Form2.Show()
                    Exit Sub
                ElseIf verifica = "" And checastatus = "reserva" Then

                    If MessageBox.Show("REMOVER RESERVA DE HORÁRIO PARA O PROFISSIONAL " & StrConv(gradeorcamento.CurrentRow.Cells(6).Value.ToString, vbUpperCase) & "?", "Atenção", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                        Exit Sub
                    End If


                    Try

                        Dim SQL_ As String = "delete  from itens_pedidos where idagenda = '" & vari & "'"
                        banco.EXECUTAR_COMANDO(SQL_)

                        Dim SQL_s As String = "delete  from agenda where idagenda = '" & vari & "'"
                        banco.EXECUTAR_COMANDO(SQL_s)

                        Dim SQL_sd As String = "delete  from horaagenda where idagenda = '" & vari & "'"
                        banco.EXECUTAR_COMANDO(SQL_sd)

                        MessageBox.Show("RESERVA REMOVIDA", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)


                    Catch ex As Exception
                        MessageBox.Show("Erro ao excluir o Agendamento", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End Try

                    For Each frmb In My.Application.OpenForms
                        If frmb Is marcacao Then
                            checab = True
                            Exit For
                        End If
                    Next

                    If checab = False Then
                    Else
                        marcacao.Close()

                    End If

                    ' Leaving here after removing a reservation keeps this path from going on to
                    ' open itensagendados below.
                    Exit Sub

                ElseIf verifica = "0" And checastatus = "False" Then

                    Form2.cancela = 6
                    Form2.Show()
                    Exit Sub

                End If

                ' The consultation date comes from cell 2 and is set before the item screen is
                ' shown and loaded.
                itensagendados.dataconsulta = gradeorcamento.CurrentRow.Cells(2).Value
                ' The booking's hour (Hora is "horaini - hora"), as the day's grid hands it on.
                itensagendados.txthora.Text = LTrim(Split(gradeorcamento.CurrentRow.Cells(5).Value, "-")(1))

                itensagendados.Show()
                itensagendados.Abrir()

                If nomes.Text = "Todos" Or txtcategoria.Text = "Todos" Then

                    If gradeorcamento.CurrentRow.Cells(4).Value = Nothing Then

                    Else

                        With itensagendados
                            .carregaagendamento(vari, gradeorcamento.CurrentRow.Cells(4).Value.ToString)
                        End With
                    End If

                Else

                    With itensagendados
                        .carregaagendamento(vari, gradeorcamento.CurrentRow.Cells(4).Value.ToString)
                    End With

                End If

            ElseIf e.ColumnIndex = 3 Then

                If nomes.Text = "Todos" Or txtcategoria.Text = "Todos" Then

                    verifica = gradeorcamento.CurrentRow.Cells(3).Value.ToString
                Else
                    verifica = gradeorcamento.CurrentRow.Cells(2).Value.ToString
                End If

                vari = gradeorcamento.CurrentRow.Cells(0).Value

                If verifica = "" Then
                    Exit Sub
                End If

                vari = gradeorcamento.CurrentRow.Cells(0).Value

                With remarcahorario
                    .carregaagendamento(vari, gradeorcamento.CurrentRow.Cells(0).Value.ToString)
                End With

                Dim i = gradeorcamento.CurrentRow.Cells(0).Value.ToString

                remarcahorario.Show()
                remarcahorario.Abrir()

            ElseIf e.ColumnIndex = 15 Then

                If Not nomes.Text = "Todos" And Not nomes.Text = "Categoria sem Profissional" And Not nomes.Text = "" Then

                    Dim idagenda = gradeorcamento.CurrentRow.Cells(1).Value

                    Dim tb As DataTable
                    ' The client id comes from cell 8. If no client row matches, Rows(0) throws
                    ' and the outer Catch shows the message.
                    tb = Consulta("select endereco,cidade,estado,bairro from clientes where id = '" & gradeorcamento.CurrentRow.Cells(8).Value.ToString & "'")

                    Dim sb As StringBuilder = New StringBuilder()

                    sb.Append("")
                    ' The query returns endereco, cidade, estado and bairro in that order. The
                    ' fourth value goes into b and is appended right after the street.
                    Dim d = tb.Rows(0)(0)
                    Dim cid = tb.Rows(0)(1)
                    Dim n2 = tb.Rows(0)(2)

                    Dim b = tb.Rows(0)(3)
                    Dim cleanAddress As String
                    Dim cidade As String
                    Dim estado As String
                    Dim numero As String
                    Dim pais As String
                    Dim bairro As String

                    ' DBNull values become "" so the <> String.Empty tests compare strings.
                    If IsDBNull(d) Then
                        d = ""
                    End If
                    If IsDBNull(cid) Then
                        cid = ""
                    End If
                    If IsDBNull(n2) Then
                        n2 = ""
                    End If
                    If IsDBNull(b) Then
                        b = ""
                    End If

                    cleanAddress = String.Empty
                    cidade = String.Empty
                    estado = String.Empty
                    numero = String.Empty
                    bairro = String.Empty

                    ' Example: endereco "Rua A 10", bairro "Centro", cidade "Sao Paulo" and estado
                    ' "SP" give "Rua+A+10+Centro+Sao+Paulo+SP". Spaces in bairro are not replaced.
                    If d <> String.Empty Then
                        cleanAddress = d.Replace(" ", "+")
                        sb.Append(cleanAddress)
                    End If
                    If b <> String.Empty Then
                        numero = b.ToString
                        sb.Append("+" + numero)
                    End If
                    If cid <> String.Empty Then
                        cidade = cid.Replace(" ", "+")
                        sb.Append("+" + cidade)
                    End If
                    If n2 <> String.Empty Then
                        estado = n2.Replace(" ", "+")
                        sb.Append("+" + estado)
                    End If
                    pais = sb.ToString

                    ' idagenda, taken from cell 1, is passed as checar_proximidade's second
                    ' argument, which that function uses as the professional id in its query.
                    checar_proximidade(pais, idagenda)

                Else
                    ' Rows with status "reserva" are not toggled.
                    checastatus = gradeorcamento.CurrentRow.Cells.Item(13).Value
                    If checastatus = "reserva" Then
                        Exit Sub
                    End If

                    Dim primeiro = gradeorcamento.CurrentRow.Cells(0).Value
                    Dim segundo = gradeorcamento.CurrentRow.Cells(0).Value
                    ' Form1.gradecor is a shared collection of ids, and membership decides the
                    ' toggle direction. If the id is present, it is removed and presente is set to
                    ' 'False'. Otherwise, it is added and presente is set to 'True'.
                    If Not IsDBNull(gradeorcamento.CurrentRow.Cells(15).Value) Then
                        If Form1.gradecor.Contains(primeiro) Then

                            Form1.gradecor.Remove(primeiro)

                            Dim sqll11 As String = "update agenda set presente='False' where idagenda ='" & segundo & "' "

                            banco.EXECUTAR_COMANDO(sqll11)

                        Else

                            Form1.gradecor.Add(primeiro)

                            Dim sqll As String = "update agenda set presente='True' where idagenda ='" & segundo & "' "

                            banco.EXECUTAR_COMANDO(sqll)

                        End If
                    End If

                End If

            ElseIf e.ColumnIndex = 12 Then

                ' Column 12 toggles presente the same way, but gradecor is keyed by cell 4 while
                ' the update targets the agenda id in cell 0.
                Dim primeiro = gradeorcamento.CurrentRow.Cells(0).Value
                Dim segundo = gradeorcamento.CurrentRow.Cells(4).Value
                If Form1.gradecor.Contains(segundo) Then

                    Form1.gradecor.Remove(segundo)

                    Dim sqll11 As String = "update agenda set presente='False' where idagenda ='" & primeiro & "' "

                    banco.EXECUTAR_COMANDO(sqll11)

                Else

                    Form1.gradecor.Add(segundo)

                    Dim sqll As String = "update agenda set presente='True' where idagenda ='" & primeiro & "' "

                    banco.EXECUTAR_COMANDO(sqll)

                End If

            ElseIf e.ColumnIndex = 6 Then

                ' Column 6 toggles nolocal with the same gradecor membership rule. picok is shown
                ' in both directions, and labelok only when the flag becomes 'True'.
                Dim primeiro = gradeorcamento.CurrentRow.Cells(0).Value
                Dim segundo = gradeorcamento.CurrentRow.Cells(4).Value
                If Form1.gradecor.Contains(segundo) Then

                    Form1.gradecor.Remove(segundo)

                    Dim sqll11 As String = "update agenda set nolocal='False' where idagenda ='" & primeiro & "' "

                    banco.EXECUTAR_COMANDO(sqll11)

                    picok.Visible = True

                Else

                    Form1.gradecor.Add(segundo)

                    Dim sqll As String = "update agenda set nolocal='True' where idagenda ='" & primeiro & "' "

                    banco.EXECUTAR_COMANDO(sqll)

                    picok.Visible = True
                    labelok.Visible = True

                End If

            ElseIf e.ColumnIndex = 20 Or e.ColumnIndex = 17 Then

                Dim tb As DataTable

                If e.ColumnIndex = 17 Then

                    tb = Consulta("select endereco,cidade,estado,cep from clientes where id = '" & gradeorcamento.CurrentRow.Cells(8).Value.ToString & "'")

                Else

                    tb = Consulta("select endereco,cidade,estado,cep from clientes where id = '" & gradeorcamento.CurrentRow.Cells(11).Value.ToString & "'")

                End If

                ' The columns are endereco, cidade, estado and cep. If the client is missing,
                ' Rows(0) throws and the outer Catch reports it.
                Dim d = tb.Rows(0)(0)
                Dim cid = tb.Rows(0)(1)
                Dim n2 = tb.Rows(0)(2)

                Dim b = tb.Rows(0)(3)

                If IsDBNull(d) Then
                    d = ""
                End If
                If IsDBNull(cid) Then
                    cid = ""
                End If
                If IsDBNull(n2) Then
                    n2 = ""
                End If
                If IsDBNull(b) Then
                    b = ""
                End If
                If IsDBNull(b) Then
                    b = ""
                End If

                Dim endereco As String
                Dim cidade As String
                Dim estado As String
                Dim numero As String

                endereco = String.Empty
                cidade = String.Empty
                estado = String.Empty
                numero = String.Empty

                Dim sb As StringBuilder = New StringBuilder()

                sb.Append("http://maps.google.com/maps?q=")

                If d <> String.Empty Then
                    endereco = d.Replace(" ", "+")
                    sb.Append(endereco)
                End If
                If cid <> String.Empty Then
                    cidade = cid.Replace(" ", "+")
                    sb.Append("+" + cidade)
                End If
                If n2 <> String.Empty Then
                    estado = n2.Replace(" ", "+")
                    sb.Append("+" + estado)
                End If
                If b <> String.Empty Then
                    numero = b.ToString

                    sb.Append("+" + numero)
                End If

                Dim maps1 As String = sb.ToString
                Process.Start(maps1)

            ElseIf e.ColumnIndex = 11 Then

                ' origem is set to "agenda" before the service-order form opens. The form opens
                ' only when cell 11 holds a value.
                ordemservicoe.origem = "agenda"

                If Not IsDBNull(gradeorcamento.CurrentRow.Cells(11).Value) Then
                    ordemservicoe.idagenda.Text = gradeorcamento.CurrentRow.Cells(0).Value
                    ordemservicoe.os = gradeorcamento.CurrentRow.Cells(11).Value
                    ordemservicoe.Show()
                End If

            ElseIf e.ColumnIndex = 14 Then

                ' Column 14 opens the service order the same way, using the value in cell 14.
                Dim idagenda = gradeorcamento.CurrentRow.Cells(0).Value
                Dim idstatus = gradeorcamento.CurrentRow.Cells(13).Value
                ordemservicoe.origem = "agenda"

                If Not IsDBNull(gradeorcamento.CurrentRow.Cells(14).Value) Then
                    ordemservicoe.idagenda.Text = gradeorcamento.CurrentRow.Cells(0).Value
                    ordemservicoe.os = gradeorcamento.CurrentRow.Cells(14).Value
                    ordemservicoe.Show()
                End If


            ElseIf e.ColumnIndex = 18 Or e.ColumnIndex = 15 Then

                ' Column 18 follows the proximity path of column 15, but reads the client id from
                ' cell 11 and the agenda value from cell 1.
                Dim idagenda = gradeorcamento.CurrentRow.Cells(1).Value

                Dim tb As DataTable
                tb = Consulta("select endereco,cidade,estado,bairro from clientes where id = '" & gradeorcamento.CurrentRow.Cells(11).Value.ToString & "'")

                Dim sb As StringBuilder = New StringBuilder()

                sb.Append("")
                Dim d = tb.Rows(0)(0)
                Dim cid = tb.Rows(0)(1)
                Dim n2 = tb.Rows(0)(2)

                Dim b = tb.Rows(0)(3)
                Dim cleanAddress As String
                Dim cidade As String
                Dim estado As String
                Dim numero As String
                Dim pais As String
                Dim bairro As String

                If IsDBNull(d) Then
                    d = ""
                End If
                If IsDBNull(cid) Then
                    cid = ""
                End If
                If IsDBNull(n2) Then
                    n2 = ""
                End If
                If IsDBNull(b) Then
                    b = ""
                End If

                cleanAddress = String.Empty
                cidade = String.Empty
                estado = String.Empty
                numero = String.Empty
                bairro = String.Empty

                If d <> String.Empty Then
                    cleanAddress = d.Replace(" ", "+")
                    sb.Append(cleanAddress)
                End If
                If b <> String.Empty Then
                    numero = b.ToString
                    sb.Append("+" + numero)
                End If
                If cid <> String.Empty Then
                    cidade = cid.Replace(" ", "+")
                    sb.Append("+" + cidade)
                End If
                If n2 <> String.Empty Then
                    estado = n2.Replace(" ", "+")
                    sb.Append("+" + estado)
                End If
                pais = sb.ToString

                checar_proximidade(pais, idagenda)

            End If

        Catch ex As Exception
            ' Shows the exception text for anything not handled inside the branches.
            MessageBox.Show(ex.Message, "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
