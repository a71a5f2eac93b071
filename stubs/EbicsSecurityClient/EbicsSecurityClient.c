/*
 * Stand-in for EbicsSecurityClient.dll, the third-party EBICS security library that
 * 003_ZaldalixEbicsSecurity/src/Client.cs declares. Mono maps the DLL name to this library
 * (libEbicsSecurityClient.so) through the dllmap of each assembly's .config file
 * (stubs/win32/dllmap.config). The work is done by OpenSSL (hashes, RSA, AES, certificates,
 * PKCS#12) and libxml2 (XML canonicalisation).
 *
 * The contract, as Client.cs uses it:
 * - Every call returns 0 when it succeeds, or one of the EBICS_ERR_ codes below. The calls that
 *   take a context also keep that code in it: WEbicsGetEdi5xErrorCode gives the code of the
 *   last call made on the context (0 after a success).
 * - Output buffers are allocated by the caller (Client.cs sizes them from its arrays) and are
 *   not given a size: each call writes only what it produces and sets the length that goes with
 *   it. Every output length is set to 0 first, so a failing call leaves 0.
 * - WEbicsMemCanonize, EbicsMemCanonizeEx and WEbicsEncode return a buffer that this library
 *   allocates (malloc, NUL-terminated, the NUL not counted); it goes back through WEbicsFree.
 *   WEbicsAllocBytes/WEbicsFree are malloc/free.
 * - Strings are NUL-terminated single-byte strings (Client.cs's StringToByteZ).
 *
 * Where Client.cs leaves a detail open, this library does the plainest thing:
 * - Security device: WEbicsSetSecurityDevice(entryp, section). An entry point that names
 *   PKCS#12 ("PKCS12", "P12") makes `section` the path of a PKCS#12 file, opened by
 *   WEbicsOpenSecurityDevice with its password. One that names PKCS#11 ("PKCS11", "P11") is a
 *   smart card or slot: no such device is present here, so opening it fails with
 *   EBICS_ERR_NO_DEVICE, the PKCS#11 lists are empty and EbicsReadPkcs11Certificate fails.
 *   Any other entry point: EBICS_ERR_DEVICE.
 * - The file holds one key and its certificate (as WEbicsGenerateSelfPK12 makes it); that key
 *   serves every rank (AuthCert 0, SignCert 1, TestCert 2, EncCert 3). Other ranks:
 *   EBICS_ERR_RANK. Certificates go in and out as DER; keys as the big-endian bytes of the
 *   exponent and the modulus.
 * - Security versions (defaults H004, X002, A005, E002): EBICS H003, H004 or H005;
 *   authentication X001 or X002 (RSA, PKCS#1 v1.5, SHA-256); signature A005 (RSA, PKCS#1 v1.5,
 *   SHA-256) or A006 (RSA-PSS, SHA-256, MGF1-SHA-256, salt of 32 bytes); encryption E002
 *   (AES-128-CBC, the IV a block of zeros, the key carried by RSA PKCS#1 v1.5). Others:
 *   EBICS_ERR_ALGO.
 * - Signing hashes with SHA-256 and gives the signature, the hash and the padded hash (the
 *   block that the private key raised: the PKCS#1 v1.5 or PSS encoding). A check gives as its
 *   answer the padded hash that the public key recovers from the signature, and returns
 *   EBICS_ERR_SIGNATURE when the signature does not match. The pre-validation calls and
 *   EbicsSignHash take a SHA-256 hash instead of data.
 * - EbicsRsaByPublicKey/EbicsRsaByCert raise the data (a big-endian number below the modulus)
 *   to the public exponent, without padding; the result has the modulus's length.
 * - Encryption pads with the count of padding bytes in each of them (which ISO 10126 allows);
 *   decryption reads only the last byte. The partial calls take and give whole blocks without
 *   padding and give in nextIV the block that chains on: a stream goes through them chunk by
 *   chunk and ends with WEbicsEncryptData/WEbicsDecryptData given the last nextIV.
 * - Hash identifiers (pi73): 3 SHA-1, 5 SHA-256, 6 SHA-384, 7 SHA-512, 9 RIPEMD-160, 10 MD5.
 *   8 (RIPEMD-128) and the others: EBICS_ERR_ALGO (OpenSSL has no RIPEMD-128).
 * - WEbicsGenerateSelfPK12(pi73, lgKey, fname, pwd, DN, friendlyName, sn, validity, keyUsage):
 *   an RSA key of lgKey bits, a self-signed certificate hashed with pi73, serial sn, valid for
 *   `validity` days from now, subject and issuer DN written "CN=...,O=...,C=FR" (RFC 2253
 *   order), keyUsage the X.509 key usage bits as OpenSSL numbers them (0x80
 *   digitalSignature, 0x40 nonRepudiation, 0x20 keyEncipherment, ...; 0 adds none), all in a
 *   PKCS#12 file protected by pwd.
 * - X509 fields, format 0 (the one Client.cs passes): the serial number in decimal and the
 *   subject and issuer in RFC 2253 text, as the EBICS XML writes them; the public key as
 *   bytes. Other formats: EBICS_ERR_PARAM. The encoding type is not read.
 * - Canonicalisation: C14N 1.0 (exclusive C14N 1.0 when `exclusive` is set, with `namespaces`
 *   as its inclusive prefix list), comments kept when cf is not 0. An XPath (EbicsMemCanonizeEx,
 *   "" for none) selects elements: each is canonised with its subtree, in document order, one
 *   after the other (as EBICS authenticates the elements with authenticate="true"). A trailing
 *   NUL in the input is ignored.
 * - Encode/decode: Base64, written on one line; decoding skips white space.
 * - WEbicsSetOption(name, value): the options are the security versions, one by one:
 *   "EbicsVersion", "AuthVersion", "SignVersion", "EncVersion" (names without regard to case).
 *   Another name: EBICS_ERR_OPTION.
 */
#define _GNU_SOURCE
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <openssl/core_names.h>
#include <openssl/evp.h>
#include <openssl/param_build.h>
#include <openssl/pkcs12.h>
#include <openssl/rand.h>
#include <openssl/rsa.h>
#include <openssl/x509.h>
#include <openssl/x509v3.h>
#include <libxml/c14n.h>
#include <libxml/parser.h>
#include <libxml/xpath.h>
#include <libxml/xpathInternals.h>

