/*
 * Binds the library's native calls to OpenSSL 3 through P/Invoke and wraps the ones that need
 * marshaling. It covers DER to and from native X509, loading a private key with an optional
 * passphrase, walking a peer or verify chain, and a map from cipher suite numbers to OpenSSL
 * names. Native objects stay opaque structs or void pointers, and the caller owns what each
 * wrapper returns: the X509 from x509_from_der and the key from private_key must be freed by
 * whoever keeps them. ThreadContext carries the trust decider per thread, because the verify
 * callback receives only a store context and must find the decider some other way.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;

using BusinessObjects.ThirdParty.OOC.FSSL;

/// <summary>Opaque OpenSSL SSL_CTX.</summary>
public struct ssl_ctx_st {
}
/// <summary>Opaque OpenSSL SSL session.</summary>
public struct ssl_st {
}
/// <summary>Opaque OpenSSL EVP_PKEY.</summary>
public struct evp_pkey_st {
}

namespace BusinessObjects.ThirdParty.OOC.FSSL.rsa {
/// <summary>
/// The native calls, bound to OpenSSL 3 (libssl.so.3, libcrypto.so.3).
/// </summary>
internal static unsafe class OpenSSL {
  /// <summary>
  /// DllImport resolves these exact sonames through the platform loader, so shared libraries with
  /// these names must be loadable at the first call.
  /// </summary>
  const string SSL = "libssl.so.3";
  const string CRYPTO = "libcrypto.so.3";

  /// <summary>
  /// On a server context this flag also makes OpenSSL request the client's certificate, so the
  /// verify callback runs on both sides.
  /// </summary>
  internal const int SSL_VERIFY_PEER = 0x01;
  internal const int SSL_CTRL_EXTRA_CHAIN_CERT = 14;
  internal const int SSL_CTRL_SET_DH_AUTO = 118;
  internal const int SSL_CTRL_SET_MAX_PROTO_VERSION = 124;
  internal const int TLS1_2_VERSION = 0x0303;

  /// <summary>
  /// Cdecl matches OpenSSL's C callback type; the callback runs synchronously on the thread inside
  /// SSL_connect or SSL_accept, and returning 0 aborts the handshake.
  /// </summary>
  [UnmanagedFunctionPointer(CallingConvention.Cdecl)]
  internal delegate int VerifyCallback(int preverify_ok, void* x509_store_ctx);

  [DllImport(SSL)] internal static extern void SSL_CTX_free(ssl_ctx_st* ctx);
  [DllImport(SSL)] internal static extern void* SSL_new(void* ctx);
  [DllImport(SSL)] internal static extern int SSL_set_fd(ssl_st* s, int fd);
  [DllImport(SSL)] internal static extern void SSL_set_connect_state(ssl_st* s);
  [DllImport(SSL)] internal static extern void SSL_set_accept_state(ssl_st* s);
  [DllImport(SSL)] internal static extern int SSL_connect(ssl_st* s);
  [DllImport(SSL)] internal static extern int SSL_accept(ssl_st* s);
  [DllImport(SSL)] internal static extern int SSL_get_error(ssl_st* s, int ret);
  [DllImport(SSL)] internal static extern void SSL_free(ssl_st* s);
  [DllImport(SSL)] internal static extern int SSL_read(ssl_st* s, sbyte* buf, int num);
  [DllImport(SSL)] internal static extern int SSL_write(ssl_st* s, sbyte* buf, int num);
  [DllImport(SSL)] internal static extern void* SSL_get_peer_cert_chain(ssl_st* s);

  [DllImport(SSL)] internal static extern void* TLS_method();
  [DllImport(SSL)] internal static extern ssl_ctx_st* SSL_CTX_new(void* method);
  [DllImport(SSL)] internal static extern int SSL_CTX_use_certificate_ASN1(ssl_ctx_st* ctx, int len, byte[] d);
  [DllImport(SSL)] internal static extern int SSL_CTX_use_PrivateKey(ssl_ctx_st* ctx, evp_pkey_st* pkey);
  [DllImport(SSL)] internal static extern int SSL_CTX_check_private_key(ssl_ctx_st* ctx);
  [DllImport(SSL)] internal static extern void SSL_CTX_set_verify(ssl_ctx_st* ctx, int mode, VerifyCallback cb);
  [DllImport(SSL)] internal static extern int SSL_CTX_set_cipher_list(ssl_ctx_st* ctx, string str);
  /// <summary>
  /// This is the generic control entry behind OpenSSL's SSL_CTX macros; what larg and parg mean
  /// depends on cmd.
  /// </summary>
  [DllImport(SSL)] internal static extern long SSL_CTX_ctrl(ssl_ctx_st* ctx, int cmd, long larg, void* parg);
  /// <summary>
  /// These three are private because only cipher_names uses them.
  /// </summary>
  [DllImport(SSL)] static extern void* SSL_CTX_get_ciphers(ssl_ctx_st* ctx);
  [DllImport(SSL)] static extern ushort SSL_CIPHER_get_protocol_id(void* c);
  [DllImport(SSL)] static extern IntPtr SSL_CIPHER_get_name(void* c);

  [DllImport(CRYPTO)] internal static extern void* X509_get0_pubkey(void* x);
  [DllImport(CRYPTO)] static extern int X509_verify(void* x, evp_pkey_st* pkey);
  [DllImport(CRYPTO)] static extern int OPENSSL_sk_num(void* sk);
  [DllImport(CRYPTO)] static extern void* OPENSSL_sk_value(void* sk, int i);
  [DllImport(CRYPTO)] static extern void* d2i_X509(void* a, byte** pp, long length);
  [DllImport(CRYPTO)] static extern int i2d_X509(void* x, byte** pp);
  [DllImport(CRYPTO)] internal static extern void X509_free(void* x);
  [DllImport(CRYPTO)] internal static extern int X509_up_ref(void* x);
  [DllImport(CRYPTO)] static extern evp_pkey_st* d2i_AutoPrivateKey(void* a, byte** pp, long length);
  [DllImport(CRYPTO)] static extern void* BIO_new_mem_buf(byte* buf, int len);
  [DllImport(CRYPTO)] static extern int BIO_free(void* bio);
  [DllImport(CRYPTO)] static extern evp_pkey_st* d2i_PKCS8PrivateKey_bio(void* bio, void* x, void* cb, byte[] u);
  [DllImport(CRYPTO)] internal static extern void EVP_PKEY_free(evp_pkey_st* pkey);
  [DllImport(CRYPTO)] static extern void ERR_clear_error();
  [DllImport(CRYPTO)] static extern void* X509_STORE_CTX_get0_chain(void* ctx);
  [DllImport(CRYPTO)] internal static extern int X509_STORE_CTX_get_error_depth(void* ctx);

  /// <summary>X509_verify: 1 signed by the key, 0 not, -1 error.</summary>
  internal static int SSLCERT_verify(void* x509, evp_pkey_st* pkey) {
    // X509_verify checks only the signature against pkey, not dates or any chain.
    int r = X509_verify(x509, pkey);
    // Leave no error behind for this thread's next SSL_get_error.
    ERR_clear_error();
    return r;
  }
  internal static int SSL_get_peer_cert_chain_count(ssl_st* s) {
    return OPENSSL_sk_num(SSL_get_peer_cert_chain(s));
  }
  internal static void* SSL_get_peer_cert_chain_item(ssl_st* s, int i) {
    return OPENSSL_sk_value(SSL_get_peer_cert_chain(s), i);
  }
  /// <summary>The certificates of a verify context's chain, leaf first.</summary>
  internal static Certificate[] store_chain(void* x509_store_ctx) {
    void* sk = X509_STORE_CTX_get0_chain(x509_store_ctx);
    // A missing stack yields an empty array rather than an exception.
    int n = (null == sk)? 0 : OPENSSL_sk_num(sk);
    Certificate[] chain = new Certificate[n];
    for(int i = 0; i < n; i++) {
      // Each wrapper takes its own reference, so the array stays valid after the store context is
      // gone.
      chain[i] = new RSA_Certificate_impl(OPENSSL_sk_value(sk, i));
    }
    return chain;
  }
  /// <summary>Parses DER bytes into a new X509 (null if they are no certificate).</summary>
  internal static void* x509_from_der(byte[] der) {
    fixed(byte* p = der) {
      // d2i_X509 advances the pointer it is given past the bytes it consumed, so it gets a copy;
      // fixed keeps der pinned while native code reads it.
      byte* q = p;
      return d2i_X509(null, &q, der.Length);
    }
  }
  internal static byte[] x509_to_der(void* x) {
    // The call with a null output only returns the length; the second call writes into the pinned
    // array.
    int n = i2d_X509(x, null);
    byte[] der = new byte[n];
    fixed(byte* p = der) {
      byte* q = p;
      i2d_X509(x, &q);
    }
    return der;
  }
  /// <summary>
  /// A DER private key: encrypted PKCS#8 decrypted with the passphrase, else an unencrypted key;
  /// null if neither.
  /// </summary>
  internal static evp_pkey_st* private_key(byte[] der, byte[] passphrase) {
    evp_pkey_st* pkey = null;
    fixed(byte* p = der) {
      if((null != passphrase) && (0 < passphrase.Length)) {
        // The copy is one byte longer so that it ends in 0 and reads as a C string; for example,
        // "secret" becomes seven bytes.
        byte[] u = new byte[passphrase.Length + 1];
        Array.Copy(passphrase, u, passphrase.Length);
        // The memory BIO reads the pinned bytes in place, so it is freed before the fixed block
        // ends.
        void* bio = BIO_new_mem_buf(p, der.Length);
        pkey = d2i_PKCS8PrivateKey_bio(bio, null, null, u);
        BIO_free(bio);
      }
      // This step is reached when there is no passphrase or decryption failed; the auto form
      // detects the key type from the DER.
      if(null == pkey) {
        byte* q = p;
        pkey = d2i_AutoPrivateKey(null, &q, der.Length);
      }
    }
    // Clears errors left by a failed first attempt, even when the fallback succeeded.
    ERR_clear_error();
    return pkey;
  }
  /// <summary>Cipher suite number to OpenSSL cipher name, for every cipher OpenSSL has.</summary>
  internal static IDictionary cipher_names() {
    IDictionary map = new Hashtable();
    // A throwaway context with every cipher enabled at security level 0 lists suites the default
    // level hides, such as anonymous ones.
    ssl_ctx_st* ctx = SSL_CTX_new(TLS_method());
    SSL_CTX_set_cipher_list(ctx, "ALL:COMPLEMENTOFALL:@SECLEVEL=0");
    void* sk = SSL_CTX_get_ciphers(ctx);
    int n = OPENSSL_sk_num(sk);
    for(int i = 0; i < n; i++) {
      void* c = OPENSSL_sk_value(sk, i);
      // The key is the 16-bit suite number widened to int, and a later duplicate overwrites an
      // earlier one; PtrToStringAnsi copies the name before the context is freed.
      map[(int) SSL_CIPHER_get_protocol_id(c)] = Marshal.PtrToStringAnsi(SSL_CIPHER_get_name(c));
    }
    SSL_CTX_free(ctx);
    return map;
  }
}

/// <summary>
/// Per-thread state: holds the trust decider of the handshake running on this thread, for the
/// verify callback.
/// </summary>
public class ThreadContext {
  /// <summary>
  /// ThreadStatic gives each thread its own lazily made instance, so there is no locking and no
  /// sharing across threads.
  /// </summary>
  [ThreadStatic] static ThreadContext s_instance;
  TrustDecider m_decider;
  public static ThreadContext instance() {
    if(null == s_instance) {
      s_instance = new ThreadContext();
    }
    return s_instance;
  }
  /// <summary>
  /// Verify reads the decider of the thread running the handshake, so it must be set on that thread
  /// before the handshake starts.
  /// </summary>
  public void setTrustDecider(TrustDecider decider) {
    m_decider = decider;
  }
  public TrustDecider getTrustDecider() {
    return m_decider;
  }
}
}
