' Drives the contracted-packages screen: the gridcontratados price column is shown as currency,
' and double-clicking a package fills gradejobs with that package's services. Each service row
' gets combo columns for company, operator, professional, hour and minute, plus an Agendar button.
' The button click checks each choice, looks up the professional's id and device id, then books at
' once through grava, or, when ckoutradata is checked, shows a calendar and books in
' MonthCalendar1_DateChanged once a date is confirmed. celulaclicada carries the row between those
' two handlers, so the button click must come first. verifica_num_os returns the next order
' number.
Partial Public Class pacoteservico
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the "preco" column is touched; other columns keep their default formatting.
    ''' </summary>
    Private Sub gridcontratados_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles gridcontratados.CellFormatting

        If gridcontratados.Columns(e.ColumnIndex).Name = "preco" Then
            If (e IsNot Nothing) Then
                If (e.Value IsNot Nothing) Then
                    Try
                        ' A database null is left as is, so the cell shows blank instead of a
                        ' price.
                        If (IsDBNull(e.Value)) Then
                            Return
                        Else
                            ' CSng turns the value into a number before formatting, e.g. 35.5
                            ' shows as "R$ 35.50"; setting FormattingApplied stops the grid from
                            ' formatting it again.
                            e.Value = Format(CSng(e.Value), "R$ 0.00")
                            e.FormattingApplied = True
                        End If
                    Catch formatException As FormatException
                        MsgBox("Valor invalido.", e.Value.ToString)
                    End Try
                End If
            End If
        End If
    End Sub


    Public Sub gridcontratados_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridcontratados.CellDoubleClick
        ' A double-click on column 8 does nothing, so that column never reloads the services grid.
        If e.ColumnIndex = 8 Then
            Exit Sub
        End If
        Try

            ' With no rows there is no CurrentRow to read the package id from.
            If gridcontratados.Rows.Count = 0 Then
                Exit Sub
            End If

            ' Cell 0 holds the package id used in the query below and cell 2 the client id shown
            ' in idcli.
            Me.idpacotedn = gridcontratados.CurrentRow.Cells(0).Value
            Me.idcli.Text = gridcontratados.CurrentRow.Cells(2).Value

            'carrega os servicos e profissionais.
            var3 = banco.Consulta("select * from servicospacotesDN where idpacoteDN='" & Me.idpacotedn & "'  order by nomeservico")
            ' Columns are cleared and rebuilt on every double-click, so the indexes used later
            ' stay fixed: 0 to 9 are text columns, 10 Empresa, 11 Operadora, 12 Profissional, 13
            ' Hora, 14 Minuto and 15 the Agendar button.
            gradejobs.Columns.Clear()
            gradejobs.Columns.Add("idservico", "idservico") '0
            gradejobs.Columns.Add("nomeservico", "Serviço") '1
            gradejobs.Columns.Add("status", "Status") '2

            gradejobs.Columns.Add("idservicopacote", "idservicopacote") '3
            gradejobs.Columns.Add("ordenada", "ordenada") '4

            gradejobs.Columns.Add("servrealizado", "servrealizado") '5
            gradejobs.Columns.Add("qtd", "Qtd") '6
            gradejobs.Columns.Add("idcli", "idcliente") '7
            gradejobs.Columns.Add("pre", "preco") '8
            gradejobs.Columns.Add("sub", "sub") '9

            ' ==EMPERESAS
            Dim cmb5 As New DataGridViewComboBoxColumn()
            cmb5.HeaderText = "Empresa"
            cmb5.Name = "empre"
            cmb5.FlatStyle = FlatStyle.System


            ' Company names come from the shared Form1.empresa table; if it is empty the combo has
            ' no choices and no row can be booked.
            If Form1.empresa.Rows.Count <> 0 Then
                Dim i As Integer
                For i = 0 To Form1.empresa.Rows.Count - 1
                    Dim linha As DataRow = Form1.empresa.Rows(i)
                    cmb5.Items.Add(linha("empresa"))
                Next
            End If


            cmb5.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
            cmb5.DisplayStyleForCurrentCellOnly = True

            gradejobs.Columns.Add(cmb5)

            ' This sort setting is repeated after each added column, always on column 1 (service
            ' name).
            gradejobs.Columns(1).SortMode = DataGridViewColumnSortMode.Automatic

            'opearodoras
            Dim cmb4 As New DataGridViewComboBoxColumn()
            cmb4.HeaderText = "Operadora"
            cmb4.Name = "opera"
            cmb4.FlatStyle = FlatStyle.System

            If Form1.operadoras.Rows.Count <> 0 Then
                Dim i As Integer
                For i = 0 To Form1.operadoras.Rows.Count - 1
                    Dim linha As DataRow = Form1.operadoras.Rows(i)
                    cmb4.Items.Add(linha("nome"))
                Next
            End If

            cmb4.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
            cmb4.DisplayStyleForCurrentCellOnly = True

            gradejobs.Columns.Add(cmb4)
            gradejobs.Columns(1).SortMode = DataGridViewColumnSortMode.Automatic

            Dim cmb3 As New DataGridViewComboBoxColumn
            cmb3.HeaderText = "Profissional"
            cmb3.Name = "cmb"

            cmb3.FlatStyle = FlatStyle.System
            ' Only professionals with a non-empty name are listed, and field 1 of each row is the
            ' name shown; the button handler later looks the id up by this same name.
            varpro = Form1.profissionalgeral.Select("nome <> '' ")

            For i = 0 To varpro.Length - 1

                cmb3.Items.Add(varpro(i)(1))

            Next
            cmb3.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
            cmb3.DisplayStyleForCurrentCellOnly = True

            gradejobs.Columns.Add(cmb3)

            gradejobs.Columns(1).SortMode = DataGridViewColumnSortMode.Automatic


            Dim cmb1 As New DataGridViewComboBoxColumn
            cmb1.Width = 50

            cmb1.HeaderText = "Hora"
            cmb1.Name = "cmbhora"
            cmb1.FlatStyle = FlatStyle.Flat

            ' Hours run from 06 to 23 as two-digit text, and that text is what the button handler
            ' passes on.
            cmb1.Items.Add("06")
            cmb1.Items.Add("07")
            cmb1.Items.Add("08")
            cmb1.Items.Add("09")
            cmb1.Items.Add("10")
            cmb1.Items.Add("11")
            cmb1.Items.Add("12")
            cmb1.Items.Add("13")
            cmb1.Items.Add("14")
            cmb1.Items.Add("15")
            cmb1.Items.Add("16")
            cmb1.Items.Add("17")
            cmb1.Items.Add("18")
            cmb1.Items.Add("19")
            cmb1.Items.Add("20")
            cmb1.Items.Add("21")
            cmb1.Items.Add("22")
            cmb1.Items.Add("23")

            cmb1.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
            cmb1.DisplayStyleForCurrentCellOnly = True

            gradejobs.Columns.Add(cmb1)

            Dim cmb2 As New DataGridViewComboBoxColumn
            cmb2.Width = 50

            cmb2.HeaderText = "Minuto"
            cmb2.Name = "cmbminuto"
            cmb2.FlatStyle = FlatStyle.Flat


            ' Minutes come in steps of ten, so bookings fall on 00, 10, 20, 30, 40 or 50.
            cmb2.Items.Add("00")
            cmb2.Items.Add("10")
            cmb2.Items.Add("20")
            cmb2.Items.Add("30")
            cmb2.Items.Add("40")
            cmb2.Items.Add("50")

            cmb2.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
            cmb2.DisplayStyleForCurrentCellOnly = True

            gradejobs.Columns.Add(cmb2)

            '@==================final do combo
            'cria botao dentro do data gridview
            Dim ButtonColumn As DataGridViewButtonColumn = New DataGridViewButtonColumn
            ' The button column is added last and lands at index 15, the index the content-click
            ' handler checks for.
            Me.gradejobs.Columns.Add(ButtonColumn)
            ButtonColumn.HeaderText = "Marcação"
            ButtonColumn.Text = "Agendar"
            ButtonColumn.Name = "btn"
            ButtonColumn.UseColumnTextForButtonValue = True
            ButtonColumn.Width = 100

            Dim obs As Object

            For i = 0 To var3.Rows.Count - 1

                ' Late binding turns the field 12 text into a number before subtracting field 14,
                ' e.g. "10" minus 3 gives 7. A non-numeric value throws, and the Catch ends
                ' the load, leaving only the rows added so far.
                obs = var3.Rows(i)(12).ToString() - var3.Rows(i)(14)

                ' The ten values fill columns 0 to 9 in order; field 15 goes into both status and
                ' sub, and the combo columns start empty for the user to choose.
                gradejobs.Rows.Add(var3.Rows(i)(2).ToString(), var3.Rows(i)(3).ToString(), var3.Rows(i)(15).ToString(), var3.Rows(i)(1).ToString(),
                                   var3.Rows(i)(10).ToString(), var3.Rows(i)(6).ToString(), var3.Rows(i)(13).ToString(), var3.Rows(i)(4).ToString(),
                                   obs, var3.Rows(i)(15).ToString())
            Next
            ' The hidden columns 3, 4, 5 and 7 still hold values that the button handler reads
            ' when booking.
            With gradejobs
                .Columns(0).Visible = False
                .Columns(2).ReadOnly = True
                .Columns(1).ReadOnly = True
                .Columns(3).Visible = False
                .Columns(4).Visible = False
                .Columns(5).Visible = False
                .Columns(6).ReadOnly = True
                .Columns(7).Visible = False
                .Columns(8).Visible = False
                .Columns(9).Visible = False
                .Columns(2).Width = 115
                .Columns(6).Width = 60
                .Columns(10).Width = 115
                .Columns(11).Width = 115
                .Columns(12).Width = 115
                .Columns(13).Width = 50
                .Columns(14).Width = 50
                .Columns(15).Width = 100

                .DefaultCellStyle.Font = New Font("Arial", 10)
                .DefaultCellStyle.ForeColor = Color.Black
                .DefaultCellStyle.BackColor = Color.FloralWhite
                .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Function ajusta(ByVal linha, ByVal botao)

    End Function

    ''' <summary>
    ''' Works only for clicks on the Agendar button (column 15); andamento is reset on every click.
    ''' </summary>
    Public Sub gradejobs_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gradejobs.CellContentClick
        Dim var3 As DataTable

        '@opa vai entrar no botao agendar.
        If e.ColumnIndex = 15 Then
            ' Each missing choice stops the booking; the message is skipped when ordenada (cell 4)
            ' or servrealizado (cell 5) equals True, so a service already scheduled or done exits
            ' silently.
            If gradejobs.Rows(e.RowIndex).Cells(10).Value = Nothing Then
                If gradejobs.Rows(e.RowIndex).Cells(4).Value = True Or gradejobs.Rows(e.RowIndex).Cells(5).Value = True Then
                Else
                    MessageBox.Show("Selecione a empresa")
                End If


                Exit Sub
            End If

            If gradejobs.Rows(e.RowIndex).Cells(11).Value = Nothing Then
                If gradejobs.Rows(e.RowIndex).Cells(4).Value = True Or gradejobs.Rows(e.RowIndex).Cells(5).Value = True Then
                Else
                    MessageBox.Show("Selecione a operadora")
                End If
                Exit Sub
            End If

            'pra nao quebra
            If gradejobs.Rows(e.RowIndex).Cells(3).Value = Nothing Then Exit Sub

            ' Professional, hour and minute are checked in the same way after the service-package
            ' id in cell 3 is known to be present.
            If gradejobs.Rows(e.RowIndex).Cells(12).Value = Nothing Then
                If gradejobs.Rows(e.RowIndex).Cells(4).Value = True Or gradejobs.Rows(e.RowIndex).Cells(5).Value = True Then
                Else
                    MessageBox.Show("Selecione o profissional")
                End If
                Exit Sub

            End If

            ' The professional name is kept in nomepro for the id lookup below.
            nomepro = gradejobs.Rows(e.RowIndex).Cells(12).Value.ToString()

            If gradejobs.Rows(e.RowIndex).Cells(13).Value = Nothing Then
                If gradejobs.Rows(e.RowIndex).Cells(4).Value = True Or gradejobs.Rows(e.RowIndex).Cells(5).Value = True Then
                    Exit Sub

                End If
                MessageBox.Show("Selecione a hora")
                Exit Sub

            End If

            If gradejobs.Rows(e.RowIndex).Cells(14).Value = Nothing Then
                If gradejobs.Rows(e.RowIndex).Cells(4).Value = True Or gradejobs.Rows(e.RowIndex).Cells(5).Value = True Then
                    Exit Sub
                End If
                MessageBox.Show("Selecione o minuto")
                Exit Sub

            End If
            '=====vai pergar o nome do profissional
            sql = "select idfuncionario from profissional where nome='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(nomepro) & "'"
            ' The name is escaped before being put in the query, so a quote in a name does not
            ' break the SQL.
            var3 = banco.Consulta(sql)

            ' An id of 0 leaves num_pro with whatever value it already had.
            If var3.Rows(0).Item(0) = 0 Then

            Else
                num_pro = var3.Rows(0).Item(0).ToString()
            End If

            ' The device id is looked up by the professional's id; with no match, deviceid also
            ' keeps its previous value.
            sql = "select deviceid from deviceid where cod='" & num_pro & "' "
            var3 = banco.Consulta(sql)
            If var3.Rows.Count = 0 Then

            Else
                deviceid = var3.Rows(0).Item(0).ToString()
            End If

            ' With ckoutradata checked the booking is deferred: the calendar opens with tomorrow
            ' as the earliest date and the row index is saved for MonthCalendar1_DateChanged.
            If ckoutradata.Checked = True Then
                GroupBox1.Visible = True
                MonthCalendar1.MinDate = DateTime.Now.AddDays(1)

                celulaclicada = e.RowIndex
            Else
                ' Same-day booking reads the row's choices into the shared fields and passes cell
                ' 2 (status) and cell 7 (client id) straight to grava.
                empresa = gradejobs.Rows(e.RowIndex).Cells(10).Value
                operadora = gradejobs.Rows(e.RowIndex).Cells(11).Value
                hora = gradejobs.Rows(e.RowIndex).Cells(13).Value
                minuto = gradejobs.Rows(e.RowIndex).Cells(14).Value
                idprod = CInt(gradejobs.Rows(e.RowIndex).Cells(0).Value)
                idservicopacoteDN = gradejobs.Rows(e.RowIndex).Cells(3).Value

                grava(hora, minuto, idprod, idservicopacoteDN, empresa, operadora, gradejobs.Rows(e.RowIndex).Cells(2).Value, gradejobs.Rows(e.RowIndex).Cells(7).Value)
            End If

        End If


        '@atualiza a variavel para fazer as pesquisas das vendas.
        andamento = False

    End Sub


    Private Sub MonthCalendar1_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged

        ' Answering No leaves the calendar open so another date can be picked.
        If MessageBox.Show("A data está correta?", "Atenção", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' selecionadata is set before grava runs, marking that a calendar date was chosen.
        selecionadata = True
        ' celulaclicada must have been set by a previous Agendar click, or this reads whichever
        ' row it last pointed to.
        empresa = gradejobs.Rows(celulaclicada).Cells(10).Value
        operadora = gradejobs.Rows(celulaclicada).Cells(11).Value
        hora = gradejobs.Rows(celulaclicada).Cells(13).Value
        minuto = gradejobs.Rows(celulaclicada).Cells(14).Value
        idprod = CInt(gradejobs.Rows(celulaclicada).Cells(0).Value)
        idservicopacoteDN = gradejobs.Rows(celulaclicada).Cells(3).Value
        grava(hora, minuto, idprod, idservicopacoteDN, empresa, operadora, gradejobs.Rows(celulaclicada).Cells(2).Value, gradejobs.Rows(celulaclicada).Cells(7).Value)
        ' The form closes after a deferred booking, unlike the same-day path.
        Me.Close()
    End Sub


    ''' <summary>
    ''' Returns one more than the highest order number, or 1 when the table is empty.
    ''' </summary>
    Public Function verifica_num_os()

        Dim var3 As DataTable = banco.Consulta("select max(idordemservico) from ordemservico")

        ' max() over an empty table yields a database null, which is why that case is checked
        ' first.
        If IsDBNull(var3.Rows(0)(0)) Then
            verifica_num_os = 1
        Else
            'soma 1
            verifica_num_os = var3.Rows(0)(0).ToString()
            ' The text result is turned back into a number by late binding, e.g. a max of 41
            ' returns 42.
            verifica_num_os = verifica_num_os + 1

        End If

    End Function
End Class
