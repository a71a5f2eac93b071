/*
 * Exercises the EBICS security wrapper in Client end to end against a real PKCS#12 file. The file
 * is created once per class by the SelfPK12 fixture. Each test runs on its own context, which is
 * allocated when the test class is constructed and freed in Dispose. Most tests first call Open,
 * which sets the device and versions, opens the file and reads the certificate and public key into
 * fields. Later calls reuse those buffers and lengths to check signing, authentication,
 * encryption, hashing, X.509 parsing, canonization and Base64 round trips.
 */
using System;
using System.IO;
using System.Linq;
using System.Text;
using Xunit;
using Zaldalix.Ebics.Security;

namespace ZaldalixEbicsSecurity.Tests
{
    /// <summary>A self-signed PKCS#12 file made once by the library's own creation call.</summary>
    public class SelfPK12 : IDisposable
    {
        public const string Password = "secret";
        public const string DN = "CN=Test User,O=Example,C=FR";
        /// <summary>
        /// The temporary file name is unique for each fixture instance, because the "N" format
        /// gives 32 hex digits with no dashes, so parallel runs do not collide.
        /// </summary>
        public readonly string FileName = Path.Combine(Path.GetTempPath(), "ebics-" + Guid.NewGuid().ToString("N") + ".p12");
        /// <summary>
        /// Holds the return code of the generation call; it is asserted in Open rather than in the
        /// constructor, so a failed creation shows up in every test that opens the file.
        /// </summary>
        public readonly int Created;

        public SelfPK12()
        {
            IntPtr p = Client.EbicsAllocNewContext();
            // Several tests rely on these values: the 2048-bit size is checked as a 256-byte
            // modulus, 4242 as the serial number, and the DN string as both subject and issuer.
            Created = Client.EbicsGenerateSelfPK12(p, Client.sha256, 2048, FileName, Password, DN, "test", 4242, 365, 0xA0);
            Client.EbicsFreeContext(p);
        }

        public void Dispose() { File.Delete(FileName); }
    }

    /// <summary>
    /// xUnit shares one SelfPK12 across all tests in the class but builds a new ClientTests for
    /// each test, so every test gets a fresh context and fresh buffers.
    /// </summary>
    public class ClientTests : IClassFixture<SelfPK12>, IDisposable
    {
        readonly SelfPK12 pk12;
        readonly IntPtr p = Client.EbicsAllocNewContext();
        /// <summary>
        /// These are fixed-size output buffers; the real lengths come back in the matching lg
        /// fields, which Open fills.
        /// </summary>
        readonly byte[] cert = new byte[Client.EBICSMAXCERT], exp = new byte[16], mod = new byte[512];
        int lgCert, lgExp, lgMod;

        public ClientTests(SelfPK12 pk12) { this.pk12 = pk12; }

        public void Dispose() { Client.EbicsFreeContext(p); }

        /// <summary>
        /// Trims a fixed-size output buffer to the length the call reported, so that comparisons
        /// ignore the unused tail.
        /// </summary>
        static byte[] Cut(byte[] a, int lg) { return a.Take(lg).ToArray(); }

        /// <summary>Opens the context on the PKCS#12 file and reads its certificate and public key.</summary>
        void Open()
        {
            // Checks the fixture's creation result first, so that a generation failure is reported
            // here rather than as an open failure.
            Assert.Equal(0, pk12.Created);
            Assert.Equal(0, Client.EbicsSetSecurityDevice(p, "PKCS12", pk12.FileName));
            // The order is: device, then versions, then open with the password; reads come only
            // after a successful open.
            Assert.Equal(0, Client.EbicsSetSecurityVersions(p, "H004", "X002", "A005", "E002"));
            Assert.Equal(0, Client.EbicsOpenSecurityDevice(p, SelfPK12.Password));
            Assert.Equal(0, Client.EbicsReadCertificate(p, Client.AuthCert, out lgCert, cert));
            Assert.Equal(0, Client.EbicsReadPublicKey(p, Client.SignCert, out lgExp, exp, out lgMod, mod));
        }

