Imports System.net
Imports System.IO
Imports System.Text
Partial Public Class itensagendados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the quote report: the report header labels are set first, then the item rows are
    ''' gathered, merged under the company details and bound to the report viewer.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        tipolaudo = "ORÇAMENTO"
        tipolaudo2 = "DETALHES ORÇAMENTO"
        Dim dt As DataTable
        ' When cancela is 1, the items are read again from the database for the service order and
        ' date in use. Otherwise the rows already shown in dgdgrade2 are reused as they are.
        If cancela = 1 Then
            Dim dataat1 As String
            dataat1 = datareferencia.ToString
            dataconsulta = dataat1
            ' The reference date is turned into a four-digit year, two-digit month and two-digit
            ' day with no separators, so it can be matched as text against agenda.data1.
            Dim data1 = Format(CDate(dataconsulta), "yyyyMMdd")
            ' Only finished items (finalizado = 'S') of this service order on that date are
            ' returned. The inner joins also drop any item that lacks a client, product,
            ' professional or service-order row.
            dt = banco.Consulta("select agenda.idagenda as Agenda, agenda.data1 as Data, profissional.nome as Profissional, agenda.hora as Hora, itens_pedidos.idproduto as Produto,produtos.nome as Servico,itens_pedidos.tipo as TS,itens_pedidos.preco as Preco,itens_pedidos.quantidade as Quantidade,itens_pedidos.subtotal as SubTotal, itens_pedidos.subtotal as ValorVerdadeiro, produtos.sessao,produtos.gift,itens_pedidos.identradaproduto,itens_pedidos.idpacoteservico,itens_pedidos.dn,profissional.idfuncionario,produtos.codigo,agenda.os,produtos.aditivos,ordemservico.barra,itens_pedidos.iditens_pedidos,agenda.operadora, clientes.telres, clientes.cel,clientes.bairro,clientes.cidade,clientes.estado,clientes.endereco,ordemservico.equipamento,ordemservico.marcamodelo,ordemservico.observacao,ordemservico.dex,ordemservico.avarias from profissional profissional inner join agenda on agenda.idfuncionario = profissional.idfuncionario inner join clientes on clientes.id=agenda.idcliente inner join itens_pedidos on itens_pedidos.idagenda=agenda.idagenda inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join ordemservico on ordemservico.idagenda=agenda.idagenda where agenda.os = '" & osreferencia & "' and itens_pedidos.finalizado = 'S'  and agenda.idcliente = clientes.id and agenda.idagenda = itens_pedidos.idagenda and itens_pedidos.idproduto = produtos.idproduto and agenda.idfuncionario = profissional.idfuncionario and agenda.data1 = '" & data1 & "'")
        Else
            dt = dgdgrade2.DataSource
        End If
        ' The company row from maps is loaded first, so the merged table holds both the company
        ' header fields and the item rows.
        tabdata = banco.Consulta("select nomeempresa,cnpj, endereco,bairro,cidade, estado,cep,tel,email from maps")

        tabdata.Merge(dt)
        array()
        Dim Creport As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim dados As New DataTable
        Dim domain As New recibo_rpt___Copy()
        ' The report is bound to rel, not to tabdata. array() runs between the merge and this
        ' read.
        dados = rel
        domain.SetDataSource(dados)
        frmimp.Show()
        frmimp.CrystalReportViewer1.ReportSource = domain

    End Sub

   
    ''' <summary>
    ''' Only clicks in column 2 act. The image name in column 1 of the current row is downloaded
    ''' from the server's enlarged-photo folder and shown in place of the grid.
    ''' </summary>
    Private Sub gridbonecos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridbonecos.CellContentClick
        If e.ColumnIndex = 2 Then
            Dim webClient = New System.Net.WebClient
            nomeimagem = gridbonecos.CurrentRow.Cells(1).Value
            ' The grid is hidden before the download starts. If the download fails, the picture
            ' box is visible while the grid is not, until boneco is clicked.
            boneco.Visible = True
            gridbonecos.Visible = False
            Dim imageBytes As Byte() = webClient.DownloadData("http://" & banco.servidor & "/sistema/fotos/ampli/" & nomeimagem)
            Dim stream As MemoryStream = New MemoryStream(imageBytes)
            boneco.Image = Image.FromStream(stream)
        End If

    End Sub

    ''' <summary>
    ''' Clicking the enlarged photo returns to the grid, reversing the swap made by the cell click.
    ''' </summary>
    Private Sub boneco_Click(sender As Object, e As EventArgs) Handles boneco.Click
        boneco.Visible = False
        gridbonecos.Visible = True
    End Sub

    Private Sub gravaavatar_Click(sender As Object, e As EventArgs) Handles gravaavatar.Click
        gridbonecos.Columns.Clear()
        Panel6.Visible = False
    End Sub

    ''' <summary>
    ''' Builds the technical report with photos. It loads the same data as the quote button, then
    ''' posts the flagged photos to the server, and PHP shows the report.
    ''' </summary>
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Dim mensagem As String
        Dim tamanho As Integer
        Dim pos As Integer
        Dim id As Integer
        Dim ft As Boolean
        Dim obs1 As String
        tipolaudo = "LAUDO"
        tipolaudo2 = "DETALHES LAUDO"
        Dim dt As DataTable
        If cancela = 1 Then
            Dim dataat1 As String
            dataat1 = datareferencia.ToString
            dataconsulta = dataat1
            Dim data1 = Format(CDate(dataconsulta), "yyyyMMdd")
            dt = banco.Consulta("select agenda.idagenda as Agenda, agenda.data1 as Data, profissional.nome as Profissional, agenda.hora as Hora, itens_pedidos.idproduto as Produto,produtos.nome as Servico,itens_pedidos.tipo as TS,itens_pedidos.preco as Preco,itens_pedidos.quantidade as Quantidade,itens_pedidos.subtotal as SubTotal, itens_pedidos.subtotal as ValorVerdadeiro, produtos.sessao,produtos.gift,itens_pedidos.identradaproduto,itens_pedidos.idpacoteservico,itens_pedidos.dn,profissional.idfuncionario,produtos.codigo,agenda.os,produtos.aditivos,ordemservico.barra,itens_pedidos.iditens_pedidos,agenda.operadora, clientes.telres, clientes.cel,clientes.bairro,clientes.cidade,clientes.estado,clientes.endereco,ordemservico.equipamento,ordemservico.marcamodelo,ordemservico.observacao,ordemservico.dex,ordemservico.avarias from profissional profissional inner join agenda on agenda.idfuncionario = profissional.idfuncionario inner join clientes on clientes.id=agenda.idcliente inner join itens_pedidos on itens_pedidos.idagenda=agenda.idagenda inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join ordemservico on ordemservico.idagenda=agenda.idagenda where agenda.os = '" & osreferencia & "' and itens_pedidos.finalizado = 'S'  and agenda.idcliente = clientes.id and agenda.idagenda = itens_pedidos.idagenda and itens_pedidos.idproduto = produtos.idproduto and agenda.idfuncionario = profissional.idfuncionario and agenda.data1 = '" & data1 & "'")
        Else
            dt = dgdgrade2.DataSource

        End If
        tabdata = banco.Consulta("select nomeempresa,cnpj, endereco,bairro,cidade, estado,cep,tel,email from maps")
        tabdata.Merge(dt)
        array()

        Try
            barrija = barra

            Dim msg As String
            ' Column 4 flags a photo for inclusion, column 1 holds its file name and column 2 its
            ' observation. id is set from every row, so the last grid row's id is the one sent.
            For i As Integer = 0 To gridbonecos.Rows.Count - 1
                ft = gridbonecos.Rows(i).Cells(4).Value
                id = gridbonecos.Rows(i).Cells(0).Value
                If ft Then
                    ' Observations are joined with a trailing "|" after each, in the same order as
                    ' the names.
                    obs1 = obs1 + gridbonecos.Rows(i).Cells(2).Value.ToString + "|"
                End If
                If ft Then
                    msg = msg + gridbonecos.Rows(i).Cells(1).Value.ToString + ","
                End If
            Next

            ' If no row is flagged, msg stays Nothing and msg.Trim throws. The Catch then reports
            ' that the order has no photos.
            tamanho = msg.Trim.Length
            pos = msg.LastIndexOf(",")
            ' This drops the trailing comma. For "a.jpg,b.jpg," the last comma is at index 11, and
            ' Mid(msg, 1, 11) gives "a.jpg,b.jpg".
            mensagem = Mid(msg, 1, pos)
            ' The order number and barrija are joined with "-" to form the key. PHP later uses the
            ' same key to build the link to the generated page.
            Dim sendgcm As String = PHP("http://" & banco.servidor & "/sistema/php/sendgcm.php", "POST", "titulo=Fotos&mensagem=" & WebUtility.UrlEncode(mensagem) & "&os=" & WebUtility.UrlEncode(txtos.Text & "-" & barrija) & "&dominio=" & WebUtility.UrlEncode(banco.servidor) & "&id=" & id & "&obs1=" & WebUtility.UrlEncode(obs1) & " ")


        Catch
            MessageBox.Show("NÃO EXISTEM FOTOS NESTA ORDEM DE SERVIÇO")

        End Try

    End Sub

    ''' <summary>
    ''' Posts data as UTF-8 form-encoded text to the photo-report script, reads the whole reply and
    ''' stores its status text in res. It then shows the report with every row carrying the page
    ''' link.
    ''' </summary>
    Public Function PHP(ByVal url As String, ByVal method As String, ByVal data As String)
        Try
            Dim request As WebRequest
            Dim response As WebResponse
            Dim reader As StreamReader = Nothing
            Dim datastream As Stream
            Dim readStream As String
            ' The target address is built from banco.userftp and banco.pasta.
            request = WebRequest.Create("http://" & banco.userftp & "/" & banco.pasta & "/fotolaudosistema/gerafotolaudo.php")
            request.Method = "POST"
            Dim byteArray() As Byte = UTF8Encoding.UTF8.GetBytes(data)
            request.ContentType = "application/x-www-form-urlencoded"
            request.ContentLength = byteArray.Length
            datastream = request.GetRequestStream
            datastream.Write(byteArray, 0, byteArray.Length)
            datastream.Close()
            response = request.GetResponse
            ' The inner Finally closes the reader, stream and response even when reading the reply
            ' throws. The outer Catch then shows the error.
            Try
                res = CType(response, HttpWebResponse).StatusDescription
                datastream = response.GetResponseStream
                reader = New StreamReader(datastream)
                readStream = reader.ReadToEnd()
            Finally
                If reader IsNot Nothing Then reader.Close()
                If datastream IsNot Nothing Then datastream.Close()
                response.Close()
            End Try
            Panel6.Visible = False

            Dim Creport As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim dados As New DataTable
            Dim domain As New Laudo_Com_foto2

            ' The link uses the same order-and-barrija key that Button17 posted, so each report
            ' row points to the page built for that order.
            Dim caminho = "https://" & banco.servidor & "/sistema/fotolaudosistema/" & txtos.Text & "-" & barrija & ".html"
            dados = rel
            ' Every row of rel gets the same link in its url column. This needs rel to have a url
            ' column, or the assignment throws and the error message is shown.
            For i As Integer = 0 To dados.Rows.Count - 1
                dados.Rows(i)("url") = caminho
            Next

            domain.SetDataSource(dados)
            frmimp.Show()
            frmimp.CrystalReportViewer1.ReportSource = domain

        Catch ex As Exception
            MessageBox.Show("ERRO AO GERAR O LAUDO COM FOTOS: " & ex.Message)
        End Try
        If res = "OK" Then

        End If

    End Function

End Class
