' Zamena za ERP servis (LogisticERP; proksi programa LogisticERP.LogisticERP, adresa
' OsnovnaPodesavanja.ERPAdresa). DajKljuc i UlogujMe daju token; sve ostale operacije traže važeći
' token. Servis nema svojih matičnih podataka (OJ, korisnici, kursna i crna lista vraćaju praznu listu
' tražene verzije); dokumente i naloge koje program pošalje (PreuzmiPodatke, PreuzmiNaloge,
' PreuzmiNalogKomercijala, AzurirajNalog*) pamti i vraća ih u listama i Daj* operacijama dok se
' prijem ne potvrdi; dokument nudi samo poslovnicama navedenim u njegovim Primaoci/OrgJedID, nalog SS
' jedinici u ulozi iz njegovih kolona OJKom/OJCar/OJIzvrs.
' Greška je tekst koji počinje sa "GRESKA:".
Imports System.Xml

Public Class ERPServis
    Inherits SoapServis

#Region "Polja"
    Private Class Stavka
        Public Vrsta As String
        Public Broj As String
        Public VrstaDokumentaID As Integer
        Public Xml As String
        Public Status As String = ""
        Public Primljeno As New List(Of String)
        Public Primaoci As New List(Of String)
    End Class

    Private _kljucevi As New Dictionary(Of String, String)
    Private _tokeni As New Dictionary(Of String, String)
    Private _stavke As New List(Of Stavka)
    Private _prenosi As New Dictionary(Of Integer, String)
    Private _poslednjiLogID As Integer
    Private _zakljucaj As New Object
