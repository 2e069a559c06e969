' Shows and edits a shipment list document made of up to 999 pages, one page at a time, in fifteen
' text fields. The ListaSpisakPosiljke setter loads the collection, saves it once and shows the
' first page. From then on, edits are copied into the current page and the page is flagged
' unsaved. A timer then saves the whole collection on its next tick. Adding or removing a page
' saves at once through the collection's events, and a failed save undoes that add or remove. The
' _Ucitavanje, _SPNDX and _nijeSnimljen fields tie display, editing and saving together.
Imports Logistic.Documents
Imports Logistic.User

Public Class frmSpisakPosiljke


#Region "Propretors"
    ''' <summary>
    ''' WithEvents lets the ItemAdded and ItemRemoved handlers below fire whenever a page is added
    ''' to or removed from this collection.
    ''' </summary>
    Dim WithEvents _ListaSpisakPosiljke As SpisakPosiljkeCollection
    ''' <summary>
    ''' The timer drives the periodic save. Its tick saves only when _nijeSnimljen is set.
    ''' </summary>
    Dim _timerSnimanje As Timer
    ''' <summary>
    ''' Set through the NijeSnimljen property so that the status icon always follows the flag.
    ''' </summary>
    Dim _nijeSnimljen As Boolean = False
    ''' <summary>
    ''' Zero-based index of the page on screen. Rubrika_TextChanged writes into this page, and
    ''' printing and navigation read from it.
    ''' </summary>
    Dim _SPNDX As Integer = 0
    ''' <summary>
    ''' Set when an add or remove has to be rolled back after a failed save. The next add or remove
    ''' handler then clears it and skips saving, so the rollback itself is not saved.
    ''' </summary>
    Dim _greskasnimanje As Boolean = False
    ''' <summary>
    ''' True while PrikaziSpisakPosiljke fills the fields, so TextChanged does not copy values back
    ''' into the collection.
    ''' </summary>
    Dim _Ucitavanje As Boolean = False
    Dim _IkonaSnimanje As Bitmap
    Dim _IkonaNijeSnimljen As Bitmap
    ''' <summary>
    ''' The field that F5 in the page counter returns focus to. Only UnosBrojaBISObrasca sets it.
    ''' </summary>
    Dim _poljeuFokusu As Logistic.Controls.TextBoxEx
#End Region

    Public Sub New()
        InitializeComponent()
        ' Must come after InitializeComponent, because setting NijeSnimljen touches
        ' lblStatusSnimanja.
        Inicijalizacija()
    End Sub

#Region "Properties"


    ''' <summary>
    ''' Setting this is the entry point for the form. The collection must hold at least one page,
    ''' because the caption and the first display read item 0.
    ''' </summary>
    Public Property ListaSpisakPosiljke() As SpisakPosiljkeCollection
        Get
            Return _ListaSpisakPosiljke
        End Get
        Set(ByVal value As SpisakPosiljkeCollection)

            _ListaSpisakPosiljke = value
            ' upisivanje id korisnika na tekuci dokument
            For Each sp As clsSpisakPosiljke In _ListaSpisakPosiljke
                sp.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            Next
            'snimanje dokumenta
            SnimiSpisakPosiljke()
            'promena caption na formi
            Me.Text = "SPISAK POŠILJKE: " & _ListaSpisakPosiljke(0).BrojDokumenta & ", " & _ListaSpisakPosiljke(0).Opis
            PrikaziSpisakPosiljke(0)
            'podesavanje strelica za navigaciju
            PodesiDugmadZaNavigaciju()
        End Set
    End Property

    ''' <summary>
    ''' Reading returns the flag. Writing also swaps the status label icon between the warning and
    ''' the saved disk icon.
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

