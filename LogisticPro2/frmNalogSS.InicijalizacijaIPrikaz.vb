' Loads a customs-service order dataset into the form, shows its first row in the text boxes, sets
' which boxes are editable for the logged-in organisational unit, and runs a timer-driven
' autosave. Assigning Nalog drives the whole sequence: it normalises the note, saves once, updates
' the window tag and title, configures the fields, fills them, and stops autosave unless the order
' is still in the Kreiran status. Inicijalizacija has to run before Nalog is assigned, because the
' setter may stop the timer that Inicijalizacija creates. The NijeSnimljen flag links edits to the
' timer, which saves only while that flag is raised.
Imports System.Text

Imports Logistic.General
Imports Logistic.User

Partial Public Class frmNalogSS
    Inherits Form

#Region " Properties "

    ''' <summary>
    ''' Only row 0 of the NalogSS table is read or shown, so the dataset must hold at least one row.
    ''' The note is collapsed before SnimiNalog runs, so the first save already stores the
    ''' normalised text. PodesiRubrike runs before PrikaziNalog, so editability is set before the
    ''' values appear.
    ''' </summary>
    Public Property Nalog() As DSNalogSS
        Get
            Return _Nalog
        End Get
        Set(ByVal value As DSNalogSS)
            _Nalog = value
            ' Runs of consecutive line feeds in the note are reduced to one before anything else
            ' sees the value.
            _Nalog.NalogSS(0).Napomena = ObradiNapomenu(_Nalog.NalogSS(0).Napomena)

            SnimiNalog()

            ' The tag is "NSS" followed by the order number. For example, order 125 gives
            ' "NSS125".
            Me.Tag = "NSS" & _Nalog.NalogSS(0).BrojNaloga
            Me.Text = "Nalog spoljnoj službi [" & _Nalog.NalogSS(0).BrojNaloga & "], " & _Nalog.NalogSS(0).Opis

            PodesiRubrike()
            PrikaziNalog()

            ' Any status other than Kreiran stops the autosave timer. The fields are still
            ' configured and filled above, so the order stays viewable.
            If _Nalog.NalogSS(0).StatusNaloga <> NalogSS.EnumStatusNaloga.Kreiran Then
                BlokirajSnimanje()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Dirty flag for the autosave. Its setter keeps the status label icon in step, showing the
    ''' warning icon while unsaved and the saved icon otherwise. TimerSnimanjeTick reads the backing
    ''' field directly.
    ''' </summary>
    Private Property NijeSnimljen() As Boolean
        Get
            Return _nijeSnimljen
        End Get
        Set(ByVal value As Boolean)
            _nijeSnimljen = value
            If _nijeSnimljen = True Then
                lblStatusSnimanja.Image = CType(_IkonaNijeSnimljen, Image)
            Else
                lblStatusSnimanja.Image = CType(_IkonaSnimanje, Image)
            End If
        End Set
    End Property

#End Region

#Region " Metode "

    Private Sub Inicijalizacija()

        ' The timer is created and its Tick handler attached only once. Without this guard,
        ' calling Inicijalizacija again would attach the handler twice and save twice per tick.
        If _timerSnimanje Is Nothing Then
            _timerSnimanje = New Timer
            AddHandler _timerSnimanje.Tick, AddressOf TimerSnimanjeTick
        End If

        Dim asm As Reflection.Assembly = System.Reflection.Assembly.GetAssembly(Me.GetType)
        ' The icon resource name is built from the assembly name plus the file name. New
        ' Bitmap(img, 16, 16) makes a scaled copy that does not depend on the stream, so the Using
        ' block can dispose both the stream and the source image.
        Using tok As System.IO.Stream = asm.GetManifestResourceStream(asm.GetName.Name & ".disk_blue_ok.ico"), img As Image = Drawing.Image.FromStream(tok)
            _IkonaSnimanje = New Bitmap(img, 16, 16)
        End Using

        Using tok As System.IO.Stream = asm.GetManifestResourceStream(asm.GetName.Name & ".disk_blue_warning.ico"), img As Image = Drawing.Image.FromStream(tok)
            _IkonaNijeSnimljen = New Bitmap(img, 16, 16)
        End Using

        ' The setting is in seconds and Timer.Interval takes milliseconds. For example, a setting
        ' of 30 gives 30000. WinForms rejects intervals below 1, so the setting must be positive.
        _timerSnimanje.Interval = _Shared.OsnovnaPodesavanja.SnimanjeInterval * 1000
        ' Going through the property rather than the field also sets the saved icon on the label.
        NijeSnimljen = False
        _timerSnimanje.Start()
    End Sub

    Private Sub BlokirajSnimanje()
        _timerSnimanje.Stop()
    End Sub

    ''' <summary>
    ''' Each tick saves only if something changed since the last save. Otherwise the tick does
    ''' nothing.
    ''' </summary>
    Private Sub TimerSnimanjeTick(ByVal sender As Object, ByVal e As System.EventArgs)
        If _nijeSnimljen = True Then SnimiNalog()
    End Sub

    Private Sub PrikaziNalog()
        ' The flag stays raised for the whole programmatic fill of the controls and is lowered
        ' only at the end of the method.
        _Ucitavanje = True
        txtKontrolnik.Text = _Nalog.NalogSS(0).Kontrolnik
        ' Stored multi-line text uses bare line feeds. A Windows TextBox only breaks lines on CR
        ' LF, so they are widened here for display.
        txtPrimedbaIzvrsilac.Text = _Nalog.NalogSS(0).PrimedbaIzvrsilac.Replace(vbLf, vbCrLf)
        ' Numeric fields holding zero are shown empty rather than as 0.
        txtBrojPakovanja.Text = CStr(IIf(_Nalog.NalogSS(0).PakovanjeBroj = 0, "", _Nalog.NalogSS(0).PakovanjeBroj))
        txtVrstaPakovanja.Text = _Nalog.NalogSS(0).PakovanjeVrsta
        ' Format "n" uses the current culture's group separator and two decimals. For example,
        ' 1234.5 shows as "1,234.50" under an en-US culture.
        txtNeto.Text = IIf(_Nalog.NalogSS(0).NetoTezina = 0, "", _Nalog.NalogSS(0).NetoTezina.ToString("n"))
        txtBruto.Text = IIf(_Nalog.NalogSS(0).BrutoTezina = 0, "", _Nalog.NalogSS(0).BrutoTezina.ToString("n"))
        txtIznos.Text = IIf(_Nalog.NalogSS(0).VrednostIznos = 0, "", _Nalog.NalogSS(0).VrednostIznos.ToString("n"))
        txtValuta.Text = _Nalog.NalogSS(0).VrednostValuta
        txtParitetMesto.Text = _Nalog.NalogSS(0).ParitetMesto
        txtParitet.Text = _Nalog.NalogSS(0).ParitetSifra
        txtVrtaRobe.Text = _Nalog.NalogSS(0).VrstaRobe
        txtUvoznikZemlja.Text = _Nalog.NalogSS(0).UvoznikZemlja
        ' Name boxes next to code boxes are filled from Sifarnici lookups on the code, not from
        ' columns of the order row.
        txtZONaziv.Text = _Shared.Sifarnici.VratiNazivZaSifru(_Nalog.NalogSS(0).ZemljaOtpreme, 2)
        txtKorisnikZemlja.Text = _Nalog.NalogSS(0).KorisnikZemlja
        txtProdavacZemlja.Text = _Nalog.NalogSS(0).ProdavacZemlja
        txtZO.Text = _Nalog.NalogSS(0).ZemljaOtpreme
        txtProdavacNaziv.Text = _Nalog.NalogSS(0).ProdavacNaziv
        txtProdavacPIB.Text = _Nalog.NalogSS(0).ProdavacPIB
        txtProdavacAdresa.Text = _Nalog.NalogSS(0).ProdavacAdresa
        txtKorisnikAdresa.Text = _Nalog.NalogSS(0).KorisnikAdresa
        txtNazivZP.Text = _Shared.Sifarnici.VratiNazivZaSifru(_Nalog.NalogSS(0).ZemljaPorekla, 2)
        txtKorisnikNaziv.Text = _Nalog.NalogSS(0).KorisnikNaziv
        txtTarifnaOznaka.Text = _Nalog.NalogSS(0).TarifnaOznaka
        txtKorisnikPIB.Text = _Nalog.NalogSS(0).KorisnikPIB
        txtPrilozeneIsprave.Text = PopuniPoljePrilozeneIsprave()
        txtUvoznikAdresa.Text = _Nalog.NalogSS(0).UvoznikAdresa
        txtUvoznikNaziv.Text = _Nalog.NalogSS(0).UvoznikNaziv
        txtUvoznikPIB.Text = _Nalog.NalogSS(0).UvoznikPIB
        txtPrimedbaFilijala.Text = _Nalog.NalogSS(0).PrimedbaCR.Replace(vbLf, vbCrLf)
        txtZP.Text = _Nalog.NalogSS(0).ZemljaPorekla
        txtOJFilijalaSifra.Text = _Nalog.NalogSS(0).OJCar
        txtPrevSredstvo.Text = _Nalog.NalogSS(0).PSredstvo
        txtOJNalogSifra.Text = _Nalog.NalogSS(0).OJKom
        txtOJNalogNaziv.Text = _Shared.Sifarnici.NazivZaOJ(_Nalog.NalogSS(0).OJKom)
        txtZemljaPrevSredstvo.Text = _Nalog.NalogSS(0).PSZemlja
        txtVrstaPrevSredstvo.Text = _Nalog.NalogSS(0).PSVrsta
        txtPrikolica.Text = _Nalog.NalogSS(0).PSPrikolica
        txtNapomena.Text = _Nalog.NalogSS(0).Napomena.Replace(vbLf, vbCrLf)
        txtPostupak.Text = _Nalog.NalogSS(0).Postupak.ToString
        txtPozicija.Text = _Nalog.NalogSS(0).Pozicija
        txtOJFilijalaNaziv.Text = _Shared.Sifarnici.NazivZaOJ(_Nalog.NalogSS(0).OJCar)
        txtOJIzvrsilacNaziv.Text = _Shared.Sifarnici.NazivZaOJ(_Nalog.NalogSS(0).OJIzvrs)
        txtOJIzvrsilac.Text = _Nalog.NalogSS(0).OJIzvrs
        txtPostupakNaziv.Text = _Shared.Sifarnici.NazivZaPostupak(_Nalog.NalogSS(0).Postupak)
        txtSifraGarancije.Text = _Nalog.NalogSS(0).SifraGaran
        txtPIBGarancija.Text = _Nalog.NalogSS(0).PIBGaran
        txtCIGarancija.Text = _Nalog.NalogSS(0).CIGaran
        txtBrojGarancije.Text = _Nalog.NalogSS(0).BrojGaran
        txtGodinaGarancije.Text = _Nalog.NalogSS(0).GodinaGaran
        txtPrethIsprava1.Text = _Nalog.NalogSS(0).PrethIsprava1
        txtPrethIsprava2.Text = _Nalog.NalogSS(0).PrethIsprava2
        txtPrethIsprava3.Text = _Nalog.NalogSS(0).PrethIsprava3
        txtPrethIsprava4.Text = _Nalog.NalogSS(0).PrethIsprava4
        txtPrethIsprava5.Text = _Nalog.NalogSS(0).PrethIsprava5
        txtNamenaUvoza.Text = _Nalog.NalogSS(0).NamenaUvoza
        txtVrstaSTP.Text = _Nalog.NalogSS(0).VrstaSTP
        txtJedinicaMere.Text = _Nalog.NalogSS(0).JM
        txtKolicina.Text = IIf(_Nalog.NalogSS(0).Kolicina = 0, "", _Nalog.NalogSS(0).Kolicina.ToString("n"))
        txtSkladiste1.Text = _Nalog.NalogSS(0).Skladiste1
        txtSkladiste2.Text = _Nalog.NalogSS(0).Skladiste2
        txtSkladiste3.Text = _Nalog.NalogSS(0).Skladiste3
        txtSkladiste4.Text = _Nalog.NalogSS(0).Skladiste4
        ' The boolean flag is shown as DA or NE.
        txtNaTockovima.Text = IIf(_Nalog.NalogSS(0).NaTockovima, "DA", "NE")
        ' The null check comes first because a typed dataset column throws when read while it
        ' holds DBNull.
        txtBrojPrijave.Text = If(_Nalog.NalogSS(0).IsBrojPrijaveVozilaNull(), "", _Nalog.NalogSS(0).BrojPrijaveVozila)
        ' These two calls run after every box is filled and while the loading flag is still
        ' raised.
        PodesiZaSpecifikacijuIsprava()
        PodesiZaSpecifikacijuVozila()
        _Ucitavanje = False
    End Sub

    ''' <summary>
    ''' Builds a copy of the note in which each run of consecutive line feeds becomes a single line
    ''' feed. For example, "a" LF LF LF "b" becomes "a" LF "b". Any other character, including a
    ''' carriage return, resets the run, so "a" CR LF CR LF "b" is returned unchanged. An empty note
    ''' returns an empty string.
    ''' </summary>
    Private Function ObradiNapomenu(ByVal strnapomena As String) As String

        Dim SB As New StringBuilder
        Dim BprethodniBV As Boolean
        Dim i As Integer
        For Each ch As Char In strnapomena.ToCharArray
            ' BprethodniBV is true exactly when the last appended character was a line feed. A
            ' further line feed in that state is dropped.
            If ch = vbLf Then
                If Not BprethodniBV Then
                    SB.Append(ch)
                    BprethodniBV = True
                Else
                End If
            Else
                SB.Append(ch)
                BprethodniBV = False
            End If
            i += 1
        Next
        Return SB.ToString
    End Function

    ''' <summary>
    ''' Compares the logged-in organisational unit to the order's three units in a fixed order:
    ''' commercial, then customs, then executor. The first match wins, so a unit that fills two
    ''' roles gets the earlier layout. If none match, no box is changed and the form keeps its
    ''' designer settings.
    ''' </summary>
    Private Sub PodesiRubrike()
        Dim strOrgJedID As String = _Shared.UlogovanaOrgJed.OrgJedID
        If strOrgJedID = _Nalog.NalogSS(0).OJKom Then
            PodesiRubrikeKomercijala()
        ElseIf strOrgJedID = _Nalog.NalogSS(0).OJCar Then
            PodesiRubrikeCarinski()
        ElseIf strOrgJedID = _Nalog.NalogSS(0).OJIzvrs Then
            PodesiRubrikeIzvrsilac()
        End If
    End Sub

    ''' <summary>
    ''' The commercial unit may edit most of the order's goods, party, transport, guarantee and
    ''' warehouse data. Derived name boxes, the organisational unit codes and both remark boxes stay
    ''' locked, and the JCI command is disabled. Some boxes are locked through Blokirano rather than
    ''' ReadOnly.
    ''' </summary>
    Private Sub PodesiRubrikeKomercijala()
        txtKontrolnik.ReadOnly = False
        txtBrojPakovanja.ReadOnly = False
        txtVrstaPakovanja.ReadOnly = False
        txtNeto.ReadOnly = False
        txtBruto.ReadOnly = False
        txtIznos.ReadOnly = False
        txtValuta.ReadOnly = False
        txtParitetMesto.ReadOnly = False
        txtParitet.ReadOnly = False
        txtVrtaRobe.ReadOnly = False
        txtUvoznikZemlja.ReadOnly = False
        txtZONaziv.ReadOnly = True
        txtKorisnikZemlja.ReadOnly = False
        txtProdavacZemlja.ReadOnly = False
        txtZO.ReadOnly = False
        txtProdavacNaziv.ReadOnly = False
        txtProdavacPIB.ReadOnly = False
        txtProdavacAdresa.ReadOnly = False
        txtKorisnikAdresa.ReadOnly = False
        txtNazivZP.ReadOnly = True
        txtKorisnikNaziv.ReadOnly = False
        txtTarifnaOznaka.ReadOnly = False
        txtKorisnikPIB.ReadOnly = False
        txtUvoznikAdresa.ReadOnly = False
        txtUvoznikNaziv.ReadOnly = False
        txtUvoznikPIB.ReadOnly = False
        txtZP.ReadOnly = False
        txtPrevSredstvo.ReadOnly = False
        txtOJNalogSifra.ReadOnly = True
        txtOJNalogNaziv.Blokirano = True
        txtZemljaPrevSredstvo.ReadOnly = False
        txtVrstaPrevSredstvo.ReadOnly = False
        txtPrikolica.ReadOnly = False
        txtNapomena.ReadOnly = False
        txtPostupak.ReadOnly = False
        txtPozicija.Blokirano = True
        txtOJFilijalaSifra.ReadOnly = True
        txtOJFilijalaNaziv.Blokirano = True
        txtOJIzvrsilacNaziv.Blokirano = True
        txtOJIzvrsilac.ReadOnly = True
        txtPostupakNaziv.ReadOnly = True
        txtPrethIsprava1.ReadOnly = False
        txtPrethIsprava2.ReadOnly = False
        txtPrethIsprava3.ReadOnly = False
        txtPrethIsprava4.ReadOnly = False
        txtPrethIsprava5.ReadOnly = False
        txtSifraGarancije.ReadOnly = False
        txtPIBGarancija.ReadOnly = False
        txtCIGarancija.ReadOnly = False
        txtBrojGarancije.ReadOnly = False
        txtGodinaGarancije.ReadOnly = False
        txtNamenaUvoza.ReadOnly = False
        txtVrstaSTP.ReadOnly = False
        txtJedinicaMere.ReadOnly = False
        txtKolicina.ReadOnly = False
        txtSkladiste1.ReadOnly = False
        txtSkladiste2.ReadOnly = False
        txtSkladiste3.ReadOnly = False
        txtSkladiste4.ReadOnly = False
        cmdJCI.Enabled = False
        txtPrimedbaIzvrsilac.ReadOnly = True
        txtPrimedbaFilijala.ReadOnly = True
    End Sub

    ''' <summary>
    ''' The customs unit sees every data box read-only and may edit only its own remark box,
    ''' txtPrimedbaFilijala.
    ''' </summary>
    Private Sub PodesiRubrikeCarinski()
        ' The specification button is disabled only when the specification number is exactly
        ' empty. This comparison does not trim.
        If _Nalog.NalogSS(0).BrojSpecifikacije = "" Then cmdSpecifikacija.Enabled = False
        txtKontrolnik.ReadOnly = True
        txtBrojPakovanja.ReadOnly = True
        txtVrstaPakovanja.ReadOnly = True
        txtNeto.ReadOnly = True
        txtBruto.ReadOnly = True
        txtIznos.ReadOnly = True
        txtValuta.ReadOnly = True
        txtParitetMesto.ReadOnly = True
        txtParitet.ReadOnly = True
        txtVrtaRobe.ReadOnly = True
        txtUvoznikZemlja.ReadOnly = True
        txtZONaziv.ReadOnly = True
        txtKorisnikZemlja.ReadOnly = True
        txtProdavacZemlja.ReadOnly = True
        txtZO.ReadOnly = True
        txtProdavacNaziv.ReadOnly = True
        txtProdavacPIB.ReadOnly = True
        txtProdavacAdresa.ReadOnly = True
        txtKorisnikAdresa.ReadOnly = True
        txtNazivZP.ReadOnly = True
        txtKorisnikNaziv.ReadOnly = True
        txtTarifnaOznaka.ReadOnly = True
        txtKorisnikPIB.ReadOnly = True
        txtPrilozeneIsprave.ReadOnly = True
        txtUvoznikAdresa.ReadOnly = True
        txtUvoznikNaziv.ReadOnly = True
        txtUvoznikPIB.ReadOnly = True
        txtZP.ReadOnly = True
        txtOJFilijalaSifra.ReadOnly = True
        txtPrevSredstvo.ReadOnly = True
        txtOJNalogSifra.ReadOnly = True
        txtOJNalogNaziv.ReadOnly = True
        txtZemljaPrevSredstvo.ReadOnly = True
        txtVrstaPrevSredstvo.ReadOnly = True
        txtPrikolica.ReadOnly = True
        txtNapomena.ReadOnly = True
        txtPostupak.ReadOnly = True
        txtPozicija.ReadOnly = True
        txtOJFilijalaNaziv.ReadOnly = True
        txtOJIzvrsilacNaziv.ReadOnly = True
        txtOJIzvrsilac.ReadOnly = True
        txtPostupakNaziv.ReadOnly = True
        txtPrethIsprava1.ReadOnly = True
        txtPrethIsprava2.ReadOnly = True
        txtPrethIsprava3.ReadOnly = True
        txtPrethIsprava4.ReadOnly = True
        txtPrethIsprava5.ReadOnly = True
        txtSifraGarancije.ReadOnly = True
        txtPIBGarancija.ReadOnly = True
        txtCIGarancija.ReadOnly = True
        txtBrojGarancije.ReadOnly = True
        txtGodinaGarancije.ReadOnly = True
        txtNamenaUvoza.ReadOnly = True
        txtVrstaSTP.ReadOnly = True
        txtJedinicaMere.ReadOnly = True
        txtKolicina.ReadOnly = True
        txtSkladiste1.ReadOnly = True
        txtSkladiste2.ReadOnly = True
        txtSkladiste3.ReadOnly = True
        txtSkladiste4.ReadOnly = True
        txtPrimedbaIzvrsilac.ReadOnly = True
        txtPrimedbaFilijala.ReadOnly = False
        ' The JCI command is disabled once a specification number exists. This check trims, so a
        ' number made only of spaces counts as absent here and leaves JCI enabled.
        If _Nalog.NalogSS(0).BrojSpecifikacije.Trim <> "" Then
            cmdJCI.Enabled = False
        End If
    End Sub

#End Region

End Class
