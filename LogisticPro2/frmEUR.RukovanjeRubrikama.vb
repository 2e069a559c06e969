' Handles keyboard and text input in the EUR form's fields. Function keys open a code list, a
' calculator or an address book, insert predefined text, or toggle a field's lock. Edits in the
' RB-prefixed fields are copied into the EURBIS entry selected by _EURBISNDX. Each field's
' behaviour comes from the clsPoljeOpis object that PodesiObrazacZaPostupak stores in its Tag, so
' that method must run before any key or Enter handler fires, because those handlers read Tag
' directly. Closing asks whether to save while NijeSnimljen is set, and Closed removes the form
' from the open-document list and releases its timer.
Imports Logistic.Controls
Imports Logistic.Biznis
Imports Logistic.User
Imports Logistic.Documents
Imports Logistic.General

Partial Public Class frmEUR
    Inherits System.Windows.Forms.Form
#Region "Privatne promenljive"

#End Region

#Region "Kontrole"

#End Region

#Region "Rukovanje Rubrikama"
    ''' <summary>
    ''' For R fields: F2 opens the code list only when TipSifarnika evaluates as True, F3 opens the
    ''' calculator only when Kalkulator equals 1, F4 is field-specific, F6 inserts predefined text
    ''' and F8 toggles the lock.
    ''' </summary>
    Private Sub Rubrika_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        R1P1.KeyDown, R1P2.KeyDown, R1P3.KeyDown, R1P4.KeyDown, R2P1.KeyDown, R2P2.KeyDown, R2P3.KeyDown,
        R2P4.KeyDown, R6P1.KeyDown, R6P2.KeyDown, R6P3.KeyDown, R6P4.KeyDown, R8P1.KeyDown, R9P1.KeyDown,
        R10P1.KeyDown, R2P5.KeyDown, R6P5.KeyDown, R6P6.KeyDown, R7P1.KeyDown, R7P2.KeyDown, R7P3.KeyDown,
        R7P4.KeyDown, R7P5.KeyDown, R7P6.KeyDown, R4P1.KeyDown, R5P1.KeyDown, R3P1.KeyDown, R3P2.KeyDown,
        R11P1.KeyDown, R11P3.KeyDown, R11P4.KeyDown, R11P5.KeyDown, R11P6.KeyDown, R11P7.KeyDown, R12P1.KeyDown,
        R12P2.KeyDown, R12P3.KeyDown, R12P4.KeyDown

        Dim objPoljeOpis As clsPoljeOpis
        ' A field with no matching settings row still holds a default-constructed clsPoljeOpis,
        ' because PodesiObrazacZaPostupak assigns one to every TextBoxEx on both panels.
        objPoljeOpis = CType(sender, TextBoxEx).Tag

        Select Case e.KeyCode
            Case Keys.F2
                If objPoljeOpis.TipSifarnika Then PrikaziSifarnik(sender, objPoljeOpis)
            Case Keys.F3
                If objPoljeOpis.Kalkulator = 1 Then PrikaziKalkulator(sender)
            Case Keys.F4
                Select Case CType(sender, TextBoxEx).Name
                    ' Any of the four box-1 fields fills the same R1P1, R1P2 and R1P3 trio, so
                    ' pressing F4 in R1P4 triggers the address book but writes nothing into R1P4
                    ' itself.
                    Case R1P1.Name, R1P2.Name, R1P3.Name, R1P4.Name
                        PrikaziAdresar(R1P1, R1P2, R1P3)
                    Case R2P1.Name, R2P2.Name, R2P3.Name, R2P4.Name, R2P5.Name
                        PrikaziAdresar(R2P1, R2P2, R2P3)
                    Case R11P6.Name
                        ' R11P6 gets the date followed by the place, while R12P2 below gets the
                        ' place followed by the date.
                        R11P6.Text = _Shared.OsnovnaPodesavanja.Datum & ", " & _Shared.UlogovanaOrgJed.Mesto
                    Case R12P2.Name
                        R12P2.Text = _Shared.UlogovanaOrgJed.Mesto & ", " & _Shared.OsnovnaPodesavanja.Datum
                End Select
            Case Keys.F6
                ' Only TotalnoBlokirano stops F6; a field with just Blokirano set still has its
                ' text replaced by the predefined text.
                If CType(sender, TextBoxEx).TotalnoBlokirano Then Exit Sub
                CType(sender, TextBoxEx).Text = objPoljeOpis.PredefinisanTekst
            Case Keys.F8
                ' The control's flag and the descriptor's Blokirano are switched together so both
                ' stay in step, then StatusnaPoruka is read again after the change.
                If CType(sender, TextBoxEx).Blokirano Then
                    CType(sender, TextBoxEx).Blokirano = False
                    objPoljeOpis.Blokirano = TipZabrdne.Nezakljucano
                Else
                    CType(sender, TextBoxEx).Blokirano = True
                    objPoljeOpis.Blokirano = TipZabrdne.Zakljucano
                End If
                lblStatusnaPoruka.Text = objPoljeOpis.StatusnaPoruka
        End Select
    End Sub


    ''' <summary>
    ''' Every edit marks the document unsaved and writes the new text into the EURBIS entry that
    ''' _EURBISNDX points to at that moment. Text set from code also raises this event, so it lands
    ''' in that same entry.
    ''' </summary>
    Private Sub EURBIS_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        RB1P1.TextChanged, RB1P2.TextChanged, RB1P3.TextChanged, RB1P4.TextChanged, RB1P5.TextChanged,
        RB2P1.TextChanged, RB2P2.TextChanged, RB2P3.TextChanged, RB2P4.TextChanged, RB2P5.TextChanged,
        RB2P6.TextChanged, RBSIG1.TextChanged, RBSIG2.TextChanged

        NijeSnimljen = True

        '*** PRIKAZ DUZINE TEKSTA NA STATUS BAR-U ** SAMO ZA TEKST BOX ***
        lblDuzinaTeksta.Text = "Ch " & CType(sender, TextBoxEx).Text.Length.ToString

        ' Each RBxPy control maps to the RUBxPy property of the same name, and RBSIGx maps to
        ' RUBSIGx.
        Select Case CType(sender, TextBoxEx).Name
            Case RB1P1.Name
                _EUR.EURBIS(_EURBISNDX).RUB1P1 = RB1P1.Text
            Case RB1P2.Name
                _EUR.EURBIS(_EURBISNDX).RUB1P2 = RB1P2.Text
            Case RB1P3.Name
                _EUR.EURBIS(_EURBISNDX).RUB1P3 = RB1P3.Text
            Case RB1P4.Name
                _EUR.EURBIS(_EURBISNDX).RUB1P4 = RB1P4.Text
            Case RB1P5.Name
                _EUR.EURBIS(_EURBISNDX).RUB1P5 = RB1P5.Text
            Case RB2P1.Name
                _EUR.EURBIS(_EURBISNDX).RUB2P1 = RB2P1.Text
            Case RB2P2.Name
                _EUR.EURBIS(_EURBISNDX).RUB2P2 = RB2P2.Text
            Case RB2P3.Name
                _EUR.EURBIS(_EURBISNDX).RUB2P3 = RB2P3.Text
            Case RB2P4.Name
                _EUR.EURBIS(_EURBISNDX).RUB2P4 = RB2P4.Text
            Case RB2P5.Name
                _EUR.EURBIS(_EURBISNDX).RUB2P5 = RB2P5.Text
            Case RB2P6.Name
                _EUR.EURBIS(_EURBISNDX).RUB2P6 = RB2P6.Text
            Case RBSIG1.Name
                _EUR.EURBIS(_EURBISNDX).RUBSIG1 = RBSIG1.Text
            Case RBSIG2.Name
                _EUR.EURBIS(_EURBISNDX).RUBSIG2 = RBSIG2.Text
        End Select
    End Sub

    ''' <summary>
    ''' Shows the focused field's name, its status message and its current text length in the status
    ''' bar.
    ''' </summary>
    Private Sub EURBIS_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        RB1P1.Enter, RB1P2.Enter, RB1P3.Enter, RB1P4.Enter, RB1P5.Enter, RB2P1.Enter, RB2P2.Enter,
        RB2P3.Enter, RB2P4.Enter, RB2P5.Enter, RB2P6.Enter, RBSIG1.Enter, RBSIG2.Enter

        Dim objPoljeOpis As clsPoljeOpis
        objPoljeOpis = CType(sender, TextBoxEx).Tag

        lblOznakaRubrike.Text = CType(sender, TextBoxEx).Name
        lblStatusnaPoruka.Text = objPoljeOpis.StatusnaPoruka

        '*** PRIKAZ DUZINE TEKSTA NA STATUS BAR-U ** SAMO ZA TEKST BOX ***
        lblDuzinaTeksta.Text = "Ch " & CType(sender, TextBoxEx).Text.Length.ToString
    End Sub

    ''' <summary>
    ''' Same key handling as Rubrika_KeyDown, but for the RB fields; F4 has no action here.
    ''' </summary>
    Private Sub EURBIS_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        RB1P1.KeyDown, RB1P2.KeyDown, RB1P3.KeyDown, RB1P4.KeyDown, RB1P5.KeyDown, RB2P1.KeyDown, RB2P2.KeyDown,
        RB2P3.KeyDown, RB2P4.KeyDown, RB2P5.KeyDown, RB2P6.KeyDown, RBSIG1.KeyDown, RBSIG2.KeyDown

        Dim objPoljeOpis As clsPoljeOpis
        objPoljeOpis = CType(sender, TextBoxEx).Tag

        Select Case e.KeyCode
            Case Keys.F2
                If objPoljeOpis.TipSifarnika Then PrikaziSifarnik(sender, objPoljeOpis)
            Case Keys.F3
                If objPoljeOpis.Kalkulator = 1 Then PrikaziKalkulator(sender)
            Case Keys.F4
            Case Keys.F6
                If CType(sender, TextBoxEx).TotalnoBlokirano Then Exit Sub
                CType(sender, TextBoxEx).Text = objPoljeOpis.PredefinisanTekst
            Case Keys.F8
                If CType(sender, TextBoxEx).Blokirano Then
                    CType(sender, TextBoxEx).Blokirano = False
                    objPoljeOpis.Blokirano = TipZabrdne.Nezakljucano
                Else
                    CType(sender, TextBoxEx).Blokirano = True
                    objPoljeOpis.Blokirano = TipZabrdne.Zakljucano

                End If
                lblStatusnaPoruka.Text = objPoljeOpis.StatusnaPoruka
        End Select
    End Sub

#End Region

#Region "Metode"
    ''' <summary>
    ''' The note is written back and saved at once only on OK; any other result leaves _EUR.Napomena
    ''' unchanged.
    ''' </summary>
    Private Sub PrikaziNapomenu()

        Dim frmNapomena As New frmNapomena

        frmNapomena.rchPravilnik.Text = _EUR.Napomena

        If (frmNapomena.ShowDialog = DialogResult.OK) Then
            _EUR.Napomena = frmNapomena.rchPravilnik.Text
            SnimiEUR()
        End If
        frmNapomena.Dispose()

    End Sub

    ''' <summary>
    ''' Loads the field settings for the given procedure and builds a fresh descriptor for each
    ''' TextBoxEx directly on the two panels. Every row whose Oznaka equals the control's name is
    ''' applied, so if several rows match, the last one wins. For example, a row with Oznaka R1P1,
    ''' Blokirana 1 and DuzinaTeksta 35 leaves R1P1 locked with a MaxLength of 35.
    ''' </summary>
    Private Sub PodesiObrazacZaPostupak(ByVal PostupakID As Integer)


        Dim objPodesavanjeRubrika As New clsPodesavanjeRubrikaUser
        Dim dtsPodesavanjeRubrika As DSPodesavanjeRubrika = objPodesavanjeRubrika.UcitajPodesavanjeRubrika(PostupakID)
        Dim objPoljeOpis As clsPoljeOpis

        For Each txt As Control In Me.pnlEUR.Controls
            ' The exact type comparison skips labels, other controls and any subclass of
            ' TextBoxEx; controls inside nested containers are not visited.
            If txt.GetType Is GetType(TextBoxEx) Then
                objPoljeOpis = New clsPoljeOpis

                For Each drw As DSPodesavanjeRubrika.PodesavanjeRubrikaRow In dtsPodesavanjeRubrika.PodesavanjeRubrika
                    If drw.Oznaka = txt.Name Then
                        ' Any nonzero Blokirana locks the field; 0 unlocks it.
                        CType(txt, TextBoxEx).Blokirano = IIf(drw.Blokirana = 0, False, True)
                        CType(txt, TextBoxEx).MaxLength = drw.DuzinaTeksta
                        'Samo TextBox ima ovo svojstvo
                        With objPoljeOpis
                            .DuzinaTeksta = drw.DuzinaTeksta
                            .PredefinisanTekst = drw.Tekst
                            .TipSifarnika = drw.SifarnikTip
                            .Blokirano = drw.Blokirana
                            .Sifra = drw.Sifra
                            .Naziv = drw.Naziv
                            .Kalkulator = drw.Kalkulator
                            .Pravilnik = drw.Pravilnik
                        End With
                    End If
                Next
                CType(txt, TextBoxEx).Tag = objPoljeOpis
            End If
        Next

        ' Repeats the same settings pass for the second-page panel, so fields on either page get
        ' descriptors.
        For Each txt As Control In Me.pnlEURDrugaStrana.Controls
            If txt.GetType Is GetType(TextBoxEx) Then
                objPoljeOpis = New clsPoljeOpis

                For Each drw As DSPodesavanjeRubrika.PodesavanjeRubrikaRow In dtsPodesavanjeRubrika.PodesavanjeRubrika
                    If drw.Oznaka = txt.Name Then
                        CType(txt, TextBoxEx).Blokirano = IIf(drw.Blokirana = 0, False, True)
                        CType(txt, TextBoxEx).MaxLength = drw.DuzinaTeksta
                        'Samo TextBox ima ovo svojstvo
                        With objPoljeOpis
                            .DuzinaTeksta = drw.DuzinaTeksta
                            .PredefinisanTekst = drw.Tekst
                            .TipSifarnika = drw.SifarnikTip
                            .Blokirano = drw.Blokirana
                            .Sifra = drw.Sifra
                            .Naziv = drw.Naziv
                            .Kalkulator = drw.Kalkulator
                            .Pravilnik = drw.Pravilnik
                        End With
                    End If
                Next
                CType(txt, TextBoxEx).Tag = objPoljeOpis
            End If
        Next

    End Sub

    ''' <summary>
    ''' The calculator result is parsed as a Decimal and formatted with the "n" format of the
    ''' current culture; for example, 1234.5 becomes 1,234.50 under an en-US culture. Decimal.Parse
    ''' throws if the display text is not a number in that culture.
    ''' </summary>
    Private Sub PrikaziKalkulator(ByVal txtPolje As TextBoxEx)
        Dim frmKalkulator As New frmKalkulator
        frmKalkulator.ZaPrebacivanje = True

        If (frmKalkulator.ShowDialog = DialogResult.OK) Then
            txtPolje.Text = Decimal.Parse(frmKalkulator.txtDisplej.Text.Trim()).ToString("n")
            txtPolje.SelectAll()
        End If
        frmKalkulator.Dispose()
    End Sub

    ''' <summary>
    ''' pomocna metoda za prebacivanje podataka iz adresara na deklaraciju
    ''' </summary>
    Private Sub PrikaziAdresar(ByVal txtNaziv As TextBoxEx, ByVal txtAdresa As TextBoxEx, ByVal txtZemljaNaziv As TextBoxEx)
        ' Builds the address as "postcode place, street". For example, 11000, X and Street 1 give
        ' "11000 X, Street 1". When postcode and place are both empty the comma is omitted, and
        ' the result is a single space followed by the street.
        Dim frmAdresar As New frmAdresar
        Dim strTmpAdr As String = ""

        frmAdresar.IzborZaObrazac = True
        If (frmAdresar.ShowDialog = DialogResult.OK) Then
            txtNaziv.Text = frmAdresar.txtNaziv.Text
            strTmpAdr = frmAdresar.txtPostBroj.Text & " " & frmAdresar.txtMesto.Text
            If (strTmpAdr.Trim <> "") Then strTmpAdr = strTmpAdr & ", "
            strTmpAdr = strTmpAdr & frmAdresar.txtAdresa.Text
            txtAdresa.Text = strTmpAdr

            ' The address book holds a country code, which is turned into the country name through
            ' the countries code list.
            txtZemljaNaziv.Text = _Shared.Sifarnici.VratiNazivZaSifru(frmAdresar.txtZemlja.Text, eTipSifre.Zemlje)

        End If
        frmAdresar.Dispose()
    End Sub

    ''' <summary>
    ''' Titles the dialog with the upper-cased name of the code-list type. On OK, it writes the
    ''' chosen code and name into the sibling controls named by the descriptor's Sifra and Naziv. If
    ''' one control matches both names, the name wins because it is assigned second.
    ''' </summary>
    Private Sub PrikaziSifarnik(ByVal txtPolje As TextBoxEx, ByVal objPoljeOpis As clsPoljeOpis)
        Dim frmSifarnik As New frmSifarnik
        Dim txtPom As Control

        frmSifarnik.Sifarnik = _Shared.Sifarnici.Sifarnik.Sifarnik
        frmSifarnik.SifarnikTip = objPoljeOpis.TipSifarnika
        frmSifarnik.Text = _Shared.Sifarnici.VratiNazivZaTipSifarnika(objPoljeOpis.TipSifarnika).ToUpper

        If (frmSifarnik.ShowDialog = DialogResult.OK) Then
            ' Code and name targets are matched by control name on the field's own panel (pnlEUR
            ' or pnlEURDrugaStrana).
            For Each txtPom In txtPolje.Parent.Controls
                If txtPom.Name = objPoljeOpis.Sifra Then
                    txtPom.Text = frmSifarnik.Sifra
                End If
                If txtPom.Name = objPoljeOpis.Naziv Then
                    txtPom.Text = frmSifarnik.Naziv
                End If
                txtPolje.SelectAll()
            Next
        End If
        frmSifarnik.Dispose()
    End Sub

#End Region

    ''' <summary>
    ''' Prints the document.
    ''' </summary>
    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        StampajDokument()
    End Sub

    ''' <summary>
    ''' Saves the document on request.
    ''' </summary>
    Private Sub cmdSnimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSnimi.Click
        SnimiEUR()
    End Sub

    ''' <summary>
    ''' Copies the document.
    ''' </summary>
    Private Sub cmdKopiraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKopiraj.Click
        KopirajEUR()
    End Sub

    ''' <summary>
    ''' Removes the form from the open-documents list using its Tag as the key, then stops and
    ''' disposes the timer and releases _EUR.
    ''' </summary>
    Private Sub frmEUR_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Closed
        '*********************************************
        'Izbacivanje forme iz liste otvorenih dokumenata
        '*********************************************
        _Shared.ObrisiFormuIzListeOtvornihDokumenata(Me.Tag)

        '*********************************************
        'Oslobadjanje objekata
        '*********************************************
        _timerSnimanje.Stop()
        _timerSnimanje.Dispose()
        _EUR = Nothing

    End Sub

    ''' <summary>
    ''' Stops the timer before prompting. Yes saves and closes, No closes without saving, and Cancel
    ''' restarts the timer and keeps the form open. When nothing is unsaved the form closes with the
    ''' timer left stopped.
    ''' </summary>
    Private Sub frmEUR_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim kor As DialogResult

        _timerSnimanje.Stop()
        If NijeSnimljen Then
            kor = MessageBox.Show("Da li želite da snimite napravljene izmene?", "Potvrdi", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Select Case kor
                Case Windows.Forms.DialogResult.Yes
                    '****************************************************************
                    'Snimaju se izmene dokumenta
                    '****************************************************************
                    SnimiEUR()
                Case Windows.Forms.DialogResult.Cancel
                    _timerSnimanje.Start()
                    e.Cancel = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Opens the note dialog.
    ''' </summary>
    Private Sub cmdNapomena_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNapomena.Click
        PrikaziNapomenu()
    End Sub

    ''' <summary>
    ''' Escape closes the form, going through the save prompt in Closing, and Ctrl+P prints; other
    ''' keys are ignored.
    ''' </summary>
    Private Sub frmEUR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.P
                If e.Control Then
                    StampajDokument()
                End If
            Case Else
        End Select
    End Sub

    Private Sub lblStatusnaPoruka_Click(sender As Object, e As EventArgs) Handles lblStatusnaPoruka.Click

    End Sub

    ''' <summary>
    ''' Switches to the second page of the form.
    ''' </summary>
    Private Sub cmdSledeci_Click(sender As Object, e As EventArgs) Handles cmdSledeci.Click
        PrikaziEURDruguStranu()

    End Sub

    ''' <summary>
    ''' Switches back to the first page.
    ''' </summary>
    Private Sub cmdPrethodni_Click(sender As Object, e As EventArgs) Handles cmdPrethodni.Click
        PrikaziEUR()
    End Sub

    ''' <summary>
    ''' Adds a new page.
    ''' </summary>
    Private Sub cmdDodaj_Click(sender As Object, e As EventArgs) Handles cmdDodaj.Click
        DodajNovuStranu()
    End Sub
    
End Class