#define EBICS_OK             0
#define EBICS_ERR_PARAM      1   /* a missing or wrong argument */
#define EBICS_ERR_MEMORY     2
#define EBICS_ERR_DEVICE     3   /* no security device set, or one of an unknown kind */
#define EBICS_ERR_NO_DEVICE  4   /* the smart card or slot (PKCS#11) is not present */
#define EBICS_ERR_FILE       5   /* the PKCS#12 file can't be read or written */
#define EBICS_ERR_PASSWORD   6   /* wrong password */
#define EBICS_ERR_NOT_OPEN   7   /* the security device is not open */
#define EBICS_ERR_RANK       8   /* no certificate at this rank */
#define EBICS_ERR_CERT       9   /* a certificate that can't be read */
#define EBICS_ERR_KEY        10  /* a key that can't be built or used */
#define EBICS_ERR_SIGNATURE  11  /* the signature does not match */
#define EBICS_ERR_ALGO       12  /* an unknown hash algorithm or security version */
#define EBICS_ERR_CRYPT      13  /* encryption or decryption failed (key, length, padding) */
#define EBICS_ERR_XML        14  /* XML that can't be parsed or canonised */
#define EBICS_ERR_XPATH      15  /* an XPath that can't be evaluated to nodes */
#define EBICS_ERR_DECODE     16  /* text that is not Base64 */
#define EBICS_ERR_OPTION     17  /* an unknown option */

#define DEVICE_NONE 0
#define DEVICE_FILE 1   /* PKCS#12 file */
#define DEVICE_CARD 2   /* PKCS#11 smart card or slot */
#define BLOCK 16        /* AES block, key and IV length (E002) */
#define HASHLEN 32      /* SHA-256 */

typedef struct {
    int device;
    char *section;
    char ebics[8], auth[8], sign[8], enc[8];
    EVP_PKEY *key;      /* set while the device is open */
    X509 *cert;
    int error;
} context_t;

static const char *const EBICS_VERSIONS[] = { "H003", "H004", "H005", NULL };
static const char *const AUTH_VERSIONS[] = { "X001", "X002", NULL };
static const char *const SIGN_VERSIONS[] = { "A005", "A006", NULL };
static const char *const ENC_VERSIONS[] = { "E002", NULL };

#define SET0(x) do { if (x) *(x) = 0; } while (0)

/* Keeps the code of the call in the context and returns it. */
static int done(context_t *c, int ret)
{
    if (c) c->error = ret;
    return ret;
}

static int known(const char *v, const char *const *list)
{
    for (; v && *list; list++)
        if (strcmp(v, *list) == 0) return 1;
    return 0;
}

static const EVP_MD *hash_md(int pi73)
{
    switch (pi73) {
    case 3: return EVP_sha1();
    case 5: return EVP_sha256();
    case 6: return EVP_sha384();
    case 7: return EVP_sha512();
    case 9: return EVP_ripemd160();
    case 10: return EVP_md5();
    default: return NULL;
    }
}

static X509 *cert_from(const unsigned char *der, int lg)
{
    const unsigned char *q = der;
    return der && lg > 0 ? d2i_X509(NULL, &q, lg) : NULL;
}

static EVP_PKEY *key_from_parts(const unsigned char *e, int lge, const unsigned char *n, int lgn)
{
    EVP_PKEY *k = NULL;
    if (!e || !n || lge <= 0 || lgn <= 0) return NULL;
    BIGNUM *be = BN_bin2bn(e, lge, NULL), *bn = BN_bin2bn(n, lgn, NULL);
    OSSL_PARAM_BLD *bld = OSSL_PARAM_BLD_new();
    OSSL_PARAM *params = NULL;
    EVP_PKEY_CTX *pc = EVP_PKEY_CTX_new_from_name(NULL, "RSA", NULL);
    if (be && bn && bld && pc && OSSL_PARAM_BLD_push_BN(bld, OSSL_PKEY_PARAM_RSA_N, bn)
        && OSSL_PARAM_BLD_push_BN(bld, OSSL_PKEY_PARAM_RSA_E, be)
        && (params = OSSL_PARAM_BLD_to_param(bld)) != NULL && EVP_PKEY_fromdata_init(pc) > 0)
        EVP_PKEY_fromdata(pc, &k, EVP_PKEY_PUBLIC_KEY, params);
    OSSL_PARAM_free(params);
    OSSL_PARAM_BLD_free(bld);
    EVP_PKEY_CTX_free(pc);
    BN_free(be);
    BN_free(bn);
    return k;
}

/* The public key of a DER certificate, or NULL. */
static EVP_PKEY *key_from_cert(const unsigned char *der, int lg)
{
    X509 *x = cert_from(der, lg);
    EVP_PKEY *k = x ? X509_get_pubkey(x) : NULL;
    X509_free(x);
    return k;
}

static int key_parts(EVP_PKEY *k, unsigned char *e, int *lge, unsigned char *n, int *lgn)
{
    BIGNUM *be = NULL, *bn = NULL;
    int ret = EBICS_ERR_KEY;
    if (!e || !n || !lge || !lgn) return EBICS_ERR_PARAM;
    if (EVP_PKEY_get_bn_param(k, OSSL_PKEY_PARAM_RSA_E, &be) && EVP_PKEY_get_bn_param(k, OSSL_PKEY_PARAM_RSA_N, &bn)) {
        *lge = BN_bn2bin(be, e);
        *lgn = BN_bn2bin(bn, n);
        ret = EBICS_OK;
    }
    BN_free(be);
    BN_free(bn);
    return ret;
}

/* data ^ e mod n, without padding; the data is taken as a big-endian number. */
static int rsa_raw(EVP_PKEY *k, const unsigned char *in, int lgin, unsigned char *out, int *lgout)
{
    int n = EVP_PKEY_get_size(k), ok;
    if (!in || !out || !lgout || lgin <= 0 || lgin > n) return EBICS_ERR_PARAM;
    unsigned char *block = calloc(n, 1);
    EVP_PKEY_CTX *pc = EVP_PKEY_CTX_new(k, NULL);
    size_t lg = n;
    memcpy(block + n - lgin, in, lgin);
    ok = pc && EVP_PKEY_encrypt_init(pc) > 0 && EVP_PKEY_CTX_set_rsa_padding(pc, RSA_NO_PADDING) > 0
         && EVP_PKEY_encrypt(pc, out, &lg, block, n) > 0;
    EVP_PKEY_CTX_free(pc);
    free(block);
    if (!ok) return EBICS_ERR_CRYPT;
    *lgout = (int)lg;
    return EBICS_OK;
}

