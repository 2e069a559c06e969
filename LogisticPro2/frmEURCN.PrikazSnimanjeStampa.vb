' Binds a clsEURCN document to a panel of TextBoxEx fields, keeps the two in step, saves
' automatically on a timer, and handles copying and printing. Setting EURCN saves the document and
' sets the caption. It then fills the boxes through PrikaziEURCN while _Ucitavanje is true, so
' EURCN_TextChanged ignores those writes. After that, each user edit copies the box text into the
' matching RUB property and sets NijeSnimljen, which swaps the status icon. The timer tick saves
' only while that mark is set. Inicijalizacija creates the timer and icons that saving and the
' status label rely on, so it has to run before the first save.
Imports Logistic.Biznis.clsPoljeOpis
Imports Logistic.Biznis
Imports Logistic.User
Imports Logistic.Documents
Imports Logistic.Controls

Partial Public Class frmEURCN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Setting this stamps the logged-in user and saves at once. It then builds the caption and
    ''' Tag, fills the fields, and adapts the form to Postupak. The save runs before the caption is
    ''' built, so the caption shows whatever BrojDokumenta holds after SnimiEURCN.
    ''' </summary>
    Public Property EURCN() As clsEURCN
        Get
            Return _EURCN
        End Get
        Set(value As clsEURCN)
            _EURCN = value

            _EURCN.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            SnimiEURCN()

            Me.Text = "EURCN: " + _EURCN.BrojDokumenta + ", " + _EURCN.Pozicija + ", " + _EURCN.Opis
            Me.Tag = _EURCN.BrojDokumenta

            PrikaziEURCN()

            'Podesavanje obrasca i kontrola
            PodesiObrazacZaPostupak(_EURCN.Postupak)

        End Set
    End Property

    ''' <summary>
    ''' True means there are edits not yet saved. The setter keeps the status label's icon in step,
    ''' showing the warning icon while true. TimerSnimanjeTick reads the backing field directly
    ''' because it only needs the value.
    ''' </summary>
    Private Property NijeSnimljen() As Boolean
        Get
            Return _nijeSnimljen
        End Get
        Set(value As Boolean)
            _nijeSnimljen = value
            If (_nijeSnimljen) Then
                lblStatusSnimanja.Image = _IkonaNijeSnimljen
            Else
                lblStatusSnimanja.Image = _IkonaSnimanje
            End If
        End Set
    End Property

    ''' <summary>
    ''' The timer is created and its Tick hooked only once, so calling this again never adds a
    ''' second handler. The icons are reloaded and the interval reset on each call.
    ''' </summary>
    Private Sub Inicijalizacija()

        If _timerSnimanje Is Nothing Then
            _timerSnimanje = New Timer
            AddHandler _timerSnimanje.Tick, AddressOf TimerSnimanjeTick
        End If

        Dim _assembly As Reflection.Assembly = Reflection.Assembly.GetAssembly(Me.[GetType]())
        ' The resource name is the assembly name plus the file name, so for an assembly named X
        ' the lookup is X.disk_blue_ok.ico. The image is copied into a new 16x16 Bitmap so the
        ' stream and source image can be disposed here.
        Using _stream As System.IO.Stream = _assembly.GetManifestResourceStream(_assembly.GetName().Name + ".disk_blue_ok.ico"), _image As Image = Image.FromStream(_stream)
            _IkonaSnimanje = New Bitmap(_image, 16, 16)
        End Using
        Using _stream As System.IO.Stream = _assembly.GetManifestResourceStream(_assembly.GetName().Name + ".disk_blue_warning.ico"), _image As Image = Image.FromStream(_stream)
            _IkonaNijeSnimljen = New Bitmap(_image, 16, 16)
        End Using

        ' SnimanjeInterval is read as seconds and Timer.Interval takes milliseconds, so a setting
        ' of 30 becomes 30000. Timer.Interval rejects values below 1, so a setting of 0 raises an
        ' error here.
        _timerSnimanje.Interval = _Shared.OsnovnaPodesavanja.SnimanjeInterval * 1000
        ' Starts with the document marked saved, so the first ticks do nothing until the user
        ' edits a field.
        NijeSnimljen = False
        _timerSnimanje.Start()

    End Sub

    ''' <summary>
    ''' Centres pnlEURCN inside pnlOsnova, leaving 18 pixels for the vertical scroll bar. For
    ''' example, an outer width of 1000 and an inner width of 800 give (1000-18-800)/2 = 91. When
    ''' the margin would be under 4, or the panel would not fit, it is pinned at 1.
    ''' </summary>
    Private Sub PodesiPozicijuPanela()

        'Horizontalna pozicija
        Dim leftMargin As Integer = CInt((pnlOsnova.Width - 18 - pnlEURCN.Width) / 2)
        If leftMargin < 4 Or leftMargin + pnlEURCN.Width + 18 > pnlOsnova.Width Then
            pnlEURCN.Left = 1
        Else
            pnlEURCN.Left = leftMargin
        End If

        ' Turning AutoScroll off and on again makes the outer panel recompute its scroll range
        ' after the inner panel has moved.
        pnlOsnova.AutoScroll = False
        pnlOsnova.AutoScroll = True

    End Sub

    Private Sub pnlOsnova_Resize(sender As Object, e As EventArgs) Handles pnlOsnova.Resize

        PodesiPozicijuPanela()

    End Sub

    ''' <summary>
    ''' Does nothing while there are no pending edits, so an idle form is not rewritten on every
    ''' tick.
    ''' </summary>
    Private Sub TimerSnimanjeTick(sender As Object, e As EventArgs)

        If (_nijeSnimljen = False) Then Exit Sub

        SnimiEURCN()

    End Sub

    ''' <summary>
    ''' Copies each RUB property into the box whose name matches its row and position. _Ucitavanje
    ''' stays true for the whole fill so the TextChanged handler neither marks the form unsaved nor
    ''' writes values back.
    ''' </summary>
    Private Sub PrikaziEURCN()

        _Ucitavanje = True
        pnlEURCNBis.Hide()
        pnlEURCN.Show()
        pnlEURCN.BringToFront()

        R0P1.Text = _EURCN.RUB0P1
        R1P1.Text = _EURCN.RUB1P1
        R1P2.Text = _EURCN.RUB1P2
        R1P3.Text = _EURCN.RUB1P3
        R2P1.Text = _EURCN.RUB2P1
        R2P2.Text = _EURCN.RUB2P2
        R2P3.Text = _EURCN.RUB2P3
        R3P1.Text = _EURCN.RUB3P1
        R3P2.Text = _EURCN.RUB3P2
        R3P3.Text = _EURCN.RUB3P3
        R3P4.Text = _EURCN.RUB3P4
        R3P5.Text = _EURCN.RUB3P5
        R3P11.Text = _EURCN.RUB3P11
        R3P12.Text = _EURCN.RUB3P12
        R3P13.Text = _EURCN.RUB3P13
        R3P14.Text = _EURCN.RUB3P14
        R3P15.Text = _EURCN.RUB3P15
        R4P1.Text = _EURCN.RUB4P1
        R4P2.Text = _EURCN.RUB4P2
        R4P3.Text = _EURCN.RUB4P3
        R4P4.Text = _EURCN.RUB4P4
        R5P1.Text = _EURCN.RUB5P1
        R5P2.Text = _EURCN.RUB5P2
        R5P3.Text = _EURCN.RUB5P3
        R5P4.Text = _EURCN.RUB5P4
        R5P5.Text = _EURCN.RUB5P5
        R5P6.Text = _EURCN.RUB5P6
        R6P1.Text = _EURCN.RUB6P1
        R7P1.Text = _EURCN.RUB7P1
        R8P1.Text = _EURCN.RUB8P1
        R9P1.Text = _EURCN.RUB9P1
        R10P1.Text = _EURCN.RUB10P1
        R11P1.Text = _EURCN.RUB11P1
        R12P1.Text = _EURCN.RUB12P1
        R13P1.Text = _EURCN.RUB13P1
        R13P2.Text = _EURCN.RUB13P2
        R13P3.Text = _EURCN.RUB13P3
        R13P4.Text = _EURCN.RUB13P4
        R13P5.Text = _EURCN.RUB13P5
        R14P1.Text = _EURCN.RUB14P1
        R14P2.Text = _EURCN.RUB14P2
        R14P3.Text = _EURCN.RUB14P3
        R14P4.Text = _EURCN.RUB14P4
        R14P5.Text = _EURCN.RUB14P5
        R14P6.Text = _EURCN.RUB14P6
        R14P7.Text = _EURCN.RUB14P7
        ' Resets the index to -1 and lets PodesiNavigaciju act on it while the loading flag is
        ' still set, so any text it changes is not treated as an edit.
        _EURCNBISNDX = -1 : PodesiNavigaciju()

        _Ucitavanje = False

    End Sub

    ''' <summary>
    ''' Hands the whole document to clsEURCNUser for storage. The unsaved mark is cleared only when
    ''' that call returns without throwing.
    ''' </summary>
    Private Sub SnimiEURCN()

        Dim user As New clsEURCNUser

        Try
            ' Stopping and restarting around the save restarts the countdown, so the next
            ' automatic save comes a full interval after this one. If saving throws, the error is
            ' shown, the unsaved mark stays and the timer is started again for the next try.
            _timerSnimanje.Stop()

            user.SnimiEURCN(_EURCN)

            NijeSnimljen = False
            _timerSnimanje.Start()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The null check is needed because the exception may have come from Stop on a timer
            ' that Inicijalizacija never created.
            If _timerSnimanje IsNot Nothing Then _timerSnimanje.Start()
        End Try

    End Sub

    ''' <summary>
    ''' Turns the open document into a new one in place. After confirmation it opens frmNoviDokument
    ''' with the current description and position, and on OK it overwrites the header fields. The
    ''' RUB field values are left untouched, so they carry over into the saved copy.
    ''' </summary>
    Private Sub KopirajEURCN()

        If (MessageBox.Show("Da li ste sigurni da želite da kopirate dokument?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
            Exit Sub
        End If

        Dim _novi As New frmNoviDokument
        ' The job type is fixed to 11 and locked, so VrstaDokumentaZaPosao below is always called
        ' with 11.
        _novi.cmbPosaoVrsta.SelectedValue = 11 ' za eurcn
        _novi.cmbPosaoVrsta.Enabled = False
        _novi.Text = "KOPIRANJE DOKUMENTA"
        _novi.lblNaslov.Text = "Kopiranje dokumenta"
        _novi.txtOpis.Text = _EURCN.Opis
        _novi.txtPozicija.Text = _EURCN.Pozicija

        If (_novi.ShowDialog = DialogResult.OK) Then

            With _EURCN
                .Opis = _novi.txtOpis.Text
                .Pozicija = _novi.txtPozicija.Text
                .Postupak = CInt(_novi.cmbPostupak.SelectedValue)
                .KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
                .OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
                .VrstaDokumentaID = _Shared.Sifarnici.VrstaDokumentaZaPosao(CInt(_novi.cmbPosaoVrsta.SelectedValue))
                .TipDokumenta = Logistic.Documents.TipDokumenta.Eurcn
                .Datum = Date.Now
                ' The number is cleared before saving, and the caption below is rebuilt from
                ' whatever number the document holds after SnimiEURCN.
                .BrojDokumenta = ""
            End With

        Else
            Exit Sub
        End If

        ' This runs only when the dialog was confirmed.
        SnimiEURCN()

        Me.Text = "EURCN: " + _EURCN.BrojDokumenta + ", " + _EURCN.Pozicija + ", " + _EURCN.Opis
        Me.Tag = _EURCN.BrojDokumenta

    End Sub

    Private Sub StampajDokument()

        StampajEURCN()

    End Sub

    ''' <summary>
    ''' Asks for printer settings from a dialog constructed with 15. On OK it passes name and text
    ''' pairs of the fields, together with the document, the chosen printer and the settings ID, to
    ''' clsStampaDokumenta, which frmStampa then shows.
    ''' </summary>
    Private Sub StampajEURCN()

        Dim _frmPodesavanje As New frmIzborPodesavanjeStampa(15)
        If _frmPodesavanje.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            Dim _frmStampa As New frmStampa
            Dim _polja As New PoljaZaStampuCollection

            'So rubrikama
            Dim c As Control
            For Each c In pnlEURCN.Controls
                ' This is an exact type match over the direct children of pnlEURCN only.
                ' Subclasses of TextBoxEx, boxes nested in child containers, and fields on
                ' pnlEURCNBis are not collected.
                If c.GetType Is GetType(TextBoxEx) Then
                    _polja.Add(New clsPoljeZaStampu(c.Name, c.Text))
                End If
            Next


            Dim _stampa As New clsStampaDokumenta(_EURCN, _polja, _frmPodesavanje.Stampac, _frmPodesavanje.PodesavanjeID)

            _frmStampa.StampaDokumenta = _stampa
            _frmStampa.ShowDialog()

        End If


    End Sub

    'Promena teksta
    Private Sub EURCN_TextChanged(sender As Object, e As EventArgs) Handles R1P1.TextChanged, R1P3.TextChanged, R1P2.TextChanged, R2P3.TextChanged, R2P2.TextChanged, R2P1.TextChanged, R0P1.TextChanged, R4P4.TextChanged, R4P3.TextChanged, R4P2.TextChanged, R4P1.TextChanged, R5P6.TextChanged, R5P5.TextChanged, R5P4.TextChanged, R5P3.TextChanged, R5P2.TextChanged, R5P1.TextChanged, R11P1.TextChanged, R10P1.TextChanged, R9P1.TextChanged, R7P1.TextChanged, R6P1.TextChanged, R13P4.TextChanged, R13P3.TextChanged, R13P1.TextChanged, R8P1.TextChanged, R13P5.TextChanged, R13P2.TextChanged, R14P7.TextChanged, R14P6.TextChanged, R14P5.TextChanged, R14P4.TextChanged, R14P3.TextChanged, R14P2.TextChanged, R14P1.TextChanged, R3P1.TextChanged, R3P15.TextChanged, R3P14.TextChanged, R3P13.TextChanged, R3P12.TextChanged, R3P11.TextChanged, R3P5.TextChanged, R3P4.TextChanged, R3P3.TextChanged, R3P2.TextChanged, R12P1.TextChanged
        ' Skipped while PrikaziEURCN is filling the boxes, so loaded values count neither as edits
        ' nor as changes to store.
        If (_Ucitavanje) Then Exit Sub

        ' CType throws if a control other than a TextBoxEx is ever attached to this handler.
        Dim txt As TextBoxEx = CType(sender, TextBoxEx)

        'Promena sadrzaja
        NijeSnimljen = True
        'Prikaz duzine
        lblDuzinaTeksta.Text = "Ch " + txt.Text.Length.ToString

        ' The sender's name picks the RUB property to update, so typing into R3P12 stores its text
        ' in RUB3P12. A box wired to this handler but missing from this Select would be marked
        ' unsaved without its text being stored.
        Select Case txt.Name
            Case R0P1.Name
                _EURCN.RUB0P1 = R0P1.Text

            Case R1P1.Name
                _EURCN.RUB1P1 = R1P1.Text
            Case R1P2.Name
                _EURCN.RUB1P2 = R1P2.Text
            Case R1P3.Name
                _EURCN.RUB1P3 = R1P3.Text
            Case R2P1.Name
                _EURCN.RUB2P1 = R2P1.Text
            Case R2P2.Name
                _EURCN.RUB2P2 = R2P2.Text
            Case R2P3.Name
                _EURCN.RUB2P3 = R2P3.Text
            Case R3P1.Name
                _EURCN.RUB3P1 = R3P1.Text
            Case R3P2.Name
                _EURCN.RUB3P2 = R3P2.Text
            Case R3P3.Name
                _EURCN.RUB3P3 = R3P3.Text
            Case R3P4.Name
                _EURCN.RUB3P4 = R3P4.Text
            Case R3P5.Name
                _EURCN.RUB3P5 = R3P5.Text
            Case R3P11.Name
                _EURCN.RUB3P11 = R3P11.Text
            Case R3P12.Name
                _EURCN.RUB3P12 = R3P12.Text
            Case R3P13.Name
                _EURCN.RUB3P13 = R3P13.Text
            Case R3P14.Name
                _EURCN.RUB3P14 = R3P14.Text
            Case R3P15.Name
                _EURCN.RUB3P15 = R3P15.Text
            Case R4P1.Name
                _EURCN.RUB4P1 = R4P1.Text
            Case R4P2.Name
                _EURCN.RUB4P2 = R4P2.Text
            Case R4P3.Name
                _EURCN.RUB4P3 = R4P3.Text
            Case R4P4.Name
                _EURCN.RUB4P4 = R4P4.Text
            Case R5P1.Name
                _EURCN.RUB5P1 = R5P1.Text
            Case R5P2.Name
                _EURCN.RUB5P2 = R5P2.Text
            Case R5P3.Name
                _EURCN.RUB5P3 = R5P3.Text
            Case R5P4.Name
                _EURCN.RUB5P4 = R5P4.Text
            Case R5P5.Name
                _EURCN.RUB5P5 = R5P5.Text
            Case R5P6.Name
                _EURCN.RUB5P6 = R5P6.Text
            Case R6P1.Name
                _EURCN.RUB6P1 = R6P1.Text
            Case R7P1.Name
                _EURCN.RUB7P1 = R7P1.Text
            Case R8P1.Name
                _EURCN.RUB8P1 = R8P1.Text
            Case R9P1.Name
                _EURCN.RUB9P1 = R9P1.Text
            Case R10P1.Name
                _EURCN.RUB10P1 = R10P1.Text
            Case R11P1.Name
                _EURCN.RUB11P1 = R11P1.Text
            Case R12P1.Name
                _EURCN.RUB12P1 = R12P1.Text
            Case R13P1.Name
                _EURCN.RUB13P1 = R13P1.Text
            Case R13P2.Name
                _EURCN.RUB13P2 = R13P2.Text
            Case R13P3.Name
                _EURCN.RUB13P3 = R13P3.Text
            Case R13P4.Name
                _EURCN.RUB13P4 = R13P4.Text
            Case R13P5.Name
                _EURCN.RUB13P5 = R13P5.Text
            Case R14P1.Name
                _EURCN.RUB14P1 = R14P1.Text
            Case R14P2.Name
                _EURCN.RUB14P2 = R14P2.Text
            Case R14P3.Name
                _EURCN.RUB14P3 = R14P3.Text
            Case R14P4.Name
                _EURCN.RUB14P4 = R14P4.Text
            Case R14P5.Name
                _EURCN.RUB14P5 = R14P5.Text
            Case R14P6.Name
                _EURCN.RUB14P6 = R14P6.Text
            Case R14P7.Name
                _EURCN.RUB14P7 = R14P7.Text
        End Select

    End Sub

    ''' <summary>
    ''' Shows the box's name, the status message from the clsPoljeOpis held in its Tag, and the text
    ''' length. For fields with an F4 helper it also appends the hint. The Tag must hold a
    ''' clsPoljeOpis, because reading StatusnaPoruka from an empty Tag throws.
    ''' </summary>
    Private Sub EURCN_Enter(sender As Object, e As EventArgs) Handles R1P1.Enter, R1P3.Enter, R1P2.Enter, R2P3.Enter, R2P2.Enter, R2P1.Enter, R0P1.Enter, R4P4.Enter, R4P3.Enter, R4P2.Enter, R4P1.Enter, R5P6.Enter, R5P5.Enter, R5P4.Enter, R5P3.Enter, R5P2.Enter, R5P1.Enter, R11P1.Enter, R10P1.Enter, R9P1.Enter, R7P1.Enter, R6P1.Enter, R13P4.Enter, R13P3.Enter, R13P1.Enter, R8P1.Enter, R13P5.Enter, R13P2.Enter, R14P7.Enter, R14P6.Enter, R14P5.Enter, R14P4.Enter, R14P3.Enter, R14P2.Enter, R14P1.Enter, R3P1.Enter, R3P15.Enter, R3P14.Enter, R3P13.Enter, R3P12.Enter, R3P11.Enter, R3P5.Enter, R3P4.Enter, R3P3.Enter, R3P2.Enter, R12P1.Enter

        Dim txt As TextBoxEx = CType(sender, TextBoxEx)
        Dim _poljeOpis As clsPoljeOpis = CType(txt.Tag, clsPoljeOpis)

        lblOznakaRubrike.Text = txt.Name
        lblStatusnaPoruka.Text = _poljeOpis.StatusnaPoruka
        'Prikaz duzine
        lblDuzinaTeksta.Text = "Ch " + txt.Text.Length.ToString

        Select Case txt.Name
            Case R1P1.Name, R1P2.Name, R1P3.Name, R2P1.Name, R2P2.Name, R2P3.Name

                ' A blank or whitespace-only message is replaced by the hint alone. Otherwise a
                ' message X becomes "X    (F4) - Adresar", with four spaces as separator; the
                ' other two cases below follow the same rule.
                If (lblStatusnaPoruka.Text.Trim = "") Then
                    lblStatusnaPoruka.Text = "(F4) - Adresar"
                Else
                    lblStatusnaPoruka.Text += "    (F4) - Adresar"
                End If

            Case R14P6.Name, R13P3.Name

                If (lblStatusnaPoruka.Text.Trim = "") Then
                    lblStatusnaPoruka.Text = "(F4) - Ime i prezime"
                Else
                    lblStatusnaPoruka.Text += "    (F4) - Ime i prezime"
                End If


            Case R14P7.Name, R13P4.Name

                If (lblStatusnaPoruka.Text.Trim = "") Then
                    lblStatusnaPoruka.Text = "(F4) - Datum"
                Else
                    lblStatusnaPoruka.Text += "    (F4) - Datum"
                End If

        End Select

    End Sub

End Class
