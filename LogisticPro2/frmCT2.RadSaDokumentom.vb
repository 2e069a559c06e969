Imports Logistic.Controls
Imports Logistic.Biznis
Imports Logistic.User
Imports Logistic.Documents
Imports System.ComponentModel

''' <summary>
''' CT-2 (uverenje o poreklu) sa dodatnim listovima (CT2BIS), po uzoru na frmEURCN i frmEUR: prva
''' strana je pnlCT2, dodatni listovi se prikazuju jedan po jedan na pnlCT2Bis (_CT2BISNDX, -1 je
''' prva strana). Polje RxPy prve strane je _CT2.RUBxPy, polje R1xPy lista je CT2BIS(i).RUBxPy.
''' </summary>
Partial Public Class frmCT2
    Inherits System.Windows.Forms.Form

#Region "Property"

    ''' <summary>
    ''' Dokument se snima pre prikaza (novi dobija broj), pa se prikazuje prva strana.
    ''' </summary>
    Public Property CT2() As clsCT2
        Get
            Return _CT2
        End Get
        Set(ByVal value As clsCT2)
            ' Inicijalizacija must have run before this setter. SnimiCT2 calls Stop on the timer
            ' inside its Try, so with no timer the save is skipped and an error box appears
            ' instead.
            _CT2 = value
            _CT2.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            ' A new document has no number until this save, so the save comes before the title and
            ' Tag are built from BrojDokumenta.
            SnimiCT2()

            Me.Text = "CT2: " & _CT2.BrojDokumenta & ", " & _CT2.Pozicija & ", " & _CT2.Opis
            ' Closed removes the form from the list of open documents by this Tag, so it must hold
            ' the current document number.
            Me.Tag = _CT2.BrojDokumenta

            ' The fields are filled before PodesiObrazacZaPostupak runs. Every field must have its
            ' clsPoljeOpis Tag before the user enters it, because Enter and KeyDown cast Tag
            ' without checking it.
            PrikaziCT2()
            PodesiObrazacZaPostupak(_CT2.Postupak)
        End Set
    End Property

    ''' <summary>
    ''' Only the setter changes the status icon, so code that should update the icon assigns
    ''' NijeSnimljen. TimerSnimanjeTick reads the backing field directly.
    ''' </summary>
    Private Property NijeSnimljen() As Boolean
        Get
            Return _nijeSnimljen
        End Get
        Set(ByVal value As Boolean)
            _nijeSnimljen = value
            If _nijeSnimljen Then
                lblStatusSnimanja.Image = _IkonaNijeSnimljen
            Else
                lblStatusSnimanja.Image = _IkonaSnimanje
            End If
        End Set
    End Property

#End Region

