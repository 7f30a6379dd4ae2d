Imports System
Imports MySql.Data.MySqlClient
''' <summary>
''' Schedule editor for one weekday. The grid has one row per professional with ferias = 'N' and one
''' check box column per ten-minute slot from 6:00 to 23:00. As Label1 says, a ticked slot is one
''' the professional does not work. Button1 either saves the grid or, when other day boxes are
''' ticked, copies the stored day onto those days.
''' </summary>
Public Class Form4

    ''' <summary>
    ''' objds and objdt are reused by every Consulta call. The table returned is always
    ''' objds.Tables(0).
    ''' </summary>
    Dim objds As New DataSet
    ''' <summary>
    ''' The New table made here is only a starting value. Consulta sets objdt to objds.Tables(0)
    ''' before it returns, so the first query replaces this empty table before anything reads objdt,
    ''' and the empty table is never filled or bound to the grid.
    ''' </summary>
    Dim objdt As New DataTable
    ''' <summary>
    ''' Holds one full SELECT for one day table. The Select Case blocks in Form4_Load and
    ''' ComboBox1_SelectedIndexChanged write it, and it is passed unchanged to Consulta straight
    ''' after. Its value only matters between those two steps, and the next day chosen overwrites
    ''' it.
    ''' </summary>
    Dim sqlstring As String

    'horario do profissional
    Dim classehorapro As New Clshorarioproweb
    ''' <summary>
    ''' Weekday number of the day being edited, from 1 = Sunday to 7 = Saturday. It is set in
    ''' Form4_Load and ComboBox1_SelectedIndexChanged and read by their Select Case blocks.
    ''' </summary>
    Dim quediaehj As Integer
    ''' <summary>
    ''' The table the grid is bound to. After Consulta it is the same object as objdt.
    ''' </summary>
    Dim dt As New DataTable
    ''' <summary>
    ''' Opens objcon. A failure is shown in a message box and not rethrown, so the caller continues
    ''' with the connection not open.
    ''' </summary>
    Public Sub Abrir()

        ' Only the Open call is inside the Try. Calling Open on a connection that is already open
        ' also throws, and that case ends in the same message box, with the connection left open
        ' as it was.
        Try

            ' objcon is not declared in this class, so every command run through EXECUTAR_COMANDO
            ' shares that one connection object. Consulta builds its own connection each time
            ' instead and does not touch objcon.
            objcon.Open()
        Catch ex As Exception

            ' Only ex.Message is shown, and the exception type and stack trace are dropped.
            ' Because nothing is rethrown, EXECUTAR_COMANDO still calls ExecuteNonQuery next. The
            ' exception that this raises on a connection that is not open then ends in its empty
            ' Catch, so the user sees the open error and nothing about the command.
            MessageBox.Show(ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' The state check lets this run after a failed Abrir without closing a connection that never
    ''' opened.
    ''' </summary>
    Public Sub Fechar()

        ' Only the Open state is tested. A connection in any other ConnectionState, such as
        ' Closed, Connecting or Broken, is left as it is and Close is not called.
        If objcon.State = ConnectionState.Open Then

            ' objcon stays the same object after Close, so the next Abrir opens it again. No new
            ' connection object is created for each command.
            objcon.Close()
        End If

    End Sub

    ''' <summary>
    ''' Runs one statement on objcon, opening it before the call and closing it after. Every
    ''' exception is caught and dropped, so a caller cannot tell whether the statement ran and goes
    ''' on to its next step.
    ''' </summary>
    Public Sub EXECUTAR_COMANDO(ByVal sql As String)

        ' The Try covers building the command, opening, executing and closing. A failure in any of
        ' these four steps skips the ones after it and leaves the method without a message, since
        ' the Catch has no body.
        Try

            ' The command gets the SQL text exactly as given, with no parameters. It can be built
            ' on objcon while the connection is closed, because a MySqlCommand needs an open
            ' connection only when it is executed.
            Dim mysqlc As New MySqlCommand(sql, objcon)
            Abrir()
            ' The count of affected rows that ExecuteNonQuery returns is discarded. A delete that
            ' matched no rows therefore looks the same to the caller as one that removed a whole
            ' table.
            mysqlc.ExecuteNonQuery()
            ' This is reached only when ExecuteNonQuery returns normally. An exception skips it
            ' and goes straight to the empty Catch.
            Fechar()
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Picks today's weekday in the combo, ticks its box and loads that day's grid.
    ''' </summary>
    Public Sub Form4_Load(ByVal sender As System.Object, _
 ByVal e As System.EventArgs) Handles Me.Load
        ' DateTime.Now is the local clock of the machine running the form. The day opened first
        ' therefore follows that machine's date and time zone, and a clock set to a different day
        ' opens a different day's grid.
        Dim dtatual As DateTime = DateTime.Now

        ' With FirstDayOfWeek.Sunday, Weekday returns 1 for Sunday up to 7 for Saturday. The combo
        ' lists Segunda first, so the index is the weekday number minus 2, and Sunday (1) goes to
        ' the last index, 6. Example: a Wednesday gives 4, which is index 2, Quarta.
        quediaehj = Weekday(dtatual, FirstDayOfWeek.Sunday)

        ' Sunday is the only branch that does not follow the rule index = weekday − 2. That rule
        ' would give 1 − 2 = −1, which means no selection in a ComboBox, so Domingo is set to
        ' index 6, the last item, instead.
        If quediaehj = 1 Then

            ' Setting SelectedIndex raises ComboBox1_SelectedIndexChanged, which already clears
            ' and rebuilds the grid for this day. The rest of this method then builds it once more
            ' with the same query.
            ComboBox1.SelectedIndex = 6
            ' If setting the index raised SelectedIndexChanged, that handler has already ticked
            ' ckdomingo. This assignment then finds the box ticked and raises no CheckedChanged.
            ' It has an effect only when the index was already 6 and no event was raised.
            ckdomingo.Checked = True
        ElseIf quediaehj = 2 Then
            ' Monday is weekday 2, and 2 − 2 gives index 0, the first item, Segunda.
            ComboBox1.SelectedIndex = 0
            cksegunda.Checked = True
        ElseIf quediaehj = 3 Then
            ComboBox1.SelectedIndex = 1
            ckterca.Checked = True
        ElseIf quediaehj = 4 Then
            ComboBox1.SelectedIndex = 2
            ckquarta.Checked = True
        ElseIf quediaehj = 5 Then
            ComboBox1.SelectedIndex = 3
            ckquinta.Checked = True
        ElseIf quediaehj = 6 Then
            ComboBox1.SelectedIndex = 4
            cksexta.Checked = True
        ElseIf quediaehj = 7 Then
            ComboBox1.SelectedIndex = 5
            ' Saturday is weekday 7, and 7 − 2 gives index 5, the item just before Domingo.
            cksabado.Checked = True

        End If

        ' quediaehj uses the Weekday numbering, so Case 1 is domingo. Each query joins the day
        ' table to profissional on idfuncionario, keeps only rows with ferias = 'N' and sorts by
        ' nome. Every field it returns has a column below with the same DataPropertyName.
        Select Case quediaehj

            ' The Select Case has no Case Else. Weekday only returns 1 to 7, so exactly one case
            ' runs here, and sqlstring always holds a query before Consulta is called.
            Case 2
                ' The field list has nome, idfuncionario and the 103 slot fields, 105 fields in
                ' all, in clock order from hora6 to hora23. idfuncionario is taken from the day
                ' table, and the join condition makes it equal to the one in profissional anyway.
                ' The grid's column order is set by AddRange below, not by this order, so the
                ' repeated columns need no repeated fields here.
                sqlstring = "Select  profissional.nome,segunda.idfuncionario,segunda.hora6,segunda.hora61,segunda.hora62,segunda.hora63,segunda.hora64,segunda.hora65,segunda.hora7,segunda.hora71,segunda.hora72,segunda.hora73,segunda.hora74,segunda.hora75,segunda.hora8,segunda.hora81,segunda.hora82,segunda.hora83,segunda.hora84,segunda.hora85,segunda.hora9,segunda.hora91,segunda.hora92,segunda.hora93,segunda.hora94,segunda.hora95,segunda.hora10,segunda.hora101,segunda.hora102,segunda.hora103,segunda.hora104,segunda.hora105,segunda.hora11,segunda.hora111,segunda.hora112,segunda.hora113,segunda.hora114,segunda.hora115,segunda.hora12,segunda.hora121,segunda.hora122,segunda.hora123,segunda.hora124,segunda.hora125,segunda.hora13,segunda.hora131,segunda.hora132,segunda.hora133,segunda.hora134,segunda.hora135,segunda.hora14,segunda.hora141,segunda.hora142,segunda.hora143,segunda.hora144,segunda.hora145,segunda.hora15,segunda.hora151,segunda.hora152,segunda.hora153,segunda.hora154,segunda.hora155,segunda.hora16,segunda.hora161,segunda.hora162,segunda.hora163,segunda.hora164,segunda.hora165,segunda.hora17,segunda.hora171,segunda.hora172,segunda.hora173,segunda.hora174,segunda.hora175,segunda.hora18,segunda.hora181,segunda.hora182,segunda.hora183,segunda.hora184,segunda.hora185,segunda.hora19,segunda.hora191,segunda.hora192,segunda.hora193,segunda.hora194,segunda.hora195,segunda.hora20,segunda.hora201,segunda.hora202,segunda.hora203,segunda.hora204,segunda.hora205,segunda.hora21,segunda.hora211,segunda.hora212,segunda.hora213,segunda.hora214,segunda.hora215,segunda.hora22,segunda.hora221,segunda.hora222,segunda.hora223,segunda.hora224,segunda.hora225,segunda.hora23 from segunda,profissional where profissional.ferias='N' and profissional.idfuncionario=segunda.idfuncionario order by nome"


            Case 3
                ' The comma join with its condition in WHERE works as an inner join. A
                ' professional who has no row in terca is not listed on Terca, and a terca row
                ' whose id matches no professional is not listed either. Such rows are never read
                ' or saved by this form.
                sqlstring = "Select  profissional.nome,terca.idfuncionario,terca.hora6,terca.hora61,terca.hora62,terca.hora63,terca.hora64,terca.hora65,terca.hora7,terca.hora71,terca.hora72,terca.hora73,terca.hora74,terca.hora75,terca.hora8,terca.hora81,terca.hora82,terca.hora83,terca.hora84,terca.hora85,terca.hora9,terca.hora91,terca.hora92,terca.hora93,terca.hora94,terca.hora95,terca.hora10,terca.hora101,terca.hora102,terca.hora103,terca.hora104,terca.hora105,terca.hora11,terca.hora111,terca.hora112,terca.hora113,terca.hora114,terca.hora115,terca.hora12,terca.hora121,terca.hora122,terca.hora123,terca.hora124,terca.hora125,terca.hora13,terca.hora131,terca.hora132,terca.hora133,terca.hora134,terca.hora135,terca.hora14,terca.hora141,terca.hora142,terca.hora143,terca.hora144,terca.hora145,terca.hora15,terca.hora151,terca.hora152,terca.hora153,terca.hora154,terca.hora155,terca.hora16,terca.hora161,terca.hora162,terca.hora163,terca.hora164,terca.hora165,terca.hora17,terca.hora171,terca.hora172,terca.hora173,terca.hora174,terca.hora175,terca.hora18,terca.hora181,terca.hora182,terca.hora183,terca.hora184,terca.hora185,terca.hora19,terca.hora191,terca.hora192,terca.hora193,terca.hora194,terca.hora195,terca.hora20,terca.hora201,terca.hora202,terca.hora203,terca.hora204,terca.hora205,terca.hora21,terca.hora211,terca.hora212,terca.hora213,terca.hora214,terca.hora215,terca.hora22,terca.hora221,terca.hora222,terca.hora223,terca.hora224,terca.hora225,terca.hora23 from terca,profissional where profissional.ferias='N' and profissional.idfuncionario=terca.idfuncionario order by nome"


            Case 4
                ' order by nome sorts the rows by the professional's name. Two professionals with
                ' the same name come back in an order the query does not fix. This only changes
                ' the order of rows in the grid, because the save reads each row's own id from the
                ' hidden column.
                sqlstring = "Select  profissional.nome,quarta.idfuncionario,quarta.hora6,quarta.hora61,quarta.hora62,quarta.hora63,quarta.hora64,quarta.hora65,quarta.hora7,quarta.hora71,quarta.hora72,quarta.hora73,quarta.hora74,quarta.hora75,quarta.hora8,quarta.hora81,quarta.hora82,quarta.hora83,quarta.hora84,quarta.hora85,quarta.hora9,quarta.hora91,quarta.hora92,quarta.hora93,quarta.hora94,quarta.hora95,quarta.hora10,quarta.hora101,quarta.hora102,quarta.hora103,quarta.hora104,quarta.hora105,quarta.hora11,quarta.hora111,quarta.hora112,quarta.hora113,quarta.hora114,quarta.hora115,quarta.hora12,quarta.hora121,quarta.hora122,quarta.hora123,quarta.hora124,quarta.hora125,quarta.hora13,quarta.hora131,quarta.hora132,quarta.hora133,quarta.hora134,quarta.hora135,quarta.hora14,quarta.hora141,quarta.hora142,quarta.hora143,quarta.hora144,quarta.hora145,quarta.hora15,quarta.hora151,quarta.hora152,quarta.hora153,quarta.hora154,quarta.hora155,quarta.hora16,quarta.hora161,quarta.hora162,quarta.hora163,quarta.hora164,quarta.hora165,quarta.hora17,quarta.hora171,quarta.hora172,quarta.hora173,quarta.hora174,quarta.hora175,quarta.hora18,quarta.hora181,quarta.hora182,quarta.hora183,quarta.hora184,quarta.hora185,quarta.hora19,quarta.hora191,quarta.hora192,quarta.hora193,quarta.hora194,quarta.hora195,quarta.hora20,quarta.hora201,quarta.hora202,quarta.hora203,quarta.hora204,quarta.hora205,quarta.hora21,quarta.hora211,quarta.hora212,quarta.hora213,quarta.hora214,quarta.hora215,quarta.hora22,quarta.hora221,quarta.hora222,quarta.hora223,quarta.hora224,quarta.hora225,quarta.hora23 from quarta,profissional where profissional.ferias='N' and profissional.idfuncionario=quarta.idfuncionario order by nome"


            Case 5
                ' Rows whose ferias is NULL are left out along with those holding any value other
                ' than 'N', because a comparison with NULL is never true in SQL.
                sqlstring = "Select  profissional.nome,quinta.idfuncionario,quinta.hora6,quinta.hora61,quinta.hora62,quinta.hora63,quinta.hora64,quinta.hora65,quinta.hora7,quinta.hora71,quinta.hora72,quinta.hora73,quinta.hora74,quinta.hora75,quinta.hora8,quinta.hora81,quinta.hora82,quinta.hora83,quinta.hora84,quinta.hora85,quinta.hora9,quinta.hora91,quinta.hora92,quinta.hora93,quinta.hora94,quinta.hora95,quinta.hora10,quinta.hora101,quinta.hora102,quinta.hora103,quinta.hora104,quinta.hora105,quinta.hora11,quinta.hora111,quinta.hora112,quinta.hora113,quinta.hora114,quinta.hora115,quinta.hora12,quinta.hora121,quinta.hora122,quinta.hora123,quinta.hora124,quinta.hora125,quinta.hora13,quinta.hora131,quinta.hora132,quinta.hora133,quinta.hora134,quinta.hora135,quinta.hora14,quinta.hora141,quinta.hora142,quinta.hora143,quinta.hora144,quinta.hora145,quinta.hora15,quinta.hora151,quinta.hora152,quinta.hora153,quinta.hora154,quinta.hora155,quinta.hora16,quinta.hora161,quinta.hora162,quinta.hora163,quinta.hora164,quinta.hora165,quinta.hora17,quinta.hora171,quinta.hora172,quinta.hora173,quinta.hora174,quinta.hora175,quinta.hora18,quinta.hora181,quinta.hora182,quinta.hora183,quinta.hora184,quinta.hora185,quinta.hora19,quinta.hora191,quinta.hora192,quinta.hora193,quinta.hora194,quinta.hora195,quinta.hora20,quinta.hora201,quinta.hora202,quinta.hora203,quinta.hora204,quinta.hora205,quinta.hora21,quinta.hora211,quinta.hora212,quinta.hora213,quinta.hora214,quinta.hora215,quinta.hora22,quinta.hora221,quinta.hora222,quinta.hora223,quinta.hora224,quinta.hora225,quinta.hora23 from quinta,profissional where profissional.ferias='N' and profissional.idfuncionario=quinta.idfuncionario order by nome"


            Case 6
                ' The query is a fixed literal, and no text typed by the user is joined into it.
                ' The day is chosen only through the number held in quediaehj.
                sqlstring = "Select  profissional.nome,sexta.idfuncionario,sexta.hora6,sexta.hora61,sexta.hora62,sexta.hora63,sexta.hora64,sexta.hora65,sexta.hora7,sexta.hora71,sexta.hora72,sexta.hora73,sexta.hora74,sexta.hora75,sexta.hora8,sexta.hora81,sexta.hora82,sexta.hora83,sexta.hora84,sexta.hora85,sexta.hora9,sexta.hora91,sexta.hora92,sexta.hora93,sexta.hora94,sexta.hora95,sexta.hora10,sexta.hora101,sexta.hora102,sexta.hora103,sexta.hora104,sexta.hora105,sexta.hora11,sexta.hora111,sexta.hora112,sexta.hora113,sexta.hora114,sexta.hora115,sexta.hora12,sexta.hora121,sexta.hora122,sexta.hora123,sexta.hora124,sexta.hora125,sexta.hora13,sexta.hora131,sexta.hora132,sexta.hora133,sexta.hora134,sexta.hora135,sexta.hora14,sexta.hora141,sexta.hora142,sexta.hora143,sexta.hora144,sexta.hora145,sexta.hora15,sexta.hora151,sexta.hora152,sexta.hora153,sexta.hora154,sexta.hora155,sexta.hora16,sexta.hora161,sexta.hora162,sexta.hora163,sexta.hora164,sexta.hora165,sexta.hora17,sexta.hora171,sexta.hora172,sexta.hora173,sexta.hora174,sexta.hora175,sexta.hora18,sexta.hora181,sexta.hora182,sexta.hora183,sexta.hora184,sexta.hora185,sexta.hora19,sexta.hora191,sexta.hora192,sexta.hora193,sexta.hora194,sexta.hora195,sexta.hora20,sexta.hora201,sexta.hora202,sexta.hora203,sexta.hora204,sexta.hora205,sexta.hora21,sexta.hora211,sexta.hora212,sexta.hora213,sexta.hora214,sexta.hora215,sexta.hora22,sexta.hora221,sexta.hora222,sexta.hora223,sexta.hora224,sexta.hora225,sexta.hora23 from sexta,profissional where profissional.ferias='N' and profissional.idfuncionario=sexta.idfuncionario order by nome"


            Case 7
                ' The table name sabado has no accent. It matches the names copiatabela accepts
                ' and the lowercase combo text that the save and the copy pass on.
                sqlstring = "Select  profissional.nome,sabado.idfuncionario,sabado.hora6,sabado.hora61,sabado.hora62,sabado.hora63,sabado.hora64,sabado.hora65,sabado.hora7,sabado.hora71,sabado.hora72,sabado.hora73,sabado.hora74,sabado.hora75,sabado.hora8,sabado.hora81,sabado.hora82,sabado.hora83,sabado.hora84,sabado.hora85,sabado.hora9,sabado.hora91,sabado.hora92,sabado.hora93,sabado.hora94,sabado.hora95,sabado.hora10,sabado.hora101,sabado.hora102,sabado.hora103,sabado.hora104,sabado.hora105,sabado.hora11,sabado.hora111,sabado.hora112,sabado.hora113,sabado.hora114,sabado.hora115,sabado.hora12,sabado.hora121,sabado.hora122,sabado.hora123,sabado.hora124,sabado.hora125,sabado.hora13,sabado.hora131,sabado.hora132,sabado.hora133,sabado.hora134,sabado.hora135,sabado.hora14,sabado.hora141,sabado.hora142,sabado.hora143,sabado.hora144,sabado.hora145,sabado.hora15,sabado.hora151,sabado.hora152,sabado.hora153,sabado.hora154,sabado.hora155,sabado.hora16,sabado.hora161,sabado.hora162,sabado.hora163,sabado.hora164,sabado.hora165,sabado.hora17,sabado.hora171,sabado.hora172,sabado.hora173,sabado.hora174,sabado.hora175,sabado.hora18,sabado.hora181,sabado.hora182,sabado.hora183,sabado.hora184,sabado.hora185,sabado.hora19,sabado.hora191,sabado.hora192,sabado.hora193,sabado.hora194,sabado.hora195,sabado.hora20,sabado.hora201,sabado.hora202,sabado.hora203,sabado.hora204,sabado.hora205,sabado.hora21,sabado.hora211,sabado.hora212,sabado.hora213,sabado.hora214,sabado.hora215,sabado.hora22,sabado.hora221,sabado.hora222,sabado.hora223,sabado.hora224,sabado.hora225,sabado.hora23 from sabado,profissional where profissional.ferias='N' and profissional.idfuncionario=sabado.idfuncionario order by nome"


            Case 1
                ' Case 1 is listed last, but Select Case matches by value, so its place in the
                ' list does not change which query runs.
                sqlstring = "Select  profissional.nome,domingo.idfuncionario,domingo.hora6,domingo.hora61,domingo.hora62,domingo.hora63,domingo.hora64,domingo.hora65,domingo.hora7,domingo.hora71,domingo.hora72,domingo.hora73,domingo.hora74,domingo.hora75,domingo.hora8,domingo.hora81,domingo.hora82,domingo.hora83,domingo.hora84,domingo.hora85,domingo.hora9,domingo.hora91,domingo.hora92,domingo.hora93,domingo.hora94,domingo.hora95,domingo.hora10,domingo.hora101,domingo.hora102,domingo.hora103,domingo.hora104,domingo.hora105,domingo.hora11,domingo.hora111,domingo.hora112,domingo.hora113,domingo.hora114,domingo.hora115,domingo.hora12,domingo.hora121,domingo.hora122,domingo.hora123,domingo.hora124,domingo.hora125,domingo.hora13,domingo.hora131,domingo.hora132,domingo.hora133,domingo.hora134,domingo.hora135,domingo.hora14,domingo.hora141,domingo.hora142,domingo.hora143,domingo.hora144,domingo.hora145,domingo.hora15,domingo.hora151,domingo.hora152,domingo.hora153,domingo.hora154,domingo.hora155,domingo.hora16,domingo.hora161,domingo.hora162,domingo.hora163,domingo.hora164,domingo.hora165,domingo.hora17,domingo.hora171,domingo.hora172,domingo.hora173,domingo.hora174,domingo.hora175,domingo.hora18,domingo.hora181,domingo.hora182,domingo.hora183,domingo.hora184,domingo.hora185,domingo.hora19,domingo.hora191,domingo.hora192,domingo.hora193,domingo.hora194,domingo.hora195,domingo.hora20,domingo.hora201,domingo.hora202,domingo.hora203,domingo.hora204,domingo.hora205,domingo.hora21,domingo.hora211,domingo.hora212,domingo.hora213,domingo.hora214,domingo.hora215,domingo.hora22,domingo.hora221,domingo.hora222,domingo.hora223,domingo.hora224,domingo.hora225,domingo.hora23 from domingo,profissional where profissional.ferias='N' and profissional.idfuncionario=domingo.idfuncionario order by nome"

        End Select


        ' Consulta clears objds before filling it. The table that SelectedIndexChanged bound a
        ' moment earlier is therefore dropped from the set, and a new table with the same rows
        ' takes its place. If the query throws, the Load handler stops here, with the combo and
        ' the boxes already set and the grid still showing the columns SelectedIndexChanged built.
        dt = Consulta(sqlstring)
        ' By this point SelectedIndexChanged has already added its columns. Clearing first keeps
        ' them from being added a second time.
        gradegeral.Columns.Clear()

        ' Inside the With block, .AddRange goes to gradegeral.Columns. The Dim lines within the
        ' block only create column objects, and these do nothing to the grid until AddRange adds
        ' them.
        With gradegeral.Columns

            Dim nome As New DataGridViewTextBoxColumn(), idfunc As New DataGridViewTextBoxColumn()
            ' DataPropertyName must match the field name as the result table holds it. That is
            ' nome and idfuncionario, without the profissional or day prefix, because the query
            ' returns bare column names.
            nome.DataPropertyName = "nome"
            nome.HeaderText = "Nome"
            ' nome takes 120 pixels. The 105 slot columns at 41 pixels each take 105 × 41 = 4305
            ' pixels between them, far wider than the name column.
            nome.Width = 120
            idfunc.DataPropertyName = "idfuncionario"
            ' The header text "Id" is never seen, because the column is hidden once the table is
            ' bound.
            idfunc.HeaderText = "Id"
            ' As in ComboBox1_SelectedIndexChanged: the column is hidden below, and a width under its
            ' MinimumWidth (5) throws.
            idfunc.Width = 50
            ' Neither the order of this declaration nor the numbers in these names sets the column
            ' order; only the AddRange list does. Text9, for example, is declared fourth here but
            ' ends up as the 7:50 column, after nome, idfunc and twelve earlier check columns.
            Dim Texto1 As New DataGridViewCheckBoxColumn(), Text2 As New DataGridViewCheckBoxColumn, Text4 As New DataGridViewCheckBoxColumn, Text9 As New DataGridViewCheckBoxColumn, Text10 As New DataGridViewCheckBoxColumn, Text11 As New DataGridViewCheckBoxColumn, Text12 As New DataGridViewCheckBoxColumn, Text23 As New DataGridViewCheckBoxColumn, Text28 As New DataGridViewCheckBoxColumn, Text35 As New DataGridViewCheckBoxColumn, Text37 As New DataGridViewCheckBoxColumn, Text38 As New DataGridViewCheckBoxColumn, Text48 As New DataGridViewCheckBoxColumn, Text49 As New DataGridViewCheckBoxColumn, Text58 As New DataGridViewCheckBoxColumn, Text59 As New DataGridViewCheckBoxColumn, Text60 As New DataGridViewCheckBoxColumn, Text66 As New DataGridViewCheckBoxColumn, Text67 As New DataGridViewCheckBoxColumn, Text68 As New DataGridViewCheckBoxColumn, Text69 As New DataGridViewCheckBoxColumn, Text70 As New DataGridViewCheckBoxColumn, Text71 As New DataGridViewCheckBoxColumn, Text72 As New DataGridViewCheckBoxColumn, Text73 As New DataGridViewCheckBoxColumn, Text74 As New DataGridViewCheckBoxColumn, Text75 As New DataGridViewCheckBoxColumn, Text77 As New DataGridViewCheckBoxColumn, Text78 As New DataGridViewCheckBoxColumn, Text79 As New DataGridViewCheckBoxColumn, Text80 As New DataGridViewCheckBoxColumn, Text81 As New DataGridViewCheckBoxColumn, Text82 As New DataGridViewCheckBoxColumn, Text83 As New DataGridViewCheckBoxColumn, Text84 As New DataGridViewCheckBoxColumn, Text85 As New DataGridViewCheckBoxColumn, Text86 As New DataGridViewCheckBoxColumn, Text87 As New DataGridViewCheckBoxColumn, Text88 As New DataGridViewCheckBoxColumn, Text89 As New DataGridViewCheckBoxColumn, Text90 As New DataGridViewCheckBoxColumn, Text91 As New DataGridViewCheckBoxColumn, Text92 As New DataGridViewCheckBoxColumn, Text93 As New DataGridViewCheckBoxColumn, Text94 As New DataGridViewCheckBoxColumn, Text95 As New DataGridViewCheckBoxColumn, Text96 As New DataGridViewCheckBoxColumn, Text98 As New DataGridViewCheckBoxColumn, Text99 As New DataGridViewCheckBoxColumn, Text100 As New DataGridViewCheckBoxColumn, Text101 As New DataGridViewCheckBoxColumn, Text102 As New DataGridViewCheckBoxColumn, Text103 As New DataGridViewCheckBoxColumn, Text104 As New DataGridViewCheckBoxColumn, Text105 As New DataGridViewCheckBoxColumn, Text106 As New DataGridViewCheckBoxColumn, Text107 As New DataGridViewCheckBoxColumn


            ' Slot fields are named hora plus the hour, then a digit 1 to 5 for the tens of
            ' minutes. hora6 is 6:00, hora143 is 14:30 and hora225 is 22:50. hora23 is the only
            ' slot of hour 23, which gives 17 × 6 + 1 = 103 slots.
            Texto1.HeaderText = "6:00"
            ' A tick in this column changes the hora6 value of the bound DataTable row only.
            ' Nothing reaches the database until Button1_Click copies the row into classehorapro
            ' and calls alterar.
            Texto1.DataPropertyName = "hora6"
            ' Every slot column uses 41 pixels, so one hour of six slots takes 6 × 41 = 246 pixels
            ' of width.
            Texto1.Width = 41

            ' Before the first repeated column, a slot's index is 2 + (hour − 6) × 6 + tens digit.
            ' 6:10, hora61, gives 2 + 0 + 1 = 3.
            Text2.HeaderText = "6:10"
            Text2.DataPropertyName = "hora61"
            Text2.Width = 41

            Text4.HeaderText = "6:20"
            Text4.DataPropertyName = "hora62"
            Text4.Width = 41

            Text12.HeaderText = "6:30"
            Text12.DataPropertyName = "hora63"
            Text12.Width = 41

            Text23.HeaderText = "6:40"
            Text23.DataPropertyName = "hora64"
            Text23.Width = 41

            Text35.HeaderText = "6:50"
            Text35.DataPropertyName = "hora65"
            Text35.Width = 41

            ' 7:00, hora7, is the first slot of hour 7: 2 + 1 × 6 + 0 = 8.
            Text37.HeaderText = "7:00"
            Text37.DataPropertyName = "hora7"
            Text37.Width = 41

            Text48.HeaderText = "7:10"
            Text48.DataPropertyName = "hora71"
            Text48.Width = 41

            Text58.HeaderText = "7:20"
            Text58.DataPropertyName = "hora72"
            Text58.Width = 41

            ' 7:30 sits at 2 + 6 + 3 = 11. It is the last index that the plain formula gives
            ' before the repeated hora74 column.
            Text66.HeaderText = "7:30"
            Text66.DataPropertyName = "hora73"
            Text66.Width = 41

            'dois campos hora74
            Dim Text27 As New DataGridViewCheckBoxColumn
            ' Text27 is the first hora74 column, at 2 + 6 + 4 = 12. It is the one whose cell
            ' Button1_Click reads for 7:40.
            Text27.HeaderText = "7:40"
            Text27.DataPropertyName = "hora74"
            Text27.Width = 41

            Dim Text271 As New DataGridViewCheckBoxColumn
            Text271.HeaderText = "7:40"
            ' Text271 sits at index 13. Because it is bound to the same hora74 field, it shows the
            ' same value as Text27, and a tick in either column sets the same field of the row.
            Text271.DataPropertyName = "hora74"
            Text271.Width = 41

            ' From 7:50 on, every index is one more than the plain formula gives. That formula
            ' would put 7:50 at 2 + 6 + 5 = 13, but the repeat at 13 pushes it one place on.
            Text9.HeaderText = "7:50"
            Text9.DataPropertyName = "hora75"
            Text9.Width = 41

            ' Text10 is the first hora8 column: 2 + 12 + 0, plus one for the hora74 repeat, gives
            ' 15.
            Text10.HeaderText = "8:00"
            Text10.DataPropertyName = "hora8"
            Text10.Width = 41

            ' Text10 and Text10b are both bound to hora8, so two 8:00 columns show the same field.
            ' Every column after them sits one index further on because of this repeat.
            Dim Text10b As New DataGridViewCheckBoxColumn
            Text10b.HeaderText = "8:00"
            Text10b.DataPropertyName = "hora8"
            Text10b.Width = 41

            ' From here on, every slot sits at 2 + (hour − 6) × 6 + tens digit + 2, where the
            ' final 2 counts both repeats. Text28, 8:20, gives 2 + 12 + 2 + 2 = 18.
            Text11.HeaderText = "8:10"
            Text11.DataPropertyName = "hora81"
            Text11.Width = 41

            Text28.HeaderText = "8:20"
            Text28.DataPropertyName = "hora82"
            Text28.Width = 41

            Text38.HeaderText = "8:30"
            Text38.DataPropertyName = "hora83"
            Text38.Width = 41

            Text49.HeaderText = "8:40"
            Text49.DataPropertyName = "hora84"
            Text49.Width = 41

            Text59.HeaderText = "8:50"
            Text59.DataPropertyName = "hora85"
            Text59.Width = 41

            ' 9:00 starts hour 9: 2 + 18 + 0 + 2 = 22.
            Text60.HeaderText = "9:00"
            Text60.DataPropertyName = "hora9"
            Text60.Width = 41

            Text67.HeaderText = "9:10"
            Text67.DataPropertyName = "hora91"
            Text67.Width = 41

            Text68.HeaderText = "9:20"
            Text68.DataPropertyName = "hora92"
            Text68.Width = 41

            Text69.HeaderText = "9:30"
            Text69.DataPropertyName = "hora93"
            Text69.Width = 41

            Text70.HeaderText = "9:40"
            Text70.DataPropertyName = "hora94"
            Text70.Width = 41


            Text71.HeaderText = "9:50"
            Text71.DataPropertyName = "hora95"
            Text71.Width = 41

            ' 10:00 sits at 2 + 24 + 0 + 2 = 28.
            Text72.HeaderText = "10:00"
            Text72.DataPropertyName = "hora10"
            Text72.Width = 41

            Text73.HeaderText = "10:10"
            Text73.DataPropertyName = "hora101"
            Text73.Width = 41

            Text74.HeaderText = "10:20"
            Text74.DataPropertyName = "hora102"
            Text74.Width = 41

            Text75.HeaderText = "10:30"
            Text75.DataPropertyName = "hora103"
            Text75.Width = 41


            Text77.HeaderText = "10:40"
            Text77.DataPropertyName = "hora104"
            Text77.Width = 41

            Text78.HeaderText = "10:50"
            Text78.DataPropertyName = "hora105"
            Text78.Width = 41

            Text79.HeaderText = "11:00"
            Text79.DataPropertyName = "hora11"
            Text79.Width = 41

            Text80.HeaderText = "11:10"
            Text80.DataPropertyName = "hora111"
            Text80.Width = 41

            Text81.HeaderText = "11:20"
            Text81.DataPropertyName = "hora112"
            Text81.Width = 41


            Text82.HeaderText = "11:30"
            Text82.DataPropertyName = "hora113"
            Text82.Width = 41

            Text83.HeaderText = "11:40"
            Text83.DataPropertyName = "hora114"
            Text83.Width = 41

            Text84.HeaderText = "11:50"
            Text84.DataPropertyName = "hora115"
            Text84.Width = 41

            ' 12:00 sits at 2 + 36 + 0 + 2 = 40.
            Text85.HeaderText = "12:00"
            Text85.DataPropertyName = "hora12"
            Text85.Width = 41

            Text86.HeaderText = "12:10"
            Text86.DataPropertyName = "hora121"
            Text86.Width = 41


            Text87.HeaderText = "12:20"
            Text87.DataPropertyName = "hora122"
            Text87.Width = 41

            Text88.HeaderText = "12:30"
            Text88.DataPropertyName = "hora123"
            Text88.Width = 41

            Text89.HeaderText = "12:40"
            Text89.DataPropertyName = "hora124"
            Text89.Width = 41

            Text90.HeaderText = "12:50"
            Text90.DataPropertyName = "hora125"
            Text90.Width = 41

            Text91.HeaderText = "13:00"
            Text91.DataPropertyName = "hora13"
            Text91.Width = 41

            Text92.HeaderText = "13:10"
            Text92.DataPropertyName = "hora131"
            Text92.Width = 41

            Text93.HeaderText = "13:20"
            Text93.DataPropertyName = "hora132"
            Text93.Width = 41

            Text94.HeaderText = "13:30"
            Text94.DataPropertyName = "hora133"
            Text94.Width = 41


            Text95.HeaderText = "13:40"
            Text95.DataPropertyName = "hora134"
            Text95.Width = 41


            Text96.HeaderText = "13:50"
            Text96.DataPropertyName = "hora135"
            Text96.Width = 41

            ' 14:00 sits at 2 + 48 + 0 + 2 = 52, the cell Button1_Click reads into M_hora14.
            Text98.HeaderText = "14:00"
            Text98.DataPropertyName = "hora14"
            Text98.Width = 41

            Text99.HeaderText = "14:10"
            Text99.DataPropertyName = "hora141"
            Text99.Width = 41

            Text100.HeaderText = "14:20"
            Text100.DataPropertyName = "hora142"
            Text100.Width = 41


            ' 14:30, hora143, sits at 2 + 48 + 3 + 2 = 55.
            Text101.HeaderText = "14:30"
            Text101.DataPropertyName = "hora143"
            Text101.Width = 41

            Text102.HeaderText = "14:40"
            Text102.DataPropertyName = "hora144"
            Text102.Width = 41

            Text103.HeaderText = "14:50"
            Text103.DataPropertyName = "hora145"
            Text103.Width = 41

            Text104.HeaderText = "15:00"
            Text104.DataPropertyName = "hora15"
            Text104.Width = 41

            Text105.HeaderText = "15:10"
            Text105.DataPropertyName = "hora151"
            Text105.Width = 41

            Text106.HeaderText = "15:20"
            Text106.DataPropertyName = "hora152"
            Text106.Width = 41

            Text107.HeaderText = "15:30"
            Text107.DataPropertyName = "hora153"
            Text107.Width = 41

            ' Text108 and every column up to Text152 are declared one at a time inside the With
            ' rather than in the long Dim line. They are still locals of this method, and only
            ' their place in AddRange decides their index.
            Dim Text108 As New DataGridViewCheckBoxColumn
            Text108.HeaderText = "15:40"
            Text108.DataPropertyName = "hora154"
            Text108.Width = 41

            Dim Text109 As New DataGridViewCheckBoxColumn
            Text109.HeaderText = "15:50"
            Text109.DataPropertyName = "hora155"
            Text109.Width = 41

            ' 16:00 sits at 2 + 60 + 0 + 2 = 64.
            Dim Text110 As New DataGridViewCheckBoxColumn
            Text110.HeaderText = "16:00"
            Text110.DataPropertyName = "hora16"
            Text110.Width = 41

            Dim Text111 As New DataGridViewCheckBoxColumn
            Text111.HeaderText = "16:10"
            Text111.DataPropertyName = "hora161"
            Text111.Width = 41

            Dim Text112 As New DataGridViewCheckBoxColumn
            Text112.HeaderText = "16:20"
            Text112.DataPropertyName = "hora162"
            Text112.Width = 41

            Dim Text113 As New DataGridViewCheckBoxColumn
            Text113.HeaderText = "16:30"
            Text113.DataPropertyName = "hora163"
            Text113.Width = 41

            Dim Text114 As New DataGridViewCheckBoxColumn
            Text114.HeaderText = "16:40"
            Text114.DataPropertyName = "hora164"
            Text114.Width = 41

            Dim Text115 As New DataGridViewCheckBoxColumn
            Text115.HeaderText = "16:50"
            Text115.DataPropertyName = "hora165"
            Text115.Width = 41

            Dim Text116 As New DataGridViewCheckBoxColumn
            Text116.HeaderText = "17:00"
            Text116.DataPropertyName = "hora17"
            Text116.Width = 41

            Dim Text117 As New DataGridViewCheckBoxColumn
            Text117.HeaderText = "17:10"
            Text117.DataPropertyName = "hora171"
            Text117.Width = 41

            Dim Text118 As New DataGridViewCheckBoxColumn
            Text118.HeaderText = "17:20"
            Text118.DataPropertyName = "hora172"
            Text118.Width = 41

            Dim Text119 As New DataGridViewCheckBoxColumn
            Text119.HeaderText = "17:30"
            Text119.DataPropertyName = "hora173"
            Text119.Width = 41

            Dim Text120 As New DataGridViewCheckBoxColumn
            Text120.HeaderText = "17:40"
            Text120.DataPropertyName = "hora174"
            Text120.Width = 41

            Dim Text121 As New DataGridViewCheckBoxColumn
            Text121.HeaderText = "17:50"
            Text121.DataPropertyName = "hora175"
            Text121.Width = 41

            ' 18:00 sits at 2 + 72 + 0 + 2 = 76.
            Dim Text122 As New DataGridViewCheckBoxColumn
            Text122.HeaderText = "18:00"
            Text122.DataPropertyName = "hora18"
            Text122.Width = 41

            Dim Text123 As New DataGridViewCheckBoxColumn
            Text123.HeaderText = "18:10"
            Text123.DataPropertyName = "hora181"
            Text123.Width = 41

            Dim Text124 As New DataGridViewCheckBoxColumn
            Text124.HeaderText = "18:20"
            Text124.DataPropertyName = "hora182"
            Text124.Width = 41

            Dim Text125 As New DataGridViewCheckBoxColumn
            Text125.HeaderText = "18:30"
            Text125.DataPropertyName = "hora183"
            Text125.Width = 41

            Dim Text126 As New DataGridViewCheckBoxColumn
            Text126.HeaderText = "18:40"
            Text126.DataPropertyName = "hora184"
            Text126.Width = 41

            Dim Text127 As New DataGridViewCheckBoxColumn
            Text127.HeaderText = "18:50"
            Text127.DataPropertyName = "hora185"
            Text127.Width = 41

            Dim Text128 As New DataGridViewCheckBoxColumn
            Text128.HeaderText = "19:00"
            Text128.DataPropertyName = "hora19"
            Text128.Width = 41

            Dim Text129 As New DataGridViewCheckBoxColumn
            Text129.HeaderText = "19:10"
            Text129.DataPropertyName = "hora191"
            Text129.Width = 41

            Dim Text130 As New DataGridViewCheckBoxColumn
            Text130.HeaderText = "19:20"
            Text130.DataPropertyName = "hora192"
            Text130.Width = 41

            Dim Text131 As New DataGridViewCheckBoxColumn
            Text131.HeaderText = "19:30"
            Text131.DataPropertyName = "hora193"
            Text131.Width = 41

            Dim Text132 As New DataGridViewCheckBoxColumn
            Text132.HeaderText = "19:40"
            Text132.DataPropertyName = "hora194"
            Text132.Width = 41

            Dim Text133 As New DataGridViewCheckBoxColumn
            Text133.HeaderText = "19:50"
            Text133.DataPropertyName = "hora195"
            Text133.Width = 41

            ' 20:00 sits at 2 + 84 + 0 + 2 = 88.
            Dim Text134 As New DataGridViewCheckBoxColumn
            Text134.HeaderText = "20:00"
            Text134.DataPropertyName = "hora20"
            Text134.Width = 41

            Dim Text135 As New DataGridViewCheckBoxColumn
            Text135.HeaderText = "20:10"
            Text135.DataPropertyName = "hora201"
            Text135.Width = 41

            Dim Text136 As New DataGridViewCheckBoxColumn
            Text136.HeaderText = "20:20"
            Text136.DataPropertyName = "hora202"
            Text136.Width = 41

            Dim Text137 As New DataGridViewCheckBoxColumn
            Text137.HeaderText = "20:30"
            Text137.DataPropertyName = "hora203"
            Text137.Width = 41

            Dim Text138 As New DataGridViewCheckBoxColumn
            Text138.HeaderText = "20:40"
            Text138.DataPropertyName = "hora204"
            Text138.Width = 41

            Dim Text139 As New DataGridViewCheckBoxColumn
            Text139.HeaderText = "20:50"
            Text139.DataPropertyName = "hora205"
            Text139.Width = 41

            Dim Text140 As New DataGridViewCheckBoxColumn
            Text140.HeaderText = "21:00"
            Text140.DataPropertyName = "hora21"
            Text140.Width = 41

            Dim Text141 As New DataGridViewCheckBoxColumn
            Text141.HeaderText = "21:10"
            Text141.DataPropertyName = "hora211"
            Text141.Width = 41

            Dim Text142 As New DataGridViewCheckBoxColumn
            Text142.HeaderText = "21:20"
            Text142.DataPropertyName = "hora212"
            Text142.Width = 41

            Dim Text143 As New DataGridViewCheckBoxColumn
            Text143.HeaderText = "21:30"
            Text143.DataPropertyName = "hora213"
            Text143.Width = 41

            Dim Text144 As New DataGridViewCheckBoxColumn
            Text144.HeaderText = "21:40"
            Text144.DataPropertyName = "hora214"
            Text144.Width = 41

            Dim Text145 As New DataGridViewCheckBoxColumn
            Text145.HeaderText = "21:50"
            Text145.DataPropertyName = "hora215"
            Text145.Width = 41

            ' 22:00 sits at 2 + 96 + 0 + 2 = 100, the first slot of the last full hour.
            Dim Text146 As New DataGridViewCheckBoxColumn
            Text146.HeaderText = "22:00"
            Text146.DataPropertyName = "hora22"
            Text146.Width = 41

            Dim Text147 As New DataGridViewCheckBoxColumn
            Text147.HeaderText = "22:10"
            Text147.DataPropertyName = "hora221"
            Text147.Width = 41

            Dim Text148 As New DataGridViewCheckBoxColumn
            Text148.HeaderText = "22:20"
            Text148.DataPropertyName = "hora222"
            Text148.Width = 41

            Dim Text149 As New DataGridViewCheckBoxColumn
            Text149.HeaderText = "22:30"
            Text149.DataPropertyName = "hora223"
            Text149.Width = 41

            Dim Text150 As New DataGridViewCheckBoxColumn
            Text150.HeaderText = "22:40"
            Text150.DataPropertyName = "hora224"
            Text150.Width = 41

            Dim Text151 As New DataGridViewCheckBoxColumn
            Text151.HeaderText = "22:50"
            Text151.DataPropertyName = "hora225"
            Text151.Width = 41

            Dim Text152 As New DataGridViewCheckBoxColumn
            ' Text152 is the last column added. A new slot added after it would leave every
            ' earlier index unchanged, whereas a column inserted anywhere before it would shift
            ' the cells that Button1_Click reads by position.
            Text152.HeaderText = "23:00"
            Text152.DataPropertyName = "hora23"
            Text152.Width = 41

            ' This order fixes the cell index of every slot, and Button1_Click reads the cells by
            ' position. Index 0 is nome, 1 is idfuncionario and 2 is 6:00. hora74 sits at both 12
            ' and 13, and hora8 at both 15 and 16. The 103 slot fields plus those two repeats make
            ' 107 columns, indexes 0 to 106. Adding, dropping or moving a column here shifts every
            ' index after it.
            .AddRange(nome, idfunc, Texto1, Text2, Text4, Text12, Text23, Text35, Text37, Text48, Text58, Text66, Text27, Text271, Text9, Text10, Text10b, Text11, Text28, Text38, Text49, Text59, Text60, Text67, Text68, Text69, Text70, Text71, Text72, Text73, Text74, Text75, Text77, Text78, Text79, Text80, Text81, Text82, Text83, Text84, Text85, Text86, Text87, Text88, Text89, Text90, Text91, Text92, Text93, Text94, Text95, Text96, Text98, Text99, Text100, Text101, Text102, Text103, Text104, Text105, Text106, Text107, Text108, Text109, Text110, Text111, Text112, Text113, Text114, Text115, Text116, Text117, Text118, Text119, Text120, Text121, Text122, Text123, Text124, Text125, Text126, Text127, Text128, Text129, Text130, Text131, Text132, Text133, Text134, Text135, Text136, Text137, Text138, Text139, Text140, Text141, Text142, Text143, Text144, Text145, Text146, Text147, Text148, Text149, Text150, Text151, Text152)
        End With

        ' The table is bound after the columns exist, so rows fill the prepared columns by
        ' DataPropertyName.
        Me.gradegeral.DataSource = dt
        ' Column 1 is idfuncionario. It stays in the grid, hidden, because Button1_Click reads the
        ' id from cell 1.
        gradegeral.Columns(1).Visible = False


    End Sub

    ''' <summary>
    ''' Replaces the whole content of table tabela with a copy of table diasemana. Both must be one
    ''' of the seven lowercase day names, which are also the table names.
    ''' </summary>
    Private Sub copiatabela(ByVal tabela As String, ByVal diasemana As String)
        ' The list holds the same seven names that the queries use as table names and that
        ' Button1_Click puts into arraytabelas. Every name the boxes produce therefore passes the
        ' check below.
        Dim dias() As String = {"segunda", "terca", "quarta", "quinta", "sexta", "sabado", "domingo"}
        ' Table names cannot be passed as command parameters. So both names are matched against
        ' the seven day tables before they are joined into SQL. Any other value returns without
        ' running a command.
        If Array.IndexOf(dias, tabela) < 0 OrElse Array.IndexOf(dias, diasemana) < 0 Then
            ' Array.IndexOf compares strings by exact ordinal equality, so the check is
            ' case-sensitive. "Terca" is rejected while "terca" passes, which is why callers pass
            ' the combo text through ToLower first. A rejected name leaves both tables as they
            ' were.
            Exit Sub
        End If
        ' This empties the whole target table, for every professional, not only those shown in the
        ' grid.
        Dim sql As String = "delete from " & tabela
        ' If the delete fails, EXECUTAR_COMANDO gives no sign of it, and the insert below still
        ' runs. The source rows are then added to whatever rows the target still held.
        EXECUTAR_COMANDO(sql)
        ' SELECT * copies rows by column position, so the seven day tables must keep the same
        ' columns in the same order. It takes every row of the source, including professionals
        ' with ferias other than 'N' that the grid leaves out. The delete and the insert are two
        ' separate commands. If the insert does not run, the target day is left with no rows.
        Dim sql2 As String = " INSERT INTO " & tabela & "(SELECT * FROM " & diasemana & ")"
        ' Each target is filled from the source as it is stored at that moment. Several targets
        ' copied in one click therefore all receive the same rows, and none of them includes grid
        ' edits that have not been saved.
        EXECUTAR_COMANDO(sql2)
    End Sub


    ''' <summary>
    ''' Runs a query on a new connection built from conexao and returns the first result table. When
    ''' the connection is closed, Fill opens it and closes it again itself. The table returned is
    ''' objdt, the same object held in objds, so the next call replaces it. A failing query is not
    ''' caught here and reaches the calling handler.
    ''' </summary>
    Private Function Consulta(ByVal sqlX As String) As DataTable

        ' A new connection object is made on every call from conexao, separate from objcon, so a
        ' query does not depend on whether objcon is open or closed.
        Dim MysqlConn As MySqlConnection
        MysqlConn = New MySqlConnection(conexao)
        Dim mySqlAdapter As MySqlDataAdapter

        ' The adapter is given only a select command, and Update is never called on it. Edits to
        ' the returned table therefore reach the database only through classehorapro.alterar in
        ' Button1_Click.
        mySqlAdapter = New MySqlDataAdapter(sqlX, MysqlConn)
        ' Fill puts its result in a table named "Table". If the set were not cleared, a second
        ' call would add the new day's rows to the previous result, and Tables(0) would no longer
        ' hold only this query's rows.
        objds.Tables.Clear()
        ' Fill creates the table from the schema of the result, with one DataColumn per field,
        ' named as the query returns them. When no rows match, the table still has all its columns
        ' and no rows, so the grid shows only its headers and the save loop has nothing to read.
        mySqlAdapter.Fill(objds)
        objdt = objds.Tables(0)
        ' Each call returns the same variable pointed at a new table. A caller that still holds an
        ' earlier result keeps that old table, which is no longer inside objds.
        Return objdt


    End Function


    ''' <summary>
    ''' The mode is chosen on each click from the day boxes as they stand. When another day's box is
    ''' ticked, the click copies the stored day onto those days; otherwise it saves every grid row
    ''' to the day being edited.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' With only the edited day's box ticked, the loop gives cont = 1, and the click takes the
        ' save branch.
        Dim cont As Integer = 0
        ' Names are added in the order the boxes appear in Me.Controls, not in weekday order.
        ' Every copy reads the same source, so this order does not change the result.
        Dim arraytabelas As New ArrayList
        ' Only direct children of the form are scanned. The seven day boxes are added straight to
        ' Me.Controls in the designer. Any other CheckBox placed on the form would also raise
        ' cont, even though it adds no table.
        For Each controle As Control In Me.Controls
            ' AndAlso stops before CType when the control is not a CheckBox, so the cast is never
            ' tried on the grid, a button or a label.
            If TypeOf (controle) Is CheckBox AndAlso CType(controle, CheckBox).Checked Then
                cont = cont + 1
                ' The check compares names rather than object references. A ticked day box matches
                ' exactly one of the seven tests and adds one table name. A ticked box with any
                ' other name matches none of them but still counts in cont.
                If controle.Name = cksegunda.Name Then
                    arraytabelas.Add("segunda")

                End If
                If controle.Name = ckterca.Name Then

                    arraytabelas.Add("terca")

                End If
                If controle.Name = ckquarta.Name Then
                    arraytabelas.Add("quarta")


                End If
                If controle.Name = ckquinta.Name Then
                    arraytabelas.Add("quinta")


                End If
                If controle.Name = cksexta.Name Then
                    arraytabelas.Add("sexta")


                End If
                If controle.Name = cksabado.Name Then
                    arraytabelas.Add("sabado")


                End If
                ' The tests are separate Ifs rather than ElseIf. Because the seven names differ,
                ' at most one of them is true for any one control.
                If controle.Name = ckdomingo.Name Then
                    arraytabelas.Add("domingo")


                End If

            End If

        Next


        ' cont also counts the edited day's own box, which the CheckedChanged handlers keep
        ' ticked. So cont > 1 means at least one other day is ticked, and the click copies instead
        ' of saving the grid. Example: editing Segunda with Ter and Qua ticked gives cont = 3, and
        ' segunda is copied onto terca and quarta. This branch does not save the grid, so the copy
        ' carries what is already stored for the edited day and leaves out ticks not yet saved.
        If cont > 1 Then


            ' Example: editing Quinta with Sexta and Sabado ticked, the list holds quinta, sexta
            ' and sabado in control order. quinta is skipped, and two copies run, each reading the
            ' quinta table.
            For i As Integer = 0 To arraytabelas.Count - 1
                ' The day being edited is left out of the targets. copiatabela deletes the target
                ' table before it reads the source, so copying a day onto itself would leave that
                ' day's table empty.
                If Not arraytabelas(i).ToString = ComboBox1.Text.ToLower Then


                    ' ComboBox1.Text.ToLower turns the item text into the table name, for example
                    ' "Sabado" into "sabado". Text typed into the combo that is not one of the day
                    ' names makes copiatabela return without running anything.
                    copiatabela(arraytabelas(i).ToString, ComboBox1.Text.ToLower)


                End If

            Next

            ' EXECUTAR_COMANDO gives no sign of failure, so this message shows after every run of
            ' the loop.
            MessageBox.Show("DIA(S) DA SEMANA ALTERADO(S) COM SUCESSO")
            ' Unticking every box leaves only the edited day's box ticked again, through its
            ' CheckedChanged handler, ready for the next click.
            cksegunda.Checked = False
            ' Each False raises that box's CheckedChanged. Only the handler whose day matches
            ' ComboBox1.Text ticks its box again; the others stay cleared, and the next click
            ' starts from cont = 1.
            ckterca.Checked = False
            ckquarta.Checked = False
            ckquinta.Checked = False
            cksexta.Checked = False
            cksabado.Checked = False
            ckdomingo.Checked = False


        Else
            ' The designer sets AllowUserToAddRows to False, so Rows holds only bound rows. A
            ' new-entry row would have cells whose Value is Nothing, and the ToString calls below
            ' would throw on it. With no rows the loop is skipped and the success message still
            ' shows.
            For i As Integer = 0 To gradegeral.Rows.Count - 1

                ' Cell 0 is nome, the first column added by AddRange.
                classehorapro.M_nome = CType(gradegeral.Rows(i).Cells(0).Value, String)


                ' Slots are read by fixed cell index, starting at 2 for 6:00, in the order
                ' AddRange built. These indexes must follow any change to that order, including
                ' the repeated hora74 and hora8 columns: the repeats at 13 and 16 are bound to the
                ' same fields as 12 and 15 and are skipped, so 7:50 is 14, 8:10 is 17 and 23:00 is
                ' 106. A DBNull cell gives an empty string from ToString.
                Dim hora6ty = gradegeral.Rows(i).Cells(2).Value.ToString
                ' Converting an empty string to Boolean throws InvalidCastException. So it is
                ' replaced with "False", the text of CType(False, String), and a slot with no
                ' stored value counts as not ticked.
                If hora6ty = "" Then
                    hora6ty = CType(False, String)

                End If
                ' CType from String to Boolean accepts "True" and "False" in any letter case, and
                ' it reads a numeric string as a number, with nonzero meaning True. Any other text
                ' throws InvalidCastException and leaves the handler. Rows earlier in the loop
                ' have by then already been passed to alterar, and later rows have not.
                classehorapro.M_hora6 = CType(hora6ty, Boolean)

                Dim hora61ty = gradegeral.Rows(i).Cells(3).Value.ToString
                If hora61ty = "" Then
                    hora61ty = CType(False, String)

                End If
                classehorapro.M_hora61 = CType(hora61ty, Boolean)

                Dim hora62ty = gradegeral.Rows(i).Cells(4).Value.ToString
                If hora62ty = "" Then
                    hora62ty = CType(False, String)

                End If
                classehorapro.M_hora62 = CType(hora62ty, Boolean)

                Dim hora63ty = gradegeral.Rows(i).Cells(5).Value.ToString
                If hora63ty = "" Then
                    hora63ty = CType(False, String)

                End If
                classehorapro.M_hora63 = CType(hora63ty, Boolean)

                Dim hora64ty = gradegeral.Rows(i).Cells(6).Value.ToString
                If hora64ty = "" Then
                    hora64ty = CType(False, String)

                End If
                classehorapro.M_hora64 = CType(hora64ty, Boolean)

                Dim hora65ty = gradegeral.Rows(i).Cells(7).Value.ToString
                If hora65ty = "" Then
                    hora65ty = CType(False, String)

                End If
                classehorapro.M_hora65 = CType(hora65ty, Boolean)

                ' Cell 8 is 7:00, the first slot of hour 7: 2 + 6 + 0.
                Dim hora7ty = gradegeral.Rows(i).Cells(8).Value.ToString
                If hora7ty = "" Then
                    hora7ty = CType(False, String)

                End If
                classehorapro.M_hora7 = CType(hora7ty, Boolean)

                Dim hora71ty = gradegeral.Rows(i).Cells(9).Value.ToString
                If hora71ty = "" Then
                    hora71ty = CType(False, String)

                End If
                classehorapro.M_hora71 = CType(hora71ty, Boolean)

                Dim hora72ty = gradegeral.Rows(i).Cells(10).Value.ToString
                If hora72ty = "" Then
                    hora72ty = CType(False, String)

                End If
                classehorapro.M_hora72 = CType(hora72ty, Boolean)

                Dim hora73ty = gradegeral.Rows(i).Cells(11).Value.ToString
                If hora73ty = "" Then
                    hora73ty = CType(False, String)

                End If
                classehorapro.M_hora73 = CType(hora73ty, Boolean)

                ' Cell 12 holds hora74 as last set through either 7:40 column, because both
                ' columns are bound to the same field. Reading only the first of them therefore
                ' loses no tick.
                Dim hora74ty = gradegeral.Rows(i).Cells(12).Value.ToString
                If hora74ty = "" Then
                    hora74ty = CType(False, String)

                End If
                classehorapro.M_hora74 = CType(hora74ty, Boolean)


                ' The local is named hora74, but it carries the 7:50 value. It goes to M_hora75,
                ' the member that matches that column's hora75 field.
                Dim hora74 = gradegeral.Rows(i).Cells(14).Value.ToString
                If hora74 = "" Then
                    hora74 = CType(False, String)

                End If
                classehorapro.M_hora75 = CType(hora74, Boolean)

                ' Cell 15 is the first of the two 8:00 columns. The second shows the same hora8
                ' field, so one read is enough.
                Dim hora8ty = gradegeral.Rows(i).Cells(15).Value.ToString
                If hora8ty = "" Then
                    hora8ty = CType(False, String)

                End If
                classehorapro.M_hora8 = CType(hora8ty, Boolean)

                ' Every index from here on follows 2 + (hour − 6) × 6 + tens digit + 2. If a
                ' column were moved in AddRange, these reads would take another slot's value
                ' without raising any error, because every slot cell holds the same kind of value.
                Dim hora81ty = gradegeral.Rows(i).Cells(17).Value.ToString
                If hora81ty = "" Then
                    hora81ty = CType(False, String)

                End If
                classehorapro.M_hora81 = CType(hora81ty, Boolean)

                Dim hora82ty = gradegeral.Rows(i).Cells(18).Value.ToString
                If hora82ty = "" Then
                    hora82ty = CType(False, String)

                End If
                classehorapro.M_hora82 = CType(hora82ty, Boolean)

                Dim hora83ty = gradegeral.Rows(i).Cells(19).Value.ToString
                If hora83ty = "" Then
                    hora83ty = CType(False, String)

                End If
                classehorapro.M_hora83 = CType(hora83ty, Boolean)

                ' 8:40 sits at 2 + 12 + 4 + 2 = 20.
                Dim hora84ty = gradegeral.Rows(i).Cells(20).Value.ToString
                If hora84ty = "" Then
                    hora84ty = CType(False, String)

                End If
                classehorapro.M_hora84 = CType(hora84ty, Boolean)


                Dim hora85ty = gradegeral.Rows(i).Cells(21).Value.ToString
                If hora85ty = "" Then
                    hora85ty = CType(False, String)

                End If
                classehorapro.M_hora85 = CType(hora85ty, Boolean)

                ' Cell 22 is the first slot of hour 9: 2 + 18 + 0 + 2.
                Dim hora9ty = gradegeral.Rows(i).Cells(22).Value.ToString
                If hora9ty = "" Then
                    hora9ty = CType(False, String)

                End If
                classehorapro.M_hora9 = CType(hora9ty, Boolean)

                Dim hora91ty = gradegeral.Rows(i).Cells(23).Value.ToString
                If hora91ty = "" Then
                    hora91ty = CType(False, String)

                End If
                classehorapro.M_hora91 = CType(hora91ty, Boolean)

                Dim hora92ty = gradegeral.Rows(i).Cells(24).Value.ToString
                If hora92ty = "" Then
                    hora92ty = CType(False, String)

                End If
                classehorapro.M_hora92 = CType(hora92ty, Boolean)

                Dim hora93ty = gradegeral.Rows(i).Cells(25).Value.ToString
                If hora93ty = "" Then
                    hora93ty = CType(False, String)

                End If
                classehorapro.M_hora93 = CType(hora93ty, Boolean)

                Dim hora94ty = gradegeral.Rows(i).Cells(26).Value.ToString
                If hora94ty = "" Then
                    hora94ty = CType(False, String)

                End If
                classehorapro.M_hora94 = CType(hora94ty, Boolean)

                Dim hora95ty = gradegeral.Rows(i).Cells(27).Value.ToString
                If hora95ty = "" Then
                    hora95ty = CType(False, String)

                End If
                classehorapro.M_hora95 = CType(hora95ty, Boolean)


                ' Cell 28 is 10:00: 2 + 24 + 0 + 2.
                Dim hora10ty = gradegeral.Rows(i).Cells(28).Value.ToString
                If hora10ty = "" Then
                    hora10ty = CType(False, String)

                End If
                classehorapro.M_hora10 = CType(hora10ty, Boolean)


                Dim hora101ty = gradegeral.Rows(i).Cells(29).Value.ToString
                If hora101ty = "" Then
                    hora101ty = CType(False, String)

                End If
                classehorapro.M_hora101 = CType(hora101ty, Boolean)


                Dim hora102ty = gradegeral.Rows(i).Cells(30).Value.ToString
                If hora102ty = "" Then
                    hora102ty = CType(False, String)

                End If
                classehorapro.M_hora102 = CType(hora102ty, Boolean)


                Dim hora103ty = gradegeral.Rows(i).Cells(31).Value.ToString
                If hora103ty = "" Then
                    hora103ty = CType(False, String)

                End If
                classehorapro.M_hora103 = CType(hora103ty, Boolean)


                Dim hora104ty = gradegeral.Rows(i).Cells(32).Value.ToString
                If hora104ty = "" Then
                    hora104ty = CType(False, String)

                End If
                classehorapro.M_hora104 = CType(hora104ty, Boolean)


                Dim hora105ty = gradegeral.Rows(i).Cells(33).Value.ToString
                If hora105ty = "" Then
                    hora105ty = CType(False, String)

                End If
                classehorapro.M_hora105 = CType(hora105ty, Boolean)

                ' Cell 34 is 11:00: 2 + 30 + 0 + 2.
                Dim hora11ty = gradegeral.Rows(i).Cells(34).Value.ToString
                If hora11ty = "" Then
                    hora11ty = CType(False, String)

                End If
                classehorapro.M_hora11 = CType(hora11ty, Boolean)

                Dim hora111ty = gradegeral.Rows(i).Cells(35).Value.ToString
                If hora111ty = "" Then
                    hora111ty = CType(False, String)

                End If
                classehorapro.M_hora111 = CType(hora111ty, Boolean)

                Dim hora112ty = gradegeral.Rows(i).Cells(36).Value.ToString
                If hora112ty = "" Then
                    hora112ty = CType(False, String)

                End If
                classehorapro.M_hora112 = CType(hora112ty, Boolean)


                Dim hora113ty = gradegeral.Rows(i).Cells(37).Value.ToString
                If hora113ty = "" Then
                    hora113ty = CType(False, String)

                End If
                classehorapro.M_hora113 = CType(hora113ty, Boolean)


                Dim hora114ty = gradegeral.Rows(i).Cells(38).Value.ToString
                If hora114ty = "" Then
                    hora114ty = CType(False, String)

                End If
                classehorapro.M_hora114 = CType(hora114ty, Boolean)


                Dim hora115ty = gradegeral.Rows(i).Cells(39).Value.ToString
                If hora115ty = "" Then
                    hora115ty = CType(False, String)

                End If
                classehorapro.M_hora115 = CType(hora115ty, Boolean)

                ' Cell 40 is 12:00: 2 + 36 + 0 + 2.
                Dim hora12ty = gradegeral.Rows(i).Cells(40).Value.ToString
                If hora12ty = "" Then
                    hora12ty = CType(False, String)

                End If
                classehorapro.M_hora12 = CType(hora12ty, Boolean)

                Dim hora121ty = gradegeral.Rows(i).Cells(41).Value.ToString
                If hora121ty = "" Then
                    hora121ty = CType(False, String)

                End If
                classehorapro.M_hora121 = CType(hora121ty, Boolean)

                Dim hora122ty = gradegeral.Rows(i).Cells(42).Value.ToString
                If hora122ty = "" Then
                    hora122ty = CType(False, String)

                End If
                classehorapro.M_hora122 = CType(hora122ty, Boolean)


                Dim hora123ty = gradegeral.Rows(i).Cells(43).Value.ToString
                If hora123ty = "" Then
                    hora123ty = CType(False, String)

                End If
                classehorapro.M_hora123 = CType(hora123ty, Boolean)


                Dim hora124ty = gradegeral.Rows(i).Cells(44).Value.ToString
                If hora124ty = "" Then
                    hora124ty = CType(False, String)

                End If
                classehorapro.M_hora124 = CType(hora124ty, Boolean)


                Dim hora125ty = gradegeral.Rows(i).Cells(45).Value.ToString
                If hora125ty = "" Then
                    hora125ty = CType(False, String)

                End If
                classehorapro.M_hora125 = CType(hora125ty, Boolean)

                ' 13:00 sits at 2 + 42 + 0 + 2 = 46.
                Dim hora13ty = gradegeral.Rows(i).Cells(46).Value.ToString
                If hora13ty = "" Then
                    hora13ty = CType(False, String)

                End If
                classehorapro.M_hora13 = CType(hora13ty, Boolean)

                Dim hora131ty = gradegeral.Rows(i).Cells(47).Value.ToString
                If hora131ty = "" Then
                    hora131ty = CType(False, String)

                End If
                classehorapro.M_hora131 = CType(hora131ty, Boolean)

                Dim hora132ty = gradegeral.Rows(i).Cells(48).Value.ToString
                If hora132ty = "" Then
                    hora132ty = CType(False, String)

                End If
                classehorapro.M_hora132 = CType(hora132ty, Boolean)

                Dim hora133ty = gradegeral.Rows(i).Cells(49).Value.ToString
                If hora133ty = "" Then
                    hora133ty = CType(False, String)

                End If
                classehorapro.M_hora133 = CType(hora133ty, Boolean)

                Dim hora134ty = gradegeral.Rows(i).Cells(50).Value.ToString
                If hora134ty = "" Then
                    hora134ty = CType(False, String)

                End If
                classehorapro.M_hora134 = CType(hora134ty, Boolean)

                Dim hora135ty = gradegeral.Rows(i).Cells(51).Value.ToString
                If hora135ty = "" Then
                    hora135ty = CType(False, String)

                End If
                classehorapro.M_hora135 = CType(hora135ty, Boolean)

                Dim hora14ty = gradegeral.Rows(i).Cells(52).Value.ToString
                If hora14ty = "" Then
                    hora14ty = CType(False, String)

                End If
                classehorapro.M_hora14 = CType(hora14ty, Boolean)

                Dim hora141ty = gradegeral.Rows(i).Cells(53).Value.ToString
                If hora141ty = "" Then
                    hora141ty = CType(False, String)

                End If
                classehorapro.M_hora141 = CType(hora141ty, Boolean)

                Dim hora142ty = gradegeral.Rows(i).Cells(54).Value.ToString
                If hora142ty = "" Then
                    hora142ty = CType(False, String)

                End If
                classehorapro.M_hora142 = CType(hora142ty, Boolean)

                ' 14:30 sits at 2 + 48 + 3 + 2 = 55, the same cell whose column is bound to
                ' hora143.
                Dim hora143ty = gradegeral.Rows(i).Cells(55).Value.ToString
                If hora143ty = "" Then
                    hora143ty = CType(False, String)

                End If
                classehorapro.M_hora143 = CType(hora143ty, Boolean)

                Dim hora144ty = gradegeral.Rows(i).Cells(56).Value.ToString
                If hora144ty = "" Then
                    hora144ty = CType(False, String)

                End If
                classehorapro.M_hora144 = CType(hora144ty, Boolean)

                Dim hora145ty = gradegeral.Rows(i).Cells(57).Value.ToString
                If hora145ty = "" Then
                    hora145ty = CType(False, String)

                End If
                classehorapro.M_hora145 = CType(hora145ty, Boolean)


                ' 15:00 sits at 2 + 54 + 0 + 2 = 58.
                Dim hora15ty = gradegeral.Rows(i).Cells(58).Value.ToString
                If hora15ty = "" Then
                    hora15ty = CType(False, String)

                End If
                classehorapro.M_hora15 = CType(hora15ty, Boolean)

                Dim hora151ty = gradegeral.Rows(i).Cells(59).Value.ToString
                If hora151ty = "" Then
                    hora151ty = CType(False, String)

                End If
                classehorapro.M_hora151 = CType(hora151ty, Boolean)

                Dim hora152ty = gradegeral.Rows(i).Cells(60).Value.ToString
                If hora152ty = "" Then
                    hora152ty = CType(False, String)

                End If
                classehorapro.M_hora152 = CType(hora152ty, Boolean)

                Dim hora153ty = gradegeral.Rows(i).Cells(61).Value.ToString
                If hora153ty = "" Then
                    hora153ty = CType(False, String)

                End If
                classehorapro.M_hora153 = CType(hora153ty, Boolean)

                Dim hora154ty = gradegeral.Rows(i).Cells(62).Value.ToString
                If hora154ty = "" Then
                    hora154ty = CType(False, String)

                End If
                classehorapro.M_hora154 = CType(hora154ty, Boolean)

                Dim hora155ty = gradegeral.Rows(i).Cells(63).Value.ToString
                If hora155ty = "" Then
                    hora155ty = CType(False, String)

                End If
                classehorapro.M_hora155 = CType(hora155ty, Boolean)

                ' 16:00 sits at 2 + 60 + 0 + 2 = 64.
                Dim hora16ty = gradegeral.Rows(i).Cells(64).Value.ToString
                If hora16ty = "" Then
                    hora16ty = CType(False, String)

                End If
                classehorapro.M_hora16 = CType(hora16ty, Boolean)

                Dim hora161ty = gradegeral.Rows(i).Cells(65).Value.ToString
                If hora161ty = "" Then
                    hora161ty = CType(False, String)

                End If
                classehorapro.M_hora161 = CType(hora161ty, Boolean)


                Dim hora162ty = gradegeral.Rows(i).Cells(66).Value.ToString
                If hora162ty = "" Then
                    hora162ty = CType(False, String)

                End If
                classehorapro.M_hora162 = CType(hora162ty, Boolean)

                Dim hora163ty = gradegeral.Rows(i).Cells(67).Value.ToString
                If hora163ty = "" Then
                    hora163ty = CType(False, String)

                End If
                classehorapro.M_hora163 = CType(hora163ty, Boolean)

                Dim hora164ty = gradegeral.Rows(i).Cells(68).Value.ToString
                If hora164ty = "" Then
                    hora164ty = CType(False, String)

                End If
                classehorapro.M_hora164 = CType(hora164ty, Boolean)

                Dim hora165ty = gradegeral.Rows(i).Cells(69).Value.ToString
                If hora165ty = "" Then
                    hora165ty = CType(False, String)

                End If
                classehorapro.M_hora165 = CType(hora165ty, Boolean)


                ' 17:00 sits at 2 + 66 + 0 + 2 = 70.
                Dim hora17ty = gradegeral.Rows(i).Cells(70).Value.ToString
                If hora17ty = "" Then
                    hora17ty = CType(False, String)

                End If
                classehorapro.M_hora17 = CType(hora17ty, Boolean)


                Dim hora171ty = gradegeral.Rows(i).Cells(71).Value.ToString
                If hora171ty = "" Then
                    hora171ty = CType(False, String)

                End If
                classehorapro.M_hora171 = CType(hora171ty, Boolean)


                Dim hora172ty = gradegeral.Rows(i).Cells(72).Value.ToString
                If hora172ty = "" Then
                    hora172ty = CType(False, String)

                End If
                classehorapro.M_hora172 = CType(hora172ty, Boolean)

                Dim hora173ty = gradegeral.Rows(i).Cells(73).Value.ToString
                If hora173ty = "" Then
                    hora173ty = CType(False, String)

                End If
                classehorapro.M_hora173 = CType(hora173ty, Boolean)

                Dim hora174ty = gradegeral.Rows(i).Cells(74).Value.ToString
                If hora174ty = "" Then
                    hora174ty = CType(False, String)

                End If
                classehorapro.M_hora174 = CType(hora174ty, Boolean)

                Dim hora175ty = gradegeral.Rows(i).Cells(75).Value.ToString
                If hora175ty = "" Then
                    hora175ty = CType(False, String)

                End If
                classehorapro.M_hora175 = CType(hora175ty, Boolean)

                ' 18:00 sits at 2 + 72 + 0 + 2 = 76.
                Dim hora18ty = gradegeral.Rows(i).Cells(76).Value.ToString
                If hora18ty = "" Then
                    hora18ty = CType(False, String)

                End If
                classehorapro.M_hora18 = CType(hora18ty, Boolean)

                Dim hora181ty = gradegeral.Rows(i).Cells(77).Value.ToString
                If hora181ty = "" Then
                    hora181ty = CType(False, String)

                End If
                classehorapro.M_hora181 = CType(hora181ty, Boolean)


                Dim hora182ty = gradegeral.Rows(i).Cells(78).Value.ToString
                If hora182ty = "" Then
                    hora182ty = CType(False, String)

                End If
                classehorapro.M_hora182 = CType(hora182ty, Boolean)

                Dim hora183ty = gradegeral.Rows(i).Cells(79).Value.ToString
                If hora183ty = "" Then
                    hora183ty = CType(False, String)

                End If
                classehorapro.M_hora183 = CType(hora183ty, Boolean)


                Dim hora184ty = gradegeral.Rows(i).Cells(80).Value.ToString
                If hora184ty = "" Then
                    hora184ty = CType(False, String)

                End If
                classehorapro.M_hora184 = CType(hora184ty, Boolean)


                Dim hora185ty = gradegeral.Rows(i).Cells(81).Value.ToString
                If hora185ty = "" Then
                    hora185ty = CType(False, String)

                End If
                classehorapro.M_hora185 = CType(hora185ty, Boolean)

                ' 19:00 sits at 2 + 78 + 0 + 2 = 82.
                Dim hora19ty = gradegeral.Rows(i).Cells(82).Value.ToString
                If hora19ty = "" Then
                    hora19ty = CType(False, String)

                End If
                classehorapro.M_hora19 = CType(hora19ty, Boolean)

                Dim hora191ty = gradegeral.Rows(i).Cells(83).Value.ToString
                If hora191ty = "" Then
                    hora191ty = CType(False, String)

                End If
                classehorapro.M_hora191 = CType(hora191ty, Boolean)

                Dim hora192ty = gradegeral.Rows(i).Cells(84).Value.ToString
                If hora192ty = "" Then
                    hora192ty = CType(False, String)

                End If
                classehorapro.M_hora192 = CType(hora192ty, Boolean)

                Dim hora193ty = gradegeral.Rows(i).Cells(85).Value.ToString
                If hora193ty = "" Then
                    hora193ty = CType(False, String)

                End If
                classehorapro.M_hora193 = CType(hora193ty, Boolean)


                Dim hora194ty = gradegeral.Rows(i).Cells(86).Value.ToString
                If hora194ty = "" Then
                    hora194ty = CType(False, String)

                End If
                classehorapro.M_hora194 = CType(hora194ty, Boolean)


                Dim hora195ty = gradegeral.Rows(i).Cells(87).Value.ToString
                If hora195ty = "" Then
                    hora195ty = CType(False, String)

                End If
                classehorapro.M_hora195 = CType(hora195ty, Boolean)


                ' 20:00 sits at 2 + 84 + 0 + 2 = 88.
                Dim hora20ty = gradegeral.Rows(i).Cells(88).Value.ToString
                If hora20ty = "" Then
                    hora20ty = CType(False, String)

                End If
                classehorapro.M_hora20 = CType(hora20ty, Boolean)


                Dim hora201ty = gradegeral.Rows(i).Cells(89).Value.ToString
                If hora201ty = "" Then
                    hora201ty = CType(False, String)

                End If
                classehorapro.M_hora201 = CType(hora201ty, Boolean)


                Dim hora202ty = gradegeral.Rows(i).Cells(90).Value.ToString
                If hora202ty = "" Then
                    hora202ty = CType(False, String)

                End If
                classehorapro.M_hora202 = CType(hora202ty, Boolean)


                Dim hora203ty = gradegeral.Rows(i).Cells(91).Value.ToString
                If hora203ty = "" Then
                    hora203ty = CType(False, String)

                End If
                classehorapro.M_hora203 = CType(hora203ty, Boolean)


                Dim hora204ty = gradegeral.Rows(i).Cells(92).Value.ToString
                If hora204ty = "" Then
                    hora204ty = CType(False, String)

                End If
                classehorapro.M_hora204 = CType(hora204ty, Boolean)


                Dim hora205ty = gradegeral.Rows(i).Cells(93).Value.ToString
                If hora205ty = "" Then
                    hora205ty = CType(False, String)

                End If
                classehorapro.M_hora205 = CType(hora205ty, Boolean)

                ' 21:00 sits at 2 + 90 + 0 + 2 = 94.
                Dim hora21ty = gradegeral.Rows(i).Cells(94).Value.ToString
                If hora21ty = "" Then
                    hora21ty = CType(False, String)

                End If
                classehorapro.M_hora21 = CType(hora21ty, Boolean)

                Dim hora211ty = gradegeral.Rows(i).Cells(95).Value.ToString
                If hora211ty = "" Then
                    hora211ty = CType(False, String)

                End If
                classehorapro.M_hora211 = CType(hora211ty, Boolean)

                Dim hora212ty = gradegeral.Rows(i).Cells(96).Value.ToString
                If hora212ty = "" Then
                    hora212ty = CType(False, String)

                End If
                classehorapro.M_hora212 = CType(hora212ty, Boolean)


                Dim hora213ty = gradegeral.Rows(i).Cells(97).Value.ToString
                If hora213ty = "" Then
                    hora213ty = CType(False, String)

                End If
                classehorapro.M_hora213 = CType(hora213ty, Boolean)


                Dim hora214ty = gradegeral.Rows(i).Cells(98).Value.ToString
                If hora214ty = "" Then
                    hora214ty = CType(False, String)

                End If
                classehorapro.M_hora214 = CType(hora214ty, Boolean)


                Dim hora215ty = gradegeral.Rows(i).Cells(99).Value.ToString
                If hora215ty = "" Then
                    hora215ty = CType(False, String)

                End If
                classehorapro.M_hora215 = CType(hora215ty, Boolean)

                ' 22:00 sits at 2 + 96 + 0 + 2 = 100, the start of the last full hour.
                Dim hora22ty = gradegeral.Rows(i).Cells(100).Value.ToString
                If hora22ty = "" Then
                    hora22ty = CType(False, String)

                End If
                classehorapro.M_hora22 = CType(hora22ty, Boolean)

                Dim hora221ty = gradegeral.Rows(i).Cells(101).Value.ToString
                If hora221ty = "" Then
                    hora221ty = CType(False, String)

                End If
                classehorapro.M_hora221 = CType(hora221ty, Boolean)

                Dim hora222ty = gradegeral.Rows(i).Cells(102).Value.ToString
                If hora222ty = "" Then
                    hora222ty = CType(False, String)

                End If
                classehorapro.M_hora222 = CType(hora222ty, Boolean)

                Dim hora223ty = gradegeral.Rows(i).Cells(103).Value.ToString
                If hora223ty = "" Then
                    hora223ty = CType(False, String)

                End If
                classehorapro.M_hora223 = CType(hora223ty, Boolean)

                Dim hora224ty = gradegeral.Rows(i).Cells(104).Value.ToString
                If hora224ty = "" Then
                    hora224ty = CType(False, String)

                End If
                classehorapro.M_hora224 = CType(hora224ty, Boolean)

                Dim hora225ty = gradegeral.Rows(i).Cells(105).Value.ToString
                If hora225ty = "" Then
                    hora225ty = CType(False, String)

                End If
                classehorapro.M_hora225 = CType(hora225ty, Boolean)

                ' Cells(106) is the last cell of a row that has 107 columns. An index of 107 would
                ' throw ArgumentOutOfRangeException.
                Dim hora23ty = gradegeral.Rows(i).Cells(106).Value.ToString
                If hora23ty = "" Then
                    hora23ty = CType(False, String)

                End If
                ' At this point all 103 slot members have been set for this row, from M_hora6 to
                ' M_hora23, each from its own cell.
                classehorapro.M_hora23 = CType(hora23ty, Boolean)

                ' The lowercase combo text is the day's table name, for example "Terca" gives
                ' "terca".
                classehorapro.M_diadasemana = ComboBox1.Text.ToLower
                ' The id is read from the hidden column 1. This is why that column is kept in the
                ' grid and only hidden.
                classehorapro.M_id = gradegeral.Rows(i).Cells(1).Value.ToString

                classehorapro.M_diadasemana = ComboBox1.Text.ToLower


                ' classehorapro is one instance shared by all rows. Every M_ member set above is
                ' set again for each row before this call, so no slot value carries over from the
                ' previous professional.
                classehorapro.alterar()

            Next


            ' This message is shown once for the whole grid after the loop, not once per
            ' professional.
            MessageBox.Show("Profissional ALTERADO COM SUCESSO")


        End If

    End Sub

    ''' <summary>
    ''' Reloads the grid for the chosen day and resets the day boxes so that only that day is
    ''' ticked.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Clearing first leaves the columns built below as the only ones in the grid. Without it,
        ' each change of day would add another 107 columns after the existing ones, and the cell
        ' indexes read by the save would point at the old set.
        gradegeral.Columns.Clear()
        ' Clearing the boxes raises their CheckedChanged handlers. The one whose day matches the
        ' combo text puts its tick back, so the box of the day being edited never stays cleared.
        cksegunda.Checked = False
        ckterca.Checked = False
        ckquarta.Checked = False
        ckquinta.Checked = False
        cksexta.Checked = False
        cksabado.Checked = False
        ' The order of the seven assignments does not matter, because each CheckedChanged handler
        ' looks only at its own box and the combo text.
        ckdomingo.Checked = False

        ' The day is chosen here by SelectedIndex, while the CheckedChanged handlers and the save
        ' use ComboBox1.Text. Both the order of the items and their captions must therefore stay
        ' as they are.
        If ComboBox1.SelectedIndex = 0 Then

            ' Maps the combo index back to the Weekday numbering used by the Select Case below.
            ' Index 0 (Segunda) becomes 2, and index 6 (Domingo) becomes 1.
            quediaehj = 2
            ' Index 0, Segunda, maps back to weekday 2.
            cksegunda.Checked = True

        ElseIf ComboBox1.SelectedIndex = 1 Then
            quediaehj = 3
            ckterca.Checked = True
        ElseIf ComboBox1.SelectedIndex = 2 Then
            quediaehj = 4
            ckquarta.Checked = True
        ElseIf ComboBox1.SelectedIndex = 3 Then
            quediaehj = 5
            ckquinta.Checked = True
        ElseIf ComboBox1.SelectedIndex = 4 Then
            quediaehj = 6
            cksexta.Checked = True
        ElseIf ComboBox1.SelectedIndex = 5 Then
            quediaehj = 7
            cksabado.Checked = True
        ElseIf ComboBox1.SelectedIndex = 6 Then
            ' Index 6, Domingo, maps back to weekday 1. It is the one index that does not follow
            ' weekday = index + 2.
            quediaehj = 1
            ckdomingo.Checked = True

        End If


        ' When no item is selected (index -1), none of the branches above match. quediaehj keeps
        ' its last value and the same day is loaded again.
        Select Case quediaehj

            Case 2
                ' These are the same seven queries as in Form4_Load. A change to the field list
                ' must be made in both places, because the columns built below expect these exact
                ' field names.
                sqlstring = "Select  profissional.nome,segunda.idfuncionario,segunda.hora6,segunda.hora61,segunda.hora62,segunda.hora63,segunda.hora64,segunda.hora65,segunda.hora7,segunda.hora71,segunda.hora72,segunda.hora73,segunda.hora74,segunda.hora75,segunda.hora8,segunda.hora81,segunda.hora82,segunda.hora83,segunda.hora84,segunda.hora85,segunda.hora9,segunda.hora91,segunda.hora92,segunda.hora93,segunda.hora94,segunda.hora95,segunda.hora10,segunda.hora101,segunda.hora102,segunda.hora103,segunda.hora104,segunda.hora105,segunda.hora11,segunda.hora111,segunda.hora112,segunda.hora113,segunda.hora114,segunda.hora115,segunda.hora12,segunda.hora121,segunda.hora122,segunda.hora123,segunda.hora124,segunda.hora125,segunda.hora13,segunda.hora131,segunda.hora132,segunda.hora133,segunda.hora134,segunda.hora135,segunda.hora14,segunda.hora141,segunda.hora142,segunda.hora143,segunda.hora144,segunda.hora145,segunda.hora15,segunda.hora151,segunda.hora152,segunda.hora153,segunda.hora154,segunda.hora155,segunda.hora16,segunda.hora161,segunda.hora162,segunda.hora163,segunda.hora164,segunda.hora165,segunda.hora17,segunda.hora171,segunda.hora172,segunda.hora173,segunda.hora174,segunda.hora175,segunda.hora18,segunda.hora181,segunda.hora182,segunda.hora183,segunda.hora184,segunda.hora185,segunda.hora19,segunda.hora191,segunda.hora192,segunda.hora193,segunda.hora194,segunda.hora195,segunda.hora20,segunda.hora201,segunda.hora202,segunda.hora203,segunda.hora204,segunda.hora205,segunda.hora21,segunda.hora211,segunda.hora212,segunda.hora213,segunda.hora214,segunda.hora215,segunda.hora22,segunda.hora221,segunda.hora222,segunda.hora223,segunda.hora224,segunda.hora225,segunda.hora23 from segunda,profissional where profissional.ferias='N' and profissional.idfuncionario=segunda.idfuncionario order by nome"

            Case 3
                sqlstring = "Select  profissional.nome,terca.idfuncionario,terca.hora6,terca.hora61,terca.hora62,terca.hora63,terca.hora64,terca.hora65,terca.hora7,terca.hora71,terca.hora72,terca.hora73,terca.hora74,terca.hora75,terca.hora8,terca.hora81,terca.hora82,terca.hora83,terca.hora84,terca.hora85,terca.hora9,terca.hora91,terca.hora92,terca.hora93,terca.hora94,terca.hora95,terca.hora10,terca.hora101,terca.hora102,terca.hora103,terca.hora104,terca.hora105,terca.hora11,terca.hora111,terca.hora112,terca.hora113,terca.hora114,terca.hora115,terca.hora12,terca.hora121,terca.hora122,terca.hora123,terca.hora124,terca.hora125,terca.hora13,terca.hora131,terca.hora132,terca.hora133,terca.hora134,terca.hora135,terca.hora14,terca.hora141,terca.hora142,terca.hora143,terca.hora144,terca.hora145,terca.hora15,terca.hora151,terca.hora152,terca.hora153,terca.hora154,terca.hora155,terca.hora16,terca.hora161,terca.hora162,terca.hora163,terca.hora164,terca.hora165,terca.hora17,terca.hora171,terca.hora172,terca.hora173,terca.hora174,terca.hora175,terca.hora18,terca.hora181,terca.hora182,terca.hora183,terca.hora184,terca.hora185,terca.hora19,terca.hora191,terca.hora192,terca.hora193,terca.hora194,terca.hora195,terca.hora20,terca.hora201,terca.hora202,terca.hora203,terca.hora204,terca.hora205,terca.hora21,terca.hora211,terca.hora212,terca.hora213,terca.hora214,terca.hora215,terca.hora22,terca.hora221,terca.hora222,terca.hora223,terca.hora224,terca.hora225,terca.hora23 from terca,profissional where profissional.ferias='N' and profissional.idfuncionario=terca.idfuncionario order by nome"

            Case 4
                sqlstring = "Select  profissional.nome,quarta.idfuncionario,quarta.hora6,quarta.hora61,quarta.hora62,quarta.hora63,quarta.hora64,quarta.hora65,quarta.hora7,quarta.hora71,quarta.hora72,quarta.hora73,quarta.hora74,quarta.hora75,quarta.hora8,quarta.hora81,quarta.hora82,quarta.hora83,quarta.hora84,quarta.hora85,quarta.hora9,quarta.hora91,quarta.hora92,quarta.hora93,quarta.hora94,quarta.hora95,quarta.hora10,quarta.hora101,quarta.hora102,quarta.hora103,quarta.hora104,quarta.hora105,quarta.hora11,quarta.hora111,quarta.hora112,quarta.hora113,quarta.hora114,quarta.hora115,quarta.hora12,quarta.hora121,quarta.hora122,quarta.hora123,quarta.hora124,quarta.hora125,quarta.hora13,quarta.hora131,quarta.hora132,quarta.hora133,quarta.hora134,quarta.hora135,quarta.hora14,quarta.hora141,quarta.hora142,quarta.hora143,quarta.hora144,quarta.hora145,quarta.hora15,quarta.hora151,quarta.hora152,quarta.hora153,quarta.hora154,quarta.hora155,quarta.hora16,quarta.hora161,quarta.hora162,quarta.hora163,quarta.hora164,quarta.hora165,quarta.hora17,quarta.hora171,quarta.hora172,quarta.hora173,quarta.hora174,quarta.hora175,quarta.hora18,quarta.hora181,quarta.hora182,quarta.hora183,quarta.hora184,quarta.hora185,quarta.hora19,quarta.hora191,quarta.hora192,quarta.hora193,quarta.hora194,quarta.hora195,quarta.hora20,quarta.hora201,quarta.hora202,quarta.hora203,quarta.hora204,quarta.hora205,quarta.hora21,quarta.hora211,quarta.hora212,quarta.hora213,quarta.hora214,quarta.hora215,quarta.hora22,quarta.hora221,quarta.hora222,quarta.hora223,quarta.hora224,quarta.hora225,quarta.hora23 from quarta,profissional where profissional.ferias='N' and profissional.idfuncionario=quarta.idfuncionario order by nome"

            Case 5
                sqlstring = "Select  profissional.nome,quinta.idfuncionario,quinta.hora6,quinta.hora61,quinta.hora62,quinta.hora63,quinta.hora64,quinta.hora65,quinta.hora7,quinta.hora71,quinta.hora72,quinta.hora73,quinta.hora74,quinta.hora75,quinta.hora8,quinta.hora81,quinta.hora82,quinta.hora83,quinta.hora84,quinta.hora85,quinta.hora9,quinta.hora91,quinta.hora92,quinta.hora93,quinta.hora94,quinta.hora95,quinta.hora10,quinta.hora101,quinta.hora102,quinta.hora103,quinta.hora104,quinta.hora105,quinta.hora11,quinta.hora111,quinta.hora112,quinta.hora113,quinta.hora114,quinta.hora115,quinta.hora12,quinta.hora121,quinta.hora122,quinta.hora123,quinta.hora124,quinta.hora125,quinta.hora13,quinta.hora131,quinta.hora132,quinta.hora133,quinta.hora134,quinta.hora135,quinta.hora14,quinta.hora141,quinta.hora142,quinta.hora143,quinta.hora144,quinta.hora145,quinta.hora15,quinta.hora151,quinta.hora152,quinta.hora153,quinta.hora154,quinta.hora155,quinta.hora16,quinta.hora161,quinta.hora162,quinta.hora163,quinta.hora164,quinta.hora165,quinta.hora17,quinta.hora171,quinta.hora172,quinta.hora173,quinta.hora174,quinta.hora175,quinta.hora18,quinta.hora181,quinta.hora182,quinta.hora183,quinta.hora184,quinta.hora185,quinta.hora19,quinta.hora191,quinta.hora192,quinta.hora193,quinta.hora194,quinta.hora195,quinta.hora20,quinta.hora201,quinta.hora202,quinta.hora203,quinta.hora204,quinta.hora205,quinta.hora21,quinta.hora211,quinta.hora212,quinta.hora213,quinta.hora214,quinta.hora215,quinta.hora22,quinta.hora221,quinta.hora222,quinta.hora223,quinta.hora224,quinta.hora225,quinta.hora23 from quinta,profissional where profissional.ferias='N' and profissional.idfuncionario=quinta.idfuncionario order by nome"

            Case 6
                sqlstring = "Select  profissional.nome,sexta.idfuncionario,sexta.hora6,sexta.hora61,sexta.hora62,sexta.hora63,sexta.hora64,sexta.hora65,sexta.hora7,sexta.hora71,sexta.hora72,sexta.hora73,sexta.hora74,sexta.hora75,sexta.hora8,sexta.hora81,sexta.hora82,sexta.hora83,sexta.hora84,sexta.hora85,sexta.hora9,sexta.hora91,sexta.hora92,sexta.hora93,sexta.hora94,sexta.hora95,sexta.hora10,sexta.hora101,sexta.hora102,sexta.hora103,sexta.hora104,sexta.hora105,sexta.hora11,sexta.hora111,sexta.hora112,sexta.hora113,sexta.hora114,sexta.hora115,sexta.hora12,sexta.hora121,sexta.hora122,sexta.hora123,sexta.hora124,sexta.hora125,sexta.hora13,sexta.hora131,sexta.hora132,sexta.hora133,sexta.hora134,sexta.hora135,sexta.hora14,sexta.hora141,sexta.hora142,sexta.hora143,sexta.hora144,sexta.hora145,sexta.hora15,sexta.hora151,sexta.hora152,sexta.hora153,sexta.hora154,sexta.hora155,sexta.hora16,sexta.hora161,sexta.hora162,sexta.hora163,sexta.hora164,sexta.hora165,sexta.hora17,sexta.hora171,sexta.hora172,sexta.hora173,sexta.hora174,sexta.hora175,sexta.hora18,sexta.hora181,sexta.hora182,sexta.hora183,sexta.hora184,sexta.hora185,sexta.hora19,sexta.hora191,sexta.hora192,sexta.hora193,sexta.hora194,sexta.hora195,sexta.hora20,sexta.hora201,sexta.hora202,sexta.hora203,sexta.hora204,sexta.hora205,sexta.hora21,sexta.hora211,sexta.hora212,sexta.hora213,sexta.hora214,sexta.hora215,sexta.hora22,sexta.hora221,sexta.hora222,sexta.hora223,sexta.hora224,sexta.hora225,sexta.hora23 from sexta,profissional where profissional.ferias='N' and profissional.idfuncionario=sexta.idfuncionario order by nome"

            Case 7
                sqlstring = "Select  profissional.nome,sabado.idfuncionario,sabado.hora6,sabado.hora61,sabado.hora62,sabado.hora63,sabado.hora64,sabado.hora65,sabado.hora7,sabado.hora71,sabado.hora72,sabado.hora73,sabado.hora74,sabado.hora75,sabado.hora8,sabado.hora81,sabado.hora82,sabado.hora83,sabado.hora84,sabado.hora85,sabado.hora9,sabado.hora91,sabado.hora92,sabado.hora93,sabado.hora94,sabado.hora95,sabado.hora10,sabado.hora101,sabado.hora102,sabado.hora103,sabado.hora104,sabado.hora105,sabado.hora11,sabado.hora111,sabado.hora112,sabado.hora113,sabado.hora114,sabado.hora115,sabado.hora12,sabado.hora121,sabado.hora122,sabado.hora123,sabado.hora124,sabado.hora125,sabado.hora13,sabado.hora131,sabado.hora132,sabado.hora133,sabado.hora134,sabado.hora135,sabado.hora14,sabado.hora141,sabado.hora142,sabado.hora143,sabado.hora144,sabado.hora145,sabado.hora15,sabado.hora151,sabado.hora152,sabado.hora153,sabado.hora154,sabado.hora155,sabado.hora16,sabado.hora161,sabado.hora162,sabado.hora163,sabado.hora164,sabado.hora165,sabado.hora17,sabado.hora171,sabado.hora172,sabado.hora173,sabado.hora174,sabado.hora175,sabado.hora18,sabado.hora181,sabado.hora182,sabado.hora183,sabado.hora184,sabado.hora185,sabado.hora19,sabado.hora191,sabado.hora192,sabado.hora193,sabado.hora194,sabado.hora195,sabado.hora20,sabado.hora201,sabado.hora202,sabado.hora203,sabado.hora204,sabado.hora205,sabado.hora21,sabado.hora211,sabado.hora212,sabado.hora213,sabado.hora214,sabado.hora215,sabado.hora22,sabado.hora221,sabado.hora222,sabado.hora223,sabado.hora224,sabado.hora225,sabado.hora23 from sabado,profissional where profissional.ferias='N' and profissional.idfuncionario=sabado.idfuncionario order by nome"

            Case 1
                ' This is the query for Sunday, reached when the combo index is 6.
                sqlstring = "Select  profissional.nome,domingo.idfuncionario,domingo.hora6,domingo.hora61,domingo.hora62,domingo.hora63,domingo.hora64,domingo.hora65,domingo.hora7,domingo.hora71,domingo.hora72,domingo.hora73,domingo.hora74,domingo.hora75,domingo.hora8,domingo.hora81,domingo.hora82,domingo.hora83,domingo.hora84,domingo.hora85,domingo.hora9,domingo.hora91,domingo.hora92,domingo.hora93,domingo.hora94,domingo.hora95,domingo.hora10,domingo.hora101,domingo.hora102,domingo.hora103,domingo.hora104,domingo.hora105,domingo.hora11,domingo.hora111,domingo.hora112,domingo.hora113,domingo.hora114,domingo.hora115,domingo.hora12,domingo.hora121,domingo.hora122,domingo.hora123,domingo.hora124,domingo.hora125,domingo.hora13,domingo.hora131,domingo.hora132,domingo.hora133,domingo.hora134,domingo.hora135,domingo.hora14,domingo.hora141,domingo.hora142,domingo.hora143,domingo.hora144,domingo.hora145,domingo.hora15,domingo.hora151,domingo.hora152,domingo.hora153,domingo.hora154,domingo.hora155,domingo.hora16,domingo.hora161,domingo.hora162,domingo.hora163,domingo.hora164,domingo.hora165,domingo.hora17,domingo.hora171,domingo.hora172,domingo.hora173,domingo.hora174,domingo.hora175,domingo.hora18,domingo.hora181,domingo.hora182,domingo.hora183,domingo.hora184,domingo.hora185,domingo.hora19,domingo.hora191,domingo.hora192,domingo.hora193,domingo.hora194,domingo.hora195,domingo.hora20,domingo.hora201,domingo.hora202,domingo.hora203,domingo.hora204,domingo.hora205,domingo.hora21,domingo.hora211,domingo.hora212,domingo.hora213,domingo.hora214,domingo.hora215,domingo.hora22,domingo.hora221,domingo.hora222,domingo.hora223,domingo.hora224,domingo.hora225,domingo.hora23 from domingo,profissional where profissional.ferias='N' and profissional.idfuncionario=domingo.idfuncionario order by nome"

        End Select


        ' If Consulta throws here, the columns have already been cleared and the boxes reset. The
        ' grid then shows no columns until the next successful load.
        dt = Consulta(sqlstring)

        ' New column objects are made on each selection. The ones removed by Columns.Clear are not
        ' reused.
        Dim nome As New DataGridViewTextBoxColumn(), idfunc As New DataGridViewTextBoxColumn()
        nome.DataPropertyName = "nome"
        nome.HeaderText = "Nome"
        nome.Width = 120
        idfunc.DataPropertyName = "idfuncionario"
        idfunc.HeaderText = "Id"
        idfunc.Width = 50
        ' As in Form4_Load, the order of this declaration does not decide where a column appears.
        Dim Texto1 As New DataGridViewCheckBoxColumn(), Text2 As New DataGridViewCheckBoxColumn, Text4 As New DataGridViewCheckBoxColumn, Text9 As New DataGridViewCheckBoxColumn, Text10 As New DataGridViewCheckBoxColumn, Text11 As New DataGridViewCheckBoxColumn, Text12 As New DataGridViewCheckBoxColumn, Text23 As New DataGridViewCheckBoxColumn, Text28 As New DataGridViewCheckBoxColumn, Text35 As New DataGridViewCheckBoxColumn, Text37 As New DataGridViewCheckBoxColumn, Text38 As New DataGridViewCheckBoxColumn, Text48 As New DataGridViewCheckBoxColumn, Text49 As New DataGridViewCheckBoxColumn, Text58 As New DataGridViewCheckBoxColumn, Text59 As New DataGridViewCheckBoxColumn, Text60 As New DataGridViewCheckBoxColumn, Text66 As New DataGridViewCheckBoxColumn, Text67 As New DataGridViewCheckBoxColumn, Text68 As New DataGridViewCheckBoxColumn, Text69 As New DataGridViewCheckBoxColumn, Text70 As New DataGridViewCheckBoxColumn, Text71 As New DataGridViewCheckBoxColumn, Text72 As New DataGridViewCheckBoxColumn, Text73 As New DataGridViewCheckBoxColumn, Text74 As New DataGridViewCheckBoxColumn, Text75 As New DataGridViewCheckBoxColumn, Text77 As New DataGridViewCheckBoxColumn, Text78 As New DataGridViewCheckBoxColumn, Text79 As New DataGridViewCheckBoxColumn, Text80 As New DataGridViewCheckBoxColumn, Text81 As New DataGridViewCheckBoxColumn, Text82 As New DataGridViewCheckBoxColumn, Text83 As New DataGridViewCheckBoxColumn, Text84 As New DataGridViewCheckBoxColumn, Text85 As New DataGridViewCheckBoxColumn, Text86 As New DataGridViewCheckBoxColumn, Text87 As New DataGridViewCheckBoxColumn, Text88 As New DataGridViewCheckBoxColumn, Text89 As New DataGridViewCheckBoxColumn, Text90 As New DataGridViewCheckBoxColumn, Text91 As New DataGridViewCheckBoxColumn, Text92 As New DataGridViewCheckBoxColumn, Text93 As New DataGridViewCheckBoxColumn, Text94 As New DataGridViewCheckBoxColumn, Text95 As New DataGridViewCheckBoxColumn, Text96 As New DataGridViewCheckBoxColumn, Text98 As New DataGridViewCheckBoxColumn, Text99 As New DataGridViewCheckBoxColumn, Text100 As New DataGridViewCheckBoxColumn, Text101 As New DataGridViewCheckBoxColumn, Text102 As New DataGridViewCheckBoxColumn, Text103 As New DataGridViewCheckBoxColumn, Text104 As New DataGridViewCheckBoxColumn, Text105 As New DataGridViewCheckBoxColumn, Text106 As New DataGridViewCheckBoxColumn, Text107 As New DataGridViewCheckBoxColumn

        ' Here the text columns and the long Dim come before the With, and Text27 and Text271 are
        ' declared before any column is set up. Where each one is declared has no effect; only the
        ' AddRange order does.
        With gradegeral.Columns
            'dois campos hora74
            Dim Text27 As New DataGridViewCheckBoxColumn

            Dim Text271 As New DataGridViewCheckBoxColumn



            Texto1.HeaderText = "6:00"
            Texto1.DataPropertyName = "hora6"
            Texto1.Width = 41

            Text2.HeaderText = "6:10"
            Text2.DataPropertyName = "hora61"
            Text2.Width = 41

            Text4.HeaderText = "6:20"
            Text4.DataPropertyName = "hora62"
            Text4.Width = 41

            Text12.HeaderText = "6:30"
            Text12.DataPropertyName = "hora63"
            Text12.Width = 41

            Text23.HeaderText = "6:40"
            Text23.DataPropertyName = "hora64"
            Text23.Width = 41

            Text35.HeaderText = "6:50"
            Text35.DataPropertyName = "hora65"
            Text35.Width = 41

            Text37.HeaderText = "7:00"
            Text37.DataPropertyName = "hora7"
            Text37.Width = 41

            Text48.HeaderText = "7:10"
            Text48.DataPropertyName = "hora71"
            Text48.Width = 41

            Text58.HeaderText = "7:20"
            Text58.DataPropertyName = "hora72"
            Text58.Width = 41

            Text66.HeaderText = "7:30"
            Text66.DataPropertyName = "hora73"
            Text66.Width = 41


            ' Text27 is the first hora74 column, at index 12, and it is the one the save reads.
            Text27.HeaderText = "7:40"
            Text27.DataPropertyName = "hora74"
            Text27.Width = 41


            ' Text271 is the second hora74 column, at index 13, bound to the same field as Text27.
            Text271.HeaderText = "7:40"
            Text271.DataPropertyName = "hora74"
            Text271.Width = 41

            Text9.HeaderText = "7:50"
            Text9.DataPropertyName = "hora75"
            Text9.Width = 41

            Text10.HeaderText = "8:00"
            Text10.DataPropertyName = "hora8"
            Text10.Width = 41

            ' Text10b gives the second 8:00 column at index 16 here too, so both builders put
            ' every slot at the same index.
            Dim Text10b As New DataGridViewCheckBoxColumn
            Text10b.HeaderText = "8:00"
            Text10b.DataPropertyName = "hora8"
            Text10b.Width = 41

            Text11.HeaderText = "8:10"
            Text11.DataPropertyName = "hora81"
            Text11.Width = 41

            Text28.HeaderText = "8:20"
            Text28.DataPropertyName = "hora82"
            Text28.Width = 41

            Text38.HeaderText = "8:30"
            Text38.DataPropertyName = "hora83"
            Text38.Width = 41

            Text49.HeaderText = "8:40"
            Text49.DataPropertyName = "hora84"
            Text49.Width = 41

            Text59.HeaderText = "8:50"
            Text59.DataPropertyName = "hora85"
            Text59.Width = 41

            Text60.HeaderText = "9:00"
            Text60.DataPropertyName = "hora9"
            Text60.Width = 41

            Text67.HeaderText = "9:10"
            Text67.DataPropertyName = "hora91"
            Text67.Width = 41

            Text68.HeaderText = "9:20"
            Text68.DataPropertyName = "hora92"
            Text68.Width = 41

            Text69.HeaderText = "9:30"
            Text69.DataPropertyName = "hora93"
            Text69.Width = 41

            Text70.HeaderText = "9:40"
            Text70.DataPropertyName = "hora94"
            Text70.Width = 41


            Text71.HeaderText = "9:50"
            Text71.DataPropertyName = "hora95"
            Text71.Width = 41

            Text72.HeaderText = "10:00"
            Text72.DataPropertyName = "hora10"
            Text72.Width = 41

            Text73.HeaderText = "10:10"
            Text73.DataPropertyName = "hora101"
            Text73.Width = 41

            Text74.HeaderText = "10:20"
            Text74.DataPropertyName = "hora102"
            Text74.Width = 41

            Text75.HeaderText = "10:30"
            Text75.DataPropertyName = "hora103"
            Text75.Width = 41


            Text77.HeaderText = "10:40"
            Text77.DataPropertyName = "hora104"
            Text77.Width = 41

            Text78.HeaderText = "10:50"
            Text78.DataPropertyName = "hora105"
            Text78.Width = 41

            Text79.HeaderText = "11:00"
            Text79.DataPropertyName = "hora11"
            Text79.Width = 41

            Text80.HeaderText = "11:10"
            Text80.DataPropertyName = "hora111"
            Text80.Width = 41

            Text81.HeaderText = "11:20"
            Text81.DataPropertyName = "hora112"
            Text81.Width = 41


            Text82.HeaderText = "11:30"
            Text82.DataPropertyName = "hora113"
            Text82.Width = 41

            Text83.HeaderText = "11:40"
            Text83.DataPropertyName = "hora114"
            Text83.Width = 41

            Text84.HeaderText = "11:50"
            Text84.DataPropertyName = "hora115"
            Text84.Width = 41

            Text85.HeaderText = "12:00"
            Text85.DataPropertyName = "hora12"
            Text85.Width = 41

            Text86.HeaderText = "12:10"
            Text86.DataPropertyName = "hora121"
            Text86.Width = 41


            Text87.HeaderText = "12:20"
            Text87.DataPropertyName = "hora122"
            Text87.Width = 41

            Text88.HeaderText = "12:30"
            Text88.DataPropertyName = "hora123"
            Text88.Width = 41

            Text89.HeaderText = "12:40"
            Text89.DataPropertyName = "hora124"
            Text89.Width = 41

            Text90.HeaderText = "12:50"
            Text90.DataPropertyName = "hora125"
            Text90.Width = 41

            Text91.HeaderText = "13:00"
            Text91.DataPropertyName = "hora13"
            Text91.Width = 41

            Text92.HeaderText = "13:10"
            Text92.DataPropertyName = "hora131"
            Text92.Width = 41

            Text93.HeaderText = "13:20"
            Text93.DataPropertyName = "hora132"
            Text93.Width = 41

            Text94.HeaderText = "13:30"
            Text94.DataPropertyName = "hora133"
            Text94.Width = 41


            Text95.HeaderText = "13:40"
            Text95.DataPropertyName = "hora134"
            Text95.Width = 41


            Text96.HeaderText = "13:50"
            Text96.DataPropertyName = "hora135"
            Text96.Width = 41

            Text98.HeaderText = "14:00"
            Text98.DataPropertyName = "hora14"
            Text98.Width = 41

            Text99.HeaderText = "14:10"
            Text99.DataPropertyName = "hora141"
            Text99.Width = 41

            Text100.HeaderText = "14:20"
            Text100.DataPropertyName = "hora142"
            Text100.Width = 41


            Text101.HeaderText = "14:30"
            Text101.DataPropertyName = "hora143"
            Text101.Width = 41

            Text102.HeaderText = "14:40"
            Text102.DataPropertyName = "hora144"
            Text102.Width = 41

            Text103.HeaderText = "14:50"
            Text103.DataPropertyName = "hora145"
            Text103.Width = 41

            ' 15:00 sits at index 58 in this builder as well, matching the cell the save reads.
            Text104.HeaderText = "15:00"
            Text104.DataPropertyName = "hora15"
            Text104.Width = 41

            Text105.HeaderText = "15:10"
            Text105.DataPropertyName = "hora151"
            Text105.Width = 41

            Text106.HeaderText = "15:20"
            Text106.DataPropertyName = "hora152"
            Text106.Width = 41

            Text107.HeaderText = "15:30"
            Text107.DataPropertyName = "hora153"
            Text107.Width = 41

            Dim Text108 As New DataGridViewCheckBoxColumn
            Text108.HeaderText = "15:40"
            Text108.DataPropertyName = "hora154"
            Text108.Width = 41

            Dim Text109 As New DataGridViewCheckBoxColumn
            Text109.HeaderText = "15:50"
            Text109.DataPropertyName = "hora155"
            Text109.Width = 41

            Dim Text110 As New DataGridViewCheckBoxColumn
            Text110.HeaderText = "16:00"
            Text110.DataPropertyName = "hora16"
            Text110.Width = 41

            Dim Text111 As New DataGridViewCheckBoxColumn
            Text111.HeaderText = "16:10"
            Text111.DataPropertyName = "hora161"
            Text111.Width = 41

            Dim Text112 As New DataGridViewCheckBoxColumn
            Text112.HeaderText = "16:20"
            Text112.DataPropertyName = "hora162"
            Text112.Width = 41

            Dim Text113 As New DataGridViewCheckBoxColumn
            Text113.HeaderText = "16:30"
            Text113.DataPropertyName = "hora163"
            Text113.Width = 41

            Dim Text114 As New DataGridViewCheckBoxColumn
            Text114.HeaderText = "16:40"
            Text114.DataPropertyName = "hora164"
            Text114.Width = 41

            Dim Text115 As New DataGridViewCheckBoxColumn
            Text115.HeaderText = "16:50"
            Text115.DataPropertyName = "hora165"
            Text115.Width = 41

            Dim Text116 As New DataGridViewCheckBoxColumn
            Text116.HeaderText = "17:00"
            Text116.DataPropertyName = "hora17"
            Text116.Width = 41

            Dim Text117 As New DataGridViewCheckBoxColumn
            Text117.HeaderText = "17:10"
            Text117.DataPropertyName = "hora171"
            Text117.Width = 41

            Dim Text118 As New DataGridViewCheckBoxColumn
            Text118.HeaderText = "17:20"
            Text118.DataPropertyName = "hora172"
            Text118.Width = 41

            Dim Text119 As New DataGridViewCheckBoxColumn
            Text119.HeaderText = "17:30"
            Text119.DataPropertyName = "hora173"
            Text119.Width = 41

            Dim Text120 As New DataGridViewCheckBoxColumn
            Text120.HeaderText = "17:40"
            Text120.DataPropertyName = "hora174"
            Text120.Width = 41

            Dim Text121 As New DataGridViewCheckBoxColumn
            Text121.HeaderText = "17:50"
            Text121.DataPropertyName = "hora175"
            Text121.Width = 41

            Dim Text122 As New DataGridViewCheckBoxColumn
            Text122.HeaderText = "18:00"
            Text122.DataPropertyName = "hora18"
            Text122.Width = 41

            Dim Text123 As New DataGridViewCheckBoxColumn
            Text123.HeaderText = "18:10"
            Text123.DataPropertyName = "hora181"
            Text123.Width = 41

            Dim Text124 As New DataGridViewCheckBoxColumn
            Text124.HeaderText = "18:20"
            Text124.DataPropertyName = "hora182"
            Text124.Width = 41

            Dim Text125 As New DataGridViewCheckBoxColumn
            Text125.HeaderText = "18:30"
            Text125.DataPropertyName = "hora183"
            Text125.Width = 41

            Dim Text126 As New DataGridViewCheckBoxColumn
            Text126.HeaderText = "18:40"
            Text126.DataPropertyName = "hora184"
            Text126.Width = 41

            Dim Text127 As New DataGridViewCheckBoxColumn
            Text127.HeaderText = "18:50"
            Text127.DataPropertyName = "hora185"
            Text127.Width = 41

            Dim Text128 As New DataGridViewCheckBoxColumn
            Text128.HeaderText = "19:00"
            Text128.DataPropertyName = "hora19"
            Text128.Width = 41

            Dim Text129 As New DataGridViewCheckBoxColumn
            Text129.HeaderText = "19:10"
            Text129.DataPropertyName = "hora191"
            Text129.Width = 41

            Dim Text130 As New DataGridViewCheckBoxColumn
            Text130.HeaderText = "19:20"
            Text130.DataPropertyName = "hora192"
            Text130.Width = 41

            Dim Text131 As New DataGridViewCheckBoxColumn
            Text131.HeaderText = "19:30"
            Text131.DataPropertyName = "hora193"
            Text131.Width = 41

            Dim Text132 As New DataGridViewCheckBoxColumn
            Text132.HeaderText = "19:40"
            Text132.DataPropertyName = "hora194"
            Text132.Width = 41

            Dim Text133 As New DataGridViewCheckBoxColumn
            Text133.HeaderText = "19:50"
            Text133.DataPropertyName = "hora195"
            Text133.Width = 41

            Dim Text134 As New DataGridViewCheckBoxColumn
            Text134.HeaderText = "20:00"
            Text134.DataPropertyName = "hora20"
            Text134.Width = 41

            Dim Text135 As New DataGridViewCheckBoxColumn
            Text135.HeaderText = "20:10"
            Text135.DataPropertyName = "hora201"
            Text135.Width = 41

            Dim Text136 As New DataGridViewCheckBoxColumn
            Text136.HeaderText = "20:20"
            Text136.DataPropertyName = "hora202"
            Text136.Width = 41

            Dim Text137 As New DataGridViewCheckBoxColumn
            Text137.HeaderText = "20:30"
            Text137.DataPropertyName = "hora203"
            Text137.Width = 41

            Dim Text138 As New DataGridViewCheckBoxColumn
            Text138.HeaderText = "20:40"
            Text138.DataPropertyName = "hora204"
            Text138.Width = 41

            Dim Text139 As New DataGridViewCheckBoxColumn
            Text139.HeaderText = "20:50"
            Text139.DataPropertyName = "hora205"
            Text139.Width = 41

            Dim Text140 As New DataGridViewCheckBoxColumn
            Text140.HeaderText = "21:00"
            Text140.DataPropertyName = "hora21"
            Text140.Width = 41

            Dim Text141 As New DataGridViewCheckBoxColumn
            Text141.HeaderText = "21:10"
            Text141.DataPropertyName = "hora211"
            Text141.Width = 41

            Dim Text142 As New DataGridViewCheckBoxColumn
            Text142.HeaderText = "21:20"
            Text142.DataPropertyName = "hora212"
            Text142.Width = 41

            Dim Text143 As New DataGridViewCheckBoxColumn
            Text143.HeaderText = "21:30"
            Text143.DataPropertyName = "hora213"
            Text143.Width = 41

            Dim Text144 As New DataGridViewCheckBoxColumn
            Text144.HeaderText = "21:40"
            Text144.DataPropertyName = "hora214"
            Text144.Width = 41

            Dim Text145 As New DataGridViewCheckBoxColumn
            Text145.HeaderText = "21:50"
            Text145.DataPropertyName = "hora215"
            Text145.Width = 41

            Dim Text146 As New DataGridViewCheckBoxColumn
            Text146.HeaderText = "22:00"
            Text146.DataPropertyName = "hora22"
            Text146.Width = 41

            Dim Text147 As New DataGridViewCheckBoxColumn
            Text147.HeaderText = "22:10"
            Text147.DataPropertyName = "hora221"
            Text147.Width = 41

            Dim Text148 As New DataGridViewCheckBoxColumn
            Text148.HeaderText = "22:20"
            Text148.DataPropertyName = "hora222"
            Text148.Width = 41

            Dim Text149 As New DataGridViewCheckBoxColumn
            Text149.HeaderText = "22:30"
            Text149.DataPropertyName = "hora223"
            Text149.Width = 41

            Dim Text150 As New DataGridViewCheckBoxColumn
            Text150.HeaderText = "22:40"
            Text150.DataPropertyName = "hora224"
            Text150.Width = 41

            Dim Text151 As New DataGridViewCheckBoxColumn
            Text151.HeaderText = "22:50"
            Text151.DataPropertyName = "hora225"
            Text151.Width = 41

            ' Text152 is the last column in this builder too, at the final index of 106.
            Dim Text152 As New DataGridViewCheckBoxColumn
            Text152.HeaderText = "23:00"
            Text152.DataPropertyName = "hora23"
            Text152.Width = 41

            ' This list must stay the same, in the same order, as the one in Form4_Load.
            ' Button1_Click reads cells by index no matter which of the two handlers built the
            ' grid.
            .AddRange(nome, idfunc, Texto1, Text2, Text4, Text12, Text23, Text35, Text37, Text48, Text58, Text66, Text27, Text271, Text9, Text10, Text10b, Text11, Text28, Text38, Text49, Text59, Text60, Text67, Text68, Text69, Text70, Text71, Text72, Text73, Text74, Text75, Text77, Text78, Text79, Text80, Text81, Text82, Text83, Text84, Text85, Text86, Text87, Text88, Text89, Text90, Text91, Text92, Text93, Text94, Text95, Text96, Text98, Text99, Text100, Text101, Text102, Text103, Text104, Text105, Text106, Text107, Text108, Text109, Text110, Text111, Text112, Text113, Text114, Text115, Text116, Text117, Text118, Text119, Text120, Text121, Text122, Text123, Text124, Text125, Text126, Text127, Text128, Text129, Text130, Text131, Text132, Text133, Text134, Text135, Text136, Text137, Text138, Text139, Text140, Text141, Text142, Text143, Text144, Text145, Text146, Text147, Text148, Text149, Text150, Text151, Text152)

        End With

        ' Setting DataSource after AddRange lets the table's fields fill the new columns by
        ' DataPropertyName. The table is the one Consulta has just returned.
        Me.gradegeral.DataSource = dt
        ' Hidden for the same reason as in Form4_Load: the save reads the id from cell 1.
        gradegeral.Columns(1).Visible = False


    End Sub

    ''' <summary>
    ''' Keeps the box of the day being edited ticked, because Button1_Click counts it in cont and
    ''' copy mode needs it plus at least one other box. Setting Checked back to True raises this
    ''' handler again, but Checked is then True and nothing more happens. The comparison uses the
    ''' combo item text exactly as listed, with a capital first letter.
    ''' </summary>
    Private Sub cksegunda_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cksegunda.CheckedChanged

        ' Only a change to unticked is handled. Ticking a box needs no check, because any ticked
        ' box is simply counted by Button1_Click.
        If cksegunda.Checked = False Then
            ' Example: with Segunda chosen, clearing cksegunda raises this handler with Checked
            ' False, the text matches, and the box is ticked again. With any other day chosen, the
            ' box just stays cleared.
            If Me.ComboBox1.Text = "Segunda" Then

                cksegunda.Checked = True

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same rule for Terca. The box stays ticked while Terca is the day being edited.
    ''' </summary>
    Private Sub ckterca_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckterca.CheckedChanged
        If ckterca.Checked = False Then
            ' Example: with Terca chosen, a user's click that clears ckterca is undone at once, so
            ' Button1_Click always counts the day being edited in cont.
            If Me.ComboBox1.Text = "Terca" Then

                ckterca.Checked = True

            End If

        End If
    End Sub

    ''' <summary>
    ''' Same rule for Quarta.
    ''' </summary>
    Private Sub ckquarta_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckquarta.CheckedChanged
        If ckquarta.Checked = False Then
            ' The text must be exactly "Quarta". A combo text that differs in letter case would
            ' not match, and the box could then be cleared.
            If Me.ComboBox1.Text = "Quarta" Then

                ckquarta.Checked = True

            End If

        End If
    End Sub

    ''' <summary>
    ''' Same rule for Quinta.
    ''' </summary>
    Private Sub ckquinta_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckquinta.CheckedChanged
        If ckquinta.Checked = False Then
            ' With Quinta chosen and only its box ticked, cont is 1 and Button1_Click saves.
            ' Ticking any other box then switches the click to copying quinta.
            If Me.ComboBox1.Text = "Quinta" Then

                ckquinta.Checked = True

            End If

        End If
    End Sub

    ''' <summary>
    ''' Same rule for Sexta.
    ''' </summary>
    Private Sub cksexta_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cksexta.CheckedChanged
        If cksexta.Checked = False Then
            ' Clearing cksexta while another day is chosen leaves it cleared, so sexta drops out
            ' of the next copy.
            If Me.ComboBox1.Text = "Sexta" Then

                cksexta.Checked = True

            End If

        End If
    End Sub

    ''' <summary>
    ''' Same rule for Sabado, written without an accent so that its lowercase form matches the table
    ''' name.
    ''' </summary>
    Private Sub cksabado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cksabado.CheckedChanged
        If cksabado.Checked = False Then
            ' Example: with Sabado chosen and Domingo ticked, clearing cksabado is undone, and a
            ' click copies sabado onto domingo.
            If Me.ComboBox1.Text = "Sabado" Then

                cksabado.Checked = True

            End If

        End If
    End Sub

    ''' <summary>
    ''' Same rule for Domingo.
    ''' </summary>
    Private Sub ckdomingo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckdomingo.CheckedChanged
        If ckdomingo.Checked = False Then
            ' Domingo is index 6 in the combo but weekday 1 in quediaehj. This handler uses only
            ' the text, so that difference does not matter here.
            If Me.ComboBox1.Text = "Domingo" Then

                ckdomingo.Checked = True

            End If

        End If
    End Sub

End Class
