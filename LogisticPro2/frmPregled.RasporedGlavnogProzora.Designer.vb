Partial Class frmPregled

    'Raspored glavnog prozora: meni, traka sa alatima, levi panel (outlook bar sa stablom vrsta dokumenata),
    'period pregleda, lista dokumenata i, ispod nje, NAP poruke izabranog dokumenta.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.DokumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNovi = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOtvoriDokument = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKopirajDokument = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuObrisiDokument = New System.Windows.Forms.ToolStripMenuItem
        Me.SeparatorM1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuGPretraga = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStandardPretraga = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNaprednaPretraga = New System.Windows.Forms.ToolStripMenuItem
        Me.SeparatorM2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuUvezi = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuIzvezi = New System.Windows.Forms.ToolStripMenuItem
        Me.SeparatorM3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuOpisPozicijaGl = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuIzmeniCarinskuOznakuGl = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCarinskaTarifa = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuImenikRoba = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPrelazniSporazum = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEU00I = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEU01A = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEU01B = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEU01V = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEU03A = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEU03B = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEU03V = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEU03G = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEU05R = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEU21P = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEU12V = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuZemljeEU = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuKodeksSifara = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuKursnaLista = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuAdresar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUgovori = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCrnaLista = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSezonskeStope = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPPDazbine = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKoletarnaTaksa = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAkcize = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAkcizaTB = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAkcizeSifra = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOtrovi = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEPD = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPosaljiEPD = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuOznaciKontrola = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOznaciProsledjivanje = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuResetujEPD = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInternaRazmena = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRazmeniPodatke = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPrimaoc = New System.Windows.Forms.ToolStripMenuItem
        Me.IzveštajiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPregledPrometa = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAlati = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPodesavanjeRubrika = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPodesavanjeStampe = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuKalkulator = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuLogIn = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPodesavanje = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuAdministracija = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKorisnici = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOrgJed = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOProgramu = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNoviDokument = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuOtvoriDokument = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuKopirajDokument = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuBrisiDokument = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuOpisDokumenta = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCarinskaOznaka = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuPretraga = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuStandardnaPretraga = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNaprednaPretraga = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuIzveziDokument = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuUveziDokument = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuOznaciKontolaCert = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuOznaciProsledjivanjeCert = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuResetujEPD = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuOznaciKontolaNAPCert = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuOznaciProsledjivanjeNAPCert = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuResetujNAP = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNAPEULA = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuOznaciNevazeci = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuOznaciVazeci = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuPrimaoc = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuOznaciERP = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuPotvrdiNalogSS = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuStornirajNalogSS = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuOznaciPregledanNalogSS = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuPrintGroup = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuPrintGroupDCV = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuPringBarcodeGroup = New System.Windows.Forms.ToolStripMenuItem
        Me.Separator9 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuKCDostavljen = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuKCNijeDostavljen = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuKCIzmeniDatum = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuStampaSpecIzvoz = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuStampajDokument = New System.Windows.Forms.ToolStripMenuItem
        Me.cmuStampajRacun = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuStampajNAPJCI = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuSnimiNAPJCIGrupno = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuSnimiNAPRacunGrupno = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuPosaljiNAPMail = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdNovi = New Logistic.Controls.ToolbarButtonEx
        Me.cmdOtvori = New Logistic.Controls.ToolbarButtonEx
        Me.Separator1 = New Logistic.Controls.ToolbarButtonEx
        Me.cmdKopiraj = New Logistic.Controls.ToolbarButtonEx
        Me.cmdBrisi = New Logistic.Controls.ToolbarButtonEx
        Me.Separator2 = New Logistic.Controls.ToolbarButtonEx
        Me.cmdPretraga = New Logistic.Controls.ToolbarButtonEx
        Me.Separator3 = New Logistic.Controls.ToolbarButtonEx
        Me.cmdEPD = New Logistic.Controls.ToolbarButtonEx
        Me.Separator6 = New Logistic.Controls.ToolbarButtonEx
        Me.cmdCarina = New Logistic.Controls.ToolbarButtonEx
        Me.cmdNAPLog = New Logistic.Controls.ToolbarButtonEx
        Me.Separator4 = New Logistic.Controls.ToolbarButtonEx
        Me.cmdNapomena = New Logistic.Controls.ToolbarButtonEx
        Me.cmdImport = New Logistic.Controls.ToolbarButtonEx
        Me.cmdEksport = New Logistic.Controls.ToolbarButtonEx
        Me.Separator5 = New Logistic.Controls.ToolbarButtonEx
        Me.cmdERP = New Logistic.Controls.ToolbarButtonEx
        Me.colTipDokumenta = New System.Windows.Forms.DataGridViewImageColumn
        Me.colEPD = New System.Windows.Forms.DataGridViewImageColumn
        Me.colNapomena = New System.Windows.Forms.DataGridViewImageColumn
        Me.colSP = New System.Windows.Forms.DataGridViewImageColumn
        Me.colBrojDokumenta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPozicija = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colOpis = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPrimalac = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPosiljalac = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colBrojNaimenovanja = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDatum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.KolonaDatum2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSifraPosla = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colOrgJed = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colKorisnik = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCarinskaOznaka = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCI = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCGT = New System.Windows.Forms.DataGridViewImageColumn
        Me.colKCStatus = New System.Windows.Forms.DataGridViewImageColumn
        Me.colKCDatum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNAP = New System.Windows.Forms.DataGridViewImageColumn
        Me.colNAPStatus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNAPPoruka = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNAPBrojKontrolnik = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNAPDatumKontrole = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDatumKontrolnik = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDatumSlanjaPoruke = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDatumPollingPoruke = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNazivFormulara = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNazivPropisa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colVrstaPropisaID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDatumOD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDatumDO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDatumIzmene = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTipPropisa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSpecStatus = New System.Windows.Forms.DataGridViewImageColumn
        Me.colSpecTip = New System.Windows.Forms.DataGridViewImageColumn
        Me.colSpecBroj = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSpecFirma = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSpecPIB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSpecPozicija = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSpecJCI = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSpecDatum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNalogSSERPStatus = New System.Windows.Forms.DataGridViewImageColumn
        Me.colNalogSSStatus = New System.Windows.Forms.DataGridViewImageColumn
        Me.colNalogSSAzuriran = New System.Windows.Forms.DataGridViewImageColumn
        Me.colNalogSSTip = New System.Windows.Forms.DataGridViewImageColumn
        Me.colNalogSSVrsta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNalogSSBroj = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNalogSSOJ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNalogSSOpis = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNalogSSPozicija = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNalogSSImaPrimedbuCar = New System.Windows.Forms.DataGridViewImageColumn
        Me.colNalogSSImaPrimedbuIzvr = New System.Windows.Forms.DataGridViewImageColumn
        Me.colNalogSSImaSpec = New System.Windows.Forms.DataGridViewImageColumn
        Me.colNalogSSDatum1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNalogSSKomReferent = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNAPSifraPoruke = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNAPOperacija = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNAPRezultat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNAPOpis = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNAPDatumKreiranja = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNAPDatumPreuzimanja = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNAPIDPoruke = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tlbPregled = New Logistic.Controls.ToolBarEx
        Me.mnuGlavna = New System.Windows.Forms.MenuStrip
        Me.cmnuGlavna = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.stsGlavna = New System.Windows.Forms.StatusStrip
        Me.pnlUlogovaniKorisnik = New System.Windows.Forms.ToolStripStatusLabel
        Me.pnlPreduzece = New System.Windows.Forms.ToolStripStatusLabel
        Me.pnlUlogovanaOrgJed = New System.Windows.Forms.ToolStripStatusLabel
        Me.pnlRedniBrojKopije = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblServiceStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.ttPregled = New System.Windows.Forms.ToolTip(Me.components)
        Me.ilstGrupeDokumenata = New System.Windows.Forms.ImageList(Me.components)
        Me.otbGlavna = New Logistic.Controls.OutlookBar
        Me.otbDokumenta = New Logistic.Controls.OutlookbarButton
        Me.otbFormulari = New Logistic.Controls.OutlookbarButton
        Me.otbSpecifikacije = New Logistic.Controls.OutlookbarButton
        Me.otbPropisi = New Logistic.Controls.OutlookbarButton
        Me.otbNalogSS = New Logistic.Controls.OutlookbarButton
        Me.trwGlavna = New System.Windows.Forms.TreeView
        Me.SplitterVerical = New Logistic.Controls.SplitterEx
        Me.pnlNoseci = New System.Windows.Forms.Panel
        Me.pnlNaslov = New System.Windows.Forms.Panel
        Me.lblNaslovGrupe = New System.Windows.Forms.Label
        Me.lblRBStavka = New System.Windows.Forms.Label
        Me.pnlDatumInterval = New Logistic.Controls.PanelEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboVrstaDatuma = New System.Windows.Forms.ComboBox
        Me.dtDatumOD = New System.Windows.Forms.DateTimePicker
        Me.dtDatumDO = New System.Windows.Forms.DateTimePicker
        Me.txtFilter = New Logistic.Controls.TextBoxEx
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.dtgvDokumentacija = New Logistic.Controls.DataGridViewExt
        Me.tabPregled = New System.Windows.Forms.TabControl
        Me.tabPoruke = New System.Windows.Forms.TabPage
        Me.dtgvNAPPoruke = New Logistic.Controls.DataGridViewExt
        Me.timerBrKopija = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'mnuGlavna
        '
        Me.mnuGlavna.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DokumentToolStripMenuItem, Me.mnuInfo, Me.mnuEPD, Me.mnuInternaRazmena, Me.IzveštajiToolStripMenuItem, Me.mnuAlati, Me.mnuAdministracija, Me.mnuHelp})
        Me.mnuGlavna.Name = "mnuGlavna"
        Me.mnuGlavna.Dock = System.Windows.Forms.DockStyle.Top
        Me.DokumentToolStripMenuItem.Name = "DokumentToolStripMenuItem"
        Me.DokumentToolStripMenuItem.Text = "&Dokument"
        Me.DokumentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNovi, Me.mnuOtvoriDokument, Me.mnuKopirajDokument, Me.mnuObrisiDokument, Me.SeparatorM1, Me.mnuGPretraga, Me.SeparatorM2, Me.mnuUvezi, Me.mnuIzvezi, Me.SeparatorM3, Me.mnuOpisPozicijaGl, Me.mnuIzmeniCarinskuOznakuGl})
        Me.mnuNovi.Name = "mnuNovi"
        Me.mnuNovi.Text = "&Novi dokument"
        Me.mnuNovi.ShortcutKeys = CType(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N, System.Windows.Forms.Keys)
        Me.mnuOtvoriDokument.Name = "mnuOtvoriDokument"
        Me.mnuOtvoriDokument.Text = "&Otvori dokument"
        Me.mnuOtvoriDokument.ShortcutKeys = CType(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O, System.Windows.Forms.Keys)
        Me.mnuKopirajDokument.Name = "mnuKopirajDokument"
        Me.mnuKopirajDokument.Text = "&Kopiraj dokument"
        Me.mnuObrisiDokument.Name = "mnuObrisiDokument"
        Me.mnuObrisiDokument.Text = "O&briši dokument"
        Me.mnuGPretraga.Name = "mnuGPretraga"
        Me.mnuGPretraga.Text = "&Pretraga"
        Me.mnuGPretraga.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStandardPretraga, Me.mnuNaprednaPretraga})
        Me.mnuStandardPretraga.Name = "mnuStandardPretraga"
        Me.mnuStandardPretraga.Text = "&Standardna pretraga"
        Me.mnuStandardPretraga.ShortcutKeys = CType(System.Windows.Forms.Keys.F7, System.Windows.Forms.Keys)
        Me.mnuNaprednaPretraga.Name = "mnuNaprednaPretraga"
        Me.mnuNaprednaPretraga.Text = "&Napredna pretraga"
        Me.mnuUvezi.Name = "mnuUvezi"
        Me.mnuUvezi.Text = "&Uvezi dokument"
        Me.mnuIzvezi.Name = "mnuIzvezi"
        Me.mnuIzvezi.Text = "&Izvezi dokument"
        Me.mnuOpisPozicijaGl.Name = "mnuOpisPozicijaGl"
        Me.mnuOpisPozicijaGl.Text = "Opis i pozicija"
        Me.mnuIzmeniCarinskuOznakuGl.Name = "mnuIzmeniCarinskuOznakuGl"
        Me.mnuIzmeniCarinskuOznakuGl.Text = "Carinska oznaka"
        Me.mnuInfo.Name = "mnuInfo"
        Me.mnuInfo.Text = "&Informacije"
        Me.mnuInfo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCarinskaTarifa, Me.mnuImenikRoba, Me.ToolStripMenuItem1, Me.mnuPrelazniSporazum, Me.mnuZemljeEU, Me.ToolStripMenuItem2, Me.mnuKodeksSifara, Me.ToolStripMenuItem7, Me.mnuKursnaLista, Me.ToolStripMenuItem8, Me.mnuAdresar, Me.mnuUgovori, Me.mnuCrnaLista, Me.ToolStripMenuItem9, Me.mnuSezonskeStope, Me.mnuPPDazbine, Me.mnuKoletarnaTaksa, Me.mnuAkcize})
        Me.mnuCarinskaTarifa.Name = "mnuCarinskaTarifa"
        Me.mnuCarinskaTarifa.Text = "Carinska tarifa"
        Me.mnuImenikRoba.Name = "mnuImenikRoba"
        Me.mnuImenikRoba.Text = "Imenik roba"
        Me.mnuPrelazniSporazum.Name = "mnuPrelazniSporazum"
        Me.mnuPrelazniSporazum.Text = "Prelazni sporazum sa EU"
        Me.mnuPrelazniSporazum.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEU00I, Me.ToolStripMenuItem3, Me.mnuEU01A, Me.mnuEU01B, Me.mnuEU01V, Me.ToolStripMenuItem4, Me.mnuEU03A, Me.mnuEU03B, Me.mnuEU03V, Me.mnuEU03G, Me.ToolStripMenuItem5, Me.mnuEU05R, Me.ToolStripMenuItem6, Me.mnuEU21P, Me.ToolStripSeparator1, Me.mnuEU12V})
        Me.mnuEU00I.Name = "mnuEU00I"
        Me.mnuEU00I.Text = "Aneks I"
        Me.mnuEU01A.Name = "mnuEU01A"
        Me.mnuEU01A.Text = "Aneks II (a)"
        Me.mnuEU01B.Name = "mnuEU01B"
        Me.mnuEU01B.Text = "Aneks II (b)"
        Me.mnuEU01V.Name = "mnuEU01V"
        Me.mnuEU01V.Text = "Aneks II (v)"
        Me.mnuEU03A.Name = "mnuEU03A"
        Me.mnuEU03A.Text = "Aneks III (a)"
        Me.mnuEU03B.Name = "mnuEU03B"
        Me.mnuEU03B.Text = "Aneks III (b)"
        Me.mnuEU03V.Name = "mnuEU03V"
        Me.mnuEU03V.Text = "Aneks III (v)"
        Me.mnuEU03G.Name = "mnuEU03G"
        Me.mnuEU03G.Text = "Aneks III (g)"
        Me.mnuEU05R.Name = "mnuEU05R"
        Me.mnuEU05R.Text = "Aneks V"
        Me.mnuEU21P.Name = "mnuEU21P"
        Me.mnuEU21P.Text = "Protokol 1"
        Me.mnuEU12V.Name = "mnuEU12V"
        Me.mnuEU12V.Text = "Aneks XII"
        Me.mnuZemljeEU.Name = "mnuZemljeEU"
        Me.mnuZemljeEU.Text = "Zemlje EU"
        Me.mnuKodeksSifara.Name = "mnuKodeksSifara"
        Me.mnuKodeksSifara.Text = "Kodeks šifara"
        Me.mnuKursnaLista.Name = "mnuKursnaLista"
        Me.mnuKursnaLista.Text = "Kursna lista"
        Me.mnuAdresar.Name = "mnuAdresar"
        Me.mnuAdresar.Text = "Adresar"
        Me.mnuUgovori.Name = "mnuUgovori"
        Me.mnuUgovori.Text = "Ugovori"
        Me.mnuCrnaLista.Name = "mnuCrnaLista"
        Me.mnuCrnaLista.Text = "Crna lista"
        Me.mnuSezonskeStope.Name = "mnuSezonskeStope"
        Me.mnuSezonskeStope.Text = "Sezonske stope"
        Me.mnuPPDazbine.Name = "mnuPPDazbine"
        Me.mnuPPDazbine.Text = "Posebne poljoprivredne dažbine"
        Me.mnuKoletarnaTaksa.Name = "mnuKoletarnaTaksa"
        Me.mnuKoletarnaTaksa.Text = "Koletarna taksa"
        Me.mnuAkcize.Name = "mnuAkcize"
        Me.mnuAkcize.Text = "Akcize"
        Me.mnuAkcize.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAkcizaTB, Me.mnuAkcizeSifra, Me.mnuOtrovi})
        Me.mnuAkcizaTB.Name = "mnuAkcizaTB"
        Me.mnuAkcizaTB.Text = "Akcize po tarifnoj oznaci"
        Me.mnuAkcizeSifra.Name = "mnuAkcizeSifra"
        Me.mnuAkcizeSifra.Text = "Akcize po šifri"
        Me.mnuOtrovi.Name = "mnuOtrovi"
        Me.mnuOtrovi.Text = "Otrovi"
        Me.mnuEPD.Name = "mnuEPD"
        Me.mnuEPD.Text = "&EPD"
        Me.mnuEPD.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPosaljiEPD, Me.ToolStripMenuItem13, Me.mnuOznaciKontrola, Me.mnuOznaciProsledjivanje, Me.mnuResetujEPD})
        Me.mnuPosaljiEPD.Name = "mnuPosaljiEPD"
        Me.mnuPosaljiEPD.Text = "Elektronsko podnošenje deklaracija"
        Me.mnuOznaciKontrola.Name = "mnuOznaciKontrola"
        Me.mnuOznaciKontrola.Text = "Označi za kontrolu"
        Me.mnuOznaciProsledjivanje.Name = "mnuOznaciProsledjivanje"
        Me.mnuOznaciProsledjivanje.Text = "Označi za prosleđivanje"
        Me.mnuResetujEPD.Name = "mnuResetujEPD"
        Me.mnuResetujEPD.Text = "Resetuj EPD status"
        Me.mnuInternaRazmena.Name = "mnuInternaRazmena"
        Me.mnuInternaRazmena.Text = "Interna &razmena"
        Me.mnuInternaRazmena.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRazmeniPodatke, Me.ToolStripMenuItem14, Me.mnuPrimaoc})
        Me.mnuRazmeniPodatke.Name = "mnuRazmeniPodatke"
        Me.mnuRazmeniPodatke.Text = "Razmeni podatke (ERP)"
        Me.mnuPrimaoc.Name = "mnuPrimaoc"
        Me.mnuPrimaoc.Text = "Primaoci"
        Me.IzveštajiToolStripMenuItem.Name = "IzveštajiToolStripMenuItem"
        Me.IzveštajiToolStripMenuItem.Text = "I&zveštaji"
        Me.IzveštajiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPregledPrometa})
        Me.mnuPregledPrometa.Name = "mnuPregledPrometa"
        Me.mnuPregledPrometa.Text = "Pregled prometa"
        Me.mnuAlati.Name = "mnuAlati"
        Me.mnuAlati.Text = "&Alati"
        Me.mnuAlati.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPodesavanjeRubrika, Me.mnuPodesavanjeStampe, Me.ToolStripMenuItem10, Me.mnuKalkulator, Me.ToolStripMenuItem12, Me.mnuLogIn, Me.ToolStripMenuItem11, Me.mnuPodesavanje, Me.ToolStripMenuItem16})
        Me.mnuPodesavanjeRubrika.Name = "mnuPodesavanjeRubrika"
        Me.mnuPodesavanjeRubrika.Text = "Podešavanje rubrika"
        Me.mnuPodesavanjeStampe.Name = "mnuPodesavanjeStampe"
        Me.mnuPodesavanjeStampe.Text = "Podešavanje štampe"
        Me.mnuKalkulator.Name = "mnuKalkulator"
        Me.mnuKalkulator.Text = "Kalkulator"
        Me.mnuLogIn.Name = "mnuLogIn"
        Me.mnuLogIn.Text = "Prijava korisnika"
        Me.mnuPodesavanje.Name = "mnuPodesavanje"
        Me.mnuPodesavanje.Text = "Podešavanje programa"
        Me.mnuAdministracija.Name = "mnuAdministracija"
        Me.mnuAdministracija.Text = "Ad&ministracija"
        Me.mnuAdministracija.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKorisnici, Me.mnuOrgJed})
        Me.mnuKorisnici.Name = "mnuKorisnici"
        Me.mnuKorisnici.Text = "Korisnici"
        Me.mnuOrgJed.Name = "mnuOrgJed"
        Me.mnuOrgJed.Text = "Organizacione jedinice"
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Text = "&Pomoć"
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOProgramu})
        Me.mnuOProgramu.Name = "mnuOProgramu"
        Me.mnuOProgramu.Text = "O programu..."
        '
        'cmnuGlavna
        '
        Me.cmnuGlavna.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuNoviDokument, Me.cmnuOtvoriDokument, Me.cmnuKopirajDokument, Me.cmnuBrisiDokument, Me.cmnuSeparator1, Me.cmnuOpisDokumenta, Me.cmnuCarinskaOznaka, Me.cmnuSeparator2, Me.cmnuPretraga, Me.cmnuSeparator3, Me.cmnuIzveziDokument, Me.cmnuUveziDokument, Me.cmnuSeparator5, Me.cmnuOznaciKontolaCert, Me.cmnuOznaciProsledjivanjeCert, Me.cmnuResetujEPD, Me.ToolStripSeparator2, Me.cmnuOznaciKontolaNAPCert, Me.cmnuOznaciProsledjivanjeNAPCert, Me.cmnuResetujNAP, Me.cmnuNAPEULA, Me.cmnuSeparator6, Me.cmnuOznaciNevazeci, Me.cmnuOznaciVazeci, Me.cmnuSeparator7, Me.cmnuPrimaoc, Me.cmnuOznaciERP, Me.cmnuSeparator8, Me.cmnuPotvrdiNalogSS, Me.cmnuStornirajNalogSS, Me.cmnuOznaciPregledanNalogSS, Me.ToolStripMenuItem15, Me.cmnuPrintGroup, Me.cmnuPrintGroupDCV, Me.cmnuPringBarcodeGroup, Me.Separator9, Me.cmnuKCDostavljen, Me.cmnuKCNijeDostavljen, Me.cmnuKCIzmeniDatum, Me.ToolStripMenuItem17, Me.cmnuStampaSpecIzvoz, Me.ToolStripMenuItem18, Me.cmnuStampajDokument, Me.cmuStampajRacun, Me.cmnuStampajNAPJCI, Me.ToolStripMenuItem19, Me.cmnuSnimiNAPJCIGrupno, Me.cmnuSnimiNAPRacunGrupno, Me.ToolStripSeparator3, Me.cmnuPosaljiNAPMail})
        Me.cmnuNoviDokument.Name = "cmnuNoviDokument"
        Me.cmnuNoviDokument.Text = "Novi dokument"
        Me.cmnuOtvoriDokument.Name = "cmnuOtvoriDokument"
        Me.cmnuOtvoriDokument.Text = "Otvori dokument"
        Me.cmnuKopirajDokument.Name = "cmnuKopirajDokument"
        Me.cmnuKopirajDokument.Text = "Kopiraj dokument"
        Me.cmnuBrisiDokument.Name = "cmnuBrisiDokument"
        Me.cmnuBrisiDokument.Text = "Obriši dokument"
        Me.cmnuOpisDokumenta.Name = "cmnuOpisDokumenta"
        Me.cmnuOpisDokumenta.Text = "Opis i pozicija"
        Me.cmnuCarinskaOznaka.Name = "cmnuCarinskaOznaka"
        Me.cmnuCarinskaOznaka.Text = "Carinska oznaka"
        Me.cmnuPretraga.Name = "cmnuPretraga"
        Me.cmnuPretraga.Text = "Pretraga"
        Me.cmnuPretraga.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuStandardnaPretraga, Me.cmnuNaprednaPretraga})
        Me.cmnuStandardnaPretraga.Name = "cmnuStandardnaPretraga"
        Me.cmnuStandardnaPretraga.Text = "Standardna pretraga"
        Me.cmnuNaprednaPretraga.Name = "cmnuNaprednaPretraga"
        Me.cmnuNaprednaPretraga.Text = "Napredna pretraga"
        Me.cmnuIzveziDokument.Name = "cmnuIzveziDokument"
        Me.cmnuIzveziDokument.Text = "Izvezi dokument"
        Me.cmnuUveziDokument.Name = "cmnuUveziDokument"
        Me.cmnuUveziDokument.Text = "Uvezi dokument"
        Me.cmnuOznaciKontolaCert.Name = "cmnuOznaciKontolaCert"
        Me.cmnuOznaciKontolaCert.Text = "Označi za kontrolu (sertifikat)"
        Me.cmnuOznaciProsledjivanjeCert.Name = "cmnuOznaciProsledjivanjeCert"
        Me.cmnuOznaciProsledjivanjeCert.Text = "Označi za prosleđivanje (sertifikat)"
        Me.cmnuResetujEPD.Name = "cmnuResetujEPD"
        Me.cmnuResetujEPD.Text = "Resetuj EPD status"
        Me.cmnuOznaciKontolaNAPCert.Name = "cmnuOznaciKontolaNAPCert"
        Me.cmnuOznaciKontolaNAPCert.Text = "NAP: označi za kontrolu"
        Me.cmnuOznaciProsledjivanjeNAPCert.Name = "cmnuOznaciProsledjivanjeNAPCert"
        Me.cmnuOznaciProsledjivanjeNAPCert.Text = "NAP: označi za prosleđivanje"
        Me.cmnuResetujNAP.Name = "cmnuResetujNAP"
        Me.cmnuResetujNAP.Text = "NAP: resetuj status"
        Me.cmnuNAPEULA.Name = "cmnuNAPEULA"
        Me.cmnuNAPEULA.Text = "NAP: prihvati EULA"
        Me.cmnuOznaciNevazeci.Name = "cmnuOznaciNevazeci"
        Me.cmnuOznaciNevazeci.Text = "Označi kao nevažeće"
        Me.cmnuOznaciVazeci.Name = "cmnuOznaciVazeci"
        Me.cmnuOznaciVazeci.Text = "Označi kao važeće"
        Me.cmnuPrimaoc.Name = "cmnuPrimaoc"
        Me.cmnuPrimaoc.Text = "Primaoci"
        Me.cmnuOznaciERP.Name = "cmnuOznaciERP"
        Me.cmnuOznaciERP.Text = "Označi za ERP"
        Me.cmnuPotvrdiNalogSS.Name = "cmnuPotvrdiNalogSS"
        Me.cmnuPotvrdiNalogSS.Text = "Potvrdi nalog"
        Me.cmnuStornirajNalogSS.Name = "cmnuStornirajNalogSS"
        Me.cmnuStornirajNalogSS.Text = "Storniraj nalog"
        Me.cmnuOznaciPregledanNalogSS.Name = "cmnuOznaciPregledanNalogSS"
        Me.cmnuOznaciPregledanNalogSS.Text = "Označi nalog kao pregledan"
        Me.cmnuPrintGroup.Name = "cmnuPrintGroup"
        Me.cmnuPrintGroup.Text = "Grupna štampa JCI"
        Me.cmnuPrintGroupDCV.Name = "cmnuPrintGroupDCV"
        Me.cmnuPrintGroupDCV.Text = "Grupna štampa DCV"
        Me.cmnuPringBarcodeGroup.Name = "cmnuPringBarcodeGroup"
        Me.cmnuPringBarcodeGroup.Text = "Grupna štampa barkodova"
        Me.cmnuKCDostavljen.Name = "cmnuKCDostavljen"
        Me.cmnuKCDostavljen.Text = "KC dostavljen"
        Me.cmnuKCNijeDostavljen.Name = "cmnuKCNijeDostavljen"
        Me.cmnuKCNijeDostavljen.Text = "KC nije dostavljen"
        Me.cmnuKCIzmeniDatum.Name = "cmnuKCIzmeniDatum"
        Me.cmnuKCIzmeniDatum.Text = "Izmeni datum KC"
        Me.cmnuStampaSpecIzvoz.Name = "cmnuStampaSpecIzvoz"
        Me.cmnuStampaSpecIzvoz.Text = "Specifikacija izvoza"
        Me.cmnuStampajDokument.Name = "cmnuStampajDokument"
        Me.cmnuStampajDokument.Text = "NAP: štampaj dokument"
        Me.cmuStampajRacun.Name = "cmuStampajRacun"
        Me.cmuStampajRacun.Text = "NAP: štampaj račun"
        Me.cmnuStampajNAPJCI.Name = "cmnuStampajNAPJCI"
        Me.cmnuStampajNAPJCI.Text = "NAP: štampaj JCI"
        Me.cmnuSnimiNAPJCIGrupno.Name = "cmnuSnimiNAPJCIGrupno"
        Me.cmnuSnimiNAPJCIGrupno.Text = "NAP: snimi JCI grupno"
        Me.cmnuSnimiNAPRacunGrupno.Name = "cmnuSnimiNAPRacunGrupno"
        Me.cmnuSnimiNAPRacunGrupno.Text = "NAP: snimi račune grupno"
        Me.cmnuPosaljiNAPMail.Name = "cmnuPosaljiNAPMail"
        Me.cmnuPosaljiNAPMail.Text = "NAP: pošalji poštom"
        Me.cmnuGlavna.Name = "cmnuGlavna"
        '
        'tlbPregled
        '
        Me.cmdNovi.Name = "cmdNovi"
        Me.cmdNovi.Text = "Novi"
        Me.ttPregled.SetToolTip(Me.cmdNovi, "Novi")
        Me.tlbPregled.Buttons.Add(Me.cmdNovi)
        Me.tlbPregled.Controls.Add(Me.cmdNovi)
        Me.cmdOtvori.Name = "cmdOtvori"
        Me.cmdOtvori.Text = "Otvori"
        Me.ttPregled.SetToolTip(Me.cmdOtvori, "Otvori")
        Me.tlbPregled.Buttons.Add(Me.cmdOtvori)
        Me.tlbPregled.Controls.Add(Me.cmdOtvori)
        Me.Separator1.Name = "Separator1"
        Me.Separator1.Size = New System.Drawing.Size(8, 56)
        Me.Separator1.Style = Logistic.Controls.ButtonStyle.Separator
        Me.tlbPregled.Buttons.Add(Me.Separator1)
        Me.tlbPregled.Controls.Add(Me.Separator1)
        Me.cmdKopiraj.Name = "cmdKopiraj"
        Me.cmdKopiraj.Text = "Kopiraj"
        Me.ttPregled.SetToolTip(Me.cmdKopiraj, "Kopiraj")
        Me.tlbPregled.Buttons.Add(Me.cmdKopiraj)
        Me.tlbPregled.Controls.Add(Me.cmdKopiraj)
        Me.cmdBrisi.Name = "cmdBrisi"
        Me.cmdBrisi.Text = "Briši"
        Me.ttPregled.SetToolTip(Me.cmdBrisi, "Briši")
        Me.tlbPregled.Buttons.Add(Me.cmdBrisi)
        Me.tlbPregled.Controls.Add(Me.cmdBrisi)
        Me.Separator2.Name = "Separator2"
        Me.Separator2.Size = New System.Drawing.Size(8, 56)
        Me.Separator2.Style = Logistic.Controls.ButtonStyle.Separator
        Me.tlbPregled.Buttons.Add(Me.Separator2)
        Me.tlbPregled.Controls.Add(Me.Separator2)
        Me.cmdPretraga.Name = "cmdPretraga"
        Me.cmdPretraga.Text = "Pretraga"
        Me.ttPregled.SetToolTip(Me.cmdPretraga, "Pretraga")
        Me.tlbPregled.Buttons.Add(Me.cmdPretraga)
        Me.tlbPregled.Controls.Add(Me.cmdPretraga)
        Me.Separator3.Name = "Separator3"
        Me.Separator3.Size = New System.Drawing.Size(8, 56)
        Me.Separator3.Style = Logistic.Controls.ButtonStyle.Separator
        Me.tlbPregled.Buttons.Add(Me.Separator3)
        Me.tlbPregled.Controls.Add(Me.Separator3)
        Me.cmdEPD.Name = "cmdEPD"
        Me.cmdEPD.Text = "EPD"
        Me.ttPregled.SetToolTip(Me.cmdEPD, "EPD")
        Me.tlbPregled.Buttons.Add(Me.cmdEPD)
        Me.tlbPregled.Controls.Add(Me.cmdEPD)
        Me.Separator6.Name = "Separator6"
        Me.Separator6.Size = New System.Drawing.Size(8, 56)
        Me.Separator6.Style = Logistic.Controls.ButtonStyle.Separator
        Me.tlbPregled.Buttons.Add(Me.Separator6)
        Me.tlbPregled.Controls.Add(Me.Separator6)
        Me.cmdCarina.Name = "cmdCarina"
        Me.cmdCarina.Text = "Carina"
        Me.ttPregled.SetToolTip(Me.cmdCarina, "Carina")
        Me.tlbPregled.Buttons.Add(Me.cmdCarina)
        Me.tlbPregled.Controls.Add(Me.cmdCarina)
        Me.cmdNAPLog.Name = "cmdNAPLog"
        Me.cmdNAPLog.Text = "NAP log"
        Me.ttPregled.SetToolTip(Me.cmdNAPLog, "NAP log")
        Me.tlbPregled.Buttons.Add(Me.cmdNAPLog)
        Me.tlbPregled.Controls.Add(Me.cmdNAPLog)
        Me.Separator4.Name = "Separator4"
        Me.Separator4.Size = New System.Drawing.Size(8, 56)
        Me.Separator4.Style = Logistic.Controls.ButtonStyle.Separator
        Me.tlbPregled.Buttons.Add(Me.Separator4)
        Me.tlbPregled.Controls.Add(Me.Separator4)
        Me.cmdNapomena.Name = "cmdNapomena"
        Me.cmdNapomena.Text = "Napomena"
        Me.ttPregled.SetToolTip(Me.cmdNapomena, "Napomena")
        Me.tlbPregled.Buttons.Add(Me.cmdNapomena)
        Me.tlbPregled.Controls.Add(Me.cmdNapomena)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.Text = "Uvoz"
        Me.ttPregled.SetToolTip(Me.cmdImport, "Uvoz")
        Me.tlbPregled.Buttons.Add(Me.cmdImport)
        Me.tlbPregled.Controls.Add(Me.cmdImport)
        Me.cmdEksport.Name = "cmdEksport"
        Me.cmdEksport.Text = "Izvoz"
        Me.ttPregled.SetToolTip(Me.cmdEksport, "Izvoz")
        Me.tlbPregled.Buttons.Add(Me.cmdEksport)
        Me.tlbPregled.Controls.Add(Me.cmdEksport)
        Me.Separator5.Name = "Separator5"
        Me.Separator5.Size = New System.Drawing.Size(8, 56)
        Me.Separator5.Style = Logistic.Controls.ButtonStyle.Separator
        Me.tlbPregled.Buttons.Add(Me.Separator5)
        Me.tlbPregled.Controls.Add(Me.Separator5)
        Me.cmdERP.Name = "cmdERP"
        Me.cmdERP.Text = "ERP"
        Me.ttPregled.SetToolTip(Me.cmdERP, "ERP")
        Me.tlbPregled.Buttons.Add(Me.cmdERP)
        Me.tlbPregled.Controls.Add(Me.cmdERP)
        Me.tlbPregled.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbPregled.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.tlbPregled.ButtonSize = New System.Drawing.Size(60, 56)
        Me.tlbPregled.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbPregled.Name = "tlbPregled"
        Me.tlbPregled.Size = New System.Drawing.Size(1016, 58)
        '
        'stsGlavna
        '
        Me.stsGlavna.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.pnlUlogovaniKorisnik, Me.pnlPreduzece, Me.pnlUlogovanaOrgJed, Me.pnlRedniBrojKopije, Me.lblServiceStatus})
        Me.stsGlavna.Name = "stsGlavna"
        Me.pnlUlogovaniKorisnik.Name = "pnlUlogovaniKorisnik"
        Me.pnlUlogovaniKorisnik.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.pnlPreduzece.Name = "pnlPreduzece"
        Me.pnlPreduzece.Spring = True
        Me.pnlPreduzece.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.pnlUlogovanaOrgJed.Name = "pnlUlogovanaOrgJed"
        Me.pnlUlogovanaOrgJed.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.pnlRedniBrojKopije.Name = "pnlRedniBrojKopije"
        Me.lblServiceStatus.Name = "lblServiceStatus"
        Me.lblServiceStatus.Visible = False
        '
        'ilstGrupeDokumenata
        '
        Me.ilstGrupeDokumenata.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilstGrupeDokumenata.ImageSize = New System.Drawing.Size(16, 16)
        '
        'otbGlavna: levi panel sa dugmadima grupa (dokumenta, formulari, specifikacije, propisi, nalozi) i stablom
        '
        Me.otbDokumenta.Name = "otbDokumenta"
        Me.otbDokumenta.Text = "Dokumenta"
        Me.otbFormulari.Name = "otbFormulari"
        Me.otbFormulari.Text = "Formulari"
        Me.otbSpecifikacije.Name = "otbSpecifikacije"
        Me.otbSpecifikacije.Text = "Specifikacije"
        Me.otbPropisi.Name = "otbPropisi"
        Me.otbPropisi.Text = "Propisi"
        Me.otbNalogSS.Name = "otbNalogSS"
        Me.otbNalogSS.Text = "Nalozi SS"
        Me.otbGlavna.Buttons.Add(Me.otbDokumenta)
        Me.otbGlavna.Buttons.Add(Me.otbFormulari)
        Me.otbGlavna.Buttons.Add(Me.otbSpecifikacije)
        Me.otbGlavna.Buttons.Add(Me.otbPropisi)
        Me.otbGlavna.Buttons.Add(Me.otbNalogSS)
        Me.otbGlavna.Dock = System.Windows.Forms.DockStyle.Left
        Me.otbGlavna.Name = "otbGlavna"
        Me.otbGlavna.Size = New System.Drawing.Size(200, 600)
        Me.otbGlavna.Controls.Add(Me.trwGlavna)
        '
        'trwGlavna
        '
        Me.trwGlavna.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trwGlavna.HideSelection = False
        Me.trwGlavna.ImageList = Me.ilstGrupeDokumenata
        Me.trwGlavna.Name = "trwGlavna"
        Me.trwGlavna.Nodes.Add("Sva dokumenta")
        '
        'SplitterVerical
        '
        Me.SplitterVerical.Dock = System.Windows.Forms.DockStyle.Left
        Me.SplitterVerical.Name = "SplitterVerical"
        Me.SplitterVerical.Size = New System.Drawing.Size(4, 600)
        '
        'pnlNaslov
        '
        Me.pnlNaslov.Controls.Add(Me.lblRBStavka)
        Me.pnlNaslov.Controls.Add(Me.lblNaslovGrupe)
        Me.pnlNaslov.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlNaslov.Name = "pnlNaslov"
        Me.pnlNaslov.Size = New System.Drawing.Size(800, 26)
        Me.pnlNaslov.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblNaslovGrupe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNaslovGrupe.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblNaslovGrupe.ForeColor = System.Drawing.Color.White
        Me.lblNaslovGrupe.Name = "lblNaslovGrupe"
        Me.lblNaslovGrupe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRBStavka.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRBStavka.ForeColor = System.Drawing.Color.White
        Me.lblRBStavka.Name = "lblRBStavka"
        Me.lblRBStavka.Size = New System.Drawing.Size(120, 26)
        Me.lblRBStavka.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlDatumInterval: vrsta datuma, period od-do i brzi filter
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Datum:"
        Me.cboVrstaDatuma.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVrstaDatuma.Items.AddRange(New Object() {"Datum dokumenta", "Datum KC"})
        Me.cboVrstaDatuma.Location = New System.Drawing.Point(56, 5)
        Me.cboVrstaDatuma.Name = "cboVrstaDatuma"
        Me.cboVrstaDatuma.Size = New System.Drawing.Size(130, 21)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(196, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "od:"
        Me.dtDatumOD.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtDatumOD.Location = New System.Drawing.Point(224, 5)
        Me.dtDatumOD.Name = "dtDatumOD"
        Me.dtDatumOD.Size = New System.Drawing.Size(100, 21)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(334, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "do:"
        Me.dtDatumDO.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtDatumDO.Location = New System.Drawing.Point(362, 5)
        Me.dtDatumDO.Name = "dtDatumDO"
        Me.dtDatumDO.Size = New System.Drawing.Size(100, 21)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(480, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Filter:"
        Me.txtFilter.Location = New System.Drawing.Point(524, 5)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(200, 21)
        Me.pnlDatumInterval.Controls.Add(Me.Label6)
        Me.pnlDatumInterval.Controls.Add(Me.cboVrstaDatuma)
        Me.pnlDatumInterval.Controls.Add(Me.Label5)
        Me.pnlDatumInterval.Controls.Add(Me.dtDatumOD)
        Me.pnlDatumInterval.Controls.Add(Me.Label4)
        Me.pnlDatumInterval.Controls.Add(Me.dtDatumDO)
        Me.pnlDatumInterval.Controls.Add(Me.Label2)
        Me.pnlDatumInterval.Controls.Add(Me.txtFilter)
        Me.pnlDatumInterval.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDatumInterval.Name = "pnlDatumInterval"
        Me.pnlDatumInterval.Size = New System.Drawing.Size(800, 32)
        '
        'dtgvDokumentacija
        '
        Me.dtgvDokumentacija.AllowUserToAddRows = False
        Me.dtgvDokumentacija.AllowUserToDeleteRows = False
        Me.dtgvDokumentacija.AutoGenerateColumns = False
        Me.dtgvDokumentacija.ContextMenuStrip = Me.cmnuGlavna
        Me.dtgvDokumentacija.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgvDokumentacija.Name = "dtgvDokumentacija"
        Me.dtgvDokumentacija.ReadOnly = True
        Me.dtgvDokumentacija.RowHeadersVisible = False
        Me.dtgvDokumentacija.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.colTipDokumenta.Name = "colTipDokumenta"
        Me.colTipDokumenta.HeaderText = ""
        Me.colTipDokumenta.Width = 24
        Me.colEPD.Name = "colEPD"
        Me.colEPD.HeaderText = "EPD"
        Me.colEPD.Width = 30
        Me.colNapomena.Name = "colNapomena"
        Me.colNapomena.HeaderText = ""
        Me.colNapomena.Width = 24
        Me.colSP.Name = "colSP"
        Me.colSP.HeaderText = "SP"
        Me.colSP.Width = 30
        Me.colBrojDokumenta.Name = "colBrojDokumenta"
        Me.colBrojDokumenta.DataPropertyName = "BrojDokumenta"
        Me.colBrojDokumenta.HeaderText = "Broj dokumenta"
        Me.colBrojDokumenta.Width = 110
        Me.colPozicija.Name = "colPozicija"
        Me.colPozicija.DataPropertyName = "Pozicija"
        Me.colPozicija.HeaderText = "Pozicija"
        Me.colPozicija.Width = 70
        Me.colOpis.Name = "colOpis"
        Me.colOpis.DataPropertyName = "Opis"
        Me.colOpis.HeaderText = "Opis"
        Me.colOpis.Width = 160
        Me.colPrimalac.Name = "colPrimalac"
        Me.colPrimalac.DataPropertyName = "Primalac"
        Me.colPrimalac.HeaderText = "Primalac"
        Me.colPrimalac.Width = 140
        Me.colPosiljalac.Name = "colPosiljalac"
        Me.colPosiljalac.DataPropertyName = "Posiljalac"
        Me.colPosiljalac.HeaderText = "Pošiljalac"
        Me.colPosiljalac.Width = 140
        Me.colBrojNaimenovanja.Name = "colBrojNaimenovanja"
        Me.colBrojNaimenovanja.DataPropertyName = "BrojNaimenovanja"
        Me.colBrojNaimenovanja.HeaderText = "Br. naim."
        Me.colBrojNaimenovanja.Width = 50
        Me.colDatum.Name = "colDatum"
        Me.colDatum.DataPropertyName = "Datum"
        Me.colDatum.HeaderText = "Datum"
        Me.colDatum.Width = 80
        Me.KolonaDatum2.Name = "KolonaDatum2"
        Me.KolonaDatum2.DataPropertyName = "DatumIzmene"
        Me.KolonaDatum2.HeaderText = "Izmenjen"
        Me.KolonaDatum2.Width = 80
        Me.colSifraPosla.Name = "colSifraPosla"
        Me.colSifraPosla.DataPropertyName = "SifraPosla"
        Me.colSifraPosla.HeaderText = "Posao"
        Me.colSifraPosla.Width = 50
        Me.colOrgJed.Name = "colOrgJed"
        Me.colOrgJed.DataPropertyName = "OrgJed"
        Me.colOrgJed.HeaderText = "Org. jed."
        Me.colOrgJed.Width = 60
        Me.colKorisnik.Name = "colKorisnik"
        Me.colKorisnik.DataPropertyName = "Korisnik"
        Me.colKorisnik.HeaderText = "Korisnik"
        Me.colKorisnik.Width = 90
        Me.colCarinskaOznaka.Name = "colCarinskaOznaka"
        Me.colCarinskaOznaka.DataPropertyName = "CarinskaOznaka"
        Me.colCarinskaOznaka.HeaderText = "Carinska oznaka"
        Me.colCarinskaOznaka.Width = 110
        Me.colCI.Name = "colCI"
        Me.colCI.DataPropertyName = "CI"
        Me.colCI.HeaderText = "CI"
        Me.colCI.Width = 60
        Me.colCGT.Name = "colCGT"
        Me.colCGT.HeaderText = "CGT"
        Me.colCGT.Width = 30
        Me.colKCStatus.Name = "colKCStatus"
        Me.colKCStatus.HeaderText = "KC"
        Me.colKCStatus.Width = 30
        Me.colKCDatum.Name = "colKCDatum"
        Me.colKCDatum.DataPropertyName = "KCDatum"
        Me.colKCDatum.HeaderText = "Datum KC"
        Me.colKCDatum.Width = 80
        Me.colNAP.Name = "colNAP"
        Me.colNAP.HeaderText = "NAP"
        Me.colNAP.Width = 30
        Me.colNAPStatus.Name = "colNAPStatus"
        Me.colNAPStatus.DataPropertyName = "NAPStatus"
        Me.colNAPStatus.HeaderText = "NAP status"
        Me.colNAPStatus.Width = 70
        Me.colNAPPoruka.Name = "colNAPPoruka"
        Me.colNAPPoruka.DataPropertyName = "NAPPoruka"
        Me.colNAPPoruka.HeaderText = "NAP poruka"
        Me.colNAPPoruka.Width = 140
        Me.colNAPBrojKontrolnik.Name = "colNAPBrojKontrolnik"
        Me.colNAPBrojKontrolnik.DataPropertyName = "NAPBrojKontrolnik"
        Me.colNAPBrojKontrolnik.HeaderText = "NAP kontrolnik"
        Me.colNAPBrojKontrolnik.Width = 100
        Me.colNAPDatumKontrole.Name = "colNAPDatumKontrole"
        Me.colNAPDatumKontrole.DataPropertyName = "NAPDatumKontrole"
        Me.colNAPDatumKontrole.HeaderText = "Datum kontrole"
        Me.colNAPDatumKontrole.Width = 90
        Me.colDatumKontrolnik.Name = "colDatumKontrolnik"
        Me.colDatumKontrolnik.DataPropertyName = "DatumKontrolnik"
        Me.colDatumKontrolnik.HeaderText = "Datum kontrolnika"
        Me.colDatumKontrolnik.Width = 90
        Me.colDatumSlanjaPoruke.Name = "colDatumSlanjaPoruke"
        Me.colDatumSlanjaPoruke.DataPropertyName = "DatumSlanjaPoruke"
        Me.colDatumSlanjaPoruke.HeaderText = "Slanje poruke"
        Me.colDatumSlanjaPoruke.Width = 90
        Me.colDatumPollingPoruke.Name = "colDatumPollingPoruke"
        Me.colDatumPollingPoruke.DataPropertyName = "DatumPollingPoruke"
        Me.colDatumPollingPoruke.HeaderText = "Preuzimanje poruke"
        Me.colDatumPollingPoruke.Width = 90
        Me.colNazivFormulara.Name = "colNazivFormulara"
        Me.colNazivFormulara.DataPropertyName = "NazivFormulara"
        Me.colNazivFormulara.HeaderText = "Naziv formulara"
        Me.colNazivFormulara.Width = 300
        Me.colNazivPropisa.Name = "colNazivPropisa"
        Me.colNazivPropisa.DataPropertyName = "NazivPropisa"
        Me.colNazivPropisa.HeaderText = "Naziv propisa"
        Me.colNazivPropisa.Width = 300
        Me.colVrstaPropisaID.Name = "colVrstaPropisaID"
        Me.colVrstaPropisaID.DataPropertyName = "VrstaPropisaID"
        Me.colVrstaPropisaID.HeaderText = "Vrsta"
        Me.colVrstaPropisaID.Width = 50
        Me.colDatumOD.Name = "colDatumOD"
        Me.colDatumOD.DataPropertyName = "DatumOD"
        Me.colDatumOD.HeaderText = "Važi od"
        Me.colDatumOD.Width = 80
        Me.colDatumDO.Name = "colDatumDO"
        Me.colDatumDO.DataPropertyName = "DatumDO"
        Me.colDatumDO.HeaderText = "Važi do"
        Me.colDatumDO.Width = 80
        Me.colDatumIzmene.Name = "colDatumIzmene"
        Me.colDatumIzmene.DataPropertyName = "DatumIzmene"
        Me.colDatumIzmene.HeaderText = "Izmenjen"
        Me.colDatumIzmene.Width = 80
        Me.colTipPropisa.Name = "colTipPropisa"
        Me.colTipPropisa.DataPropertyName = "TipPropisa"
        Me.colTipPropisa.HeaderText = "Tip"
        Me.colTipPropisa.Width = 60
        Me.colSpecStatus.Name = "colSpecStatus"
        Me.colSpecStatus.HeaderText = ""
        Me.colSpecStatus.Width = 24
        Me.colSpecTip.Name = "colSpecTip"
        Me.colSpecTip.HeaderText = ""
        Me.colSpecTip.Width = 24
        Me.colSpecBroj.Name = "colSpecBroj"
        Me.colSpecBroj.DataPropertyName = "NalogID"
        Me.colSpecBroj.HeaderText = "Broj"
        Me.colSpecBroj.Width = 100
        Me.colSpecFirma.Name = "colSpecFirma"
        Me.colSpecFirma.DataPropertyName = "NazivFirme"
        Me.colSpecFirma.HeaderText = "Firma"
        Me.colSpecFirma.Width = 180
        Me.colSpecPIB.Name = "colSpecPIB"
        Me.colSpecPIB.DataPropertyName = "PIB"
        Me.colSpecPIB.HeaderText = "PIB"
        Me.colSpecPIB.Width = 90
        Me.colSpecPozicija.Name = "colSpecPozicija"
        Me.colSpecPozicija.DataPropertyName = "Pozicija"
        Me.colSpecPozicija.HeaderText = "Pozicija"
        Me.colSpecPozicija.Width = 70
        Me.colSpecJCI.Name = "colSpecJCI"
        Me.colSpecJCI.DataPropertyName = "BrojJCI"
        Me.colSpecJCI.HeaderText = "JCI"
        Me.colSpecJCI.Width = 100
        Me.colSpecDatum.Name = "colSpecDatum"
        Me.colSpecDatum.DataPropertyName = "Datum"
        Me.colSpecDatum.HeaderText = "Datum"
        Me.colSpecDatum.Width = 80
        Me.colNalogSSERPStatus.Name = "colNalogSSERPStatus"
        Me.colNalogSSERPStatus.HeaderText = "ERP"
        Me.colNalogSSERPStatus.Width = 30
        Me.colNalogSSStatus.Name = "colNalogSSStatus"
        Me.colNalogSSStatus.HeaderText = ""
        Me.colNalogSSStatus.Width = 24
        Me.colNalogSSAzuriran.Name = "colNalogSSAzuriran"
        Me.colNalogSSAzuriran.HeaderText = ""
        Me.colNalogSSAzuriran.Width = 24
        Me.colNalogSSTip.Name = "colNalogSSTip"
        Me.colNalogSSTip.HeaderText = ""
        Me.colNalogSSTip.Width = 24
        Me.colNalogSSVrsta.Name = "colNalogSSVrsta"
        Me.colNalogSSVrsta.DataPropertyName = "Vrsta"
        Me.colNalogSSVrsta.HeaderText = "Vrsta"
        Me.colNalogSSVrsta.Width = 155
        Me.colNalogSSBroj.Name = "colNalogSSBroj"
        Me.colNalogSSBroj.DataPropertyName = "BrojNaloga"
        Me.colNalogSSBroj.HeaderText = "Broj naloga"
        Me.colNalogSSBroj.Width = 100
        Me.colNalogSSOJ.Name = "colNalogSSOJ"
        Me.colNalogSSOJ.DataPropertyName = "OJKom"
        Me.colNalogSSOJ.HeaderText = "Org. jed."
        Me.colNalogSSOJ.Width = 60
        Me.colNalogSSOpis.Name = "colNalogSSOpis"
        Me.colNalogSSOpis.DataPropertyName = "Opis"
        Me.colNalogSSOpis.HeaderText = "Opis"
        Me.colNalogSSOpis.Width = 180
        Me.colNalogSSPozicija.Name = "colNalogSSPozicija"
        Me.colNalogSSPozicija.DataPropertyName = "Pozicija"
        Me.colNalogSSPozicija.HeaderText = "Pozicija"
        Me.colNalogSSPozicija.Width = 70
        Me.colNalogSSImaPrimedbuCar.Name = "colNalogSSImaPrimedbuCar"
        Me.colNalogSSImaPrimedbuCar.HeaderText = "Pr. car."
        Me.colNalogSSImaPrimedbuCar.Width = 40
        Me.colNalogSSImaPrimedbuIzvr.Name = "colNalogSSImaPrimedbuIzvr"
        Me.colNalogSSImaPrimedbuIzvr.HeaderText = "Pr. izv."
        Me.colNalogSSImaPrimedbuIzvr.Width = 40
        Me.colNalogSSImaSpec.Name = "colNalogSSImaSpec"
        Me.colNalogSSImaSpec.HeaderText = "Spec."
        Me.colNalogSSImaSpec.Width = 40
        Me.colNalogSSDatum1.Name = "colNalogSSDatum1"
        Me.colNalogSSDatum1.DataPropertyName = "DatumKreiranja"
        Me.colNalogSSDatum1.HeaderText = "Datum"
        Me.colNalogSSDatum1.Width = 80
        Me.colNalogSSKomReferent.Name = "colNalogSSKomReferent"
        Me.colNalogSSKomReferent.DataPropertyName = "ReferentKomIme"
        Me.colNalogSSKomReferent.HeaderText = "Kom. referent"
        Me.colNalogSSKomReferent.Width = 120
        Me.dtgvDokumentacija.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTipDokumenta, Me.colEPD, Me.colNapomena, Me.colSP, Me.colBrojDokumenta, Me.colPozicija, Me.colOpis, Me.colPrimalac, Me.colPosiljalac, Me.colBrojNaimenovanja, Me.colDatum, Me.KolonaDatum2, Me.colSifraPosla, Me.colOrgJed, Me.colKorisnik, Me.colCarinskaOznaka, Me.colCI, Me.colCGT, Me.colKCStatus, Me.colKCDatum, Me.colNAP, Me.colNAPStatus, Me.colNAPPoruka, Me.colNAPBrojKontrolnik, Me.colNAPDatumKontrole, Me.colDatumKontrolnik, Me.colDatumSlanjaPoruke, Me.colDatumPollingPoruke})
        '
        'dtgvNAPPoruke (kartica NAP poruke izabranog dokumenta)
        '
        Me.dtgvNAPPoruke.AllowUserToAddRows = False
        Me.dtgvNAPPoruke.AllowUserToDeleteRows = False
        Me.dtgvNAPPoruke.AutoGenerateColumns = False
        Me.dtgvNAPPoruke.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgvNAPPoruke.Name = "dtgvNAPPoruke"
        Me.dtgvNAPPoruke.ReadOnly = True
        Me.dtgvNAPPoruke.RowHeadersVisible = False
        Me.dtgvNAPPoruke.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.colNAPSifraPoruke.Name = "colNAPSifraPoruke"
        Me.colNAPSifraPoruke.DataPropertyName = "SifraPoruke"
        Me.colNAPSifraPoruke.HeaderText = "Šifra poruke"
        Me.colNAPSifraPoruke.Width = 80
        Me.colNAPOperacija.Name = "colNAPOperacija"
        Me.colNAPOperacija.DataPropertyName = "Operacija"
        Me.colNAPOperacija.HeaderText = "Operacija"
        Me.colNAPOperacija.Width = 90
        Me.colNAPRezultat.Name = "colNAPRezultat"
        Me.colNAPRezultat.DataPropertyName = "Rezultat"
        Me.colNAPRezultat.HeaderText = "Rezultat"
        Me.colNAPRezultat.Width = 80
        Me.colNAPOpis.Name = "colNAPOpis"
        Me.colNAPOpis.DataPropertyName = "Opis"
        Me.colNAPOpis.HeaderText = "Opis"
        Me.colNAPOpis.Width = 300
        Me.colNAPDatumKreiranja.Name = "colNAPDatumKreiranja"
        Me.colNAPDatumKreiranja.DataPropertyName = "DatumKreiranja"
        Me.colNAPDatumKreiranja.HeaderText = "Kreirana"
        Me.colNAPDatumKreiranja.Width = 110
        Me.colNAPDatumPreuzimanja.Name = "colNAPDatumPreuzimanja"
        Me.colNAPDatumPreuzimanja.DataPropertyName = "DatumPreuzimanja"
        Me.colNAPDatumPreuzimanja.HeaderText = "Preuzeta"
        Me.colNAPDatumPreuzimanja.Width = 110
        Me.colNAPIDPoruke.Name = "colNAPIDPoruke"
        Me.colNAPIDPoruke.DataPropertyName = "IDPoruke"
        Me.colNAPIDPoruke.HeaderText = "ID poruke"
        Me.colNAPIDPoruke.Width = 200
        Me.dtgvNAPPoruke.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNAPSifraPoruke, Me.colNAPOperacija, Me.colNAPRezultat, Me.colNAPOpis, Me.colNAPDatumKreiranja, Me.colNAPDatumPreuzimanja, Me.colNAPIDPoruke})
        Me.tabPoruke.Controls.Add(Me.dtgvNAPPoruke)
        Me.tabPoruke.Name = "tabPoruke"
        Me.tabPoruke.Text = "NAP poruke"
        Me.tabPregled.Controls.Add(Me.tabPoruke)
        Me.tabPregled.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPregled.Name = "tabPregled"
        '
        'SplitContainer1: lista dokumenata gore, poruke dole
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer1.Panel1.Controls.Add(Me.dtgvDokumentacija)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tabPregled)
        Me.SplitContainer1.Size = New System.Drawing.Size(800, 560)
        Me.SplitContainer1.SplitterDistance = 420
        '
        'pnlNoseci
        '
        Me.pnlNoseci.Controls.Add(Me.SplitContainer1)
        Me.pnlNoseci.Controls.Add(Me.pnlDatumInterval)
        Me.pnlNoseci.Controls.Add(Me.pnlNaslov)
        Me.pnlNoseci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNoseci.Name = "pnlNoseci"
        '
        'timerBrKopija
        '
        Me.timerBrKopija.Interval = 60000
        '
        'frmPregled
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1016, 700)
        Me.Controls.Add(Me.pnlNoseci)
        Me.Controls.Add(Me.SplitterVerical)
        Me.Controls.Add(Me.otbGlavna)
        Me.Controls.Add(Me.tlbPregled)
        Me.Controls.Add(Me.mnuGlavna)
        Me.Controls.Add(Me.stsGlavna)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.mnuGlavna
        Me.Name = "frmPregled"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LOGISTIC MANAGER 2007"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