static int set_padding(EVP_PKEY_CTX *pc, int pss)
{
    return EVP_PKEY_CTX_set_rsa_padding(pc, pss ? RSA_PKCS1_PSS_PADDING : RSA_PKCS1_PADDING) > 0
           && EVP_PKEY_CTX_set_signature_md(pc, EVP_sha256()) > 0
           && (!pss || EVP_PKEY_CTX_set_rsa_pss_saltlen(pc, RSA_PSS_SALTLEN_DIGEST) > 0);
}

static int sign_hash(EVP_PKEY *k, int pss, const unsigned char *h, int lgh,
                     unsigned char *sig, int *lgsig, unsigned char *pad, int *lgpad)
{
    if (!h || !sig || !lgsig || lgh != HASHLEN) return EBICS_ERR_PARAM;
    EVP_PKEY_CTX *pc = EVP_PKEY_CTX_new(k, NULL);
    size_t lg = EVP_PKEY_get_size(k);
    int ok = pc && EVP_PKEY_sign_init(pc) > 0 && set_padding(pc, pss) && EVP_PKEY_sign(pc, sig, &lg, h, lgh) > 0;
    EVP_PKEY_CTX_free(pc);
    if (!ok) return EBICS_ERR_KEY;
    *lgsig = (int)lg;
    return rsa_raw(k, sig, *lgsig, pad, lgpad);
}

static int check_hash(EVP_PKEY *k, int pss, const unsigned char *h, int lgh,
                      const unsigned char *sig, int lgsig, unsigned char *answer, int *lganswer)
{
    if (!k) return EBICS_ERR_KEY;
    if (!h || !sig || lgh != HASHLEN) return EBICS_ERR_PARAM;
    if (rsa_raw(k, sig, lgsig, answer, lganswer) != EBICS_OK) SET0(lganswer);
    EVP_PKEY_CTX *pc = EVP_PKEY_CTX_new(k, NULL);
    int ok = pc && EVP_PKEY_verify_init(pc) > 0 && set_padding(pc, pss) && EVP_PKEY_verify(pc, sig, lgsig, h, lgh) == 1;
    EVP_PKEY_CTX_free(pc);
    return ok ? EBICS_OK : EBICS_ERR_SIGNATURE;
}

static int sha256(const unsigned char *data, int lg, unsigned char *h)
{
    unsigned int lgh = 0;
    if (!data || lg < 0 || !h) return EBICS_ERR_PARAM;
    return EVP_Digest(data, lg, h, &lgh, EVP_sha256(), NULL) ? EBICS_OK : EBICS_ERR_ALGO;
}

/* The signature version's padding: 1 for PSS (A006), 0 for PKCS#1 v1.5. */
static int sign_pss(context_t *c)
{
    return c && strcmp(c->sign, "A006") == 0;
}

static int check_data(context_t *c, int pss, EVP_PKEY *k, const unsigned char *data, int lgdata,
                      const unsigned char *sig, int lgsig, unsigned char *hash, int *lghash,
                      unsigned char *answer, int *lganswer)
{
    unsigned char h[HASHLEN];
    int ret = sha256(data, lgdata, h);
    if (ret == EBICS_OK && hash && lghash) {
        memcpy(hash, h, HASHLEN);
        *lghash = HASHLEN;
    }
    if (ret == EBICS_OK) ret = check_hash(k, pss, h, HASHLEN, sig, lgsig, answer, lganswer);
    EVP_PKEY_free(k);
    return done(c, ret);
}

/* AES-128-CBC (E002). pad: whole message with padding; otherwise whole blocks only. */
static int aes(int encrypt, int pad, const unsigned char *key, int lgkey, const unsigned char *iv, int lgiv,
               const unsigned char *in, int lgin, unsigned char *out, int *lgout)
{
    int l1 = 0, l2 = 0, ok;
    if (!key || !iv || !in || !out || !lgout || lgkey != BLOCK || lgiv != BLOCK || lgin < 0) return EBICS_ERR_PARAM;
    if (!pad && lgin % BLOCK) return EBICS_ERR_PARAM;
    EVP_CIPHER_CTX *cc = EVP_CIPHER_CTX_new();
    ok = cc && EVP_CipherInit_ex(cc, EVP_aes_128_cbc(), NULL, key, iv, encrypt) > 0
         && EVP_CIPHER_CTX_set_padding(cc, encrypt && pad) > 0
         && EVP_CipherUpdate(cc, out, &l1, in, lgin) > 0 && EVP_CipherFinal_ex(cc, out + l1, &l2) > 0;
    EVP_CIPHER_CTX_free(cc);
    if (!ok) return EBICS_ERR_CRYPT;
    l1 += l2;
    if (!encrypt && pad) {
        int n = l1 ? out[l1 - 1] : 0;
        if (n < 1 || n > BLOCK) return EBICS_ERR_CRYPT;
        l1 -= n;
    }
    *lgout = l1;
    return EBICS_OK;
}

static int wrap_key(context_t *c, EVP_PKEY *k, int *lgkey, unsigned char *key, int *lgiv, unsigned char *iv,
                    int *lgenc, unsigned char *enc)
{
    int ret = EBICS_OK;
    SET0(lgkey); SET0(lgiv); SET0(lgenc);
    if (!k) ret = EBICS_ERR_KEY;
    else if (!lgkey || !key || !lgiv || !iv || !lgenc || !enc) ret = EBICS_ERR_PARAM;
    else if (RAND_bytes(key, BLOCK) != 1) ret = EBICS_ERR_CRYPT;
    else {
        EVP_PKEY_CTX *pc = EVP_PKEY_CTX_new(k, NULL);
        size_t lg = EVP_PKEY_get_size(k);
        if (pc && EVP_PKEY_encrypt_init(pc) > 0 && EVP_PKEY_CTX_set_rsa_padding(pc, RSA_PKCS1_PADDING) > 0
            && EVP_PKEY_encrypt(pc, enc, &lg, key, BLOCK) > 0) {
            memset(iv, 0, BLOCK);
            *lgkey = BLOCK;
            *lgiv = BLOCK;
            *lgenc = (int)lg;
        } else
            ret = EBICS_ERR_KEY;
        EVP_PKEY_CTX_free(pc);
    }
    EVP_PKEY_free(k);
    return done(c, ret);
}

