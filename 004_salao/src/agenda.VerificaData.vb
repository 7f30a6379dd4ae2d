' When the date picker changes, this code reloads the agenda grid for the chosen day. It sets
' which buttons are visible, builds one of four SQL queries, binds the result to gradealemao and
' appends three icon columns that are filled row by row. esconder and colorir run last, once the
' grid is rebuilt. The blink helpers share corOriginal: PiscarCelula saves a cell's colour there
' and PararPiscar writes it back, so the save must come before the restore.
Imports MySql.Data.MySqlClient
Imports agsXMPP
Imports agsXMPP.protocol.client
Imports Zen.Barcode
Imports agsXMPP.Xml.Dom
Imports System.Threading
Imports System.IO.Stream
Imports System.Net.Mail
Imports System.Web.HttpUtility
Imports System.Text.RegularExpressions


Partial Public Class agenda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Receives the chosen day as yyyyMMdd text on both query paths. The SQL builds the same text
    ''' inline and compares it unquoted with data1.
    ''' </summary>
    Dim datainvertida3 As Object

    Private Sub verificadata_ValueChanged(sender As Object, e As EventArgs) Handles verificadata.ValueChanged
        gradealemao.Columns.Clear()
        Dim data1 As Date
        data1 = verificadata.Value

        ' For a day before today, btdetalhes, btfecha and gradelivre are hidden. For today or
        ' later with both filters set, only btdetalhes is hidden, and nothing here makes any of
        ' them visible again.
        If data1 < Date.Now.Date Then
            btdetalhes.Visible = False
            btfecha.Visible = False
            gradelivre.Visible = False
        Else
            If nomes.Text <> "Todos" And txtcategoria.Text <> "Todos" Then
                btdetalhes.Visible = False
            End If
        End If

        If nomes.Text = "Todos" Or txtcategoria.Text = "Todos" Then
            datainvertida3 = Format(verificadata.Value, "yyyyMMdd")
            ' ordenacao and termo are pasted into the SQL as column names. When ordenacao is
            ' "hora", rows are sorted by an agenda column, otherwise by the same-named
            ' profissional column. The result is grouped by the agenda column named in termo.
            If ordenacao = "hora" Then
                ' AND binds tighter than OR, so the WHERE clause has two alternatives. The first
                ' is product code 02, the chosen day, xx.finalizado 'N' and orcamento 'N'. The
                ' second is the chosen day with both finalizado values null. A row matching either
                ' one is returned.
                sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,concat (agenda.horaini,' - ',agenda.hora)as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,TIMEDIFF(NOW(),(select concat(agenda.data1, ' ',agenda.hora) from agenda where agenda.idagenda=ordemservico.idagenda))  as TD,agenda.voice,produtos.aditivos,clientes.bairro as Bairro,agenda.nolocal,clientes.cidade as Cidade,agenda.encerrado,ordemservico.pcuti,agenda.acaminho,agenda.operadora as Operadora,agenda.corpersonalizada,agenda.corpersonalizada,ordemservico.observacao,ordemservico.senha as Senha,agenda.latitude,agenda.checasenha,agenda.avisoinicio,agenda.avisonolocal,agenda.avisofinalizado,agenda.pcm,agenda.token,agenda.avisoentrada,agenda.status_sms,(select vistobase from minichat ORDER BY id DESC limit 1) as vistobase ,(select Count(id) from minichat where agenda.idagenda=minichat.idagenda and vistobase='N') as nummesg,profissional.ativo as status,agenda.recusado,ordemservico.atualizar from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where  produtos.codigo = 02 and xx.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda." & termo & " order by agenda." & ordenacao & " asc"

            Else
                ' Same statement as the "hora" case. Only the ORDER BY table differs, here
                ' profissional.
                sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,concat (agenda.horaini,' - ',agenda.hora)as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,TIMEDIFF(NOW(),(select concat(agenda.data1, ' ',agenda.hora) from agenda where agenda.idagenda=ordemservico.idagenda))  as TD,agenda.voice,produtos.aditivos,clientes.bairro as Bairro,agenda.nolocal,clientes.cidade as Cidade,agenda.encerrado,ordemservico.pcuti,agenda.acaminho,agenda.operadora as Operadora,agenda.corpersonalizada,agenda.corpersonalizada,ordemservico.observacao,ordemservico.senha as Senha,agenda.latitude,agenda.checasenha,agenda.avisoinicio,agenda.avisonolocal,agenda.avisofinalizado,agenda.pcm,agenda.token,agenda.avisoentrada,agenda.status_sms,(select vistobase from minichat ORDER BY id DESC limit 1) as vistobase ,(select Count(id) from minichat where agenda.idagenda=minichat.idagenda and vistobase='N') as nummesg,profissional.ativo as status,agenda.recusado,ordemservico.atualizar from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where  produtos.codigo = 02 and xx.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda." & termo & " order by profissional." & ordenacao & " asc"

            End If

            ' Consulta runs the text and its result becomes the grid's data source. ReadOnly stops
            ' edits to the bound rows.
            gradealemao.DataSource = (Consulta(sqlstring))
            gradealemao.ReadOnly = True
        Else

            ' Any exception while building or running the filtered query is swallowed. One example
            ' is nomes.SelectedValue being Nothing, where ToString throws. The method then goes on
            ' to add the icon columns anyway.
            Try
                datainvertida3 = Format(verificadata.Value, "yyyyMMdd")
                If ordenacao = "hora" Then

                    ' The employee id is taken from nomes.SelectedValue. Because AND binds tighter
                    ' than OR, the idfuncionario condition sits only in the first alternative of
                    ' the WHERE clause.
                    sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,concat (agenda.horaini,' - ',agenda.hora)as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,TIMEDIFF(NOW(),(select concat(agenda.data1, ' ',agenda.hora) from agenda where agenda.idagenda=ordemservico.idagenda))  as TD,agenda.voice,produtos.aditivos,clientes.bairro as Bairro,agenda.nolocal,clientes.cidade as Cidade,agenda.encerrado,ordemservico.pcuti,agenda.acaminho,agenda.operadora as Operadora,agenda.corpersonalizada,agenda.corpersonalizada,ordemservico.observacao,ordemservico.senha as Senha,agenda.latitude,agenda.checasenha,agenda.avisoinicio,agenda.avisonolocal,agenda.avisofinalizado,agenda.pcm,agenda.token,agenda.avisoentrada,agenda.status_sms,(select vistobase from minichat ORDER BY id DESC limit 1) as vistobase ,(select Count(id) from minichat where agenda.idagenda=minichat.idagenda and vistobase='N') as nummesg,profissional.ativo as status,agenda.recusado,ordemservico.atualizar from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where  produtos.codigo = 02 and agenda.idfuncionario = " & nomes.SelectedValue.ToString & " and xx.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda." & termo & " order by agenda." & ordenacao & " asc"

                Else

                    ' Filtered query with the profissional-side ORDER BY. Apart from that it
                    ' matches the statement above.
                    sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,concat (agenda.horaini,' - ',agenda.hora)as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente, concat(ordemservico.numos,' / ',ordemservico.barra) as OS,TIMEDIFF(NOW(),(select concat(agenda.data1, ' ',agenda.hora) from agenda where agenda.idagenda=ordemservico.idagenda))  as TD,agenda.voice,produtos.aditivos,clientes.bairro as Bairro,agenda.nolocal,clientes.cidade as Cidade,agenda.encerrado,ordemservico.pcuti,agenda.acaminho,agenda.operadora as Operadora,agenda.corpersonalizada,agenda.corpersonalizada,ordemservico.observacao,ordemservico.senha as Senha,agenda.latitude,agenda.checasenha,agenda.avisoinicio,agenda.avisonolocal,agenda.avisofinalizado,agenda.pcm,agenda.token,agenda.avisoentrada,agenda.status_sms,(select vistobase from minichat ORDER BY id DESC limit 1) as vistobase ,(select Count(id) from minichat where agenda.idagenda=minichat.idagenda and vistobase='N') as nummesg,profissional.ativo as status,agenda.recusado,ordemservico.atualizar from agenda inner join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where  produtos.codigo = 02 and agenda.idfuncionario = " & nomes.SelectedValue.ToString & " and xx.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and xx.finalizado='N' and agenda.orcamento = 'N' or xx.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and xx.finalizado is null and itens_pedidos.finalizado is null group by agenda." & termo & " order by profissional." & ordenacao & " asc"

                End If

                ' Binds the filtered result the same way as the unfiltered path.
                gradealemao.DataSource = (Consulta(sqlstring))
                gradealemao.ReadOnly = True
            Catch

            End Try

        End If



        ' The select list names 43 columns, so indices 0 to 42 hold query data and the three added
        ' image columns are expected at 43, 44 and 45. Adding or removing a selected column shifts
        ' every index used below.
        Dim imageColumn As New DataGridViewImageColumn()
        gradealemao.Columns.Add(imageColumn)
        gradealemao.Columns(43).Name = "B/A"

        Dim imageColumn2 As New DataGridViewImageColumn()
        gradealemao.Columns.Add(imageColumn2)
        gradealemao.Columns(44).Name = "APP"

        Dim imageColumn3 As New DataGridViewImageColumn()
        gradealemao.Columns.Add(imageColumn3)
        gradealemao.Columns(45).Name = "CHAT"

        ' One pass per grid row. Each row gets new cell objects, because a DataGridViewCell
        ' instance belongs to a single row.
        For a As Integer = 0 To gradealemao.Rows.Count - 1 Step 1


            Dim cell1 As New DataGridViewImageCell()
            Dim cell2 As New DataGridViewImageCell()
            Dim cell3 As New DataGridViewImageCell()
            Dim cellx4 As New DataGridViewImageCell()
            Dim cellx1 As New DataGridViewImageCell()
            Dim cellx2 As New DataGridViewImageCell()
            Dim cellx3 As New DataGridViewImageCell()
            Dim bairro As Object
            Dim app As Object
            Dim chat As Object

            ' Both images are loaded from disk again for every row. A missing file makes
            ' Image.FromFile throw here, and that exception is not caught.
            cell1.Value = Image.FromFile("c:\OS Admin\imagens\check.png")
            cell2.Value = Image.FromFile("c:\OS Admin\imagens\delete.png")

            ' The value at index 40 chooses the fallback icon for the APP column. If every
            ' selected column appears in order, that index is profissional.ativo.
            If gradealemao.Item(40, a).Value = "True" Then
                cell3.Value = My.Resources.notalk2_fw
            Else
                cell3.Value = My.Resources.notalk3_fw
            End If

            cellx1.Value = My.Resources.yesfcm
            cellx2.Value = My.Resources.chatappoff_fw
            cellx3.Value = My.Resources.chatapponn_fw
            ' If grid columns follow the select list in order, index 29 is agenda.latitude, 37 is
            ' agenda.status_sms and 38 is the vistobase subquery. The variable names do not match
            ' those columns.
            bairro = gradealemao.Item(29, a).Value
            app = gradealemao.Item(37, a).Value
            chat = gradealemao.Item(38, 0).Value

            ' DBNull is mapped to "" and "N" so the string comparisons below work on plain values
            ' rather than DBNull.
            If IsDBNull(bairro) Then
                bairro = ""
            End If

            If IsDBNull(chat) Then
                chat = "N"
            End If

            ' An empty or null value shows delete.png at the default layout, and anything else
            ' shows check.png zoomed. Both go into column 43.
            If bairro = "" Then
                cell2.ImageLayout = DataGridViewImageCellLayout.NotSet
                gradealemao.Rows(a).Cells(43) = cell2
            Else
                cell1.ImageLayout = DataGridViewImageCellLayout.Zoom
                gradealemao.Rows(a).Cells(43) = cell1
            End If

            ' A true value shows yesfcm in column 44. Any other value shows the icon chosen from
            ' index 40.
            If app = True Then
                cellx1.ImageLayout = DataGridViewImageCellLayout.Zoom
                gradealemao.Rows(a).Cells(44) = cellx1
            Else
                cell3.ImageLayout = DataGridViewImageCellLayout.Normal
                gradealemao.Rows(a).Cells(44) = cell3
            End If

            ' Only "S" gives chatappoff_fw. Any other value, including a null turned into "N",
            ' shows chatapponn_fw and plays alarmchat. Background mode returns at once, so the
            ' loop does not wait for the sound.
            If chat = "S" Then
                cellx2.ImageLayout = DataGridViewImageCellLayout.Zoom
                gradealemao.Rows(a).Cells(45) = cellx2
            Else
                cellx3.ImageLayout = DataGridViewImageCellLayout.Zoom
                gradealemao.Rows(a).Cells(45) = cellx3
                My.Computer.Audio.Play(My.Resources.alarmchat, AudioPlayMode.Background)
            End If

        Next

        ' Both calls come after the icon columns are added and filled, so they run against the
        ' finished grid.
        esconder()
        colorir()
    End Sub

    ''' <summary>
    ''' Saves the cell's current back colour in the shared corOriginal, starts Timer4 and paints the
    ''' cell red. Calling it twice on the same cell before PararPiscar would save red as the
    ''' original colour.
    ''' </summary>
    Public Sub PiscarCelula(rowIndex As Integer, columnIndex As Integer, tempoPiscaoMillisegundos As Integer)
        ' Salva a cor original
        corOriginal = gradealemao.Rows(rowIndex).Cells(columnIndex).Style.BackColor
        ' The timer starts before the cell is painted red. Both steps run on the UI thread, so the
        ' cell is red before any Tick is handled.
        Timer4.Start()
        ' Define a nova cor para piscar
        gradealemao.Rows(rowIndex).Cells(columnIndex).Style.BackColor = Color.Red

    End Sub

    ' Método para parar de piscar a célula
    Public Sub PararPiscar(rowIndex As Integer, columnIndex As Integer)
        ' Verifica se o Timer está ativo
        If tempoPiscar.Enabled Then
            ' Para o Timer
            tempoPiscar.Stop()
            ' Restaura a cor original
            gradealemao.Rows(rowIndex).Cells(columnIndex).Style.BackColor = corOriginal
            ' Libera o Timer
            tempoPiscar.Dispose()
        End If
    End Sub
End Class
