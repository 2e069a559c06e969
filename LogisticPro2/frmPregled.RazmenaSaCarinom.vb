' These form methods change the EPD and NAP status of the documents selected in dtgvDokumentacija
' and run the data exchange through the NAPKlijent field. Each marking method reads the selected
' rows from _Dokumentacija.DefaultView, writes the new status through clsEPDUser or clsEPDNAPUser,
' and then copies the same values into the row so the grid shows them without a reload.
' RazmeniPodatkeSaCarinom opens the status window, configures NAPKlijent and starts the exchange.
' The NAPKlijent event handlers then add text to that window and to PoslednjaRazmenaIzvestaj, and
' PrikaziNAPRazmenaLog shows that text later. PrihvatiNAPEULA runs its own send through
' NAPEULASigner, and its callbacks are moved onto the form's thread.
Option Strict Off
Imports LogisticPro2.SharedModule
Imports Logistic.Documents
Imports Logistic.Controls
Imports Logistic.General
Imports Logistic.Biznis
Imports Logistic.User

Partial Public Class frmPregled
    Inherits Form

#Region " EPD Functionalities "

    ''' <summary>
    ''' Sends status 11 for each selected local document that is not marked for NAP, and writes the
    ''' same value into the row's EPDStatus column. A row that fails a check or whose call throws is
    ''' reported and skipped, and the loop continues with the next selected row.
    ''' </summary>
    Private Sub ObeleziZaKontroluCert()
        Dim Epd As New clsEPDUser
        Dim vdid As Integer
        Dim BrojDok As String

        Try
            BrojDok = ""
            ' With no rows selected, nothing is sent and the method only shows a warning.
            If dtgvDokumentacija.SelectedRows.Count = 0 Then
                MessageBox.Show("Morate označiti dokumente koji želite da kontrolišete!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The row's position in the grid is used as the index into DefaultView, so the grid
            ' row and the view row must refer to the same document.
            For Each R As DataGridViewRow In dtgvDokumentacija.SelectedRows
                vdid = _Dokumentacija.DefaultView(R.Index)("VrstaDokumentaID")
                BrojDok = _Dokumentacija.DefaultView(R.Index)("BrojDokumenta")


                ' NAP has its own marking methods that set NAP to 1 themselves. Rows already in
                ' NAP are therefore left to those methods and to ResetujNAP.
                If _Dokumentacija.DefaultView(R.Index)("NAP") <> 0 Then
                    MessageBox.Show("Za EPD ne možete označavati dokument koji je već označen za NAP! Broj dokumenta: " & BrojDok, "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Continue For
                End If

                If _Dokumentacija.DefaultView(R.Index)("TipDokumenta") = TipDokumenta.Importni Then
                    MessageBox.Show("Za EPD možete označavati samo lokalne dokumente! Broj dokumenta: " & BrojDok, "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Continue For
                End If

                ' This inner Try means a failure on one document affects only that document. The
                ' local EPDStatus is changed only after ObeleziZaEPD returns without an exception,
                ' so the grid shows only values that were accepted.
                Try
                    Epd.ObeleziZaEPD(BrojDok, vdid, 11)
                    _Dokumentacija.DefaultView(R.Index)("EPDStatus") = 11
                Catch ex As Exception
                    MessageBox.Show("Greška kod označavanja dokumenta broj: " & BrojDok & vbNewLine & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

            Next R
            ' Repaints the grid once after the whole selection has been processed.
            dtgvDokumentacija.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as ObeleziZaKontroluCert, except that the status sent and stored is 2. Here the
    ''' import warning does not include the document number.
    ''' </summary>
    Private Sub ObeleziZaProsledjivanje()
        Dim Epd As New clsEPDUser
        Dim vdid As Integer
        Dim BrojDok As String


        Try
            BrojDok = ""
            If dtgvDokumentacija.SelectedRows.Count = 0 Then
                MessageBox.Show("Morate označiti dokumenta koji želite da prosledite!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            For Each R As DataGridViewRow In dtgvDokumentacija.SelectedRows
                vdid = _Dokumentacija.DefaultView(R.Index)("VrstaDokumentaID")
                BrojDok = _Dokumentacija.DefaultView(R.Index)("BrojDokumenta")

                If _Dokumentacija.DefaultView(R.Index)("NAP") <> 0 Then
                    MessageBox.Show("Za EPD ne možete označavati dokument koji je već označen za NAP! Broj dokumenta: " & BrojDok, "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Continue For
                End If

                If _Dokumentacija.DefaultView(R.Index)("TipDokumenta") = TipDokumenta.Importni Then
                    MessageBox.Show("Za EPD možete označavati samo lokalne dokumente!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Continue For
                End If

                Try
                    ' Status 2 is written on the server first; the row's EPDStatus is then set to
                    ' the same 2.
                    Epd.ObeleziZaEPD(BrojDok, vdid, 2)
                    _Dokumentacija.DefaultView(R.Index)("EPDStatus") = 2
                Catch ex As Exception
                    MessageBox.Show("Greška kod označavanja dokumenta broj: " & BrojDok & vbNewLine & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Next R
            dtgvDokumentacija.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as ObeleziZaProsledjivanje, except that the status sent and stored is 12.
    ''' </summary>
    Private Sub ObeleziZaProsledjivanjeCert()
        Dim Epd As New clsEPDUser
        Dim vdid As Integer
        Dim BrojDok As String

        Try
            BrojDok = ""
            If dtgvDokumentacija.SelectedRows.Count = 0 Then
                MessageBox.Show("Morate označiti dokumenta koji želite da prosledite!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            For Each R As DataGridViewRow In dtgvDokumentacija.SelectedRows
                vdid = _Dokumentacija.DefaultView(R.Index)("VrstaDokumentaID")
                BrojDok = _Dokumentacija.DefaultView(R.Index)("BrojDokumenta")


                If _Dokumentacija.DefaultView(R.Index)("NAP") <> 0 Then
                    MessageBox.Show("Za EPD ne možete označavati dokument koji je već označen za NAP! Broj dokumenta: " & BrojDok, "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Continue For
                End If

                If _Dokumentacija.DefaultView(R.Index)("TipDokumenta") = TipDokumenta.Importni Then
                    MessageBox.Show("Za EPD možete označavati samo lokalne dokumente!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Continue For
                End If

                Try
                    Epd.ObeleziZaEPD(BrojDok, vdid, 12)
                    _Dokumentacija.DefaultView(R.Index)("EPDStatus") = 12
                Catch ex As Exception
                    MessageBox.Show("Greška kod označavanja dokumenta broj: " & BrojDok & vbNewLine & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Next R
            dtgvDokumentacija.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes status 0 for each selected document that is not in NAP. Unlike the marking methods,
    ''' it does not check TipDokumenta, so import documents are reset as well.
    ''' </summary>
    Private Sub ResetujEPD()
        Dim Epd As New clsEPDUser
        Dim vdid As Integer
        Dim BrojDok As String

        Try
            BrojDok = ""
            If dtgvDokumentacija.SelectedRows.Count = 0 Then
                MessageBox.Show("Morate označiti dokumenta za koji želite da resetujete status EPD!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            For Each R As DataGridViewRow In dtgvDokumentacija.SelectedRows
                ' Here the row values are read inside the per-row Try. An error converting one
                ' row's column values therefore skips only that row instead of ending the whole
                ' loop.
                Try
                    vdid = _Dokumentacija.DefaultView(R.Index)("VrstaDokumentaID")
                    BrojDok = _Dokumentacija.DefaultView(R.Index)("BrojDokumenta")

                    ' Rows marked for NAP are sent to ResetujNAP, which also clears the NAP and
                    ' NAPStatus columns.
                    If _Dokumentacija.DefaultView(R.Index)("NAP") <> 0 Then
                        MessageBox.Show("Za resetovanje dokumenata sa NAP statusom koristite NAP - Resetuj status! Broj dokumenta: " & BrojDok, "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Continue For
                    End If

                    Epd.ObeleziZaEPD(BrojDok, vdid, 0)
                    _Dokumentacija.DefaultView(R.Index)("EPDStatus") = 0
                Catch ex As Exception
                    MessageBox.Show("Greška kod označavanja dokumenta broj: " & BrojDok & vbNewLine & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Next R
            dtgvDokumentacija.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "EPDNAP Functionalities"

    ''' <summary>
    ''' Starts one exchange run. The NAPKlijent event handlers below report progress, and
    ''' EPDNAPPrenosZaustavljen ends the run.
    ''' </summary>
    Private Sub RazmeniPodatkeSaCarinom()
        Try
            Dim EpdNap As New clsEPDNAPUser
            Dim BrojAgenta As String

            BrojAgenta = IIf(_Shared.OsnovnaPodesavanja.SamoKorisnikEPD, _Shared.UlogovaniKorisnik.KorisnikID, "")
            ' Clears the log for the new run. The event handlers append to it, and
            ' PrikaziNAPRazmenaLog shows it after the run.
            PoslednjaRazmenaIzvestaj = ""

            ' The status window is opened before the client starts so that it exists when the
            ' first status text arrives from the event handlers.
            frmNAPEPDStatus.ShowfrmNAPEPDStatus(Me)

            ' The Handles clauses require NAPKlijent to be declared WithEvents. Assigning it here
            ' therefore connects the handlers, and the same instance is reused on later runs.
            If NAPKlijent Is Nothing Then
                NAPKlijent = New CarinaNAPKlijent
            End If
            ' The agent number and company PIB are set again on every run, before the exchange
            ' starts, so changes to the logged-in user or the settings take effect.
            NAPKlijent.PodesiNAPKlijenta(_Shared.UlogovaniKorisnik.BrojAgenta, _Shared.OsnovnaPodesavanja.PIBPreduzeca)

            NAPKlijent.RazmeniPodatkeSaCarinom()

        Catch ex As Exception
            ' PrenosPoceo disables this button. If starting the exchange throws, re-enabling it
            ' here keeps the button usable; the status window closes and the error is shown.
            cmdCarina.Enabled = True
            frmNAPEPDStatus.CloseForm()
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Applies a status-change message to the loaded document list. A message such as "PROMENJEN
    ''' STATUS123|KONT|K7|text" yields document number 123, NAPStatus KONT, control number K7 and
    ''' message text "text". Messages with any other prefix are ignored.
    ''' </summary>
    Private Sub NAPClientMessageReceived(ByVal message As String)
        If message.StartsWith("PROMENJEN STATUS") Then
            message = message.Substring("PROMENJEN STATUS".Length)

            ' The indexing below expects at least four fields separated by "|", in the order
            ' document number, status, control number, message.
            Dim stringovi() As String = message.Split(CChar("|"))

            Dim BrojDok As String = stringovi(0)
            Dim NAPStatus As String = stringovi(1)
            Dim NAPBrojKontrolnik As String = stringovi(2)
            Dim NAPPoruka As String = stringovi(3)

            ' DataView.Find searches on the sort key, so the view must be sorted by BrojDokumenta
            ' first. This sort also changes the row order that later R.Index lookups see.
            _Dokumentacija.DefaultView.Sort = "BrojDokumenta"
            ' Find returns -1 when no row has this document number: a document that is not in the
            ' loaded list has nothing to update here.
            Dim Sd As Integer = _Dokumentacija.DefaultView.Find(BrojDok)
            If Sd = -1 Then Exit Sub

            _Dokumentacija.DefaultView(Sd)("NAPStatus") = NAPStatus
            _Dokumentacija.DefaultView(Sd)("NAPPoruka") = NAPPoruka
            _Dokumentacija.DefaultView(Sd)("NAPBrojKontrolnik") = NAPBrojKontrolnik
            ' Assigns _Dokumentacija to the grid's DataSource again so the grid picks up the three
            ' changed column values.
            dtgvDokumentacija.DataSource = _Dokumentacija
            dtgvDokumentacija.ResumeLayout(False)
        End If
    End Sub

    ''' <summary>
    ''' Raised when a transfer starts. It disables cmdCarina until PrenosZaustavljen enables it
    ''' again. Any exception here is swallowed, so starting is not interrupted by a display error.
    ''' </summary>
    Private Sub EPDNAPPrenosPoceo(ByVal sender As Object, ByVal e As System.EventArgs) Handles NAPKlijent.PrenosPoceo
        Try
            cmdCarina.Enabled = False

            ' The client passes the status text in sender rather than in the event arguments.
            Dim PorukaStatusa As String = CStr(sender)
            PorukaStatusa = " -> " & PorukaStatusa & vbNewLine & vbNewLine
            ' Every status text is both appended to PoslednjaRazmenaIzvestaj and shown in the open
            ' status window, so the stored log matches what was displayed.
            PoslednjaRazmenaIzvestaj &= PorukaStatusa
            frmNAPEPDStatus.AddStatusText(PorukaStatusa)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Adds one progress line. Unlike the start and stop texts, it is followed by a single line
    ''' break.
    ''' </summary>
    Private Sub EPDNAPStatusnaPoruka(ByVal sender As Object, ByVal e As System.EventArgs) Handles NAPKlijent.StatusnaPoruka
        Dim PorukaStatusa As String = CStr(sender)
        PorukaStatusa = " -> " & PorukaStatusa & vbNewLine
        PoslednjaRazmenaIzvestaj &= PorukaStatusa
        frmNAPEPDStatus.AddStatusText(PorukaStatusa)
    End Sub

    ''' <summary>
    ''' Ends a run: it enables cmdCarina again, logs the final text, waits one second on the calling
    ''' thread, closes the status window and reloads the documents through UcitajDokumenta.
    ''' </summary>
    Private Sub EPDNAPPrenosZaustevljen(ByVal sender As Object, ByVal e As System.EventArgs) Handles NAPKlijent.PrenosZaustavljen
        cmdCarina.Enabled = True
        Dim PorukaStatusa As String = CStr(sender)
        PorukaStatusa = vbNewLine & " -> " & PorukaStatusa & vbNewLine
        PoslednjaRazmenaIzvestaj &= PorukaStatusa
        frmNAPEPDStatus.AddStatusText(PorukaStatusa)

        Threading.Thread.Sleep(1000)
        frmNAPEPDStatus.CloseForm()
        ' Reloading replaces the local row values set by the marking methods and by
        ' NAPClientMessageReceived with the stored data.
        UcitajDokumenta()
    End Sub

    ''' <summary>
    ''' A transfer error is logged as two lines, Info and then Opis. It does not close the window or
    ''' enable the button; those steps happen only in EPDNAPPrenosZaustavljen.
    ''' </summary>
    Private Sub EPDNAPGreskaUPrenosu(ByVal sender As Object, ByVal e As PrenosGreskaEventArgs) Handles NAPKlijent.GreskaUPrenosu
        Dim PorukaStatusa As String = ""
        PorukaStatusa &= " -> " & e.Info & vbNewLine
        PorukaStatusa &= " -> " & e.Opis & vbNewLine

        PoslednjaRazmenaIzvestaj &= PorukaStatusa
        frmNAPEPDStatus.AddStatusText(PorukaStatusa)
    End Sub

#Region "NAP EPD Status Change"

    ''' <summary>
    ''' NAP version of status 11. Unlike the EPD methods it does not reject rows already in NAP, and
    ''' it also sends the logged-in user's agent number. On success, the row gets EPDStatus 11, NAP
    ''' 1 and NAPStatus "KONT".
    ''' </summary>
    Private Sub ObeleziZaKontroluNAPCert()
        Dim EpdNap As New clsEPDNAPUser
        Dim vdid As Integer
        Dim BrojDok As String

        Try
            BrojDok = ""
            If dtgvDokumentacija.SelectedRows.Count = 0 Then
                MessageBox.Show("Morate označiti dokumente koji želite da kontrolišete!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            For Each R As DataGridViewRow In dtgvDokumentacija.SelectedRows
                vdid = _Dokumentacija.DefaultView(R.Index)("VrstaDokumentaID")
                BrojDok = _Dokumentacija.DefaultView(R.Index)("BrojDokumenta")

                If _Dokumentacija.DefaultView(R.Index)("TipDokumenta") = TipDokumenta.Importni Then
                    MessageBox.Show("Za EPD možete označavati samo lokalne dokumente! Broj dokumenta: " & BrojDok, "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Continue For
                End If

                Try
                    EpdNap.ObeleziZaEPD(BrojDok, vdid, 11, _Shared.UlogovaniKorisnik.BrojAgenta)
                    _Dokumentacija.DefaultView(R.Index)("EPDStatus") = 11
                    _Dokumentacija.DefaultView(R.Index)("NAP") = 1
                    _Dokumentacija.DefaultView(R.Index)("NAPStatus") = "KONT"
                Catch ex As DataValidationException
                    MessageBox.Show("Dokumenta broj: " & BrojDok & vbNewLine & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Catch ex As Exception
                    MessageBox.Show("Greška kod označavanja dokumenta broj: " & BrojDok & vbNewLine & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Next R
            dtgvDokumentacija.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as ObeleziZaKontroluNAPCert, but with status 12, and the row's NAPStatus becomes
    ''' "PROS".
    ''' </summary>
    Private Sub ObeleziZaProsledjivanjeNAPCert()
        Dim EpdNap As New clsEPDNAPUser
        Dim vdid As Integer
        Dim BrojDok As String

        Try
            BrojDok = ""
            If dtgvDokumentacija.SelectedRows.Count = 0 Then
                MessageBox.Show("Morate označiti dokumenta koji želite da prosledite!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            For Each R As DataGridViewRow In dtgvDokumentacija.SelectedRows
                vdid = _Dokumentacija.DefaultView(R.Index)("VrstaDokumentaID")
                BrojDok = _Dokumentacija.DefaultView(R.Index)("BrojDokumenta")

                If _Dokumentacija.DefaultView(R.Index)("TipDokumenta") = TipDokumenta.Importni Then
                    MessageBox.Show("Za EPD možete označavati samo lokalne dokumente!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Continue For
                End If

                Try
                    EpdNap.ObeleziZaEPD(BrojDok, vdid, 12, _Shared.UlogovaniKorisnik.BrojAgenta)
                    _Dokumentacija.DefaultView(R.Index)("EPDStatus") = 12
                    _Dokumentacija.DefaultView(R.Index)("NAP") = 1
                    _Dokumentacija.DefaultView(R.Index)("NAPStatus") = "PROS"
                Catch ex As DataValidationException
                    MessageBox.Show("Dokumenta broj: " & BrojDok & vbNewLine & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Catch ex As Exception
                    MessageBox.Show("Greška kod označavanja dokumenta broj: " & BrojDok & vbNewLine & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Next R
            dtgvDokumentacija.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Calls ResetujStatusNAP for every selected row, regardless of TipDokumenta or its current NAP
    ''' value. After each successful call it sets the row's EPDStatus and NAP to 0 and its NAPStatus
    ''' to empty text.
    ''' </summary>
    Private Sub ResetujNAP()
        Dim EpdNap As New clsEPDNAPUser
        Dim vdid As Integer
        Dim BrojDok As String

        Try
            BrojDok = ""
            ' On a single-line If, the statement after the colon also belongs to the If. So Exit
            ' Sub runs only when nothing is selected.
            If dtgvDokumentacija.SelectedRows.Count = 0 Then _
            MessageBox.Show("Morate označiti dokumenta za koji želite da resetujete status NAP!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Exit Sub
            For Each R As DataGridViewRow In dtgvDokumentacija.SelectedRows
                Try
                    vdid = _Dokumentacija.DefaultView(R.Index)("VrstaDokumentaID")
                    BrojDok = _Dokumentacija.DefaultView(R.Index)("BrojDokumenta")
                    EpdNap.ResetujStatusNAP(BrojDok, vdid)
                    _Dokumentacija.DefaultView(R.Index)("EPDStatus") = 0
                    _Dokumentacija.DefaultView(R.Index)("NAP") = 0
                    _Dokumentacija.DefaultView(R.Index)("NAPStatus") = ""
                Catch ex As DataValidationException
                    MessageBox.Show("Dokumenta broj: " & BrojDok & vbNewLine & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Catch ex As Exception
                    MessageBox.Show("Greška kod označavanja dokumenta broj: " & BrojDok & vbNewLine & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Next R
            dtgvDokumentacija.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the NAP EULA; once the user accepts it, NAPEULASigner signs the accepted text with the
    ''' user's NAP certificate (picked as the NAP exchange picks it) and sends it to customs.
    ''' </summary>
    Private Sub PrihvatiNAPEULA()
        Try
            Dim frmEULA As New frmNAPEULA
            ' Anything other than OK from the EULA dialog ends the method without selecting a
            ' certificate or sending anything.
            If frmEULA.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
            ' The certificate is selected only once and kept in clsX509NAP.Current, so later calls
            ' reuse it without asking again. If selection returns Nothing, the text collected in
            ' greska becomes part of the exception message.
            If Logistic.Biznis.clsX509NAP.Current.Certificate Is Nothing Then
                Dim greska As String = ""
                Logistic.Biznis.clsX509NAP.Current.Certificate = Logistic.Biznis.clsX509NAP.Current.SelectCertificate(greska, _Shared.UlogovaniKorisnik.SNSertifikat)
                If Logistic.Biznis.clsX509NAP.Current.Certificate Is Nothing Then Throw New Exception("Sertifikat nije izabran! " & greska)
            End If
            ' The signer reports its result through two separate channels: the EPDStatusMessage
            ' callback for the response, and the PrenosZaustavljen event when the transfer stops.
            Dim signer As New NAPEULASigner
            signer.EPDStatusMessage = AddressOf NAPEULAOdgovor
            AddHandler signer.PrenosZaustavljen, AddressOf NAPEULAPrenosZaustavljen
            ' The caption of the dialog's chkEULA checkbox is the text that is sent.
            signer.PosaljiEULA(frmEULA.chkEULA.Text, "EULA")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the signer's result. Only Rezultat "OK" counts as success; any other value shows
    ''' OpisGreske.
    ''' </summary>
    Private Sub NAPEULAOdgovor(ByVal poruka As Logistic.General.EPDStatusnaPoruka)
        ' If called from another thread, this handler re-invokes itself on the form's thread and
        ' exits, so the MessageBox below always runs on the form's thread.
        If Me.InvokeRequired Then Me.Invoke(New Action(Of Logistic.General.EPDStatusnaPoruka)(AddressOf NAPEULAOdgovor), poruka) : Exit Sub
        If poruka.Rezultat = "OK" Then
            MessageBox.Show("EULA je potpisana i poslata carini.", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Carina nije primila EULA!" & vbNewLine & poruka.OpisGreske, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' The stop event passes its text in sender, and that text is shown as an error. Invoke with
    ''' the signer's own delegate type moves the call to the form's thread first.
    ''' </summary>
    Private Sub NAPEULAPrenosZaustavljen(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InvokeRequired Then Me.Invoke(New NAPEULASigner.mojPrenosZaustavljen(AddressOf NAPEULAPrenosZaustavljen), sender, e) : Exit Sub
        MessageBox.Show(CStr(sender), "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Opens a separate modal instance of frmNAPEPDStatus that shows the text collected during the
    ''' last exchange. This text stays available until RazmeniPodatkeSaCarinom clears it on the next
    ''' run.
    ''' </summary>
    Private Sub PrikaziNAPRazmenaLog()
        Dim Izvestaj As New frmNAPEPDStatus
        With Izvestaj
            .StartPosition = FormStartPosition.CenterScreen
            .rchIzvestajNAP.Text = PoslednjaRazmenaIzvestaj
            .ShowDialog()
        End With
    End Sub


#End Region

#End Region

End Class
