/*
 * Maps OpenSSL cipher suite numbers to their names, and checks whether a requested cipher list is
 * made up only of anonymous Diffie-Hellman suites as listed in FSSL.ADH_ciphers.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;

using BusinessObjects.ThirdParty.OMG.CORBA;
using BusinessObjects.ThirdParty.OOC.CORBA;
using BusinessObjects.ThirdParty.OOC.FSSL;

namespace BusinessObjects.ThirdParty.OOC.FSSL.rsa {
public class CipherUtil {
  private static IDictionary s_anonCiphersMap;
  // Cipher suite number to OpenSSL name, filled from OpenSSL's own cipher table.
  private static IDictionary s_ciphersMap = OpenSSL.cipher_names();
  public static string cipherToString(int cipher) {
    return s_ciphersMap[cipher] as string;
  }
  [return: MarshalAs(UnmanagedType.U1)]
  public static bool anonCiphers(int[] cipher) {
    int[] adhCiphers;
    bool found;
    int j;
    int m;
    int i;
    int n;
    
    adhCiphers = FSSL.ADH_ciphers;
    found = false;
    i = 0;
    n = cipher.Length;
    if(0 < n) {
      m = adhCiphers.Length;
      do {
        j = 0;
        if(0 >= m) {
          return false;
        }
        int value;
        
        value = cipher[i];
        do {
          found = ((adhCiphers[j] == value)? true:found);
          j += 1;
        } while(j < m);
        if(!found) {
          return false;
        }
        found = false;
        i += 1;
      } while(i < n);
    }
    return true;
  }
}
}
