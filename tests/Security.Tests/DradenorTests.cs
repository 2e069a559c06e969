/*
 * Exercises DRADENOR's JALVOLIABox through its static calls against a fresh temporary root folder.
 * The tests cover the signet string computed from declaration XML and a per-test number, stamping
 * a declaration and reading its signet back, and the licence calls for a vendor that holds no
 * licence. Tests that need the root read Koren first, so that RegistrujKoren has set it before any
 * DRADENOR call. Each test takes its own number from NoviBroj, so no two tests share one. Results
 * and LAST_ERROR codes are compared as plain strings.
 */
using System;
using System.IO;
using DRADENOR;
using Xunit;

namespace Security.Tests
{
    // DRADENOR keeps its state in statics (root path, last error): the tests stay in one class so
    // that xunit runs them one after another.
    public class DradenorTests
    {
        private const string PibProizvodjaca = "103309966";

        /// <summary>
        /// RegistrujKoren runs no later than the first read of this field, which is why tests that
        /// need the root begin with Assert.NotNull(Koren).
        /// </summary>
        private static readonly string Koren = RegistrujKoren();

        private static string RegistrujKoren()
        {
            // A new GUID-named folder for each run, ending in a separator; SetRootPath answers "1"
            // when it accepts it.
            string koren = Path.Combine(Path.GetTempPath(), "dradenor-" + Guid.NewGuid().ToString("N")) + Path.DirectorySeparatorChar;
            Directory.CreateDirectory(koren);
            Assert.Equal("1", JALVOLIABox.SetRootPath(koren));
            return koren;
        }

        private static string Deklaracija(string datumPodnosenja, string vrednost)
        {
            return "<GoodsDeclaration><GoodsDeclarationSubmissionDate>" + datumPodnosenja +
                   "</GoodsDeclarationSubmissionDate><RUB14P1>101234567</RUB14P1><InvoiceAmount>" + vrednost +
                   "</InvoiceAmount></GoodsDeclaration>";
        }

        private static string NoviBroj()
        {
            // "C" plus the first 8 hex digits of a new GUID, 9 characters in all.
            return "C" + Guid.NewGuid().ToString("N").Substring(0, 8);
        }

        [Fact]
        public void KontrolniBroj_IstiZaIstuDeklaraciju_MenjaSeSaTekstom_NeSaDatumomPodnosenja()
        {
            Assert.NotNull(Koren);
            string broj = NoviBroj();

            string prvi = JALVOLIABox.GetJALVOLIASignetUponString(Deklaracija("2024-03-01T10:15:00", "1500.00"), broj);
            Assert.Equal("", JALVOLIABox.LAST_ERROR());
            // Only the submission date differs from prvi, and the signet must not change; izmenjen
            // changes the amount instead, and then it must change.
            string drugiDatum = JALVOLIABox.GetJALVOLIASignetUponString(Deklaracija("2024-03-02T08:00:00", "1500.00"), broj);
            string izmenjen = JALVOLIABox.GetJALVOLIASignetUponString(Deklaracija("2024-03-01T10:15:00", "1600.00"), broj);

            Assert.Equal(10, prvi.Length);
            Assert.Equal(prvi, drugiDatum);
            Assert.NotEqual(prvi, izmenjen);
        }

        [Fact]
        public void KontrolniBroj_TekstBezDatumaPodnosenja_Odbijen()
        {
            string rezultat = JALVOLIABox.GetJALVOLIASignetUponString("<GoodsDeclaration><RUB14P1>101234567</RUB14P1></GoodsDeclaration>", NoviBroj());

            Assert.Equal("", rezultat);
            Assert.Equal("GJSUS_IAS_0", JALVOLIABox.LAST_ERROR());
        }

        [Fact]
        public void Overa_PrihvacenaDeklaracija_KontrolniBrojSeCitaNazad()
        {
            Assert.NotNull(Koren);
            string broj = NoviBroj();
            // Stamped with an empty submission date; the text carrying the date given to
            // SetJALVOLIAStampUponString must still yield the same signet.
            string poslata = Deklaracija("", "1500.00");
            string kontrolniBroj = JALVOLIABox.GetJALVOLIASignetUponString(poslata, broj);

            // clsEPD stores the answer in an Integer: "1" means the stamp was recorded.
            Assert.Equal(1, int.Parse(JALVOLIABox.SetJALVOLIAStampUponString(poslata, broj, "2024-03-01T10:15:00")));

            string stampana = Deklaracija("2024-03-01T10:15:00", "1500.00");
            Assert.Equal(kontrolniBroj, JALVOLIABox.GetJALVOLIASignetUponString(stampana, broj));
            Assert.Equal("", JALVOLIABox.LAST_ERROR());
        }

        [Fact]
        public void Overa_TekstIzmenjenPosleOvere_ProveraNeUspeva()
        {
            Assert.NotNull(Koren);
            string broj = NoviBroj();
            Assert.Equal("1", JALVOLIABox.SetJALVOLIAStampUponString(Deklaracija("", "1500.00"), broj, "2024-03-01T10:15:00"));

            string rezultat = JALVOLIABox.GetJALVOLIASignetUponString(Deklaracija("2024-03-01T10:15:00", "9999.00"), broj);

            Assert.Equal("", rezultat);
            Assert.Equal("GJSUS_STM_0", JALVOLIABox.LAST_ERROR());
        }

        [Fact]
        public void Licenca_BezLicenceProdavca_PretragaOdbija()
        {
            Assert.NotNull(Koren);

            string licenca = JALVOLIABox.GetSCAPGMLicence(PibProizvodjaca, "korisnik");

            // frmEPD treats both codes as "not registered for EPD" and stops the login.
            Assert.Contains(licenca, new[] { "000002", "000003" });
        }

        [Fact]
        public void Licenca_TekstKojiNijeIzdaoProdavac_NijeUpisan()
        {
            Assert.NotNull(Koren);

            Assert.Equal("0", JALVOLIABox.SetJALVOLIAVendorData(PibProizvodjaca, "MTAzMzA5OTY2XzAwMDEyMw=="));
            Assert.Equal("SJVD_IAS_1", JALVOLIABox.LAST_ERROR());
            Assert.Contains(JALVOLIABox.GetSCAPGMLicence(PibProizvodjaca, "korisnik"), new[] { "000002", "000003" });
        }
    }
}
