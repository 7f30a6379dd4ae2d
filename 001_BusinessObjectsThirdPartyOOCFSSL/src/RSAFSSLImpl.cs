/*
 * Supplies the OpenSSL-backed versions of FSSL objects: contexts built from a certificate chain
 * and private key, anonymous contexts built from ciphers alone, and certificates built from
 * encoded bytes.
 */
using BusinessObjects.ThirdParty.OOC.CORBA;
using BusinessObjects.ThirdParty.OOC.FSSL;

namespace BusinessObjects.ThirdParty.OOC.FSSL.rsa {
public class RSAFSSLImpl : FSSLImpl {
  unsafe void* lib_ctx;
  virtual public ContextData createContextData(int i, BusinessObjects.ThirdParty.OOC.FSSL.Certificate[] chain, byte[] private_key, byte[] passphrase, BusinessObjects.ThirdParty.OOC.FSSL.TrustDecider decider, int[] ciphers, BusinessObjects.ThirdParty.OOC.FSSL.Logger logger) {
    return new RSAContextData(i, chain, private_key, passphrase, decider, ciphers, logger);
  }
  virtual public ContextData createAnonContextData(int i, int[] ciphers, BusinessObjects.ThirdParty.OOC.FSSL.Logger logger) {
    return new RSAContextData(i, ciphers, logger);
  }
  virtual public BusinessObjects.ThirdParty.OOC.FSSL.Certificate createCertificate(byte[] oct, BusinessObjects.ThirdParty.OOC.FSSL.Logger logger) {
    // The logger argument is not passed on to the certificate.
    return new RSA_Certificate_impl(oct);
  }
}
}
