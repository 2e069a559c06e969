Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports System.Xml
Imports Logistic.Data
Imports Logistic.General
Imports Logistic.User
Imports Xunit

''' <summary>
''' Razmene programa (EPD, NAP, CD razmena, ERP) kroz njegove klase, prema lokalnim zamenama servisa
''' (stubs/Servisi) pokrenutim u procesu testa na slobodnom portu, nad test bazom. Događaji klasa
''' razmene stižu na nit koja ih je napravila; test ih pravi bez SynchronizationContext-a, pa događaji
''' dolaze sa pozadinske niti, redom.
''' </summary>
Public Class RazmenaTests
    Implements IDisposable

    ''' <summary>
    ''' Company tax number written into the settings and passed to each login, send and service call
    ''' in these tests, and compared against ResponsiblePartyCode. EPD_IzvestajPosleSlanja logs in
    ''' with a number that differs only in the last digit to get the 12004 answer.
    ''' </summary>
    Private Const PIB As String = "100200300"
    ''' <summary>
    ''' Each stub started through Pokreni is added here, and Dispose stops every one of them, so a
    ''' test does not stop its own service, even when an assertion fails midway.
    ''' </summary>
    Private _servisi As New List(Of LogisticServisi.HttpServis)
    ''' <summary>
    ''' Names of static fields of the shared module that the constructor overwrites. _ranije holds
    ''' their earlier values in the same order, and Dispose restores them by index.
    ''' </summary>
    Private Shared ReadOnly Deljena As String() = {"OsnovnaPodesavanja", "UlogovaniKorisnik", "UlogovanaOrgJed"}
    ''' <summary>
    ''' Field initializers run before the constructor body, so this snapshot captures the values
    ''' from before Postavi replaces them. xUnit builds a new instance for each test, so every test
    ''' takes its own snapshot and restores it in Dispose.
    ''' </summary>
    Private ReadOnly _ranije As Object() = Deljena.Select(Function(n) SharedPolje(n).GetValue(Nothing)).ToArray()

    ''' <summary>
    ''' Connects to the test database and puts a fixed company, logged-in user and organizational
    ''' unit RZ1 into the shared fields the program classes read. The in-memory unit gets a fresh
    ''' GUID as OJNAPID, while the database row stores an empty one.
    ''' </summary>
    Public Sub New()
        TestBaza.Povezi()
        Dim op As New clsOsnovnaPodesavanja
        op.PIBPreduzeca = PIB
        op.NazivPreduzeca = "Test d.o.o. "
        op.AdresaPreduzeca = "Beograd"
        Postavi("OsnovnaPodesavanja", op)
        Dim korisnik As New clsKorisnik With {.KorisnikID = "0101990710011", .BrojAgenta = "A-77", .PristupniKod = "PK-1"}
        Postavi("UlogovaniKorisnik", korisnik)
        Postavi("UlogovanaOrgJed", New clsOrgJed With {.OrgJedID = "RZ1", .Naziv = "Razmena", .OJNAPID = Guid.NewGuid().ToString()})
        ' Deleting first means a RZ1 row left by an aborted run is replaced, rather than
        ' duplicated or rejected by the insert.
        DBPristup.IzvrsiKomandu("DELETE FROM OrgJed WHERE OrgJedID = 'RZ1'")
        DBPristup.IzvrsiKomandu("INSERT INTO OrgJed (OrgJedID, Naziv, Mesto, OJNAPID) VALUES ('RZ1', 'Razmena', 'Beograd', '')")
    End Sub

    ''' <summary>
    ''' Stops the stubs first, then deletes the test rows, the RZ1 unit and finally restores the
    ''' shared fields to the snapshot.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each s As LogisticServisi.HttpServis In _servisi
            s.Zaustavi()
        Next
        ' Same eight tables as ObrisiDokument, but matched by pattern: LIKE 'RZ-%' catches every
        ' document number these tests create (RZ-EPD-1, RZ-NAP-1, RZ-CD-1, RZ-ERP-4 and so on) in
        ' one statement per table.
        For Each tabela As String In New String() {"Dokumentacija", "Deklaracija", "DeklaracijaNaimenovanje", "DeklaracijaObracun", "NAPPoruka", "CDRazmena", "ERPDokument", "ERPPrimalac"}
            DBPristup.IzvrsiKomandu("DELETE FROM " & tabela & " WHERE BrojDokumenta LIKE 'RZ-%'")
        Next
        DBPristup.IzvrsiKomandu("DELETE FROM OrgJed WHERE OrgJedID = 'RZ1'")
        For i As Integer = 0 To Deljena.Length - 1
            Postavi(Deljena(i), _ranije(i))
        Next
    End Sub

