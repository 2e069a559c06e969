Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports Fusion.RalsaTo.EPD.EpdCommonSecurity
Imports Logistic.Biznis
Imports Logistic.General
Imports Xunit

''' <summary>
''' Potpisivanje: XAdESSigner i clsX509NAP (Logistic.Biznis) i clsLogisticX509 (Logistic.General);
''' potpis proverava Fusion.RalsaTo.EPD.EpdCommonSecurity. Svi testovi rade sa korisničkom bazom
''' sertifikata, zato su u jednoj klasi (xunit ih izvršava jedan za drugim).
''' </summary>
Public Class SigningTests
    Implements IDisposable

    ''' <summary>
    ''' Tests that expect the document to stay unchanged compare doc.OuterXml against this exact
    ''' string, so any edit must keep it in the form OuterXml reproduces. PromeniBajt alters the
    ''' first '5' here, which is inside the RUB14P1 value.
    ''' </summary>
    Private Const Dokument As String = "<CusDecMessage><Body><RUB14P1>101234567</RUB14P1><Iznos>1500.00</Iznos></Body></CusDecMessage>"

    ''' <summary>
    ''' Only certificates placed in the store through Novi are listed here, so Dispose removes
    ''' exactly those. Certificates built directly with New TestSertifikat never enter the store.
    ''' </summary>
    Private ReadOnly _sertifikati As New List(Of TestSertifikat)

    ''' <summary>
    ''' xunit calls this after every test. It empties the store, deletes the keys and trust files,
    ''' and clears all three shared certificate selections, so each test starts with no certificate
    ''' anywhere.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each s As TestSertifikat In _sertifikati
            s.Dispose()
        Next
        ' These selections are shared across tests. LogisticX509SertifikatKogaNemaUSkladistu
        ' depends on them being reset and on the store being empty.
        XAdESSigner.Current.Certificate = Nothing
        clsX509NAP.Current.Certificate = Nothing
        clsLogisticX509.SelectedCert = Nothing
    End Sub

    ''' <summary>
    ''' Takes OID/value pairs for the name. With pouzdan True the certificate is also written to the
    ''' trust folder, which the clsLogisticX509 tests use.
    ''' </summary>
    Private Function Novi(ByVal pouzdan As Boolean, ByVal ParamArray ime As String()) As TestSertifikat
        Dim s As New TestSertifikat(ime)
        _sertifikati.Add(s)
        s.UbaciUSkladiste(pouzdan)
        Return s
    End Function

    Private Shared Function Ucitaj(ByVal xml As String) As XmlDocument
        Return XmlUtility.GetXmlDocumentFromString(xml)
    End Function

    ''' <summary>
    ''' Replaces the first byte 0x35 ('5') with '6', so 101234567 becomes 101234667 and the signed
    ''' content no longer matches its intact signature. The text must contain a '5'; otherwise
    ''' IndexOf returns -1 and the indexing throws.
    ''' </summary>
    Private Shared Function PromeniBajt(ByVal doc As XmlDocument) As XmlDocument
        Dim bajtovi As Byte() = Encoding.UTF8.GetBytes(doc.OuterXml)
        bajtovi(Array.IndexOf(bajtovi, CByte(AscW("5"c)))) = CByte(AscW("6"c))
        Return XmlUtility.GetXmlDocument(bajtovi)
    End Function

    ''' <summary>
    ''' Checks that the signature verifies, and that a one-digit change to the content makes
    ''' verification fail with SignatureIsNotValid. greska is read after the second Verify, so it
    ''' holds the error for the tampered copy.
    ''' </summary>
    Private Shared Sub ProveriPotpis(ByVal cert As X509Certificate2, ByVal doc As XmlDocument)
        Dim greska As Fusion.RalsaTo.EPD.EpdCommonSecurity.CertificateErrorType
        ' Re-parses the document from its UTF-8 bytes, so verification runs on a fresh document as
        ' a receiver would get it, not on the nodes the signer built.
        Dim primljen As XmlDocument = XmlUtility.GetXmlDocument(Encoding.UTF8.GetBytes(doc.OuterXml))
        Assert.True(X509CommonUtility.Verify(cert, primljen, greska))
        Assert.False(X509CommonUtility.Verify(cert, PromeniBajt(doc), greska))
        Assert.Equal(Fusion.RalsaTo.EPD.EpdCommonSecurity.CertificateErrorType.SignatureIsNotValid, greska)
    End Sub

    <Fact>
    Public Sub XAdESSignerPotpisujeDokumentNaMestu()
        Dim s As TestSertifikat = Novi(False, "2.5.4.3", "Petar Petrovic")
        ' The store copy is used because it comes back with the private key; s.Sertifikat is built
        ' from DER alone and has none.
        XAdESSigner.Current.Certificate = s.IzSkladista()
        Dim doc As XmlDocument = Ucitaj(Dokument)

        ' Sign changes doc itself and appends the signature as the last child of the root element.
        Assert.True(XAdESSigner.Current.Sign(doc))

        Assert.Equal("Signature", doc.DocumentElement.LastChild.LocalName)
        ProveriPotpis(s.Sertifikat, doc)
    End Sub

    <Fact>
    Public Sub XAdESSignerBezTajnogKljucaNePotpisuje()
        ' Built without Novi, so the certificate has no private key and is never in the store.
        ' Sign must return False and leave doc untouched.
        Dim s As New TestSertifikat("2.5.4.3", "Petar Petrovic")
        XAdESSigner.Current.Certificate = s.Sertifikat
        Dim doc As XmlDocument = Ucitaj(Dokument)

        Assert.False(XAdESSigner.Current.Sign(doc))
        Assert.Equal(Dokument, doc.OuterXml)
    End Sub

    <Fact>
    Public Sub X509NAPPotpisujeSertifikatomSaJMBGIzSerijskogBroja()
        Dim s As TestSertifikat = Novi(False, "2.5.4.3", "Petar Petrovic", "2.5.4.5", "PNORS-0101990123456")
        clsX509NAP.Current.Certificate = s.IzSkladista()
        Dim doc As XmlDocument = Ucitaj(Dokument)
        Dim greska As String = ""

        ' Returns a new signed document; the assert that follows shows the input is left as it
        ' was.
        Dim potpisan As XmlDocument = clsX509NAP.Current.SignXmlAndCheckSigner(doc, greska)

        Assert.NotNull(potpisan)
        Assert.Equal(Dokument, doc.OuterXml)
        ProveriPotpis(s.Sertifikat, potpisan)
    End Sub

    <Fact>
    Public Sub X509NAPPotpisujeSertifikatomSaJMBGIzImena()
        ' No serialNumber here; the 13 digits follow the hyphen in the commonName.
        Dim s As TestSertifikat = Novi(False, "2.5.4.3", "Petrovic-0101990123456")
        clsX509NAP.Current.Certificate = s.IzSkladista()
        Dim greska As String = ""

        Dim potpisan As XmlDocument = clsX509NAP.Current.SignXmlAndCheckSigner(Ucitaj(Dokument), greska)

        Assert.NotNull(potpisan)
        ProveriPotpis(s.Sertifikat, potpisan)
    End Sub

    <Fact>
    Public Sub X509NAPOdbijaSertifikatBezJMBG()
        ' Only eight digits follow the prefix, and the expected message repeats exactly those
        ' digits.
        Dim s As TestSertifikat = Novi(False, "2.5.4.3", "Petar Petrovic", "2.5.4.5", "PNORS-01019901")
        clsX509NAP.Current.Certificate = s.IzSkladista()
        Dim greska As String = ""

        Assert.Null(clsX509NAP.Current.SignXmlAndCheckSigner(Ucitaj(Dokument), greska))
        Assert.StartsWith("Dokument mora da se potpiše digitalnim sertifikatom koji sadrži JMBG: 01019901", greska)
    End Sub

    <Fact>
    Public Sub LogisticX509PotpisujeSertifikatomSaKartice()
        ' Trusted, so SelectCertificate is expected to pick this certificate from the store; the
        ' thumbprint assert checks that.
        Dim s As TestSertifikat = Novi(True, "2.5.4.3", "Agent")
        Dim doc As XmlDocument = Ucitaj(Dokument)
        Dim err As Logistic.General.CertificateErrorType = Logistic.General.CertificateErrorType.UNKNOWN

        clsLogisticX509.SelectedCert = clsLogisticX509.SelectCertificate()
        Assert.Equal(s.Sertifikat.Thumbprint, clsLogisticX509.SelectedCert.Thumbprint)

        Assert.True(clsLogisticX509.Sign(doc, clsLogisticX509.SelectedCert, err))
        Assert.Equal(Logistic.General.CertificateErrorType.CertificateNoError, err)
        ProveriPotpis(s.Sertifikat, doc)
    End Sub

    <Fact>
    Public Sub LogisticX509SertifikatKogaNemaUSkladistu()
        ' No certificate is added, so the store is empty and SelectCertificate yields Nothing,
        ' which Sign reports as CERTIFICATE_NOT_AVAILBLE.
        Dim doc As XmlDocument = Ucitaj(Dokument)
        Dim err As Logistic.General.CertificateErrorType

        clsLogisticX509.SelectedCert = clsLogisticX509.SelectCertificate()
        Assert.Null(clsLogisticX509.SelectedCert)

        Assert.False(clsLogisticX509.Sign(doc, clsLogisticX509.SelectedCert, err))
        Assert.Equal(Logistic.General.CertificateErrorType.CERTIFICATE_NOT_AVAILBLE, err)
        Assert.Equal(Dokument, doc.OuterXml)
    End Sub

    <Fact>
    Public Sub LogisticX509PotpisDrugogSertifikataNijeVazeci()
        ' The store holds a trusted "Agent" certificate. drugi has the same subject but its own
        ' key and is not in the store, and signing with it is expected to give SIGNATURE_INVALID.
        Novi(True, "2.5.4.3", "Agent")
        Dim drugi As New TestSertifikat("2.5.4.3", "Agent")
        Dim err As Logistic.General.CertificateErrorType

        Assert.False(clsLogisticX509.Sign(Ucitaj(Dokument), drugi.Sertifikat, err))
        Assert.Equal(Logistic.General.CertificateErrorType.SIGNATURE_INVALID, err)
    End Sub

    <Fact>
    Public Sub X509NAPOdbijaSertifikatBezCrticeUImenu()
        Dim s As TestSertifikat = Novi(False, "2.5.4.3", "Petar Petrovic")
        clsX509NAP.Current.Certificate = s.IzSkladista()
        Dim greska As String = ""

        Assert.Null(clsX509NAP.Current.SignXmlAndCheckSigner(Ucitaj(Dokument), greska))
        ' With no hyphen and no serialNumber there is nothing to report, so a line feed follows
        ' the colon directly.
        Assert.StartsWith("Dokument mora da se potpiše digitalnim sertifikatom koji sadrži JMBG: " & vbLf, greska)
    End Sub

