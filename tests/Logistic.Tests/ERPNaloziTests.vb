Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports Logistic.Data
Imports Logistic.General
Imports Logistic.User
Imports Xunit

''' <summary>
''' Nalozi spoljnoj službi u ERP prenosu (clsERP) prema zameni ERP servisa pokrenutoj u procesu testa:
''' jedinica EN1 je carina naloga komercijale EN2 i komercijala svog naloga ka carini EN2.
''' </summary>
Public Class ERPNaloziTests
    Implements IDisposable

    ''' <summary>
    ''' These are the names of the shared static fields the constructor overwrites. Dispose puts
    ''' their earlier values back in the same order.
    ''' </summary>
    Private Shared ReadOnly Deljena As String() = {"OsnovnaPodesavanja", "UlogovanaOrgJed"}
    ''' <summary>
    ''' A field initializer runs before the constructor body, so this captures the values as they
    ''' were before the test replaced them.
    ''' </summary>
    Private ReadOnly _ranije As Object() = Deljena.Select(Function(n) SharedPolje(n).GetValue(Nothing)).ToArray()
    Private _servis As LogisticServisi.ERPServis

    Public Sub New()
        TestBaza.Povezi()
        ' Binding to port 0 lets the operating system choose a free port. The listener is stopped
        ' at once so the ERP service can bind that port itself.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        _servis = New LogisticServisi.ERPServis("http://127.0.0.1:" & port & "/")
        _servis.Pokreni()
        Dim op As New clsOsnovnaPodesavanja
        op.ERPAdresa = _servis.Adresa & "LogisticERP.asmx"
        ' The settings get the password encrypted with the shared Kljuc field, and their address
        ' points at the service running inside the test process.
        op.ERPLozinka = New LogisticPro2.CryptoClass().Encrypt("erp-lozinka", CStr(SharedPolje("Kljuc").GetValue(Nothing)))
        SharedPolje("OsnovnaPodesavanja").SetValue(Nothing, op)
        ' The test runs as unit EN1. The orders below use EN2 as the other side and EN3 as the
        ' executor.
        SharedPolje("UlogovanaOrgJed").SetValue(Nothing, New clsOrgJed With {.OrgJedID = "EN1", .Naziv = "Carina"})
        ' Deleting first removes orders left behind by an earlier run that stopped before Dispose.
        Obrisi()
    End Sub

    ''' <summary>
    ''' The service is stopped first, then the test orders are deleted, then the shared fields are
    ''' restored. Index i of _ranije matches Deljena(i).
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        _servis.Zaustavi()
        Obrisi()
        For i As Integer = 0 To Deljena.Length - 1
            SharedPolje(Deljena(i)).SetValue(Nothing, _ranije(i))
        Next
    End Sub

    Private Shared Sub Obrisi()
        DBPristup.IzvrsiKomandu("DELETE FROM NalogSS WHERE BrojNaloga LIKE 'EN-%'")
        DBPristup.IzvrsiKomandu("DELETE FROM NalogSSIsprave WHERE BrojNaloga LIKE 'EN-%'")
    End Sub

    ''' <summary>
    ''' Static is included because the fields of _Shared are read and set with a Nothing target.
    ''' </summary>
    Private Shared Function SharedPolje(ByVal naziv As String) As FieldInfo
        Return GetType(LogisticPro2.clsERP).Assembly.GetType("LogisticPro2.SharedModule._Shared").GetField(naziv, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
    End Function

    ''' <summary>
    ''' Builds a one-row order dataset from the given number, commercial unit and customs unit. The
    ''' executor is always EN3, and the description comes from the number, for example "Nalog EN-1".
    ''' </summary>
    Private Shared Function Nalog(ByVal broj As String, ByVal kom As String, ByVal car As String) As DSNalogSS
        Dim ds As New DSNalogSS
        Dim red As DSNalogSS.NalogSSRow = ds.NalogSS.NewNalogSSRow
        red.BrojNaloga = broj : red.Opis = "Nalog " & broj : red.OJKom = kom : red.OJCar = car : red.OJIzvrs = "EN3"
        red.DatumKreiranja = Date.Now
        ds.NalogSS.AddNalogSSRow(red)
        Return ds
    End Function

    Private Shared Function Prenos() As String
        ' The current SynchronizationContext is cleared while the transfer runs. Anything the
        ' transfer captures from SynchronizationContext.Current then posts to the thread pool
        ' instead of to this thread, which is blocked in WaitOne. The Finally restores the old
        ' context even when the wait fails.
        Dim stariKontekst As SynchronizationContext = SynchronizationContext.Current
        SynchronizationContext.SetSynchronizationContext(Nothing)
        Dim erp As New LogisticPro2.clsERP
        Dim kraj As New ManualResetEvent(False)
        AddHandler erp.ZavrsetakPrenosa, Sub(s, e) kraj.Set()
        Try
            erp.StartujPrenos()
            ' WaitOne returns False after 30 seconds without ZavrsetakPrenosa, which fails the
            ' test instead of hanging it.
            Assert.True(kraj.WaitOne(30000))
        Finally
            SynchronizationContext.SetSynchronizationContext(stariKontekst)
        End Try
        Return erp.Izvestaj
    End Function

    Private Shared Function Kolona(ByVal broj As String, ByVal naziv As String) As Object
        ' Only the order number is bound as a parameter. naziv is pasted into the SQL text, so it
        ' must be a column name.
        Return DBPristup.VratiVrednost("SELECT " & naziv & " FROM NalogSS WHERE BrojNaloga = @Broj", "@Broj", broj)
    End Function

    <Fact>
    Public Sub ERP_NaloziSSPrimanjeIzmenaIStatus()
        ' Komercijala EN2 šalje nalog EN-1 čija je carina EN1.
        Dim ws As New LogisticPro2.LogisticERP.LogisticERP(_servis.Adresa & "LogisticERP.asmx")
        ' The key is requested before logging in. The token from UlogujMe is passed to every later
        ' service call.
        ws.DajKljuc("EN2")
        Dim token As String = ws.UlogujMe("EN2", Text.Encoding.UTF8.GetBytes("x"))
        Assert.Equal("OK", ws.PreuzmiNalogKomercijala(Nalog("EN-1", "EN2", "EN1").GetXml(), "EN2", token))
        ' EN1 ima svoj nalog EN-2, potvrđen a još nepoznat ERP-u.
        Dim user As New clsNalogSSUser
        user.SnimiNalogSS(Nalog("EN-2", "EN1", "EN2"), "EN1")
        user.SnimiStatusNaloga("EN-2", NalogSS.EnumStatusNaloga.Potvrdjen)

        Dim izvestaj As String = Prenos()
        Assert.Contains("Nalog EN-2 poslat. Potvrda poslata.", izvestaj)
        Assert.Contains("Nalog EN-1 primljen (Car, status Kreiran).", izvestaj)
        ' After the first transfer, the sent order EN-2 has ERPStatus 2 and the received order
        ' EN-1 has AzuriranERP 1.
        Assert.Equal(2, CInt(Kolona("EN-2", "ERPStatus")))
        Assert.Equal(1, CInt(Kolona("EN-1", "AzuriranERP")))
        Assert.Contains("EN-2", ws.DajPotvrdjenNalogSSZaOJCar("EN2", token))

        ' Carina upisuje primedbu; sledeći prenos je šalje, a nalog se ne prima ponovo.
        Dim primljen As DSNalogSS = user.UcitajNalogSS("EN-1")
        primljen.NalogSS(0).PrimedbaCR = "Roba pregledana"
        user.SnimiNalogSS(primljen, "EN1")
        ' Saving the received order locally resets AzuriranERP to 0, and the next transfer is then
        ' expected to send it.
        Assert.Equal(0, CInt(Kolona("EN-1", "AzuriranERP")))
        izvestaj = Prenos()
        Assert.Contains("Nalog EN-1 poslat.", izvestaj)
        ' The second report must neither receive EN-1 again nor mention the already sent EN-2.
        Assert.DoesNotContain("primljen", izvestaj)
        Assert.DoesNotContain("EN-2", izvestaj)
        Assert.Contains("EN-1", ws.DajListuNalogaSSZaOJKom("EN2", token))
        Assert.Contains("Roba pregledana", ws.DajNalogSSKom("EN-1", "EN2", token))
    End Sub

End Class
