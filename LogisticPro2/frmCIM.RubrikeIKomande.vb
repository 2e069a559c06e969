' Drives the numbered TextBoxEx fields on pnlCIM and the form's CIM commands.
' PodesiObrazacZaPostupak gives each field a clsPoljeOpis in its Tag, built from the field
' settings for a procedure, and the Enter and KeyDown handlers read that Tag to fill the status
' bar and open the code list, calculator, address book, predefined text or lock toggle. So the
' settings must be applied before any field gets focus or a key. Copying, printing and the note
' all change _CIM and save it through SnimiCIM. The closing handlers stop _timerSnimanje, and
' restart it if the user cancels.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports Logistic.Controls
Imports Logistic.Biznis
Imports Logistic.Documents
Imports Logistic.General
Imports Logistic.User

Partial Public Class frmCIM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the status bar for the focused field with its name, the status message from its
    ''' clsPoljeOpis and its text length. The F4 hint is added only for R1P1–R1P4 and R4P1–R4P4, the
    ''' fields that KeyDown routes to the address book.
    ''' </summary>
    Private Sub Rubrika_ENTER(sender As Object, e As EventArgs) Handles R1P1.Enter, R1P2.Enter, R1P3.Enter, R1P5.Enter, R1P4.Enter, R1P6.Enter, R1P9.Enter, R1P8.Enter, R1P7.Enter, R2P1.Enter, R3P1.Enter, R4P4.Enter, R5P1.Enter, R4P6.Enter, R4P9.Enter, R4P7.Enter, R4P3.Enter, R4P5.Enter, R4P2.Enter, R6P1.Enter, R4P1.Enter, R4P8.Enter, R11P1.Enter, R10P1.Enter, R10P3.Enter, R16P7.Enter, R17P1.Enter, R12P8.Enter, R12P7.Enter, R12P6.Enter, R12P5.Enter, R12P4.Enter, R12P3.Enter, R12P2.Enter, R12P1.Enter, R18P1.Enter, R10P2.Enter, R14P2.Enter, R14P1.Enter, R13P1.Enter, R7P1.Enter, R9P1.Enter, R20P3.Enter, R20P8.Enter, R20P1.Enter, R20P2.Enter, R20P5.Enter, R20P6.Enter, R20P7.Enter, R16P3.Enter, R16P6.Enter, R16P5.Enter, R16P4.Enter, R16P2.Enter, R16P1.Enter, R30P1.Enter, R30P2.Enter, R8P1.Enter, R15P1.Enter, R20P4.Enter, R51P3.Enter, R51P4.Enter, R51P6.Enter, R51P7.Enter, R51P8.Enter, R51P9.Enter, R22P1.Enter, R23P1.Enter, R26P1.Enter, R26P2.Enter, R26P3.Enter, R27P2.Enter, R27P1.Enter, R27P3.Enter, R28P3.Enter, R28P1.Enter, R28P2.Enter, R26P4.Enter, R27P4.Enter, R28P4.Enter, R21P1.Enter, R50P1.Enter, R51P1.Enter, R51P2.Enter, R56P1.Enter, R57P1.Enter, R57P2.Enter, R58P1.Enter, R59P1.Enter, R29P1.Enter, R24P4.Enter, R24P5.Enter, R24P6.Enter, R24P3.Enter, R24P2.Enter, R24P1.Enter, R25P1.Enter, R51P5.Enter, R57P3.Enter

        Dim objPoljeOpis As clsPoljeOpis = CType(CType(sender, TextBoxEx).Tag, clsPoljeOpis)
        lblOznakaRubrike.Text = CType(sender, TextBoxEx).Name
        lblStatusnaPoruka.Text = objPoljeOpis.StatusnaPoruka
        ' The length is taken once, when the field gets focus, and is not updated while typing.
        ' Text "ABC" shows "Ch 3".
        lblDuzinaTeksta.Text = "Ch " & CType(sender, TextBoxEx).Text.Length.ToString()
        Select Case CType(sender, TextBoxEx).Name
            Case R1P1.Name, R1P2.Name, R1P3.Name, R1P4.Name, R4P1.Name, R4P2.Name, R4P3.Name, R4P4.Name
                ' The hint is separated only when a message already exists. An empty message
                ' becomes "(F4) - Adresar", and "Naziv" becomes "Naziv    (F4) - Adresar".
                If lblStatusnaPoruka.Text.Trim() = "" Then
                    lblStatusnaPoruka.Text = "(F4) - Adresar"
                Else
                    lblStatusnaPoruka.Text += "    (F4) - Adresar"
                End If
        End Select
    End Sub

    Private Sub Rubrika_Leave(sender As Object, e As EventArgs) Handles R1P1.Leave, R1P2.Leave, R1P3.Leave, R1P5.Leave, R1P4.Leave, R1P6.Leave, R1P9.Leave, R1P8.Leave, R1P7.Leave, R2P1.Leave, R3P1.Leave, R4P4.Leave, R5P1.Leave, R4P6.Leave, R4P9.Leave, R4P7.Leave, R4P3.Leave, R4P5.Leave, R4P2.Leave, R6P1.Leave, R4P1.Leave, R4P8.Leave, R11P1.Leave, R10P1.Leave, R10P3.Leave, R16P7.Leave, R17P1.Leave, R12P8.Leave, R12P7.Leave, R12P6.Leave, R12P5.Leave, R12P4.Leave, R12P3.Leave, R12P2.Leave, R12P1.Leave, R18P1.Leave, R10P2.Leave, R14P2.Leave, R14P1.Leave, R13P1.Leave, R7P1.Leave, R9P1.Leave, R20P3.Leave, R20P8.Leave, R20P1.Leave, R20P2.Leave, R20P5.Leave, R20P6.Leave, R20P7.Leave, R16P3.Leave, R16P6.Leave, R16P5.Leave, R16P4.Leave, R16P2.Leave, R16P1.Leave, R30P1.Leave, R30P2.Leave, R8P1.Leave, R15P1.Leave, R20P4.Leave, R51P3.Leave, R51P4.Leave, R51P6.Leave, R51P7.Leave, R51P8.Leave, R51P9.Leave, R22P1.Leave, R23P1.Leave, R26P1.Leave, R26P2.Leave, R26P3.Leave, R27P2.Leave, R27P1.Leave, R27P3.Leave, R28P3.Leave, R28P1.Leave, R28P2.Leave, R26P4.Leave, R27P4.Leave, R28P4.Leave, R21P1.Leave, R50P1.Leave, R51P1.Leave, R51P2.Leave, R56P1.Leave, R57P1.Leave, R57P2.Leave, R58P1.Leave, R59P1.Leave, R29P1.Leave, R24P4.Leave, R24P5.Leave, R24P6.Leave, R24P3.Leave, R24P2.Leave, R24P1.Leave, R25P1.Leave, R51P5.Leave, R57P3.Leave


    End Sub

    Private Sub Rubrika_KeyDown(sender As Object, e As KeyEventArgs) Handles R1P1.KeyDown, R1P2.KeyDown, R1P3.KeyDown, R1P5.KeyDown, R1P4.KeyDown, R1P6.KeyDown, R1P9.KeyDown, R1P8.KeyDown, R1P7.KeyDown, R2P1.KeyDown, R3P1.KeyDown, R4P4.KeyDown, R5P1.KeyDown, R4P6.KeyDown, R4P9.KeyDown, R4P7.KeyDown, R4P3.KeyDown, R4P5.KeyDown, R4P2.KeyDown, R6P1.KeyDown, R4P1.KeyDown, R4P8.KeyDown, R11P1.KeyDown, R10P1.KeyDown, R10P3.KeyDown, R16P7.KeyDown, R17P1.KeyDown, R12P8.KeyDown, R12P7.KeyDown, R12P6.KeyDown, R12P5.KeyDown, R12P4.KeyDown, R12P3.KeyDown, R12P2.KeyDown, R12P1.KeyDown, R18P1.KeyDown, R10P2.KeyDown, R14P2.KeyDown, R14P1.KeyDown, R13P1.KeyDown, R7P1.KeyDown, R9P1.KeyDown, R20P3.KeyDown, R20P8.KeyDown, R20P1.KeyDown, R20P2.KeyDown, R20P5.KeyDown, R20P6.KeyDown, R20P7.KeyDown, R16P3.KeyDown, R16P6.KeyDown, R16P5.KeyDown, R16P4.KeyDown, R16P2.KeyDown, R16P1.KeyDown, R30P1.KeyDown, R30P2.KeyDown, R8P1.KeyDown, R15P1.KeyDown, R20P4.KeyDown, R51P3.KeyDown, R51P4.KeyDown, R51P6.KeyDown, R51P7.KeyDown, R51P8.KeyDown, R51P9.KeyDown, R22P1.KeyDown, R23P1.KeyDown, R26P1.KeyDown, R26P2.KeyDown, R26P3.KeyDown, R27P2.KeyDown, R27P1.KeyDown, R27P3.KeyDown, R28P3.KeyDown, R28P1.KeyDown, R28P2.KeyDown, R26P4.KeyDown, R27P4.KeyDown, R28P4.KeyDown, R21P1.KeyDown, R50P1.KeyDown, R51P1.KeyDown, R51P2.KeyDown, R56P1.KeyDown, R57P1.KeyDown, R57P2.KeyDown, R58P1.KeyDown, R59P1.KeyDown, R29P1.KeyDown, R24P4.KeyDown, R24P5.KeyDown, R24P6.KeyDown, R24P3.KeyDown, R24P2.KeyDown, R24P1.KeyDown, R25P1.KeyDown, R51P5.KeyDown, R57P3.KeyDown

        Dim objPoljeOpis As clsPoljeOpis
        objPoljeOpis = CType(CType(sender, TextBoxEx).Tag, clsPoljeOpis)
        Select Case e.KeyCode
            Case Keys.F2 'Sifarnici iz kojih se izborom prenose vrednosti u vise polja
                ' F2 opens a code list only for fields whose descriptor names a list type other
                ' than Nista.
                If objPoljeOpis.TipSifarnika <> Sifarnici.TipSifarnika.Nista Then PrikaziSifarnik(CType(sender, TextBoxEx), objPoljeOpis)
            Case Keys.F3 'Kalkulator
                If (objPoljeOpis.Kalkulator = Ukljuceno.Da) Then PrikaziKalkulator(CType(sender, TextBoxEx))
            Case Keys.F4 'Adresar
                Dim sl As Boolean
                ' Each F4 group fills a fixed pair of fields, whichever of its four fields pressed
                ' the key. R1P1–R1P4 fill R1P1 and R1P2, and R4P1–R4P4 fill R4P1 and R4P2. F4 does
                ' nothing in any other field.
                sl = CType(sender, TextBoxEx).Name = R1P1.Name OrElse CType(sender, TextBoxEx).Name = R1P2.Name OrElse CType(sender, TextBoxEx).Name = R1P3.Name OrElse CType(sender, TextBoxEx).Name = R1P4.Name
                If sl Then
                    PrikaziAdresar(R1P1, R1P2)
                Else
                    sl = CType(sender, TextBoxEx).Name = R4P1.Name OrElse CType(sender, TextBoxEx).Name = R4P2.Name OrElse CType(sender, TextBoxEx).Name = R4P3.Name OrElse CType(sender, TextBoxEx).Name = R4P4.Name
                    If sl Then PrikaziAdresar(R4P1, R4P2)
                End If
            Case Keys.F6 'Predefinisan tekst
                ' Only TotalnoBlokirano stops F6. A field that is merely Blokirano still gets the
                ' predefined text, which replaces its whole content.
                If CType(sender, TextBoxEx).TotalnoBlokirano Then Exit Sub
                CType(sender, TextBoxEx).Text = objPoljeOpis.PredefinisanTekst
            Case Keys.F8 'Blokiranje izmene u polju
                ' F8 toggles the lock on the control and on its descriptor together, so both
                ' always report the same state.
                If CType(sender, TextBoxEx).Blokirano Then
                    CType(sender, TextBoxEx).Blokirano = False
                    objPoljeOpis.Blokirano = Ukljuceno.Ne
                Else
                    CType(sender, TextBoxEx).Blokirano = True
                    objPoljeOpis.Blokirano = Ukljuceno.Da
                End If
                ' The status label is read again after the toggle, so it shows the descriptor's
                ' current message.
                lblStatusnaPoruka.Text = objPoljeOpis.StatusnaPoruka
        End Select
    End Sub

    ''' <summary>
    ''' Loads the field settings for PostupakID and applies them to each control directly inside
    ''' pnlCIM whose exact type is TextBoxEx. The GetType Is check skips subclasses. Every such
    ''' field gets a new clsPoljeOpis even when no row matches, so no descriptor from an earlier
    ''' procedure is kept. A row matches when its Oznaka equals the control name. If several rows
    ''' match, the last one sets the final values.
    ''' </summary>
    Private Sub PodesiObrazacZaPostupak(ByVal PostupakID As Integer)

        Dim objPoljeOpis As clsPoljeOpis
        Dim objPodesavanjeRubrika As clsPodesavanjeRubrikaUser = New clsPodesavanjeRubrikaUser
        Dim ds As DSPodesavanjeRubrika = objPodesavanjeRubrika.UcitajPodesavanjeRubrika(PostupakID)
        For Each ctlPolje As Control In pnlCIM.Controls
            If ctlPolje.GetType Is GetType(TextBoxEx) Then
                objPoljeOpis = New clsPoljeOpis
                For Each pod As DSPodesavanjeRubrika.PodesavanjeRubrikaRow In ds.PodesavanjeRubrika
                    If pod.Oznaka = ctlPolje.Name Then
                        ' Only the value Ne leaves the field editable. Any other value of
                        ' Blokirana locks it.
                        CType(ctlPolje, TextBoxEx).Blokirano = IIf(pod.Blokirana = Ukljuceno.Ne, False, True)
                        ' The text length limit goes to the control's MaxLength and is also kept
                        ' in the descriptor.
                        CType(ctlPolje, TextBoxEx).MaxLength = pod.DuzinaTeksta
                        With objPoljeOpis
                            .DuzinaTeksta = pod.DuzinaTeksta
                            .PredefinisanTekst = pod.Tekst
                            .TipSifarnika = pod.SifarnikTip
                            .Blokirano = pod.Blokirana
                            ' Sifra and Naziv hold names of other controls on pnlCIM.
                            ' PrikaziSifarnik writes the chosen code and name into those controls.
                            .Sifra = pod.Sifra
                            .Naziv = pod.Naziv
                            .Kalkulator = pod.Kalkulator
                            .Pravilnik = pod.Pravilnik
                        End With
                    End If
                Next
                ctlPolje.Tag = objPoljeOpis
            End If
        Next
    End Sub
    ''' <summary>
    ''' Opens the calculator in transfer mode. On OK its display is parsed as a Decimal and written
    ''' with the "n" format, so in an en-US culture 1234.5 becomes "1,234.50".
    ''' </summary>
    Private Sub PrikaziKalkulator(ByVal txtPolje As TextBoxEx)
        Dim frmKalkulator As New frmKalkulator
        frmKalkulator.ZaPrebacivanje = True
        If frmKalkulator.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtPolje.Text = Decimal.Parse(frmKalkulator.txtDisplej.Text.Trim).ToString("n")
            ' Selecting the text lets the next keystroke replace the transferred value.
            txtPolje.SelectAll()
        End If
        frmKalkulator.Dispose()
    End Sub

    ''' <summary>
    ''' On OK the chosen name goes into txtNaziv, and txtAdresa gets "postcode place, address".
    ''' Postcode "11000", place "Grad" and address "Ulica 1" give "11000 Grad, Ulica 1".
    ''' </summary>
    Private Sub PrikaziAdresar(ByVal txtNaziv As TextBoxEx, ByVal txtAdresa As TextBoxEx)
        Dim frmAdresar As New frmAdresar
        Dim pom As String = ""
        frmAdresar.IzborZaObrazac = True
        If frmAdresar.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtNaziv.Text = frmAdresar.txtNaziv.Text
            pom = (frmAdresar.txtPostBroj.Text & " " & frmAdresar.txtMesto.Text)
            ' The comma is added only when postcode or place has text. If both are empty, the
            ' joining space stays in front of the address.
            If pom.Trim <> "" Then pom += ", "
            pom += frmAdresar.txtAdresa.Text
            txtAdresa.Text = pom
        End If
        frmAdresar.Dispose()
    End Sub
    ''' <summary>
    ''' Shows the code list named by the descriptor's TipSifarnika, with the list name in capitals
    ''' as the title. On OK it searches pnlCIM for the controls named by the descriptor's Sifra and
    ''' Naziv and writes the chosen code and name into them. So one F2 choice can fill two fields
    ''' other than the one that pressed the key.
    ''' </summary>
    Private Sub PrikaziSifarnik(txtPolje As TextBoxEx, objPoljeOpis As clsPoljeOpis)

        Dim frmSifarnik As New frmSifarnik
        frmSifarnik.Sifarnik = _Shared.Sifarnici.Sifarnik.Sifarnik
        frmSifarnik.SifarnikTip = objPoljeOpis.TipSifarnika
        frmSifarnik.Text = _Shared.Sifarnici.VratiNazivZaTipSifarnika(objPoljeOpis.TipSifarnika).ToUpper
        If frmSifarnik.ShowDialog() = Windows.Forms.DialogResult.OK Then
            For Each ctlPolje As Control In pnlCIM.Controls
                If ctlPolje.Name = objPoljeOpis.Sifra Then ctlPolje.Text = frmSifarnik.Sifra
                If ctlPolje.Name = objPoljeOpis.Naziv Then ctlPolje.Text = frmSifarnik.Naziv
                txtPolje.SelectAll()
            Next
        End If
        frmSifarnik.Dispose()
    End Sub
    ''' <summary>
    ''' Any answer except No continues the copy. The new-document dialog starts with the current
    ''' description and position. On OK, _CIM gets the current user, org unit and date, the
    ''' work-order type and an empty document number, and is then saved as a new document.
    ''' </summary>
    Private Sub KopirajCIM()

        Dim result As DialogResult
        result = MessageBox.Show("Da li ste sigurni da želite da kopirate dokument?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result <> Windows.Forms.DialogResult.No Then
            Dim fnd As New frmNoviDokument

            ' The job type is fixed to value 7 and locked, so the user can only change the
            ' procedure, description and position.
            fnd.cmbPosaoVrsta.SelectedValue = 7
            fnd.cmbPosaoVrsta.Enabled = False
            fnd.Text = "KOPIRANJE DOKUMENTA"
            fnd.lblNaslov.Text = "Kopiranje dokumenta"
            fnd.txtOpis.Text = _CIM.Opis
            fnd.txtPozicija.Text = _CIM.Pozicija

            If fnd.ShowDialog = Windows.Forms.DialogResult.OK Then
                With _CIM
                    .Opis = fnd.txtOpis.Text
                    .Pozicija = fnd.txtPozicija.Text
                    .Postupak = CInt(fnd.cmbPostupak.SelectedValue)
                    .KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
                    .OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
                    ' The document kind is derived from the locked job type through Sifarnici.
                    .VrstaDokumentaID = _Shared.Sifarnici.VrstaDokumentaZaPosao(CInt(fnd.cmbPosaoVrsta.SelectedValue))
                    .TipDokumenta = TipDokumenta.RadniNalog
                    .Datum = Now
                    .BrojDokumenta = ""
                End With
                'Snimiti CIM
                SnimiCIM()
                'preimenovati formu i dokument...
                Me.Text = "CIM: " & _CIM.BrojDokumenta & ", " & _CIM.Pozicija & ", " & _CIM.Opis
                ' Tag must follow the new document number, because frmCIM_Closed uses CStr(Tag) to
                ' remove this form from the list of open documents. The title and Tag are built
                ' after SnimiCIM and use the number the save leaves in _CIM.
                Me.Tag = _CIM.BrojDokumenta
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prints only after a print setting for CIM is chosen. The name and text of each TextBoxEx
    ''' directly in pnlCIM are collected with _CIM, the chosen printer and the setting id, and
    ''' passed to the print form. Cancelling the first dialog prints nothing.
    ''' </summary>
    Private Sub StampajCIM()
        Dim frmIzborPodesavanje As New frmIzborPodesavanjeStampa(TipDokumenta.CIM)
        If frmIzborPodesavanje.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim frmStampa As New frmStampa
            Dim d As PoljaZaStampuCollection
            d = New PoljaZaStampuCollection
            For Each ctlPolje As Control In pnlCIM.Controls
                If ctlPolje.GetType Is GetType(TextBoxEx) Then
                    d.Add(New clsPoljeZaStampu(ctlPolje.Name, ctlPolje.Text))
                End If
            Next
            Dim objStampaDokumenta As clsStampaDokumenta
            objStampaDokumenta = New clsStampaDokumenta(_CIM, d, frmIzborPodesavanje.Stampac, frmIzborPodesavanje.PodesavanjeID)
            frmStampa.StampaDokumenta = objStampaDokumenta
            frmStampa.ShowDialog()
            frmStampa.Dispose()
        End If
        frmIzborPodesavanje.Dispose()
    End Sub
    ''' <summary>
    ''' The note is edited in a dialog and saved right away on OK. Cancel leaves _CIM.Napomena
    ''' unchanged.
    ''' </summary>
    Private Sub PrikaziNapomenu()
        Dim frmNap As New frmNapomena
        frmNap.rchPravilnik.Text = _CIM.Napomena
        If frmNap.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _CIM.Napomena = frmNap.rchPravilnik.Text
            SnimiCIM()
        End If
        frmNap.Dispose()
    End Sub
    Private Sub cmdSnimi_Click(sender As Object, e As EventArgs) Handles cmdSnimi.Click
        SnimiCIM()
    End Sub

    Private Sub cmdStampaj_Click(sender As Object, e As EventArgs) Handles cmdStampaj.Click
        StampajCIM()
    End Sub

    Private Sub cmdKopiraj_Click(sender As Object, e As EventArgs) Handles cmdKopiraj.Click
        KopirajCIM()
    End Sub

    ''' <summary>
    ''' The autosave timer is stopped first so it cannot run while the prompt is open. If
    ''' NijeSnimljen, Yes saves and closes, No closes without saving, and Cancel restarts the timer
    ''' and keeps the form open.
    ''' </summary>
    Private Sub frmCIM_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        _timerSnimanje.Stop()
        If NijeSnimljen Then
            Select Case MessageBox.Show("Da li želite da snimite napravljene izmene?", "Potvrdi", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                    SnimiCIM()
                Case Windows.Forms.DialogResult.Cancel
                    _timerSnimanje.Start()
                    e.Cancel = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The form is removed from the open-documents list by its Tag before the timer is disposed and
    ''' _CIM is cleared.
    ''' </summary>
    Private Sub frmCIM_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        _Shared.ObrisiFormuIzListeOtvornihDokumenata(CStr(Tag))
        _timerSnimanje.Stop()
        _timerSnimanje.Dispose()
        _CIM = Nothing
    End Sub

    Private Sub cmdNapomena_Click(sender As Object, e As EventArgs) Handles cmdNapomena.Click
        PrikaziNapomenu()
    End Sub

    ''' <summary>
    ''' Escape closes through frmCIM_Closing, so unsaved changes still trigger the prompt. P prints
    ''' only with Ctrl held.
    ''' </summary>
    Private Sub frmCIM_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Close()
            Case Keys.P
                If e.Control Then StampajCIM()
        End Select
    End Sub

End Class
