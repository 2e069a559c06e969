' Fills declaration documents from the first NalogSS row of the loaded order and opens them in
' their own editor windows. OtvoriJCI and OtvoriSazetu first search the shared list of open
' documents by Tag so the same document is not opened twice, then call PopuniJCI or PopuniSazetu
' to copy order data onto the document, and finally show the form and register it in that list.
' PopuniJCI also rebuilds the form-level document and vehicle specification datasets from rows
' stored against the order number, and OtvoriJCI then saves those rows under the declaration
' number. KreirajNovuSazetu builds, fills and saves a new summary declaration and writes its
' number back onto the order.
Imports Logistic.Documents
Imports Logistic.General
Imports Logistic.Biznis
Imports Logistic.User


Partial Public Class frmNalogSS
    Inherits System.Windows.Forms.Form

#Region "Private Properties"

#End Region

#Region "Properties"
#End Region

#Region "Controls"
#End Region

#Region "Private Methods"

    Private Sub OtvoriJCI(JCI As clsDeklaracija)
        ' Tag is set to the document number just before a window is added to the shared list, so a
        ' match means this declaration is already open; the user must close it first because
        ' repopulating would make the open window stale.
        For Each forma As Form In _Shared.ListaOtvorenihDokumenata
            If forma.Tag = JCI.BrojDokumenta Then
                MessageBox.Show("Prvo morate zatvoriti postojeći JCI obrazac radi osvežavanja podataka!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                forma.Activate()
                forma.BringToFront()
                Return
            End If
        Next

        Cursor = Cursors.WaitCursor
        ' PopuniJCI runs before anything is saved; it replaces both specification datasets with
        ' new instances, so the Count checks below see only rows loaded for this order.
        PopuniJCI(JCI)

        Dim frmJCI As New LogisticPro2.frmJCI()
        Dim JCIUser As New clsJCIUser
        Try
            frmJCI.JCI = JCI

            ' The rows are restamped with the declaration number before saving so they belong to
            ' this declaration.
            If objDSSpecifikacijaIsprava.SpecifikacijaIsprava.Count > 0 Then
                For Each row As DSSpecifikacijaIsprava.SpecifikacijaIspravaRow In objDSSpecifikacijaIsprava.SpecifikacijaIsprava
                    row.BrojDeklaracije = JCI.BrojDokumenta
                Next

                Dim user As New clsJCIUser
                ' Existing rows for this declaration and naming item 1 are deleted first, so
                ' reopening the declaration replaces the specification rather than adding a second
                ' copy.
                user.ObrisiSpecifikacijuIspravaZaNaimenovanje(JCI.BrojDokumenta, 1)
                user.SnimiSpecifikacijuIsprava(objDSSpecifikacijaIsprava)
                ' After the save, AcceptChanges marks the rows as unchanged so they are not
                ' treated as pending changes again.
                objDSSpecifikacijaIsprava.SpecifikacijaIsprava.AcceptChanges()

                ' The first naming item is flagged as having a specification, and the declaration
                ' is saved through the form so the flag is stored with it.
                JCI.Naimenovanja(0).SpecifikacijaIsprava = True
                frmJCI.JCI = JCI
                frmJCI.SnimiDeklaraciju()
            End If
            ' Same replace-and-save sequence for vehicles, except that the flag is set on the
            ' declaration itself rather than on a naming item.
            If objDSSpecifikacijaVozila.SpecifikacijaVozila.Count > 0 Then
                For Each row As DSSpecifikacijaVozila.SpecifikacijaVozilaRow In objDSSpecifikacijaVozila.SpecifikacijaVozila
                    row.BrojDeklaracije = JCI.BrojDokumenta
                Next

                Dim user As New clsJCIUser
                user.ObrisiSpecifikacijuVozila(JCI.BrojDokumenta)
                user.SnimiSpecifikacijuVozila(JCI.BrojDokumenta, objDSSpecifikacijaVozila)
                objDSSpecifikacijaVozila.SpecifikacijaVozila.AcceptChanges()

                JCI.SpecifikacijaVozila = True
                frmJCI.JCI = JCI
                frmJCI.SnimiDeklaraciju()
            End If

            With frmJCI.JCI
                .KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            End With

            ' The window is made almost as tall as the primary screen and pinned to the top edge.
            frmJCI.Height = Screen.PrimaryScreen.Bounds.Height - 30
            frmJCI.StartPosition = FormStartPosition.CenterScreen
            frmJCI.Top = 1
            ' This Tag is the value the duplicate check at the start of this method compares
            ' against.
            frmJCI.Tag = JCI.BrojDokumenta
            _Shared.ListaOtvorenihDokumenata.Add(frmJCI)
            frmJCI.Show()


        Catch ex As Exception
            ' On any failure the unshown form is closed and the message is displayed;
            ' specification rows saved before the failure stay saved.
            frmJCI.Close()
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The cursor is restored on both success and failure; the early Return above happens
            ' before the wait cursor is set.
            Cursor = Cursors.Default
            JCIUser = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Every value comes from NalogSS(0), so the order must have at least one header row; both
    ''' specification datasets are reset here and refilled at the end.
    ''' </summary>
    Private Sub PopuniJCI(JCI As clsDeklaracija)

        objDSSpecifikacijaIsprava = New DSSpecifikacijaIsprava()
        objDSSpecifikacijaVozila = New DSSpecifikacijaVozila()

        With JCI
            .RUB2P1 = _Nalog.NalogSS(0).ProdavacPIB
            .RUB2P2 = _Nalog.NalogSS(0).ProdavacNaziv
            .RUB2P3 = _Nalog.NalogSS(0).ProdavacAdresa
            .RUB2P4 = _Nalog.NalogSS(0).ProdavacZemlja
            .RUB2P5 = ""

            .RUB8P1 = _Nalog.NalogSS(0).KorisnikPIB
            .RUB8P2 = _Nalog.NalogSS(0).KorisnikNaziv
            .RUB8P3 = _Nalog.NalogSS(0).KorisnikAdresa
            .RUB8P4 = _Nalog.NalogSS(0).KorisnikZemlja
            .RUB8P5 = ""

            .RUB14P1 = _Nalog.NalogSS(0).UvoznikPIB
            .RUB14P2 = _Nalog.NalogSS(0).UvoznikNaziv
            .RUB14P3 = _Nalog.NalogSS(0).UvoznikAdresa
            .RUB14P4 = ""
            .RUB14P5 = ""
            .RUB6P1 = _Nalog.NalogSS(0).PakovanjeBroj
            .RUB7P1 = _Nalog.NalogSS(0).Kontrolnik
            .RUB20P1 = _Nalog.NalogSS(0).ParitetSifra
            .RUB20P2 = _Nalog.NalogSS(0).ParitetMesto
            .RUB22P1 = _Nalog.NalogSS(0).VrednostValuta
            .RUB22P2 = _Nalog.NalogSS(0).VrednostIznos
            .RUB18P1 = _Nalog.NalogSS(0).PSredstvo
            .RUB18P2 = _Nalog.NalogSS(0).PSPrikolica
            .RUB18P3 = _Nalog.NalogSS(0).PSZemlja
            .RUB25P1 = _Nalog.NalogSS(0).PSVrsta
            .RUB16P1 = _Nalog.NalogSS(0).ZemljaPorekla
            ' Origin country stores the code in P1 and its looked-up name in P2, while shipping
            ' country below does the reverse: code in P2, name in P1.
            .RUB16P2 = _Shared.Sifarnici.VratiNazivZaSifru(_Nalog.NalogSS(0).ZemljaPorekla, 2)

            .RUB15P2 = _Nalog.NalogSS(0).ZemljaOtpreme
            .RUB15P1 = _Shared.Sifarnici.VratiNazivZaSifru(_Nalog.NalogSS(0).ZemljaOtpreme, 2)

            ' VrstaSTP is split into its first and second character; with one character only
            ' RUB24P1 is set before Substring throws, and the empty Catch keeps the previous
            ' RUB24P2.
            Try
                .RUB24P1 = _Nalog.NalogSS(0).VrstaSTP.Substring(0, 1)
                .RUB24P2 = _Nalog.NalogSS(0).VrstaSTP.Substring(1, 1)
            Catch ex As Exception

            End Try

            .RUB48P1 = _Nalog.NalogSS(0).SifraGaran
            .RUB48P2 = _Nalog.NalogSS(0).PIBGaran
            .RUB48P3 = _Nalog.NalogSS(0).CIGaran
            .RUB48P4 = _Nalog.NalogSS(0).BrojGaran
            .RUB48P5 = _Nalog.NalogSS(0).GodinaGaran

            .RUB49P1 = _Nalog.NalogSS(0).Skladiste1
            .RUB49P2 = _Nalog.NalogSS(0).Skladiste2
            .RUB49P3 = _Nalog.NalogSS(0).Skladiste3
            .RUB49P4 = _Nalog.NalogSS(0).Skladiste4
        End With


        ' All goods data go onto the first naming item only.
        With JCI.Naimenovanja(0)
            .RUB31P1 = _Nalog.NalogSS(0).PakovanjeBroj
            .RUB31P2 = _Nalog.NalogSS(0).PakovanjeVrsta
            .RUB31P4 = _Nalog.NalogSS(0).VrstaRobe

            .RUB33P4II = _Nalog.NalogSS(0).NamenaUvoza
            .RUB33P3 = _Nalog.NalogSS(0).JM

            Dim nadjena As Boolean
            ' One Try covers the tariff lookup, attached documents and required documents; an
            ' exception abandons the remaining steps silently, but the weights after End Try are
            ' still assigned.
            Try
                ' Only a 12-character tariff code is processed: e.g. "123456789012" gives RUB33P1
                ' "12345678" and RUB33P2 "9012"; any other length skips the tariff text and the
                ' lookup.
                If _Nalog.NalogSS(0).TarifnaOznaka.Length = 12 Then
                    .RUB33P1 = _Nalog.NalogSS(0).TarifnaOznaka.Substring(0, 8)
                    .RUB33P2 = _Nalog.NalogSS(0).TarifnaOznaka.Substring(8, 4)

                    ' The tariff text is generated from the item's TarifnaOznaka read back as its
                    ' first 10 and last 2 characters.
                    .RUB31P3 = _Shared.GenerisiTarifniTekst(
                        _Shared.Sifarnici.CarinskaTarifa,
                    .TarifnaOznaka.Substring(0, 10),
                    .TarifnaOznaka.Substring(10, 2))
                    Dim tekst As String = ""
                    ' The lookup fills tekst and several item fields by reference; non-empty text
                    ' replaces the unit of measure assigned above.
                    _Shared.Sifarnici.VratiVrednostiZaTarifnuOznaku(.TarifnaOznaka, JCI.Posao, _Nalog.NalogSS(0).ZemljaPorekla, tekst, .RUB33P4I, .RUB33P5I, .StopaCarine, .RUB36P1, .SifraAkciza)
                    If tekst <> "" Then
                        .RUB33P3 = tekst
                    End If
                End If
                ' Each order document is merged into the attached documents: a matching code
                ' absorbs the document number into OriginalDok unless it is already contained or
                ' the result would exceed 20 characters. Example: "123" plus "45" gives "12345, "
                ' of length 7, so OriginalDok becomes "123, 45".
                For Each row As DSNalogSS.NalogSSIspraveRow In _Nalog.NalogSSIsprave
                    For Each pi As clsPrilozeneIsprave In .PrilozeneIsprave
                        If pi.Sifra = row.SifraIsprave Then
                            nadjena = True
                            If pi.OriginalDok.IndexOf(row.BrojIsprave) = -1 Then
                                If (pi.OriginalDok.Trim + row.BrojIsprave + ", ").Length <= 20 Then
                                    If pi.OriginalDok.Trim <> "" Then
                                        pi.OriginalDok += ", "
                                    End If
                                    pi.OriginalDok += row.BrojIsprave
                                Else
                                    ' When the number does not fit, the flag is cleared so a
                                    ' separate entry with the same code is created below.
                                    nadjena = False
                                End If
                            End If
                        End If
                    Next
                    ' A new entry is added only when no existing one took the number and the code
                    ' has at most 3 characters; RedniBroj continues the sequence from the current
                    ' count.
                    If Not nadjena And row.SifraIsprave.Length <= 3 Then
                        Dim pi As New clsPrilozeneIsprave
                        pi.Sifra = row.SifraIsprave
                        pi.OriginalDok = row.BrojIsprave
                        pi.BrojDeklaracije = JCI.BrojDokumenta
                        pi.NaimRBr = .RedniBroj
                        pi.RedniBroj = .PrilozeneIsprave.Count + 1
                        .PrilozeneIsprave.Add(pi)
                    End If
                    ' The flag is reset so each order document is judged on its own.
                    nadjena = False
                Next

                ' The required documents for this tariff code and job come back as a
                ' comma-separated list; "(*)" markers are stripped, only 3-character codes are
                ' used, and codes already present are skipped, so each missing one is added once
                ' with no document number.
                Dim nizIspravaZaTB As String = _Shared.Sifarnici.IspraveZaTB(.TarifnaOznaka, JCI.Posao)
                Dim ispraveZaTB() As String = Nothing
                If nizIspravaZaTB.Trim <> "" Then
                    ispraveZaTB = nizIspravaZaTB.Split(",")
                End If
                nadjena = False
                If Not ispraveZaTB Is Nothing Then
                    If ispraveZaTB.Length > 0 Then
                        For Each isprava As String In ispraveZaTB
                            isprava = isprava.Replace("(*)", "")
                            If isprava.Trim.Length = 3 Then
                                nadjena = False
                                For Each pi As clsPrilozeneIsprave In .PrilozeneIsprave
                                    If pi.Sifra = isprava.Trim Then
                                        nadjena = True
                                        Exit For
                                    End If
                                Next
                                If Not nadjena Then
                                    Dim pi As New clsPrilozeneIsprave
                                    pi.Sifra = isprava.Trim
                                    pi.BrojDeklaracije = JCI.BrojDokumenta
                                    pi.NaimRBr = .RedniBroj
                                    pi.RedniBroj = .PrilozeneIsprave.Count + 1
                                    .PrilozeneIsprave.Add(pi)
                                End If
                            End If
                        Next
                    End If
                End If
            Catch ex As Exception

            End Try

            .RUB35P1 = _Nalog.NalogSS(0).BrutoTezina
            .RUB38P1 = _Nalog.NalogSS(0).NetoTezina
            .RUB41P1 = _Nalog.NalogSS(0).Kolicina
            .RUB40P1 = _Nalog.NalogSS(0).PrethIsprava1
            .RUB40P2 = _Nalog.NalogSS(0).PrethIsprava2
            .RUB40P3 = _Nalog.NalogSS(0).PrethIsprava3
            .RUB40P4 = _Nalog.NalogSS(0).PrethIsprava4
            ' A blank fifth previous-document value becomes 0; IIf evaluates both branches, so
            ' PrethIsprava5 must not be Nothing.
            .RUB40P5 = IIf(_Nalog.NalogSS(0).PrethIsprava5.Trim = "", 0, _Nalog.NalogSS(0).PrethIsprava5)
        End With

        ' Specifications stored against the order number are copied into the fresh datasets keyed
        ' by the declaration number; OtvoriJCI saves them afterwards.
        Dim user As New clsNalogSSUser
        Dim tdSpecIspravaLoaded As DSSpecIspravaNalogSS = user.UcitajSpecifikacijuIsprava(_Nalog.NalogSS(0).BrojNaloga)
        Dim tdSastojciLoaded As DSSpecVozilaNalogSS = user.UcitajSpecifikacijuVozila(_Nalog.NalogSS(0).BrojNaloga)

        For Each specIsprava In tdSpecIspravaLoaded.SpecIspravaNalogSS
            Dim newRow As DSSpecifikacijaIsprava.SpecifikacijaIspravaRow

            newRow = objDSSpecifikacijaIsprava.SpecifikacijaIsprava.NewRow

            ' RedniBroj is the row count plus one, numbering rows 1, 2, 3 in load order; naming
            ' item is fixed at 1, package count at 0 and MRN empty.
            newRow.RedniBroj = objDSSpecifikacijaIsprava.SpecifikacijaIsprava.Rows.Count + 1
            newRow.BrojDeklaracije = JCI.BrojDokumenta
            newRow.RBNaimenovanje = 1
            newRow.CarinskaIspostava = specIsprava.CarinskaIspostava
            newRow.VrstaIsprave = specIsprava.VrstaIsprave
            newRow.BrojIsprave = specIsprava.BrojIsprave
            newRow.Godina = specIsprava.Godina
            newRow.Naimenovanje = 1
            newRow.BrutoMasa = specIsprava.BrutoMasa
            newRow.BrojKoleta = 0
            newRow.MRN = ""

            objDSSpecifikacijaIsprava.SpecifikacijaIsprava.Rows.Add(newRow)

        Next

        ' Vehicle rows follow the same pattern, numbered sequentially and restamped with the
        ' declaration number.
        For Each sastojak In tdSastojciLoaded.SpecVozilaNalogSS
            Dim newRow As DSSpecifikacijaVozila.SpecifikacijaVozilaRow

            newRow = objDSSpecifikacijaVozila.SpecifikacijaVozila.NewRow
            newRow.RedniBroj = objDSSpecifikacijaVozila.SpecifikacijaVozila.Rows.Count + 1
            newRow.BrojDeklaracije = JCI.BrojDokumenta
            newRow.RegBroj = sastojak.RegBroj
            newRow.RegBrojPrikolice = sastojak.RegBrojPrikolice
            newRow.Zemlja = sastojak.Zemlja

            objDSSpecifikacijaVozila.SpecifikacijaVozila.Rows.Add(newRow)

        Next

    End Sub

    ''' <summary>
    ''' The new-document dialog is never displayed here; its controls are preset from the order and
    ''' read back as the source of the new document's fields.
    ''' </summary>
    Private Sub KreirajNovuSazetu()
        Dim frmNoviDokument As New frmNoviDokument
        ' Job type and subtype are both derived from the order's procedure code, and the job type
        ' combo is locked.
        frmNoviDokument.cmbPosaoVrsta.SelectedValue = CInt(_Shared.Sifarnici.PosaoZaPostupak(_Nalog.NalogSS(0).Postupak))
        frmNoviDokument.cmbPosaoPodvrsta.SelectedValue = CInt(_Shared.Sifarnici.PosaoPodvrstaZaPostupak(_Nalog.NalogSS(0).Postupak))
        frmNoviDokument.cmbPostupak.SelectedValue = _Nalog.NalogSS(0).Postupak
        frmNoviDokument.cmbPosaoVrsta.Enabled = False
        frmNoviDokument.Text = "KREIRANJE DOKUMENTA"
        frmNoviDokument.lblNaslov.Text = "Kreiranje dokumenta"
        frmNoviDokument.txtOpis.Text = _Nalog.NalogSS(0).Opis
        frmNoviDokument.txtPozicija.Text = _Nalog.NalogSS(0).Pozicija

        Dim frm As New frmSazetaDeklaracija
        Dim Sazeta As New clsSazetaDeklaracija(True)
        Dim SazetaUser As New clsSazetaUser
        Try
            With Sazeta
                .Opis = frmNoviDokument.txtOpis.Text
                .Pozicija = frmNoviDokument.txtPozicija.Text
                .Postupak = frmNoviDokument.cmbPostupak.SelectedValue
                .KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID

                .OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
                .VrstaDokumentaID = _Shared.Sifarnici.VrstaDokumentaZaPosao(frmNoviDokument.cmbPosaoVrsta.SelectedValue)
                .TipDokumenta = TipDokumenta.SazetaDeklaracija
                .Datum = DateTime.Now
            End With

            ' The document is filled before it is saved, so the stored record already carries the
            ' order data.
            PopuniSazetu(Sazeta)

            SazetaUser.SnimiSazetuDeklaraciju(Sazeta)
            frm.SazetaDeklaracija = Sazeta
            ' The number of the saved document is written onto the order row and persisted,
            ' linking the order to this summary declaration.
            _Nalog.NalogSS(0).BrojJCI = Sazeta.BrojDokumenta
            SnimiBrojJCI(Sazeta.BrojDokumenta)

            frm.Height = Screen.PrimaryScreen.Bounds.Height - 30
            frm.StartPosition = FormStartPosition.CenterScreen
            frm.Top = 1
            _Shared.ListaOtvorenihDokumenata.Add(frm)
            frm.Show()

        Catch ex As Exception
            ' On failure the unshown form is closed; a save that already succeeded is not undone.
            frm.Close()
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Same open pattern as OtvoriJCI, but only the document fields are refreshed; nothing is saved
    ''' and no specification rows are handled.
    ''' </summary>
    Private Sub OtvoriSazetu(SD As clsSazetaDeklaracija)
        For Each forma As Form In _Shared.ListaOtvorenihDokumenata
            If forma.Tag = SD.BrojDokumenta Then
                MessageBox.Show("Prvo morate zatvoriti postojeći SD obrazac radi osvežavanja podataka!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                forma.Activate()
                forma.BringToFront()
                Return
            End If
        Next
        Cursor = Cursors.WaitCursor
        ' Refilling an existing document overwrites its fields with current order data, including
        ' the current date and time.
        PopuniSazetu(SD)

        Dim frm As New frmSazetaDeklaracija
        Dim SazetaUser As New clsJCIUser
        Try
            frm.SazetaDeklaracija = SD
            With frm.SazetaDeklaracija
                .KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            End With

            frm.Height = Screen.PrimaryScreen.Bounds.Height - 30
            frm.StartPosition = FormStartPosition.CenterScreen
            frm.Top = 1
            frm.Tag = SD.BrojDokumenta
            _Shared.ListaOtvorenihDokumenata.Add(frm)
            frm.Show()
        Catch ex As Exception
            frm.Close()
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Default
            SazetaUser = Nothing
        End Try
    End Sub

    Private Sub PopuniSazetu(sazeta As clsSazetaDeklaracija)
        sazeta.RUB1P1 = _Nalog.NalogSS(0).KorisnikPIB
        ' Name and address are joined with ", " into a single field.
        sazeta.RUB1P2 = _Nalog.NalogSS(0).KorisnikNaziv + ", " + _Nalog.NalogSS(0).KorisnikAdresa

        sazeta.RUB2P1 = _Nalog.NalogSS(0).PSredstvo
        sazeta.RUB2P2 = _Nalog.NalogSS(0).PSPrikolica
        sazeta.RUB2P3 = _Nalog.NalogSS(0).PSZemlja
        sazeta.RUB2P4 = _Nalog.NalogSS(0).PSVrsta
        ' Only the first order document with code FAK is used; if there is none, RUB3 keeps its
        ' previous values.
        For Each row As DSNalogSS.NalogSSIspraveRow In _Nalog.NalogSSIsprave
            If row.SifraIsprave = "FAK" Then
                sazeta.RUB3P1 = row.SifraIsprave
                sazeta.RUB3P2 = row.BrojIsprave
                Exit For
            End If
        Next
        sazeta.RUB4P1 = _Nalog.NalogSS(0).Skladiste2
        sazeta.RUB4P2 = _Nalog.NalogSS(0).Skladiste3
        ' Date is written as dd.MM.yyyy and time as hours and minutes separated by a space, e.g.
        ' 14:05 becomes "14 05".
        sazeta.RUB5P1 = Date.Now.ToString("dd.MM.yyyy")
        sazeta.RUB5P2 = Date.Now.ToString("HH mm")

        sazeta.RUB6P1 = _Nalog.NalogSS(0).CIGaran
        sazeta.RUB6P2 = _Nalog.NalogSS(0).BrojGaran
        sazeta.RUB6P3 = _Nalog.NalogSS(0).GodinaGaran
        sazeta.RUB6P4 = _Nalog.NalogSS(0).SifraGaran
        sazeta.RUB6P5 = _Nalog.NalogSS(0).PIBGaran
        sazeta.RUB12P1 = _Shared.UlogovanaOrgJed.Mesto
        sazeta.RUB12P2 = Date.Now.ToString("dd.MM.yyyy")

        ' Every naming item receives the same first CMR document and the same goods values from
        ' the order header, and its MRN is cleared.
        For Each naimenovanje As clsSazetaNaimenovanje In sazeta.Naimenovanja
            For Each row As DSNalogSS.NalogSSIspraveRow In _Nalog.NalogSSIsprave
                If row.SifraIsprave = "CMR" Then
                    naimenovanje.RUB8P1 = row.SifraIsprave
                    naimenovanje.RUB8P2 = row.BrojIsprave
                    Exit For
                End If
            Next

            naimenovanje.RUB9P1 = _Nalog.NalogSS(0).PakovanjeBroj
            naimenovanje.RUB9P2 = _Nalog.NalogSS(0).PakovanjeVrsta
            naimenovanje.RUB9P3 = _Nalog.NalogSS(0).VrstaRobe
            naimenovanje.RUB10P1 = _Nalog.NalogSS(0).BrutoTezina
            naimenovanje.RUB11P1 = _Nalog.NalogSS(0).PrethIsprava1
            naimenovanje.RUB11P2 = _Nalog.NalogSS(0).PrethIsprava2
            naimenovanje.RUB11P3 = _Nalog.NalogSS(0).PrethIsprava3
            naimenovanje.RUB11P4 = _Nalog.NalogSS(0).PrethIsprava4
            naimenovanje.RUB11P5 = _Nalog.NalogSS(0).PrethIsprava5
            naimenovanje.MRN = ""
        Next


    End Sub


#End Region
End Class
