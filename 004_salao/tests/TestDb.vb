''' <summary>
''' Test setup: a fresh test database made from the shipped schema (db/ensure-db.sh), and a run
''' folder (prepare-run.sh) whose "C:\OS Admin\config.ini" points the program at it.
''' </summary>
Public Module TestDb
    Private prepared As Boolean
    ''' <summary>The test database: salao_test, or the name in SALAO_TEST_DB (one per concurrent run).</summary>
    Public ReadOnly Database As String = If(Environment.GetEnvironmentVariable("SALAO_TEST_DB"), "salao_test")
    ''' <summary>What the stand-in of the program's web back end received (stubs/WebBackEnd).</summary>
    Public ReadOnly WebLog As String = Path.Combine(Path.GetTempPath(), "salao-web-" & Database & ".log")

    Public Sub Prepare()
        If prepared Then Return
        prepared = True
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(dir, "004_salao", "prepare-run.sh"))
            dir = Path.GetDirectoryName(dir)
        Loop
        Dim run As String = Path.Combine(Path.GetTempPath(), "salao-tests-" & Database)
        ' The web back end listens on SALAO_WEB_PORT, else on a port free now, so that no other
        ' process on the machine (an earlier test process among them) answers in its place;
        ' prepare-run.sh writes that port into config.ini.
        If Environment.GetEnvironmentVariable("SALAO_WEB_PORT") Is Nothing Then
            Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            probe.Start()
            Environment.SetEnvironmentVariable("SALAO_WEB_PORT", CStr(CType(probe.LocalEndpoint, Net.IPEndPoint).Port))
            probe.Stop()
        End If
        Bash(Path.Combine(dir, "004_salao", "db", "ensure-db.sh"), Database)
        Bash(Path.Combine(dir, "004_salao", "prepare-run.sh"), run, Database)
        Environment.CurrentDirectory = run
        File.Delete(WebLog)
        WebBackEnd.Program.Start(CInt(Environment.GetEnvironmentVariable("SALAO_WEB_PORT")), WebLog)
        ' An error the program leaves unhandled on the UI thread is kept, not shown in a dialog
        ' that no one would close.
        AddHandler Application.ThreadException, Sub(s, e) Dialogs.Errors.Add(e.Exception)
    End Sub

    Private Sub Bash(script As String, ParamArray args() As String)
        Dim psi As New ProcessStartInfo("bash", String.Join(" ", {script}.Concat(args).Select(Function(a) """" & a & """")))
        psi.UseShellExecute = False
        psi.EnvironmentVariables("SALAO_FRESH") = "1"
        Using p As Process = Process.Start(psi)
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New Exception(script & " failed: " & p.ExitCode)
        End Using
    End Sub

    ''' <summary>Reads the test database, to check what a job left there.</summary>
    Public Function Query(sql As String, ParamArray values() As Object) As DataTable
        Prepare()
        Using con As New MySql.Data.MySqlClient.MySqlConnection("Server=127.0.0.1;Port=" & If(Environment.GetEnvironmentVariable("SALAO_DB_PORT"), "3306") &
                                                            ";Database=" & Database & ";uid=salao;Pwd=salao;Allow Zero Datetime=True")
            Dim cmd As New MySql.Data.MySqlClient.MySqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Dim table As New DataTable()
            Call New MySql.Data.MySqlClient.MySqlDataAdapter(cmd).Fill(table)
            Return table
        End Using
    End Function

    ''' <summary>
    ''' A control of the form by name, else a tool strip item of that name, else the form's field
    ''' of that name (components such as timers); Nothing when none is found.
    ''' </summary>
    Public Function Find(Of T As Class)(f As Control, name As String) As T
        Dim found = f.Controls.Find(name, True)
        If found.Length > 0 Then Return TryCast(found(0), T)
        For Each strip In AllControls(f).OfType(Of ToolStrip)()
            Dim item = FindItem(strip.Items, name)
            If item IsNot Nothing Then Return TryCast(item, T)
        Next
        Dim member = f.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        Return If(member Is Nothing, Nothing, TryCast(member.GetValue(f), T))
    End Function

    Public Function FindItem(items As ToolStripItemCollection, name As String) As ToolStripItem
        For Each item As ToolStripItem In items
            If item.Name = name Then Return item
            Dim menu = TryCast(item, ToolStripDropDownItem)
            If menu IsNot Nothing Then
                Dim found = FindItem(menu.DropDownItems, name)
                If found IsNot Nothing Then Return found
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>How many colours the screen shows in the rectangle r of control c.</summary>
    Public Function Cores(c As Control, r As Rectangle) As Integer
        Using tela As New Bitmap(r.Width, r.Height)
            Graphics.FromImage(tela).CopyFromScreen(c.PointToScreen(r.Location), Point.Empty, r.Size)
            Return (From x In Enumerable.Range(0, r.Width) From y In Enumerable.Range(0, r.Height) Select tela.GetPixel(x, y).ToArgb()).Distinct().Count()
        End Using
    End Function

    Public Iterator Function AllControls(parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each child In AllControls(c)
                Yield child
            Next
        Next
    End Function
End Module

''' <summary>
''' Closes the message boxes the program shows while a test runs, and keeps their texts, so a
''' test can check the program's message without a person at the screen.
''' </summary>
Public Class Dialogs
    Public Shared ReadOnly Texts As New List(Of String)
    Public Shared ReadOnly Errors As New List(Of Exception)
    Private Shared WithEvents watcher As Timer

    Public Shared Sub Watch()
        Texts.Clear()
        If watcher Is Nothing Then
            watcher = New Timer()
            watcher.Interval = 50
        End If
        watcher.Start()
    End Sub

    Private Shared Sub watcher_Tick(sender As Object, e As EventArgs) Handles watcher.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Texts.Add(If(field Is Nothing, f.Text, CStr(field.GetValue(f))))
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Lets the forms' timers, loads and message boxes run for a while.</summary>
    Public Shared Sub Pump(milliseconds As Integer)
        Dim t As Date = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < t
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Runs the action answering Yes to the confirmation boxes it shows (the watcher answers No, and
    ''' under Mono the Yes button carries no DialogResult, so the box's own is set); every box's text
    ''' is kept in Texts and the other boxes are closed, as the watcher does.
    ''' </summary>
    Public Shared Sub AnswerYes(action As Action)
        If watcher IsNot Nothing Then watcher.Stop()
        Dim yes As New Timer With {.Interval = 20}
        AddHandler yes.Tick, Sub()
                                 For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                     Texts.Add(TextOf(f))
                                     If f.Controls.OfType(Of Button)().Any(Function(b) b.DialogResult = DialogResult.Yes OrElse {"Yes", "Sim"}.Contains(b.Text.Replace("&", ""))) Then
                                         f.DialogResult = DialogResult.Yes
                                     Else
                                         f.Close()
                                     End If
                                 Next
                             End Sub
        yes.Start()
        action()
        Pump(300)
        yes.Stop()
        If watcher IsNot Nothing Then watcher.Start()
    End Sub

    Private Shared Function TextOf(box As Form) As String
        Dim field = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(field Is Nothing, box.Text, CStr(field.GetValue(box)))
    End Function
End Class
