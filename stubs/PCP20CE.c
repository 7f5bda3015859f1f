/*
 * Stand-in for PCP20CE.dll, the printer maker's certificate converter for IPsec (CXCMD.vb
 * CXIKE_Pkcs12 and CXIKE_DerToPem, called by ipsec_set.vb IPSecSetting). The work is done by
 * OpenSSL's libcrypto.
 *
 * CXIKE_Pkcs12 opens the bytes of a PKCS#12 (.pfx/.p12) file with the password and gives back
 * the certificate as PEM ("BEGIN CERTIFICATE") and its private key as PEM encrypted with the same
 * password (OpenSSL's traditional form, "Proc-Type: 4,ENCRYPTED", DES-EDE3-CBC), because the
 * caller then sends the printer the certificate, the key and the password. CXIKE_DerToPem turns
 * a DER certificate (.cer) into PEM. Lengths come back without a terminating NUL.
 *
 * The caller's output buffers hold 8192 bytes (8194 less its two-byte length prefix), and its
 * password length counts the terminating NUL when there is one. Returns 0 on success, -1 when the
 * bytes are no PKCS#12 file or no DER certificate, -2 when the password is wrong or the file holds
 * no certificate and key, -3 when a result does not fit in 8192 bytes.
 */
#include <string.h>
#include <openssl/bio.h>
#include <openssl/evp.h>
#include <openssl/pem.h>
#include <openssl/pkcs12.h>
#include <openssl/provider.h>
#include <openssl/x509.h>

#define OUT_MAX 8192

/* Copies what was written to the memory BIO into out; 0, or -3 when it does not fit. */
static int take(BIO *bio, unsigned char *out, int *outLen)
{
    char *data;
    long len = BIO_get_mem_data(bio, &data);

    if (len <= 0 || len > OUT_MAX)
        return -3;
    memcpy(out, data, len);
    *outLen = (int)len;
    return 0;
}

int CXIKE_Pkcs12(const unsigned char *pcBuffer, int iLength, const unsigned char *pbyPassData,
                 int iPassLen, unsigned char *pbyPublicData, int *piPublicLen,
                 unsigned char *pbyPrivateData, int *piPrivateLen)
{
    const unsigned char *p = pcBuffer;
    char pass[257];
    int passLen = 0, ret = -1;
    PKCS12 *p12;
    EVP_PKEY *key = NULL;
    X509 *cert = NULL;
    BIO *bio;
    static int loaded;

    /* Windows-made files often protect the certificate with RC2, which is in the legacy
       provider; loading it means loading the default one too. */
    if (!loaded) {
        OSSL_PROVIDER_load(NULL, "legacy");
        OSSL_PROVIDER_load(NULL, "default");
        loaded = 1;
    }

    while (passLen < iPassLen && passLen < 256 && pbyPassData[passLen] != 0)
        passLen++;
    memcpy(pass, pbyPassData, passLen);
    pass[passLen] = '\0';

    p12 = d2i_PKCS12(NULL, &p, iLength);
    if (p12 == NULL)
        return -1;
    if (!PKCS12_parse(p12, pass, &key, &cert, NULL) || key == NULL || cert == NULL) {
        ret = -2;
    } else {
        bio = BIO_new(BIO_s_mem());
        if (bio != NULL && PEM_write_bio_X509(bio, cert))
            ret = take(bio, pbyPublicData, piPublicLen);
        BIO_free(bio);
        bio = BIO_new(BIO_s_mem());
        if (ret == 0 && (bio == NULL ||
            !PEM_write_bio_PrivateKey_traditional(bio, key, EVP_des_ede3_cbc(),
                                                  (unsigned char *)pass, passLen, NULL, NULL)))
            ret = -1;
        if (ret == 0)
            ret = take(bio, pbyPrivateData, piPrivateLen);
        BIO_free(bio);
    }
    EVP_PKEY_free(key);
    X509_free(cert);
    PKCS12_free(p12);
    return ret;
}

int CXIKE_DerToPem(const unsigned char *pcBuffer, int iLength, unsigned char *pbyPemData,
                   int *piPemLen)
{
    const unsigned char *p = pcBuffer;
    X509 *cert = d2i_X509(NULL, &p, iLength);
    BIO *bio;
    int ret = -1;

    if (cert == NULL)
        return -1;
    bio = BIO_new(BIO_s_mem());
    if (bio != NULL && PEM_write_bio_X509(bio, cert))
        ret = take(bio, pbyPemData, piPemLen);
    BIO_free(bio);
    X509_free(cert);
    return ret;
}
