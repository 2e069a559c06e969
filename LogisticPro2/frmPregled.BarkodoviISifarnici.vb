' Handles the overview form's actions on selected declaration rows: marking local declarations as
' invalid or valid, building and printing barcodes for a group of declarations, and opening
' settings, register and tariff dialogs. Barcode printing runs in two stages that share form
' fields. StampajBarkodoveGrupno fills _listaBarkodova with one CODE128 image per selected row,
' and StampajBarkodIzvrsna then draws one image per page, keeping its place in stampabarkodindex
' between PrintPage calls. Each barcode text begins with a signet from GenerisiKontrolniBrojJCI or
' GenerisiKontrolniBrojSD, which load the declaration, turn it into XML and sign the part for that
' document number.
Imports Logistic.General
Imports Logistic.User
Imports Logistic.Biznis
Imports Logistic.Documents
Imports Logistic.Controls
Imports BarcodeLib
Imports System.Management

Partial Public Class frmPregled
    Inherits System.Windows.Forms.Form

    '1-Deklaracije, 2-Obrasci

#Region "Private Methods"

    ''' <summary>
    ''' Cancels each selected local declaration through clsCDExchangeUser.CancelCustDoc. It works
    ''' only in view mode 1 and reads every grid row through _Dokumentacija.DefaultView at the row's
    ''' index, so the grid must show that view in the same order.
    ''' </summary>
    Private Sub OznaciNevazeceDeklaracije()
        If _VrstaPregleda <> 1 Then Exit Sub

        Dim TipDoc As Integer
        Dim VrstaDokumentaID As Integer
        Dim BrojDoc As String

        BrojDoc = ""

        ' With nothing selected, only a warning is shown and the list is not reloaded.
        If dtgvDokumentacija.SelectedRows.Count = 0 Then
            MessageBox.Show("Niste izabrali nijedan dokument!" & ControlChars.NewLine & "Morate izabrati dokumente koje označavate kao nevažeće!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            For Each record As DataGridViewRow In dtgvDokumentacija.SelectedRows
                TipDoc = _Dokumentacija.DefaultView(record.Index)("TipDokumenta")
                ' Rows with TipDokumenta 2 are skipped with a warning naming their number, and the
                ' loop goes on with the next row.
                If TipDoc = 2 Then
                    BrojDoc = _Dokumentacija.DefaultView(record.Index)("BrojDokumenta").ToString()
                    MessageBox.Show("Dokumenti koji NISU LOKALNI se ne mogu označiti kao nevažeći! (" & BrojDoc & ")", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    VrstaDokumentaID = _Dokumentacija.DefaultView(record.Index)("VrstaDokumentaID")
                    BrojDoc = _Dokumentacija.DefaultView(record.Index)("BrojDokumenta")
                    ' Only document kinds 1 and 2 can be cancelled. Any other kind gets a warning
                    ' and the loop continues.
                    Select Case VrstaDokumentaID
                        Case 1, 2
                            Try
                                Dim _CDExchangeUser As New clsCDExchangeUser

                                _CDExchangeUser.CancelCustDoc(BrojDoc)
                            Catch ex As Exception
                                MessageBox.Show("Greška pri označavanju dokumenta broj: " & BrojDoc & "!" & ControlChars.NewLine & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End Try

                        Case Else
                            MessageBox.Show("Operacija nije podržana za izabranu vrstu dokumenta!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Select
                End If
            Next

            ' The list is reloaded once, after every selected row has been processed, so the grid
            ' shows the new states.
            UcitajDokumenta()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors OznaciNevazeceDeklaracije but confirms each selected local declaration of kind 1 or
    ''' 2 through ConfirmCustDoc. The mode check, the skipping of rows with TipDokumenta 2, the
    ''' per-row error reporting and the single reload afterwards are the same.
    ''' </summary>
    Private Sub OznaciVazeceDeklaracije()
        If _VrstaPregleda <> 1 Then Exit Sub

        Dim TipDoc As Integer
        Dim VrstaDokumentaID As Integer
        Dim BrojDoc As String

        BrojDoc = ""

        If dtgvDokumentacija.SelectedRows.Count = 0 Then
            MessageBox.Show("Niste izabrali nijedan dokument!" & ControlChars.NewLine & "Morate izabrati dokumente koje označavate kao važeće!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            For Each record As DataGridViewRow In dtgvDokumentacija.SelectedRows
                TipDoc = _Dokumentacija.DefaultView(record.Index)("TipDokumenta")
                If TipDoc = 2 Then
                    BrojDoc = _Dokumentacija.DefaultView(record.Index)("BrojDokumenta").ToString()
                    MessageBox.Show("Dokumenti koji NISU LOKALNI se ne mogu označiti kao važeći! (" & BrojDoc & ")", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    VrstaDokumentaID = _Dokumentacija.DefaultView(record.Index)("VrstaDokumentaID")
                    BrojDoc = _Dokumentacija.DefaultView(record.Index)("BrojDokumenta")
                    Select Case VrstaDokumentaID
                        Case 1, 2
                            Try
                                Dim _CDExchangeUser As New clsCDExchangeUser

                                _CDExchangeUser.ConfirmCustDoc(BrojDoc)
                            Catch ex As Exception
                                MessageBox.Show("Greška pri označavanju dokumenta broj: " & BrojDoc & "!" & ControlChars.NewLine & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End Try

                        Case Else
                            MessageBox.Show("Operacija nije podržana za izabranu vrstu dokumenta!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Select
                End If
            Next

            UcitajDokumenta()
        End If
    End Sub

    ''' <summary>
    ''' Builds one barcode image per selected row into _listaBarkodova, then opens a print-settings
    ''' dialog and a print preview whose PrintPage handler is StampajBarkodIzvrsna. All selected
    ''' rows must be of one kind, 1 or 2. The first row to break this rule ends the method, and any
    ''' images already made stay in the list.
    ''' </summary>
    Private Sub StampajBarkodoveGrupno()
        Try
            Dim _SSUser As clsSazetaUser
            Dim _JCIUser As clsJCIUser
            Dim jcideklaracija As clsDeklaracija
            Dim sdeklaracija As clsSazetaDeklaracija
            Dim KontrolniBroj As String
            Dim VrstaDok As Integer

            Dim BarkodKontrolniBrojSD As String

            ' The list is cleared first because the print handler prints whatever the list holds.
            _listaBarkodova.Clear()

            VrstaDok = 0

            _SSUser = Nothing
            _JCIUser = Nothing
            jcideklaracija = Nothing
            sdeklaracija = Nothing
            KontrolniBroj = Nothing

            ' VrstaDok is 0 only before the first row, so the first row sets the kind and each
            ' later row must match it.
            For Each record As DataGridViewRow In dtgvDokumentacija.SelectedRows
                'Proveravamo da li su svi dokumenti istog tipa
                If VrstaDok <> 0 AndAlso VrstaDok <> _Dokumentacija.DefaultView(record.Index)("VrstaDokumentaID") Then
                    'sve nije istog tipa
                    MessageBox.Show("Možete za grupno štampanje barkodova izabrati samo dokumente istoga tipa!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                Else
                    VrstaDok = _Dokumentacija.DefaultView(record.Index)("VrstaDokumentaID")
                End If

                If VrstaDok <> 2 AndAlso VrstaDok <> 1 Then
                    MessageBox.Show("Samo su JCI i sažeta deklaracija podržani za grupno štampanje!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                Else
                    ' For kind 1 the text is signet, RUB14P1, four spaces, the document code for
                    ' the procedure, then the document number. For example, signet S, field R,
                    ' code C and number N give S & R & "    " & C & N.
                    If VrstaDok = 1 Then
                        If _JCIUser Is Nothing Then
                            _JCIUser = New clsJCIUser
                        End If

                        jcideklaracija = _JCIUser.OtvoriDeklraciju(_Dokumentacija.DefaultView(record.Index)("BrojDokumenta"))

                        ' If the declaration's EPD status is not 3 or 13, the signet is an empty
                        ' string and the text begins directly with RUB14P1.
                        KontrolniBroj = GenerisiKontrolniBrojJCI(jcideklaracija.BrojDokumenta)

                        BarkodKontrolniBrojSD = KontrolniBroj & jcideklaracija.RUB14P1
                        BarkodKontrolniBrojSD = BarkodKontrolniBrojSD & "    "
                        BarkodKontrolniBrojSD = BarkodKontrolniBrojSD & _Shared.Sifarnici.SifraDokumentaZaPostupak(jcideklaracija.Postupak)
                        BarkodKontrolniBrojSD = BarkodKontrolniBrojSD & jcideklaracija.BrojDokumenta

                        ' KreirajBarkodImage uses _b without checking it, so the encoder must be
                        ' created before the call.
                        If _b Is Nothing Then
                            _b = New Barcode
                        End If

                        Dim BarcodeImage As Image = KreirajBarkodImage(BarkodKontrolniBrojSD, True)
                        ' A Nothing image means encoding failed and its error has already been
                        ' shown. Printing is then abandoned for the whole group.
                        If BarcodeImage Is Nothing Then Exit Sub
                        _listaBarkodova.Add(BarcodeImage)
                    ElseIf VrstaDok = 2 Then
                        If _SSUser Is Nothing Then
                            _SSUser = New clsSazetaUser
                        End If

                        sdeklaracija = _SSUser.UcitajSazetuDeklaraciju(_Dokumentacija.DefaultView(record.Index)("BrojDokumenta"))

                        KontrolniBroj = GenerisiKontrolniBrojSD(sdeklaracija.BrojDokumenta)

                        BarkodKontrolniBrojSD = ""
                        BarkodKontrolniBrojSD = KontrolniBroj & _Shared.OsnovnaPodesavanja.PIBPreduzeca
                        BarkodKontrolniBrojSD = BarkodKontrolniBrojSD & sdeklaracija.BrojDokumenta

                        If _b Is Nothing Then
                            _b = New Barcode
                        End If

                        Dim BarcodeImage As Image = KreirajBarkodImage(BarkodKontrolniBrojSD, True)
                        If BarcodeImage Is Nothing Then Exit Sub
                        _listaBarkodova.Add(BarcodeImage)
                    End If
                End If
            Next

            ' Both branches set up printing the same way and differ only in the argument passed to
            ' frmIzborPodesavanjeStampa: 1 for kind 1, and 3 otherwise. With no selected rows,
            ' VrstaDok stays 0 and the else branch runs with an empty list.
            If VrstaDok = 1 Then
                Dim frm As New frmIzborPodesavanjeStampa(1)

                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' A new PrintDocument is made for each print run, so the handler below is
                    ' attached to this document only once.
                    _prnDokBarkod = New System.Drawing.Printing.PrintDocument()

                    _prnDokBarkod.DefaultPageSettings.Margins.Right = 40
                    _prnDokBarkod.DefaultPageSettings.Margins.Left = 40
                    _prnDokBarkod.DefaultPageSettings.Margins.Bottom = 40
                    _prnDokBarkod.DefaultPageSettings.Margins.Top = 40

                    AddHandler _prnDokBarkod.PrintPage, AddressOf StampajBarkodIzvrsna

                    Dim frmStampa As New frmStampaTabele
                    frmStampa.Document = _prnDokBarkod

                    frmStampa.ShowDialog()
                End If
            Else
                Dim frm As New frmIzborPodesavanjeStampa(3)

                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    _prnDokBarkod = New System.Drawing.Printing.PrintDocument()

                    _prnDokBarkod.DefaultPageSettings.Margins.Right = 40
                    _prnDokBarkod.DefaultPageSettings.Margins.Left = 40
                    _prnDokBarkod.DefaultPageSettings.Margins.Bottom = 40
                    _prnDokBarkod.DefaultPageSettings.Margins.Top = 40

                    AddHandler _prnDokBarkod.PrintPage, AddressOf StampajBarkodIzvrsna

                    Dim frmStampa As New frmStampaTabele
                    frmStampa.Document = _prnDokBarkod

                    frmStampa.ShowDialog()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' PrintPage handler that draws one barcode per page. The While loop runs its body at most
    ''' once, because both branches leave it. stampabarkodindex survives between calls and is reset
    ''' to 0 after the last image or on an error, so the next print run starts from the first image.
    ''' </summary>
    Private Sub StampajBarkodIzvrsna(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Try
            ' With an empty list the body never runs and HasMorePages keeps its default of False,
            ' so a single blank page is printed.
            While stampabarkodindex <= (_listaBarkodova.Count - 1)

                Dim brPage As Integer
                Dim fnt As New Font("Arial", 14, FontStyle.Bold)
                Dim sf As New StringFormat
                Dim brush As New SolidBrush(Color.Black)

                Dim slika As Image
                slika = _listaBarkodova(stampabarkodindex)

                sf.Alignment = StringAlignment.Center

                brPage = slika.Height

                Dim yPozBarkod As Integer = 65
                ' Centres the image across a width of 840. A 500 pixel wide barcode gives (840 -
                ' 500) / 2 = 170.
                Dim xPoz As Integer = (840 - slika.Width) / 2

                e.Graphics.DrawImage(slika, xPoz, yPozBarkod)

                fnt.Dispose()
                sf.Dispose()
                brush.Dispose()

                stampabarkodindex += 1

                ' HasMorePages is True while images remain, which makes the print system call this
                ' handler again for the next page.
                If stampabarkodindex = _listaBarkodova.Count Then
                    stampabarkodindex = 0
                    e.HasMorePages = False

                    Exit While
                Else
                    e.HasMorePages = True

                    Exit While
                End If
            End While
        Catch ex As Exception
            stampabarkodindex = 0
            e.HasMorePages = False
            MessageBox.Show("Greška štampanje!" & ControlChars.CrLf & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Encodes the text as a CODE128 image of 500 by 150 pixels on the shared _b encoder. The label
    ''' under the bars is drawn only when ukljuciTekst is True. If Encode throws, the message is
    ''' shown and the function returns Nothing.
    ''' </summary>
    Private Function KreirajBarkodImage(ByVal kontrolniBroj As String, Optional ByVal ukljuciTekst As Boolean = False) As Image
        Dim BarcodeImage As Image

        Dim width As Integer = 500
        Dim height As Integer = 150

        Dim _barcodetype As BarcodeLib.TYPE

        ' The symbology is fixed at CODE128, so every barcode made here has the
        ' same type; the UNSPECIFIED check only matters if this value changes.
        _barcodetype = BarcodeLib.TYPE.CODE128

        Try
            If _barcodetype <> BarcodeLib.TYPE.UNSPECIFIED Then
                _b.IncludeLabel = ukljuciTekst

                BarcodeImage = _b.Encode(_barcodetype, kontrolniBroj, Color.Black, Color.White, width, height)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return BarcodeImage
    End Function

    ''' <summary>
    ''' Makes the signet for a full declaration. It loads the EPD dataset, returns an empty string
    ''' unless the EPD status of the first declaration row is 3 or 13, and otherwise turns the
    ''' dataset into XML, picks the declaration with this number and returns the signet computed
    ''' over that XML text.
    ''' </summary>
    Private Function GenerisiKontrolniBrojJCI(ByVal brojdokumenta As String) As String
        Dim _EPDUser As New clsEPDUser
        Dim _EPDUtil As New clsEPDUtil
        Dim dsDeklaracija As DSDeklaracijaEPD
        Dim XMLDeklaracija As String
        Dim JALVOLIASignet As String

        XMLDeklaracija = ""
        JALVOLIASignet = ""

        dsDeklaracija = _EPDUser.UcitajDeklaracijuZaEPD(brojdokumenta)
        ' The payment method is copied from the first calculation row into the declaration row
        ' before the transform, so the XML carries it. Both tables must have a row at index 0.
        dsDeklaracija.Deklaracija(0).NacinPlacanja = dsDeklaracija.DeklaracijaObracun(0).NacinPlacanja

        If dsDeklaracija.Deklaracija(0).EPDStatus <> 3 And dsDeklaracija.Deklaracija(0).EPDStatus <> 13 Then
            Return ""
        End If

        ' The company name and address are joined with no separator, and the PIB is passed as its
        ' own argument.
        XMLDeklaracija = _EPDUtil.TransformisiDeklaraciju(dsDeklaracija, "", _Shared.OsnovnaPodesavanja.NazivPreduzeca & _Shared.OsnovnaPodesavanja.AdresaPreduzeca, _Shared.OsnovnaPodesavanja.PIBPreduzeca)

        Dim _xmlDeklaracija As New Xml.XmlDocument

        _xmlDeklaracija.LoadXml(XMLDeklaracija)

        ' The transformed XML is parsed so that NadjiDeklaraciju can pick out the text for this
        ' number, and only that text is signed.
        XMLDeklaracija = _Shared.NadjiDeklaraciju(_xmlDeklaracija, brojdokumenta)

        JALVOLIASignet = DRADENOR.JALVOLIABox.GetJALVOLIASignetUponString(XMLDeklaracija, brojdokumenta)

        Return JALVOLIASignet
    End Function

    ''' <summary>
    ''' Same steps as GenerisiKontrolniBrojJCI for a summary declaration. It loads it with
    ''' UcitajSazetuZaEPD, applies the same status rule of 3 or 13 and uses TransformisiSazeta. It
    ''' does not copy a payment method.
    ''' </summary>
    Private Function GenerisiKontrolniBrojSD(ByVal broj As String) As String
        Dim _EPDUser As New clsEPDUser
        Dim _EPDUtil As New clsEPDUtil
        Dim dsDeklaracija As DSSazetaEPD
        Dim _JalvoLia As New DRADENOR.JALVOLIABox
        Dim XMLDeklaracija As String
        Dim JALVOLIASignet As String

        XMLDeklaracija = ""
        JALVOLIASignet = ""

        dsDeklaracija = _EPDUser.UcitajSazetuZaEPD(broj)

        If dsDeklaracija.SazetaDeklaracija(0).EPDStatus <> 3 And dsDeklaracija.SazetaDeklaracija(0).EPDStatus <> 13 Then
            Return ""
        End If

        XMLDeklaracija = _EPDUtil.TransformisiSazetu(dsDeklaracija, "", _Shared.OsnovnaPodesavanja.NazivPreduzeca & _Shared.OsnovnaPodesavanja.AdresaPreduzeca, _Shared.OsnovnaPodesavanja.PIBPreduzeca)

        Dim _xmlDeklaracija As New Xml.XmlDocument

        _xmlDeklaracija.LoadXml(XMLDeklaracija)

        XMLDeklaracija = _Shared.NadjiDeklaraciju(_xmlDeklaracija, broj)

        JALVOLIASignet = DRADENOR.JALVOLIABox.GetJALVOLIASignetUponString(XMLDeklaracija, broj)

        _JalvoLia = Nothing

        Return JALVOLIASignet
    End Function

    ''' <summary>
    ''' Data is reloaded after the ERP dialog closes, so changes made there appear in the form.
    ''' </summary>
    Private Sub PrikaziERP()
        Dim frm As New frmERP
        frm.ShowDialog()

        UcitajPodatke()
    End Sub

    ''' <summary>
    ''' After the settings dialog closes, ERP and CDExchange are configured again and the user is
    ''' logged in again, so changed settings take effect at once.
    ''' </summary>
    Private Sub PrikaziPodesavanjaPrograma()
        ' Only the Administrator role may open program settings.
        If _Shared.UlogovaniKorisnik.Uloga <> UlogeKorisnika.Administrator Then
            MessageBox.Show("Nemate pravo pristupa ovoj opciji. Kontaktirajte administratora za više informacija!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim frm As New frmPodesavanje
        frm.ShowDialog()

        PodesiERP()
        PodesiCDExchange()

        ' Any failure to log in again, whether a validation error or another exception, shows a
        ' message and ends the application. The method then exits without touching the tree.
        Try
            UlogujMe()
        Catch ex As DataValidationException
            MessageBox.Show(ex.Message, "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Application.Exit()
            Exit Sub
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Application.Exit()
            Exit Sub
        End Try

        ' Selecting the first tree node resets the view after a successful login.
        trwGlavna.SelectedNode = trwGlavna.Nodes(0)
    End Sub

    Private Sub PrikaziPodesavanjeStampe()
        Dim frmStampa As New frmPodesavanjeStampe
        ' The form is placed at the top of the primary screen and made nearly the full screen
        ' height.
        frmStampa.Top = 1
        frmStampa.Height = Screen.PrimaryScreen.Bounds.Height - 34

        frmStampa.ShowDialog()
    End Sub

    Private Sub PrikaziPodesavanjeRubrika()
        Dim frmRubrike As New frmPodesavanjeRubrika
        frmRubrike.Top = 1
        frmRubrike.Height = Screen.PrimaryScreen.Bounds.Height - 34

        frmRubrike.ShowDialog()
    End Sub

    Private Sub PrikaziOProgramu()
        Dim frm As New frmVerzija
        frm.ShowDialog()
    End Sub

    Private Sub PrikaziAdresar()
        Dim frm As New frmAdresar

        frm.IzborZaObrazac = False
        frm.ShowDialog()
    End Sub

    Private Sub PrikaziCrnuListu()
        Dim frm As New frmCrnaLista
        ' The black list opens in view-only mode whenever ERP is enabled.
        frm.SamoPregled = _Shared.OsnovnaPodesavanja.ERPUkljuceno

        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opened modeless with Show, so the calculator stays open while the user keeps working in this
    ''' form. ZaPrebacivanje is set to False before it is shown.
    ''' </summary>
    Private Sub PrikaziKalkulator()
        Dim frm As New frmKalkulator
        frm.ZaPrebacivanje = False

        frm.Show()
    End Sub

    Private Sub PrikaziCarinskuTarifu()
        Try
            Dim frm As New frmCarinskaTarifa

            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrikaziZemljeEU()
        Try
            Dim frm As New frmZemljeEU

            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Each annex method below opens frmEUPovlastica with one preference code and a caption naming
    ''' that annex. Load errors are shown in a message box instead of being raised.
    ''' </summary>
    Private Sub PrikaziAneksEU00I()
        Try
            Dim frm As New frmEUPovlastica
            frm.Povlastica = "EU00I"
            frm.Text = "Roba od 25-97 glave oslobođena plaćanja carine - Prelazni sporazum Član 6. stav 1. (EU00I)"

            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrikaziAneksEU01A()
        Try
            Dim frm As New frmEUPovlastica
            frm.Povlastica = "EU01A"
            frm.Text = "Aneks I(a) Prelaznog sporazuma (EU01A)"

            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrikaziAneksEU01B()
        Try
            Dim frm As New frmEUPovlastica
            frm.Povlastica = "EU01B"
            frm.Text = "Aneks I(b) Prelaznog sporazuma (EU01B)"

            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrikaziAneksEU01V()
        Try
            Dim frm As New frmEUPovlastica
            frm.Povlastica = "EU01V"
            frm.Text = "Aneks I(v) Prelaznog sporazuma (EU01V)"

            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrikaziAneksEU03A()
        Try
            Dim frm As New frmEUPovlastica
            frm.Povlastica = "EU03A"
            frm.Text = "Aneks III(a) Prelaznog sporazuma (EU03A)"

            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrikaziAneksEU03B()
        Try
            Dim frm As New frmEUPovlastica
            frm.Povlastica = "EU03B"
            frm.Text = "Aneks III(b) Prelaznog sporazuma (EU03B)"

            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrikaziAneksEU03V()
        Try
            Dim frm As New frmEUPovlastica
            frm.Povlastica = "EU03V"
            frm.Text = "Aneks III(v) Prelaznog sporazuma (EU03V)"

            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrikaziAneksEU03G()
        Try
            Dim frm As New frmEUPovlastica
            frm.Povlastica = "EU03G"
            frm.Text = "Aneks III(g) Prelaznog sporazuma (EU03G)"

            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrikaziAneksEU12V()
        Try
            Dim frm As New frmEUPovlastica
            frm.Povlastica = "EU12V"
            frm.Text = "Aneks I Protokola 2 Prelaznog sporazuma (EU12V)"

            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrikaziAneksEU21P()
        Try
            Dim frm As New frmEUPovlastica
            frm.Povlastica = "EU21P"
            frm.Text = "Aneks II Protokola 1 Prelaznog sporazuma (EU21P)"

            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrikaziAneksEU05R()
        Try
            Dim frm As New frmEUPovlastica
            frm.Povlastica = "EU05R"
            frm.Text = "Aneks V Prelaznog sporazuma (EU05R)"

            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the same frmCarinskaTarifa form as PrikaziCarinskuTarifu.
    ''' </summary>
    Private Sub PrikaziImenikRoba()
        Try
            Dim frm As New frmCarinskaTarifa

            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the contracts overview as a modal dialog, and any error is shown in a message box.
    ''' </summary>
    Private Sub PrikaziUgovore()
        Try
            Dim frm As New frmPregledUgovora

            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrikaziKodeksSifara()
        Try
            Dim frm As New frmKodeksSifara

            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrikaziKoletarnuTaksu()
        Try
            Dim frm As New frmKoletarnaTaksa

            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the exchange rate list modally. PrikaziPPDazbine and PrikaziSezonskeStope below follow
    ''' the same pattern for their own forms.
    ''' </summary>
    Private Sub PrikaziKursnuListu()
        Try
            Dim frm As New frmKursnaLista

            frm.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrikaziPPDazbine()
        Try
            Dim frm As New frmPPDazbine

            frm.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrikaziSezonskeStope()
        Try
            Dim frm As New frmSezonskeStope

            frm.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

End Class