#Region "Pomoćne"

    ''' <summary>
    ''' Reads the shared field on every access, so it returns the settings object the constructor
    ''' installed. Tests set service addresses on that object, and the program classes see them
    ''' through the same field.
    ''' </summary>
    Private Shared ReadOnly Property Podesavanja() As clsOsnovnaPodesavanja
        Get
            Return CType(SharedPolje("OsnovnaPodesavanja").GetValue(Nothing), clsOsnovnaPodesavanja)
        End Get
    End Property

    ''' <summary>
    ''' Resolved by reflection from the assembly of clsERP. Used to invoke the module's shared
    ''' methods NadjiDeklaraciju and VratiOdgovorLogIn.
    ''' </summary>
    Private Shared Function SharedModul() As Type
        Return GetType(LogisticPro2.clsERP).Assembly.GetType("LogisticPro2.SharedModule._Shared")
    End Function

    ''' <summary>Polje modula LogisticPro2.SharedModule._Shared (modul nije javan).</summary>
    Private Shared Function SharedPolje(ByVal naziv As String) As FieldInfo
        ' Public and NonPublic are both given, so the lookup works whatever the field's
        ' accessibility. For a name that does not exist, GetField returns Nothing, and the
        ' following GetValue or SetValue then throws NullReferenceException.
        Return GetType(LogisticPro2.clsERP).Assembly.GetType("LogisticPro2.SharedModule._Shared").GetField(naziv, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
    End Function

    ''' <summary>
    ''' Synchronization context that runs posted callbacks through the form's BeginInvoke. They
    ''' therefore execute on the thread that owns the form's window handle, and only while that
    ''' thread pumps messages. Send is not overridden and keeps the base behaviour.
    ''' </summary>
    Private NotInheritable Class KontekstProzora
        Inherits SynchronizationContext
        Private ReadOnly _prozor As Control

        Public Sub New(ByVal prozor As Control)
            _prozor = prozor
        End Sub

        Public Overrides Sub Post(ByVal d As SendOrPostCallback, ByVal state As Object)
            ' BeginInvoke needs the form's handle to exist; ERP_ProzorPrenosa installs this
            ' context only around Show, which creates it. The state is wrapped in a one-element
            ' array because BeginInvoke takes its arguments as an object array.
            _prozor.BeginInvoke(d, New Object() {state})
        End Sub
    End Class

    Private Shared Sub Postavi(ByVal naziv As String, ByVal vrednost As Object)
        ' Writes a static field, so the target instance is Nothing. The value replaces
        ' program-wide state for the rest of the test, until Dispose restores it.
        SharedPolje(naziv).SetValue(Nothing, vrednost)
    End Sub

    Private Function Pokreni(Of T As LogisticServisi.HttpServis)(ByVal napravi As Func(Of String, T)) As T
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Dim servis As T = napravi("http://127.0.0.1:" & port & "/")
        servis.Pokreni()
        _servisi.Add(servis)
        Return servis
    End Function

    ''' <summary>Adresa na kojoj ništa ne sluša (zaustavljena zamena).</summary>
    Private Shared Function MrtvaAdresa() As String
        ' Gets a free port the same way as Pokreni but starts nothing on it, so connections to the
        ' returned address are refused. The failure tests point settings here.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return "http://127.0.0.1:" & port & "/"
    End Function

    ''' <summary>
    ''' Jedna razmena CarinaNAPKlijent-a sa carinom (bez SynchronizationContext-a, kao na niti programa), završena
    ''' u roku: statusne poruke, greške u prenosu i promene statusa deklaracija.
    ''' </summary>
    Private Shared Function RazmeniNAP(ByVal rok As Integer) As (Poruke As List(Of String), Greske As List(Of LogisticPro2.PrenosGreskaEventArgs), Promene As List(Of String))
        ' Three lists filled by the event handlers from the client's thread; they are read only
        ' after PrenosZaustavljen has set the end signal.
        Dim r = (Poruke:=New List(Of String), Greske:=New List(Of LogisticPro2.PrenosGreskaEventArgs), Promene:=New List(Of String))
        Dim stariKontekst As SynchronizationContext = SynchronizationContext.Current
        ' With no context to capture, the client raises its events from its own worker thread, so
        ' they can arrive while this thread is blocked in WaitOne. The earlier context is restored
        ' in Finally, even when the wait assertion fails.
        SynchronizationContext.SetSynchronizationContext(Nothing)
        Dim klijent As New LogisticPro2.CarinaNAPKlijent
        Dim kraj As New ManualResetEvent(False)
        AddHandler klijent.StatusnaPoruka, Sub(p, e) r.Poruke.Add(CStr(p))
        AddHandler klijent.GreskaUPrenosu, Sub(p, e) r.Greske.Add(e)
        AddHandler klijent.PromenjenStatusDeklaracije, Sub(p, e) r.Promene.Add(CStr(p))
        ' PrenosZaustavljen is the only completion signal. Errors are collected but do not end the
        ' wait, so a failing exchange must still stop on its own within rok milliseconds.
        AddHandler klijent.PrenosZaustavljen, Sub(p, e) kraj.Set()
        Try
            klijent.PodesiNAPKlijenta("A-77", PIB)
            klijent.RazmeniPodatkeSaCarinom()
            ' WaitOne returns False after rok milliseconds (60000 in the full exchange, 30000
            ' elsewhere), and the assertion then fails the test instead of hanging.
            Assert.True(kraj.WaitOne(rok))
        Finally
            SynchronizationContext.SetSynchronizationContext(stariKontekst)
        End Try
        Return r
    End Function

    ''' <summary>JCI u registru dokumenata, sa jednim naimenovanjem i devet redova obračuna (rubrika 47).</summary>
    Private Shared Sub NapraviJCI(ByVal broj As String)
        ' Deleting first makes the call repeatable for the same number. The document belongs to
        ' unit RZ1 and the constructor's user and has procedure 40, which
        ' CDRazmena_VazenjeDokumenta maps to type 2. It has one goods item named 'Roba', whose
        ' name EPD_SlanjeDeklaracije replaces in the declaration text.
        ObrisiDokument(broj)
        DBPristup.IzvrsiKomandu("INSERT INTO Dokumentacija (BrojDokumenta, VrstaDokumentaID, TipDokumenta, Opis, OrgJedID, KorisnikID) VALUES (@Broj, 1, 0, 'Test razmene', 'RZ1', '0101990710011')", "@Broj", broj)
        DBPristup.IzvrsiKomandu("INSERT INTO Deklaracija (BrojDokumenta, Postupak) VALUES (@Broj, 40)", "@Broj", broj)
        DBPristup.IzvrsiKomandu("INSERT INTO DeklaracijaNaimenovanje (BrojDokumenta, RedniBroj, RUB31P2) VALUES (@Broj, 1, 'Roba')", "@Broj", broj)
        ' Only the first row carries values: for i = 1 the parameters are "10", "1000" and "100",
        ' and for i = 2 to 9 all three are empty strings. Every row has payment method 'G'.
        ' EPD_PorukaSadrziIspravuISifruAkcije counts these nine rows as nine Obracun nodes.
        For i As Integer = 1 To 9
            DBPristup.IzvrsiKomandu("INSERT INTO DeklaracijaObracun (BrojDokumenta, NaimRBr, RedniBroj, Vrsta, Osnovica, Iznos, NacinPlacanja) VALUES (@Broj, 1, @RB, @Vrsta, @Osnovica, @Iznos, 'G')",
                                    "@Broj", broj, "@RB", i, "@Vrsta", IIf(i = 1, "10", ""), "@Osnovica", IIf(i = 1, "1000", ""), "@Iznos", IIf(i = 1, "100", ""))
        Next
    End Sub

    ''' <summary>
    ''' Removes one document by exact number from every table the exchanges write to, so a rerun
    ''' starts with no marks, messages or recipients left over.
    ''' </summary>
    Private Shared Sub ObrisiDokument(ByVal broj As String)
        For Each tabela As String In New String() {"Dokumentacija", "Deklaracija", "DeklaracijaNaimenovanje", "DeklaracijaObracun", "NAPPoruka", "CDRazmena", "ERPDokument", "ERPPrimalac"}
            DBPristup.IzvrsiKomandu("DELETE FROM " & tabela & " WHERE BrojDokumenta = @Broj", "@Broj", broj)
        Next
    End Sub

    ''' <summary>
    ''' Returns the raw value, which can be DBNull; NAP_RazmenaSaCarinom tests for that. The column
    ''' name is concatenated into the query, so only literal column names are passed, while the
    ''' document number goes in as a parameter.
    ''' </summary>
    Private Shared Function Polje(ByVal broj As String, ByVal kolona As String) As Object
        Return DBPristup.VratiVrednost("SELECT " & kolona & " FROM Dokumentacija WHERE BrojDokumenta = @Broj", "@Broj", broj)
    End Function

    ''' <summary>Lista za EPD samo sa datim dokumentom (baza može imati i druge označene dokumente).</summary>
    Private Shared Function ListaZaEPD(ByVal broj As String, Optional ByVal sertifikat As Boolean = False) As DSDokumentacija.vDokumentacijaDataTable
        ' Loads the certificate or the standard list with an empty user argument, then drops every
        ' row of another document. The result holds one row, lista(0), so clsEPD sends only the
        ' given document.
        Dim lista As DSDokumentacija.vDokumentacijaDataTable = IIf(sertifikat, New clsEPDUser().UcitajDeklaracijeZaEPDCert(""), New clsEPDUser().UcitajDeklaracijeZaEPDStandard(""))
        ' Select returns an array, so rows can be removed from the table while this loop runs over
        ' it. The number is placed inside single quotes in the filter expression; the test numbers
        ' contain no quote.
        For Each red As DSDokumentacija.vDokumentacijaRow In lista.Select("BrojDokumenta <> '" & broj & "'")
            lista.Rows.Remove(red)
        Next
        lista.AcceptChanges()
        Return lista
    End Function

    ''' <summary>
    ''' Pulls the session token from the login response at CusResMessage/Body/Response/Token.
    ''' SelectSingleNode returns Nothing when the path is absent, and reading InnerText then throws.
    ''' </summary>
    Private Shared Function Token(ByVal odgovor As String) As String
        Dim dok As New XmlDocument
        dok.LoadXml(odgovor)
        Return dok.SelectSingleNode("//CusResMessage/Body/Response/Token").InnerText
    End Function

#End Region

#Region "EPD"

    <Fact>
    Public Sub EPD_OznacavanjeILista()
        ' The third argument of ObeleziZaEPD is the EPD status written to the document: 1 here, 0
        ' to clear it, 2 before a standard send and 12 before a signed one.
        NapraviJCI("RZ-EPD-0")
        Dim user As New clsEPDUser
        user.ObeleziZaEPD("RZ-EPD-0", 1, 1)
        Assert.Equal(1, CInt(Polje("RZ-EPD-0", "EPDStatus")))
        ' The status must agree in three places: the Dokumentacija column, the dataset returned by
        ' UcitajDeklaracijuZaEPD, and the standard list loaded with an empty user argument.
        Assert.Equal(1, user.UcitajDeklaracijuZaEPD("RZ-EPD-0").Deklaracija(0).EPDStatus)
        Assert.Equal(1, ListaZaEPD("RZ-EPD-0").Rows.Count)
        ' The document is absent from the standard list for a different user argument and from the
        ' certificate list. Status 1 therefore places it only in the standard list loaded with an
        ' empty user argument.
        Assert.Equal(0, user.UcitajDeklaracijeZaEPDStandard("drugi korisnik").Select("BrojDokumenta = 'RZ-EPD-0'").Length)
        Assert.Equal(0, user.UcitajDeklaracijeZaEPDCert("").Select("BrojDokumenta = 'RZ-EPD-0'").Length)

        ' Status 0 takes the document off the list. A number with no document row is rejected with
        ' DataValidationException rather than ignored.
        user.ObeleziZaEPD("RZ-EPD-0", 1, 0)
        Assert.Equal(0, ListaZaEPD("RZ-EPD-0").Rows.Count)
        Assert.Throws(Of DataValidationException)(Sub() user.ObeleziZaEPD("RZ-NEMA", 1, 1))
    End Sub

    ''' <summary>
    ''' Prijava na EPD servis (posle provere licence, koja ovde ne učestvuje), pa slanje JCI označene za
    ''' prosleđivanje kroz clsEPD: odgovor servisa je na redu liste, dokument je u bazi poslat, a overa
    ''' (DRADENOR, folder koji glavni prozor zadaje pre otvaranja EPD-a) vezuje kontrolni broj za poslat tekst.
    ''' </summary>
    <Fact>
    Public Sub EPD_SlanjeDeklaracije()
        ' The form is disposed at once. Only what ProveriDRADENOR64 leaves behind is used, by the
        ' later GetJALVOLIASignetUponString calls.
        Using glavni As New LogisticPro2.frmPregled
            PregledTests.Pozovi(glavni, "ProveriDRADENOR64")
        End Using
        Dim servis = Pokreni(Function(a) New LogisticServisi.EPDServis(a))
        Podesavanja.EPDAdresa = servis.Adresa & "ElSubWS.asmx"
        NapraviJCI("RZ-EPD-1")
        Call New clsEPDUser().ObeleziZaEPD("RZ-EPD-1", 1, 2)

        ' Logs in through the web-service proxy directly, bypassing the form, and keeps the token
        ' for clsEPD.
        Dim tok As String = Token(New LogisticPro2.ElSub.ElSubWS(Podesavanja.EPDAdresa).Login("LIC-1", "lozinka", PIB))
        Dim lista As DSDokumentacija.vDokumentacijaDataTable = ListaZaEPD("RZ-EPD-1")
        Dim epd As New LogisticPro2.clsEPD(lista, "agent", "A-77", tok, PIB)
        Dim kraj As New ManualResetEvent(False)
        Dim greska As LogisticPro2.PrenosGreskaEventArgs = Nothing
        ' Success and error both release the wait. greska tells them apart, so Assert.Null after
        ' the wait proves the send ended without GreskaUPrenosu.
        AddHandler epd.PrenosObavljen, Sub(s, e) kraj.Set()
        AddHandler epd.GreskaUPrenosu, Sub(s, e)
                                           greska = e
                                           kraj.Set()
                                       End Sub
        ' The document was marked with status 2. After the stub accepts it with code 12003,
        ' EPDStatus is expected to be 3.
        epd.SaljiPodatkeStandard()
        Assert.True(kraj.WaitOne(30000))
        Assert.Null(greska)

        ' clsEPD writes the sent XML and the service response into the list row, so the row is
        ' checked as well as the database.
        Dim red As DSDokumentacija.vDokumentacijaRow = lista(0)
        Dim odgovor As New XmlDocument
        odgovor.LoadXml(red.XMLOdgovor)
        Assert.Equal("RZ-EPD-1", odgovor.SelectSingleNode("//Response/@DocumentNumber").InnerText)
        Assert.Equal("12003", odgovor.SelectSingleNode("//Response/Code").InnerText)
        ' Action code KP is in the sent declaration; EPD_PorukaSadrziIspravuISifruAkcije checks
        ' the same attribute on the transformed message.
        Assert.Contains("ActionControlCode=""KP""", red.XMLDokument)
        Assert.Equal(3, CInt(Polje("RZ-EPD-1", "EPDStatus")))

        ' Kontrolni broj za štampu: ista isprava učitana posle prihvatanja (status 3) daje broj.
        Dim user As New clsEPDUser
        Dim ds As DSDeklaracijaEPD = user.UcitajDeklaracijuZaEPD("RZ-EPD-1")
        ' Fills the declaration's payment method from the first calculation row before
        ' transforming; NapraviJCI sets that value to 'G'.
        ds.Deklaracija(0).NacinPlacanja = ds.DeklaracijaObracun(0).NacinPlacanja
        Dim xml As New XmlDocument
        xml.LoadXml(New Logistic.Biznis.clsEPDUtil().TransformisiDeklaraciju(ds, "", "Firma", PIB))
        ' NadjiDeklaraciju is invoked with the transformed document and the number, and returns
        ' the declaration text that the control number is checked against.
        Dim tekst As String = CStr(SharedModul().GetMethod("NadjiDeklaraciju").Invoke(Nothing, New Object() {xml, "RZ-EPD-1"}))
        ' The control number for the unchanged text is non-empty. Replacing 'Roba' with 'Druga
        ' roba' yields "" and LAST_ERROR reports GJSUS_STM_0, so the number is tied to the exact
        ' text.
        Assert.NotEqual("", DRADENOR.JALVOLIABox.GetJALVOLIASignetUponString(tekst, "RZ-EPD-1"))
        Assert.Equal("", DRADENOR.JALVOLIABox.GetJALVOLIASignetUponString(tekst.Replace("Roba", "Druga roba"), "RZ-EPD-1"))
        Assert.Equal("GJSUS_STM_0", DRADENOR.JALVOLIABox.LAST_ERROR())
        ' Poslat is 1 both in the list row clsEPD updated and in the database.
        Assert.Equal(1, red.Poslat)
        Assert.Equal(1, CInt(Polje("RZ-EPD-1", "Poslat")))

        ' Izveštaj o slanju (frmEPDIzvestaj) prikazuje šifru i opis odgovora.
        Using izvestaj As New LogisticPro2.frmEPDIzvestaj
            ' The form is never shown. Setting BrojDeklaracije, XMLDokument and XMLOdgovor is
            ' enough for lblSifra and lblOpis to carry the code and its description.
            Dim dokument As New XmlDocument
            dokument.LoadXml(red.XMLDokument)
            izvestaj.BrojDeklaracije = red.BrojDokumenta
            izvestaj.XMLDokument = dokument
            izvestaj.XMLOdgovor = odgovor
            Assert.StartsWith("12003", izvestaj.Controls.Find("lblSifra", True)(0).Text)
            Assert.Equal("Kontrola bez grešaka, isprava prosleđena.", izvestaj.Controls.Find("lblOpis", True)(0).Text)
        End Using
    End Sub

    ''' <summary>
    ''' Slanje iz prozora frmEPD (Pošalji) posle prijave: LogIn.txt kakav UlogujSe piše posle provere
    ''' licence, pa PosaljiPodatkeStandard; odgovor servisa je na redu liste, dokument prihvaćen u bazi.
    ''' </summary>
    <Fact>
    Public Sub EPD_SlanjeIzProzora()
        ' Same setup as EPD_SlanjeDeklaracije, but the send goes through the form's own private
        ' methods and its own list.
        Dim servis = Pokreni(Function(a) New LogisticServisi.EPDServis(a))
        Podesavanja.EPDAdresa = servis.Adresa & "ElSubWS.asmx"
        NapraviJCI("RZ-EPD-5")
        Call New clsEPDUser().ObeleziZaEPD("RZ-EPD-5", 1, 2)
        Try
            Using forma As New LogisticPro2.frmEPD
                forma.Show()
                ' IzvrsiLogovanje is private and is called through Metod. Its return value is used
                ' as the token written to LogIn.txt.
                Dim tok As String = CStr(Metod(forma, "IzvrsiLogovanje", "LIC-5", "lozinka", PIB))
                ' Line format is token|PIB|agent number|agent name, written to the current
                ' directory. The outer Finally deletes the file even when the send fails.
                IO.File.WriteAllText("LogIn.txt", tok & "|" & PIB & "|A-77|agent")
                ' The form's private standard list is trimmed in place to the one test document,
                ' so PosaljiPodatkeStandard sends only RZ-EPD-5.
                Dim lista As DSDokumentacija.vDokumentacijaDataTable = forma.GetType().GetField("_DokumentacijaStandard", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(forma)
                For Each red As DataRow In lista.Select("BrojDokumenta <> 'RZ-EPD-5'")
                    lista.Rows.Remove(red)
                Next
                lista.AcceptChanges()

                ' Poruka o grešci bi čekala korisnika: straža zatvara otvorene dijaloge.
                Dim straza As New System.Windows.Forms.Timer With {.Interval = 30000}
                AddHandler straza.Tick, Sub()
                                            straza.Stop()
                                            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                                If f IsNot forma Then f.Close()
                                            Next
                                        End Sub
                Dim posalji As Control = forma.Controls.Find("cmdPosalji", True)(0)
                Try
                    straza.Start()
                    ' PosaljiPodatkeStandard can return before the send ends. The loop pumps
                    ' messages until cmdPosalji is enabled again, which counts as completion, or
                    ' until 40 seconds pass. Assert.True(posalji.Enabled) then separates a timeout
                    ' from completion.
                    Metod(forma, "PosaljiPodatkeStandard")
                    Dim kraj As Date = Date.Now.AddSeconds(40)
                    While Not posalji.Enabled AndAlso Date.Now < kraj
                        Application.DoEvents()
                        Thread.Sleep(20)
                    End While
                Finally
                    ' The timer is stopped and disposed even if the wait throws, so it cannot
                    ' close forms belonging to a later test.
                    straza.Stop()
                    straza.Dispose()
                End Try

                Assert.True(posalji.Enabled)
                Assert.Contains("<Code>12003</Code>", lista(0).XMLOdgovor)
                Assert.Equal(1, CInt(Polje("RZ-EPD-5", "Poslat")))
                Assert.Equal(3, CInt(Polje("RZ-EPD-5", "EPDStatus")))
                forma.Close()
            End Using
        Finally
            IO.File.Delete("LogIn.txt")
        End Try
    End Sub

    ''' <summary>
    ''' Prijava, promena lozinke i odjava iz prozora frmEPD, od koraka posle provere licence
    ''' (IzvrsiLogovanje, IzvrsiPromenuLozinke, IzvrsiLogOut sa licencnim brojem kao korisnikom).
    ''' </summary>
    <Fact>
    Public Sub EPD_PrijavaLozinkaOdjava()
        Dim servis = Pokreni(Function(a) New LogisticServisi.EPDServis(a))
        Podesavanja.EPDAdresa = servis.Adresa & "ElSubWS.asmx"
        Using forma As New LogisticPro2.frmEPD
            ' VratiOdgovorLogIn turns a login or password-change result into the text shown to the
            ' user; "OK" means success.
            Dim odgovor As Func(Of String, String) = Function(t) CStr(SharedModul().GetMethod("VratiOdgovorLogIn").Invoke(Nothing, New Object() {t}))
            Dim tok As String = CStr(Metod(forma, "IzvrsiLogovanje", "LIC-9", "lozinka", PIB))
            Assert.Equal("OK", odgovor(tok))
            ' A login with a wrong password and a password change with a wrong old password each
            ' map to their error text, and a change with the right old password maps to OK. The
            ' token from the first login stays the one used after logout.
            Assert.Equal("Nekorektna lozinka.", odgovor(CStr(Metod(forma, "IzvrsiLogovanje", "LIC-9", "pogresna", PIB))))
            Assert.Equal("Greška prilikom izmene lozinke - pogrešna stara lozinka.", odgovor(CStr(Metod(forma, "IzvrsiPromenuLozinke", "LIC-9", "x", "nova", PIB))))
            Assert.Equal("OK", odgovor(CStr(Metod(forma, "IzvrsiPromenuLozinke", "LIC-9", "lozinka", "nova", PIB))))
            ' After IzvrsiLogOut with the license number as the user, SendData with the old token
            ' returns "-2" instead of accepting the message.
            Metod(forma, "IzvrsiLogOut", "LIC-9", tok)
            Dim ws As New LogisticPro2.ElSub.ElSubWS(Podesavanja.EPDAdresa)
            Assert.Equal("-2", ws.SendData("LIC-9", PIB, tok, "<CusDecMessage />"))
        End Using
    End Sub

    ''' <summary>
    ''' Calls a private instance method by name. Reflection wraps exceptions thrown by the method in
    ''' TargetInvocationException. Rethrowing the inner exception lets callers and Assert.Throws see
    ''' the method's own exception type.
    ''' </summary>
    Private Shared Function Metod(ByVal objekat As Object, ByVal naziv As String, ByVal ParamArray argumenti As Object()) As Object
        Try
            Return objekat.GetType().GetMethod(naziv, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(objekat, argumenti)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>Unos EPD licence iz prozora frmEPD (cmdLicenca): bez licence proizvođača unos se odbija.</summary>
    <Fact>
    Public Sub EPD_UnosLicence()
        Using forma As New LogisticPro2.frmEPD
            forma.Show()
            ' The click goes through the protected OnClick by reflection, which raises Click on
            ' any Control without needing a Button.
            Dim dugme As Control = forma.Controls.Find("cmdLicenca", True)(0)
            ' The first modal dialog, the license entry, gets LIC-12345 and OK, and any later
            ' dialog is cancelled. Exactly one message is expected, the failed-registration text.
            Dim poruke As List(Of String) = SaDijalozima(Sub() GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dugme, {EventArgs.Empty}),
                                                         Sub(f)
                                                             ' Single throws unless the dialog has exactly one
                                                             ' TextBox, so a changed layout fails here rather
                                                             ' than typing into the wrong box.
                                                             f.Controls.OfType(Of TextBox)().Single().Text = "LIC-12345"
                                                             f.DialogResult = DialogResult.OK
                                                         End Sub)
            Assert.Single(poruke)
            Assert.StartsWith("Neuspešna registracija!", poruke(0))
            forma.Close()
        End Using
    End Sub

    ''' <summary>Izvršava akciju i odgovara redom na njene modalne dijaloge (ostale otkazuje); vraća tekstove poruka.</summary>
    Private Shared Function SaDijalozima(ByVal akcija As Action, ByVal ParamArray odgovori() As Action(Of Form)) As List(Of String)
        ' The action runs on this thread. A modal dialog it opens runs a nested message loop, and
        ' in that loop the 100 ms timer ticks and answers the dialog. Forms already open are
        ' recorded first and never answered. With answers A and B, the first new modal form gets
        ' A, the second B, and any further one Cancel.
        Dim poruke As New List(Of String)
        Dim red As New Queue(Of Action(Of Form))(odgovori)
        Dim vidjeni As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim tajmer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler tajmer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        ' Non-modal forms are skipped. HashSet.Add returns False
                                        ' for a form already handled, so each dialog is answered
                                        ' once, even if it stays open across ticks.
                                        If Not f.Modal OrElse Not vidjeni.Add(f) Then Continue For
                                        ' Only forms with a private msgbox_text field contribute a
                                        ' text; other dialogs are answered without recording
                                        ' anything.
                                        Dim tekst As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                        If tekst IsNot Nothing Then poruke.Add(CStr(tekst.GetValue(f)))
                                        ' Setting DialogResult on a modal form closes it and
                                        ' returns control to the code that showed it.
                                        If red.Count > 0 Then red.Dequeue()(f) Else f.DialogResult = DialogResult.Cancel
                                    Next
                                End Sub
        Try
            Application.DoEvents()
            tajmer.Start()
            akcija()
        Finally
            ' Stopped in Finally, so a throwing action does not leave the timer answering dialogs
            ' opened by later code.
            tajmer.Stop()
            tajmer.Dispose()
        End Try
        Return poruke
    End Function

    ''' <summary>
    ''' Slanje elektronski potpisane isprave (kartica sertifikata): sertifikat izabran dugmetom Sertifikat
    ''' prozora frmEPD potpisuje ispravu, odgovor je na redu.
    ''' </summary>
    <Fact>
    Public Sub EPD_SlanjePotpisaneDeklaracije()
        Using s As New TestSertifikat("2.5.4.3", "Petar Petrovic", "2.5.4.5", "PNORS-0101990710011")
            s.UbaciUSkladiste(True)
            Using forma As New LogisticPro2.frmEPD
                Metod(forma, "IzaberiSertifikat")
                Assert.Equal("Petar Petrovic", forma.Controls.Find("lblAgent", True)(0).Text)
            End Using
            Dim servis = Pokreni(Function(a) New LogisticServisi.EPDCertServis(a))
            Podesavanja.EPDCertAdresa = servis.Adresa & "ElSubWS.asmx"
            ' The shared field is cleared before clsEPD is built, so no value left by an earlier
            ' test is used for this send.
            LogisticPro2.clsEPD.cws = Nothing
            NapraviJCI("RZ-EPD-4")
            ' Status 12 marks the document for the signed send. The accepted send is expected to
            ' raise it to 13, just as status 2 becomes 3 in the standard path.
            Call New clsEPDUser().ObeleziZaEPD("RZ-EPD-4", 1, 12)
            Dim lista As DSDokumentacija.vDokumentacijaDataTable = ListaZaEPD("RZ-EPD-4", True)
            Dim epd As New LogisticPro2.clsEPD(lista, "", "A-77", "", PIB)
            Dim kraj As New ManualResetEvent(False)
            Dim greska As LogisticPro2.PrenosGreskaEventArgs = Nothing
            AddHandler epd.PrenosObavljen, Sub(p, e) kraj.Set()
            AddHandler epd.GreskaUPrenosu, Sub(p, e)
                                               greska = e
                                               kraj.Set()
                                           End Sub
            epd.SaljiPodatkeCert()
            Assert.True(kraj.WaitOne(30000))
            ' The shared signer and selected certificate are cleared before the assertions, so a
            ' failed assertion does not leave them set for later tests.
            Logistic.Biznis.XAdESSigner.Current.Certificate = Nothing
            Logistic.General.clsLogisticX509.SelectedCert = Nothing
            Assert.Null(greska)
            Assert.Contains("<Code>12003</Code>", lista(0).XMLOdgovor)
            Assert.Equal(13, CInt(Polje("RZ-EPD-4", "EPDStatus")))
        End Using
    End Sub

    ''' <summary>
    ''' Izveštaj o slanju posle ponovnog otvaranja prozora frmEPD (isprava i odgovor iz baze): lista grešaka
    ''' na ekranu, Štampaj posle pregleda vodi na dijalog štampe i štampa na PDF štampač.
    ''' </summary>
    <Fact>
    Public Sub EPD_IzvestajPosleSlanja()
        Dim servis = Pokreni(Function(a) New LogisticServisi.EPDServis(a))
        Podesavanja.EPDAdresa = servis.Adresa & "ElSubWS.asmx"
        NapraviJCI("RZ-EPD-6")
        Call New clsEPDUser().ObeleziZaEPD("RZ-EPD-6", 1, 2)
        Dim tok As String = Token(New LogisticPro2.ElSub.ElSubWS(Podesavanja.EPDAdresa).Login("LIC-6", "lozinka", PIB))
        ' PIB prijave nije PIB odgovornog lica iz isprave: servis je prosleđuje sa jednom greškom (12004).
        Dim epd As New LogisticPro2.clsEPD(ListaZaEPD("RZ-EPD-6"), "agent", "A-77", tok, "100200301")
        Dim kraj As New ManualResetEvent(False)
        AddHandler epd.PrenosObavljen, Sub(p, e) kraj.Set()
        ' Either event ends the wait, and no error is checked here. The report later shows the
        ' response code 12004 and its single error row.
        AddHandler epd.GreskaUPrenosu, Sub(p, e) kraj.Set()
        epd.SaljiPodatkeStandard()
        Assert.True(kraj.WaitOne(30000))

        Dim pdf As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "PDF")
        ' One second is subtracted, so a PDF written in the same second as this line still counts
        ' as newer. Only files written from this point on are accepted.
        Dim pocetak As Date = Date.Now.AddSeconds(-1)
        ' The sentinels "" and -1 make the later assertions fail if the report dialog never
        ' appeared.
        Dim sifra As String = "", redova As Integer = -1
        Using forma As New LogisticPro2.frmEPD
            forma.Show()
            Dim grid As DataGridView = CType(forma.Controls.Find("dtgvEPDStandard", True)(0), DataGridView)
            grid.ClearSelection()
            ' Exactly one grid row must be bound to RZ-EPD-6. It is selected alone before
            ' PrikaziIzvestaj runs.
            grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("BrojDokumenta")) = "RZ-EPD-6").Selected = True
            ' The three answers handle, in order, the report form, the print preview and the print
            ' dialog; pressing the dialog's AcceptButton prints to the PDF printer.
            Dim poruke As List(Of String) = SaDijalozima(Sub() Metod(forma, "PrikaziIzvestaj"),
                                                         Sub(izvestaj)
                                                             sifra = izvestaj.Controls.Find("lblSifra", True)(0).Text
                                                             redova = CType(izvestaj.Controls.Find("dtgListaGresaka", True)(0), DataGrid).VisibleRowCount
                                                             Dim stampaj As Control = izvestaj.Controls.Find("cmdStampaj", True)(0)
                                                             ' The print click and the close are posted through
                                                             ' BeginInvoke, so they run after this timer tick
                                                             ' returns. The preview and print dialog the click
                                                             ' opens are then met by later ticks and get the next
                                                             ' two answers.
                                                             izvestaj.BeginInvoke(New Action(Sub()
                                                                                                 stampaj.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(stampaj, {EventArgs.Empty})
                                                                                                 izvestaj.Close()
                                                                                             End Sub))
                                                         End Sub,
                                                         Sub(pregled) pregled.Close(),
                                                         Sub(dijalog) dijalog.AcceptButton.PerformClick())
            ' Empty because only forms with msgbox_text add texts, so no message box appeared
            ' along the way.
            Assert.Empty(poruke)
            forma.Close()
        End Using
        Assert.StartsWith("12004", sifra)
        Assert.Equal(1, redova)
        Dim stampano As Date = Date.Now.AddSeconds(30)
        ' Printing completes outside the form. Polls the Personal/PDF folder every 200 ms, for up
        ' to 30 s, for a PDF newer than pocetak.
        While Not IO.Directory.GetFiles(pdf, "*.pdf").Any(Function(f) IO.File.GetLastWriteTime(f) > pocetak) AndAlso Date.Now < stampano
            Thread.Sleep(200)
        End While
        Assert.Contains(IO.Directory.GetFiles(pdf, "*.pdf"), Function(f) IO.File.GetLastWriteTime(f) > pocetak)
    End Sub

    <Fact>
    Public Sub EPD_ZaustavljenServisDajeGresku()
        ' Nothing listens at this address, so the send must end in GreskaUPrenosu with a non-empty
        ' description, and Poslat stays 0. The token value is never checked by a service.
        Podesavanja.EPDAdresa = MrtvaAdresa() & "ElSubWS.asmx"
        NapraviJCI("RZ-EPD-2")
        Call New clsEPDUser().ObeleziZaEPD("RZ-EPD-2", 1, 2)
        Dim epd As New LogisticPro2.clsEPD(ListaZaEPD("RZ-EPD-2"), "agent", "A-77", "token", PIB)
        Dim kraj As New ManualResetEvent(False)
        Dim greska As LogisticPro2.PrenosGreskaEventArgs = Nothing
        AddHandler epd.GreskaUPrenosu, Sub(s, e)
                                           greska = e
                                           kraj.Set()
                                       End Sub
        AddHandler epd.PrenosObavljen, Sub(s, e) kraj.Set()
        epd.SaljiPodatkeStandard()
        Assert.True(kraj.WaitOne(30000))
        Assert.NotNull(greska)
        Assert.NotEqual("", greska.Opis)
        Assert.Equal(0, CInt(Polje("RZ-EPD-2", "Poslat")))
    End Sub

    <Fact>
    Public Sub EPD_PorukaSadrziIspravuISifruAkcije()
        NapraviJCI("RZ-EPD-3")
        Dim user As New clsEPDUser
        user.ObeleziZaEPD("RZ-EPD-3", 1, 2)
        Dim xml As New XmlDocument
        ' The message is built with submitter A-77 and company name 'Firma'. The declaration
        ' element is the first child of MessageFunction.
        xml.LoadXml(New Logistic.Biznis.clsEPDUtil().TransformisiDeklaraciju(user.UcitajDeklaracijuZaEPD("RZ-EPD-3"), "A-77", "Firma", PIB))
        Dim isprava As XmlNode = xml.SelectSingleNode("//CusDecMessage/Body/MessageFunction/*[1]")
        Assert.Equal("KP", isprava.Attributes("ActionControlCode").Value)
        Assert.Equal("RZ-EPD-3", isprava.Attributes("DocumentNumber").Value)
        Assert.Equal(PIB, xml.SelectSingleNode("//ResponsiblePartyCode").InnerText)
        ' Nine Obracun nodes under Naimenovanje, one for each calculation row NapraviJCI inserts,
        ' including the eight empty ones.
        Assert.Equal(9, isprava.SelectNodes("Naimenovanje/Obracun").Count)
        ' Status dokumenta i podnosilac nisu deo isprave: isti tekst pre i posle prihvatanja.
        Assert.Null(isprava.SelectSingleNode(".//EPDStatus"))
        Assert.DoesNotContain("A-77", isprava.OuterXml)
    End Sub

