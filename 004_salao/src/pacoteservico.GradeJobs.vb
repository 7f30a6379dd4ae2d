' Builds and runs the grid of services for one package on the pacoteservico form, plus a few form
' toggles. atualizagridjobs loads the package's services into the shared var3 table. It then
' rebuilds the columns of gradejobs: hidden ids and flags, then professional, hour and minute
' combos and a booking button. Finally it adds one row per record. The CellFormatting and
' CellPainting handlers read the flag cells at indexes 4 and 5 of each row to pick status text,
' icons, colours and read-only locks, so those two columns must keep their positions. The checkbox
' handlers reload gridcontratados, either through the form's load routine or from a query of
' finished packages that reuses var3.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.IO

Partial Public Class pacoteservico
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' valref is the package id. It is joined into the SQL after backslashes and single quotes are
    ''' doubled, and the &amp; "" step turns Nothing into an empty string. Only services with
    ''' ordenada='False' are loaded, sorted by service name. The columns are cleared and rebuilt on
    ''' every call, so earlier grid content is thrown away. The function has no Return, so callers
    ''' get Nothing.
    ''' </summary>
    Public Function atualizagridjobs(ByVal valref)

        var3 = banco.Consulta("select * from servicospacotesDN where idpacoteDN='" & (valref & "").ToString.Replace("\", "\\").Replace("'", "''") & "' and ordenada='False' order by nomeservico")
        gradejobs.Columns.Clear()
        ' The six text columns take indexes 0 to 5. The formatting and painting handlers read
        ' index 4 (ordenada) and index 5 (servrealizado) by position, so inserting a column before
        ' them shifts what those handlers see.
        gradejobs.Columns.Add("idservico", "idservico")
        gradejobs.Columns.Add("nomeservico", "Serviço")
        gradejobs.Columns.Add("preco", "Situação")
        gradejobs.Columns.Add("idservicopacote", "idservicopacote")
        gradejobs.Columns.Add("ordenada", "ordenada")
        gradejobs.Columns.Add("servrealizado", "servrealizado")

        Dim btn As New DataGridViewButtonColumn

        ''profissionais
        Dim comboBoxColumn As New DataGridViewComboBoxColumn()
        comboBoxColumn.HeaderText = "Profissional"
        comboBoxColumn.Name = "cmb"
        comboBoxColumn.FlatStyle = FlatStyle.System
        ' Professional names come from Form1's shared profissionalgeral table, skipping rows whose
        ' nome is empty. Field 1 of each matching row becomes a combo item. If no rows match, the
        ' combo has no choices.
        varpro = Form1.profissionalgeral.Select("nome <> '' ")
        For i = 0 To varpro.Length - 1
            comboBoxColumn.Items.Add(varpro(i).Item(1))
        Next
        comboBoxColumn.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
        comboBoxColumn.DisplayStyleForCurrentCellOnly = True
        gradejobs.Columns.Add(comboBoxColumn)

        'consulta a hora
        Dim cmbhora As New DataGridViewComboBoxColumn()
        cmbhora.Width = 50
        cmbhora.HeaderText = "Hora"
        cmbhora.Name = "cmbhora"
        cmbhora.FlatStyle = FlatStyle.Flat

        ' Hours run from 06 to 23 as two-digit strings, 18 choices in all. The cell stores the
        ' chosen string, not a number.
        cmbhora.Items.Add("06")
        cmbhora.Items.Add("07")
        cmbhora.Items.Add("08")
        cmbhora.Items.Add("09")
        cmbhora.Items.Add("10")
        cmbhora.Items.Add("11")
        cmbhora.Items.Add("12")
        cmbhora.Items.Add("13")
        cmbhora.Items.Add("14")
        cmbhora.Items.Add("15")
        cmbhora.Items.Add("16")
        cmbhora.Items.Add("17")
        cmbhora.Items.Add("18")
        cmbhora.Items.Add("19")
        cmbhora.Items.Add("20")
        cmbhora.Items.Add("21")
        cmbhora.Items.Add("22")
        cmbhora.Items.Add("23")


        cmbhora.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
        cmbhora.DisplayStyleForCurrentCellOnly = True
        gradejobs.Columns.Add(cmbhora)

        'consulta o minuto

        Dim cmbminuto As New DataGridViewComboBoxColumn()
        cmbminuto.Width = 50
        cmbminuto.HeaderText = "Minuto"
        cmbminuto.Name = "cmbminuto"
        cmbminuto.FlatStyle = FlatStyle.Flat
        ' Minutes come only in ten-minute steps, so a time such as 09:15 cannot be picked from the
        ' list.
        cmbminuto.Items.Add("00")
        cmbminuto.Items.Add("10")
        cmbminuto.Items.Add("20")
        cmbminuto.Items.Add("30")
        cmbminuto.Items.Add("40")
        cmbminuto.Items.Add("50")
        cmbminuto.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
        cmbminuto.DisplayStyleForCurrentCellOnly = True
        gradejobs.Columns.Add(cmbminuto)

        'botao
        gradejobs.Columns.Add(btn)
        ' The column was already added above. Setting its properties afterwards still takes effect
        ' because the grid holds this same column object. UseColumnTextForButtonValue makes every
        ' button show Agendar whatever the cell value is.
        btn.HeaderText = "Marcação"
        btn.Text = "Agendar"
        btn.Name = "btn"
        btn.UseColumnTextForButtonValue = True
        btn.Width = 100

        ' Values are placed by position: record fields 2, 3, 12, 0, 10 and 6 fill grid columns 0
        ' to 5 in that order. Each goes through ToString, so a DBNull field becomes an empty
        ' string. The combo and button cells start empty.
        For i = 0 To var3.Rows.Count - 1
            gradejobs.Rows.Add(var3.Rows(i).Item(2).ToString, var3.Rows(i).Item(3).ToString, var3.Rows(i).Item(12).ToString, var3.Rows(i).Item(0).ToString, var3.Rows(i).Item(10).ToString, var3.Rows(i).Item(6).ToString)
        Next
        With gradejobs
            ' Ids and the two flag columns stay in the grid as hidden data for the handlers. Only
            ' name, situation, professional, hour, minute and button are shown.
            .Columns(0).Visible = False
            .Columns(3).Visible = False
            .Columns(4).Visible = False
            .Columns(5).Visible = False

            .Columns(7).Width = 60
            .Columns(8).Width = 60
            .Columns(9).Width = 100
            .DefaultCellStyle.Font = New Font("Arial", 10)
            .DefaultCellStyle.ForeColor = Color.Black
            .DefaultCellStyle.BackColor = Color.FloralWhite
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
    End Function


    ''' <summary>
    ''' Runs for each cell the grid formats and changes only the displayed value, not the stored
    ''' one. For each named column it picks one of three states from the row's flags: column 4 True
    ''' with column 5 False means scheduled, both True means done, anything else means open. The
    ''' first two states also lock a cell at a fixed index and colour it, light cyan for scheduled
    ''' and red with white text for done. Locks are never undone here, so a locked cell stays
    ''' read-only.
    ''' </summary>
    Private Sub gradejobs_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles gradejobs.CellFormatting

        ' The flags are compared with True and False through late binding, so the cell contents
        ' must convert to Boolean. For the status column, the scheduled and done states lock and
        ' colour the name and situation cells at indexes 1 and 2.
        If gradejobs.Columns(e.ColumnIndex).Name = "status" Then

            'Do your formatting for the cell here
            If gradejobs.Item(5, e.RowIndex).Value = False And gradejobs.Item(4, e.RowIndex).Value = True Then
                e.Value = "agendado  ⌧"
                e.FormattingApplied = True

                gradejobs.Item(1, e.RowIndex).ReadOnly = True
                gradejobs.Item(1, e.RowIndex).Style.BackColor = Color.FromArgb(236, 255, 255)
                gradejobs.Item(1, e.RowIndex).Style.ForeColor = Color.Black
                gradejobs.Item(2, e.RowIndex).ReadOnly = True
                gradejobs.Item(2, e.RowIndex).Style.BackColor = Color.FromArgb(236, 255, 255)
                gradejobs.Item(2, e.RowIndex).Style.ForeColor = Color.Black


            ElseIf gradejobs.Item(5, e.RowIndex).Value = True And gradejobs.Item(4, e.RowIndex).Value = True Then
                e.Value = "Realizado ✪"
                e.FormattingApplied = True

                gradejobs.Item(1, e.RowIndex).ReadOnly = True
                gradejobs.Item(1, e.RowIndex).Style.BackColor = Color.FromArgb(217, 0, 0)
                gradejobs.Item(1, e.RowIndex).Style.ForeColor = Color.White
                gradejobs.Item(2, e.RowIndex).ReadOnly = True
                gradejobs.Item(2, e.RowIndex).Style.BackColor = Color.FromArgb(217, 0, 0)
                gradejobs.Item(2, e.RowIndex).Style.ForeColor = Color.White

            Else
                ' In the open state a DBNull value is left alone, so the grid's null text shows.
                ' Any other non-null value is replaced by the Lib. p/ Agendar label. A
                ' FormatException raised here is caught and shown in a message box, so formatting
                ' does not stop.
                If e IsNot Nothing Then
                    If e.Value IsNot Nothing Then
                        Try
                            If IsDBNull(e.Value) Then
                                Exit Sub
                            End If
                            e.Value = "Lib. p/ Agendar ►"
                            e.FormattingApplied = True
                        Catch ex As FormatException
                            MsgBox("Valor invalido.", e.Value.ToString)
                        End Try
                    End If
                End If
            End If

        End If

        ' The empre, opera, cmb, cmbhora, qtd and cmbminuto blocks share one pattern. Scheduled
        ' shows a check mark, done shows Realizado, and open shows an arrow placeholder only when
        ' the cell is still empty, so a value the user picked stays visible. Each block locks its
        ' own fixed index: 10, 11, 12, 13, 6 and 14 in that order.
        If gradejobs.Columns(e.ColumnIndex).Name = "empre" Then
            If gradejobs.Item(5, e.RowIndex).Value = False And gradejobs.Item(4, e.RowIndex).Value = True Then
                e.Value = "☑"
                e.FormattingApplied = True
                gradejobs.Item(10, e.RowIndex).ReadOnly = True
                gradejobs.Item(10, e.RowIndex).Style.BackColor = Color.FromArgb(236, 255, 255)
                gradejobs.Item(10, e.RowIndex).Style.ForeColor = Color.Black

            ElseIf gradejobs.Item(5, e.RowIndex).Value = True And gradejobs.Item(4, e.RowIndex).Value = True Then
                e.Value = "Realizado ✪"
                e.FormattingApplied = True
                gradejobs.Item(10, e.RowIndex).ReadOnly = True
                gradejobs.Item(10, e.RowIndex).Style.BackColor = Color.FromArgb(217, 0, 0)
                gradejobs.Item(10, e.RowIndex).Style.ForeColor = Color.White
            Else
                If e.Value = Nothing Then
                    e.Value = "⤵ "
                    e.FormattingApplied = True
                End If

            End If
        End If

        If gradejobs.Columns(e.ColumnIndex).Name = "opera" Then
            If gradejobs.Item(5, e.RowIndex).Value = False And gradejobs.Item(4, e.RowIndex).Value = True Then
                e.Value = "☑"
                e.FormattingApplied = True
                gradejobs.Item(11, e.RowIndex).ReadOnly = True
                gradejobs.Item(11, e.RowIndex).Style.BackColor = Color.FromArgb(236, 255, 255)
                gradejobs.Item(11, e.RowIndex).Style.ForeColor = Color.Black

            ElseIf gradejobs.Item(5, e.RowIndex).Value = True And gradejobs.Item(4, e.RowIndex).Value = True Then
                e.Value = "Realizado ✪"
                e.FormattingApplied = True
                gradejobs.Item(11, e.RowIndex).ReadOnly = True
                gradejobs.Item(11, e.RowIndex).Style.BackColor = Color.FromArgb(217, 0, 0)
                gradejobs.Item(11, e.RowIndex).Style.ForeColor = Color.White
            Else
                If e.Value = Nothing Then
                    e.Value = "⤵ "
                    e.FormattingApplied = True
                End If

            End If
        End If

        ' Only the display of the professional combo is replaced. In the scheduled and done states
        ' the chosen name is hidden behind the mark or label, though the stored value is kept.
        If gradejobs.Columns(e.ColumnIndex).Name = "cmb" Then
            If gradejobs.Item(5, e.RowIndex).Value = False And gradejobs.Item(4, e.RowIndex).Value = True Then
                e.Value = "☑"
                e.FormattingApplied = True
                gradejobs.Item(12, e.RowIndex).ReadOnly = True
                gradejobs.Item(12, e.RowIndex).Style.BackColor = Color.FromArgb(236, 255, 255)
                gradejobs.Item(12, e.RowIndex).Style.ForeColor = Color.Black

            ElseIf gradejobs.Item(5, e.RowIndex).Value = True And gradejobs.Item(4, e.RowIndex).Value = True Then
                e.Value = "Realizado ✪"
                e.FormattingApplied = True
                gradejobs.Item(12, e.RowIndex).ReadOnly = True
                gradejobs.Item(12, e.RowIndex).Style.BackColor = Color.FromArgb(217, 0, 0)
                gradejobs.Item(12, e.RowIndex).Style.ForeColor = Color.White
            Else
                If e.Value = Nothing Then
                    e.Value = "⤵ "
                    e.FormattingApplied = True
                End If

            End If
        End If

        If gradejobs.Columns(e.ColumnIndex).Name = "cmbhora" Then
            If gradejobs.Item(5, e.RowIndex).Value = False And gradejobs.Item(4, e.RowIndex).Value = True Then
                e.Value = "☑"
                e.FormattingApplied = True
                gradejobs.Item(13, e.RowIndex).ReadOnly = True
                gradejobs.Item(13, e.RowIndex).Style.BackColor = Color.FromArgb(236, 255, 255)
                gradejobs.Item(13, e.RowIndex).Style.ForeColor = Color.Black
            ElseIf gradejobs.Item(5, e.RowIndex).Value = True And gradejobs.Item(4, e.RowIndex).Value = True Then
                e.Value = "Realizado ✪"
                e.FormattingApplied = True
                gradejobs.Item(13, e.RowIndex).ReadOnly = True
                gradejobs.Item(13, e.RowIndex).Style.BackColor = Color.FromArgb(217, 0, 0)
                gradejobs.Item(13, e.RowIndex).Style.ForeColor = Color.White
            Else
                If e.Value = Nothing Then
                    e.Value = "⤵ "
                    e.FormattingApplied = True
                End If

            End If
        End If

        If gradejobs.Columns(e.ColumnIndex).Name = "qtd" Then
            If gradejobs.Item(5, e.RowIndex).Value = False And gradejobs.Item(4, e.RowIndex).Value = True Then
                e.Value = "☑"
                e.FormattingApplied = True
                gradejobs.Item(6, e.RowIndex).ReadOnly = True
                gradejobs.Item(6, e.RowIndex).Style.BackColor = Color.FromArgb(236, 255, 255)
                gradejobs.Item(6, e.RowIndex).Style.ForeColor = Color.Black

            ElseIf gradejobs.Item(5, e.RowIndex).Value = True And gradejobs.Item(4, e.RowIndex).Value = True Then
                e.Value = "Realizado ✪"
                e.FormattingApplied = True
                gradejobs.Item(6, e.RowIndex).ReadOnly = True
                gradejobs.Item(6, e.RowIndex).Style.BackColor = Color.FromArgb(217, 0, 0)
                gradejobs.Item(6, e.RowIndex).Style.ForeColor = Color.White


            Else
                If e.Value = Nothing Then
                    e.Value = "⤵ "
                    e.FormattingApplied = True
                End If

            End If
        End If


        If gradejobs.Columns(e.ColumnIndex).Name = "cmbminuto" Then
            If gradejobs.Item(5, e.RowIndex).Value = False And gradejobs.Item(4, e.RowIndex).Value = True Then
                e.Value = "☑"
                e.FormattingApplied = True
                gradejobs.Item(14, e.RowIndex).ReadOnly = True
                gradejobs.Item(14, e.RowIndex).Style.BackColor = Color.FromArgb(236, 255, 255)
                gradejobs.Item(14, e.RowIndex).Style.ForeColor = Color.Black

            ElseIf gradejobs.Item(5, e.RowIndex).Value = True And gradejobs.Item(4, e.RowIndex).Value = True Then
                e.Value = "Realizado ✪"
                e.FormattingApplied = True
                gradejobs.Item(14, e.RowIndex).ReadOnly = True
                gradejobs.Item(14, e.RowIndex).Style.BackColor = Color.FromArgb(217, 0, 0)
                gradejobs.Item(14, e.RowIndex).Style.ForeColor = Color.White
            Else
                If e.Value = Nothing Then
                    e.Value = "⤵ "
                    e.FormattingApplied = True
                End If

            End If
        End If

        ' The button column shows blank text in every state. Its icon is drawn separately by
        ' gradejobs_CellPainting for index 15.
        If gradejobs.Columns(e.ColumnIndex).Name = "btn" Then
            If gradejobs.Item(5, e.RowIndex).Value = False And gradejobs.Item(4, e.RowIndex).Value = True Then
                e.Value = ""
                e.FormattingApplied = True
                gradejobs.Item(15, e.RowIndex).ReadOnly = True
                gradejobs.Item(15, e.RowIndex).Style.BackColor = Color.FromArgb(236, 255, 255)
                gradejobs.Item(15, e.RowIndex).Style.ForeColor = Color.Black
            ElseIf gradejobs.Item(5, e.RowIndex).Value = True And gradejobs.Item(4, e.RowIndex).Value = True Then
                e.Value = ""
                e.FormattingApplied = True
                gradejobs.Item(15, e.RowIndex).ReadOnly = True
                gradejobs.Item(15, e.RowIndex).Style.BackColor = Color.FromArgb(217, 0, 0)
                gradejobs.Item(15, e.RowIndex).Style.ForeColor = Color.White

            Else


                e.Value = ""
                e.FormattingApplied = True
            End If
        End If


    End Sub

    ''' <summary>
    ''' Custom painting for data cells at index 15; RowIndex &gt;= 0 skips the header row. The cell
    ''' is first painted normally with all parts, then a 10 by 10 icon is drawn 40 pixels from the
    ''' left edge and 5 from the top. Handled = True stops the grid from painting over the icon.
    ''' </summary>
    Private Sub gradejobs_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles gradejobs.CellPainting
        If e.ColumnIndex = 15 AndAlso e.RowIndex >= 0 Then

            e.Paint(e.CellBounds, DataGridViewPaintParts.All)
            Dim buttonCell As DataGridViewButtonCell = TryCast(gradejobs(15, e.RowIndex), DataGridViewButtonCell)

            ' Before drawing, each of the three icons is looked for and, if no path finds it,
            ' downloaded into C:/BririTra/imagens. The download uses a 500 ms connection timeout,
            ' shows progress UI and may overwrite. After a download the handler returns without
            ' drawing, so that paint shows only the plain cell and the icon appears on a later
            ' repaint. The download runs inside the paint event on the UI thread.
            If Not File.Exists(Application.StartupPath + "C:\BririTra\imagens\time.png") Then
                If Not File.Exists("C:/BririTra/imagens/time.png") Then
                    My.Computer.Network.DownloadFile("http://images.example/programa2/imagens/time.png", "C:/BririTra/imagens/time.png", "", "", True, 500, True)
                    Exit Sub
                End If
            End If

            If Not File.Exists(Application.StartupPath + "C:\BririTra\imagens\check.png") Then
                If Not File.Exists("C:/BririTra/imagens/check.png") Then
                    My.Computer.Network.DownloadFile("http://images.example/programa2/imagens/check.png", "C:/BririTra/imagens/check.png", "", "", True, 500, True)
                    Exit Sub
                End If
            End If

            If Not File.Exists(Application.StartupPath + "C:\BririTra\imagens\ok.png") Then
                If Not File.Exists("C:/BririTra/imagens/ok.png") Then
                    My.Computer.Network.DownloadFile("http://images.example/programa2/imagens/ok.png", "C:/BririTra/imagens/ok.png", "", "", True, 500, True)
                    Exit Sub
                End If
            End If

            ' The icon follows the same states as the formatting: check.png for scheduled, ok.png
            ' for done, shopping.png otherwise. Each image is read from disk on every paint and
            ' disposed by Using. shopping.png is read without any earlier existence check.
            If gradejobs.Item(5, e.RowIndex).Value = False And gradejobs.Item(4, e.RowIndex).Value = True Then
                Using img As Image = Image.FromFile("C:\BririTra\imagens\check.png")
                    e.Graphics.DrawImage(img, e.CellBounds.Left + 40, e.CellBounds.Top + 5, 10, 10)
                End Using
                e.Handled = True

            ElseIf gradejobs.Item(5, e.RowIndex).Value = True And gradejobs.Item(4, e.RowIndex).Value = True Then
                Using img As Image = Image.FromFile("C:\BririTra\imagens\ok.png")
                    e.Graphics.DrawImage(img, e.CellBounds.Left + 40, e.CellBounds.Top + 5, 10, 10)
                End Using
                e.Handled = True

            Else
                Using img As Image = Image.FromFile("C:\BririTra\imagens\shopping.png")
                    e.Graphics.DrawImage(img, e.CellBounds.Left + 40, e.CellBounds.Top + 5, 10, 10)
                End Using
                e.Handled = True
            End If


        End If
    End Sub

    ''' <summary>
    ''' Any mouse click on a grid cell hides the picpro, pichora and picminuto picture boxes.
    ''' </summary>
    Private Sub gradejobs_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles gradejobs.CellMouseClick
        picpro.Visible = False
        pichora.Visible = False
        picminuto.Visible = False

    End Sub

    ''' <summary>
    ''' Closes GroupBox1 and resets the date choice to today: ckhoje becomes checked and the
    ''' selecionadata flag is set to False.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        GroupBox1.Visible = False
        ckhoje.Checked = True
        selecionadata = False
    End Sub

    Private Sub gridcontratados_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridcontratados.CellContentClick

    End Sub

    ''' <summary>
    ''' Only the change to checked does anything; unchecking leaves the grid as it is. Columns are
    ''' cleared before pacoteservico_Load runs, so the load routine rebuilds gridcontratados from
    ''' nothing. This handler's sender and e are passed straight through.
    ''' </summary>
    Private Sub cbativo_CheckedChanged(sender As Object, e As EventArgs) Handles cbativo.CheckedChanged
        If cbativo.Checked = True Then
            gridcontratados.Columns.Clear()

            pacoteservico_Load(sender, e)

        End If
    End Sub

    ''' <summary>
    ''' Shows packages that are both finalizado and encerrado, sorted by client name, and overwrites
    ''' the shared var3. Clearing the columns first lets the grid build its columns from the new
    ''' source. The hidden indexes 0, 2, 4, 5, 7 and 8 rely on pacoteDN's column order, so the
    ''' result needs at least nine columns or these lookups fail.
    ''' </summary>
    Private Sub cbfinalizado_CheckedChanged(sender As Object, e As EventArgs) Handles cbfinalizado.CheckedChanged
        If cbfinalizado.Checked = True Then
            var3 = banco.Consulta("select * from pacoteDN where finalizado='true' and encerrado='true' order by nomecliente")
            gridcontratados.Columns.Clear()
            gridcontratados.DataSource = var3
            gridcontratados.Columns(0).Visible = False
            gridcontratados.Columns(2).Visible = False
            gridcontratados.Columns(4).Visible = False
            gridcontratados.Columns(5).Visible = False
            gridcontratados.Columns(7).Visible = False

            gridcontratados.Columns(8).Visible = False
        End If
    End Sub

End Class
