Imports System.IO
''' <summary>
''' Form that loads time-clock records (horaponto joined with profissional) for a date range into
''' gridponto, writes edits to the four time cells back to the database, computes worked hours per
''' row, shows each record's coordinates and photos, and copies the rows into rel for printing. Load
''' and Button1 follow the same order: query into var, add the htrab column, bind, run esconde, then
''' run array.
''' </summary>
Public Class tela_ponto
    ''' <summary>
    ''' Database helper whose Consulta returns the DataTable used by Load, Button1 and
    ''' carrega_combo_profi.
    ''' </summary>
    Dim banco As New Clsbanco
    ''' <summary>
    ''' Typed table that Button2 hands to the report; array clears and refills it from var, so it
    ''' always mirrors the last query.
    ''' </summary>
    Private rel As New pontodataset.DataTableDataTable
    ''' <summary>
    ''' Pairs an id with a name, read only through the two properties; nothing in this form creates
    ''' one.
    ''' </summary>
    Structure meusdados
        Private RegiaoNome As String
        Private RegiaoId As Integer

        Public Sub New(ByVal id As Integer, ByVal nome As String)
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
    ''' Rows of the last query, bound to gridponto; esconde writes worked hours into its column 20
    ''' (htrab, added after the 20 selected fields) and array reads them from there.
    ''' </summary>
    Dim var As DataTable
    ''' <summary>
    ''' Key of the row being edited; CellBeginEdit sets it and CellEndEdit uses it in the WHERE
    ''' clause, so the update targets the row whose edit began last.
    ''' </summary>
    Dim idponto As Integer
    Private Sub gridponto_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles gridponto.CellBeginEdit
        Dim col As Integer = e.ColumnIndex
        Dim lin As Integer = e.RowIndex

        ' Column 0 is the hidden idponto field; it is read when editing starts, before the cell
        ' value changes.
        idponto = CInt(gridponto.Item(0, lin).Value)

    End Sub
    ''' <summary>
    ''' Saves an edited time cell to the matching horaponto field, but only when the text is not a
    ''' plain number; for example "08:30" is saved, while "830" only shows the warning and nothing
    ''' is written.
    ''' </summary>
    Private Sub gridponto_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridponto.CellEndEdit
        Dim col As Integer = e.ColumnIndex
        Dim lin As Integer = e.RowIndex
        Dim st As String = gridponto(col, lin).Value.ToString

        Dim num As Object
        Dim campo As Object

        ' IsNumeric is False for time text such as "08:30" because of the colon, which is what
        ' lets time values through.
        num = IsNumeric(st)
        If num = False Then
            ' Grid columns 4 to 7 follow the SELECT order (horasini, horasaida, horavolta,
            ' horafim); edits in any other column leave without touching the database.
            If col = 4 Then
                campo = "horasini"
            ElseIf col = 5 Then
                campo = "horasaida"
            ElseIf col = 6 Then
                campo = "horavolta"
            ElseIf col = 7 Then
                campo = "horafim"
            Else
                Exit Sub
            End If
            ' Backslashes and single quotes are doubled so the typed text stays inside the quoted
            ' SQL literal.
            sqlstring = "update horaponto set " & campo & " ='" & st.Replace("\", "\\").Replace("'", "''") & "' where idponto='" & idponto & "'"
            executarcomando(sqlstring)

        Else
            MessageBox.Show("VOCÊ DEVE UTILIZAR SOMENTE NÚMEROS")

        End If
    End Sub

    Private Sub gridponto_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles gridponto.CellValidating

    End Sub
    ''' <summary>
    ''' Settings filled by Config_ini; userftp and pasta are later used as the host and folder of
    ''' the photo URLs in CellContentClick.
    ''' </summary>
    Private porta As String
    Private servidor As String
    Private database As String
    Private Uid As String
    Private Senha As String
    Private user As String
    Private linhaTexto As String

    Private userftp As String
    Private dominio As String
    Private pasta As String
    Private senhaftp As String
    Private categoria As String
    Private status As Boolean

    ''' <summary>
    ''' Config_ini runs first because the photo URLs depend on its values; the date pickers are then
    ''' set to the whole current month and that month's records for every professional are loaded.
    ''' </summary>
    Private Sub tela_ponto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Config_ini()
        carrega_combo_profi()

        Dim utility As New Clsutil

        Dim i2 As Object = System.DateTime.DaysInMonth(Now.Year, Now.Month) & "/" & Now.Month & "/" & Now.Year
        Dim i1 As Object

        i1 = "01/" & Now.Month & "/" & Now.Year
        Dim date1 As Object
        ' The month is zero-padded so d1 and d2 read as dd/MM/yyyy, e.g. February 2024 gives
        ' "01/02/2024" and "29/02/2024"; CDate parses them with the current culture's date order.
        date1 = Now.Month
        If date1 < 10 Then
            date1 = "0" & date1
        End If
        Dim d1 As String = "01/" & date1 & "/" & Now.Year
        Dim d2 As String = System.DateTime.DaysInMonth(Now.Year, Now.Month) & "/" & date1 & "/" & Now.Year
        dataini.Value = CDate(d1)
        Datafim.Value = CDate(d2)

        ' Dates are compared as yyyyMMdd strings, e.g. '20240201' to '20240229', and BETWEEN
        ' includes both ends; the join on idfuncionario adds the professional's name.
        Dim sql As String = "select  idponto,nome,data,diasemana, horasini,horasaida,horavolta,horafim,latitude1,longitude1,foto1,latitude2,longitude2,foto2,latitude3,longitude3,foto3,latitude4,longitude4,foto4" & _
        " from horaponto,profissional where  data BETWEEN   '" & Format(dataini.Value, "yyyyMMdd") & "' and " & "'" & Format(Datafim.Value, "yyyyMMdd") & "' and horaponto.idfuncionario=profissional.idfuncionario"

        var = banco.Consulta(sql)
        ' htrab starts empty and becomes column 20 of var; esconde fills it with the worked hours.
        var.Columns.Add("htrab")


        ' esconde must run after binding because it addresses the generated columns by index, and
        ' array runs after esconde so the computed hours are copied into rel.
        gridponto.DataSource = var

        esconde()
        array()

    End Sub
    ''' <summary>
    ''' Reads the config file line by line and keeps each value by fixed prefix and offset: the
    ''' value starts two characters after the key, which skips one separator, so "servidor=db1"
    ''' yields "db1"; the Mid length only caps how much is kept.
    ''' </summary>
    Public Function Config_ini()
        'Acessando os dados gravados no CONFIG.ini
        If System.IO.File.Exists("C:\OS Admin\config.ini") = True Then
            Dim arquivosSelecionados As New System.IO.StreamReader("C:\OS Admin\config.ini")
            Do Until arquivosSelecionados.EndOfStream
                linhaTexto = Trim(arquivosSelecionados.ReadLine)
                'Servidor
                If Mid(linhaTexto, 1, 8) = "servidor" Then
                    servidor = Mid(linhaTexto, 10, 38)
                ElseIf Mid(linhaTexto, 1, 5) = "porta" Then
                    ' Porta
                    porta = Mid(linhaTexto, 7, 27)
                ElseIf Mid(linhaTexto, 1, 4) = "user" Then
                    'UID
                    user = Mid(linhaTexto, 6, 27)

                ElseIf Mid(linhaTexto, 1, 5) = "senha" And Mid(linhaTexto, 1, 8) <> "senhaftp" Then
                    'Senha
                    Senha = Mid(linhaTexto, 7, 30)
                ElseIf Mid(linhaTexto, 1, 8) = "database" Then
                    'DataBase
                    database = Mid(linhaTexto, 10, 30)
                ElseIf Mid(linhaTexto, 1, 3) = "ftp" Then

                    ' The "ftp" key fills userftp, which becomes the host part of the photo URLs.
                    userftp = Mid(linhaTexto, 5, 64)

                ElseIf Mid(linhaTexto, 1, 7) = "dominio" Then

                    dominio = Mid(linhaTexto, 9, 30)
                ElseIf Mid(linhaTexto, 1, 5) = "pasta" Then

                    pasta = Mid(linhaTexto, 7, 30)
                ElseIf Mid(linhaTexto, 1, 8) = "senhaftp" Then

                    ' Reached only because the "senha" branch excludes lines starting with
                    ' "senhaftp"; the value starts at position 10, just after "senhaftp=".
                    senhaftp = Mid(linhaTexto, 10, 30)
                End If
            Loop
            ' When the file does not exist nothing is read and every setting stays Nothing, which
            ' the & operator treats as an empty string in the photo URLs.
            arquivosSelecionados.Close()

        Else

            If System.IO.File.Exists("C:\OS Admin\config.ini") = True Then
                Dim arquivosSelecionados As New System.IO.StreamReader("C:\OS Admin\config.ini")
                Do Until arquivosSelecionados.EndOfStream
                    linhaTexto = Trim(arquivosSelecionados.ReadLine)
                    'Servidor
                    If Mid(linhaTexto, 1, 8) = "servidor" Then
                        servidor = Mid(linhaTexto, 10, 38)
                    ElseIf Mid(linhaTexto, 1, 5) = "porta" Then
                        ' Porta
                        porta = Mid(linhaTexto, 7, 27)
                    ElseIf Mid(linhaTexto, 1, 4) = "user" Then
                        'UID
                        user = Mid(linhaTexto, 6, 27)

                    ElseIf Mid(linhaTexto, 1, 5) = "senha" And Mid(linhaTexto, 1, 8) <> "senhaftp" Then
                        'Senha
                        Senha = Mid(linhaTexto, 7, 30)
                    ElseIf Mid(linhaTexto, 1, 8) = "database" Then
                        'DataBase
                        database = Mid(linhaTexto, 10, 30)
                    ElseIf Mid(linhaTexto, 1, 3) = "ftp" Then

                        userftp = Mid(linhaTexto, 5, 64)

                    ElseIf Mid(linhaTexto, 1, 7) = "dominio" Then

                        dominio = Mid(linhaTexto, 9, 30)
                    ElseIf Mid(linhaTexto, 1, 5) = "pasta" Then

                        pasta = Mid(linhaTexto, 7, 30)
                    ElseIf Mid(linhaTexto, 1, 8) = "senhaftp" Then

                        senhaftp = Mid(linhaTexto, 10, 30)
                    End If

                Loop
                arquivosSelecionados.Close()
            End If

        End If
    End Function
    ''' <summary>
    ''' Copies each row of var into rel, replacing DBNull with placeholders (0 for the id and name,
    ''' "00:00" for date and weekday, False for the start time, "00:00:00" for the other times and
    ''' the hours).
    ''' </summary>
    Public Sub array()
        rel.Clear()
        ' Ten slots, indexes 0 to 9; the same array is reused for every row because Rows.Add
        ' copies the values into a new row.
        Dim ro() As Object = New Object(9) {}
        For i As Integer = 0 To var.Rows.Count - 1

            If Not IsDBNull(var.Rows(i)("idponto")) Then
                ro(0) = var.Rows(i)("idponto")

            Else
                ro(0) = 0

            End If
            If Not IsDBNull(var.Rows(i)("nome")) Then
                ro(1) = var.Rows(i)("nome").ToString

            Else
                ro(1) = 0

            End If
            If Not IsDBNull(var.Rows(i)("data")) Then
                ro(2) = var.Rows(i)("data")

            Else
                ro(2) = "00:00"

            End If

            If Not IsDBNull(var.Rows(i)("diasemana")) Then
                ro(3) = var.Rows(i)("diasemana")

            Else
                ro(3) = "00:00"

            End If


            If Not IsDBNull(var.Rows(i)("horasini")) Then
                ro(4) = var.Rows(i)("horasini")

            Else
                ro(4) = False

            End If
            If Not IsDBNull(var.Rows(i)("horasaida")) Then
                ro(5) = var.Rows(i)("horasaida")

            Else
                ro(5) = "00:00:00"

            End If

            If Not IsDBNull(var.Rows(i)("horavolta")) Then
                ro(6) = var.Rows(i)("horavolta")

            Else
                ro(6) = "00:00:00"

            End If
            If Not IsDBNull(var.Rows(i)("horafim")) Then
                ro(7) = var.Rows(i)("horafim")

            Else
                ro(7) = "00:00:00"

            End If
            If Not IsDBNull(var.Rows(i)("horafim")) Then
                ro(7) = var.Rows(i)("horafim")

            Else
                ro(7) = "00:00:00"

            End If

            If Not IsDBNull(var.Rows(i)("htrab")) Then
                ro(8) = var.Rows(i)("htrab")

            Else
                ro(8) = "00:00:00"

            End If

            ' Slot 9 gets the first field of tablogo's first row when that table has rows,
            ' otherwise an empty byte array, so every report row carries the same value.
            If Form1.tablogo.Rows.Count > 0 Then
                ro(9) = Form1.tablogo.Rows(0)(0)
            Else
                ro(9) = New Byte() {}
            End If


            rel.Rows.Add(ro)

        Next

    End Sub

    ''' <summary>
    ''' Adds four unbound columns after the 21 bound ones (indexes 21 to 24), names them by index,
    ''' sets alignment, visibility and headers, then fills image cells and worked hours row by row.
    ''' A row that throws is left as it is from that step on, because of the empty Catch.
    ''' </summary>
    Private Function esconde()
        Dim txtcol As New DataGridViewTextBoxColumn
        txtcol.HeaderText = "H.TRAB"
        txtcol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        txtcol.Name = "colWhateverName"
        gridponto.Columns.Add(txtcol)

        ' Create button column.

        Dim buttonColumn As New DataGridViewImageColumn
        gridponto.Columns.Add(buttonColumn)

        ' These fixed indexes rely on var having exactly 21 columns (20 selected fields plus
        ' htrab) ahead of the added ones.
        gridponto.Columns(21).Name = "STATUS"


        ' Create buttonimg column.
        Dim buttonColu As New DataGridViewImageColumn()
        gridponto.Columns.Add(buttonColu)
        gridponto.Columns(22).Name = "LOC"

        ' Create buttonimg column.
        Dim buttonCol As New DataGridViewImageColumn()
        gridponto.Columns.Add(buttonCol)

        gridponto.Columns(23).Name = "IMG"

        gridponto.Columns(0).Visible = False
        gridponto.Columns(1).Visible = True
        gridponto.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        gridponto.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        gridponto.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        gridponto.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        gridponto.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        gridponto.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        gridponto.Columns(20).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Columns 8 to 19 hold the coordinates and photo names; they stay hidden but
        ' CellContentClick still reads them.
        gridponto.Columns(8).Visible = False
        gridponto.Columns(9).Visible = False
        gridponto.Columns(10).Visible = False
        gridponto.Columns(11).Visible = False
        gridponto.Columns(12).Visible = False
        gridponto.Columns(13).Visible = False
        gridponto.Columns(14).Visible = False
        gridponto.Columns(15).Visible = False
        gridponto.Columns(16).Visible = False
        gridponto.Columns(17).Visible = False
        gridponto.Columns(18).Visible = False
        gridponto.Columns(19).Visible = False
        gridponto.Columns(24).Visible = False
        gridponto.Columns(1).HeaderText = "NOME"
        gridponto.Columns(2).HeaderText = "DATA"
        gridponto.Columns(3).HeaderText = "DIA SEMANA"
        gridponto.Columns(4).HeaderText = "ENTRADA"
        gridponto.Columns(5).HeaderText = "ALMOÇO"
        gridponto.Columns(6).HeaderText = "RETORNO"
        gridponto.Columns(7).HeaderText = "SAÌDA"

        For i As Integer = 0 To gridponto.Rows.Count - 1
            Try
                ' New cell objects are created on every pass so each row gets its own cells. If
                ' check.png cannot be loaded, Image.FromFile throws and the Catch skips the rest
                ' of that row.
                Dim img, img1, img2, img3 As New DataGridViewImageCell
                img.Value = Image.FromFile("c:\OS Admin\imagens\check.png")
                img1.Value = My.Resources.pontoicon2
                img2.Value = My.Resources.gps3
                img3.Value = My.Resources.folderpic
                ' Column 19 is foto4: an empty or DBNull value gets the pontoicon2 icon in cell
                ' 21, any other value gets the check image.
                Dim stat As Object = gridponto.Item(19, i).Value
                Dim h1, h2, h3, h4 As Object

                h1 = gridponto.Item(4, i).Value.ToString
                h2 = gridponto.Item(5, i).Value.ToString
                h3 = gridponto.Item(6, i).Value.ToString
                h4 = gridponto.Item(7, i).Value.ToString

                If IsDBNull(stat) Then stat = ""
                If stat = "" Then

                    img1.ImageLayout = DataGridViewImageCellLayout.NotSet
                    gridponto.Rows(i).Cells(21) = img1

                Else
                    img.ImageLayout = DataGridViewImageCellLayout.Zoom
                    gridponto.Rows(i).Cells(21) = img

                End If


                img2.ImageLayout = DataGridViewImageCellLayout.NotSet
                ' Cells 22 and 23 hold the map and photo icons that CellContentClick responds to.
                gridponto.Rows(i).Cells(22) = img2
                img3.ImageLayout = DataGridViewImageCellLayout.NotSet
                gridponto.Rows(i).Cells(23) = img3


                Dim d1, d2, d3, d4, d5 As Object
                d1 = CDate(h1)
                d2 = CDate(h2)
                d3 = CDate(h3)
                d4 = CDate(h4)
                ' Worked hours are (almoço minus entrada) plus (saída minus retorno); 08:00,
                ' 12:00, 13:00 and 18:00 give 4 h + 5 h = 09:00:00. A blank or unparsable time
                ' makes CDate throw, so that row keeps no hours.
                d5 = (d2 - d1) + (d4 - d3)
                gridponto.Item(20, i).Value = d5
                ' The hours are also written to var's htrab column so array can copy them into
                ' rel.
                var.Rows(i)(20) = gridponto.Item(20, i).Value.ToString
            Catch : End Try
        Next

    End Function
    ''' <summary>
    ''' Adds the given number of seconds to the epoch value built on the next line, with no
    ''' time-zone conversion; 86400 gives exactly one day later.
    ''' </summary>
    Public Function UnixTimestampToDateTime( _
            ByVal _UnixTimeStamp As Int64) _
        As DateTime

        Dim DateTimeInterval As DateTime = New DateTime(1970, 1, 1, 0, 0, 0)

        Return DateTimeInterval.AddSeconds(_UnixTimeStamp)
    End Function
    Sub carrega_combo_profi()
        Dim sql As String = "select nome from profissional where ferias='N' order by nome"
        Dim tb As DataTable

        tb = banco.Consulta(sql)
        nomes.Items.Add("Todos")
        If tb.Rows.Count <> 0 Then
            For i As Integer = 0 To tb.Rows.Count - 1
                Dim dbrow As DataRow = tb.Rows(i)
                nomes.Items.Add(dbrow("nome"))
            Next
            nomes.Text = nomes.Items(0).ToString
        End If
    End Sub

    ''' <summary>
    ''' A click in column 22 copies the four latitude/longitude pairs (cells 8/9, 11/12, 14/15,
    ''' 17/18) of the current row into labels, with DBNull shown as empty, and opens the first pair
    ''' on the map. A click in column 23 shows the up to four photos.
    ''' </summary>
    Private Sub gridponto_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridponto.CellContentClick
        If e.ColumnIndex = 22 Then
            If IsDBNull(gridponto.CurrentRow.Cells(8).Value) Then
                lablat1.Text = ""
            Else
                lablat1.Text = gridponto.CurrentRow.Cells(8).Value
            End If
            If IsDBNull(gridponto.CurrentRow.Cells(9).Value) Then
                lablong1.Text = ""
            Else
                lablong1.Text = gridponto.CurrentRow.Cells(9).Value
            End If
            If IsDBNull(gridponto.CurrentRow.Cells(11).Value) Then
                lablat2.Text = ""
            Else
                lablat2.Text = gridponto.CurrentRow.Cells(11).Value
            End If
            If IsDBNull(gridponto.CurrentRow.Cells(12).Value) Then

                lablong2.Text = ""
            Else
                lablong2.Text = gridponto.CurrentRow.Cells(12).Value
            End If
            If IsDBNull(gridponto.CurrentRow.Cells(14).Value) Then

                lablat3.Text = ""
            Else
                lablat3.Text = gridponto.CurrentRow.Cells(14).Value
            End If
            If IsDBNull(gridponto.CurrentRow.Cells(15).Value) Then
                lablong3.Text = ""
            Else
                lablong3.Text = gridponto.CurrentRow.Cells(15).Value
            End If
            If IsDBNull(gridponto.CurrentRow.Cells(17).Value) Then

                lablat4.Text = ""
            Else
                lablat4.Text = gridponto.CurrentRow.Cells(17).Value
            End If
            If IsDBNull(gridponto.CurrentRow.Cells(18).Value) Then
                lablong4.Text = ""
            Else
                lablong4.Text = gridponto.CurrentRow.Cells(18).Value
            End If

            ' The map opens on the first pair; Buttons 4, 5, 7 and 9 switch it to pairs 1 to 4.
            WebBrowser1.Url = New System.Uri("http://maps.google.com/maps?q=" & lablat1.Text & "," & lablong1.Text)
            GroupBox1.Visible = True
        End If
        If e.ColumnIndex = 23 Then

            GroupBox3.Visible = True
            ' Images are cleared first so a photo from a previously clicked row does not stay
            ' where this row has none.
            PictureBox1.Image = Nothing
            PictureBox2.Image = Nothing
            PictureBox3.Image = Nothing
            PictureBox4.Image = Nothing

            If IsDBNull(gridponto.CurrentRow.Cells(10).Value) Then
            Else
                ' Photo URL is built from userftp as host, pasta as folder, and the file name held
                ' in the row's foto column (10, 13, 16 or 19).
                PictureBox1.Load("http://" & userftp & "/" & pasta & "/fotoponto/ampli/" & gridponto.CurrentRow.Cells(10).Value)
            End If
            If IsDBNull(gridponto.CurrentRow.Cells(13).Value) Then
            Else
                PictureBox2.Load("http://" & userftp & "/" & pasta & "/fotoponto/ampli/" & gridponto.CurrentRow.Cells(13).Value)
            End If
            If IsDBNull(gridponto.CurrentRow.Cells(16).Value) Then
            Else
                PictureBox3.Load("http://" & userftp & "/" & pasta & "/fotoponto/ampli/" & gridponto.CurrentRow.Cells(16).Value)
            End If
            If IsDBNull(gridponto.CurrentRow.Cells(19).Value) Then
            Else
                PictureBox4.Load("http://" & userftp & "/" & pasta & "/fotoponto/ampli/" & gridponto.CurrentRow.Cells(19).Value)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Hides the map panel; the labels keep the last row's coordinates.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        GroupBox1.Visible = False

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        WebBrowser1.Url = New System.Uri("http://maps.google.com/maps?q=" & lablat1.Text & "," & lablong1.Text)

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        WebBrowser1.Url = New System.Uri("http://maps.google.com/maps?q=" & lablat2.Text & "," & lablong2.Text)

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        WebBrowser1.Url = New System.Uri("http://maps.google.com/maps?q=" & lablat3.Text & "," & lablong3.Text)

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' Same search as the other three buttons; Navigate takes the string directly instead of a
        ' Uri.
        WebBrowser1.Navigate("http://maps.google.com/maps?q=" & lablat4.Text & "," & lablong4.Text)

    End Sub

    ''' <summary>
    ''' Opens the first coordinate pair in the user's browser instead of the embedded one; Buttons
    ''' 6, 8 and 10 do the same for pairs 2, 3 and 4.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim url As New System.Text.StringBuilder
        url.Append("http://maps.google.com/maps?q=")
        ' URL that reports the coordinates of this location.
        url.Append(lablat1.Text)
        url.Append("," & lablong1.Text)

        Dim varString As String = url.ToString
        ' Will open the user's default browser.
        System.Diagnostics.Process.Start(varString)

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim url As New System.Text.StringBuilder
        url.Append("http://maps.google.com/maps?q=")
        ' URL that reports the coordinates of this location.
        url.Append(lablat2.Text)
        url.Append("," & lablong2.Text)

        Dim varString As String = url.ToString
        ' Will open the user's default browser.
        System.Diagnostics.Process.Start(varString)

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim url As New System.Text.StringBuilder
        url.Append("http://maps.google.com/maps?q=")
        ' URL that reports the coordinates of this location.
        url.Append(lablat3.Text)
        url.Append("," & lablong3.Text)

        Dim varString As String = url.ToString
        ' Will open the user's default browser.
        System.Diagnostics.Process.Start(varString)

    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim url As New System.Text.StringBuilder
        url.Append("http://maps.google.com/maps?q=")
        ' URL that reports the coordinates of this location.
        url.Append(lablat4.Text)
        url.Append("," & lablong4.Text)

        Dim varString As String = url.ToString
        ' Will open the user's default browser.
        System.Diagnostics.Process.Start(varString)

    End Sub

    ''' <summary>
    ''' Hides the photo panel.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        GroupBox3.Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim sql As String

        If nomes.Text = "Todos" Then
            sql = "select  idponto,nome,data,diasemana, horasini,horasaida,horavolta,horafim,latitude1,longitude1,foto1,latitude2,longitude2,foto2,latitude3,longitude3,foto3,latitude4,longitude4,foto4" & _
            " from horaponto,profissional where  data BETWEEN   '" & Format(dataini.Value, "yyyyMMdd") & "' and " & "'" & Format(Datafim.Value, "yyyyMMdd") & "' and horaponto.idfuncionario=profissional.idfuncionario"

        Else
            sql = "select  idponto,nome,data,diasemana, horasini,horasaida,horavolta,horafim,latitude1,longitude1,foto1,latitude2,longitude2,foto2,latitude3,longitude3,foto3,latitude4,longitude4,foto4" & _
            " from horaponto,profissional where  data BETWEEN   '" & Format(dataini.Value, "yyyyMMdd") & "' and " & "'" & Format(Datafim.Value, "yyyyMMdd") & "' and profissional.nome='" & nomes.Text.Replace("\", "\\").Replace("'", "''") & "' and horaponto.idfuncionario=profissional.idfuncionario"
        End If

        var = banco.Consulta(sql)
        var.Columns.Add("htrab")


        ' Clearing the columns first removes the four columns added by the last esconde, so its
        ' fixed indexes 21 to 24 point at the right columns again after rebinding.
        gridponto.Columns.Clear()
        gridponto.DataSource = var
        esconde()
        array()



    End Sub

    ''' <summary>
    ''' Shows the print form and binds a new report to rel, which holds the rows copied by the last
    ''' array call.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frmimp.Show()
        Dim c2 As New ponto

        c2.SetDataSource(rel)
        frmimp.CrystalReportViewer1.ReportSource = c2

    End Sub

    ''' <summary>
    ''' Raised when the grid cannot put an edited value into var's column type; handling it shows
    ''' this message in place of the grid's default error dialog.
    ''' </summary>
    Private Sub gridponto_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles gridponto.DataError
        MessageBox.Show("USE OFORMATO 00:00:00")
    End Sub
End Class