#Region "Methods"

    ''' <summary>
    ''' Creates the save timer once and loads both status icons from embedded resources. It then
    ''' starts autosaving.
    ''' </summary>
    Private Sub Inicijalizacija()

        If _timerSnimanje Is Nothing Then
            _timerSnimanje = New Timer
            AddHandler _timerSnimanje.Tick, AddressOf TimerSnimanjeTick
        End If
        Dim _assembly As Reflection.Assembly = Reflection.Assembly.GetAssembly(Me.GetType)

        Dim imgTmp As Image
        ' Each resource name is the assembly name plus the file name. The icon is copied into a
        ' 16x16 Bitmap, so the temporary image can be disposed right away.
        Using s1 As IO.Stream = _assembly.GetManifestResourceStream(_assembly.GetName.Name & ".disk_blue_ok.ico")
            imgTmp = Image.FromStream(s1)
            _IkonaSnimanje = New Bitmap(imgTmp, 16, 16)
            imgTmp.Dispose()
        End Using
        Using s2 As IO.Stream = _assembly.GetManifestResourceStream(_assembly.GetName.Name & ".disk_blue_warning.ico")
            imgTmp = Image.FromStream(s2)
            _IkonaNijeSnimljen = New Bitmap(imgTmp, 16, 16)
            imgTmp.Dispose()
        End Using

        ' The setting is in seconds and the timer uses milliseconds. For example, 30 becomes
        ' 30000.
        _timerSnimanje.Interval = _Shared.OsnovnaPodesavanja.SnimanjeInterval * 1000
        NijeSnimljen = False
        _timerSnimanje.Start()
    End Sub

    ''' <summary>
    ''' Centres pnlSP inside pnlOsnova with 18 pixels held back. For example, widths 800 and 600
    ''' give (800-18-600)/2 = 91, so Left is 91. With an outer width of 610 the result is -4, below
    ''' 4, so the panel goes to Left 1.
    ''' </summary>
    Private Sub PodesiPozicijuPanela()
        Dim RasClan1 As Integer = (pnlOsnova.Width - 18 - pnlSP.Width) / 2

        If RasClan1 < 4 Or RasClan1 + pnlSP.Width + 18 > pnlOsnova.Width Then
            pnlSP.Left = 1
        Else
            pnlSP.Left = RasClan1
        End If

        ' Turning AutoScroll off and on again makes the panel recompute its scroll area after the
        ' move.
        pnlOsnova.AutoScroll = False
        pnlOsnova.AutoScroll = True
    End Sub

    ''' <summary>
    ''' Enables or disables First/Previous and Next/Last from _SPNDX. With a single page both tests
    ''' hold, so all four buttons are disabled.
    ''' </summary>
    Private Sub PodesiDugmadZaNavigaciju()
        If _SPNDX = 0 Then
            cmdPrethodni.Enabled = False
            cmdPrvi.Enabled = False
        Else
            cmdPrethodni.Enabled = True
            cmdPrvi.Enabled = True
        End If

        If _SPNDX = _ListaSpisakPosiljke.Count - 1 Then
            cmdSledeci.Enabled = False
            cmdPoslednji.Enabled = False
        Else
            cmdSledeci.Enabled = True
            cmdPoslednji.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Re-centres the inner panel every time the outer panel changes size.
    ''' </summary>
    Private Sub pnlOsnova_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlOsnova.Resize
        PodesiPozicijuPanela()
    End Sub

    ''' <summary>
    ''' An autosave runs only if something changed since the last successful save.
    ''' </summary>
    Private Sub TimerSnimanjeTick(ByVal sender As Object, ByVal e As System.EventArgs)
        If _nijeSnimljen Then
            SnimiSpisakPosiljke()
        End If
    End Sub

    ''' <summary>
    ''' Selects the whole page counter so a new page number can be typed over it. It also remembers
    ''' which field F5 should return to.
    ''' </summary>
    Private Sub UnosBrojaBISObrasca(ByVal PoljeUFokusu As Logistic.Controls.TextBoxEx)

        txtBrojBIS.Focus()
        txtBrojBIS.SelectAll()
        _poljeuFokusu = PoljeUFokusu

    End Sub

    ''' <summary>
    ''' Copies the 15 fields of page ndx into the text boxes. _Ucitavanje is needed because _SPNDX
    ''' still points at the old page while the boxes are filled. Without it, TextChanged would write
    ''' the new page's values into the old page.
    ''' </summary>
    Private Sub PrikaziSpisakPosiljke(ByVal ndx As Integer)
        _Ucitavanje = True


        R1P1.Text = _ListaSpisakPosiljke(ndx).RUB1P1
        R1P2.Text = _ListaSpisakPosiljke(ndx).RUB1P2
        R1P3.Text = _ListaSpisakPosiljke(ndx).RUB1P3
        R1P4.Text = _ListaSpisakPosiljke(ndx).RUB1P4
        R1P5.Text = _ListaSpisakPosiljke(ndx).RUB1P5
        R1P6.Text = _ListaSpisakPosiljke(ndx).RUB1P6
        R1P7.Text = _ListaSpisakPosiljke(ndx).RUB1P7
        R2P1.Text = _ListaSpisakPosiljke(ndx).RUB2P1
        R3P1.Text = _ListaSpisakPosiljke(ndx).RUB3P1
        R4P1.Text = _ListaSpisakPosiljke(ndx).RUB4P1
        R5P1.Text = _ListaSpisakPosiljke(ndx).RUB5P1
        R6P1.Text = _ListaSpisakPosiljke(ndx).RUB6P1
        R7P1.Text = _ListaSpisakPosiljke(ndx).RUB7P1
        R7P2.Text = _ListaSpisakPosiljke(ndx).RUB7P2
        R7P3.Text = _ListaSpisakPosiljke(ndx).RUB7P3

        _Ucitavanje = False
        _SPNDX = ndx
        PodesiDugmadZaNavigaciju()
        ' The counter is one-based. For example, index 2 of 5 pages shows "3 od 5".
        txtBrojBIS.Text = _SPNDX + 1 & " od " & _ListaSpisakPosiljke.Count.ToString

    End Sub

    ''' <summary>
    ''' Saves the whole collection, not just the page on screen. A successful save clears the
    ''' unsaved flag and icon.
    ''' </summary>
    Private Sub SnimiSpisakPosiljke()
        Dim _SpisakPosiljkeUser As New clsSpisakPosiljkeUser
        Try
            ' The timer is stopped for the length of the save. On failure the page stays marked
            ' unsaved and the timer starts again, so the next tick tries again.
            _timerSnimanje.Stop()
            _SpisakPosiljkeUser.SnimiSpisakPosiljke(_ListaSpisakPosiljke)

            NijeSnimljen = False
            _timerSnimanje.Start()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If _timerSnimanje IsNot Nothing Then _timerSnimanje.Start()
        End Try

    End Sub

    ''' <summary>
    ''' Asks for print settings, then prints the page on screen. The values are read from the text
    ''' boxes in pnlSP, not from the page object.
    ''' </summary>
    Private Sub StampajSpisakPosiljke()

        Dim frmPodesavanja As New frmIzborPodesavanjeStampa(7)
        If frmPodesavanja.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim formaZaStampu As New frmStampa
            Dim Polja As New PoljaZaStampuCollection


            'popunjavanje izvestaja
            For Each c As Control In pnlSP.Controls
                ' The exact type is compared, so only TextBoxEx controls placed directly in pnlSP
                ' are printed. Nested controls and subclasses are left out.
                If c.GetType Is GetType(Logistic.Controls.TextBoxEx) Then
                    Polja.Add(New clsPoljeZaStampu(c.Name, c.Text))
                End If
            Next
            Dim Sdok As New clsStampaDokumenta(_ListaSpisakPosiljke(_SPNDX), Polja, frmPodesavanja.Stampac, frmPodesavanja.PodesavanjeID)
            formaZaStampu.StampaDokumenta = Sdok
            formaZaStampu.ShowDialog()
            formaZaStampu.Dispose()
        End If
        frmPodesavanja.Dispose()


    End Sub


    ''' <summary>
    ''' Appends a page that copies number, original number, description and position from the first
    ''' page. It then shows the new page.
    ''' </summary>
    Private Sub DodajNovuStranu()

        If _ListaSpisakPosiljke.Count = 999 Then
            MessageBox.Show("Nemožete dodati više od 999 strana!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim Sl As New clsSpisakPosiljke
        ' The page number is one-based and follows the count. A list of 3 pages gets page 4.
        Sl.RedniBroj = _ListaSpisakPosiljke.Count + 1
        Sl.BrojDokumenta = _ListaSpisakPosiljke(0).BrojDokumenta
        Sl.BrojOriginalDokumenta = _ListaSpisakPosiljke(0).BrojOriginalDokumenta
        Sl.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
        Sl.Opis = _ListaSpisakPosiljke(0).Opis
        Sl.OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
        Sl.Pozicija = _ListaSpisakPosiljke(0).Pozicija
        Sl.TipDokumenta = TipDokumenta.Finansijski
        Sl.VrstaDokumentaID = 4
        Sl.Datum = Date.Now
        ' Adding raises ItemAdded, which saves at once. If that save fails, the handler removes
        ' the page again, and the Count-1 below then points at the previous last page.
        _ListaSpisakPosiljke.Add(Sl)
        PrikaziSpisakPosiljke(_ListaSpisakPosiljke.Count - 1)
    End Sub


    ''' <summary>
    ''' Always removes the last page, whatever page is shown, after the user confirms. The only page
    ''' of a list can't be removed.
    ''' </summary>
    Private Sub ObrisiStranu()

        If MessageBox.Show("Da li ste sigurni da želite da obrišete poslednju stranu spiska?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        If _ListaSpisakPosiljke.Count = 1 Then
            MessageBox.Show("Ne možete obrisati jedinu stranu spiska pošiljke!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Steps back first when the last page is on screen, so _SPNDX still points at a page that
        ' exists after the removal.
        If _SPNDX = _ListaSpisakPosiljke.Count - 1 Then
            'ako dokument koji se nalazi u prikazu treba da bude obrisan
            'onda je potrebno da se prvo prikazu neki postojeci dokument ili ako je jedini dokument ostavi se prazan dokument u prikazu
            PrikaziPrethodni()
        End If
        ' Removal raises ItemRemoved, which saves the shortened list at once.
        _ListaSpisakPosiljke.RemoveAt(_ListaSpisakPosiljke.Count - 1)


        PodesiDugmadZaNavigaciju()
        ' Refreshes the counter because the page count went down while the shown page may be
        ' unchanged.
        txtBrojBIS.Text = _SPNDX + 1 & " od " & _ListaSpisakPosiljke.Count.ToString

    End Sub

    ''' <summary>
    ''' Does nothing on the first page, so the index never goes below zero.
    ''' </summary>
    Private Sub PrikaziPrethodni()
        If _SPNDX = 0 Then
            Exit Sub
        End If
        PrikaziSpisakPosiljke(_SPNDX - 1)
    End Sub

    ''' <summary>
    ''' Does nothing on the last page, so the index never goes past Count-1.
    ''' </summary>
    Private Sub PrikaziSledeci()
        If _SPNDX = _ListaSpisakPosiljke.Count - 1 Then
            Exit Sub
        End If
        PrikaziSpisakPosiljke(_SPNDX + 1)
    End Sub

    Private Sub PrikaziPrvi()
        PrikaziSpisakPosiljke(0)
    End Sub

    Private Sub PrikaziPoslednji()
        PrikaziSpisakPosiljke(_ListaSpisakPosiljke.Count - 1)
    End Sub

#End Region

#Region "Events"

    ''' <summary>
    ''' The timer is stopped so no autosave runs while the question is shown. "Yes" saves, and a
    ''' failed save keeps the form open because the flag is still set. "No" closes without saving.
    ''' "Cancel" restarts the timer and stays open.
    ''' </summary>
    Private Sub frmSpisakPosiljke_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        _timerSnimanje.Stop()
        If NijeSnimljen Then
            Select Case MessageBox.Show("Da li želite da snimite napravljene izmene?", "Potvrdi", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                    SnimiSpisakPosiljke()
                    If NijeSnimljen Then
                        e.Cancel = True
                    End If
                Case Windows.Forms.DialogResult.Cancel
                    _timerSnimanje.Start()
                    e.Cancel = True
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Any of the 15 fields changing copies all 15 into the current page and marks it unsaved. The
    ''' actual save waits for the next timer tick.
    ''' </summary>
    Private Sub Rubrika_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
 R1P1.TextChanged, R1P2.TextChanged, _
R1P3.TextChanged, R1P4.TextChanged, R1P5.TextChanged, _
R1P6.TextChanged, R1P7.TextChanged, R2P1.TextChanged, _
R3P1.TextChanged, R4P1.TextChanged, R5P1.TextChanged, _
R6P1.TextChanged, R7P1.TextChanged, R7P2.TextChanged, R7P3.TextChanged


        ' Skips the writes made by PrikaziSpisakPosiljke while it loads a page.
        If _Ucitavanje Then Exit Sub

        _ListaSpisakPosiljke.Item(_SPNDX).RUB1P1 = R1P1.Text
        _ListaSpisakPosiljke.Item(_SPNDX).RUB1P2 = R1P2.Text
        _ListaSpisakPosiljke.Item(_SPNDX).RUB1P3 = R1P3.Text
        _ListaSpisakPosiljke.Item(_SPNDX).RUB1P4 = R1P4.Text
        _ListaSpisakPosiljke.Item(_SPNDX).RUB1P5 = R1P5.Text
        _ListaSpisakPosiljke.Item(_SPNDX).RUB1P6 = R1P6.Text
        _ListaSpisakPosiljke.Item(_SPNDX).RUB1P7 = R1P7.Text
        _ListaSpisakPosiljke.Item(_SPNDX).RUB2P1 = R2P1.Text
        _ListaSpisakPosiljke.Item(_SPNDX).RUB3P1 = R3P1.Text
        _ListaSpisakPosiljke.Item(_SPNDX).RUB4P1 = R4P1.Text
        _ListaSpisakPosiljke.Item(_SPNDX).RUB5P1 = R5P1.Text
        _ListaSpisakPosiljke.Item(_SPNDX).RUB6P1 = R6P1.Text
        _ListaSpisakPosiljke.Item(_SPNDX).RUB7P1 = R7P1.Text
        _ListaSpisakPosiljke.Item(_SPNDX).RUB7P2 = R7P2.Text
        _ListaSpisakPosiljke.Item(_SPNDX).RUB7P3 = R7P3.Text


        NijeSnimljen = True
    End Sub

    Private Sub Rubrika_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
      R1P1.Enter, R1P2.Enter, R1P3.Enter, R1P4.Enter, R1P5.Enter, R1P6.Enter, R1P7.Enter, R2P1.Enter, R3P1.Enter, R4P1.Enter, R5P1.Enter, R6P1.Enter, R7P1.Enter, _
       R7P2.Enter, R7P3.Enter

    End Sub

    Private Sub Rubrika_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
      R1P1.Leave, R1P2.Leave, R1P3.Leave, R1P4.Leave, R1P5.Leave, R1P6.Leave, R1P7.Leave, R2P1.Leave, R3P1.Leave, R4P1.Leave, R5P1.Leave, R6P1.Leave, R7P1.Leave, _
       R7P2.Leave, R7P3.Leave

    End Sub

    Private Sub Rubrika_Keydown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
      R1P1.KeyDown, R1P2.KeyDown, R1P3.KeyDown, R1P4.KeyDown, R1P5.KeyDown, R1P6.KeyDown, R1P7.KeyDown, R2P1.KeyDown, R3P1.KeyDown, _
      R4P1.KeyDown, R5P1.KeyDown, R6P1.KeyDown, R7P1.KeyDown, R7P2.KeyDown, R7P3.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
            Case Keys.F3
            Case Keys.F4
            Case Keys.F5
        End Select

    End Sub

    ''' <summary>
    ''' The four navigation buttons each show a page and refresh the buttons and the counter through
    ''' PrikaziSpisakPosiljke.
    ''' </summary>
    Private Sub cmdPrvi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrvi.Click
        PrikaziPrvi()
    End Sub

    Private Sub cmdPrethodni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrethodni.Click
        PrikaziPrethodni()
    End Sub

    Private Sub cmdSledeci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSledeci.Click
        PrikaziSledeci()
    End Sub

    Private Sub cmdPoslednji_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPoslednji.Click
        PrikaziPoslednji()
    End Sub

    Private Sub cmdOduzmi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOduzmi.Click
        ObrisiStranu()

    End Sub

    Private Sub cmdDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDodaj.Click
        DodajNovuStranu()
    End Sub

    ''' <summary>
    ''' Saves immediately after a page is added. If the save fails, the flag is raised and the new
    ''' page is removed, so the list matches what was last saved.
    ''' </summary>
    Private Sub _ListaSpisakPosiljke_ItemAdded(ByVal sender As Object, ByVal index As Integer) Handles _ListaSpisakPosiljke.ItemAdded
        If _greskasnimanje Then
            _greskasnimanje = False
            Exit Sub
        End If
        Dim _SpisakPosiljkeUser As New clsSpisakPosiljkeUser
        Try

            _timerSnimanje.Stop()
            _SpisakPosiljkeUser.SnimiSpisakPosiljke(_ListaSpisakPosiljke)

            NijeSnimljen = False
            _timerSnimanje.Start()

        Catch ex As Exception
            ' Set before RemoveAt, so the removal handler sees it and skips another save attempt.
            _greskasnimanje = True
            _ListaSpisakPosiljke.RemoveAt(index)
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Saves immediately after a page is removed. If the save fails, the flag is raised and a page
    ''' is put back at the same index.
    ''' </summary>
    Private Sub _ListaSpisakPosiljke_ItemRemoved(ByVal sender As Object, ByVal index As Integer) Handles _ListaSpisakPosiljke.ItemRemoved
        If _greskasnimanje Then
            _greskasnimanje = False
            Exit Sub
        End If
        Dim _SpisakPosiljkeUser As New clsSpisakPosiljkeUser
        Try

            _timerSnimanje.Stop()
            _SpisakPosiljkeUser.SnimiSpisakPosiljke(_ListaSpisakPosiljke)

            NijeSnimljen = False
            _timerSnimanje.Start()

        Catch ex As Exception
            _greskasnimanje = True
            _ListaSpisakPosiljke.Insert(index, CType(sender, clsSpisakPosiljke))
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

        End Try
    End Sub

    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        StampajSpisakPosiljke()
    End Sub

    ''' <summary>
    ''' A manual save runs even when nothing is marked unsaved.
    ''' </summary>
    Private Sub cmdSnimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSnimi.Click

        SnimiSpisakPosiljke()

    End Sub

    ''' <summary>
    ''' Left and Right page through the list and keep the counter selected for typing. Enter jumps
    ''' to the typed page number, and F5 returns to the remembered field.
    ''' </summary>
    Private Sub txtBrojBIS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBrojBIS.KeyDown
        Select Case e.KeyCode
            Case Keys.Left
                PrikaziPrethodni()
                UnosBrojaBISObrasca(R1P1)
            Case Keys.Right
                PrikaziSledeci()
                UnosBrojaBISObrasca(R1P1)
            Case Keys.Enter
                PrikaziSPZaUnetiBroj()
            Case Keys.F5
                IdiNaPoljeUFokusu()
        End Select
    End Sub

    ''' <summary>
    ''' Turns a typed one-based page number into an index. With 5 pages, "3" shows index 2 and "7"
    ''' is rejected. IsNumeric accepts "2.7", and Int truncates it to 2, which shows index 1. The
    ''' unedited counter text, such as "3 od 5", fails the numeric test.
    ''' </summary>
    Private Sub PrikaziSPZaUnetiBroj()

        If Not IsNumeric(txtBrojBIS.Text) Then
            MessageBox.Show("Nepravilno uneta vrednost!" & vbCrLf & "Možete uneti samo broj!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf Int(txtBrojBIS.Text) < 1 Or Int(txtBrojBIS.Text) > _ListaSpisakPosiljke.Count Then
            MessageBox.Show("Nepravilno uneta vrednost!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            PrikaziSpisakPosiljke(Int(txtBrojBIS.Text) - 1)
        End If

    End Sub

    ''' <summary>
    ''' Nothing happens until UnosBrojaBISObrasca has stored a field.
    ''' </summary>
    Private Sub IdiNaPoljeUFokusu()

        If _poljeuFokusu Is Nothing Then
            Exit Sub
        End If
        _poljeuFokusu.Focus()
        _poljeuFokusu.SelectAll()
    End Sub

    ''' <summary>
    ''' Removes the form from the shared list of open documents by its Tag and stops and frees the
    ''' timer. The label image is cleared before the two bitmaps are disposed, so the label never
    ''' holds a disposed image.
    ''' </summary>
    Private Sub frmSpisakPosiljke_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        _Shared.ObrisiFormuIzListeOtvornihDokumenata(Me.Tag)
        _timerSnimanje.Stop()
        _timerSnimanje.Dispose()
        lblStatusSnimanja.Image = Nothing
        _IkonaSnimanje.Dispose()
        _IkonaNijeSnimljen.Dispose()
        _ListaSpisakPosiljke = Nothing
    End Sub

    ''' <summary>
    ''' Escape closes the form through the normal Closing prompt. Ctrl+P prints the current page.
    ''' </summary>
    Private Sub frmSpisakPosiljke_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.P
                If e.Control Then
                    StampajSpisakPosiljke()
                End If
        End Select
    End Sub

#End Region


End Class
