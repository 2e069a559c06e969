' Edits one EUR document on a form with two panels: pnlEUR for the main page and pnlEURDrugaStrana
' for one extra EURBIS page. Assigning the EUR property saves the document, fills the first-page
' boxes and sets the form up for its procedure. Each edit in a first-page box copies the text into
' the matching document field and raises the unsaved flag. A timer created by Inicijalizacija
' saves on each tick while that flag is set. Printing sends the TextBoxEx values of whichever
' panel is visible, and copying rewrites the document's identity fields and saves it again.
Imports Logistic

Partial Public Class frmEUR
    Inherits System.Windows.Forms.Form

#Region "MyRegion"
#End Region

#Region "Property"

    ''' <summary>
    ''' The setter's order matters. The user id is stamped before the first save, and the caption
    ''' and Tag are built after SnimiEUR, so they show whatever BrojDokumenta the save left. Filling
    ''' the boxes in PrikaziEUR raises TextChanged for each box whose text changes, which sets
    ''' NijeSnimljen back to True and writes the same values back into the document.
    ''' </summary>
    Public Property EUR() As Documents.clsEUR
        Set(ByVal value As Documents.clsEUR)
            _EUR = value
            _EUR.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            SnimiEUR()
            Me.Text = "EUR: " & _EUR.BrojDokumenta & ", " & _EUR.Pozicija & ", " & _EUR.Opis
            Me.Tag = _EUR.BrojDokumenta
            PrikaziEUR()
            PodesiObrazacZaPostupak(_EUR.Postupak)
        End Set
        Get
            Return _EUR
        End Get
    End Property

    ''' <summary>
    ''' Wraps _nijeSnimljen so that each assignment also swaps the status label icon.
    ''' TimerSnimanjeTick reads the field directly, so reading it there changes no icon.
    ''' </summary>
    Private Property NijeSnimljen() As Boolean
        Set(ByVal value As Boolean)
            _nijeSnimljen = value
            If _nijeSnimljen = True Then
                lblStatusSnimanja.Image = _IkonaNijeSnimljen
            Else
                lblStatusSnimanja.Image = _IkonaSnimanje
            End If
        End Set
        Get
            Return _nijeSnimljen
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Must run before SnimiEUR is first called, because SnimiEUR stops and starts _timerSnimanje.
    ''' The timer is created only when it is Nothing, so a second call does not attach a second Tick
    ''' handler.
    ''' </summary>
    Private Sub Inicijalizacija()
        If _timerSnimanje Is Nothing Then
            _timerSnimanje = New Timer
            AddHandler _timerSnimanje.Tick, AddressOf TimerSnimanjeTick
        End If

        Dim Slika As Image
        Dim sm As Reflection.Assembly
        sm = Reflection.Assembly.GetAssembly(Me.GetType)

        ' The resource name is the assembly's simple name plus the icon file name. The loaded
        ' image is scaled into a new 16x16 Bitmap and then disposed, because only the copy is
        ' kept.
        Slika = Image.FromStream(sm.GetManifestResourceStream(sm.GetName.Name & ".disk_blue_ok.ico"))
        _IkonaSnimanje = New Bitmap(Slika, 16, 16)
        Slika.Dispose()

        Slika = Image.FromStream(sm.GetManifestResourceStream(sm.GetName.Name & ".disk_blue_warning.ico"))
        _IkonaNijeSnimljen = New Bitmap(Slika, 16, 16)
        Slika.Dispose()

        ' SnimanjeInterval is in seconds and Interval is in milliseconds, so a setting of 30 gives
        ' 30000.
        _timerSnimanje.Interval = _Shared.OsnovnaPodesavanja.SnimanjeInterval * 1000
        NijeSnimljen = False
        _timerSnimanje.Start()
    End Sub

    Private Sub PodesiPozicijuPanela()
        Dim Levo As Integer
        ' Centres pnlEUR in pnlOsnova after reserving 18 pixels. The / operator gives a Double,
        ' which is rounded when stored in the Integer. For example, widths 1000 and 801 give (1000
        ' - 18 - 801) / 2 = 90.5, which banker's rounding turns into 90.
        Levo = (pnlOsnova.Width - 18 - pnlEUR.Width) / 2
        ' When the outer panel is too narrow, Levo drops below 4 and pnlEUR is pinned at 1 so that
        ' its left edge stays reachable.
        If Levo < 4 Or (Levo + pnlEUR.Width + 18) > pnlOsnova.Width Then
            pnlEUR.Left = 1
        Else
            pnlEUR.Left = Levo
        End If

        ' Turning AutoScroll off and on again makes pnlOsnova recompute its scroll range for the
        ' moved panel.
        pnlOsnova.AutoScroll = False
        pnlOsnova.AutoScroll = True
    End Sub

    Private Sub pnlOsnova_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlOsnova.Resize
        PodesiPozicijuPanela()
    End Sub

    ''' <summary>
    ''' Fires every Interval. A tick with nothing unsaved does no work.
    ''' </summary>
    Private Sub TimerSnimanjeTick(ByVal sender As Object, ByVal e As System.EventArgs)
        If _nijeSnimljen Then
            SnimiEUR()
        End If
    End Sub

    Private Sub PrikaziEUR()
        pnlEUR.Show()
        pnlEURDrugaStrana.Hide()
        pnlEUR.BringToFront()
        ' -1 means the main page is shown. PodesiNavigaciju and StampajEURBIS read this index.
        _EURBISNDX = -1
        PodesiNavigaciju()

        R1P1.Text = _EUR.RUB1P1
        R1P2.Text = _EUR.RUB1P2
        R1P3.Text = _EUR.RUB1P3
        R1P4.Text = _EUR.RUB1P4

        R2P1.Text = _EUR.RUB2P1
        R2P2.Text = _EUR.RUB2P2
        R2P3.Text = _EUR.RUB2P3
        R2P4.Text = _EUR.RUB2P4
        R2P5.Text = _EUR.RUB2P5

        R3P1.Text = _EUR.RUB3P1
        R3P2.Text = _EUR.RUB3P2

        R4P1.Text = _EUR.RUB4P1

        R5P1.Text = _EUR.RUB5P1

        R6P1.Text = _EUR.RUB6P1
        R6P2.Text = _EUR.RUB6P2
        R6P3.Text = _EUR.RUB6P3
        R6P4.Text = _EUR.RUB6P4
        R6P5.Text = _EUR.RUB6P5
        R6P6.Text = _EUR.RUB6P6

        R7P1.Text = _EUR.RUB7P1
        R7P2.Text = _EUR.RUB7P2
        R7P3.Text = _EUR.RUB7P3
        R7P4.Text = _EUR.RUB7P4
        R7P5.Text = _EUR.RUB7P5
        R7P6.Text = _EUR.RUB7P6

        R8P1.Text = _EUR.RUB8P1

        R9P1.Text = _EUR.RUB9P1

        R10P1.Text = _EUR.RUB10P1

        R11P1.Text = _EUR.RUB11P1
        R11P2.Text = _EUR.RUB11P2
        R11P3.Text = _EUR.RUB11P3
        R11P4.Text = _EUR.RUB11P4
        R11P5.Text = _EUR.RUB11P5
        R11P6.Text = _EUR.RUB11P6
        R11P7.Text = _EUR.RUB11P7

        R12P1.Text = _EUR.RUB12P1
        R12P2.Text = _EUR.RUB12P2
        R12P3.Text = _EUR.RUB12P3
        R12P4.Text = _EUR.RUB12P4

    End Sub

    ''' <summary>
    ''' Requires EURBIS to hold at least one item, since every value is read from item 0. Setting
    ''' _EURBISNDX to 0 marks the extra page as shown.
    ''' </summary>
    Private Sub PrikaziEURDruguStranu()
        pnlEUR.Hide()
        pnlEURDrugaStrana.Show()
        pnlEURDrugaStrana.BringToFront()
        _EURBISNDX = 0
        PodesiNavigaciju()

        RB1P1.Text = _EUR.EURBIS(0).RUB1P1
        RB1P2.Text = _EUR.EURBIS(0).RUB1P2
        RB1P3.Text = _EUR.EURBIS(0).RUB1P3
        RB1P4.Text = _EUR.EURBIS(0).RUB1P4
        RB1P5.Text = _EUR.EURBIS(0).RUB1P5

        RB2P1.Text = _EUR.EURBIS(0).RUB2P1
        RB2P2.Text = _EUR.EURBIS(0).RUB2P2
        RB2P3.Text = _EUR.EURBIS(0).RUB2P3
        RB2P4.Text = _EUR.EURBIS(0).RUB2P4
        RB2P5.Text = _EUR.EURBIS(0).RUB2P5
        RB2P6.Text = _EUR.EURBIS(0).RUB2P6

        RBSIG1.Text = _EUR.EURBIS(0).RUBSIG1
        RBSIG2.Text = _EUR.EURBIS(0).RUBSIG2

    End Sub

    Private Sub DodajNovuStranu()
        ' Only one extra page is allowed, so the form has at most two pages.
        If _EUR.EURBIS.Count = 1 Then
            MessageBox.Show("Nemožete dodati više od 1 strana!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim obj As New Documents.clsEURBIS
        ' Count is 0 whenever this line is reached, so the new page always gets RedniBroj 1 and
        ' shares the main document's BrojDokumenta.
        obj.RedniBroj = _EUR.EURBIS.Count + 1
        obj.BrojDokumenta = _EUR.BrojDokumenta
        _EUR.EURBIS.Add(obj)
        PrikaziEURDruguStranu()

    End Sub

    ''' <summary>
    ''' With _EURBISNDX at -1, the label shows "1 od N", where N counts the main page plus extra
    ''' pages. With no extra page that is "1 od 1". The second block then disables cmdSledeci again,
    ''' so only cmdDodaj stays active. Once a page exists, cmdDodaj is disabled, in step with the
    ''' limit in DodajNovuStranu.
    ''' </summary>
    Private Sub PodesiNavigaciju()
        If _EURBISNDX = -1 Then
            cmdSledeci.Enabled = True
            cmdPrethodni.Enabled = False
            txtBrojBIS.Text = "1 od " & (_EUR.EURBIS.Count + 1).ToString
        Else
            cmdSledeci.Enabled = False
            cmdPrethodni.Enabled = True
            txtBrojBIS.Text = "2 od 2"
        End If

        If _EUR.EURBIS.Count > 0 Then
            cmdDodaj.Enabled = False
        Else
            cmdSledeci.Enabled = False
            cmdDodaj.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' The timer is stopped while saving and started again after it. If the save throws, the
    ''' error is shown, the unsaved flag keeps its value and the next tick tries again.
    ''' </summary>
    Private Sub SnimiEUR()
        Dim Ks As New User.clsEURUser
        Try
            _timerSnimanje.Stop()
            Ks.SnimiEUR(_EUR)
            ' The flag is cleared only after Ks.SnimiEUR returns, so a failed save leaves it
            ' raised.
            NijeSnimljen = False
            _timerSnimanje.Start()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' If _timerSnimanje has not been created yet, the Stop call itself is what threw, and
            ' this guard keeps the handler from throwing again.
            If _timerSnimanje IsNot Nothing Then _timerSnimanje.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Does not create a new object. The current _EUR instance is changed in place, so after OK the
    ''' form goes on editing the copy.
    ''' </summary>
    Private Sub KopirajEUR()
        If MessageBox.Show("Da li ste sigurni da želite da kopirate dokument?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim frm As frmNoviDokument
        frm = New frmNoviDokument
        ' The document type is preset to EUR and locked, while description and position are
        ' prefilled for the user to change.
        frm.cmbPosaoVrsta.SelectedValue = TipVrsteDokumenta.EUR
        frm.cmbPosaoVrsta.Enabled = False
        frm.Text = "KOPIRANJE DOKUMENTA"
        frm.lblNaslov.Text = "Kopiranje dokumenta"
        frm.txtOpis.Text = _EUR.Opis
        frm.txtPozicija.Text = _EUR.Pozicija

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            With _EUR
                .Opis = frm.txtOpis.Text
                .Pozicija = frm.txtPozicija.Text
                .Postupak = frm.cmbPostupak.SelectedValue
                .KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
                .OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
                ' The document-kind id is looked up from the job type chosen in the dialog, which
                ' is fixed to EUR above.
                .VrstaDokumentaID = _Shared.Sifarnici.VrstaDokumentaZaPosao(frm.cmbPosaoVrsta.SelectedValue)
                .TipDokumenta = Logistic.Documents.TipDokumenta.Pocetni
                .Datum = Date.Now
                ' BrojDokumenta is cleared before saving, and the caption and Tag below are
                ' rebuilt from whatever value the save leaves.
                .BrojDokumenta = ""
            End With

        Else
            ' The dialog is disposed on both paths. On cancel the document is left untouched and
            ' nothing is saved.
            frm.Dispose()
            Exit Sub
        End If
        frm.Dispose()

        SnimiEUR()
        Me.Text = "EUR: " & _EUR.BrojDokumenta & ", " & _EUR.Pozicija & ", " & _EUR.Opis
        Me.Tag = _EUR.BrojDokumenta

    End Sub

    ''' <summary>
    ''' The page to print is picked by which panel is visible, not by _EURBISNDX.
    ''' </summary>
    Private Sub StampajDokument()
        If pnlEURDrugaStrana.Visible = True Then
            StampajEURBIS()
        Else
            StampajEUR()
        End If
    End Sub

    Private Sub StampajEUR()
        Dim frm As New frmIzborPodesavanjeStampa(Documents.TipDokumenta.EUR)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim ObjFormaZaStampu As New frmStampa
            Dim CtlTmp As Control
            Dim PoljaStampe As New Documents.PoljaZaStampuCollection

            ' Takes only direct children of pnlEUR whose exact type is TextBoxEx, because the
            ' GetType Is check rejects subclasses. Each box becomes a name and text pair, so the
            ' print layout matches fields by control name.
            For Each CtlTmp In pnlEUR.Controls
                If CtlTmp.GetType Is GetType(Controls.TextBoxEx) Then
                    PoljaStampe.Add(New Documents.clsPoljeZaStampu(CtlTmp.Name, CtlTmp.Text))
                End If
            Next
            ' The printer and settings id come from the selection dialog, and the document passed
            ' is the main EUR object.
            Dim S As New clsStampaDokumenta(_EUR, PoljaStampe, frm.Stampac, frm.PodesavanjeID)
            ObjFormaZaStampu.StampaDokumenta = S
            ObjFormaZaStampu.ShowDialog()
            ObjFormaZaStampu.Dispose()

        End If
        frm.Dispose()
    End Sub

    Private Sub StampajEURBIS()
        Dim frm As New frmIzborPodesavanjeStampa(Documents.TipDokumenta.EURBIS)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim ObjFormaZaStampu As New frmStampa
            Dim CtlTmp As Control
            Dim PoljaStampe As New Documents.PoljaZaStampuCollection

            For Each CtlTmp In pnlEURDrugaStrana.Controls
                If CtlTmp.GetType Is GetType(Controls.TextBoxEx) Then
                    PoljaStampe.Add(New Documents.clsPoljeZaStampu(CtlTmp.Name, CtlTmp.Text))
                End If
            Next
            ' Prints the extra page at _EURBISNDX, which PrikaziEURDruguStranu sets to 0 when it
            ' shows that panel.
            Dim S As New clsStampaDokumenta(_EUR.EURBIS.Item(_EURBISNDX), PoljaStampe, frm.Stampac, frm.PodesavanjeID)
            ObjFormaZaStampu.StampaDokumenta = S
            ObjFormaZaStampu.ShowDialog()
            ObjFormaZaStampu.Dispose()

        End If
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' One handler serves every first-page box. It marks the form unsaved, shows the current
    ''' length, and copies the text into the field whose name matches the control's name. For
    ''' example, typing "AB" in R3P2 shows "Ch 2" and sets RUB3P2 to "AB". A box listed in Handles
    ''' without a matching Case would only be marked unsaved.
    ''' </summary>
    Private Sub R1P1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        R1P1.TextChanged, R1P2.TextChanged, R1P3.TextChanged, R1P4.TextChanged, _
        R2P1.TextChanged, R2P2.TextChanged, R2P3.TextChanged, R2P4.TextChanged, R2P5.TextChanged, _
        R6P1.TextChanged, R6P2.TextChanged, R6P3.TextChanged, R6P4.TextChanged, _
        R6P5.TextChanged, R6P6.TextChanged, R7P1.TextChanged, R7P2.TextChanged, R7P3.TextChanged, _
        R7P4.TextChanged, R7P5.TextChanged, R7P6.TextChanged, R8P1.TextChanged, R9P1.TextChanged, _
        R10P1.TextChanged, R11P1.TextChanged, R11P2.TextChanged, R11P3.TextChanged, R11P4.TextChanged, _
        R11P5.TextChanged, R11P6.TextChanged, R11P7.TextChanged, R12P1.TextChanged, R12P2.TextChanged, _
        R12P3.TextChanged, R12P4.TextChanged, R3P1.TextChanged, R3P2.TextChanged, R4P1.TextChanged, R5P1.TextChanged

        NijeSnimljen = True
        lblDuzinaTeksta.Text = "Ch " & CType(sender, Controls.TextBoxEx).Text.Length.ToString
        Select Case CType(sender, Controls.TextBoxEx).Name
            Case R1P1.Name
                _EUR.RUB1P1 = R1P1.Text
            Case R1P2.Name
                _EUR.RUB1P2 = R1P2.Text
            Case R1P3.Name
                _EUR.RUB1P3 = R1P3.Text
            Case R1P4.Name
                _EUR.RUB1P4 = R1P4.Text
            Case R2P1.Name
                _EUR.RUB2P1 = R2P1.Text
            Case R2P2.Name
                _EUR.RUB2P2 = R2P2.Text
            Case R2P3.Name
                _EUR.RUB2P3 = R2P3.Text
            Case R2P4.Name
                _EUR.RUB2P4 = R2P4.Text
            Case R2P5.Name
                _EUR.RUB2P5 = R2P5.Text
            Case R3P1.Name
                _EUR.RUB3P1 = R3P1.Text
            Case R3P2.Name
                _EUR.RUB3P2 = R3P2.Text
            Case R4P1.Name
                _EUR.RUB4P1 = R4P1.Text
            Case R5P1.Name
                _EUR.RUB5P1 = R5P1.Text
            Case R6P1.Name
                _EUR.RUB6P1 = R6P1.Text
            Case R6P1.Name
                _EUR.RUB6P1 = R6P1.Text
            Case R6P2.Name
                _EUR.RUB6P2 = R6P2.Text
            Case R6P3.Name
                _EUR.RUB6P3 = R6P3.Text
            Case R6P4.Name
                _EUR.RUB6P4 = R6P4.Text
            Case R6P5.Name
                _EUR.RUB6P5 = R6P5.Text
            Case R6P6.Name
                _EUR.RUB6P6 = R6P6.Text
            Case R7P1.Name
                _EUR.RUB7P1 = R7P1.Text
            Case R7P2.Name
                _EUR.RUB7P2 = R7P2.Text
            Case R7P3.Name
                _EUR.RUB7P3 = R7P3.Text
            Case R7P4.Name
                _EUR.RUB7P4 = R7P4.Text
            Case R7P5.Name
                _EUR.RUB7P5 = R7P5.Text
            Case R7P6.Name
                _EUR.RUB7P6 = R7P6.Text
            Case R8P1.Name
                _EUR.RUB8P1 = R8P1.Text
            Case R9P1.Name
                _EUR.RUB9P1 = R9P1.Text
            Case R10P1.Name
                _EUR.RUB10P1 = R10P1.Text
            Case R11P1.Name
                _EUR.RUB11P1 = R11P1.Text
            Case R11P2.Name
                _EUR.RUB11P2 = R11P2.Text
            Case R11P3.Name
                _EUR.RUB11P3 = R11P3.Text
            Case R11P4.Name
                _EUR.RUB11P4 = R11P4.Text
            Case R11P5.Name
                _EUR.RUB11P5 = R11P5.Text
            Case R11P6.Name
                _EUR.RUB11P6 = R11P6.Text
            Case R11P7.Name
                _EUR.RUB11P7 = R11P7.Text
            Case R12P1.Name
                _EUR.RUB12P1 = R12P1.Text
            Case R12P2.Name
                _EUR.RUB12P2 = R12P2.Text
            Case R12P3.Name
                _EUR.RUB12P3 = R12P3.Text
            Case R12P4.Name
                _EUR.RUB12P4 = R12P4.Text
        End Select
    End Sub

    ''' <summary>
    ''' Each box's Tag must hold a clsPoljeOpis, whose StatusnaPoruka becomes the status text. The
    ''' box name is shown as the field label.
    ''' </summary>
    Private Sub Rubrika_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles R11P7.Enter, R11P6.Enter, R11P5.Enter, R11P4.Enter, R11P3.Enter, R11P2.Enter, R11P1.Enter, R10P1.Enter, _
        R9P1.Enter, R8P1.Enter, R7P6.Enter, R7P5.Enter, R7P4.Enter, R7P3.Enter, R7P2.Enter, R7P1.Enter, _
        R6P6.Enter, R6P5.Enter, R6P4.Enter, R6P3.Enter, R6P2.Enter, R6P1.Enter, R1P4.Enter, R1P3.Enter, _
        R1P2.Enter, R1P1.Enter, R12P4.Enter, R12P3.Enter, R12P2.Enter, R12P1.Enter, R2P5.Enter, R2P4.Enter, _
        R2P3.Enter, R2P2.Enter, R2P1.Enter, R5P1.Enter, R4P1.Enter, R3P2.Enter, R3P1.Enter

        Dim P As Biznis.clsPoljeOpis
        P = CType(sender, Controls.TextBoxEx).Tag
        lblOznakaRubrike.Text = CType(sender, Controls.TextBoxEx).Name
        lblStatusnaPoruka.Text = P.StatusnaPoruka
        lblDuzinaTeksta.Text = "Ch " & CType(sender, Controls.TextBoxEx).Text.Length.ToString

        Select Case CType(sender, Controls.TextBoxEx).Name
            ' Address fields get an F4 hint. If the field's own message is blank, the hint
            ' replaces it; otherwise it is appended after four spaces, for example "message
            ' (F4) - Adresar".
            Case R1P1.Name, R1P2.Name, R1P3.Name, R1P4.Name, _
            R2P1.Name, R2P2.Name, R2P3.Name, R2P4.Name, R2P5.Name
                If CType(lblStatusnaPoruka.Text.Trim, String) = String.Empty Then
                    lblStatusnaPoruka.Text = "(F4) - Adresar"
                Else
                    lblStatusnaPoruka.Text &= "    (F4) - Adresar"
                End If

            ' The two date fields get an F4 date hint, joined in the same way as the address hint.
            Case R11P6.Name, R12P2.Name
                If CType(lblStatusnaPoruka.Text.Trim, String) = String.Empty Then
                    lblStatusnaPoruka.Text = "(F4) - Datum"
                Else
                    lblStatusnaPoruka.Text &= "    (F4) - Datum"
                End If
        End Select

    End Sub

    Private Sub Rubrika_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles R11P7.Leave, R11P6.Leave, R11P5.Leave, R11P4.Leave, R11P3.Leave, R11P1.Leave, R10P1.Leave, R12P2.Leave, _
        R9P1.Leave, R8P1.Leave, R7P6.Leave, R7P5.Leave, R7P4.Leave, R7P3.Leave, R7P2.Leave, R7P1.Leave, R2P5.Leave, _
        R6P6.Leave, R6P5.Leave, R6P4.Leave, R6P3.Leave, R6P2.Leave, R6P1.Leave, R1P4.Leave, R1P3.Leave, R12P4.Leave, _
        R1P2.Leave, R1P1.Leave, R12P3.Leave, R12P1.Leave, R2P4.Leave, R2P3.Leave, R2P2.Leave, R2P1.Leave, R5P1.Leave, R4P1.Leave, R3P2.Leave, R3P1.Leave
    End Sub


End Class
