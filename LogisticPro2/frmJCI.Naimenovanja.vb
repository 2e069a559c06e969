' Adds, inserts and removes items (Naimenovanja) on the open declaration JCI, and keeps the main
' page and the current BIS page (three item slots starting at _PrvoNaimenovanjeBIS) in step with
' the list. It also saves the declaration, copies it as a new local document, and shows or hides
' the specification markers for vehicles and prior documents. The edit methods work on the
' in-memory JCI; saving goes through clsJCIUser in SnimiDeklaraciju. Long-running dialogs stop the
' auto-save timer _timerSnimanje and start it again afterwards.
Imports Logistic.Documents
Imports Logistic.User
Imports Logistic.General.UI
Imports LogisticPro2.SharedModule._Shared

Partial Public Class frmJCI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends a new item at the end, numbered Count + 1, and does not redraw the form. Documents
    ''' of type SPI are refused, and the list is capped at 999 items.
    ''' </summary>
    Private Sub DodajNaimenovanje()
        If JCI.TipDokumenta = Logistic.Documents.TipDokumenta.SPI Then
            MessageBox.Show("Naimenovanja možete dodavati samo za lokalne dokumente!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If
        If JCI.Naimenovanja.Count = 999 Then
            MessageBox.Show("Ne možete dodati više od 999 naimenovanja!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If
        Dim objNaimenovanje As New clsNaimenovanje(True)
        ' Item numbers are 1-based and follow list order, so with 4 items the new one gets
        ' RedniBroj 5.
        objNaimenovanje.RedniBroj = JCI.Naimenovanja.Count + 1
        objNaimenovanje.BrojDeklaracije = JCI.BrojDokumenta
        ' RUB37P1I takes the procedure value only when Postupak is below 100; otherwise it keeps
        ' whatever clsNaimenovanje(True) set.
        If JCI.Postupak < 100 Then
            objNaimenovanje.RUB37P1I = JCI.Postupak
        End If
        JCI.Naimenovanja.Add(objNaimenovanje)
    End Sub
    ''' <summary>
    ''' Inserts a new item at zero-based position ndx and moves every later item's number up by one.
    ''' For example, with items 1,2,3 and ndx = 1, items 2 and 3 become 3 and 4, and the new item is
    ''' placed at index 1 with RedniBroj 2.
    ''' </summary>
    Private Function DodajNaimenovanje(ByVal ndx As Integer) As Boolean
        If JCI.TipDokumenta = Logistic.Documents.TipDokumenta.SPI Then
            MessageBox.Show("Naimenovanja možete dodavati samo za lokalne dokumente!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Function
        End If
        If JCI.Naimenovanja.Count = 999 Then
            MessageBox.Show("Ne možete dodati više od 999 naimenovanja!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Function
        End If
        ' The renumbering must happen before the Insert, or the new item, which already carries
        ' ndx + 1, would be shifted too.
        For Each objNaimenovanje As clsNaimenovanje In JCI.Naimenovanja
            If objNaimenovanje.RedniBroj >= ndx + 1 Then
                objNaimenovanje.RedniBroj += 1
            End If
        Next objNaimenovanje
        Dim j As New clsNaimenovanje(True)
        j.RedniBroj = ndx + 1
        j.BrojDeklaracije = JCI.BrojDokumenta
        If JCI.Postupak < 100 Then
            j.RUB37P1I = JCI.Postupak
        End If
        JCI.Naimenovanja.Insert(ndx, j)
        ' Index 0 is shown on the main JCI page; any other index stays on the active BIS page,
        ' which is redrawn and then given focus.
        If ndx = 0 Then
            PrikaziJCI()
            R31P1.Focus()

        Else
            PrikaziBis(_AktivniBis)
            PozicionirajSeNaDodatoNaimenovanje(ndx)
        End If
    End Function
    ''' <summary>
    ''' Removes the last item after the user confirms. The confirmation comes before the check that
    ''' at least one item must remain.
    ''' </summary>
    Private Sub ObrisiNaimenovanje()
        If JCI.TipDokumenta = Logistic.Documents.TipDokumenta.SPI Then
            MessageBox.Show("Naimenovanja možete brisati samo za lokalne dokumente!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If
        If MessageBox.Show("Da li ste sigurni da želite da obrište poslednje naimenovanje?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then

            Exit Sub
        End If
        If JCI.Naimenovanja.Count = 1 Then
            MessageBox.Show("Nemožete obrisati jedino naimenovanje na deklaraciji!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If
        JCI.Naimenovanja.RemoveAt(JCI.Naimenovanja.Count - 1)

    End Sub
    ''' <summary>
    ''' Removes the item at zero-based index ndx. The prompt shows it as ndx + 1, so index 2 appears
    ''' as "3.".
    ''' </summary>
    Private Sub ObrisiNaimenovanje(ByVal ndx As Integer)
        If JCI.TipDokumenta = Logistic.Documents.TipDokumenta.SPI Then
            MessageBox.Show("Naimenovanja možete brisati samo za lokalne dokumente!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If
        If MessageBox.Show("Da li ste sigurni da želite da obrište " + (ndx + 1).ToString + ". naimenovanje?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then

            Exit Sub
        End If
        If JCI.Naimenovanja.Count = 1 Then
            MessageBox.Show("Nemožete obrisati jedino naimenovanje na deklaraciji!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If
        JCI.Naimenovanja.RemoveAt(ndx)
        ' After removal, the view is chosen by where the removed item sat. Index 0 returns to the
        ' main page.
        If ndx = 0 Then
            PrikaziJCI()
            R31P1.Focus()

        Else
            ' When the removed item was the first slot of the current BIS page and also the last
            ' item, that page is now empty. For example, with _PrvoNaimenovanjeBIS = 2 and the
            ' count dropping from 2 to 1, ndx = 1, so the main page is shown. For a larger ndx,
            ' the previous BIS page is shown instead.
            If ndx = _PrvoNaimenovanjeBIS - 1 And JCI.Naimenovanja.Count = ndx Then

                If ndx = 1 Then
                    PrikaziJCI()
                    R31P1.Focus()

                Else
                    PrikaziBis(_AktivniBis - 1)

                End If

            Else
                PrikaziBis(_AktivniBis)

            End If
        End If
    End Sub
    ''' <summary>
    ''' Maps a zero-based index to one of the three slots on the current BIS page and focuses that
    ''' slot's first field. An index outside the page leaves the focus unchanged.
    ''' </summary>
    Private Sub PozicionirajSeNaDodatoNaimenovanje(ByVal ndx As Integer)
        Select Case ndx
            Case _PrvoNaimenovanjeBIS - 1
                Me.R131P1.Focus()

            Case _PrvoNaimenovanjeBIS
                Me.R231P1.Focus()

            Case _PrvoNaimenovanjeBIS + 1
                Me.R331P1.Focus()

        End Select
    End Sub
    ''' <summary>
    ''' Writes the declaration through clsJCIUser and returns True on success. For SPI documents it
    ''' returns the default False. That exit comes before the Try, so the Finally block does not run
    ''' and the auto-save timer stays stopped.
    ''' </summary>
    Public Function SnimiDeklaraciju() As Boolean
        If JCI.TipDokumenta = Logistic.Documents.TipDokumenta.SPI Then
            MessageBox.Show("Možete menjati samo lokalne dokumente!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            _timerSnimanje.Stop()

            Exit Function
        End If
        Dim objKorisnik As New clsJCIUser

        Try
            ' The timer is stopped so an auto-save cannot start while this save is running. The
            ' Finally block starts it again on both success and failure.
            _timerSnimanje.Stop()

            ' The item count is stored in RUB5P1 and also shown zero-padded, so 7 displays as
            ' "007" and 1234 as "1234".
            _JCI.RUB5P1 = _JCI.Naimenovanja.Count
            Me.R5P1.Text = JCI.Naimenovanja.Count.ToString("###000")
            objKorisnik.SnimiDeklaraciju(JCI)
            Text = "JCI: " + _JCI.BrojDokumenta + ", " + _JCI.Pozicija + ", " + _JCI.Opis
            Tag = _JCI.BrojDokumenta
            ' Clearing NijeSnimljen marks the form as having no unsaved changes. An error only
            ' shows the exception message and source, and the flag is left as it was.
            NijeSnimljen = False
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message + vbCrLf + ex.Source, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return False
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
            objKorisnik = Nothing
            _timerSnimanje.Start()

        End Try
    End Function
    ''' <summary>
    ''' Turns the open declaration into a new local document in place. The user picks the procedure,
    ''' description and KC through frmNoviDokument, and chooses which items to keep through their
    ''' Izabran flags.
    ''' </summary>
    Private Sub KopirajDeklaraciju()
        _timerSnimanje.Stop()
        If MessageBox.Show("Da li ste sigurni da želite da kopirate dokument?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            _timerSnimanje.Start()

            Exit Sub
        End If

        Dim objNovi As New frmNoviDokument
        objNovi.cmbPosaoVrsta.SelectedValue = _JCI.Posao
        If _JCI.Posao = ePosao.Tranzit Then

        Else
            ' The sub-type is the first digit of the procedure, so Postupak 42 gives "4". For
            ' transit jobs the sub-type is left unset.
            objNovi.cmbPosaoPodvrsta.SelectedValue = _JCI.Postupak.ToString.Substring(0, 1)
        End If
        objNovi.cmbPostupak.SelectedValue = _JCI.Postupak
        objNovi.cmbPosaoVrsta.Enabled = False
        objNovi.Deklaracija = JCI
        objNovi.Text = "KOPIRANJE DOKUMENTA"
        objNovi.lblNaslov.Text = "Kopiranje dokumenta"
        objNovi.txtOpis.Text = _JCI.Opis
        objNovi.txtPozicija.Text = _JCI.Pozicija
        objNovi.txtKC.Text = JCI.RUB1P3
        If objNovi.ShowDialog() = DialogResult.OK Then
            With _JCI
                .Opis = objNovi.txtOpis.Text
                .Pozicija = objNovi.txtPozicija.Text
                .Postupak = objNovi.cmbPostupak.SelectedValue
                .KorisnikID = UlogovaniKorisnik.KorisnikID
                .OrgJedID = UlogovanaOrgJed.OrgJedID
                .VrstaDokumentaID = Sifarnici.VrstaDokumentaZaPosao(objNovi.cmbPosaoVrsta.SelectedValue)
                .TipDokumenta = Logistic.Documents.TipDokumenta.Lokalni
                .Datum = Date.Now
                ' The source number is kept in BrojOriginalDokumenta, and BrojDokumenta is emptied
                ' before the copy is saved.
                .BrojOriginalDokumenta = .BrojDokumenta
                .BrojDokumenta = ""
                ' For procedures below 100, the code from SifraZaPostupak is split: its first two
                ' characters go to RUB1P1 and its third to RUB1P2. Otherwise the whole code goes
                ' to RUB1P3, and the two other fields are cleared.
                If _JCI.Postupak < 100 Then
                    .RUB1P1 = Sifarnici.SifraZaPostupak(JCI.Postupak).Substring(0, 2)
                    .RUB1P2 = Sifarnici.SifraZaPostupak(JCI.Postupak).Substring(2, 1)
                Else
                    .RUB1P1 = ""
                    .RUB1P2 = ""
                    .RUB1P3 = Sifarnici.SifraZaPostupak(JCI.Postupak)
                End If
                .RUB54P2 = Date.Now.ToString("dd.MM.yyyy")
                .RUB54P5 = OsnovnaPodesavanja.NazivPreduzeca + "," + OsnovnaPodesavanja.AdresaPreduzeca
                .RUB54P6 = OsnovnaPodesavanja.KontaktOsoba + "," + OsnovnaPodesavanja.KontaktBroj
                ' A KC entered in the dialog overwrites RUB1P3, even when it was just set from the
                ' procedure code above, and records its date with KCStatus 1. An empty KC gives
                ' KCStatus 0.
                If String.IsNullOrEmpty(objNovi.txtKC.Text) = False Then
                    .RUB1P3 = objNovi.txtKC.Text
                    .KCDatum = objNovi.dtDatumKC.Value.Date
                    .KCStatus = 1
                Else
                    .KCStatus = 0
                End If
            End With

            ' Each item keeps its number in the source, under which the copy takes its specification rows.
            For Each objNaimenovanje As clsNaimenovanje In _JCI.Naimenovanja
                objNaimenovanje.IzvorniRedniBroj = objNaimenovanje.RedniBroj
            Next
            Dim i As Integer
            ' The index advances only when an item is kept, because RemoveAt shifts the next item
            ' into position i. Flags 0,1,0 leave only the middle item.
            While i <= _JCI.Naimenovanja.Count - 1
                If _JCI.Naimenovanja(i).Izabran = 0 Then

                    _JCI.Naimenovanja.RemoveAt(i)

                Else
                    i += 1

                End If
            End While
            ' The kept items are renumbered 1..n, while IzvorniRedniBroj still holds each one's
            ' number in the source.
            Dim naim As Integer = 1
            For Each objNaimenovanje As clsNaimenovanje In _JCI.Naimenovanja
                objNaimenovanje.RedniBroj = naim
                naim += 1
            Next
            ' The exchange rate is refreshed unless RUB1P3 is "PF". This happens only when the
            ' newest rate list is no older than the last Friday before today. A rate of 0 for the
            ' RUB22P1 currency leaves RUB23P1 unchanged.
            If _JCI.RUB1P3 <> "PF" Then
                Dim objKL As New clsKursnaListaUser
                Dim Datum As Date = objKL.DajMaxDatumKursnaLista
                Dim lastFriday As Date = GetLastFridayDate(Date.Today)
                If Datum >= lastFriday Then
                    Dim KursValute As Decimal = objKL.UcitajKursZaValutu(_JCI.RUB22P1.Trim)
                    If (KursValute <> 0) Then
                        _JCI.RUB23P1 = KursValute
                        _ValutaPromenjena = False
                    End If
                End If
            End If
            ' The copy is saved before it is redrawn, so the title and Tag pick up the
            ' BrojDokumenta that exists after the save.
            SnimiDeklaraciju()

            PrikaziJCI()
            Me.Tag = _JCI.BrojDokumenta
            Text = "JCI: " + _JCI.BrojDokumenta + ", " + _JCI.Pozicija + ", " + _JCI.Opis

            Call ProveriPovlasticuZaEURSvaNaimenovanja(False)

        Else
            ' A cancelled copy keeps every item of the source.
            For Each objNaimenovanje As clsNaimenovanje In _JCI.Naimenovanja
                objNaimenovanje.Izabran = 1
            Next
        End If
        _timerSnimanje.Start()
    End Sub

    ''' <summary>
    ''' Returns the most recent Friday strictly before referenceDate, with the time part dropped.
    ''' For a Wednesday, (3 - 5 + 7) Mod 7 = 5 days back. For a Friday, 0 becomes 7, giving the
    ''' Friday of the week before.
    ''' </summary>
    Function GetLastFridayDate(referenceDate As DateTime) As DateTime
        Dim daysSinceFriday As Integer = (CInt(referenceDate.DayOfWeek) - CInt(DayOfWeek.Friday) + 7) Mod 7
        If daysSinceFriday = 0 Then daysSinceFriday = 7
        Return referenceDate.AddDays(-daysSinceFriday).Date
    End Function

    ''' <summary>
    ''' When a vehicle specification exists, R18P1 shows the marker, is widened to cover R18P2
    ''' (which is hidden), and is locked. Otherwise the normal layout returns.
    ''' </summary>
    Private Sub ProveriZaSpecifikacijuVozila()
        If JCI.SpecifikacijaVozila Then
            Me.R18P1.Text = "SPECIFIKACIJA"
            Me.R18P1.Width = 254
            Me.R18P2.Visible = False
            Me.R18P2.Text = ""
            Me.R18P1.Enabled = False
        Else
            ' The text is cleared only when it is the marker, so a value the user typed survives
            ' the switch back.
            If Me.R18P1.Text.ToUpper = "SPECIFIKACIJA" Then
                Me.R18P1.Text = ""
            End If
            Me.R18P1.Width = 122
            Me.R18P2.Visible = True
            Me.R18P1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Same switching for the prior-document fields of the main page, driven by item 0, so the list
    ''' must not be empty. With a specification, the MRN field is also emptied and disabled.
    ''' </summary>
    Private Sub ProveriZaSpecifikacijuIspravaJCI()
        If JCI.Naimenovanja(0).SpecifikacijaIsprava Then
            Me.R40P1.Text = "SPECIFIKACIJA"
            Me.R40P1.Width = 256
            Me.R40P2.Visible = False
            Me.R40P3.Visible = False
            Me.R40P4.Visible = False
            Me.R40P5.Visible = False
            Me.R40P1.Enabled = False
            Me.R40P2.Enabled = False
            Me.R40P3.Enabled = False
            Me.R40P4.Enabled = False
            Me.R40P5.Enabled = False
            Me.R40P2.Text = ""
            Me.R40P3.Text = ""
            Me.R40P4.Text = ""
            Me.R40P5.Text = ""
            Me.MRN.Enabled = False
            Me.MRN.Text = ""
        Else
            If Me.R40P1.Text.ToUpper = "SPECIFIKACIJA" Then
                Me.R40P1.Text = ""
            End If
            Me.R40P1.Width = 52
            Me.R40P2.Visible = True
            Me.R40P3.Visible = True
            Me.R40P4.Visible = True
            Me.R40P5.Visible = True
            Me.R40P1.Enabled = True
            Me.R40P2.Enabled = True
            Me.R40P3.Enabled = True
            Me.R40P4.Enabled = True
            Me.R40P5.Enabled = True
            Me.MRN.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Applies the prior-document marker to the three BIS slots. BrojPrvogNaimenovanja is the
    ''' 1-based number of the first item on the page. A slot is updated only if its item exists:
    ''' with first item 5 and 6 items, the first two slots change, and the third keeps its previous
    ''' state.
    ''' </summary>
    Private Sub ProveriZaSpecifikacijuIspravaBIS(ByVal BrojPrvogNaimenovanja As Integer)
        If JCI.Naimenovanja.Count >= BrojPrvogNaimenovanja Then
            If JCI.Naimenovanja(BrojPrvogNaimenovanja - 1).SpecifikacijaIsprava Then
                Me.R140P1.Text = "SPECIFIKACIJA"
                Me.R140P1.Width = 256
                Me.R140P2.Visible = False
                Me.R140P3.Visible = False
                Me.R140P4.Visible = False
                Me.R140P5.Visible = False
                Me.R140P1.Enabled = False
                Me.R140P2.Enabled = False
                Me.R140P3.Enabled = False
                Me.R140P4.Enabled = False
                Me.R140P5.Enabled = False
                Me.R140P2.Text = ""
                Me.R140P3.Text = ""
                Me.R140P4.Text = ""
                Me.R140P5.Text = ""
                Me.MRN1.Enabled = False
                Me.MRN1.Text = ""
            Else
                If Me.R140P1.Text.ToUpper = "SPECIFIKACIJA" Then
                    Me.R140P1.Text = ""
                End If
                Me.R140P1.Width = 48
                Me.R140P2.Visible = True
                Me.R140P3.Visible = True
                Me.R140P4.Visible = True
                Me.R140P5.Visible = True
                Me.R140P1.Enabled = True
                Me.R140P2.Enabled = True
                Me.R140P3.Enabled = True
                Me.R140P4.Enabled = True
                Me.R140P5.Enabled = True
                Me.MRN1.Enabled = True
            End If
        End If
        If JCI.Naimenovanja.Count >= BrojPrvogNaimenovanja + 1 Then
            If JCI.Naimenovanja(BrojPrvogNaimenovanja).SpecifikacijaIsprava Then
                Me.R240P1.Text = "SPECIFIKACIJA"
                Me.R240P1.Width = 256
                Me.R240P2.Visible = False
                Me.R240P3.Visible = False
                Me.R240P4.Visible = False
                Me.R240P5.Visible = False
                Me.R240P1.Enabled = False
                Me.R240P2.Enabled = False
                Me.R240P3.Enabled = False
                Me.R240P4.Enabled = False
                Me.R240P5.Enabled = False
                Me.R240P2.Text = ""
                Me.R240P3.Text = ""
                Me.R240P4.Text = ""
                Me.R240P5.Text = ""
                Me.MRN2.Enabled = False
                Me.MRN2.Text = ""
            Else
                If Me.R240P1.Text.ToUpper = "SPECIFIKACIJA" Then
                    Me.R240P1.Text = ""
                End If
                Me.R240P1.Width = 48
                Me.R240P2.Visible = True
                Me.R240P3.Visible = True
                Me.R240P4.Visible = True
                Me.R240P5.Visible = True
                Me.R240P1.Enabled = True
                Me.R240P2.Enabled = True
                Me.R240P3.Enabled = True
                Me.R240P4.Enabled = True
                Me.R240P5.Enabled = True
                Me.MRN2.Enabled = True
            End If
        End If
        If JCI.Naimenovanja.Count >= BrojPrvogNaimenovanja + 2 Then
            If JCI.Naimenovanja(BrojPrvogNaimenovanja + 1).SpecifikacijaIsprava Then
                Me.R340P1.Text = "SPECIFIKACIJA"
                Me.R340P1.Width = 256
                Me.R340P2.Visible = False
                Me.R340P3.Visible = False
                Me.R340P4.Visible = False
                Me.R340P5.Visible = False
                Me.R340P1.Enabled = False
                Me.R340P2.Enabled = False
                Me.R340P3.Enabled = False
                Me.R340P4.Enabled = False
                Me.R340P5.Enabled = False
                Me.R340P2.Text = ""
                Me.R340P3.Text = ""
                Me.R340P4.Text = ""
                Me.R340P5.Text = ""
                Me.MRN3.Enabled = False
                Me.MRN3.Text = ""
            Else
                If Me.R340P1.Text.ToUpper = "SPECIFIKACIJA" Then
                    Me.R340P1.Text = ""
                End If
                Me.R340P1.Width = 48
                Me.R340P2.Visible = True
                Me.R340P3.Visible = True
                Me.R340P4.Visible = True
                Me.R340P5.Visible = True
                Me.R340P1.Enabled = True
                Me.R340P2.Enabled = True
                Me.R340P3.Enabled = True
                Me.R340P4.Enabled = True
                Me.R340P5.Enabled = True
                Me.MRN3.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the vehicle specification dialog modally. The flag is set from whether any rows
    ''' remain, then the layout is refreshed and the declaration saved. R18P3.Tag must hold a
    ''' clsPoljeOpis, or the cast fails.
    ''' </summary>
    Private Sub PrikaziSpecifikacijuVozila()
        Dim vozila As New frmSpecifikacijaVozila
        vozila.BrojDeklaracije = JCI.BrojDokumenta
        vozila.TipSifarnika = CType(Me.R18P3.Tag, Logistic.Biznis.clsPoljeOpis).TipSifarnika
        vozila.ShowDialog()
        If vozila.objDSSepcifikacija.SpecifikacijaVozila.Rows.Count > 0 Then
            JCI.SpecifikacijaVozila = True
        Else
            JCI.SpecifikacijaVozila = False
        End If
        Call ProveriZaSpecifikacijuVozila()
        SnimiDeklaraciju()
    End Sub
    ''' <summary>
    ''' RBNaimenovanje is 1-based, so item 1 maps to index 0 and is shown on the main page. Any
    ''' other item refreshes the whole current BIS page before the declaration is saved.
    ''' </summary>
    Private Sub PrikaziSpecifikacijuIsprava(ByVal RBNaimenovanje As Integer)
        Dim frmSpecIspr As New frmSpecfikacijaPrethodnihIsprava
        frmSpecIspr.BrojDeklaracije = JCI.BrojDokumenta
        frmSpecIspr.RBNaimenovanje = RBNaimenovanje
        frmSpecIspr.ShowDialog()
        If frmSpecIspr.objDSSpecifikacija.SpecifikacijaIsprava.Rows.Count > 0 Then
            JCI.Naimenovanja(RBNaimenovanje - 1).SpecifikacijaIsprava = True
        Else
            JCI.Naimenovanja(RBNaimenovanje - 1).SpecifikacijaIsprava = False
        End If
        If RBNaimenovanje = 1 Then
            Call ProveriZaSpecifikacijuIspravaJCI()
        Else
            Call ProveriZaSpecifikacijuIspravaBIS(_PrvoNaimenovanjeBIS)
        End If
        SnimiDeklaraciju()
    End Sub
End Class