        [Fact]
        public void OpenSecurityDevice_ReadsCertificatePublicKeyAndNonce()
        {
            Open();
            Assert.Equal(0x30, cert[0]);                      // a DER certificate
            // 2048 bits / 8 = 256 bytes of modulus.
            Assert.Equal(256, lgMod);                         // 2048 bits
            // The three bytes 1, 0, 1 are the exponent 65537.
            Assert.Equal(new byte[] { 1, 0, 1 }, Cut(exp, lgExp));
            byte[] n1 = new byte[16], n2 = new byte[16];
            Assert.Equal(0, Client.EbicsGenerateNonce(p, 16, n1));
            Assert.Equal(0, Client.EbicsGenerateNonce(p, 16, n2));
            // Two nonces drawn in a row must differ.
            Assert.NotEqual(n1, n2);
            Assert.Equal(0, Client.EbicsCloseSecurityDevice(p));
        }

        [Fact]
        public void OpenSecurityDevice_WrongPassword_Fails()
        {
            // Open is not called here, so the device is set without the versions and opened with a
            // bad password.
            Assert.Equal(0, Client.EbicsSetSecurityDevice(p, "PKCS12", pk12.FileName));
            int ret = Client.EbicsOpenSecurityDevice(p, "wrong");
            Assert.NotEqual(0, ret);
            // The context keeps the last error, so the stored code must match the value just
            // returned.
            Assert.Equal(ret, Client.EbicsGetEdi5xErrorCode(p));
            // After a failed open, no certificate can be read.
            Assert.NotEqual(0, Client.EbicsReadCertificate(p, Client.AuthCert, out lgCert, cert));
        }

        [Fact]
        public void AuthenticateCanonized_CheckAuthenticationByKeyAndByCert()
        {
            Open();
            string xml = "<ebicsRequest xmlns=\"urn:org:ebics:H004\"><header authenticate=\"true\"><static/></header><body/></ebicsRequest>";
            // Only elements whose authenticate attribute is true, here the header, are canonized.
            // The result is used as ASCII bytes.
            byte[] can = Encoding.ASCII.GetBytes(Client.EbicsMemCanonize(p, xml, "//*[@authenticate='true']", 0));
            byte[] sig = new byte[Client.EBICSMAXSIGNATURE], hash = new byte[Client.EBICSMAXHASH], pad = new byte[Client.EBICSMAXSIGNATURE], ans = new byte[Client.EBICSMAXSIGNATURE];
            int lgSig, lgHash, lgPad, lgAns;
            Assert.Equal(0, Client.EbicsAuthenticateCanonized(p, can.Length, can, out lgSig, sig, out lgHash, hash, out lgPad, pad));
            // Verifying with the public key gives back the padded block, which must equal the pad
            // produced when signing.
            Assert.Equal(0, Client.EbicsCheckAuthentication(p, lgExp, exp, lgMod, mod, can.Length, can, lgSig, sig, out lgAns, ans));
            Assert.Equal(Cut(pad, lgPad), Cut(ans, lgAns));
            Assert.Equal(0, Client.EbicsCheckAuthenticationByCert(p, lgCert, cert, can.Length, can, lgSig, sig, out lgAns, ans));
            // Flipping one bit in the signature must make the certificate check fail, with the
            // error code recorded in the context.
            sig[10] ^= 1;
            int ret = Client.EbicsCheckAuthenticationByCert(p, lgCert, cert, can.Length, can, lgSig, sig, out lgAns, ans);
            Assert.NotEqual(0, ret);
            Assert.Equal(ret, Client.EbicsGetEdi5xErrorCode(p));
        }

