/*
 * Runs an OpenSSL session over a .NET socket's native handle and offers send, receive, close and
 * peer-certificate access. connect or accept must finish first: each creates a session from the
 * shared context, drives the handshake and stores the session in m_ssl. Until then, Receive and
 * Send throw NO_RESOURCES. During a handshake the socket's trust decider is set on the current
 * thread's ThreadContext, and it is cleared once the handshake ends without error.
 */
using System;
using System.Net;
using System.Net.Sockets;
using System.Runtime.InteropServices;
using System.Threading;

using BusinessObjects.ThirdParty.OMG.CORBA;
using BusinessObjects.ThirdParty.OOC.CORBA;
using BusinessObjects.ThirdParty.OOC.FSSL;

namespace BusinessObjects.ThirdParty.OOC.FSSL.rsa {
public partial class SSLSocket : ISSLSocket {
  private unsafe void* m_ctx;
  private unsafe void* m_ssl;
  private System.Net.Sockets.Socket m_socket;
  private BusinessObjects.ThirdParty.OOC.FSSL.TrustDecider m_decider;
  /// <summary>
  /// The context pointer comes from the creating context data; this class frees only the
  /// per-connection session, never the context.
  /// </summary>
  unsafe public SSLSocket(System.Net.Sockets.Socket socket, ssl_ctx_st* ctx, BusinessObjects.ThirdParty.OOC.FSSL.TrustDecider decider) {
    m_ctx = ctx;
    m_socket = socket;
    m_decider = decider;
  }
  virtual unsafe public void connect() {
    Monitor.Enter(this);
    try {
      int ret, err;
      ThreadContext thr;
      ssl_st* s;

      if(null == m_ctx) {
        throw new NO_RESOURCES();
      }
      // The decider is set before SSL_new, so it stays in place on this thread for the whole
      // negotiation.
      thr = ThreadContext.instance();
      thr.setTrustDecider(m_decider);
      s = (ssl_st*)(OpenSSL.SSL_new(m_ctx));
      if(null == s) {
        throw new BusinessObjects.ThirdParty.OOC.FSSL.InternalError();
      }
      // OpenSSL reads and writes the socket's native handle directly, so data bypasses the managed
      // Socket.
      OpenSSL.SSL_set_fd(s, (int) m_socket.Handle);
      OpenSSL.SSL_set_connect_state(s);
      while(true) {
        ret = OpenSSL.SSL_connect(s);
        err = OpenSSL.SSL_get_error(s, ret);
        // Error 1 is the SSL error code and 5 is a syscall error; the session is freed here because
        // it was never stored in m_ssl.
        if(1 == err || 5 == err) {
          if(null != s) {
            OpenSSL.SSL_free(s);
          }
          throw new NO_PERMISSION();
        }
        // Codes 2 and 3 (want read or write) retry; with a blocking socket this busy-loops until
        // the handshake settles.
        if(1 <= err) {
          if(3 >= err) {
            continue;
          }
        }
        // Any other code, including 0 for success, ends the loop and the session is kept.
        break;
      }
      thr.setTrustDecider(null);
      m_ssl = s;
    }
    finally {
      Monitor.Exit(this);
    }
  }
  /// <summary>
  /// Server-side twin of connect, with the same setup, error handling and retry rules, but using
  /// accept state and SSL_accept.
  /// </summary>
  virtual unsafe public void accept() {
    Monitor.Enter(this);
    try {
      int ret, err;
      ThreadContext thr;
      ssl_st* s;

      if(null == m_ctx) {
        throw new NO_RESOURCES();
      }
      thr = ThreadContext.instance();
      thr.setTrustDecider(m_decider);
      s = (ssl_st*)(OpenSSL.SSL_new(m_ctx));
      if(null == s) {
        throw new BusinessObjects.ThirdParty.OOC.FSSL.InternalError();
      }
      OpenSSL.SSL_set_fd(s, (int) m_socket.Handle);
      OpenSSL.SSL_set_accept_state(s);
      while(true) {
        ret = OpenSSL.SSL_accept(s);
        err = OpenSSL.SSL_get_error(s, ret);
        if(1 == err || 5 == err) {
          if(null != s) {
            OpenSSL.SSL_free(s);
          }
          throw new NO_PERMISSION();
        }
        if(1 <= err) {
          if(3 >= err) {
            continue;
          }
        }
        break;
      }
      thr.setTrustDecider(null);
      m_ssl = s;
    }
    finally {
      Monitor.Exit(this);
    }
  }
  virtual unsafe public int Receive(byte[] buffer, int offset, int size, System.Net.Sockets.SocketFlags socketFlags) {
    GCHandle hbuf;
    
    if(null == m_ssl) {
      throw new NO_RESOURCES();
    }
    // The buffer is pinned so the native read can write straight into it at offset. The raw
    // SSL_read result is returned, so zero or negative values reach the caller unchanged.
    hbuf = GCHandle.Alloc(buffer, GCHandleType.Pinned);
    System.IntPtr point = Marshal.UnsafeAddrOfPinnedArrayElement(buffer, offset);
    int ret = OpenSSL.SSL_read(((ssl_st*)(m_ssl)), ((sbyte*)(point)), size);
    if(hbuf.IsAllocated) {
      hbuf.Free();
    }
    return ret;
  }
  virtual unsafe public int Send(byte[] buffer, int offset, int size, System.Net.Sockets.SocketFlags socketFlags) {
    GCHandle hbuf;
    
    if(null == m_ssl) {
      throw new NO_RESOURCES();
    }
    hbuf = GCHandle.Alloc(buffer, GCHandleType.Pinned);
    System.IntPtr point = Marshal.UnsafeAddrOfPinnedArrayElement(buffer, offset);
    // As in Receive, the result is SSL_write's byte count or its raw error value.
    int ret = OpenSSL.SSL_write(((ssl_st*)(m_ssl)), ((sbyte*)(point)), size);
    if(hbuf.IsAllocated) {
      hbuf.Free();
    }
    return ret;
  }
  /// <summary>
  /// Closes the managed socket first, then frees the session. Nulling m_ssl makes later Receive or
  /// Send calls throw NO_RESOURCES and lets a repeat Close skip the free.
  /// </summary>
  virtual unsafe public void Close() {
    m_socket.Close();
    if(m_ssl != null) {
      OpenSSL.SSL_free(((ssl_st*)(m_ssl)));
      m_ssl = null;
    }
  }
  virtual public System.Net.EndPoint RemoteEndPoint {
    get {
      return m_socket.RemoteEndPoint;
    }
  }
  virtual public System.Net.EndPoint LocalEndPoint {
    get {
      return m_socket.LocalEndPoint;
    }
  }
  /// <summary>
  /// Wraps each peer certificate in RSA_Certificate_impl, keeping chain order. Returns null when
  /// OpenSSL reports no chain, and throws InternalError if any slot below the count is empty.
  /// </summary>
  virtual unsafe public BusinessObjects.ThirdParty.OOC.FSSL.Certificate[] getPeerCertificateChain() {
    int n;
    void* x;
    int i;
    
    if(null != OpenSSL.SSL_get_peer_cert_chain(((ssl_st*)(m_ssl)))) {
      n = OpenSSL.SSL_get_peer_cert_chain_count(((ssl_st*)(m_ssl)));
      BusinessObjects.ThirdParty.OOC.FSSL.Certificate[] chain = new BusinessObjects.ThirdParty.OOC.FSSL.Certificate[n];
      {
        i = 0;
        if(0 < n) {
          do {
            x = OpenSSL.SSL_get_peer_cert_chain_item(((ssl_st*)(m_ssl)), i);
            if(x == null) {
              throw new BusinessObjects.ThirdParty.OOC.FSSL.InternalError();
            }
            chain[i] = new RSA_Certificate_impl(x);
            i += 1;
          } while(i < n);
        }
      }
      return chain;
    }
    return null;
  }
  virtual public int getPeerCipher() {
    return 0;
  }
  virtual public void SetSocketOption(System.Net.Sockets.SocketOptionLevel optionLevel, System.Net.Sockets.SocketOptionName optionName, System.Int32 optionValue) {
    m_socket.SetSocketOption(optionLevel, optionName, optionValue);
  }
  void Dispose() {
    GC.SuppressFinalize(this);
    Finalize();
  }
}
}
