// Stand-in for agsXMPP's stanza types (Element, Presence, Message, RosterItem) and their enums,
// with the members and enum names as the program spells them.
using agsXMPP.Xml.Dom;

namespace agsXMPP.Xml.Dom
{
    /// <summary>A piece of the XML stream; here every stanza stands alone, so each is a root.</summary>
    public class Element
    {
        public bool IsRootElement
        {
            get { return true; }
        }
    }
}

namespace agsXMPP.protocol.client
{
    public enum PresenceType
    {
        available,
        subscribe,
        subscribed,
        unsubscribe,
        unsubscribed,
        unavailable,
        error
    }

    public enum ShowType
    {
        NONE,
        away,
        chat,
        dnd,
        xa
    }

    public enum MessageType
    {
        chat
    }

    public class Presence : Element
    {
        public Jid From { get; set; }

        public PresenceType Type { get; set; }

        public ShowType Show { get; set; }

        public string Status { get; set; }

        public string Nickname { get; set; }
    }

    public class Message : Element
    {
        public Message(Jid to, MessageType type, string body)
        {
            To = to;
            Type = type;
            Body = body;
        }

        public Message(Jid to, MessageType type, string body, string subject)
            : this(to, type, body)
        {
            Subject = subject;
        }

        public Jid From { get; set; }

        public Jid To { get; set; }

        public MessageType Type { get; set; }

        public string Body { get; set; }

        public string Subject { get; set; }
    }
}

namespace agsXMPP.protocol.iq.roster
{
    public enum SubscriptionType
    {
        none,
        to,
        from,
        both,
        remove
    }

    /// <summary>One contact of the user's contact list (roster).</summary>
    public class RosterItem
    {
        public Jid Jid { get; set; }

        public string Name { get; set; }

        public SubscriptionType Subscription { get; set; }
    }
}

namespace agsXMPP.protocol.x.data
{
    // Named only by an Imports line of the program; nothing in it is used.
    internal static class Unused
    {
    }
}