/* ---- Context and security device ---- */

void *WEbicsAllocNewContext(void)
{
    context_t *c = calloc(1, sizeof *c);
    if (!c) return NULL;
    strcpy(c->ebics, "H004");
    strcpy(c->auth, "X002");
    strcpy(c->sign, "A005");
    strcpy(c->enc, "E002");
    return c;
}

int WEbicsCloseSecurityDevice(context_t *c)
{
    if (!c) return EBICS_ERR_PARAM;
    EVP_PKEY_free(c->key);
    X509_free(c->cert);
    c->key = NULL;
    c->cert = NULL;
    return done(c, EBICS_OK);
}

int WEbicsFreeContext(context_t *c)
{
    if (!c) return EBICS_ERR_PARAM;
    WEbicsCloseSecurityDevice(c);
    free(c->section);
    free(c);
    return EBICS_OK;
}

int WEbicsSetSecurityDevice(context_t *c, const char *entryp, const char *section)
{
    if (!c) return EBICS_ERR_PARAM;
    if (!entryp || !section) return done(c, EBICS_ERR_PARAM);
    int device = strcasestr(entryp, "PKCS12") || strcasestr(entryp, "P12") ? DEVICE_FILE
               : strcasestr(entryp, "PKCS11") || strcasestr(entryp, "P11") ? DEVICE_CARD : DEVICE_NONE;
    if (device == DEVICE_NONE) return done(c, EBICS_ERR_DEVICE);
    WEbicsCloseSecurityDevice(c);
    free(c->section);
    c->section = strdup(section);
    c->device = device;
    return done(c, EBICS_OK);
}

static int set_version(char *field, const char *v, const char *const *list)
{
    if (!known(v, list)) return EBICS_ERR_ALGO;
    strcpy(field, v);
    return EBICS_OK;
}

int WEbicsSetSecurityVersions(context_t *c, const char *ebics, const char *auth, const char *sign, const char *enc)
{
    if (!c) return EBICS_ERR_PARAM;
    if (!known(ebics, EBICS_VERSIONS) || !known(auth, AUTH_VERSIONS) || !known(sign, SIGN_VERSIONS)
        || !known(enc, ENC_VERSIONS))
        return done(c, EBICS_ERR_ALGO);
    set_version(c->ebics, ebics, EBICS_VERSIONS);
    set_version(c->auth, auth, AUTH_VERSIONS);
    set_version(c->sign, sign, SIGN_VERSIONS);
    set_version(c->enc, enc, ENC_VERSIONS);
    return done(c, EBICS_OK);
}

int WEbicsOpenSecurityDevice(context_t *c, const char *pwd)
{
    if (!c) return EBICS_ERR_PARAM;
    if (c->device == DEVICE_CARD) return done(c, EBICS_ERR_NO_DEVICE);
    if (c->device != DEVICE_FILE) return done(c, EBICS_ERR_DEVICE);
    if (!pwd) return done(c, EBICS_ERR_PARAM);
    WEbicsCloseSecurityDevice(c);
    FILE *f = fopen(c->section, "rb");
    if (!f) return done(c, EBICS_ERR_FILE);
    PKCS12 *p12 = d2i_PKCS12_fp(f, NULL);
    fclose(f);
    if (!p12) return done(c, EBICS_ERR_FILE);
    int ret = EBICS_OK;
    if (PKCS12_mac_present(p12) && !PKCS12_verify_mac(p12, pwd, -1)) ret = EBICS_ERR_PASSWORD;
    else if (!PKCS12_parse(p12, pwd, &c->key, &c->cert, NULL)) ret = EBICS_ERR_PASSWORD;
    else if (!c->key || !c->cert) ret = EBICS_ERR_FILE;
    PKCS12_free(p12);
    if (ret != EBICS_OK) WEbicsCloseSecurityDevice(c);
    return done(c, ret);
}

/* The open device's key for a rank, or the error. */
static int device_key(context_t *c, int rank)
{
    if (!c->key) return EBICS_ERR_NOT_OPEN;
    if (rank < 0 || rank > 3) return EBICS_ERR_RANK;
    return EBICS_OK;
}

int WEbicsReadCertificate(context_t *c, int rank, int *lgCert, unsigned char *cert)
{
    SET0(lgCert);
    if (!c) return EBICS_ERR_PARAM;
    int ret = device_key(c, rank);
    if (ret == EBICS_OK && (!lgCert || !cert)) ret = EBICS_ERR_PARAM;
    if (ret == EBICS_OK) {
        unsigned char *q = cert;
        *lgCert = i2d_X509(c->cert, &q);
        if (*lgCert < 0) { *lgCert = 0; ret = EBICS_ERR_CERT; }
    }
    return done(c, ret);
}

int WEbicsReadPublicKey(context_t *c, int rank, int *lgExp, unsigned char *exp, int *lgModulo, unsigned char *modulo)
{
    SET0(lgExp); SET0(lgModulo);
    if (!c) return EBICS_ERR_PARAM;
    int ret = device_key(c, rank);
    if (ret == EBICS_OK) ret = key_parts(c->key, exp, lgExp, modulo, lgModulo);
    return done(c, ret);
}

int WEbicsGenerateNonce(context_t *c, int lgNonce, unsigned char *nonce)
{
    if (!nonce || lgNonce <= 0) return done(c, EBICS_ERR_PARAM);
    return done(c, RAND_bytes(nonce, lgNonce) == 1 ? EBICS_OK : EBICS_ERR_CRYPT);
}

/* ---- Authentication and signature ---- */

