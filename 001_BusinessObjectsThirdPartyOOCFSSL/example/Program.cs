// Example: a server and a client TLS context from test certificates made with openssl
// (ca.der, leaf.der, leaf.p8 with passphrase "secret" in the folder given as the argument),
// a handshake over loopback, and one message each way.
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;
using BusinessObjects.ThirdParty.OOC.FSSL;
using BusinessObjects.ThirdParty.OOC.FSSL.rsa;

/// <summary>
/// Accepts a peer only when its leaf certificate verifies against the CA's key; the certificates
/// after chain[0] are not examined.
/// </summary>
class SignedByCa : TrustDecider {
  public Certificate Ca;
  public bool isTrusted(Certificate[] chain) {
    return chain[0].is_signed_by(Ca);
  }
}

static class Program {
  static void Main(string[] args) {
    string dir = args[0];
    RSAFSSLImpl impl = new RSAFSSLImpl();
    Certificate ca = impl.createCertificate(File.ReadAllBytes(Path.Combine(dir, "ca.der")), null);
    Certificate[] chain = { impl.createCertificate(File.ReadAllBytes(Path.Combine(dir, "leaf.der")), null), ca };
    byte[] key = File.ReadAllBytes(Path.Combine(dir, "leaf.p8"));
    byte[] pass = Encoding.ASCII.GetBytes("secret");
    // Both contexts load the same leaf, CA and key; the empty cipher array keeps OpenSSL's
    // defaults.
    ContextData serverCtx = impl.createContextData(1, chain, key, pass, new SignedByCa { Ca = ca }, new int[0], null);
    ContextData clientCtx = impl.createContextData(2, chain, key, pass, new SignedByCa { Ca = ca }, new int[0], null);

    // Port 0 lets the system pick a free port; Connect completes through the listen backlog, so
    // AcceptSocket can follow on the same thread.
    TcpListener listener = new TcpListener(IPAddress.Loopback, 0);
    listener.Start();
    Socket c = new Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp);
    c.Connect(listener.LocalEndpoint);
    Socket s = listener.AcceptSocket();
    ISSLSocket server = null;
    // Accept runs on its own thread because each side's handshake blocks until the other side
    // answers; Join ensures server is assigned before it is used.
    Thread t = new Thread(() => server = serverCtx.accept(s));
    t.Start();
    ISSLSocket client = clientCtx.connect(c);
    t.Join();

    byte[] buf = new byte[64];
    client.Send(Encoding.ASCII.GetBytes("ping"), 0, 4, SocketFlags.None);
    // The Receive count bounds the decoded text, so the one 64-byte buffer serves both directions.
    Console.WriteLine("server got: " + Encoding.ASCII.GetString(buf, 0, server.Receive(buf, 0, buf.Length, SocketFlags.None)));
    server.Send(Encoding.ASCII.GetBytes("pong"), 0, 4, SocketFlags.None);
    Console.WriteLine("client got: " + Encoding.ASCII.GetString(buf, 0, client.Receive(buf, 0, buf.Length, SocketFlags.None)));
    client.Close();
    server.Close();
    serverCtx.destroy();
    clientCtx.destroy();
  }
}
