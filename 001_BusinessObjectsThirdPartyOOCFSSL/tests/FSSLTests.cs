/*
 * Tests the RSA TLS library end to end over loopback sockets with a CA and leaf generated once by
 * the openssl command. Each handshake runs accept and connect on separate background threads, and
 * each captures either the session or the exception as an object for the test to check by type.
 * The deciders record the chain they were asked about, which lets the tests check which
 * certificate reached each side. Further cases cover refusal, cipher mismatch, a peer reset
 * mid-handshake, a bad passphrase, the peer chain, signature errors, destroyed and anonymous
 * contexts, and cipher naming.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;
using Xunit;

using BusinessObjects.ThirdParty.OMG.CORBA;
using BusinessObjects.ThirdParty.OOC.FSSL;
using BusinessObjects.ThirdParty.OOC.FSSL.rsa;

namespace BusinessObjects.ThirdParty.OOC.FSSL.Tests {

/// <summary>A CA and a leaf it signed, made by the openssl command; the leaf's key is PKCS#8 encrypted.</summary>
static class Certs {
  /// <summary>
  /// The static constructor runs once per test process, on first use of Certs.
  /// </summary>
  public static readonly byte[] Ca, Leaf, Key;
  public static readonly byte[] Passphrase = Encoding.ASCII.GetBytes("secret");
  static Certs() {
    string dir = Path.Combine(Path.GetTempPath(), "fssl-tests-" + Guid.NewGuid().ToString("N"));
    Directory.CreateDirectory(dir);
    // The sequence makes a self-signed CA, then a leaf request, has the CA sign it into DER,
    // converts the CA to DER, and encrypts the leaf key as PKCS#8 with the passphrase above.
    Openssl(dir, "req -x509 -newkey rsa:2048 -nodes -keyout ca.key -out ca.pem -days 2 -subj /CN=TestCA");
    Openssl(dir, "req -newkey rsa:2048 -nodes -keyout leaf.key -out leaf.csr -subj /CN=localhost");
    Openssl(dir, "x509 -req -in leaf.csr -CA ca.pem -CAkey ca.key -CAcreateserial -days 2 -outform DER -out leaf.der");
    Openssl(dir, "x509 -in ca.pem -outform DER -out ca.der");
    Openssl(dir, "pkcs8 -topk8 -v2 aes-256-cbc -in leaf.key -outform DER -out leaf.p8 -passout pass:secret");
    Ca = File.ReadAllBytes(Path.Combine(dir, "ca.der"));
    Leaf = File.ReadAllBytes(Path.Combine(dir, "leaf.der"));
    Key = File.ReadAllBytes(Path.Combine(dir, "leaf.p8"));
    // Only the bytes are kept, so the temporary folder with the plain keys is removed.
    Directory.Delete(dir, true);
  }
  static void Openssl(string dir, string args) {
    ProcessStartInfo psi = new ProcessStartInfo("openssl", args);
    psi.WorkingDirectory = dir;
    psi.UseShellExecute = false;
    psi.RedirectStandardError = true;
    using(Process p = Process.Start(psi)) {
      // Stderr is read to the end before WaitForExit, so a full pipe cannot block the child while
      // the test waits.
      string err = p.StandardError.ReadToEnd();
      p.WaitForExit();
      if(0 != p.ExitCode) {
        throw new Exception("openssl " + args + ": " + err);
      }
    }
  }
}

class Decider : TrustDecider {
  readonly bool m_answer;
  public Certificate[] Asked;
  public Decider(bool answer) {
    m_answer = answer;
  }
  public bool isTrusted(Certificate[] chain) {
    // Recording the chain lets a test see what the handshake passed to the decider.
    Asked = chain;
    return m_answer;
  }
}

public class FSSLTests {
  readonly RSAFSSLImpl m_impl = new RSAFSSLImpl();

  ContextData Context(TrustDecider decider, params int[] ciphers) {
    // The chain is the leaf followed by its CA; an empty ciphers array keeps OpenSSL's defaults.
    Certificate[] chain = { m_impl.createCertificate(Certs.Leaf, null), m_impl.createCertificate(Certs.Ca, null) };
    return m_impl.createContextData(1, chain, Certs.Key, Certs.Passphrase, decider, ciphers, null);
  }

  /// <summary>Runs accept on the server context and connect on the client context over a loopback pair.</summary>
  static void Handshake(ContextData server, ContextData client, out object serverResult, out object clientResult) {
    Socket[] pair = Pair();
    Socket cs = pair[0], ss = pair[1];
    object sr = null, cr = null;
    Thread st = new Thread(() => { try { sr = server.accept(ss); } catch(Exception e) { sr = e; } });
    Thread ct = new Thread(() => { try { cr = client.connect(cs); } catch(Exception e) { cr = e; } });
    // Background threads cannot keep the test process alive if a handshake hangs; the 20-second
    // joins turn a hang into a failed assert.
    st.IsBackground = ct.IsBackground = true;
    st.Start();
    ct.Start();
    Assert.True(ct.Join(20000) && st.Join(20000), "handshake did not finish");
    serverResult = sr;
    clientResult = cr;
  }

  static string Exchange(ISSLSocket from, ISSLSocket to, string text) {
    byte[] data = Encoding.ASCII.GetBytes(text);
    Assert.Equal(data.Length, from.Send(data, 0, data.Length, SocketFlags.None));
    byte[] buf = new byte[64];
    int n = to.Receive(buf, 0, buf.Length, SocketFlags.None);
    return Encoding.ASCII.GetString(buf, 0, n);
  }

  [Fact]
  public void Handshake_AsksBothDeciders_AndCarriesOneMessageEachWay() {
    Decider sd = new Decider(true), cd = new Decider(true);
    object s, c;
    Handshake(Context(sd), Context(cd), out s, out c);
    ISSLSocket server = Assert.IsAssignableFrom<ISSLSocket>(s);
    ISSLSocket client = Assert.IsAssignableFrom<ISSLSocket>(c);
    Assert.Equal("ping", Exchange(client, server, "ping"));
    Assert.Equal("pong", Exchange(server, client, "pong"));
    // Both contexts use the same leaf, so each side's decider must have seen that leaf first; this
    // shows the server requested and judged the client's certificate too.
    Assert.Equal(Certs.Leaf, cd.Asked[0].cert_data());
    Assert.Equal(Certs.Leaf, sd.Asked[0].cert_data());
    client.Close();
    server.Close();
  }

  [Fact]
  public void RefusingDecider_FailsHandshakeWithNoPermission() {
    object s, c;
    // The client's decider refuses the server's chain; the test expects both ends to fail with
    // NO_PERMISSION.
    Handshake(Context(new Decider(true)), Context(new Decider(false)), out s, out c);
    Assert.IsType<NO_PERMISSION>(c);
    Assert.IsType<NO_PERMISSION>(s);
  }

  [Fact]
  public void DisjointCipherLists_FailHandshakeWithNoPermission() {
    object s, c;
    // 0x002F and 0x0035 are different single suites, so the two sides share no cipher.
    Handshake(Context(new Decider(true), 0x002F), Context(new Decider(true), 0x0035), out s, out c);
    Assert.IsType<NO_PERMISSION>(c);
    Assert.IsType<NO_PERMISSION>(s);
  }

  /// <summary>A connected loopback pair: the client's end, then the server's.</summary>
  static Socket[] Pair() {
    TcpListener listener = new TcpListener(IPAddress.Loopback, 0);
    listener.Start();
    Socket cs = new Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp);
    // Connect completes against the listen backlog, and stopping the listener afterwards leaves
    // the accepted socket open.
    cs.Connect(listener.LocalEndpoint);
    Socket ss = listener.AcceptSocket();
    listener.Stop();
    return new Socket[] { cs, ss };
  }

  /// <summary>Runs a handshake on one end of a pair once the bare other end has sent its first bytes and
  /// reset the connection (a close with zero linger).</summary>
  static object HandshakeAfterReset(Func<Socket, ISSLSocket> handshake, bool onServer, byte[] first) {
    Socket[] pair = Pair();
    Socket peer = pair[onServer ? 0 : 1];
    peer.Send(first);
    // Zero linger makes Close send a reset instead of a normal shutdown.
    peer.LingerState = new LingerOption(true, 0);
    peer.Close();
    object result = null;
    Thread t = new Thread(() => { try { result = handshake(pair[onServer ? 1 : 0]); } catch(Exception e) { result = e; } });
    t.IsBackground = true;
    t.Start();
    Assert.True(t.Join(20000), "handshake did not finish");
    return result;
  }

  [Fact]
  public void PeerResetDuringHandshake_FailsConnectAndAcceptWithNoPermission() {
    // The bare server end sends nothing and resets, so connect sees the reset while waiting for
    // the server's reply.
    Assert.IsType<NO_PERMISSION>(HandshakeAfterReset(Context(new Decider(true)).connect, false, new byte[0]));
    // The server gets a client's hello, read from a real client by a bare server end.
    Socket[] pair = Pair();
    ContextData client = Context(new Decider(true));
    new Thread(() => { try { client.connect(pair[0]); } catch(NO_PERMISSION) { } }) { IsBackground = true }.Start();
    byte[] hello = new byte[4096];
    // The array is trimmed to the count actually received, which is the client's first handshake
    // bytes.
    Array.Resize(ref hello, pair[1].Receive(hello));
    pair[1].Close();
    // Accept reads the genuine hello and then meets the reset while answering it.
    Assert.IsType<NO_PERMISSION>(HandshakeAfterReset(Context(new Decider(true)).accept, true, hello));
  }

  [Fact]
  public void WrongPassphrase_FailsContextCreation() {
    Certificate[] chain = { m_impl.createCertificate(Certs.Leaf, null) };
    // The chain is valid, but the wrong passphrase yields no key, and the constructor turns that
    // into InternalError.
    Assert.Throws<InternalError>(() => m_impl.createContextData(1, chain, Certs.Key, Encoding.ASCII.GetBytes("wrong"), new Decider(true), new int[0], null));
  }

  [Fact]
  public void PeerChain_LeafIsSignedByItsIssuer() {
    object s, c;
    Handshake(Context(new Decider(true)), Context(new Decider(true)), out s, out c);
    ISSLSocket client = (ISSLSocket) c;
    Certificate[] chain = client.getPeerCertificateChain();
    client.Close();
    ((ISSLSocket) s).Close();
    // The peer sent its leaf and the CA added as an extra chain certificate, so the client sees
    // two certificates in order.
    Assert.Equal(2, chain.Length);
    Assert.Equal(Certs.Leaf, chain[0].cert_data());
    Assert.Equal(Certs.Ca, chain[1].cert_data());
    Assert.True(chain[0].is_signed_by(chain[1]));
    Assert.False(chain[1].is_signed_by(chain[0]));
  }

  [Fact]
  public void IsSignedBy_VerifyError_IsNotSigned() {
    // Unused-bits 1 in the signature BIT STRING makes X509_verify fail with -1 (an error), not 0.
    byte[] der = (byte[]) Certs.Leaf.Clone();
    // The index is the byte 256 bytes before the end; the assert pins the BIT STRING header so the
    // edit lands on its unused-bits byte.
    int at = der.Length - 257;
    Assert.Equal(new byte[] { 0x03, 0x82, 0x01, 0x01, 0x00 }, new ArraySegment<byte>(der, at - 4, 5));
    der[at] = 1;
    Assert.False(m_impl.createCertificate(der, null).is_signed_by(m_impl.createCertificate(Certs.Ca, null)));
  }

  [Fact]
  public void Destroy_ThenConnectAndAcceptThrowNoResources() {
    ContextData ctx = Context(new Decider(true));
    ctx.destroy();
    using(Socket sock = new Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)) {
      // The socket is never connected; the destroyed context must refuse before any socket I/O.
      Assert.Throws<NO_RESOURCES>(() => ctx.connect(sock));
      Assert.Throws<NO_RESOURCES>(() => ctx.accept(sock));
    }
  }

  [Fact]
  public void AnonContext_TakesOnlyAnonymousCiphers_AndHasNoDeciderToConnectWith() {
    ContextData ctx = m_impl.createAnonContextData(7, FSSL.ADH_ciphers, null);
    Assert.Equal(7, ctx.id());
    using(Socket sock = new Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)) {
      // An anonymous context has no decider, and the test expects connect to refuse with
      // NO_RESOURCES.
      Assert.Throws<NO_RESOURCES>(() => ctx.connect(sock));
    }
    ctx.destroy();
    // 0x0034 is in the anonymous list but 0x002F is AES128-SHA, so the mixed list is rejected.
    Assert.Throws<InternalError>(() => m_impl.createAnonContextData(8, new int[] { 0x0034, 0x002F }, null));
  }

  [Fact]
  public void CipherToString_NamesKnownIds_AndNullForUnknown() {
    Assert.Equal("AES128-SHA", CipherUtil.cipherToString(0x002F));
    Assert.Equal("ADH-AES256-GCM-SHA384", CipherUtil.cipherToString(0x00A7));
    // An id OpenSSL does not know maps to null, which is why setCiphers skips null names.
    Assert.Null(CipherUtil.cipherToString(0x7777));
  }
}
}
