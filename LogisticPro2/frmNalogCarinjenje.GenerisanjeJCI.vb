Imports Logistic.User
Imports Logistic.Biznis
Imports Logistic.Controls
Imports Logistic.Documents
Imports Logistic.General
Imports System.Linq
Imports System.Runtime.InteropServices
Imports DRADENOR
Imports Microsoft.Reporting.WinForms
Imports LogisticPro2.SharedModule


Partial Public Class frmNalogCarinjenje
    Inherits System.Windows.Forms.Form

#Region " Variables "

    ' Dataset koji cuva podatke o Nalogu za Carinjenje 
    ' koji se korisniku prikazuju u vidu tabela
    ' Dataset koji cuva podatke sa forme Isprave
#End Region

    ''' <summary>
    ''' Builds the declaration from _Nalog. The header comes from the first order row. Then there is
    ''' one group per distinct tariff, unit, origin and EUR key, with summed weights, quantities and
    ''' prices, plus attached and previous documents. objDSSpecifikacija is replaced on each call,
    ''' so previous-document numbering restarts at 1. The order table must have at least one row.
    ''' </summary>
    Private Sub GenerisiJCI(ByVal JCI As clsDeklaracija)
        ' Idemo na stranu Specifikacije Isprava i generisemo iste na osnovu Stavke Naloga za Carinjenje
        Me.objDSSpecifikacija = New DSSpecifikacijaIsprava
        ' Mora prvo da se napuni specifikacija 

        Dim RedniBroj As Integer

        Dim ImaTarifaVecu As Boolean = False

        Dim Naimenovanje As clsNaimenovanje

        ' Postavimo promenljive
        RedniBroj = 1
        ' Bruto masa mora biti tip decimal
        Dim BrutoMasaJCI As Decimal = 0
        Dim SifraRobe As String = ""
        Dim NazivRobe As String = ""
        Dim SufiksFakture As String = ""
        ' With the box checked, every invoice number gets "/" and the four-digit year of dtDatum.
        ' Grouping in Pomocni and the F01 documents then use the suffixed number.
        If chkGodinaFaktura.Checked Then SufiksFakture = "/" & Me.dtDatum.Value.Year.ToString
        With JCI
            .Pozicija = _Nalog.NalogCarinjenje(0).Pozicija
            .OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
            ' An existing Posao is kept; only zero takes the order's kind of work.
            If .Posao = 0 Then .Posao = Me._Nalog.NalogCarinjenje(0).VrstaPoslaID
            .BrojDokumenta = _Nalog.NalogCarinjenje(0).BrojJCI
            ' Kontrolni broj
            .RUB7P1 = _Nalog.NalogCarinjenje(0).Kontrolnik
            ' Begin IMPORT
            ' Paritet
            .RUB20P1 = _Nalog.NalogCarinjenje(0).Paritet
            ' Mesto pariteta
            .RUB20P2 = _Nalog.NalogCarinjenje(0).MestoPariteta
            ' Valuta fakture
            .RUB22P1 = _Nalog.NalogCarinjenje(0).Valuta
            Dim kurs As New clsKursnaListaUser
            .RUB23P1 = kurs.UcitajKursZaValutu(_Nalog.NalogCarinjenje(0).Valuta)
            ' End IMPORT
            If JCI.Posao = 1 Then
                ' For Posao 1 the company goes into RUB2, for every other kind of work into RUB8.
                .RUB2P1 = _Nalog.NalogCarinjenje(0).PIB
                .RUB2P2 = _Nalog.NalogCarinjenje(0).NazivFirme
                .RUB2P3 = _Nalog.NalogCarinjenje(0).AdresaFirme
            Else
                .RUB8P1 = _Nalog.NalogCarinjenje(0).PIB
                .RUB8P2 = _Nalog.NalogCarinjenje(0).NazivFirme
                .RUB8P3 = _Nalog.NalogCarinjenje(0).AdresaFirme
            End If
        End With

        Dim fld As DSNalogCarinjenje.NalogCarinjenjeStavkaRow

        For Each fld In _Nalog.NalogCarinjenjeStavka

            Dim zemljaPorekla As String = ""

            If fld.TarifnaOznaka.EndsWith("00") Then
                zemljaPorekla = fld.TarifnaOznaka.Substring(0, 10)
            Else
                zemljaPorekla = fld.TarifnaOznaka
            End If

            ' The total of all items goes only to the first group, after sorting. With no items
            ' there is no group, and that assignment fails.
            BrutoMasaJCI += fld.BrutoTezina

            ' Sada radimo naimenovanje
            ' Idemo kroz sve stavke JCI NAIMENOVANJA da bi smo videli da li vec postoji ista stavka
            ' ako postoji sabiramo vrednosti, ako ne postoje dodajemo novu stavku u JCI.Naimenovanja 
            ImaTarifaVecu = False

            For Each Naimenovanje In JCI.Naimenovanja
                ' An item joins an existing group only when tariff code, unit and EUR status match
                ' and its origin equals either the group's origin or JCI.RUB16P1, both trimmed.
                ' When the origin equals RUB16P1, the group's own origin is not compared. Product
                ' code and name never take part in the match; they are appended to RUB31P4
                ' instead.
                If Naimenovanje.TarifnaOznaka = fld.TarifnaOznaka And
                        Naimenovanje.RUB33P3 = fld.JM And
                       ((Naimenovanje.RUB34P1.Trim = fld.ZemljaPorekla.Trim) Or (JCI.RUB16P1.Trim = fld.ZemljaPorekla.Trim)) And
                        Naimenovanje.ImaEUR = fld.EUR Then

                    ImaTarifaVecu = True

                    With Naimenovanje
                        .RUB38P1 += fld.Tezina
                        .BrutoTemp += fld.BrutoTezina
                        .RUB41P1 += fld.Kolicina ' Ukupan broj stavki 
                        .RUB42P1 += fld.Cena ' Ukupna cena fakture
                        ' U ovom delu idemo da napunimo Prilozene Isprave koje dodjuju sa ove stavke
                        If fld.Isprave.Trim <> "" Then

                            Dim Isprave() As String
                            Dim Isprava As String
                            Dim Jedna() As String
                            Dim ImaIstuTO As Boolean
                            ' Razdvajamo stavke po |

                            Isprave = fld.Isprave.Trim.Split("|")
                            If Isprave.Length > 0 Then

                                For Each Isprava In Isprave

                                    ' Entries are "code#document" separated by "|". Empty
                                    ' entries, such as the one after a trailing "|", are skipped.
                                    ' An entry without "#" gets an empty document number.
                                    If Isprava = "" Then Continue For
                                    ' Izvuci Sifre i OrigDokument iz prve stavke
                                    Jedna = Isprava.Split("#")
                                    If Jedna.Length < 2 Then Jedna = New String() {Jedna(0), ""}

                                    ' Idemo da proverimo da li vec postoji ova sifra - ispreva
                                    For Each PI As clsPrilozeneIsprave In Naimenovanje.PrilozeneIsprave
                                        ' Prodjemo kroz sve sifre prilzoene sprave i vidimo da li ima tu sifra koju treba da dodamo - mozda je neka fatkura slicna
                                        If PI.Sifra = Jedna(0) Then
                                            ' Postoji vec ista sifra
                                            ImaIstuTO = True
                                            ' Imam tu sifru -  ALI da li je dodata baš ova faktura
                                            If PI.OriginalDok.IndexOf(Jedna(1)) = -1 Then
                                                ' Nema ovaj broj fakture u listu 
                                                ' Sada treba da proverimo duzinu cele dok ne bude veca od 20 karaktera(nakon sto dodamo jos jedan broj fakture
                                                If (PI.OriginalDok.Trim + Jedna(1) + ", ").Length <= 20 Then
                                                    ' Uklapa se jos jedan broj fakture
                                                    If PI.OriginalDok.Trim <> "" Then PI.OriginalDok += ", "
                                                    PI.OriginalDok += Jedna(1)
                                                Else
                                                    ' When the joined list would pass 20 characters, the
                                                    ' flag is cleared, so a new attached document with
                                                    ' the same code is created below. Example: "F-100,
                                                    ' F-101" (12) plus "F-102" (5) plus ", " (2) gives
                                                    ' 19, so it is appended. A further "F-103" would
                                                    ' give 26 and opens a new entry.
                                                    ImaIstuTO = False
                                                End If
                                            End If
                                        End If
                                    Next

                                    If Not (ImaIstuTO) Then
                                        ' Ako u ovoj naimenovaju nema ovu ispravu-fakturu handling dodajemo novu prilozenu ispravu
                                        Dim clsPI As New clsPrilozeneIsprave
                                        clsPI.Sifra = Jedna(0)
                                        clsPI.OriginalDok = Jedna(1)
                                        clsPI.BrojDeklaracije = JCI.BrojDokumenta
                                        ' Redni broj Naimenovanja
                                        clsPI.NaimRBr = Naimenovanje.RedniBroj
                                        ' Redni broj u ovom Naimenovanju
                                        clsPI.RedniBroj = Naimenovanje.PrilozeneIsprave.Count + 1

                                        Naimenovanje.PrilozeneIsprave.Add(clsPI)
                                    End If
                                    ' Reset after each entry, since the flag is declared once and
                                    ' would otherwise carry into the next entry.
                                    ImaIstuTO = False
                                Next
                            End If
                        End If

                        ' The name is added to RUB31P4 only if it is not already in its
                        ' comma-separated list, whether at the start, in the middle, at the end or
                        ' as the whole text. Example: for "BOLT, NUT" the name "NUT" hits the end
                        ' check and is not added again.
                        If chkSifraRobe.Checked Then NazivRobe = fld.SifraRobe.Trim + " " + fld.NazivRobe.Trim Else NazivRobe = fld.NazivRobe.Trim
                        NazivRobe = NazivRobe.ToUpper
                        ' Ovde dodajemo RUB 31P4 - Broj fakture i RUB Naziv robe iz Specifikacione Stavke  
                        If .RUB31P4.IndexOf(" " & NazivRobe & ",") = -1 And
                            Not .RUB31P4.StartsWith(NazivRobe & ",") And
                            .RUB31P4.Trim <> NazivRobe And
                            Not .RUB31P4.EndsWith(", " & NazivRobe) Then
                            .RUB31P4 += ", " & NazivRobe
                        End If

                        ' Pomocni holds Object(1) pairs: the invoice number with the optional year
                        ' suffix, and a comma-separated list of invoice item numbers. Items from
                        ' the same invoice extend the list of the first matching pair.
                        Dim JePostoji As Boolean = False
                        ' Punim pomocni deo sa Brojem Fakture
                        For Each stavkica In Naimenovanje.Pomocni

                            If stavkica(0) = fld.BrojFakture & (SufiksFakture) Then
                                ' U PomocniMC Arrayu za JCI stavku nadjena faktura sa ovim brojem
                                '1) Morama proveriti i RB Fakture da li se vec nalazi ovde i ako ne onda ga dodaj + dodaj RBFakture
                                stavkica(1) += ", " & fld.RBFaktura.ToString()
                                JePostoji = True
                                Exit For
                            End If
                        Next

                        If Not JePostoji Then
                            Dim Niz(1) As Object
                            Niz(0) = fld.BrojFakture & (SufiksFakture)
                            Niz(1) = fld.RBFaktura.ToString
                            .Pomocni.Add(Niz)
                        End If
                    End With
                    Exit For
                End If
            Next

            ' Ako vec ne postoji Naimenovanje sa istom TO dodajemo novu stavku
            If Not ImaTarifaVecu Then
                ' Dodajemo novu stavku u Naimenovanje jer nema nijedna u kolekciji sa istom tarifnom oznakom
                Naimenovanje = New clsNaimenovanje(True)

                With Naimenovanje
                    .ImaEUR = fld.EUR
                    ' Numbered before the Add below, so groups run 1, 2, 3 in creation order;
                    ' attached documents take this number as NaimRBr.
                    .RedniBroj = JCI.Naimenovanja.Count + 1
                    .BrojDeklaracije = JCI.BrojDokumenta
                    ' Nemamo podatak o vezi sa specifikacijom !!!
                    .SpecifikacijaIsprava = False
                    ' TarifnaOznaka must have at least 12 characters. It is split 8 + 4 here and
                    ' 10 + 2 for the tariff text; a shorter code throws
                    ' ArgumentOutOfRangeException. Example: "123456789012" gives "12345678" and
                    ' "9012".
                    .RUB33P1 = fld.TarifnaOznaka.Substring(0, 8)
                    .RUB33P2 = fld.TarifnaOznaka.Substring(8, 4)

                    .RUB33P3 = fld.JM
                    .RUB34P1 = fld.ZemljaPorekla
                    .BrutoTemp = fld.BrutoTezina
                    .RUB38P1 = fld.Tezina
                    .RUB41P1 = fld.Kolicina
                    .RUB42P1 = fld.Cena
                    ' SpecEUR is 1 for EUR items and 2 otherwise.
                    .SpecEUR = IIf(fld.EUR, 1, 2)
                    If chkSifraRobe.Checked Then SifraRobe = fld.SifraRobe.Trim.ToUpper Else SifraRobe = ""
                    .RUB31P4 = SifraRobe + " " + fld.NazivRobe.ToUpper
                    ' NazivRobe
                    .RUB31P4 = .RUB31P4.TrimStart
                    ' CInt runs only on non-blank text; a non-numeric value throws
                    ' InvalidCastException.
                    If _Nalog.NalogCarinjenje(0).MetodVrednovanja.Trim <> "" Then .RUB43P1 = CInt(_Nalog.NalogCarinjenje(0).MetodVrednovanja)
                    .RUB33P4II = _Nalog.NalogCarinjenje(0).NamenaUvoza
                    .RUB31P3 = _Shared.GenerisiTarifniTekst(_Shared.Sifarnici.CarinskaTarifa, fld.TarifnaOznaka.Substring(0, 10), fld.TarifnaOznaka.Substring(10, 2))
                    ' Sve Carinske stope itd.
                    Dim _VrstaCarinePoSt As String = ""

                    _Shared.Sifarnici.VratiVrednostiZaTarifnuOznaku(fld.TarifnaOznaka, JCI.Posao, fld.ZemljaPorekla, _VrstaCarinePoSt, .RUB33P4I, .RUB33P5I, .StopaCarine, .RUB36P1, .SifraAkciza)
                    ' Items without EUR status always leave RUB36P1 empty, whatever the lookup
                    ' returned.
                    If Not Naimenovanje.ImaEUR Then .RUB36P1 = ""

                    ' Ovde dodajemo sve PRILOŽENE ISPRAVE
                    If fld.Isprave.Trim <> "" Then

                        Dim Isprave() As String
                        Dim Isprava As String
                        Dim Jedna() As String
                        Dim ImaIstuTO As Boolean
                        ' Razdvajamo stavke po |

                        Isprave = fld.Isprave.Trim.Split("|")

                        If Isprave.Length > 0 Then
                            For Each Isprava In Isprave

                                If Isprava = "" Then Continue For
                                ' Izvuci Sifre i OrigDokument iz prve stavke
                                Jedna = Isprava.Split("#")
                                If Jedna.Length < 2 Then Jedna = New String() {Jedna(0), ""}
                                ' Idemo da proverimo da li vec postoji ova sifra - ispreva
                                For Each PI As clsPrilozeneIsprave In .PrilozeneIsprave

                                    ' Prodjemo kroz sve sifre prilzoene sprave i vidimo da li ima tu sifra koju treba da dodamo - mozda je neka fatkura slicna
                                    If PI.Sifra = Jedna(0) Then

                                        ' Postoji vec ista sifra
                                        ImaIstuTO = True
                                        ' Imam tu sifru -  ALI da li je dodata baš ova faktura
                                        If PI.OriginalDok.IndexOf(Jedna(1)) = -1 Then
                                            ' Nema ovaj broj fakture u listu 
                                            ' Sada treba da proverimo duzinu cele dok ne bude veca 
                                            ' od 20 karaktera( nakon sto dodamo jos jedan broj fakture)

                                            If (PI.OriginalDok.Trim + Jedna(1) + ", ").Length <= 20 Then
                                                ' Uklapa se jos jedan broj fakture
                                                If PI.OriginalDok.Trim <> "" Then PI.OriginalDok += ", "
                                                PI.OriginalDok += Jedna(1)
                                            Else
                                                ImaIstuTO = False
                                            End If
                                        End If
                                    End If
                                Next

                                If Not ImaIstuTO Then
                                    ' Ako u ovoj naimenovaju nema ovu ispravu-fakturu handling dodajemo novu prilozenu ispravu
                                    Dim clsPI As New clsPrilozeneIsprave
                                    clsPI.Sifra = Jedna(0)
                                    clsPI.OriginalDok = Jedna(1)
                                    clsPI.BrojDeklaracije = JCI.BrojDokumenta
                                    ' Redni broj Naimenovanja
                                    clsPI.NaimRBr = .RedniBroj
                                    ' Redni broj u ovom Naimenovanju
                                    clsPI.RedniBroj = .PrilozeneIsprave.Count + 1

                                    .PrilozeneIsprave.Add(clsPI)
                                End If

                                ImaIstuTO = False
                            Next
                        End If
                    End If

                    ' Za Naimenovanje uzimamo sifru iz Sifarnika Isprave zbog nimenovanih i polozene isprave
                    Dim strSifreIsprave As String = _Shared.Sifarnici.IspraveZaTB(fld.TarifnaOznaka, JCI.Posao)

                    Dim listaIsprava As String() = Nothing
                    If strSifreIsprave.Trim <> "" Then listaIsprava = strSifreIsprave.Split(",")

                    If listaIsprava IsNot Nothing AndAlso listaIsprava.Length > 0 Then
                        ' Dodajemo priložene isprave u naimenovanje
                        For Each strSifra In listaIsprava

                            Dim sifraIsprave As String = strSifra.Replace("(*)", "")

                            ' Codes come comma-separated with an optional "(*)" marker. Only codes
                            ' of exactly 3 characters after trimming that are not yet attached get
                            ' added. They carry no OriginalDok, since the invoice is not known
                            ' here.
                            If sifraIsprave.Trim.Length = 3 AndAlso Not .PrilozeneIsprave.Cast(Of clsPrilozeneIsprave).Any(Function(x) x.Sifra = sifraIsprave.Trim) Then
                                Dim clsPI As New clsPrilozeneIsprave
                                clsPI.Sifra = sifraIsprave.Trim
                                ' Odavde ne znamo jos broj stavke fakture za -> Originali
                                clsPI.BrojDeklaracije = JCI.BrojDokumenta
                                ' Redni broj Naimenovanja
                                clsPI.NaimRBr = .RedniBroj
                                ' Redni broj u ovom Naimenovanju
                                clsPI.RedniBroj = .PrilozeneIsprave.Count + 1

                                .PrilozeneIsprave.Add(clsPI)
                            End If
                        Next
                    End If


                    ' Add pomoćnog mesta za kraj

                    Dim Niz(1) As Object
                    Dim ListD As New ArrayList
                    Niz(0) = fld.BrojFakture & (SufiksFakture)
                    Niz(1) = fld.RBFaktura.ToString
                    ListD.Add(Niz)

                    ' A new group starts its Pomocni with this item's invoice pair; later items of
                    ' the same group extend it.
                    .Pomocni = ListD

                End With

                JCI.Naimenovanja.Add(Naimenovanje)
            End If

            ' PRETHODNE ISPRAVE PUNIMO U GENERISANJU SPECIFIKACIJE ISPRAVA
            If Not String.IsNullOrEmpty(fld.PrethIsprava) Then

                Dim CarinskaIspostava As String = ""
                Dim VrstaIsprave As String = ""
                Dim BrojIsprave As String = ""
                Dim Godina As String = ""
                ' PrethIsprava is read as office/type/number/year; missing parts stay empty.
                Dim Stavke() As String = fld.PrethIsprava.Split("/")
                If Stavke.Count > 0 Then CarinskaIspostava = Stavke(0)
                If Stavke.Count > 1 Then VrstaIsprave = Stavke(1)
                If Stavke.Count > 2 Then BrojIsprave = Stavke(2)
                If Stavke.Count > 3 Then Godina = Stavke(3)

                ' Previous documents are matched on number, year and office only, not type. A
                ' match adds this item's gross mass instead of creating a new row. Every new row
                ' is tied to group 1.
                Dim SpecFirstRow As DSSpecifikacijaIsprava.SpecifikacijaIspravaRow = objDSSpecifikacija.SpecifikacijaIsprava.FirstOrDefault(Function(x) x.BrojIsprave = BrojIsprave And x.Godina = Godina And x.CarinskaIspostava = CarinskaIspostava)

                If SpecFirstRow Is Nothing Then

                    Dim specStavka As DSSpecifikacijaIsprava.SpecifikacijaIspravaRow
                    specStavka = objDSSpecifikacija.SpecifikacijaIsprava.NewRow
                    specStavka.RedniBroj = objDSSpecifikacija.SpecifikacijaIsprava.Rows.Count + 1
                    specStavka.BrojDeklaracije = JCI.BrojDokumenta
                    specStavka.RBNaimenovanje = 1
                    specStavka.CarinskaIspostava = CarinskaIspostava
                    specStavka.VrstaIsprave = VrstaIsprave
                    specStavka.BrojIsprave = BrojIsprave
                    specStavka.Godina = Godina
                    specStavka.Naimenovanje = 1
                    specStavka.BrutoMasa = fld.BrutoTezina
                    specStavka.BrojKoleta = 0
                    specStavka.MRN = ""
                    objDSSpecifikacija.SpecifikacijaIsprava.Rows.Add(specStavka)

                Else
                    SpecFirstRow.BrutoMasa += fld.BrutoTezina
                End If

            End If

            RedniBroj += 1
        Next
        ' Computed after the loop so the total covers every group.
        JCI.RUB22P2 = JCI.SumaCenaNaimenovanja()

        For Each NJCI As clsNaimenovanje In JCI.Naimenovanja
            For Each kljuc As Object In NJCI.Pomocni
                Dim StavkaArray As String = KorigujBrojeveStavkiSaFakture(kljuc(1).ToString)
                ' Each invoice adds a line "Faktura: <number> Stavka: <items>" to RUB31P4 and an
                ' F01 attached document carrying the invoice number.
                NJCI.RUB31P4 += vbCrLf & "Faktura: " & kljuc(0).ToString() & " Stavka: " & StavkaArray & vbCrLf

                ' Dodaj priloženu ispravu
                Dim clsPI As New clsPrilozeneIsprave
                clsPI.Sifra = "F01"
                clsPI.OriginalDok = CType(kljuc(0), String)
                clsPI.BrojDeklaracije = JCI.BrojDokumenta
                ' Redni broj Naimenovanja
                clsPI.NaimRBr = NJCI.RedniBroj
                ' Redni broj u ovom Naimenovanju
                clsPI.RedniBroj = NJCI.PrilozeneIsprave.Count + 1

                NJCI.PrilozeneIsprave.Add(clsPI)
            Next
            ' Pomocni is cleared once it has been turned into text and F01 documents. A second
            ' pass over the same group would run For Each over Nothing.
            NJCI.Pomocni = Nothing
        Next


        ' Na kraju sortiramo naimenovanja
        JCI.SortirajNaimenovanja()

        ' Proverimo Zemlju porekla i broj fakture i ispravimo sve greske ako treba
        ProveriZemljuPoreklaIFakturu(JCI)

        ' Ovde su isti bruto stavke koje sabiramo unutat foreach-a
        JCI.Naimenovanja.Item(0).RUB35P1 = BrutoMasaJCI

    End Sub


    Private Sub IzvrsiKontrolu()
        ' Shows only the success message; on errors the check shows its own warning and marks the
        ' rows.
        If ProveriStavkeSpecifikacije() Then
            MessageBox.Show("Kontrola završena! Nema grešaka u specifikaciji.", "Info",
                MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ' Provera ispravnosti podataka pre čuvanja za generisanje JCI
    Private Function ProveriStavkeSpecifikacije() As Boolean
        ' Commits pending edits, so rows deleted in the grid are removed and cannot throw when
        ' read. Afterwards every row reports Unchanged.
        _Nalog.AcceptChanges()
        Dim greske As New List(Of NalogStavkaGreska)
        ' index is the row's position in the table and addresses dtgvStavke rows, so the grid must
        ' show rows in table order.
        Dim index As Integer = 0
        Dim grreskaStavka As NalogStavkaGreska = Nothing

        For Each stavka In _Nalog.NalogCarinjenjeStavka

            If Not _Shared.Sifarnici.ProveriJM(stavka.JM) Then
                ' Errors of one item share one entry; a new entry starts only when the last one
                ' belongs to a different RedniBroj. Items need distinct RedniBroj, since equal
                ' adjacent numbers merge and the lookup below picks the first row with that
                ' number.
                If grreskaStavka Is Nothing OrElse grreskaStavka.RB <> stavka.RedniBroj Then
                    grreskaStavka = New NalogStavkaGreska
                    greske.Add(grreskaStavka)
                End If

                grreskaStavka.OpisGreske &= "Neispravno uneta jedinica mere!" & vbCrLf
                grreskaStavka.RB = stavka.RedniBroj
                grreskaStavka.Index = index
            End If

            ' Origin counts as an error only when VrstaPoslaID is 2. With And, ProveriZemlju still
            ' runs for other kinds.
            If Not _Shared.Sifarnici.ProveriZemlju(stavka.ZemljaPorekla) And
              _Nalog.NalogCarinjenje(0).VrstaPoslaID = 2 Then
                If grreskaStavka Is Nothing OrElse grreskaStavka.RB <> stavka.RedniBroj Then
                    grreskaStavka = New NalogStavkaGreska
                    greske.Add(grreskaStavka)
                End If

                grreskaStavka.OpisGreske &= "Neispravno uneta zemlja porekla!" & vbCrLf
                grreskaStavka.RB = stavka.RedniBroj
                grreskaStavka.Index = index
            End If

            If Not _Shared.Sifarnici.ProveriTarifnuOznakuEx(stavka.TarifnaOznaka) Then
                If grreskaStavka Is Nothing OrElse grreskaStavka.RB <> stavka.RedniBroj Then
                    grreskaStavka = New NalogStavkaGreska
                    greske.Add(grreskaStavka)
                End If

                grreskaStavka.OpisGreske &= "Neispravno uneta tarifna oznaka!" & vbCrLf
                grreskaStavka.RB = stavka.RedniBroj
                grreskaStavka.Index = index
            End If

            If Not _Shared.Sifarnici.ProveriJMTarifniBroj(stavka.JM, stavka.TarifnaOznaka) Then
                If grreskaStavka Is Nothing OrElse grreskaStavka.RB <> stavka.RedniBroj Then
                    grreskaStavka = New NalogStavkaGreska
                    greske.Add(grreskaStavka)
                End If

                grreskaStavka.OpisGreske &= "Neusklađena JM i tarifna oznaka!" & vbCrLf
                grreskaStavka.RB = stavka.RedniBroj
                grreskaStavka.Index = index
            End If

            index += 1
        Next

        If greske.Count > 0 Then

            For Each greska In greske
                Dim rbGreske = greska.RB
                Dim nvcStavka = _Nalog.NalogCarinjenjeStavka.FirstOrDefault(Function(x) x.RedniBroj = rbGreske)
                nvcStavka.ImaGreske = True
                nvcStavka.Greska = greska.OpisGreske

                dtgvStavke.Rows(greska.Index).DefaultCellStyle.BackColor = Color.Tomato
                For Each cel In dtgvStavke.Rows(greska.Index).Cells
                    CType(cel, DataGridViewCell).ToolTipText = greska.OpisGreske
                Next
            Next
            MessageBox.Show("Postoje greške u specifikaciji!" & vbCrLf &
               "Stavke sa greškama su označene. " &
               "Ispravite ih i pokušajte ponovo.",
               "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True
    End Function

    Private Sub IzvrsiKontroluZaKaraktere()
        ' The message appears only when the check returns True.
        If ProveriIspravnostTekstaZaJCI() Then
            MessageBox.Show("Kontrola završena! Nema neispravnih karaktera u specifikaciji.", "Info",
                MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Class
