' Formats the gradealemao appointment grid and fills it for the chosen professional and category.
' nomes_SelectedIndexChanged picks one of three MySQL queries and binds the result. It then
' appends three image columns at positions 43 to 45 and fills them row by row from the bound
' values. gradealemao_CellFormatting rewrites each displayed cell by column name, and both methods
' address columns by position, which matches the order of the query's SELECT list. The form field
' nome carries text from one formatting call to the next, so what the Duracao column shows depends
' on the cells formatted before it. SOMAHORAS adds two clock times component by component.
Imports MySql.Data.MySqlClient
Imports System
Imports System.Net.Sockets
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Text
Imports System.ComponentModel
Imports Microsoft.VisualBasic.PowerPacks
Partial Public Class agenda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once for each cell being painted. Every If block below tests the column name, and
    ''' several blocks can act on the same cell in turn, so later blocks see the text earlier ones
    ''' wrote into e.Value. Setting e.Value changes only the displayed text, never the bound row.
    ''' </summary>
    Private Sub gradealemao_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles gradealemao.CellFormatting

        Dim primeiroscaracteresdahora As String


        ' A Cliente value that parses as a date is shown as PROFISSIONAL AUSENTE, and the original
        ' date text is kept in nome.
        If gradealemao.Columns(e.ColumnIndex).Name = "Cliente" Then
            If e IsNot Nothing Then
                If e.Value IsNot Nothing Then
                    nome = ""
                    If IsDate(e.Value) = True Then
                        nome = e.Value.ToString

                        e.Value = "PROFISSIONAL AUSENTE"
                        e.FormattingApplied = True

                    End If
                End If
            End If
        End If
        ' Hora arrives as horaini, ' - ', hora. Text starting with || is labelled ADITIVOS and
        ' text starting with |- is labelled PRODUTO. Any other text has ::00 removed and each dash
        ' turned into a space, so '08:30::00 - 09:30::00' is shown as '08:30   09:30'.
        If gradealemao.Columns(e.ColumnIndex).Name = "Hora" Then
            If e IsNot Nothing Then
                If e.Value IsNot Nothing Then

                    nome = ""
                    If Not IsDBNull(e.Value) Then

                        Try
                            Dim string1 As String = e.Value


                            ' An empty string leaves primeiroscaracteresdahora as Nothing, which
                            ' matches neither marker, so the value falls through to the replace
                            ' branch.
                            If string1 = "" Then


                            Else
                                ' Substring throws for text shorter than two characters; the empty
                                ' Catch below then leaves the cell exactly as bound.
                                primeiroscaracteresdahora = string1.Substring(0, 2)


                            End If


                            If primeiroscaracteresdahora = "||" Then
                                e.Value = "ADITIVOS"
                                e.FormattingApplied = True

                            Else

                                If primeiroscaracteresdahora = "|-" Then

                                    e.Value = "PRODUTO"
                                    e.FormattingApplied = True
                                Else

                                    ' nome keeps the untouched Hora text so that a later Duracao
                                    ' call can show it.
                                    nome = e.Value.ToString
                                    e.Value = e.Value.replace("::00", "")
                                    e.Value = e.Value.replace("-", " ")
                                    e.FormattingApplied = True


                                End If
                            End If


                        Catch ex As Exception

                        End Try

                    Else

                        ' A DBNull Hora is labelled PRODUTO, the same label used for the |-
                        ' marker.
                        e.Value = "PRODUTO"
                        e.FormattingApplied = True


                    End If
                End If
            End If
        End If


        ' OS is built as numos, ' / ', barra. A DBNull shows an umbrella placeholder. Otherwise
        ' the text is split on the slash, both parts are trimmed and a barra of 0 is dropped, so
        ' '125 / 0' shows 125 and '125 / 3' shows 125/3.
        If gradealemao.Columns(e.ColumnIndex).Name = "OS" Then
            If e IsNot Nothing Then
                If e.Value IsNot Nothing Then
                    nome = ""
                    If IsDBNull(e.Value) Then

                        ' DBNull.ToString returns an empty string, so nome ends up empty in this
                        ' branch.
                        nome = e.Value.ToString
                        e.Value = "【   ☂   】"
                        e.FormattingApplied = True
                    Else
                        Dim xvalor
                        xvalor = e.Value
                        Dim strTestString() As String = Split(xvalor, "/")
                        Dim barradevalor As Object = strTestString(0).ToString().Trim()
                        Dim barrazerovalor As Object = strTestString(1).ToString().Trim()


                        Try


                            ' Comparing with 0 converts barra to a number. A non-numeric barra
                            ' throws and lands in the Catch, which shows a warning text on a gold
                            ' background.
                            If barrazerovalor = 0 Then
                                e.Value = barradevalor
                            Else

                                e.Value = barradevalor & "/" & barrazerovalor

                            End If

                        Catch
                            e.Value = "#erro de barra remova OS"
                            e.CellStyle.BackColor = Color.Gold
                        End Try
                    End If


                End If
            End If
        End If

        ' TD is TIMEDIFF from the appointment's date and hora to NOW(). A DBNull result shows the
        ' same umbrella placeholder as OS.
        If gradealemao.Columns(e.ColumnIndex).Name = "TD" Then
            If e IsNot Nothing Then
                If e.Value IsNot Nothing Then
                    nome = ""
                    If IsDBNull(e.Value) Then

                        nome = e.Value.ToString
                        e.Value = "【   ☂   】"
                        e.FormattingApplied = True

                    End If
                End If
            End If
        End If



        ' Runs again on the same cell after the first Cliente block. A date has already been
        ' replaced by text there, so IsDate fails here and nome is left empty for such cells.
        If gradealemao.Columns(e.ColumnIndex).Name = "Cliente" Then
            If e IsNot Nothing Then
                If e.Value IsNot Nothing Then
                    nome = ""
                    If IsDate(e.Value) = True Then
                        nome = e.Value.ToString

                        e.Value = "PROFISSIONAL AUSENTE"
                        e.FormattingApplied = True

                    End If
                End If
            End If
        End If

        ' Duracao reads nome as the earlier calls left it. DBNull with an empty nome shows
        ' FINALIZE O AGENDAMENTO. DBNull with nome set shows that saved text. A non-null empty
        ' string also shows nome, and any other duration is left unchanged.
        If gradealemao.Columns(e.ColumnIndex).Name = "Duracao" Then
            If e IsNot Nothing Then
                If e.Value IsNot Nothing Then

                    If IsDBNull(e.Value) And nome = "" Then
                        e.Value = "FINALIZE O AGENDAMENTO"
                        e.FormattingApplied = True

                    ElseIf IsDBNull(e.Value) And nome <> "" Then

                        e.Value = nome
                        e.FormattingApplied = True

                    Else

                        If IsDBNull(e.Value) = False Then

                            If e.Value.ToString = "" Then

                                e.Value = nome
                                e.FormattingApplied = True
                            Else

                            End If


                        Else
                            If e.Value.ToString = "" Then


                                e.Value = nome
                                e.FormattingApplied = True

                            End If

                        End If
                    End If
                End If
            End If
        End If

        ' A DBNull or empty Servico becomes PROFISSIONAL AUSENTE. The Servico block near the end
        ' of this handler relies on this replacement to color the row.
        If gradealemao.Columns(e.ColumnIndex).Name = "Servico" Then
            If e IsNot Nothing Then
                If e.Value IsNot Nothing Then
                    If IsDBNull(e.Value) Then

                        e.Value = "PROFISSIONAL AUSENTE"
                        e.FormattingApplied = True

                    Else

                        If e.Value = "" Then

                            e.Value = "PROFISSIONAL AUSENTE"
                            e.FormattingApplied = True

                        End If
                    End If


                End If
            End If
        End If

        ' A DBNull or empty Cliente is shown as PROFISSIONAL AUSENTE, just like a Cliente date.
        If gradealemao.Columns(e.ColumnIndex).Name = "Cliente" Then
            If e IsNot Nothing Then
                If e.Value IsNot Nothing Then
                    If IsDBNull(e.Value) Then

                        e.Value = "PROFISSIONAL AUSENTE"
                        e.FormattingApplied = True

                    Else

                        If e.Value = "" Then

                            e.Value = "PROFISSIONAL AUSENTE"
                            e.FormattingApplied = True

                        End If
                    End If


                End If
            End If
        End If

        ' Senha is column 28 of the query, so Item(28) addresses this same cell. An empty password
        ' is shown as a boxed mark in steel blue, while a DBNull password is left as bound.
        If gradealemao.Columns(e.ColumnIndex).Name = "Senha" Then
            If e.Value Is Nothing Then
            Else
                If IsDBNull(e.Value) Then

                Else
                    If e.Value = "" Then
                        e.Value = " ⊠ "


                        e.FormattingApplied = True
                        Me.gradealemao.Item(28, e.RowIndex).Style.ForeColor = Color.SteelBlue
                    End If
                End If
            End If
        End If


        ' This block sees e.Value after the earlier Servico block has run. So DBNull or empty
        ' services trigger it, as does a stored PROFISSIONAL AUSENTE. It paints columns 3 to 8, 14
        ' and 15 (idproduto through Servico, then OS and TD) magenta with white text for the whole
        ' row.
        If gradealemao.Columns(e.ColumnIndex).Name = "Servico" Then
            If e IsNot Nothing Then
                If e.Value IsNot Nothing Then
                    If IsDBNull(e.Value) Then
                    Else

                        If e.Value.ToString = "PROFISSIONAL AUSENTE" Then

                            Me.gradealemao.Item(3, e.RowIndex).Style.BackColor = Color.FromArgb(208, 32, 144)
                            Me.gradealemao.Item(4, e.RowIndex).Style.BackColor = Color.FromArgb(208, 32, 144)
                            Me.gradealemao.Item(7, e.RowIndex).Style.BackColor = Color.FromArgb(208, 32, 144)
                            Me.gradealemao.Item(6, e.RowIndex).Style.BackColor = Color.FromArgb(208, 32, 144)
                            Me.gradealemao.Item(5, e.RowIndex).Style.BackColor = Color.FromArgb(208, 32, 144)
                            Me.gradealemao.Item(8, e.RowIndex).Style.BackColor = Color.FromArgb(208, 32, 144)
                            Me.gradealemao.Item(14, e.RowIndex).Style.BackColor = Color.FromArgb(208, 32, 144)
                            Me.gradealemao.Item(15, e.RowIndex).Style.BackColor = Color.FromArgb(208, 32, 144)

                            Me.gradealemao.Item(3, e.RowIndex).Style.ForeColor = Color.White
                            Me.gradealemao.Item(4, e.RowIndex).Style.ForeColor = Color.White
                            Me.gradealemao.Item(7, e.RowIndex).Style.ForeColor = Color.White
                            Me.gradealemao.Item(6, e.RowIndex).Style.ForeColor = Color.White
                            Me.gradealemao.Item(5, e.RowIndex).Style.ForeColor = Color.White
                            Me.gradealemao.Item(8, e.RowIndex).Style.ForeColor = Color.White
                            Me.gradealemao.Item(14, e.RowIndex).Style.ForeColor = Color.White
                            Me.gradealemao.Item(15, e.RowIndex).Style.ForeColor = Color.White

                        End If
                    End If
                End If
            End If

        End If

        Try
            If gradealemao.Item(5, e.RowIndex).Style.BackColor = Color.MidnightBlue Then

                If e.ColumnIndex = 5 Or e.ColumnIndex = 6 Or e.ColumnIndex = 15 Or e.ColumnIndex = 18 Or e.ColumnIndex = 20 Then

                End If
            End If

        Catch

        End Try


    End Sub


    ''' <summary>
    ''' Rebuilds the grid each time the selected professional changes. It clears every column,
    ''' queries the date in verificadata for the current category and name, then adds and fills the
    ''' image columns.
    ''' </summary>
    Private Sub nomes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles nomes.SelectedIndexChanged
        gradealemao.Columns.Clear()
        Dim imgcolumn As New DataGridViewImageColumn()
        Dim imgcolumn2 As New DataGridViewImageColumn()
        Dim imgcolumn3 As New DataGridViewImageColumn()
        ' Stored in a form field as eight-digit year-month-day text; the queries below build the
        ' same text again inline.
        datainvertida3 = Format(verificadata.Value, "yyyyMMdd")
        Dim numerodalinha = nomes.SelectedValue.ToString


        lblnome.Text = nomes.Text

        ' The compared text is the default ToString of an agenda.meusdados object. So this branch
        ' runs when SelectedValue holds such an object rather than a plain value. It only relabels
        ' the form and hides the buttons, with no query and no image columns.
        If numerodalinha = "salao.agenda+meusdados" Then
            lblnome.Text = "Todos"
            nomes.Text = "Todos"
            btdetalhes.Visible = False
            btfecha.Visible = False
            gradelivre.Visible = False
        Else
            If txtcategoria.Text = "Todos" Then


                btdetalhes.Visible = False
                btfecha.Visible = False
                gradelivre.Visible = False
                ' MySQL evaluates AND before OR, so the WHERE clause has two alternatives. The
                ' first is service code 02 on the date with finalizado N and orcamento N. The
                ' second is any row on the date whose item finalizado is null. The date goes in
                ' unquoted as a yyyyMMdd number, while termo and ordenacao are spliced in as
                ' agenda column names. vistobase comes from the newest minichat row overall, so it
                ' is the same on every row; nummesg counts unread messages per appointment.
                sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,concat (agenda.horaini,' - ',agenda.hora)as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,TIMEDIFF(NOW(),(select concat(agenda.data1, ' ',agenda.hora) from agenda where agenda.idagenda=ordemservico.idagenda))  as TD,agenda.voice,produtos.aditivos,clientes.bairro as Bairro,agenda.nolocal,clientes.cidade as Cidade,agenda.encerrado,ordemservico.pcuti,agenda.acaminho,agenda.operadora as Operadora,agenda.corpersonalizada,agenda.corpersonalizada,ordemservico.observacao,ordemservico.senha as Senha,agenda.latitude,agenda.checasenha,agenda.avisoinicio,agenda.avisonolocal,agenda.avisofinalizado,agenda.pcm,agenda.token,agenda.avisoentrada,agenda.status_sms,(select vistobase from minichat ORDER BY id DESC limit 1) as vistobase ,(select Count(id) from minichat where agenda.idagenda=minichat.idagenda and vistobase='N') as nummesg,profissional.ativo as status,agenda.recusado,ordemservico.atualizar from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where  produtos.codigo = 02 and xx.data1 = " & (Format(verificadata.Value, "yyyyMMdd")) & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & (Format(verificadata.Value, "yyyyMMdd")) & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda." & termo & " order by agenda." & ordenacao & " asc"

                gradealemao.DataSource = Consulta(sqlstring)
                gradealemao.ReadOnly = True
            Else

                ' The comparison is numeric, so the SelectedValue text must convert to a number
                ' here. The value 1000000 lists the whole category without a name filter.
                If numerodalinha = 1000000 Then

                    btdetalhes.Visible = False
                    btfecha.Visible = False
                    gradelivre.Visible = False
                    ' The category text is escaped with MySqlHelper.EscapeString. The formacao
                    ' filter joins only the first OR alternative, and the same holds for the name
                    ' filter in the next query.
                    sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,concat (agenda.horaini,' - ',agenda.hora)as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,TIMEDIFF(NOW(),(select concat(agenda.data1, ' ',agenda.hora) from agenda where agenda.idagenda=ordemservico.idagenda))  as TD,agenda.voice,produtos.aditivos,clientes.bairro as Bairro,agenda.nolocal,clientes.cidade as Cidade,agenda.encerrado,ordemservico.pcuti,agenda.acaminho,agenda.operadora as Operadora,agenda.corpersonalizada,agenda.corpersonalizada,ordemservico.observacao,ordemservico.senha as Senha,agenda.latitude,agenda.checasenha,agenda.avisoinicio,agenda.avisonolocal,agenda.avisofinalizado,agenda.pcm,agenda.token,agenda.avisoentrada,agenda.status_sms,(select vistobase from minichat ORDER BY id DESC limit 1) as vistobase ,(select Count(id) from minichat where agenda.idagenda=minichat.idagenda and vistobase='N') as nummesg,profissional.ativo as status,agenda.recusado,ordemservico.atualizar from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where produtos.codigo = 02 and xx.data1 = " & (Format(verificadata.Value, "yyyyMMdd")) & " and profissional.formacao = '" & MySqlHelper.EscapeString(txtcategoria.Text) & "' and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & (Format(verificadata.Value, "yyyyMMdd")) & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda." & termo & " order by agenda." & ordenacao & " asc"


                    gradealemao.DataSource = Nothing
                    gradealemao.DataSource = Consulta(sqlstring)

                Else

                    ' Filters by both category and the professional's name as shown in the nomes
                    ' combo.
                    sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,concat (agenda.horaini,' - ',agenda.hora)as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,TIMEDIFF(NOW(),(select concat(agenda.data1, ' ',agenda.hora) from agenda where agenda.idagenda=ordemservico.idagenda))  as TD,agenda.voice,produtos.aditivos,clientes.bairro as Bairro,agenda.nolocal,clientes.cidade as Cidade,agenda.encerrado,ordemservico.pcuti,agenda.acaminho,agenda.operadora as Operadora,agenda.corpersonalizada,agenda.corpersonalizada,ordemservico.observacao,ordemservico.senha as Senha,agenda.latitude,agenda.checasenha,agenda.avisoinicio,agenda.avisonolocal,agenda.avisofinalizado,agenda.pcm,agenda.token,agenda.avisoentrada ,agenda.status_sms,(select vistobase from minichat ORDER BY id DESC limit 1) as vistobase ,(select Count(id) from minichat where agenda.idagenda=minichat.idagenda and vistobase='N') as nummesg,profissional.ativo as status,agenda.recusado,ordemservico.atualizar from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where produtos.codigo = 02 and xx.data1 = " & (Format(verificadata.Value, "yyyyMMdd")) & " and profissional.formacao = '" & MySqlHelper.EscapeString(txtcategoria.Text) & "' and profissional.nome='" & MySqlHelper.EscapeString(nomes.Text) & "' and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & (Format(verificadata.Value, "yyyyMMdd")) & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda." & termo & " order by agenda." & ordenacao & " asc"

                    gradealemao.DataSource = Consulta(sqlstring)
                    btdetalhes.Visible = False
                End If
            End If

            ' The query yields 43 columns, indexes 0 to 42, so the three added image columns land
            ' at 43, 44 and 45. The names set here and the loop below depend on those positions.
            Me.gradealemao.Columns.Add(imgcolumn)
            gradealemao.Columns(43).Name = "B/A"


            Me.gradealemao.Columns.Add(imgcolumn2)
            gradealemao.Columns(44).Name = "APP"


            Me.gradealemao.Columns.Add(imgcolumn3)
            gradealemao.Columns(45).Name = "CHAT"

            ' Replaces each row's three image cells with new DataGridViewImageCell objects. Column
            ' 29 (latitude) selects the check or delete icon for B/A. Column 37 (status_sms)
            ' selects the APP icon, and CHAT always gets the off icon. The disk images are loaded
            ' again for every row.
            For linha = 0 To gradealemao.Rows.Count - 1
                Dim Image As New DataGridViewImageCell
                Dim Image1 As New DataGridViewImageCell
                Dim Image2 As New DataGridViewImageCell
                Dim Image3 As New DataGridViewImageCell
                Dim Image4 As New DataGridViewImageCell
                Dim Image5 As New DataGridViewImageCell
                Dim Imagep1 As New DataGridViewImageCell

                Image.Value = System.Drawing.Image.FromFile("c:\OS Admin\imagens\check.png")
                Image1.Value = System.Drawing.Image.FromFile("c:\OS Admin\imagens\delete.png")
                Image3.Value = System.Drawing.Image.FromFile("c:\OS Admin\imagens\ok.png")

                ' Column 40 is profissional.ativo. It is compared as text with True to choose
                ' between the two no-talk icons used when status_sms is not true.
                If gradealemao(40, linha).Value = "True" Then
                    Image2.Value = My.Resources.notalk2_fw
                Else
                    Image2.Value = My.Resources.notalk3_fw
                End If

                Image4.Value = My.Resources.yesfcm
                Image5.Value = My.Resources.chatappoff_fw
                Imagep1.Value = My.Resources.chatapponn_fw
                Dim dadobanco = gradealemao(29, linha).Value
                Dim vistoapp = gradealemao(37, linha).Value
                Dim vistochat = gradealemao(38, 0).Value


                ' A DBNull latitude is mapped to an empty string, so the string comparison below
                ' works on it.
                If IsDBNull(dadobanco) Then
                    dadobanco = ""
                End If

                If dadobanco = "" Then
                    Image1.ImageLayout = DataGridViewImageCellLayout.NotSet
                    gradealemao.Rows(linha).Cells(43) = Image1
                Else
                    Image.ImageLayout = DataGridViewImageCellLayout.Zoom
                    gradealemao.Rows(linha).Cells(43) = Image
                End If

                If vistoapp = True Then
                    Image4.ImageLayout = DataGridViewImageCellLayout.Zoom
                    gradealemao.Rows(linha).Cells(44) = Image4
                Else
                    Image2.ImageLayout = DataGridViewImageCellLayout.Normal
                    gradealemao.Rows(linha).Cells(44) = Image2

                End If

                Image5.ImageLayout = DataGridViewImageCellLayout.Zoom
                gradealemao.Rows(linha).Cells(45) = Image5

            Next


            esconder()
            colorir()
        End If
    End Sub


    ''' <summary>
    ''' Adds two clock times by summing hours, minutes and seconds separately, then letting DateAdd
    ''' carry the overflow from one unit to the next.
    ''' </summary>
    Public Function SOMAHORAS(ByVal HORA1 As Date, ByVal HORA2 As Date) As Date
        Dim TOTALHORAS As String = "00:00:00"
        Dim HORAAUX As String = "00:00:00"
        ' Mid reads positions 1, 4 and 7 of each Date's string form. That form must therefore
        ' start with a two-digit hh:mm:ss, as with a time-only Date in a 24-hour format.
        Dim HH1 As Integer = CInt(Mid(HORA1, 1, 2))

        Dim HH2 As Integer = CInt(Mid(HORA2, 1, 2))
        Dim sumahh As Integer = CInt(Val(HH1) + Val(HH2))
        Dim MM1 As Integer = CInt(Mid(HORA1, 4, 2))

        Dim MM2 As Integer = CInt(Mid(HORA2, 4, 2))

        Dim sumamm As Integer = CInt(Val(MM1) + Val(MM2))

        Dim SS1 As Integer = CInt(Mid(HORA1, 7, 2))

        Dim SS2 As Integer = CInt(Mid(HORA2, 7, 2))

        Dim sumass As Integer = CInt(Val(SS1) + Val(SS2))

        ' Each sum is added to midnight in turn, and CStr converts the result back to text between
        ' steps. For 01:45:30 plus 00:30:40 the sums are 1, 75 and 70, giving 01:00:00, then
        ' 02:15:00, then 02:16:10.
        HORAAUX = CStr(DateAdd("h", sumahh, TOTALHORAS))


        TOTALHORAS = HORAAUX
        HORAAUX = CStr(DateAdd("n", sumamm, TOTALHORAS))
        TOTALHORAS = HORAAUX
        HORAAUX = CStr(DateAdd("s", sumass, TOTALHORAS))
        TOTALHORAS = HORAAUX

        ' The text is parsed back to a Date. A total of 24 hours or more rolls into the next day
        ' through DateAdd, so the time of day alone does not show it.
        Return CDate(TOTALHORAS)
    End Function

End Class
