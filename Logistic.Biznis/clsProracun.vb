' Computes customs duties, taxes and fees for a declaration and builds a dot-padded text report of
' the calculation. ObradiTroskove first turns the attached-document costs into cost entries on
' items. Each cost either stays on its own item or is spread over all items in proportion to
' RUB42P1. AdjustR42R22Values can spread the gap between RUB22P2 and the item total into each
' RUB42P1. ObracunajDazbine and ObracunajDazbineDeduktivni then walk the duty rows of
' PostupakDazbine, fill each item's calculation slots and sum totals per duty group. Every rate,
' preference, quota and fee band comes from Sifarnici, so both properties must be set before any
' calculation.
Imports Logistic.Documents
Imports Logistic.General

''' <summary>
''' Keeps no state between calls beyond its three properties. The private helpers return report text
''' and hand the computed base, rate and amount back through ByRef parameters. The calling loop then
''' passes those values on to PopuniStavkuObracuna and DodajCarinskuDazbinuUListu.
''' </summary>
Public Class clsProracun
    ''' <summary>
    ''' Duty rows for the chosen procedure. Each row's ObracunavaSe, SamoPrvoNaim and display flags
    ''' steer the calculation loops. Its "08" row also supplies the per-unit amount used by
    ''' VratiKoletarnuTaksu and KolTaksaRasuto.
    ''' </summary>
    Private _PostupakDazbine As DSPostupakDazbine
    ''' <summary>
    ''' Lookup tables for tariff numbers, rates, preferences, quotas, excise codes and fee bands.
    ''' Every calculation method dereferences it directly.
    ''' </summary>
    Private _Sifarnici As clsSifarnik

    ''' <summary>
    ''' Result rows of the last ObracunajDazbine call. That method clears and refills them, while
    ''' the deductive calculation neither clears nor adds to them.
    ''' </summary>
    Private _listaDazbina As List(Of clsCarinskaDazbina)

    Public Property PostupakDazbine() As DSPostupakDazbine
        Get
            Return Me._PostupakDazbine
        End Get
        Set(ByVal value As DSPostupakDazbine)
            Me._PostupakDazbine = value
        End Set
    End Property

    Public Property Sifarnici() As clsSifarnik
        Get
            Return Me._Sifarnici
        End Get
        Set(ByVal value As clsSifarnik)
            Me._Sifarnici = value
        End Set
    End Property

    ''' <summary>
    ''' The setter replaces the list as a whole. ObracunajDazbine creates a new list when this is
    ''' Nothing, so a caller need not set it first.
    ''' </summary>
    Public Property ListaDazbina() As List(Of clsCarinskaDazbina)
        Get
            Return _listaDazbina
        End Get
        Set(ByVal value As List(Of clsCarinskaDazbina))
            _listaDazbina = value
        End Set
    End Property

