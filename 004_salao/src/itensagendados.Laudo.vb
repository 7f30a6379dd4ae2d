' Handles one button on the itensagendados form. It looks up the service order whose number and
' barcode are typed in txtos and txtbarra, and if that record has a first photo it offers to load
' its pictures. If the user accepts, up to ten photo slots each become a row in gridbonecos, with
' the picture downloaded over HTTP from the host in banco.servidor, and an editable checkbox
' column is added after them. Otherwise, it gathers finished order items, merges them under the
' company data and shows a recibo_rpt in frmimp. That report path reads form-level state (cancela,
' datareferencia, osreferencia, dgdgrade2) and binds whatever rel holds after array() runs.
Imports System.IO
Imports System.IO.Ports
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.ComponentModel
Imports agsXMPP
Imports System.Data.OleDb

Partial Public Class itensagendados
    Inherits Form

    ''' <summary>
    ''' The grid is rebuilt from scratch on every click, so the column layout below is the same no
    ''' matter what was shown before.
    ''' </summary>
    Private Sub Button11_Click_1(sender As Object, e As EventArgs) Handles Button11.Click

        ' Clearing the columns also empties the rows, which is why the first photo slot can later
        ' address its row as Rows(0).
        gridbonecos.Columns.Clear()

        ' Text columns 0 to 2 hold the record id, the photo file name and the photo note for each
        ' row. Columns 0 and 1 are hidden below, so only the note shows beside the picture.
        gridbonecos.ColumnCount = 3

        gridbonecos.Columns(0).Name = "idordem"
        gridbonecos.Columns(1).Name = "os"
        gridbonecos.Columns(2).Name = "obs1"



        gridbonecos.Columns(0).Visible = False
        gridbonecos.Columns(1).Visible = False

        Dim imgcolumn As New DataGridViewImageColumn()
        ' The image column is added after the three text columns, so it is always index 3. Zoom
        ' keeps the aspect ratio inside the 238 by 100 cell set later: a 400 by 400 photo is drawn
        ' 100 by 100, centred.
        imgcolumn.ImageLayout = DataGridViewImageCellLayout.Zoom
        gridbonecos.Columns.Add(imgcolumn)

        Dim TABFOTO As DataTable
        Dim CAMINHO As String
        Dim COMPLETO As Boolean = False
        Dim CONTA = 0

        ' One WebClient is reused for every photo download in this click.
        Dim client As New System.Net.WebClient
        CAMINHO = String.Empty

        ' Quotes are doubled in both typed values so they stay inside the SQL literals, for
        ' example ab'c becomes ab''c. The fotoinicial <> '' filter keeps only records that name a
        ' first photo. Only the first returned row (CONTA stays 0) is used from here on.
        TABFOTO = banco.Consulta("select * from ordemservico where fotoinicial <> '' and numos='" & Replace(txtos.Text, "'", "''") & "' and barra='" & Replace(txtbarra.Text, "'", "''") & "' ")

        If TABFOTO.Rows.Count > 0 Then

            ' VB's And evaluates both sides. The row-count test is already known to be true here,
            ' so only the DBNull check decides the branch.
            If IsDBNull(TABFOTO.Rows(CONTA)("fotoinicial")) = False And TABFOTO.Rows.Count > 0 Then


                Dim imgpacotecliente As Object
                ' The question asks whether to build a PDF with the images. Yes loads the photo
                ' grid and produces no report in this method. No falls through to the same report
                ' path used when there are no photos.
                Dim resposta As DialogResult = MessageBox.Show("Existem imagens nesta Ordem de Serviço. Deseja Criar PDF com imagem?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)






                If resposta = DialogResult.Yes Then

                    ' Defina a propriedade Visible do painel como true
                    Panel6.Visible = True


                    ' Column 29 is the first-photo file name. Every slot reads columns by ordinal
                    ' position of select *, so changing the column order of ordemservico changes
                    ' which fields land in each slot.
                    imgpacotecliente = TABFOTO.Rows(CONTA)(29)

                    If IsDBNull(TABFOTO.Rows(CONTA)("fotoinicial")) = False Then

                        Try

                            Dim IMAGEM As Object
                            Dim IMAGEM2 As Object

                            IMAGEM = TABFOTO.Rows(CONTA)(29)

                            ' The row holds the record id (column 0), the file name (29) and the
                            ' note (32). Converting a DBNull note to String throws before
                            ' Rows.Add, so a slot with a missing note adds no row at all.
                            Dim row1 As String() = New String() {TABFOTO.Rows(CONTA)(0), TABFOTO.Rows(CONTA)(29), TABFOTO.Rows(CONTA)(32)}

                            gridbonecos.Rows.Add(row1)

                            ' The file name comes from Rows(0) while the row data comes from
                            ' Rows(CONTA). With CONTA fixed at 0, both refer to the same record.
                            IMAGEM2 = TABFOTO.Rows(0)(29)

                            CAMINHO = "http://" & banco.servidor & "/sistema/fotos/" & IMAGEM2
                            gridbonecos.Rows(0).Height = 100
                            gridbonecos.Columns(3).Width = 238
                            ' DownloadData is synchronous, so each photo blocks the form until it
                            ' arrives. A network error or bytes that are not an image throw into
                            ' the empty Catch. The row then keeps its text but has no picture.
                            gridbonecos.Rows(0).Cells(3).Value = New System.Drawing.Bitmap(New IO.MemoryStream(client.DownloadData(CAMINHO)))

                        Catch


                        End Try

                    End If

                    ' The final-photo slot uses file column 30 and note column 33, following the
                    ' same pattern as the first slot.
                    If IsDBNull(TABFOTO.Rows(CONTA)("fotofinal")) = False Then

                        Try

                            Dim IMAGEM3 As Object
                            Dim IMAGEM4 As Object

                            IMAGEM3 = TABFOTO.Rows(CONTA)(30)

                            Dim row1 As String() = New String() {TABFOTO.Rows(CONTA)(0), TABFOTO.Rows(CONTA)(30), TABFOTO.Rows(CONTA)(33)}

                            ' Rows.Add returns the index of the new row, so height and image go to
                            ' that row even when earlier slots were skipped.
                            Dim linha As Integer = gridbonecos.Rows.Add(row1)

                            IMAGEM4 = TABFOTO.Rows(0)(30)

                            CAMINHO = "http://" & banco.servidor & "/sistema/fotos/" & IMAGEM4
                            ' From this slot on, the image is written to the row just added.
                            gridbonecos.Rows(linha).Height = 100
                            gridbonecos.Columns(3).Width = 238
                            gridbonecos.Rows(linha).Cells(3).Value = New System.Drawing.Bitmap(New IO.MemoryStream(client.DownloadData(CAMINHO)))

                        Catch


                        End Try

                    End If

                    ' Slot foto3 uses file column 35 and note column 38. The DBNull test only
                    ' skips NULL values; an empty file name still enters the Try.
                    If IsDBNull(TABFOTO.Rows(CONTA)("foto3")) = False Then

                        Try

                            Dim IMAGEM5 As Object
                            Dim IMAGEM6 As Object

                            IMAGEM5 = TABFOTO.Rows(CONTA)(35)

                            Dim row1 As String() = New String() {TABFOTO.Rows(CONTA)(0), TABFOTO.Rows(CONTA)(35), TABFOTO.Rows(CONTA)(38)}

                            Dim linha As Integer = gridbonecos.Rows.Add(row1)

                            IMAGEM6 = TABFOTO.Rows(0)(35)

                            CAMINHO = "http://" & banco.servidor & "/sistema/fotos/" & IMAGEM6
                            gridbonecos.Rows(linha).Height = 100
                            gridbonecos.Columns(3).Width = 238
                            gridbonecos.Rows(linha).Cells(3).Value = New System.Drawing.Bitmap(New IO.MemoryStream(client.DownloadData(CAMINHO)))

                        Catch


                        End Try

                    End If

                    ' Slot foto4 uses file column 36 and note column 39.
                    If IsDBNull(TABFOTO.Rows(CONTA)("foto4")) = False Then

                        Try

                            Dim IMAGEM51 As Object
                            Dim IMAGEM61 As Object

                            IMAGEM51 = TABFOTO.Rows(CONTA)(36)

                            Dim row1 As String() = New String() {TABFOTO.Rows(CONTA)(0), TABFOTO.Rows(CONTA)(36), TABFOTO.Rows(CONTA)(39)}

                            Dim linha As Integer = gridbonecos.Rows.Add(row1)

                            IMAGEM61 = TABFOTO.Rows(0)(36)

                            CAMINHO = "http://" & banco.servidor & "/sistema/fotos/" & IMAGEM61
                            gridbonecos.Rows(linha).Height = 100
                            gridbonecos.Columns(3).Width = 238
                            gridbonecos.Rows(linha).Cells(3).Value = New System.Drawing.Bitmap(New IO.MemoryStream(client.DownloadData(CAMINHO)))

                        Catch


                        End Try

                    End If

                    ' Slot foto5 uses file column 37 and note column 40.
                    If IsDBNull(TABFOTO.Rows(CONTA)("foto5")) = False Then

                        Try

                            Dim IMAGEM52 As Object
                            Dim IMAGEM62 As Object

                            IMAGEM52 = TABFOTO.Rows(CONTA)(37)

                            Dim row1 As String() = New String() {TABFOTO.Rows(CONTA)(0), TABFOTO.Rows(CONTA)(37), TABFOTO.Rows(CONTA)(40)}

                            Dim linha As Integer = gridbonecos.Rows.Add(row1)

                            IMAGEM62 = TABFOTO.Rows(0)(37)

                            CAMINHO = "http://" & banco.servidor & "/sistema/fotos/" & IMAGEM62
                            gridbonecos.Rows(linha).Height = 100
                            gridbonecos.Columns(3).Width = 238
                            gridbonecos.Rows(linha).Cells(3).Value = New System.Drawing.Bitmap(New IO.MemoryStream(client.DownloadData(CAMINHO)))

                        Catch


                        End Try

                    End If

                    ' From foto6 on, each file column is followed directly by its note column: 55
                    ' and 56 here.
                    If IsDBNull(TABFOTO.Rows(CONTA)("foto6")) = False Then

                        Try

                            Dim IMAGEM53 As Object
                            Dim IMAGEM63 As Object

                            IMAGEM53 = TABFOTO.Rows(CONTA)(55)

                            Dim row1 As String() = New String() {TABFOTO.Rows(CONTA)(0), TABFOTO.Rows(CONTA)(55), TABFOTO.Rows(CONTA)(56)}

                            Dim linha As Integer = gridbonecos.Rows.Add(row1)

                            IMAGEM63 = TABFOTO.Rows(0)(55)

                            CAMINHO = "http://" & banco.servidor & "/sistema/fotos/" & IMAGEM63
                            gridbonecos.Rows(linha).Height = 100
                            gridbonecos.Columns(3).Width = 238
                            gridbonecos.Rows(linha).Cells(3).Value = New System.Drawing.Bitmap(New IO.MemoryStream(client.DownloadData(CAMINHO)))

                        Catch


                        End Try

                    End If

                    ' Slot foto7 uses file column 57 and note column 58.
                    If IsDBNull(TABFOTO.Rows(CONTA)("foto7")) = False Then

                        Dim IMAGEM54 As Object
                        Dim IMAGEM64 As Object

                        IMAGEM54 = TABFOTO.Rows(CONTA)(57)

                        Try
                        Dim row1 As String() = New String() {TABFOTO.Rows(CONTA)(0), TABFOTO.Rows(CONTA)(57), TABFOTO.Rows(CONTA)(58)}

                        ' As in the other slots, a failure while building or adding the row
                        ' skips only this slot.
                        Dim linha As Integer = gridbonecos.Rows.Add(row1)

                        IMAGEM64 = TABFOTO.Rows(0)(57)

                        CAMINHO = "http://" & banco.servidor & "/sistema/fotos/" & IMAGEM64
                        gridbonecos.Rows(linha).Height = 100
                        gridbonecos.Columns(3).Width = 238
                            gridbonecos.Rows(linha).Cells(3).Value = New System.Drawing.Bitmap(New IO.MemoryStream(client.DownloadData(CAMINHO)))
                        Catch

                        End Try

                    End If

                    ' Slot foto8 uses file column 59 and note column 60.
                    If IsDBNull(TABFOTO.Rows(CONTA)("foto8")) = False Then

                        Try

                            Dim IMAGEM55 As Object
                            Dim IMAGEM65 As Object

                            IMAGEM55 = TABFOTO.Rows(CONTA)(59)

                            Dim row1 As String() = New String() {TABFOTO.Rows(CONTA)(0), TABFOTO.Rows(CONTA)(59), TABFOTO.Rows(CONTA)(60)}

                            Dim linha As Integer = gridbonecos.Rows.Add(row1)

                            IMAGEM65 = TABFOTO.Rows(0)(59)

                            CAMINHO = "http://" & banco.servidor & "/sistema/fotos/" & IMAGEM65
                            gridbonecos.Rows(linha).Height = 100
                            gridbonecos.Columns(3).Width = 238
                            gridbonecos.Rows(linha).Cells(3).Value = New System.Drawing.Bitmap(New IO.MemoryStream(client.DownloadData(CAMINHO)))

                        Catch


                        End Try

                    End If

                    ' Slot foto9 uses file column 61 and note column 62.
                    If IsDBNull(TABFOTO.Rows(CONTA)("foto9")) = False Then

                        Try

                            Dim IMAGEM66 As Object
                            Dim IMAGEM76 As Object

                            IMAGEM66 = TABFOTO.Rows(CONTA)(61)

                            Dim row1 As String() = New String() {TABFOTO.Rows(CONTA)(0), TABFOTO.Rows(CONTA)(61), TABFOTO.Rows(CONTA)(62)}

                            Dim linha As Integer = gridbonecos.Rows.Add(row1)

                            IMAGEM76 = TABFOTO.Rows(0)(61)

                            CAMINHO = "http://" & banco.servidor & "/sistema/fotos/" & IMAGEM76
                            gridbonecos.Rows(linha).Height = 100
                            gridbonecos.Columns(3).Width = 238
                            gridbonecos.Rows(linha).Cells(3).Value = New System.Drawing.Bitmap(New IO.MemoryStream(client.DownloadData(CAMINHO)))

                        Catch


                        End Try

                    End If

                    ' Slot foto10 uses file column 63 and note column 64, the last slot read.
                    If IsDBNull(TABFOTO.Rows(CONTA)("foto10")) = False Then

                        Try

                            Dim IMAGEM67 As Object
                            Dim IMAGEM77 As Object

                            IMAGEM67 = TABFOTO.Rows(CONTA)(63)

                            Dim row1 As String() = New String() {TABFOTO.Rows(CONTA)(0), TABFOTO.Rows(CONTA)(63), TABFOTO.Rows(CONTA)(64)}

                            Dim linha As Integer = gridbonecos.Rows.Add(row1)

                            IMAGEM77 = TABFOTO.Rows(0)(63)

                            CAMINHO = "http://" & banco.servidor & "/sistema/fotos/" & IMAGEM77
                            gridbonecos.Rows(linha).Height = 100
                            gridbonecos.Columns(3).Width = 238
                            gridbonecos.Rows(linha).Cells(3).Value = New System.Drawing.Bitmap(New IO.MemoryStream(client.DownloadData(CAMINHO)))

                        Catch


                        End Try

                    End If


                    ' Adicionar uma coluna de checkbox
                    Dim checkboxColumn As New DataGridViewCheckBoxColumn()
                    checkboxColumn.HeaderText = "Status" ' Define o texto do cabeçalho da coluna
                    checkboxColumn.DataPropertyName = "pag" ' Mapeia a coluna ao dado
                    checkboxColumn.Name = "status" ' Define o nome da coluna
                    checkboxColumn.ReadOnly = False ' Permite editar o estado do checkbox
                    ' The checkbox column is added after all photo rows, so it becomes column 4
                    ' and those rows start unchecked. DataPropertyName "pag" has no effect here
                    ' because the rows were added by hand, not bound.
                    gridbonecos.Columns.AddRange(New DataGridViewColumn() {checkboxColumn})


                Else

                    ' The report setup is repeated in three branches. Any change to how the report
                    ' is built must be made here, in the no-first-photo branch and in the
                    ' no-record branch alike.
                    tipolaudo = "LAUDO"
                    tipolaudo2 = "DETALHES LAUDO"

                    Dim tab As DataTable

                    ' With cancela = 1 the items are queried again for osreferencia on
                    ' datareferencia. Otherwise the table already bound to dgdgrade2 is reused.
                    ' That DataSource must be a DataTable, or the implicit conversion throws.
                    If cancela = 1 Then

                        dataconsulta = datareferencia.ToString
                        ' CDate parses the text produced by ToString under the same culture, and
                        ' yyyyMMdd gives an eight-digit, zero-padded value. Day 5 of month 3 ends
                        ' in 0305, matching the format stored in agenda.data1.
                        Dim datareferencia1 = Format(CDate(dataconsulta), "yyyyMMdd")
                        ' Only items with finalizado = 'S' are included. Subtotal is selected
                        ' twice, as SubTotal and as ValorVerdadeiro. The extra WHERE equalities
                        ' repeat the join keys, so they do not change the result.
                        tab = banco.Consulta("select agenda.idagenda as Agenda, agenda.data1 as Data, profissional.nome as Profissional, agenda.hora as Hora, itens_pedidos.idproduto as Produto,produtos.nome as Servico,itens_pedidos.tipo as TS,itens_pedidos.preco as Preco,itens_pedidos.quantidade as Quantidade,itens_pedidos.subtotal as SubTotal, itens_pedidos.subtotal as ValorVerdadeiro, produtos.sessao,produtos.gift,itens_pedidos.identradaproduto,itens_pedidos.idpacoteservico,itens_pedidos.dn,profissional.idfuncionario,produtos.codigo,agenda.os,produtos.aditivos,ordemservico.barra,itens_pedidos.iditens_pedidos,agenda.operadora, clientes.telres, clientes.cel,clientes.bairro,clientes.cidade,clientes.estado,clientes.endereco,ordemservico.equipamento,ordemservico.marcamodelo,ordemservico.observacao,ordemservico.dex,ordemservico.avarias from profissional profissional inner join agenda on agenda.idfuncionario = profissional.idfuncionario inner join clientes on clientes.id=agenda.idcliente inner join itens_pedidos on itens_pedidos.idagenda=agenda.idagenda inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join ordemservico on ordemservico.idagenda=agenda.idagenda where agenda.os = '" & Replace(osreferencia, "'", "''") & "' and itens_pedidos.finalizado = 'S'  and agenda.idcliente = clientes.id and agenda.idagenda = itens_pedidos.idagenda and itens_pedidos.idproduto = produtos.idproduto and agenda.idfuncionario = profissional.idfuncionario and agenda.data1 = '" & datareferencia1 & "'")
                    Else
                        ' The grid's own table is used as-is, so any filtering or editing already
                        ' applied to dgdgrade2's data reaches the report.
                        tab = dgdgrade2.DataSource
                    End If

                    ' Company identity fields (name, CNPJ, address, phone, email) come from maps
                    ' and form the base table for the report data.
                    tabdata = banco.Consulta("select nomeempresa,cnpj, endereco,bairro,cidade, estado,cep,tel,email from maps")
                    ' With no primary key, Merge adds tab's columns to tabdata and appends its
                    ' rows. If maps has one row and tab three, the result has four rows: company
                    ' fields are empty on item rows and item fields are empty on the company row.
                    tabdata.Merge(tab)

                    ' array() runs after the merge and before binding. Whatever it leaves in rel
                    ' is exactly what the report receives.
                    array()
                    Dim relatorio As New CrystalDecisions.CrystalReports.Engine.ReportDocument

                    Dim tabela As New DataTable

                    Dim reporte As New recibo_rpt

                    tabela = rel


                    ' The report is bound to rel, not to the merged tabdata. The tabela created
                    ' above is simply replaced by rel.
                    reporte.SetDataSource(tabela)


                    ' The viewer form is shown first and then handed the report, so it displays
                    ' this click's data.
                    frmimp.Show()

                    frmimp.CrystalReportViewer1.ReportSource = reporte

                End If


            Else
                tipolaudo = "LAUDO"
                tipolaudo2 = "DETALHES LAUDO"

                Dim tab As DataTable

                If cancela = 1 Then

                    dataconsulta = datareferencia.ToString
                    Dim datareferencia1 = Format(CDate(dataconsulta), "yyyyMMdd")
                    tab = banco.Consulta("select agenda.idagenda as Agenda, agenda.data1 as Data, profissional.nome as Profissional, agenda.hora as Hora, itens_pedidos.idproduto as Produto,produtos.nome as Servico,itens_pedidos.tipo as TS,itens_pedidos.preco as Preco,itens_pedidos.quantidade as Quantidade,itens_pedidos.subtotal as SubTotal, itens_pedidos.subtotal as ValorVerdadeiro, produtos.sessao,produtos.gift,itens_pedidos.identradaproduto,itens_pedidos.idpacoteservico,itens_pedidos.dn,profissional.idfuncionario,produtos.codigo,agenda.os,produtos.aditivos,ordemservico.barra,itens_pedidos.iditens_pedidos,agenda.operadora, clientes.telres, clientes.cel,clientes.bairro,clientes.cidade,clientes.estado,clientes.endereco,ordemservico.equipamento,ordemservico.marcamodelo,ordemservico.observacao,ordemservico.dex,ordemservico.avarias from profissional profissional inner join agenda on agenda.idfuncionario = profissional.idfuncionario inner join clientes on clientes.id=agenda.idcliente inner join itens_pedidos on itens_pedidos.idagenda=agenda.idagenda inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join ordemservico on ordemservico.idagenda=agenda.idagenda where agenda.os = '" & Replace(osreferencia, "'", "''") & "' and itens_pedidos.finalizado = 'S'  and agenda.idcliente = clientes.id and agenda.idagenda = itens_pedidos.idagenda and itens_pedidos.idproduto = produtos.idproduto and agenda.idfuncionario = profissional.idfuncionario and agenda.data1 = '" & datareferencia1 & "'")
                Else
                    tab = dgdgrade2.DataSource
                End If

                ' Company data is reloaded on every click, so edits to maps show up in the next
                ' report.
                tabdata = banco.Consulta("select nomeempresa,cnpj, endereco,bairro,cidade, estado,cep,tel,email from maps")
                tabdata.Merge(tab)

                array()
                Dim relatorio As New CrystalDecisions.CrystalReports.Engine.ReportDocument

                Dim tabela As New DataTable

                Dim reporte As New recibo_rpt

                tabela = rel


                ' As in the other copies, rel is what the report shows, so it must be filled by
                ' array() before this call.
                reporte.SetDataSource(tabela)


                frmimp.Show()

                frmimp.CrystalReportViewer1.ReportSource = reporte

            End If




        Else
            'SE NÃO TIVER IMAGEM ELE SE COMPORTA NO MODO NORMAL

            tipolaudo = "LAUDO"
            ' No ordemservico row matched the typed number and barcode, so the method goes
            ' straight to the report without asking about photos.
            tipolaudo2 = "DETALHES LAUDO"

            Dim tab As DataTable

            ' The flag works as in the other copies: 1 re-queries by order and date, and any other
            ' value reuses dgdgrade2's table.
            If cancela = 1 Then

                dataconsulta = datareferencia.ToString
                Dim datareferencia1 = Format(CDate(dataconsulta), "yyyyMMdd")
                tab = banco.Consulta("select agenda.idagenda as Agenda, agenda.data1 as Data, profissional.nome as Profissional, agenda.hora as Hora, itens_pedidos.idproduto as Produto,produtos.nome as Servico,itens_pedidos.tipo as TS,itens_pedidos.preco as Preco,itens_pedidos.quantidade as Quantidade,itens_pedidos.subtotal as SubTotal, itens_pedidos.subtotal as ValorVerdadeiro, produtos.sessao,produtos.gift,itens_pedidos.identradaproduto,itens_pedidos.idpacoteservico,itens_pedidos.dn,profissional.idfuncionario,produtos.codigo,agenda.os,produtos.aditivos,ordemservico.barra,itens_pedidos.iditens_pedidos,agenda.operadora, clientes.telres, clientes.cel,clientes.bairro,clientes.cidade,clientes.estado,clientes.endereco,ordemservico.equipamento,ordemservico.marcamodelo,ordemservico.observacao,ordemservico.dex,ordemservico.avarias from profissional profissional inner join agenda on agenda.idfuncionario = profissional.idfuncionario inner join clientes on clientes.id=agenda.idcliente inner join itens_pedidos on itens_pedidos.idagenda=agenda.idagenda inner join produtos on itens_pedidos.idproduto = produtos.idproduto inner join ordemservico on ordemservico.idagenda=agenda.idagenda where agenda.os = '" & Replace(osreferencia, "'", "''") & "' and itens_pedidos.finalizado = 'S'  and agenda.idcliente = clientes.id and agenda.idagenda = itens_pedidos.idagenda and itens_pedidos.idproduto = produtos.idproduto and agenda.idfuncionario = profissional.idfuncionario and agenda.data1 = '" & datareferencia1 & "'")
            Else
                tab = dgdgrade2.DataSource
            End If

            tabdata = banco.Consulta("select nomeempresa,cnpj, endereco,bairro,cidade, estado,cep,tel,email from maps")
            ' The merge behaves as in the other branches: company rows first, then the item rows
            ' appended with their extra columns.
            tabdata.Merge(tab)

            array()
            Dim relatorio As New CrystalDecisions.CrystalReports.Engine.ReportDocument

            Dim tabela As New DataTable

            Dim reporte As New recibo_rpt

            tabela = rel


            ' The report is bound to rel after array() has run, so the merged table reaches it
            ' only through whatever array() writes there.
            reporte.SetDataSource(tabela)


            frmimp.Show()

            ' Assigning ReportSource after Show makes the already visible viewer load this report.
            frmimp.CrystalReportViewer1.ReportSource = reporte


        End If
    End Sub
End Class
