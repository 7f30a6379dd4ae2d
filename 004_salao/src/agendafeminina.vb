Imports MySql.Data.MySqlClient
Public Class agendafeminina
    ''' <summary>
    ''' Set to True once a grid build has finished laying out its slot rows, before the bookings are
    ''' read into them.
    ''' </summary>
    Dim status As Boolean
    ''' <summary>
    ''' Holds the data set used by the private Consulta function, which clears its tables on every
    ''' call, so only the latest result stays in the set.
    ''' </summary>
    Dim objds As New DataSet
    Dim objdt As New DataTable
    Dim sqlstring As String
    ''' <summary>
    ''' Booking id of the slot last opened, taken from the second column of the matching horaagenda
    ''' row. The alert, reschedule and double-click actions use it as agenda.idagenda.
    ''' </summary>
    Dim vari As Integer
    ''' <summary>
    ''' Professionals table read from Form1. Row i belongs to grid column i + 1, and the booking and
    ''' block passes both rely on that order.
    ''' </summary>
    Dim var As New DataTable

    ''' <summary>
    ''' Bookings of one professional for the date being shown. It is replaced on each pass of the
    ''' per-professional query loop.
    ''' </summary>
    Dim var2 As DataTable
    ''' <summary>
    ''' Blocking table for the weekday shown. Row i matches professional i, and columns 1 to 103
    ''' flag slots 0 to 102, where True marks a slot that can't be booked.
    ''' </summary>
    Dim var3 As DataTable
    Dim sql As String
    Dim banco As New Clsbanco
    ''' <summary>
    ''' The short date string converts back to a Date with no time part, so this is today at
    ''' midnight, fixed when the form is created.
    ''' </summary>
    Dim datamomento As Date = Date.Now.ToShortDateString
    ''' <summary>
    ''' Date of the horaagenda queries as yyyyMMdd text. It starts as today and is kept in step with
    ''' the date picker by verificadata_ValueChanged.
    ''' </summary>
    Dim datainvertida3 = Format(datamomento, "yyyyMMdd")
    ''' <summary>
    ''' Moment the form was created. The load handler compares slots against it, so after a long
    ''' session the load colouring lags behind the later rebuilds, which use the current time.
    ''' </summary>
    Dim horamomento As DateTime = Date.Now()
    ''' <summary>
    ''' Running slot time while rows are built: it starts at 06:00 and grows by ten minutes per row
    ''' through SOMAHORAS. Button2_Click and Consulta reset it, while the load handler relies on
    ''' this initial value.
    ''' </summary>
    Dim hora As DateTime = "06:00:00"
    ''' <summary>
    ''' False until the first slot that is not yet past is reached. Until then the scroll index is
    ''' moved to each past row, so it ends on the last past one.
    ''' </summary>
    Dim indicador As Boolean = False
    Dim var4 As DataTable
    Dim diasemana As Integer
    Dim result As DataRow()
    Dim diaconsulta As String
    ''' <summary>
    ''' Professional id (the grid column's Name), the professional's name and the slot time text.
    ''' They are set before other forms are opened from a slot.
    ''' </summary>
    Public idfuncionario
    Public nomefuncionario
    Public horaselecao


    ''' <summary>
    ''' Pairs an integer id with a name, both fixed at construction and read back through getId and
    ''' getName.
    ''' </summary>
    Structure meusdados
        Private RegiaoNome As String
        Private RegiaoId As Integer

        Sub New(ByVal id As Integer, ByVal nome As String)
            RegiaoNome = nome
            RegiaoId = id
        End Sub

        Public ReadOnly Property getName() As String
            Get
                Return RegiaoNome
            End Get
        End Property

        Public ReadOnly Property getId() As Integer
            Get
                Return RegiaoId
            End Get
        End Property

    End Structure
    ''' <summary>
    ''' Runs a query on a new connection from conexao and returns the first table filled. The data
    ''' adapter opens and closes the connection itself during Fill.
    ''' </summary>
    Private Function Consulta(ByVal sqlX As String) As DataTable
        Dim objcn As New MySqlConnection(conexao)
        Dim objda As New MySqlDataAdapter(sqlX, objcn)
        ' Without this clear, Fill would add a second table and Tables(0) would still return the
        ' previous query's rows.
        objds.Tables.Clear()

        objda.Fill(objds)
        objdt = objds.Tables(0)
        Return objdt
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        marcacao.Show()

    End Sub

    ''' <summary>
    ''' Builds the day grid once: the Hora column, one column per professional, 103 ten-minute slots
    ''' with past ones shaded, this date's open bookings, and the weekday blocks. It then starts the
    ''' timer that rebuilds the grid through Consulta.
    ''' </summary>
    Public Sub agenda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Panel1.Visible = False
        Button3.Visible = False  'botão fechar ajuda
        Panel5.Visible = False
        ' Weekday numbers Sunday as 1 and Saturday as 7, which is how the Select Case below picks
        ' the day's block table.
        diasemana = Weekday(datamomento)
        gradefeminina.BackgroundColor = Color.Beige
        ' Mono draws no text in a cell less than its font's height plus 4 pixels high, where .NET
        ' clips it: the rows are made that high for the grid's 12 pt bold.
        gradefeminina.RowTemplate.Height = gradefeminina.DefaultCellStyle.Font.Height + 4

        Dim arlist As ArrayList
        arlist = New ArrayList()
        ' A professional added to this table after the columns are built has no column. The later
        ' rebuilds check Columns.Contains before querying for that professional.
        var = Form1.profissionalgeral


        ' The Hora column is named "0". The professional columns are named by their id, which is
        ' what the click handlers read back as idfuncionario.
        gradefeminina.Columns.Add(0, "Hora")
        gradefeminina.Columns(0).HeaderText = "Hora"
        gradefeminina.Columns(0).DataPropertyName = "hora"
        gradefeminina.Columns(0).Frozen = True
        gradefeminina.Columns(0).Width = 120
        gradefeminina.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        gradefeminina.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Dim i As Integer


        For i = 0 To var.Rows.Count - 1 'Matriz com os 4 funcionários
            ' Column name comes from field 0 (the id) and header text from field 1 (the name).
            ' Index i + 1 keeps the Hora column at 0.
            gradefeminina.Columns.Add((var.Rows(i)(0)), (var.Rows(i)(1)))
            gradefeminina.Columns((i) + 1).HeaderText = (var.Rows(i)(1))
            gradefeminina.Columns((i) + 1).DataPropertyName = (var.Rows(i)(1))
            gradefeminina.Columns((i) + 1).MinimumWidth = 170
            gradefeminina.Columns((i) + 1).SortMode = DataGridViewColumnSortMode.NotSortable
            gradefeminina.Columns((i) + 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next i
        Dim X1 As Integer
        Dim j As Integer
        ' 103 slots from 06:00 in ten-minute steps: row 0 is 06:00, row 20 is 09:20 and row 102 is
        ' 23:00.
        For X1 = 0 To 102
            Dim v = 0 'tempo em minutos
            ' The cell holds a TimeSpan, not text. Booking hours are matched against it by value,
            ' so a booking at a time off the ten-minute grid, such as 09:05, finds no row and is
            ' not shown.
            gradefeminina.Rows.Add(hora.TimeOfDay)
            ' Hour and minute are cut from the text form of hora, which assumes an HH:mm:ss
            ' layout. The strings are then converted to integers by the DateTime constructor.
            Dim horacerta = Mid(hora, 1, 2)
            Dim min = Mid(hora, 4, 2)
            Dim date1 = New DateTime(DateAndTime.Now.Year, DateAndTime.Now.Month, DateAndTime.Now.Day, horacerta, min, v) 'hora Bloqueada
            ' For example, at 09:25 the rows 06:00 to 09:20 (rows 0 to 20) are earlier than
            ' horamomento and are shaded SeaShell. That colour is what CellClick tests to refuse a
            ' past slot.
            If date1 < horamomento Then
                gradefeminina.Rows(X1).Cells(0).Style.BackColor = Color.SeaShell
                gradefeminina.Rows(X1).Cells(0).Style.ForeColor = Color.Gray
                gradefeminina.Rows(X1).DefaultCellStyle.BackColor = Color.SeaShell
                If indicador = False Then
                    j = X1
                End If

            Else
                indicador = True
                gradefeminina.Rows(X1).Cells(0).Style.BackColor = Color.Beige
            End If
            ' SOMAHORAS adds the ten minutes and carries into the hour, so 06:50 becomes 07:00.
            hora = SOMAHORAS(hora, "00:10:00") ' Soma a hora 1 com intervalo para marcar a cor da hora passada

        Next X1
        status = True

        'Consulta agenda
        For X1 = 0 To var.Rows.Count - 1
            If gradefeminina.Columns.Contains(var.Rows(X1)(0)) = True Then  'verifica se o funcionario esta ativo para exibir não

                ' Reads the picker's date from the agenda table with its joins. Field 7 is the
                ' client, field 13 is presente and field 23 is agenda.hora, which the loop below
                ' uses by position. Only bookings whose item is not finished (finalizado='N') are
                ' returned.
                sqlstring = "Select  agenda.idagenda,agenda.idfuncionario,agenda.data1,itens_pedidos.idproduto,itens_pedidos.finalizado,concat (agenda.horaini,' - ',agenda.hora)as Hora,profissional.nome as Profissional, agenda.nome as Cliente, produtos.nome as Servico, produtos.duracao as Duracao, produtos.codigo,agenda.idcliente,clientes.novo,agenda.presente, concat(ordemservico.numos,'/',ordemservico.barra) as OS,TIMEDIFF(NOW(),(select concat(agenda.data1, ' ',agenda.hora) from agenda where agenda.idagenda=ordemservico.idagenda))  as TD,agenda.voice ,produtos.aditivos,clientes.bairro as Bairro,agenda.nolocal,clientes.cidade as Cidade,agenda.encerrado,ordemservico.pcuti,agenda.hora  from agenda left join ordemservico on agenda.idagenda=ordemservico.idagenda  left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda left join produtos on produtos.idproduto=itens_pedidos.idproduto inner join profissional on agenda.idfuncionario=profissional.idfuncionario left join clientes on agenda.idcliente = clientes.id left  join (select agenda.data1,agenda.idagenda, itens_pedidos.finalizado as finalizado from agenda left join itens_pedidos on agenda.idagenda = itens_pedidos.idagenda) as xx on xx.idagenda = agenda.idagenda where agenda.data1 = " & Format(verificadata.Value, "yyyyMMdd") & " and agenda.idfuncionario='" & var.Rows(X1)(0) & "' and itens_pedidos.finalizado='N' order by agenda.hora asc"

                var2 = banco.Consulta(sqlstring)

                For J1 = 0 To var2.Rows.Count - 1
                    Dim x As Object = var2.Rows(J1)(23)
                    Dim n As Integer = 0
                    ' Searches the 103 slot rows for the one whose time equals the booking hour.
                    ' It stops at the first hit, and a hour with no matching row leaves the grid
                    ' unchanged.
                    Do Until n = 103

                        ' presente is compared as text: 'False' gives red, 'True' green and
                        ' 'CONFIRMADO' orange. Any other value leaves the booking off the grid.
                        If gradefeminina.Rows(n).Cells(0).Value = x And var2.Rows(J1)(13) = "False" Then 'horas menores
                            Dim celula As DataGridViewCell = gradefeminina.Rows(n).Cells(X1 + 1)

                            ' The client name is appended, so two bookings in the same slot show
                            ' both names. Only the 'False' case adds no "-" separator here.
                            celula.Value += var2.Rows(J1)(7).ToString()
                            gradefeminina.Rows(n).Cells(X1 + 1).Style.BackColor = Color.Red
                            gradefeminina.Rows(n).Cells(X1 + 1).Style.ForeColor = Color.White
                            Exit Do

                        ElseIf gradefeminina.Rows(n).Cells(0).Value = x And var2.Rows(J1)(13) = "True" Then 'horas menores
                            Dim celula As DataGridViewCell = gradefeminina.Rows(n).Cells(X1 + 1)

                            celula.Value += var2.Rows(J1)(7).ToString() + "-"
                            gradefeminina.Rows(n).Cells(X1 + 1).Style.BackColor = Color.Green
                            gradefeminina.Rows(n).Cells(X1 + 1).Style.ForeColor = Color.White
                            Exit Do
                        ElseIf gradefeminina.Rows(n).Cells(0).Value = x And var2.Rows(J1)(13) = "CONFIRMADO" Then 'horas menores
                            Dim celula As DataGridViewCell = gradefeminina.Rows(n).Cells(X1 + 1)
                            celula.Value += var2.Rows(J1)(7).ToString() + "-"
                            gradefeminina.Rows(n).Cells(X1 + 1).Style.BackColor = Color.Orange
                            gradefeminina.Rows(n).Cells(X1 + 1).Style.ForeColor = Color.White
                            Exit Do
                        End If
                        n += 1
                    Loop
                Next J1
            End If

        Next X1
        ' With 103 rows (no new-row line at the bottom) the grid scrolls to the last past row, so
        ' at 09:25 row 20 (09:20) is the first one shown. Otherwise it scrolls one row further.
        If gradefeminina.Rows.Count - 1 = 102 Then
            gradefeminina.FirstDisplayedScrollingRowIndex = j
        Else
            gradefeminina.FirstDisplayedScrollingRowIndex = j + 1
        End If

        Dim n1 As Integer
        ' Picks the block table for today's weekday, which is not always the weekday of the date
        ' in the picker.
        Select Case diasemana
            Case 1
                var3 = Form1.domingo
            Case 2
                var3 = Form1.segundafeira
            Case 3
                var3 = Form1.tercafeira
            Case 4
                var3 = Form1.quartafeira
            Case 5
                var3 = Form1.quintafeira
            Case 6
                var3 = Form1.sextafeira
            Case 7
                var3 = Form1.sabado
        End Select

        For i = 0 To var.Rows.Count - 1 'Matriz com os 4 funcionários

            For n1 = 0 To 102 'numero máximo de linha

                ' This runs after the bookings are placed, so a blocked slot shows "N/A" in grey
                ' even where a booking name had been written.
                If var3.Rows(i)(1 + n1) = True Then
                    Dim X = gradefeminina.Rows(n1).Cells(i + 1).Value
                    gradefeminina.Rows(n1).Cells(i + 1).Value = "N/A"
                    gradefeminina.Rows(n1).Cells(i + 1).Style.BackColor = Color.Gray
                    gradefeminina.Rows(n1).Cells(i + 1).Style.ForeColor = Color.White
                End If
            Next n1

        Next i

        ' From here on, each tick rebuilds the grid through Consulta.
        Timer2.Start()


    End Sub
    ''' <summary>
    ''' Rebuilds the grid for the picker's date. Slots are shaded past, open or closed depending on
    ''' whether the date is today, later or earlier, and the grid is then filled from horaagenda and
    ''' the weekday blocks.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim v = 0 'tempo em minutos
        Dim y
        indicador = False
        ' y keeps the picker's full value, time of day included, and both the weekday and the
        ' past-slot test below use it.
        y = verificadata.Value


        diasemana = Weekday(y)

        Select Case diasemana
            Case 1
                var3 = Form1.domingo
            Case 2
                var3 = Form1.segundafeira
            Case 3
                var3 = Form1.tercafeira
            Case 4
                var3 = Form1.quartafeira
            Case 5
                var3 = Form1.quintafeira
            Case 6
                var3 = Form1.sextafeira
            Case 7
                var3 = Form1.sabado
        End Select

        Dim j As Integer
        ' The grid is filled row by row, so any data source is removed first. Then the rows are
        ' cleared so the 103 slots can be added again.
        gradefeminina.DataSource = Nothing

        gradefeminina.Rows.Clear()

        ' Resets the running slot time, which the previous build left ten minutes past 23:00.
        hora = "06:00:00"
        var = Form1.profissionalgeral



        For X1 = 0 To 102  'coloca as linhas os agendamentos na coluna hora de horas em horas
            gradefeminina.Rows.Add(hora.TimeOfDay)
            Dim horacerta = Mid(hora, 1, 2)
            Dim min = Mid(hora, 4, 2)
            Dim date1 = New DateTime(DateAndTime.Now.Year, DateAndTime.Now.Month, DateAndTime.Now.Day, horacerta, min, v) 'hora Bloqueada

            ' Three cases: today shades slots earlier than y, a later date shows every slot open,
            ' and an earlier date paints every slot black and orange and scrolls to the top.
            If DateTime.Now.Date = verificadata.Value.Date Then


                If date1 < y Then

                    gradefeminina.Rows(X1).Cells(0).Style.BackColor = Color.SeaShell
                    gradefeminina.Rows(X1).Cells(0).Style.ForeColor = Color.Gray
                    gradefeminina.Rows(X1).DefaultCellStyle.BackColor = Color.SeaShell
                    If indicador = False Then
                        If date1 < y Then
                            j = X1
                        End If

                    End If
                Else
                    indicador = True
                    gradefeminina.Rows(X1).Cells(0).Style.BackColor = Color.Beige
                    gradefeminina.Rows(X1).DefaultCellStyle.BackColor = Color.White
                    ' Runs at every open slot. When j is still 0 (no past slot) it stays at the
                    ' top, and otherwise it shows the slot after the last past one.
                    If j = 0 Then
                        gradefeminina.FirstDisplayedScrollingRowIndex = j
                    Else
                        gradefeminina.FirstDisplayedScrollingRowIndex = j + 1
                    End If

                End If
            ElseIf DateTime.Now.Date < verificadata.Value.Date Then

                gradefeminina.Rows(X1).Cells(0).Style.BackColor = Color.Beige
                gradefeminina.Rows(X1).DefaultCellStyle.BackColor = Color.White
                gradefeminina.FirstDisplayedScrollingRowIndex = j


            Else
                gradefeminina.Rows(X1).Cells(0).Style.BackColor = Color.Black
                gradefeminina.Rows(X1).DefaultCellStyle.BackColor = Color.Orange
                gradefeminina.Rows(X1).Cells(0).Style.ForeColor = Color.White
                gradefeminina.FirstDisplayedScrollingRowIndex = 0
            End If
            hora = SOMAHORAS(hora, "00:10:00") ' Soma a hora 1 com intervalo para marcar a cor da hora passada

        Next X1

        status = True
        Dim X As Integer
        For X = 0 To var.Rows.Count - 1 'Matriz com os 4 funcionários
            If gradefeminina.Columns.Contains(var.Rows(X)(0)) = True Then 'verifica se o profissional esta ativo

                ' horaagenda is filtered by datainvertida3, which follows the picker. The result
                ' is joined to agenda on id, professional and client name. By position, field 3 is
                ' the hour, field 5 the client and field 6 presente.
                sql = "select horaagenda.idhora,horaagenda.idagenda,horaagenda.idfuncionario,horaagenda.hora,horaagenda.data1,horaagenda.cliente,agenda.presente from horaagenda,agenda where horaagenda.data1='" & datainvertida3 & "' and horaagenda.idfuncionario='" & var.Rows(X)(0) & "' and agenda.idfuncionario='" & var.Rows(X)(0) & "' and horaagenda.idfuncionario=agenda.idfuncionario  and agenda.nome=horaagenda.cliente and agenda.idagenda=horaagenda.idagenda order by hora "
                var2 = banco.Consulta(sql)
                For J1 = 0 To var2.Rows.Count - 1
                    Dim x2 As Object = var2.Rows(J1)(3)


                    ' Same slot match and colour rule as in the load handler, but every status
                    ' appends the client followed by "-".
                    For N = 0 To 102
                        If gradefeminina.Rows(N).Cells(0).Value = x2 And var2.Rows(J1)(6) = "False" Then 'horas menores
                            Dim celula As DataGridViewCell = gradefeminina.Rows(N).Cells(X + 1)

                            celula.Value += var2.Rows(J1)(5).ToString + "-"
                            gradefeminina.Rows(N).Cells(X + 1).Style.BackColor = Color.Red
                            gradefeminina.Rows(N).Cells(X + 1).Style.ForeColor = Color.White
                            Exit For
                        ElseIf gradefeminina.Rows(N).Cells(0).Value = x2 And var2.Rows(J1)(6) = "True" Then 'horas menores
                            Dim celula As DataGridViewCell = gradefeminina.Rows(N).Cells(X + 1)

                            celula.Value += var2.Rows(J1)(5).ToString + "-"
                            gradefeminina.Rows(N).Cells(X + 1).Style.BackColor = Color.Green
                            gradefeminina.Rows(N).Cells(X + 1).Style.ForeColor = Color.White
                            Exit For
                        ElseIf gradefeminina.Rows(N).Cells(0).Value = x2 And var2.Rows(J1)(6) = "CONFIRMADO" Then 'horas menores
                            Dim celula As DataGridViewCell = gradefeminina.Rows(N).Cells(X + 1)
                            celula.Value += var2.Rows(J1)(5).ToString + "-"
                            gradefeminina.Rows(N).Cells(X + 1).Style.BackColor = Color.Orange
                            gradefeminina.Rows(N).Cells(X + 1).Style.ForeColor = Color.White
                            Exit For
                        End If
                    Next

                Next J1
            End If

        Next X
        For i = 0 To var.Rows.Count - 1 'percorre os funcionários

            For j = 0 To 102  'Percorre as linhas

                ' Blocks are applied after the bookings, so "N/A" replaces any name in a blocked
                ' slot. Column j + 1 of var3 flags slot j.
                If var3.Rows(i)(j + 1) = True Then

                    gradefeminina.Rows(j).Cells(i + 1).Value = "N/A"

                    gradefeminina.Rows(j).Cells(i + 1).Style.BackColor = Color.Gray
                    gradefeminina.Rows(j).Cells(i + 1).Style.ForeColor = Color.White
                End If

            Next j

        Next i

    End Sub
    ''' <summary>
    ''' Keeps the query date in step with the picker. The grid itself changes only when Button2 is
    ''' pressed or the timer runs Consulta.
    ''' </summary>
    Private Sub verificadata_ValueChanged(sender As Object, e As EventArgs) Handles verificadata.ValueChanged
        datainvertida3 = Format(verificadata.Value, "yyyyMMdd")


    End Sub
    ''' <summary>
    ''' Adds two times of day field by field. The hours, minutes and seconds are cut from each
    ''' value's text at positions 1, 4 and 7, which assumes an HH:mm:ss text form. DateAdd then
    ''' applies them to midnight, so overflow carries upward: 06:55:00 + 00:10:00 gives 6 h and 65
    ''' min, which is 07:05:00.
    ''' </summary>
    Function SOMAHORAS(ByVal HORA1 As DateTime, ByVal HORA2 As DateTime) As DateTime

        Dim total As String = "00:00:00"
        Dim sumahoras As String = "00:00:00"
        Dim a As Integer = Mid(HORA1, 1, 2)
        Dim b As Integer = Mid(HORA2, 1, 2)
        Dim totha As Integer = Val(a) + Val(b) 'hora1 + hora2
        Dim c As Integer = Mid(HORA1, 4, 2)
        Dim d As Integer = Mid(HORA2, 4, 2)
        Dim totmin As Integer = Val(c) + Val(d) 'minut1 + minut2

        Dim e As Integer = Mid(HORA1, 7, 2)
        Dim f As Integer = Mid(HORA2, 7, 2)
        Dim tots As Integer = Val(e) + Val(f) 'segundo1 + segundo2

        ' Each DateAdd result is stored back as text and converted again on the next step. The
        ' final text is converted to the DateTime result on return.
        sumahoras = DateAdd("h", totha, total) 'somando as horas
        total = sumahoras

        sumahoras = DateAdd("n", totmin, total) 'somando os minutos
        total = sumahoras

        sumahoras = DateAdd("s", tots, total) 'somando os segundos
        total = sumahoras
        Return total

    End Function
    'fim da função de soma das horas

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Rebuilds the grid on each tick, so bookings made elsewhere show up without a manual
        ' refresh.
        Consulta()
    End Sub

    ''' <summary>
    ''' Timer-driven rebuild. For today it shades slots against the current time. For a later date
    ''' it lays out the slots and fills them from horaagenda. For an earlier date neither branch
    ''' runs, so the grid is kept, and only the blocks below are applied again.
    ''' </summary>
    Public Sub Consulta()

        Dim X As Integer
        If DateTime.Now.Date = verificadata.Value.Date Then



            Dim h = 0
            Dim y = DateAndTime.Now
            indicador = False
            ' The weekday is taken from the current time, which matches the picker in this branch
            ' because it only runs when the picker shows today.
            diasemana = Weekday(y)

            Select Case diasemana
                Case 1
                    var3 = Form1.domingo
                Case 2
                    var3 = Form1.segundafeira
                Case 3
                    var3 = Form1.tercafeira
                Case 4
                    var3 = Form1.quartafeira
                Case 5
                    var3 = Form1.quintafeira
                Case 6
                    var3 = Form1.sextafeira
                Case 7
                    var3 = Form1.sabado
            End Select

            Dim v As Integer

            gradefeminina.DataSource = Nothing

            ' Clear is repeated until no row is left before the 103 slots are added again.
            While gradefeminina.Rows.Count > 0

                gradefeminina.Rows.Clear()

            End While
            hora = "06:00:00"
            var = Form1.profissionalgeral



            For X = 0 To 102  'coloca as linhas os agendamentos na coluna hora de horas em horas
                gradefeminina.Rows.Add(hora.TimeOfDay)
                Dim horacerta = Mid(hora, 1, 2)
                Dim min = Mid(hora, 4, 2)
                Dim date1 = New DateTime(DateAndTime.Now.Year, DateAndTime.Now.Month, DateAndTime.Now.Day, horacerta, min, h) 'hora Bloqueada

                If DateTime.Now.Date = verificadata.Value.Date Then


                    ' A slot whose start is before now turns SeaShell. v keeps the last such row,
                    ' so at 09:25 v is 20 and open slots scroll the grid to row 21 (09:30).
                    If date1 < y Then

                        gradefeminina.Rows(X).Cells(0).Style.BackColor = Color.SeaShell
                        gradefeminina.Rows(X).Cells(0).Style.ForeColor = Color.Gray
                        gradefeminina.Rows(X).DefaultCellStyle.BackColor = Color.SeaShell
                        If indicador = False Then
                            If date1 < y Then
                                v = X
                            End If

                        End If
                    Else
                        indicador = True
                        gradefeminina.Rows(X).Cells(0).Style.BackColor = Color.Beige
                        gradefeminina.Rows(X).DefaultCellStyle.BackColor = Color.White
                        If v = 0 Then
                            gradefeminina.FirstDisplayedScrollingRowIndex = v
                        Else
                            gradefeminina.FirstDisplayedScrollingRowIndex = v + 1
                        End If

                    End If
                ElseIf DateTime.Now.Date < verificadata.Value.Date Then

                    gradefeminina.Rows(X).Cells(0).Style.BackColor = Color.Beige
                    gradefeminina.Rows(X).DefaultCellStyle.BackColor = Color.White
                    gradefeminina.FirstDisplayedScrollingRowIndex = v


                Else
                    gradefeminina.Rows(X).Cells(0).Style.BackColor = Color.Black
                    gradefeminina.Rows(X).DefaultCellStyle.BackColor = Color.Orange
                    gradefeminina.Rows(X).Cells(0).Style.ForeColor = Color.Beige
                    gradefeminina.FirstDisplayedScrollingRowIndex = 0
                End If



                hora = SOMAHORAS(hora, "00:10:00") ' Soma a hora 1 com intervalo para marcar a cor da hora passada

            Next X

            status = True

            For X = 0 To var.Rows.Count - 1 'Matriz com os 4 funcionários 
                If gradefeminina.Columns.Contains(var.Rows(X)(0)) = True Then

                    sql = "select horaagenda.idhora,horaagenda.idagenda,horaagenda.idfuncionario,horaagenda.hora,horaagenda.data1,horaagenda.cliente,agenda.presente from horaagenda,agenda where horaagenda.data1='" & datainvertida3 & "' and horaagenda.idfuncionario='" & var.Rows(X)(0) & "' and agenda.idfuncionario='" & var.Rows(X)(0) & "' and horaagenda.idfuncionario=agenda.idfuncionario  and agenda.nome=horaagenda.cliente and agenda.idagenda=horaagenda.idagenda order by hora "
                    var2 = banco.Consulta(sql)
                    For J1 = 0 To var2.Rows.Count - 1
                        Dim x2 As Object = var2.Rows(J1)(3)


                        ' This loop does not stop at the first matching row. It still places one
                        ' name per booking, because each slot time appears in only one row.
                        For N = 0 To 102
                            If gradefeminina.Rows(N).Cells(0).Value = x2 And var2.Rows(J1)(6) = "False" Then
                                Dim celula As DataGridViewCell = gradefeminina.Rows(N).Cells(X + 1)
                                celula.Value += var2.Rows(J1)(5).ToString + "-"
                                gradefeminina.Rows(N).Cells(X + 1).Style.BackColor = Color.Red
                                gradefeminina.Rows(N).Cells(X + 1).Style.ForeColor = Color.White
                            ElseIf gradefeminina.Rows(N).Cells(0).Value = x2 And var2.Rows(J1)(6) = "True" Then
                                Dim celular As DataGridViewCell = gradefeminina.Rows(N).Cells(X + 1)
                                celular.Value += var2.Rows(J1)(5).ToString + "-"
                                gradefeminina.Rows(N).Cells(X + 1).Style.BackColor = Color.Green
                                gradefeminina.Rows(N).Cells(X + 1).Style.ForeColor = Color.White
                            ElseIf gradefeminina.Rows(N).Cells(0).Value = x2 And var2.Rows(J1)(6) = "CONFIRMADO" Then
                                Dim celulao As DataGridViewCell = gradefeminina.Rows(N).Cells(X + 1)
                                celulao.Value += var2.Rows(J1)(5).ToString + "-"
                                gradefeminina.Rows(N).Cells(X + 1).Style.BackColor = Color.Orange
                                gradefeminina.Rows(N).Cells(X + 1).Style.ForeColor = Color.White
                            End If
                        Next

                    Next J1
                End If


            Next X

        ElseIf verificadata.Value.Date >= DateTime.Now.Date Then
            ' y is never assigned here, so it stays 0 and any scroll it drives goes to the top
            ' row.
            Dim y As Integer
            Dim h = 0
            Dim data = verificadata.Value
            diasemana = Weekday(data)

            Select Case diasemana
                Case 1
                    var3 = Form1.domingo
                Case 2
                    var3 = Form1.segundafeira
                Case 3
                    var3 = Form1.tercafeira
                Case 4
                    var3 = Form1.quartafeira
                Case 5
                    var3 = Form1.quintafeira
                Case 6
                    var3 = Form1.sextafeira
                Case 7
                    var3 = Form1.sabado
            End Select


            gradefeminina.DataSource = Nothing

            While gradefeminina.Rows.Count > 0

                gradefeminina.Rows.Clear()

            End While
            hora = "06:00:00"
            var = Form1.profissionalgeral



            For X1 = 0 To 102  'coloca as linhas os agendamentos na coluna hora de horas em horas
                gradefeminina.Rows.Add(hora.TimeOfDay)
                Dim horacerta = Mid(hora, 1, 2)
                Dim min = Mid(hora, 4, 2)
                Dim date1 = New DateTime(DateAndTime.Now.Year, DateAndTime.Now.Month, DateAndTime.Now.Day, horacerta, min, h) 'hora Bloqueada

                ' The picker is after today in this branch, so this test is false. The rows keep
                ' the grid's default style and no scroll is set.
                If DateTime.Now.Date = verificadata.Value.Date Then

                    gradefeminina.Rows(X1).Cells(0).Style.BackColor = Color.Beige
                    gradefeminina.Rows(X1).DefaultCellStyle.BackColor = Color.White
                    If y = 0 Then
                        gradefeminina.FirstDisplayedScrollingRowIndex = y
                    Else
                        gradefeminina.FirstDisplayedScrollingRowIndex = y + 1
                    End If


                End If
                hora = SOMAHORAS(hora, "00:10:00") ' Soma a hora 1 com intervalo para marcar a cor da hora passada
            Next X1
            status = True

            'Consulta agenda
            For X = 0 To var.Rows.Count - 1
                If gradefeminina.Columns.Contains(var.Rows(X)(0)) = True Then  'verifica se o funcionario esta ativo para exibir não

                    ' The same horaagenda query as in the other rebuilds, so a future date shows
                    ' bookings by status colour in the same way.
                    sql = "select horaagenda.idhora,horaagenda.idagenda,horaagenda.idfuncionario,horaagenda.hora,horaagenda.data1,horaagenda.cliente,agenda.presente from horaagenda,agenda where horaagenda.data1='" & datainvertida3 & "' and horaagenda.idfuncionario='" & var.Rows(X)(0) & "' and agenda.idfuncionario='" & var.Rows(X)(0) & "' and horaagenda.idfuncionario=agenda.idfuncionario  and agenda.nome=horaagenda.cliente and agenda.idagenda=horaagenda.idagenda order by hora "
                    var2 = banco.Consulta(sql)
                    For J1 = 0 To var2.Rows.Count - 1
                        Dim x2 As Object = var2.Rows(J1)(3)
                        Dim n As Integer = 0
                        Do Until n = 103

                            If gradefeminina.Rows(n).Cells(0).Value = x2 And var2.Rows(J1)(6) = "False" Then 'horas menores
                                Dim celula As DataGridViewCell = gradefeminina.Rows(n).Cells(X + 1)

                                celula.Value += var2.Rows(J1)(5).ToString + "-"
                                gradefeminina.Rows(n).Cells(X + 1).Style.BackColor = Color.Red
                                gradefeminina.Rows(n).Cells(X + 1).Style.ForeColor = Color.White
                                Exit Do

                            ElseIf gradefeminina.Rows(n).Cells(0).Value = x2 And var2.Rows(J1)(6) = "True" Then 'horas menores
                                Dim celula As DataGridViewCell = gradefeminina.Rows(n).Cells(X + 1)

                                celula.Value += var2.Rows(J1)(5).ToString + "-"
                                gradefeminina.Rows(n).Cells(X + 1).Style.BackColor = Color.Green
                                gradefeminina.Rows(n).Cells(X + 1).Style.ForeColor = Color.White
                                Exit Do
                            ElseIf gradefeminina.Rows(n).Cells(0).Value = x2 And var2.Rows(J1)(6) = "CONFIRMADO" Then 'horas menores
                                Dim celula As DataGridViewCell = gradefeminina.Rows(n).Cells(X + 1)
                                celula.Value += var2.Rows(J1)(5).ToString + "-"
                                gradefeminina.Rows(n).Cells(X + 1).Style.BackColor = Color.Orange
                                gradefeminina.Rows(n).Cells(X + 1).Style.ForeColor = Color.White
                                Exit Do
                            End If
                            n += 1
                        Loop
                    Next J1
                End If

            Next X

        End If

        ' Runs after either branch, or alone for an earlier date, using whichever var3 was last
        ' selected.
        For i = 0 To var.Rows.Count - 1 'percorre os funcionários

            For j = 0 To 102  'Percorre as linhas

                If var3.Rows(i)(j + 1) = True Then

                    gradefeminina.Rows(j).Cells(i + 1).Value = "N/A"

                    gradefeminina.Rows(j).Cells(i + 1).Style.BackColor = Color.Gray
                    gradefeminina.Rows(j).Cells(i + 1).Style.ForeColor = Color.White
                End If
            Next j

        Next i

    End Sub
    ''' <summary>
    ''' A single click on a booked slot loads the booking's details into Panel1 and records the
    ''' professional, the hour and the booking id for the panel's actions. Clicking the header row
    ''' does nothing.
    ''' </summary>
    Private Sub gradefeminina_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gradefeminina.CellClick

        If e.RowIndex = -1 Then

        Else
            gradefeminina.Rows(e.RowIndex).Selected = True


            ' A SeaShell cell is a past slot. It is refused only while column 1 of that row holds
            ' an empty string, so a booked past slot can still be opened.
            If gradefeminina.CurrentCell.Style.BackColor = Color.SeaShell And gradefeminina.Rows(e.RowIndex).Cells(1).Value = "" Then
                MessageBox.Show("Você não pode agendar em um horário passado")
            ElseIf (gradefeminina.CurrentCell.Value) <> (Nothing) Then
                Dim canal = gradefeminina.CurrentCell.Value.ToString
                If canal = "Ocupado" Then
                    MessageBox.Show("O horário não esta disponível para agendamento")
                ElseIf canal = "N/A" Then
                    MessageBox.Show("As configurações de horário deste profissional não permitem agendamentos neste horário")

                Else
                    ' The column Name is the professional id set when the columns were built, and
                    ' the header is the professional's name.
                    idfuncionario = gradefeminina.Columns(gradefeminina.CurrentCell.ColumnIndex).Name
                    lblnome.Text = gradefeminina.Columns(gradefeminina.CurrentCell.ColumnIndex).HeaderText
                    lblcliente.Text = gradefeminina.CurrentCell.Value.ToString
                    ' Removes the "-" separators from the cell text, so the label holds the client
                    ' name as Label1_Click searches for it.
                    lblcliente.Text = Replace(lblcliente.Text, "-", "")
                    ' The slot's TimeSpan as text (for example 09:30:00), which is compared with
                    ' horaagenda.hora in the queries below.
                    horaselecao = gradefeminina.CurrentRow.Cells(0).Value.ToString
                    idfuncionario = gradefeminina.Columns(gradefeminina.CurrentCell.ColumnIndex).Name
                    nomefuncionario = gradefeminina.Columns(gradefeminina.CurrentCell.ColumnIndex).HeaderText
                    ' The icon follows the cell colour, so it shows the same presente status the
                    ' grid drew: red shows the normal icon, green the green icon and any other
                    ' colour the orange icon.
                    If gradefeminina.CurrentCell.Style.BackColor = Color.Red Then
                        piclaranja.Visible = False
                        picnormal.Visible = True
                        picverde.Visible = False
                    ElseIf gradefeminina.CurrentCell.Style.BackColor = Color.Green Then
                        piclaranja.Visible = False
                        picnormal.Visible = False
                        picverde.Visible = True
                    Else
                        piclaranja.Visible = True
                        picnormal.Visible = False
                        picverde.Visible = False
                    End If

                    Dim dataconsulta = Format(verificadata.Value, "yyyyMMdd")
                    ' Finds the horaagenda row for this professional, date and hour. Panel1 opens
                    ' only when one exists, and vari takes its second column.
                    sql = "select distinct * from horaagenda agenda where idfuncionario='" & idfuncionario & "' and data1='" & dataconsulta & "' and hora='" & horaselecao & "'"
                    var4 = banco.Consulta(sql)
                    If var4.Rows.Count <> 0 Then
                        vari = var4.Rows(0)(1)

                        Panel1.Visible = True
                        Panel1.BringToFront()
                    End If
                End If

            Else
                Panel1.Visible = False

            End If

        End If
    End Sub
    ''' <summary>
    ''' Double-clicking a past empty slot is refused, and blocked or busy slots only show a message.
    ''' A booked slot opens itensagendados on that booking. An empty slot opens client selection,
    ''' with the professional and hour held in the public fields.
    ''' </summary>
    Private Sub gradefeminina_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gradefeminina.CellDoubleClick
        If Panel1.Visible = True Then Panel1.Visible = False

        ' This local hora hides the class field, so the running slot time used by the rebuilds is
        ' not changed here.
        Dim hora = CDate(gradefeminina.CurrentRow.Cells(0).Value.ToString)
        Dim h1 = Mid(hora, 1, 2)
        Dim mi = Mid(hora, 4, 2)
        Dim vv = 0
        ' Combines the picker's date with the slot time. A slot on an earlier date, or earlier
        ' today, then counts as past and can't be booked while empty.
        Dim dateb = New DateTime(verificadata.Value.Year, verificadata.Value.Month, verificadata.Value.Day, h1, mi, vv) 'hora Bloqueada
        Dim horaatual = DateTime.Now
        If dateb <= horaatual And (gradefeminina.CurrentCell.Value) = (Nothing) Then
            MessageBox.Show("Você não pode agendar em um horário passado")
        ElseIf (gradefeminina.CurrentCell.Value) <> (Nothing) Then
            Dim canal = gradefeminina.CurrentCell.Value.ToString
            If canal = "Ocupado" Then
                MessageBox.Show("O horário não esta disponível para agendamento")

            ElseIf canal = "N/A" Then
                MessageBox.Show("As configurações de horário deste profissional não permitem agendamentos neste horário")

            Else

                ' Closes an itensagendados window that is already open before the selected booking
                ' is loaded into it.
                If itensagendados.IsHandleCreated = True Then
                    itensagendados.Close()
                End If
                idfuncionario = gradefeminina.Columns(gradefeminina.CurrentCell.ColumnIndex).Name
                nomefuncionario = gradefeminina.Columns(gradefeminina.CurrentCell.ColumnIndex).HeaderText
                horaselecao = gradefeminina.CurrentRow.Cells(0).Value.ToString
                Dim dataconsulta = Format(verificadata.Value, "yyyyMMdd")
                sql = "select distinct * from horaagenda agenda where idfuncionario='" & idfuncionario & "' and data1='" & dataconsulta & "' and hora='" & horaselecao & "'"

                var4 = banco.Consulta(sql)
                If var4.Rows.Count <> 0 Then
                    vari = var4.Rows(0)(1)

                    ' The booking's hour, as the day's agenda hands it on: a service added on the
                    ' comanda is booked at it (itensagendados.gravar_agendamento).
                    itensagendados.txthora.Text = Convert.ToString(MySqlHelper.ExecuteScalar(banco.conexao, "select hora from agenda where idagenda=@id", New MySqlParameter("@id", vari)))
                    ' Abrir runs before dataconsulta and the booking are set, so the booking is
                    ' loaded only after the form is shown and opened.
                    itensagendados.Show()
                    itensagendados.Abrir()
                    itensagendados.dataconsulta = verificadata.Value
                    itensagendados.carregaagendamento(vari, "N")
                End If
            End If

        Else

            idfuncionario = gradefeminina.Columns(gradefeminina.CurrentCell.ColumnIndex).Name
            nomefuncionario = gradefeminina.Columns(gradefeminina.CurrentCell.ColumnIndex).HeaderText
            horaselecao = gradefeminina.CurrentRow.Cells(0).Value.ToString
            FrmConCli.Show()
            ' origem is set after Show, so it is in place only for actions taken after the form
            ' appears.
            FrmConCli.origem = "agendafeminina"
        End If
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'botão fechar detalhes dos profissionais
        Panel5.Visible = False
        Button3.Visible = False
    End Sub

    Private Sub btnduvida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnduvida.Click
        'Botão principal para abrir ajuda
        Panel5.Visible = True
        Panel5.BringToFront()
        Button3.Visible = True
        Button3.BringToFront()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Panel1.Visible = False
    End Sub
    ''' <summary>
    ''' Switches the booking's presente flag, which selects the slot's colour on the next rebuild. A
    ''' red slot becomes 'True' (green), and any other colour becomes 'False' (red).
    ''' </summary>
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click 'Envio do alerta
        If gradefeminina.CurrentCell.Style.BackColor = Color.Red Then
            ' vari is the booking id from the last slot click, so the update targets that booking
            ' and not the cell now selected.
            sql = "update agenda set presente='True' where idagenda='" & vari & "'"
            piclaranja.Visible = False
            picverde.Visible = True
            picnormal.Visible = False
            banco.EXECUTAR_COMANDO(sql)
            MessageBox.Show("Foi enviado um alerta no aplicativo do profissional " & lblnome.Text)

        ElseIf gradefeminina.CurrentCell.Style.BackColor = Color.Green Then
            sql = "update agenda set presente='False' where idagenda='" & vari & "'"
            banco.EXECUTAR_COMANDO(sql)
            MessageBox.Show("Foi cancelado o alerta no aplicativo do profissional " & lblnome.Text)
            piclaranja.Visible = False
            picverde.Visible = False
            picnormal.Visible = True

        Else
            sql = "update agenda set presente='False' where idagenda='" & vari & "'"
            banco.EXECUTAR_COMANDO(sql)
            MessageBox.Show("Foi cancelado o alerta no aplicativo do profissional " & lblnome.Text)
            piclaranja.Visible = False
            picverde.Visible = True
            picnormal.Visible = False
        End If
        Panel1.Visible = False
    End Sub
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        Panel1.Visible = False
    End Sub

    ''' <summary>
    ''' Show raises the form's Load before status is set the first time. Calling the load handler
    ''' again afterwards runs it with the professional id in place.
    ''' </summary>
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        cadastrofuncionario.Show()
        cadastrofuncionario.status = idfuncionario
        cadastrofuncionario.cadastrofuncionario_Load(sender, e)
        Panel1.Visible = False
    End Sub
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        ' The client is found by the name taken from the slot text. With several clients of the
        ' same name the first row is used. With none, idcliente stays Nothing and is passed on as
        ' is.
        sql = "select id from clientes where nome ='" & MySqlHelper.EscapeString(lblcliente.Text) & "'"
        Dim idcliente
        Dim var1 = banco.Consulta(sql)
        If var1.rows.count <> 0 Then
            idcliente = var1.rows(0)(0)
        End If


        cadastrocliente.Show()

        cadastrocliente.status = idcliente

        cadastrocliente.cadastrocliente_Load(sender, e)
        Panel1.Visible = False

    End Sub
    ''' <summary>
    ''' Looks up the booking again from the stored professional, date and hour. The reschedule form
    ''' opens only when it is found, and it receives vari for both of its arguments.
    ''' </summary>
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Dim dataconsulta = Format(verificadata.Value, "yyyyMMdd")
        sql = "select distinct * from horaagenda agenda where idfuncionario='" & idfuncionario & "' and data1='" & dataconsulta & "' and hora='" & horaselecao & "'"
        var4 = banco.Consulta(sql)
        If var4.Rows.Count <> 0 Then
            vari = var4.Rows(0)(1)
            remarcahorario.origem = "agendafeminina"
            remarcahorario.carregaagendamento(vari, vari)
            remarcahorario.Show()


            Panel1.Visible = False
        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click 'botao fechar a ajuda
        Panel5.Visible = False
        Button3.Visible = False
    End Sub
    Private Sub gradefeminina_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gradefeminina.CellContentClick

    End Sub

End Class
