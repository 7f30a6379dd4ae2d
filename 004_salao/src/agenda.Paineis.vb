' Handles the agenda form's floating panels and small side actions: dragging four panels with the
' mouse, switching the grid between the day's agenda and the quotes, toggling the proximity alert,
' and adding to and colouring the history notes of an order. Panel5, Panel6 and panelpersonalizado
' share one drag flag, allowCoolMove, while panelnavigate has its own, allowCoolMove2. All four
' take the grab offset from the same myCoolPoint, which is set on MouseDown, read on MouseMove and
' left in place on MouseUp. Database writes go through banco.EXECUTAR_COMANDO as SQL text in which
' string values have their single quotes doubled, and reads come back from banco.Consulta as
' tables that are copied row by row into dthistorico. A chat message is posted over HTTP to the
' host held in banco.servidor.
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Xml
Imports System.Net
Imports System.Text

Partial Public Class agenda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pairs an integer id with a name, both fixed by the constructor; the two read-only properties
    ''' are the only way to read them back, so a value never changes after New.
    ''' </summary>
    Public Structure meusdados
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

    ''------------CODIGO PARA MOVER PAINEL !!!---------------------------''
    Private Sub panelpersonalizado_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panelpersonalizado.MouseDown
        ' Starts a drag: the press point, relative to the panel, becomes the offset that MouseMove
        ' subtracts; the flag is shared with Panel5 and Panel6, so a MouseUp on any of the three
        ' ends it.
        allowCoolMove = True
        myCoolPoint = New Point(e.X, e.Y)
        Me.Cursor = Cursors.SizeAll
    End Sub

    ''' <summary>
    ''' Same drag start as panelpersonalizado, writing the same shared flag and offset.
    ''' </summary>
    Private Sub Panel5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel5.MouseDown
        allowCoolMove = True
        myCoolPoint = New Point(e.X, e.Y)
        Me.Cursor = Cursors.SizeAll
    End Sub

    ''' <summary>
    ''' Same drag start again, for Panel6.
    ''' </summary>
    Private Sub Panel6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel6.MouseDown
        allowCoolMove = True
        myCoolPoint = New Point(e.X, e.Y)
        Me.Cursor = Cursors.SizeAll
    End Sub
    ''------------------------------------------------------------------''

    ''------------CODIGO PARA MOVER PAINEL 2!!!--------------BARRA DE NAVEGAÇÃO-------------------''
    ''' <summary>
    ''' panelnavigate_MouseMove measures from myCoolPoint, so the grab point is kept there.
    ''' </summary>
    Private Sub panelnavigate_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panelnavigate.MouseDown
        allowCoolMove2 = True
        myCoolPoint = New Point(e.X, e.Y)
        Me.Cursor = Cursors.SizeAll
    End Sub
    ''------------------------------------------------------------------''

    ''' <summary>
    ''' Panel2 is shown by the checkout screen when the chosen order has no open items; its OK
    ''' closes it and reloads the day, its icon only closes it.
    ''' </summary>
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Panel2.Visible = False
        Consulta()
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Panel2.Visible = False
    End Sub

    ''' <summary>
    ''' Closes the distance panel that checar_proximidade opens.
    ''' </summary>
    Private Sub PictureBox1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Panel3.Visible = False
    End Sub

    ''' <summary>
    ''' proximidadesim and proximidadenao work as one toggle, like picvozsim and picvoznot: the
    ''' choice is kept in the proximidade column of atualiza and in Form1.alertaproximidade, which
    ''' the booking screen reads.
    ''' </summary>
    Private Sub proximidadesim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles proximidadesim.Click
        Form1.alertaproximidade = False
        proximidadesim.Visible = False
        proximidadenao.Visible = True
        ' Writing the atualiza row with id 1 keeps the choice in the database as well as in the
        ' in-memory flag; proximidadenao_Click writes 'S' to the same row.
        banco.EXECUTAR_COMANDO("update atualiza set proximidade='N' where id='1'")
    End Sub

    Private Sub proximidadenao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles proximidadenao.Click
        Form1.alertaproximidade = True
        proximidadesim.Visible = True
        proximidadenao.Visible = False
        banco.EXECUTAR_COMANDO("update atualiza set proximidade='S' where id='1'")
    End Sub

    ''' <summary>
    ''' brorcamento shows the quotes (gradeorcamento and its search and status tools) in place of
    ''' the day's agenda; btagenda goes back. agendastatus tells botaobuscanome which grid to fill.
    ''' </summary>
    Private Sub brorcamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles brorcamento.Click
        agendastatus = False
        ' Timer1 stays stopped while quotes are shown and is started again only by btagenda_Click.
        Timer1.Stop()
        gradealemao.Visible = False
        gradeorcamento.Visible = True
        gradeorcamento.BringToFront()
        campobusca.Visible = True
        labelbusca.Visible = True
        botaobuscaw.Visible = True
        chequedata.Visible = True
        lbstatus.Visible = True
        combostatus.Visible = True
        btstatus.Visible = True
    End Sub

    Private Sub btagenda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btagenda.Click
        agendastatus = True
        gradeorcamento.Visible = False
        gradealemao.Visible = True
        campobusca.Visible = False
        labelbusca.Visible = False
        botaobuscaw.Visible = False
        ' If the box was checked, unchecking it raises chequedata_CheckedChanged, which also hides
        ' both date pickers and btbuscadata before the check itself is hidden.
        chequedata.Checked = False
        chequedata.Visible = False
        lbstatus.Visible = False
        combostatus.Visible = False
        btstatus.Visible = False
        ' The four radio buttons and btgravar are hidden on the way back to the agenda, even
        ' though brorcamento_Click does not show them.
        rb1.Visible = False
        rb2.Visible = False
        rb3.Visible = False
        rb4.Visible = False
        btgravar.Visible = False
        ' The timer is restarted first, then Consulta refills the agenda grid at once instead of
        ' waiting for a tick.
        Timer1.Start()
        Consulta()
    End Sub

    ''' <summary>
    ''' The period check shows the two dates and btbuscadata, which searches quotes between them.
    ''' </summary>
    Private Sub chequedata_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chequedata.CheckedChanged
        datainicial.Visible = chequedata.Checked
        datafinal.Visible = chequedata.Checked
        btbuscadata.Visible = chequedata.Checked
    End Sub

    Private Sub panelpersonalizado_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panelpersonalizado.MouseMove

        If allowCoolMove = True Then
            ' The new location adds how far the pointer moved from the grab point; for example,
            ' with the panel at X 100, grabbed at e.X 10, and the pointer now at e.X 25, the panel
            ' moves to 100 + 25 - 10 = 115, keeping the grab point under the cursor.
            panelpersonalizado.Location = New Point(panelpersonalizado.Location.X + e.X - Me.myCoolPoint.X, _
                    (panelpersonalizado.Location.Y + e.Y) - Me.myCoolPoint.Y)
        End If
    End Sub

    Private Sub panelpersonalizado_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panelpersonalizado.MouseUp
        ' Only clears the flag; myCoolPoint keeps its last value until the next MouseDown
        ' overwrites it.
        allowCoolMove = False
        Me.Cursor = Cursors.Default
    End Sub



    Private Sub panelnavigate_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panelnavigate.MouseMove

        If allowCoolMove2 = True Then
            ' Same offset arithmetic as panelpersonalizado, but gated by allowCoolMove2, so this
            ' drag does not react to the flag used by the other three panels.
            panelnavigate.Location = New Point(panelnavigate.Location.X + e.X - Me.myCoolPoint.X, _
                    (panelnavigate.Location.Y + e.Y) - Me.myCoolPoint.Y)
        End If
    End Sub

    Private Sub panelnavigate_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panelnavigate.MouseUp
        allowCoolMove2 = False
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' idagenda is converted to text and each single quote in it is doubled, so the value stays
        ' inside the SQL string literal.
        Dim consulta = "update agenda set checasenha='S' where idagenda ='" & Replace(Convert.ToString(idagenda), "'", "''") & "' "
        banco.EXECUTAR_COMANDO(consulta)
        pnsenha.Text = ""
        pnos.Text = ""
        Panel4.Visible = False
        ' Rerunning the form's own load handler reloads the agenda so that the updated row is
        ' shown.
        Call agenda_Load(sender, e)
        voice2.pause()

    End Sub


    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' Cancel path: clears the same two fields and hides Panel4 without writing to the
        ' database.
        pnsenha.Text = ""
        pnos.Text = ""
        Panel4.Visible = False

    End Sub

    Private Sub gradealemao_ColumnAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles gradealemao.ColumnAdded
        ' Each column is made NotSortable as it is added, so clicking a header never reorders the
        ' agenda rows.
        gradealemao.Columns.Item(e.Column.Index).SortMode = DataGridViewColumnSortMode.NotSortable
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Panel5.Visible = False
        TextBox2.Text = ""
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim data As Date = Now
        ' Only an exactly empty note is refused, with focus sent back to TextBox2; a note made of
        ' spaces is still saved.
        If TextBox2.Text = "" Then
            MessageBox.Show("Preencha a informação")
            TextBox2.Focus()
        Else
            Dim quebrardata As Regex = New Regex("(/)")
            Dim datasdividida() As [String] = quebrardata.Split("erva-de-santa-maria")

            ' The Date is written as yyyy-MM-dd HH:mm:ss, the form MySQL reads.
            Dim consultainsertpanel As String = "insert into historico( data            , obs           , numos           , barra           , idagenda           , usuario           ) values          ('" & Format(data, "yyyy-MM-dd HH:mm:ss") & "' ,'" & Replace(TextBox2.Text, "'", "''") & "','" & Replace(txtnumos.Text, "'", "''") & "','" & Replace(txtnumbarra.Text, "'", "''") & "','" & Replace(txtidagenda.Text, "'", "''") & "','" & Replace(Form1.nomemanipulador, "'", "''") & "')"
            banco.EXECUTAR_COMANDO(consultainsertpanel)
            ' The DataSource is dropped before Rows.Clear because a data-bound DataGridView throws
            ' on Rows.Clear; the rows are then added by hand.
            dthistorico.DataSource = Nothing
            dthistorico.Rows.Clear()
            ' Reloads every note that has the same numos and barra as the one just saved, so the
            ' new note appears together with the earlier ones, in the grid's column order data,
            ' obs, usuario.
            Dim dthistorico2 = banco.Consulta("select data,obs, usuario from historico where numos='" & Replace(txtnumos.Text, "'", "''") & "' and barra='" & Replace(txtnumbarra.Text, "'", "''") & "'")

            If dthistorico2.Rows.Count > 0 Then
                ' The loop counter is Module1.i, a module-level variable rather than a local.
                For Module1.i = 0 To dthistorico2.Rows.Count - 1
                    dthistorico.Rows.Add(dthistorico2.Rows(Module1.i).Item(0), dthistorico2.Rows(Module1.i).Item(1), dthistorico2.Rows(Module1.i).Item(2))
                Next
            End If

            TextBox2.Text = ""
        End If

    End Sub

    Private Sub txtnumos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtnumos.TextChanged

    End Sub

    Private Sub Label18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label18.Click
        panelnavigate.Visible = False
    End Sub

    Private Sub dthistorico_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dthistorico.CellContentDoubleClick
        ' Column 1 holds obs, so double-clicking its content copies the full note into campotexto
        ' for reading; double-clicking campotexto clears and hides it again.
        campotexto.Text = dthistorico.Rows(e.RowIndex).Cells(1).Value.ToString
        campotexto.Visible = True
    End Sub

    Private Sub campotexto_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles campotexto.MouseDoubleClick
        campotexto.Text = ""
        campotexto.Visible = False
    End Sub

    Private Sub dthistorico_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dthistorico.CellDoubleClick
        ' Only column 2 opens the colour picker; cancelling the dialog writes nothing.
        If e.ColumnIndex = 2 Then
            If ColorDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim Selected As Color = ColorDialog2.Color
                ' ToArgb packs alpha, red, green and blue into one signed integer; opaque red, for
                ' example, gives -65536, and that number is what corpersonalizada stores.
                Dim brilho As Integer = Selected.ToArgb()
                ' The id in column 4 is read before the grid is cleared, because clearing the rows
                ' also removes CurrentRow.
                Dim id = dthistorico.CurrentRow.Cells(4).Value
                Dim atualizarcor As Object = " update historico set corpersonalizada        = '" & brilho & "' " & " where idhistorico   = '" & Replace(Convert.ToString(dthistorico.CurrentRow.Cells(4).Value), "'", "''") & "'"
                banco.EXECUTAR_COMANDO(atualizarcor)
                Dim quebrarinformacao As Regex = New Regex("(/)")
                Dim informacao() As [String] = quebrarinformacao.Split(gradealemao.Rows(e.RowIndex).Cells(14).Value.ToString)
                dthistorico.Rows.Clear()
                dthistorico.DataSource = Nothing
                ' The select lists five columns in the same order as the grid's cells, so column 4
                ' holds idhistorico again for the next double-click.
                Dim consultahistorico = banco.Consulta("select data,obs, usuario,corpersonalizada,idhistorico from historico where idhistorico='" & Replace(Convert.ToString(id), "'", "''") & "' order by idhistorico desc")
                If consultahistorico.Rows.Count >= 0 Then
                    For Module1.i = 0 To consultahistorico.Rows.Count - 1
                        dthistorico.Rows.Add(consultahistorico.Rows(Module1.i).Item(0), consultahistorico.Rows(Module1.i).Item(1), consultahistorico.Rows(Module1.i).Item(2), consultahistorico.Rows(Module1.i).Item(3), consultahistorico.Rows(Module1.i).Item(4))
                    Next
                End If
                colorirhistorico()
            End If
        End If
    End Sub

    Private Sub dthistorico_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dthistorico.CellContentClick

    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Panel6.Visible = False
        ' Clearing Url as Panel6 closes leaves WebBrowser2 with no page loaded.
        WebBrowser2.Url = Nothing
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim resultado2 As String
        Try


            Dim message As String
            ' The body is form-encoded as key=value pairs joined by &; the message passes through
            ' Uri.EscapeDataString, so any spaces, & or = it contains stay part of its value.
            message = "idagenda=" & idagendachat.Text & "&pseudo=" & Form1.nomemanipulador & "&message=" & Uri.EscapeDataString(TextBox7.Text)
            ' Create the web request  
            Dim request As WebRequest = WebRequest.Create("http://" & banco.servidor & "/minichat/inserirminichat.php")

            ' Set type to POST  
            request.Method = "POST"
            ' Create a byte array of the data we want to send  
            Dim byteData As Byte() = UTF8Encoding.UTF8.GetBytes(message)

            ' Set the content type of the data being posted  
            request.ContentType = "application/x-www-form-urlencoded"
            ' Set the content length of the string being posted  
            request.ContentLength = CLng(byteData.Length)
            ' ContentLength must be set before GetRequestStream is called, and it counts UTF-8
            ' bytes, not characters; a name containing ã, for example, adds two bytes for that one
            ' character.
            Dim postStream As Stream = request.GetRequestStream()

            ' Add the post data to the web request  
            postStream.Write(byteData, 0, byteData.Length)
            postStream.Close()
            ' GetResponse sends the request and waits for the reply; an exception here or earlier
            ' jumps to the empty Catch, so nothing is reported and TextBox7 is still cleared.
            Dim response As WebResponse = request.GetResponse()

            ' resultado2 holds the server's status text, for example OK for a 200 reply, and stays
            ' Nothing when the request failed.
            resultado2 = (DirectCast(response, HttpWebResponse)).StatusDescription
            postStream = response.GetResponseStream()
            Dim reader As New StreamReader(postStream)
            Dim responseFromServer As String = reader.ReadToEnd()


            ' Clean up the streams  
            reader.Close()
            postStream.Close()
            response.Close()


        Catch
        End Try
        If resultado2 = "OK" Then
        End If
        ' The input is cleared whether or not the post went through.
        TextBox7.Text = ""
    End Sub

    Private Sub Panel6_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel6.MouseMove

        ' Reads the flag shared with panelpersonalizado and Panel5, using the same offset
        ' arithmetic.
        If allowCoolMove = True Then
            Panel6.Location = New Point(Panel6.Location.X + e.X - Me.myCoolPoint.X, _
                    (Panel6.Location.Y + e.Y) - Me.myCoolPoint.Y)
        End If
    End Sub

    Private Sub Panel6_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel6.MouseUp
        ' Ends any drag of the three panels that share allowCoolMove, not only Panel6's.
        allowCoolMove = False
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Panel5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel5.MouseMove

        If allowCoolMove = True Then
            ' Same move formula; Panel5 follows the pointer only while the shared flag is set.
            Panel5.Location = New Point(Panel5.Location.X + e.X - Me.myCoolPoint.X, _
                    (Panel5.Location.Y + e.Y) - Me.myCoolPoint.Y)
        End If
    End Sub

    Private Sub Panel5_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel5.MouseUp
        allowCoolMove = False
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Panel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint

    End Sub

    Private Sub Panel5_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel5.Paint

    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click

        ' Both branches mark the agenda row present and add rowToDelete to Form1.gradecor; the
        ' second also stores txtalarme in info, then clears the text and selects rbalarme1 again.
        If rbalarme1.Checked = True Then

            Form1.gradecor.Add(rowToDelete)
            Dim configpresente = "update agenda set presente='True' where idagenda ='" & Replace(Convert.ToString(id), "'", "''") & "' "
            banco.EXECUTAR_COMANDO(configpresente)
            Panel7.Visible = False
        Else
            Form1.gradecor.Add(rowToDelete)
            Dim configpresente = "update agenda set presente='True', info='" & Replace(txtalarme.Text, "'", "''") & "' where idagenda ='" & Replace(Convert.ToString(id), "'", "''") & "' "
            banco.EXECUTAR_COMANDO(configpresente)
            txtalarme.Text = ""
            Panel7.Visible = False
            rbalarme1.Checked = True

        End If
    End Sub

    Private Sub rbalarme2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbalarme2.CheckedChanged
        ' Runs whenever rbalarme2 changes state; txtalarme is enabled exactly when rbalarme1 is
        ' not checked.
        If rbalarme1.Checked = True Then
            txtalarme.Enabled = False
        Else
            txtalarme.Enabled = True
        End If
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Delegate Sub FillDelegate()
End Class
