/*
 * Signs an XML document with an enveloped XML digital signature, using a certificate found on the
 * smart card and then loaded from the current user's personal store. Sign asks
 * GetCertificateFromSmartCardReader for the certificate, which reports failures through an error
 * code instead of exceptions. The certificate is picked by CAPICOM over COM, and its thumbprint is
 * then resolved through the .NET X509Store API. Signing runs only when the lookup succeeded and
 * the document does not already verify against that certificate.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Xml;
using System.Security.Cryptography.X509Certificates;
using System.Security.Cryptography.Xml;
using System.Security.Cryptography;
using System.Runtime.InteropServices;
using Fusion.RalsaTo.EPD.EpdCommonSecurity;

namespace Fusion.RalsaTo.EPD.ClientSecurity
{
    public class X509ClientUtility
    {
        /// <summary>
        /// Returns true when the final error code is Success. If the document already verifies,
        /// nothing is appended and the result still comes from the lookup's Success code, because
        /// the first check writes only to status.
        /// </summary>
        public static bool Sign(XmlDocument xmlDoc, out CertificateErrorType error)
        {
            X509Certificate2 certificate = X509ClientUtility.GetCertificateFromSmartCardReader(out error);
            CertificateErrorType status = 0;
            if (error == CertificateErrorType.Success)
            {
                try
                {
                    if (!X509CommonUtility.Verify(certificate, xmlDoc, out status))
                    {
                        // The private key must be an RSACryptoServiceProvider. Any other key type
                        // throws an InvalidCastException, which the catch below rethrows to the
                        // caller.
                        RSACryptoServiceProvider rsa = (RSACryptoServiceProvider)certificate.PrivateKey;
                        SignedXml signedXml = new SignedXml(xmlDoc);
                        signedXml.SigningKey = rsa;
                        signedXml.SignedInfo.CanonicalizationMethod = SignedXml.XmlDsigExcC14NTransformUrl;
                        // An empty URI references the whole document. The enveloped transform
                        // leaves the signature element out of the digest, so the signature can
                        // later be placed inside the same document it covers.
                        Reference reference = new Reference("") { DigestMethod = SignedXml.XmlDsigSHA1Url };
                        reference.AddTransform(new XmlDsigEnvelopedSignatureTransform(false));
                        reference.AddTransform(new XmlDsigExcC14NTransform());
                        signedXml.AddReference(reference);
                        signedXml.ComputeSignature();
                        XmlElement sig = signedXml.GetXml();
                        // SignedXml builds the signature element in its own document. ImportNode
                        // copies it into xmlDoc, because AppendChild rejects nodes owned by a
                        // different document.
                        xmlDoc.DocumentElement.AppendChild(xmlDoc.ImportNode(sig, true));
                        // This call overwrites error, so Sign returns true only if the appended
                        // signature verifies.
                        X509CommonUtility.Verify(certificate, xmlDoc, out error);
                    }
                }
                catch (Exception)
                {
                    throw;
                }
            }
            return (error == CertificateErrorType.Success) ? true : false;
        }
        
        /// <summary>
        /// Returns null with error set when no usable certificate is found or the card access
        /// fails.
        /// </summary>
        public static X509Certificate2 GetCertificateFromSmartCardReader(out CertificateErrorType error)
        {
            X509Certificate2 certificate = null;
            error = CertificateErrorType.Success;

            try
            {
                Interop.Capicom.Store caStore = new Interop.Capicom.StoreClass();
                caStore.Open(Interop.Capicom.CAPICOM_STORE_LOCATION.CAPICOM_SMART_CARD_USER_STORE,
                    "My", Interop.Capicom.CAPICOM_STORE_OPEN_MODE.CAPICOM_STORE_OPEN_MAXIMUM_ALLOWED |
                    Interop.Capicom.CAPICOM_STORE_OPEN_MODE.CAPICOM_STORE_OPEN_EXISTING_ONLY);
                IEnumerator enumerator = caStore.Certificates.GetEnumerator();
                Interop.Capicom.Certificate smartCardCertificate = null;
                string selectedCertificateThumbprint = string.Empty;
                while (enumerator.MoveNext())
                {
                    // Keeps the certificate with the shortest subject name. For lengths 40, 25 and
                    // 25 it picks the first 25, because the strict comparison ignores ties.
                    if (smartCardCertificate == null ||
                        smartCardCertificate.SubjectName.Length >
                        ((Interop.Capicom.Certificate)enumerator.Current).SubjectName.Length)
                    {
                        smartCardCertificate = (Interop.Capicom.Certificate)enumerator.Current;
                        selectedCertificateThumbprint = smartCardCertificate.Thumbprint;
                    }
                }
                caStore.Close();
                // The thumbprint is still empty only when the smart card store listed no
                // certificates.
                if (selectedCertificateThumbprint == string.Empty)
                {
                    //certificate is not found
                    error = CertificateErrorType.UnableToSelectCertificate;
                }
                else
                {
                    // The chosen certificate must also be present and valid in the CurrentUser My
                    // store, or this lookup returns null.
                    certificate = X509ClientUtility.GetCertificateByThumbprint(selectedCertificateThumbprint);
                    if (certificate == null)
                    {
                        //find certificate using smart card API failed
                        error = CertificateErrorType.FindCertificateUsingSmartCardAPIFailed;
                    }
                }
            }
            catch(COMException ex)
            {
                // One specific COM error code is treated as a wrong PIN. Every other COM error
                // becomes SmartCardCSPError.
                if (ex.ErrorCode == -2146435026)
                {
                    //invalid PIN entered
                    error = CertificateErrorType.PinCodeIncorrect;
                }
                else
                {
                    //smart card csp error
                    error = CertificateErrorType.SmartCardCSPError;
                }
            }
            catch (Exception)
            {
                // Other exceptions are folded into the same code, so store access problems never
                // escape this method.
                error = CertificateErrorType.SmartCardCSPError;
            }
            return certificate;
        }
        
        /// <summary>
        /// Opens the system certificate picker over the user's personal store. Returns the single
        /// chosen certificate, or null when the user selects nothing.
        /// </summary>
        private static X509Certificate2 SelectCertificate()
        {
            X509Store objStore = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            objStore.Open(OpenFlags.ReadOnly);
            X509Certificate2Collection certsFilter = objStore.Certificates;
            X509Certificate2 certificate = null;
            // select amongst filtered collection
            X509Certificate2Collection selectedCerts =
                X509Certificate2UI.SelectFromCollection(
                certsFilter,
                "Certificates",
                "Select one to sign",
                X509SelectionFlag.SingleSelection);
            if (selectedCerts.Count > 0)
            {
                // get selected certificate
                X509Certificate2Enumerator certEnum = selectedCerts.GetEnumerator();
                certEnum.MoveNext();
                certificate = certEnum.Current;
            }
            objStore.Close();
            return certificate;
        }
        private static X509Certificate2 GetCertificateByThumbprint(string thumbprint)
        {
            X509Store objStore = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            objStore.Open(OpenFlags.ReadOnly);
            X509Certificate2 certificate = null;
            // The validOnly argument set to true drops certificates that fail validation, so an
            // expired match also yields null.
            X509Certificate2Collection selectedCerts = objStore.Certificates.Find(X509FindType.FindByThumbprint, thumbprint, true);
            if (selectedCerts != null && selectedCerts.Count > 0)
            {
                certificate = selectedCerts[0];
            }
            objStore.Close();
            return certificate;
        }
    }
}
