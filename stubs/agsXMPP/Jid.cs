// Stand-in for agsXMPP's Jid: an address user@server/resource.
namespace agsXMPP
{
    public class Jid
    {
        public Jid(string jid)
        {
            jid = jid ?? "";
            int slash = jid.IndexOf('/');
            string bare = slash < 0 ? jid : jid.Substring(0, slash);
            Resource = slash < 0 ? null : jid.Substring(slash + 1);
            int at = bare.IndexOf('@');
            User = at < 0 ? null : bare.Substring(0, at);
            Server = at < 0 ? bare : bare.Substring(at + 1);
        }

        public string User { get; private set; }

        public string Server { get; private set; }

        public string Resource { get; private set; }

        /// <summary>user@server, without the resource.</summary>
        public string Bare
        {
            get { return User == null ? Server : User + "@" + Server; }
        }

        public override string ToString()
        {
            return string.IsNullOrEmpty(Resource) ? Bare : Bare + "/" + Resource;
        }
    }
}