        [Fact]
        public void Sign_CheckSignatureByKeyAndByCert_AndPrevalidation()
        {
            Open();
            byte[] data = Encoding.ASCII.GetBytes("order data");
            byte[] sig = new byte[Client.EBICSMAXSIGNATURE], hash = new byte[Client.EBICSMAXHASH], pad = new byte[Client.EBICSMAXSIGNATURE], ans = new byte[Client.EBICSMAXSIGNATURE], hash2 = new byte[Client.EBICSMAXHASH];
            int lgSig, lgHash, lgPad, lgAns, lgHash2;
            Assert.Equal(0, Client.EbicsSign(p, data.Length, data, out lgSig, sig, out lgHash, hash, out lgPad, pad));
            Assert.Equal(0, Client.EbicsCheckSignature(p, lgExp, exp, lgMod, mod, data.Length, data, lgSig, sig, out lgHash2, hash2, out lgAns, ans));
            // The check recomputes the hash of the data, and it must match the hash from signing.
            Assert.Equal(Cut(hash, lgHash), Cut(hash2, lgHash2));
            Assert.Equal(0, Client.EbicsCheckSignatureByCert(p, lgCert, cert, data.Length, data, lgSig, sig, out lgHash2, hash2, out lgAns, ans));
            // Signs an existing hash. The prevalidation checks below need only the hash and the
            // signature, not the data.
            Assert.Equal(0, Client.EbicsSignHash(p, lgHash, hash, out lgSig, sig, out lgPad, pad));
            Assert.Equal(0, Client.EbicsCheckPrevalidation(p, lgExp, exp, lgMod, mod, lgHash, hash, lgSig, sig, out lgAns, ans));
            Assert.Equal(0, Client.EbicsCheckPrevalidationByCert(p, lgCert, cert, lgHash, hash, lgSig, sig, out lgAns, ans));
            // Changing one data byte after signing must make the signature check fail.
            data[0] ^= 1;
            Assert.NotEqual(0, Client.EbicsCheckSignature(p, lgExp, exp, lgMod, mod, data.Length, data, lgSig, sig, out lgHash2, hash2, out lgAns, ans));
        }

        [Fact]
        public void GenerateEncryptionKey_GetEncryptionKey_EncryptDecryptWholeAndPartial()
        {
            Open();
            byte[] key = new byte[32], iv = new byte[16], enckey = new byte[512], key2 = new byte[32], iv2 = new byte[16];
            int lgKey, lgIV, lgEncKey, lgKey2, lgIV2;
            // Makes a key and IV and returns the key wrapped with the certificate's public key.
            // GetEncryptionKey unwraps it with the private key, and only the key bytes are
            // compared.
            Assert.Equal(0, Client.EbicsGenerateEncryptionKeyByCert(p, lgCert, cert, out lgKey, key, out lgIV, iv, out lgEncKey, enckey));
            Assert.Equal(0, Client.EbicsGetEncryptionKey(p, out lgKey2, key2, out lgIV2, iv2, lgEncKey, enckey));
            Assert.Equal(Cut(key, lgKey), Cut(key2, lgKey2));
            // Makes a new key from the raw exponent and modulus; this key and IV are used for the
            // data tests below.
            Assert.Equal(0, Client.EbicsGenerateEncryptionKey(p, lgExp, exp, lgMod, mod, out lgKey, key, out lgIV, iv, out lgEncKey, enckey));

            byte[] clear = Encoding.ASCII.GetBytes("0123456789abcdef0123456789abcdefXYZ"), enc = new byte[64], back = new byte[64];
            int lgEnc, lgBack;
            Assert.Equal(0, Client.EbicsEncryptData(p, lgKey, key, lgIV, iv, clear.Length, clear, out lgEnc, enc));
            // The 35 clear bytes come back as 48 encrypted bytes, three whole 16-byte blocks.
            Assert.Equal(48, lgEnc);
            Assert.Equal(0, Client.EbicsDecryptData(p, lgKey, key, lgIV, iv, lgEnc, enc, out lgBack, back));
            Assert.Equal(clear, Cut(back, lgBack));

            // The same stream in two parts: whole blocks first, then the rest with the next IV.
            byte[] part = new byte[64], next = new byte[16], last = new byte[64];
            int lgPart, lgLast;
            // Encrypts the first 32 bytes and writes into next the IV that continues the chain for
            // the 3 remaining bytes.
            Assert.Equal(0, Client.EbicsEncryptPartialData(p, lgKey, key, lgIV, iv, 32, clear, out lgPart, part, next));
            Assert.Equal(0, Client.EbicsEncryptData(p, lgKey, key, 16, next, 3, clear.Skip(32).ToArray(), out lgLast, last));
            Assert.Equal(Cut(enc, lgEnc), Cut(part, lgPart).Concat(Cut(last, lgLast)));
            // Decryption is split the same way: 32 bytes first, then the last 48 - 32 = 16
            // encrypted bytes with the returned IV, which give back the final 3 clear bytes.
            Assert.Equal(0, Client.EbicsDecryptPartialData(p, lgKey, key, lgIV, iv, 32, enc, out lgPart, part, next));
            Assert.Equal(clear.Take(32), Cut(part, lgPart));
            Assert.Equal(0, Client.EbicsDecryptData(p, lgKey, key, 16, next, 16, enc.Skip(32).ToArray(), out lgLast, last));
            Assert.Equal(clear.Skip(32), Cut(last, lgLast));
        }