#Region "Inicijalizacija"

    Private Sub Inicijalizacija()
        ' The timer is created and its Tick handler attached only once, so a repeated call does
        ' not subscribe twice.
        If _timerSnimanje Is Nothing Then
            _timerSnimanje = New Timer
            AddHandler _timerSnimanje.Tick, AddressOf TimerSnimanjeTick
        End If

        Dim sm As Reflection.Assembly = Reflection.Assembly.GetAssembly(Me.GetType)
        ' Icons come from resources embedded under the assembly name. The stream and the decoded
        ' image are disposed on leaving Using, which is why a separate 16x16 Bitmap copy is kept.
        Using Tok As System.IO.Stream = sm.GetManifestResourceStream(sm.GetName.Name & ".disk_blue_ok.ico"), Slika As Image = Image.FromStream(Tok)
            _IkonaSnimanje = New Bitmap(Slika, 16, 16)
        End Using
        Using Tok As System.IO.Stream = sm.GetManifestResourceStream(sm.GetName.Name & ".disk_blue_warning.ico"), Slika As Image = Image.FromStream(Tok)
            _IkonaNijeSnimljen = New Bitmap(Slika, 16, 16)
        End Using

        ' The setting is in seconds and the WinForms Timer takes milliseconds, so 60 becomes
        ' 60000. A setting of 0 or less gives an interval below 1, which the Timer rejects with an
        ' exception.
        _timerSnimanje.Interval = _Shared.OsnovnaPodesavanja.SnimanjeInterval * 1000
        ' Starts in the saved state, with the saved icon, since nothing has been edited yet.
        NijeSnimljen = False
        _timerSnimanje.Start()
    End Sub

    Private Sub PodesiPozicijuPanela()
        ' Centres the first-page panel, leaving 18 pixels on the right. With an outer width of
        ' 1000 and a panel width of 800, (1000 - 18 - 800) / 2 = 91.
        Dim Levo As Integer = CInt((pnlOsnova.Width - 18 - pnlCT2.Width) / 2)
        ' When the outer panel is too narrow, the panels are pinned at 1. For example, a width of
        ' 700 gives (700 - 18 - 800) / 2 = -59, which is below 4.
        If Levo < 4 Or Levo + pnlCT2.Width + 18 > pnlOsnova.Width Then Levo = 1
        pnlCT2.Left = Levo
        ' Both page panels share one position, so switching pages does not shift the form.
        pnlCT2Bis.Left = Levo
        ' Turning AutoScroll off and on again makes the outer panel recompute its scroll range
        ' after the panels have moved.
        pnlOsnova.AutoScroll = False
        pnlOsnova.AutoScroll = True
    End Sub

    Private Sub pnlOsnova_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles pnlOsnova.Resize
        PodesiPozicijuPanela()
    End Sub

    Private Sub TimerSnimanjeTick(ByVal sender As Object, ByVal e As EventArgs)
        ' The tick saves only when there are unsaved edits. SnimiCT2 itself stops and restarts the
        ' timer.
        If _nijeSnimljen Then SnimiCT2()
    End Sub

#End Region

