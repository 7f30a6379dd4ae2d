using System;

namespace BusinessObjects.ThirdParty.OOC.FSSL.rsa {
public partial class RSA_Certificate_impl {
  /// <summary>A certificate from its DER bytes.</summary>
  public unsafe RSA_Certificate_impl(byte[] oct) {
    m_data = oct;
    m_x509 = OpenSSL.x509_from_der(oct);
    if(null == m_x509) {
      throw new InternalError();
    }
  }
  /// <summary>A certificate from a native X509 (a peer chain item); takes its own reference.</summary>
  public unsafe RSA_Certificate_impl(void* x) {
    OpenSSL.X509_up_ref(x);
    m_x509 = x;
    m_data = OpenSSL.x509_to_der(x);
  }
#pragma warning disable 465
  /// <summary>Cleanup, called as Finalize() by Dispose: releases the native certificate.</summary>
  unsafe void Finalize() {
    if(null != m_x509) {
      OpenSSL.X509_free(m_x509);
      m_x509 = null;
    }
  }
#pragma warning restore 465
}
}