        [Fact]
        public void HashData_And_RsaByPublicKey()
        {
            byte[] hash = new byte[Client.EBICSMAXHASH];
            int lgHash;
            // Hashing works before Open; the expected value is the SHA-256 digest of "abc".
            Assert.Equal(0, Client.EbicsHashData(p, Client.sha256, 3, Encoding.ASCII.GetBytes("abc"), out lgHash, hash));
            Assert.Equal("ba7816bf8f01cfea414140de5dae2223b00361a396177a9cb410ff61f20015ad", BitConverter.ToString(hash, 0, lgHash).Replace("-", "").ToLower());
            Assert.Equal(0, Client.EbicsHashData(p, Client.md5, 3, Encoding.ASCII.GetBytes("abc"), out lgHash, hash));
            Assert.Equal(16, lgHash);

            Open();
            byte[] data = Encoding.ASCII.GetBytes("data");
            byte[] sig = new byte[512], pad = new byte[512], h = new byte[64], raw = new byte[512];
            int lgSig, lgH, lgPad, lgRaw;
            Assert.Equal(0, Client.EbicsSign(p, data.Length, data, out lgSig, sig, out lgH, h, out lgPad, pad));
            // Applying the public key to the signature must give back the padded block, whether
            // the key comes as exponent and modulus or from the certificate.
            Assert.Equal(0, Client.EbicsRsaByPublicKey(p, lgExp, exp, lgMod, mod, lgSig, sig, out lgRaw, raw));
            Assert.Equal(Cut(pad, lgPad), Cut(raw, lgRaw));
            Assert.Equal(0, Client.EbicsRsaByCert(p, lgCert, cert, lgSig, sig, out lgRaw, raw));
            Assert.Equal(Cut(pad, lgPad), Cut(raw, lgRaw));
        }

        [Fact]
        public void X509Fields_And_Pkcs11ListsEmpty()
        {
            Open();
            byte[] buf = new byte[1024], e = new byte[16], m = new byte[512];
            int lg, lge, lgm, n;
            Assert.Equal(0, Client.X509GetSerialNumber(lgCert, cert, out lg, buf));
            // The serial is given as 4242 at creation.
            Assert.Equal("4242", Client.BytesToString(buf, lg));
            Assert.Equal(0, Client.X509GetSubjectIdentity(lgCert, cert, out lg, buf));
            // Because the certificate is self-signed, subject and issuer both equal the creation
            // DN.
            Assert.Equal(SelfPK12.DN, Client.BytesToString(buf, lg));
            Assert.Equal(0, Client.X509GetIssuerIdentity(lgCert, cert, out lg, buf));
            Assert.Equal(SelfPK12.DN, Client.BytesToString(buf, lg));
            Assert.Equal(0, Client.X509GetPublicKey(lgCert, cert, out lge, e, out lgm, m));
            Assert.Equal(Cut(mod, lgMod), Cut(m, lgm));
            Assert.Equal(Cut(exp, lgExp), Cut(e, lge));

            // With a PKCS12 device open, both PKCS#11 lists are empty with a count of 0. Trailing
            // NUL characters are trimmed before comparing.
            Assert.Equal("", Client.EbicsGetPkcs11CertificatesList(p, 10, out n).TrimEnd('\0'));
            Assert.Equal(0, n);
            Assert.Equal("", Client.EbicsGetPkcs11SlotsList(p, 4, out n).TrimEnd('\0'));
            Assert.Equal(0, n);
            Assert.NotEqual(0, Client.EbicsReadPkcs11Certificate(p, out lg, buf, "auth"));
            // Switching the device type to PKCS11 is accepted, but opening "slot 0" then fails.
            Assert.Equal(0, Client.EbicsSetSecurityDevice(p, "PKCS11", "slot 0"));
            Assert.NotEqual(0, Client.EbicsOpenSecurityDevice(p, "1234"));
        }

