// Stand-in for Interop.Capicom, the COM interop assembly of Microsoft CAPICOM (capicom.dll, 32-bit,
// deprecated), which 001 uses to list the certificates of a smart card. There is no smart card here:
// the smart-card user store is the current user's certificate store of the same name
// (X509Store, StoreLocation.CurrentUser). Only the members 001 calls are present.
using System.Collections;
using System.Security.Cryptography.X509Certificates;

namespace Interop.Capicom
{
    public enum CAPICOM_STORE_LOCATION
    {
        CAPICOM_SMART_CARD_USER_STORE = 4
    }

    public enum CAPICOM_STORE_OPEN_MODE
    {
        CAPICOM_STORE_OPEN_MAXIMUM_ALLOWED = 2,
        CAPICOM_STORE_OPEN_EXISTING_ONLY = 128
    }

    public interface Certificate
    {
        string SubjectName { get; }
        string Thumbprint { get; }
    }

    public interface Certificates : IEnumerable
    {
    }

    public interface Store
    {
        Certificates Certificates { get; }
        void Open(CAPICOM_STORE_LOCATION StoreLocation, string StoreName, CAPICOM_STORE_OPEN_MODE OpenMode);
        void Close();
    }

    public class StoreClass : Store
    {
        private readonly ArrayList _sertifikati = new ArrayList();

        public Certificates Certificates
        {
            get { return new CertificatesClass(_sertifikati); }
        }

        public void Open(CAPICOM_STORE_LOCATION StoreLocation, string StoreName, CAPICOM_STORE_OPEN_MODE OpenMode)
        {
            // Every location, the smart card's included, is the current user's store, read only
            // whatever the mode (Windows always has the user's My store; Mono makes it on first use).
            X509Store store = new X509Store(StoreName, System.Security.Cryptography.X509Certificates.StoreLocation.CurrentUser);
            store.Open(OpenFlags.ReadOnly);
            _sertifikati.Clear();
            foreach (X509Certificate2 cert in store.Certificates)
                _sertifikati.Add(new CertificateClass(cert));
            store.Close();
        }

        public void Close()
        {
        }
    }

    public class CertificateClass : Certificate
    {
        private readonly X509Certificate2 _cert;

        public CertificateClass(X509Certificate2 cert)
        {
            _cert = cert;
        }

        public string SubjectName
        {
            get { return _cert.Subject; }
        }

        public string Thumbprint
        {
            get { return _cert.Thumbprint; }
        }
    }

    public class CertificatesClass : Certificates
    {
        private readonly ArrayList _lista;

        public CertificatesClass(ArrayList lista)
        {
            _lista = lista;
        }

        public IEnumerator GetEnumerator()
        {
            return _lista.GetEnumerator();
        }
    }
}
