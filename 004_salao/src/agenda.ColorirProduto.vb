' Helpers of the agenda form that post form data to a PHP script and return the HTTP status text,
' speak alerts through Windows text-to-speech (one also raising a tray balloon), and recolor rows
' of the gradealemao grid. The coloring methods pick a branch from the text of the nomes and
' txtcategoria controls, loop over every row and set cell colors by fixed column index, so a later
' assignment to the same cell wins. PHP, Fill, Fill222 and colorir_produto catch and discard
' exceptions, while colorir2 and verificaencerrado let them reach the caller.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports System.IO
Imports System.Net
Imports System
Imports System.Text
Imports System.Data.SqlClient



Partial Public Class agenda
    Inherits System.Windows.Forms.Form

#Region ""
    ''' <summary>
    ''' Sends data as a POST body and returns the server's status description, such as "OK", or
    ''' Nothing when any step throws, because resultado is then never assigned.
    ''' </summary>
    Public Function PHP(ByVal url As String, ByVal method As String, ByVal data As String)
        Dim STREAM_REQUEST As Stream
        Dim READ_STREAM As StreamReader
        Dim WEB_REQUEST As WebRequest
        Dim WEB_RESPONSE As WebResponse
        Dim sResponse As String
        Dim resultado As String
        ' The target address is built only from banco.userftp and banco.pasta plus a fixed script
        ' path, so the url and method arguments do not change where or how the request goes.
        Try
            ' ----- Submit request to the PHP script.
            WEB_REQUEST = WebRequest.Create("http://" & banco.userftp & "/" & banco.pasta & "/php/admcontrole/sendbridalin.php")
            WEB_REQUEST.Method = "POST" '   ' Set the Method property...
            ' ContentLength must count bytes, not characters: "ação" is 4 characters but 6 UTF-8
            ' bytes, so taking the length from byteData keeps the header matching the body.
            Dim byteData As Byte() = Encoding.UTF8.GetBytes(data)
            WEB_REQUEST.ContentType = "application/x-www-form-urlencoded" '   ' Set ContentType property
            WEB_REQUEST.ContentLength = byteData.Length '   ' Set ContentLength property
            ' The whole body must be written and the request stream closed before GetResponse, or
            ' the request is not finished and the response cannot be read.
            STREAM_REQUEST = WEB_REQUEST.GetRequestStream() '   ' Obtain request stream
            STREAM_REQUEST.Write(byteData, 0, byteData.Length) '   ' Send data to remote
            STREAM_REQUEST.Close() '   ' Close the stream object
            WEB_RESPONSE = WEB_REQUEST.GetResponse() '   ' Begin getting a response
            ' Only the status line text is returned; the body read into sResponse below does not
            ' reach the caller.
            resultado = CType(WEB_RESPONSE, HttpWebResponse).StatusDescription
            ' STREAM_REQUEST is reused for the response stream once the request stream is closed,
            ' so the Finally block closes whichever stream it last held.
            STREAM_REQUEST = WEB_RESPONSE.GetResponseStream()
            READ_STREAM = New StreamReader(STREAM_REQUEST) '   ' Start reading the response
            sResponse = READ_STREAM.ReadToEnd()
            READ_STREAM.Close() '   ' All done, so clean up
            STREAM_REQUEST.Close()
            WEB_RESPONSE.Close()
        Catch Ex As Exception
            ' A non-success HTTP status arrives as a WebException that carries the server's
            ' response; closing it releases the connection, since the normal Close calls were
            ' skipped.
            Dim webEx As WebException = TryCast(Ex, WebException)
            If webEx IsNot Nothing AndAlso webEx.Response IsNot Nothing Then webEx.Response.Close()
        Finally
            ' Local object variables start as Nothing in VB, so these checks close only what was
            ' actually opened before a failure. Closing an already closed stream or response has
            ' no further effect.
            If READ_STREAM IsNot Nothing Then READ_STREAM.Close()
            If STREAM_REQUEST IsNot Nothing Then STREAM_REQUEST.Close()
            If WEB_RESPONSE IsNot Nothing Then WEB_RESPONSE.Close()
        End Try
        If resultado = "OK" Then
        Else
        End If
        ' Callers can test for "OK" to detect success and must allow for Nothing after a failure.
        Return resultado


    End Function


    ''' <summary>
    ''' Creates a late-bound SAPI voice object on each call and speaks a sentence with v and nomecli
    ''' inserted; if the voice cannot be created or speaking fails, the call does nothing.
    ''' </summary>
    Private Sub Fill()

        Try
            Dim s = CreateObject("SAPI.spvoice")
            s.speak(("Atençaõ! Falta " & v & " minutos para o fim do prazo de atendimento do cliente ") & nomecli & " ")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Announces the value of numerosenha aloud through voice2, then shows it in a tray balloon for
    ''' 2500 ms. Any failure, such as voice2 not being ready, is ignored.
    ''' </summary>
    Private Sub Fill222()
        Try


            voice2.speak("UMA NOVA SENHA " & numerosenha & " FOI PASSADA ")
            ' The numbered title and text must be set before ShowBalloonTip, because SetBalloonTip
            ' replaces them right afterwards with fixed wording.
            NotifyIcon1.BalloonTipTitle = (numerosenha)
            NotifyIcon1.BalloonTipText = ("SENHA PARA DAR BAIXA: " & numerosenha & "")
            ' The icon must be visible before ShowBalloonTip, or no balloon can appear.
            NotifyIcon1.Visible = True
            NotifyIcon1.ShowBalloonTip(2500)
            SetBalloonTip()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Resets the balloon title and text to fixed wording and sets the hover text of the tray icon;
    ''' it is called after the numbered balloon has been shown.
    ''' </summary>
    Private Sub SetBalloonTip()
        Me.NotifyIcon1.BalloonTipTitle = "OS Admin"
        Me.NotifyIcon1.BalloonTipText = "NOVA SENHA"
        Me.NotifyIcon1.Text = "NOVA SENHA ENVIADA PARA DAR BAIXA"
    End Sub

    ''' <summary>
    ''' Paints selected cells of row x MidnightBlue with white text when encerrado equals "S". Both
    ''' parameters are untyped, so encerrado is compared as an Object to "S" and x is used as the
    ''' row index. No value is ever assigned, so callers receive Nothing and only the styling
    ''' matters.
    ''' </summary>
    Public Function verificaencerrado(ByVal encerrado, ByVal x) As String
        ' The set of columns depends on the grid's layout: a 25-column grid gets 14 columns
        ' painted and a 46-column grid gets 9; any other column count leaves the row unchanged.
        If Me.gradealemao.Columns.Count = 25 Then
            If encerrado = "S" Then
                Me.gradealemao.Item(3, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(4, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(11, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(12, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(17, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(7, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(6, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(5, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(8, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(14, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(15, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(18, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(19, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(21, x).Style.BackColor = Color.MidnightBlue

                Me.gradealemao.Item(3, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(4, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(11, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(12, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(17, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(5, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(6, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(7, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(8, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(14, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(15, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(18, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(19, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(21, x).Style.ForeColor = Color.White

            End If

        ElseIf Me.gradealemao.Columns.Count = 46 Then
            ' Values other than "S" leave the row's current colors as they are. Nothing is reset,
            ' so a row painted earlier keeps its blue until other code recolors it.
            If encerrado = "S" Then
                Me.gradealemao.Item(7, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(6, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(5, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(8, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(14, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(15, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(18, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(20, x).Style.BackColor = Color.MidnightBlue
                Me.gradealemao.Item(24, x).Style.BackColor = Color.MidnightBlue


                Me.gradealemao.Item(5, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(6, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(7, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(8, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(14, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(15, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(18, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(20, x).Style.ForeColor = Color.White
                Me.gradealemao.Item(24, x).Style.ForeColor = Color.White

            End If

        End If
    End Function

    Private Sub colorir2()
        Dim cont As Integer
        ' x is only used to reach the shared Date.Now, so its own value never matters.
        Dim x As Date

        If nomes.Text = "Todos" Then
            For cont = 0 To gradealemao.Rows.Count - 1 Step +1


                gradealemao.Rows(cont).Height = 30
                ' The current time is turned into a short time string and converted back to a Date
                ' for the comparison. When column 5 holds only a time, both sides carry the same
                ' default date, so only the time of day is compared: with "09:30" in the cell at
                ' 10:15 now, the row becomes AliceBlue. A cell that will not parse as a date
                ' throws, and this method does not catch it.
                If CDate(gradealemao.Item(5, cont).Value.ToString) < x.Now.ToShortTimeString Then

                    gradealemao.Item(7, cont).Style.BackColor = Color.AliceBlue
                    gradealemao.Item(6, cont).Style.BackColor = Color.AliceBlue
                    gradealemao.Item(5, cont).Style.BackColor = Color.AliceBlue
                    gradealemao.Item(8, cont).Style.BackColor = Color.AliceBlue
                    gradealemao.Item(14, cont).Style.BackColor = Color.AliceBlue
                    gradealemao.Item(15, cont).Style.BackColor = Color.AliceBlue

                Else

                    gradealemao.Item(7, cont).Style.BackColor = Color.Ivory
                    gradealemao.Item(6, cont).Style.BackColor = Color.Ivory
                    gradealemao.Item(5, cont).Style.BackColor = Color.Ivory
                    gradealemao.Item(8, cont).Style.BackColor = Color.Ivory
                    gradealemao.Item(14, cont).Style.BackColor = Color.Ivory
                    gradealemao.Item(15, cont).Style.BackColor = Color.Ivory

                End If
            Next

        ElseIf txtcategoria.Text = "Todos" Then
            For cont = 0 To gradealemao.Rows.Count - 1 Step +1

                If CDate(gradealemao.Item(5, cont).Value.ToString) < x.Now.ToShortTimeString Then

                    gradealemao.Item(7, cont).Style.BackColor = Color.AliceBlue
                    gradealemao.Item(6, cont).Style.BackColor = Color.AliceBlue
                    gradealemao.Item(5, cont).Style.BackColor = Color.AliceBlue
                    gradealemao.Item(8, cont).Style.BackColor = Color.AliceBlue

                Else
                    gradealemao.Item(7, cont).Style.BackColor = Color.Ivory
                    gradealemao.Item(6, cont).Style.BackColor = Color.Ivory
                    gradealemao.Item(5, cont).Style.BackColor = Color.Ivory
                    gradealemao.Item(8, cont).Style.BackColor = Color.Ivory

                End If

            Next
        Else


            For cont = 0 To gradealemao.Rows.Count - 1 Step +1

                gradealemao.Rows(cont).Height = 30
                gradealemao.Columns(4).Width = 65

                If CDate(gradealemao.Item(5, cont).Value.ToString) < x.Now.ToShortTimeString Then

                    gradealemao.Item(5, cont).Style.BackColor = Color.AliceBlue
                    gradealemao.Item(7, cont).Style.BackColor = Color.AliceBlue
                    gradealemao.Item(8, cont).Style.BackColor = Color.AliceBlue
                    gradealemao.Item(6, cont).Style.BackColor = Color.AliceBlue
                    gradealemao.Item(7, cont).Style.BackColor = Color.AliceBlue
                Else

                    gradealemao.Item(5, cont).Style.BackColor = Color.Ivory
                    gradealemao.Item(7, cont).Style.BackColor = Color.Ivory
                    gradealemao.Item(8, cont).Style.BackColor = Color.Ivory
                    gradealemao.Item(6, cont).Style.BackColor = Color.Ivory
                    gradealemao.Item(7, cont).Style.BackColor = Color.Ivory
                End If

            Next
        End If
    End Sub

    ''' <summary>
    ''' Highlights rows by two tests in a fixed order: column 10 above 2 gives PaleGreen, then a
    ''' True flag in column 17 gives PaleTurquoise with black text. The second test runs after the
    ''' first, so a row passing both ends turquoise: 5 in column 10 with True in column 17 gives
    ''' turquoise, while 1 with False leaves the row untouched.
    ''' </summary>
    Private Sub colorir_produto()
        Dim produto As Boolean
        Dim cont As Integer
        Dim obj
        Dim isnul As Boolean
        Try
            ' Any exception inside either loop, such as a value that cannot be converted, jumps to
            ' the empty Catch, so the remaining rows are left uncolored and no message is shown.
            If nomes.Text = "Todos" Then
                For cont = 0 To gradealemao.Rows.Count - 1 Step +1

                    ' The cell text is compared with the number 2 by numeric conversion, so "10"
                    ' counts as greater than 2. An empty or DBNull cell gives text that cannot be
                    ' converted, which ends the loop through the Catch.
                    If gradealemao.Item(10, cont).Value.ToString > 2 Then
                        gradealemao.Item(7, cont).Style.BackColor = Color.PaleGreen
                        gradealemao.Item(6, cont).Style.BackColor = Color.PaleGreen
                        gradealemao.Item(5, cont).Style.BackColor = Color.PaleGreen
                        gradealemao.Item(8, cont).Style.BackColor = Color.PaleGreen
                        gradealemao.Item(14, cont).Style.BackColor = Color.PaleGreen
                        gradealemao.Item(15, cont).Style.BackColor = Color.PaleGreen
                    End If

                    ' Column 17 is compared with True through late binding, so the row turns
                    ' turquoise only when that cell converts to True.
                    If gradealemao.Item(17, cont).Value = True Then
                        produto = True
                    Else
                        produto = False
                    End If
                    If produto = True Then
                        gradealemao.Item(7, cont).Style.BackColor = Color.PaleTurquoise
                        gradealemao.Item(6, cont).Style.BackColor = Color.PaleTurquoise
                        gradealemao.Item(5, cont).Style.BackColor = Color.PaleTurquoise
                        gradealemao.Item(8, cont).Style.BackColor = Color.PaleTurquoise
                        gradealemao.Item(14, cont).Style.BackColor = Color.PaleTurquoise
                        gradealemao.Item(15, cont).Style.BackColor = Color.PaleTurquoise
                        gradealemao.Item(17, cont).Style.BackColor = Color.PaleTurquoise
                        gradealemao.Item(18, cont).Style.BackColor = Color.PaleTurquoise

                        gradealemao.Item(7, cont).Style.ForeColor = Color.Black
                        gradealemao.Item(6, cont).Style.ForeColor = Color.Black
                        gradealemao.Item(5, cont).Style.ForeColor = Color.Black
                        gradealemao.Item(8, cont).Style.ForeColor = Color.Black
                        gradealemao.Item(14, cont).Style.ForeColor = Color.Black
                        gradealemao.Item(15, cont).Style.ForeColor = Color.Black
                        gradealemao.Item(17, cont).Style.ForeColor = Color.Black
                        gradealemao.Item(18, cont).Style.ForeColor = Color.Black

                    End If

                Next

            ElseIf txtcategoria.Text = "Todos" Then
                For cont = 0 To gradealemao.Rows.Count - 1 Step +1

                    ' In this branch a DBNull in column 10 is replaced by 3, so an empty value
                    ' counts as above 2 and the row is painted PaleGreen.
                    isnul = IsDBNull(gradealemao.Item(10, cont).Value)

                    If isnul = True Then
                        obj = 3
                    Else
                        obj = gradealemao.Item(10, cont).Value
                    End If
                    If gradealemao.Item(17, cont).Value = True Then
                        produto = True
                    Else
                        produto = False
                    End If
                    If obj > 2 Then
                        gradealemao.Item(7, cont).Style.BackColor = Color.PaleGreen
                        gradealemao.Item(6, cont).Style.BackColor = Color.PaleGreen
                        gradealemao.Item(5, cont).Style.BackColor = Color.PaleGreen
                        gradealemao.Item(8, cont).Style.BackColor = Color.PaleGreen
                        gradealemao.Item(14, cont).Style.BackColor = Color.PaleGreen
                        gradealemao.Item(15, cont).Style.BackColor = Color.PaleGreen
                        ' This branch also paints column 18 green, which the nomes branch does
                        ' not.
                        gradealemao.Item(18, cont).Style.BackColor = Color.PaleGreen

                    End If
                    If produto = True Then
                        gradealemao.Item(7, cont).Style.BackColor = Color.PaleTurquoise
                        gradealemao.Item(6, cont).Style.BackColor = Color.PaleTurquoise
                        gradealemao.Item(5, cont).Style.BackColor = Color.PaleTurquoise
                        gradealemao.Item(8, cont).Style.BackColor = Color.PaleTurquoise
                        gradealemao.Item(14, cont).Style.BackColor = Color.PaleTurquoise
                        gradealemao.Item(15, cont).Style.BackColor = Color.PaleTurquoise
                        gradealemao.Item(17, cont).Style.BackColor = Color.PaleTurquoise
                        gradealemao.Item(18, cont).Style.BackColor = Color.PaleTurquoise

                        gradealemao.Item(7, cont).Style.ForeColor = Color.Black
                        gradealemao.Item(6, cont).Style.ForeColor = Color.Black
                        gradealemao.Item(5, cont).Style.ForeColor = Color.Black
                        gradealemao.Item(8, cont).Style.ForeColor = Color.Black
                        gradealemao.Item(14, cont).Style.ForeColor = Color.Black
                        gradealemao.Item(15, cont).Style.ForeColor = Color.Black
                        gradealemao.Item(17, cont).Style.ForeColor = Color.Black
                        gradealemao.Item(18, cont).Style.ForeColor = Color.Black

                    End If
                Next

            Else


            End If
        Catch
        End Try

    End Sub
#End Region

End Class
