' Wires the form's fields and buttons to their actions. PodesiObrazacZaPostupak puts a
' clsPoljeOpis descriptor in the Tag of each TextBoxEx on both panels, and Rubrika_KeyDown reads
' that descriptor to decide what F2, F3, F6 and F8 do. Dialogs for the code list, calculator,
' address book and note write their results back into fields or into _EURCN. Closing pauses
' _timerSnimanje while it asks about unsaved changes. The page buttons turn _EURCNBISNDX or the
' EURCNBIS count into an index for PrikaziStranu.
Imports Logistic.Controls
Imports Logistic.User
Imports Logistic.Biznis
Imports Logistic.General
Imports Logistic.Documents
Imports System.ComponentModel

Partial Public Class frmEURCN
    Inherits System.Windows.Forms.Form

#Region " Rubrike"
    ''' <summary>
    ''' One handler serves every field listed here and branches on the function key pressed.
    ''' </summary>
    Private Sub Rubrika_KeyDown(sender As Object, e As KeyEventArgs) Handles _
            R0P1.KeyDown,
            R1P1.KeyDown, R1P2.KeyDown, R1P3.KeyDown,
            R2P1.KeyDown, R2P2.KeyDown, R2P3.KeyDown,
            R3P1.KeyDown, R3P2.KeyDown, R3P3.KeyDown, R3P4.KeyDown, R3P5.KeyDown, R3P11.KeyDown, R3P12.KeyDown, R3P13.KeyDown, R3P14.KeyDown, R3P15.KeyDown,
            R4P1.KeyDown, R4P2.KeyDown, R4P3.KeyDown, R4P4.KeyDown,
            R5P1.KeyDown, R5P2.KeyDown, R5P3.KeyDown, R5P4.KeyDown, R5P5.KeyDown, R5P6.KeyDown,
            R6P1.KeyDown, R7P1.KeyDown, R8P1.KeyDown, R9P1.KeyDown, R10P1.KeyDown, R11P1.KeyDown, R12P1.KeyDown,
            R13P1.KeyDown, R13P2.KeyDown, R13P3.KeyDown, R13P4.KeyDown, R13P5.KeyDown,
            R14P1.KeyDown, R14P2.KeyDown, R14P3.KeyDown, R14P4.KeyDown, R14P5.KeyDown, R14P6.KeyDown, R14P7.KeyDown

        ' Tag is filled by PodesiObrazacZaPostupak, so that must run first. If Tag is still
        ' Nothing, the F2, F3, F6 and F8 branches fail on their first member access; F4 does not
        ' use the descriptor.
        Dim objPoljeOpis As clsPoljeOpis = CType(CType(sender, TextBoxEx).Tag, clsPoljeOpis)

        Select Case e.KeyCode

            Case Keys.F2
                ' A TipSifarnika of 0 makes F2 do nothing on this field.
                If objPoljeOpis.TipSifarnika = 0 Then Exit Sub
                PrikaziSifarnik(DirectCast(sender, TextBoxEx), objPoljeOpis)

            Case Keys.F3
                ' Only a Kalkulator value of exactly 1 enables the calculator; any other value
                ' ignores F3.
                If objPoljeOpis.Kalkulator <> 1 Then Exit Sub
                PrikaziKalkulator(DirectCast(sender, TextBoxEx))

            Case Keys.F4

                ' The sender is matched by Name. Any of the three fields in a group fills that
                ' group's first two fields, so F4 on R1P3 writes into R1P1 and R1P2, never into
                ' R1P3. Fields not listed here ignore F4.
                Select Case CType(sender, TextBoxEx).Name

                    Case R1P1.Name, R1P2.Name, R1P3.Name
                        PrikaziAdresar(R1P1, R1P2)

                    Case R2P1.Name, R2P2.Name, R2P3.Name
                        PrikaziAdresar(R2P1, R2P2)

                    ' These four fields take the logged-in user's name or the settings date on F4.
                    Case R14P6.Name
                        R14P6.Text = _Shared.UlogovaniKorisnik.ImePrezime

                    Case R14P7.Name
                        R14P7.Text = _Shared.OsnovnaPodesavanja.Datum

                    Case R13P3.Name
                        R13P3.Text = _Shared.UlogovaniKorisnik.ImePrezime

                    Case R13P4.Name
                        R13P4.Text = _Shared.OsnovnaPodesavanja.Datum

                End Select

            Case Keys.F8

                ' F8 toggles blocking on both the control and its descriptor, so the two stay in
                ' sync. The descriptor keeps the 0/1 form used by the settings rows.
                If CType(sender, TextBoxEx).Blokirano Then
                    CType(sender, TextBoxEx).Blokirano = False
                    objPoljeOpis.Blokirano = 0
                Else
                    CType(sender, TextBoxEx).Blokirano = True
                    objPoljeOpis.Blokirano = 1
                End If

                lblStatusnaPoruka.Text = objPoljeOpis.StatusnaPoruka

            Case Keys.F6

                ' Only TotalnoBlokirano stops F6. A field blocked with F8 still gets its
                ' predefined text restored.
                If CType(sender, TextBoxEx).TotalnoBlokirano Then Exit Sub

                CType(sender, TextBoxEx).Text = objPoljeOpis.PredefinisanTekst
        End Select
    End Sub

    ''' <summary>
    ''' The note is copied back and saved at once only when the dialog returns OK. Any other result
    ''' leaves _EURCN unchanged.
    ''' </summary>
    Private Sub PrikaziNapomenu()
        Dim frmNapomena As New frmNapomena()
        frmNapomena.rchPravilnik.Text = _EURCN.Napomena
        If frmNapomena.ShowDialog() = DialogResult.OK Then
            _EURCN.Napomena = frmNapomena.rchPravilnik.Text
            SnimiEURCN()
        End If
    End Sub

    ''' <summary>
    ''' Loads the settings rows for one procedure and builds a fresh descriptor for every TextBoxEx
    ''' on both panels.
    ''' </summary>
    Private Sub PodesiObrazacZaPostupak(PostupakID As Integer)
        Dim Podesavanje As New clsPodesavanjeRubrikaUser()
        Dim DSPodesavanje As DSPodesavanjeRubrika = Podesavanje.UcitajPodesavanjeRubrika(PostupakID)
        Dim objPoljeOpis As clsPoljeOpis
        For Each ctl As Control In pnlEURCN.Controls
            ' The exact type is compared, so controls of a type derived from TextBoxEx are skipped
            ' and keep their old Tag.
            If ctl.GetType() Is GetType(TextBoxEx) Then
                ' A control with no matching row still gets a new, unfilled descriptor rather than
                ' keeping Nothing.
                objPoljeOpis = New clsPoljeOpis()
                ' Every row is scanned for each control. If several rows share the same Oznaka,
                ' the last one wins.
                For Each PodesavanjeRow As DSPodesavanjeRubrika.PodesavanjeRubrikaRow In DSPodesavanje.PodesavanjeRubrika
                    If PodesavanjeRow.Oznaka = ctl.Name Then
                        ' Any nonzero Blokirana blocks the field; MaxLength follows DuzinaTeksta.
                        CType(ctl, TextBoxEx).Blokirano = CBool(IIf(PodesavanjeRow.Blokirana = 0, False, True))
                        CType(ctl, TextBoxEx).MaxLength = PodesavanjeRow.DuzinaTeksta
                        With objPoljeOpis
                            .DuzinaTeksta = PodesavanjeRow.DuzinaTeksta
                            .PredefinisanTekst = PodesavanjeRow.Tekst
                            .TipSifarnika = PodesavanjeRow.SifarnikTip
                            .Blokirano = PodesavanjeRow.Blokirana
                            .Sifra = PodesavanjeRow.Sifra
                            .Naziv = PodesavanjeRow.Naziv
                            .Kalkulator = PodesavanjeRow.Kalkulator
                            .Pravilnik = PodesavanjeRow.Pravilnik
                        End With
                    End If
                Next
                CType(ctl, TextBoxEx).Tag = objPoljeOpis
            End If
        Next ctl
        For Each ctl As Control In pnlEURCNBis.Controls
            If ctl.GetType() Is GetType(TextBoxEx) Then
                objPoljeOpis = New clsPoljeOpis()
                For Each PodesavanjeRow As DSPodesavanjeRubrika.PodesavanjeRubrikaRow In DSPodesavanje.PodesavanjeRubrika
                    ' Settings rows name the first-page fields, so the extra panel's controls are
                    ' matched by inserting a 1 after every R in the row name: row "R3P2" matches
                    ' control "R13P2", and "R1P1" matches "R11P1". The code-list targets in Sifra
                    ' and Naziv are renamed the same way, so they name this panel's fields.
                    If PodesavanjeRow.Oznaka.Replace("R", "R1") = ctl.Name Then
                        CType(ctl, TextBoxEx).Blokirano = CBool(IIf(PodesavanjeRow.Blokirana = 0, False, True))
                        CType(ctl, TextBoxEx).MaxLength = PodesavanjeRow.DuzinaTeksta
                        With objPoljeOpis
                            .DuzinaTeksta = PodesavanjeRow.DuzinaTeksta
                            .PredefinisanTekst = PodesavanjeRow.Tekst
                            .TipSifarnika = PodesavanjeRow.SifarnikTip
                            .Blokirano = PodesavanjeRow.Blokirana
                            .Sifra = PodesavanjeRow.Sifra.Replace("R", "R1")
                            .Naziv = PodesavanjeRow.Naziv.Replace("R", "R1")
                            .Kalkulator = PodesavanjeRow.Kalkulator
                            .Pravilnik = PodesavanjeRow.Pravilnik
                        End With
                    End If
                Next
                CType(ctl, TextBoxEx).Tag = objPoljeOpis
            End If
        Next ctl
    End Sub

    ''' <summary>
    ''' Decimal.Parse throws if the display text is not a number in the current culture. "n"
    ''' reformats the value with group separators and the culture's default decimals, so 1234.5
    ''' becomes "1,234.50" under en-US.
    ''' </summary>
    Private Sub PrikaziKalkulator(txtPolje As TextBoxEx)
        Dim frmKalkulator As New frmKalkulator()
        frmKalkulator.ZaPrebacivanje = True
        If frmKalkulator.ShowDialog() = DialogResult.OK Then
            txtPolje.Text = Decimal.Parse(frmKalkulator.txtDisplej.Text.Trim()).ToString("n")
            txtPolje.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' The name goes to the first box and "postal place, street" to the second. With "21000",
    ''' "Town" and "Main 5" the result is "21000 Town, Main 5". If postal and place are both empty,
    ''' the joined value is a single space, so no comma is added and the result starts with that
    ''' space.
    ''' </summary>
    Private Sub PrikaziAdresar(txtNaziv As TextBoxEx, txtAdresa As TextBoxEx)
        Dim frmAdresar As New frmAdresar()
        Dim Adresa As String = ""
        frmAdresar.IzborZaObrazac = True
        If frmAdresar.ShowDialog() = DialogResult.OK Then
            txtNaziv.Text = frmAdresar.txtNaziv.Text
            Adresa = frmAdresar.txtPostBroj.Text & " " & frmAdresar.txtMesto.Text
            If Adresa.Trim() <> "" Then Adresa += ", "
            Adresa += frmAdresar.txtAdresa.Text
            txtAdresa.Text = Adresa
        End If
    End Sub

    Private Sub PrikaziSifarnik(txtPolje As TextBoxEx, objPoljeOpis As clsPoljeOpis)
        Dim frmSifarnik As New frmSifarnik()
        ' The dialog receives the whole shared code list plus the type to show, and its title is
        ' the type's name in upper case.
        frmSifarnik.Sifarnik = _Shared.Sifarnici.Sifarnik.Sifarnik
        frmSifarnik.SifarnikTip = objPoljeOpis.TipSifarnika
        frmSifarnik.Text = _Shared.Sifarnici.VratiNazivZaTipSifarnika(objPoljeOpis.TipSifarnika).ToUpper()
        If frmSifarnik.ShowDialog() = DialogResult.OK Then
            ' Sifra and Naziv hold control names on the panel of the field itself (pnlEURCN or
            ' pnlEURCNBis).
            For Each ctl As Control In txtPolje.Parent.Controls
                ' The chosen code and name land only in controls whose names equal Sifra and
                ' Naziv, which need not include the field where F2 was pressed. If nothing
                ' matches, nothing is written.
                If ctl.Name = objPoljeOpis.Sifra Then ctl.Text = frmSifarnik.Sifra
                If ctl.Name = objPoljeOpis.Naziv Then ctl.Text = frmSifarnik.Naziv
                txtPolje.SelectAll()
            Next
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The button prints through StampajDokument, while Ctrl+P below calls StampajEURCN.
    ''' </summary>
    Private Sub cmdStampaj_Click(sender As Object, e As EventArgs) Handles cmdStampaj.Click
        StampajDokument()
    End Sub

    Private Sub cmdSnimi_Click(sender As Object, e As EventArgs) Handles cmdSnimi.Click
        SnimiEURCN()
    End Sub

    Private Sub cmdKopiraj_Click(sender As Object, e As EventArgs) Handles cmdKopiraj.Click
        KopirajEURCN()
    End Sub

    ''' <summary>
    ''' Removes the form from the open-documents list under its Tag string, then disposes the
    ''' autosave timer and releases the document.
    ''' </summary>
    Private Sub frmEURCN_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        _Shared.ObrisiFormuIzListeOtvornihDokumenata(CStr(Tag))
        _timerSnimanje.Stop()
        _timerSnimanje.Dispose()
        _EURCN = Nothing
    End Sub

    ''' <summary>
    ''' The timer is stopped before the prompt so an autosave cannot run while the user decides. Yes
    ''' saves and closes, No closes without saving, and Cancel restarts the timer and keeps the form
    ''' open.
    ''' </summary>
    Private Sub frmEURCN_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        _timerSnimanje.Stop()
        If NijeSnimljen = True Then
            Select Case MessageBox.Show("Da li želite da snimite napravljene izmene?", "Potvrdi", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case DialogResult.Yes
                    SnimiEURCN()
                Case DialogResult.No
                Case DialogResult.Cancel
                    _timerSnimanje.Start()
                    e.Cancel = True
            End Select
        End If
    End Sub

    Private Sub cmdNapomena_Click(sender As Object, e As EventArgs) Handles cmdNapomena.Click
        PrikaziNapomenu()
    End Sub

    ''' <summary>
    ''' Escape goes through Me.Close, so the unsaved-changes prompt in Closing still applies.
    ''' </summary>
    Private Sub frmEURCN_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.P
                If e.Control Then
                    StampajEURCN()
                End If
            Case Else
        End Select
    End Sub

    Private Sub lblStatusnaPoruka_Click(sender As Object, e As EventArgs) Handles lblStatusnaPoruka.Click

    End Sub

    ''' <summary>
    ''' Passes -1, while cmdPoslednji passes the last EURCNBIS index, Count - 1.
    ''' </summary>
    Private Sub cmdPrvi_Click(sender As Object, e As EventArgs) Handles cmdPrvi.Click
        PrikaziStranu(-1)
    End Sub

    Private Sub cmdDodaj_Click(sender As Object, e As EventArgs) Handles cmdDodaj.Click
        DodajNovuStranu()
    End Sub

    Private Sub cmdPoslednji_Click(sender As Object, e As EventArgs) Handles cmdPoslednji.Click
        PrikaziStranu(_EURCN.EURCNBIS.Count - 1)
    End Sub

    ''' <summary>
    ''' Next and previous shift _EURCNBISNDX by one with no range check here, so PrikaziStranu
    ''' receives the index as is.
    ''' </summary>
    Private Sub cmdSledeci_Click(sender As Object, e As EventArgs) Handles cmdSledeci.Click
        PrikaziStranu(_EURCNBISNDX + 1)
    End Sub

    Private Sub cmdPrethodni_Click(sender As Object, e As EventArgs) Handles cmdPrethodni.Click
        PrikaziStranu(_EURCNBISNDX - 1)
    End Sub

    Private Sub cmdOduzmi_Click(sender As Object, e As EventArgs) Handles cmdOduzmi.Click
        ObrisiStranu()
    End Sub
End Class
