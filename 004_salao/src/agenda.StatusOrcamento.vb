' Manages the status column of the gradeorcamento grid and the popup panels opened from
' gradealemao, as part of the agenda form. A click on column 21 of gradeorcamento shows four radio
' buttons preselected from the row's status. The buttons keep rbescolhido current, and
' btgravar_Click writes the matching status string back to the agenda table and reruns the active
' search. btstatus_Click fills gradeorcamento from a filtered query, hides the helper columns and
' recolors the rows. It uses termo and ordenacao, which the two grouping checkboxes set. Clicks on
' gradealemao set the shared idagenda and open either the custom-note panel saved by Button7, the
' history panel painted by colorirhistorico, or the password and navigation panels.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Text.RegularExpressions
Partial Public Class agenda
    Inherits System.Windows.Forms.Form

    Private Sub colorir2_orcamento()

        If nomes.Text = "Todos" Then

            ' Only this branch and the last one set the row height.
            For x As Integer = 0 To gradeorcamento.Rows.Count - 1
                gradeorcamento.Rows(x).Height = 25
                If CDate(gradeorcamento.Item(5, x).Value.ToString) < (CDate(DateTime.Now.ToShortTimeString)) Then
                    gradeorcamento.Item(7, x).Style.BackColor = Color.AliceBlue
                    gradeorcamento.Item(6, x).Style.BackColor = Color.AliceBlue
                    gradeorcamento.Item(5, x).Style.BackColor = Color.AliceBlue
                    gradeorcamento.Item(8, x).Style.BackColor = Color.AliceBlue

                    gradeorcamento.Item(14, x).Style.BackColor = Color.AliceBlue

                    gradeorcamento.Item(15, x).Style.BackColor = Color.AliceBlue

                Else
                    gradeorcamento.Item(7, x).Style.BackColor = Color.Ivory
                    gradeorcamento.Item(6, x).Style.BackColor = Color.Ivory
                    gradeorcamento.Item(5, x).Style.BackColor = Color.Ivory
                    gradeorcamento.Item(8, x).Style.BackColor = Color.Ivory

                    gradeorcamento.Item(14, x).Style.BackColor = Color.Ivory

                    gradeorcamento.Item(15, x).Style.BackColor = Color.Ivory

                End If


            Next
        ElseIf txtcategoria.Text = "Todos" Then


            For x As Integer = 0 To gradeorcamento.Rows.Count - 1

                If CDate(gradeorcamento.Item(5, x).Value.ToString) < (CDate(DateTime.Now.ToShortTimeString)) Then
                    gradeorcamento.Item(7, x).Style.BackColor = Color.AliceBlue
                    gradeorcamento.Item(6, x).Style.BackColor = Color.AliceBlue
                    gradeorcamento.Item(5, x).Style.BackColor = Color.AliceBlue
                    gradeorcamento.Item(8, x).Style.BackColor = Color.AliceBlue


                Else
                    gradeorcamento.Item(7, x).Style.BackColor = Color.Ivory
                    gradeorcamento.Item(6, x).Style.BackColor = Color.Ivory
                    gradeorcamento.Item(5, x).Style.BackColor = Color.Ivory
                    gradeorcamento.Item(8, x).Style.BackColor = Color.Ivory


                End If

            Next

        Else
            For x As Integer = 0 To gradeorcamento.Rows.Count - 1
                gradeorcamento.Rows(x).Height = 25
                ' Column 4 width is set again on every row; the value does not depend on x.
                gradeorcamento.Columns(4).Width = 65
                If CDate(gradeorcamento.Item(5, x).Value.ToString) < (CDate(DateTime.Now.ToShortTimeString)) Then
                    gradeorcamento.Item(5, x).Style.BackColor = Color.AliceBlue
                    gradeorcamento.Item(7, x).Style.BackColor = Color.AliceBlue
                    gradeorcamento.Item(8, x).Style.BackColor = Color.AliceBlue
                    gradeorcamento.Item(6, x).Style.BackColor = Color.AliceBlue
                    gradeorcamento.Item(7, x).Style.BackColor = Color.AliceBlue

                Else
                    gradeorcamento.Item(5, x).Style.BackColor = Color.Ivory
                    gradeorcamento.Item(7, x).Style.BackColor = Color.Ivory
                    gradeorcamento.Item(8, x).Style.BackColor = Color.Ivory
                    gradeorcamento.Item(6, x).Style.BackColor = Color.Ivory
                    gradeorcamento.Item(7, x).Style.BackColor = Color.Ivory

                End If

            Next
        End If
    End Sub
    ''' <summary>
    ''' Two passes per row: rows whose cell 10 is above 2 turn PaleGreen, then rows whose cell 17 is
    ''' True turn PaleTurquoise with black text. The turquoise step runs second, so it overrides the
    ''' green on a row that matches both. In the layout btstatus_Click builds, cell 10 is
    ''' produtos.codigo and cell 17 is produtos.aditivos.
    ''' </summary>
    Private Sub colorir_produto_orcamento()
        ' Reassigned on every row before use, so no value carries over from the previous row.
        Dim f As Boolean
        ' The whole method sits in one Try with an empty Catch, so the first row that fails a
        ' conversion stops coloring for it and all later rows without any message.
        Try
            If nomes.Text = "Todos" Then

                For x As Integer = 0 To gradeorcamento.Rows.Count - 1

                    ' Under late binding the text is converted to a number for the comparison, so
                    ' "3" > 2 is true and "10" > 2 is also true, not a text comparison.
                    If gradeorcamento.Item(10, x).Value.ToString > 2 Then
                        gradeorcamento.Item(7, x).Style.BackColor = Color.PaleGreen
                        gradeorcamento.Item(6, x).Style.BackColor = Color.PaleGreen
                        gradeorcamento.Item(5, x).Style.BackColor = Color.PaleGreen
                        gradeorcamento.Item(8, x).Style.BackColor = Color.PaleGreen

                        gradeorcamento.Item(14, x).Style.BackColor = Color.PaleGreen

                        gradeorcamento.Item(15, x).Style.BackColor = Color.PaleGreen

                    End If

                    If gradeorcamento.Item(17, x).Value = True Then

                        f = True
                    Else

                        f = False
                    End If


                    If f = True Then

                        gradeorcamento.Item(7, x).Style.BackColor = Color.PaleTurquoise
                        gradeorcamento.Item(6, x).Style.BackColor = Color.PaleTurquoise
                        gradeorcamento.Item(5, x).Style.BackColor = Color.PaleTurquoise
                        gradeorcamento.Item(8, x).Style.BackColor = Color.PaleTurquoise


                        gradeorcamento.Item(14, x).Style.BackColor = Color.PaleTurquoise

                        gradeorcamento.Item(15, x).Style.BackColor = Color.PaleTurquoise
                        gradeorcamento.Item(17, x).Style.BackColor = Color.PaleTurquoise
                        gradeorcamento.Item(18, x).Style.BackColor = Color.PaleTurquoise
                        gradeorcamento.Item(7, x).Style.ForeColor = Color.Black
                        gradeorcamento.Item(6, x).Style.ForeColor = Color.Black
                        gradeorcamento.Item(5, x).Style.ForeColor = Color.Black
                        gradeorcamento.Item(8, x).Style.ForeColor = Color.Black


                        gradeorcamento.Item(14, x).Style.ForeColor = Color.Black

                        gradeorcamento.Item(15, x).Style.ForeColor = Color.Black
                        gradeorcamento.Item(17, x).Style.ForeColor = Color.Black
                        gradeorcamento.Item(18, x).Style.ForeColor = Color.Black
                    End If


                Next

            ElseIf txtcategoria.Text = "Todos" Then

                For x As Integer = 0 To gradeorcamento.Rows.Count - 1
                    Dim tipo
                    ' An empty cell 10 is treated as 3, so such a row still counts as above 2 and
                    ' is painted green.
                    If gradeorcamento.Item(10, x).Value = "" Then

                        tipo = 3
                    Else
                        tipo = gradeorcamento.Item(10, x).Value
                    End If
                    If gradeorcamento.Item(17, x).Value = True Then
                        f = True
                    Else
                        f = False
                    End If

                    If tipo > 2 Then
                        gradeorcamento.Item(7, x).Style.BackColor = Color.PaleGreen
                        gradeorcamento.Item(6, x).Style.BackColor = Color.PaleGreen
                        gradeorcamento.Item(5, x).Style.BackColor = Color.PaleGreen
                        gradeorcamento.Item(8, x).Style.BackColor = Color.PaleGreen
                        gradeorcamento.Item(14, x).Style.BackColor = Color.PaleGreen
                        gradeorcamento.Item(15, x).Style.BackColor = Color.PaleGreen
                        ' Unlike the first branch, this one also paints column 18 green.
                        gradeorcamento.Item(18, x).Style.BackColor = Color.PaleGreen
                    End If
                    If f = True Then
                        gradeorcamento.Item(7, x).Style.BackColor = Color.PaleTurquoise
                        gradeorcamento.Item(6, x).Style.BackColor = Color.PaleTurquoise
                        gradeorcamento.Item(5, x).Style.BackColor = Color.PaleTurquoise
                        gradeorcamento.Item(8, x).Style.BackColor = Color.PaleTurquoise
                        gradeorcamento.Item(14, x).Style.BackColor = Color.PaleTurquoise
                        gradeorcamento.Item(15, x).Style.BackColor = Color.PaleTurquoise
                        gradeorcamento.Item(17, x).Style.BackColor = Color.PaleTurquoise
                        gradeorcamento.Item(18, x).Style.BackColor = Color.PaleTurquoise
                        gradeorcamento.Item(7, x).Style.ForeColor = Color.Black
                        gradeorcamento.Item(6, x).Style.ForeColor = Color.Black
                        gradeorcamento.Item(5, x).Style.ForeColor = Color.Black
                        gradeorcamento.Item(8, x).Style.ForeColor = Color.Black
                        gradeorcamento.Item(14, x).Style.ForeColor = Color.Black
                        gradeorcamento.Item(15, x).Style.ForeColor = Color.Black
                        gradeorcamento.Item(17, x).Style.ForeColor = Color.Black
                        gradeorcamento.Item(18, x).Style.ForeColor = Color.Black
                    End If


                Next

            Else

                ' The fallback branch paints columns 3 to 6 and never checks cell 17.
                For x As Integer = 0 To gradeorcamento.Rows.Count - 1

                    If gradeorcamento.Item(10, x).Value.ToString > 2 Then

                        gradeorcamento.Item(4, x).Style.BackColor = Color.PaleGreen
                        gradeorcamento.Item(3, x).Style.BackColor = Color.PaleGreen
                        gradeorcamento.Item(5, x).Style.BackColor = Color.PaleGreen
                        gradeorcamento.Item(6, x).Style.BackColor = Color.PaleGreen

                    End If

                Next
            End If
        Catch

        End Try


    End Sub

    ''' <summary>
    ''' In btstatus_Click's layout, column 21 is agenda.status, so this fires when the status cell
    ''' is clicked.
    ''' </summary>
    Private Sub gradeorcamento_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gradeorcamento.CellContentClick
        If e.ColumnIndex = 21 Then
            rb1.Visible = True
            rb2.Visible = True
            rb3.Visible = True
            rb4.Visible = True
            btgravar.Visible = True
            ' c keeps the agenda id from cell 0; btgravar_Click later uses it as the key of its
            ' update.
            c = gradeorcamento.CurrentRow.Cells(0).Value
            Dim status = gradeorcamento.Item(21, e.RowIndex).Value
            ' Unchecking does not change rbescolhido, because the CheckedChanged handlers only act
            ' on Checked = True. So rbescolhido is reset to 0 explicitly, and a row with an
            ' unknown status cannot be saved with the previous row's choice.
            rb1.Checked = False
            rb2.Checked = False
            rb3.Checked = False
            rb4.Checked = False
            rbescolhido = 0
            ' These four strings must match btgravar_Click exactly so a status saved there selects
            ' the same radio button here. Any other status leaves no radio button selected.
            If status = "Aguardando Seguradora" Then
                ' Setting Checked also fires rb1_CheckedChanged, which assigns the same value; the
                ' explicit assignment keeps both paths in agreement.
                rb1.Checked = True
                rbescolhido = 1
            ElseIf status = "Aguardando cliente" Then
                rb2.Checked = True
                rbescolhido = 2
            ElseIf status = "Aguardando Peças" Then
                rb3.Checked = True
                rbescolhido = 3
            ElseIf status = "Negociação" Then
                rb4.Checked = True
                rbescolhido = 4
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns rbescolhido into the status text, saves it for row c, hides the editing controls and
    ''' refreshes the grid.
    ''' </summary>
    Private Sub btgravar_Click(sender As Object, e As EventArgs) Handles btgravar.Click
        Dim statusescolhido As String
        If rbescolhido = 1 Then
            statusescolhido = "Aguardando Seguradora"
        ElseIf rbescolhido = 2 Then
            statusescolhido = "Aguardando cliente"
        ElseIf rbescolhido = 3 Then
            statusescolhido = "Aguardando Peças"
        ElseIf rbescolhido = 4 Then
            statusescolhido = "Negociação"
        Else
            Exit Sub
        End If
        ' If rbescolhido is not 1 to 4, nothing is saved.
        Dim g = "update agenda set status='" & statusescolhido & "' " & " where idagenda ='" & MySqlHelper.EscapeString(CStr(c & "")) & "' "

        ' The status text comes only from the four fixed literals above, so only the id is
        ' escaped.
        banco.EXECUTAR_COMANDO(g)


        ' The controls stay hidden until the next click on column 21 shows them again.
        rb1.Visible = False
        rb2.Visible = False
        rb3.Visible = False
        rb4.Visible = False
        btgravar.Visible = False
        ' Reruns only the first active search in order: date, then name, then the generic field.
        ' If none is active, the grid keeps its old status text until the user searches again.
        If chequedata.Checked Then
            btbuscadata_Click(sender, e)
        ElseIf campobuscanome.Text <> "" Then
            botaobuscanome_Click(sender, e)
        ElseIf campobusca.Text <> "" Then
            botaobuscaw_Click(sender, e)

        End If
    End Sub

    ''' <summary>
    ''' Each of the four handlers writes its own number only on becoming checked. Unchecking is
    ''' ignored because the newly checked button writes its own value anyway.
    ''' </summary>
    Private Sub rb1_CheckedChanged(sender As Object, e As EventArgs) Handles rb1.CheckedChanged
        If rb1.Checked Then
            rbescolhido = 1
        End If


    End Sub

    Private Sub rb2_CheckedChanged(sender As Object, e As EventArgs) Handles rb2.CheckedChanged
        If rb2.Checked Then
            rbescolhido = 2
        End If
    End Sub

    Private Sub rb3_CheckedChanged(sender As Object, e As EventArgs) Handles rb3.CheckedChanged
        If rb3.Checked Then
            rbescolhido = 3
        End If
    End Sub

    Private Sub rb4_CheckedChanged(sender As Object, e As EventArgs) Handles rb4.CheckedChanged
        If rb4.Checked Then
            rbescolhido = 4
        End If
    End Sub
    ''' <summary>
    ''' xe and ye keep the last click position in the grid's own coordinates; the cell-click handler
    ''' below places panelpersonalizado from them.
    ''' </summary>
    Private Sub gradealemao_MouseClick(sender As Object, e As MouseEventArgs) Handles gradealemao.MouseClick
        xe = e.X
        ye = e.Y
    End Sub

    ''' <summary>
    ''' Dispatches on the clicked column: 24 opens the custom-note panel or the history panel, 28
    ''' the password panel, 39 the navigation panel. Each path stores the row's cell 0 in idagenda.
    ''' </summary>
    Private Sub gradealemao_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gradealemao.CellContentClick
        Try
            ' Column 24 opens the custom-note panel when cell 27 holds text, and otherwise opens
            ' the history panel for the row's OS.
            If e.ColumnIndex = 24 Then
                txtpersonalizado.Text = gradealemao.Rows(e.RowIndex).Cells(27).Value.ToString
                If txtpersonalizado.Text <> "" Then

                    panelpersonalizado.Visible = True
                    ' The panel is offset 300 to the left and 125 down from the click, e.g. a
                    ' click at (500, 40) puts it at (200, 165).
                    panelpersonalizado.Location = New Point(xe - 300, ye + 125)
                    cornow = gradealemao.Rows(e.RowIndex).Cells(26).Value.ToString
                    If cornow = "" Then
                        panelpersonalizado.BackColor = Color.White
                    Else
                        ' Cell 26 holds the color as the text of a signed ARGB integer; it is
                        ' converted implicitly when passed to FromArgb.
                        panelpersonalizado.BackColor = Color.FromArgb(cornow)
                    End If
                    ' Button7_Click saves the note against this id.
                    idagenda = gradealemao.Rows(e.RowIndex).Cells(0).Value.ToString
                Else
                    ' The capture group makes Regex.Split keep the separator, so "123/4" becomes
                    ' {"123", "/", "4"}. That is why the barra part is read from b(2) and not from
                    ' b(1).
                    Dim r = New Regex("(/)")
                    Dim b = r.Split(gradealemao.Rows(e.RowIndex).Cells(14).Value.ToString)
                    ' Rows are added by hand below, so the grid is emptied and left unbound first.
                    dthistorico.Rows.Clear()
                    dthistorico.DataSource = Nothing
                    txtnumos.Text = b(0)
                    ' With no slash, b has one element and b(2) throws before Panel5 is
                    ' shown. The Catch at the end swallows it.
                    txtnumbarra.Text = Trim(b(2))
                    Panel5.Visible = True
                    txtidagenda.Text = gradealemao.Rows(e.RowIndex).Cells(0).Value.ToString
                    ' Newest entries come first because of the descending idhistorico order.
                    Dim historico = banco.Consulta("select data,obs, usuario,corpersonalizada,idhistorico from historico where numos='" & MySqlHelper.EscapeString(b(0)) & "' and barra='" & MySqlHelper.EscapeString(Trim(b(2))) & "' order by idhistorico desc")
                    If historico.Rows.Count >= 0 Then

                        For i = 0 To historico.Rows.Count - 1

                            ' The column order must match colorirhistorico, which reads the color
                            ' from column 3 (corpersonalizada) and paints column 2 (usuario).
                            dthistorico.Rows.Add(historico.Rows(i)(0), historico.Rows(i)(1), historico.Rows(i)(2), historico.Rows(i)(3), historico.Rows(i)(4))

                        Next
                    End If

                    colorirhistorico()
                End If
            End If

            ' Panel4 opens only when cell 28 has text; pnos gets the OS text from cell 14 and
            ' pnsenha gets cell 28.
            If e.ColumnIndex = 28 Then

                If gradealemao.Rows(e.RowIndex).Cells(28).Value.ToString <> "" Then
                    Panel4.Visible = True
                    idagenda = gradealemao.Rows(e.RowIndex).Cells(0).Value.ToString
                    pnos.Text = gradealemao.Rows(e.RowIndex).Cells(14).Value.ToString
                    pnsenha.Text = gradealemao.Rows(e.RowIndex).Cells(28).Value.ToString

                End If
            End If
            ' Column 39 always opens the navigation panel, with no check on the cell's content.
            If e.ColumnIndex = 39 Then

                panelnavigate.Visible = True
                idagenda = gradealemao.Rows(e.RowIndex).Cells(0).Value.ToString
                labelpro.Text = gradealemao.Rows(e.RowIndex).Cells(6).Value.ToString
                labelosnavigate.Text = gradealemao.Rows(e.RowIndex).Cells(14).Value.ToString
            End If
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' For each history row with a color in column 3, paints column 2 with that color and with its
    ''' inverse as text color. A read error or a DBNull counts as no color and leaves the row
    ''' unpainted. The function returns no value.
    ''' </summary>
    Public Function colorirhistorico()
        Dim i As Integer = 0
        Dim tc As Object
        Dim c As Object
        For i = 0 To dthistorico.Rows.Count - 1
            Try
                If Not IsDBNull(dthistorico(3, i).Value) Then
                    tc = dthistorico(3, i).Value
                Else
                    tc = ""
                End If
            Catch

                tc = ""
            End Try

            If tc <> "" Then
                dthistorico(2, i).Style.BackColor = Color.FromArgb(tc)
                c = Invert(Color.FromArgb(tc))
                dthistorico(2, i).Style.ForeColor = c
            End If

        Next
    End Function
    ''' <summary>
    ''' XOR with &amp;HFFFFFF flips the red, green and blue bits and keeps alpha, e.g. FFFFFFFF
    ''' becomes FF000000 and FF102030 becomes FFEFDFCF.
    ''' </summary>
    Public Function Invert(ByVal Culoare As Color) As Color
        Return Color.FromArgb(Culoare.ToArgb Xor &HFFFFFF)
    End Function

    ''' <summary>
    ''' Writes the note text to ordemservico.observacao for idagenda. idagenda is also set by clicks
    ''' on columns 28 and 39, so the row saved is whichever row set it last.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        sqlstring = "update ordemservico set observacao='" & MySqlHelper.EscapeString(txtpersonalizado.Text) & "' where idagenda='" & MySqlHelper.EscapeString(CStr(idagenda & "")) & "'  "
        executarcomando(sqlstring)

    End Sub

    ''' <summary>
    ''' In SQL, AND binds before OR, so this WHERE selects rows that match code 02, the chosen
    ''' status, the date range, finalizado 'N' and orcamento 'S'. It also selects rows dated
    ''' verificadata whose status is not 'Selecione'. Dates are written as bare yyyyMMdd numbers.
    ''' termo picks the GROUP BY column and ordenacao the ORDER BY column. Resulting columns: 0
    ''' idagenda, 5 Hora, 10 codigo, 14 OS, 17 aditivos, 21 Status.
    ''' </summary>
    Private Sub btstatus_Click(sender As Object, e As EventArgs) Handles btstatus.Click
        sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,concat (agenda.horaini,' - ',agenda.hora)as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente, concat(ordemservico.numos,'/',ordemservico.barra) as OS,TIMEDIFF(NOW(),(select concat(agenda.data1, ' ',agenda.hora) from agenda where agenda.idagenda=ordemservico.idagenda))  as TD,agenda.voice ,produtos.aditivos,clientes.bairro as Bairro,agenda.nolocal,clientes.cidade as Cidade,agenda.status as Status from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda  left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where produtos.codigo = 02 and agenda.status='" & MySqlHelper.EscapeString(combostatus.Text) & "' and xx.data1 BETWEEN " & Format(datainicial.Value, "yyyyMMdd") & " and " & Format(datafinal.Value, "yyyyMMdd") & " and xx.finalizado='N'  and agenda.orcamento = 'S'   or xx.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and agenda.status <> 'Selecione'  group by agenda." & termo & " order by agenda." & ordenacao & " asc"
        Dim gradec = Consulta(sqlstring)
        gradeorcamento.DataSource = gradec
        ' The hidden indexes follow the SELECT list order; adding or moving a selected column
        ' shifts every index used here and in the coloring methods.
        gradeorcamento.Columns(0).Visible = False
        gradeorcamento.Columns(1).Visible = False
        gradeorcamento.Columns(2).Visible = False
        gradeorcamento.Columns(3).Visible = False
        gradeorcamento.Columns(4).Visible = False
        gradeorcamento.Columns(9).Visible = False
        gradeorcamento.Columns(10).Visible = False
        gradeorcamento.Columns(11).Visible = False
        gradeorcamento.Columns(12).Visible = False
        gradeorcamento.Columns(13).Visible = False
        gradeorcamento.Columns(15).Visible = False
        gradeorcamento.Columns(16).Visible = False
        gradeorcamento.Columns(17).Visible = False
        gradeorcamento.Columns(19).Visible = False

        gradeorcamento.Columns(21).Width = 170
        ' colorir_produto_orcamento runs second, so its colors replace those of colorirorcamento
        ' on any cell both set.
        colorirorcamento()
        colorir_produto_orcamento()

    End Sub

    ''' <summary>
    ''' termo becomes the GROUP BY column of btstatus_Click's query (agenda.os or agenda.idagenda),
    ''' and the grid is then reloaded through Consulta().
    ''' </summary>
    Private Sub ckagrupar_CheckedChanged(sender As Object, e As EventArgs) Handles ckagrupar.CheckedChanged
        If ckagrupar.Checked = True Then
            termo = "os"
        Else
            termo = "idagenda"
        End If
        Consulta()

    End Sub

    ''' <summary>
    ''' ordenacao becomes the ORDER BY column of btstatus_Click's query (agenda.nome or
    ''' agenda.hora), followed by a reload.
    ''' </summary>
    Private Sub ckagruparpro_CheckedChanged(sender As Object, e As EventArgs) Handles ckagruparpro.CheckedChanged
        If ckagruparpro.Checked = True Then
            ordenacao = "nome"
        Else
            ordenacao = "hora"
        End If
        Consulta()
    End Sub

    ''' <summary>
    ''' Opens consultaos only when usuario.consulta for the logged user Form1.idlog is 1. A missing
    ''' row or a value that cannot become Integer is caught, and then nothing is shown.
    ''' </summary>
    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click

        Try
            Dim permicao = banco.Consulta("Select consulta from usuario where id = '" & Form1.idlog & "'")
            Dim permicao2 As Integer = permicao.Rows(0).Item(0)
            If permicao2 = 1 Then
                consultaos.Show()
                consultaos.Activate()
            Else
                MessageBox.Show("O usuário não tem permissão para acessar Tela de OS", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End If
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Leaving the name field empty restarts Timer1 and reloads the grid; a non-empty field leaves
    ''' both untouched.
    ''' </summary>
    Private Sub campobuscanome_LostFocus(sender As Object, e As EventArgs) Handles campobuscanome.LostFocus
        If campobuscanome.Text = "" Then
            Timer1.Start()
            Consulta()
        End If
    End Sub

    ''' <summary>
    ''' Hides the custom-note panel without saving; only Button7 writes the text.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        panelpersonalizado.Visible = False

    End Sub
End Class
