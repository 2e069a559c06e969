' Code-behind for the summary declaration form: it wires buttons and keys to navigating, adding,
' removing, saving, printing and copying goods items. It also sets up fields from per-procedure
' settings and asks about unsaved changes on close. Item add and remove events from
' _SazetaDeklaracija are written to the database at once, and the _greskasnimanje flag is shared
' by both handlers. The autosave timer _timerSnimanje is stopped around each database write, modal
' prompt and save, then restarted.
Imports System.Data.SqlClient
Imports Logistic.Controls
Imports Logistic.Documents
Imports Logistic.User
Imports Logistic.Biznis
Imports Logistic.General
Imports System.Xml
Partial Public Class frmSazetaDeklaracija
    Inherits System.Windows.Forms.Form

#Region "Propertyes"

#End Region


#Region "Dodatne Metode"

    Private Sub frmSazetaDeklaracija_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The timer is stopped first so an autosave cannot fire while the prompt is open; choosing
        ' No closes without saving.
        _timerSnimanje.Stop()
        If NijeSnimljen Then
            Select Case MessageBox.Show("Da li želite da snimite napravljene izmene?", "Potvrdi", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case DialogResult.Yes
                    SnimiDeklaraciju()
                Case DialogResult.Cancel
                    ' Cancel keeps the form open, so the timer stopped above has to be restarted
                    ' here.
                    _timerSnimanje.Start()
                    e.Cancel = True
            End Select
        End If
    End Sub


    ''' <summary>
    ''' For each TextBoxEx directly on pnlSazeta, finds the settings row whose Oznaka equals the
    ''' control name, applies its lock and length, and stores a clsPoljeOpis describing the field in
    ''' the control's Tag.
    ''' </summary>
    Private Sub PodesiObrazacZaPostupak(ByVal PostupakID As Integer)
        Dim PoljeOpis As clsPoljeOpis
        Dim PodesavanjeRubrikaUser As New clsPodesavanjeRubrikaUser
        Dim DSPodesavanjeRubrika As DSPodesavanjeRubrika = PodesavanjeRubrikaUser.UcitajPodesavanjeRubrika(PostupakID)
        For Each ctrl As Control In Me.pnlSazeta.Controls
            If ctrl.GetType Is GetType(TextBoxEx) Then
                ' A new descriptor is made per text box even when no row matches, so such a
                ' control gets an empty clsPoljeOpis in its Tag rather than keeping an old one.
                PoljeOpis = New clsPoljeOpis
                For Each _PodesavanjeRubrika As DSPodesavanjeRubrika.PodesavanjeRubrikaRow In DSPodesavanjeRubrika.PodesavanjeRubrika
                    If _PodesavanjeRubrika.Oznaka = ctrl.Name Then
                        ' Any nonzero Blokirana value locks the field; only 0 leaves it editable.
                        CType(ctrl, TextBoxEx).Blokirano = (IIf(_PodesavanjeRubrika.Blokirana = 0, False, True))
                        CType(ctrl, TextBoxEx).MaxLength = _PodesavanjeRubrika.DuzinaTeksta

                        With PoljeOpis
                            .DuzinaTeksta = _PodesavanjeRubrika.DuzinaTeksta
                            .PredefinisanTekst = _PodesavanjeRubrika.Tekst
                            .TipSifarnika = _PodesavanjeRubrika.SifarnikTip
                            .Blokirano = _PodesavanjeRubrika.Blokirana
                            .Sifra = _PodesavanjeRubrika.Sifra
                            .Naziv = _PodesavanjeRubrika.Naziv
                            .Kalkulator = _PodesavanjeRubrika.Kalkulator
                            .Pravilnik = _PodesavanjeRubrika.Pravilnik
                        End With
                    End If
                Next
                ctrl.Tag = PoljeOpis
            End If
        Next
    End Sub

    ''' <summary>
    ''' The note is saved straight away when the dialog returns OK; any other result discards the
    ''' edit.
    ''' </summary>
    Private Sub PrikaziNapomenu()
        Dim frmNapomena As New frmNapomena
        frmNapomena.rchPravilnik.Text = Me._SazetaDeklaracija.Napomena
        If (frmNapomena.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Me._SazetaDeklaracija.Napomena = frmNapomena.rchPravilnik.Text
            SnimiDeklaraciju()
        End If
        frmNapomena.Dispose()
    End Sub


    ''' <summary>
    ''' Returns an empty string unless the loaded record's EPDStatus is 3 or 13. Otherwise it builds
    ''' the summary XML and narrows it to this declaration's element by document number. It returns
    ''' what GetJALVOLIASignetUponString produces for that string.
    ''' </summary>
    Private Function GenerisiKontrolniBroj() As String
        Dim EPDUser As New clsEPDUser
        Dim EPDUtil As New clsEPDUtil
        Dim DSSazetaEPD As DSSazetaEPD
        Dim xmlString As String = ""
        Dim JALVOLIABox As New DRADENOR.JALVOLIABox
        Dim xmlsignature As String = ""
        DSSazetaEPD = EPDUser.UcitajSazetuZaEPD(Me._SazetaDeklaracija.BrojDokumenta)

        If (DSSazetaEPD.SazetaDeklaracija(0).EPDStatus <> 3) And
        (DSSazetaEPD.SazetaDeklaracija(0).EPDStatus <> 13) Then
            Return ""
        End If

        ' The company name and address are joined with no separator before being passed to the
        ' transform.
        xmlString = EPDUtil.TransformisiSazetu(DSSazetaEPD, "", _Shared.OsnovnaPodesavanja.NazivPreduzeca & _Shared.OsnovnaPodesavanja.AdresaPreduzeca, _Shared.OsnovnaPodesavanja.PIBPreduzeca)
        Dim xmlDoc As New XmlDocument
        xmlDoc.LoadXml(xmlString)
        xmlString = _Shared.NadjiDeklaraciju(xmlDoc, Me._SazetaDeklaracija.BrojDokumenta)
        xmlsignature = DRADENOR.JALVOLIABox.GetJALVOLIASignetUponString(xmlString, Me._SazetaDeklaracija.BrojDokumenta)
        JALVOLIABox = Nothing

        Return xmlsignature
    End Function


    ''' <summary>
    ''' The vehicle-specification dialog is modal. Afterwards the declaration flag is set from
    ''' whether its dataset holds any rows, the R2P1/R2P2 layout is adjusted, and the declaration is
    ''' saved.
    ''' </summary>
    Private Sub PrikaziSpecifikacijuVozila()
        Dim Specifikacija As New frmSpecifikacijaVozilaSD
        Specifikacija.BrojDeklaracije = Me.SazetaDeklaracija.BrojDokumenta
        ' Reads the code-list type from the clsPoljeOpis that PodesiObrazacZaPostupak placed in
        ' R2P3.Tag; this cast assumes that setup has already run.
        Specifikacija.TipSifarnika = (CType(Me.R2P3.Tag, Logistic.Biznis.clsPoljeOpis).TipSifarnika)
        Specifikacija.ShowDialog()

        If Specifikacija.objDSSepcifikacija.SpecifikacijaVozila.Rows.Count > 0 Then
            SazetaDeklaracija.SpecifikacijaVozila = True
        Else
            SazetaDeklaracija.SpecifikacijaVozila = False
        End If
        Specifikacija.Dispose()

        ProveriZaSpecifikacijuVozila()
        SnimiDeklaraciju()
    End Sub

    ''' <summary>
    ''' With a specification, R2P1 shows the fixed word, is widened and disabled, and R2P2 is hidden
    ''' and cleared; without one, both fields are restored.
    ''' </summary>
    Private Sub ProveriZaSpecifikacijuVozila()
        If SazetaDeklaracija.SpecifikacijaVozila Then
            'SPECIFIKACIJA
            Me.R2P1.Text = "SPECIFIKACIJA"
            Me.R2P1.Width = 214
            Me.R2P2.Visible = False
            Me.R2P2.Text = ""
            Me.R2P1.Enabled = False

        Else

            ' Only the marker word is cleared, so text the user typed into R2P1 survives the
            ' switch back.
            If Me.R2P1.Text.ToUpper = "SPECIFIKACIJA" Then
                Me.R2P1.Text = ""
            End If
            Me.R2P1.Width = 106
            Me.R2P2.Visible = True
            Me.R2P1.Enabled = True
        End If


    End Sub

#End Region

#Region "Dogadjaji Kontrola"

    Private Sub cmdSledeci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSledeci.Click
        PrikaziSledeceNaimenovanje()
    End Sub

    Private Sub cmdPrethodni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrethodni.Click
        PrikaziPrethodnoNaimenovanje()
    End Sub

    Private Sub cmdPrvi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrvi.Click
        PrikaziPrvoNaimenovanje()
    End Sub

    Private Sub cmdPoslednji_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPoslednji.Click
        PrikaziPoslednjeNaimenovnaje()
    End Sub

    Private Sub cmdOduzmi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOduzmi.Click
        ObrisiNaimenovanje()
    End Sub

    Private Sub cmdDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDodaj.Click
        DodajNaimenovanje()
    End Sub

    ''' <summary>
    ''' Each added item is saved immediately; NijeSnimljen is cleared only when the write succeeds.
    ''' </summary>
    Private Sub _SazetaDeklaracija_DodatoNaimenovanje(ByVal sender As Object, ByVal e As Logistic.Documents.SazetaGoodsItemEventArgs) Handles _SazetaDeklaracija.DodatoNaimenovanje
        ' After a failed save, the next call of either add or remove handler is skipped once and
        ' the flag is reset, so the rollback below is not written back.
        If _greskasnimanje Then _greskasnimanje = False : Return

        Dim SazetaUser As New clsSazetaUser
        Try
            _timerSnimanje.Stop()
            SazetaUser.DodajNaimenovanje(e.Naimenovanje, Me.SazetaDeklaracija.Izmena)
            NijeSnimljen = False
            _timerSnimanje.Start()
        Catch ex As Exception
            _greskasnimanje = True
            ' Item numbers are 1-based, so item 3 is removed from index 2, undoing the add in
            ' memory.
            Me._SazetaDeklaracija.Naimenovanja.RemoveAt(e.Naimenovanje.RedniBroj - 1)
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SazetaUser = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the add handler: deletes at once, and on failure reinserts the item at its former
    ''' position.
    ''' </summary>
    Private Sub _SazetaDeklaracija_ObrisanoNaimenovanje(ByVal sender As Object, ByVal e As Logistic.Documents.SazetaGoodsItemEventArgs) Handles _SazetaDeklaracija.ObrisanoNaimenovanje
        If _greskasnimanje Then _greskasnimanje = False : Return

        Dim SazetaUser As New clsSazetaUser
        Try
            _timerSnimanje.Stop()
            SazetaUser.ObrisiNaimenovanje(e.Naimenovanje, Me.SazetaDeklaracija.Izmena)
            NijeSnimljen = False
            _timerSnimanje.Start()
        Catch ex As Exception
            _greskasnimanje = True
            ' Reinserts at RedniBroj - 1, for example item 4 at index 3, restoring the original
            ' order.
            Me._SazetaDeklaracija.Naimenovanja.Insert(e.Naimenovanje.RedniBroj - 1, e.Naimenovanje)
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SazetaUser = Nothing
        End Try
    End Sub


    Private Sub cmdNapomena_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNapomena.Click
        PrikaziNapomenu()
    End Sub

    Private Sub cmdSnimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSnimi.Click
        SnimiDeklaraciju()
    End Sub

    Private Sub cmdStampaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        StampajDeklaraciju()
    End Sub

    Private Sub cmdKopiraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKopiraj.Click
        KopirajDeklaraciju()
    End Sub

    ''' <summary>
    ''' Removes this form from the shared list of open documents by its Tag, then stops and disposes
    ''' the timer so it cannot fire after close.
    ''' </summary>
    Private Sub frmSazetaDeklaracija_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        _shared.ObrisiFormuIzListeOtvornihDokumenata(Tag)
        _timerSnimanje.Stop()
        _timerSnimanje.Dispose()
        Me._SazetaDeklaracija = Nothing
    End Sub


#Region "Brzi unos podatka"
    ''' <summary>
    ''' Left and Right step to the previous or next item and then call UnosBrojaBISObrasca with
    ''' R8P1. Enter jumps to the typed item number, and F5 returns focus to the remembered field.
    ''' </summary>
    Private Sub txtBrojBIS_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBrojBIS.KeyDown
        Select Case e.KeyCode
            Case Keys.Left
                PrikaziPrethodnoNaimenovanje()
                UnosBrojaBISObrasca(Me.R8P1)
            Case Keys.Right
                PrikaziSledeceNaimenovanje()
                UnosBrojaBISObrasca(Me.R8P1)
            Case Keys.Enter
                If IsNumeric(Me.txtBrojBIS.Text) Then
                    ' The typed number is 1-based, so entering 5 shows index 4; text that is not
                    ' numeric is ignored.
                    PrikaziNaimenovanje(CInt(Int(Me.txtBrojBIS.Text) - 1))
                End If
            Case Keys.F5
                PrikaziFokusPolje()

        End Select
    End Sub

    ''' <summary>
    ''' Refocuses and selects the last field recorded in _poljeuFokusu; if none was recorded,
    ''' nothing happens.
    ''' </summary>
    Private Sub PrikaziFokusPolje()
        If Not (_poljeuFokusu Is Nothing) Then
            _poljeuFokusu.Focus()
            _poljeuFokusu.SelectAll()
        End If
    End Sub

#End Region

    Private Sub frmSazetaDeklaracija_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                ' Closing through Close still raises Closing, so unsaved changes are still
                ' prompted for.
                Me.Close()
            Case Keys.P
                ' P alone does nothing here; only Ctrl+P prints.
                If e.Control Then
                    StampajDeklaraciju()
                End If
        End Select
    End Sub

    Private Sub cmdSpecifikacijaVozila_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpecifikacijaVozila.Click
        PrikaziSpecifikacijuVozila()
    End Sub

    Private Sub cmdBarkod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBarkod.Click
        StampajBarkod()
    End Sub


#End Region

End Class