static int sign_data(context_t *c, int pss, int lgData, const unsigned char *data, int *lgSignature, unsigned char *sig,
                     int *lgHash, unsigned char *hash, int *lgPaddedHash, unsigned char *pad)
{
    SET0(lgSignature); SET0(lgHash); SET0(lgPaddedHash);
    if (!c) return EBICS_ERR_PARAM;
    int ret = device_key(c, 0);
    if (ret == EBICS_OK && (!hash || !lgHash)) ret = EBICS_ERR_PARAM;
    if (ret == EBICS_OK) ret = sha256(data, lgData, hash);
    if (ret == EBICS_OK) {
        *lgHash = HASHLEN;
        ret = sign_hash(c->key, pss, hash, HASHLEN, sig, lgSignature, pad, lgPaddedHash);
    }
    return done(c, ret);
}

int WEbicsAuthenticateCanonized(context_t *c, int lgCanonized, const unsigned char *canonized, int *lgSignature,
                                unsigned char *sig, int *lgHash, unsigned char *hash, int *lgPaddedHash, unsigned char *pad)
{
    return sign_data(c, 0, lgCanonized, canonized, lgSignature, sig, lgHash, hash, lgPaddedHash, pad);
}

int WEbicsSign(context_t *c, int lgData, const unsigned char *data, int *lgSignature, unsigned char *sig,
               int *lgHash, unsigned char *hash, int *lgPaddedHash, unsigned char *pad)
{
    return sign_data(c, sign_pss(c), lgData, data, lgSignature, sig, lgHash, hash, lgPaddedHash, pad);
}

int EbicsSignHash(context_t *c, int lgHash, const unsigned char *hash, int *lgSignature, unsigned char *sig,
                  int *lgPaddedHash, unsigned char *pad)
{
    SET0(lgSignature); SET0(lgPaddedHash);
    if (!c) return EBICS_ERR_PARAM;
    int ret = device_key(c, 1);
    if (ret == EBICS_OK) ret = sign_hash(c->key, sign_pss(c), hash, lgHash, sig, lgSignature, pad, lgPaddedHash);
    return done(c, ret);
}

int WEbicsCheckAuthentication(context_t *c, int lgExp, const unsigned char *exp, int lgModulo, const unsigned char *modulo,
                              int lgCanonized, const unsigned char *canonized, int lgSignature, const unsigned char *sig,
                              int *lgAnswer, unsigned char *answer)
{
    SET0(lgAnswer);
    return check_data(c, 0, key_from_parts(exp, lgExp, modulo, lgModulo), canonized, lgCanonized, sig, lgSignature,
                      NULL, NULL, answer, lgAnswer);
}

int WEbicsCheckAuthenticationByCert(context_t *c, int lgCert, const unsigned char *cert, int lgCanonized,
                                    const unsigned char *canonized, int lgSignature, const unsigned char *sig,
                                    int *lgAnswer, unsigned char *answer)
{
    SET0(lgAnswer);
    EVP_PKEY *k = key_from_cert(cert, lgCert);
    if (!k) return done(c, EBICS_ERR_CERT);
    return check_data(c, 0, k, canonized, lgCanonized, sig, lgSignature, NULL, NULL, answer, lgAnswer);
}

int WEbicsCheckSignature(context_t *c, int lgExp, const unsigned char *exp, int lgModulo, const unsigned char *modulo,
                         int lgData, const unsigned char *data, int lgSignature, const unsigned char *sig,
                         int *lgHash, unsigned char *hash, int *lgAnswer, unsigned char *answer)
{
    SET0(lgHash); SET0(lgAnswer);
    return check_data(c, sign_pss(c), key_from_parts(exp, lgExp, modulo, lgModulo), data, lgData, sig, lgSignature,
                      hash, lgHash, answer, lgAnswer);
}

int WEbicsCheckSignatureByCert(context_t *c, int lgCert, const unsigned char *cert, int lgData, const unsigned char *data,
                               int lgSignature, const unsigned char *sig, int *lgHash, unsigned char *hash,
                               int *lgAnswer, unsigned char *answer)
{
    SET0(lgHash); SET0(lgAnswer);
    EVP_PKEY *k = key_from_cert(cert, lgCert);
    if (!k) return done(c, EBICS_ERR_CERT);
    return check_data(c, sign_pss(c), k, data, lgData, sig, lgSignature, hash, lgHash, answer, lgAnswer);
}

int EbicsCheckPrevalidation(context_t *c, int lgExp, const unsigned char *exp, int lgModulo, const unsigned char *modulo,
                            int lgHash, const unsigned char *hash, int lgSignature, const unsigned char *sig,
                            int *lgAnswer, unsigned char *answer)
{
    SET0(lgAnswer);
    EVP_PKEY *k = key_from_parts(exp, lgExp, modulo, lgModulo);
    int ret = check_hash(k, sign_pss(c), hash, lgHash, sig, lgSignature, answer, lgAnswer);
    EVP_PKEY_free(k);
    return done(c, ret);
}

int EbicsCheckPrevalidationByCert(context_t *c, int lgCert, const unsigned char *cert, int lgHash, const unsigned char *hash,
                                  int lgSignature, const unsigned char *sig, int *lgAnswer, unsigned char *answer)
{
    SET0(lgAnswer);
    EVP_PKEY *k = key_from_cert(cert, lgCert);
    int ret = k ? check_hash(k, sign_pss(c), hash, lgHash, sig, lgSignature, answer, lgAnswer) : EBICS_ERR_CERT;
    EVP_PKEY_free(k);
    return done(c, ret);
}

/* ---- Transport key and encryption ---- */

int WEbicsGenerateEncryptionKey(context_t *c, int lgExp, const unsigned char *exp, int lgModulo, const unsigned char *modulo,
                                int *lgClearKey, unsigned char *key, int *lgClearIV, unsigned char *iv,
                                int *lgEncryptedKey, unsigned char *enc)
{
    return wrap_key(c, key_from_parts(exp, lgExp, modulo, lgModulo), lgClearKey, key, lgClearIV, iv, lgEncryptedKey, enc);
}

int WEbicsGenerateEncryptionKeyByCert(context_t *c, int lgCert, const unsigned char *cert, int *lgClearKey,
                                      unsigned char *key, int *lgClearIV, unsigned char *iv, int *lgEncryptedKey,
                                      unsigned char *enc)
{
    return wrap_key(c, key_from_cert(cert, lgCert), lgClearKey, key, lgClearIV, iv, lgEncryptedKey, enc);
}

