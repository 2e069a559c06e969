/*
 * Checks XML digital signatures against a user's X.509 certificates, fetched from a directory over
 * LDAP, and RSA-encrypts or decrypts text with a certificate's keys. A caller either passes one
 * certificate to Verify or passes a user name and LDAP path; the second path loads the
 * userCertificate values, then tries each certificate in turn until one validates the document's
 * signature. Failures are reported as a CertificateErrorType through an out parameter rather than
 * thrown, and GetCertificateErrorMessage turns the codes into user-facing text. The class also has
 * AES helpers that store the IV ahead of the ciphertext.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.DirectoryServices;
using System.IO;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Security.Cryptography.Xml;
using System.Text;
using System.Xml;

namespace Fusion.RalsaTo.EPD.EpdCommonSecurity
{
    public class X509CommonUtility
    {
        /// <summary>
        /// Takes the first ds:Signature element in the document, in the XML-DSig namespace. With
        /// verifySignatureOnly set to true, CheckSignature checks only the cryptographic signature
        /// against this certificate's key, not the certificate's chain or expiry. Any exception,
        /// such as a malformed signature element, is reported as Unknown instead of being thrown.
        /// The result is true only when error is still None.
        /// </summary>
        public static bool Verify(X509Certificate2 certificate, XmlDocument xmlDoc, out CertificateErrorType error)
        {
            error = CertificateErrorType.None;

            try
            {
                var signedXml = new SignedXml(xmlDoc);
                // When no element matches, the XmlNodeList indexer returns null rather than
                // throwing, so the null check below catches unsigned documents.
                var sigNode = xmlDoc.GetElementsByTagName("Signature", SignedXml.XmlDsigNamespaceUrl)[0];

                if (sigNode == null)
                {
                    error = CertificateErrorType.DocumentIsNotSigned;
                    return false;
                }

                signedXml.LoadXml((XmlElement)sigNode);

                var verify = signedXml.CheckSignature(certificate, true);

                if (!verify)
                    error = CertificateErrorType.SignatureIsNotValid;
            }
            catch (Exception)
            {
                error = CertificateErrorType.Unknown;
            }

            return error == CertificateErrorType.None;
        }

        /// <summary>
        /// Returns false with UserHaveZeroCerificates when the directory lookup yields nothing,
        /// including when the bind or the search finds no account.
        /// </summary>
        public static bool Verify(string userName, string ldapPath, XmlDocument xmlDoc , out CertificateErrorType error)
        {
            var certificates = GetUserCertificates(userName, ldapPath);
            return Verify(certificates, xmlDoc, out error);
        }

        /// <summary>
        /// Stops at the first certificate that validates and resets error to None. If none
        /// validates, error keeps the code from the last certificate tried. For example, with three
        /// certificates whose checks give SignatureIsNotValid, Unknown and SignatureIsNotValid, the
        /// final error is SignatureIsNotValid.
        /// </summary>
        private static bool Verify(IList certificates, XmlDocument xmlDoc, out CertificateErrorType error)
        {
            error = CertificateErrorType.None;
            bool result = false;
            if (certificates.Count == 0)
            {
                error = CertificateErrorType.UserHaveZeroCerificates;
                return result;
            }
            foreach (X509Certificate2 cert in certificates)
            {
                if (Verify(cert, xmlDoc, out error))
                {
                    error = CertificateErrorType.None;
                    result = true;
                    break;
                }
            }
            return result;
        }

        /// <summary>
        /// Binds to ldapPath with Secure authentication and searches for the account by
        /// sAMAccountName. It then reads that account's userCertificate attribute and builds one
        /// X509Certificate2 per stored DER value. An empty list means the bind object, the account
        /// or the attribute was missing.
        /// </summary>
        public static List<X509Certificate2> GetUserCertificates(string userName, string ldapPath)
        {
            // Strips a down-level domain prefix, so "CORP\jdoe" becomes "jdoe". Only the segment
            // after the first backslash is kept.
            if (userName.Contains("\\"))
                userName = userName.Split('\\')[1];

            var cetificates = new List<X509Certificate2>();
            using (var de = new DirectoryEntry())
            {
                de.Path = ldapPath;
                de.Username = userName;
                de.AuthenticationType = AuthenticationTypes.Secure;

                // Reading NativeObject forces the directory bind to happen here, before the search
                // uses the entry as its root.
                if (de.NativeObject == null)
                {
                    return cetificates;
                }

                using (var search = new DirectorySearcher())
                {
                    search.SearchRoot = de;
                    // Escaping keeps characters in the user name from changing the structure of
                    // the filter.
                    search.Filter = string.Format("(sAMAccountName={0})", EscapeLdapFilterValue(userName));
                    var result = search.FindOne();

                    if (result == null)
                    {
                        return cetificates;
                    }

                    using (var desearch = new DirectoryEntry())
                    {
                        desearch.Username = userName;
                        desearch.Path = result.Path;

                        // A single-valued attribute comes back as one byte[], while several values
                        // come back as an enumerable collection. Both shapes are handled below.
                        var objCertificates = desearch.InvokeGet("userCertificate");
                        if (objCertificates != null)
                        {

                            if (objCertificates is byte[])
                            {
                                cetificates.Add(new X509Certificate2((byte[])objCertificates));
                            }
                            else if (objCertificates is IEnumerable)
                            {
                                IEnumerator bytes = ((IEnumerable)objCertificates).GetEnumerator();
                                while (bytes.MoveNext())
                                {
                                    cetificates.Add(new X509Certificate2((byte[])bytes.Current));
                                }
                            }
                        }
                    }
                }
            }

            return cetificates;
        }

        /// <summary>
        /// Replaces the LDAP filter special characters backslash, '*', '(', ')' and NUL with a
        /// backslash and their two-digit hex code. For example, "a*b(c)" becomes "a\2ab\28c\29".
        /// Characters are handled one at a time, so escaping the backslash never re-escapes output
        /// already produced.
        /// </summary>
        private static string EscapeLdapFilterValue(string value)
        {
            var builder = new StringBuilder();
            foreach (var character in value)
            {
                switch (character)
                {
                    case '\\':
                        builder.Append("\\5c");
                        break;
                    case '*':
                        builder.Append("\\2a");
                        break;
                    case '(':
                        builder.Append("\\28");
                        break;
                    case ')':
                        builder.Append("\\29");
                        break;
                    case '\0':
                        builder.Append("\\00");
                        break;
                    default:
                        builder.Append(character);
                        break;
                }
            }
            return builder.ToString();
        }

        /// <summary>
        /// Codes with no message here, including None, return an empty string.
        /// </summary>
        public static string GetCertificateErrorMessage(CertificateErrorType error)
        {
            switch (error)
            {
                case CertificateErrorType.Unknown:
                    return "Nepoznata greška prilikom čitanja sertifikata sa kartice.";
                case CertificateErrorType.CannotFindCertificateInUserStore:
                    return "Nije moguće pronaći sertifikat.\nProverite da li je sertifikat instaliran.";
                case CertificateErrorType.CannotFindSmartCardReader:
                    return "Ne postoji konekcija sa čitačem kartica.\nProverite da li ste spojili čitač kartica.";
                case CertificateErrorType.CannotFindSmartCard:
                    return "Ne postoji konekcija sa smart karticom.\nProverite da li je smart kartica ubačena u čitač.";
                case CertificateErrorType.DocumentIsNotSigned:
                    return "Dokument nije potpisan.";
                case CertificateErrorType.SignatureIsNotValid:
                    return "Potpis nije validan.";
                case CertificateErrorType.UserHaveZeroCerificates:
                    return "Korisnik nema instaliran nijedan sertifikat.";
                default:
                    return "";
            }
        }

        /// <summary>
        /// The public key must be an RSACryptoServiceProvider, or the cast throws. Encryption uses
        /// PKCS#1 v1.5 padding (fOAEP false), which costs 11 bytes per block, so the UTF-8 text is
        /// split into chunks of KeySize/8 - 11 bytes. For a 2048-bit key and 500 bytes of text,
        /// chunks are 245, 245 and 10 bytes. Each chunk encrypts to 256 bytes, giving 768 bytes
        /// before Base64.
        /// </summary>
        public static string GetEncryptedText(string textToEncrypt, X509Certificate2 certificate)
        {
            try
            {
                // UTF-8 encoding keeps every character, and the text is encrypted as given.
                byte[] rgb = Encoding.UTF8.GetBytes(textToEncrypt);
                List<byte> encryptedBytes = new List<byte>();
                
                RSACryptoServiceProvider rsa = (RSACryptoServiceProvider)certificate.PublicKey.Key;

                int dataToEncrypt = rsa.KeySize / 8 - 11;
                int rgbLength = rgb.Length;
                int totalIterations = rgbLength / dataToEncrypt;

                // The loop uses <= so a remainder shorter than one chunk still gets its own pass.
                for(int i=0; i<=totalIterations; i++)
                {
                    byte[] splittedBytes = new byte[rgbLength - dataToEncrypt * i > dataToEncrypt ? dataToEncrypt : rgbLength - dataToEncrypt * i];
                    Buffer.BlockCopy(rgb, dataToEncrypt * i, splittedBytes, 0, splittedBytes.Length);
                    byte[] encryptedSplittedBytes = rsa.Encrypt(splittedBytes, false);

                    encryptedBytes.AddRange(encryptedSplittedBytes);
                }

                return Convert.ToBase64String(encryptedBytes.ToArray());
            }
            catch (Exception exception)
            {
                throw exception;
            }
        }

        /// <summary>
        /// Needs the certificate's private key as an RSACryptoServiceProvider. It reverses
        /// GetEncryptedText by cutting the Base64-decoded bytes into KeySize/8-byte blocks, 256 for
        /// a 2048-bit key, and decrypting each one. It then joins the results and decodes them as
        /// UTF-8. Trailing bytes that do not fill a whole block are not decrypted.
        /// </summary>
        public static string GetDecryptedText(string encryptedStringToDecrypt, X509Certificate2 certificate)
        {
            try
            {
                List<byte> decryptedBytes = new List<byte>();
                byte[] originalBytes = Convert.FromBase64String(encryptedStringToDecrypt);
                
                RSACryptoServiceProvider rsa = (RSACryptoServiceProvider)certificate.PrivateKey;

                int dataToDecript = rsa.KeySize / 8;
                int originalBytesLength = originalBytes.Length;
                int totalIterations = originalBytesLength / dataToDecript;

                for (int i = 0; i < totalIterations; i++)
                {
                    byte[] splittedBytes = new byte[originalBytesLength - dataToDecript * i > dataToDecript ? dataToDecript : originalBytesLength - dataToDecript * i];
                    Buffer.BlockCopy(originalBytes, dataToDecript * i, splittedBytes, 0, splittedBytes.Length);
                    byte[] decryptedSplittedBytes = rsa.Decrypt(splittedBytes, false);

                    decryptedBytes.AddRange(decryptedSplittedBytes);
                }

                return Encoding.UTF8.GetString(decryptedBytes.ToArray());
            }
            catch (Exception exception)
            {
                throw exception;
            }
        }


        /// <summary>
        /// The output is Base64 of the random IV followed by the AES ciphertext, which is the
        /// layout Decrypt reads back. The key bytes must be a valid AES key length. Null or empty
        /// input throws before any crypto work starts.
        /// </summary>
        private static string Encrypt(string originalString, byte[] bytes)
        {
            if (String.IsNullOrEmpty(originalString))
            {
                throw new ArgumentNullException("The string which needs to be encrypted can not be null.");
            }
            var cryptoProvider = Aes.Create();
            cryptoProvider.Key = bytes;
            cryptoProvider.GenerateIV();
            var memoryStream = new MemoryStream();
            memoryStream.Write(cryptoProvider.IV, 0, cryptoProvider.IV.Length);
            var cryptoStream = new CryptoStream(memoryStream,
                cryptoProvider.CreateEncryptor(), CryptoStreamMode.Write);
            var writer = new StreamWriter(cryptoStream);
            writer.Write(originalString);
            writer.Flush();
            // FlushFinalBlock writes the padded final block. Without it the last partial block
            // would be missing from the stream.
            cryptoStream.FlushFinalBlock();
            writer.Flush();
            // GetBuffer can be longer than the data written, so only Length bytes are encoded.
            return Convert.ToBase64String(memoryStream.GetBuffer(), 0,
                (int)memoryStream.Length);

        }

        private static string Decrypt(string cryptedString, byte[] bytes)
        {
            if (String.IsNullOrEmpty(cryptedString))
            {
                throw new ArgumentNullException("The string which needs to be decrypted can not be null.");
            }
            var cipherBytes = Convert.FromBase64String(cryptedString);
            var cryptoProvider = Aes.Create();
            // The IV length is the AES block size, 128 bits or 16 bytes, taken from the start of
            // the decoded input. Input shorter than that is rejected before decryption.
            var iv = new byte[cryptoProvider.BlockSize / 8];
            if (cipherBytes.Length < iv.Length)
            {
                throw new CryptographicException("The encrypted string is too short.");
            }
            Buffer.BlockCopy(cipherBytes, 0, iv, 0, iv.Length);
            var memoryStream = new MemoryStream(cipherBytes, iv.Length, cipherBytes.Length - iv.Length);
            var cryptoStream = new CryptoStream(memoryStream,
                cryptoProvider.CreateDecryptor(bytes, iv), CryptoStreamMode.Read);
            var reader = new StreamReader(cryptoStream);
            return reader.ReadToEnd();
        }
    }

    public enum CertificateErrorType
    {
        None,
        /// <summary>
        /// Success is an alias of None, both 0, so a check against either one is the same.
        /// </summary>
        Success = None,
        Unknown,
        CannotFindCertificateInUserStore,
        CannotFindSmartCardReader,
        CannotFindSmartCard,
        DocumentIsNotSigned,
        SignatureIsNotValid,
        UserHaveZeroCerificates,
        UnableToSelectCertificate,
        FindCertificateUsingSmartCardAPIFailed,
        PinCodeIncorrect,
        SmartCardCSPError
    }
}
