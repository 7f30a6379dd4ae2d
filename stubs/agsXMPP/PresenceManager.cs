// Stand-in for agsXMPP's PresenceManager: sends the subscription presences of a connection.
namespace agsXMPP.protocol.client
{
    /// <summary>
    /// Maps each subscription call to a presence type and hands it to the connection, which in this
    /// stub sends nothing.
    /// </summary>
    public class PresenceManager
    {
        private readonly XmppClientConnection connection;

        public PresenceManager(XmppClientConnection connection)
        {
            this.connection = connection;
        }

        public void Subscribe(Jid to)
        {
            connection.SendPresence(to, PresenceType.subscribe);
        }

        public void Unsubscribe(Jid to)
        {
            connection.SendPresence(to, PresenceType.unsubscribe);
        }

        public void ApproveSubscriptionRequest(Jid to)
        {
            connection.SendPresence(to, PresenceType.subscribed);
        }

        public void RefuseSubscriptionRequest(Jid to)
        {
            connection.SendPresence(to, PresenceType.unsubscribed);
        }
    }
}
