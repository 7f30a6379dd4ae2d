' Event handlers of the ordemservicoe form that act on one service order, identified by the numos,
' barra, idordemservico and idagenda values in its controls. They save the general observation and
' delete the order together with its agenda entry. They also hand the order over to the
' itensagendados or marcacao forms and then close this one. Button11 either fills gridbonecos with
' up to ten photos downloaded over HTTP from the server's sistema/fotos folder or exports the
' rel_osimprime report to PDF. Button12 views or uploads attachments; its caption selects which of
' its three modes runs, and a Static toggle carries across its clicks.
Imports salao.Module1
Imports System.IO
Imports System.Net
Imports Zen.Barcode
Imports System.Drawing.Imaging
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient

Partial Public Class ordemservicoe
    Inherits System.Windows.Forms.Form

    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        ' The text fields are escaped with MySqlHelper.EscapeString before going inside quoted
        ' literals, and the update touches every row with this numos and barra pair.
        Module1.sqlstring = "update ordemservico set observacao='" & MySqlHelper.EscapeString(obsgeral.Text) & "' where numos='" & MySqlHelper.EscapeString(txtnumos.Text) & "' and barra='" & MySqlHelper.EscapeString(barra.Text) & "' "
        Module1.executarcomando(Module1.sqlstring)
        ' The confirmation is shown as soon as executarcomando returns; no result or row count is
        ' checked here.
        MessageBox.Show("GRAVADO", "ALTERAÇÃO REALIZADA", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub removeos_Click(sender As System.Object, e As System.EventArgs) Handles removeos.Click

        ' Choosing No falls to the empty Else, leaving both tables and the form untouched.
        If MessageBox.Show("Este prcedimento removerá totalmente a OS do sistema. Desejas continuar?", "Atenção", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            Dim sql As String = "delete  from ordemservico where idordemservico = '" & MySqlHelper.EscapeString(idordemservico.Text) & "'"
            banco.EXECUTAR_COMANDO(sql)

            ' The second delete removes the linked agenda entry by idagenda, after the order row
            ' is gone.
            sql = "delete  from AGENDA where idagenda = '" & MySqlHelper.EscapeString(idagenda.Text) & "'"
            banco.EXECUTAR_COMANDO(sql)

            ' consultaos is refreshed through its Button1_Click before this form closes, so its
            ' list is rebuilt without the removed order.
            consultaos.Button1_Click(sender, e)
            Me.Close()
        Else
        End If

    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click


        ' Only the origem values "consultaos" and "agenda" do anything; any other leaves this form
        ' open. Both branches set itensagendados' fields before carregaagendamento(idagenda, "N"),
        ' so that load runs with them, and the agenda branch also passes barra.
        If origem = "consultaos" Then
            itensagendados.Show()
            itensagendados.Abrir()
            itensagendados.from = "consultaos"
            itensagendados.dataexterna = dataos.Value
            itensagendados.txtos.Text = txtnumos.Text
            itensagendados.carregaagendamento(idagenda.Text, "N")
            Me.Close()

        ElseIf origem = "agenda" Then
            itensagendados.Show()
            itensagendados.Abrir()
            itensagendados.from = "agenda"
            itensagendados.dataexterna = dataos.Value
            itensagendados.txtos.Text = txtnumos.Text
            itensagendados.barra = barra.Text
            itensagendados.carregaagendamento(idagenda.Text, "N")
            Me.Close()

        End If
    End Sub

    Private Sub ckabreretorno_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckabreretorno.CheckedChanged
        ' Only checking reacts; unchecking does nothing. marcacao gets autoret, the
        ' warranty-return box and the order number before osauto is called, and then this form
        ' closes.
        If ckabreretorno.Checked = True Then
            marcacao.Show()
            marcacao.autoret = "ok"
            marcacao.retgarantia.Checked = True
            marcacao.txtnumos.Text = txtnumos.Text
            marcacao.osauto()
            Me.Close()
        End If
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Stopping first makes the timer one-shot: labelatu is hidden once, one interval after the
        ' timer was started elsewhere.
        Timer1.Stop()
        labelatu.Visible = False
    End Sub

    Private Sub Label13_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles Button11.Click
        gridbonecos.Rows.Clear()
        ' Setting ColumnCount to 2 drops any image and status columns left by an earlier click, so
        ' the image column added next is index 2 and the checkbox column is not duplicated.
        gridbonecos.ColumnCount = 2
        gridbonecos.Columns(0).Name = "idordem"
        gridbonecos.Columns(1).Name = "os"
        ' The id and file-name columns stay hidden; they only carry data for each photo row.
        gridbonecos.Columns(0).Visible = False
        gridbonecos.Columns(1).Visible = False

        Dim enviaimagem As New DataGridViewImageColumn()
        enviaimagem.ImageLayout = DataGridViewImageCellLayout.Zoom
        gridbonecos.Columns.Add(enviaimagem)

        Dim i As Boolean = False
        Dim n = 0

        ' One WebClient serves every photo download in this click.
        Dim client As New Net.WebClient

        Dim getimg As String = String.Empty

        ' ckimg chooses between showing photos in the grid and exporting the printable report.
        If ckimg.Checked Then
            Dim tabela As DataTable
            Dim linha
            Dim ft
            Dim array As String()
            Dim ft2
            Dim array2 As String()
            Dim ft3
            Dim array3 As String()
            Dim ft4
            Dim array4 As String()
            Dim ft5
            Dim array5 As String()
            Dim ft6
            Dim array6 As String()
            Dim ft7
            Dim array7 As String()
            Dim ft8
            Dim array8 As String()
            Dim ft9
            Dim array9 As String()
            Dim ft10
            Dim array10 As String()

            Panel6.Visible = True
            ' Only rows whose fotoinicial is non-empty are returned. With no row the sub exits
            ' with the panel visible, the grid empty and no status column.
            tabela = banco.Consulta("select * from ordemservico where fotoinicial <> '' and numos='" & MySqlHelper.EscapeString(txtnumos.Text) & "' and barra='" & MySqlHelper.EscapeString(barra.Text) & "' ")
            If tabela.Rows.Count = 0 Then Exit Sub

            linha = tabela.Rows(n).Item(29)


            If Not IsDBNull(tabela.Rows(n).Item("fotoinicial")) Then
                Try
                    ft = tabela.Rows(n).Item(29)
                    array = {tabela.Rows(n).Item(0), tabela.Rows(n).Item(29)}
                    gridbonecos.Rows.Add(array)

                    ft = tabela.Rows(0).Item(29)
                    getimg = "http://" & banco.servidor & "/sistema/fotos/" & ft
                    ' Each later photo sizes and fills the row it has just added, the grid's last,
                    ' so a null photo column before it leaves no gap.
                    gridbonecos.Rows(0).Height = 100
                    gridbonecos.Columns(2).Width = 238

                    ' The first photo's row is index 0 because the grid was just cleared. The
                    ' empty Catch swallows a failed download or a bad image, leaving the row with
                    ' no picture.
                    gridbonecos.Rows(0).Cells(2).Value = New Bitmap(New MemoryStream(client.DownloadData(getimg)))
                Catch

                End Try
            End If

            If Not IsDBNull(tabela.Rows(n).Item("fotofinal")) Then
                Try
                    ft2 = tabela.Rows(n).Item(30)
                    array2 = {tabela.Rows(n).Item(0), tabela.Rows(n).Item(30)}
                    gridbonecos.Rows.Add(array2)

                    ft2 = tabela.Rows(0).Item(30)
                    getimg = "http://" & banco.servidor & "/sistema/fotos/" & ft2
                    gridbonecos.Rows(gridbonecos.RowCount - 1).Height = 100
                    gridbonecos.Columns(2).Width = 238

                    gridbonecos.Rows(gridbonecos.RowCount - 1).Cells(2).Value = New Bitmap(New MemoryStream(client.DownloadData(getimg)))

                Catch
                End Try
            End If

            If Not IsDBNull(tabela.Rows(n).Item("foto3")) Then
                Try

                    ft3 = tabela.Rows(n).Item(35)
                    array3 = {tabela.Rows(n).Item(0), tabela.Rows(n).Item(35)}
                    gridbonecos.Rows.Add(array3)

                    ft3 = tabela.Rows(0).Item(35)
                    getimg = "http://" & banco.servidor & "/sistema/fotos/" & ft3
                    gridbonecos.Rows(gridbonecos.RowCount - 1).Height = 100
                    gridbonecos.Columns(2).Width = 238

                    gridbonecos.Rows(gridbonecos.RowCount - 1).Cells(2).Value = New Bitmap(New MemoryStream(client.DownloadData(getimg)))
                Catch
                End Try
            End If

            If Not IsDBNull(tabela.Rows(n).Item("foto4")) Then
                Try

                    ft4 = tabela.Rows(n).Item(36)
                    array4 = {tabela.Rows(n).Item(0), tabela.Rows(n).Item(36)}
                    gridbonecos.Rows.Add(array4)

                    ft4 = tabela.Rows(0).Item(36)
                    getimg = "http://" & banco.servidor & "/sistema/fotos/" & ft4
                    gridbonecos.Rows(gridbonecos.RowCount - 1).Height = 100
                    gridbonecos.Columns(2).Width = 238

                    gridbonecos.Rows(gridbonecos.RowCount - 1).Cells(2).Value = New Bitmap(New MemoryStream(client.DownloadData(getimg)))
                Catch
                End Try
            End If

            If Not IsDBNull(tabela.Rows(n).Item("foto5")) Then
                Try

                    ft5 = tabela.Rows(n).Item(37)
                    array5 = {tabela.Rows(n).Item(0), tabela.Rows(n).Item(37)}
                    gridbonecos.Rows.Add(array5)

                    ft5 = tabela.Rows(0).Item(37)
                    getimg = "http://" & banco.servidor & "/sistema/fotos/" & ft5
                    gridbonecos.Rows(gridbonecos.RowCount - 1).Height = 100
                    gridbonecos.Columns(2).Width = 238

                    gridbonecos.Rows(gridbonecos.RowCount - 1).Cells(2).Value = New Bitmap(New MemoryStream(client.DownloadData(getimg)))
                Catch

                End Try
            End If

            If Not IsDBNull(tabela.Rows(n).Item("foto6")) Then
                Try
                    ft6 = tabela.Rows(n).Item(55)
                    array6 = {tabela.Rows(n).Item(0), tabela.Rows(n).Item(55)}
                    gridbonecos.Rows.Add(array6)

                    ft6 = tabela.Rows(0).Item(55)
                    getimg = "http://" & banco.servidor & "/sistema/fotos/" & ft6
                    gridbonecos.Rows(gridbonecos.RowCount - 1).Height = 100
                    gridbonecos.Columns(2).Width = 238

                    gridbonecos.Rows(gridbonecos.RowCount - 1).Cells(2).Value = New Bitmap(New MemoryStream(client.DownloadData(getimg)))
                Catch
                End Try
            End If

            If Not IsDBNull(tabela.Rows(n).Item("foto7")) Then
                ' For foto7, the row add and the URL build sit outside the Try, so only the
                ' download and decode are guarded.
                ft7 = tabela.Rows(n).Item(57)
                array7 = {tabela.Rows(n).Item(0), tabela.Rows(n).Item(57)}
                gridbonecos.Rows.Add(array7)

                ft7 = tabela.Rows(0).Item(57)
                getimg = "http://" & banco.servidor & "/sistema/fotos/" & ft7
                gridbonecos.Rows(gridbonecos.RowCount - 1).Height = 100
                gridbonecos.Columns(2).Width = 238

                Try
                    gridbonecos.Rows(gridbonecos.RowCount - 1).Cells(2).Value = New Bitmap(New MemoryStream(client.DownloadData(getimg)))
                Catch

                End Try
            End If

            If Not IsDBNull(tabela.Rows(n).Item("foto8")) Then
                Try
                    ft8 = tabela.Rows(n).Item(59)
                    array8 = {tabela.Rows(n).Item(0), tabela.Rows(n).Item(59)}
                    gridbonecos.Rows.Add(array8)

                    ft8 = tabela.Rows(0).Item(59)
                    getimg = "http://" & banco.servidor & "/sistema/fotos/" & ft8
                    gridbonecos.Rows(gridbonecos.RowCount - 1).Height = 100
                    gridbonecos.Columns(2).Width = 238

                    gridbonecos.Rows(gridbonecos.RowCount - 1).Cells(2).Value = New Bitmap(New MemoryStream(client.DownloadData(getimg)))
                Catch
                End Try
            End If

            If Not IsDBNull(tabela.Rows(n).Item("foto9")) Then
                Try
                    ft9 = tabela.Rows(n).Item(61)
                    array9 = {tabela.Rows(n).Item(0), tabela.Rows(n).Item(61)}
                    gridbonecos.Rows.Add(array9)

                    ft9 = tabela.Rows(0).Item(61)
                    getimg = "http://" & banco.servidor & "/sistema/fotos/" & ft9
                    gridbonecos.Rows(gridbonecos.RowCount - 1).Height = 100
                    gridbonecos.Columns(2).Width = 238

                    gridbonecos.Rows(gridbonecos.RowCount - 1).Cells(2).Value = New Bitmap(New MemoryStream(client.DownloadData(getimg)))
                Catch
                End Try
            End If

            If Not IsDBNull(tabela.Rows(n).Item("foto10")) Then
                Try
                    ft10 = tabela.Rows(n).Item(63)
                    array10 = {tabela.Rows(n).Item(0), tabela.Rows(n).Item(63)}
                    gridbonecos.Rows.Add(array10)

                    ft10 = tabela.Rows(0).Item(63)
                    getimg = "http://" & banco.servidor & "/sistema/fotos/" & ft10
                    gridbonecos.Rows(gridbonecos.RowCount - 1).Height = 100
                    gridbonecos.Columns(2).Width = 238

                    gridbonecos.Rows(gridbonecos.RowCount - 1).Cells(2).Value = New Bitmap(New MemoryStream(client.DownloadData(getimg)))
                Catch
                End Try
            End If
            ' The status checkbox column is appended after the photos, bound by name to a "pag"
            ' property and left editable.
            Dim col = New DataGridViewCheckBoxColumn
            col.HeaderText = "Status"
            col.DataPropertyName = "pag"
            col.Name = "status"
            col.ReadOnly = False
            gridbonecos.Columns.AddRange(col)

        Else
            Panel6.Visible = False
            Dim rel2 As New ReportDocument
            Dim rel_osimprime1 As New rel_osimprime

            ' Without the photo option, the rel_osimprime report fed from rel is exported through
            ' ExportToPDF under a name built as numos-barra.pdf; order 15 with barra 3 gives
            ' "15-3.pdf".
            rel_osimprime1.SetDataSource(rel)
            ExportToPDF(rel_osimprime1, txtnumos.Text & "-" & barra.Text & ".pdf")
        End If

    End Sub

    Private Sub txtcidade_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles txtcidade.SelectedIndexChanged

    End Sub

    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs) Handles Button12.Click
        Dim ftpcompleto As String
        Dim dirlocalweb = banco.userftp & "/public_html/"
        Dim dirlocal As String = "anexos/"

        Dim server As String = banco.dominio
        Dim senha As String = banco.Senha

        ' The caption picks the mode: "Ver Arquivo" opens the current attachment, "Anexar Arquivo"
        ' reveals the file list, and any other caption runs the upload.
        If Button12.Text = "Ver Arquivo" Then

            Dim sn() As String

            ' The extension is the last piece after splitting on dots, lower-cased, so
            ' "laudo.final.PDF" gives "pdf". A name with no dot yields the whole name, which then
            ' goes to the PDF reader.
            sn = Me.anexo.Split(".")
            Dim extencao = LCase(sn(UBound(sn)))

            If extencao = "jpg" Or extencao = "gif" Or extencao = "png" Then
                visualizador_de_imagem.urlimagem = "http://www." & banco.userftp & "/anexos/" & Me.anexo
                visualizador_de_imagem.Show()
            Else
                leitordepdf.Show()
                leitordepdf.AxAcroPDF1.src = "http://www." & banco.userftp & "/anexos/" & Me.anexo
            End If

        ElseIf Button12.Text = "Anexar Arquivo" Then
            If lstArquivos.Visible = False Then
                Me.Panel4.Visible = True
                Me.lstArquivos.Visible = True
            End If

        Else
            ' The Static flag survives between clicks and flips on each one. A click while the
            ' upload loop is running turns it off, and the check after DoEvents then stops after
            ' the current file.
            Static n As Boolean = False
            n = Not n

            Dim i As Integer
            If n Then
                Me.Cursor = Cursors.WaitCursor

                ftpcompleto = banco.servidor
                ' The upload directory ends up as <userftp>/public_html/anexos/.
                ftpcompleto = dirlocalweb & dirlocal
                Dim Endereco As String = server
                Dim SenhaLogin As String = senha
                i = 0

                ' Files are taken from the head of lstArquivos, and a file is removed only after
                ' EnviaArquivo returns, so one that fails stays listed for another try.
                Do While lstArquivos.Items.Count > 0

                    Dim posi
                    Dim ar As String
                    Dim Arquivo
                    Try
                        Arquivo = Me.lstArquivos.GetItemText(Me.lstArquivos.Items(0))

                        posi = Arquivo.LastIndexOf("\")
                        ' Mid is 1-based, so posi + 2 starts just past the last backslash:
                        ' "C:\docs\a.pdf" has it at 7 and yields "a.pdf". With no backslash, posi
                        ' is -1 and the whole text is kept.
                        ar = Mid(Arquivo, posi + 2, Len(Arquivo))
                        ' anexo is overwritten by each file, so after the loop it names the last
                        ' one sent, which "Ver Arquivo" then opens.
                        anexo = ar
                        EnviaArquivo(lstArquivos.Items(0), ftpcompleto, Endereco, SenhaLogin, ar)
                        lstArquivos.Items.RemoveAt(0)

                        ' The count rises before gravaanexo, so a file whose record fails to save
                        ' is still counted when the loop stops on that error.
                        i += 1
                        gravaanexo(ar)

                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "Erro ao Enviar", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Do

                    End Try
                    Application.DoEvents()
                    If Not n Then
                        Exit Do
                    End If

                Loop


                ' These lines run after any exit, including an error or a stop click, so the
                ' caption turns to "Ver Arquivo" and Button13 appears even when no file was sent.
                n = False
                Me.Cursor = Cursors.Default
                MessageBox.Show("Foram copiado(s) : " & i & " arquivo(s)", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Button12.Text = "Ver Arquivo"
                Button13.Visible = True

            End If
        End If
    End Sub
End Class