End Class

''' <summary>
''' Samopotpisan sertifikat sa sopstvenim RSA ključem, napravljen ovde kao DER i smešten u
''' korisničku bazu onako kako je Mono čuva: sertifikat u certs/My, ključ u kontejneru nazvanom po
''' hešu potpisanog dela (tada ga baza daje zajedno sa ključem), a pouzdan sertifikat i u
''' new-certs/Trust pod OpenSSL hešom imena, gde Mono traži pouzdane korene.
''' </summary>
Friend NotInheritable Class TestSertifikat
    Implements IDisposable

    ''' <summary>
    ''' A flat list of OID/value pairs in name order; DerIme reads it two items at a time.
    ''' </summary>
    Private ReadOnly _ime As String()
    ''' <summary>
    ''' The DER TBSCertificate. Its SHA-256 names the key container, so each certificate gets its
    ''' own container.
    ''' </summary>
    Private ReadOnly _tbs As Byte()
    Private ReadOnly _kljuc As RSACryptoServiceProvider = NoviKljuc()
    ''' <summary>
    ''' Path of the trust file, set only when UbaciUSkladiste wrote one; Dispose deletes it only
    ''' then.
    ''' </summary>
    Private _pouzdan As String

    Private _Sertifikat As X509Certificate2

    Public ReadOnly Property Sertifikat() As X509Certificate2
        Get
            Return _Sertifikat
        End Get
    End Property

    ''' <summary>
    ''' Testovi dobijaju sopstvenu bazu (Mono čita korisničku bazu ispod XDG_CONFIG_HOME), da
    ''' sertifikati korisnika mašine i drugih procesa testova ne bi učestvovali. Mono pamti putanju baze
    ''' pri prvoj upotrebi, zato je postavlja TestOkvir pre svih testova (jednom za proces: pozivaju ga i
    ''' pronalaženje i izvršavanje testova); baze završenih procesa se brišu.
    ''' </summary>
    Public Shared Sub OdvojiSkladiste()
        Dim prefiks As String = Path.Combine(Path.GetTempPath(), "signing-tests-")
        ' Appending "" turns an unset variable into an empty string, so StartsWith does not throw.
        ' If the variable already points under the prefix, this process has its store already.
        If (Environment.GetEnvironmentVariable("XDG_CONFIG_HOME") & "").StartsWith(prefiks) Then Return
        For Each stara As String In Directory.GetDirectories(Path.GetTempPath(), "signing-tests-*")
            ' The directory suffix is the PID of the process that created it. Without /proc/<pid>
            ' that process has ended, so its directory is deleted.
            If Not Directory.Exists("/proc/" & stara.Substring(prefiks.Length)) Then Directory.Delete(stara, True)
        Next
        Dim koren As String = prefiks & Process.GetCurrentProcess().Id
        Directory.CreateDirectory(koren)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", koren)
    End Sub

    ''' <param name="delovi">parovi OID, vrednost</param>
    Public Sub New(ByVal ParamArray delovi As String())
        _ime = delovi
        Dim p As RSAParameters = _kljuc.ExportParameters(False)
        ' AlgorithmIdentifier for sha256WithRSAEncryption with NULL parameters (05 00). It appears
        ' both inside the TBS part and in the outer certificate.
        Dim algoritam As Byte() = Der(&H30, Oid("1.2.840.113549.1.1.11"), New Byte() {5, 0})
        ' SubjectPublicKeyInfo: rsaEncryption, then a BIT STRING with zero unused bits that wraps
        ' the SEQUENCE of modulus and exponent.
        Dim kljuc As Byte() = Der(&H30, Der(&H30, Oid("1.2.840.113549.1.1.1"), New Byte() {5, 0}),
                                  Der(&H3, New Byte() {0}, Der(&H30, DerInt(p.Modulus), DerInt(p.Exponent))))
        Dim serijski As Byte() = Guid.NewGuid().ToByteArray().Take(8).ToArray()
        ' Clearing the top bit keeps the serial positive, and setting bit 0 keeps the first byte
        ' nonzero, so the INTEGER stays minimal: 0x00 becomes 0x01 and 0xFE becomes 0x7F.
        serijski(0) = CByte((serijski(0) And &H7F) Or 1)
        Dim imeDer As Byte() = DerIme(False)
        ' Version [0] INTEGER 2 (v3), then serial, algorithm, issuer, validity from yesterday to
        ' 30 days ahead, subject and key. Issuer and subject are the same name, so the certificate
        ' is self-signed.
        _tbs = Der(&H30, Der(&HA0, DerInt(New Byte() {2})), DerInt(serijski), algoritam, imeDer,
                   Der(&H30, Vreme(Date.Now.AddDays(-1)), Vreme(Date.Now.AddDays(30))), imeDer, kljuc)
        ' RSACryptoServiceProvider.SignData uses PKCS#1 v1.5 padding. Because the object is
        ' created from raw bytes, it carries no private key.
        _Sertifikat = New X509Certificate2(Der(&H30, _tbs, algoritam, Der(&H3, New Byte() {0}, _kljuc.SignData(_tbs, "SHA256"))))
    End Sub

    ''' <summary>
    ''' Ključ čiji privatni delovi (D, P, Q, DP, DQ, InverseQ) ne počinju nulom. Mono ih izvozi dopunjene
    ''' nulama do pune dužine, a sertifikat iz baze predaje ključ btls-u kao ASN.1 brojeve sa tom suvišnom
    ''' nulom, što btls odbija: takav sertifikat (otprilike jedan od stotinu) iz baze dolazi bez ključa i
    ''' ne potpisuje.
    ''' </summary>
    Private Shared Function NoviKljuc() As RSACryptoServiceProvider
        ' Discards and disposes keys until none of the six private values starts with a zero byte.
        Do
            Dim kljuc As New RSACryptoServiceProvider(1024)
            Dim p As RSAParameters = kljuc.ExportParameters(True)
            If {p.D, p.P, p.Q, p.DP, p.DQ, p.InverseQ}.All(Function(b) b(0) <> 0) Then Return kljuc
            kljuc.Dispose()
        Loop
    End Function

    Public Sub UbaciUSkladiste(ByVal pouzdan As Boolean)
        ' The key is stored in the container named by Kontejner. PersistKeyInCsp keeps it there
        ' after the Using block ends, so the store can return the certificate together with its
        ' key.
        Using csp As New RSACryptoServiceProvider(Kontejner())
            csp.ImportParameters(_kljuc.ExportParameters(True))
            csp.PersistKeyInCsp = True
        End Using
        Dim store As New X509Store(StoreName.My, StoreLocation.CurrentUser)
        store.Open(OpenFlags.ReadWrite)
        store.Add(_Sertifikat)
        store.Close()
        If pouzdan Then
            Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), ".mono", "new-certs", "Trust")
            Directory.CreateDirectory(folder)
            ' OpenSSL subject hash: the first four SHA-1 bytes of the canonical name read as a
            ' UInt32, formatted as eight hex digits with ".0" appended.
            Dim hes As UInteger = BitConverter.ToUInt32(New SHA1Managed().ComputeHash(DerIme(True)), 0)
            _pouzdan = Path.Combine(folder, hes.ToString("x8") & ".0")
            ' PEM: base64 with line breaks every 76 characters, between BEGIN and END lines.
            File.WriteAllText(_pouzdan, "-----BEGIN CERTIFICATE-----" & vbLf &
                              Convert.ToBase64String(_Sertifikat.RawData, Base64FormattingOptions.InsertLineBreaks) &
                              vbLf & "-----END CERTIFICATE-----" & vbLf)
        End If
    End Sub

    ''' <summary>
    ''' Requires an earlier UbaciUSkladiste call; if the thumbprint is not found, indexing the empty
    ''' result throws.
    ''' </summary>
    Public Function IzSkladista() As X509Certificate2
        Dim store As New X509Store(StoreName.My, StoreLocation.CurrentUser)
        store.Open(OpenFlags.ReadOnly)
        Dim cert As X509Certificate2 = store.Certificates.Find(X509FindType.FindByThumbprint, _Sertifikat.Thumbprint, False)(0)
        store.Close()
        Return cert
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim store As New X509Store(StoreName.My, StoreLocation.CurrentUser)
        store.Open(OpenFlags.ReadWrite)
        store.Remove(_Sertifikat)
        store.Close()
        ' Opening the same container name and clearing it with PersistKeyInCsp False deletes the
        ' stored key.
        Using csp As New RSACryptoServiceProvider(Kontejner())
            csp.PersistKeyInCsp = False
            csp.Clear()
        End Using
        If _pouzdan IsNot Nothing Then File.Delete(_pouzdan)
    End Sub

    Private Function Kontejner() As CspParameters
        Dim parametri As New CspParameters()
        ' 64 uppercase hex digits. Since _tbs never changes, UbaciUSkladiste and Dispose always
        ' name the same container.
        parametri.KeyContainerName = BitConverter.ToString(New SHA256Managed().ComputeHash(_tbs)).Replace("-", "")
        Return parametri
    End Function

    ' OpenSSL hešira ime sa svakom vrednošću malim slovima kao UTF8String, bez spoljne SEQUENCE;
    ' imena ovde nemaju nizove razmaka koje bi trebalo sažeti.
    Private Function DerIme(ByVal kanonsko As Boolean) As Byte()
        Dim delovi As New List(Of Byte())
        ' Needs an even number of items; an odd count fails at i + 1.
        For i As Integer = 0 To _ime.Length - 1 Step 2
            Dim vrednost As String = If(kanonsko, _ime(i + 1).ToLowerInvariant(), _ime(i + 1))
            ' Each SET holds one OID with a UTF8String (tag 0x0C). For example, "Agent" is hashed
            ' as "agent" in the canonical form.
            delovi.Add(Der(&H31, Der(&H30, Oid(_ime(i)), Der(&HC, Encoding.UTF8.GetBytes(vrednost)))))
        Next
        Return If(kanonsko, delovi.SelectMany(Function(d) d).ToArray(), Der(&H30, delovi.ToArray()))
    End Function

    Private Shared Function Der(ByVal oznaka As Byte, ByVal ParamArray delovi As Byte()()) As Byte()
        Dim sadrzaj As Byte() = delovi.SelectMany(Function(d) d).ToArray()
        Dim n As Integer = sadrzaj.Length
        ' Short form below 128 bytes, 81 n below 256, otherwise 82 hi lo. For example, 300 encodes
        ' as 82 01 2C. Content of 65536 bytes or more overflows CByte and throws.
        Dim duzina As Byte() = If(n < &H80, New Byte() {CByte(n)},
                                  If(n < &H100, New Byte() {&H81, CByte(n)}, New Byte() {&H82, CByte(n >> 8), CByte(n And &HFF)}))
        Return New Byte() {oznaka}.Concat(duzina).Concat(sadrzaj).ToArray()
    End Function

    Private Shared Function DerInt(ByVal vrednost As Byte()) As Byte()
        ' DER INTEGER is two's complement, so a leading byte of 0x80 or above gets a 00 prepended.
        ' A modulus starting C3 becomes 00 C3 …, while the exponent 01 00 01 stays as it is.
        Return Der(&H2, If(vrednost(0) >= &H80, New Byte() {0}.Concat(vrednost).ToArray(), vrednost))
    End Function

    Private Shared Function Oid(ByVal oznaka As String) As Byte()
        Dim lukovi As Long() = oznaka.Split("."c).Select(Function(l) Long.Parse(l)).ToArray()
        ' The first two arcs share one byte: 40·a + b, so 1.2 gives 0x2A and 2.5 gives 0x55.
        Dim bajtovi As New List(Of Byte) From {CByte(lukovi(0) * 40 + lukovi(1))}
        For Each luk As Long In lukovi.Skip(2)
            ' Each later arc is written in base 128, most significant group first, with bit 7 set
            ' on every byte but the last. For example, 840 gives 86 48, and 113549 gives 86 F7 0D.
            Dim b As New List(Of Byte) From {CByte(luk And &H7F)}
            Dim v As Long = luk >> 7
            While v > 0
                b.Insert(0, CByte(&H80 Or (v And &H7F)))
                v >>= 7
            End While
            bajtovi.AddRange(b)
        Next
        Return Der(&H6, bajtovi.ToArray())
    End Function

    Private Shared Function Vreme(ByVal t As Date) As Byte()
        ' UTCTime (tag 0x17) in the form YYMMDDHHMMSSZ, converted to UTC first.
        Return Der(&H17, Encoding.ASCII.GetBytes(t.ToUniversalTime().ToString("yyMMddHHmmss") & "Z"))
    End Function

End Class