#End Region

    Public Sub New(ByVal adresa As String)
        MyBase.New(adresa)
    End Sub

    Public Overrides ReadOnly Property Naziv() As String
        Get
            Return "ERP"
        End Get
    End Property

    Protected Overrides ReadOnly Property ImenskiProstor() As String
        Get
            Return "http://tempuri.org/Logistic2ERP/Service1"
        End Get
    End Property

    Protected Overrides Function IzvrsiOperaciju(ByVal operacija As String, ByVal p As SoapParametri) As Object
        SyncLock _zakljucaj
            Dim poslovnica As String = If(p.Tekst("PoslovnicaID"), "")
            Select Case operacija
                Case "DajKljuc"
                    If poslovnica = "" Then Return "GRESKA: Nije zadata poslovnica."
                    _kljucevi(poslovnica) = Guid.NewGuid().ToString("N")
                    Return _kljucevi(poslovnica)
                Case "UlogujMe"
                    If Not _kljucevi.ContainsKey(poslovnica) Then Return "GRESKA: Poslovnica nije tražila ključ."
                    If p.Bajtovi("Lozinka").Length = 0 Then Return "GRESKA: Lozinka nije zadata."
                    Dim token As String = Guid.NewGuid().ToString("N")
                    _tokeni(token) = poslovnica
                    Return token
            End Select

            If Not _tokeni.ContainsKey(If(p.Tekst("Token"), "")) Then Return "GRESKA: Neispravan token."

            Select Case operacija
                Case "DajOrgJedinice"
                    Return "<OrgJedinice Verzija=""" & p.Broj("VerzijaID").ToString() & """ />"
                Case "DajKorisnike"
                    Return "<Korisnici />"
                Case "DajKursnuListu"
                    Return "<KursnaLista Verzija=""" & p.Broj("Verzija").ToString() & """ />"
                Case "DajCrnuListu"
                    Return "<CrnaLista />"

                Case "PreuzmiPodatke"
                    Return Zapamti("Dokument", p.Tekst("Dokument"), p.Broj("VrstaDokumentaID"), "")
                Case "DajListuDokumenataZaPrijem"
                    Return Lista("Dokument", "", poslovnica, -1)
                Case "DajDokument"
                    Return VratiXml("Dokument", p.Tekst("BrojDokumenta"))
                Case "PotvrdiPrijemDokumenta"
                    Return PotvrdiPrijem("Dokument", p.Tekst("BrojDeklaracije"), poslovnica)

                Case "PreuzmiNaloge"
                    Return Zapamti("Nalog", p.Tekst("Nalog"), 0, "")
                Case "DajListuNalogaZaPrijem"
                    Return Lista("Nalog", "", "Prijem", -1)
                Case "DajNalog"
                    Return VratiXml("Nalog", p.Tekst("NalogID"))
                Case "PotvrdiPrijemNaloga"
                    Return PotvrdiPrijem("Nalog", p.Tekst("BrojDeklaracije"), "Prijem")

                Case "DajListuUgovoraZaPrijem"
                    Return Lista("Ugovor", "", "Prijem", -1)
                Case "DajUgovor"
                    Return VratiXml("Ugovor", p.Broj("UgovorID").ToString())
                Case "PotvrdiPrijemUgovora"
                    Return PotvrdiPrijem("Ugovor", p.Tekst("UgovorID"), "Prijem")

                Case "PreuzmiNalogKomercijala", "AzurirajNalogCarinski", "AzurirajNalogIzvrsilac"
                    Return Zapamti("NalogSS", p.Tekst("Nalog"), 0, operacija)
                Case "DajListuNalogaSSZaOJKom"
                    Return Lista("NalogSS", "", "Kom", -1, poslovnica)
                Case "DajListuNalogaSSZaOJCar"
                    Return Lista("NalogSS", "", "Car", -1, poslovnica)
                Case "DajListuNalogaSSZaOJIzvrs"
                    Return Lista("NalogSS", "", "Izvrs", -1, poslovnica)
                Case "DajListuNalogaSSBackup"
                    Return Lista("NalogSS", Nothing, "", p.Broj("MaxBroj"))
                Case "DajPotvrdjenNalogSSZaOJCar"
                    Return Lista("NalogSS", "Potvrdjen", "Car", -1, poslovnica)
                Case "DajPotvrdjenNalogSSZaOJIzvrs"
                    Return Lista("NalogSS", "Potvrdjen", "Izvrs", -1, poslovnica)
                Case "DajStornoNalogSSZaOJCar"
                    Return Lista("NalogSS", "Storno", "Car", -1, poslovnica)
                Case "DajStornoNalogSSZaOJIzvrs"
                    Return Lista("NalogSS", "Storno", "Izvrs", -1, poslovnica)
                Case "DajNalogSSKom", "DajNalogSSCar", "DajNalogSSIzvrs", "DajNalogSSBackup"
                    Return VratiXml("NalogSS", p.Tekst("BrojNaloga"))
                Case "PotvrdiPrijemNalogSSKom"
                    Return PotvrdiPrijem("NalogSS", p.Tekst("BrojNaloga"), "Kom")
                Case "PotvrdiPrijemNalogSSCar"
                    Return PotvrdiPrijem("NalogSS", p.Tekst("BrojNaloga"), "Car")
                Case "PotvrdiPrijemNalogSSIzvrs"
                    Return PotvrdiPrijem("NalogSS", p.Tekst("BrojNaloga"), "Izvrs")
                Case "PotvrdiNalogSS"
                    Return PromeniStatus(p.Tekst("BrojNaloga"), "Potvrdjen")
                Case "StornirajNalogSS"
                    Return PromeniStatus(p.Tekst("BrojNaloga"), "Storno")

                Case "PocetakPrenosa"
                    _poslednjiLogID += 1
                    _prenosi(_poslednjiLogID) = ""
                    Return _poslednjiLogID.ToString()
                Case "KrajPrenosa"
                    Dim logID As Integer = p.Broj("LogID")
                    If Not _prenosi.ContainsKey(logID) Then Return "GRESKA: Ne postoji prenos " & logID.ToString() & "."
                    _prenosi(logID) = If(p.Tekst("Izvestaj"), "")
                    Return "OK"
                Case Else
                    Throw New SoapGreska("Client", "Nepoznata operacija " & operacija & ".", "")
            End Select
        End SyncLock
    End Function

#Region "Skladište"
    Private Function Zapamti(ByVal vrsta As String, ByVal xml As String, ByVal vrstaDokumentaID As Integer, ByVal izvor As String) As String
        Dim dok As New XmlDocument
        Try
            dok.LoadXml(xml)
        Catch ex As Exception
            Return "GRESKA: " & ex.Message
        End Try
        Dim broj As String = ""
        For Each putanja As String In New String() {"//@BrojDokumenta", "//BrojDokumenta", "//@BrojNaloga", "//BrojNaloga", "//@Broj", "//Broj"}
            Dim cvor As XmlNode = dok.SelectSingleNode(putanja)
            If cvor IsNot Nothing AndAlso cvor.InnerText.Trim <> "" Then
                broj = cvor.InnerText.Trim
                Exit For
            End If
        Next
        If broj = "" Then broj = (_stavke.Count + 1).ToString()
        Dim stavka As Stavka = NadjiStavku(vrsta, broj)
        If stavka Is Nothing Then
            stavka = New Stavka With {.Vrsta = vrsta, .Broj = broj}
            _stavke.Add(stavka)
        End If
        stavka.Xml = xml
        stavka.VrstaDokumentaID = vrstaDokumentaID
        ' Izmena naloga od jedne strane ga ponovo nudi ostalima.
        stavka.Primljeno.Clear()
        stavka.Primaoci = (From c As XmlNode In dok.SelectNodes("//Primaoci/OrgJedID") Select c.InnerText.Trim).ToList()
        ' Nalog SS se nudi jedinici u ulozi čija je kolona OJKom/OJCar/OJIzvrs (npr. "Car001").
        For Each uloga As String In New String() {"Kom", "Car", "Izvrs"}
            Dim oj As XmlNode = dok.SelectSingleNode("//OJ" & uloga)
            If oj IsNot Nothing Then stavka.Primaoci.Add(uloga & oj.InnerText.Trim)
        Next
        Select Case izvor
            Case "PreuzmiNalogKomercijala" : stavka.Primljeno.Add("Kom")
            Case "AzurirajNalogCarinski" : stavka.Primljeno.Add("Car")
            Case "AzurirajNalogIzvrsilac" : stavka.Primljeno.Add("Izvrs")
        End Select
        Return "OK"
    End Function

    Private Function NadjiStavku(ByVal vrsta As String, ByVal broj As String) As Stavka
        Return _stavke.FirstOrDefault(Function(s) s.Vrsta = vrsta AndAlso s.Broj = broj)
    End Function

    ''' <summary>Stavke date vrste i statusa koje strana još nije primila (status Nothing: svi); veceOd >= 0 bira brojeve veće od njega; oj: samo nalozi te jedinice u ulozi strana.</summary>
    Private Function Lista(ByVal vrsta As String, ByVal status As String, ByVal strana As String, ByVal veceOd As Integer, Optional ByVal oj As String = Nothing) As String
        Dim dok As New XmlDocument
        dok.AppendChild(dok.CreateElement("Lista"))
        For Each s As Stavka In _stavke
            If s.Vrsta <> vrsta OrElse (status IsNot Nothing AndAlso s.Status <> status) Then Continue For
            If strana <> "" AndAlso s.Primljeno.Contains(strana) Then Continue For
            If vrsta = "Dokument" AndAlso Not s.Primaoci.Contains(strana) Then Continue For
            If oj IsNot Nothing AndAlso Not s.Primaoci.Contains(strana & oj) Then Continue For
            Dim n As Integer
            If veceOd >= 0 AndAlso Not (Integer.TryParse(s.Broj, n) AndAlso n > veceOd) Then Continue For
            Dim el As XmlElement = CType(dok.DocumentElement.AppendChild(dok.CreateElement("Stavka")), XmlElement)
            el.SetAttribute("Broj", s.Broj)
            el.SetAttribute("VrstaDokumentaID", s.VrstaDokumentaID.ToString())
        Next
        Return dok.OuterXml
    End Function

    Private Function VratiXml(ByVal vrsta As String, ByVal broj As String) As String
        Dim s As Stavka = NadjiStavku(vrsta, If(broj, ""))
        If s Is Nothing Then Return "GRESKA: Ne postoji " & vrsta & " " & broj & "."
        Return s.Xml
    End Function

    Private Function PotvrdiPrijem(ByVal vrsta As String, ByVal broj As String, ByVal strana As String) As String
        Dim s As Stavka = NadjiStavku(vrsta, If(broj, ""))
        If s Is Nothing Then Return "GRESKA: Ne postoji " & vrsta & " " & broj & "."
        If Not s.Primljeno.Contains(strana) Then s.Primljeno.Add(strana)
        Return "OK"
    End Function

    Private Function PromeniStatus(ByVal broj As String, ByVal status As String) As String
        Dim s As Stavka = NadjiStavku("NalogSS", If(broj, ""))
        If s Is Nothing Then Return "GRESKA: Ne postoji nalog " & broj & "."
        s.Status = status
        s.Primljeno.Clear()
        Return "OK"
    End Function
#End Region

End Class