#End Region

#Region "NAP"

    ''' <summary>
    ''' clsNAPUtil čita XSL iz ../Pomocni pored foldera programa; kad ga tamo nema (izlaz testova je
    ''' drugi folder), test ga kopira iz Pomocni repozitorijuma i vraća folder koji je napravio.
    ''' </summary>
    Private Shared Function PostaviPomocni() As String
        ' The target is Pomocni next to the program folder. An empty return means the file was
        ' already there and nothing has to be removed afterwards.
        Dim cilj As String = IO.Path.GetFullPath(IO.Path.Combine(GeneralFunctions.AppPutanja, "..", "Pomocni"))
        If IO.File.Exists(IO.Path.Combine(cilj, "DeclarationToNAPCusDec.xsl")) Then Return ""
        Dim folder As New IO.DirectoryInfo(GeneralFunctions.AppPutanja)
        ' Climbs from the program folder until a parent holds Pomocni with the file. If no
        ' ancestor does, Parent becomes Nothing and the loop throws.
        While Not IO.File.Exists(IO.Path.Combine(folder.FullName, "Pomocni", "DeclarationToNAPCusDec.xsl"))
            folder = folder.Parent
        End While
        IO.Directory.CreateDirectory(cilj)
        IO.File.Copy(IO.Path.Combine(folder.FullName, "Pomocni", "DeclarationToNAPCusDec.xsl"), IO.Path.Combine(cilj, "DeclarationToNAPCusDec.xsl"))
        Return cilj
    End Function

    <Fact>
    Public Sub NAP_RazmenaSaCarinom()
        ' Only a folder this test created is deleted, recursively, and it is deleted even when the
        ' exchange fails.
        Dim pomocni As String = PostaviPomocni()
        Try
            RazmenaSaCarinom()
        Finally
            If pomocni <> "" Then IO.Directory.Delete(pomocni, True)
        End Try
    End Sub

    Private Sub RazmenaSaCarinom()
        Using s As New TestSertifikat("2.5.4.3", "Petar Petrovic", "2.5.4.5", "PNORS-0101990710011")
            ' The test certificate becomes the NAP signing certificate for the exchange and is
            ' cleared at the end.
            s.UbaciUSkladiste(False)
            Logistic.Biznis.clsX509NAP.Current.Certificate = s.IzSkladista()
            Dim servis = Pokreni(Function(a) New LogisticServisi.NAPServis(a))
            Podesavanja.NAPServiceURL = servis.Adresa.TrimEnd("/"c)
            Podesavanja.NAPApplicationID = "APP-1"
            NapraviJCI("RZ-NAP-1")
            Dim napUser As New clsEPDNAPUser
            ' Marking for NAP without a submitter number is rejected; with A-77 the status becomes
            ' PROS.
            Assert.Throws(Of DataValidationException)(Sub() napUser.ObeleziZaEPD("RZ-NAP-1", 1, 12, ""))
            napUser.ObeleziZaEPD("RZ-NAP-1", 1, 12, "A-77")
            Assert.Equal("PROS", CStr(Polje("RZ-NAP-1", "NAPStatus")))

            Dim razmena = RazmeniNAP(60000)
            Dim poruke As List(Of String) = razmena.Poruke, promene As List(Of String) = razmena.Promene

            ' Errors are turned into "Info Opis" strings, so a failing assertion lists them.
            Assert.Empty(razmena.Greske.Select(Function(g) g.Info & " " & g.Opis))
            Assert.Contains("Dokument RZ-NAP-1: poslat (PROS).", poruke)
            Assert.Contains("KRAJ PRENOSA", poruke)
            Assert.Single(promene)
            ' Exactly one status change, in the form number|PRIMLJEN|four digits-six digits|.
            ' Split on "|" gives four parts, and part 2 is the control number, which must equal
            ' NAPBrojKontrolnik.
            Assert.Matches("^RZ-NAP-1\|PRIMLJEN\|\d{4}-\d{6}\|$", promene(0))
            Assert.Equal("PRIMLJEN", CStr(Polje("RZ-NAP-1", "NAPStatus")))
            Assert.Equal(promene(0).Split("|"c)(2), CStr(Polje("RZ-NAP-1", "NAPBrojKontrolnik")))
            Assert.False(IsDBNull(Polje("RZ-NAP-1", "NAPDatumKontrole")))
            ' Exactly one NAPPoruka row for the document, with result OK and a pickup date set.
            Assert.Equal(1, CInt(DBPristup.VratiVrednost("SELECT COUNT(*) FROM NAPPoruka WHERE BrojDokumenta = 'RZ-NAP-1' AND Rezultat = 'OK' AND DatumPreuzimanja IS NOT NULL")))

            ' ResetujStatusNAP clears the NAP flag to 0.
            napUser.ResetujStatusNAP("RZ-NAP-1", 1)
            Assert.Equal(0, CInt(Polje("RZ-NAP-1", "NAP")))
            Logistic.Biznis.clsX509NAP.Current.Certificate = Nothing
        End Using
    End Sub

    ''' <summary>Zaustavljena zamena NAP servisa: razmena javlja grešku programa i završava prenos.</summary>
    <Fact>
    Public Sub NAP_ZaustavljenServisDajeGresku()
        ' The certificate is cleared in Finally, so even an exchange that times out leaves no NAP
        ' certificate for later tests.
        Using s As New TestSertifikat("2.5.4.3", "Petar Petrovic", "2.5.4.5", "PNORS-0101990710011")
            s.UbaciUSkladiste(False)
            Logistic.Biznis.clsX509NAP.Current.Certificate = s.IzSkladista()
            Podesavanja.NAPServiceURL = MrtvaAdresa().TrimEnd("/"c)
            Dim greske As List(Of LogisticPro2.PrenosGreskaEventArgs)
            Try
                greske = RazmeniNAP(30000).Greske
            Finally
                Logistic.Biznis.clsX509NAP.Current.Certificate = Nothing
            End Try
            ' Errors are collected, not thrown. The refused connection must appear as GREŠKA U
            ' RAZMENI SA CARINOM with a description.
            Assert.Contains(greske, Function(g) g.Info = "GREŠKA U RAZMENI SA CARINOM" AndAlso g.Opis <> "")
        End Using
    End Sub

    ''' <summary>
    ''' NAP EULA iz kontekstnog menija glavnog prozora, dva puta: prihvaćena, potpisana sertifikatom korisnika
    ''' (serijski broj iz podešavanja korisnika) i primljena na servisu kao poruka 401. Razmena sa carinom
    ''' posle toga se završava: EULA ne zadržava veze sa servisom.
    ''' </summary>
    <Fact>
    Public Sub NAP_DveEULAIzGlavnogProzoraPaRazmena()
        Using s As New TestSertifikat("2.5.4.3", "Petar Petrovic", "2.5.4.5", "PNORS-0101990710011")
            s.UbaciUSkladiste(False)
            Dim servis = Pokreni(Function(a) New LogisticServisi.NAPServis(a))
            Podesavanja.NAPServiceURL = servis.Adresa.TrimEnd("/"c)
            Podesavanja.NAPApplicationID = "APP-1"
            ' The logged-in user's certificate serial number is set to the test certificate's.
            CType(SharedPolje("UlogovaniKorisnik").GetValue(Nothing), clsKorisnik).SNSertifikat = s.Sertifikat.SerialNumber
            Dim odgovoreno As Boolean
            Dim poruke As New List(Of String)
            Using glavni As New LogisticPro2.frmPregled
                ' Reading Handle creates the main form's window without showing it.
                Dim prozor As IntPtr = glavni.Handle
                Dim stavka As ToolStripMenuItem = CType(PregledTests.Kontrola(glavni, "cmnuNAPEULA"), ToolStripMenuItem)
                For i As Integer = 1 To 2
                    ' odgovoreno is reset for each round. The action clicks the menu item, then
                    ' pumps messages until the confirmation has been answered or 30 s pass,
                    ' because the click can return before that message appears.
                    odgovoreno = False
                    poruke.AddRange(SaDijalozima(Sub()
                                                     stavka.PerformClick()
                                                     Dim kraj As Date = Date.Now.AddSeconds(30)
                                                     While Not odgovoreno AndAlso Date.Now < kraj
                                                         Application.DoEvents()
                                                         Thread.Sleep(20)
                                                     End While
                                                 End Sub,
                                                 Sub(eula)
                                                     ' Answer for the EULA form: tick acceptance and
                                                     ' press OK. The next modal form is the confirmation,
                                                     ' whose answer sets odgovoreno.
                                                     CType(eula.Controls.Find("chkEULA", True)(0), CheckBox).Checked = True
                                                     CType(eula.Controls.Find("cmdOk", True)(0), IButtonControl).PerformClick()
                                                 End Sub,
                                                 Sub(poruka)
                                                     odgovoreno = True
                                                     poruka.DialogResult = DialogResult.OK
                                                 End Sub))
                Next
            End Using
            ' One confirmation per round, both with the same text.
            Assert.Equal({"EULA je potpisana i poslata carini.", "EULA je potpisana i poslata carini."}, poruke)

            Dim statusi As List(Of String)
            Try
                ' The exchange after the two EULAs must run to its end; a 'Preuzetih odgovora: '
                ' status line shows it got that far. The NAP certificate is cleared in Finally.
                statusi = RazmeniNAP(30000).Poruke
            Finally
                Logistic.Biznis.clsX509NAP.Current.Certificate = Nothing
            End Try
            Assert.Contains(statusi, Function(t) t.StartsWith("Preuzetih odgovora: "))
        End Using
    End Sub

#End Region

#Region "CD razmena"

    ''' <summary>Nevažeća JCI: razmena je javlja servisu, koji je posle toga više ne autorizuje.</summary>
    <Fact>
    Public Sub CDRazmena_VazenjeDokumenta()
        Dim servis = Pokreni(Function(a) New LogisticServisi.CDExchangeServis(a))
        Podesavanja.CDExchangeURL = servis.Adresa & "LPSCDWS.asmx"
        NapraviJCI("RZ-CD-1")
        Dim user As New clsCDExchangeUser
        ' Procedure 40 maps to document type 2 and procedure 10 to type 1; the JCI from NapraviJCI
        ' has procedure 40.
        Assert.Equal(2, user.GetCustDocType(40))
        Assert.Equal(1, user.GetCustDocType(10))
        ' Cancelling a known document is accepted, and an unknown number is rejected.
        user.CancelCustDoc("RZ-CD-1")
        Assert.Throws(Of DataValidationException)(Sub() user.CancelCustDoc("RZ-NEMA"))

        ' The manager is one shared instance, so the exchange is stopped and the handler removed
        ' in Finally. Otherwise this test's handler would keep receiving events later.
        Dim menadzer As LogisticPro2.clsCDExchangeManager = LogisticPro2.clsCDExchangeManager.GetInstance()
        ' Starts at Error, so only an OK reported by the manager passes. The first event of any
        ' kind ends the wait, and its value is the one asserted.
        Dim stanje As LogisticPro2.CDExchangeMessages = LogisticPro2.CDExchangeMessages.Error
        Dim kraj As New ManualResetEvent(False)
        Dim javi As LogisticPro2.clsCDExchangeManager.ServiceErrorEventEventHandler = Sub(p)
                                                                                         stanje = p
                                                                                         kraj.Set()
                                                                                     End Sub
        AddHandler menadzer.ServiceErrorEvent, javi
        Try
            menadzer.StartExchange()
            Assert.True(kraj.WaitOne(30000))
        Finally
            menadzer.StopExchange()
            RemoveHandler menadzer.ServiceErrorEvent, javi
        End Try
        Assert.Equal(LogisticPro2.CDExchangeMessages.OK, stanje)
        ' After the exchange the cancellation is marked as sent in CDRazmena, and the service
        ' returns 0 when asked to authorize the document.
        Assert.Equal(1, CInt(DBPristup.VratiVrednost("SELECT Poslat FROM CDRazmena WHERE BrojDokumenta = 'RZ-CD-1'")))
        Dim ws As New LogisticPro2.sollenex.cd.ws.LPSCDWS With {.Url = Podesavanja.CDExchangeURL}
        Assert.Equal(0, ws.AuthorizeCustDoc(PIB, "RZ-CD-1", "RZ1", "40"))
    End Sub

    <Fact>
    Public Sub CDRazmena_BezVeze()
        Podesavanja.CDExchangeURL = MrtvaAdresa() & "LPSCDWS.asmx"
        ' Nothing listens at the address, so TestConnection returns False and CheckClient reports
        ' NoConnection.
        Dim klijent As New LogisticPro2.clsCDExchangeClient
        Assert.False(klijent.TestConnection())
        Assert.Equal(LogisticPro2.CDExchangeMessages.NoConnection, klijent.CheckClient())
    End Sub

#End Region

#Region "ERP"

    ''' <summary>
    ''' Same pattern as RazmeniNAP: with no context, clsERP raises events from its worker thread
    ''' while this thread waits for ZavrsetakPrenosa. Each event's Odgovor goes to dnevnik, and the
    ''' result is False only if LogovanjeGreska was raised. ERP_BezLozinkeIBezServisa shows that a
    ''' failed login still ends with ZavrsetakPrenosa.
    ''' </summary>
    Private Shared Function PokreniERP(ByVal dnevnik As List(Of String)) As Boolean
        Dim stariKontekst As SynchronizationContext = SynchronizationContext.Current
        SynchronizationContext.SetSynchronizationContext(Nothing)
        Dim erp As New LogisticPro2.clsERP
        Dim kraj As New ManualResetEvent(False)
        Dim greska As Boolean = False
        AddHandler erp.PocetakPrenosa, Sub(s, e) dnevnik.Add(e.Odgovor)
        AddHandler erp.PosaoZapocet, Sub(s, e) dnevnik.Add(e.Odgovor)
        AddHandler erp.PosaoUspesnoObavljen, Sub(s, e) dnevnik.Add(e.Odgovor)
        AddHandler erp.PosaoGreska, Sub(s, e) dnevnik.Add(e.Odgovor)
        AddHandler erp.LogovanjeGreska, Sub(s, e)
                                            dnevnik.Add(e.Odgovor)
                                            greska = True
                                        End Sub
        AddHandler erp.ZavrsetakPrenosa, Sub(s, e) kraj.Set()
        Try
            erp.StartujPrenos()
            Assert.True(kraj.WaitOne(30000))
        Finally
            SynchronizationContext.SetSynchronizationContext(stariKontekst)
        End Try
        Return Not greska
    End Function

    <Fact>
    Public Sub ERP_PrenosDokumenata()
        Dim servis = Pokreni(Function(a) New LogisticServisi.ERPServis(a))
        Podesavanja.ERPAdresa = servis.Adresa & "LogisticERP.asmx"
        ' The password is stored encrypted with the shared key Kljuc, the form in which the
        ' settings hold it. An empty value is what ERP_BezLozinkeIBezServisa uses to get the
        ' missing-password message.
        Podesavanja.ERPLozinka = New LogisticPro2.CryptoClass().Encrypt("erp-lozinka", CStr(SharedPolje("Kljuc").GetValue(Nothing)))
        NapraviJCI("RZ-ERP-1")
        Dim user As New clsERPUser
        ' Marking passes the current Izmena value and returns it incremented. With Izmena 5 the
        ' call returns 6, and a second call that still passes 5 is refused with
        ' DataValidationException.
        Dim izmena As Integer = CInt(DBPristup.VratiVrednost("SELECT Izmena FROM Deklaracija WHERE BrojDokumenta = 'RZ-ERP-1'"))
        Assert.Equal(izmena + 1, user.ObeleziDokumentZaERP("RZ-ERP-1", 1, izmena))
        ' A Function lambda is used because ObeleziDokumentZaERP returns a value.
        Assert.Throws(Of DataValidationException)(Function() user.ObeleziDokumentZaERP("RZ-ERP-1", 1, izmena))

        Dim dnevnik As New List(Of String)
        Assert.True(PokreniERP(dnevnik))
        Assert.Contains(dnevnik, Function(l) l.Contains("Dokument RZ-ERP-1 poslat."))
        Assert.Equal(1, CInt(DBPristup.VratiVrednost("SELECT Poslat FROM ERPDokument WHERE BrojDokumenta = 'RZ-ERP-1'")))
    End Sub

    ''' <summary>Prozor ERP prenosa pokreće prenos pri otvaranju i ispisuje dnevnik sa niti prozora.</summary>
    <Fact>
    Public Sub ERP_ProzorPrenosa()
        Dim servis = Pokreni(Function(a) New LogisticServisi.ERPServis(a))
        Podesavanja.ERPAdresa = servis.Adresa & "LogisticERP.asmx"
        Podesavanja.ERPLozinka = New LogisticPro2.CryptoClass().Encrypt("erp-lozinka", CStr(SharedPolje("Kljuc").GetValue(Nothing)))
        NapraviJCI("RZ-ERP-3")
        Call New clsERPUser().ObeleziDokumentZaERP("RZ-ERP-3", 1, CInt(DBPristup.VratiVrednost("SELECT Izmena FROM Deklaracija WHERE BrojDokumenta = 'RZ-ERP-3'")))

        Dim stariKontekst As SynchronizationContext = SynchronizationContext.Current
        ' The form starts the transfer during Show, so the context must be in place before Show.
        ' It is needed only there and is restored right after.
        Using forma As New LogisticPro2.frmERP
            ' Kao u programu: događaji prenosa stižu na nit prozora. Mono-ov WindowsFormsSynchronizationContext ih šalje
            ' na nit prve kontrole u procesu, koja u testovima nije uvek ova; ovaj kontekst ih šalje kroz prozor.
            SynchronizationContext.SetSynchronizationContext(New KontekstProzora(forma))
            Try
                forma.Show()
            Finally
                SynchronizationContext.SetSynchronizationContext(stariKontekst)
            End Try
            Dim naslov As Control = forma.Controls.Find("lblNaslov", True)(0)
            Dim kraj As Date = Date.Now.AddSeconds(30)
            ' Events arrive through BeginInvoke, so they run only while this thread pumps
            ' messages. The loop pumps until the title reports completion or 30 s pass.
            While naslov.Text <> "PRENOS PODATAKA ZAVRŠEN." AndAlso Date.Now < kraj
                Application.DoEvents()
                Thread.Sleep(20)
            End While
            Dim dnevnik As String = forma.Controls.Find("rchIzvestajERP", True)(0).Text
            Assert.Equal("PRENOS PODATAKA ZAVRŠEN.", naslov.Text)
            Assert.Contains("Dokument RZ-ERP-3 poslat.", dnevnik)
            Assert.Contains("KRAJ PRENOSA PODATAKA", dnevnik)
            ' cmdIzlaz is enabled once the transfer has finished.
            Assert.True(forma.Controls.Find("cmdIzlaz", True)(0).Enabled)
            forma.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ERP_BezLozinkeIBezServisa()
        Dim servis = Pokreni(Function(a) New LogisticServisi.ERPServis(a))
        Podesavanja.ERPAdresa = servis.Adresa & "LogisticERP.asmx"
        ' With an empty password, login fails before any document is sent and the log gets the
        ' missing-password line.
        Podesavanja.ERPLozinka = ""
        Dim dnevnik As New List(Of String)
        Assert.False(PokreniERP(dnevnik))
        Assert.Contains(dnevnik, Function(l) l.Contains("GRESKA: Lozinka nije zadata."))

        ' The password stays empty for the second run. With the service unreachable, the log must
        ' contain a line starting with the login-failure text.
        Podesavanja.ERPAdresa = MrtvaAdresa() & "LogisticERP.asmx"
        dnevnik.Clear()
        Assert.False(PokreniERP(dnevnik))
        Assert.Contains(dnevnik, Function(l) l.StartsWith("Prijava na ERP servis nije uspela!"))
    End Sub

    ''' <summary>
    ''' Dokument sa primaocem RZ2: ERP ga ne vraća pošiljaocu RZ1, a prenos jedinice RZ2 (njena baza još nema
    ''' dokument) ga upisuje u registar kao eksterni i javlja u dnevniku.
    ''' </summary>
    <Fact>
    Public Sub ERP_PrijemDokumenta()
        Dim servis = Pokreni(Function(a) New LogisticServisi.ERPServis(a))
        Podesavanja.ERPAdresa = servis.Adresa & "LogisticERP.asmx"
        Podesavanja.ERPLozinka = New LogisticPro2.CryptoClass().Encrypt("erp-lozinka", CStr(SharedPolje("Kljuc").GetValue(Nothing)))
        NapraviJCI("RZ-ERP-4")
        Dim user As New clsERPUser
        ' Recipient RZ2 is saved before marking. The first run, as RZ1, receives nothing.
        user.SnimiPrimaocaZaDokument("RZ-ERP-4", "RZ2", 1)
        user.ObeleziDokumentZaERP("RZ-ERP-4", 1, CInt(DBPristup.VratiVrednost("SELECT Izmena FROM Deklaracija WHERE BrojDokumenta = 'RZ-ERP-4'")))
        Dim dnevnik As New List(Of String)
        Assert.True(PokreniERP(dnevnik))
        Assert.Contains(dnevnik, Function(l) l.Contains("Dokumenata za prijem: 0"))

        ' Removing the register row makes the database look like RZ2's, which lacks the document,
        ' while the other tables keep their rows. Switching the shared unit to RZ2 makes the
        ' second run receive as that unit; Dispose restores it.
        DBPristup.IzvrsiKomandu("DELETE FROM Dokumentacija WHERE BrojDokumenta = 'RZ-ERP-4'")
        Postavi("UlogovanaOrgJed", New clsOrgJed With {.OrgJedID = "RZ2", .Naziv = "Prijem"})
        dnevnik.Clear()
        Assert.True(PokreniERP(dnevnik))
        Assert.Contains(dnevnik, Function(l) l.Contains("Dokument RZ-ERP-4 primljen."))
        ' The received document has type 2, belongs to RZ2 and keeps the description NapraviJCI
        ' gave it.
        Assert.Equal(2, CInt(Polje("RZ-ERP-4", "TipDokumenta")))
        Assert.Equal("RZ2", CStr(Polje("RZ-ERP-4", "OrgJedID")))
        Assert.Equal("Test razmene", CStr(Polje("RZ-ERP-4", "Opis")))
    End Sub

    <Fact>
    Public Sub ERP_PrimaociDokumenta()
        NapraviJCI("RZ-ERP-2")
        Dim user As New clsERPUser
        ' Saving the same recipient twice leaves one row, named like the RZ1 unit the constructor
        ' sets up. Looked up as an order, the document has no recipients.
        user.SnimiPrimaocaZaDokument("RZ-ERP-2", "RZ1", 1)
        user.SnimiPrimaocaZaDokument("RZ-ERP-2", "RZ1", 1)
        Dim primaoci As DSERPPrimalac = user.UcitajPrimaoceZaDokument("RZ-ERP-2")
        Assert.Equal(1, primaoci.vERPPrimalac.Count)
        Assert.Equal("Razmena", primaoci.vERPPrimalac(0).Naziv)
        Assert.Equal(0, user.UcitajPrimaoceZaNalog("RZ-ERP-2").vERPPrimalac.Count)
    End Sub

#End Region

#Region "Ažuriranje"

    ''' <summary>Provera nove verzije kroz klijenta servisa za ažuriranje (adresa iz podešavanja).</summary>
    <Fact>
    Public Sub Azuriranje_ProveraVerzije()
        Dim servis = Pokreni(Function(a) New LogisticServisi.UpdateServis(a))
        Podesavanja.UpdateServiceURL = servis.Adresa & "LM2007UpdateWS.asmx"
        Dim klijent As New LogisticPro2.clsUpdateServiceClient
        Assert.Equal(1, klijent.LMUpdateWS.GetClientType(PIB, "RZ1", "K1"))
        Assert.Equal(0, klijent.LMUpdateWS.GetClientType(PIB, "RZ1", ""))
        Assert.Equal("", klijent.LMUpdateWS.GetUpdateFileName(1, "999.0.0.0"))
        ' The same client object then throws WebException, so LMUpdateWS picks up the changed URL
        ' after the client was built.
        Podesavanja.UpdateServiceURL = MrtvaAdresa() & "LM2007UpdateWS.asmx"
        Assert.Throws(Of WebException)(Function() klijent.LMUpdateWS.GetClientType(PIB, "RZ1", "K1"))
    End Sub

    ''' <summary>Provera verzije iz programa (CheckUpdateVersion): neregistrovan klijent, pa registrovan sa tekućom verzijom.</summary>
    <Fact>
    Public Sub Azuriranje_ProveraIzPrograma()
        Dim servis = Pokreni(Function(a) New LogisticServisi.UpdateServis(a))
        Podesavanja.UpdateServiceURL = servis.Adresa & "LM2007UpdateWS.asmx"
        Dim klijent As New LogisticPro2.clsUpdateServiceClient
        ' BrojKlijenta is not among the fields Dispose restores, so it is set to "" here and again
        ' in Finally.
        Postavi("BrojKlijenta", "")
        ' No answers are given, so each message box is cancelled and its text recorded. Exactly
        ' one message is expected per check.
        Assert.Equal({"Klijent nije registrovan na servisu za ažuriranje!"}, SaDijalozima(AddressOf klijent.CheckUpdateVersion))
        Try
            Postavi("BrojKlijenta", "K1")
            Assert.Equal({"Imate najnoviju verziju programa."}, SaDijalozima(AddressOf klijent.CheckUpdateVersion))
        Finally
            Postavi("BrojKlijenta", "")
        End Try
    End Sub

#End Region

#Region "Izveštaj o slanju"

    ''' <summary>
    ''' Odgovor čiji Response nema atribut DocumentNumber: lista grešaka ipak prikazuje greške isprave.
    ''' </summary>
    <Fact>
    Public Sub EPD_IzvestajResponseBezBrojaDokumenta()
        Dim odgovor As New XmlDocument
        ' Code 12002 with one ErrorResponse for RZ-EPD-7; the Response element carries no
        ' DocumentNumber.
        odgovor.LoadXml("<CusResMessage><Body><Response><Code>12002</Code><Description>Kontrola završena, postoje greške.</Description></Response>" &
                        "<ErrorResponse DocumentNumber=""RZ-EPD-7"" GoodsItemNumber=""1"" DeclarationBoxNumber=""33"" MessageNumber=""415""><severity>NG</severity><text>Tarifni broj</text></ErrorResponse></Body></CusResMessage>")
        Using izvestaj As New LogisticPro2.frmEPDIzvestaj
            izvestaj.BrojDeklaracije = "RZ-EPD-7"
            izvestaj.XMLOdgovor = odgovor
            ' Shown before the grid is read, unlike EPD_SlanjeDeklaracije. Cell (0, 2) of the only
            ' visible row holds the error text.
            izvestaj.Show()
            Dim grid As DataGrid = CType(izvestaj.Controls.Find("dtgListaGresaka", True)(0), DataGrid)
            Assert.Equal(1, grid.VisibleRowCount)
            Assert.Equal("Tarifni broj", CStr(grid(0, 2)))
        End Using
    End Sub

#End Region

End Class
