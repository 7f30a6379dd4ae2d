// Part of the agsXMPP stand-in: the in-process chat server that XmppClientConnection logs in to.
// An account is made at its first log-in; a later log-in with another password fails. All accounts of
// a server are in each other's contact list with subscription "both" (a shared contact list), so
// subscription presences change nothing and are not passed on. Messages to a known account that is
// not logged in wait for its next log-in.
using System;
using System.Collections.Generic;
using System.Linq;
using agsXMPP.protocol.client;
using agsXMPP.protocol.iq.roster;

namespace agsXMPP
{
    internal class ChatServer
    {
        private static readonly Dictionary<string, ChatServer> servers = new Dictionary<string, ChatServer>(StringComparer.OrdinalIgnoreCase);
        private static readonly object sync = new object();

        private readonly string name;
        private readonly Dictionary<string, string> passwords = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
        private readonly Dictionary<string, List<Message>> waiting = new Dictionary<string, List<Message>>(StringComparer.OrdinalIgnoreCase);
        private readonly List<XmppClientConnection> online = new List<XmppClientConnection>();
        private int resources;

        private ChatServer(string name)
        {
            this.name = name;
        }

        public static ChatServer Get(string name)
        {
            name = name ?? "";
            lock (sync)
            {
                ChatServer server;
                if (!servers.TryGetValue(name, out server))
                    servers.Add(name, server = new ChatServer(name));
                return server;
            }
        }

        public void Login(XmppClientConnection connection, string user, string password)
        {
            lock (sync)
            {
                string known;
                if (string.IsNullOrEmpty(user) || passwords.TryGetValue(user, out known) && known != (password ?? ""))
                {
                    connection.RaiseAuthError();
                    return;
                }
                // The resource is not taken from the client. It is a counter over every log-in to
                // this server, so the first log-in gets /1 and the next /2. In XMPP resource
                // binding, by contrast, the client may ask for a resource of its own.
                Jid me = new Jid(user + "@" + name + "/" + (++resources));
                bool isNew = known == null;
                if (isNew)
                    passwords.Add(user, password ?? "");
                online.Remove(connection);
                connection.MyJid = me;
                connection.RaiseLogin();
                foreach (string other in passwords.Keys.Where(u => !u.Equals(user, StringComparison.OrdinalIgnoreCase)))
                    connection.RaiseRosterItem(Contact(other));
                foreach (XmppClientConnection other in online)
                {
                    if (isNew)
                        other.RaiseRosterItem(Contact(user));
                    other.RaisePresence(Available(me));
                    connection.RaisePresence(Available(other.MyJid));
                }
                online.Add(connection);
                List<Message> stored;
                if (waiting.TryGetValue(me.Bare, out stored))
                {
                    waiting.Remove(me.Bare);
                    stored.ForEach(connection.RaiseMessage);
                }
            }
        }

        public void Logout(XmppClientConnection connection)
        {
            lock (sync)
            {
                if (!online.Remove(connection))
                    return;
                Jid me = connection.MyJid;
                connection.MyJid = null;
                foreach (XmppClientConnection other in online)
                    other.RaisePresence(new Presence { From = me, Type = PresenceType.unavailable, Nickname = me.User });
            }
        }

        public void Route(XmppClientConnection sender, Message msg)
        {
            lock (sync)
            {
                string to = msg.To == null ? "" : msg.To.Bare;
                List<XmppClientConnection> targets = online.Where(c => c.MyJid.Bare.Equals(to, StringComparison.OrdinalIgnoreCase)).ToList();
                if (targets.Count > 0)
                    targets.ForEach(c => c.RaiseMessage(msg));
                else if (msg.To != null && msg.To.User != null && passwords.ContainsKey(msg.To.User) && msg.To.Server.Equals(name, StringComparison.OrdinalIgnoreCase))
                {
                    List<Message> stored;
                    if (!waiting.TryGetValue(to, out stored))
                        waiting.Add(to, stored = new List<Message>());
                    stored.Add(msg);
                }
                else
                    sender.RaiseError(new InvalidOperationException("Unknown recipient: " + to));
            }
        }

        private RosterItem Contact(string user)
        {
            return new RosterItem { Jid = new Jid(user + "@" + name), Name = user, Subscription = SubscriptionType.both };
        }

        private static Presence Available(Jid from)
        {
            return new Presence { From = from, Type = PresenceType.available, Show = ShowType.NONE, Nickname = from.User };
        }
    }
}