int WEbicsGetEncryptionKey(context_t *c, int *lgClearKey, unsigned char *key, int *lgClearIV, unsigned char *iv,
                           int lgEncryptedKey, const unsigned char *enc)
{
    SET0(lgClearKey); SET0(lgClearIV);
    if (!c) return EBICS_ERR_PARAM;
    int ret = device_key(c, 3);
    if (ret == EBICS_OK && (!lgClearKey || !key || !lgClearIV || !iv || !enc || lgEncryptedKey <= 0)) ret = EBICS_ERR_PARAM;
    if (ret == EBICS_OK) {
        EVP_PKEY_CTX *pc = EVP_PKEY_CTX_new(c->key, NULL);
        size_t lg = EVP_PKEY_get_size(c->key);
        unsigned char *clear = malloc(lg);
        if (clear && pc && EVP_PKEY_decrypt_init(pc) > 0 && EVP_PKEY_CTX_set_rsa_padding(pc, RSA_PKCS1_PADDING) > 0
            && EVP_PKEY_decrypt(pc, clear, &lg, enc, lgEncryptedKey) > 0 && lg == BLOCK) {
            memcpy(key, clear, BLOCK);
            memset(iv, 0, BLOCK);
            *lgClearKey = BLOCK;
            *lgClearIV = BLOCK;
        } else
            ret = EBICS_ERR_CRYPT;
        free(clear);
        EVP_PKEY_CTX_free(pc);
    }
    return done(c, ret);
}

int WEbicsEncryptData(context_t *c, int lgClearKey, const unsigned char *key, int lgClearIV, const unsigned char *iv,
                      int lgClearData, const unsigned char *data, int *lgEncryptedData, unsigned char *out)
{
    SET0(lgEncryptedData);
    return done(c, aes(1, 1, key, lgClearKey, iv, lgClearIV, data, lgClearData, out, lgEncryptedData));
}

int WEbicsDecryptData(context_t *c, int lgClearKey, const unsigned char *key, int lgClearIV, const unsigned char *iv,
                      int lgEncryptedData, const unsigned char *data, int *lgClearData, unsigned char *out)
{
    SET0(lgClearData);
    return done(c, aes(0, 1, key, lgClearKey, iv, lgClearIV, data, lgEncryptedData, out, lgClearData));
}

int EbicsEncryptPartialData(context_t *c, int lgClearKey, const unsigned char *key, int lgClearIV, const unsigned char *iv,
                            int lgClearData, const unsigned char *data, int *lgEncryptedData, unsigned char *out,
                            unsigned char *nextIV)
{
    SET0(lgEncryptedData);
    int ret = nextIV ? aes(1, 0, key, lgClearKey, iv, lgClearIV, data, lgClearData, out, lgEncryptedData) : EBICS_ERR_PARAM;
    if (ret == EBICS_OK) memcpy(nextIV, lgClearData ? out + lgClearData - BLOCK : iv, BLOCK);
    return done(c, ret);
}

int EbicsDecryptPartialData(context_t *c, int lgClearKey, const unsigned char *key, int lgClearIV, const unsigned char *iv,
                            int lgClearData, const unsigned char *data, int *lgEncryptedData, unsigned char *out,
                            unsigned char *nextIV)
{
    SET0(lgEncryptedData);
    int ret = nextIV ? aes(0, 0, key, lgClearKey, iv, lgClearIV, data, lgClearData, out, lgEncryptedData) : EBICS_ERR_PARAM;
    if (ret == EBICS_OK) memcpy(nextIV, lgClearData ? data + lgClearData - BLOCK : iv, BLOCK);
    return done(c, ret);
}

/* ---- Hashing and raw RSA ---- */

int WEbicsHashData(context_t *c, int pi73, int lgClearData, const unsigned char *data, int *lgHash, unsigned char *hash)
{
    SET0(lgHash);
    const EVP_MD *md = hash_md(pi73);
    unsigned int lg = 0;
    if (!md) return done(c, EBICS_ERR_ALGO);
    if (!data || lgClearData < 0 || !lgHash || !hash) return done(c, EBICS_ERR_PARAM);
    if (!EVP_Digest(data, lgClearData, hash, &lg, md, NULL)) return done(c, EBICS_ERR_ALGO);
    *lgHash = (int)lg;
    return done(c, EBICS_OK);
}

int EbicsRsaByPublicKey(context_t *c, int lgExp, const unsigned char *exp, int lgModulo, const unsigned char *modulo,
                        int lgData, const unsigned char *data, int *lgDataOut, unsigned char *out)
{
    SET0(lgDataOut);
    EVP_PKEY *k = key_from_parts(exp, lgExp, modulo, lgModulo);
    int ret = k ? rsa_raw(k, data, lgData, out, lgDataOut) : EBICS_ERR_KEY;
    EVP_PKEY_free(k);
    return done(c, ret);
}

int EbicsRsaByCert(context_t *c, int lgCert, const unsigned char *cert, int lgData, const unsigned char *data,
                   int *lgDataOut, unsigned char *out)
{
    SET0(lgDataOut);
    EVP_PKEY *k = key_from_cert(cert, lgCert);
    int ret = k ? rsa_raw(k, data, lgData, out, lgDataOut) : EBICS_ERR_CERT;
    EVP_PKEY_free(k);
    return done(c, ret);
}

/* ---- Self-signed PKCS#12 ---- */

/* "CN=a,O=b,C=FR": the last RDN is the first of the name (RFC 2253). */
static X509_NAME *name_from(const char *dn)
{
    X509_NAME *name = X509_NAME_new();
    char *copy = strdup(dn), *parts[64];
    int n = 0, ok = name && copy;
    for (char *save = NULL, *t = ok ? strtok_r(copy, ",", &save) : NULL; t && n < 64; t = strtok_r(NULL, ",", &save))
        parts[n++] = t;
    while (ok && n > 0) {
        char *field = parts[--n], *eq = strchr(field, '=');
        if (!eq) { ok = 0; break; }
        *eq = 0;
        while (*field == ' ') field++;
        ok = X509_NAME_add_entry_by_txt(name, field, MBSTRING_ASC, (unsigned char *)eq + 1, -1, -1, 0);
    }
    free(copy);
    if (!ok || X509_NAME_entry_count(name) == 0) { X509_NAME_free(name); return NULL; }
    return name;
}

