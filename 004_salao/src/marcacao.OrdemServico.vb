' Records service orders (ordemservico) for a booking and stamps each new row with a QR code of
' its own id. It also checks whether an OS number is already taken, deletes a booking from every
' related table, and switches the form between the normal scheduling view and the "new" panel
' (fundonew). gravar_ordemservico shares the form-level fields sqlstring and var2. Its insert must
' run before the max-id lookup that picks the row to stamp. The btnnovo and btncancela handlers
' are a pair: one hides or disables the controls that the other restores.
Imports System.IO
Imports MySql.Data.MySqlClient
Imports Zen.Barcode

Partial Public Class marcacao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks one of four INSERT shapes, binds only the parameters that shape names, and runs it. It
    ''' then reads the highest idordemservico, draws a QR code of that number at size 40, and writes
    ''' the JPEG bytes into that row's qrcod column. The open connection is closed after the insert
    ''' and opened again for the update.
    ''' </summary>
    Public Sub gravar_ordemservico(agendamento, ordem, barra, operadora, data, descridp)
        Using conex As New MySqlConnection(banco.conexao)
            Dim qrCode As CodeQrBarcodeDraw = BarcodeDrawFactory.CodeQr
            Dim ultimo As Integer
            Dim image As Image = qrCode.Draw(ultimo, 40)
            Dim imglocal As String = "treta10.jpg"
            Dim ms As New MemoryStream
            image.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
            Dim Abytes As Byte() = ms.GetBuffer()
            Dim bytLength As UInt32 = ms.Length
            ms.Close()

            Dim horasaida As String
            ' The "outros" origin saves an arrival time (horachegada) and takes its departure time
            ' from the outros start fields. Every other origin takes its departure from
            ' hora/minuto. An empty descridp leaves the dp column out of the insert.
            Dim comoutros As Boolean = (ordemservicoe.origem = "marcacao_outros")
            Dim comdp As Boolean = Not (descridp = "")
            If comoutros Then
                If Not comdp Then
                    horasaida = hora.Text & ":" & minuto.Text
                    sqlstring = "insert into ordemservico (idagenda,          horasaida,          horachegada,          numos,      data,       barra,       operadora               ) values (@idagenda, @horasaida, @horachegada, @numos, @data, @barra, @operadora)"
                Else
                    horasaida = horainioutros.Text & ":" & minutoinioutros.Text
                    sqlstring = "insert into ordemservico (idagenda,          horasaida,          horachegada,          numos,      data,       barra,       operadora,               dp               ) values (@idagenda, @horasaida, @horachegada, @numos, @data, @barra, @operadora, @dp)"
                End If
            Else
                horasaida = hora.Text & ":" & minuto.Text
                If Not comdp Then
                    sqlstring = "insert into ordemservico (idagenda,          horasaida,          numos,      data,       barra,       operadora               ) values (@idagenda, @horasaida, @numos, @data, @barra, @operadora)"
                Else
                    sqlstring = "insert into ordemservico (idagenda,          horasaida,          numos,      data,       barra,       operadora,               dp               ) values (@idagenda, @horasaida, @numos, @data, @barra, @operadora, @dp)"
                End If
            End If
            Using cmdos As New MySqlCommand(sqlstring, conex)
                cmdos.Parameters.AddWithValue("@idagenda", Convert.ToString(agendamento))
                cmdos.Parameters.AddWithValue("@horasaida", horasaida)
                ' horachegada is bound only in the outros case, because only those two SQL strings
                ' contain @horachegada.
                If comoutros Then
                    cmdos.Parameters.AddWithValue("@horachegada", horafimoutros.Text & ":" & minutofimoutros.Text)
                End If
                cmdos.Parameters.AddWithValue("@numos", Convert.ToString(ordem))
                ' Sends the date as year-month-day text, the literal form MySQL accepts for DATE
                ' columns.
                cmdos.Parameters.AddWithValue("@data", Format(data, "yyyy-MM-dd"))
                cmdos.Parameters.AddWithValue("@barra", Convert.ToString(barra))
                cmdos.Parameters.AddWithValue("@operadora", Convert.ToString(operadora))
                If comdp Then
                    cmdos.Parameters.AddWithValue("@dp", Convert.ToString(descridp))
                End If
                conex.Open()
                cmdos.ExecuteNonQuery()
                conex.Close()
            End Using

            ' The highest id is taken as the row just inserted, so the QR code encodes that row's
            ' own key.
            var2 = banco.Consulta("select max(idordemservico) from ordemservico")
            ' If the query returns no rows, nothing is drawn and no qrcod update runs.
            If var2.Rows.Count = 0 Then

            Else
                ultimo = var2.Rows(0).Item(0)
                image = qrCode.Draw(ultimo, 40)
                ms = New MemoryStream
                image.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
                Dim dba3 = New MySqlCommand("update ordemservico set qrcod=@img where idordemservico='" & ultimo & "'", conex)
                ' ToArray copies only the bytes written. GetBuffer would also include the stream's
                ' unused capacity.
                dba3.Parameters.AddWithValue("@img", ms.ToArray)
                conex.Open()
                Dim num As Integer = dba3.ExecuteNonQuery
                If num = 1 Then

                Else

                End If
                conex.Close()
            End If
        End Using
    End Sub


    ''' <summary>
    ''' Returns "no" when any ordemservico row already has this numos, and "ok" when none does. The
    ''' match uses the OS number alone.
    ''' </summary>
    Private Function checaos(numos, barra)
        Dim VD5 As New DataTable
        Using conex As New MySqlConnection(banco.conexao)
            Using cmd As New MySqlCommand("select * from ordemservico where numos= @numos ", conex)
                cmd.Parameters.AddWithValue("@numos", Convert.ToString(numos))
                Using da As New MySqlDataAdapter(cmd)
                    da.Fill(VD5)
                End Using
            End Using
        End Using
        If VD5.Rows.Count > 0 Then
            Return "no"
        Else
            Return "ok"
        End If
    End Function

    ''' <summary>
    ''' Like checaos, but a row counts only when both numos and barra match. For example, the same
    ''' numos with a different barra still returns "ok".
    ''' </summary>
    Private Function checaos2(numos, barra)
        Dim VD5 As New DataTable
        Using conex As New MySqlConnection(banco.conexao)
            Using cmd As New MySqlCommand("select * from ordemservico where numos= @numos and barra= @barra", conex)
                cmd.Parameters.AddWithValue("@numos", Convert.ToString(numos))
                cmd.Parameters.AddWithValue("@barra", Convert.ToString(barra))
                Using da As New MySqlDataAdapter(cmd)
                    da.Fill(VD5)
                End Using
            End Using
        End Using
        If VD5.Rows.Count > 0 Then
            Return "no"
        Else
            Return "ok"
        End If
    End Function

    ''' <summary>
    ''' Clears the product-line inputs and labels and returns focus to the client field, ready for
    ''' the next entry.
    ''' </summary>
    Sub apagar()

        lblpreco.Text = ""
        lblest.Text = ""
        txtqtd.Text = ""
        lblsub.Text = ""
        lbldesc.Text = ""
        txtdesc.Text = ""
        txtfuncionario.Text = ""
        lblfuncionario.Text = ""
        codprod.Text = ""
        durapro.Text = ""
        identradaproduto.Text = ""
        txtcliente.Focus()

    End Sub

    ''' <summary>
    ''' Removes the booking numeroagendamento from the items, agenda, service-order and hour tables,
    ''' then closes the form.
    ''' </summary>
    Public Sub deletar_agenda()
        Dim idagend As Integer
        idagend = Me.dgdgrade.CurrentRow.Cells(9).Value

        Try
            Dim sqls As String

            ' Each delete is a separate command. If one throws, the later ones are skipped, but
            ' the earlier ones have already run.
            sqls = "delete  from itens_pedidos where idagenda = '" & numeroagendamento & "'"
            banco.EXECUTAR_COMANDO(sqls)

            sqls = "delete  from agenda where idagenda = '" & numeroagendamento & "'"
            banco.EXECUTAR_COMANDO(sqls)

            sqls = "delete  from ordemservico where idagenda = '" & numeroagendamento & "'"
            banco.EXECUTAR_COMANDO(sqls)

            sqls = "delete  from horaagenda where idagenda = '" & numeroagendamento & "'"
            banco.EXECUTAR_COMANDO(sqls)

            MessageBox.Show("Agendamento Excluído com Sucesso", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' The form closes only when all four deletes succeed. On an exception it stays open
            ' and shows an error instead.
            Me.Close()

        Catch ex As Exception
            MessageBox.Show("Erro ao excluir o Agendamento", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

        ' Runs on both paths, so the OK button is usable again whether or not the delete worked.
        Me.btnok.Enabled = True

    End Sub

    Private Sub dgdgrade_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
        If dgdgrade.Columns(e.ColumnIndex).Name = "Preço" And dgdgrade.Columns(e.ColumnIndex).Name = "Sub Total" Then

            If e IsNot Nothing Then

                If e.Value IsNot Nothing Then

                    Try

                        ' Database nulls are left for the grid's own null display.
                        If IsDBNull(e.Value) Then
                            Exit Sub
                        Else

                            ' Converts the value to Single and shows two decimals, so 12.5 becomes
                            ' "12.50". FormattingApplied tells the grid to use this text as the
                            ' final display value.
                            e.Value = Format(CType(e.Value, Single), "0.00")

                            e.FormattingApplied = True

                        End If

                    Catch ex As FormatException
                        MsgBox("Valor invalido.", e.Value.ToString)

                    End Try

                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Opens the new-record panel for an "outros" order. It makes sure an OS number exists, copies
    ''' it and the bar code into the panel, and clears every panel field.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles btnnovo.Click
        If txtnumos.Text = "" Then

            ' Gets the next OS number and left-pads it with zeros to 10 characters, so 123 becomes
            ' "0000000123". An OS number already typed in is kept.
            Dim numero As Object = CInt(verifica_num_os()).ToString
            txtnumos.Text = numero.PadLeft(10, "0")

        End If

        ' The panel fields start from the main form's OS number and bar code, so both views refer
        ' to the same order.
        numosoutros.Text = txtnumos.Text
        barraoutros.Text = barra.Text
        txtnome.Text = ""
        profioutros.Text = ""
        txtservicooutros.Text = ""
        txtenderecooutros.Text = ""
        complemento.Text = ""
        txtbairrooutros.Text = ""
        txtuf.Text = ""
        txtcidade.Text = ""
        calendario.Value = Date.Now

        horainioutros.Text = ""
        minutoinioutros.Text = ""
        horafimoutros.Text = ""
        minutofimoutros.Text = ""
        cbempresaoutros.Text = "Selecione"

        txtcontatooutros.Text = ""
        txtdescricaooutros.Text = ""
        equipamento.Text = ""
        marcamodelo.Text = ""
        precooutros.Text = ""
        subtotoutros.Text = ""
        senha.Text = ""
        referencia.Text = ""
        lbendereco.Text = ""
        lbcidade.Text = ""
        lbbairro.Text = ""
        lbuf.Text = ""
        RadioButton1.Visible = True
        RadioButton2.Visible = True

        txtnome.Text = ""
        txtfone.Text = ""

        labelcelular.Visible = True
        btnfinaliza.Visible = True
        Button5.Visible = True
        Total.Visible = True
        lblgeral.Visible = True

        btnreserva.Visible = False
        btngrava.Visible = True
        btncancela.Visible = True
        fundonew.Visible = True
        fundonew.BringToFront()

        txtnome.Visible = True
        txtfone.Visible = True

        txtnome.Focus()

        btnnovo.Visible = False

        ' Locks the main scheduling controls while the panel is open. btncancela_Click re-enables
        ' them.
        txtcliente.Enabled = False
        dataescolha.Enabled = False
        tipo.Enabled = False
        hora.Enabled = False
        minuto.Enabled = False
        txtqtd.Enabled = True
        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Button5.Enabled = False
        btnfinaliza.Enabled = False
        Total.Enabled = False
        btnok.Enabled = False
        lblsub.Enabled = False
        txtfuncionario.Enabled = False
        txtdesc.Enabled = False

        txtnome.Focus()

        ' Refills the state list each time the panel opens.
        carrega_estados()

    End Sub

    ''' <summary>
    ''' Fills the txtuf combo from the Form1.estados table. The assignment replaces the empty table
    ''' created just above.
    ''' </summary>
    Sub carrega_estados()
        Dim vd19 = New DataTable
        vd19.Clear()
        vd19 = Form1.estados
        txtuf.Items.Clear()

        If vd19.Rows.Count <> 0 And vd19.Rows.Count <> 0 Then
            Dim uf As String

            For i As Integer = 0 To vd19.Rows.Count - 1
                ' Column 1 of each row is the text shown in the combo.
                uf = CType(vd19.Rows(i).Item(1), String)
                txtuf.Items.Add(uf)
            Next

            txtuf.Enabled = True

        Else

            ' When no states are loaded, one placeholder item is added and selected, and txtuf is
            ' not enabled.
            txtuf.Items.Add("Nenhum Estado Encontrado")
            txtuf.Text = txtuf.Items(0).ToString

        End If


    End Sub

    ''' <summary>
    ''' Leaves the new-record panel without saving. It clears the panel's lookup labels and ids,
    ''' hides the panel and its buttons, shows btnnovo and btnreserva again, and re-enables the
    ''' scheduling controls that btnnovo disabled.
    ''' </summary>
    Private Sub btncancela_Click(sender As System.Object, e As System.EventArgs) Handles btncancela.Click
        RadioButton1.Visible = False
        RadioButton2.Visible = False
        idservoutros.Text = ""
        idprofioutros.Text = ""
        lbdescricaodp.Text = ""
        lbcontato.Text = ""
        durapro.Text = ""
        codprod.Text = ""
        lbendereco.Text = ""
        lbcidade.Text = ""
        lbbairro.Text = ""
        lbuf.Text = ""
        horaini.Text = ""
        senha.Text = ""
        referencia.Text = ""
        labelresidencia.Visible = False
        labelcelular.Visible = False
        btngrava.Visible = False
        btncancela.Visible = False
        fundonew.Visible = False
        txtnome.Visible = False
        txtfone.Visible = False

        btnnovo.Visible = True
        btnreserva.Visible = True

        lblsub.Enabled = True
        txtcliente.Enabled = True
        tipo.Enabled = True
        txtqtd.Enabled = True
        Button5.Enabled = True
        Button1.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        btnfinaliza.Enabled = True
        Total.Enabled = True
        btnok.Enabled = True
        dataescolha.Enabled = True
        hora.Enabled = True
        minuto.Enabled = True
        txtfuncionario.Enabled = True
        txtdesc.Enabled = True
    End Sub

End Class