#Region "Prikaz i listovi"

    Private Sub PrikaziCT2()
        ' _Ucitavanje makes the TextChanged handlers ignore these assignments, so loading neither
        ' marks the document unsaved nor writes the values back.
        _Ucitavanje = True
        pnlCT2Bis.Hide()
        pnlCT2.Show()
        pnlCT2.BringToFront()
        For Each c As Control In pnlCT2.Controls
            ' A first-page field name maps to a property by dropping the leading "R": R12P3 reads
            ' RUB12P3 through late binding. Every TextBoxEx on pnlCT2 therefore needs a matching
            ' property.
            If c.GetType Is GetType(TextBoxEx) Then c.Text = CallByName(_CT2, "RUB" & c.Name.Substring(1), CallType.Get)
        Next
        _Ucitavanje = False
        ' -1 stands for the first page. It is set only after loading, so CT2BIS_TextChanged, which
        ' also ignores a negative index, cannot write into a sheet during the switch.
        _CT2BISNDX = -1
        PodesiNavigaciju()
    End Sub

    ''' <summary>
    ''' Prikazuje dodatni list ndx (0 je prvi dodatni list, druga strana dokumenta).
    ''' </summary>
    Private Sub PrikaziCT2BIS(ByVal ndx As Integer)
        _Ucitavanje = True
        pnlCT2.Hide()
        pnlCT2Bis.Show()
        pnlCT2Bis.BringToFront()
        For Each c As Control In pnlCT2Bis.Controls
            ' Sheet fields drop two characters: R112P3 reads CT2BIS(ndx).RUB12P3, and R16P1 reads
            ' RUB6P1. ndx must be a valid index into CT2BIS.
            If c.GetType Is GetType(TextBoxEx) Then c.Text = CallByName(_CT2.CT2BIS(ndx), "RUB" & c.Name.Substring(2), CallType.Get)
        Next
        _Ucitavanje = False
        _CT2BISNDX = ndx
        PodesiNavigaciju()
    End Sub

    Private Sub PrikaziStranu(ByVal ndx As Integer)
        ' Any negative index shows the first page. A larger one is capped at the last sheet, so
        ' with 3 sheets an index of 5 shows index 2. Callers pass -1 when no sheets exist.
        If ndx < 0 Then
            PrikaziCT2()
        Else
            PrikaziCT2BIS(Math.Min(ndx, _CT2.CT2BIS.Count - 1))
        End If
    End Sub

    Private Sub PodesiNavigaciju()
        ' The back buttons are enabled on any sheet, and the forward buttons until the last sheet
        ' is shown. With no sheets, -1 < -1 is false, so the forward buttons stay disabled.
        cmdPrvi.Enabled = _CT2BISNDX > -1
        cmdPrethodni.Enabled = _CT2BISNDX > -1
        cmdSledeci.Enabled = _CT2BISNDX < _CT2.CT2BIS.Count - 1
        cmdPoslednji.Enabled = _CT2BISNDX < _CT2.CT2BIS.Count - 1
        cmdOduzmi.Enabled = _CT2.CT2BIS.Count > 0
        ' Pages are counted with the first page as 1. With 2 sheets, the first page shows "1 od 3"
        ' and sheet index 1 shows "3 od 3".
        txtBrojBIS.Text = (_CT2BISNDX + 2).ToString & " od " & (_CT2.CT2BIS.Count + 1).ToString
    End Sub

    Private Sub DodajNovuStranu()
        ' Sheets are capped at 999, so a document has at most 1000 pages.
        If _CT2.CT2BIS.Count = 999 Then
            MessageBox.Show("Nemožete dodati više od 999 strana!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim bis As New clsCT2BIS
        ' RedniBroj is 1-based and follows the count: with 2 sheets, the new one gets 3. Since
        ' only the last sheet is ever removed, the numbers stay consecutive.
        bis.RedniBroj = _CT2.CT2BIS.Count + 1
        bis.BrojDokumenta = _CT2.BrojDokumenta
        _CT2.CT2BIS.Add(bis)
        ' The new sheet is saved at once and then shown, so the user starts typing on it.
        SnimiCT2()
        PrikaziCT2BIS(_CT2.CT2BIS.Count - 1)
    End Sub

    Private Sub ObrisiStranu()
        If _CT2.CT2BIS.Count = 0 Then Exit Sub
        If MessageBox.Show("Da li ste sigurni da želite da obrišete poslednji dodatni list?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' Only the last sheet is removed, whichever page is on screen.
        _CT2.CT2BIS.RemoveAt(_CT2.CT2BIS.Count - 1)
        SnimiCT2()
        ' The page is redisplayed and clamped to what remains. Viewing index 2 of 3 and deleting
        ' gives Min(2, 1) = 1. Deleting the only sheet gives -1, which shows the first page.
        PrikaziStranu(Math.Min(_CT2BISNDX, _CT2.CT2BIS.Count - 1))
    End Sub

#End Region

#Region "Snimanje, kopiranje, štampa, napomena"

    Private Sub SnimiCT2()
        Dim user As New clsCT2User
        Try
            ' Stop and Start reset the countdown, so an autosave tick comes a full interval after
            ' any save.
            _timerSnimanje.Stop()
            user.SnimiCT2(_CT2)
            ' The unsaved flag is cleared only after a successful save. On failure it stays set,
            ' so the next tick tries again.
            NijeSnimljen = False
            _timerSnimanje.Start()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The Nothing check covers the case where the failure came from the timer not
            ' existing.
            If _timerSnimanje IsNot Nothing Then _timerSnimanje.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Kopija je novi dokument sa istim rubrikama i listovima; bez potvrde u dijalogu ostaje isti dokument.
    ''' </summary>
    Private Sub KopirajCT2()
        ' Only No aborts; Yes continues to the copy dialog.
        If MessageBox.Show("Da li ste sigurni da želite da kopirate dokument?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

        Dim frm As New frmNoviDokument
        frm.cmbPosaoVrsta.SelectedValue = 10 ' CT-2
        ' The job type is preset and locked so the copy stays a CT-2.
        frm.cmbPosaoVrsta.Enabled = False
        frm.Text = "KOPIRANJE DOKUMENTA"
        frm.lblNaslov.Text = "Kopiranje dokumenta"
        frm.txtOpis.Text = _CT2.Opis
        frm.txtPozicija.Text = _CT2.Pozicija

        If frm.ShowDialog = DialogResult.OK Then
            ' The same _CT2 object becomes the copy. Only the parent's number is cleared here; the
            ' sheets in CT2BIS are kept as they are and saved with it.
            With _CT2
                .Opis = frm.txtOpis.Text
                .Pozicija = frm.txtPozicija.Text
                .Postupak = CInt(frm.cmbPostupak.SelectedValue)
                .KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
                .OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
                .VrstaDokumentaID = _Shared.Sifarnici.VrstaDokumentaZaPosao(CInt(frm.cmbPosaoVrsta.SelectedValue))
                .TipDokumenta = TipDokumenta.Lokalni
                .Datum = Date.Now
                .BrojDokumenta = ""
            End With
            SnimiCT2()
            Me.Text = "CT2: " & _CT2.BrojDokumenta & ", " & _CT2.Pozicija & ", " & _CT2.Opis
            ' Tag is updated to the new number, so Closed removes the form under the copy's
            ' number.
            Me.Tag = _CT2.BrojDokumenta
        End If
    End Sub

    ''' <summary>
    ''' Štampa stranu koja je na ekranu: prvu (ObrazacID CT2) ili dodatni list (CT2BIS).
    ''' </summary>
    Private Sub StampajDokument()
        ' The visible panel decides which page and which print type are used. Both IIf branches
        ' are evaluated, but both are plain values.
        Dim Panel As Panel = IIf(pnlCT2Bis.Visible, pnlCT2Bis, pnlCT2)
        Dim frm As New frmIzborPodesavanjeStampa(IIf(pnlCT2Bis.Visible, TipDokumenta.CT2BIS, TipDokumenta.CT2))
        If frm.ShowDialog = DialogResult.OK Then
            Dim Polja As New PoljaZaStampuCollection
            For Each c As Control In Panel.Controls
                ' Only the fields of the visible page are sent, under their control names, so
                ' sheet fields keep their R1 prefix.
                If c.GetType Is GetType(TextBoxEx) Then Polja.Add(New clsPoljeZaStampu(c.Name, c.Text))
            Next
            Dim frmStampa As New frmStampa
            If pnlCT2Bis.Visible Then
                ' _CT2BISNDX is valid here because pnlCT2Bis becomes visible only through
                ' PrikaziCT2BIS, which sets it.
                frmStampa.StampaDokumenta = New clsStampaDokumenta(_CT2.CT2BIS(_CT2BISNDX), Polja, frm.Stampac, frm.PodesavanjeID)
            Else
                frmStampa.StampaDokumenta = New clsStampaDokumenta(_CT2, Polja, frm.Stampac, frm.PodesavanjeID)
            End If
            frmStampa.ShowDialog()
        End If
    End Sub

    Private Sub PrikaziNapomenu()
        Dim frm As New frmNapomena()
        frm.rchPravilnik.Text = _CT2.Napomena
        If frm.ShowDialog() = DialogResult.OK Then
            ' On OK the note is saved at once rather than waiting for the timer.
            _CT2.Napomena = frm.rchPravilnik.Text
            SnimiCT2()
        End If
    End Sub

#End Region

#Region "Rubrike"

    Private Sub PodesiObrazacZaPostupak(ByVal PostupakID As Integer)
        Dim DSPodesavanje As Logistic.General.DSPodesavanjeRubrika = New clsPodesavanjeRubrikaUser().UcitajPodesavanjeRubrika(PostupakID)
        ' Both panels are set up from the same procedure settings, including the hidden sheet
        ' panel, so its fields have Tags before any sheet is shown.
        For Each pnl As Panel In New Panel() {pnlCT2, pnlCT2Bis}
            For Each ctl As Control In pnl.Controls
                If ctl.GetType() IsNot GetType(TextBoxEx) Then Continue For
                ' Each field gets a fresh description even when no row matches, so Tag is never
                ' left Nothing. If two rows match, the later one wins.
                Dim objPoljeOpis As New clsPoljeOpis()
                For Each red As Logistic.General.DSPodesavanjeRubrika.PodesavanjeRubrikaRow In DSPodesavanje.PodesavanjeRubrika
                    ' Listovi koriste podešavanja prve strane: red "R6P1" važi i za polje "R16P1".
                    If (pnl Is pnlCT2 AndAlso red.Oznaka = ctl.Name) OrElse (pnl Is pnlCT2Bis AndAlso red.Oznaka.Replace("R", "R1") = ctl.Name) Then
                        ' Any non-zero Blokirana blocks the field.
                        CType(ctl, TextBoxEx).Blokirano = red.Blokirana <> 0
                        CType(ctl, TextBoxEx).MaxLength = red.DuzinaTeksta
                        With objPoljeOpis
                            .DuzinaTeksta = red.DuzinaTeksta
                            .PredefinisanTekst = red.Tekst
                            .TipSifarnika = red.SifarnikTip
                            .Blokirano = red.Blokirana
                            .Sifra = red.Sifra
                            .Naziv = red.Naziv
                            .Kalkulator = red.Kalkulator
                            .Pravilnik = red.Pravilnik
                        End With
                    End If
                Next
                ctl.Tag = objPoljeOpis
            Next
        Next
    End Sub

    Private Sub Rubrika_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
            R1P1.TextChanged, R1P2.TextChanged, R1P3.TextChanged, R1P4.TextChanged,
            R2P1.TextChanged, R2P2.TextChanged, R2P3.TextChanged, R2P4.TextChanged,
            R3P1.TextChanged, R3P2.TextChanged, R3P3.TextChanged, R3P4.TextChanged, R3P5.TextChanged, R3P6.TextChanged,
            R4P1.TextChanged, R4P2.TextChanged,
            R5P1.TextChanged, R5P2.TextChanged, R5P3.TextChanged, R5P4.TextChanged, R5P5.TextChanged, R5P6.TextChanged,
            R6P1.TextChanged, R7P1.TextChanged, R8P1.TextChanged, R9P1.TextChanged, R10P1.TextChanged, R11P1.TextChanged,
            R12P1.TextChanged, R12P2.TextChanged, R12P3.TextChanged, R12P4.TextChanged, R12P5.TextChanged, R12P6.TextChanged, R12P7.TextChanged,
            R13P1.TextChanged, R13P2.TextChanged, R13P3.TextChanged, R13P4.TextChanged, R13P5.TextChanged
        ' The handler skips loads done by PrikaziCT2 and PrikaziCT2BIS. Otherwise every edit marks
        ' the document unsaved and writes to the matching RUB property, using the same name
        ' mapping as PrikaziCT2.
        If _Ucitavanje Then Exit Sub
        Dim txt As TextBoxEx = CType(sender, TextBoxEx)
        NijeSnimljen = True
        ' Unlike on Enter, the character count here follows each change.
        lblDuzinaTeksta.Text = "Ch " & txt.Text.Length.ToString
        CallByName(_CT2, "RUB" & txt.Name.Substring(1), CallType.Let, txt.Text)
    End Sub

    Private Sub CT2BIS_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
            R16P1.TextChanged, R17P1.TextChanged, R18P1.TextChanged, R19P1.TextChanged, R110P1.TextChanged, R111P1.TextChanged,
            R112P1.TextChanged, R112P2.TextChanged, R112P3.TextChanged, R112P4.TextChanged, R112P5.TextChanged, R112P6.TextChanged, R112P7.TextChanged,
            R113P1.TextChanged, R113P2.TextChanged, R113P3.TextChanged, R113P4.TextChanged, R113P5.TextChanged
        ' Sheet fields are ignored while the first page is current, so an edit there never reaches
        ' CT2BIS(-1).
        If _Ucitavanje OrElse _CT2BISNDX < 0 Then Exit Sub
        Dim txt As TextBoxEx = CType(sender, TextBoxEx)
        NijeSnimljen = True
        lblDuzinaTeksta.Text = "Ch " & txt.Text.Length.ToString
        ' The edit goes to the sheet currently shown, with the two-character mapping: R113P2 sets
        ' RUB13P2.
        CallByName(_CT2.CT2BIS(_CT2BISNDX), "RUB" & txt.Name.Substring(2), CallType.Let, txt.Text)
    End Sub

    Private Sub Rubrika_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles _
            R1P1.Enter, R1P2.Enter, R1P3.Enter, R1P4.Enter, R2P1.Enter, R2P2.Enter, R2P3.Enter, R2P4.Enter,
            R3P1.Enter, R3P2.Enter, R3P3.Enter, R3P4.Enter, R3P5.Enter, R3P6.Enter, R4P1.Enter, R4P2.Enter,
            R5P1.Enter, R5P2.Enter, R5P3.Enter, R5P4.Enter, R5P5.Enter, R5P6.Enter,
            R6P1.Enter, R7P1.Enter, R8P1.Enter, R9P1.Enter, R10P1.Enter, R11P1.Enter,
            R12P1.Enter, R12P2.Enter, R12P3.Enter, R12P4.Enter, R12P5.Enter, R12P6.Enter, R12P7.Enter,
            R13P1.Enter, R13P2.Enter, R13P3.Enter, R13P4.Enter, R13P5.Enter,
            R16P1.Enter, R17P1.Enter, R18P1.Enter, R19P1.Enter, R110P1.Enter, R111P1.Enter,
            R112P1.Enter, R112P2.Enter, R112P3.Enter, R112P4.Enter, R112P5.Enter, R112P6.Enter, R112P7.Enter,
            R113P1.Enter, R113P2.Enter, R113P3.Enter, R113P4.Enter, R113P5.Enter
        Dim txt As TextBoxEx = CType(sender, TextBoxEx)
        lblOznakaRubrike.Text = txt.Name
        ' The Tag set in PodesiObrazacZaPostupak is required; a field without it fails on this
        ' cast.
        lblStatusnaPoruka.Text = CType(txt.Tag, clsPoljeOpis).StatusnaPoruka
        lblDuzinaTeksta.Text = "Ch " & txt.Text.Length.ToString

        ' The F4 hint depends on the field group. It is appended to the configured status message,
        ' or stands alone when that message is blank.
        Dim Pomoc As String = ""
        Select Case txt.Name
            Case R1P1.Name, R1P2.Name, R1P3.Name, R1P4.Name, R2P1.Name, R2P2.Name, R2P3.Name, R2P4.Name
                Pomoc = "(F4) - Adresar"
            Case R12P6.Name, R13P3.Name, R112P6.Name, R113P3.Name
                Pomoc = "(F4) - Ime i prezime"
            Case R12P7.Name, R13P4.Name, R112P7.Name, R113P4.Name
                Pomoc = "(F4) - Datum"
        End Select
        If Pomoc <> "" Then
            If lblStatusnaPoruka.Text.Trim = "" Then
                lblStatusnaPoruka.Text = Pomoc
            Else
                lblStatusnaPoruka.Text &= "    " & Pomoc
            End If
        End If
    End Sub

    Private Sub Rubrika_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles _
            R1P1.KeyDown, R1P2.KeyDown, R1P3.KeyDown, R1P4.KeyDown, R2P1.KeyDown, R2P2.KeyDown, R2P3.KeyDown, R2P4.KeyDown,
            R3P1.KeyDown, R3P2.KeyDown, R3P3.KeyDown, R3P4.KeyDown, R3P5.KeyDown, R3P6.KeyDown, R4P1.KeyDown, R4P2.KeyDown,
            R5P1.KeyDown, R5P2.KeyDown, R5P3.KeyDown, R5P4.KeyDown, R5P5.KeyDown, R5P6.KeyDown,
            R6P1.KeyDown, R7P1.KeyDown, R8P1.KeyDown, R9P1.KeyDown, R10P1.KeyDown, R11P1.KeyDown,
            R12P1.KeyDown, R12P2.KeyDown, R12P3.KeyDown, R12P4.KeyDown, R12P5.KeyDown, R12P6.KeyDown, R12P7.KeyDown,
            R13P1.KeyDown, R13P2.KeyDown, R13P3.KeyDown, R13P4.KeyDown, R13P5.KeyDown,
            R16P1.KeyDown, R17P1.KeyDown, R18P1.KeyDown, R19P1.KeyDown, R110P1.KeyDown, R111P1.KeyDown,
            R112P1.KeyDown, R112P2.KeyDown, R112P3.KeyDown, R112P4.KeyDown, R112P5.KeyDown, R112P6.KeyDown, R112P7.KeyDown,
            R113P1.KeyDown, R113P2.KeyDown, R113P3.KeyDown, R113P4.KeyDown, R113P5.KeyDown
        Dim txt As TextBoxEx = CType(sender, TextBoxEx)
        Dim objPoljeOpis As clsPoljeOpis = CType(txt.Tag, clsPoljeOpis)

        Select Case e.KeyCode
            Case Keys.F2
                ' A zero TipSifarnika leaves F2 doing nothing for this field.
                If objPoljeOpis.TipSifarnika = 0 Then Exit Sub
                PrikaziSifarnik(txt, objPoljeOpis)

            Case Keys.F3
                ' The calculator opens only when Kalkulator is exactly 1.
                If objPoljeOpis.Kalkulator <> 1 Then Exit Sub
                PrikaziKalkulator(txt)

            Case Keys.F4
                Select Case txt.Name
                    Case R1P1.Name, R1P2.Name, R1P3.Name, R1P4.Name
                        ' In either party group, any of its four fields opens the address book.
                        ' The name goes to the first field of the group and the address to the
                        ' second.
                        PrikaziAdresar(R1P1, R1P2)
                    Case R2P1.Name, R2P2.Name, R2P3.Name, R2P4.Name
                        PrikaziAdresar(R2P1, R2P2)
                    Case R12P6.Name, R13P3.Name, R112P6.Name, R113P3.Name
                        ' Signature fields on both the first page and the sheets take the
                        ' logged-in user's name, and the date fields take the date from the basic
                        ' settings.
                        txt.Text = _Shared.UlogovaniKorisnik.ImePrezime
                    Case R12P7.Name, R13P4.Name, R112P7.Name, R113P4.Name
                        txt.Text = _Shared.OsnovnaPodesavanja.Datum
                End Select

            Case Keys.F6
                ' Only TotalnoBlokirano stops F6; a field merely marked Blokirano still has its
                ' whole text replaced.
                If txt.TotalnoBlokirano Then Exit Sub
                txt.Text = objPoljeOpis.PredefinisanTekst

            Case Keys.F8
                txt.Blokirano = Not txt.Blokirano
                ' The description is kept in step with the control, 1 for blocked and 0 for free,
                ' so the status message reflects the new state.
                objPoljeOpis.Blokirano = IIf(txt.Blokirano, 1, 0)
                ' This overwrites the label, so the F4 hint added on Enter is gone until the field
                ' is entered again.
                lblStatusnaPoruka.Text = objPoljeOpis.StatusnaPoruka
        End Select
    End Sub

    Private Sub PrikaziKalkulator(ByVal txtPolje As TextBoxEx)
        Dim frm As New frmKalkulator()
        frm.ZaPrebacivanje = True
        If frm.ShowDialog() = DialogResult.OK Then
            ' The calculator's text is parsed and formatted with "n" in the current culture, so in
            ' en-US 1234.5 becomes "1,234.50". Text that is not a number makes Decimal.Parse
            ' throw.
            txtPolje.Text = Decimal.Parse(frm.txtDisplej.Text.Trim()).ToString("n")
            txtPolje.SelectAll()
        End If
    End Sub

    Private Sub PrikaziAdresar(ByVal txtNaziv As TextBoxEx, ByVal txtAdresa As TextBoxEx)
        Dim frm As New frmAdresar()
        frm.IzborZaObrazac = True
        If frm.ShowDialog() = DialogResult.OK Then
            txtNaziv.Text = frm.txtNaziv.Text
            ' The address reads "postal code place, street": "11000", "X" and "Y" give "11000 X,
            ' Y". If code and place are both empty, only a space precedes the street and no comma
            ' is added.
            Dim Adresa As String = frm.txtPostBroj.Text & " " & frm.txtMesto.Text
            If Adresa.Trim() <> "" Then Adresa &= ", "
            txtAdresa.Text = Adresa & frm.txtAdresa.Text
        End If
    End Sub

    Private Sub PrikaziSifarnik(ByVal txtPolje As TextBoxEx, ByVal objPoljeOpis As clsPoljeOpis)
        Dim frm As New frmSifarnik()
        frm.Sifarnik = _Shared.Sifarnici.Sifarnik.Sifarnik
        frm.SifarnikTip = objPoljeOpis.TipSifarnika
        frm.Text = _Shared.Sifarnici.VratiNazivZaTipSifarnika(objPoljeOpis.TipSifarnika).ToUpper()
        If frm.ShowDialog() = DialogResult.OK Then
            ' Only the panel holding the focused field is searched. The field names stored in
            ' Sifra and Naziv must therefore be on that same page, and one pick can fill two other
            ' fields.
            For Each ctl As Control In txtPolje.Parent.Controls
                If ctl.Name = objPoljeOpis.Sifra Then ctl.Text = frm.Sifra
                If ctl.Name = objPoljeOpis.Naziv Then ctl.Text = frm.Naziv
            Next
            txtPolje.SelectAll()
        End If
    End Sub

#End Region

#Region "Komande"

    Private Sub cmdSnimi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSnimi.Click
        SnimiCT2()
    End Sub

    Private Sub cmdKopiraj_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdKopiraj.Click
        KopirajCT2()
    End Sub

    Private Sub cmdStampaj_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdStampaj.Click
        StampajDokument()
    End Sub

    Private Sub cmdNapomena_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNapomena.Click
        PrikaziNapomenu()
    End Sub

    Private Sub cmdPrvi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrvi.Click
        ' Navigation goes through PrikaziStranu, which clamps the index. The disabled buttons keep
        ' these calls in range.
        PrikaziStranu(-1)
    End Sub

    Private Sub cmdPrethodni_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrethodni.Click
        PrikaziStranu(_CT2BISNDX - 1)
    End Sub

    Private Sub cmdSledeci_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSledeci.Click
        PrikaziStranu(_CT2BISNDX + 1)
    End Sub

    Private Sub cmdPoslednji_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPoslednji.Click
        PrikaziStranu(_CT2.CT2BIS.Count - 1)
    End Sub

    Private Sub cmdDodaj_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDodaj.Click
        DodajNovuStranu()
    End Sub

    Private Sub cmdOduzmi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOduzmi.Click
        ObrisiStranu()
    End Sub

    Private Sub frmCT2_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        ' The timer is stopped while the prompt is open and restarted only if closing is
        ' cancelled.
        _timerSnimanje.Stop()
        If NijeSnimljen Then
            ' Yes saves and then closes, No closes without saving, and Cancel keeps the form open.
            Select Case MessageBox.Show("Da li želite da snimite napravljene izmene?", "Potvrdi", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case DialogResult.Yes
                    SnimiCT2()
                Case DialogResult.Cancel
                    _timerSnimanje.Start()
                    e.Cancel = True
            End Select
        End If
    End Sub

    Private Sub frmCT2_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Closed
        ' Removal goes by Tag, which the CT2 setter and KopirajCT2 keep equal to the document
        ' number.
        _Shared.ObrisiFormuIzListeOtvornihDokumenata(CStr(Tag))
        _timerSnimanje.Stop()
        _timerSnimanje.Dispose()
        _CT2 = Nothing
    End Sub

    Private Sub frmCT2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                ' Escape goes through Closing, so unsaved changes still prompt.
                Me.Close()
            Case Keys.P
                ' Ctrl+P prints the page currently on screen, as the print button does.
                If e.Control Then StampajDokument()
        End Select
    End Sub

#End Region

End Class
