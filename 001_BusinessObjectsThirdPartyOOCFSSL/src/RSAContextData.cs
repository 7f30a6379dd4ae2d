/*
 * Holds one OpenSSL SSL context with its trust decider, logger and id, and builds SSLSocket
 * instances over plain sockets for the client or server side of a handshake. connect, accept and
 * destroy all lock the object's monitor, so freeing the context cannot interleave with building a
 * socket from it. After destroy, both factory methods throw NO_RESOURCES.
 */
using System;
using System.Threading;

using BusinessObjects.ThirdParty.OMG.CORBA;
using BusinessObjects.ThirdParty.OOC.CORBA;
using BusinessObjects.ThirdParty.OOC.FSSL;

namespace BusinessObjects.ThirdParty.OOC.FSSL.rsa {
public partial class RSAContextData : ContextData {
  Logger m_logger;
  /// <summary>
  /// Raw SSL_CTX pointer, null after destroy; the same pointer is handed to every SSLSocket made
  /// here.
  /// </summary>
  unsafe void* ctx_;
  int m_id;
  TrustDecider m_decider;
  virtual public int id() {
    return m_id;
  }
  virtual unsafe public ISSLSocket connect(System.Net.Sockets.Socket socket) {
    Monitor.Enter(this);
    try {
      TrustDecider decider;
      ssl_ctx_st* ctx;
      ISSLSocket ret;

      decider = m_decider;
      ctx = (ssl_ctx_st*)(ctx_);
      if((null != ctx) && (null != decider)) {
        ret = new SSLSocket(socket, ctx, decider);
        ret.connect();
        return ret;
      }
      throw new NO_RESOURCES();
    }
    finally {
      Monitor.Exit(this);
    }
  }
  virtual unsafe public ISSLSocket accept(System.Net.Sockets.Socket socket) {
    Monitor.Enter(this);
    try {
      TrustDecider decider;
      ssl_ctx_st* ctx;
      ISSLSocket ret;

      decider = m_decider;
      ctx = (ssl_ctx_st*)(ctx_);
      if((null != ctx) && (null != decider)) {
        ret = new SSLSocket(socket, ctx, decider);
        ret.accept();
        return ret;
      }
      throw new NO_RESOURCES();
    }
    finally {
      Monitor.Exit(this);
    }
  }
  virtual public Logger logger() {
    return m_logger;
  }
  virtual unsafe public void destroy() {
    Monitor.Enter(this);
    try {
      if(ctx_ != null) {
        OpenSSL.SSL_CTX_free(((ssl_ctx_st*)(ctx_)));
        ctx_ = null;
      }
    }
    finally {
      Monitor.Exit(this);
    }
  }
  void Dispose() {
    GC.SuppressFinalize(this);
    Finalize();
  }
}
}
