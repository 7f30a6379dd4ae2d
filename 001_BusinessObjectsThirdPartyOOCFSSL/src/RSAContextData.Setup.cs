using System;
using System.Collections;

using BusinessObjects.ThirdParty.OOC.FSSL;

namespace BusinessObjects.ThirdParty.OOC.FSSL.rsa {
public partial class RSAContextData {
  // Kept alive for as long as native contexts may call it.
  static unsafe readonly OpenSSL.VerifyCallback s_verify = verify;
  /// <summary>
  /// A context with a certificate chain (chain[0] is this side's certificate), its private key
  /// (DER, PKCS#8 encrypted with the passphrase or unencrypted), the trust decider that judges the
  /// peer's chain, and the allowed ciphers.
  /// </summary>
  public unsafe RSAContextData(int i, Certificate[] chain, byte[] private_key, byte[] passphrase, TrustDecider decider, int[] ciphers, Logger logger) {
    m_id = i;
    m_decider = decider;
    m_logger = logger;
    ssl_ctx_st* ctx = OpenSSL.SSL_CTX_new(OpenSSL.TLS_method());
    if(null == ctx) {
      throw new InternalError();
    }
    ctx_ = ctx;
    evp_pkey_st* pkey = OpenSSL.private_key(private_key, passphrase);
    bool ok = (0 < chain.Length) && (null != pkey);
    if(ok) {
      byte[] der = chain[0].cert_data();
      ok = (1 == OpenSSL.SSL_CTX_use_certificate_ASN1(ctx, der.Length, der));
    }
    for(int c = 1; ok && (c < chain.Length); c++) {
      void* x = OpenSSL.x509_from_der(chain[c].cert_data());
      ok = (null != x) && (0 != OpenSSL.SSL_CTX_ctrl(ctx, OpenSSL.SSL_CTRL_EXTRA_CHAIN_CERT, 0, x));
    }
    ok = ok && (1 == OpenSSL.SSL_CTX_use_PrivateKey(ctx, pkey)) && (1 == OpenSSL.SSL_CTX_check_private_key(ctx));
    if(null != pkey) {
      OpenSSL.EVP_PKEY_free(pkey);
    }
    if(!ok || !setCiphers(ctx, ciphers, "")) {
      destroy();
      throw new InternalError();
    }
    OpenSSL.SSL_CTX_set_verify(ctx, OpenSSL.SSL_VERIFY_PEER, s_verify);
  }
  /// <summary>
  /// A context without certificate, key or decider; the ciphers must all be anonymous (ADH).
  /// </summary>
  public unsafe RSAContextData(int i, int[] ciphers, Logger logger) {
    m_id = i;
    m_logger = logger;
    if(!CipherUtil.anonCiphers(ciphers)) {
      throw new InternalError();
    }
    ssl_ctx_st* ctx = OpenSSL.SSL_CTX_new(OpenSSL.TLS_method());
    if(null == ctx) {
      throw new InternalError();
    }
    ctx_ = ctx;
    // Anonymous suites exist up to TLS 1.2 and only below OpenSSL's default security level.
    OpenSSL.SSL_CTX_ctrl(ctx, OpenSSL.SSL_CTRL_SET_MAX_PROTO_VERSION, OpenSSL.TLS1_2_VERSION, null);
    OpenSSL.SSL_CTX_ctrl(ctx, OpenSSL.SSL_CTRL_SET_DH_AUTO, 1, null);
    if(!setCiphers(ctx, (0 < ciphers.Length)? ciphers : FSSL.ADH_ciphers, ":@SECLEVEL=0")) {
      destroy();
      throw new InternalError();
    }
  }
  /// <summary>
  /// Restricts the context to the named ciphers (TLS 1.2 and below, where cipher lists apply); an
  /// empty list keeps OpenSSL's defaults.
  /// </summary>
  static unsafe bool setCiphers(ssl_ctx_st* ctx, int[] ciphers, string suffix) {
    if(0 == ciphers.Length) {
      return true;
    }
    ArrayList names = new ArrayList();
    foreach(int c in ciphers) {
      string name = CipherUtil.cipherToString(c);
      if(null != name) {
        names.Add(name);
      }
    }
    OpenSSL.SSL_CTX_ctrl(ctx, OpenSSL.SSL_CTRL_SET_MAX_PROTO_VERSION, OpenSSL.TLS1_2_VERSION, null);
    return 1 == OpenSSL.SSL_CTX_set_cipher_list(ctx, string.Join(":", (string[]) names.ToArray(typeof(string))) + suffix);
  }
  /// <summary>
  /// The verify callback: the peer's chain is trusted when the trust decider of the handshake on
  /// this thread says so; it is asked once, at the peer's own certificate (depth 0).
  /// </summary>
  static unsafe int verify(int preverify_ok, void* x509_store_ctx) {
    try {
      if(0 < OpenSSL.X509_STORE_CTX_get_error_depth(x509_store_ctx)) {
        return 1;
      }
      TrustDecider decider = ThreadContext.instance().getTrustDecider();
      return ((null != decider) && decider.isTrusted(OpenSSL.store_chain(x509_store_ctx)))? 1 : 0;
    }
    catch(Exception) {
      return 0;
    }
  }
#pragma warning disable 465
  /// <summary>Cleanup, called as Finalize() by Dispose: frees the native context.</summary>
  void Finalize() {
    destroy();
  }
#pragma warning restore 465
}
}