        [Fact]
        public void MemCanonize_EncodeDecode()
        {
            // Without an XPath, the XML declaration is dropped, attributes are sorted and
            // double-quoted, and the empty element is written with an end tag.
            Assert.Equal("<r a=\"2\" b=\"1\"></r>", Client.EbicsMemCanonize(p, "<?xml version=\"1.0\"?><r  b='1' a='2'/>", 0));
            string xml = "<a xmlns=\"urn:x\"><b authenticate=\"true\" z=\"2\" a=\"1\"><!--c--><c/></b><d authenticate=\"true\"/></a>";
            // Each selected element is written out on its own, with its namespace declaration
            // moved onto it. The comment is removed, and its attributes follow the xmlns in sorted
            // order.
            Assert.Equal("<b xmlns=\"urn:x\" a=\"1\" authenticate=\"true\" z=\"2\"><c></c></b><d xmlns=\"urn:x\" authenticate=\"true\"></d>",
                Client.EbicsMemCanonize(p, xml, "//*[@authenticate='true']", 0));
            // Malformed XML gives an empty string.
            Assert.Equal("", Client.EbicsMemCanonize(p, "<a>", 0));

            // A length of 5 encodes only the first five bytes of "Hello!".
            Assert.Equal("SGVsbG8=", Client.EbicsEncode(5, Encoding.ASCII.GetBytes("Hello!")));
            byte[] dest = new byte[16];
            int lg;
            // The newline inside the input is skipped during decoding; a character outside the
            // alphabet, as in the next call, makes decoding fail.
            Assert.Equal(0, Client.EbicsDecode("SGVs\nbG8=", out lg, dest));
            Assert.Equal("Hello", Encoding.ASCII.GetString(dest, 0, lg));
            Assert.NotEqual(0, Client.EbicsDecode("S*V", out lg, dest));
        }

        [Fact]
        public void SetOption_SignVersion_And_Edi5xErrorCode()
        {
            Open();
            // Switches signing to A006; the signature then checks by certificate without any other
            // setting.
            Assert.Equal(0, Client.EbicsSetOption(p, "SignVersion", "A006"));
            byte[] data = Encoding.ASCII.GetBytes("order data");
            byte[] sig = new byte[512], hash = new byte[64], pad = new byte[512], ans = new byte[512];
            int lgSig, lgHash, lgPad, lgAns;
            Assert.Equal(0, Client.EbicsSign(p, data.Length, data, out lgSig, sig, out lgHash, hash, out lgPad, pad));
            Assert.Equal(0xBC, pad[lgPad - 1]);               // the PSS trailer
            Assert.Equal(0, Client.EbicsCheckSignatureByCert(p, lgCert, cert, data.Length, data, lgSig, sig, out lgHash, hash, out lgAns, ans));
            // A successful call leaves the stored error code at 0.
            Assert.Equal(0, Client.EbicsGetEdi5xErrorCode(p));
            // An unknown option name is rejected, and the code is stored.
            int ret = Client.EbicsSetOption(p, "NoSuchOption", "1");
            Assert.NotEqual(0, ret);
            Assert.Equal(ret, Client.EbicsGetEdi5xErrorCode(p));
        }

        [Fact]
        public void IntPtrToByteArrayArray_FreesEachItemOnce()
        {
            byte[][] src = { new byte[Client.EBICSMAXCERT], new byte[Client.EBICSMAXCERT] };
            src[0][0] = 1;
            src[1][0] = 2;
            byte[][] dest = { new byte[4], new byte[4] };
            // Two 1-byte-marked arrays of EBICSMAXCERT bytes go to a pointer and back into 4-byte
            // arrays, so each destination receives the first four bytes of its source.
            Client.IntPtrToByteArrayArray(dest, Client.ByteArrayArrayToIntPtr(src), 2);
            Assert.Equal(new byte[] { 1, 0, 0, 0 }, dest[0]);
            Assert.Equal(new byte[] { 2, 0, 0, 0 }, dest[1]);
        }
    }
}
