' Partial form logic that shows the document in _SazetaDeklaracija, lets the user page through,
' add and remove its Naimenovanja entries, and saves, copies and prints it. Assigning
' SazetaDeklaracija drives the display: the header fields fill the text boxes and entry 0 is
' shown. For local documents the setter also saves and starts the auto-save timer, so
' Inicijalizacija must have created that timer first. Navigation and adding go through
' PrikaziNaimenovanje, which ends by refreshing the buttons in PodesiDugmadZaNavigaciju. Printing
' and copying both go through SnimiDeklaraciju, and the barcode print draws a CODE128 image from
' BarcodeLib inside a PrintPage handler.
Imports System.Management
Imports Syncfusion.Pdf
Imports Syncfusion.Pdf.Parsing
Imports System.IO
Imports LogisticPro2.SharedModule
Imports System.Drawing.Printing
Imports BarcodeLib
Partial Public Class frmSazetaDeklaracija
    Inherits System.Windows.Forms.Form


#Region " P R I V A T E    V A R I A B L E S "

#End Region

#Region " P U B L I C    P R O P E R T I E S "

    Public Property SazetaDeklaracija() As Logistic.Documents.clsSazetaDeklaracija
        Get
            Return _SazetaDeklaracija
        End Get
        Set(ByVal value As Logistic.Documents.clsSazetaDeklaracija)
            _SazetaDeklaracija = value
            ' The logged-in user's ID is stamped on the document before the first save, so the
            ' save runs with the current user.
            _SazetaDeklaracija.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            ' The save comes before the display is filled, so the title and Tag below already show
            ' whatever BrojDokumenta the saved object holds.
            If _SazetaDeklaracija.TipDokumenta = Logistic.Documents.TipDokumenta.LokalniDokument Then SnimiDeklaraciju()
            Me.Text = "SAŽETA: " & _SazetaDeklaracija.BrojDokumenta & ", " & _SazetaDeklaracija.Pozicija & ", " & _SazetaDeklaracija.Opis
            Me.Tag = _SazetaDeklaracija.BrojDokumenta
            PrikaziSazetuDeklaraciju()
            ' Every newly assigned document starts on its first entry. This requires at least one
            ' entry in Naimenovanja.
            PrikaziNaimenovanje(0)
            PodesiObrazacZaPostupak(_SazetaDeklaracija.Postupak)
            ' Only local documents auto-save. Virtual ones never start the timer here, because
            ' SnimiDeklaraciju would refuse to save them anyway.
            If _SazetaDeklaracija.TipDokumenta = Logistic.Documents.TipDokumenta.LokalniDokument Then _timerSnimanje.Start()
        End Set
    End Property

#End Region

#Region " P R I V A T E    P R O P E R T I E S "

    Private Property NijeSnimljen() As Boolean
        Get
            Return _nijeSnimljen
        End Get
        Set(ByVal value As Boolean)
            ' Setting the flag also swaps the status icon, so the icon always matches the flag.
            ' TimerSnimanjeTick reads the backing field directly and does not go through this
            ' setter.
            _nijeSnimljen = value
            If _nijeSnimljen Then
                lblStatusSnimanja.Image = _IkonaNijeSnimljen
            Else
                lblStatusSnimanja.Image = _IkonaSnimanje
            End If
        End Set
    End Property


#End Region

