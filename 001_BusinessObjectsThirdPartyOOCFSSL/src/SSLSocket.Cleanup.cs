using System;

namespace BusinessObjects.ThirdParty.OOC.FSSL.rsa {
public partial class SSLSocket {
#pragma warning disable 465
  /// <summary>Cleanup, called as Finalize() by Dispose: frees the session, leaving the socket open.</summary>
  unsafe void Finalize() {
    if(null != m_ssl) {
      OpenSSL.SSL_free((ssl_st*)(m_ssl));
      m_ssl = null;
    }
  }
#pragma warning restore 465
}
}
