using System.Net;
using System.Net.Sockets;

namespace BusinessObjects.ThirdParty.OOC.FSSL {
/// <summary>A TLS session over a connected socket.</summary>
public interface ISSLSocket {
  void connect();
  void accept();
  int Receive(byte[] buffer, int offset, int size, SocketFlags socketFlags);
  int Send(byte[] buffer, int offset, int size, SocketFlags socketFlags);
  void Close();
  EndPoint RemoteEndPoint { get; }
  EndPoint LocalEndPoint { get; }
  Certificate[] getPeerCertificateChain();
  int getPeerCipher();
  void SetSocketOption(SocketOptionLevel optionLevel, SocketOptionName optionName, int optionValue);
}
/// <summary>A TLS context: makes client (connect) and server (accept) sessions.</summary>
public interface ContextData {
  int id();
  ISSLSocket connect(Socket socket);
  ISSLSocket accept(Socket socket);
  Logger logger();
  void destroy();
}
/// <summary>Makes contexts and certificates.</summary>
public interface FSSLImpl {
  ContextData createContextData(int id, Certificate[] chain, byte[] private_key, byte[] passphrase, TrustDecider decider, int[] ciphers, Logger logger);
  ContextData createAnonContextData(int id, int[] ciphers, Logger logger);
  Certificate createCertificate(byte[] oct, Logger logger);
}
/// <summary>An X.509 certificate.</summary>
public interface Certificate {
  /// <summary>The DER bytes.</summary>
  byte[] cert_data();
  bool is_signed_by(Certificate cert);
}
/// <summary>Handed in by the caller: decides whether the peer's certificate chain is trusted.</summary>
public interface TrustDecider {
  bool isTrusted(Certificate[] chain);
}
/// <summary>Handed in by the caller; kept and returned by the context.</summary>
public interface Logger {
}
/// <summary>A native call failed.</summary>
public class InternalError : System.Exception {
}
public class FSSL {
  /// <summary>
  /// Cipher ids are TLS cipher suite numbers; these are the anonymous Diffie-Hellman (ADH) suites.
  /// </summary>
  public static int[] ADH_ciphers = { 0x0034, 0x003A, 0x0046, 0x006C, 0x006D, 0x0089, 0x00A6, 0x00A7, 0x00BF, 0x00C5 };
}
}