#Region " P R I V A T E    S U B S "

    Private Sub Inicijalizacija()
        ' The guard creates the timer and its Tick handler only once, so calling this again does
        ' not attach a second handler.
        If _timerSnimanje Is Nothing Then
            _timerSnimanje = New Timer
            AddHandler _timerSnimanje.Tick, AddressOf TimerSnimanjeTick
        End If

        Dim oAsm As System.Reflection.Assembly = System.Reflection.Assembly.GetAssembly(Me.GetType())
        ' Resources are looked up by assembly name plus file name, so the .ico files must be
        ' embedded with exactly these names.
        Dim ioStrim As IO.Stream = oAsm.GetManifestResourceStream(oAsm.GetName().Name + ".disk_blue_ok.ico")
        Dim icoTemp As Image = Image.FromStream(ioStrim)
        ' The icon is copied into a new 16x16 Bitmap so that the source image and stream can be
        ' disposed right away. GDI+ needs the stream to stay open for an Image made by FromStream.
        _IkonaSnimanje = New Bitmap(icoTemp, 16, 16)
        icoTemp.Dispose()
        ioStrim.Dispose()
        ioStrim = oAsm.GetManifestResourceStream(oAsm.GetName().Name + ".disk_blue_warning.ico")
        icoTemp = Image.FromStream(ioStrim)
        _IkonaNijeSnimljen = New Bitmap(icoTemp, 16, 16)
        icoTemp.Dispose()
        ioStrim.Dispose()

        ' SnimanjeInterval is in seconds and Timer.Interval is in milliseconds; a setting of 30
        ' gives 30000 ms.
        _timerSnimanje.Interval = _Shared.OsnovnaPodesavanja.SnimanjeInterval * 1000
        ' This assignment goes last because the setter needs _IkonaSnimanje, which is loaded
        ' above.
        NijeSnimljen = False
    End Sub

    Private Sub PodesiPozicijuPanela()
        ' This centres pnlSazeta in pnlOsnova after reserving 18 pixels. For example, 1000 wide
        ' with an 800 panel gives X = (1000-18-800)/2 = 91. CType rounds the half-values to even.
        Dim X As Integer = CType((pnlOsnova.Width - 18 - pnlSazeta.Width) / 2, Integer)
        ' When the outer panel is too narrow, X goes below 4 (for example 810 gives -4), and the
        ' panel is pinned at Left = 1 instead of centring.
        If X < 4 Or ((X + pnlSazeta.Width + 18) > pnlOsnova.Width) Then
            pnlSazeta.Left = 1
        Else
            pnlSazeta.Left = X
        End If

        ' AutoScroll is turned off and back on so the panel recomputes its scroll area for the
        ' moved child.
        pnlOsnova.AutoScroll = False
        pnlOsnova.AutoScroll = True

    End Sub

    Private Sub PodesiDugmadZaNavigaciju()

        ' With count 3 and index 0, First/Previous are disabled, Next/Last are enabled, Oduzmi is
        ' enabled, and txtBrojBIS shows "1 od 3".
        If _NaimenovanjeNDX = 0 Then
            cmdPrethodni.Enabled = False
            cmdPrvi.Enabled = False
        Else
            cmdPrethodni.Enabled = True
            cmdPrvi.Enabled = True
        End If

        If _NaimenovanjeNDX = _SazetaDeklaracija.Naimenovanja.Count - 1 Then
            cmdSledeci.Enabled = False
            cmdPoslednji.Enabled = False
        Else
            cmdSledeci.Enabled = True
            cmdPoslednji.Enabled = True
        End If

        ' A single entry overrides both checks above: all navigation and removal is disabled,
        ' matching ObrisiNaimenovanje's refusal to delete the only entry.
        If _SazetaDeklaracija.Naimenovanja.Count = 1 Then
            cmdOduzmi.Enabled = False
            cmdPoslednji.Enabled = False
            cmdSledeci.Enabled = False
            cmdPrethodni.Enabled = False
            cmdPrvi.Enabled = False
        Else
            cmdOduzmi.Enabled = True
        End If
        txtBrojBIS.Text = (_NaimenovanjeNDX + 1).ToString & " od " & _SazetaDeklaracija.Naimenovanja.Count.ToString
    End Sub

    Private Sub pnlOsnova_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlOsnova.Resize
        PodesiPozicijuPanela()
    End Sub

    Private Sub TimerSnimanjeTick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Saves only when something is marked unsaved. A failed save leaves the flag set, so the
        ' next tick retries.
        If _nijeSnimljen = True Then SnimiDeklaraciju()
    End Sub

    Private Sub PrikaziSazetuDeklaraciju()
        ' Header fields come from the document object, one text box per property. Per-entry fields
        ' are filled separately by PrikaziNaimenovanje.
        RCP1.Text = _SazetaDeklaracija.RUBCP1 : RAP1.Text = _SazetaDeklaracija.RUBAP1 : RAP2.Text = _SazetaDeklaracija.RUBAP2
        R1P1.Text = _SazetaDeklaracija.RUB1P1 : R1P2.Text = _SazetaDeklaracija.RUB1P2 : R1P3.Text = _SazetaDeklaracija.RUB1P3
        R2P1.Text = _SazetaDeklaracija.RUB2P1 : R2P2.Text = _SazetaDeklaracija.RUB2P2 : R2P3.Text = _SazetaDeklaracija.RUB2P3
        R2P4.Text = _SazetaDeklaracija.RUB2P4 : R2P5.Text = _SazetaDeklaracija.RUB2P5 : R2P6.Text = _SazetaDeklaracija.RUB2P6
        R3P1.Text = _SazetaDeklaracija.RUB3P1 : R3P2.Text = _SazetaDeklaracija.RUB3P2 : R3P3.Text = _SazetaDeklaracija.RUB3P3
        R4P2.Text = _SazetaDeklaracija.RUB4P2 : R4P1.Text = _SazetaDeklaracija.RUB4P1
        R5P1.Text = _SazetaDeklaracija.RUB5P1 : R5P2.Text = _SazetaDeklaracija.RUB5P2
        R6P1.Text = _SazetaDeklaracija.RUB6P1 : R6P2.Text = _SazetaDeklaracija.RUB6P2 : R6P3.Text = _SazetaDeklaracija.RUB6P3
        R6P4.Text = _SazetaDeklaracija.RUB6P4 : R6P5.Text = _SazetaDeklaracija.RUB6P5
        R12P1.Text = _SazetaDeklaracija.RUB12P1 : R12P2.Text = _SazetaDeklaracija.RUB12P2 : R12P3.Text = _SazetaDeklaracija.RUB12P3
        R12P4.Text = _SazetaDeklaracija.RUB12P4
        ' Specifikacija vozila ako je to drumsko vozilo 
        ProveriZaSpecifikacijuVozila()

    End Sub

    Private Sub PrikaziNaimenovanje(ByVal ndx As Integer)
        ' An index of -1 comes from PrikaziPrethodnoNaimenovanje while on entry 0 and is silently
        ' ignored, which keeps the user on the first entry.
        If ndx = -1 Then Exit Sub
        ' An index past the end (for example a typed entry number) shows a warning, restores the
        ' "n od m" text and reselects it. _NaimenovanjeNDX stays unchanged.
        If ndx > _SazetaDeklaracija.Naimenovanja.Count - 1 Then
            MessageBox.Show("Ne postoji naimenovanje sa tim rednim brojem!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtBrojBIS.Text = (_NaimenovanjeNDX + 1).ToString & " od " & _SazetaDeklaracija.Naimenovanja.Count.ToString
            txtBrojBIS.Focus()
            txtBrojBIS.SelectAll()
        Else
            ' Ucitavanje stays True while the entry's values are written into the text boxes and
            ' is reset once they are all set.
            _SazetaDeklaracija.Ucitavanje = True
            R7P1.Text = _SazetaDeklaracija.Naimenovanja(ndx).RedniBroj

            R8P1.Text = _SazetaDeklaracija.Naimenovanja(ndx).RUB8P1
            R8P2.Text = _SazetaDeklaracija.Naimenovanja(ndx).RUB8P2
            R9P1.Text = _SazetaDeklaracija.Naimenovanja(ndx).RUB9P1
            R9P2.Text = _SazetaDeklaracija.Naimenovanja(ndx).RUB9P2
            R9P3.Text = _SazetaDeklaracija.Naimenovanja(ndx).RUB9P3
            ' A zero value is shown as an empty box; otherwise it is shown with the "n" format, so
            ' 1234.5 becomes 1,234.50 under a culture using those separators.
            R10P1.Text = IIf(_SazetaDeklaracija.Naimenovanja(ndx).RUB10P1 = 0, "", _SazetaDeklaracija.Naimenovanja(ndx).RUB10P1.ToString("n"))
            R11P1.Text = _SazetaDeklaracija.Naimenovanja(ndx).RUB11P1
            R11P2.Text = _SazetaDeklaracija.Naimenovanja(ndx).RUB11P2
            R11P3.Text = _SazetaDeklaracija.Naimenovanja(ndx).RUB11P3
            R11P4.Text = _SazetaDeklaracija.Naimenovanja(ndx).RUB11P4
            R11P5.Text = _SazetaDeklaracija.Naimenovanja(ndx).RUB11P5
            RBP1.Text = _SazetaDeklaracija.Naimenovanja(ndx).RUBBP1
            MRN.Text = _SazetaDeklaracija.Naimenovanja(ndx).MRN
            R8P1.Focus()
            ' BrojRedova takes R9P3's line count unless RBP1 has at least two more lines. For
            ' example, 3 lines against 4 keeps 3 (3 >= 3), but 3 against 5 takes 5.
            If R9P3.Lines.Length >= RBP1.Lines.Length - 1 Then
                _SazetaDeklaracija.Naimenovanja(ndx).BrojRedova = R9P3.Lines.Length
            Else
                _SazetaDeklaracija.Naimenovanja(ndx).BrojRedova = RBP1.Lines.Length
            End If
            ' The current index is updated only after the fields are loaded, so the out-of-range
            ' branch above never moves it.
            _NaimenovanjeNDX = ndx
            _SazetaDeklaracija.Ucitavanje = False
            PodesiDugmadZaNavigaciju()
        End If
    End Sub

    Private Sub UnosBrojaBISObrasca(ByVal PoljeUFokusu As Logistic.Controls.TextBoxEx)
        txtBrojBIS.Focus()
        txtBrojBIS.SelectAll()
        ' Remembers the field that had focus before focus moves to txtBrojBIS, so it can be used
        ' once a number has been entered there.
        _poljeuFokusu = PoljeUFokusu
    End Sub

    Private Sub DodajNaimenovanje()
        Dim n As Logistic.Documents.clsSazetaNaimenovanje

        If _SazetaDeklaracija.TipDokumenta = Logistic.Documents.TipDokumenta.VirtuelniDokument Then
            MessageBox.Show("Naimenovanja možete dodavati samo za lokalne dokumente!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' The entry count is capped at 999, so RedniBroj never exceeds 999.
        If _SazetaDeklaracija.Naimenovanja.Count = 999 Then
            MessageBox.Show("Nemožete dodati više od 999 naimenovanja!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        n = New Logistic.Documents.clsSazetaNaimenovanje
        ' Entries are numbered from 1 in list order. With 4 entries the new one gets RedniBroj 5
        ' and is displayed at index 4.
        n.RedniBroj = _SazetaDeklaracija.Naimenovanja.Count + 1
        n.BrojDeklaracije = _SazetaDeklaracija.BrojDokumenta
        _SazetaDeklaracija.Naimenovanja.Add(n)
        PrikaziNaimenovanje(_SazetaDeklaracija.Naimenovanja.Count - 1)
    End Sub

    Private Sub ObrisiNaimenovanje()
        If _SazetaDeklaracija.TipDokumenta = Logistic.Documents.TipDokumenta.VirtuelniDokument Then
            MessageBox.Show("Naimenovanja možete brisati samo za lokalne dokumente!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' The user confirms before the single-entry check, so declining never shows the second
        ' warning.
        If MessageBox.Show("Da li ste sigurni da želite da obrišete poslednje naimenovanje?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        If _SazetaDeklaracija.Naimenovanja.Count = 1 Then
            MessageBox.Show("Nemožete obrisati jedino naimenovanje na deklaraciji!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Only the last entry is ever removed, whatever entry is on screen. If that entry is the
        ' one displayed, the view steps back first so _NaimenovanjeNDX stays inside the shortened
        ' list.
        If _NaimenovanjeNDX = _SazetaDeklaracija.Naimenovanja.Count - 1 Then PrikaziPrethodnoNaimenovanje()
        _SazetaDeklaracija.Naimenovanja.RemoveAt(_SazetaDeklaracija.Naimenovanja.Count - 1)
        PodesiDugmadZaNavigaciju()
    End Sub

    Private Sub PrikaziPrethodnoNaimenovanje()
        PrikaziNaimenovanje(_NaimenovanjeNDX - 1)
    End Sub

    Private Sub PrikaziSledeceNaimenovanje()
        PrikaziNaimenovanje(_NaimenovanjeNDX + 1)
    End Sub

    Private Sub PrikaziPrvoNaimenovanje()
        PrikaziNaimenovanje(0)
    End Sub

    Private Sub PrikaziPoslednjeNaimenovnaje()
        PrikaziNaimenovanje(_SazetaDeklaracija.Naimenovanja.Count - 1)
    End Sub

    Private Function SnimiDeklaraciju() As Boolean
        ' For virtual documents the function exits before the Try and returns the Boolean default,
        ' False, so callers treat it as a failed save.
        If _SazetaDeklaracija.TipDokumenta = Logistic.Documents.TipDokumenta.VirtuelniDokument Then
            MessageBox.Show("Izmene možete snimati samo za lokalne dokumente!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        End If
        Dim rUser As New Logistic.User.clsSazetaUser
        Try
            ' The timer is paused during the save and restarted in Finally whether or not the save
            ' succeeded.
            _timerSnimanje.Stop()
            rUser.SnimiSazetuDeklaraciju(_SazetaDeklaracija)
            NijeSnimljen = False
            Return True
        Catch ex As Exception
            ' On failure NijeSnimljen is not cleared, so the unsaved icon stays and the timer
            ' tries again.
            MessageBox.Show(ex.Message & vbNewLine & ex.Source, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            Me.Cursor = Cursors.Default
            rUser = Nothing
            _timerSnimanje.Start()
        End Try
    End Function

    Private Sub KopirajDeklaraciju()
        If MessageBox.Show("Da li ste sigurni da želite da kopirate dokument?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        Dim ndl As New frmNoviDokument
        ' The job type is preselected and locked, so the user can change only the description,
        ' position and procedure.
        ndl.cmbPosaoVrsta.SelectedValue = 4
        ndl.cmbPosaoVrsta.Enabled = False
        ndl.Text = "KOPIRANJE DOKUMENTA"
        ndl.lblNaslov.Text = "Kopiranje dokumenta"
        ndl.txtOpis.Text = _SazetaDeklaracija.Opis

        ndl.txtPozicija.Text = _SazetaDeklaracija.Pozicija
        If ndl.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The same object is turned into a new local document rather than cloned. The old
            ' number is kept in BrojOriginalDokumenta and BrojDokumenta is cleared before saving.
            With _SazetaDeklaracija
                .Opis = ndl.txtOpis.Text
                .Pozicija = ndl.txtPozicija.Text
                .Postupak = ndl.cmbPostupak.SelectedValue
                .KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
                .OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
                .VrstaDokumentaID = _Shared.Sifarnici.VrstaDokumentaZaPosao(ndl.cmbPosaoVrsta.SelectedValue)
                .TipDokumenta = Logistic.Documents.TipDokumenta.LokalniDokument
                .Datum = Date.Now
                .BrojOriginalDokumenta = .BrojDokumenta 'posto je uzmimao prethodni broj 
                .BrojDokumenta = ""
            End With

        Else
            ' Cancelling leaves the document untouched and unsaved.
            Exit Sub
        End If
        ' This runs only when the dialog returned OK.
        SnimiDeklaraciju()
        ' The title and Tag are refreshed after the save so they pick up the BrojDokumenta the
        ' saved object now holds. Because the save's Finally starts the timer, a document copied
        ' from a virtual one begins auto-saving from here.
        Me.Text = "SAŽETA: " & _SazetaDeklaracija.BrojDokumenta & ", " & _SazetaDeklaracija.Pozicija & ", " & _SazetaDeklaracija.Opis
        Me.Tag = _SazetaDeklaracija.BrojDokumenta
    End Sub
    Private Sub StampajDeklaraciju()
        If _SazetaDeklaracija.TipDokumenta = Logistic.Documents.TipDokumenta.VirtuelniDokument Then
            MessageBox.Show("Štampati možete samo lokalne dokumente!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Printing always saves first and stops if the save fails, so only saved data is printed.
        If SnimiDeklaraciju() = False Then Exit Sub
        Dim ts As String
        Dim rm As frmIzborPodesavanjeStampa
        Dim rp As frmStampa
        Dim pzs As Logistic.Documents.PoljaZaStampuCollection
        Dim sd As clsStampaDokumenta
        Try

            ts = ""
            ' The footer text is built in R12P3 so it is both shown on the form and collected
            ' below. With only StampajPoziciju on, the text is four spaces followed by the
            ' position.
            If _Shared.OsnovnaPodesavanja.PotpisujKorisnika = True Then ts = _Shared.UlogovaniKorisnik.ImePrezime
            If _Shared.OsnovnaPodesavanja.StampajPoziciju = True Then ts = ts & "    " & _SazetaDeklaracija.Pozicija
            R12P3.Text = ts
            rm = New frmIzborPodesavanjeStampa(3)
            If rm.ShowDialog = Windows.Forms.DialogResult.OK Then
                rp = New frmStampa
                pzs = New Logistic.Documents.PoljaZaStampuCollection
                For Each c As Control In pnlSazeta.Controls
                    ' Only direct children of pnlSazeta whose exact type is TextBoxEx are
                    ' collected; derived types and nested controls are skipped.
                    If c.GetType Is GetType(Logistic.Controls.TextBoxEx) Then
                        Select Case c.Name
                            ' Per-entry fields are left out of the field list, so each printed
                            ' field is keyed by its control name and holds document-level data
                            ' only.
                            Case R7P1.Name, R8P1.Name, R8P2.Name, R9P1.Name, R9P2.Name, R9P3.Name, R10P1.Name,
                                    R11P1.Name, R11P2.Name, R11P3.Name, R11P4.Name, R11P5.Name, RBP1.Name, MRN.Name

                            Case Else
                                pzs.Add(New Logistic.Documents.clsPoljeZaStampu(c.Name, c.Text))
                        End Select
                    End If
                Next
                pzs.Add(New Logistic.Documents.clsPoljeZaStampu("BrojDokumenta", _SazetaDeklaracija.BrojDokumenta))
                pzs.Add(New Logistic.Documents.clsPoljeZaStampu("PIB", _Shared.OsnovnaPodesavanja.PIBPreduzeca))
                ' The control number is added only when EPDStatus is 3 or 13.
                If _SazetaDeklaracija.EPDStatus = 3 Or _SazetaDeklaracija.EPDStatus = 13 Then
                    pzs.Add(New Logistic.Documents.clsPoljeZaStampu("KontrolniBroj", GenerisiKontrolniBroj))
                End If
                sd = New clsStampaDokumenta(_SazetaDeklaracija, pzs, rm.Stampac, rm.PodesavanjeID)
                rp.StampaDokumenta = sd
                rp.ShowDialog()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    Private Sub StampajBarkod()
        Try
            ' A new PrintDocument is created for each print and disposed afterwards, so the
            ' PrintPage handler added below never accumulates on one instance. Margins are in
            ' hundredths of an inch.
            prnDok1 = New PrintDocument
            prnDok1.DefaultPageSettings.Margins.Right = 40
            prnDok1.DefaultPageSettings.Margins.Left = 40
            prnDok1.DefaultPageSettings.Margins.Bottom = 40
            prnDok1.DefaultPageSettings.Margins.Top = 40

            Dim r As frmStampaTabele
            AddHandler prnDok1.PrintPage, AddressOf StampajBarkodIzvrsna
            r = New frmStampaTabele
            r.Document = prnDok1
            r.ShowDialog()
            r.Dispose()
            prnDok1.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub StampajBarkodIzvrsna(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim drawFont As New Font("Arial", 14, FontStyle.Bold)
        Dim centerFormat As New StringFormat()
        Dim drawBrush As New SolidBrush(Color.Black)

        centerFormat.Alignment = StringAlignment.Center
        Dim y As Integer
        ' b is created on first use and then reused across pages and prints.
        If b Is Nothing Then b = New Barcode
        Dim KontrolniCeliBroj As String = GenerisiKontrolniBroj()
        Dim s As String = KontrolniCeliBroj
        ' The barcode payload is the control number, then PIBPreduzeca, then BrojDokumenta, joined
        ' with no separators.
        s = KontrolniCeliBroj & _Shared.OsnovnaPodesavanja.PIBPreduzeca
        s += SazetaDeklaracija.BrojDokumenta
        Dim img As Image = KreirajBarkodImage(s)
        y = b.EncodedImage.Height

        Dim Visina As Integer = 65
        ' The image is centred in a width of 840: a 500-wide image gives X = (840-500)/2 = 170,
        ' and it is drawn 65 units from the top.
        Dim X As Integer = CInt((840 - b.EncodedImage.Width) / 2)
        e.Graphics.DrawImage(img, X, Visina)
        img.Dispose()
        drawFont.Dispose()
        centerFormat.Dispose()
        drawBrush.Dispose()

    End Sub

    Private Function KreirajBarkodImage(ByVal kontrolniBroj As String) As Image
        Dim w As Integer = 500
        Dim h As Integer = 150
        ' The result is always CODE128 with the text label included, 500 by 150, black bars on
        ' white.
        Dim t As BarcodeLib.TYPE = TYPE.UNSPECIFIED
        t = TYPE.CODE128
        Try
            If t <> TYPE.UNSPECIFIED Then
                b.IncludeLabel = True
                Return b.Encode(t, kontrolniBroj, Color.Black, Color.White, w, h)
            End If
        Catch ex As Exception
            ' On an encoding error the message is shown and the function ends without a Return, so
            ' it yields Nothing.
            MessageBox.Show(ex.Message)
        End Try
    End Function
#End Region

End Class
