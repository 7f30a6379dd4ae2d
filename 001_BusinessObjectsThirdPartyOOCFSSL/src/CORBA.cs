// Stand-in for the types this library takes from its caller, the ORB (OMG.CORBA system exceptions
// and OOC.CORBA.LocalObject): only the members the rsa files use.
using BusinessObjects.ThirdParty.OOC.FSSL;

namespace BusinessObjects.ThirdParty.OMG.CORBA {
/// <summary>No native context or session is available.</summary>
public class NO_RESOURCES : System.Exception {
}
/// <summary>The handshake failed: the peer or the trust decider refused.</summary>
public class NO_PERMISSION : System.Exception {
}
}

namespace BusinessObjects.ThirdParty.OOC.CORBA {
/// <summary>
/// Base of locally implemented objects; declares the certificate members RSA_Certificate_impl
/// overrides.
/// </summary>
public abstract class LocalObject {
  public abstract byte[] cert_data();
  public abstract bool is_signed_by(Certificate cert);
}
}