static int add_key_usage(X509 *x, int keyUsage)
{
    static const int bits[] = { KU_DIGITAL_SIGNATURE, KU_NON_REPUDIATION, KU_KEY_ENCIPHERMENT, KU_DATA_ENCIPHERMENT,
                                KU_KEY_AGREEMENT, KU_KEY_CERT_SIGN, KU_CRL_SIGN, KU_ENCIPHER_ONLY, KU_DECIPHER_ONLY };
    ASN1_BIT_STRING *ku = ASN1_BIT_STRING_new();
    int ok = ku != NULL;
    for (int i = 0; ok && i < 9; i++)
        if (keyUsage & bits[i]) ok = ASN1_BIT_STRING_set_bit(ku, i, 1);
    ok = ok && X509_add1_ext_i2d(x, NID_key_usage, ku, 1, X509V3_ADD_DEFAULT) > 0;
    ASN1_BIT_STRING_free(ku);
    return ok;
}

int WEbicsGenerateSelfPK12(context_t *c, int pi73, int lgKey, const char *fname, const char *pwd, const char *DN,
                           const char *friendlyName, int sn, int validity, int keyUsage)
{
    const EVP_MD *md = hash_md(pi73);
    if (!md) return done(c, EBICS_ERR_ALGO);
    if (!fname || !pwd || !DN || lgKey <= 0) return done(c, EBICS_ERR_PARAM);
    X509_NAME *name = name_from(DN);
    if (!name) return done(c, EBICS_ERR_PARAM);
    EVP_PKEY *k = EVP_RSA_gen(lgKey);
    X509 *x = X509_new();
    PKCS12 *p12 = NULL;
    int ret = EBICS_ERR_KEY;
    if (k && x && X509_set_version(x, 2) && ASN1_INTEGER_set(X509_get_serialNumber(x), sn)
        && X509_gmtime_adj(X509_getm_notBefore(x), 0) && X509_time_adj_ex(X509_getm_notAfter(x), validity, 0, NULL)
        && X509_set_pubkey(x, k) && X509_set_subject_name(x, name) && X509_set_issuer_name(x, name)
        && (!keyUsage || add_key_usage(x, keyUsage)) && X509_sign(x, k, md)
        && (p12 = PKCS12_create(pwd, friendlyName, k, x, NULL, 0, 0, 0, 0, 0)) != NULL) {
        FILE *f = fopen(fname, "wb");
        ret = f && i2d_PKCS12_fp(f, p12) ? EBICS_OK : EBICS_ERR_FILE;
        if (f && fclose(f) != 0) ret = EBICS_ERR_FILE;
    }
    PKCS12_free(p12);
    X509_free(x);
    EVP_PKEY_free(k);
    X509_NAME_free(name);
    return done(c, ret);
}

/* ---- Certificate fields ---- */

static int copy_out(BIO *b, int *lg, unsigned char *out)
{
    char *data;
    long n = b ? BIO_get_mem_data(b, &data) : -1;
    if (n < 0) return EBICS_ERR_MEMORY;
    memcpy(out, data, n);
    *lg = (int)n;
    return EBICS_OK;
}

static int x509_name(int which, int lgCert, const unsigned char *cert, int format, int *lgId, unsigned char *id)
{
    SET0(lgId);
    if (format != 0 || !lgId || !id) return EBICS_ERR_PARAM;
    X509 *x = cert_from(cert, lgCert);
    if (!x) return EBICS_ERR_CERT;
    BIO *b = BIO_new(BIO_s_mem());
    int ret = EBICS_ERR_CERT;
    if (b && X509_NAME_print_ex(b, which ? X509_get_issuer_name(x) : X509_get_subject_name(x), 0, XN_FLAG_RFC2253) >= 0)
        ret = copy_out(b, lgId, id);
    BIO_free(b);
    X509_free(x);
    return ret;
}

int X509GetSubjectIdentity(int dwCertEncodingType, int lgCert, const unsigned char *cert, int format, int *lgId, unsigned char *id)
{
    return x509_name(0, lgCert, cert, format, lgId, id);
}

int X509GetIssuerIdentity(int dwCertEncodingType, int lgCert, const unsigned char *cert, int format, int *lgId, unsigned char *id)
{
    return x509_name(1, lgCert, cert, format, lgId, id);
}

int X509GetSerialNumber(int dwCertEncodingType, int lgCert, const unsigned char *cert, int format, int *lgsn, unsigned char *sn)
{
    SET0(lgsn);
    if (format != 0 || !lgsn || !sn) return EBICS_ERR_PARAM;
    X509 *x = cert_from(cert, lgCert);
    if (!x) return EBICS_ERR_CERT;
    BIGNUM *bn = ASN1_INTEGER_to_BN(X509_get0_serialNumber(x), NULL);
    char *dec = bn ? BN_bn2dec(bn) : NULL;
    int ret = dec ? EBICS_OK : EBICS_ERR_CERT;
    if (dec) {
        *lgsn = (int)strlen(dec);
        memcpy(sn, dec, *lgsn);
    }
    OPENSSL_free(dec);
    BN_free(bn);
    X509_free(x);
    return ret;
}

int X509GetPublicKey(int dwCertEncodingType, int lgCert, const unsigned char *cert, int format, int *lgMod,
                     unsigned char *mod, int *lgExp, unsigned char *exp)
{
    SET0(lgMod); SET0(lgExp);
    if (format != 0) return EBICS_ERR_PARAM;
    EVP_PKEY *k = key_from_cert(cert, lgCert);
    int ret = k ? key_parts(k, exp, lgExp, mod, lgMod) : EBICS_ERR_CERT;
    EVP_PKEY_free(k);
    return ret;
}

/* ---- PKCS#11 devices: none is present ---- */

int EbicsReadPkcs11Certificate(context_t *c, int *lgCert, unsigned char *cert, const char *text)
{
    SET0(lgCert);
    return done(c, EBICS_ERR_NO_DEVICE);
}

static int empty_list(context_t *c, int *number, char *list, int *length)
{
    SET0(number); SET0(length);
    if (!list) return done(c, EBICS_ERR_PARAM);
    list[0] = 0;
    return done(c, EBICS_OK);
}

