/*
 * Bridges managed callers to the native EbicsSecurityClient.dll for EBICS-style signing,
 * authentication checks, key generation, encryption, canonicalization and X.509 queries. The
 * extern declarations mirror the native exports. Static wrappers copy managed strings and byte
 * arrays into unmanaged HGlobal blocks, call the export, and copy results back into arrays the
 * caller supplies. Most calls share a context handle p, which the caller gets from
 * EbicsAllocNewContext and later passes to EbicsFreeContext. Output buffers are sized from the
 * caller's array Length, and the length the library reports limits the copy back.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Security.Permissions;

namespace Zaldalix.Ebics.Security
{
    /// <summary>
    /// Holds only static members: mutable configuration numbers, P/Invoke entry points and
    /// marshalling helpers. No instance state exists, so all per-session state lives behind the
    /// native context pointer that callers pass around.
    /// </summary>
    public class Client
    {
        /// <summary>
        /// Upper bound that EbicsGetPkcs11CertificatesList enforces on maxCertsNumber before
        /// allocating its list buffer. It is a mutable public static, so assigning it at runtime
        /// changes that check.
        /// </summary>
        public static int MAXCERTSINCTX = 100;
        /// <summary>
        /// Used as the per-entry copy length in IntPtrToByteArrayArray(byte[][], ...). Also a
        /// factor in the list buffer size computed by EbicsGetPkcs11CertificatesList, so changing
        /// it changes both.
        /// </summary>
        public static int EBICSMAXCERT = 8192;
        /// <summary>
        /// Size limit exposed for callers that build Hash arrays. The wrappers size their native
        /// hash buffers from the array's Length, not from this value.
        /// </summary>
        public static int EBICSMAXHASH = 512;
        /// <summary>
        /// Size limit exposed for callers that build Signature arrays; the wrappers size native
        /// signature buffers from Signature.Length.
        /// </summary>
        public static int EBICSMAXSIGNATURE = 512;
        /// <summary>
        /// Named certificate kinds, kept as public static ints rather than const, so their values
        /// can be reassigned at runtime.
        /// </summary>
        public static int AuthCert = 0;
        public static int SignCert = 1;
        public static int TestCert = 2;
        public static int EncCert = 3;
        /// <summary>
        /// Numeric hash-algorithm codes passed to the native library as plain integers. The
        /// numbering skips values, so new entries must use whatever code the library itself
        /// assigns.
        /// </summary>
        public static int sha1 = 3;
        public static int sha256 = 5;
        public static int sha384 = 6;
        public static int sha512 = 7;
        public static int ripemd128 = 8;
        public static int ripemd160 = 9;
        public static int md5 = 10;

        /// <summary>
        /// Every import sets SetLastError = true, so Marshal.GetLastWin32Error can be read right
        /// after a call. This one returns the opaque context pointer that the other context-taking
        /// calls receive as p.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern IntPtr WEbicsAllocNewContext();
        /// <summary>
        /// Releases a context from WEbicsAllocNewContext; the handle must not be passed to any
        /// other call afterwards.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsFreeContext(IntPtr p);
        /// <summary>
        /// String arguments cross the boundary as pointers to NUL-terminated single-byte buffers
        /// built by StringToByteZ.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsSetSecurityDevice(IntPtr p, IntPtr entryp, IntPtr section);
        /// <summary>
        /// Takes four NUL-terminated strings, converted by the managed wrapper
        /// EbicsSetSecurityVersions.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsSetSecurityVersions(IntPtr p, IntPtr ebics, IntPtr auth, IntPtr sign, IntPtr enc);
        /// <summary>
        /// Receives the password as a NUL-terminated byte buffer produced by StringToByteZ.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsOpenSecurityDevice(IntPtr p, IntPtr pwd);
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsCloseSecurityDevice(IntPtr p);
        /// <summary>
        /// Output buffers are declared as [In] IntPtr. Only the address is passed, the library
        /// writes into the memory behind it, and the out int reports how many bytes it produced.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsReadCertificate(IntPtr p, int rank, out int lgCert, [In()]IntPtr Cert);
        /// <summary>
        /// Fills two caller-allocated buffers, exponent first and then modulus, each with its own
        /// reported length.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsReadPublicKey(IntPtr p, int rank, out int lgExp, [In()]IntPtr Exp, out int lgModulo, [In()]IntPtr Modulo);
        /// <summary>
        /// The caller passes the wanted nonce length, and the library fills the buffer behind
        /// Nonce.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsGenerateNonce(IntPtr p, int lgNonce, [In()]IntPtr Nonce);
        /// <summary>
        /// Takes already-canonicalized bytes and returns three outputs: the signature, the hash and
        /// the padded hash, each with its own length.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsAuthenticateCanonized(IntPtr p, int lgCanonized, [In()]IntPtr Canonized, out int lgSignature, [In()]IntPtr Signature, out int lgHash, [In()]IntPtr Hash, out int lgPaddedHash, [In()]IntPtr PaddedHash);
        /// <summary>
        /// Same output trio as WEbicsAuthenticateCanonized, but the input is arbitrary data rather
        /// than canonicalized bytes.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsSign(IntPtr p, int lgData, [In()]IntPtr Data, out int lgSignature, [In()]IntPtr Signature, out int lgHash, [In()]IntPtr Hash, out int lgPaddedHash, [In()]IntPtr PaddedHash);
        /// <summary>
        /// Verification using a raw RSA exponent and modulus. The verdict comes back as bytes in
        /// Answer, separate from the int return code.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsCheckAuthentication(IntPtr p, int lgExp, [In()]IntPtr Exp, int lgModulo, [In()]IntPtr Modulo, int lgCanonized, [In()]IntPtr Canonized, int lgSignature, [In()]IntPtr Signature, out int lgAnswer, [In()]IntPtr Answer);
        /// <summary>
        /// Same verification as WEbicsCheckAuthentication, but the public key is taken from an
        /// encoded certificate.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsCheckAuthenticationByCert(IntPtr p, int lgCert, [In()]IntPtr Cert, int lgCanonized, [In()]IntPtr Canonized, int lgSignature, [In()]IntPtr Signature, out int lgAnswer, [In()]IntPtr Answer);
        /// <summary>
        /// Signature check against a raw public key that also reports the computed hash of Data
        /// alongside the answer bytes.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsCheckSignature(IntPtr p, int lgExp, [In()]IntPtr Exp, int lgModulo, [In()]IntPtr Modulo, int lgData, [In()]IntPtr Data, int lgSignature, [In()]IntPtr Signature, out int lgHash, [In()]IntPtr Hash, out int lgAnswer, [In()]IntPtr Answer);
        /// <summary>
        /// Certificate-based variant of WEbicsCheckSignature, with the same hash and answer
        /// outputs.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsCheckSignatureByCert(IntPtr p, int lgCert, [In()]IntPtr Cert, int lgData, [In()]IntPtr Data, int lgSignature, [In()]IntPtr Signature, out int lgHash, [In()]IntPtr Hash, out int lgAnswer, [In()]IntPtr Answer);
        /// <summary>
        /// Produces a clear key, a clear IV and the key encrypted under the supplied RSA exponent
        /// and modulus, each with its own length.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsGenerateEncryptionKey(IntPtr p, int lgExp, [In()]IntPtr Exp, int lgModulo, [In()]IntPtr Modulo, out int lgClearKey, [In()]IntPtr ClearKey, out int lgClearIV, [In()]IntPtr ClearIV, out int lgEncryptedKey, [In()]IntPtr EncryptedKey);
        /// <summary>
        /// Same key generation as WEbicsGenerateEncryptionKey, with the recipient key read from a
        /// certificate.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsGenerateEncryptionKeyByCert(IntPtr p, int lgCert, [In()]IntPtr Cert, out int lgClearKey, [In()]IntPtr ClearKey, out int lgClearIV, [In()]IntPtr ClearIV, out int lgEncryptedKey, [In()]IntPtr EncryptedKey);
        /// <summary>
        /// Reverse of key generation: takes the encrypted key and yields the clear key and IV.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsGetEncryptionKey(IntPtr p, out int lgClearKey, [In()]IntPtr ClearKey, out int lgClearIV, [In()]IntPtr ClearIV, int lgEncryptedKey, [In()]IntPtr EncryptedKey);
        /// <summary>
        /// Encrypts ClearData with the given key and IV into a caller-allocated buffer.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsEncryptData(IntPtr p, int lgClearKey, [In()]IntPtr ClearKey, int lgClearIV, [In()]IntPtr ClearIV, int lgClearData, [In()]IntPtr ClearData, out int lgEncryptedData, [In()]IntPtr EncryptedData);
        /// <summary>
        /// Decrypts EncryptedData with the given key and IV into a caller-allocated buffer.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsDecryptData(IntPtr p, int lgClearKey, [In()]IntPtr ClearKey, int lgClearIV, [In()]IntPtr ClearIV, int lgEncryptedData, [In()]IntPtr EncryptedData, out int lgClearData, [In()]IntPtr ClearData);
        /// <summary>
        /// File name, password, DN and friendly name are NUL-terminated byte buffers; the remaining
        /// arguments are plain ints.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsGenerateSelfPK12(IntPtr p, int pi73, int lgKey, IntPtr fname, IntPtr pwd, IntPtr DN, IntPtr friendlyName, int sn, int validity, int keyUsage);
        /// <summary>
        /// Hashes ClearData into the caller's Hash buffer and reports the hash length.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsHashData(IntPtr p, int pi73, int lgClearData, [In()]IntPtr ClearData, out int lgHash, [In()]IntPtr Hash);
        /// <summary>
        /// Allocates memory through the native library's own allocator, paired with WEbicsFree.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern IntPtr WEbicsAllocBytes(int lg);
        /// <summary>
        /// Releases memory the library allocated. EbicsMemCanonize and EbicsEncode use this, not
        /// Marshal.FreeHGlobal, for outputs the library returns.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsFree(IntPtr ptr);


        /// <summary>
        /// The output is an out IntPtr, so the library allocates the result itself. The caller must
        /// release it with EbicsFree after reading lgoutput bytes.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsMemCanonize(IntPtr p, out int lgoutput, out IntPtr output, int lginput, [In()]IntPtr input, int cf);
        /// <summary>
        /// Extended canonicalization taking an XPath string, an exclusive flag and a
        /// NULL-terminated namespace pointer array built by StringToByteZ(string[]).
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int EbicsMemCanonizeEx(IntPtr p, out int lgoutput, out IntPtr output, int lginput, [In()]IntPtr input, [In()]IntPtr xpath, int exclusive, [In()]IntPtr namespaces, int cf);
        /// <summary>
        /// The library allocates dest, and the wrapper releases it with EbicsFree after copying
        /// lgdest bytes into a string.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsEncode(int lgsrc, IntPtr src, out int lgdest, out IntPtr dest);
        /// <summary>
        /// Receives no source length, so the source must be NUL-terminated. The decoded bytes go
        /// into a buffer the caller allocates.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsDecode(IntPtr src, out int lgdest, [In()]IntPtr dest);

        /// <summary>
        /// Builds a NULL-terminated array of pointers to NUL-terminated byte strings for
        /// EbicsMemCanonizeEx. Only the leading non-null entries are included; the rest are
        /// dropped. For example, {"a","b",null,"c"} gives l = 2, two string pointers and a zero
        /// pointer in slot 2. The table and each string are HGlobal blocks.
        /// </summary>
        public static IntPtr StringToByteZ(string[] src)
        {
            int i, l;
            IntPtr s, outptr;

            // A null array maps to IntPtr.Zero. The three-argument EbicsMemCanonize overload
            // relies on this when it passes null namespaces.
            if (src is null) return IntPtr.Zero;
            i = 0;
            l = 0;
            // Stops at the first null element, so l counts only the contiguous non-null prefix.
            while (i < src.Length && src[i] is object)
            {
                l++;
                i++;
            }
            // Reserves l + 100 pointer slots, although only l + 1 of them are written below.
            outptr = Marshal.AllocHGlobal((l + 100) * IntPtr.Size);
            for (i = 0; i < l; i++)
            {
                s = StringToByteZ(src[i]);
                Marshal.WriteIntPtr(outptr, i * IntPtr.Size, s);
            }
            // After the loop, i equals l, so this writes the terminating zero pointer right after
            // the last string pointer.
            Marshal.WriteIntPtr(outptr, i * IntPtr.Size, IntPtr.Zero);
            return outptr;
        }


        /// <summary>
        /// Sets a named option on the context; both name and value cross as NUL-terminated byte
        /// buffers.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsSetOption(IntPtr p, IntPtr par, IntPtr val);

        /***** Retrieve last Edi5x error code */
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int WEbicsGetEdi5xErrorCode(IntPtr p);

        /// <summary>
        /// Context-free certificate query. The managed wrapper passes 0 for both dwCertEncodingType
        /// and format.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int X509GetSerialNumber(
                                        int dwCertEncodingType,
                                        int   /* IN  */  lgCert,
                                        [In()]IntPtr  /* IN  */  pCert,
                                        int   /* IN  */  format,
                                           out int   /* out */  lgsn,
                                        [In()]IntPtr  /* out */  sn
                                );
        /// <summary>
        /// Extracts the subject identity from an encoded certificate into a caller buffer and
        /// reports its length.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int X509GetSubjectIdentity(
                                        int dwCertEncodingType,
                                        int   /* IN  */  lgCert,
                                        [In()]IntPtr  /* IN  */  Cert,
                                        int   /* IN  */  format,
                                           out int   /* out */  lgId,
                                        [In()]IntPtr  /* out */  pId
                                );
        /// <summary>
        /// Same shape as X509GetSubjectIdentity, but for the issuer.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int X509GetIssuerIdentity(
                                        int dwCertEncodingType,
                                        int   /* IN  */  lgCert,
                                        [In()]IntPtr  /* IN  */  Cert,
                                        int   /* IN  */  format,
                                           out int   /* out */  lgId,
                                        [In()]IntPtr  /* out */  pId
                                );

        /// <summary>
        /// Returns the modulus before the exponent, the reverse of the order WEbicsReadPublicKey
        /// uses, so argument positions must be matched carefully.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int X509GetPublicKey(
                                        int dwCertEncodingType,
                                        int   /* IN  */  lgCert,
                                        [In()]IntPtr  /* IN  */  Cert,
                                        int   /* IN  */  format,
                                           out int   /* out */  lgMod,
                                        [In()]IntPtr  /* out */  Mod,
                                           out int   /* out */  lgExp,
                                        [In()]IntPtr  /* out */  Exp
                                 );



        /// <summary>
        /// Applies a raw RSA operation with the given exponent and modulus to Data, writing the
        /// result to DataOut.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int EbicsRsaByPublicKey(
                                        IntPtr  p,
                                        int   /* IN  */  lgExp,
                                        [In()]IntPtr  /* IN  */  Exp,
                                        int   /* IN  */  lgModulo,
                                        [In()]IntPtr  /* IN  */  Modulo,
                                        int   /* IN  */  lgData,
                                        [In()]IntPtr  /* IN  */  Data,
                                           out int   /* out */  lgDataOut,
                                        [In()]IntPtr  /* out */  DataOut
                                );
        /// <summary>
        /// Certificate-based variant of EbicsRsaByPublicKey.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int EbicsRsaByCert(
                                        IntPtr  p,
                                        int   /* IN  */  lgCert,
                                        [In()]IntPtr  /* IN  */  Cert,
                                        int   /* IN  */  lgData,
                                        [In()]IntPtr  /* IN  */  Data,
                                           out int   /* out */  lgDataOut,
                                        [In()]IntPtr  /* out */  DataOut
                                );


        /// <summary>
        /// Verifies a signature against a precomputed hash rather than against the original data.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int EbicsCheckPrevalidation(
                                        IntPtr  p,
                                        int   /* IN     */  lgExp,
                                        [In()]IntPtr    /* IN     */  Exp,
                                        int   /* IN     */  lgModulo,
                                        [In()]IntPtr    /* IN     */  Modulo,
                                        int   /* IN     */  lgHash,
                                        [In()]IntPtr    /* IN     */  Hash,
                                        int   /* IN     */  lgSignature,
                                        [In()]IntPtr    /* IN     */  Signature,
                                           out int   /* OUT    */  lgAnswer,
                                        [In()]IntPtr    /* OUT    */  Answer
                                 );

        /// <summary>
        /// Certificate-based variant of EbicsCheckPrevalidation.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int EbicsCheckPrevalidationByCert(
                                        IntPtr  p,
                                        int   /* IN     */  lgCert,
                                        [In()]IntPtr    /* IN     */  Cert,
                                        int   /* IN     */  lgHash,
                                        [In()]IntPtr    /* IN     */  Hash,
                                        int   /* IN     */  lgSignature,
                                        [In()]IntPtr    /* IN     */  Signature,
                                           out int   /* OUT    */  lgAnswer,
                                        [In()]IntPtr    /* OUT    */  Answer
                                );

        /// <summary>
        /// Reads a certificate from the PKCS#11 device selected by the NUL-terminated Text
        /// argument.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int EbicsReadPkcs11Certificate(
                                        IntPtr  p,
                                           out int   /* OUT    */  lgCert,
                                        [In()]IntPtr    /* OUT    */  Cert,
                                        [In()]IntPtr    /* IN     */  Text
                                );

        /// <summary>
        /// Fills CertsList with a text listing of up to maxCertsNumber certificates and reports the
        /// count and the list length in bytes.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int EbicsGetPkcs11CertificatesList(
                                        IntPtr  p,
                                        int   /* IN     */  maxCertsNumber,
                                           out int   /* OUT    */  CertsNumber,
                                        [In()]IntPtr    /* OUT    */  CertsList,
                                           out int   /* OUT    */  ListLength
                                );

        /// <summary>
        /// Same pattern as EbicsGetPkcs11CertificatesList, but for device slots.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int EbicsGetPkcs11SlotsList(
                                        IntPtr  p,
                                        int   /* IN     */  maxSlotsNumber,
                                           out int   /* OUT    */  SlotsNumber,
                                        [In()]IntPtr    /* OUT    */  SlotsList,
                                           out int   /* OUT    */  ListLength
                                );

        /// <summary>
        /// Signs an already computed hash and returns the signature and the padded hash.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int EbicsSignHash(
                                       IntPtr p,
                                   int   /* IN */  lgHash,
                                   [In()]IntPtr /* IN */  Hash,
                                       out int   /* OUT */  lgSignature,
                                   [In()]IntPtr /* OUT */  Signature,
                                       out int   /* OUT */  lgPaddedHash,
                                   [In()]IntPtr /* OUT */  PaddedHash
                        );

        /// <summary>
        /// Chunked encryption. Besides the ciphertext, it writes a next IV into nextIV, which the
        /// wrapper copies back using lgClearIV as its length.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int EbicsEncryptPartialData(
                                        IntPtr  p,
                                        int   /* IN  */  lgClearKey,
                                        [In()]IntPtr  /* IN  */  ClearKey,
                                        int   /* IN  */  lgClearIV,
                                        [In()]IntPtr  /* IN  */  ClearIV,
                                        int   /* IN  */  lgClearData,
                                        [In()]IntPtr  /* IN  */  ClearData,
                                           out int   /* OUT */  lgEncryptedData,
                                        [In()]IntPtr  /* OUT */  EncryptedData,
                                        [In()]IntPtr  /* OUT */  nextIV
                                );

        /// <summary>
        /// The parameter names repeat those of EbicsEncryptPartialData. Here the input buffer is
        /// the one named ClearData and the output the one named EncryptedData.
        /// </summary>
        [DllImport("EbicsSecurityClient.dll", SetLastError = true)]
        public static extern int EbicsDecryptPartialData(
                                        IntPtr  p,
                                        int   /* IN  */  lgClearKey,
                                        [In()]IntPtr  /* IN  */  ClearKey,
                                        int   /* IN  */  lgClearIV,
                                        [In()]IntPtr  /* IN  */  ClearIV,
                                        int   /* IN  */  lgClearData,
                                        [In()]IntPtr  /* IN  */  ClearData,
                                           out int   /* OUT */  lgEncryptedData,
                                        [In()]IntPtr  /* OUT */  EncryptedData,
                                        [In()]IntPtr  /* OUT */  nextIV
                                );
        /// <summary>
        /// Converts a string to one NUL-terminated byte per char by keeping only the low 8 bits.
        /// "ab" becomes 0x61 0x62 0x00 in a 3-byte HGlobal block, and U+20AC becomes 0xAC. A null
        /// src throws at src.Length. The block must be released with Marshal.FreeHGlobal.
        /// </summary>
        public static IntPtr StringToByteZ(string src)
        {
            int i = 0;
            byte[] bytes = null;
            bytes = new byte[src.Length + 1];
            char[] data = src.ToCharArray();
            for (i = 0; i < src.Length; i++)
            {
                // The cast discards the high byte of each UTF-16 code unit, so only characters
                // below U+0100 survive unchanged.
                bytes[i] = (byte)data[i];
            }
            // After the loop, i equals src.Length, which is the extra slot reserved for the
            // terminating zero.
            bytes[i] = 0;
            IntPtr memory = Marshal.AllocHGlobal(bytes.Length);
            for (i = 0; i < bytes.Length; i++)
            {
                Marshal.WriteByte(memory, i, bytes[i]);
            }
            return memory;
        }

        /// <summary>
        /// Copies up to lg bytes from unmanaged memory into dest, clamped to dest.Length; a zero or
        /// negative lg copies nothing. The source block is left allocated for the caller to
        /// release.
        /// </summary>
        public static void IntPtrToByteArrayNoFree(byte[] dest, IntPtr src, int lg)
        {
            int i;

            if (lg > dest.Length) lg = dest.Length;
            for (i = 0; i < lg; i++)
            {
                dest[i] = Marshal.ReadByte(src, i);

            }
        }

        /// <summary>
        /// Like IntPtrToByteArrayNoFree, but it also releases src with Marshal.FreeHGlobal, so src
        /// must come from AllocHGlobal and is invalid afterwards. The wrappers depend on this call
        /// to release their output buffers, so each output buffer is passed here exactly once.
        /// </summary>
        public static void IntPtrToByteArray(byte[] dest, IntPtr src, int lg)
        {
            int i;

            // If the library reports more bytes than dest can hold, only dest.Length bytes are
            // copied. The reported length returned to the caller is not reduced.
            if (lg > dest.Length) lg = dest.Length;
            for (i = 0; i < lg; i++)
            {
                dest[i] = Marshal.ReadByte(src, i);

            }
            Marshal.FreeHGlobal(src);
        }

        /// <summary>
        /// Widens each of the first lg bytes to a char, the inverse of StringToByteZ for characters
        /// below U+0100. lg must not exceed src.Length.
        /// </summary>
        public static string BytesToString(byte[] src, int lg)
        {
            string s;
            int i;

            char[] c = new char[lg];
            for (i = 0; i < lg; i++) c[i] = (char)src[i];
            s = new string(c);
            return s;
        }

        /// <summary>
        /// Produces a string of exactly lg chars, and any zero bytes in range become '\0'
        /// characters. The unmanaged block is not freed here.
        /// </summary>
        public static string IntPtrToString(IntPtr src, int lg)
        {
            byte[] bytes = new byte[lg];
            IntPtrToByteArrayNoFree(bytes, src, lg);
            return BytesToString(bytes, lg);
        }

        /// <summary>
        /// Packs ints as 4-byte values at offsets 0, 4, 8 and so on. The caller owns the returned
        /// HGlobal block.
        /// </summary>
        public static IntPtr Int32ArrayToIntPtr(int[] src)
        {
            IntPtr memory = Marshal.AllocHGlobal(src.Length*4);
            for (int i = 0; i < src.Length; i++)
                Marshal.WriteInt32(memory, i * 4, src[i]);
            return memory;
        }

        /// <summary>
        /// Reads up to lg 4-byte ints, clamped to dest.Length, then releases src with FreeHGlobal.
        /// </summary>
        public static void IntPtrToInt32Array(int[] dest, IntPtr src, int lg)
        {
            int i;

            if (lg > dest.Length) lg = dest.Length;
            for (i = 0; i < lg; i++)
            {
                dest[i] = Marshal.ReadInt32(src, i * 4);
            }
            Marshal.FreeHGlobal(src);
        }

        /// <summary>
        /// Reads lg pointers from a pointer table, clamped to dest.Length; lg = 5 with dest.Length
        /// = 3 reads 3 pointers. Each dest[i] must be non-null and receives min(EBICSMAXCERT,
        /// dest[i].Length) bytes, whatever the actual data length. Each pointed-to block and then
        /// the table are freed with FreeHGlobal.
        /// </summary>
        public static void IntPtrToByteArrayArray(byte[][] dest, IntPtr src, int lg)
        {
            int i;
            IntPtr[] intptr;

            if (lg > dest.Length) lg = dest.Length;
            intptr = new IntPtr[lg];
            for (i = 0; i < intptr.Length; i++)
            {
                intptr[i] = Marshal.ReadIntPtr(src, i * IntPtr.Size);
            }
            for (i = 0; i < intptr.Length; i++)
            {
                // The copy length is EBICSMAXCERT for every entry rather than a per-entry length,
                // so the result depends on dest[i].Length.
                IntPtrToByteArrayNoFree(dest[i], intptr[i], EBICSMAXCERT);
            }

            // Inner blocks are freed only after all copies are done, and the table itself is freed
            // last.
            for (i = 0; i < intptr.Length; i++)
            {
                Marshal.FreeHGlobal(intptr[i]);
            }
            Marshal.FreeHGlobal(src);
        }

        /// <summary>
        /// Copies only the pointer values out of the table and frees the table. The pointed-to
        /// blocks stay allocated and now belong to the caller.
        /// </summary>
        public static void IntPtrToByteArrayArray(IntPtr[] dest, IntPtr src, int lg)
        {
            int i;
            if (lg > dest.Length) lg = dest.Length;
            for (i = 0; i < lg; i++)
            {
                dest[i] = Marshal.ReadIntPtr(src, i * IntPtr.Size);
            }
            Marshal.FreeHGlobal(src);
        }

        /// <summary>
        /// Copies the first lgsrc bytes of src into a new HGlobal block of exactly lgsrc bytes. If
        /// lgsrc exceeds src.Length, the write loop throws IndexOutOfRangeException. The caller
        /// releases the block with FreeHGlobal.
        /// </summary>
        public static IntPtr ByteArrayToIntPtr(byte[] src, int lgsrc)
        {
            int i;
            IntPtr memory = Marshal.AllocHGlobal(lgsrc);
            for (i = 0; i < lgsrc; i++)
                Marshal.WriteByte(memory, i, src[i]);
            return memory;
        }

        /// <summary>
        /// Convenience overload that copies the whole array.
        /// </summary>
        public static IntPtr ByteArrayToIntPtr(byte[] src)
        {
            return ByteArrayToIntPtr(src, src.Length);
        }

        /// <summary>
        /// Copies each inner array into its own HGlobal block and writes their addresses into a
        /// table. The table reserves 8 bytes per entry while entries are written at IntPtr.Size
        /// stride, and no terminating zero pointer is added. The caller owns the table and every
        /// block.
        /// </summary>
        public static IntPtr ByteArrayArrayToIntPtr(byte[][] src)
        {
            int i;
            IntPtr[] intptr = new IntPtr[src.Length];
            for (i = 0; i < intptr.Length; i++)
            {
                intptr[i] = ByteArrayToIntPtr(src[i]);
            }

            IntPtr outptr = Marshal.AllocHGlobal(src.Length*8);
            for (i = 0; i < intptr.Length; i++)
            {
                Marshal.WriteIntPtr(outptr, i * IntPtr.Size, intptr[i]);
            }

            return outptr;
        }

        /// <summary>
        /// Writes existing pointers into a new table with the same 8-bytes-per-entry allocation and
        /// no terminator.
        /// </summary>
        public static IntPtr ByteArrayArrayToIntPtr(IntPtr[] src)
        {
            int i;

            IntPtr outptr = Marshal.AllocHGlobal(src.Length * 8);
            for (i = 0; i < src.Length; i++)
            {
                Marshal.WriteIntPtr(outptr, i * IntPtr.Size, src[i]);
            }

            return outptr;
        }

        /// <summary>
        /// Returns the native context pointer that the other context-taking wrappers expect as p.
        /// </summary>
        public static IntPtr EbicsAllocNewContext()
        {
            return WEbicsAllocNewContext();
        }
        /// <summary>
        /// Ends the context's lifetime; p must not be used afterwards.
        /// </summary>
        public static int EbicsFreeContext(IntPtr p)
        {
            return WEbicsFreeContext(p);
        }
        /// <summary>
        /// Both strings are converted with StringToByteZ before the call.
        /// </summary>
        public static int EbicsSetSecurityDevice(IntPtr p, string entryp, string section)
        {
            return WEbicsSetSecurityDevice(p, StringToByteZ(entryp), StringToByteZ(section));
        }
        
        /// <summary>
        /// Passes four converted version strings in the order ebics, auth, sign, enc.
        /// </summary>
        public static int EbicsSetSecurityVersions(IntPtr p, string ebics, string auth, string sign, string enc)
        {
            return WEbicsSetSecurityVersions(p, StringToByteZ(ebics), StringToByteZ(auth), StringToByteZ(sign), StringToByteZ(enc));
        }
        
        /// <summary>
        /// The password is converted to a single-byte NUL-terminated buffer, so characters above
        /// U+00FF lose their high byte.
        /// </summary>
        public static int EbicsOpenSecurityDevice(IntPtr p, string pwd)
        {
            return WEbicsOpenSecurityDevice(p, StringToByteZ(pwd));
        }
        /// <summary>
        /// Closes the device opened through EbicsOpenSecurityDevice on the same context.
        /// </summary>
        public static int EbicsCloseSecurityDevice(IntPtr p)
        {
            return WEbicsCloseSecurityDevice(p);
        }
        
        /// <summary>
        /// Allocates Cert.Length + 1 bytes for the library to fill. It copies min(lgCert,
        /// Cert.Length) bytes back and frees the buffer, and the copy runs even when ret reports
        /// failure. lgCert keeps the library's value even if fewer bytes fit in Cert.
        /// </summary>
        public static int EbicsReadCertificate(IntPtr p, int rank, out int lgCert, byte[] Cert)
        {
            int ret;
            // The extra byte gives the library one byte beyond the managed array's capacity.
            IntPtr ptr = Marshal.AllocHGlobal(Cert.Length+1);;
            ret = WEbicsReadCertificate(p, rank, out lgCert, ptr);
            IntPtrToByteArray(Cert, ptr, lgCert);
            return ret;
        }
        
        /// <summary>
        /// Exponent and modulus each get a buffer one byte larger than the matching array and are
        /// copied back and freed independently.
        /// </summary>
        public static int EbicsReadPublicKey(IntPtr p, int rank, out int lgExp, byte[] Exp, out int lgModulo, byte[] Modulo)
        {
            int ret;
            IntPtr ptrexp, ptrmod;
            ptrexp = Marshal.AllocHGlobal(Exp.Length+1);
            ptrmod = Marshal.AllocHGlobal(Modulo.Length + 1);
            ret = WEbicsReadPublicKey(p, rank, out lgExp, ptrexp, out lgModulo, ptrmod);
            IntPtrToByteArray(Exp, ptrexp, lgExp);
            IntPtrToByteArray(Modulo, ptrmod, lgModulo);
            return ret;
        }
        
        /// <summary>
        /// The native buffer is lgNonce + 1024 bytes. Only lgNonce bytes, clamped to Nonce.Length,
        /// are copied back.
        /// </summary>
        public static int EbicsGenerateNonce(IntPtr p, int lgNonce, byte[] Nonce)
        {
            int ret;
            IntPtr ptr = Marshal.AllocHGlobal(lgNonce + 1024);;
            ret = WEbicsGenerateNonce(p, lgNonce, ptr);
            IntPtrToByteArray(Nonce, ptr, lgNonce);
            return ret;
        }
        
        /// <summary>
        /// Copies lgCanonized bytes of input into unmanaged memory and allocates the three outputs
        /// from the arrays' Lengths. It then copies each output back by its reported length, which
        /// also frees it, and frees the input last.
        /// </summary>
        public static int EbicsAuthenticateCanonized(IntPtr p, int lgCanonized, byte[] Canonized, out int lgSignature, byte[] Signature, out int lgHash, byte[] Hash, out int lgPaddedHash, byte[] PaddedHash)
        {
            int ret;
            IntPtr ptrcan, ptrsig, ptrha, ptrpad;
            ptrcan = ByteArrayToIntPtr(Canonized, lgCanonized);
            ptrsig = Marshal.AllocHGlobal(Signature.Length);
            ptrha = Marshal.AllocHGlobal(Hash.Length);
            ptrpad = Marshal.AllocHGlobal(PaddedHash.Length);
            ret = WEbicsAuthenticateCanonized(p, lgCanonized, ptrcan, out lgSignature, ptrsig, out lgHash, ptrha, out lgPaddedHash, ptrpad);
            IntPtrToByteArray(Signature, ptrsig, lgSignature);
            IntPtrToByteArray(Hash, ptrha, lgHash);
            IntPtrToByteArray(PaddedHash, ptrpad, lgPaddedHash);
            Marshal.FreeHGlobal(ptrcan);
            return ret;
        }
        
        /// <summary>
        /// Same marshalling as EbicsAuthenticateCanonized, applied to arbitrary Data through
        /// WEbicsSign.
        /// </summary>
        public static int EbicsSign(IntPtr p, int lgData, byte[] Data, out int lgSignature, byte[] Signature, out int lgHash, byte[] Hash, out int lgPaddedHash, byte[] PaddedHash)
        {
            int ret;
            IntPtr ptrcan, ptrsig, ptrha, ptrpad;
            ptrcan = ByteArrayToIntPtr(Data, lgData);
            ptrsig = Marshal.AllocHGlobal(Signature.Length);
            ptrha = Marshal.AllocHGlobal(Hash.Length);
            ptrpad = Marshal.AllocHGlobal(PaddedHash.Length);
            ret = WEbicsSign(p, lgData, ptrcan, out lgSignature, ptrsig, out lgHash, ptrha, out lgPaddedHash, ptrpad);
            IntPtrToByteArray(Signature, ptrsig, lgSignature);
            IntPtrToByteArray(Hash, ptrha, lgHash);
            IntPtrToByteArray(PaddedHash, ptrpad, lgPaddedHash);
            Marshal.FreeHGlobal(ptrcan);
            return ret;
        }
        
        /// <summary>
        /// All four inputs are copied by their given lengths. Only Answer is an output, and after
        /// the call every buffer is released: Answer through IntPtrToByteArray, the inputs
        /// directly.
        /// </summary>
        public static int EbicsCheckAuthentication(IntPtr p, int lgExp, byte[] Exp, int lgModulo, byte[] Modulo, int lgCanonized, byte[] Canonized, int lgSignature, byte[] Signature, out int lgAnswer, byte[] Answer)
        {
            int ret;
            IntPtr ptrexp, ptrmod, ptrcan, ptrsig, ptrans;
            ptrexp = ByteArrayToIntPtr(Exp, lgExp);
            ptrmod = ByteArrayToIntPtr(Modulo, lgModulo);
            ptrcan = ByteArrayToIntPtr(Canonized, lgCanonized);
            ptrsig = ByteArrayToIntPtr(Signature, lgSignature);
            ptrans = Marshal.AllocHGlobal(Answer.Length);
            ret = WEbicsCheckAuthentication(p, lgExp, ptrexp, lgModulo, ptrmod, lgCanonized, ptrcan, lgSignature, ptrsig, out lgAnswer, ptrans);
            IntPtrToByteArray(Answer, ptrans, lgAnswer);
            Marshal.FreeHGlobal(ptrexp);
            Marshal.FreeHGlobal(ptrmod);
            Marshal.FreeHGlobal(ptrcan);
            Marshal.FreeHGlobal(ptrsig);
            return ret;
        }
        
        /// <summary>
        /// Certificate variant of EbicsCheckAuthentication, with the same input copying and release
        /// order.
        /// </summary>
        public static int EbicsCheckAuthenticationByCert(IntPtr p, int lgCert, byte[] Cert, int lgCanonized, byte[] Canonized, int lgSignature, byte[] Signature, out int lgAnswer, byte[] Answer)
        {
            int ret;
            IntPtr ptrcert, ptrcan, ptrsig, ptrans;
            ptrcert = ByteArrayToIntPtr(Cert, lgCert);
            ptrcan = ByteArrayToIntPtr(Canonized, lgCanonized);
            ptrsig = ByteArrayToIntPtr(Signature, lgSignature);
            ptrans = Marshal.AllocHGlobal(Answer.Length);
            ret = WEbicsCheckAuthenticationByCert(p, lgCert, ptrcert, lgCanonized, ptrcan, lgSignature, ptrsig, out lgAnswer, ptrans);
            IntPtrToByteArray(Answer, ptrans, lgAnswer);
            Marshal.FreeHGlobal(ptrcert);
            Marshal.FreeHGlobal(ptrcan);
            Marshal.FreeHGlobal(ptrsig);
            return ret;
        }
        
        /// <summary>
        /// Two outputs, Answer and Hash, are sized from their arrays. The copy order between them
        /// does not matter because each has its own buffer.
        /// </summary>
        public static int EbicsCheckSignature(IntPtr p, int lgExp, byte[] Exp, int lgModulo, byte[] Modulo, int lgData, byte[] Data, int lgSignature, byte[] Signature, out int lgHash, byte[] Hash, out int lgAnswer, byte[] Answer)
        {
            int ret;
            IntPtr ptrexp, ptrmod, ptrcan, ptrsig, ptrHa, ptrans;
            ptrexp = ByteArrayToIntPtr(Exp, lgExp);
            ptrmod = ByteArrayToIntPtr(Modulo, lgModulo);
            ptrcan = ByteArrayToIntPtr(Data, lgData);
            ptrsig = ByteArrayToIntPtr(Signature, lgSignature);
            ptrHa = Marshal.AllocHGlobal(Hash.Length);
            ptrans = Marshal.AllocHGlobal(Answer.Length);
            ret = WEbicsCheckSignature(p, lgExp, ptrexp, lgModulo, ptrmod, lgData, ptrcan, lgSignature, ptrsig, out lgHash, ptrHa, out lgAnswer, ptrans);
            IntPtrToByteArray(Answer, ptrans, lgAnswer);
            IntPtrToByteArray(Hash, ptrHa, lgHash);
            Marshal.FreeHGlobal(ptrexp);
            Marshal.FreeHGlobal(ptrmod);
            Marshal.FreeHGlobal(ptrcan);
            Marshal.FreeHGlobal(ptrsig);
            return ret;
        }
        
        /// <summary>
        /// Certificate variant of EbicsCheckSignature with identical handling of the Hash and
        /// Answer outputs.
        /// </summary>
        public static int EbicsCheckSignatureByCert(IntPtr p, int lgCert, byte[] Cert, int lgData, byte[] Data, int lgSignature, byte[] Signature, out int lgHash, byte[] Hash, out int lgAnswer, byte[] Answer)
        {
            int ret;
            IntPtr ptrcert, ptrcan, ptrsig, ptrHa, ptrans;
            ptrcert = ByteArrayToIntPtr(Cert, lgCert);
            ptrcan = ByteArrayToIntPtr(Data, lgData);
            ptrsig = ByteArrayToIntPtr(Signature, lgSignature);
            ptrHa = Marshal.AllocHGlobal(Hash.Length);
            ptrans = Marshal.AllocHGlobal(Answer.Length);
            ret = WEbicsCheckSignatureByCert(p, lgCert, ptrcert, lgData, ptrcan, lgSignature, ptrsig, out lgHash, ptrHa, out lgAnswer, ptrans);
            IntPtrToByteArray(Answer, ptrans, lgAnswer);
            IntPtrToByteArray(Hash, ptrHa, lgHash);
            Marshal.FreeHGlobal(ptrcert);
            Marshal.FreeHGlobal(ptrcan);
            Marshal.FreeHGlobal(ptrsig);
            return ret;
        }
        
        /// <summary>
        /// The exponent and modulus are inputs. ClearKey, ClearIV and EncryptedKey are outputs
        /// sized from their arrays and copied back by the lengths the library reports.
        /// </summary>
        public static int EbicsGenerateEncryptionKey(IntPtr p, int lgExp, byte[] Exp, int lgModulo, byte[] Modulo, out int lgClearKey, byte[] ClearKey, out int lgClearIV, byte[] ClearIV, out int lgEncryptedKey, byte[] EncryptedKey)
        {
            int ret;
            IntPtr ptrexp, ptrmod, ptrck, ptriv, ptrenck;
            ptrexp = ByteArrayToIntPtr(Exp, lgExp);
            ptrmod = ByteArrayToIntPtr(Modulo, lgModulo);
            ptrck = Marshal.AllocHGlobal(ClearKey.Length);
            ptriv = Marshal.AllocHGlobal(ClearIV.Length);
            ptrenck = Marshal.AllocHGlobal(EncryptedKey.Length);
            ret = WEbicsGenerateEncryptionKey(p, lgExp, ptrexp, lgModulo, ptrmod, out lgClearKey, ptrck, out lgClearIV, ptriv, out lgEncryptedKey, ptrenck);
            IntPtrToByteArray(ClearKey, ptrck, lgClearKey);
            IntPtrToByteArray(ClearIV, ptriv, lgClearIV);
            IntPtrToByteArray(EncryptedKey, ptrenck, lgEncryptedKey);
            Marshal.FreeHGlobal(ptrexp);
            Marshal.FreeHGlobal(ptrmod);
            return ret;
        }
        
        /// <summary>
        /// Same as EbicsGenerateEncryptionKey, with the recipient key supplied as a certificate.
        /// </summary>
        public static int EbicsGenerateEncryptionKeyByCert(IntPtr p, int lgCert, byte[] Cert, out int lgClearKey, byte[] ClearKey, out int lgClearIV, byte[] ClearIV, out int lgEncryptedKey, byte[] EncryptedKey)
        {
            int ret;
            IntPtr ptrcert, ptrck, ptriv, ptrenck;
            ptrcert = ByteArrayToIntPtr(Cert, lgCert);
            ptrck = Marshal.AllocHGlobal(ClearKey.Length);
            ptriv = Marshal.AllocHGlobal(ClearIV.Length);
            ptrenck = Marshal.AllocHGlobal(EncryptedKey.Length);
            ret = WEbicsGenerateEncryptionKeyByCert(p, lgCert, ptrcert, out lgClearKey, ptrck, out lgClearIV, ptriv, out lgEncryptedKey, ptrenck);
            IntPtrToByteArray(ClearKey, ptrck, lgClearKey);
            IntPtrToByteArray(ClearIV, ptriv, lgClearIV);
            IntPtrToByteArray(EncryptedKey, ptrenck, lgEncryptedKey);
            Marshal.FreeHGlobal(ptrcert);
            return ret;
        }
        
        /// <summary>
        /// The encrypted key is the input. The clear key and IV buffers are sized from the arrays
        /// and copied back by the reported lengths.
        /// </summary>
        public static int EbicsGetEncryptionKey(IntPtr p, out int lgClearKey, byte[] ClearKey, out int lgClearIV, byte[] ClearIV, int lgEncryptedKey, byte[] EncryptedKey)
        {
            int ret;
            IntPtr ptrenck, ptrck, ptriv;
            ptrenck = ByteArrayToIntPtr(EncryptedKey, lgEncryptedKey);
            ptrck = Marshal.AllocHGlobal(ClearKey.Length);
            ptriv = Marshal.AllocHGlobal(ClearIV.Length);
            ret = WEbicsGetEncryptionKey(p, out lgClearKey, ptrck, out lgClearIV, ptriv, lgEncryptedKey, ptrenck);
            IntPtrToByteArray(ClearKey, ptrck, lgClearKey);
            IntPtrToByteArray(ClearIV, ptriv, lgClearIV);
            Marshal.FreeHGlobal(ptrenck);
            return ret;
        }
        
        /// <summary>
        /// Key, IV and plaintext are copied in by their given lengths. The ciphertext buffer is
        /// EncryptedData.Length bytes, so the array must be large enough for the padded output.
        /// </summary>
        public static int EbicsEncryptData(IntPtr p, int lgClearKey, byte[] ClearKey, int lgClearIV, byte[] ClearIV, int lgClearData, byte[] ClearData, out int lgEncryptedData, byte[] EncryptedData)
        {
            int ret;
            IntPtr ptrck, ptriv, ptrch, ptrench;
            ptrck = ByteArrayToIntPtr(ClearKey, lgClearKey);
            ptriv = ByteArrayToIntPtr(ClearIV, lgClearIV);
            ptrch = ByteArrayToIntPtr(ClearData, lgClearData);
            ptrench = Marshal.AllocHGlobal(EncryptedData.Length);
            ret = WEbicsEncryptData(p, lgClearKey, ptrck, lgClearIV, ptriv, lgClearData, ptrch, out lgEncryptedData, ptrench);
            IntPtrToByteArray(EncryptedData, ptrench, lgEncryptedData);
            Marshal.FreeHGlobal(ptriv);
            Marshal.FreeHGlobal(ptrck);
            Marshal.FreeHGlobal(ptrch);
            return ret;
        }
        
        /// <summary>
        /// Mirror of EbicsEncryptData. The plaintext buffer is sized from ClearData.Length and
        /// copied back by the reported lgClearData.
        /// </summary>
        public static int EbicsDecryptData(IntPtr p, int lgClearKey, byte[] ClearKey, int lgClearIV, byte[] ClearIV, int lgEncryptedData, byte[] EncryptedData, out int lgClearData, byte[] ClearData)
        {
            int ret;
            IntPtr ptrck, ptriv, ptrch, ptrench;
            ptrck = ByteArrayToIntPtr(ClearKey, lgClearKey);
            ptriv = ByteArrayToIntPtr(ClearIV, lgClearIV);
            ptrch = Marshal.AllocHGlobal(ClearData.Length);
            ptrench = ByteArrayToIntPtr(EncryptedData, lgEncryptedData);
            ret = WEbicsDecryptData(p, lgClearKey, ptrck, lgClearIV, ptriv, lgEncryptedData, ptrench, out lgClearData, ptrch);
            IntPtrToByteArray(ClearData, ptrch, lgClearData);
            Marshal.FreeHGlobal(ptriv);
            Marshal.FreeHGlobal(ptrck);
            Marshal.FreeHGlobal(ptrench);
            return ret;
        }
        
        /// <summary>
        /// All four text arguments are narrowed to single-byte NUL-terminated strings before the
        /// call.
        /// </summary>
        public static int EbicsGenerateSelfPK12(IntPtr p, int pi73, int lgKey, string fname, string pwd, string DN, string friendlyName, int sn, int validity, int keyUsage)
        {
            return WEbicsGenerateSelfPK12(p, pi73, lgKey, StringToByteZ(fname), StringToByteZ(pwd), StringToByteZ(DN), StringToByteZ(friendlyName), sn, validity, keyUsage);
        }
        
        /// <summary>
        /// Hashes lgClearData bytes. The result goes into Hash, and lgHash reports the length the
        /// library produced.
        /// </summary>
        public static int EbicsHashData(IntPtr p, int pi73, int lgClearData, byte[] ClearData, out int lgHash, byte[] Hash)
        {
            int ret;
            IntPtr ptrcd, ptrHa;
            ptrcd = ByteArrayToIntPtr(ClearData, lgClearData);
            ptrHa = Marshal.AllocHGlobal(Hash.Length);
            ret = WEbicsHashData(p, pi73, lgClearData, ptrcd, out lgHash, ptrHa);
            IntPtrToByteArray(Hash, ptrHa, lgHash);
            Marshal.FreeHGlobal(ptrcd);
            return ret;
        }
        
        /// <summary>
        /// Memory from this call must go back through EbicsFree, not Marshal.FreeHGlobal.
        /// </summary>
        public static IntPtr EbicsAllocBytes(int lg)
        {
            return WEbicsAllocBytes(lg);
        }
        
        /// <summary>
        /// Counterpart of EbicsAllocBytes, also used for buffers the library allocates itself.
        /// </summary>
        public static int EbicsFree(IntPtr ptr)
        {
            return WEbicsFree(ptr);
        }
        
        /// <summary>
        /// Canonicalizes a string and returns the result as a string. The length passed is
        /// input.Length + 1 so the NUL terminator is included; one char maps to one byte, so the
        /// two lengths agree. On a nonzero return it gives "", which callers cannot tell apart from
        /// an empty canonical form.
        /// </summary>
        public static string EbicsMemCanonize(IntPtr p, string input, int cf)
        {
            string ot="";
            int ret=0;
            int lgoutput;
            IntPtr output=IntPtr.Zero;
            IntPtr ptrinput = StringToByteZ(input);
            ret = WEbicsMemCanonize(p, out lgoutput, out output, input.Length + 1, ptrinput, cf);
            Marshal.FreeHGlobal(ptrinput);
            // Returning before reading output avoids touching or freeing a pointer the library may
            // not have set.
            if (ret != 0) return "";
            // The output pointer was allocated by the library, so it is read without freeing and
            // then released with EbicsFree.
            ot = IntPtrToString(output, lgoutput);
            EbicsFree(output);
            return ot;
        }
        
        /// <summary>
        /// Extended form: xpath and namespaces are converted to native form, and a null namespaces
        /// array becomes IntPtr.Zero. On failure it returns "" without reading or freeing output;
        /// on success it copies lgoutput chars and releases output with EbicsFree.
        /// </summary>
        public static string EbicsMemCanonize(IntPtr p, string input, string xpath, int exclusive, string[] namespaces, int cf)
        {
            string  ot = "";
            int ret=0;
            int lgoutput;
            IntPtr output=IntPtr.Zero;
            IntPtr ptrinput = StringToByteZ(input);
            IntPtr ptrxpath = StringToByteZ(xpath);
            IntPtr ptrns = StringToByteZ(namespaces);
            ret = EbicsMemCanonizeEx(p, out lgoutput, out output, input.Length + 1, ptrinput, ptrxpath, exclusive, ptrns, cf);
            // The failure branch leaves output untouched, and the check below uses the same ret
            // test so EbicsFree runs only on success.
            if (ret != 0) ot = "";
            else ot = IntPtrToString(output, lgoutput);
            if (ret == 0) EbicsFree(output);
            Marshal.FreeHGlobal(ptrinput);
            Marshal.FreeHGlobal(ptrxpath);
            return ot;
        }
        
        /// <summary>
        /// Shorthand that passes exclusive = 0 and null namespaces, so the native call receives
        /// IntPtr.Zero for the namespace list.
        /// </summary>
        public static string EbicsMemCanonize(IntPtr p, string input, string xpath, int cf)
        {
            return EbicsMemCanonize(p, input, xpath, 0, null, cf);
        }
        
        /// <summary>
        /// Encodes lgsrc bytes into a string. On a nonzero return it gives "" before the later free
        /// calls run. On success it reads lgdest chars, frees the input with FreeHGlobal and frees
        /// the library-allocated dest with EbicsFree.
        /// </summary>
        public static string EbicsEncode(int lgsrc, byte[] src)
        {
            int ret;
            string ot = "";
            IntPtr ptrsrc = ByteArrayToIntPtr(src, lgsrc);
            int lgdest = 0;
            IntPtr dest = IntPtr.Zero;
            ret = WEbicsEncode(lgsrc, ptrsrc, out lgdest, out dest);
            if (ret != 0) return ot;
            ot = IntPtrToString(dest, lgdest);
            Marshal.FreeHGlobal(ptrsrc);
            EbicsFree(dest);
            return ot;
        }
        
        /// <summary>
        /// The source string is narrowed to single bytes and NUL-terminated. The decoded bytes are
        /// copied into dest, clamped to dest.Length, using the reported lgdest, and that copy also
        /// runs when ret is nonzero.
        /// </summary>
        public static int EbicsDecode(string src, out int lgdest, byte[] dest)
        {
            int ret=0;
            IntPtr ptrdest=Marshal.AllocHGlobal(dest.Length);
            ret = WEbicsDecode(StringToByteZ(src), out lgdest, ptrdest);
            IntPtrToByteArray(dest, ptrdest, lgdest);
            return ret;
        }
        
        /// <summary>
        /// Both option name and value are converted with StringToByteZ.
        /// </summary>
        public static int EbicsSetOption(IntPtr p, string par, string val)
        {
            return WEbicsSetOption(p, StringToByteZ(par), StringToByteZ(val));
        }
        
        /// <summary>
        /// Returns the library's stored error code for this context.
        /// </summary>
        public static int EbicsGetEdi5xErrorCode(IntPtr p)
        {
            return WEbicsGetEdi5xErrorCode(p);
        }
        
        /// <summary>
        /// Passes 0 for both encoding type and format. The serial number is copied into sn, clamped
        /// to sn.Length, and the certificate copy is freed.
        /// </summary>
        public static int X509GetSerialNumber(int lgCert, byte[] Cert, out int lgsn, byte[] sn)
        {
            int ret=0;
            IntPtr ptrsn=Marshal.AllocHGlobal(sn.Length);
            IntPtr ptrCert = ByteArrayToIntPtr(Cert, lgCert);
            ret=X509GetSerialNumber(0, lgCert, ptrCert, 0, out lgsn, ptrsn);
            IntPtrToByteArray(sn, ptrsn, lgsn);
            Marshal.FreeHGlobal(ptrCert);
            return ret;
        }
        
        /// <summary>
        /// Same pattern as X509GetSerialNumber, filling Id with the subject identity.
        /// </summary>
        public static int X509GetSubjectIdentity(int lgCert, byte[] Cert, out int lgId, byte[] Id)
        {
            int ret = 0;
            IntPtr ptrid = Marshal.AllocHGlobal(Id.Length);
            IntPtr ptrCert = ByteArrayToIntPtr(Cert, lgCert);
            ret = X509GetSubjectIdentity(0, lgCert, ptrCert, 0, out lgId, ptrid);
            IntPtrToByteArray(Id, ptrid, lgId);
            Marshal.FreeHGlobal(ptrCert);
            return ret;
        }
        
        /// <summary>
        /// Same pattern as X509GetSubjectIdentity, filling Id with the issuer identity.
        /// </summary>
        public static int X509GetIssuerIdentity(int lgCert, byte[] Cert, out int lgId, byte[] Id)
        {
            int ret = 0;
            IntPtr ptrid = Marshal.AllocHGlobal(Id.Length);
            IntPtr ptrCert = ByteArrayToIntPtr(Cert, lgCert);
            ret = X509GetIssuerIdentity(0, lgCert, ptrCert, 0, out lgId, ptrid);
            IntPtrToByteArray(Id, ptrid, lgId);
            Marshal.FreeHGlobal(ptrCert);
            return ret;
        }
        
        /// <summary>
        /// The native order is modulus then exponent, while this wrapper's parameters list the
        /// exponent first. Each output is copied back by its own reported length.
        /// </summary>
        public static int X509GetPublicKey(int lgCert, byte[] Cert, out int lgExp, byte[] Exp, out int lgMod, byte[] Mod)
        {
            int ret = 0;
            IntPtr ptrCert = ByteArrayToIntPtr(Cert, lgCert);
            IntPtr ptrMod = Marshal.AllocHGlobal(Mod.Length);
            IntPtr ptrExp = Marshal.AllocHGlobal(Exp.Length);
            ret = X509GetPublicKey(0, lgCert, ptrCert, 0, out lgMod, ptrMod, out lgExp, ptrExp);
            IntPtrToByteArray(Exp, ptrExp, lgExp);
            IntPtrToByteArray(Mod, ptrMod, lgMod);
            Marshal.FreeHGlobal(ptrCert);
            return ret;
        }
        
        /// <summary>
        /// Copies all three inputs by their given lengths. DataOut is sized from its array, copied
        /// back by lgDataOut and freed with the inputs.
        /// </summary>
        public static int EbicsRsaByPublicKey(IntPtr p, int lgExp, byte[] Exp, int lgMod, byte[] Mod, int lgData, byte[] Data, out int lgDataOut, byte[] DataOut)
        {
            int ret = 0;
            IntPtr ptrMod = ByteArrayToIntPtr(Mod, lgMod);
            IntPtr ptrExp = ByteArrayToIntPtr(Exp, lgExp);
            IntPtr ptrData = ByteArrayToIntPtr(Data, lgData);
            IntPtr ptrDataOut = Marshal.AllocHGlobal(DataOut.Length);
            ret = EbicsRsaByPublicKey(p, lgExp, ptrExp, lgMod, ptrMod, lgData, ptrData, out lgDataOut, ptrDataOut);
            IntPtrToByteArray(DataOut, ptrDataOut, lgDataOut);
            Marshal.FreeHGlobal(ptrExp);
            Marshal.FreeHGlobal(ptrMod);
            Marshal.FreeHGlobal(ptrData);
            return ret;
        }
        
        /// <summary>
        /// Certificate variant of EbicsRsaByPublicKey.
        /// </summary>
        public static int EbicsRsaByCert(IntPtr p, int lgCert, byte[] Cert, int lgData, byte[] Data, out int lgDataOut, byte[] DataOut)
        {
            int ret = 0;
            IntPtr ptrCert = ByteArrayToIntPtr(Cert, lgCert);
            IntPtr ptrData = ByteArrayToIntPtr(Data, lgData);
            IntPtr ptrDataOut = Marshal.AllocHGlobal(DataOut.Length);
            ret = EbicsRsaByCert(p, lgCert, ptrCert, lgData, ptrData, out lgDataOut, ptrDataOut);
            IntPtrToByteArray(DataOut, ptrDataOut, lgDataOut);
            Marshal.FreeHGlobal(ptrCert);
            Marshal.FreeHGlobal(ptrData);
            return ret;
        }
        
        /// <summary>
        /// Hash and signature are both inputs here; only Answer is read back.
        /// </summary>
        public static int EbicsCheckPrevalidation(IntPtr p, int lgExp, byte[] Exp, int lgModulo, byte[] Modulo, int lgHash, byte[] Hash, int lgSignature, byte[] Signature, out int lgAnswer, byte[] Answer)
        {
            int ret;
            IntPtr ptrexp, ptrmod, ptrHash, ptrsig, ptrans;
            ptrexp = ByteArrayToIntPtr(Exp, lgExp);
            ptrmod = ByteArrayToIntPtr(Modulo, lgModulo);
            ptrHash = ByteArrayToIntPtr(Hash, lgHash);
            ptrsig = ByteArrayToIntPtr(Signature, lgSignature);
            ptrans = Marshal.AllocHGlobal(Answer.Length);
            ret = EbicsCheckPrevalidation(p, lgExp, ptrexp, lgModulo, ptrmod, lgHash, ptrHash, lgSignature, ptrsig, out lgAnswer, ptrans);
            IntPtrToByteArray(Answer, ptrans, lgAnswer);
            Marshal.FreeHGlobal(ptrexp);
            Marshal.FreeHGlobal(ptrmod);
            Marshal.FreeHGlobal(ptrHash);
            Marshal.FreeHGlobal(ptrsig);
            return ret;
        }
        
        /// <summary>
        /// Certificate variant of EbicsCheckPrevalidation.
        /// </summary>
        public static int EbicsCheckPrevalidationByCert(IntPtr p, int lgCert, byte[] Cert, int lgHash, byte[] Hash, int lgSignature, byte[] Signature, out int lgAnswer, byte[] Answer)
        {
            int ret;
            IntPtr ptrCert, ptrHash, ptrsig, ptrans;
            ptrCert = ByteArrayToIntPtr(Cert, lgCert);
            ptrHash = ByteArrayToIntPtr(Hash, lgHash);
            ptrsig = ByteArrayToIntPtr(Signature, lgSignature);
            ptrans = Marshal.AllocHGlobal(Answer.Length);
            ret = EbicsCheckPrevalidationByCert(p, lgCert, ptrCert, lgHash, ptrHash, lgSignature, ptrsig, out lgAnswer, ptrans);
            IntPtrToByteArray(Answer, ptrans, lgAnswer);
            Marshal.FreeHGlobal(ptrCert);
            Marshal.FreeHGlobal(ptrHash);
            Marshal.FreeHGlobal(ptrsig);
            return ret;
        }
        
        /// <summary>
        /// Allocates Cert.Length + 1 bytes. Unlike EbicsReadCertificate, it copies into Cert only
        /// when ret is 0; on failure it frees the buffer and leaves Cert unchanged. The converted
        /// Title buffer is freed either way.
        /// </summary>
        public static int EbicsReadPkcs11Certificate(IntPtr p, out int lgCert, byte[] Cert, string Title)
        {
            int ret;
            IntPtr ptrcert, ptrtit;
            ptrcert = Marshal.AllocHGlobal(Cert.Length + 1);
            ptrtit = StringToByteZ(Title);
            ret = EbicsReadPkcs11Certificate(p, out lgCert, ptrcert, ptrtit);
            if (ret == 0) IntPtrToByteArray(Cert, ptrcert, lgCert); else Marshal.FreeHGlobal(ptrcert);
            Marshal.FreeHGlobal(ptrtit);
            return ret;
        }
        
        /// <summary>
        /// Returns the PKCS#11 certificate list as a string. maxCertsNumber above MAXCERTSINCTX
        /// throws IndexOutOfRangeException before any allocation. The buffer holds maxCertsNumber *
        /// (EBICSMAXCERT * 2 + 3) + 1 bytes; maxCertsNumber = 2 gives 2 * 16387 + 1 = 32775. A
        /// nonzero return frees the buffer and throws an Exception carrying the code.
        /// </summary>
        public static string EbicsGetPkcs11CertificatesList(IntPtr p, int maxCertsNumber, out int CertsNumber)
        {
            int ret;
            IntPtr ptrls;
            string ot = "";
            int lls = 0;
            if (maxCertsNumber > MAXCERTSINCTX) throw new IndexOutOfRangeException("Maximum Certs cannot exceed " + Convert.ToString(MAXCERTSINCTX));
            ptrls = Marshal.AllocHGlobal(maxCertsNumber * (EBICSMAXCERT * 2 + 3) + 1);
            ret = EbicsGetPkcs11CertificatesList(p, maxCertsNumber, out CertsNumber, ptrls, out lls);
            // Reads lls + 1 chars, so the result includes one byte past the reported list length.
            if (ret == 0) ot = IntPtrToString(ptrls, lls + 1);
            else
            {
                Marshal.FreeHGlobal(ptrls);
                throw new Exception("Error " + Convert.ToString(ret));
            }
            Marshal.FreeHGlobal(ptrls);
            return ot;
        }
        
        /// <summary>
        /// Same flow as EbicsGetPkcs11CertificatesList, without an upper bound on maxSlotsNumber.
        /// The buffer is maxSlotsNumber * 1024 + 1024 bytes; 4 slots gives 5120. A nonzero return
        /// frees the buffer and throws.
        /// </summary>
        public static string EbicsGetPkcs11SlotsList(IntPtr p, int maxSlotsNumber, out int SlotsNumber)
        {
            int ret;
            IntPtr ptrls;
            string ot = "";
            int lls = 0;
            ptrls = Marshal.AllocHGlobal(maxSlotsNumber * 1024 + 1024);
            ret = EbicsGetPkcs11SlotsList(p, maxSlotsNumber, out SlotsNumber, ptrls, out lls);
            if (ret == 0) ot = IntPtrToString(ptrls, lls + 1);
            else
            {
                Marshal.FreeHGlobal(ptrls);
                throw new Exception("Error " + Convert.ToString(ret));
            }
            Marshal.FreeHGlobal(ptrls);
            return ot;
        }
        
        /// <summary>
        /// Copies lgHash bytes of hash in. Signature and PaddedHash are sized from their arrays,
        /// copied back by the reported lengths and freed by that copy.
        /// </summary>
        public static int EbicsSignHash(IntPtr p, int lgHash, byte[] Hash, out int lgSignature, byte[] Signature, out int lgPaddedHash, byte[] PaddedHash)
        {
            int ret;
            IntPtr ptrHash, ptrsig, ptrpad;
            ptrHash = ByteArrayToIntPtr(Hash, lgHash);
            ptrsig = Marshal.AllocHGlobal(Signature.Length);
            ptrpad = Marshal.AllocHGlobal(PaddedHash.Length);
            ret = EbicsSignHash(p, lgHash, ptrHash, out lgSignature, ptrsig, out lgPaddedHash, ptrpad);
            IntPtrToByteArray(Signature, ptrsig, lgSignature);
            IntPtrToByteArray(PaddedHash, ptrpad, lgPaddedHash);
            Marshal.FreeHGlobal(ptrHash);
            return ret;
        }
        
        /// <summary>
        /// Encrypts one chunk. nextIV is copied back using lgClearIV as its length, clamped to
        /// nextIV.Length, so nextIV should be at least as long as the IV passed in.
        /// </summary>
        public static int EbicsEncryptPartialData(IntPtr p, int lgClearKey, byte[] ClearKey, int lgClearIV, byte[] ClearIV, int lgClearData, byte[] ClearData, out int lgEncryptedData, byte[] EncryptedData, byte[] nextIV)
        {
            int ret;
            IntPtr ptrck, ptriv, ptrch, ptrench, ptrnext;
            ptrck = ByteArrayToIntPtr(ClearKey, lgClearKey);
            ptriv = ByteArrayToIntPtr(ClearIV, lgClearIV);
            ptrch = ByteArrayToIntPtr(ClearData, lgClearData);
            ptrench = Marshal.AllocHGlobal(EncryptedData.Length);
            ptrnext = Marshal.AllocHGlobal(nextIV.Length);
            ret = EbicsEncryptPartialData(p, lgClearKey, ptrck, lgClearIV, ptriv, lgClearData, ptrch, out lgEncryptedData, ptrench, ptrnext);
            IntPtrToByteArray(EncryptedData, ptrench, lgEncryptedData);
            // lgClearIV, not a length reported by the library, sets how many bytes of the next IV
            // are copied.
            IntPtrToByteArray(nextIV, ptrnext, lgClearIV);
            Marshal.FreeHGlobal(ptriv);
            Marshal.FreeHGlobal(ptrck);
            Marshal.FreeHGlobal(ptrch);
            return ret;
        }
        
        /// <summary>
        /// Decrypts one chunk: the input travels in the ClearData parameters and the output in
        /// EncryptedData. nextIV is copied back with length lgClearIV, as in
        /// EbicsEncryptPartialData.
        /// </summary>
        public static int EbicsDecryptPartialData(IntPtr p, int lgClearKey, byte[] ClearKey, int lgClearIV, byte[] ClearIV, int lgClearData, byte[] ClearData, out int lgEncryptedData, byte[] EncryptedData, byte[] nextIV)
        {
            int ret;
            IntPtr ptrck, ptriv, ptrch, ptrench, ptrnext;
            ptrck = ByteArrayToIntPtr(ClearKey, lgClearKey);
            ptriv = ByteArrayToIntPtr(ClearIV, lgClearIV);
            ptrch = ByteArrayToIntPtr(ClearData, lgClearData);
            ptrench = Marshal.AllocHGlobal(EncryptedData.Length);
            ptrnext = Marshal.AllocHGlobal(nextIV.Length);
            ret = EbicsDecryptPartialData(p, lgClearKey, ptrck, lgClearIV, ptriv, lgClearData, ptrch, out lgEncryptedData, ptrench, ptrnext);
            IntPtrToByteArray(EncryptedData, ptrench, lgEncryptedData);
            IntPtrToByteArray(nextIV, ptrnext, lgClearIV);
            Marshal.FreeHGlobal(ptriv);
            Marshal.FreeHGlobal(ptrck);
            Marshal.FreeHGlobal(ptrch);
            return ret;
        }
    }
}
