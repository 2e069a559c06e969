/*
 * Tests XML signing with X509ClientUtility, and verification and RSA encryption with
 * X509CommonUtility, against self-made certificates in the current user's store. TestOkvir points
 * Mono's user store at a folder of this process before xunit runs anything. Each test creates its
 * certificates through Novi, and Dispose takes them out again, so the next test starts with an
 * empty store. TestSertifikat writes each certificate as DER by hand with its own RSA key and
 * manages its store entry, key container and trust file.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Text;
using System.Xml;
using Fusion.RalsaTo.EPD.ClientSecurity;
using Fusion.RalsaTo.EPD.EpdCommonSecurity;
using Xunit;

[assembly: TestFramework("Security.Tests.TestOkvir", "Security.Tests")]

namespace Security.Tests
{
    // Before any test of the process: a certificate store of its own (TestSertifikat.OdvojiSkladiste).
    public class TestOkvir : Xunit.Sdk.XunitTestFramework
    {
        /// <summary>
        /// The assembly-level TestFramework attribute names this class, so xunit builds it in place
        /// of its default framework and the store folder is chosen before Mono first opens a store.
        /// </summary>
        public TestOkvir(Xunit.Abstractions.IMessageSink poruke) : base(poruke)
        {
            TestSertifikat.OdvojiSkladiste();
        }
    }

    // 001 signs with the certificate it finds in the current user's store (the CAPICOM stand-in
    // reads it as the smart card), so every test here works on that store: one class, so that
    // xunit runs them one after another, and each test removes what it put there.
    public class SecurityTests : IDisposable
    {
        /// <summary>
        /// In this text the first '5' is inside the RUB14P1 value 101234567.
        /// </summary>
        private const string Dokument = "<CusDecMessage><Body><RUB14P1>101234567</RUB14P1><Iznos>1500.00</Iznos></Body></CusDecMessage>";

        private readonly List<TestSertifikat> _sertifikati = new List<TestSertifikat>();

        public void Dispose()
        {
            foreach (TestSertifikat s in _sertifikati)
                s.Dispose();
        }

        private TestSertifikat Novi(string cn, bool pouzdan)
        {
            // The certificate is listed before it goes into the store, so Dispose still cleans up
            // if UbaciUSkladiste fails partway.
            TestSertifikat s = new TestSertifikat(cn);
            _sertifikati.Add(s);
            s.UbaciUSkladiste(pouzdan);
            return s;
        }

        private static XmlDocument Ucitaj(string xml)
        {
            return XmlUtility.GetXmlDocumentFromString(xml);
        }

        private static XmlDocument PromeniBajt(XmlDocument doc)
        {
            // Turns the first '5' of the serialized document into '6' and parses it again, e.g.
            // 101234567 becomes 101234667 when that value holds the first '5'.
            byte[] bajtovi = Encoding.UTF8.GetBytes(doc.OuterXml);
            int i = Array.IndexOf(bajtovi, (byte)'5');
            bajtovi[i] = (byte)'6';
            return XmlUtility.GetXmlDocument(bajtovi);
        }

        [Fact]
        public void PotpisSaKarticeProlaziProveru_IzmenjenBajtNeProlazi()
        {
            TestSertifikat s = Novi("Agent", true);
            XmlDocument doc = Ucitaj(Dokument);
            CertificateErrorType greska;

            Assert.True(X509ClientUtility.Sign(doc, out greska));
            Assert.Equal(CertificateErrorType.Success, greska);
            Assert.Equal(1, doc.GetElementsByTagName("Signature", "http://www.w3.org/2000/09/xmldsig#").Count);

            // Parsed anew from its UTF-8 bytes, so verification sees the document as a receiver
            // would, not the object that Sign changed.
            XmlDocument primljen = XmlUtility.GetXmlDocument(Encoding.UTF8.GetBytes(doc.OuterXml));
            Assert.True(X509CommonUtility.Verify(s.Sertifikat, primljen, out greska));
            // Sign reports success as Success, Verify as None.
            Assert.Equal(CertificateErrorType.None, greska);

            Assert.False(X509CommonUtility.Verify(s.Sertifikat, PromeniBajt(doc), out greska));
            Assert.Equal(CertificateErrorType.SignatureIsNotValid, greska);
        }

        [Fact]
        public void DokumentKojiVecProlaziProveruSeNePotpisujePonovo()
        {
            Novi("Agent", true);
            XmlDocument doc = Ucitaj(Dokument);
            CertificateErrorType greska;
            Assert.True(X509ClientUtility.Sign(doc, out greska));
            string potpisan = doc.OuterXml;

            // The document already verifies, so the second call succeeds without adding a
            // Signature, and the text stays byte for byte the same.
            Assert.True(X509ClientUtility.Sign(doc, out greska));
            Assert.Equal(CertificateErrorType.Success, greska);
            Assert.Equal(potpisan, doc.OuterXml);
        }

        [Fact]
        public void KarticaDajeSertifikatNajkracegNaziva()
        {
            TestSertifikat duzi = Novi("Agent Carinski Zastupnik", true);
            // Both certificates are trusted and in the store; the one with the shorter subject
            // must be the one that signs.
            TestSertifikat kraci = Novi("Agent", true);
            XmlDocument doc = Ucitaj(Dokument);
            CertificateErrorType greska;

            Assert.True(X509ClientUtility.Sign(doc, out greska));

            Assert.True(X509CommonUtility.Verify(kraci.Sertifikat, doc, out greska));
            Assert.False(X509CommonUtility.Verify(duzi.Sertifikat, doc, out greska));
            Assert.Equal(CertificateErrorType.SignatureIsNotValid, greska);
        }

        [Fact]
        public void BezSertifikataUSkladistuNemaPotpisa()
        {
            // Earlier tests' Dispose has emptied the store, so there is no certificate to pick.
            XmlDocument doc = Ucitaj(Dokument);
            CertificateErrorType greska;

            Assert.Null(X509ClientUtility.GetCertificateFromSmartCardReader(out greska));
            Assert.Equal(CertificateErrorType.UnableToSelectCertificate, greska);

            Assert.False(X509ClientUtility.Sign(doc, out greska));
            Assert.Equal(CertificateErrorType.UnableToSelectCertificate, greska);
            Assert.Equal(Dokument, doc.OuterXml);
        }

        [Fact]
        public void SertifikatKojiNeProlaziProveruLancaSeNeNalaziUSkladistu()
        {
            // The certificate is in the store with its key but has no trust file, so its chain
            // does not build.
            Novi("Agent", false);
            XmlDocument doc = Ucitaj(Dokument);
            CertificateErrorType greska;

            Assert.False(X509ClientUtility.Sign(doc, out greska));
            Assert.Equal(CertificateErrorType.FindCertificateUsingSmartCardAPIFailed, greska);
            Assert.Equal(Dokument, doc.OuterXml);
        }

        [Fact]
        public void NepotpisanDokument()
        {
            // Made but not stored: verification needs only the public certificate, and nothing is
            // left in the store to remove.
            TestSertifikat s = new TestSertifikat("Agent");
            CertificateErrorType greska;

            Assert.False(X509CommonUtility.Verify(s.Sertifikat, Ucitaj(Dokument), out greska));
            Assert.Equal(CertificateErrorType.DocumentIsNotSigned, greska);
        }

        [Fact]
        public void SifrovanjeKljucemSertifikataUDelovima()
        {
            // Untrusted is enough here, because GetEncryptedText is handed the certificate
            // directly; the store copy matters only for its private key.
            TestSertifikat s = Novi("Agent", false);
            // Longer than one RSA block (1024-bit key: 117 bytes), so it is encrypted in pieces.
            string tekst = string.Concat(Enumerable.Repeat("Deklaracija 101234567; ", 12));

            // 280 characters with the end spaces: 280 / 117 rounds up to 3 pieces of 128 bytes,
            // 384 in all. The end spaces check that decryption keeps them.
            string sifrovan = X509CommonUtility.GetEncryptedText("  " + tekst + "  ", s.Sertifikat);

            Assert.Equal(3 * 128, Convert.FromBase64String(sifrovan).Length);
            // s.Sertifikat, built from DER, has no private key; IzSkladista returns the store's
            // copy, which comes with it.
            Assert.Equal("  " + tekst + "  ", X509CommonUtility.GetDecryptedText(sifrovan, s.IzSkladista()));
        }
    }

    /// <summary>
    /// A self-signed certificate with its own RSA key, made here as DER, placed in the current
    /// user's store as Mono keeps it: the certificate in certs/My, the key in the key container
    /// named after the hash of the signed part (so that the store hands the certificate out with its
    /// key), and, when trusted, the certificate in new-certs/Trust under its OpenSSL name hash,
    /// where Mono's chain check looks for trusted roots.
    /// </summary>
    internal sealed class TestSertifikat : IDisposable
    {
        private readonly string[][] _ime;
        private readonly byte[] _tbs;
        private readonly RSACryptoServiceProvider _kljuc = new RSACryptoServiceProvider(1024);
        /// <summary>
        /// Path of the trust file, or null when the certificate is not trusted, so Dispose deletes
        /// only a file it wrote.
        /// </summary>
        private string _pouzdan;

        public X509Certificate2 Sertifikat { get; private set; }

        /// <summary>
        /// The tests get a store of their own (Mono reads the user's store under XDG_CONFIG_HOME),
        /// so that certificates of the machine's user and of other test processes do not take part.
        /// Mono keeps the store's path from its first use, so TestOkvir sets it before any test (once a
        /// process: discovery and execution both call it); stores of finished processes are removed.
        /// </summary>
        public static void OdvojiSkladiste()
        {
            string prefiks = Path.Combine(Path.GetTempPath(), "security-tests-");
            // The variable is already under the prefix, as on the second call in a process, so the
            // folder chosen first stays.
            if ((Environment.GetEnvironmentVariable("XDG_CONFIG_HOME") ?? "").StartsWith(prefiks))
                return;
            foreach (string stara in Directory.GetDirectories(Path.GetTempPath(), "security-tests-*"))
                if (!Directory.Exists("/proc/" + stara.Substring(prefiks.Length)))
                    Directory.Delete(stara, true);
            string koren = prefiks + System.Diagnostics.Process.GetCurrentProcess().Id;
            Directory.CreateDirectory(koren);
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", koren);
        }

        public TestSertifikat(string cn)
        {
            _ime = new[] { new[] { "2.5.4.3", cn } };
            RSAParameters p = _kljuc.ExportParameters(false);
            // sha256WithRSAEncryption with NULL parameters, used both inside the to-be-signed part
            // and beside the signature.
            byte[] algoritam = Der(0x30, Oid("1.2.840.113549.1.1.11"), new byte[] { 5, 0 });
            // SubjectPublicKeyInfo: rsaEncryption, then a BIT STRING whose leading 0 counts unused
            // bits, holding modulus and exponent as a SEQUENCE.
            byte[] kljuc = Der(0x30, Der(0x30, Oid("1.2.840.113549.1.1.1"), new byte[] { 5, 0 }),
                Der(0x03, new byte[] { 0 }, Der(0x30, Int(p.Modulus), Int(p.Exponent))));
            byte[] serijski = Guid.NewGuid().ToByteArray().Take(8).ToArray();
            // Clearing the top bit keeps the serial positive and setting the low bit makes its
            // first byte nonzero, so the INTEGER needs no extra byte, e.g. 0xF0 becomes 0x71.
            serijski[0] = (byte)((serijski[0] & 0x7F) | 1);
            byte[] ime = Ime(false);
            // Version [0] INTEGER 2 means v3; issuer and subject are the same name, and validity
            // runs from a day ago to 30 days ahead.
            _tbs = Der(0x30, Der(0xA0, Int(new byte[] { 2 })), Int(serijski), algoritam, ime,
                Der(0x30, Vreme(DateTime.Now.AddDays(-1)), Vreme(DateTime.Now.AddDays(30))), ime, kljuc);
            Sertifikat = new X509Certificate2(Der(0x30, _tbs, algoritam, Der(0x03, new byte[] { 0 }, _kljuc.SignData(_tbs, "SHA256"))));
        }

        public void UbaciUSkladiste(bool pouzdan)
        {
            // The private key goes into a persisted container named by Kontejner before the
            // certificate enters the store, so the store can pair them.
            using (RSACryptoServiceProvider csp = new RSACryptoServiceProvider(Kontejner()))
            {
                csp.ImportParameters(_kljuc.ExportParameters(true));
                csp.PersistKeyInCsp = true;
            }
            X509Store store = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            store.Open(OpenFlags.ReadWrite);
            store.Add(Sertifikat);
            store.Close();
            if (pouzdan)
            {
                // On Mono ApplicationData lies under XDG_CONFIG_HOME, so the trust file also lands
                // in the process's own folder.
                string folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), ".mono", "new-certs", "Trust");
                Directory.CreateDirectory(folder);
                // The first four bytes of the SHA-1 of the canonical name, read in the machine's
                // byte order and written as 8 hex digits plus ".0", as OpenSSL names a hashed
                // certificate.
                uint hash = BitConverter.ToUInt32(new SHA1Managed().ComputeHash(Ime(true)), 0);
                _pouzdan = Path.Combine(folder, hash.ToString("x8") + ".0");
                File.WriteAllText(_pouzdan, "-----BEGIN CERTIFICATE-----\n" +
                    Convert.ToBase64String(Sertifikat.RawData, Base64FormattingOptions.InsertLineBreaks) + "\n-----END CERTIFICATE-----\n");
            }
        }

        public X509Certificate2 IzSkladista()
        {
            X509Store store = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            store.Open(OpenFlags.ReadOnly);
            X509Certificate2 cert = store.Certificates.Find(X509FindType.FindByThumbprint, Sertifikat.Thumbprint, false)[0];
            store.Close();
            return cert;
        }

        public void Dispose()
        {
            X509Store store = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            store.Open(OpenFlags.ReadWrite);
            store.Remove(Sertifikat);
            store.Close();
            using (RSACryptoServiceProvider csp = new RSACryptoServiceProvider(Kontejner()))
            {
                csp.PersistKeyInCsp = false;
                csp.Clear();
            }
            if (_pouzdan != null)
                File.Delete(_pouzdan);
        }

        private CspParameters Kontejner()
        {
            // SHA-256 of the to-be-signed part as 64 upper-case hex digits; the same name is used
            // for creating and for removing the key.
            return new CspParameters { KeyContainerName = BitConverter.ToString(new SHA256Managed().ComputeHash(_tbs)).Replace("-", "") };
        }

        // OpenSSL hashes the name with each value in lower case as UTF8String, without the outer
        // SEQUENCE; the names here have no runs of spaces to fold.
        private byte[] Ime(bool kanonsko)
        {
            // Each attribute is a SET holding a SEQUENCE of OID and UTF8String (tag 0x0C). The
            // canonical form lower-cases the value, e.g. Agent becomes agent, and the plain form
            // wraps the SETs in a SEQUENCE.
            byte[][] delovi = _ime.Select(d => Der(0x31, Der(0x30, Oid(d[0]),
                Der(0x0C, Encoding.UTF8.GetBytes(kanonsko ? d[1].ToLowerInvariant() : d[1]))))).ToArray();
            return kanonsko ? delovi.SelectMany(d => d).ToArray() : Der(0x30, delovi);
        }

        private static byte[] Der(byte oznaka, params byte[][] delovi)
        {
            byte[] sadrzaj = delovi.SelectMany(d => d).ToArray();
            int n = sadrzaj.Length;
            // Short form below 128, else 0x81 and one byte below 256, else 0x82 and two bytes,
            // e.g. 300 gives 82 01 2C.
            byte[] duzina = n < 0x80 ? new[] { (byte)n } : n < 0x100 ? new byte[] { 0x81, (byte)n } : new byte[] { 0x82, (byte)(n >> 8), (byte)n };
            return new[] { oznaka }.Concat(duzina).Concat(sadrzaj).ToArray();
        }

        private static byte[] Int(byte[] vrednost)
        {
            // A leading 0 keeps a value with its top bit set positive, e.g. a modulus starting
            // 0xC5 becomes 00 C5.
            return Der(0x02, vrednost[0] >= 0x80 ? new byte[] { 0 }.Concat(vrednost).ToArray() : vrednost);
        }

        private static byte[] Oid(string oid)
        {
            long[] lukovi = oid.Split('.').Select(long.Parse).ToArray();
            // The first two arcs share one byte, 40 × first + second: 1.2 gives 0x2A and 2.5 gives
            // 0x55.
            List<byte> bajtovi = new List<byte> { (byte)(lukovi[0] * 40 + lukovi[1]) };
            foreach (long luk in lukovi.Skip(2))
            {
                // Later arcs are written in base 128 with the high bit set on every byte but the
                // last, e.g. 840 gives 86 48 and 113549 gives 86 F7 0D.
                List<byte> b = new List<byte> { (byte)(luk & 0x7F) };
                for (long v = luk >> 7; v > 0; v >>= 7)
                    b.Insert(0, (byte)(0x80 | (v & 0x7F)));
                bajtovi.AddRange(b);
            }
            return Der(0x06, bajtovi.ToArray());
        }

        private static byte[] Vreme(DateTime t)
        {
            // UTCTime: a two-digit year through seconds, in UTC, with a final Z, 13 characters.
            return Der(0x17, Encoding.ASCII.GetBytes(t.ToUniversalTime().ToString("yyMMddHHmmss") + "Z"));
        }
    }
}
