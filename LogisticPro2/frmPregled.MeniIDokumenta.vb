Imports Logistic.General
Imports Logistic.User
Imports Logistic.Documents
Imports LogisticPro2.SharedModule

Partial Public Class frmPregled
    Inherits System.Windows.Forms.Form

#Region "Meni, traka i kontekstni meni"

    ''' <summary>
    ''' One handler serves the toolbar button, the main menu item and the context menu item. In the
    ''' regulations view (_Pogled 3) it adds a regulation and stops. Every other view goes to
    ''' NoviDokument, which opens frmNoviDokument whichever list is shown, including forms,
    ''' specifications and SS orders.
    ''' </summary>
    Private Sub Novi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNovi.Click, mnuNovi.Click, cmnuNoviDokument.Click
        If _Pogled = 3 Then
            NoviPropis()
            Exit Sub
        End If
        NoviDokument()
    End Sub

    ''' <summary>
    ''' The parameterless OtvoriDokument reads the current grid row and branches on _Pogled.
    ''' Toolbar, menu and context menu therefore open whatever kind of item the current view lists.
    ''' </summary>
    Private Sub Otvori_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOtvori.Click, mnuOtvoriDokument.Click, cmnuOtvoriDokument.Click
        OtvoriDokument()
    End Sub

    ''' <summary>
    ''' KopirajDokument itself limits copying to the documents view and the SS order view, and asks
    ''' for confirmation. This handler only forwards the click.
    ''' </summary>
    Private Sub Kopiraj_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdKopiraj.Click, mnuKopirajDokument.Click, cmnuKopirajDokument.Click
        KopirajDokument()
    End Sub

    ''' <summary>
    ''' The same deletion runs from the Delete key in the grid. ObrisiDokument works on every
    ''' selected row, not only the current one.
    ''' </summary>
    Private Sub Brisi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdBrisi.Click, mnuObrisiDokument.Click, cmnuBrisiDokument.Click
        ObrisiDokument()
    End Sub

    Private Sub Pretraga_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPretraga.Click, mnuStandardPretraga.Click, cmnuStandardnaPretraga.Click
        StandardnaPretraga()
    End Sub

    Private Sub NaprednaPretraga_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuNaprednaPretraga.Click, cmnuNaprednaPretraga.Click
        NaprednaPretraga()
    End Sub

    ''' <summary>
    ''' The list is reloaded after ImportujDokument returns, so a newly saved document appears
    ''' without pressing F5.
    ''' </summary>
    Private Sub Import_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdImport.Click, mnuUvezi.Click, cmnuUveziDokument.Click
        ImportujDokument()
        UcitajDokumenta()
    End Sub

    Private Sub Eksport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdEksport.Click, mnuIzvezi.Click, cmnuIzveziDokument.Click
        EksportujDokument()
    End Sub

    Private Sub OpisPozicija_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOpisPozicijaGl.Click, cmnuOpisDokumenta.Click
        IzmeniOpisIPoziciju()
    End Sub

    Private Sub CarinskaOznaka_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuIzmeniCarinskuOznakuGl.Click, cmnuCarinskaOznaka.Click
        IzmeniCarinskuOznaku()
    End Sub

    ''' <summary>
    ''' The list is reloaded after the EPD window returns, so EPD status icons drawn by VratiSliku
    ''' reflect anything it changed.
    ''' </summary>
    Private Sub EPD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdEPD.Click, mnuPosaljiEPD.Click
        PrikaziEPD()
        UcitajDokumenta()
    End Sub

    Private Sub OznaciKontrola_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOznaciKontrola.Click
        ' When the EPDTip setting is 1, the Cert variant of the marking runs; any other value runs
        ' the plain variant. The context menu items below always call the Cert variants, whatever
        ' the setting.
        If _Shared.OsnovnaPodesavanja.EPDTip = 1 Then ObeleziZaKontroluCert() Else ObeleziZaKontrolu()
    End Sub

    Private Sub OznaciProsledjivanje_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOznaciProsledjivanje.Click
        If _Shared.OsnovnaPodesavanja.EPDTip = 1 Then ObeleziZaProsledjivanjeCert() Else ObeleziZaProsledjivanje()
    End Sub

    ''' <summary>
    ''' Unlike the main menu item, this context menu entry does not look at EPDTip.
    ''' </summary>
    Private Sub cmnuOznaciKontolaCert_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuOznaciKontolaCert.Click
        ObeleziZaKontroluCert()
    End Sub

    ''' <summary>
    ''' This context menu entry also calls the Cert variant directly, without checking EPDTip.
    ''' </summary>
    Private Sub cmnuOznaciProsledjivanjeCert_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuOznaciProsledjivanjeCert.Click
        ObeleziZaProsledjivanjeCert()
    End Sub

    Private Sub ResetujEPD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuResetujEPD.Click, cmnuResetujEPD.Click
        ResetujEPD()
    End Sub

    Private Sub cmdCarina_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCarina.Click
        RazmeniPodatkeSaCarinom()
    End Sub

    Private Sub cmdNAPLog_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNAPLog.Click
        PrikaziNAPRazmenaLog()
    End Sub

    Private Sub cmnuOznaciKontolaNAPCert_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuOznaciKontolaNAPCert.Click
        ObeleziZaKontroluNAPCert()
    End Sub

    Private Sub cmnuOznaciProsledjivanjeNAPCert_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuOznaciProsledjivanjeNAPCert.Click
        ObeleziZaProsledjivanjeNAPCert()
    End Sub

    Private Sub cmnuResetujNAP_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuResetujNAP.Click
        ResetujNAP()
    End Sub

    Private Sub cmnuNAPEULA_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuNAPEULA.Click
        PrihvatiNAPEULA()
    End Sub

    Private Sub cmnuOznaciNevazeci_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuOznaciNevazeci.Click
        OznaciNevazeceDeklaracije()
    End Sub

    Private Sub cmnuOznaciVazeci_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuOznaciVazeci.Click
        OznaciVazeceDeklaracije()
    End Sub

    Private Sub cmnuPringBarcodeGroup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuPringBarcodeGroup.Click
        StampajBarkodoveGrupno()
    End Sub

    Private Sub ERP_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdERP.Click, mnuRazmeniPodatke.Click
        PrikaziERP()
    End Sub

    Private Sub mnuPodesavanje_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPodesavanje.Click
        PrikaziPodesavanjaPrograma()
    End Sub

    Private Sub mnuPodesavanjeStampe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPodesavanjeStampe.Click
        PrikaziPodesavanjeStampe()
    End Sub

    Private Sub mnuPodesavanjeRubrika_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPodesavanjeRubrika.Click
        PrikaziPodesavanjeRubrika()
    End Sub

    Private Sub mnuKalkulator_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuKalkulator.Click
        PrikaziKalkulator()
    End Sub

    Private Sub mnuOProgramu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOProgramu.Click
        ' The update check starts only after PrikaziOProgramu has returned, so it runs once per
        ' visit to this menu item.
        PrikaziOProgramu()
        Dim proveraVerzije As New clsUpdateServiceClient
        proveraVerzije.CheckUpdateVersion()
    End Sub

    Private Sub mnuAdresar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuAdresar.Click
        PrikaziAdresar()
    End Sub

    Private Sub mnuCrnaLista_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCrnaLista.Click
        PrikaziCrnuListu()
    End Sub

    Private Sub mnuUgovori_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuUgovori.Click
        PrikaziUgovore()
    End Sub

    Private Sub mnuCarinskaTarifa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCarinskaTarifa.Click
        PrikaziCarinskuTarifu()
    End Sub

    Private Sub mnuImenikRoba_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuImenikRoba.Click
        PrikaziImenikRoba()
    End Sub

    Private Sub mnuZemljeEU_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuZemljeEU.Click
        PrikaziZemljeEU()
    End Sub

    Private Sub mnuKodeksSifara_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuKodeksSifara.Click
        PrikaziKodeksSifara()
    End Sub

    Private Sub mnuKursnaLista_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuKursnaLista.Click
        PrikaziKursnuListu()
    End Sub

    Private Sub mnuPPDazbine_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPPDazbine.Click
        PrikaziPPDazbine()
    End Sub

    Private Sub mnuSezonskeStope_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSezonskeStope.Click
        PrikaziSezonskeStope()
    End Sub

    Private Sub mnuEU00I_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEU00I.Click
        PrikaziAneksEU00I()
    End Sub

    Private Sub mnuEU01A_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEU01A.Click
        PrikaziAneksEU01A()
    End Sub

    Private Sub mnuEU01B_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEU01B.Click
        PrikaziAneksEU01B()
    End Sub

    Private Sub mnuEU01V_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEU01V.Click
        PrikaziAneksEU01V()
    End Sub

    Private Sub mnuEU03A_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEU03A.Click
        PrikaziAneksEU03A()
    End Sub

    Private Sub mnuEU03B_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEU03B.Click
        PrikaziAneksEU03B()
    End Sub

    Private Sub mnuEU03V_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEU03V.Click
        PrikaziAneksEU03V()
    End Sub

    Private Sub mnuEU03G_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEU03G.Click
        PrikaziAneksEU03G()
    End Sub

    Private Sub mnuEU05R_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEU05R.Click
        PrikaziAneksEU05R()
    End Sub

    Private Sub mnuEU12V_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEU12V.Click
        PrikaziAneksEU12V()
    End Sub

    Private Sub mnuEU21P_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEU21P.Click
        PrikaziAneksEU21P()
    End Sub

    Private Sub mnuLogIn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuLogIn.Click
        ' Logs in again from the menu. On success the tree jumps to the root node and the list is
        ' reloaded explicitly. Setting SelectedNode raises AfterSelect only when the node actually
        ' changes, so the explicit load covers the case where the root was already selected.
        Try
            UlogujMe()
            trwGlavna.SelectedNode = trwGlavna.Nodes(0)
            UcitajDokumenta()
        Catch ex As DataValidationException
            MessageBox.Show(ex.Message, "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Application.Exit()
        End Try
    End Sub

    Private Sub mnuKorisnici_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuKorisnici.Click
        Dim frm As New frmKorisnici
        frm.ShowDialog()
    End Sub

    Private Sub mnuOrgJed_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOrgJed.Click
        Dim frm As New frmOrgJedinice
        frm.ShowDialog()
    End Sub

#End Region


#Region "Ostali događaji menija, trake i liste"

    ''' <summary>
    ''' The note icon button has no action of its own: it opens the selected item exactly like
    ''' cmdOtvori.
    ''' </summary>
    Private Sub cmdNapomena_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNapomena.Click
        OtvoriDokument()
    End Sub

    Private Sub mnuPrimaoc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPrimaoc.Click, cmnuPrimaoc.Click
        PrikaziPrimaoce()
    End Sub

    ''' <summary>
    ''' Marking for ERP opens the same recipients dialog as the Primaoc menu items, for the current
    ''' row only.
    ''' </summary>
    Private Sub cmnuOznaciERP_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuOznaciERP.Click
        PrikaziPrimaoce()
    End Sub

    Private Sub cmnuKCDostavljen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuKCDostavljen.Click
        ' KC status 2 is written for every selected row. VratiSliku then draws the check icon for
        ' those rows.
        IzmeniKCStatus(2)
    End Sub

    Private Sub cmnuKCNijeDostavljen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuKCNijeDostavljen.Click
        ' KC status 1 is written for every selected row. VratiSliku then draws a warning or error
        ' icon, depending on KCDatum.
        IzmeniKCStatus(1)
    End Sub

    Private Sub cmnuKCIzmeniDatum_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuKCIzmeniDatum.Click
        IzmeniKCDatum()
    End Sub

    Private Sub cmnuPrintGroup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuPrintGroup.Click
        ' False selects JCI printing, or summary declarations when the current row is one. True
        ' selects DCV printing.
        StampajGrupno(False)
    End Sub

    Private Sub cmnuPrintGroupDCV_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuPrintGroupDCV.Click
        StampajGrupno(True)
    End Sub

    ''' <summary>Program nema račune ni slanje pošte, a "štampaj dokument" ništa u kodu ne određuje.</summary>
    Private Sub NijeDostupno_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuStampajDokument.Click, cmuStampajRacun.Click, _
            cmnuSnimiNAPRacunGrupno.Click, cmnuPosaljiNAPMail.Click
        ' Every item wired to this handler is a ToolStripItem, so the cast is valid. Its own
        ' caption is quoted in the message.
        MessageBox.Show("Opcija """ & CType(sender, ToolStripItem).Text & """ nije dostupna u ovoj verziji programa!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub cmnuPotvrdiNalogSS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuPotvrdiNalogSS.Click
        PromeniStatusNalogaSS(NalogSS.EnumStatusNaloga.Potvrdjen)
    End Sub

    Private Sub cmnuStornirajNalogSS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuStornirajNalogSS.Click
        PromeniStatusNalogaSS(NalogSS.EnumStatusNaloga.Storniran)
    End Sub

    Private Sub cmnuOznaciPregledanNalogSS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuOznaciPregledanNalogSS.Click
        PromeniStatusNalogaSS(NalogSS.EnumStatusNaloga.Pregledan)
    End Sub

    ''' <summary>Status izabranih naloga SS se snima i odmah prikazuje u listi.</summary>
    Private Sub PromeniStatusNalogaSS(ByVal Status As NalogSS.EnumStatusNaloga)
        ' Status changes apply only in the SS order view (_Pogled 4) with at least one selected
        ' row. Otherwise the call silently does nothing.
        If _Pogled <> 4 OrElse dtgvDokumentacija.SelectedRows.Count = 0 Then Exit Sub
        Dim user As New clsNalogSSUser
        For Each R As DataGridViewRow In dtgvDokumentacija.SelectedRows
            Dim red As DataRowView = TryCast(R.DataBoundItem, DataRowView)
            If red Is Nothing Then Continue For
            ' Each order is saved on its own. A failure is reported with that order's number, and
            ' the loop moves on to the next selected row.
            Try
                user.SnimiStatusNaloga(CStr(red("BrojNaloga")), Status)
                ' The bound row is updated only after the save succeeded, so the grid never shows
                ' a status that was not stored. VratiSliku reads this column through CInt to
                ' choose the status icon.
                red("StatusNaloga") = CInt(Status)
            Catch ex As Exception
                MessageBox.Show("Greška kod naloga broj: " & red("BrojNaloga").ToString & vbNewLine & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Next
        ' The repaint makes CellFormatting ask VratiSliku again, so the new status icons appear
        ' without reloading from the database.
        dtgvDokumentacija.Refresh()
    End Sub

    ''' <summary>U listi naloga SS kontekstni meni nudi otvaranje, kopiranje i statuse naloga; u listi dokumenata sve ostalo.</summary>
    Private Sub cmnuGlavna_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmnuGlavna.Opening
        ' These four items, a separator and three status commands, belong only to the SS order
        ' view.
        Dim naloziSS() As ToolStripItem = {cmnuSeparator8, cmnuPotvrdiNalogSS, cmnuStornirajNalogSS, cmnuOznaciPregledanNalogSS}
        For Each stavka As ToolStripItem In cmnuGlavna.Items
            ' In the SS view the four listed items show and all others hide; in every other view
            ' it is the reverse. Open and copy always stay visible. Example: in view 4,
            ' cmnuBrisiDokument gives (True = False), which is False, so it hides. In view 0,
            ' cmnuPotvrdiNalogSS gives (False = True), which is also False, so it hides.
            stavka.Visible = ((_Pogled = 4) = (Array.IndexOf(naloziSS, stavka) >= 0)) OrElse stavka Is cmnuOtvoriDokument OrElse stavka Is cmnuKopirajDokument
        Next
        ' The loop above has just made every non-SS item visible, including the ERP items.
        ' PodesiERP hides them again when ERP is switched off in the settings.
        If _Pogled = 0 Then PodesiERP()
    End Sub

    Private Sub mnuOtrovi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOtrovi.Click
        ' Any exception from creating or showing frmOtrovi is shown to the user instead of
        ' escaping the click handler.
        Try
            Dim frm As New frmOtrovi
            frm.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub mnuPregledPrometa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPregledPrometa.Click
        Dim frm As New frmPregledPrometa
        frm.ShowDialog()
    End Sub

    Private Sub cmnuSnimiNAPJCIGrupno_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuSnimiNAPJCIGrupno.Click
        ' IzabraneJCI has already warned the user when the selection contains no JCI, so an empty
        ' list just ends here.
        Dim brojevi As List(Of String) = IzabraneJCI()
        If brojevi.Count = 0 Then Exit Sub
        Dim dlg As New FolderBrowserDialog With {.Description = "Folder za NAP poruke izabranih JCI"}
        ' Cancelling the folder dialog writes nothing.
        If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
        SnimiNAPPorukeJCI(brojevi, dlg.SelectedPath)
    End Sub

    ''' <summary>NAP poruka svake JCI u fajl broj.xml; greška jedne JCI ne prekida ostale.</summary>
    Private Sub SnimiNAPPorukeJCI(ByVal brojevi As List(Of String), ByVal folder As String)
        For Each broj As String In brojevi
            Try
                ' A slash would be read as a path separator, so it becomes an underscore: number
                ' AB/7 gives the file AB_7.xml. WriteAllText replaces any file of that name
                ' already in the folder.
                IO.File.WriteAllText(IO.Path.Combine(folder, broj.Replace("/", "_") & ".xml"), NAPPorukaJCI(broj))
            Catch ex As Exception
                MessageBox.Show("Greška kod dokumenta broj: " & broj & vbNewLine & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Next
    End Sub

    ''' <summary>NAP poruke izabranih JCI, redom, u pregledu štampe.</summary>
    Private Sub cmnuStampajNAPJCI_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuStampajNAPJCI.Click
        ' The print preview receives plain text lines: a heading per JCI, the indented XML of its
        ' message, then an empty line.
        Dim linije As New List(Of String)
        For Each broj As String In IzabraneJCI()
            Try
                ' Parsing and re-serializing through XDocument gives the message indented, one
                ' element per line, which suits line-based printing. Text that is not well-formed
                ' XML throws here and only that JCI is skipped.
                Dim xml As String = XDocument.Parse(NAPPorukaJCI(broj)).ToString()
                linije.Add("JCI " & broj)
                ' The separators are tried in order at each position, so CR LF is consumed as one
                ' break before a lone LF can match. This leaves no stray CR at the end of a line.
                linije.AddRange(xml.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None))
                ' The empty line separates one message from the next in the printout.
                linije.Add("")
            Catch ex As Exception
                MessageBox.Show("Greška kod dokumenta broj: " & broj & vbNewLine & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Next
        ' When every JCI failed, or none was selected, nothing is sent to print.
        If linije.Count > 0 Then frmPregledPrometa.StampajLinije(linije)
    End Sub

    ''' <summary>Brojevi izabranih JCI (VrstaDokumentaID 1) iz liste dokumenata; bez njih upozorenje.</summary>
    Private Function IzabraneJCI() As List(Of String)
        Dim brojevi As New List(Of String)
        ' Only the documents view lists JCIs. In any other view the list stays empty and the
        ' warning below is shown.
        If _Pogled = 0 Then
            For Each R As DataGridViewRow In dtgvDokumentacija.SelectedRows
                Dim red As DataRowView = TryCast(R.DataBoundItem, DataRowView)
                ' Only rows with VrstaDokumentaID 1 are taken. Inserting at the front reverses the
                ' order in which SelectedRows yields them, and both saving and printing follow
                ' this reversed order.
                If red IsNot Nothing AndAlso CInt(red("VrstaDokumentaID")) = 1 Then brojevi.Insert(0, CStr(red("BrojDokumenta")))
            Next
        End If
        If brojevi.Count = 0 Then MessageBox.Show("Niste izabrali nijedan JCI dokument!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Return brojevi
    End Function

    ''' <summary>NAP poruka (CusDec) deklaracije, kakvu razmena sa carinom (CarinaNAPKlijent) potpisuje i šalje.</summary>
    Private Function NAPPorukaJCI(ByVal BrojDokumenta As String) As String
        ' The EPD dataset is loaded fresh from the database by document number, not from the grid
        ' row.
        Dim ds As DSDeklaracijaEPD = New clsEPDUser().UcitajDeklaracijuZaEPD(BrojDokumenta)
        ' When the declaration has calculation rows, the payment method of the first one is copied
        ' onto the first declaration row before transforming. Without calculation rows the
        ' declaration keeps its own value.
        If ds.DeklaracijaObracun.Count > 0 Then ds.Deklaracija(0).NacinPlacanja = ds.DeklaracijaObracun(0).NacinPlacanja
        ' The transform takes the logged-in agent's number and the company name followed directly
        ' by its address. It also takes the tax number and the NAP application ID from the basic
        ' settings, so these must be loaded before a message is built.
        Return New Logistic.Biznis.clsNAPUtil().TransformisiDeklaraciju(ds, _Shared.UlogovaniKorisnik.BrojAgenta, _Shared.OsnovnaPodesavanja.NazivPreduzeca & _
            _Shared.OsnovnaPodesavanja.AdresaPreduzeca, _Shared.OsnovnaPodesavanja.PIBPreduzeca, _Shared.OsnovnaPodesavanja.NAPApplicationID)
    End Function

    Private Sub mnuAkcizaTB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuAkcizaTB.Click
        Dim frm As New frmAkcize
        frm.ShowDialog()
    End Sub

    Private Sub mnuKoletarnaTaksa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuKoletarnaTaksa.Click
        PrikaziKoletarnuTaksu()
    End Sub

    Private Sub mnuAkcizeSifra_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuAkcizeSifra.Click
        Dim frm As New frmIzborAkcize
        frm.ShowDialog()
    End Sub

    ''' <summary>Specifikacija izvoza za izabrane deklaracije (brojevi odvojeni zarezom).</summary>
    Private Sub cmnuStampaSpecIzvoz_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmnuStampaSpecIzvoz.Click
        ' Works only in the documents view with a selection, and without any message otherwise.
        If _Pogled <> 0 OrElse dtgvDokumentacija.SelectedRows.Count = 0 Then Exit Sub
        Dim brojevi As New List(Of String)
        For Each R As DataGridViewRow In dtgvDokumentacija.SelectedRows
            Dim red As DataRowView = TryCast(R.DataBoundItem, DataRowView)
            ' Non-JCI rows are dropped silently as long as at least one JCI is selected.
            If red IsNot Nothing AndAlso CInt(red("VrstaDokumentaID")) = 1 Then brojevi.Add(CStr(red("BrojDokumenta")))
        Next
        If brojevi.Count = 0 Then
            MessageBox.Show("Specifikacija izvoza se pravi samo za JCI!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim frm As New frmSpecifikacijaIzvoz
        ' The form receives the numbers in selection enumeration order, joined by commas: rows A1
        ' and B2 give "A1,B2".
        frm.BrojeviDeklaracija = String.Join(",", brojevi.ToArray())
        frm.ShowDialog()
    End Sub

    Private Sub frmPregled_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' F5 reloads whichever of the five views is active. Setting Handled stops the key from
        ' being processed further.
        If e.KeyCode = Keys.F5 Then
            UcitajPodatke()
            e.Handled = True
        End If
    End Sub

    Private Sub trwGlavna_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles trwGlavna.AfterSelect
        ' The tree gets its nodes, and its root is selected, before login and exchange setup
        ' finish. The _Inicijalizovano guard keeps those early selections from querying the
        ' database.
        If Not _Inicijalizovano Then Exit Sub
        lblNaslovGrupe.Text = "  " & e.Node.Text
        ' Clearing the quick filter raises txtFilter_TextChanged, which resets RowFilter on the
        ' old table before it is replaced.
        txtFilter.Text = ""
        UcitajDokumenta()
    End Sub

    Private Sub otbGlavna_ButtonClicked(ByVal sender As Object, ByVal e As EventArgs) Handles otbGlavna.ButtonClicked
        ' Each toolbar button sets the view number. A sender that matches none of them leaves
        ' _Pogled unchanged, and the grid is rebuilt for the current view.
        If sender Is otbDokumenta Then
            _Pogled = 0
        ElseIf sender Is otbFormulari Then
            _Pogled = 1
        ElseIf sender Is otbSpecifikacije Then
            _Pogled = 2
        ElseIf sender Is otbPropisi Then
            _Pogled = 3
        ElseIf sender Is otbNalogSS Then
            _Pogled = 4
        End If
        ' The document kind tree only filters the documents list, so it is hidden in the other
        ' four views.
        trwGlavna.Visible = (_Pogled = 0)
        lblNaslovGrupe.Text = "  " & CType(sender, Control).Text
        ' PodesiGrid must run first: it unbinds the grid and installs this view's columns, and
        ' only then does UcitajPodatke bind the new table.
        PodesiGrid()
        UcitajPodatke()
    End Sub

    Private Sub Period_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles cboVrstaDatuma.SelectedIndexChanged, dtDatumOD.ValueChanged, dtDatumDO.ValueChanged
        ' Inicijalizacija sets the combo index and both date pickers, which raises these events.
        ' The guard stops those changes from loading data before login.
        If Not _Inicijalizovano Then Exit Sub
        UcitajPodatke()
    End Sub

    ''' <summary>Brzi filter: traži tekst u broju, opisu, poziciji, primaocu, pošiljaocu i carinskoj oznaci već učitane liste.</summary>
    Private Sub txtFilter_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtFilter.TextChanged
        ' The quick filter exists only for the documents list and needs a loaded table, because it
        ' filters that table's DefaultView locally without a query.
        If _Pogled <> 0 OrElse _Dokumentacija Is Nothing Then Exit Sub
        ' A quote is doubled for the RowFilter string literal. [, % and * are wrapped in brackets
        ' so LIKE treats them as literal characters. The [ replacement runs first, so the brackets
        ' added later for % and * are not escaped again. Example: typing 50% gives 50[%].
        Dim tekst As String = txtFilter.Text.Trim.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]")
        If tekst = "" Then
            _Dokumentacija.DefaultView.RowFilter = ""
        Else
            Dim uslovi As New List(Of String)
            For Each kolona As String In New String() {"BrojDokumenta", "Opis", "Pozicija", "Primalac", "Posiljalac", "CarinskaOznaka"}
                ' CONVERT to System.String lets number and date columns be matched as text.
                ' Columns missing from the table are skipped. Example: typing AB gives
                ' CONVERT(Opis, 'System.String') LIKE '%AB%' for each column, joined with OR.
                If _Dokumentacija.Columns.Contains(kolona) Then uslovi.Add("CONVERT(" & kolona & ", 'System.String') LIKE '%" & tekst & "%'")
            Next
            ' When none of the columns exist, the list of conditions is empty, Join gives an empty
            ' filter, and all rows show.
            _Dokumentacija.DefaultView.RowFilter = String.Join(" OR ", uslovi.ToArray())
        End If
        ' The grid's row count follows the filtered DefaultView, so the counter shows matching
        ' rows, not all loaded rows.
        PrikaziBrojStavki()
    End Sub

    Private Sub txtFilter_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtFilter.KeyDown
        Select Case e.KeyCode
            ' Escape clears the text, which through TextChanged removes the filter.
            Case Keys.Escape
                txtFilter.Text = ""
            ' Enter and Down arrow move focus from the filter box into the list, so keyboard
            ' navigation can continue there.
            Case Keys.Enter, Keys.Down
                dtgvDokumentacija.Focus()
        End Select
    End Sub

    Private Sub dtgvDokumentacija_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dtgvDokumentacija.CellDoubleClick
        ' A double click on the column header (RowIndex -1) must not open anything.
        If e.RowIndex < 0 Then Exit Sub
        OtvoriDokument()
    End Sub

    Private Sub dtgvDokumentacija_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dtgvDokumentacija.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Handled is set before opening so the grid does not also move the current row
                ' down on Enter.
                e.Handled = True
                OtvoriDokument()
            Case Keys.Delete
                e.Handled = True
                ' Delete removes all selected rows, after the confirmation that ObrisiDokument
                ' asks for.
                ObrisiDokument()
        End Select
    End Sub

    ''' <summary>Desni klik bira red ispod miša (ako već nije u izboru) pre nego što se otvori kontekstni meni.</summary>
    Private Sub dtgvDokumentacija_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles dtgvDokumentacija.MouseDown
        ' Only the right button changes the selection here. Left clicks keep the grid's normal
        ' behavior.
        If e.Button <> MouseButtons.Right Then Exit Sub
        Dim hit As DataGridView.HitTestInfo = dtgvDokumentacija.HitTest(e.X, e.Y)
        ' A click below the last row or on the header hits no row, and the selection stays as it
        ' is.
        If hit.RowIndex < 0 Then Exit Sub
        ' A right click inside an existing multi-selection keeps it, so group commands in the
        ' context menu act on all selected rows.
        If Not dtgvDokumentacija.Rows(hit.RowIndex).Selected Then
            dtgvDokumentacija.ClearSelection()
            dtgvDokumentacija.Rows(hit.RowIndex).Selected = True
            ' CurrentCell is moved as well because IzabraniRed reads CurrentRow. Math.Max covers a
            ' click on the row header, where ColumnIndex is -1.
            dtgvDokumentacija.CurrentCell = dtgvDokumentacija.Rows(hit.RowIndex).Cells(Math.Max(0, hit.ColumnIndex))
        End If
    End Sub

    Private Sub dtgvDokumentacija_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles dtgvDokumentacija.CellFormatting
        ' Only image columns are formatted. Their value always comes from VratiSliku, never from
        ' the bound data.
        If e.RowIndex < 0 OrElse Not TypeOf dtgvDokumentacija.Columns(e.ColumnIndex) Is DataGridViewImageColumn Then Exit Sub
        Dim red As DataRowView = TryCast(dtgvDokumentacija.Rows(e.RowIndex).DataBoundItem, DataRowView)
        If red Is Nothing Then Exit Sub
        ' Bez ikone ide prazna slika, da ćelija ne prikaže sliku greške.
        e.Value = If(VratiSliku(dtgvDokumentacija.Columns(e.ColumnIndex).Name, red.Row), _PraznaSlika)
        e.FormattingApplied = True
    End Sub

    Private Sub dtgvDokumentacija_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtgvDokumentacija.SelectionChanged
        ' NAP messages follow the current row only in the documents view and only after start-up
        ' has finished.
        If _Pogled <> 0 OrElse Not _Inicijalizovano Then Exit Sub
        Try
            Dim red As DataRowView = IzabraniRed()
            If red Is Nothing Then
                ' With no current row, the message grid is cleared so it does not show messages of
                ' a row that is no longer selected.
                dtgvNAPPoruke.DataSource = Nothing
                Exit Sub
            End If
            ' Messages are loaded from the database on every selection change. The table is kept
            ' in _NAPPorukeDeklaracija as well as being bound.
            _NAPPorukeDeklaracija = New clsPregledDokumenataUser().UcitajNAPPoruke(CStr(red("BrojDokumenta"))).NAPPoruka
            dtgvNAPPoruke.DataSource = _NAPPorukeDeklaracija
        Catch ex As Exception
            ' A load error clears the message grid without any message, so moving through the list
            ' is never interrupted by a dialog.
            dtgvNAPPoruke.DataSource = Nothing
        End Try
    End Sub

    Private Sub dtgvNAPPoruke_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dtgvNAPPoruke.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' The double click shows the full Opis text of the message, with its SifraPoruke in the
        ' dialog title.
        Dim red As DataRowView = TryCast(dtgvNAPPoruke.Rows(e.RowIndex).DataBoundItem, DataRowView)
        If red Is Nothing Then Exit Sub
        MessageBox.Show(red("Opis").ToString, "NAP poruka " & red("SifraPoruke").ToString, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub lblServiceStatus_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lblServiceStatus.DoubleClick
        ' A double click on the status label applies the current CDExchangeURL setting again,
        ' starting or stopping the exchange.
        PodesiCDExchange()
    End Sub

    Private Sub timerBrKopija_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timerBrKopija.Tick
        ' Broj klijenta i serijski broj OJ iz aktivacionog koda (actv.key).
        pnlRedniBrojKopije.Text = IIf(_Shared.BrojKlijenta = "", "", "Kopija: " & _Shared.BrojKlijenta & "-" & _Shared.OrgJedSN)
    End Sub

#End Region

#Region "Inicijalizacija, učitavanje i zatvaranje"

    '0 dokumenta, 1 formulari, 2 specifikacije, 3 propisi, 4 nalozi SS
    Private _Pogled As Integer = 0
    ''' <summary>
    ''' Stays False until PokreniPregled has finished setup after login. Selection, period and NAP
    ''' selection handlers check it before loading data.
    ''' </summary>
    Private _Inicijalizovano As Boolean = False
    ''' <summary>
    ''' Snapshot of the designer's column objects for the documents view. PodesiGrid clears the
    ''' grid's columns on every view switch and re-adds these same instances.
    ''' </summary>
    Private _KoloneDokumenta() As DataGridViewColumn
    ''' <summary>
    ''' A 1x1 bitmap shown in image cells that have no icon, so an empty cell never shows the grid's
    ''' missing-image placeholder.
    ''' </summary>
    Private _PraznaSlika As Image = New Bitmap(1, 1)

    ''' <summary>
    ''' Vrste dokumenata u stablu (Tag = VrstaDokumentaID, 0 = sva dokumenta), stilovi kolona,
    ''' period pregleda od danas unazad PregledInterval dana.
    ''' </summary>
    Private Sub Inicijalizacija()
        ' The tree is rebuilt from scratch, so calling this twice does not duplicate nodes.
        trwGlavna.Nodes.Clear()
        Dim koren As TreeNode = trwGlavna.Nodes.Add("Sva dokumenta")
        ' The root's Tag 0 is passed to UcitajDokumenta as the document kind, and stands for all
        ' kinds.
        koren.Tag = 0
        Dim vrste(,) As Object = {{1, "JCI"}, {2, "Sažeta deklaracija"}, {3, "DCV"}, {4, "Spisak pošiljke"}, {5, "CMR"}, {6, "EUR.1"}, _
                                   {7, "CIM"}, {8, "AWB"}, {9, "FBL"}, {10, "CT-2"}, {11, "EUR CN"}}
        For i As Integer = 0 To vrste.GetUpperBound(0)
            ' Column 0 of each pair becomes the node Tag and column 1 its caption. UcitajDokumenta
            ' reads the Tag back with CInt, so it must stay an integer.
            koren.Nodes.Add(New TreeNode(CStr(vrste(i, 1))) With {.Tag = vrste(i, 0)})
        Next
        koren.Expand()

        ' Each style is one shared object assigned to several columns below. Changing a property
        ' of one of them changes it for every column that uses it.
        StilDatum = New DataGridViewCellStyle With {.Format = "dd.MM.yyyy HH:mm", .Alignment = DataGridViewContentAlignment.MiddleCenter}
        StilDatumShort = New DataGridViewCellStyle With {.Format = "dd.MM.yyyy", .Alignment = DataGridViewContentAlignment.MiddleCenter}
        StilTekstCentar = New DataGridViewCellStyle With {.Alignment = DataGridViewContentAlignment.MiddleCenter}
        StilTekstDesno = New DataGridViewCellStyle With {.Alignment = DataGridViewContentAlignment.MiddleRight}
        StilTekstLevo = New DataGridViewCellStyle With {.Alignment = DataGridViewContentAlignment.MiddleLeft}
        StilTekstOpis = New DataGridViewCellStyle With {.Alignment = DataGridViewContentAlignment.MiddleLeft, .WrapMode = DataGridViewTriState.False}

        ' Date-only format for document, KC, regulation, specification and SS order dates.
        For Each kol As DataGridViewColumn In New DataGridViewColumn() {colDatum, KolonaDatum2, colKCDatum, colDatumOD, colDatumDO, colDatumIzmene, colSpecDatum, colNalogSSDatum1}
            kol.DefaultCellStyle = StilDatumShort
        Next
        ' Date and time format for NAP control, sending and polling times, where the time of day
        ' matters.
        For Each kol As DataGridViewColumn In New DataGridViewColumn() {colNAPDatumKontrole, colDatumKontrolnik, colDatumSlanjaPoruke, colDatumPollingPoruke, colNAPDatumKreiranja, colNAPDatumPreuzimanja}
            kol.DefaultCellStyle = StilDatum
        Next
        For Each kol As DataGridViewColumn In New DataGridViewColumn() {colBrojDokumenta, colPozicija, colSifraPosla, colOrgJed, colCI, colSpecBroj, colSpecPIB, colSpecPozicija, colSpecJCI, colNalogSSBroj, colNalogSSOJ, colNalogSSPozicija}
            kol.DefaultCellStyle = StilTekstCentar
        Next
        colBrojNaimenovanja.DefaultCellStyle = StilTekstDesno
        For Each kol As DataGridViewColumn In New DataGridViewColumn() {colOpis, colPrimalac, colPosiljalac, colNAPPoruka, colNazivFormulara, colNazivPropisa, colSpecFirma, colNalogSSOpis, colNAPOpis}
            kol.DefaultCellStyle = StilTekstOpis
        Next

        ' Redosled redova u listi mora ostati redosled DefaultView-a (metode označavanja čitaju
        ' DefaultView(red.Index)), pa lista ne sortira sama.
        _KoloneDokumenta = dtgvDokumentacija.Columns.Cast(Of DataGridViewColumn).ToArray()
        ' SveKolone also reaches columns of views not currently in the grid, so each column keeps
        ' these settings when PodesiGrid moves it in.
        For Each kol As DataGridViewColumn In SveKolone()
            ' Sorting is disabled because group operations read the DefaultView by row index,
            ' which a grid-side sort would break.
            kol.SortMode = DataGridViewColumnSortMode.NotSortable
            If TypeOf kol Is DataGridViewImageColumn Then
                ' An empty NullValue stops the grid from drawing its placeholder image where a
                ' cell has no value.
                kol.DefaultCellStyle.NullValue = Nothing
                kol.Resizable = DataGridViewTriState.False
            End If
        Next
        ' Multi-selection is needed for group deletion, KC status, SS status, printing and JCI
        ' export.
        dtgvDokumentacija.MultiSelect = True

        cboVrstaDatuma.SelectedIndex = 0
        Dim interval As Integer = 30
        ' The lookback is 30 days unless the basic settings are loaded, in which case their
        ' PregledInterval is used. Example: with 30, the period runs from today minus 30 days to
        ' today.
        If _Shared.OsnovnaPodesavanja IsNot Nothing Then interval = _Shared.OsnovnaPodesavanja.PregledInterval
        dtDatumDO.Value = Date.Today
        dtDatumOD.Value = Date.Today.AddDays(-interval)

        ' The tree and the main panel are brought to the front so designer z-order cannot hide
        ' them behind docked controls.
        trwGlavna.BringToFront()
        pnlNoseci.BringToFront()
    End Sub

    Private Function SveKolone() As DataGridViewColumn()
        ' Every list column of all five views. Inicijalizacija uses this list for the sort and
        ' image settings.
        Return New DataGridViewColumn() {colTipDokumenta, colEPD, colNapomena, colSP, colBrojDokumenta, colPozicija, colOpis, colPrimalac, colPosiljalac, _
            colBrojNaimenovanja, colDatum, KolonaDatum2, colSifraPosla, colOrgJed, colKorisnik, colCarinskaOznaka, colCI, colCGT, colKCStatus, colKCDatum, _
            colNAP, colNAPStatus, colNAPPoruka, colNAPBrojKontrolnik, colNAPDatumKontrole, colDatumKontrolnik, colDatumSlanjaPoruke, colDatumPollingPoruke, _
            colNazivFormulara, colNazivPropisa, colVrstaPropisaID, colDatumOD, colDatumDO, colDatumIzmene, colTipPropisa, _
            colSpecStatus, colSpecTip, colSpecBroj, colSpecFirma, colSpecPIB, colSpecPozicija, colSpecJCI, colSpecDatum, _
            colNalogSSERPStatus, colNalogSSStatus, colNalogSSAzuriran, colNalogSSTip, colNalogSSVrsta, colNalogSSBroj, colNalogSSOJ, colNalogSSOpis, _
            colNalogSSPozicija, colNalogSSImaPrimedbuCar, colNalogSSImaPrimedbuIzvr, colNalogSSImaSpec, colNalogSSDatum1, colNalogSSKomReferent}
    End Function

    Private Sub frmPregled_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' Login happens before any list is shown. No data is loaded without a logged-in user.
            UlogujMe()
        Catch ex As DataValidationException
            MessageBox.Show(ex.Message, "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Application.Exit does not end the current method, so Exit Sub is still needed to
            ' skip PokreniPregled.
            Application.Exit()
            Exit Sub
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
            Exit Sub
        End Try

        PokreniPregled()
    End Sub

    ''' <summary>Posle prijave: ERP, razmena sa CD servisom, NAP poruke, pa lista dokumenata.</summary>
    Private Sub PokreniPregled()
        Try
            ' All setup steps share one Try, so a failure in ERP or CD exchange setup skips the
            ' later NAP and timer steps but still lets the list load.
            PodesiERP()
            PodesiCDExchange()
            ' Removing before adding keeps a single subscription even if PokreniPregled runs more
            ' than once. RemoveHandler does nothing when the handler is not attached.
            RemoveHandler NAPKlijentManager.GetInstance().NAPClientMessageEvent, AddressOf NAPPorukaPrimljena
            AddHandler NAPKlijentManager.GetInstance().NAPClientMessageEvent, AddressOf NAPPorukaPrimljena
            ' The tick handler is called once directly, so the copy label is filled before the
            ' timer's first interval passes.
            timerBrKopija_Tick(Me, EventArgs.Empty)
            timerBrKopija.Start()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' The flag is set before selecting the root, so AfterSelect is allowed to load the list.
        _Inicijalizovano = True
        ' If the root is already selected, assigning it again raises no AfterSelect event, so the
        ' list is loaded directly. Otherwise the assignment itself triggers the load.
        If trwGlavna.SelectedNode Is trwGlavna.Nodes(0) Then
            UcitajDokumenta()
        Else
            trwGlavna.SelectedNode = trwGlavna.Nodes(0)
        End If
    End Sub

    Private Sub frmPregled_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' With document windows still registered as open, the user must confirm. Answering No
        ' cancels closing.
        If _Shared.ListaOtvorenihDokumenata.Count > 0 Then
            If MessageBox.Show("Postoje otvoreni dokumenti (" & _Shared.ListaOtvorenihDokumenata.Count & "). Izmene koje nisu snimljene biće izgubljene." & ControlChars.NewLine & _
                               "Da li ste sigurni da želite da zatvorite program?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                e.Cancel = True
                Exit Sub
            End If
        End If

        ' The timer stops first so its tick cannot touch the form while it shuts down.
        timerBrKopija.Stop()
        Try
            clsCDExchangeManager.GetInstance().StopExchange()
            NAPKlijentManager.GetInstance().StopExchange()
            RemoveHandler NAPKlijentManager.GetInstance().NAPClientMessageEvent, AddressOf NAPPorukaPrimljena
        Catch ex As Exception
            _Shared.WriteToErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prijava (frmPrijava) korisnika iz tabele korisnika. Odustajanje ili pogrešna lozinka daju
    ''' DataValidationException.
    ''' </summary>
    Private Sub UlogujMe()
        Dim frm As New frmPrijava
        ' On a re-login the dialog is prefilled with the current user's name.
        If _Shared.UlogovaniKorisnik IsNot Nothing Then frm.txtKorisnickoIme.Text = _Shared.UlogovaniKorisnik.KorisnickoIme
        If frm.ShowDialog() <> DialogResult.OK Then
            ' Cancelling the dialog is signalled as DataValidationException. Both callers answer
            ' it by ending the application.
            Throw New DataValidationException("Prijava korisnika nije izvršena!", 0)
        End If
        ' The user name is trimmed; the password is passed exactly as typed.
        PrijaviKorisnika(frm.txtKorisnickoIme.Text.Trim, frm.txtLozinka.Text)
    End Sub

    Private Sub PrijaviKorisnika(ByVal KorisnickoIme As String, ByVal Lozinka As String)
        ' The user is validated first, then the user's organizational unit is loaded by its ID.
        Dim korisnik As clsKorisnik = New clsKorisnikUser().PrijaviKorisnika(KorisnickoIme, Lozinka)
        Dim orgJed As clsOrgJed = New clsOrgJedUser().UcitajOrgJed(korisnik.OrgJedID)
        If orgJed Is Nothing Then
            ' The error code 3 exception reaches frmPregled_Load as a DataValidationException, so
            ' a missing unit shows a warning and ends the program.
            Throw New DataValidationException("Organizaciona jedinica korisnika (" & korisnik.OrgJedID & ") ne postoji!", 3)
        End If

        ' Shared login state is replaced only after both checks pass. A failed re-login leaves the
        ' previous user and unit in place.
        _Shared.UlogovaniKorisnik = korisnik
        _Shared.UlogovanaOrgJed = orgJed

        pnlUlogovaniKorisnik.Text = "Korisnik: " & korisnik.ImePrezime
        pnlPreduzece.Text = _Shared.OsnovnaPodesavanja.NazivPreduzeca
        pnlUlogovanaOrgJed.Text = "Org. jed.: " & orgJed.OrgJedID & " - " & orgJed.Naziv
        ' The administration menu is enabled only for the Administrator role, and is updated on
        ' every login.
        mnuAdministracija.Enabled = (korisnik.Uloga = UlogeKorisnika.Administrator)
    End Sub

    Private Sub PodesiERP()
        ' A single setting drives every ERP entry point: toolbar button, separator, menus and
        ' context menu items.
        Dim ukljuceno As Boolean = _Shared.OsnovnaPodesavanja.ERPUkljuceno
        cmdERP.Visible = ukljuceno
        Separator5.Visible = ukljuceno
        mnuInternaRazmena.Visible = ukljuceno
        mnuPrimaoc.Visible = ukljuceno
        cmnuPrimaoc.Visible = ukljuceno
        cmnuOznaciERP.Visible = ukljuceno
        cmnuSeparator7.Visible = ukljuceno
        ' The toolbar is laid out again so hiding the ERP button and its separator leaves no gap.
        tlbPregled.PerformLayout()
    End Sub

    ''' <summary>Razmena sa CD servisom radi samo kada je zadata adresa servisa (CDExchangeURL).</summary>
    Private Sub PodesiCDExchange()
        Dim menadzer As clsCDExchangeManager = clsCDExchangeManager.GetInstance()
        ' The error handler is detached and attached again so repeated calls, such as from the
        ' status label, never subscribe twice.
        RemoveHandler menadzer.ServiceErrorEvent, AddressOf CDExchangePoruka
        AddHandler menadzer.ServiceErrorEvent, AddressOf CDExchangePoruka
        If _Shared.OsnovnaPodesavanja.CDExchangeURL <> "" Then
            ' A running exchange is left alone. It is started only when it is not running already.
            If Not menadzer.IsServiceRunning Then menadzer.StartExchange()
        Else
            menadzer.StopExchange()
            ' Without a service URL the exchange is stopped, and the status display is set to
            ' NotRegistrated directly on this thread.
            CDExchangeMessage(CDExchangeMessages.NotRegistrated)
        End If
    End Sub

    Private Sub CDExchangePoruka(ByVal poruka As CDExchangeMessages)
        ' Exchange events can still arrive while the form is closing. A disposed form must not be
        ' touched.
        If Me.IsDisposed Then Exit Sub
        If Me.InvokeRequired Then
            ' The event may come from a worker thread. BeginInvoke queues the update on the UI
            ' thread without blocking the caller.
            Me.BeginInvoke(New Action(Of CDExchangeMessages)(AddressOf CDExchangeMessage), poruka)
        Else
            CDExchangeMessage(poruka)
        End If
    End Sub

    Private Sub NAPPorukaPrimljena(ByVal poruka As String)
        ' Messages that arrive after the form is disposed are dropped.
        If Me.IsDisposed Then Exit Sub
        If Me.InvokeRequired Then
            ' The method calls itself through BeginInvoke, so on its second entry it is on the UI
            ' thread and continues past this block.
            Me.BeginInvoke(New Action(Of String)(AddressOf NAPPorukaPrimljena), poruka)
            Exit Sub
        End If
        Try
            ' A received message is processed only while the documents list is shown and loaded.
            ' Processing errors go to the error log, not to a dialog.
            If _Pogled = 0 AndAlso _Dokumentacija IsNot Nothing Then NAPClientMessageReceived(poruka)
        Catch ex As Exception
            _Shared.WriteToErrorLog(ex)
        End Try
    End Sub

#End Region

#Region "Lista"

    ''' <summary>Osvežava listu izabrane grupe levog panela.</summary>
    Private Sub UcitajPodatke()
        ' The documents view has its own loader with filters and the NAP message grid.
        ' UcitajDokumenta sends other views back here, so the two never call each other in a loop.
        If _Pogled = 0 Then
            UcitajDokumenta()
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim user As New clsPregledDokumenataUser
            Select Case _Pogled
                ' Forms (1) and regulations (3) load their whole table. Specifications (2) and SS
                ' orders (4) are limited to the period in the date pickers.
                Case 1
                    ' Each loaded table is kept in its own field as well as bound, so later code
                    ' can reach it without going through the grid.
                    _Formulari = user.UcitajFormulare().Formulari
                    dtgvDokumentacija.DataSource = _Formulari
                Case 2
                    _Nalozi = user.UcitajSpecifikacije(dtDatumOD.Value, dtDatumDO.Value).vNalogCarinjenje
                    dtgvDokumentacija.DataSource = _Nalozi
                Case 3
                    _Propisi = user.UcitajPropise().Propisi
                    dtgvDokumentacija.DataSource = _Propisi
                Case 4
                    _NaloziSS = user.UcitajNalogeSS(dtDatumOD.Value, dtDatumDO.Value).vNalogSS
                    dtgvDokumentacija.DataSource = _NaloziSS
            End Select
            PrikaziBrojStavki()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Finally restores the cursor whether the load succeeded or failed.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Dokumenta iz pogleda vDokumentacija: vrsta i period datuma, organizaciona jedinica
    ''' prijavljenog korisnika, samo njegova dokumenta kada je uključeno SamoKorisnikPregled,
    ''' vrsta dokumenta izabrana u stablu i, posle pretrage (_VrstaPregleda = 1), uslov _filter.
    ''' </summary>
    Private Sub UcitajDokumenta()
        If _Pogled <> 0 Then
            UcitajPodatke()
            Exit Sub
        End If
        ' Before login there is no user or unit to filter by, so nothing is loaded.
        If _Shared.UlogovaniKorisnik Is Nothing Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim vrsta As Integer = 0
            ' The kind comes from the Tag of the selected tree node. With no node selected it
            ' stays 0, the same value as the root node.
            If trwGlavna.SelectedNode IsNot Nothing Then vrsta = CInt(trwGlavna.SelectedNode.Tag)
            ' The user's ID is passed only when SamoKorisnikPregled is on. Otherwise an empty
            ' string goes in its place.
            Dim korisnikID As String = IIf(_Shared.OsnovnaPodesavanja.SamoKorisnikPregled, _Shared.UlogovaniKorisnik.KorisnikID, "")
            ' The search condition is sent only while a search is active (_VrstaPregleda 1).
            ' StandardnaPretraga and NaprednaPretraga reset both fields when cancelled.
            Dim filter As String = IIf(_VrstaPregleda = 1, _filter, "")

            ' Every load creates a new table. Row filters and NAP messages tied to the old one no
            ' longer apply.
            _Dokumentacija = New clsPregledDokumenataUser().UcitajDokumenta(cboVrstaDatuma.SelectedIndex, dtDatumOD.Value, dtDatumDO.Value, _
                                 _Shared.UlogovanaOrgJed.OrgJedID, korisnikID, vrsta, filter)
            dtgvDokumentacija.DataSource = _Dokumentacija
            ' RowFilter belonged to the old table's DefaultView, so an active quick filter is
            ' applied again to the new table.
            If txtFilter.Text.Trim <> "" Then txtFilter_TextChanged(txtFilter, EventArgs.Empty)
            PrikaziBrojStavki()
            ' Calling the selection handler directly makes the NAP message grid follow the new
            ' current row even when rebinding raises no SelectionChanged.
            dtgvDokumentacija_SelectionChanged(dtgvDokumentacija, EventArgs.Empty)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>Kolone liste za izabranu grupu levog panela.</summary>
    Private Sub PodesiGrid()
        ' The grid is unbound before its columns are cleared, so binding never meets a half-built
        ' column set.
        dtgvDokumentacija.DataSource = Nothing
        dtgvDokumentacija.Columns.Clear()
        Select Case _Pogled
            Case 0
                ' The same column objects move in and out of the grid. Styles and settings given
                ' in Inicijalizacija travel with them.
                dtgvDokumentacija.Columns.AddRange(_KoloneDokumenta)
            Case 1
                ' Example: the forms view shows a single column, the form name.
                dtgvDokumentacija.Columns.AddRange(New DataGridViewColumn() {colNazivFormulara})
            Case 2
                dtgvDokumentacija.Columns.AddRange(New DataGridViewColumn() {colSpecStatus, colSpecTip, colSpecBroj, colSpecFirma, colSpecPIB, colSpecPozicija, colSpecJCI, colSpecDatum})
            Case 3
                dtgvDokumentacija.Columns.AddRange(New DataGridViewColumn() {colNazivPropisa, colVrstaPropisaID, colDatumOD, colDatumDO, colDatumIzmene, colTipPropisa})
            Case 4
                dtgvDokumentacija.Columns.AddRange(New DataGridViewColumn() {colNalogSSERPStatus, colNalogSSStatus, colNalogSSAzuriran, colNalogSSTip, colNalogSSVrsta, colNalogSSBroj, colNalogSSOJ, _
                    colNalogSSOpis, colNalogSSPozicija, colNalogSSImaPrimedbuCar, colNalogSSImaPrimedbuIzvr, colNalogSSImaSpec, colNalogSSDatum1, colNalogSSKomReferent})
        End Select
        ' Only the documents and SS order views get the context menu. cmnuGlavna_Opening then
        ' decides which items each of them shows.
        dtgvDokumentacija.ContextMenuStrip = IIf(_Pogled = 0 OrElse _Pogled = 4, cmnuGlavna, Nothing)
        ' The NAP message grid belongs to the documents view and is emptied on every view switch.
        dtgvNAPPoruke.DataSource = Nothing
    End Sub

    Private Sub PrikaziBrojStavki()
        ' The count uses grid rows, so it reflects the quick filter.
        lblRBStavka.Text = "Stavki: " & dtgvDokumentacija.Rows.Count & "  "
    End Sub

    ''' <summary>Red izvora (DataRowView) tekućeg reda liste, ili Nothing.</summary>
    Private Function IzabraniRed() As DataRowView
        ' CurrentRow is Nothing when the list is empty or nothing is current.
        If dtgvDokumentacija.CurrentRow Is Nothing Then Return Nothing
        ' Rows not bound to a DataRowView also give Nothing, through TryCast.
        Return TryCast(dtgvDokumentacija.CurrentRow.DataBoundItem, DataRowView)
    End Function

    Private Function VratiSliku(ByVal kolona As String, ByVal red As DataRow) As Image
        ' The branch is chosen by the column's Name. Any case that ends without a Return falls
        ' through to Nothing, which the caller turns into the empty bitmap.
        Select Case kolona
            Case "colTipDokumenta"
                Select Case CInt(VrednostBroj(red, "TipDokumenta"))
                    Case 1 : Return My.Resources.document_check16
                    Case 2 : Return My.Resources.forward_16
                End Select
            Case "colEPD"
                ' Status 1 and 2 get the plain control and forwarding icons, 11 and 12 their key
                ' variants, and 3 or 13 the check icon.
                Select Case CInt(VrednostBroj(red, "EPDStatus"))
                    Case 1 : Return My.Resources.kontrola16
                    Case 2 : Return My.Resources.prosledjivanje16
                    Case 11 : Return My.Resources.kontrola_key_16
                    Case 12 : Return My.Resources.prosledjivanje_key_16
                    Case 3, 13 : Return My.Resources.check216
                End Select
                ' The error icon appears only when EPDStatus matched none of the cases above.
                ' Example: EPDStatus 0 with ListaGresaka 2 shows error_16, while EPDStatus 3 with
                ' errors still shows the check.
                If VrednostBroj(red, "ListaGresaka") <> 0 Then Return My.Resources.error_16
            Case "colNapomena"
                If VrednostBroj(red, "Napomena") <> 0 Then Return My.Resources.exclamation16
            Case "colSP"
                If VrednostBroj(red, "SP") <> 0 Then Return My.Resources.document_check16
            Case "colCGT"
                If VrednostBroj(red, "CGT") <> 0 Then Return My.Resources.check216
            Case "colKCStatus"
                Select Case CInt(VrednostBroj(red, "KCStatus"))
                    Case 1
                        ' KC nije dostavljen: posle isteka roka greška, do tada upozorenje.
                        If Not IsDBNull(red("KCDatum")) AndAlso CDate(red("KCDatum")).Date < Date.Today Then Return My.Resources.error_16
                        Return My.Resources.exclamation16
                    Case 2
                        Return My.Resources.check216
                End Select
            Case "colNAP"
                If VrednostBroj(red, "NAP") <> 0 Then
                    ' A non-empty control number wins over any EPD status. The column is checked
                    ' first because the bound table may not contain it.
                    If red.Table.Columns.Contains("NAPBrojKontrolnik") AndAlso red("NAPBrojKontrolnik").ToString <> "" Then Return My.Resources.check216
                    Select Case CInt(VrednostBroj(red, "EPDStatus"))
                        Case 11 : Return My.Resources.kontrola_key_16
                        Case 12 : Return My.Resources.prosledjivanje_key_16
                    End Select
                    ' A NAP row with neither a control number nor EPDStatus 11 or 12 shows the
                    ' forwarding icon.
                    Return My.Resources.forward_16
                End If
            Case "colSpecStatus"
                If VrednostBroj(red, "Status") <> 0 Then Return My.Resources.check216
            Case "colNalogSSStatus"
                Select Case CInt(VrednostBroj(red, "StatusNaloga"))
                    ' Compared through CInt, so the enum values must match the integers stored in
                    ' StatusNaloga by PromeniStatusNalogaSS.
                    Case NalogSS.EnumStatusNaloga.Potvrdjen : Return My.Resources.check216
                    Case NalogSS.EnumStatusNaloga.Storniran : Return My.Resources.error_16
                    Case NalogSS.EnumStatusNaloga.Pregledan : Return My.Resources.document_check16
                End Select
            Case "colNalogSSERPStatus"
                If VrednostBroj(red, "ERPStatus") <> 0 Then Return My.Resources.forward_16
            Case "colNalogSSAzuriran"
                If VrednostBroj(red, "AzuriranERP") <> 0 Then Return My.Resources.document_check16
            Case "colNalogSSImaPrimedbuCar"
                If VrednostBroj(red, "ImaPrimedbuCar") <> 0 Then Return My.Resources.exclamation16
            Case "colNalogSSImaPrimedbuIzvr"
                If VrednostBroj(red, "ImaPrimedbuIzvr") <> 0 Then Return My.Resources.exclamation16
            Case "colNalogSSImaSpec"
                If VrednostBroj(red, "ImaSpec") <> 0 Then Return My.Resources.document_check16
        End Select
        Return Nothing
    End Function

    Private Shared Function VrednostBroj(ByVal red As DataRow, ByVal kolona As String) As Decimal
        ' A missing column and DBNull both count as 0, so one icon rule can serve tables that lack
        ' some columns.
        If Not red.Table.Columns.Contains(kolona) OrElse IsDBNull(red(kolona)) Then Return 0
        Dim broj As Decimal
        ' The value is parsed from its text with the current culture. Text that does not parse as
        ' a number also gives 0.
        If Decimal.TryParse(red(kolona).ToString, broj) Then Return broj
        Return 0
    End Function

#End Region

#Region "Dokumenta: novi, otvaranje, kopiranje, brisanje"

    ''' <summary>
    ''' Novi dokument: vrsta posla, postupak, opis i pozicija iz frmNoviDokument; dokument se snimi
    ''' (dobija broj) i otvori u svom obrascu.
    ''' </summary>
    Private Sub NoviDokument()
        Dim frm As New frmNoviDokument
        ' Cancelling the dialog creates nothing.
        If frm.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' The document kind is not chosen directly: Sifarnici maps the selected job type to a
        ' VrstaDokumentaID.
        Dim vrsta As Integer = _Shared.Sifarnici.VrstaDokumentaZaPosao(CInt(frm.cmbPosaoVrsta.SelectedValue))
        Dim postupak As Integer = CInt(frm.cmbPostupak.SelectedValue)
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case vrsta
                Case 1
                    ' The True argument is passed to the constructor together with the chosen
                    ' procedure.
                    Dim jci As New clsDeklaracija(postupak, True)
                    With jci
                        .Posao = CInt(frm.cmbPosaoVrsta.SelectedValue)
                        .Opis = frm.txtOpis.Text
                        .Pozicija = frm.txtPozicija.Text
                        .KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
                        .OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
                        .VrstaDokumentaID = vrsta
                        .TipDokumenta = TipDokumenta.JCI
                        .Datum = Date.Now
                        ' Rubric 54 is filled from the basic settings: company name and address,
                        ' then contact person and phone, each pair joined with a comma.
                        .RUB54P5 = _Shared.OsnovnaPodesavanja.NazivPreduzeca & "," & _Shared.OsnovnaPodesavanja.AdresaPreduzeca
                        .RUB54P6 = _Shared.OsnovnaPodesavanja.KontaktOsoba & "," & _Shared.OsnovnaPodesavanja.KontaktBroj
                        ' For procedures below 100 the procedure code is split: its first two
                        ' characters go to RUB1P1 and the third to RUB1P2. Example: a code ABC
                        ' gives AB and C. For 100 and above, the whole code goes to RUB1P3. A code
                        ' shorter than three characters throws here and is reported by the Catch
                        ' below.
                        If postupak < 100 Then
                            .RUB1P1 = _Shared.Sifarnici.SifraZaPostupak(postupak).Substring(0, 2)
                            .RUB1P2 = _Shared.Sifarnici.SifraZaPostupak(postupak).Substring(2, 1)
                        Else
                            .RUB1P3 = _Shared.Sifarnici.SifraZaPostupak(postupak)
                        End If
                        ' An entered KC number replaces the RUB1P3 value set above, and marks the
                        ' KC as not delivered (1) with the chosen date.
                        If Not String.IsNullOrEmpty(frm.txtKC.Text) Then
                            .RUB1P3 = frm.txtKC.Text
                            .KCDatum = frm.dtDatumKC.Value.Date
                            .KCStatus = 1
                        Else
                            .KCStatus = 0
                        End If
                    End With
                    ' The declaration is saved before its window opens, so the form works with a
                    ' document that already has its number.
                    Call New clsJCIUser().SnimiDeklaraciju(jci)
                    Dim f As New frmJCI
                    f.JCI = jci
                    PrikaziObrazac(f)
                Case 2
                    Dim sd As New clsSazetaDeklaracija(True)
                    With sd
                        .Opis = frm.txtOpis.Text
                        .Pozicija = frm.txtPozicija.Text
                        .Postupak = postupak
                        .KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
                        .OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
                        .VrstaDokumentaID = vrsta
                        .TipDokumenta = TipDokumenta.SazetaDeklaracija
                        .Datum = Date.Now
                    End With
                    Call New clsSazetaUser().SnimiSazetuDeklaraciju(sd)
                    Dim f As New frmSazetaDeklaracija
                    f.SazetaDeklaracija = sd
                    PrikaziObrazac(f)
                ' Kinds 3 and 4 are not listed here and end in Case Else. Kind 11 reaches
                ' NoviObrazacDokumenta's fall-through, which returns clsEURCN.
                Case 5, 6, 7, 8, 9, 10, 11
                    ' Obrasci bez rubrika zaglavlja koje treba popuniti: isti podaci zaglavlja, snimanje
                    ' kroz klasu te vrste, pa obrazac.
                    Dim dok As Object = NoviObrazacDokumenta(vrsta)
                    dok.Opis = frm.txtOpis.Text
                    dok.Pozicija = frm.txtPozicija.Text
                    dok.Postupak = postupak
                    dok.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
                    dok.OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
                    dok.VrstaDokumentaID = vrsta
                    dok.TipDokumenta = TipDokumenta.Lokalni
                    dok.Datum = Date.Now
                    SnimiObrazacDokumenta(vrsta, dok)
                    ' The number is read back from the object after saving, so the save must fill
                    ' BrojDokumenta.
                    OtvoriDokument(CStr(dok.BrojDokumenta), vrsta)
                Case Else
                    MessageBox.Show("Unos ove vrste dokumenta nije podržan iz pregleda!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Exit Sub inside Try still runs Finally, so the cursor is restored.
                    Exit Sub
            End Select
            ' Reached only after the new document was saved and opened, so it appears in the list.
            UcitajDokumenta()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>Novi propis u pregledu propisa: naziv i PDF iz frmNoviPropis postaju novi red tabele Propisi.</summary>
    Private Sub NoviPropis()
        Dim frm As New frmNoviPropis
        If frm.ShowDialog() <> DialogResult.OK Then Exit Sub
        Try
            ' The name and the file contents from the dialog are stored together. The view is
            ' reloaded only when saving succeeds.
            Call New clsPregledDokumenataUser().SnimiPropis(frm.txtNaziv.Text, frm.PropisDATA)
            UcitajPodatke()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Kinds 5 to 10 map to their classes. Any other value, including 11, gives clsEURCN.
    ''' </summary>
    Private Shared Function NoviObrazacDokumenta(ByVal vrsta As Integer) As Object
        Select Case vrsta
            Case 5 : Return New clsCMR
            Case 6 : Return New clsEUR
            Case 7 : Return New clsCIM
            Case 8 : Return New clsAWB
            Case 9 : Return New clsFBL
            Case 10 : Return New clsCT2
        End Select
        Return New clsEURCN
    End Function

    ''' <summary>
    ''' A kind not listed is not saved, and no error is raised.
    ''' </summary>
    Private Shared Sub SnimiObrazacDokumenta(ByVal vrsta As Integer, ByVal dok As Object)
        Select Case vrsta
            Case 3 : Call New clsDCVUser().SnimiDCV(dok)
            Case 4 : Call New clsSpisakPosiljkeUser().SnimiSpisakPosiljke(dok)
            Case 5 : Call New clsCMRUser().SnimiCMR(dok)
            Case 6 : Call New clsEURUser().SnimiEUR(dok)
            Case 7 : Call New clsCIMUser().SnimiCIM(dok)
            Case 8 : Call New clsAWBUser().SnimiAWB(dok)
            Case 9 : Call New clsFBLUser().SnimiFBL(dok)
            Case 10 : Call New clsCT2User().SnimiCT2(dok)
            Case 11 : Call New clsEURCNUser().SnimiEURCN(dok)
        End Select
    End Sub

    ''' <summary>Obrazac dokumenta skoro cele visine ekrana, upisan u listu otvorenih dokumenata.</summary>
    Private Sub PrikaziObrazac(ByVal frm As Form)
        ' The window takes the screen height minus 30 pixels and is placed at Top 1. Top is set
        ' after StartPosition, so it overrides the centered vertical position.
        frm.Height = Screen.PrimaryScreen.Bounds.Height - 30
        frm.StartPosition = FormStartPosition.CenterScreen
        ' Registering the window is what makes frmPregled_Closing warn about open documents, and
        ' lets open documents be matched by Tag.
        _Shared.ListaOtvorenihDokumenata.Add(frm)
        ' When a document window closes, the current view reloads so saved changes show. The check
        ' skips the reload while the main form itself is being disposed.
        AddHandler frm.FormClosed, Sub() If Not (Me.IsDisposed OrElse Me.Disposing) Then UcitajPodatke()
        frm.Top = 1
        frm.Show()
    End Sub

    ''' <summary>
    ''' Otvara izabranu stavku liste: dokument u obrascu svoje vrste (već otvoren dokument se samo
    ''' aktivira), formular, propis (PDF) ili nalog spoljnoj službi.
    ''' </summary>
    Private Sub OtvoriDokument()
        Dim red As DataRowView = IzabraniRed()
        ' Every view needs a current row. With none, only a warning is shown.
        If red Is Nothing Then
            MessageBox.Show("Niste izabrali nijednu stavku!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case _Pogled
                Case 0
                    OtvoriDokument(CStr(red("BrojDokumenta")), CInt(red("VrstaDokumentaID")))
                Case 1
                    Dim f As New frmFormular
                    f.Formular = CStr(red("NazivFormulara"))
                    ' Forms open non-modally and are not added to the open document list.
                    f.Show()
                Case 3
                    Dim sadrzaj() As Byte = New clsPregledDokumenataUser().UcitajPropisDATA(CInt(red("PropisID")))
                    ' A regulation without stored file contents is reported instead of writing an
                    ' empty PDF.
                    If sadrzaj Is Nothing OrElse sadrzaj.Length = 0 Then
                        MessageBox.Show("Propis nema snimljen tekst!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                    ' The temporary file is named by PropisID, so opening the same regulation
                    ' again overwrites the earlier copy.
                    Dim fajl As String = IO.Path.Combine(IO.Path.GetTempPath(), "Propis_" & CStr(red("PropisID")) & ".pdf")
                    IO.File.WriteAllBytes(fajl, sadrzaj)
                    ' Process.Start on a file path opens it with the program associated with .pdf
                    ' files on this machine.
                    Process.Start(fajl)
                Case 4
                    Dim f As New frmNalogSS
                    f.Nalog = New clsNalogSSUser().UcitajNalogSS(CStr(red("BrojNaloga")))
                    PrikaziObrazac(f)
                Case Else
                    ' The specifications view (2) has no opening action of its own. The user is
                    ' pointed to the SS order or the JCI.
                    MessageBox.Show("Specifikacija se otvara iz naloga spoljnoj službi ili iz JCI!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>VrstaDokumentaID: 1 JCI, 2 sažeta, 3 DCV, 5 CMR, 6 EUR.1, 7 CIM, 8 AWB, 9 FBL, 10 CT-2, 11 EUR CN.</summary>
    Private Sub OtvoriDokument(ByVal BrojDokumenta As String, ByVal VrstaDokumentaID As Integer)
        For Each otvoren As Form In _Shared.ListaOtvorenihDokumenata
            ' An open window whose Tag, as text, equals the number is brought forward instead of
            ' loading a second copy. A Tag of Nothing gives an empty string and matches no real
            ' number.
            If CStr(otvoren.Tag) = BrojDokumenta Then
                otvoren.Activate()
                otvoren.BringToFront()
                Exit Sub
            End If
        Next

        Select Case VrstaDokumentaID
            Case 1
                Dim f As New frmJCI
                f.JCI = New clsJCIUser().OtvoriDeklraciju(BrojDokumenta)
                PrikaziObrazac(f)
            Case 2
                Dim f As New frmSazetaDeklaracija
                f.SazetaDeklaracija = New clsSazetaUser().UcitajSazetuDeklaraciju(BrojDokumenta)
                PrikaziObrazac(f)
            Case 3
                Dim f As New frmDCV
                f.DCV = New clsDCVUser().UcitajDCV(BrojDokumenta)
                ' The DCV window is tagged with its number here, so the duplicate check and the
                ' delete guard can find it.
                f.Tag = BrojDokumenta
                PrikaziObrazac(f)
            Case 4
                Dim f As New frmSpisakPosiljke
                f.ListaSpisakPosiljke = New clsSpisakPosiljkeUser().UcitajSpisakPosiljke(BrojDokumenta)
                ' The shipment list window is tagged with its number here as well.
                f.Tag = BrojDokumenta
                PrikaziObrazac(f)
            Case 5
                Dim f As New frmCMR
                f.CMR = New clsCMRUser().UcitajCMR(BrojDokumenta)
                PrikaziObrazac(f)
            Case 6
                Dim f As New frmEUR
                f.EUR = New clsEURUser().UcitajEUR(BrojDokumenta)
                PrikaziObrazac(f)
            Case 7
                Dim f As New frmCIM
                f.CIM = New clsCIMUser().UcitajCIM(BrojDokumenta)
                PrikaziObrazac(f)
            Case 8
                Dim f As New frmAWB
                f.AWB = New clsAWBUser().UcitajAWB(BrojDokumenta)
                PrikaziObrazac(f)
            Case 9
                Dim f As New frmFBL
                f.FBL = New clsFBLUser().UcitajFBL(BrojDokumenta)
                PrikaziObrazac(f)
            Case 10
                Dim f As New frmCT2
                f.CT2 = New clsCT2User().UcitajCT2(BrojDokumenta)
                PrikaziObrazac(f)
            Case 11
                Dim f As New frmEURCN
                f.EURCN = New clsEURCNUser().UcitajEURCN(BrojDokumenta)
                PrikaziObrazac(f)
            Case Else
                MessageBox.Show("Otvaranje ove vrste dokumenta nije podržano iz pregleda!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Select
    End Sub

    ''' <summary>
    ''' Kopija izabranog dokumenta ili naloga SS; JCI i sažeta deklaracija dobijaju novi opis, pozicija i
    ''' postupak iz frmNoviDokument ("KOPIRANJE DOKUMENTA"). Kopija dobija novi broj i otvara se.
    ''' </summary>
    Private Sub KopirajDokument()
        Dim red As DataRowView = IzabraniRed()
        ' Copying works only in the documents and SS order views, and needs a current row.
        If (_Pogled <> 0 AndAlso _Pogled <> 4) OrElse red Is Nothing Then
            MessageBox.Show("Niste izabrali dokument koji kopirate!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' SS orders are keyed by BrojNaloga, documents by BrojDokumenta.
        Dim broj As String = CStr(red(IIf(_Pogled = 4, "BrojNaloga", "BrojDokumenta")))
        If MessageBox.Show("Da li ste sigurni da želite da kopirate dokument " & broj & "?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        If _Pogled = 4 Then
            KopirajNalogSS(broj)
            Exit Sub
        End If
        Dim vrsta As Integer = CInt(red("VrstaDokumentaID"))
        ' Kinds other than JCI and summary declaration are copied without any dialog.
        If vrsta <> 1 AndAlso vrsta <> 2 Then
            KopirajObrazac(broj, vrsta)
            Exit Sub
        End If

        Try
            Dim frm As New frmNoviDokument
            ' The new-document dialog is reused, with a different caption, and prefilled from the
            ' source row.
            frm.Text = "KOPIRANJE DOKUMENTA"
            frm.lblNaslov.Text = "Kopiranje dokumenta"
            frm.txtOpis.Text = red("Opis").ToString
            frm.txtPozicija.Text = red("Pozicija").ToString

            If vrsta = 1 Then
                Dim jci As clsDeklaracija = New clsJCIUser().OtvoriDeklraciju(broj)
                frm.cmbPosaoVrsta.SelectedValue = jci.Posao
                frm.cmbPostupak.SelectedValue = jci.Postupak
                ' The job type is locked so a copy keeps the kind of its source. Only description,
                ' position and procedure can change.
                frm.cmbPosaoVrsta.Enabled = False
                ' Cancelling here happens after the source was loaded but before anything is
                ' saved.
                If frm.ShowDialog() <> DialogResult.OK Then Exit Sub
                With jci
                    .Opis = frm.txtOpis.Text
                    .Pozicija = frm.txtPozicija.Text
                    .Postupak = CInt(frm.cmbPostupak.SelectedValue)
                    .KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
                    .OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
                    .TipDokumenta = TipDokumenta.Lokalni
                    .Datum = Date.Now
                    ' BrojOriginalDokumenta keeps the source number. The empty BrojDokumenta makes
                    ' the save create a new document rather than overwrite the source.
                    .BrojOriginalDokumenta = .BrojDokumenta
                    .BrojDokumenta = ""
                End With
                Call New clsJCIUser().SnimiDeklaraciju(jci)
                Dim f As New frmJCI
                f.JCI = jci
                PrikaziObrazac(f)
            Else
                Dim sd As clsSazetaDeklaracija = New clsSazetaUser().UcitajSazetuDeklaraciju(broj)
                ' A summary declaration stores only its procedure, so the job type shown is looked
                ' up from the procedure through Sifarnici.
                frm.cmbPosaoVrsta.SelectedValue = CInt(_Shared.Sifarnici.PosaoZaPostupak(sd.Postupak))
                frm.cmbPostupak.SelectedValue = sd.Postupak
                frm.cmbPosaoVrsta.Enabled = False
                If frm.ShowDialog() <> DialogResult.OK Then Exit Sub
                ' Unlike the JCI branch, TipDokumenta is not set here, so the copy keeps the
                ' source's type.
                With sd
                    .Opis = frm.txtOpis.Text
                    .Pozicija = frm.txtPozicija.Text
                    .Postupak = CInt(frm.cmbPostupak.SelectedValue)
                    .KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
                    .OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
                    .Datum = Date.Now
                    .BrojOriginalDokumenta = .BrojDokumenta
                    .BrojDokumenta = ""
                End With
                Call New clsSazetaUser().SnimiSazetuDeklaraciju(sd)
                Dim f As New frmSazetaDeklaracija
                f.SazetaDeklaracija = sd
                PrikaziObrazac(f)
            End If
            UcitajDokumenta()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>Kopija obrasca (DCV, spisak pošiljke, CMR, EUR.1, CIM, AWB, FBL, CT-2, EUR CN): novi broj, prijavljeni korisnik, današnji datum.</summary>
    Private Sub KopirajObrazac(ByVal broj As String, ByVal vrsta As Integer)
        Try
            ' For every kind except 4 the loaded object is the document itself. For a shipment
            ' list (4) it is indexable, and its element 0 holds the header fields.
            Dim dok As Object = UcitajObrazacDokumenta(vrsta, broj)
            Dim zaglavlje As Object = If(vrsta = 4, dok(0), dok)
            ' Clearing the number makes the save allocate a new one. The whole loaded object, not
            ' only the header, is passed to the save.
            zaglavlje.BrojDokumenta = ""
            zaglavlje.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            zaglavlje.OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
            zaglavlje.TipDokumenta = TipDokumenta.Lokalni
            zaglavlje.Datum = Date.Now
            SnimiObrazacDokumenta(vrsta, dok)
            ' The new number is read back from the header after saving, and the copy opens in its
            ' own window.
            OtvoriDokument(CStr(zaglavlje.BrojDokumenta), vrsta)
            UcitajDokumenta()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Kinds 3 to 10 map to their loaders. Any other number is loaded as EUR CN.
    ''' </summary>
    Private Shared Function UcitajObrazacDokumenta(ByVal vrsta As Integer, ByVal broj As String) As Object
        Select Case vrsta
            Case 3 : Return New clsDCVUser().UcitajDCV(broj)
            Case 4 : Return New clsSpisakPosiljkeUser().UcitajSpisakPosiljke(broj)
            Case 5 : Return New clsCMRUser().UcitajCMR(broj)
            Case 6 : Return New clsEURUser().UcitajEUR(broj)
            Case 7 : Return New clsCIMUser().UcitajCIM(broj)
            Case 8 : Return New clsAWBUser().UcitajAWB(broj)
            Case 9 : Return New clsFBLUser().UcitajFBL(broj)
            Case 10 : Return New clsCT2User().UcitajCT2(broj)
        End Select
        Return New clsEURCNUser().UcitajEURCN(broj)
    End Function

    ''' <summary>Kopija naloga SS: novi broj, status kreiran, bez ERP statusa; otvara se u svom obrascu.</summary>
    Private Sub KopirajNalogSS(ByVal BrojNaloga As String)
        Try
            Dim nalog As DSNalogSS = New clsNalogSSUser().UcitajNalogSS(BrojNaloga)
            ' Only the first order row is reset. It gets an empty number, status Kreiran, cleared
            ' ERP flags and the current time.
            With nalog.NalogSS(0)
                .BrojNaloga = ""
                .StatusNaloga = NalogSS.EnumStatusNaloga.Kreiran
                .ERPStatus = 0
                .AzuriranERP = 0
                .DatumKreiranja = Date.Now
            End With
            ' The copy is saved under the logged-in user's organizational unit, whichever unit the
            ' source belonged to.
            Call New clsNalogSSUser().SnimiNalogSS(nalog, _Shared.UlogovanaOrgJed.OrgJedID)
            Dim f As New frmNalogSS
            f.Nalog = nalog
            PrikaziObrazac(f)
            ' UcitajPodatke rather than UcitajDokumenta, because copying SS orders happens in view
            ' 4.
            UcitajPodatke()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>Briše izabrana dokumenta posle potvrde; otvoren dokument se ne briše.</summary>
    Private Sub ObrisiDokument()
        ' Deletion exists only in the documents view. In any other view the user sees the warning.
        If _Pogled <> 0 OrElse dtgvDokumentacija.SelectedRows.Count = 0 Then
            MessageBox.Show("Niste izabrali dokumente koje brišete!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If MessageBox.Show("Da li ste sigurni da želite da obrišete izabrane dokumente (" & dtgvDokumentacija.SelectedRows.Count & ")?", "Potvrdi", _
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

        Dim user As New clsPregledDokumenataUser
        For Each R As DataGridViewRow In dtgvDokumentacija.SelectedRows
            Dim red As DataRowView = TryCast(R.DataBoundItem, DataRowView)
            If red Is Nothing Then Continue For
            Dim broj As String = CStr(red("BrojDokumenta"))
            Try
                ' Throwing inside the Try sends an open document through the same per-row error
                ' message as a failed delete. The remaining rows are still processed.
                For Each otvoren As Form In _Shared.ListaOtvorenihDokumenata
                    If CStr(otvoren.Tag) = broj Then Throw New Exception("Dokument je otvoren. Zatvorite ga pre brisanja!")
                Next
                user.ObrisiDokument(broj, CInt(red("VrstaDokumentaID")))
            Catch ex As Exception
                MessageBox.Show("Greška kod brisanja dokumenta broj: " & broj & vbNewLine & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Next
        ' One reload after all rows are processed, whichever deletes failed.
        UcitajDokumenta()
    End Sub

#End Region

#Region "Pretraga, izvoz i izmene zaglavlja"

    ''' <summary>Standardna pretraga (frmFilter): uslov nad kolonama liste se šalje bazi.</summary>
    Private Sub StandardnaPretraga()
        If _Pogled <> 0 OrElse _Dokumentacija Is Nothing Then Exit Sub
        Dim frm As New frmFilter
        ' frmFilter receives the grid so it can build the condition from the grid's columns.
        frm.Grid = dtgvDokumentacija
        If frm.ShowDialog() = DialogResult.OK AndAlso frm.TekstPretrage <> "" Then
            _filter = frm.TekstPretrage
            _VrstaPregleda = 1
        Else
            _filter = ""
            _VrstaPregleda = 0
        End If
        UcitajDokumenta()
    End Sub

    ''' <summary>Napredna pretraga (frmNaprednaPretraga): uslov nad naimenovanjima i priloženim ispravama.</summary>
    Private Sub NaprednaPretraga()
        ' Unlike the standard search, this does not need the list to be loaded already.
        If _Pogled <> 0 Then Exit Sub
        Dim frm As New frmNaprednaPretraga
        If frm.ShowDialog() = DialogResult.OK AndAlso frm.Filter <> "" Then
            _filter = frm.Filter
            _VrstaPregleda = 1
        Else
            _filter = ""
            _VrstaPregleda = 0
        End If
        UcitajDokumenta()
    End Sub

    ''' <summary>
    ''' Izvoz izabranog dokumenta u XML fajl, u obliku koji uvoz (ImportujDokument) čita: JCI,
    ''' sažeta deklaracija, CMR, EUR.1, CIM, AWB, FBL, CT-2.
    ''' </summary>
    Private Sub EksportujDokument()
        Dim red As DataRowView = IzabraniRed()
        If _Pogled <> 0 OrElse red Is Nothing Then
            MessageBox.Show("Niste izabrali dokument koji izvozite!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim broj As String = CStr(red("BrojDokumenta"))
        Dim vrsta As Integer = CInt(red("VrstaDokumentaID"))
        ' DCV (3) and shipment lists (4) are refused before any dialog opens.
        If Array.IndexOf(New Integer() {1, 2, 5, 6, 7, 8, 9, 10, 11}, vrsta) < 0 Then
            MessageBox.Show("Izvoz ove vrste dokumenta nije podržan!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim dlg As New SaveFileDialog
        dlg.DefaultExt = "xml"
        dlg.Filter = "XML fajlovi (*.xml)|*.xml"
        ' The suggested file name is the number with slashes replaced, as in the NAP export.
        dlg.FileName = broj.Replace("/", "_") & ".xml"
        dlg.Title = "Izvoz dokumenta"
        If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' CT-2 is written by EksportujCT2 and skips the generic serializer below.
        If vrsta = 10 Then
            EksportujCT2(broj, dlg.FileName)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dok As Object
            Dim tip As Type
            Dim dodatni() As Type
            Select Case vrsta
                Case 1
                    dok = New clsJCIUser().OtvoriDeklraciju(broj)
                    tip = GetType(clsDeklaracija)
                    ' The extra types are passed to XmlSerializer so it can write the item,
                    ' calculation and attached document objects inside the declaration.
                    dodatni = New Type() {GetType(clsNaimenovanje), GetType(clsObracunDazbina), GetType(clsPrilozeneIsprave)}
                Case 2
                    dok = New clsSazetaUser().UcitajSazetuDeklaraciju(broj)
                    tip = GetType(clsSazetaDeklaracija)
                    dodatni = New Type() {GetType(clsSazetaNaimenovanje)}
                Case Else
                    dok = UcitajObrazacDokumenta(vrsta, broj)
                    ' For the remaining kinds the runtime type of the loaded object is serialized,
                    ' with no extra types.
                    tip = dok.GetType()
                    dodatni = New Type() {}
            End Select
            ' StreamWriter replaces any existing file. Using closes it even when serialization
            ' throws.
            Using pisac As New IO.StreamWriter(dlg.FileName)
                Call New Xml.Serialization.XmlSerializer(tip, dodatni).Serialize(pisac, dok)
            End Using
            MessageBox.Show("Dokument je uspešno izvezen!", "Poruka", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub IzmeniOpisIPoziciju()
        Dim red As DataRowView = IzabraniRed()
        ' Editing works only on a current row in the documents view, and silently does nothing
        ' otherwise.
        If _Pogled <> 0 OrElse red Is Nothing Then Exit Sub
        Dim frm As New frmOpisIzmena
        frm.txtVrstaDokumenta.Text = NazivVrste(CInt(red("VrstaDokumentaID")))
        frm.txtBrojDokumenta.Text = CStr(red("BrojDokumenta"))
        frm.txtOpis.Text = red("Opis").ToString
        frm.txtPozicija.Text = red("Pozicija").ToString
        If frm.ShowDialog() <> DialogResult.OK Then Exit Sub
        Try
            ' The database is updated first. The bound row is changed only on success, so no
            ' reload is needed.
            Call New clsPregledDokumenataUser().IzmeniOpisIPoziciju(CStr(red("BrojDokumenta")), frm.txtOpis.Text, frm.txtPozicija.Text)
            red("Opis") = frm.txtOpis.Text
            red("Pozicija") = frm.txtPozicija.Text
            dtgvDokumentacija.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub IzmeniCarinskuOznaku()
        Dim red As DataRowView = IzabraniRed()
        If _Pogled <> 0 OrElse red Is Nothing Then Exit Sub
        Dim frm As New frmCarinskaOznaka
        frm.txtVrstaDokumenta.Text = NazivVrste(CInt(red("VrstaDokumentaID")))
        frm.txtBrojDokumenta.Text = CStr(red("BrojDokumenta"))
        ' The stored value is expected as number/date. Only the first two parts of the split are
        ' used.
        Dim oznaka() As String = red("CarinskaOznaka").ToString.Split("/"c)
        frm.txtBrojIsprave.Text = oznaka(0)
        Dim datum As Date
        ' The date part must be exactly dd.MM.yyyy. A missing or unreadable date puts today in the
        ' dialog.
        If oznaka.Length > 1 AndAlso Date.TryParseExact(oznaka(1), "dd.MM.yyyy", Nothing, Globalization.DateTimeStyles.None, datum) Then
            frm.dtDatum.Value = datum
        Else
            frm.dtDatum.Value = Date.Today
        End If
        If frm.ShowDialog() <> DialogResult.OK Then Exit Sub
        Try
            Call New clsPregledDokumenataUser().IzmeniCarinskuOznaku(CStr(red("BrojDokumenta")), frm.txtBrojIsprave.Text, frm.dtDatum.Value)
            ' The grid value is rebuilt in the same number/dd.MM.yyyy form, with the number
            ' trimmed, so it can be split again next time.
            red("CarinskaOznaka") = frm.txtBrojIsprave.Text.Trim & "/" & frm.dtDatum.Value.ToString("dd.MM.yyyy")
            dtgvDokumentacija.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>KC status izabranih dokumenata: 1 nije dostavljen, 2 dostavljen.</summary>
    Private Sub IzmeniKCStatus(ByVal status As Integer)
        ' Same pattern as the SS status change: one save per selected row, an error per failing
        ' row, and the bound row updated only on success.
        If _Pogled <> 0 OrElse dtgvDokumentacija.SelectedRows.Count = 0 Then Exit Sub
        Dim user As New clsPregledDokumenataUser
        For Each R As DataGridViewRow In dtgvDokumentacija.SelectedRows
            Dim red As DataRowView = TryCast(R.DataBoundItem, DataRowView)
            If red Is Nothing Then Continue For
            Try
                user.IzmeniKCStatus(CStr(red("BrojDokumenta")), status)
                red("KCStatus") = status
            Catch ex As Exception
                MessageBox.Show("Greška kod označavanja dokumenta broj: " & red("BrojDokumenta").ToString & vbNewLine & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Next
        dtgvDokumentacija.Refresh()
    End Sub

    Private Sub IzmeniKCDatum()
        Dim red As DataRowView = IzabraniRed()
        If _Pogled <> 0 OrElse red Is Nothing Then Exit Sub
        Dim frm As New frmKCDatum
        frm.txtVrstaDokumenta.Text = NazivVrste(CInt(red("VrstaDokumentaID")))
        frm.txtBrojDokumenta.Text = CStr(red("BrojDokumenta"))
        ' IIf evaluates both arguments. The bound date is used only when it is not DBNull;
        ' otherwise the dialog starts at today.
        frm.dtDatumKC.Value = IIf(IsDBNull(red("KCDatum")), Date.Today, red("KCDatum"))
        If frm.ShowDialog() <> DialogResult.OK Then Exit Sub
        Try
            Call New clsPregledDokumenataUser().IzmeniKCDatum(CStr(red("BrojDokumenta")), frm.dtDatumKC.Value)
            ' Only the date part is kept in the grid, matching the date-only format of the KC
            ' column.
            red("KCDatum") = frm.dtDatumKC.Value.Date
            dtgvDokumentacija.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrikaziPrimaoce()
        Dim red As DataRowView = IzabraniRed()
        ' The recipients dialog needs a document row, so any other view gets the warning.
        If _Pogled <> 0 OrElse red Is Nothing Then
            MessageBox.Show("Niste izabrali dokument!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim frm As New frmERPPrimalac
        frm.BrojDokumenta = CStr(red("BrojDokumenta"))
        frm.VrstaDokumenta = CInt(red("VrstaDokumentaID"))
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shared and Friend, so other forms can get a kind name without an instance of frmPregled.
    ''' </summary>
    Friend Shared Function NazivVrste(ByVal VrstaDokumentaID As Integer) As String
        Select Case VrstaDokumentaID
            Case 1 : Return "JCI"
            Case 2 : Return "SAŽETA DEKLARACIJA"
            Case 3 : Return "DCV"
            Case 4 : Return "SPISAK POŠILJKE"
            Case 5 : Return "CMR"
            Case 6 : Return "EUR.1"
            Case 7 : Return "CIM"
            Case 8 : Return "AWB"
            Case 9 : Return "FBL"
            Case 10 : Return "CT-2"
            Case 11 : Return "EUR CN"
        End Select
        ' Unknown kinds come back as their number in text: 12 gives "12".
        Return VrstaDokumentaID.ToString
    End Function

#End Region

#Region "Grupna štampa"

    ''' <summary>
    ''' Grupna štampa izabranih JCI (VrstaDokumentaID 1), sažetih deklaracija (2, kada je tekući red
    ''' sažeta deklaracija) ili DCV (3) na obrascima: šablon, štampač i raspon strana iz dijaloga
    ''' izbora podešavanja, pa pregled i štampa u frmGrupnaStampa.
    ''' </summary>
    Private Sub StampajGrupno(ByVal dcv As Boolean)
        ' The kind to print is decided before the rows are read. Printing always covers one kind
        ' only.
        Dim vrsta As Integer = IIf(dcv, 3, 1)
        Dim brojevi As New List(Of String)
        If _Pogled = 0 Then
            ' Without the DCV flag the kind becomes summary declaration (2) only when the current
            ' row is one. Example: two JCIs and one summary selected, with a JCI current, prints
            ' only the two JCIs.
            If Not dcv AndAlso IzabraniRed() IsNot Nothing AndAlso CInt(IzabraniRed()("VrstaDokumentaID")) = 2 Then vrsta = 2
            For Each R As DataGridViewRow In dtgvDokumentacija.SelectedRows
                Dim red As DataRowView = TryCast(R.DataBoundItem, DataRowView)
                ' Rows of other kinds are skipped. Inserting at the front reverses the enumeration
                ' order of SelectedRows, as in IzabraneJCI.
                If red IsNot Nothing AndAlso CInt(red("VrstaDokumentaID")) = vrsta Then brojevi.Insert(0, CStr(red("BrojDokumenta")))
            Next
        End If
        If brojevi.Count = 0 Then
            MessageBox.Show("Niste izabrali nijedan " & NazivVrste(vrsta) & " dokument!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Try
            Dim dokumenti As New List(Of clsDokumentZaStampu)
            Dim stampac As String
            Dim strane As String
            ' Strana je svaki list za štampu: glavni list i listovi BIS svakog dokumenta.
            If dcv Then
                Dim frm As New frmIzborPodesavanjeStampaDCV(4)
                Dim user As New clsDCVUser
                Dim dcvs As New List(Of clsDCV)
                For Each broj As String In brojevi
                    dcvs.Add(user.UcitajDCV(broj))
                    ' MaxPages adds one main sheet plus the BIS sheets of each DCV. Example: two
                    ' DCVs with 0 and 3 BIS sheets give (1+0)+(1+3) = 5 pages.
                    frm.MaxPages += 1 + dcvs.Last.DCVBIS.Count
                Next
                If frm.ShowDialog() <> DialogResult.OK Then Exit Sub
                ' The mapper takes the template IDs chosen for the main sheet and for the BIS
                ' sheets.
                Dim mapper As New DCVPrintMapper(frm.PodesavanjeIDDCV, frm.PodesavanjeIDDCVBIS)
                For Each d As clsDCV In dcvs
                    dokumenti.AddRange(mapper.MapirajDCV(d))
                Next
                stampac = frm.Stampac
                strane = frm.PageNumbers
            ElseIf vrsta = 2 Then
                Dim frm As New frmIzborPodesavanjeStampa(3)
                ' For summary declarations the dialog runs before loading, and no page range is
                ' offered. The empty range is passed on.
                If frm.ShowDialog() <> DialogResult.OK Then Exit Sub
                Dim user As New clsSazetaUser
                Dim sazete As New List(Of clsSazetaDeklaracija)
                For Each broj As String In brojevi
                    sazete.Add(user.UcitajSazetuDeklaraciju(broj))
                Next
                dokumenti.AddRange(New SDPrintMapper(frm.PodesavanjeID).MapirajPolja(sazete))
                stampac = frm.Stampac
                strane = ""
            Else
                Dim frm As New frmIzborPodesavanjeStampaJCI(1)
                Dim user As New clsJCIUser
                Dim jcis As New List(Of clsDeklaracija)
                For Each broj As String In brojevi
                    jcis.Add(user.OtvoriDeklraciju(broj))
                    ' Listovi BIS kao u frmJCI (UkupanBrojBIS): po jedan na svake tri stavke posle prve.
                    frm.MaxPages += 1 + (jcis.Last.Naimenovanja.Count + 1) \ 3
                Next
                ' The dialog opens only after every JCI has been loaded, so it knows the total
                ' page count.
                If frm.ShowDialog() <> DialogResult.OK Then Exit Sub
                Dim mapper As New DeclarationPrintMapper(frm.PodesavanjeIDJCI, frm.PodesavanjeIDBIS)
                For Each jci As clsDeklaracija In jcis
                    dokumenti.AddRange(mapper.MapirajJCI(jci))
                Next
                stampac = frm.Stampac
                strane = frm.PageNumbers
            End If

            Dim frmStampa As New frmGrupnaStampa
            ' The print window receives the mapped documents, the page range and the printer
            ' chosen in the settings dialog.
            frmStampa.PageNumbers = strane
            frmStampa.DokumentiZaStampu = dokumenti
            frmStampa.NazivStampaca = stampac
            frmStampa.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Uvoz CMR"

    ''' <summary>Uvoz EUR-CN-a, kao ImportujCT2: novi broj, vlasnik je prijavljeni korisnik, prelomi redova CR LF.</summary>
    Private Sub ImportujEURCN(ByVal NazivFajla As String)
        Dim EURCN As clsEURCN
        ' Using closes the reader before the object is changed and saved.
        Using citac As New IO.StreamReader(NazivFajla)
            EURCN = CType(New Xml.Serialization.XmlSerializer(GetType(clsEURCN)).Deserialize(citac), clsEURCN)
        End Using
        EURCN.BrojDokumenta = ""
        EURCN.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
        ' The organizational unit is taken from the logged-in user record, not from
        ' UlogovanaOrgJed as in the other import and copy paths.
        EURCN.OrgJedID = _Shared.UlogovaniKorisnik.OrgJedID
        Dim listovi As New List(Of Object) From {EURCN}
        ' The header and all its BIS sheets go into one list so the rubric loop below can treat
        ' them the same way.
        listovi.AddRange(EURCN.EURCNBIS)
        For Each BIS As clsEURCNBIS In EURCN.EURCNBIS
            ' BIS sheets also lose their number, so the save attaches them to the new document.
            BIS.BrojDokumenta = ""
        Next
        ' Višeredne rubrike 6-11 vraćaju prelom CR LF koji XML svodi na LF.
        For Each lst As Object In listovi
            For Each rub As String In New String() {"RUB6P1", "RUB7P1", "RUB8P1", "RUB9P1", "RUB10P1", "RUB11P1"}
                ' CallByName reads and writes the rubric by name on both the header and the BIS
                ' objects. Each LF becomes CR LF, so "a" LF "b" comes back as "a" CR LF "b".
                CallByName(lst, rub, CallType.Let, CStr(CallByName(lst, rub, CallType.Get)).Replace(vbLf, vbCrLf))
            Next
        Next
        Call New clsEURCNUser().SnimiEURCN(EURCN)
        Dim pOpen As New frmEURCN
        pOpen.EURCN = EURCN
        ' The saved document opens right away and is registered in the open document list.
        PrikaziObrazac(pOpen)
    End Sub

    ''' <summary>
    ''' Uvoz CMR-a iz XmlModul_CMR: svaki element čije ime je polje clsCMR upisuje se u to polje;
    ''' broj i vlasnik se ne prenose. CMR se snima za prijavljenog korisnika.
    ''' </summary>
    Private Sub ImportujCMRSD(ByVal xmlDoc As Xml.XmlDocument)
        ' The // query finds the first XmlModul_CMR element anywhere in the document. Without one
        ' the result is Nothing, and the loop below throws to the caller.
        Dim cmrXml As Xml.XmlNode = xmlDoc.SelectSingleNode("//XmlModul_CMR")
        Dim cmr As New clsCMR
        For Each polje As Xml.XmlNode In cmrXml.ChildNodes
            If polje.NodeType <> Xml.XmlNodeType.Element Then Continue For
            ' Elements are matched to clsCMR properties by exact name. For example, an element
            ' Opis fills property Opis.
            Dim osobina As Reflection.PropertyInfo = GetType(clsCMR).GetProperty(polje.Name)
            ' Names without a matching property, read-only properties and non-String properties
            ' are skipped, so the import never needs type conversion.
            If osobina Is Nothing OrElse Not osobina.CanWrite OrElse osobina.PropertyType IsNot GetType(String) Then Continue For
            osobina.SetValue(cmr, polje.InnerText, Nothing)
        Next
        ' These assignments run after the XML copy, so any values the XML gave for number, owner,
        ' unit, kind, type or date are replaced.
        With cmr
            .BrojDokumenta = ""
            .KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            .OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
            .VrstaDokumentaID = 5
            .TipDokumenta = TipDokumenta.Lokalni
            .Datum = Date.Now
        End With
        Call New clsCMRUser().SnimiCMR(cmr)
        ' The number shown is the one the save wrote into the object. Unlike the EUR CN import,
        ' the CMR is not opened in a window.
        MessageBox.Show("CMR je uvezen pod brojem " & cmr.BrojDokumenta & ".", "Poruka", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

End Class
