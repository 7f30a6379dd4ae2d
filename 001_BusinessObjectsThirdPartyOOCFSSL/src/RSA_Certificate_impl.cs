using System;
using System.Runtime.InteropServices;

using BusinessObjects.ThirdParty.OMG.CORBA;
using BusinessObjects.ThirdParty.OOC.CORBA;
using BusinessObjects.ThirdParty.OOC.FSSL;

namespace BusinessObjects.ThirdParty.OOC.FSSL.rsa {
public partial class RSA_Certificate_impl : BusinessObjects.ThirdParty.OOC.CORBA.LocalObject, BusinessObjects.ThirdParty.OOC.FSSL.Certificate {
  private unsafe void* m_x509;
  private byte[] m_data;
  public override byte[] cert_data() {
    return m_data;
  }
  [return: MarshalAs(UnmanagedType.U1)]
  public override unsafe bool is_signed_by(BusinessObjects.ThirdParty.OOC.FSSL.Certificate cert) {
    // The cast requires the issuer to be an RSA_Certificate_impl; any other Certificate
    // implementation throws InvalidCastException here rather than returning false.
    evp_pkey_st* pkey = (evp_pkey_st*)(OpenSSL.X509_get0_pubkey(((BusinessObjects.ThirdParty.OOC.FSSL.rsa.RSA_Certificate_impl) cert)._OB_getX509()));
    // A null key or any verify result but 1 (0 a bad signature, -1 an error) counts as not signed,
    // so failures never surface as exceptions.
    if((null == pkey) || (1 != OpenSSL.SSLCERT_verify(m_x509, pkey))) {
      return false;
    }
    return true;
  }
  internal unsafe void * _OB_getX509() {
    return m_x509;
  }
  public void Dispose() {
    GC.SuppressFinalize(this);
    Finalize();
  }
}
}
