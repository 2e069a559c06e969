' Prepares and opens the declaration (clsDeklaracija, shown in frmJCI) from the order held in
' _Nalog. Item text is checked for characters outside ASCII and a fixed extra set, and failing
' rows are highlighted in the grid. Required documents are filled in per tariff code, and header
' data can be copied from a linked SS order. Before a declaration is shown it may be reshaped:
' unselected items are dropped and renumbered, a shared origin country and shared F01 documents
' move to header or first-item level, and the document specification is replaced and saved. Opened
' declaration forms are kept in a shared list keyed by document number, so the same declaration is
' not opened twice.
Imports BarcodeLib
Imports Logistic.Documents
Imports Logistic.General
Imports Logistic.User

Partial Public Class frmNalogCarinjenje
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the invoice number, goods code and goods name of every item pass
    ''' ProveriKaraktereTeksta. Otherwise it marks the failing rows and returns False. Any exception
    ''' is shown in a message box, and the function then returns its default, False.
    ''' </summary>
    Private Function ProveriIspravnostTekstaZaJCI() As Boolean
        Try
            Dim Greske As New List(Of NalogStavkaGreska)
            Dim grPom As NalogStavkaGreska
            Dim stavka As DSNalogCarinjenje.NalogCarinjenjeStavkaRow
            ' Ind counts the loop position in the table and is later used as the grid row index,
            ' so it relies on dtgvStavke showing rows in the same order as NalogCarinjenjeStavka.
            Dim Ind As Integer = 0
            ' Messages for one item are gathered into one NalogStavkaGreska. A new entry is
            ' started only when the current one belongs to a different RedniBroj, so an item
            ' failing two checks gets both lines in one description.
            For Each s As DSNalogCarinjenje.NalogCarinjenjeStavkaRow In _Nalog.NalogCarinjenjeStavka
                If ProveriKaraktereTeksta(s.BrojFakture) Then
                    If grPom Is Nothing OrElse grPom.RB <> s.RedniBroj Then
                        grPom = New NalogStavkaGreska
                        Greske.Add(grPom)
                    End If
                    grPom.OpisGreske &= "Broj fakture sadrži nedozovljene karaktere!" & vbNewLine
                    grPom.RB = s.RedniBroj
                    grPom.Index = Ind
                End If
                If ProveriKaraktereTeksta(s.SifraRobe) Then
                    If grPom Is Nothing OrElse grPom.RB <> s.RedniBroj Then
                        grPom = New NalogStavkaGreska
                        Greske.Add(grPom)
                    End If
                    grPom.OpisGreske &= "Šifra robe sadrži nedozovljene karaktere!" & vbNewLine
                    grPom.RB = s.RedniBroj
                    grPom.Index = Ind
                End If

                If ProveriKaraktereTeksta(s.NazivRobe) Then
                    If grPom Is Nothing OrElse grPom.RB <> s.RedniBroj Then
                        grPom = New NalogStavkaGreska
                        Greske.Add(grPom)
                    End If
                    grPom.OpisGreske &= "Naziv robe sadrži nedozovljene karaktere!" & vbNewLine
                    grPom.RB = s.RedniBroj
                    grPom.Index = Ind
                End If
                Ind += 1
            Next
            If Greske.Count > 0 Then
                'Markiraj greške na gridu i daj poruku!
                For Each deklGr As NalogStavkaGreska In Greske
                    Dim g = deklGr
                    ' The item is found again by RedniBroj; if two items share a number, the first
                    ' one gets the flag and the text. ImaGreske and Greska are stored on the data
                    ' row, while the colour and tooltips go only to the grid.
                    stavka = _Nalog.NalogCarinjenjeStavka.FirstOrDefault(Function(S) S.RedniBroj = g.RB)
                    stavka.ImaGreske = True
                    stavka.Greska = deklGr.OpisGreske
                    dtgvStavke.Rows(deklGr.Index).DefaultCellStyle.BackColor = Color.Tomato
                    For Each c As DataGridViewCell In dtgvStavke.Rows(deklGr.Index).Cells
                        c.ToolTipText = deklGr.OpisGreske
                    Next
                Next
                MessageBox.Show("Postoje neispravni karakteri u specifikaciji!" & vbNewLine &
                                "Stavke sa neispravnim karakterima su označene. Ispravite ih i pokušajte ponovo.",
                                "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ProveriIspravnostTekstaZaJCI = False
                Exit Function
            End If
            ProveriIspravnostTekstaZaJCI = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the text holds a disallowed character, the opposite of "passes". Every
    ''' character below code 128 is allowed; at 128 or above, only the code points listed in the
    ''' condition are accepted. Example: "ABC-12" returns False, while text containing é (code 233)
    ''' returns True, since 233 is above 127 and not listed. The loop stops at the first hit.
    ''' </summary>
    Private Function ProveriKaraktereTeksta(ByVal chars As String) As Boolean
        Dim CharACAPOgrac As Char() = Nothing
        Dim imaNedozvkarater As Boolean = False
        ' chars must not be Nothing, since ToCharArray would throw; from
        ' ProveriIspravnostTekstaZaJCI that exception ends in its Catch. An empty string gives no
        ' iterations and returns False.
        CharACAPOgrac = chars.ToCharArray()

        For i As Integer = 0 To CharACAPOgrac.Length - 1
            If (AscW(CharACAPOgrac(i)) >= 128) AndAlso (AscW(CharACAPOgrac(i)) <> 353) AndAlso (AscW(CharACAPOgrac(i)) <> 352) AndAlso (AscW(CharACAPOgrac(i)) <> &H111) AndAlso (AscW(CharACAPOgrac(i)) <> &H110) AndAlso (AscW(CharACAPOgrac(i)) <> &H106) AndAlso (AscW(CharACAPOgrac(i)) <> &H10C) AndAlso (AscW(CharACAPOgrac(i)) <> &H10D) AndAlso (AscW(CharACAPOgrac(i)) <> &H107) AndAlso (CharACAPOgrac(i) <> "?"c) AndAlso (AscW(CharACAPOgrac(i)) <> &H17E) AndAlso (AscW(CharACAPOgrac(i)) <> &H17D) Then
                imaNedozvkarater = True
                Exit For
            End If
        Next
        Return imaNedozvkarater

    End Function

    ''' <summary>
    ''' Asks first; on No nothing changes. For each item, the required documents for its tariff code
    ''' and the job type (VrstaPoslaID of the first order row) are written into the Isprave column.
    ''' </summary>
    Private Sub PopuniIsprave()
        If MessageBox.Show("Da li želite da popunite isprave za unete tarifne oznake?" & vbNewLine &
                           "Sve trenutno unete isprave će biti obrisane!",
                           "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim ind As Integer = 0
        For Each red As DSNalogCarinjenje.NalogCarinjenjeStavkaRow In _Nalog.NalogCarinjenjeStavka
            Dim isprave As String = ""
            Try
                ' A failed lookup is ignored and leaves isprave empty, so that row keeps its
                ' current Isprave value.
                isprave = _Shared.Sifarnici.IspraveZaTB(red.TarifnaOznaka, _Nalog.NalogCarinjenje(0).VrstaPoslaID)
            Catch ex As Exception

            End Try
            Dim txt = ""
            If isprave.Length > 0 Then
                Dim ar() As String
                ' Each comma-separated entry is trimmed, stripped of "(*)", and closed with "#"
                ' and " |". Example: "F01(*), P02" becomes "F01# |P02# |".
                ar = isprave.Split(","c)
                For Each g As String In ar
                    txt &= g.Trim().Replace("(*)", "") & "#"
                    txt &= " |"
                Next
                ' The value is written through DefaultView by loop position, so the view must be
                ' in the same order as the table for it to land on the right item.
                _Nalog.NalogCarinjenjeStavka.DefaultView(ind)("Isprave") = txt
            End If
            ind += 1
        Next

        dtgvStavke.Refresh()
    End Sub

    ''' <summary>
    ''' Copies header data from the SS order linked to this order into JCI. Nothing changes if no SS
    ''' number is found or loading returns Nothing. Only the first NalogSS row is read, and the
    ''' first item of JCI.Naimenovanja must exist for the box 31, 35 and 40 values.
    ''' </summary>
    Private Sub PopuniJCIZaNalogSS(ByVal JCI As clsDeklaracija)
        Dim unos As New clsNalogSSUser
        Dim nalogSS As DSNalogSS
        Dim BrojNalogaSS = DajBrojNalogSS()
        If BrojNalogaSS = "" Then Exit Sub

        nalogSS = unos.UcitajNalogSS(BrojNalogaSS)

        If nalogSS Is Nothing Then Exit Sub

        With JCI
            .Postupak = nalogSS.NalogSS(0).Postupak
            .RUB2P1 = nalogSS.NalogSS(0).ProdavacPIB
            .RUB2P2 = nalogSS.NalogSS(0).ProdavacNaziv
            .RUB2P3 = nalogSS.NalogSS(0).ProdavacAdresa
            .RUB2P4 = nalogSS.NalogSS(0).ProdavacZemlja
            .RUB2P5 = ""
            .RUB8P1 = nalogSS.NalogSS(0).KorisnikPIB
            .RUB8P2 = nalogSS.NalogSS(0).KorisnikNaziv
            .RUB8P3 = nalogSS.NalogSS(0).KorisnikAdresa
            .RUB8P4 = nalogSS.NalogSS(0).KorisnikZemlja
            .RUB8P5 = ""
            .RUB14P1 = nalogSS.NalogSS(0).UvoznikPIB
            .RUB14P2 = nalogSS.NalogSS(0).UvoznikNaziv
            .RUB14P3 = nalogSS.NalogSS(0).UvoznikAdresa
            .RUB14P4 = ""
            .RUB14P5 = ""
            .RUB6P1 = nalogSS.NalogSS(0).PakovanjeBroj
            .RUB7P1 = nalogSS.NalogSS(0).Kontrolnik
            .RUB20P1 = nalogSS.NalogSS(0).ParitetSifra
            .RUB20P2 = nalogSS.NalogSS(0).ParitetMesto
            .RUB22P1 = nalogSS.NalogSS(0).VrednostValuta
            .RUB22P2 = nalogSS.NalogSS(0).VrednostIznos
            .RUB18P1 = nalogSS.NalogSS(0).PSredstvo
            .RUB18P2 = nalogSS.NalogSS(0).PSPrikolica
            .RUB18P3 = nalogSS.NalogSS(0).PSZemlja
            .RUB25P1 = nalogSS.NalogSS(0).PSVrsta
            .RUB16P1 = nalogSS.NalogSS(0).ZemljaPorekla
            ' Box 16 takes the code in P1 and the name in P2, while box 15 below gets the name in
            ' P1 and the code in P2.
            .RUB16P2 = _Shared.Sifarnici.VratiNazivZaSifru(nalogSS.NalogSS(0).ZemljaPorekla, 2)
            .RUB15P2 = nalogSS.NalogSS(0).ZemljaOtpreme
            .RUB15P1 = _Shared.Sifarnici.VratiNazivZaSifru(nalogSS.NalogSS(0).ZemljaOtpreme, 2)
            Try
                ' The first character of VrstaSTP goes to box 24 P1 and the second to P2. If the
                ' value is shorter, Substring throws and the rest is skipped: with one character,
                ' P1 is set and P2 is left as it was.
                .RUB24P1 = nalogSS.NalogSS(0).VrstaSTP.Substring(0, 1)
                .RUB24P2 = nalogSS.NalogSS(0).VrstaSTP.Substring(1, 1)
            Catch ex As Exception
            End Try
            .Naimenovanja(0).RUB31P1 = nalogSS.NalogSS(0).PakovanjeBroj
            .Naimenovanja(0).RUB31P2 = nalogSS.NalogSS(0).PakovanjeVrsta
            .Naimenovanja(0).RUB35P1 = nalogSS.NalogSS(0).BrutoTezina
            .Naimenovanja(0).RUB40P1 = nalogSS.NalogSS(0).PrethIsprava1
            .Naimenovanja(0).RUB40P2 = nalogSS.NalogSS(0).PrethIsprava2
            .Naimenovanja(0).RUB40P3 = nalogSS.NalogSS(0).PrethIsprava3
            .Naimenovanja(0).RUB40P4 = nalogSS.NalogSS(0).PrethIsprava4
            ' A blank fifth previous document becomes 0; otherwise its trimmed text is used.
            .Naimenovanja(0).RUB40P5 = IIf(nalogSS.NalogSS(0).PrethIsprava5.Trim() = "", 0, nalogSS.NalogSS(0).PrethIsprava5.Trim())
            .RUB48P1 = nalogSS.NalogSS(0).SifraGaran
            .RUB48P2 = nalogSS.NalogSS(0).PIBGaran
            .RUB48P3 = nalogSS.NalogSS(0).CIGaran
            .RUB48P4 = nalogSS.NalogSS(0).BrojGaran
            .RUB48P5 = nalogSS.NalogSS(0).GodinaGaran
            .RUB49P1 = nalogSS.NalogSS(0).Skladiste1
            .RUB49P2 = nalogSS.NalogSS(0).Skladiste2
            .RUB49P3 = nalogSS.NalogSS(0).Skladiste3
            .RUB49P4 = nalogSS.NalogSS(0).Skladiste4
        End With
    End Sub

    ''' <summary>
    ''' The SS number is looked up by the NalogID of the first order row; PopuniJCIZaNalogSS treats
    ''' an empty result as having no linked SS order.
    ''' </summary>
    Private Function DajBrojNalogSS() As String
        Dim unos As New clsNalogUser
        Return unos.DajBrojNalogaSS(_Nalog.NalogCarinjenje(0).NalogID)
    End Function

    ''' <summary>
    ''' Compresses a comma-separated list of ascending item numbers into runs. start holds the first
    ''' number of the current run and ind its last, with ind = 0 meaning the run so far has only
    ''' start. Trace "1,2,3,5,7,8": the run 1-3 closes at 5, giving "1-3, "; 5 stands alone as "5,
    ''' "; the final two-number run prints both numbers. The result is "1-3, 5, 7, 8, ".
    ''' </summary>
    Private Function KorigujBrojeveStavkiSaFakture(ByVal Brojevi As String) As String
        Dim KorBrojevi = ""
        Dim ar() As String
        ar = Brojevi.Split(","c)
        ' Every entry must convert with CInt; an empty input or a non-numeric entry throws.
        Dim start = CInt(ar(0))
        Dim ind As Integer
        For i As Integer = 1 To ar.Length - 1
            If ind = 0 Then
                If CInt(ar(i)) - 1 = start Then
                    ind = CInt(ar(i))
                Else
                    KorBrojevi &= start.ToString & ", "
                    start = CInt(ar(i))
                    ind = 0
                End If
            Else
                If CInt(ar(i)) - 1 = ind Then
                    ind = CInt(ar(i))
                Else
                    ' A run of exactly two numbers is written as two separate numbers, not as a
                    ' range.
                    If ind - start = 1 Then
                        KorBrojevi &= start.ToString & ", " & ind.ToString & ", "
                    Else
                        KorBrojevi &= start.ToString & "-" & ind.ToString & ", "
                    End If
                    start = CInt(ar(i))
                    ind = 0
                End If
            End If
        Next
        ' After the loop the open run is flushed. A lone last number gets no trailing separator,
        ' while a two-number run or a range (written here with spaces around the dash) ends with
        ' ", ".
        If ind = 0 Then
            KorBrojevi &= start.ToString
        Else
            If ind - start = 1 Then
                KorBrojevi &= start.ToString & ", " & ind.ToString & ", "
            Else
                KorBrojevi &= start.ToString & " - " & ind.ToString & ", "
            End If
        End If

        Return KorBrojevi
    End Function

    ''' <summary>
    ''' Lifts data shared by all items to the declaration level. Each item's origin country in box
    ''' 34 is compared with item 1's. Item 1's F01 document numbers are reduced to those that every
    ''' other item also has. The item with RedniBroj 1 must come first in Naimenovanja, because Zeml
    ''' and the starting list are taken from it.
    ''' </summary>
    Private Sub ProveriZemljuPoreklaIFakturu(ByVal JCI As clsDeklaracija)
        Dim DozvBrojeveFaktura As New ArrayList
        Dim Zeml As String
        Dim Isti As Boolean = True

        For Each red As clsNaimenovanje In JCI.Naimenovanja
            If red.RedniBroj = 1 Then
                Zeml = red.RUB34P1
                For Each p As clsPrilozeneIsprave In red.PrilozeneIsprave
                    If p.Sifra = "F01" Then
                        DozvBrojeveFaktura.Add(p.OriginalDok)
                    End If
                Next
            Else
                If red.RUB34P1 <> Zeml Then
                    Isti = False
                End If
                If DozvBrojeveFaktura.Count > 0 Then
                    Dim BrojeviStavke As New ArrayList
                    For Each p As clsPrilozeneIsprave In red.PrilozeneIsprave
                        If p.Sifra = "F01" Then
                            BrojeviStavke.Add(p.OriginalDok)
                        End If
                    Next
                    ' Every number that this item's F01 documents do not contain is dropped,
                    ' walking backwards so removal does not skip elements.
                    For k As Integer = DozvBrojeveFaktura.Count - 1 To 0 Step -1
                        If Not BrojeviStavke.Contains(DozvBrojeveFaktura(k)) Then
                            DozvBrojeveFaktura.RemoveAt(k)
                        End If
                    Next
                End If
            End If
        Next

        ' If all countries match, box 34 is cleared on each item and the country goes to box 16.
        ' F01 numbers common to all items are marked with Zbirni "S" on item 1 and removed from
        ' the other items. With a single item, its country moves up and all its F01 documents are
        ' marked.
        If Isti = True Or DozvBrojeveFaktura.Count > 0 Then
            For Each red As clsNaimenovanje In JCI.Naimenovanja
                If Isti = True Then
                    red.RUB34P1 = ""
                    JCI.RUB16P1 = Zeml
                End If

                If red.RedniBroj = 1 Then
                    For Each bf As String In DozvBrojeveFaktura
                        For Each p As clsPrilozeneIsprave In red.PrilozeneIsprave
                            If bf = p.OriginalDok And p.Sifra = "F01" Then
                                p.Zbirni = "S"
                            End If
                        Next
                    Next
                Else
                    For Each bf As String In DozvBrojeveFaktura
                        For Each p As clsPrilozeneIsprave In red.PrilozeneIsprave
                            If bf = p.OriginalDok And p.Sifra = "F01" Then
                                ' After one removal the inner loop is left, because the collection
                                ' has changed under the For Each; so one attachment per shared
                                ' number is removed from each item.
                                red.PrilozeneIsprave.Remove(p)
                                red.PrilozeneIsprave.GetEnumerator().Reset()
                                Exit For
                            End If
                        Next
                    Next
                End If
            Next
        End If

        ' Without a common country, box 16 is cleared completely; otherwise its name comes from
        ' VratiNazivZaSifru with 2, as in PopuniJCIZaNalogSS.
        If Isti = True Then
            JCI.RUB16P2 = _Shared.Sifarnici.VratiNazivZaSifru(Zeml, 2)
        Else
            JCI.RUB16P2 = ""
            JCI.RUB16P1 = ""
        End If

    End Sub

    ''' <summary>
    ''' If a form tagged with this document number is already in ListaOtvorenihDokumenata, the user
    ''' is told to close it and that form is brought forward, because it would still hold the older
    ''' data. Otherwise any specification is saved first, and a new frmJCI is shown and registered.
    ''' </summary>
    Private Sub OtvoriPostojeciJCI(ByVal JCI As clsDeklaracija)
        For Each frm As Form In _Shared.ListaOtvorenihDokumenata
            If frm.Tag = JCI.BrojDokumenta Then
                MessageBox.Show("Prvo morate zatvoriti postojeći JCI obrazac radi osvežavanja podataka!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                frm.Activate()
                frm.BringToFront()
                Exit Sub
            End If
        Next

        Me.Cursor = Cursors.WaitCursor
        Dim FrmJCI As New frmJCI
        Dim user As New clsJCIUser

        Try

            ' The specification rows are stamped with the document number and saved. AcceptChanges
            ' then clears their pending state. The first item is flagged and the declaration
            ' saved, all before the form is shown.
            If objDSSpecifikacija.SpecifikacijaIsprava.Count > 0 Then
                For Each jc As DSSpecifikacijaIsprava.SpecifikacijaIspravaRow In objDSSpecifikacija.SpecifikacijaIsprava
                    jc.BrojDeklaracije = JCI.BrojDokumenta
                Next

                'paze - prvo mora da se obrisu stare isprave i nakon toga da se snimi specifikacija, zato sto se prilikom snimanja menja NaimenovanjeID!
                Dim u = New clsJCIUser()
                u.ObrisiSpecifikacijuIspravaZaNaimenovanje(JCI.BrojDokumenta, 1)
                u.SnimiSpecifikacijuIsprava(objDSSpecifikacija)
                objDSSpecifikacija.SpecifikacijaIsprava.AcceptChanges()

                JCI.Naimenovanja(0).SpecifikacijaIsprava = True
                FrmJCI.JCI = JCI
                FrmJCI.SnimiDeklaraciju()
            End If

            With FrmJCI
                .JCI = JCI
                .JCI.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
                .Height = Screen.PrimaryScreen.Bounds.Height - 30
                .StartPosition = FormStartPosition.CenterScreen
                .Top = 1
                .Tag = JCI.BrojDokumenta
                ' Registering the form lets the check at the top of this method find it next time.
                _Shared.ListaOtvorenihDokumenata.Add(FrmJCI)
                .Show()
            End With
        Catch ex As Exception
            ' On failure the form, not yet shown or only just shown, is closed, and Finally
            ' restores the cursor.
            FrmJCI.Close()
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
            user = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user confirm the description, position and procedure of a new declaration; the job
    ''' type is fixed to JCI.Posao. Cancelling leaves JCI unchanged and saves nothing. There is no
    ''' exception handling here, so errors reach the caller.
    ''' </summary>
    Private Sub OtvoriNoviJCI(ByVal JCI As clsDeklaracija)
        Dim FrmNovi As New frmNoviDokument
        FrmNovi.cmbPosaoVrsta.SelectedValue = JCI.Posao
        FrmNovi.cmbPosaoVrsta.Enabled = False
        FrmNovi.cmbPosaoPodvrsta.SelectedValue = _
            _Shared.Sifarnici.PosaoPodvrstaZaPostupak(JCI.Postupak)
        FrmNovi.cmbPostupak.SelectedValue = JCI.Postupak

        FrmNovi.Text = "KREIRANJE DOKUMENTA"
        FrmNovi.lblNaslov.Text = "Kreiranje dokumenta"

        FrmNovi.Deklaracija = JCI

        FrmNovi.txtOpis.Text = JCI.Opis
        FrmNovi.txtPozicija.Text = JCI.Pozicija

        If FrmNovi.ShowDialog = Windows.Forms.DialogResult.OK Then
            With JCI
                .Opis = FrmNovi.txtOpis.Text
                .Pozicija = FrmNovi.txtPozicija.Text
                .Postupak = FrmNovi.cmbPostupak.SelectedValue
                .KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
                .OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
                .VrstaDokumentaID = _Shared.Sifarnici.VrstaDokumentaZaPosao(CInt(FrmNovi.cmbPosaoVrsta.SelectedValue))
                .TipDokumenta = TipDokumenta.JedinstvencaCarinskaIsprava
                .Datum = Date.Now
                .RUB54P5 = _Shared.OsnovnaPodesavanja.NazivPreduzeca & "," & _Shared.OsnovnaPodesavanja.AdresaPreduzeca
                .RUB54P6 = _Shared.OsnovnaPodesavanja.KontaktOsoba & "," & _Shared.OsnovnaPodesavanja.KontaktBroj

                ' A KC number sets KCStatus to 1 with the chosen date; otherwise KCStatus is 0 and
                ' RUB1P3 and KCDatum are not set.
                If String.IsNullOrEmpty(FrmNovi.txtKC.Text) = False Then
                    .RUB1P3 = FrmNovi.txtKC.Text
                    .KCDatum = FrmNovi.dtDatumKC.Value.Date
                    .KCStatus = 1
                Else
                    .KCStatus = 0
                End If
            End With

            Dim i As Integer
            ' The index advances only when the item is kept, because RemoveAt shifts the next item
            ' into position i.
            While i <= JCI.Naimenovanja.Count - 1
                If JCI.Naimenovanja(i).Izabran = 0 Then
                    JCI.Naimenovanja.RemoveAt(i)
                Else
                    i += 1
                End If
            End While

            ' The remaining items are renumbered 1, 2, 3 in list order, so the first kept item
            ' becomes the RedniBroj 1 that ProveriZemljuPoreklaIFakturu uses as its reference.
            Dim RedBr As Integer = 1
            For Each NovoNaim As clsNaimenovanje In JCI.Naimenovanja
                NovoNaim.RedniBroj = RedBr
                RedBr += 1
            Next
            Dim FrmJCI As New frmJCI
            FrmJCI.JCI = JCI
            ' The declaration is saved before the specification rows take JCI.BrojDokumenta, and
            ' saved again after item 1 is flagged. The delete-then-save order of the specification
            ' is the same as in OtvoriPostojeciJCI.
            FrmJCI.SnimiDeklaraciju()

            If objDSSpecifikacija.SpecifikacijaIsprava.Count > 0 Then
                For Each jc As DSSpecifikacijaIsprava.SpecifikacijaIspravaRow In objDSSpecifikacija.SpecifikacijaIsprava
                    jc.BrojDeklaracije = JCI.BrojDokumenta
                Next

                Dim u = New clsJCIUser()
                u.ObrisiSpecifikacijuIspravaZaNaimenovanje(JCI.BrojDokumenta, 1)
                u.SnimiSpecifikacijuIsprava(objDSSpecifikacija)
                objDSSpecifikacija.SpecifikacijaIsprava.AcceptChanges()

                ' Naimenovanja(0) needs at least one selected item when a specification exists.
                JCI.Naimenovanja(0).SpecifikacijaIsprava = True
                FrmJCI.JCI = JCI
                FrmJCI.SnimiDeklaraciju()
            End If

            ' The in-memory number is set even if the save below fails. SnimiBrojJCI only reports
            ' that error and does not rethrow it.
            _Nalog.NalogCarinjenje(0).BrojJCI = JCI.BrojDokumenta
            SnimiBrojJCI(JCI.BrojDokumenta)

            With FrmJCI
                .Height = Screen.PrimaryScreen.Bounds.Height - 30
                .StartPosition = FormStartPosition.CenterScreen
                .Top = 1
                .Tag = JCI.BrojDokumenta
                _Shared.ListaOtvorenihDokumenata.Add(FrmJCI)
                .Show()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Stores the declaration number on the order identified by the NalogID of the first order row.
    ''' </summary>
    Private Sub SnimiBrojJCI(ByVal BrojJCI As String)
        Dim usrNalog As New clsNalogUser

        Try
            usrNalog.SnimiBrojJCI(_Nalog.NalogCarinjenje(0).NalogID, BrojJCI)
        Catch ex As Exception
            MessageBox.Show("Greška pri snimanju broja JCI!" & vbNewLine & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "Import"
    ''' <summary>
    ''' Lets the user pick one file (.txt by default, .csv or any) and passes its path to
    ''' ObradiImportovaniFajl. The wait cursor is set only after a file is picked. Finally resets it
    ''' in every case, and any error from processing is shown as a message.
    ''' </summary>
    Private Sub ImportujIzFajla()
        Try
            Dim ImportFajl As String
            Dim FileDlg As New OpenFileDialog()

            With FileDlg
                .AddExtension = True
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = "txt"
                .DereferenceLinks = True
                .Filter = "TXT fajlovi (*.txt)|*.txt|CSV fajlovi(*.csv)|*.csv|All files|*.*"
                .Multiselect = False
                .ShowHelp = True
                .ShowReadOnly = False
                .Title = "Izaberite fajl:"
                .ValidateNames = True
                .RestoreDirectory = True
            End With

            If FileDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ImportFajl = FileDlg.FileName
                Cursor = Cursors.WaitCursor

                ObradiImportovaniFajl(ImportFajl)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
#End Region
End Class