int EbicsGetPkcs11CertificatesList(context_t *c, int maxCertsNumber, int *CertsNumber, char *CertsList, int *ListLength)
{
    return empty_list(c, CertsNumber, CertsList, ListLength);
}

int EbicsGetPkcs11SlotsList(context_t *c, int maxSlotsNumber, int *SlotsNumber, char *SlotsList, int *ListLength)
{
    return empty_list(c, SlotsNumber, SlotsList, ListLength);
}

/* ---- XML canonicalisation ---- */

/* A node is output when it or one of its ancestors is in the selected set. */
static int in_selection(void *set, xmlNodePtr node, xmlNodePtr parent)
{
    xmlNodePtr n = node && node->type != XML_NAMESPACE_DECL ? node : parent;
    for (; n; n = n->parent)
        if (xmlXPathNodeSetContains((xmlNodeSetPtr)set, n)) return 1;
    return 0;
}

int EbicsMemCanonizeEx(context_t *c, int *lgoutput, void **output, int lginput, const char *input, const char *xpath,
                       int exclusive, char **namespaces, int cf)
{
    SET0(lgoutput);
    if (output) *output = NULL;
    if (!lgoutput || !output || !input || lginput < 0) return done(c, EBICS_ERR_PARAM);
    xmlDocPtr doc = xmlReadMemory(input, (int)strnlen(input, lginput), NULL, NULL,
                                  XML_PARSE_NONET | XML_PARSE_NOERROR | XML_PARSE_NOWARNING);
    if (!doc) return done(c, EBICS_ERR_XML);
    int mode = exclusive ? XML_C14N_EXCLUSIVE_1_0 : XML_C14N_1_0;
    xmlChar **prefixes = exclusive ? (xmlChar **)namespaces : NULL;
    xmlOutputBufferPtr buf = xmlAllocOutputBuffer(NULL);
    xmlXPathContextPtr xc = NULL;
    xmlXPathObjectPtr xo = NULL;
    int ret = buf ? EBICS_OK : EBICS_ERR_MEMORY;
    if (ret == EBICS_OK && xpath && *xpath) {
        xc = xmlXPathNewContext(doc);
        xo = xc ? xmlXPathEvalExpression((const xmlChar *)xpath, xc) : NULL;
        if (!xo || xo->type != XPATH_NODESET) ret = EBICS_ERR_XPATH;
        else if (xmlC14NExecute(doc, in_selection, xo->nodesetval, mode, prefixes, cf != 0, buf) < 0) ret = EBICS_ERR_XML;
    } else if (ret == EBICS_OK && xmlC14NExecute(doc, NULL, NULL, mode, prefixes, cf != 0, buf) < 0)
        ret = EBICS_ERR_XML;
    if (ret == EBICS_OK) {
        size_t n = xmlOutputBufferGetSize(buf);
        char *out = malloc(n + 1);
        if (!out) ret = EBICS_ERR_MEMORY;
        else {
            memcpy(out, xmlOutputBufferGetContent(buf), n);
            out[n] = 0;
            *output = out;
            *lgoutput = (int)n;
        }
    }
    if (buf) xmlOutputBufferClose(buf);
    xmlXPathFreeObject(xo);
    xmlXPathFreeContext(xc);
    xmlFreeDoc(doc);
    return done(c, ret);
}

int WEbicsMemCanonize(context_t *c, int *lgoutput, void **output, int lginput, const char *input, int cf)
{
    return EbicsMemCanonizeEx(c, lgoutput, output, lginput, input, NULL, 0, NULL, cf);
}

/* ---- Encode, decode, memory ---- */

int WEbicsEncode(int lgsrc, const unsigned char *src, int *lgdest, void **dest)
{
    SET0(lgdest);
    if (dest) *dest = NULL;
    if (!src || lgsrc < 0 || !lgdest || !dest) return EBICS_ERR_PARAM;
    unsigned char *out = malloc(4 * ((lgsrc + 2) / 3) + 1);
    if (!out) return EBICS_ERR_MEMORY;
    *lgdest = EVP_EncodeBlock(out, src, lgsrc);
    *dest = out;
    return EBICS_OK;
}

int WEbicsDecode(const char *src, int *lgdest, unsigned char *dest)
{
    SET0(lgdest);
    if (!src || !lgdest || !dest) return EBICS_ERR_PARAM;
    int len = (int)strlen(src), l1 = 0, l2 = 0, ok;
    unsigned char *out = malloc(len / 4 * 3 + 3);
    EVP_ENCODE_CTX *ec = EVP_ENCODE_CTX_new();
    if (!out || !ec) ok = 0;
    else {
        EVP_DecodeInit(ec);
        ok = EVP_DecodeUpdate(ec, out, &l1, (const unsigned char *)src, len) >= 0 && EVP_DecodeFinal(ec, out + l1, &l2) > 0;
    }
    if (ok) {
        memcpy(dest, out, l1 + l2);
        *lgdest = l1 + l2;
    }
    EVP_ENCODE_CTX_free(ec);
    free(out);
    return ok ? EBICS_OK : EBICS_ERR_DECODE;
}

void *WEbicsAllocBytes(int lg)
{
    return lg >= 0 ? malloc(lg ? lg : 1) : NULL;
}

int WEbicsFree(void *ptr)
{
    free(ptr);
    return EBICS_OK;
}

/* ---- Options and error code ---- */

int WEbicsSetOption(context_t *c, const char *par, const char *val)
{
    if (!c) return EBICS_ERR_PARAM;
    if (!par || !val) return done(c, EBICS_ERR_PARAM);
    if (strcasecmp(par, "EbicsVersion") == 0) return done(c, set_version(c->ebics, val, EBICS_VERSIONS));
    if (strcasecmp(par, "AuthVersion") == 0) return done(c, set_version(c->auth, val, AUTH_VERSIONS));
    if (strcasecmp(par, "SignVersion") == 0) return done(c, set_version(c->sign, val, SIGN_VERSIONS));
    if (strcasecmp(par, "EncVersion") == 0) return done(c, set_version(c->enc, val, ENC_VERSIONS));
    return done(c, EBICS_ERR_OPTION);
}

int WEbicsGetEdi5xErrorCode(context_t *c)
{
    return c ? c->error : EBICS_ERR_PARAM;
}
