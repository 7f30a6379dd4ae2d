// Stand-in for agsXMPP's XmppClientConnection. A chat server can't be had, so the connections of this
// process log in to an in-process server (ChatServer) keyed by the Server name; Port, UseStartTLS and
// AutoResolveConnectServer are kept but no network is used. Events come asynchronously, as from a
// socket: on the synchronization context of the thread that called Open (the form's UI thread), or in
// order on the thread pool when there is none.
using System;
using System.Threading;
using System.Threading.Tasks;
using agsXMPP.protocol.client;
using agsXMPP.protocol.iq.roster;
using agsXMPP.Xml.Dom;

namespace agsXMPP
{
    public class XmppClientConnection
    {
        public delegate void ObjectHandler(object sender);
        public delegate void ElementHandler(object sender, Element e);
        public delegate void ErrorHandler(object sender, Exception ex);
        public delegate void PresenceHandler(object sender, Presence pres);
        public delegate void MessageHandler(object sender, Message msg);
        public delegate void RosterHandler(object sender, RosterItem item);

        public event ElementHandler OnAuthError;
        public event ObjectHandler OnLogin;
        public event PresenceHandler OnPresence;
        public event MessageHandler OnMessage;
        public event ObjectHandler OnClose;
        public event ErrorHandler OnError;
        public event RosterHandler OnRosterItem;

        private SynchronizationContext context;
        private Task pending = Task.FromResult(0);
        private readonly object pendingLock = new object();
        private PresenceManager presenceManager;

        public string Server { get; set; }

        public string Username { get; set; }

        public string Password { get; set; }

        public int Port { get; set; }

        public bool UseStartTLS { get; set; }

        public bool AutoResolveConnectServer { get; set; }

        public PresenceManager PresenceManager
        {
            get { return presenceManager ?? (presenceManager = new PresenceManager(this)); }
        }

        /// <summary>The full address given at log-in (user@server/resource); Nothing while logged out.</summary>
        internal Jid MyJid { get; set; }

        /// <summary>Starts the log-in; OnLogin or OnAuthError follows.</summary>
        public void Open()
        {
            context = SynchronizationContext.Current;
            ChatServer server = ChatServer.Get(Server);
            string user = Username, password = Password;
            Post(() => server.Login(this, user, password));
        }

        public void Close()
        {
            if (MyJid == null)
                return;
            ChatServer.Get(MyJid.Server).Logout(this);
            Post(() => { if (OnClose != null) OnClose(this); });
        }

        public void Send(Message msg)
        {
            if (MyJid == null)
                throw new InvalidOperationException("Not logged in.");
            msg.From = MyJid;
            ChatServer.Get(MyJid.Server).Route(this, msg);
        }

        internal void SendPresence(Jid to, PresenceType type)
        {
            if (MyJid == null)
                throw new InvalidOperationException("Not logged in.");
            // Every account of the server already has every other one with subscription "both" (see
            // ChatServer), so a subscription request or answer changes nothing and is not passed on.
        }

        internal void RaiseAuthError()
        {
            Post(() => { if (OnAuthError != null) OnAuthError(this, new Element()); });
        }

        internal void RaiseLogin()
        {
            Post(() => { if (OnLogin != null) OnLogin(this); });
        }

        internal void RaiseError(Exception ex)
        {
            Post(() => { if (OnError != null) OnError(this, ex); });
        }

        internal void RaiseRosterItem(RosterItem item)
        {
            Post(() => { if (OnRosterItem != null) OnRosterItem(this, item); });
        }

        internal void RaisePresence(Presence pres)
        {
            Post(() => { if (OnPresence != null) OnPresence(this, pres); });
        }

        internal void RaiseMessage(Message msg)
        {
            Post(() => { if (OnMessage != null) OnMessage(this, msg); });
        }

        private void Post(Action action)
        {
            if (context != null)
            {
                context.Post(_ => action(), null);
                return;
            }
            lock (pendingLock)
                pending = pending.ContinueWith(_ => action(), TaskScheduler.Default);
        }
    }
}
