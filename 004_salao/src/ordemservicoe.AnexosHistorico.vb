Imports System.Text
Imports Zen.Barcode
Imports System.Net
Imports System.IO
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class ordemservicoe
    Inherits System.Windows.Forms.Form


#Region "Historico"
    ''' <summary>
    ''' Each dropped path is added only if the list lacks that exact string, so the same file
    ''' dropped twice appears once. After the drop, the drop area is hidden and Button12 reads
    ''' "Enviar Arquivo".
    ''' </summary>
    Private Sub ListBox1_DragDrop(sender As Object, e As DragEventArgs) Handles lstArquivos.DragDrop
        Dim arquivo As String
        For Each arquivo In CType(e.Data.GetData(DataFormats.FileDrop, True), Array)
            If Not lstArquivos.Items.Contains(arquivo) Then
                lstArquivos.Items.Add(arquivo)
            End If

        Next
        Panel4.Visible = False
        lstArquivos.Visible = False
        Button12.Text = "Enviar Arquivo"


    End Sub
    ''' <summary>
    ''' Writes the file name to the order whose id is in the idordemservico box. If no row matches,
    ''' nothing is updated and no error is raised.
    ''' </summary>
    Private Sub gravaanexo(nomearquivo)
        Dim instrucao As String
        instrucao = "update ordemservico set anexo=@anexo  where idordemservico=@idordemservico"
        MySql.Data.MySqlClient.MySqlHelper.ExecuteNonQuery(banco.conexao, instrucao, New MySql.Data.MySqlClient.MySqlParameter("@anexo", nomearquivo), New MySql.Data.MySqlClient.MySqlParameter("@idordemservico", idordemservico.Text))
    End Sub

    ''' <summary>
    ''' Only a file drop gets the Copy effect. Any other data shows None, and the DragDrop handler
    ''' is not raised for it.
    ''' </summary>
    Private Sub lstArquivos_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstArquivos.DragEnter
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub EnviaArquivo(ByVal local_arquivo As String, ByVal caminho_remoto As String, ByVal usuario As String, ByVal senha As String, ByVal nomearquivo As String)
        Dim requisicao As FtpWebRequest = WebRequest.Create("ftp://ftp." & caminho_remoto & nomearquivo)
        requisicao.Credentials = New NetworkCredential(usuario, senha)
        requisicao.Method = WebRequestMethods.Ftp.UploadFile
        ' The whole file is read into memory before the connection opens, so a missing local file
        ' throws before anything is sent.
        Dim arquivo_bytes() As Byte = System.IO.File.ReadAllBytes(local_arquivo)
        Dim cs_requisicao As Stream = requisicao.GetRequestStream
        cs_requisicao.Write(arquivo_bytes, 0, arquivo_bytes.Length)
        cs_requisicao.Close()
        cs_requisicao.Dispose()
    End Sub

    ''' <summary>
    ''' Removes the attachment by storing an empty name, then returns Button12 to "Anexar Arquivo"
    ''' and hides this button.
    ''' </summary>
    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs) Handles Button13.Click
        Dim instrucao As String
        instrucao = "update ordemservico set anexo='' where idordemservico='" & idordemservico.Text & "'"
        banco.EXECUTAR_COMANDO(instrucao)
        Button12.Text = "Anexar Arquivo"
        Button13.Visible = False

    End Sub


    ''' <summary>
    ''' An empty note is refused and focus returns to the box. Otherwise the entry is stamped with
    ''' the local time as yyyy-MM-dd HH:mm:ss text. It carries numos and barra, the same pair
    ''' carregaobs filters on. The list is then reloaded and the box cleared.
    ''' </summary>
    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click
        Dim now1 As Date = Now()
        If TextBox2.Text = "" Then
            MessageBox.Show("Preencha a informação")
            TextBox2.Focus()
        Else
            Dim instrucao As String
            instrucao = "insert into historico( data            , obs           , numos           , barra           , idagenda           , usuario           ) values          (@data ,@obs,@numos,@barra,@idagenda,@usuario)"
            MySql.Data.MySqlClient.MySqlHelper.ExecuteNonQuery(banco.conexao, instrucao, New MySql.Data.MySqlClient.MySqlParameter("@data", Format(now1, "yyyy-MM-dd HH:mm:ss")), New MySql.Data.MySqlClient.MySqlParameter("@obs", TextBox2.Text), New MySql.Data.MySqlClient.MySqlParameter("@numos", txtnumos.Text),
                New MySql.Data.MySqlClient.MySqlParameter("@barra", barra.Text), New MySql.Data.MySqlClient.MySqlParameter("@idagenda", idagenda.Text), New MySql.Data.MySqlClient.MySqlParameter("@usuario", Form1.nomemanipulador))
            carregaobs()
            TextBox2.Text = ""

        End If
    End Sub

    ''' <summary>
    ''' Opens the history panel and fills it for the current numos and barra.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        Panel3.Visible = True
        carregaobs()


    End Sub
    ''' <summary>
    ''' Works in two modes. When ordemservico has a non-null observacao for this numos and barra,
    ''' that note is shown and the controls for adding history are hidden. Otherwise the history
    ''' grid is refilled from historico, newest id first. An empty but non-null observacao still
    ''' selects the first mode. When several orders match, only the first row's note is used.
    ''' </summary>
    Private Function carregaobs()
        ' The grid is emptied first so repeated loads do not stack rows.
        dthistorico.Rows.Clear()
        Dim dt2 As DataTable = MySql.Data.MySqlClient.MySqlHelper.ExecuteDataset(banco.conexao, "select observacao from ordemservico where numos=@numos and barra=@barra", New MySql.Data.MySqlClient.MySqlParameter("@numos", txtnumos.Text), New MySql.Data.MySqlClient.MySqlParameter("@barra", barra.Text)).Tables(0)
        If dt2.Rows.Count > 0 AndAlso IsDBNull(dt2.Rows(0).Item(0)) = False Then
            obsgeral.Visible = True
            Button14.Visible = False
            Button15.Visible = False
            Button8.Visible = True
            Button9.Visible = True
            TextBox2.Visible = False
            dthistorico.Visible = False
            obsgeral.Text = dt2.Rows(0).Item(0).ToString
        Else
            obsgeral.Visible = False
            Button14.Visible = True
            Button15.Visible = True
            Button8.Visible = False
            Button9.Visible = False
            TextBox2.Visible = True
            dthistorico.Visible = True
            ' The five columns go into the grid by position: date, note, user, colour, id.
            ' colorirhistorico reads the colour at index 3, and the colour picker reads the id at
            ' index 4.
            Dim dt As DataTable = MySql.Data.MySqlClient.MySqlHelper.ExecuteDataset(banco.conexao, "select data,obs, usuario,corpersonalizada,idhistorico from historico where numos=@numos and barra=@barra order by idhistorico desc", New MySql.Data.MySqlClient.MySqlParameter("@numos", txtnumos.Text), New MySql.Data.MySqlClient.MySqlParameter("@barra", barra.Text)).Tables(0)

            If dt.Rows.Count > 0 Then

                For i = 0 To dt.Rows.Count - 1
                    dthistorico.Rows.Add(dt.Rows(i).Item(0), dt.Rows(i).Item(1), dt.Rows(i).Item(2), dt.Rows(i).Item(3), dt.Rows(i).Item(4))
                Next

                Call colorirhistorico()
            End If
        End If


    End Function
    ''' <summary>
    ''' Paints the user cell (index 2) of each row with the colour stored at index 3 as an ARGB
    ''' integer. The text gets the inverse colour so it stays readable. A null colour becomes "",
    ''' which leaves the cell unstyled.
    ''' </summary>
    Public Function colorirhistorico()
        Dim k As Int32 = 0
        Dim c As Int32 = 0
        Dim coloracor As Object
        For k = c To dthistorico.Rows.Count - 1

            Try
                If IsDBNull(dthistorico(3, k).Value) = False Then
                    coloracor = dthistorico(3, k).Value
                Else
                    coloracor = ""
                End If

            Catch
                coloracor = ""
            End Try

            If coloracor <> "" Then
                dthistorico(2, k).Style.BackColor = Color.FromArgb(CInt(coloracor))
                Dim a As Object = Me.Invert(Color.FromArgb(CInt(coloracor)))
                dthistorico(2, k).Style.ForeColor = DirectCast(a, System.Drawing.Color)
            End If


        Next
    End Function

    ''' <summary>
    ''' XOR with &amp;HFFFFFF flips the red, green and blue bits and keeps alpha. For example,
    ''' FF336699 becomes FFCC9966, and opaque white becomes opaque black.
    ''' </summary>
    Public Function Invert(ByVal Culoare As Color) As Color
        Return Color.FromArgb(Culoare.ToArgb() Xor &HFFFFFF)

    End Function
    ''' <summary>
    ''' Closes the history panel and hides its inner controls.
    ''' </summary>
    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs) Handles Button15.Click
        Panel3.Visible = False
        obsgeral.Visible = False
        Button14.Visible = False
        Button8.Visible = False
        Button9.Visible = False
        TextBox2.Visible = False
        dthistorico.Visible = False
    End Sub


    ''' <summary>
    ''' Shows the full note of the double-clicked row in campotexto. Double-clicking campotexto
    ''' hides it again.
    ''' </summary>
    Private Sub dthistorico_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dthistorico.CellContentDoubleClick
        campotexto.Text = dthistorico.Rows(e.RowIndex).Cells(1).Value.ToString
        campotexto.Visible = True
    End Sub

    ''' <summary>
    ''' Only the user column (index 2) opens the colour picker. The chosen colour is saved as its
    ''' ARGB integer on the row selected in the grid, found by the id at index 4. The grid is not
    ''' repainted here, so the colour shows on the next carregaobs.
    ''' </summary>
    Private Sub dthistorico_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dthistorico.CellDoubleClick
        If e.ColumnIndex = 2 Then
            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim instrucao As Object
                Dim cor As Object = ColorDialog1.Color.ToArgb '<- color value is integer
                instrucao = " update historico set corpersonalizada        = '" & cor & "' " &
                      " where idhistorico   = '" & dthistorico.CurrentRow.Cells(4).Value & "'"
                banco.EXECUTAR_COMANDO(instrucao)
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Empties the note viewer and hides it.
    ''' </summary>
    Private Sub campotexto_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles campotexto.MouseDoubleClick
        campotexto.Text = ""
        campotexto.Visible = False
    End Sub

    Private Sub txthorasaida_MaskInputRejected(sender As System.Object, e As System.Windows.Forms.MaskInputRejectedEventArgs)

    End Sub
    ''' <summary>
    ''' Adds up SubTotal (index 9) over the unfinished items booked under this numos on the date in
    ''' dataos. The running total, formatted to two decimals, is shown in Label1. The date is
    ''' compared as eight digits in yyyyMMdd order. With no rows, Label1 keeps its previous text.
    ''' </summary>
    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles Button16.Click
        Dim datai As Object = dataos.Value.ToString
        Dim dataif As Object = Format(CDate(datai), "yyyyMMdd")
        Dim verdadeiro As Double
        Dim total As Double
        Dim valor As Double = 0
        Dim myvalor As Double
        Dim totaldesconto As Double
        sqlstring = "select agenda.idagenda as Agenda, agenda.data1 as Data, profissional.nome as Profissional, agenda.hora as Hora, itens_pedidos.idproduto as Produto,produtos.nome as Servico,itens_pedidos.tipo as TS,itens_pedidos.preco as Preco,itens_pedidos.quantidade as Quantidade,itens_pedidos.subtotal as SubTotal, itens_pedidos.subtotal as ValorVerdadeiro, produtos.sessao,produtos.gift,itens_pedidos.identradaproduto,itens_pedidos.idpacoteservico,itens_pedidos.dn,profissional.idfuncionario,produtos.codigo,agenda.os,produtos.aditivos,ordemservico.barra,itens_pedidos.iditens_pedidos,agenda.operadora" & _
        " from profissional profissional" & _
        " inner join agenda on agenda.idfuncionario = profissional.idfuncionario" & _
        " inner join clientes on clientes.id=agenda.idcliente" & _
        " inner join itens_pedidos on itens_pedidos.idagenda=agenda.idagenda" & _
        " inner join produtos on itens_pedidos.idproduto = produtos.idproduto" & _
        " inner join ordemservico on ordemservico.idagenda=agenda.idagenda" & _
        " where agenda.os = '" & txtnumos.Text & "' and itens_pedidos.finalizado <> 'S' " & _
        " and agenda.idcliente = clientes.id and agenda.idagenda = itens_pedidos.idagenda" & _
        " and itens_pedidos.idproduto = produtos.idproduto" & _
        " and agenda.idfuncionario = profissional.idfuncionario" & _
       " and agenda.data1 = '" & dataif & "'"
        Dim dt As DataTable = banco.Consulta(sqlstring)
        If dt.Rows.Count = 0 Then
            Return
        End If

        For n As Integer = 0 To dt.Rows.Count - 1
            valor += dt.Rows.Item(n)(9)

            myvalor = Format((valor), "0.00")
            Me.Label1.Text = myvalor
            If total = Nothing Then
                total = 0
            End If
            verdadeiro = Format(myvalor - total, "0.00")
            totaldesconto = verdadeiro
        Next
    End Sub

    Private Sub assok_Click(sender As System.Object, e As System.EventArgs) Handles assok.Click


    End Sub

    ''' <summary>
    ''' Hides the survey panel that quiz opens.
    ''' </summary>
    Private Sub btpesquisa_Click(sender As System.Object, e As System.EventArgs) Handles btpesquisa.Click
        Panel5.Visible = False
    End Sub

    Private Sub quiz_Click(sender As System.Object, e As System.EventArgs) Handles quiz.Click
        Panel5.Visible = True
    End Sub

    ''' <summary>
    ''' Opens the print form and binds a rel_previa report, filled from the rel table, to its
    ''' viewer.
    ''' </summary>
    Private Sub picprevia_Click(sender As System.Object, e As System.EventArgs) Handles picprevia.Click
        Dim relatorio As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        frmimp.Show()
        Dim a As New rel_previa
        a.SetDataSource(rel)
        frmimp.CrystalReportViewer1.ReportSource = a
    End Sub


    Private Sub txtnumos_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtnumos.TextChanged

    End Sub

    ''' <summary>
    ''' Joins the names (index 1) of the rows whose check cell (index 3) is ticked, drops the
    ''' trailing comma, and posts them with the order key numos-barra. For example, ticked a.jpg and
    ''' b.jpg give "a.jpg,b.jpg". With nothing ticked, listamarcados stays Nothing and Trim throws,
    ''' and the Catch shows the no-photos message.
    ''' </summary>
    Private Sub Button17_Click(sender As System.Object, e As System.EventArgs) Handles Button17.Click
        Dim chkcalculos As String
        Dim marcados As Integer
        Dim posicao As Integer
        Dim listamarcados As String
        Try
            For i As Integer = 0 To gridbonecos.Rows.Count - 1

                If CBool(gridbonecos.Rows(i).Cells(3).Value) Then
                    listamarcados = listamarcados & gridbonecos.Rows(i).Cells(1).Value.ToString & ","
                End If
            Next
            marcados = listamarcados.Trim.Length
            posicao = listamarcados.LastIndexOf(",")
            listamarcados = Mid(listamarcados, 1, posicao)
            chkcalculos = PHP("http://" & banco.servidor & "/sistema/php/sendgcm.php", "POST", "titulo=Fotos&mensagem=" & listamarcados & "&os=" & txtnumos.Text & "-" & barra.Text & "&dominio=" & banco.servidor & "&id=" & idagenda.Text & " ")


        Catch
            MessageBox.Show("NÃO EXISTEM FOTOS NESTA ORDEM DE SERVIÇO")
        End Try
    End Sub
    ''' <summary>
    ''' Posts data as a UTF-8 form body to gerafotolaudo.php under banco.userftp and banco.pasta,
    ''' then reads the reply. Next it sets the url field of rel to the numos-barra page and exports
    ''' rel_osimprime to a PDF named numos-barra. Any exception skips the remaining steps with no
    ''' message.
    ''' </summary>
    Function PHP(ByVal url As String, ByVal method As String, ByVal data As String)
        Try

            Dim request As System.Net.WebRequest
            Dim response As System.Net.WebResponse
            request = System.Net.WebRequest.Create("http://" & banco.userftp & "/" & banco.pasta & "/fotolaudo/gerafotolaudo.php")
            request.Method = "POST"
            Dim bytes() As Byte = System.Text.Encoding.UTF8.GetBytes(data)
            request.ContentType = "application/x-www-form-urlencoded"
            ' ContentLength must be the byte count, which can exceed the character count when
            ' UTF-8 uses several bytes for one character.
            request.ContentLength = bytes.Length
            Dim dataStream As IO.Stream = request.GetRequestStream()
            dataStream.Write(bytes, 0, bytes.Length)
            dataStream.Close()

            response = request.GetResponse()
            ' The status text is kept in the form-level res field.
            res = CType(response, System.Net.HttpWebResponse).StatusDescription
            dataStream = response.GetResponseStream()
            Dim reader As New System.IO.StreamReader(dataStream)
            Dim responseFromServer As String = reader.ReadToEnd()
            reader.Close()
            dataStream.Close()
            response.Close()

            Panel6.Visible = False
            Dim relatorio As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim a As New rel_osimprime
            ' rel must already hold at least one row with a url column.
            rel.Rows(0)("url") = "https://" & banco.servidor & "/sistema/fotolaudo/" & txtnumos.Text & "-" & barra.Text & ".html"
            a.SetDataSource(rel)
            ExportToPDF(a, txtnumos.Text & "-" & barra.Text & ".pdf")
        Catch
        End Try
        If res = "OK" Then
        End If
    End Function

    ''' <summary>
    ''' Drops the photo grid's columns and closes its panel.
    ''' </summary>
    Private Sub gravaavatar_Click(sender As System.Object, e As System.EventArgs) Handles gravaavatar.Click
        gridbonecos.Columns.Clear()
        Panel6.Visible = False
    End Sub

    ''' <summary>
    ''' Clicking column 2 downloads the enlarged image named in column 1 from the server's
    ''' fotos/ampli folder. The picture then replaces the grid, and clicking the picture swaps them
    ''' back.
    ''' </summary>
    Private Sub gridbonecos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridbonecos.CellContentClick
        If e.ColumnIndex = 2 Then
            nomeimagem = gridbonecos.CurrentRow.Cells(1).Value
            boneco.Visible = True
            gridbonecos.Visible = False
            boneco.Image = New Bitmap(New IO.MemoryStream(New WebClient().DownloadData("http://" & banco.servidor & "/sistema/fotos/ampli/" & nomeimagem)))
        End If

    End Sub

    ''' <summary>
    ''' Returns from the enlarged picture to the photo grid.
    ''' </summary>
    Private Sub boneco_Click(sender As Object, e As EventArgs) Handles boneco.Click
        boneco.Visible = False
        gridbonecos.Visible = True
    End Sub

    Private Sub de_TextChanged(sender As Object, e As EventArgs) Handles de.TextChanged
    End Sub

    Private Sub pictotal_Click(sender As Object, e As EventArgs) Handles pictotal.Click

    End Sub

    Private Sub txtcomple_TextChanged(sender As Object, e As EventArgs) Handles txtcomple.TextChanged

    End Sub
End Class