#Region "Povezivanje r44 sa naimenovanjima"

    ''' <summary>
    ''' Walks every attached document of every item in declaration order. Codes that are not in the
    ''' R44 cost table are skipped without a message. A document marked "S" is spread over all items
    ''' and is accepted only on item 1, so the spreading happens once per declaration. Any other
    ''' document stays on its own item. Running this twice on the same declaration adds the amounts
    ''' again, because DodajTrosak sums into existing entries with the same code.
    ''' </summary>
    Public Sub ObradiTroskove(_JCI As Logistic.Documents.clsDeklaracija, ByVal Kurs As Decimal)

        ' These three receive the settings of the current code from ObradiSifruPrilozeneIsprave.
        ' They are overwritten for every matching document, so no value carries over between
        ' codes.
        Dim TipTroska As Integer
        Dim DodatniOdbitni As Integer
        Dim CarinaPorez As Integer
        Dim CarTroskovi As Decimal = 0

        For Each naim As clsNaimenovanje In _JCI.Naimenovanja
            For Each pi As clsPrilozeneIsprave In naim.PrilozeneIsprave
                If ObradiSifruPrilozeneIsprave(pi.Sifra, TipTroska, DodatniOdbitni, CarinaPorez) Then
                    ' Iznos is checked before it is passed on to the Decimal parameters below. The
                    ' user then gets a message naming the code and the item instead of a
                    ' conversion failure.
                    If Not IsNumeric(pi.Iznos) Then
                        Throw New Exception("Niste ispravno uneli iznos za šifru " & pi.Sifra & " na " & naim.RedniBroj.ToString & ". naimenovanju!")
                    End If
                    ' ToUpper lets a lowercase "s" count as the spread marker too.
                    If pi.Zbirni.ToUpper = "S" Then
                        If naim.RedniBroj <> 1 Then
                            Throw New Exception("Oznaka ""S"" je dozvoljena samo na prvom naimenovanju!")
                        End If
                        RasporediTrosakPoNaimenovanjima(_JCI, Kurs, pi.Sifra, pi.Iznos, TipTroska, DodatniOdbitni, CarinaPorez)
                    Else
                        DodajTrosak(naim, _JCI, Kurs, pi.Sifra, pi.Iznos, TipTroska, DodatniOdbitni, CarinaPorez, False)
                    End If
                End If
            Next
        Next


    End Sub

    ''' <summary>
    ''' Converts the raw amount according to the cost type, flips its sign for deductions, then adds
    ''' it to an existing entry with the same code or appends a new entry. Type 1 is entered in
    ''' local currency and divided by Kurs: 11,700 at a rate of 117 becomes 100. Type 3 is a
    ''' percentage that first lowers earlier entries from their OrigIznos and then becomes RUB42P1
    ''' times that percentage. Any other type passes through unchanged. prRasp records whether the
    ''' entry came from spreading.
    ''' </summary>
    Private Sub DodajTrosak(Naim As clsNaimenovanje, _JCI As clsDeklaracija, Kurs As Decimal, Sifra As String, Iznos As Decimal, TipTroska As Integer, DodatniOdbitni As Integer, CarinaPorez As Integer, prRasp As Boolean)

        Select Case TipTroska
            Case 1  'Rasporedjuju se na carinske dazbine
                Iznos = Iznos / Kurs
            Case 3  'Sumira se tok rasporedjivanja dosadašnjih troškova
                For Each trosak As clsTrosakR44 In Naim.Troskovi
                    ' On item 1 every existing entry is lowered. For example, OrigIznos 200 at 10
                    ' percent gives 180. The value is recomputed from OrigIznos each time, so
                    ' repeated percentages replace the reduction rather than compound it.
                    If Naim.RedniBroj = 1 Then
                        trosak.Iznos = trosak.OrigIznos - (trosak.OrigIznos * (Iznos / 100))
                    Else
                        ' On later items only spread, non-percentage entries are lowered. They are
                        ' lowered only when their code stands before the percentage code in item
                        ' 1's list. The order of documents on item 1 therefore decides which costs
                        ' a percentage applies to.
                        If (trosak.Rasporedjeni = True And trosak.TipTroska <> 3) Then
                            If ProveriPozicijuTroskaNaPrvomNaimenovanju(_JCI, trosak.Sifra, Sifra) Then
                                trosak.Iznos = trosak.OrigIznos - (trosak.OrigIznos * (Iznos / 100))
                            End If
                        End If
                    End If
                Next
                ' The percentage now becomes this item's own cost. For example, RUB42P1 5,000 at
                ' 10 percent gives 500, before the sign rule below is applied.
                Iznos = Naim.RUB42P1 * (Iznos / 100)
        End Select

        ' A DodOdb value of 2 marks a deduction. It is stored as a negative amount, so summing the
        ' entries for a code subtracts it.
        If DodatniOdbitni = 2 Then
            Iznos = Iznos * -1
        End If

        ' Entries are unique by code within an item. A repeated code is added to the first match
        ' and the method returns, so the type, tax flag and prRasp of the later document are not
        ' stored.
        For Each trosak As clsTrosakR44 In Naim.Troskovi
            If trosak.Sifra = Sifra Then
                trosak.Iznos += Iznos
                Exit Sub
            End If
        Next


        ' A new entry keeps the converted amount together with its tax flag, type and spread flag.
        ' The percentage step above later reads TipTroska and Rasporedjeni from these entries.
        Dim tr44 As New clsTrosakR44(Sifra, Iznos, CarinaPorez, TipTroska, prRasp)
        Naim.Troskovi.Add(tr44)


    End Sub

    ''' <summary>
    ''' For non-percentage types each item receives Iznos times its RUB42P1 divided by the
    ''' declaration's RUB22P2. For example, 300 on an item with 600 out of 1,000 gives 180.
    ''' Percentages are passed whole to each item, because DodajTrosak applies them to that item's
    ''' own RUB42P1. A zero RUB22P2 makes the Decimal division throw.
    ''' </summary>
    Private Sub RasporediTrosakPoNaimenovanjima(_JCI As clsDeklaracija, Kurs As Decimal, Sifra As String, Iznos As Decimal, TipTroska As Integer, DodatniOdbitni As Integer, CarinaPorez As Integer)
        Dim TrosakZaNaim As Decimal

        For Each N As clsNaimenovanje In _JCI.Naimenovanja
            If TipTroska = 3 Then
                DodajTrosak(N, _JCI, Kurs, Sifra, Iznos, TipTroska, DodatniOdbitni, CarinaPorez, True)
            Else
                TrosakZaNaim = (Iznos * N.RUB42P1) / _JCI.RUB22P2
                DodajTrosak(N, _JCI, Kurs, Sifra, TrosakZaNaim, TipTroska, DodatniOdbitni, CarinaPorez, True)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns True when ProcenatSifra stands later than IznosSifra in item 1's cost list, with
    ''' positions counted from 1. An absent code leaves its index at the list count. For example,
    ''' with list A,B,C, IznosSifra A and a missing percentage code, 3 &gt; 1 gives True. If both
    ''' codes are absent the indexes are equal and the result is False. Item 1 must exist.
    ''' </summary>
    Private Function ProveriPozicijuTroskaNaPrvomNaimenovanju(_JCI As clsDeklaracija, IznosSifra As String, ProcenatSifra As String) As Boolean
        Dim IndexI As Integer = 0
        Dim IndexP As Integer = 0

        For Each Trosak As clsTrosakR44 In _JCI.Naimenovanja(0).Troskovi
            IndexI += 1
            If Trosak.Sifra = IznosSifra Then Exit For
        Next

        For Each Trosak As clsTrosakR44 In _JCI.Naimenovanja(0).Troskovi
            IndexP += 1
            If Trosak.Sifra = ProcenatSifra Then Exit For
        Next

        If IndexP > IndexI Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Searches the R44 cost table row by row for the code. On a hit it fills the three ByRef
    ''' settings and returns True. On a miss it leaves them unchanged and returns False, which makes
    ''' ObradiTroskove ignore the document.
    ''' </summary>
    Private Function ObradiSifruPrilozeneIsprave(Sifra As String, ByRef TipTroska As Integer, ByRef DodatniOdbitni As Integer, ByRef CarinaPorez As Integer) As Boolean

        For Each trosak As DSTroskoviR44.TroskoviR44Row In _Sifarnici.TroskoviR44.TroskoviR44
            If trosak.Sifra = Sifra Then
                TipTroska = trosak.Tip
                DodatniOdbitni = trosak.DodOdb
                CarinaPorez = trosak.CarPor
                Return True
            End If
        Next

        Return False

    End Function

    ''' <summary>
    ''' Spreads the gap between RUB22P2 and the sum of item prices into each item's RUB42P1, in
    ''' proportion to its price. Each share is rounded to two decimals, and the last item takes
    ''' whatever remains, so the total matches the gap exactly. Example: items 600 and 400 with
    ''' RUB22P2 1,100 give a gap of 100. Item 1's share is 60.00 percent, giving 60 and RUB42P1 660.
    ''' Item 2 gets 100 − 60 = 40 and RUB42P1 440. A zero price sum makes the first division throw.
    ''' </summary>
    Public Sub AdjustR42R22Values(_JCI As clsDeklaracija)
        Dim I As Integer = 1
        Dim TrosakZaNaim As Decimal
        Dim UpravoObradjeniTrosakZaNaim As Decimal
        Dim UkupnoTroskovaZaNaimenovnja As Decimal

        Dim SumaR42NaimenovanjaJCI As Decimal = _JCI.SumaCenaNaimenovanja
        ' The gap is held in an Object, so the arithmetic below is late-bound on the boxed Decimal
        ' value.
        Dim SumaTroskova As Object = _JCI.RUB22P2 - (SumaR42NaimenovanjaJCI)

        For Each N As clsNaimenovanje In _JCI.Naimenovanja

            ' Rounding goes through the "n" format string and back to Decimal. The result
            ' therefore depends on the current culture reading its own group and decimal
            ' separators.
            TrosakZaNaim = Format(((N.RUB42P1 / SumaR42NaimenovanjaJCI) * 100), "n")
            UpravoObradjeniTrosakZaNaim = Format(((SumaTroskova / 100) * TrosakZaNaim), "n")

            If I = _JCI.Naimenovanja.Count Then
                N.RUB42P1 += (SumaTroskova - UkupnoTroskovaZaNaimenovnja)
            Else
                N.RUB42P1 += UpravoObradjeniTrosakZaNaim
            End If

            UkupnoTroskovaZaNaimenovnja += UpravoObradjeniTrosakZaNaim
            I += 1

        Next

    End Sub

#End Region

    ''' <summary>
    ''' For each item it validates the tariff number, and for Posao 2 also the origin. It prints the
    ''' document check and the R44 costs, then runs every active duty of PostupakDazbine in list
    ''' order. Each duty fills the item's slots and, for most codes, ListaDazbina. Last it sets the
    ''' statistical value RUB46P1. After all items it prints each positive group total and the grand
    ''' total. procenatStatistickaVrednost multiplies RUB46P1, and 1 leaves it unchanged.
    ''' </summary>
    Public Function ObracunajDazbine(objJCI As clsDeklaracija, ByVal Kurs As Decimal, Optional procenatStatistickaVrednost As Decimal = 1) As String
        Dim Ispis As String = ""
        ' Width of every report line. Labels are padded with dots so that all amounts end at this
        ' column.
        Dim sirinaLeve As Integer = 55

        If ListaDazbina Is Nothing Then
            ListaDazbina = New List(Of clsCarinskaDazbina)
        End If

        ' Cleared on every call, so the list reflects only the current calculation.
        ListaDazbina.Clear()

        If _PostupakDazbine Is Nothing Then
            Throw New Exception("Nisu dostavljeni podaci o dažbinama za izabrani postupak!")
        End If

        Dim UkupnoCarina As Decimal = 0
        Dim UkupnoSezonskeStope As Decimal = 0
        Dim UkupnoDazbine03 As Decimal = 0
        Dim UkupnoPPDazbine As Decimal = 0
        Dim UkupnoObradaJCI07 As Decimal = 0
        Dim UkupnoKoletarnaTaksa As Decimal = 0
        Dim UkupnoPorez As Decimal = 0
        Dim UkupnoAkciza As Decimal = 0
        Dim UkupnoNaknada12 As Decimal = 0
        Dim UkupnoPlombe As Decimal = 0
        Dim UkupnoDazbineUkupno As Decimal = 0
        Dim UkupnoRAT As Decimal = 0
        Dim UkupnoNaknadaRezerve As Decimal = 0
        Dim UkupnoEkoTaksa As Decimal = 0
        Dim UkupnoENee As Decimal = 0

        Dim Osnovica As Decimal = 0

        ' Checked before any item is processed, so a zero rate fails before any slot or list row
        ' is written.
        If Kurs = 0 Then
            Throw New Exception("Morate uneti kurs za valutu!")
        End If
        'Naimenovanja

        For Each N As clsNaimenovanje In objJCI.Naimenovanja

            ProveriTarifnuOznaku(N.RUB33P1 + N.RUB33P2, N.RedniBroj)

            If objJCI.Posao = 2 Then
                PreoveriZemljuPorekla(N.RUB34P1, objJCI.RUB16P1, N.RedniBroj)
            End If

            Ispis += vbCrLf & "Naimenovanje broj " & N.RedniBroj.ToString
            Ispis += vbCrLf & vbCrLf

            Ispis += ProveriIspraveZaNaimnovanje(N, objJCI.Posao, objJCI.RUB20P3)

            If (N.Troskovi.Count > 0) Then
                Ispis &= "Troškovi iz rubrike 44:" & vbCrLf & vbCrLf
            End If

            For Each TroskR44 As clsTrosakR44 In N.Troskovi
                ' R44 costs are kept in declaration currency and converted with Kurs only for
                ' printing and for the list row. That row carries the cost code, rate 0 and base
                ' 0. Padding to sirinaLeve − 5 lines up with a three-character code inside the
                ' parentheses.
                Ispis &= "(" & TroskR44.Sifra & ")" & (Decimal.Multiply(TroskR44.Iznos, Kurs)).ToString("n").PadLeft(sirinaLeve - 5, ".") & vbCrLf
                DodajCarinskuDazbinuUListu(objJCI.BrojDokumenta, N.RedniBroj, TroskR44.Sifra, "", 0, 0, TroskR44.Iznos * Kurs)
            Next

            Ispis &= vbCrLf

            ' Must run before any PopuniStavkuObracuna call for this item, because that method
            ' fills the first slot whose Vrsta is blank.
            N.OcistiObracune()

            ' Duties are handled in the order of the PostupakDazbine rows, which is also the order
            ' in which they take the item's slots. Stopa and Iznos are declared anew, and Osnovica
            ' reset, for each duty, because the helpers return values through ByRef and the values
            ' must not leak between duties.
            For Each Dazbina In _PostupakDazbine.PostupakDazbine
                Dim Stopa As Decimal = 0
                Dim Iznos As Decimal = 0
                'Prvo racunamo osnovicu
                Osnovica = 0
                If Dazbina.ObracunavaSe Then
                    Select Case Dazbina.SifraDazbine
                        Case "01"
                            'Carinska dzabina
                            Ispis &= IzracunajCarinskuOsnovicu(N, Kurs, objJCI.RUB16P1.Trim, Osnovica, Stopa, Iznos)

                            Ispis &= vbCrLf

                            ' The same test recurs in each case. With SamoPrvoNaim set, a duty
                            ' goes into slots and totals only on item 1; otherwise it goes in on
                            ' every item. For customs, the list row below is still added for every
                            ' item.
                            If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                                PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Osnovica, Stopa, Iznos, Dazbina.Osnovica, Dazbina.Stopa, Dazbina.Iznos)
                                ' Osnovica times Stopa/100 is the same value as the Iznos returned
                                ' by IzracunajCarinskuOsnovicu.
                                UkupnoCarina += (Osnovica * (Stopa / 100))
                            End If

                            DodajCarinskuDazbinuUListu(objJCI.BrojDokumenta, N.RedniBroj, Dazbina.SifraDazbine, Dazbina.NazivDazbine, Stopa, Osnovica, Osnovica * (Stopa / 100))

                        Case "02"
                            'Sezonska dazbina
                            Dim ssStopa As Decimal = Sifarnici.SezonskaStopaZaTBroj(N.RUB33P1 + N.RUB33P2)
                            If ssStopa <> -1 Then
                                ' The seasonal rate is lowered by the preference percentage. For
                                ' example, 20 with a 50 percent preference gives 10, and a 100
                                ' percent preference gives 0, which skips the printing block.
                                Stopa = ssStopa * (1 - (ProveriPovlasticuZaProcenatSS(N.RUB36P1, N.TarifnaOznaka) / 100))
                                If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                                    If Stopa <> 0 Then
                                        Ispis &= vbCrLf
                                        Ispis &= IzracunajSezonskuStopu(N, Kurs, Osnovica, Stopa, Iznos)
                                        Ispis &= vbCrLf
                                        PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Osnovica, Stopa, Iznos, Dazbina.Osnovica, Dazbina.Stopa, Dazbina.Iznos)
                                        UkupnoSezonskeStope += (Osnovica * (Stopa / 100))
                                    End If

                                End If
                                ' When the printing block was skipped, Osnovica is still 0, so
                                ' this row records a zero base and a zero amount.
                                DodajCarinskuDazbinuUListu(objJCI.BrojDokumenta, N.RedniBroj, Dazbina.SifraDazbine, Dazbina.NazivDazbine, Stopa, Osnovica, Osnovica * (Stopa / 100))
                            End If

                        Case "03"
                            ''Naknada za poljoprivredne proizvode
                            Iznos = Dazbina.IznosDazbina
                            If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                                PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Osnovica, Stopa, Iznos, Dazbina.Osnovica, Dazbina.Stopa, Dazbina.Iznos)
                                UkupnoDazbine03 += Iznos
                            End If

                        Case "05"
                            'Proteklinska dazbina

                            Dim pptStopa As Decimal = Sifarnici.PPDazbinaZaTBroj(N.RUB33P1 + N.RUB33P2)
                            Dim pptJM As String = Sifarnici.PPDazbinaJMZaTBroj(N.RUB33P1 + N.RUB33P2)
                            Dim kvota As Boolean = Sifarnici.KvotaZaTB(N.RUB33P1 + N.RUB33P2, N.RUB36P1)
                            If pptStopa <> -1 And Not kvota Then
                                Dim pptUmanjena As Decimal = pptStopa
                                If (Not N.RUB36P1.ToUpper.StartsWith("EU")) And (Not N.RUB36P1.ToUpper.StartsWith("GB")) Then
                                    pptUmanjena *= (1 - (ProveriPovlasticuZaProcenat(N.RUB36P1, N.TarifnaOznaka) / 100))
                                End If
                                If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                                    If pptUmanjena <> 0 Then
                                        Ispis &= vbCrLf
                                        ' Stopa stays 0 for this duty, because the amount is a
                                        ' rate per unit of quantity rather than a percentage of a
                                        ' base.
                                        Ispis &= IzracunajPoljoprivrednuDazbinu(N, Kurs, Osnovica, Stopa, Iznos, pptStopa, pptJM)
                                        Ispis &= vbCrLf
                                        PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Osnovica, Stopa, Iznos, Dazbina.Osnovica, Dazbina.Stopa, Dazbina.Iznos)
                                        UkupnoPPDazbine += Iznos
                                        DodajCarinskuDazbinuUListu(objJCI.BrojDokumenta, N.RedniBroj, Dazbina.SifraDazbine, Dazbina.NazivDazbine, Stopa, Osnovica, Iznos)
                                    End If
                                End If
                            End If
                        Case "07"
                            'Obrada JCI
                            Iznos = Dazbina.IznosDazbina
                            If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                                PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Osnovica, Stopa, Iznos, Dazbina.Osnovica, Dazbina.Stopa, Dazbina.Iznos)
                                UkupnoObradaJCI07 += Iznos
                            End If

                        Case "08"

                        Case "09"
                            'Porez                          
                            Ispis += vbCrLf
                            ' The rate comes from the tax code in RUB33P5I. IzracunajPorez only
                            ' prints and applies this rate, while it builds the tax base itself.
                            Stopa = Sifarnici.VratiStopuZaSifruPoreza(N.RUB33P5I)
                            Ispis &= IzracunajPorez(N, Kurs, objJCI.RUB16P1.Trim, Osnovica, Stopa, Iznos)

                            If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                                PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Osnovica, Stopa, Iznos, Dazbina.Osnovica, Dazbina.Stopa, Dazbina.Iznos)
                                UkupnoPorez += (Osnovica * (Stopa / 100))
                            End If
                            DodajCarinskuDazbinuUListu(objJCI.BrojDokumenta, N.RedniBroj, Dazbina.SifraDazbine, Dazbina.NazivDazbine, Stopa, Osnovica, Osnovica * (Stopa / 100))

                        Case "10"
                            'Akciza
                            Dim AkcizaSpecificno As Decimal = 0
                            Dim AkcizaProcentualno As Decimal = 0
                            Dim AkcizaMera As String = ""
                            Dim Tarifa As String = ""
                            ' Excise is calculated only when the item has an excise code that
                            ' AkcizaZaTBroj finds. When both the specific and the percentage part
                            ' are nonzero, the percentage becomes the displayed Stopa. The amount
                            ' always combines both parts.
                            If N.SifraAkciza.Trim <> "" Then
                                If Sifarnici.AkcizaZaTBroj(N.SifraAkciza, AkcizaSpecificno, AkcizaProcentualno, AkcizaMera) = True Then
                                    If AkcizaSpecificno <> 0 Then
                                        Stopa = AkcizaSpecificno
                                    End If
                                    If AkcizaProcentualno <> 0 Then
                                        Stopa = AkcizaProcentualno
                                    End If
                                    Ispis += vbCrLf
                                    Ispis &= IzracunajAkcizu(N, Kurs, Osnovica, Stopa, Iznos, AkcizaSpecificno, AkcizaProcentualno, AkcizaMera, objJCI.RUB16P1.Trim)
                                    If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                                        PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Osnovica, Stopa, Iznos, Dazbina.Osnovica, Dazbina.Stopa, Dazbina.Iznos)
                                    End If
                                    ' Unlike the other duties, the excise total and its list row
                                    ' are added on every item, even when SamoPrvoNaim keeps the
                                    ' duty out of the slots.
                                    UkupnoAkciza += Iznos
                                    DodajCarinskuDazbinuUListu(objJCI.BrojDokumenta, N.RedniBroj, Dazbina.SifraDazbine, Dazbina.NazivDazbine, Stopa, Osnovica, Iznos)
                                End If
                            End If
                        Case "12"
                            'Naknada za korišćenje puteva
                            Iznos = Dazbina.IznosDazbina
                            If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                                PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Osnovica, Stopa, Iznos, Dazbina.Osnovica, Dazbina.Stopa, Dazbina.Iznos)
                                UkupnoNaknada12 += Iznos
                            End If
                        Case "13"
                            'Carinske plombe
                            Iznos = objJCI.RUBDJP3 * Dazbina.IznosDazbina
                            If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                                PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Osnovica, Stopa, Iznos, Dazbina.Osnovica, Dazbina.Stopa, Dazbina.Iznos)
                                UkupnoPlombe += Iznos
                            End If

                        Case "14"
                            'RAT
                            Iznos = Dazbina.IznosDazbina
                            If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                                PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Osnovica, Stopa, Iznos, Dazbina.Osnovica, Dazbina.Stopa, Dazbina.Iznos)
                                UkupnoRAT += Iznos
                            End If

                        Case "15"
                            'ATA karnet

                        Case "16"
                            ' Naknada za rezervne zalihe nafte
                            Dim nrStopa As Decimal = Sifarnici.NaknadaRezerveZaTBroj(N.RUB33P1 + N.RUB33P2)
                            Dim nrJM As String = Sifarnici.NaknadaRezerveJMZaTBroj(N.RUB33P1 + N.RUB33P2)
                            ' Applies only when the lookup has a rate and RUB33P4II is "03"; a
                            ' zero rate is skipped as well.
                            If nrStopa <> -1 And N.RUB33P4II = "03" Then
                                If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                                    If nrStopa <> 0 Then
                                        Ispis &= vbCrLf
                                        Ispis &= IzracunajNaknaduRezerve(N, Kurs, Osnovica, Stopa, Iznos, nrStopa, nrJM)
                                        Ispis &= vbCrLf
                                        PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Osnovica, Stopa, Iznos, Dazbina.Osnovica, Dazbina.Stopa, Dazbina.Iznos)
                                        UkupnoNaknadaRezerve += Iznos
                                        DodajCarinskuDazbinuUListu(objJCI.BrojDokumenta, N.RedniBroj, Dazbina.SifraDazbine, Dazbina.NazivDazbine, Stopa, Osnovica, Iznos)
                                    End If
                                End If
                            End If
                        Case "18"
                            'Energetska efikasnost
                            Dim nrStopa As Decimal = Sifarnici.NaknadaEEZaTBroj(N.RUB33P1 + N.RUB33P2)
                            Dim nrJM As String = Sifarnici.NaknadaEEJMZaTBroj(N.RUB33P1 + N.RUB33P2)
                            ' Follows the same rules as the reserve fee above, using the
                            ' energy-efficiency lookups.
                            If nrStopa <> -1 And N.RUB33P4II = "03" Then
                                If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                                    If nrStopa <> 0 Then
                                        Ispis &= vbCrLf
                                        Ispis &= IzracunajNaknaduEE(N, Kurs, Osnovica, Stopa, Iznos, nrStopa, nrJM)
                                        Ispis &= vbCrLf
                                        PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Osnovica, Stopa, Iznos, Dazbina.Osnovica, Dazbina.Stopa, Dazbina.Iznos)
                                        UkupnoENee += Iznos
                                        DodajCarinskuDazbinuUListu(objJCI.BrojDokumenta, N.RedniBroj, Dazbina.SifraDazbine, Dazbina.NazivDazbine, Stopa, Osnovica, Iznos)
                                    End If
                                End If
                            End If

                        Case "17"
                            'Eko taksa
                            Dim ekoStopa As Decimal = Sifarnici.NaknadaEkoTaksuZaTBroj(N.RUB33P1 + N.RUB33P2)
                            Dim ekoJM As String = Sifarnici.NaknadaEkoTaksaJMZaTBroj(N.RUB33P1 + N.RUB33P2)
                            ' The eco tax needs only a rate from the lookup. It has no RUB33P4II
                            ' condition, unlike fees 16 and 18.
                            If ekoStopa <> -1 Then
                                If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                                    If ekoStopa <> 0 Then
                                        Ispis &= vbCrLf
                                        Ispis &= IzracunajNaknaduEkoTaksa(N, Kurs, Osnovica, Stopa, Iznos, ekoStopa, ekoJM)
                                        Ispis &= vbCrLf
                                        PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Osnovica, Stopa, Iznos, Dazbina.Osnovica, Dazbina.Stopa, Dazbina.Iznos)
                                        UkupnoEkoTaksa += Iznos
                                        DodajCarinskuDazbinuUListu(objJCI.BrojDokumenta, N.RedniBroj, Dazbina.SifraDazbine, Dazbina.NazivDazbine, Stopa, Osnovica, Iznos)
                                    End If
                                End If
                            End If
                    End Select
                End If
            Next

            ' R46 uses RUB42P1 rather than KorigovanaCena, plus the costs meant for statistics,
            ' all converted to local currency.
            N.RUB46P1 = (CarinskaOsnovicaNekorigovana(N, Kurs) + (N.SumaTroskovaStatistika() * Kurs))
            ' A multiplier of 1.05 raises R46 by 5 percent and prints "5.00%". The value 1 skips
            ' both the change and the printed line.
            If procenatStatistickaVrednost <> 1 Then
                N.RUB46P1 *= procenatStatistickaVrednost
                Ispis &= vbCrLf
                Ispis &= "Procenat uveanja R46: " & (((procenatStatistickaVrednost - 1) * 100).ToString("n2") & "%").PadLeft(sirinaLeve - "Procenat uveanja R46: ".Length, ".")
                Ispis &= vbCrLf
            End If

            Ispis &= vbCrLf
            Ispis &= "Statistička vrednost (R46): " & N.RUB46P1.ToString("n2").PadLeft(sirinaLeve - "Statistička vrednost (R46): ".Length, ".")
            Ispis &= vbCrLf

        Next

        ' Any nonblank part of RUB48 sets payment method "W" on item 1's first slot, so that slot
        ' must exist.
        If (objJCI.RUB48P1 & objJCI.RUB48P2 & objJCI.RUB48P3 & objJCI.RUB48P4 & objJCI.RUB48P5).Trim <> "" Then
            objJCI.Naimenovanja(0).Obracuni(0).NacinPlacanja = "W"
        End If


        Ispis &= vbCrLf
        Ispis &= vbCrLf

        ' Each group total is printed only when positive. A zero or negative group total is left
        ' out of the listing but still enters the grand total below.
        Dim NTO As String = "Ukupno carina"
        If UkupnoCarina > 0 Then
            Ispis &= NTO & UkupnoCarina.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Ukupno sezonske stope"
        If UkupnoSezonskeStope > 0 Then
            Ispis &= NTO & UkupnoSezonskeStope.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Ukupno dažbine 03"
        If UkupnoDazbine03 > 0 Then
            Ispis &= NTO & UkupnoDazbine03.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Ukupno PP dažbine"
        If UkupnoPPDazbine > 0 Then
            Ispis &= NTO & UkupnoPPDazbine.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Ukupno obrada JCI 07"
        If UkupnoObradaJCI07 > 0 Then
            Ispis &= NTO & UkupnoObradaJCI07.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Ukupno koletarna taksa"
        If UkupnoKoletarnaTaksa > 0 Then
            Ispis &= NTO & UkupnoKoletarnaTaksa.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Ukupno porez"
        If UkupnoPorez > 0 Then
            Ispis &= NTO & UkupnoPorez.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Ukupno akciza"
        If UkupnoAkciza > 0 Then
            Ispis &= NTO & UkupnoAkciza.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Ukupno naknada 12"
        If UkupnoNaknada12 > 0 Then
            Ispis &= NTO & UkupnoNaknada12.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Ukupno plombe"
        If UkupnoPlombe > 0 Then
            Ispis &= NTO & UkupnoPlombe.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "R.A.T."
        If UkupnoRAT > 0 Then
            Ispis &= NTO & UkupnoRAT.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Naknada za rezerv.nafte"
        If UkupnoNaknadaRezerve > 0 Then
            Ispis &= NTO & UkupnoNaknadaRezerve.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Ekološka taksa"
        If UkupnoEkoTaksa > 0 Then
            Ispis &= NTO & UkupnoEkoTaksa.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Naknada za energetsku efikasnost"
        If UkupnoENee > 0 Then
            Ispis &= NTO & UkupnoENee.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If


        NTO = "Ukupno  dažbine"

        ' The grand total is the plain sum of all fourteen group totals, including those that were
        ' not printed.
        UkupnoDazbineUkupno = UkupnoCarina + UkupnoSezonskeStope + UkupnoDazbine03 + UkupnoPPDazbine + UkupnoObradaJCI07 + UkupnoKoletarnaTaksa + UkupnoPorez + UkupnoAkciza + UkupnoNaknada12 + UkupnoPlombe + UkupnoRAT + UkupnoNaknadaRezerve + UkupnoEkoTaksa + UkupnoENee
        Ispis &= "".PadLeft(sirinaLeve, "-") & vbCrLf
        Ispis &= NTO & UkupnoDazbineUkupno.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf

        Return Ispis
    End Function

    ''' <summary>
    ''' Throws DataValidationException with code 1 when the tariff number built from RUB33P1 and
    ''' RUB33P2 is not found.
    ''' </summary>
    Private Sub ProveriTarifnuOznaku(TarifnaOznaka As String, RBNaimenovanje As Integer)
        If Not Sifarnici.ProveriTarifnuOznaku(TarifnaOznaka) Then
            Throw New DataValidationException("Neispravna tarifna oznaka kod " & RBNaimenovanje.ToString & ". naimenovanja!", 1)
        End If
    End Sub

    ''' <summary>
    ''' A filled R16 must be a valid country. A blank R34 is allowed only when R16 is filled. A
    ''' filled R34 is rejected when R16 is also filled, and must itself be valid. Exactly one of the
    ''' two fields therefore carries the origin.
    ''' </summary>
    Private Sub PreoveriZemljuPorekla(R34 As String, R16 As String, RBNaimenovanje As Integer)
        If R16.Trim.Length > 0 Then
            If Not Sifarnici.ProveriZemlju(R16) Then
                Throw New DataValidationException("Neispravna šifra zemlje u rubrici 16!", 1)
            End If
        End If

        If R34.Trim.Length = 0 Then
            If R16.Trim.Length = 0 Then
                Throw New DataValidationException("Nije uneta šifra zemlje u rubrici 34 na " & RBNaimenovanje.ToString & ". naimenovanju!" & vbCrLf & "Zemlja porekla nije uneta u rubriku 16.", 1)
            End If
        Else
            If R16.Trim.Length > 0 Then
                Throw New DataValidationException("Neispravna šifra zemlje u rubrici 34 na " & RBNaimenovanje.ToString & ". naimenovanju!" & vbCrLf & "Zemlja porekla je možda ve uneta u rubriku 16.", 1)
            End If
            If Not Sifarnici.ProveriZemlju(R34) Then
                Throw New DataValidationException("Neispravna šifra zemlje u rubrici 34 na " & RBNaimenovanje.ToString & ". naimenovanju!", 1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Variant for a declaration with a single item, priced per unit from BrojKU and CenaKU and
    ''' with retail price MPCena. It handles duties 01, 03, 07, 09, 10, 12, 13 and 14 and skips the
    ''' rest. The deductive sections are collected in IspisDeduktivni and returned after the full
    ''' report. ListaDazbina is neither cleared nor filled. The origin is checked only for Posao 1.
    ''' No return type is declared, so the result is an Object holding the string.
    ''' </summary>
    Public Function ObracunajDazbineDeduktivni(objJCI As clsDeklaracija, ByVal Kurs As Decimal, objPodeciDeduktivniMetod As clsPodaciDeduktivniMetod)
        Dim Ispis As String = ""
        Dim IspisDeduktivni As String = ""
        Dim ZajednickiDeoprorezuAkciza As String = ""

        Dim sirinaLeve As Integer = 55

        If _PostupakDazbine Is Nothing Then
            Throw New Exception("Nisu dostavljeni podaci o dažbinama za izabrani postupak!")
        End If

        Dim UkupnoCarina As Decimal = 0
        Dim UkupnoSezonskeStope As Decimal = 0
        Dim UkupnoDazbine03 As Decimal = 0
        Dim UkupnoPPDazbine As Decimal = 0
        Dim UkupnoObradaJCI07 As Decimal = 0
        Dim UkupnoKoletarnaTaksa As Decimal = 0
        Dim UkupnoPorez As Decimal = 0
        Dim UkupnoAkciza As Decimal = 0
        Dim UkupnoNaknada12 As Decimal = 0
        Dim UkupnoPlombe As Decimal = 0
        Dim UkupnoDazbineUkupno As Decimal = 0
        Dim UkupnoRAT As Decimal = 0

        Dim Osnovica As Decimal = 0
        Dim OsnovicaCarine As Decimal = 0
        Dim IznosAkcizeDeduktivni As Decimal = 0
        Dim carinskaOsnovicaDeduktivniMetod As Decimal
        Dim StopaDeduktivni As Decimal
        Dim IznosDeduktivni As Decimal


        If Kurs = 0 Then
            Throw New Exception("Morate uneti kurs za valutu!")
        End If
        'Naimenovanja
        If objJCI.Naimenovanja.Count > 1 Then
            Throw New Exception("Ne možete primenjivati deduktivni metod ako u deklaraciji postoji više od jednog naimenovanja!")
        End If
        Dim N As clsNaimenovanje = objJCI.Naimenovanja(0)

        ProveriTarifnuOznaku(N.RUB33P1 + N.RUB33P2, N.RedniBroj)

        If objJCI.Posao = 1 Then
            PreoveriZemljuPorekla(N.RUB34P1, objJCI.RUB16P1, N.RedniBroj)
        End If


        Ispis += vbCrLf & "Naimenovanje broj " & N.RedniBroj.ToString
        Ispis += vbCrLf & vbCrLf

        Ispis += ProveriIspraveZaNaimnovanje(N, objJCI.Posao, objJCI.RUB20P3)

        If (N.Troskovi.Count > 0) Then
            Ispis &= "Troškovi iz rubrike 44:" & vbCrLf & vbCrLf
        End If

        For Each TroskR44 As clsTrosakR44 In N.Troskovi
            Ispis &= "(" & TroskR44.Sifra & ")" & (Decimal.Multiply(TroskR44.Iznos, Kurs)).ToString("n").PadLeft(sirinaLeve - 5, ".") & vbCrLf
        Next

        Ispis &= vbCrLf

        N.OcistiObracune()

        For Each Dazbina In _PostupakDazbine.PostupakDazbine

            Dim Stopa As Decimal = 0
            Dim Iznos As Decimal = 0
            'Prvo racunamo osnovicu
            Osnovica = 0

            If Dazbina.ObracunavaSe Then
                Select Case Dazbina.SifraDazbine
                    Case "01"
                        'Carinska dzabina
                        Ispis &= IzracunajCarinskuOsnovicu(N, Kurs, objJCI.RUB16P1.Trim, Osnovica, Stopa, Iznos)
                        Ispis &= vbCrLf
                        ' The ordinary customs base is saved here, because case "10" uses it later
                        ' for the base of the excise slot.
                        OsnovicaCarine = Osnovica

                        ' Customs appends to ZajednickiDeoprorezuAkciza, while tax and excise
                        ' reset it. Each section is therefore added once to both IspisDeduktivni
                        ' and the report.
                        ZajednickiDeoprorezuAkciza &= vbCrLf
                        ZajednickiDeoprorezuAkciza &= IzracunajCarinskuOsnovicuDeduktivniMetod(N, objPodeciDeduktivniMetod.BrojKU, objPodeciDeduktivniMetod.CenaKU, Kurs, carinskaOsnovicaDeduktivniMetod, StopaDeduktivni, IznosDeduktivni, objJCI.RUB16P1.Trim)
                        ZajednickiDeoprorezuAkciza &= vbCrLf
                        IspisDeduktivni &= ZajednickiDeoprorezuAkciza
                        Ispis &= vbCrLf & "Deduktivni metod:"
                        Ispis &= ZajednickiDeoprorezuAkciza

                        If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                            ' The slot receives the deductive amount. The rate is hidden, because
                            ' the deductive rate is an amount per unit, and the amount is always
                            ' shown.
                            PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Osnovica, Stopa, IznosDeduktivni, Dazbina.Osnovica, False, True)
                            UkupnoCarina += IznosDeduktivni
                        End If

                        Exit Select


                    Case "03"
                        ''Naknada za poljoprivredne proizvode
                        Iznos = Dazbina.IznosDazbina
                        If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                            PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Osnovica, Stopa, Iznos, Dazbina.Osnovica, Dazbina.Stopa, Dazbina.Iznos)
                            UkupnoDazbine03 += Iznos
                        End If
                        Exit Select

                    Case "07"
                        'Obrada JCI
                        Iznos = Dazbina.IznosDazbina
                        If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                            PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Osnovica, Stopa, Iznos, Dazbina.Osnovica, Dazbina.Stopa, Dazbina.Iznos)
                            UkupnoObradaJCI07 += Iznos
                        End If
                        Exit Select

                    Case "08"

                    Case "09"
                        'Porez                          
                        Ispis += vbCrLf
                        Stopa = Sifarnici.VratiStopuZaSifruPoreza(N.RUB33P5I)
                        Ispis &= IzracunajPorez(N, Kurs, objJCI.RUB16P1.Trim, Osnovica, Stopa, Iznos)
                        ZajednickiDeoprorezuAkciza = vbCrLf
                        ' IzracunajPorezDeduktivni overwrites the Osnovica and Iznos just produced
                        ' by IzracunajPorez. The slot and the total therefore record the deductive
                        ' figures, while the report shows both versions.
                        ZajednickiDeoprorezuAkciza &= IzracunajPorezDeduktivni(N, Kurs, objPodeciDeduktivniMetod.MPCena, objPodeciDeduktivniMetod.CenaKU, objPodeciDeduktivniMetod.BrojKU, objJCI.RUB16P1.Trim, Osnovica, Stopa, Iznos)
                        ZajednickiDeoprorezuAkciza &= vbCrLf
                        IspisDeduktivni &= ZajednickiDeoprorezuAkciza
                        Ispis &= vbCrLf & "Deduktivni metod:"
                        Ispis &= ZajednickiDeoprorezuAkciza

                        If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                            PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Osnovica, Stopa, Iznos, Dazbina.Osnovica, Dazbina.Stopa, Dazbina.Iznos)
                            UkupnoPorez += (Osnovica * (Stopa / 100))
                        End If
                        Exit Select

                    Case "10"
                        'Akciza
                        Dim AkcizaSpecificno As Decimal = 0
                        Dim AkcizaProcentualno As Decimal = 0
                        Dim AkcizaMera As String = ""
                        Dim Tarifa As String = ""
                        If N.SifraAkciza.Trim <> "" Then
                            If Sifarnici.AkcizaZaTBroj(N.SifraAkciza, AkcizaSpecificno, AkcizaProcentualno, AkcizaMera) = True Then
                                ZajednickiDeoprorezuAkciza = vbCrLf
                                ' Arguments map Osnovica to AkciznaOsnovica, AkcizaSpecificno to
                                ' IznosAkciza and AkcizaProcentualno to ProcenatAkciza. Stopa
                                ' stays 0 for excise in this method.
                                ZajednickiDeoprorezuAkciza &= IzracunajAkcizuDeduktivni(N, Kurs, Osnovica, AkcizaSpecificno, AkcizaProcentualno, objPodeciDeduktivniMetod.MPCena, objPodeciDeduktivniMetod.CenaKU, objPodeciDeduktivniMetod.BrojKU, Iznos, objJCI.RUB16P1.Trim)
                                ZajednickiDeoprorezuAkciza &= vbCrLf
                                IspisDeduktivni &= ZajednickiDeoprorezuAkciza
                                Ispis &= ZajednickiDeoprorezuAkciza
                                IznosAkcizeDeduktivni = Iznos
                                If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                                    ' The excise slot shows a base of the rounded customs base
                                    ' plus the rounded deductive customs amount, not the
                                    ' AkciznaOsnovica computed above.
                                    PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Math.Round(OsnovicaCarine, 2) + Math.Round(IznosDeduktivni, 2), Stopa, Iznos, Dazbina.Osnovica, Dazbina.Stopa, Dazbina.Iznos)
                                End If
                                UkupnoAkciza += Iznos
                            End If
                        End If
                        Exit Select

                    Case "12"
                        'Naknada za korišćenje puteva
                        Iznos = Dazbina.IznosDazbina
                        If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                            PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Osnovica, Stopa, Iznos, Dazbina.Osnovica, Dazbina.Stopa, Dazbina.Iznos)
                            UkupnoNaknada12 += Iznos
                        End If
                        Exit Select

                    Case "13"
                        'Carinske plombe
                        Iznos = objJCI.RUBDJP3 * Dazbina.IznosDazbina
                        If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                            PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Osnovica, Stopa, Iznos, Dazbina.Osnovica, Dazbina.Stopa, Dazbina.Iznos)
                            UkupnoPlombe += Iznos
                        End If
                        Exit Select

                    Case "14"
                        'RAT
                        Iznos = Dazbina.IznosDazbina
                        If (N.RedniBroj = 1) Or (Dazbina.SamoPrvoNaim = False) Then
                            PopuniStavkuObracuna(N, Dazbina.SifraDazbine, Osnovica, Stopa, Iznos, Dazbina.Osnovica, Dazbina.Stopa, Dazbina.Iznos)
                            UkupnoRAT += Iznos
                        End If
                        Exit Select


                    Case "15"
                        'ATA karnet
                End Select
            End If
        Next

        ' Same statistical value as in ObracunajDazbine, but without a percentage multiplier.
        N.RUB46P1 = CarinskaOsnovicaNekorigovana(N, Kurs) + (N.SumaTroskovaStatistika * Kurs)
        If (objJCI.RUB48P1 & objJCI.RUB48P2 & objJCI.RUB48P3 & objJCI.RUB48P4 & objJCI.RUB48P5).Trim <> "" Then
            objJCI.Naimenovanja(0).Obracuni(0).NacinPlacanja = "W"
        End If
        Ispis &= vbCrLf
        Ispis &= vbCrLf

        Dim NTO As String = "Ukupno carina"
        If UkupnoCarina > 0 Then
            Ispis &= NTO & UkupnoCarina.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Ukupno sezonske stope"
        If UkupnoSezonskeStope > 0 Then
            Ispis &= NTO & UkupnoSezonskeStope.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Ukupno dažbine 03"
        If UkupnoDazbine03 > 0 Then
            Ispis &= NTO & UkupnoDazbine03.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Ukupno PP dažbine"
        If UkupnoPPDazbine > 0 Then
            Ispis &= NTO & UkupnoPPDazbine.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Ukupno obrada JCI 07"
        If UkupnoObradaJCI07 > 0 Then
            Ispis &= NTO & UkupnoObradaJCI07.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Ukupno koletarna taksa"
        If UkupnoKoletarnaTaksa > 0 Then
            Ispis &= NTO & UkupnoKoletarnaTaksa.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Ukupno porez"
        If UkupnoPorez > 0 Then
            Ispis &= NTO & UkupnoPorez.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Ukupno akciza"
        If UkupnoAkciza > 0 Then
            Ispis &= NTO & UkupnoAkciza.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Ukupno naknada 12"
        If UkupnoNaknada12 > 0 Then
            Ispis &= NTO & UkupnoNaknada12.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "Ukupno plombe"
        If UkupnoPlombe > 0 Then
            Ispis &= NTO & UkupnoPlombe.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If

        NTO = "R.A.T."
        If UkupnoRAT > 0 Then
            Ispis &= NTO & UkupnoRAT.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf
        End If


        NTO = "Ukupno  dažbine"

        UkupnoDazbineUkupno = UkupnoCarina + UkupnoSezonskeStope + UkupnoDazbine03 + UkupnoPPDazbine + UkupnoObradaJCI07 + UkupnoKoletarnaTaksa + UkupnoPorez + UkupnoAkciza + UkupnoNaknada12 + UkupnoPlombe + UkupnoRAT
        Ispis &= "".PadLeft(sirinaLeve, "-") & vbCrLf
        Ispis &= NTO & UkupnoDazbineUkupno.ToString("n").PadLeft(sirinaLeve - NTO.Length, ".") & vbCrLf

        ' Both texts travel in one string, joined by the pipe character.
        Return Ispis & "|" & IspisDeduktivni
    End Function

    ''' <summary>
    ''' Checks the codes V11, V31 and V81 among the item's documents against Posao and RUB20P3. A
    ''' present code that should not be entered stores a "Ne upisuje se" message in its VZ variable.
    ''' A required code that is present is marked "Ok", and a missing required code adds an "Upisuje
    ''' se" line. Any other Posao or SifraMP returns an empty string.
    ''' </summary>
    Private Function ProveriIspraveZaNaimnovanje(Naimenovanje As clsNaimenovanje, Posao As Integer, SifraMP As String) As String
        Dim Ispis As String = ""

        Dim VZ11 As String = ""
        Dim VZ31 As String = ""
        Dim VZ81 As String = ""
        If Posao = 1 Then
            Select Case SifraMP
                Case "0"
                    For Each p As clsPrilozeneIsprave In Naimenovanje.PrilozeneIsprave
                        Select Case p.Sifra
                            Case "V11"
                                VZ11 = " * Ne upisuje se V11" & vbCrLf
                            Case "V31"
                                VZ31 = " * Ne upisuje se V31" & vbCrLf 'ne upisuje se
                            Case "V81"
                                VZ81 = " * Ne upisuje se V81" & vbCrLf
                        End Select
                    Next
                    If VZ11.Trim <> "" Then
                        Ispis &= VZ11
                    End If
                    If VZ31.Trim <> "" Then
                        Ispis &= VZ31
                    End If
                    If VZ81.Trim <> "" Then
                        Ispis &= VZ81
                    End If
                Case "1" 'Za sve spor. JCI.
                    For Each p As clsPrilozeneIsprave In Naimenovanje.PrilozeneIsprave
                        Select Case p.Sifra
                            Case "V11"
                                VZ11 = " * Ne upisuje se V11" & vbCrLf
                            Case "V31"
                                ' "Ok" is only a marker that the required code was found. It is
                                ' cleared below so it does not trigger the heading.
                                VZ31 = "Ok" 'MOra se upisati
                            Case "V81"
                                VZ81 = " * Ne upisuje se V81" & vbCrLf
                        End Select
                    Next
                    If VZ11.Trim <> "" Then
                        Ispis &= VZ11
                    End If
                    If VZ31.Trim <> "Ok" Then
                        Ispis &= " * Upisuje se V31" & vbCrLf
                    Else
                        VZ31 = ""
                    End If
                    If VZ81.Trim <> "" Then
                        Ispis &= VZ81
                    End If
                Case "3"
                    For Each p As clsPrilozeneIsprave In Naimenovanje.PrilozeneIsprave
                        Select Case p.Sifra
                            Case "V11"
                                VZ11 = "Ok" 'MOra se upisati (ako se javi)
                            Case "V31"
                                VZ31 = " * Ne upisuje se V31" & vbCrLf 'Ne upisuje se
                            Case "V81"
                                VZ81 = " * Ne upisuje se V81" & vbCrLf
                        End Select
                    Next
                    If VZ11.Trim <> "Ok" Then
                        Ispis &= " * Upisuje se V11" & vbCrLf
                    Else
                        VZ11 = ""
                    End If
                    If VZ31.Trim <> "" Then
                        Ispis &= VZ31
                    End If
                    If VZ81.Trim <> "" Then
                        Ispis &= VZ81
                    End If
            End Select
        Else
            If Posao = 2 Then
                Select Case SifraMP
                    Case "0"
                        For Each p As clsPrilozeneIsprave In Naimenovanje.PrilozeneIsprave
                            Select Case p.Sifra
                                Case "V11"
                                    VZ11 = " * Ne upisuje se V11" & vbCrLf
                                Case "V31"
                                    VZ31 = " * Ne upisuje se V31" & vbCrLf 'ne upisuje se
                                Case "V81"
                                    VZ81 = "Ok"
                            End Select
                        Next
                        If VZ11.Trim <> "" Then

                            Ispis &= VZ11
                        End If
                        If VZ31.Trim <> "" Then
                            Ispis &= VZ31
                        End If
                        If VZ81.Trim <> "Ok" Then
                            Ispis &= " * Upisuje se V81" & vbCrLf
                        Else
                            VZ81 = ""
                        End If
                    Case "3"
                        For Each p As clsPrilozeneIsprave In Naimenovanje.PrilozeneIsprave
                            Select Case p.Sifra
                                Case "V11"
                                    VZ11 = " * Ne upisuje se V11" & vbCrLf 'Ne upisuje se
                                Case "V31"
                                    VZ31 = "Ok" 'MOra se upisati
                            End Select
                        Next
                        If VZ11.Trim <> "" Then
                            Ispis &= VZ11
                        End If
                        If VZ31.Trim <> "Ok" Then
                            Ispis &= " * Upisuje se V31" & vbCrLf
                        Else
                            VZ31 = ""
                        End If
                End Select
            End If
        End If

        ' The heading is added only when a VZ variable still holds a "Ne upisuje se" message. A
        ' lone "Upisuje se" line goes straight into Ispis and is returned without the heading.
        If (VZ11 & VZ31 & VZ81).Trim <> "" Then
            Ispis = "Proverite usklađenost troškova iz rubrike 44 sa šifrom u rubrici 20 polje 3 (šifra mesta pariteta): " & vbCrLf & Ispis & vbCrLf & vbCrLf
        End If

        Return Ispis
    End Function

    ''' <summary>
    ''' Takes the first slot with a blank Vrsta and writes the code. According to each flag, it also
    ''' writes the formatted base, rate and amount; hidden values keep what the slot already held.
    ''' When every slot is taken it throws, so the slot count caps how many duties an item can
    ''' record.
    ''' </summary>
    Private Sub PopuniStavkuObracuna(Naimenovanje As clsNaimenovanje, Vrsta As String, Osnovica As Decimal, Stopa As Decimal, Iznos As Decimal, PrikaziOsnovicu As Boolean, PrikaziStopu As Boolean, PrikaziIznos As Boolean)
        For Each O As clsObracunDazbina In Naimenovanje.Obracuni
            If O.Vrsta.Trim = "" Then
                O.Vrsta = Vrsta
                If PrikaziOsnovicu Then O.Osnovica = Osnovica.ToString("n")
                If PrikaziStopu Then O.Stopa = Stopa.ToString("n")
                If PrikaziIznos Then O.Iznos = Iznos.ToString("n")
                Exit Sub
            End If

        Next
        Throw New Exception("Ne postoji slobodno mesto za upisivanje dažbine!")
    End Sub

    ''' <summary>
    ''' Appends one row; ListaDazbina must already exist, which ObracunajDazbine ensures.
    ''' </summary>
    Private Sub DodajCarinskuDazbinuUListu(brojjci As String, naimrb As Integer, sifra As String, opis As String, stopa As Decimal, osnovica As Decimal, iznos As Decimal)
        Dim cd As New clsCarinskaDazbina
        cd.BrojJCI = brojjci
        cd.NaimBr = naimrb
        cd.Sifra = sifra
        cd.Opis = opis
        cd.Stopa = stopa
        cd.Osnovica = osnovica
        cd.Iznos = iznos

        ListaDazbina.Add(cd)

    End Sub

    ''' <summary>
    ''' Builds the customs rate in steps, and each later step overrides the earlier ones: the
    ''' preference percentage, TW, the fixed preference rate, the agreement rate and then the quota
    ''' rate. The amount is the base times the final rate percent.
    ''' </summary>
    Private Function IzracunajCarinskuOsnovicu(Naimenovanje As clsNaimenovanje, Kurs As Decimal, JCIZP As String, ByRef Osnovica As Decimal, ByRef Stopa As Decimal, ByRef Iznos As Decimal) As String
        Dim Ispis As String = ""

        Osnovica = CarinskaOsnovica(Naimenovanje, Kurs)
        Dim NazivOp As String = "Carinska osnovica"
        Ispis &= NazivOp & Osnovica.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf

        Stopa = Naimenovanje.StopaCarine
        NazivOp = "Stopa carine"

        ' The preference percentage lowers the tariff rate, and the result is rounded to one
        ' decimal through a string round trip. For example, 10 with a 33 percent preference gives
        ' 6.7.
        Stopa *= (1 - (ProveriPovlasticuZaProcenat(Naimenovanje.RUB36P1, Naimenovanje.TarifnaOznaka) / 100))
        Stopa = CDbl(Stopa.ToString("#0.0"))
        ' When the item or the declaration has origin TW, the rate is multiplied by 1.7 and
        ' rounded to two decimals; for example, 5.0 becomes 8.50.
        If Naimenovanje.RUB34P1.ToUpper = "TW" Or JCIZP.ToUpper = "TW" Then
            Stopa = Stopa * 1.7
            Stopa = CDbl(Stopa.ToString("#0.00"))
        End If

        ' A positive fixed preference rate replaces everything computed so far.
        Dim Pstopa As Decimal = ProveriPovlasticuZaStopu(Naimenovanje.RUB36P1)
        If Pstopa > 0 Then
            Stopa = Pstopa
        End If

        ' The item's origin falls back to the declaration's RUB16P1. When both are blank,
        ' ZemljaPorekla is empty and StartsWith("") is True, so the agreement rate is always used.
        Dim ZemljaPorekla As String = IIf(Naimenovanje.RUB34P1.Trim = "", JCIZP, Naimenovanje.RUB34P1)

        If Naimenovanje.RUB36P1.StartsWith(ZemljaPorekla) Or Naimenovanje.RUB36P1.StartsWith("EF") Or Naimenovanje.RUB36P1.StartsWith("CH") Then '(ovo je ok ako je ispravio EF bez TW grupa i sl)
            Stopa = ProveriPovlasticuZaStopuSporazum(ZemljaPorekla, Naimenovanje.TarifnaOznaka)
        End If

        ' The quota rate wins last whenever the lookup returns more than -1, and a rate of zero
        ' counts.
        Dim stopaZaKvotu As Decimal = Sifarnici.KvotaStopaZaTB(Naimenovanje.RUB33P1 + Naimenovanje.RUB33P2, Naimenovanje.RUB36P1)
        If stopaZaKvotu > -1 Then
            Stopa = stopaZaKvotu
        End If

        Ispis &= NazivOp & Stopa.ToString("n").PadLeft(55 - NazivOp.Length, ".")

        Iznos = Osnovica * (Stopa / 100)
        Ispis &= vbCrLf
        NazivOp = "Iznos carine"
        Ispis &= NazivOp & Iznos.ToString("n").PadLeft(55 - NazivOp.Length, ".")

        Return Ispis
    End Function
    ''' <summary>
    ''' The returned Stopa is an amount per unit: CenaKU times the rate percent, clamped between
    ''' 5.15 and 7.57 when the rate is nonzero. For example, CenaKU 50 at 10 percent gives 5.00,
    ''' raised to 5.15. Iznos is that amount times BrojKU times kurs, so 100 units at 117 give
    ''' 60,255. Osnovica is the rounded unit value times kurs. This method has no percentage
    ''' preference step and no TW step.
    ''' </summary>
    Private Function IzracunajCarinskuOsnovicuDeduktivniMetod(Naimenovanje As clsNaimenovanje, brojKU As Decimal, cenaku As Decimal, kurs As Decimal, ByRef Osnovica As Decimal, ByRef Stopa As Decimal, ByRef Iznos As Decimal, JCIZP As String) As String
        Dim Ispis As String = ""

        Dim carinskaStopa As Decimal = Naimenovanje.StopaCarine

        Dim Pstopa As Decimal = ProveriPovlasticuZaStopu(Naimenovanje.RUB36P1)
        If Pstopa > 0 Then
            carinskaStopa = Pstopa
        End If
        Dim ZemljaPorekla As String = IIf(Naimenovanje.RUB34P1.Trim = "", JCIZP, Naimenovanje.RUB34P1)

        If Naimenovanje.RUB36P1.StartsWith(ZemljaPorekla) Or Naimenovanje.RUB36P1.StartsWith("EF") Or Naimenovanje.RUB36P1.StartsWith("CH") Then '(ovo je ok ako je ispravio EF bez TW grupa i sl)
            ' The agreement rate is taken as a percentage before the clamp below, so it is clamped
            ' as well.
            carinskaStopa = ProveriPovlasticuZaStopuSporazum(ZemljaPorekla, Naimenovanje.TarifnaOznaka)
        End If

        Stopa = cenaku * (carinskaStopa / 100)
        If carinskaStopa <> 0 Then
            If CDbl(Stopa) > 7.57 Then
                Stopa = 7.57
            ElseIf CDbl(Stopa) < 5.15 Then
                Stopa = 5.15
            End If
        End If

        Dim novaVrednostR As Decimal = Math.Round(cenaku * brojKU, 2)

        Osnovica = novaVrednostR * kurs

        Iznos = (Stopa * brojKU) * kurs

        Dim NazivOp As String = ""
        NazivOp = "Broj KU"
        Ispis &= NazivOp & brojKU.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf

        NazivOp = "Cena KU EUR"
        Ispis &= NazivOp & cenaku.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf

        NazivOp = "Nova vrednost robe"
        Ispis &= NazivOp & novaVrednostR.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf

        NazivOp = "Carinska osnovica"
        Ispis &= NazivOp & Osnovica.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf

        NazivOp = "Stopa carine"
        Ispis &= NazivOp & Stopa.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf

        NazivOp = "Iznos carine"
        Ispis &= NazivOp & Iznos.ToString("n").PadLeft(55 - NazivOp.Length, ".")

        Return Ispis
    End Function

    ''' <summary>
    ''' Returns the base in local currency: KorigovanaCena when ObracunajKorigovanu is set,
    ''' otherwise RUB42P1, plus the customs-relevant costs, all times Kurs. For example, 1,000 and
    ''' 50 at 117 give 122,850.
    ''' </summary>
    Private Function CarinskaOsnovica(Naimenovanje As clsNaimenovanje, Kurs As Decimal) As Decimal
        Dim CO As Decimal
        Dim R42NPovecaneZaToksuPrethodnog As Decimal

        If Naimenovanje.ObracunajKorigovanu Then
            R42NPovecaneZaToksuPrethodnog = Naimenovanje.KorigovanaCena

        Else
            R42NPovecaneZaToksuPrethodnog = Naimenovanje.RUB42P1
        End If

        CO = R42NPovecaneZaToksuPrethodnog * Kurs

        CO += (Naimenovanje.SumaTroskovaCarina * Kurs)

        Return CO
    End Function
    Private Function CarinskaOsnovicaDeduktivni(Naimenovanje As clsNaimenovanje, kurs As Decimal, BrojKU As Decimal, CenaKU As Decimal) As Decimal
        Dim detStopa As Decimal = 0
        Dim CO As Decimal
        Dim novaVrednostR As Decimal = CenaKU * BrojKU


        detStopa = Naimenovanje.StopaCarine

        CO = novaVrednostR * kurs


        Return CO
    End Function
    ''' <summary>
    ''' Same as CarinskaOsnovica but always based on RUB42P1. It is used only for the statistical
    ''' value R46.
    ''' </summary>
    Private Function CarinskaOsnovicaNekorigovana(Naimenovanje As clsNaimenovanje, Kurs As Decimal) As Decimal
        Dim CO As Decimal
        Dim R42NPovecaneZaToksuPrethodnog As Decimal

        R42NPovecaneZaToksuPrethodnog = Naimenovanje.RUB42P1
        CO = R42NPovecaneZaToksuPrethodnog * Kurs
        CO += (Naimenovanje.SumaTroskovaCarina * Kurs)

        Return CO
    End Function
    ''' <summary>
    ''' Stopa arrives already reduced by the preference. Iznos is the base times Stopa/100; for
    ''' example, 122,850 at 10 gives 12,285.
    ''' </summary>
    Private Function IzracunajSezonskuStopu(Naimenovanje As clsNaimenovanje, Kurs As Decimal, ByRef Osnovica As Decimal, ByRef Stopa As Decimal, ByRef Iznos As Decimal) As String
        Dim Ispis As String = ""

        Osnovica = CarinskaOsnovica(Naimenovanje, Kurs)

        Dim NazivOp As String = "Carinska osnovica"
        Ispis &= NazivOp & Osnovica.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf

        NazivOp = "Sezonska stopa"
        Ispis &= NazivOp & Stopa.ToString("n").PadLeft(55 - NazivOp.Length, ".")

        Iznos = Osnovica * (Stopa / 100)
        Ispis &= vbCrLf
        NazivOp = "Iznos sezonske carine"
        Ispis &= NazivOp & Iznos.ToString("n").PadLeft(55 - NazivOp.Length, ".")

        Return Ispis
    End Function

    Private Function IzracunajPoljoprivrednuDazbinu(Naimenovanje As clsNaimenovanje, Kurs As Decimal, ByRef Osnovica As Decimal, ByRef Stopa As Decimal, ByRef Iznos As Decimal, IznosDazbine As Decimal, ppJM As String) As String

        Dim Ispis As String = ""
        Dim NazivOp As String = ""

        Iznos = ObracunPPDazbine(Naimenovanje, IznosDazbine, ppJM)
        Ispis &= vbCrLf
        NazivOp = "PP dažbina po JM"
        Ispis &= NazivOp & IznosDazbine.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf
        NazivOp = "Količina (Rubrika 41/Rubrika 38)"
        Ispis &= NazivOp & Naimenovanje.RUB41P1.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf
        NazivOp = "Iznos PP dažbine"
        Ispis &= NazivOp & Iznos.ToString("n").PadLeft(55 - NazivOp.Length, ".")

        Return Ispis

    End Function

    ''' <summary>
    ''' The amount is the per-unit rate times a quantity. The rate is first lowered by the
    ''' preference percentage, except for EU and GB preferences. KG uses RUB38P1, and LT uses
    ''' RUB38P1 only when RUB33P3 is LA; every other case uses RUB41P1. For example, rate 2.5 with a
    ''' 20 percent preference and RUB41P1 400 gives 2.0 × 400 = 800.
    ''' </summary>
    Private Function ObracunPPDazbine(Naimenovanje As clsNaimenovanje, ByVal iznosDazbine As Decimal, ppJM As String) As Decimal
        'iznosDazbine je cena po jm
        If (Not Naimenovanje.RUB36P1.ToUpper.StartsWith("EU")) And (Not Naimenovanje.RUB36P1.ToUpper.StartsWith("GB")) Then
            iznosDazbine *= (1 - (ProveriPovlasticuZaProcenat(Naimenovanje.RUB36P1, Naimenovanje.TarifnaOznaka) / 100))
        End If

        If ppJM.ToUpper = "KG" Then
            Return Naimenovanje.RUB38P1 * iznosDazbine

        ElseIf ppJM.ToUpper = "LT" And Naimenovanje.RUB33P3.ToUpper = "LA" Then
            Return Naimenovanje.RUB38P1 * iznosDazbine

        Else
            Return Naimenovanje.RUB41P1 * iznosDazbine

        End If
    End Function

    'Naknada za rezervu
    Private Function IzracunajNaknaduRezerve(Naimenovanje As clsNaimenovanje, Kurs As Decimal, ByRef Osnovica As Decimal, ByRef Stopa As Decimal, ByRef Iznos As Decimal, IznosDazbine As Decimal, nrJM As String) As String
        Dim Ispis As String = ""
        Dim NazivOp As String = ""

        Iznos = ObracunNaknaduRezerve(Naimenovanje, IznosDazbine, nrJM)
        Ispis &= vbCrLf
        NazivOp = "Naknada za rezervu po JM"
        Ispis &= NazivOp & IznosDazbine.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf
        NazivOp = "Količina (Rubrika 41/Rubrika 38)"
        Ispis &= NazivOp & Naimenovanje.RUB41P1.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf
        NazivOp = "Iznos naknade"
        Ispis &= NazivOp & Iznos.ToString("n").PadLeft(55 - NazivOp.Length, ".")

        Return Ispis

    End Function

    ''' <summary>
    ''' Applies no preference. LT with HT or M3 multiplies RUB41P1 by 1000; for example, 3 units at
    ''' 0.5 give 1,500. KG uses RUB38P1, and everything else uses RUB41P1.
    ''' </summary>
    Private Function ObracunNaknaduRezerve(Naimenovanje As clsNaimenovanje, ByVal iznosDazbine As Decimal, nrJM As String) As Decimal
        'iznosDazbine je cena po jm

        If nrJM.ToUpper = "KG" Then
            Return Naimenovanje.RUB38P1 * iznosDazbine

        ElseIf nrJM.ToUpper = "LT" And Naimenovanje.RUB33P3.ToUpper = "HT" Then
            Return (Naimenovanje.RUB41P1 * 1000) * iznosDazbine

        ElseIf nrJM.ToUpper = "LT" And Naimenovanje.RUB33P3.ToUpper = "M3" Then
            Return (Naimenovanje.RUB41P1 * 1000) * iznosDazbine

        Else
            Return Naimenovanje.RUB41P1 * iznosDazbine

        End If
    End Function

    'Naknada za EE
    Private Function IzracunajNaknaduEE(Naimenovanje As clsNaimenovanje, Kurs As Decimal, ByRef Osnovica As Decimal, ByRef Stopa As Decimal, ByRef Iznos As Decimal, IznosDazbine As Decimal, neeJM As String) As String
        Dim Ispis As String = ""
        Dim NazivOp As String = ""

        Iznos = ObracunNaknaduEE(Naimenovanje, IznosDazbine, neeJM)
        Ispis &= vbCrLf
        NazivOp = "Naknada za energetsku efikasnost po JM"
        Ispis &= NazivOp & IznosDazbine.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf
        NazivOp = "Količina (Rubrika 41/Rubrika 38)"
        Ispis &= NazivOp & Naimenovanje.RUB41P1.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf
        NazivOp = "Iznos naknade"
        Ispis &= NazivOp & Iznos.ToString("n").PadLeft(55 - NazivOp.Length, ".")

        Return Ispis

    End Function
    ''' <summary>
    ''' Uses the same unit rules as ObracunNaknaduRezerve, again with no preference reduction.
    ''' </summary>
    Private Function ObracunNaknaduEE(Naimenovanje As clsNaimenovanje, ByVal iznosDazbine As Decimal, neeJM As String) As Decimal
        'iznosDazbine je cena po jm

        If neeJM.ToUpper = "KG" Then
            Return Naimenovanje.RUB38P1 * iznosDazbine

        ElseIf neeJM.ToUpper = "LT" And Naimenovanje.RUB33P3.ToUpper = "HT" Then
            Return (Naimenovanje.RUB41P1 * 1000) * iznosDazbine

        ElseIf neeJM.ToUpper = "LT" And Naimenovanje.RUB33P3.ToUpper = "M3" Then
            Return (Naimenovanje.RUB41P1 * 1000) * iznosDazbine

        Else
            Return Naimenovanje.RUB41P1 * iznosDazbine

        End If
    End Function

    'Ekološka taksa
    Private Function IzracunajNaknaduEkoTaksa(Naimenovanje As clsNaimenovanje, Kurs As Decimal, ByRef Osnovica As Decimal, ByRef Stopa As Decimal, ByRef Iznos As Decimal, IznosDazbine As Decimal, neeJM As String) As String
        Dim Ispis As String = ""
        Dim NazivOp As String = ""

        Iznos = ObracunNaknaduEkoTaksa(Naimenovanje, IznosDazbine, neeJM)
        Ispis &= vbCrLf
        NazivOp = "Naknada - eko taksa po KG"
        Ispis &= NazivOp & IznosDazbine.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf
        NazivOp = "Količina (Rubrika 38)"
        Ispis &= NazivOp & Naimenovanje.RUB38P1.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf
        NazivOp = "Iznos naknade"
        Ispis &= NazivOp & Iznos.ToString("n").PadLeft(55 - NazivOp.Length, ".")

        Return Ispis

    End Function
    ''' <summary>
    ''' Only the KG unit gives an amount, taken from RUB38P1. Any other unit reaches End Function,
    ''' which yields Decimal's default of zero.
    ''' </summary>
    Private Function ObracunNaknaduEkoTaksa(Naimenovanje As clsNaimenovanje, ByVal iznosDazbine As Decimal, neeJM As String) As Decimal
        'iznosDazbine je cena po jm

        If neeJM.ToUpper = "KG" Then
            Return Naimenovanje.RUB38P1 * iznosDazbine

        End If
    End Function

    ''' <summary>
    ''' The tax base is the customs base times (1 + combined rate%), plus the PP, reserve, EE and
    ''' eco amounts, plus excise, plus tax-relevant costs. The combined rate starts with the same
    ''' steps as the customs rate and then adds the seasonal rate. Iznos applies the Stopa passed in
    ''' by the caller.
    ''' </summary>
    Private Function IzracunajPorez(Naimenovanje As clsNaimenovanje, Kurs As Decimal, JCIZP As String, ByRef Osnovica As Decimal, ByRef Stopa As Decimal, ByRef Iznos As Decimal) As String
        Dim Ispis As String = ""

        Dim dazStopa As Decimal = 0
        dazStopa = Naimenovanje.StopaCarine

        dazStopa *= (1 - (ProveriPovlasticuZaProcenat(Naimenovanje.RUB36P1, Naimenovanje.TarifnaOznaka) / 100))
        dazStopa = CDbl(dazStopa.ToString("#0.0"))
        If Naimenovanje.RUB34P1.ToUpper = "TW" Or JCIZP.ToUpper = "TW" Then
            dazStopa = dazStopa * 1.7
            dazStopa = CDbl(dazStopa.ToString("#0.00"))
        End If

        Dim Pstopa As Decimal = ProveriPovlasticuZaStopu(Naimenovanje.RUB36P1)
        If Pstopa > 0 Then
            dazStopa = Pstopa
        End If

        Dim ZemljaPorekla As String = IIf(Naimenovanje.RUB34P1.Trim = "", JCIZP, Naimenovanje.RUB34P1)
        If Naimenovanje.RUB36P1.StartsWith(ZemljaPorekla) Or Naimenovanje.RUB36P1.StartsWith("EF") Or Naimenovanje.RUB36P1.StartsWith("CH") Then '(ovo je ok ako je ispravio EF bez TW grupa i sl)
            dazStopa = ProveriPovlasticuZaStopuSporazum(ZemljaPorekla, Naimenovanje.TarifnaOznaka)
        End If

        Dim stopaZaKvotu As Decimal = Sifarnici.KvotaStopaZaTB(Naimenovanje.RUB33P1 + Naimenovanje.RUB33P2, Naimenovanje.RUB36P1)
        If stopaZaKvotu > -1 Then
            dazStopa = stopaZaKvotu
        End If

        ' The seasonal rate, after its preference reduction, is added to the customs rate. A rate
        ' of 10 plus 5 therefore raises the base by a factor of 1.15.
        Dim sezonskaStopa As Decimal = Sifarnici.SezonskaStopaZaTBroj(Naimenovanje.RUB33P1 + Naimenovanje.RUB33P2)
        If sezonskaStopa <> -1 Then
            sezonskaStopa = sezonskaStopa * (1 - (ProveriPovlasticuZaProcenatSS(Naimenovanje.RUB36P1, Naimenovanje.TarifnaOznaka) / 100))
            dazStopa += sezonskaStopa
        End If

        Dim ppStopa As Decimal = Sifarnici.PPDazbinaZaTBroj(Naimenovanje.RUB33P1 + Naimenovanje.RUB33P2)
        Dim ppJM As String = Sifarnici.PPDazbinaJMZaTBroj(Naimenovanje.RUB33P1 + Naimenovanje.RUB33P2)
        Dim kvota As Boolean = Sifarnici.KvotaZaTB(Naimenovanje.RUB33P1 + Naimenovanje.RUB33P2, Naimenovanje.RUB36P1)
        ' PP, reserve, EE and eco become amounts here, computed as for their own duties. Each is
        ' zero when its duty would not apply.
        If ppStopa <> -1 And Not kvota Then
            ppStopa = ObracunPPDazbine(Naimenovanje, ppStopa, ppJM)
        Else
            ppStopa = 0
        End If

        'NR
        Dim nrStopa As Decimal = Sifarnici.NaknadaRezerveZaTBroj(Naimenovanje.RUB33P1 + Naimenovanje.RUB33P2)
        Dim nrJM As String = Sifarnici.NaknadaRezerveJMZaTBroj(Naimenovanje.RUB33P1 + Naimenovanje.RUB33P2)
        If nrStopa <> -1 And Naimenovanje.RUB33P4II = "03" Then
            nrStopa = ObracunNaknaduRezerve(Naimenovanje, nrStopa, nrJM)
        Else
            nrStopa = 0
        End If

        'NEE
        Dim neeStopa As Decimal = Sifarnici.NaknadaEEZaTBroj(Naimenovanje.RUB33P1 + Naimenovanje.RUB33P2)
        Dim neeJM As String = Sifarnici.NaknadaEEJMZaTBroj(Naimenovanje.RUB33P1 + Naimenovanje.RUB33P2)
        If neeStopa <> -1 And Naimenovanje.RUB33P4II = "03" Then
            ' The energy-efficiency amount goes through ObracunNaknaduRezerve, whose unit rules
            ' match ObracunNaknaduEE.
            neeStopa = ObracunNaknaduRezerve(Naimenovanje, neeStopa, neeJM)
        Else
            neeStopa = 0
        End If

        'Eko taksa
        Dim ekoStopa As Decimal = Sifarnici.NaknadaEkoTaksuZaTBroj(Naimenovanje.RUB33P1 + Naimenovanje.RUB33P2)
        Dim ekoJM As String = Sifarnici.NaknadaEkoTaksaJMZaTBroj(Naimenovanje.RUB33P1 + Naimenovanje.RUB33P2)
        If ekoStopa <> -1 Then
            ekoStopa = ObracunNaknaduEkoTaksa(Naimenovanje, ekoStopa, ekoJM)
        Else
            ekoStopa = 0
        End If
        'AKCIZA
        Dim IznosAkciza As Decimal = 0
        Dim AkcizaSpecificno As Decimal = 0
        Dim AkcizaProcentualno As Decimal = 0
        Dim MeraAkcize As String = ""


        If Naimenovanje.SifraAkciza.Trim <> "" Then
            If Sifarnici.AkcizaZaTBroj(Naimenovanje.SifraAkciza, AkcizaSpecificno, AkcizaProcentualno, MeraAkcize) Then

                ' The percentage part of excise is taken on the base raised by the combined rate.
                ' The specific part is added by unit. Codes 2423, 2424 and 2425 use RUB38P1 for
                ' litres with LA.
                IznosAkciza = CarinskaOsnovica(Naimenovanje, Kurs) * (1 + (dazStopa / 100)) * (AkcizaProcentualno / 100)

                Dim EtanolPoseban As Boolean = False
                If Naimenovanje.SifraAkciza = "2423" Or Naimenovanje.SifraAkciza = "2424" Or Naimenovanje.SifraAkciza = "2425" Then
                    EtanolPoseban = True
                End If

                If MeraAkcize.ToUpper = "KG" Then
                    IznosAkciza += Naimenovanje.RUB38P1 * AkcizaSpecificno

                ElseIf MeraAkcize.ToUpper = "LT" And Naimenovanje.RUB33P3.ToUpper = "HT" Then
                    IznosAkciza += (Naimenovanje.RUB41P1 * AkcizaSpecificno) * 1000

                ElseIf MeraAkcize.ToUpper = "LT" And Naimenovanje.RUB33P3.ToUpper = "M3" Then
                    IznosAkciza += (Naimenovanje.RUB41P1 * AkcizaSpecificno) * 1000
                ElseIf MeraAkcize.ToUpper = "LT" And Naimenovanje.RUB33P3.ToUpper = "LA" And Not EtanolPoseban Then    'kombinovana
                    IznosAkciza += Naimenovanje.RUB41P1 * AkcizaSpecificno
                ElseIf MeraAkcize.ToUpper = "LT" And Naimenovanje.RUB33P3.ToUpper = "LA" And EtanolPoseban Then    'kombinovana
                    IznosAkciza += Naimenovanje.RUB38P1 * AkcizaSpecificno
                Else
                    IznosAkciza += Naimenovanje.RUB41P1 * AkcizaSpecificno
                End If
            End If
        End If
        ' Rounded to two decimals through the "n" format before it enters the base.
        IznosAkciza = CDbl(IznosAkciza.ToString("n"))

        ' For example, base 100,000 at a combined rate of 15 gives 115,000, and adding PP 800 and
        ' excise 2,000 gives 117,800.
        Osnovica = CarinskaOsnovica(Naimenovanje, Kurs) * (1 + (dazStopa / 100)) + ppStopa + nrStopa + neeStopa + IznosAkciza + ekoStopa

        'za obracun statistike KRV 
        Osnovica += (Naimenovanje.SumaTroskovaPorez * Kurs)

        Dim NazivOp As String = ""
        NazivOp = "Poreska osnovica"
        Ispis &= NazivOp & Osnovica.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf

        NazivOp = "Stopa poreza"
        Ispis &= NazivOp & Stopa.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf

        ' The rate is the one passed in, taken from the tax code by the caller.
        Iznos = Osnovica * (Stopa / 100)
        NazivOp = "Iznos poreza"
        Ispis &= NazivOp & (Osnovica * (Stopa / 100)).ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf


        Return Ispis

    End Function

    ''' <summary>
    ''' The customs part uses StopaCarine only. It is turned into an amount per unit and always
    ''' clamped between 5.15 and 7.57, even for a zero rate. An agreement rate then replaces it
    ''' after the clamp. The base is the rounded local unit value, plus the rounded duty, plus the
    ''' rounded excise, plus tax-relevant costs. Example: CenaKU 50 and BrojKU 100 at 117 give
    ''' 585,000. The duty is 5.15 × 100 × 117 = 60,255. Excise 2,500 brings the printed base to
    ''' 647,755.
    ''' </summary>
    Private Function IzracunajPorezDeduktivni(Naimenovanje As clsNaimenovanje, Kurs As Decimal, MPCena As Decimal, CenaKU As Decimal, BrojKU As Decimal, JCIZP As String, ByRef Osnovica As Decimal, ByRef Stopa As Decimal, ByRef Iznos As Decimal) As String
        Dim Ispis As String = ""
        Dim osnovicaCarine As Decimal = CarinskaOsnovica(Naimenovanje, Kurs)
        Dim detStopa As Decimal
        detStopa = Naimenovanje.StopaCarine
        Dim cenakY As Decimal
        Dim iznosCarineKY As Decimal

        Dim carinaPoKU As Decimal = CenaKU * (detStopa / 100)
        If CDbl(carinaPoKU) > 7.57 Then
            carinaPoKU = 7.57
        ElseIf CDbl(carinaPoKU) < 5.15 Then
            carinaPoKU = 5.15
        End If
        Dim novaVrednost As Decimal = Math.Round(CenaKU * BrojKU, 2)

        Dim ZemljaPorekla As String = IIf(Naimenovanje.RUB34P1.Trim = "", JCIZP, Naimenovanje.RUB34P1)
        If Naimenovanje.RUB36P1.StartsWith(ZemljaPorekla) Or Naimenovanje.RUB36P1.StartsWith("EF") Or Naimenovanje.RUB36P1.StartsWith("CH") Then '(ovo je ok ako je ispravio EF bez TW grupa i sl)
            carinaPoKU = ProveriPovlasticuZaStopuSporazum(ZemljaPorekla, Naimenovanje.TarifnaOznaka)
        End If
        cenakY = novaVrednost * Kurs
        iznosCarineKY = (carinaPoKU * BrojKU) * Kurs

        ''''''''''AKCIZA''''''''''''''''''
        Dim IznosAkcize As Decimal = 0
        Dim AkcizaSpecificno As Decimal = 0
        Dim AkcizaProcentualno As Decimal = 0
        Dim MeraAkcize As String = ""
        If Naimenovanje.SifraAkciza.Trim <> "" Then
            If Sifarnici.AkcizaZaTBroj(Naimenovanje.SifraAkciza, AkcizaSpecificno, AkcizaProcentualno, MeraAkcize) Then
                ' Excise is MPCena times the percentage, plus the specific amount, times RUB41P1.
                ' For example, (200 × 10% + 5) × 100 gives 2,500. Kurs is not applied to this
                ' part.
                IznosAkcize = MPCena * (AkcizaProcentualno / 100)
                IznosAkcize += AkcizaSpecificno
                IznosAkcize = IznosAkcize * Naimenovanje.RUB41P1
            End If
        End If
        Osnovica = Math.Round(cenakY, 2) + Math.Round(iznosCarineKY, 2) + Math.Round(IznosAkcize, 2)
        'za obracun statistike KRV 

        Osnovica += (Naimenovanje.SumaTroskovaPorez * Kurs)

        Dim NazivOp As String = ""
        NazivOp = "Poreska osnovica"
        ' The printed base is rebuilt from the three rounded parts.
        Ispis &= NazivOp & (Math.Round(cenakY, 2) + Math.Round(iznosCarineKY, 2) + Math.Round(IznosAkcize, 2)).ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf

        NazivOp = "Stopa poreza"
        Ispis &= NazivOp & Stopa.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf

        Iznos = Osnovica * (Stopa / 100)
        NazivOp = "Iznos poreza"
        Ispis &= NazivOp & (Osnovica * (Stopa / 100)).ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf


        Return Ispis

    End Function

    ''' <summary>
    ''' The rate follows the customs steps without quota or seasonal rate. The base is the customs
    ''' base times (1 + rate%) plus the PP amount. The amount is the base times the excise
    ''' percentage plus the specific part by unit. For example, base 117,000 at 10 percent gives
    ''' 11,700, and KG with RUB38P1 500 at 2 adds 1,000.
    ''' </summary>
    Private Function IzracunajAkcizu(Naimenovanje As clsNaimenovanje, Kurs As Decimal, ByRef Osnovica As Decimal, ByRef Stopa As Decimal, ByRef Iznos As Decimal, IznosAkciza As Decimal, ProcenatAkciza As Decimal, JMAkciza As String, JCIZP As String) As String
        Dim Ispis As String = ""

        Dim AkpStopa As Decimal = 0
        AkpStopa = Naimenovanje.StopaCarine
        AkpStopa = AkpStopa * (1 - (ProveriPovlasticuZaProcenat(Naimenovanje.RUB36P1, Naimenovanje.TarifnaOznaka) / 100))
        AkpStopa = CDbl(AkpStopa.ToString("#0.0"))
        If Naimenovanje.RUB34P1.ToUpper = "TW" Or JCIZP.ToUpper = "TW" Then
            AkpStopa = AkpStopa * 1.7
            AkpStopa = CDbl(AkpStopa.ToString("#0.00"))
        End If

        Dim Pstopa As Decimal = ProveriPovlasticuZaStopu(Naimenovanje.RUB36P1)
        If Pstopa > 0 Then
            AkpStopa = Pstopa
        End If

        Dim ZemljaPorekla As String = IIf(Naimenovanje.RUB34P1.Trim = "", JCIZP, Naimenovanje.RUB34P1)
        If Naimenovanje.RUB36P1.StartsWith(ZemljaPorekla) Or Naimenovanje.RUB36P1.StartsWith("EF") Or Naimenovanje.RUB36P1.StartsWith("CH") Then '(ovo je ok ako je ispravio EF bez TW grupa i sl)
            AkpStopa = ProveriPovlasticuZaStopuSporazum(ZemljaPorekla, Naimenovanje.TarifnaOznaka)
        End If

        'PP DAZBINA
        Dim ppStopa As Decimal = Sifarnici.PPDazbinaZaTBroj(Naimenovanje.RUB33P1 + Naimenovanje.RUB33P2)
        Dim ppJM As String = Sifarnici.PPDazbinaJMZaTBroj(Naimenovanje.RUB33P1 + Naimenovanje.RUB33P2)
        Dim kvota As Boolean = Sifarnici.KvotaZaTB(Naimenovanje.RUB33P1 + Naimenovanje.RUB33P2, Naimenovanje.RUB36P1)
        If ppStopa <> -1 And Not kvota Then
            ppStopa = ObracunPPDazbine(Naimenovanje, ppStopa, ppJM)
        Else
            ppStopa = 0
        End If

        'AKP
        Osnovica = CarinskaOsnovica(Naimenovanje, Kurs) * (1 + (AkpStopa / 100)) + ppStopa

        ' With a zero percentage only the specific part below remains.
        Iznos = Osnovica * (ProcenatAkciza / 100)

        Dim EtanolPoseban As Boolean = False
        If Naimenovanje.SifraAkciza = "2423" Or Naimenovanje.SifraAkciza = "2424" Or Naimenovanje.SifraAkciza = "2425" Then
            EtanolPoseban = True
        End If


        ' Unit rules match the excise part of IzracunajPorez. HT and M3 multiply the litre
        ' quantity by 1000, and the special ethanol codes use RUB38P1 for LA.
        If JMAkciza.ToUpper = "KG" Then
            Iznos += Naimenovanje.RUB38P1 * IznosAkciza

        ElseIf JMAkciza.ToUpper = "LT" And Naimenovanje.RUB33P3.ToUpper = "HT" Then
            Iznos += (Naimenovanje.RUB41P1 * IznosAkciza) * 1000

        ElseIf JMAkciza.ToUpper = "LT" And Naimenovanje.RUB33P3.ToUpper = "M3" Then
            Iznos += (Naimenovanje.RUB41P1 * IznosAkciza) * 1000
        ElseIf JMAkciza.ToUpper = "LT" And Naimenovanje.RUB33P3.ToUpper = "LA" And Not EtanolPoseban Then    'kombinovana
            Iznos += Naimenovanje.RUB41P1 * IznosAkciza
        ElseIf JMAkciza.ToUpper = "LT" And Naimenovanje.RUB33P3.ToUpper = "LA" And EtanolPoseban Then    'kombinovana
            Iznos += Naimenovanje.RUB38P1 * IznosAkciza
        Else
            Iznos += Naimenovanje.RUB41P1 * IznosAkciza
        End If

        Dim NazivOp As String = ""
        NazivOp = "Akcizna osnovica"
        Ispis &= NazivOp & Osnovica.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf

        NazivOp = "Iznos akcize"
        Ispis &= NazivOp & Iznos.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf

        Return Ispis

    End Function
    ''' <summary>
    ''' The excise amount is MPCena times the percentage plus the specific amount, rounded to two
    ''' decimals and then multiplied by RUB41P1. The base is the rounded unit value times Kurs plus
    ''' the per-unit duty times BrojKU times Kurs. The per-unit duty is clamped between 5.15 and
    ''' 7.57 first. A positive fixed preference rate or an agreement rate then replaces the per-unit
    ''' amount directly.
    ''' </summary>
    Private Function IzracunajAkcizuDeduktivni(Naimenovanje As clsNaimenovanje, Kurs As Decimal, ByRef AkciznaOsnovica As Decimal, IznosAkciza As Decimal, ProcenatAkciza As Decimal, MPCena As Decimal, CenaKU As Decimal, BrojKU As Decimal, ByRef Iznos As Decimal, JCIZP As String) As String
        Dim Ispis As String = ""
        Dim carinskastopa As Decimal = 0
        carinskastopa = Naimenovanje.StopaCarine

        Dim novaVrednostR As Decimal
        Dim iznosCarine As Decimal
        Dim AkpStopa As Decimal = CenaKU * (carinskastopa / 100)
        If CDbl(AkpStopa) > 7.57 Then
            AkpStopa = 7.57
        ElseIf CDbl(AkpStopa) < 5.15 Then
            AkpStopa = 5.15
        End If
        Dim novaVrednost As Decimal = CenaKU * BrojKU

        Dim Pstopa As Decimal = ProveriPovlasticuZaStopu(Naimenovanje.RUB36P1)
        If Pstopa > 0 Then
            AkpStopa = Pstopa
        End If

        Dim ZemljaPorekla As String = IIf(Naimenovanje.RUB34P1.Trim = "", JCIZP, Naimenovanje.RUB34P1)
        If Naimenovanje.RUB36P1.StartsWith(ZemljaPorekla) Or Naimenovanje.RUB36P1.StartsWith("EF") Or Naimenovanje.RUB36P1.StartsWith("CH") Then '(ovo je ok ako je ispravio EF bez TW grupa i sl)
            AkpStopa = ProveriPovlasticuZaStopuSporazum(ZemljaPorekla, Naimenovanje.TarifnaOznaka)
        End If



        novaVrednostR = Math.Round(novaVrednost, 2) * Kurs
        iznosCarine = (AkpStopa * BrojKU) * Kurs
        Iznos = (MPCena * (ProcenatAkciza / 100))
        Iznos += IznosAkciza
        ' For example, MPCena 200 at 10 percent plus 5 gives 25.00, and times 100 units that is
        ' 2,500.
        Iznos = Math.Round(Iznos, 2) * Naimenovanje.RUB41P1
        AkciznaOsnovica = Math.Round(novaVrednostR, 2) + Math.Round(iznosCarine, 2)

        Dim NazivOp As String = ""
        NazivOp = "Akcizna osnovica"
        Ispis &= NazivOp & AkciznaOsnovica.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf

        NazivOp = "Iznos akcize"
        Ispis &= NazivOp & Iznos.ToString("n").PadLeft(55 - NazivOp.Length, ".")
        Ispis &= vbCrLf

        Return Ispis

    End Function

    Private Function IzracunajCarinskaObelezja(Naimenovanje As clsNaimenovanje, Kurs As Decimal, ByRef Osnovica As Decimal, ByRef Stopa As Decimal, ByRef Iznos As Decimal) As String

    End Function

    Private Function IzracunajKoletarnuTaksu(Naimenovanja As NamenovanjeCollection, ByRef Osnovica As Decimal, ByRef Stopa As Decimal, ByRef Iznos As Decimal) As String

        Iznos = VratiKoletarnuTaksu(Naimenovanja)

    End Function


    ''' <summary>
    ''' A preference starting with EU reads the EU percentage for the tariff code. Any other
    ''' preference needs an exact code match in Povlastice, and an unknown code gives 0.
    ''' </summary>
    Private Function ProveriPovlasticuZaProcenat(Povlastica As String, TarifnaOznaka As String) As Decimal
        If Povlastica.ToUpper.StartsWith("EU") Then
            Return Sifarnici.CarinskaStopaProcenatEUZaTB(TarifnaOznaka)
        End If
        For Each P As DSPovlastice.PovlasticeRow In Sifarnici.Povlastice.Povlastice
            If P.Sifra = Povlastica Then
                Return P.Procenat
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Codes EU03B and GB03B match empty cases, leave the Select and return 0. The prefix tests
    ''' uppercase the code, but Select Case compares it as given, so lowercase codes reach Case
    ''' Else. For TR and AE only TR12P and AE12K give 100, and every other code gives 0 without a
    ''' lookup.
    ''' </summary>
    Private Function ProveriPovlasticuZaProcenatSS(Povlastica As String, TarifnaOznaka As String) As Decimal
        If Povlastica.ToUpper.StartsWith("EU") Then

            Select Case Povlastica
                Case "EU03V"
                    Return 0
                Case "EU03B"

                Case "EU03G"
                    Return 100
                Case Else
                    Return Sifarnici.CarinskaStopaProcenatEUZaTB(TarifnaOznaka)
            End Select

        ElseIf Povlastica.ToUpper.StartsWith("GB") Then

            Select Case Povlastica
                Case "GB03V"
                    Return 0
                Case "GB03B"

                Case "GB03G"
                    Return 100
                Case Else
                    Return Sifarnici.CarinskaStopaSporazum(TarifnaOznaka, "GB")
            End Select

        ElseIf Povlastica.ToUpper.StartsWith("TR") Then

            Select Case Povlastica
                Case "TR12P"
                    Return 100
                Case Else
                    Return 0

            End Select
        ElseIf Povlastica.ToUpper.StartsWith("AE") Then

            Select Case Povlastica
                Case "AE12K"
                    Return 100
                Case Else
                    Return 0

            End Select
        Else
            For Each P As DSPovlastice.PovlasticeRow In Sifarnici.Povlastice.Povlastice
                If P.Sifra = Povlastica Then
                    Return P.Procenat
                End If
            Next
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Returns the fixed rate of an exactly matching preference code, or 0 when none matches.
    ''' Callers use the result only when it is positive.
    ''' </summary>
    Private Function ProveriPovlasticuZaStopu(Povlastica As String) As Decimal
        For Each P As DSPovlastice.PovlasticeRow In Sifarnici.Povlastice.Povlastice
            If P.Sifra = Povlastica Then
                Return P.Stopa
            End If
        Next
        Return 0

    End Function

    ''' <summary>
    ''' The argument order of the lookup is the reverse of this wrapper: tariff code first, country
    ''' second.
    ''' </summary>
    Private Function ProveriPovlasticuZaStopuSporazum(Drzava As String, TarifnaOznaka As String) As Decimal
        Return Sifarnici.CarinskaStopaSporazum(TarifnaOznaka, Drzava)

    End Function

    ''' <summary>
    ''' Adds up the fee band by band, starting from the band numbered RedniBroj and recursing down
    ''' to band 1. Each band charges Iznos for every started NaSvakih step above OD. The band below
    ''' is then charged on OD itself. Example: band 2 with OD 100, NaSvakih 50 and Iznos 10 on 230
    ''' gives 130 \ 50 = 2 steps plus a partial step, so 3 × 10 = 30, plus band 1 on 100. RedniBroj
    ''' must exist, or indexing with Find's -1 throws.
    ''' </summary>
    Public Function KoletarnaTaksaZaKilazu(RedniBroj As Integer, PocetniIznos As Decimal) As Decimal
        Dim indx As Integer

        Dim OD As Decimal
        Dim [DO] As Decimal
        Dim NaSvakih As Decimal
        Dim Iznos As Decimal
        Dim NaSvakih1 As Integer = 0
        Dim Ostatak As Decimal = 0

        Dim findView As DataView = Sifarnici.KoletarnaTaksa.KoletarnaTaksa.DefaultView
        Dim UkupnaKolTaksa As Decimal = 0


        ' Find needs the view to be sorted by the search column. This sets the table's default
        ' view sort.
        findView.Sort = "RedniBroj"

        indx = findView.Find(RedniBroj)
        OD = findView(indx)("OD")
        [DO] = findView(indx)("DO")
        NaSvakih = findView(indx)("NaSvakih")
        Iznos = findView(indx)("Iznos")

        ' Convert.ToInt64 rounds the Decimal to the nearest whole number before integer division;
        ' 130.6 becomes 131.
        NaSvakih1 = System.Convert.ToInt64(PocetniIznos - OD) \ System.Convert.ToInt64(NaSvakih)
        ' Any remainder counts as one more full step.
        Ostatak = (PocetniIznos - OD) Mod NaSvakih
        If Ostatak > 0 Then
            Ostatak = 1
        End If

        UkupnaKolTaksa += ((NaSvakih1 + Ostatak) * Iznos)
        If RedniBroj <> 1 Then
            UkupnaKolTaksa += KoletarnaTaksaZaKilazu(RedniBroj - 1, OD)
        End If

        Return UkupnaKolTaksa

    End Function

    ''' <summary>
    ''' Sorts item quantities into four pools: petroleum derivatives by measure, MW units, litres,
    ''' and the rest by RUB35P1. It charges the first two pools with the "08" amount and the last
    ''' two through the fee bands. Any exception, including a missing "08" row, makes the whole
    ''' result 0.
    ''' </summary>
    Public Function VratiKoletarnuTaksu(Naimenovanja As NamenovanjeCollection) As Decimal
        Dim UkupnaKolTaksa As Decimal = 0
        Dim kilB2 As Decimal = 0
        Dim kilB3 As Decimal = 0


        Dim findView As DataView
        Dim indx As Integer

        Dim kol As Decimal = 0

        Dim mere1 As Decimal = 0
        Dim mere2 As Decimal = 0
        Dim paleta As Decimal = 0
        Try
            For Each R As clsNaimenovanje In Naimenovanja
                ' For petroleum derivatives, LT and any other unit take RUB38P1, while KG takes
                ' RUB41P1.
                If Sifarnici.DerivatNafte(R.RUB33P1 & R.RUB33P2) Then
                    Select Case R.RUB33P3.Trim.ToUpper
                        Case "LT"
                            mere1 += R.RUB38P1
                        Case "KG"
                            mere1 += R.RUB41P1
                        Case Else
                            mere1 += R.RUB38P1

                    End Select
                Else
                    Select Case R.RUB33P3.Trim.ToUpper
                        Case "MW"
                            mere2 += R.RUB41P1
                        Case "LT"
                            kilB3 += R.RUB41P1
                            paleta += R.RUB35P1
                        Case Else
                            kilB2 += R.RUB35P1
                    End Select
                End If
            Next

            'Mere 2
            findView = New DataView(PostupakDazbine.PostupakDazbine)
            findView.Sort = "SifraDazbine"
            ' Find returns -1 when no "08" row exists. Indexing with it throws, and the Catch
            ' turns that into 0.
            indx = findView.Find("08")
            kol = findView(indx)("IznosDazbina")
            ' mere2 is rounded up to a whole unit; 2.3 becomes 3.
            Dim mereZaobljena As Integer = CInt(mere2 - (mere2 Mod 1))
            If (mere2 Mod 1) > 0 Then mereZaobljena += 1
            UkupnaKolTaksa += (mereZaobljena * kol)

            If mere1 > 0 Then
                'Mere 1
                UkupnaKolTaksa += (System.Convert.ToInt64(mere1) \ 1000) * kol
                If (mere1 Mod 1000) > 0 Then
                    UkupnaKolTaksa += kol
                End If

            End If

            If kilB2 > 0 Then
                UkupnaKolTaksa += KoletarnaTaksaZaKilazu(PronadjiRedniBroj(kilB2), kilB2)
            End If

            ' kilB3 is charged even when it is zero, using the band that PronadjiRedniBroj finds
            ' for 0.
            UkupnaKolTaksa += KoletarnaTaksaZaKilazu(PronadjiRedniBroj(kilB3), kilB3)


            Return UkupnaKolTaksa
        Catch ex As Exception
            Return 0
        End Try


    End Function

    ''' <summary>
    ''' Returns the amount of the first "08" duty row, or 0 when there is none.
    ''' </summary>
    Public Function KolTaksaRasuto() As Decimal
        For Each dz As DSPostupakDazbine.PostupakDazbineRow In PostupakDazbine.PostupakDazbine
            If dz.SifraDazbine = "08" Then
                Return dz.IznosDazbina
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Walks the band rows in table order and stops at the first row whose DO exceeds the amount or
    ''' is 0. If no row stops it, the last row's number is returned; an empty table gives 0. For
    ''' example, DO values 100, 500 and 0 with 230 give row 2.
    ''' </summary>
    Private Function PronadjiRedniBroj(Iznos As Decimal) As Integer
        Dim red As Integer
        For Each row As DSKoletarnaTaksa.KoletarnaTaksaRow In Sifarnici.KoletarnaTaksa.KoletarnaTaksa
            red = row("RedniBroj")
            If Iznos < row("DO") Or row("DO") = 0 Then
                Exit For
            End If
        Next
        Return red
    End Function

End Class
