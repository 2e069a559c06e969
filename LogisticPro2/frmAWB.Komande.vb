' Partial frmAWB class with the AWB form's commands: copying the loaded document, printing,
' editing its note, and the save prompt and cleanup on close. Copying and note edits change _AWB
' in place and then call SnimiAWB. Closing stops the _timerSnimanje timer, asks to save when
' NijeSnimljen is set, and once closed removes the form from the shared list of open documents
' using its Tag.
Imports Logistic.Documents

Partial Public Class frmAWB
    Inherits System.Windows.Forms.Form

#Region "Properties"

    ' Automatsko snimanje

#End Region

#Region "Metode"

    ' Kopiranje dokumenta
    Private Sub KopirajAWB()
        If MessageBox.Show("Da li ste sigurni da želite da kopirate dokument?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Dim frmNoviDokumentNovi As New frmNoviDokument
        ' The job type is fixed and locked so the user cannot change it; VrstaDokumentaID is later
        ' looked up from this same value.
        frmNoviDokumentNovi.cmbPosaoVrsta.SelectedValue = CInt(8)
        frmNoviDokumentNovi.cmbPosaoVrsta.Enabled = False
        frmNoviDokumentNovi.Text = "KOPIRANJE DOKUMENTA"
        frmNoviDokumentNovi.lblNaslov.Text = "Kopiranje dokumenta"
        frmNoviDokumentNovi.txtOpis.Text = _AWB.Opis
        frmNoviDokumentNovi.txtPozicija.Text = _AWB.Pozicija

        If frmNoviDokumentNovi.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The copy reuses the same _AWB object: only the header fields below change, and the
            ' rest of the loaded data carries over into what SnimiAWB saves.
            With _AWB
                .Opis = frmNoviDokumentNovi.txtOpis.Text
                .Pozicija = frmNoviDokumentNovi.txtPozicija.Text
                .Postupak = CInt(frmNoviDokumentNovi.cmbPostupak.SelectedValue)
                .KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
                .OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
                .VrstaDokumentaID = _Shared.Sifarnici.VrstaDokumentaZaPosao(CInt(frmNoviDokumentNovi.cmbPosaoVrsta.SelectedValue))
                .TipDokumenta = TipDokumenta.Linijski
                .Datum = Date.Now
                ' The document number is cleared here; the caption and Tag below are read after
                ' SnimiAWB, so they show whatever number the save leaves in _AWB.
                .BrojDokumenta = ""
            End With
        Else
            ' On cancel the dialog is disposed and _AWB stays untouched, so nothing is saved.
            frmNoviDokumentNovi.Dispose()
            Exit Sub
        End If
        ' The dialog's fields are read before it is disposed, which is why disposal comes after
        ' the With block.
        frmNoviDokumentNovi.Dispose()

        SnimiAWB()
        ' Prikaz dokumenta u zaglavlju i property forme
        Me.Text = "AWB: " & _AWB.BrojDokumenta & ", " & _AWB.Pozicija & ", " & _AWB.Opis
        Me.Tag = _AWB.BrojDokumenta
    End Sub

    ' Stampanje dokumenta
    Private Sub StampajAWB()
        Dim frmIzborPodesavanje As New frmIzborPodesavanjeStampa(11)
        If frmIzborPodesavanje.ShowDialog() = DialogResult.OK Then
            ' Forma za stampu
            Dim frmStampaNovi As New frmStampa
            ' Ovde se formira kolekcija za stampu puni vrednostima polja
            Dim PoljaStampa As New PoljaZaStampuCollection
            ' Only direct children of pnlAWB are scanned, and the Is check matches TextBoxEx
            ' exactly, so subclasses and controls nested inside other containers are left out of
            ' the print fields.
            For Each ctl As Control In Me.pnlAWB.Controls
                If ctl.GetType Is GetType(Logistic.Controls.TextBoxEx) Then
                    PoljaStampa.Add(New Logistic.Documents.clsPoljeZaStampu(ctl.Name, ctl.Text))
                End If
            Next
            ' Stampanje izveštaja
            Dim clsStampaDokumentaNovi As New clsStampaDokumenta(_AWB, PoljaStampa, frmIzborPodesavanje.Stampac, frmIzborPodesavanje.PodesavanjeID)
            frmStampaNovi.StampaDokumenta = clsStampaDokumentaNovi
            frmStampaNovi.ShowDialog()
        End If
    End Sub

    ' Prikaz napomene
    Private Sub PrikaziNapomenu()
        Dim frmNapomenaNova As New frmNapomena
        frmNapomenaNova.rchPravilnik.Text = _AWB.Napomena
        ' The note is saved only when the dialog returns OK; any other result discards the edits.
        If frmNapomenaNova.ShowDialog = DialogResult.OK Then
            _AWB.Napomena = frmNapomenaNova.rchPravilnik.Text
            SnimiAWB()
        End If
    End Sub

#End Region

#Region "Events"

    Private Sub cmdSnimi_Click(sender As System.Object, e As System.EventArgs) Handles cmdSnimi.Click
        SnimiAWB()
    End Sub

    Private Sub cmdStampaj_Click(sender As Object, e As System.EventArgs) Handles cmdStampaj.Click
        StampajAWB()
    End Sub

    Private Sub cmdKopiraj_Click(sender As Object, e As EventArgs) Handles cmdKopiraj.Click
        KopirajAWB()
    End Sub

    Private Sub frmAWB_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Proveravamo da li je forma snimljena
        _timerSnimanje.Stop()
        ' Yes saves before closing, No closes without saving, and Cancel restarts the timer and
        ' keeps the form open.
        If NijeSnimljen Then
            Select Case MessageBox.Show("Da li želite da snimite napravljene izmene?", "Potvrdi", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                    SnimiAWB()
                Case Windows.Forms.DialogResult.Cancel
                    _timerSnimanje.Start()
                    e.Cancel = True
            End Select
        End If
    End Sub

    Private Sub frmAWB_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
        ' Brisanje forme iz liste otvorenih dokumenata
        _Shared.ObrisiFormuIzListeOtvornihDokumenata(Me.Tag)
        ' Dispose timera
        _timerSnimanje.Stop()
        _timerSnimanje.Dispose()
        ' Release data
        _AWB = Nothing
    End Sub

    Private Sub cmdNapomena_Click(sender As System.Object, e As System.EventArgs) Handles cmdNapomena.Click
        PrikaziNapomenu()
    End Sub

    Private Sub frmAWB_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.P
                ' P alone does nothing; only Ctrl+P prints, while Escape goes through the Closing
                ' save prompt.
                If e.Control Then
                    StampajAWB()
                End If
        End Select

    End Sub

#End Region

    Private Sub pnlAWB_Paint(sender As Object, e As PaintEventArgs) Handles pnlAWB.Paint

    End Sub
End Class
