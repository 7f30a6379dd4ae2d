Imports agsXMPP
Imports agsXMPP.protocol.client
Imports agsXMPP.protocol.iq.roster
Public Class Form6
    ''' <summary>
    ''' A single connection object serves the whole form and is reused on every login, so the
    ''' Server, Username, Password and Port set in the login handler overwrite the previous values
    ''' each time.
    ''' </summary>
    Dim objXmpp As XmppClientConnection = New XmppClientConnection
    Dim jid As agsXMPP.Jid

    Private Sub BtnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLogin.Click
        LblStatus.Text = ""
        LBContacts.DataSource = Nothing
        BtnLogin.Enabled = False
        Application.DoEvents()
        If Not LCase(txtJid.Text).Contains("@chat.example") Then
            txtJid.Text &= "@chat.example"
        End If
        jid = New Jid(txtJid.Text)
        Dim portNumber As Integer
        ' A port that is not a whole number aborts the login and re-enables the button, so nothing
        ' is sent to the connection.
        If Not Integer.TryParse(TextBox2.Text, portNumber) Then
            BtnLogin.Enabled = True
            Exit Sub
        End If
        With objXmpp
            .Server = "chat.example"
            .Username = jid.User
            .Password = txtPassword.Text
            .AutoResolveConnectServer = True
            .Username = jid.User
            .Password = txtPassword.Text
            .UseStartTLS = True
            .Port = portNumber
            .Open()
            ' Handlers are attached only on the first login. Repeated logins on the same
            ' connection object would otherwise raise every event once per extra handler.
            If Not _handlersAdded Then
                AddHandler .OnAuthError, AddressOf OnAuthError
                AddHandler .OnLogin, AddressOf OnLogin
                AddHandler .OnPresence, AddressOf OnPresence
                AddHandler .OnMessage, AddressOf MsgReceived
                AddHandler .OnClose, AddressOf OnClose
                AddHandler .OnError, AddressOf OnError
                AddHandler .OnRosterItem, AddressOf addlist
                _handlersAdded = True
            End If
        End With
        ' The roster list view is cleared and its three columns rebuilt on each login. Column
        ' order matches the sub-item indexes 1 (status) and 2 (resource) that OnPresence writes.
        InitRosterListView()
    End Sub

    Private Sub addlist(ByVal sender As Object, ByVal item As RosterItem)
        ' Roster events arrive off the UI thread, so the call re-enters itself through BeginInvoke
        ' and does the work on the form's thread.
        If Me.InvokeRequired Then
            Dim d As New XmppClientConnection.RosterHandler(AddressOf addlist)
            Me.BeginInvoke(d, New Object() {sender, item})
        Else
            ' For any subscription other than remove, the roster row is inserted or updated, keyed
            ' by the row's Tag. FindRosterListViewItem matches that Tag case-insensitively against
            ' the bare JID.
            If (item.Subscription = agsXMPP.protocol.iq.roster.SubscriptionType.remove) = False Then
                Dim rosterLvi As ListViewItem = FindRosterListViewItem(item.Jid)
                If rosterLvi Is Nothing Then
                    ' no entry found
                    rosterLvi = New ListViewItem()
                    ' Rows show the roster name when the server supplied one, and otherwise the
                    ' full JID text.
                    rosterLvi.Text = IIf(item.Name IsNot Nothing, item.Name, item.Jid.ToString())
                    ' Set Online State
                    rosterLvi.ImageIndex = 0 ' Offline
                    rosterLvi.Tag = item.Jid.ToString
                    ' Add two sub items
                    rosterLvi.SubItems.AddRange(New String() {"", ""})
                    lvwRoster.Items.Add(rosterLvi)
                Else
                    rosterLvi.Text = IIf(item.Name IsNot Nothing, item.Name, item.Jid.ToString())
                End If
            Else
                'remove from LV
                Dim lvi As ListViewItem = FindRosterListViewItem(item.Jid)
                If lvi IsNot Nothing Then
                    lvi.Remove()
                End If
            End If
            If item.Subscription = agsXMPP.protocol.iq.roster.SubscriptionType.both Then
                ' Any earlier copy of the JID is removed before it is added again. The list
                ' therefore holds each "both" contact once, and the latest update moves it to the
                ' end.
                For i = 0 To ListBox1.Items.Count - 1
                    If item.Jid.ToString() = ListBox1.Items(i).ToString() Then
                        ListBox1.Items.RemoveAt(i)
                        Exit For
                    End If
                Next
                ListBox1.Items.Add(item.Jid.ToString())
            End If
            If item.Subscription = SubscriptionType.remove Then
                ' ListBox3 receives contacts whose subscription is remove, from, none or to. Each
                ' of the four blocks uses the same remove-then-add step, so a JID appears there at
                ' most once per insertion path.
                For i = 0 To ListBox3.Items.Count - 1
                    If item.Jid.ToString() = ListBox3.Items(i).ToString() Then
                        ListBox3.Items.RemoveAt(i)
                        Exit For
                    End If
                Next
                ListBox3.Items.Add(item.Jid.ToString())
            End If
            If item.Subscription = SubscriptionType.from Then
                For i = 0 To ListBox3.Items.Count - 1
                    If item.Jid.ToString() = ListBox3.Items(i).ToString() Then
                        ListBox3.Items.RemoveAt(i)
                        Exit For
                    End If
                Next
                ListBox3.Items.Add(item.Jid.ToString())
            End If
            If item.Subscription = SubscriptionType.none Then
                For i = 0 To ListBox3.Items.Count - 1
                    If item.Jid.ToString() = ListBox3.Items(i).ToString() Then
                        ListBox3.Items.RemoveAt(i)
                        Exit For
                    End If
                Next
                ListBox3.Items.Add(item.Jid.ToString())
            End If
            If item.Subscription = SubscriptionType.to Then
                For i = 0 To ListBox3.Items.Count - 1
                    If item.Jid.ToString() = ListBox3.Items(i).ToString() Then
                        ListBox3.Items.RemoveAt(i)
                        Exit For
                    End If
                Next
                ListBox3.Items.Add(item.Jid.ToString())
            End If

        End If
    End Sub
    Private Sub xmppCon_OnPresence(ByVal sender As Object, ByVal pres As Presence)
        MessageBox.Show(String.Format("Got presence from: {0}", pres.From.ToString()))
        MessageBox.Show(String.Format("type: {0}", pres.Type.ToString()))
        MessageBox.Show(String.Format("status: {0}", pres.Status))
        ' The presence is handled only when the sender's JID text contains the logged-in user's
        ' bare JID. In that case the subscription is approved and a chat message is sent back.
        If pres.From.ToString().Contains(jid.Bare.ToString) Then
            Dim autoPresMgr As New Protocol.client.PresenceManager(objXmpp)
            autoPresMgr.ApproveSubscriptionRequest(pres.From)
            objXmpp.Send(New agsXMPP.protocol.client.Message(pres.From, agsXMPP.protocol.client.MessageType.chat, "Спасибо что добавил"))
        End If
    End Sub

    Private Sub OnClose(ByVal sender As Object)
        If Me.InvokeRequired Then
            Me.BeginInvoke(New Action(Of Object)(AddressOf OnClose), sender)
            Return
        End If
        ' This line runs only after the InvokeRequired branch has already moved execution to the
        ' UI thread.
        CheckForIllegalCrossThreadCalls = False
        LblStatus.Text = "Logout"
        LblStatus.ForeColor = Color.Red
    End Sub
    Private Sub OnError(ByVal sender As Object, ByVal ex As Exception)
        If Me.InvokeRequired Then
            Me.BeginInvoke(New Action(Of Object, Exception)(AddressOf OnError), sender, ex)
            Return
        End If
        CheckForIllegalCrossThreadCalls = False
        LblStatus.Text = "OnError"
        LblStatus.ForeColor = Color.Red
    End Sub
    Private WithEvents TmrContact As New Timer
    Private Sub TmrContact_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrContact.Tick
        ' Each one-second tick detaches and reattaches OnPresence. Removing before adding keeps
        ' the handler registered once rather than stacking a new copy on every tick.
        TmrContact.Stop()
        RemoveHandler objXmpp.OnPresence, AddressOf OnPresence
        AddHandler objXmpp.OnPresence, AddressOf OnPresence
        TmrContact.Start()
    End Sub
    Private Sub OnAuthError(ByVal sender As Object, ByVal e As agsXMPP.Xml.Dom.Element)
        If Me.InvokeRequired Then
            Me.BeginInvoke(New Action(Of Object, agsXMPP.Xml.Dom.Element)(AddressOf OnAuthError), sender, e)
            Return
        End If
        CheckForIllegalCrossThreadCalls = False
        LblStatus.Text = "OnAuthError"
        LblStatus.ForeColor = Color.Red
    End Sub
    Private Sub OnLogin(ByVal sender As Object)
        If Me.InvokeRequired Then
            Me.BeginInvoke(New Action(Of Object)(AddressOf OnLogin), sender)
            Return
        End If
        CheckForIllegalCrossThreadCalls = False
        ' OnLogin clears _wait and starts the timer, so the handler re-registration above runs
        ' only after authentication succeeds.
        _wait = False
        LblStatus.Text = "Logged In"
        LblStatus.ForeColor = Color.Green
        With TmrContact
            .Interval = 1000
            .Start()
        End With
    End Sub
    Private Function FindRosterListViewItem(ByVal jid As Jid) As ListViewItem
        Dim lvi As ListViewItem
        For Each lvi In lvwRoster.Items
            If jid.Bare.ToLower = lvi.Tag.ToString.ToLower Then
                Return lvi
            End If
        Next
        Return Nothing
    End Function
    Private Function GetRosterImageIndex(ByVal pres As Presence) As Integer
        ' Image indexes: unavailable and error presences both end at the default 0 (offline).
        ' Otherwise the Show value picks the index. For example, away gives 2 and dnd gives 5,
        ' while a plain available presence with ShowType.NONE gives 1.
        If pres.Type = PresenceType.unavailable Then
            Return 0
        Else
            If pres.Type = PresenceType.error Then
            Else
                Select Case pres.Show
                    Case ShowType.NONE
                        Return 1
                    Case ShowType.away
                        Return 2
                    Case ShowType.chat
                        Return 4
                    Case ShowType.dnd
                        Return 5
                    Case ShowType.xa
                        Return 3
                End Select
            End If
        End If
        'Default
        Return 0
    End Function
    Private Sub InitRosterListView()
        ' create list view columns
        lvwRoster.Clear()
        lvwRoster.MultiSelect = False
        lvwRoster.Columns.Add("name", 100, HorizontalAlignment.Left)
        lvwRoster.Columns.Add("status", 75, HorizontalAlignment.Left)
        lvwRoster.Columns.Add("resource", 75, HorizontalAlignment.Left)
    End Sub

    Private Sub OnPresence(ByVal sender As Object, ByVal pres As Presence)
        If Me.InvokeRequired Then
            Me.BeginInvoke(New Action(Of Object, Presence)(AddressOf OnPresence), sender, pres)
            Return
        End If
        CheckForIllegalCrossThreadCalls = False
        Dim presType = pres.Type.ToString()
        Dim status = pres.Status
        Dim server = pres.From.Server
        Dim user = pres.From.User
        Dim nickname = pres.Nickname
        Dim noneShow = ShowType.NONE.ToString()
        Dim bare = pres.From.Bare
        Dim isRoot = pres.IsRootElement
        Dim show = pres.Show
        ' reply to subscriptions automatically
        If pres.Type = PresenceType.subscribe Then
            objXmpp.PresenceManager.Subscribe(New Jid(pres.From.User + "@" + pres.From.Server))
            objXmpp.PresenceManager.ApproveSubscriptionRequest(New Jid(pres.From.User + "@" + pres.From.Server))
        ElseIf pres.Type = PresenceType.subscribed Then
            objXmpp.PresenceManager.ApproveSubscriptionRequest(New Jid(pres.From.User + "@" + pres.From.Server))
        ElseIf pres.Type = PresenceType.unsubscribe Then
            objXmpp.PresenceManager.Unsubscribe(New Jid(pres.From.User + "@" + pres.From.Server))
        ElseIf pres.Type = PresenceType.unsubscribed Then
            objXmpp.PresenceManager.RefuseSubscriptionRequest(New Jid(pres.From.User + "@" + pres.From.Server))
        Else
            ' Only ordinary presence (neither subscribe, subscribed, unsubscribe nor unsubscribed)
            ' updates an existing roster row. Presence from a JID with no row is ignored here.
            Dim rosterLvi As ListViewItem = FindRosterListViewItem(pres.From)
            If rosterLvi IsNot Nothing Then
                Dim imgIndex As Integer = GetRosterImageIndex(pres)
                rosterLvi.ImageIndex = imgIndex
                rosterLvi.SubItems(1).Text = pres.Status
                rosterLvi.SubItems(2).Text = pres.From.Resource ' Fill Resource
            End If
        End If
        Dim index
        index = LBContacts.Items.IndexOf(pres.From.User + "@" + pres.From.Server)
        If Not LBContacts.Items.Contains(pres.From.User + "@" + pres.From.Server) Then
            ' The user's own presence is kept out of the list by comparing it against the login
            ' text, which was normalised with the domain suffix at login.
            If pres.From.User + "@" + pres.From.Server <> txtJid.Text And presType = "available" Then
                LBContacts.Items.Add(pres.From.User + "@" + pres.From.Server)
            End If
        Else
            If presType <> "available" Then
                LBContacts.Items.RemoveAt(index)
            End If
        End If
    End Sub
    Private Sub MsgReceived(ByVal sender As Object, ByVal msg As agsXMPP.protocol.client.Message)
        If Me.InvokeRequired Then
            Me.BeginInvoke(New Action(Of Object, agsXMPP.protocol.client.Message)(AddressOf MsgReceived), sender, msg)
            Return
        End If
        Dim fromJid = msg.From.ToString()
        Dim arr() As String
        arr = fromJid.Split("/"c)
        Receiver = arr(0)
        ' Messages with an empty body are dropped without being appended to the conversation.
        If msg.Body = "" Then
        Else
            rctext.AppendText(System.Environment.NewLine + Receiver + "<" + Now + "> :" + vbNewLine + msg.Body + System.Environment.NewLine)
            Me.Focus()
        End If
    End Sub
    Private Sub BtnLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLogout.Click
        ' Logout closes the connection and clears the conversation and contact list. The attached
        ' handlers stay registered, which is why _handlersAdded stays True for the next login.
        objXmpp.Close()
        LBContacts.Items.Clear()
        rctext.Clear()
        TxtTo.Clear()
        TxtMsgOut.Clear()
        BtnLogin.Enabled = True
    End Sub
    Private Sub BtnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSend.Click
        Try
            ' The subject field is sent with the body. If Send or the Jid constructor throws, the
            ' error is shown and the outgoing text stays in the box so it can be retried.
            objXmpp.Send(New agsXMPP.protocol.client.Message(New Jid(TxtTo.Text), agsXMPP.protocol.client.MessageType.chat, TxtMsgOut.Text, txtAssunto.Text))
            rctext.AppendText(System.Environment.NewLine + txtJid.Text + "<" + Now + "> :" + vbNewLine + TxtMsgOut.Text + System.Environment.NewLine)
            rctext.ScrollToCaret()
            TxtMsgOut.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Text)
        End Try
    End Sub
    Private Sub LBContacts_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBContacts.DoubleClick
        ' Double-clicking a contact copies its bare JID into the recipient field and moves focus
        ' to the message box.
        TxtTo.Text = LBContacts.SelectedItem
        TxtMsgOut.Focus()
    End Sub
    ''' <summary>
    ''' Holds the bare JID of the sender of the most recent message.
    ''' </summary>
    Dim Receiver As String
    Dim _wait As Boolean
    ''' <summary>
    ''' This flag stays True for the form's lifetime once the login handler has set it, so handlers
    ''' are attached only once.
    ''' </summary>
    Dim _handlersAdded As Boolean

    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    Dim pm As PresenceManager
End Class
