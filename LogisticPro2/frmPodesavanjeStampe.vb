Imports Logistic.Controls
Imports Logistic.General
Imports Logistic.User
Imports Logistic.Documents
Partial Public Class frmPodesavanjeStampe
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPodesavanjeStampe))
        Me.tlbPodesavanjeStampe = New Logistic.Controls.ToolBarEx()
        Me.cmdSnimi = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdNovi = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdBrisi = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdStandard = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdKorisnik = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator4 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdImport = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdExport = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator1 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdStampaj = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator2 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdFont = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdTekstLevo = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdTekstDesno = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdTekstCentar = New Logistic.Controls.ToolbarButtonEx()
        Me.Spearator4 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdLevo = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdDesno = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdGore = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdDole = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdSirina = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdVisina = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdDimenzije = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator3 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdOznaciSve = New Logistic.Controls.ToolbarButtonEx()
        Me.ilstToolBar = New System.Windows.Forms.ImageList(Me.components)
        Me.tabPodesavanjeStampa = New System.Windows.Forms.TabControl()
        Me.tpgTabela = New System.Windows.Forms.TabPage()
        Me.pnlDonji = New System.Windows.Forms.Panel()
        Me.hdrRubrike = New Logistic.Controls.HeaderEx()
        Me.dtgPoljaStampa = New Logistic.Controls.DataGridEx()
        Me.SplitterEx1 = New Logistic.Controls.SplitterEx()
        Me.pnlGornji = New System.Windows.Forms.Panel()
        Me.hdrPodesavanja = New Logistic.Controls.HeaderEx()
        Me.dtgPodesavanja = New Logistic.Controls.DataGridEx()
        Me.tpgVizuelnoPodesavanje = New System.Windows.Forms.TabPage()
        Me.pnlStatus = New System.Windows.Forms.Panel()
        Me.lblNaziv = New Logistic.Controls.LabelEx()
        Me.lblPozicija = New Logistic.Controls.LabelEx()
        Me.LabelEx1 = New Logistic.Controls.LabelEx()
        Me.pnlPodloga = New System.Windows.Forms.Panel()
        Me.pnlVerticalRuler = New System.Windows.Forms.Panel()
        Me.VRuler = New Logistic.Controls.VerticalRuler()
        Me.editStampa = New Logistic.Controls.EditorSurface()
        Me.pnlRulerHorizontal = New System.Windows.Forms.Panel()
        Me.HRuler = New Logistic.Controls.HorizontalRuler()
        Me.cboObrazac = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Line4 = New Logistic.Controls.Line()
        Me.Line3 = New Logistic.Controls.Line()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.cboStampac = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tlbPodesavanjeStampe.SuspendLayout()
        Me.tabPodesavanjeStampa.SuspendLayout()
        Me.tpgTabela.SuspendLayout()
        Me.pnlDonji.SuspendLayout()
        CType(Me.dtgPoljaStampa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGornji.SuspendLayout()
        CType(Me.dtgPodesavanja, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpgVizuelnoPodesavanje.SuspendLayout()
        Me.pnlStatus.SuspendLayout()
        Me.pnlPodloga.SuspendLayout()
        Me.pnlVerticalRuler.SuspendLayout()
        Me.pnlRulerHorizontal.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlbPodesavanjeStampe
        '
        Me.tlbPodesavanjeStampe.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.tlbPodesavanjeStampe.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.cmdSnimi)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.cmdNovi)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.cmdBrisi)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.cmdStandard)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.cmdKorisnik)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.Separator4)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.cmdImport)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.cmdExport)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.Separator1)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.cmdStampaj)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.Separator2)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.cmdFont)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.cmdTekstLevo)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.cmdTekstDesno)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.cmdTekstCentar)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.Spearator4)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.cmdLevo)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.cmdDesno)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.cmdGore)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.cmdDole)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.cmdSirina)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.cmdVisina)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.cmdDimenzije)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.Separator3)
        Me.tlbPodesavanjeStampe.Buttons.Add(Me.cmdOznaciSve)
        Me.tlbPodesavanjeStampe.ButtonSize = New System.Drawing.Size(46, 56)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.cmdSnimi)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.cmdNovi)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.cmdBrisi)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.cmdStandard)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.cmdKorisnik)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.Separator4)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.cmdImport)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.cmdExport)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.Separator1)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.cmdStampaj)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.Separator2)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.cmdFont)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.cmdTekstLevo)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.cmdTekstDesno)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.cmdTekstCentar)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.Spearator4)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.cmdLevo)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.cmdDesno)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.cmdGore)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.cmdDole)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.cmdSirina)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.cmdVisina)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.cmdDimenzije)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.Separator3)
        Me.tlbPodesavanjeStampe.Controls.Add(Me.cmdOznaciSve)
        Me.tlbPodesavanjeStampe.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbPodesavanjeStampe.Image = Nothing
        Me.tlbPodesavanjeStampe.LineColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.tlbPodesavanjeStampe.LineColor2 = System.Drawing.Color.White
        Me.tlbPodesavanjeStampe.Location = New System.Drawing.Point(0, 0)
        Me.tlbPodesavanjeStampe.Name = "tlbPodesavanjeStampe"
        Me.tlbPodesavanjeStampe.Size = New System.Drawing.Size(782, 58)
        Me.tlbPodesavanjeStampe.TabIndex = 0
        '
        'cmdSnimi
        '
        Me.cmdSnimi.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdSnimi.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdSnimi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdSnimi.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdSnimi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSnimi.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdSnimi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdSnimi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdSnimi.ForeColor2 = System.Drawing.Color.White
        Me.cmdSnimi.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdSnimi.Icon = CType(resources.GetObject("cmdSnimi.Icon"), System.Drawing.Icon)
        Me.cmdSnimi.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdSnimi.Image = CType(resources.GetObject("cmdSnimi.Image"), System.Drawing.Image)
        Me.cmdSnimi.Location = New System.Drawing.Point(0, 0)
        Me.cmdSnimi.Name = "cmdSnimi"
        Me.cmdSnimi.Pushed = False
        Me.cmdSnimi.Size = New System.Drawing.Size(46, 56)
        Me.cmdSnimi.TabIndex = 0
        Me.cmdSnimi.TabStop = False
        Me.cmdSnimi.Text = "Snimi"
        Me.TTip.SetToolTip(Me.cmdSnimi, "Snimi podešvanja.")
        '
        'cmdNovi
        '
        Me.cmdNovi.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdNovi.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdNovi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdNovi.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdNovi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdNovi.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdNovi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdNovi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdNovi.ForeColor2 = System.Drawing.Color.White
        Me.cmdNovi.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdNovi.Icon = CType(resources.GetObject("cmdNovi.Icon"), System.Drawing.Icon)
        Me.cmdNovi.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdNovi.Image = CType(resources.GetObject("cmdNovi.Image"), System.Drawing.Image)
        Me.cmdNovi.Location = New System.Drawing.Point(46, 0)
        Me.cmdNovi.Name = "cmdNovi"
        Me.cmdNovi.Pushed = False
        Me.cmdNovi.Size = New System.Drawing.Size(46, 56)
        Me.cmdNovi.TabIndex = 1
        Me.cmdNovi.TabStop = False
        Me.cmdNovi.Text = "Novi"
        Me.TTip.SetToolTip(Me.cmdNovi, "Dodaj novo podešvanje za obrazac.")
        '
        'cmdBrisi
        '
        Me.cmdBrisi.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdBrisi.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdBrisi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdBrisi.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdBrisi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBrisi.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdBrisi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdBrisi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdBrisi.ForeColor2 = System.Drawing.Color.White
        Me.cmdBrisi.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdBrisi.Icon = CType(resources.GetObject("cmdBrisi.Icon"), System.Drawing.Icon)
        Me.cmdBrisi.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdBrisi.Image = CType(resources.GetObject("cmdBrisi.Image"), System.Drawing.Image)
        Me.cmdBrisi.Location = New System.Drawing.Point(92, 0)
        Me.cmdBrisi.Name = "cmdBrisi"
        Me.cmdBrisi.Pushed = False
        Me.cmdBrisi.Size = New System.Drawing.Size(46, 56)
        Me.cmdBrisi.TabIndex = 2
        Me.cmdBrisi.TabStop = False
        Me.cmdBrisi.Text = "Briši"
        Me.TTip.SetToolTip(Me.cmdBrisi, "Obriši označeno podešavanje.")
        '
        'cmdStandard
        '
        Me.cmdStandard.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdStandard.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdStandard.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdStandard.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdStandard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdStandard.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdStandard.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdStandard.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdStandard.ForeColor2 = System.Drawing.Color.White
        Me.cmdStandard.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdStandard.Icon = CType(resources.GetObject("cmdStandard.Icon"), System.Drawing.Icon)
        Me.cmdStandard.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdStandard.Image = CType(resources.GetObject("cmdStandard.Image"), System.Drawing.Image)
        Me.cmdStandard.Location = New System.Drawing.Point(138, 0)
        Me.cmdStandard.Name = "cmdStandard"
        Me.cmdStandard.Pushed = False
        Me.cmdStandard.Size = New System.Drawing.Size(46, 56)
        Me.cmdStandard.TabIndex = 3
        Me.cmdStandard.TabStop = False
        Me.cmdStandard.Text = "Standard"
        Me.TTip.SetToolTip(Me.cmdStandard, "Označi podešavanje kao standardno za izabrani obrazac.")
        '
        'cmdKorisnik
        '
        Me.cmdKorisnik.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdKorisnik.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdKorisnik.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdKorisnik.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdKorisnik.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdKorisnik.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdKorisnik.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdKorisnik.ForeColor2 = System.Drawing.Color.White
        Me.cmdKorisnik.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdKorisnik.Icon = Nothing
        Me.cmdKorisnik.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdKorisnik.Image = CType(resources.GetObject("cmdKorisnik.Image"), System.Drawing.Image)
        Me.cmdKorisnik.Location = New System.Drawing.Point(184, 0)
        Me.cmdKorisnik.Name = "cmdKorisnik"
        Me.cmdKorisnik.Pushed = False
        Me.cmdKorisnik.Size = New System.Drawing.Size(46, 56)
        Me.cmdKorisnik.TabIndex = 24
        Me.cmdKorisnik.TabStop = False
        Me.cmdKorisnik.Text = "Korisnik"
        Me.TTip.SetToolTip(Me.cmdKorisnik, "Povezivanje korisnika sa podešvanjem štampe")
        '
        'Separator4
        '
        Me.Separator4.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.Separator4.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.Separator4.BorderColor = System.Drawing.Color.LightSlateGray
        Me.Separator4.ClickColor = System.Drawing.Color.White
        Me.Separator4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Separator4.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator4.ForeColor2 = System.Drawing.Color.Empty
        Me.Separator4.HoverColor = System.Drawing.Color.Empty
        Me.Separator4.Icon = Nothing
        Me.Separator4.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator4.Image = Nothing
        Me.Separator4.Location = New System.Drawing.Point(230, 0)
        Me.Separator4.Name = "Separator4"
        Me.Separator4.Pushed = False
        Me.Separator4.Size = New System.Drawing.Size(4, 56)
        Me.Separator4.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator4.TabIndex = 19
        Me.Separator4.TabStop = False
        Me.Separator4.Text = "ToolbarButtonEx1"
        '
        'cmdImport
        '
        Me.cmdImport.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdImport.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdImport.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdImport.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdImport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdImport.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdImport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdImport.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdImport.ForeColor2 = System.Drawing.Color.White
        Me.cmdImport.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdImport.Icon = Nothing
        Me.cmdImport.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdImport.Image = CType(resources.GetObject("cmdImport.Image"), System.Drawing.Image)
        Me.cmdImport.Location = New System.Drawing.Point(234, 0)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.Pushed = False
        Me.cmdImport.Size = New System.Drawing.Size(46, 56)
        Me.cmdImport.TabIndex = 18
        Me.cmdImport.TabStop = False
        Me.cmdImport.Text = "Import"
        Me.TTip.SetToolTip(Me.cmdImport, "Importuj podešavanja iz fajla.")
        '
        'cmdExport
        '
        Me.cmdExport.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdExport.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdExport.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdExport.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdExport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdExport.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdExport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdExport.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdExport.ForeColor2 = System.Drawing.Color.White
        Me.cmdExport.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdExport.Icon = Nothing
        Me.cmdExport.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdExport.Image = CType(resources.GetObject("cmdExport.Image"), System.Drawing.Image)
        Me.cmdExport.Location = New System.Drawing.Point(280, 0)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Pushed = False
        Me.cmdExport.Size = New System.Drawing.Size(46, 56)
        Me.cmdExport.TabIndex = 17
        Me.cmdExport.TabStop = False
        Me.cmdExport.Text = "Export"
        Me.TTip.SetToolTip(Me.cmdExport, "Eksportuj podešavanja u fajl.")
        '
        'Separator1
        '
        Me.Separator1.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.Separator1.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.Separator1.BorderColor = System.Drawing.Color.LightSlateGray
        Me.Separator1.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.Separator1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Separator1.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Separator1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Separator1.ForeColor2 = System.Drawing.Color.White
        Me.Separator1.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.Separator1.Icon = Nothing
        Me.Separator1.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator1.Image = Nothing
        Me.Separator1.Location = New System.Drawing.Point(326, 0)
        Me.Separator1.Name = "Separator1"
        Me.Separator1.Pushed = False
        Me.Separator1.Size = New System.Drawing.Size(4, 56)
        Me.Separator1.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator1.TabIndex = 13
        Me.Separator1.TabStop = False
        Me.Separator1.Text = "ToolbarButtonEx1"
        '
        'cmdStampaj
        '
        Me.cmdStampaj.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdStampaj.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdStampaj.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdStampaj.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdStampaj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdStampaj.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdStampaj.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdStampaj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdStampaj.ForeColor2 = System.Drawing.Color.White
        Me.cmdStampaj.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdStampaj.Icon = CType(resources.GetObject("cmdStampaj.Icon"), System.Drawing.Icon)
        Me.cmdStampaj.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdStampaj.Image = CType(resources.GetObject("cmdStampaj.Image"), System.Drawing.Image)
        Me.cmdStampaj.Location = New System.Drawing.Point(330, 0)
        Me.cmdStampaj.Name = "cmdStampaj"
        Me.cmdStampaj.Pushed = False
        Me.cmdStampaj.Size = New System.Drawing.Size(46, 56)
        Me.cmdStampaj.TabIndex = 4
        Me.cmdStampaj.TabStop = False
        Me.cmdStampaj.Text = "Štampaj"
        Me.TTip.SetToolTip(Me.cmdStampaj, "Štampaj test stranicu.")
        '
        'Separator2
        '
        Me.Separator2.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.Separator2.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.Separator2.BorderColor = System.Drawing.Color.LightSlateGray
        Me.Separator2.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.Separator2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Separator2.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Separator2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Separator2.ForeColor2 = System.Drawing.Color.White
        Me.Separator2.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.Separator2.Icon = Nothing
        Me.Separator2.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator2.Image = Nothing
        Me.Separator2.Location = New System.Drawing.Point(376, 0)
        Me.Separator2.Name = "Separator2"
        Me.Separator2.Pushed = False
        Me.Separator2.Size = New System.Drawing.Size(4, 56)
        Me.Separator2.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator2.TabIndex = 14
        Me.Separator2.TabStop = False
        Me.Separator2.Text = "ToolbarButtonEx1"
        '
        'cmdFont
        '
        Me.cmdFont.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdFont.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdFont.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdFont.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdFont.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdFont.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdFont.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdFont.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdFont.ForeColor2 = System.Drawing.Color.White
        Me.cmdFont.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdFont.Icon = CType(resources.GetObject("cmdFont.Icon"), System.Drawing.Icon)
        Me.cmdFont.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdFont.Image = CType(resources.GetObject("cmdFont.Image"), System.Drawing.Image)
        Me.cmdFont.Location = New System.Drawing.Point(380, 0)
        Me.cmdFont.Name = "cmdFont"
        Me.cmdFont.Pushed = False
        Me.cmdFont.Size = New System.Drawing.Size(46, 56)
        Me.cmdFont.TabIndex = 5
        Me.cmdFont.TabStop = False
        Me.cmdFont.Text = "Font"
        Me.TTip.SetToolTip(Me.cmdFont, "Izaberi font za polje.")
        '
        'cmdTekstLevo
        '
        Me.cmdTekstLevo.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdTekstLevo.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdTekstLevo.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdTekstLevo.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdTekstLevo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdTekstLevo.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdTekstLevo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdTekstLevo.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdTekstLevo.ForeColor2 = System.Drawing.Color.White
        Me.cmdTekstLevo.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdTekstLevo.Icon = Nothing
        Me.cmdTekstLevo.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdTekstLevo.Image = CType(resources.GetObject("cmdTekstLevo.Image"), System.Drawing.Image)
        Me.cmdTekstLevo.Location = New System.Drawing.Point(426, 0)
        Me.cmdTekstLevo.Name = "cmdTekstLevo"
        Me.cmdTekstLevo.Pushed = False
        Me.cmdTekstLevo.Size = New System.Drawing.Size(46, 56)
        Me.cmdTekstLevo.TabIndex = 20
        Me.cmdTekstLevo.TabStop = False
        Me.cmdTekstLevo.Text = "Ur.levo"
        Me.TTip.SetToolTip(Me.cmdTekstLevo, "Uravnaj tekst u levu stranu.")
        '
        'cmdTekstDesno
        '
        Me.cmdTekstDesno.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdTekstDesno.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdTekstDesno.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdTekstDesno.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdTekstDesno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdTekstDesno.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdTekstDesno.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdTekstDesno.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdTekstDesno.ForeColor2 = System.Drawing.Color.White
        Me.cmdTekstDesno.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdTekstDesno.Icon = Nothing
        Me.cmdTekstDesno.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdTekstDesno.Image = CType(resources.GetObject("cmdTekstDesno.Image"), System.Drawing.Image)
        Me.cmdTekstDesno.Location = New System.Drawing.Point(472, 0)
        Me.cmdTekstDesno.Name = "cmdTekstDesno"
        Me.cmdTekstDesno.Pushed = False
        Me.cmdTekstDesno.Size = New System.Drawing.Size(46, 56)
        Me.cmdTekstDesno.TabIndex = 21
        Me.cmdTekstDesno.TabStop = False
        Me.cmdTekstDesno.Text = "Ur.desn."
        Me.TTip.SetToolTip(Me.cmdTekstDesno, "Uravnaj tekst u desnu stranu.")
        '
        'cmdTekstCentar
        '
        Me.cmdTekstCentar.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdTekstCentar.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdTekstCentar.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdTekstCentar.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdTekstCentar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdTekstCentar.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdTekstCentar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdTekstCentar.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdTekstCentar.ForeColor2 = System.Drawing.Color.White
        Me.cmdTekstCentar.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdTekstCentar.Icon = Nothing
        Me.cmdTekstCentar.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdTekstCentar.Image = CType(resources.GetObject("cmdTekstCentar.Image"), System.Drawing.Image)
        Me.cmdTekstCentar.Location = New System.Drawing.Point(518, 0)
        Me.cmdTekstCentar.Name = "cmdTekstCentar"
        Me.cmdTekstCentar.Pushed = False
        Me.cmdTekstCentar.Size = New System.Drawing.Size(46, 56)
        Me.cmdTekstCentar.TabIndex = 22
        Me.cmdTekstCentar.TabStop = False
        Me.cmdTekstCentar.Text = "Ur.cent."
        Me.TTip.SetToolTip(Me.cmdTekstCentar, "Uravnaj tekst centralno.")
        '
        'Spearator4
        '
        Me.Spearator4.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.Spearator4.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.Spearator4.BorderColor = System.Drawing.Color.Empty
        Me.Spearator4.ClickColor = System.Drawing.Color.Empty
        Me.Spearator4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Spearator4.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Spearator4.ForeColor2 = System.Drawing.Color.Empty
        Me.Spearator4.HoverColor = System.Drawing.Color.Empty
        Me.Spearator4.Icon = Nothing
        Me.Spearator4.IconSize = New System.Drawing.Size(32, 32)
        Me.Spearator4.Image = Nothing
        Me.Spearator4.Location = New System.Drawing.Point(564, 0)
        Me.Spearator4.Name = "Spearator4"
        Me.Spearator4.Pushed = False
        Me.Spearator4.Size = New System.Drawing.Size(4, 56)
        Me.Spearator4.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Spearator4.TabIndex = 23
        Me.Spearator4.TabStop = False
        Me.Spearator4.Text = "ToolbarButtonEx1"
        '
        'cmdLevo
        '
        Me.cmdLevo.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdLevo.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdLevo.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdLevo.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdLevo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdLevo.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdLevo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdLevo.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdLevo.ForeColor2 = System.Drawing.Color.White
        Me.cmdLevo.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdLevo.Icon = CType(resources.GetObject("cmdLevo.Icon"), System.Drawing.Icon)
        Me.cmdLevo.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdLevo.Image = CType(resources.GetObject("cmdLevo.Image"), System.Drawing.Image)
        Me.cmdLevo.Location = New System.Drawing.Point(568, 0)
        Me.cmdLevo.Name = "cmdLevo"
        Me.cmdLevo.Pushed = False
        Me.cmdLevo.Size = New System.Drawing.Size(46, 56)
        Me.cmdLevo.TabIndex = 6
        Me.cmdLevo.TabStop = False
        Me.cmdLevo.Text = "Levo"
        Me.TTip.SetToolTip(Me.cmdLevo, "Uravnaj obeležena polja po levoj strani.")
        '
        'cmdDesno
        '
        Me.cmdDesno.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdDesno.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdDesno.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdDesno.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdDesno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDesno.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdDesno.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdDesno.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdDesno.ForeColor2 = System.Drawing.Color.White
        Me.cmdDesno.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdDesno.Icon = CType(resources.GetObject("cmdDesno.Icon"), System.Drawing.Icon)
        Me.cmdDesno.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdDesno.Image = CType(resources.GetObject("cmdDesno.Image"), System.Drawing.Image)
        Me.cmdDesno.Location = New System.Drawing.Point(614, 0)
        Me.cmdDesno.Name = "cmdDesno"
        Me.cmdDesno.Pushed = False
        Me.cmdDesno.Size = New System.Drawing.Size(46, 56)
        Me.cmdDesno.TabIndex = 7
        Me.cmdDesno.TabStop = False
        Me.cmdDesno.Text = "Desno"
        Me.TTip.SetToolTip(Me.cmdDesno, "Uravnaj obeležena polja po desnoj strani.")
        '
        'cmdGore
        '
        Me.cmdGore.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdGore.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdGore.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdGore.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdGore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdGore.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdGore.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdGore.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdGore.ForeColor2 = System.Drawing.Color.White
        Me.cmdGore.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdGore.Icon = CType(resources.GetObject("cmdGore.Icon"), System.Drawing.Icon)
        Me.cmdGore.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdGore.Image = CType(resources.GetObject("cmdGore.Image"), System.Drawing.Image)
        Me.cmdGore.Location = New System.Drawing.Point(660, 0)
        Me.cmdGore.Name = "cmdGore"
        Me.cmdGore.Pushed = False
        Me.cmdGore.Size = New System.Drawing.Size(46, 56)
        Me.cmdGore.TabIndex = 8
        Me.cmdGore.TabStop = False
        Me.cmdGore.Text = "Gore"
        Me.TTip.SetToolTip(Me.cmdGore, "Uravnaj obeležena polja po gornjoj ivici.")
        '
        'cmdDole
        '
        Me.cmdDole.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdDole.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdDole.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdDole.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdDole.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDole.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdDole.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdDole.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdDole.ForeColor2 = System.Drawing.Color.White
        Me.cmdDole.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdDole.Icon = CType(resources.GetObject("cmdDole.Icon"), System.Drawing.Icon)
        Me.cmdDole.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdDole.Image = CType(resources.GetObject("cmdDole.Image"), System.Drawing.Image)
        Me.cmdDole.Location = New System.Drawing.Point(706, 0)
        Me.cmdDole.Name = "cmdDole"
        Me.cmdDole.Pushed = False
        Me.cmdDole.Size = New System.Drawing.Size(46, 56)
        Me.cmdDole.TabIndex = 9
        Me.cmdDole.TabStop = False
        Me.cmdDole.Text = "Dole"
        Me.TTip.SetToolTip(Me.cmdDole, "Uravnaj obeležena polja prema donjij ivici.")
        '
        'cmdSirina
        '
        Me.cmdSirina.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdSirina.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdSirina.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdSirina.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdSirina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSirina.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdSirina.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdSirina.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdSirina.ForeColor2 = System.Drawing.Color.White
        Me.cmdSirina.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdSirina.Icon = CType(resources.GetObject("cmdSirina.Icon"), System.Drawing.Icon)
        Me.cmdSirina.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdSirina.Image = CType(resources.GetObject("cmdSirina.Image"), System.Drawing.Image)
        Me.cmdSirina.Location = New System.Drawing.Point(752, 0)
        Me.cmdSirina.Name = "cmdSirina"
        Me.cmdSirina.Pushed = False
        Me.cmdSirina.Size = New System.Drawing.Size(46, 56)
        Me.cmdSirina.TabIndex = 10
        Me.cmdSirina.TabStop = False
        Me.cmdSirina.Text = "Širina"
        Me.TTip.SetToolTip(Me.cmdSirina, "Izjednači širinu za sva označena polja.")
        '
        'cmdVisina
        '
        Me.cmdVisina.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdVisina.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdVisina.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdVisina.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdVisina.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdVisina.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdVisina.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdVisina.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdVisina.ForeColor2 = System.Drawing.Color.White
        Me.cmdVisina.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdVisina.Icon = CType(resources.GetObject("cmdVisina.Icon"), System.Drawing.Icon)
        Me.cmdVisina.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdVisina.Image = CType(resources.GetObject("cmdVisina.Image"), System.Drawing.Image)
        Me.cmdVisina.Location = New System.Drawing.Point(798, 0)
        Me.cmdVisina.Name = "cmdVisina"
        Me.cmdVisina.Pushed = False
        Me.cmdVisina.Size = New System.Drawing.Size(46, 56)
        Me.cmdVisina.TabIndex = 11
        Me.cmdVisina.TabStop = False
        Me.cmdVisina.Text = "Visina"
        Me.TTip.SetToolTip(Me.cmdVisina, "Izjednači visinu za sva označena polja.")
        '
        'cmdDimenzije
        '
        Me.cmdDimenzije.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdDimenzije.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdDimenzije.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdDimenzije.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdDimenzije.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDimenzije.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdDimenzije.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdDimenzije.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdDimenzije.ForeColor2 = System.Drawing.Color.White
        Me.cmdDimenzije.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdDimenzije.Icon = Nothing
        Me.cmdDimenzije.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdDimenzije.Image = CType(resources.GetObject("cmdDimenzije.Image"), System.Drawing.Image)
        Me.cmdDimenzije.Location = New System.Drawing.Point(844, 0)
        Me.cmdDimenzije.Name = "cmdDimenzije"
        Me.cmdDimenzije.Pushed = False
        Me.cmdDimenzije.Size = New System.Drawing.Size(46, 56)
        Me.cmdDimenzije.TabIndex = 12
        Me.cmdDimenzije.TabStop = False
        Me.cmdDimenzije.Text = "Dimenz."
        Me.TTip.SetToolTip(Me.cmdDimenzije, "Izjednači dimenzije svih označenih polja.")
        '
        'Separator3
        '
        Me.Separator3.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.Separator3.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.Separator3.BorderColor = System.Drawing.Color.Empty
        Me.Separator3.ClickColor = System.Drawing.Color.Empty
        Me.Separator3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Separator3.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator3.ForeColor2 = System.Drawing.Color.Empty
        Me.Separator3.HoverColor = System.Drawing.Color.Empty
        Me.Separator3.Icon = Nothing
        Me.Separator3.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator3.Image = Nothing
        Me.Separator3.Location = New System.Drawing.Point(890, 0)
        Me.Separator3.Name = "Separator3"
        Me.Separator3.Pushed = False
        Me.Separator3.Size = New System.Drawing.Size(4, 56)
        Me.Separator3.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator3.TabIndex = 15
        Me.Separator3.TabStop = False
        '
        'cmdOznaciSve
        '
        Me.cmdOznaciSve.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdOznaciSve.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdOznaciSve.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdOznaciSve.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdOznaciSve.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOznaciSve.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdOznaciSve.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdOznaciSve.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdOznaciSve.ForeColor2 = System.Drawing.Color.White
        Me.cmdOznaciSve.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdOznaciSve.Icon = Nothing
        Me.cmdOznaciSve.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdOznaciSve.Image = CType(resources.GetObject("cmdOznaciSve.Image"), System.Drawing.Image)
        Me.cmdOznaciSve.Location = New System.Drawing.Point(894, 0)
        Me.cmdOznaciSve.Name = "cmdOznaciSve"
        Me.cmdOznaciSve.Pushed = False
        Me.cmdOznaciSve.Size = New System.Drawing.Size(46, 56)
        Me.cmdOznaciSve.TabIndex = 16
        Me.cmdOznaciSve.TabStop = False
        Me.cmdOznaciSve.Text = "Ozn. sve"
        Me.TTip.SetToolTip(Me.cmdOznaciSve, "Označi sva polja za podešavanje.")
        '
        'ilstToolBar
        '
        Me.ilstToolBar.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilstToolBar.ImageSize = New System.Drawing.Size(24, 24)
        Me.ilstToolBar.TransparentColor = System.Drawing.Color.Transparent
        '
        'tabPodesavanjeStampa
        '
        Me.tabPodesavanjeStampa.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabPodesavanjeStampa.Controls.Add(Me.tpgTabela)
        Me.tabPodesavanjeStampa.Controls.Add(Me.tpgVizuelnoPodesavanje)
        Me.tabPodesavanjeStampa.HotTrack = True
        Me.tabPodesavanjeStampa.Location = New System.Drawing.Point(1, 90)
        Me.tabPodesavanjeStampa.Name = "tabPodesavanjeStampa"
        Me.tabPodesavanjeStampa.SelectedIndex = 0
        Me.tabPodesavanjeStampa.ShowToolTips = True
        Me.tabPodesavanjeStampa.Size = New System.Drawing.Size(780, 436)
        Me.tabPodesavanjeStampa.TabIndex = 14
        '
        'tpgTabela
        '
        Me.tpgTabela.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.tpgTabela.Controls.Add(Me.pnlDonji)
        Me.tpgTabela.Controls.Add(Me.SplitterEx1)
        Me.tpgTabela.Controls.Add(Me.pnlGornji)
        Me.tpgTabela.Location = New System.Drawing.Point(4, 23)
        Me.tpgTabela.Name = "tpgTabela"
        Me.tpgTabela.Size = New System.Drawing.Size(772, 409)
        Me.tpgTabela.TabIndex = 0
        Me.tpgTabela.Text = "TABELA RUBRIKA"
        Me.tpgTabela.ToolTipText = "Tabelarni prikaz rubrika obrasca."
        '
        'pnlDonji
        '
        Me.pnlDonji.Controls.Add(Me.hdrRubrike)
        Me.pnlDonji.Controls.Add(Me.dtgPoljaStampa)
        Me.pnlDonji.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDonji.Location = New System.Drawing.Point(0, 106)
        Me.pnlDonji.Name = "pnlDonji"
        Me.pnlDonji.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlDonji.Size = New System.Drawing.Size(772, 303)
        Me.pnlDonji.TabIndex = 6
        '
        'hdrRubrike
        '
        Me.hdrRubrike.Dock = System.Windows.Forms.DockStyle.Top
        Me.hdrRubrike.EndColor = System.Drawing.Color.FromArgb(3, 56, 148)
        Me.hdrRubrike.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.hdrRubrike.Location = New System.Drawing.Point(1, 1)
        Me.hdrRubrike.Name = "hdrRubrike"
        Me.hdrRubrike.Size = New System.Drawing.Size(770, 21)
        Me.hdrRubrike.StartColor = System.Drawing.Color.FromArgb(89, 135, 214)
        Me.hdrRubrike.TabIndex = 4
        Me.hdrRubrike.Title = "RUBRIKE ZA IZABRANO PODEŠAVANJE"
        '
        'dtgPoljaStampa
        '
        Me.dtgPoljaStampa.AllowNavigation = False
        Me.dtgPoljaStampa.AllowSorting = False
        Me.dtgPoljaStampa.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgPoljaStampa.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dtgPoljaStampa.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgPoljaStampa.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgPoljaStampa.CaptionVisible = False
        Me.dtgPoljaStampa.DataMember = ""
        Me.dtgPoljaStampa.FlatMode = True
        Me.dtgPoljaStampa.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgPoljaStampa.ForeColor = System.Drawing.Color.Black
        Me.dtgPoljaStampa.HeaderFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgPoljaStampa.HeaderForeColor = System.Drawing.Color.Silver
        Me.dtgPoljaStampa.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtgPoljaStampa.LinkColor = System.Drawing.Color.White
        Me.dtgPoljaStampa.Location = New System.Drawing.Point(1, 22)
        Me.dtgPoljaStampa.Name = "dtgPoljaStampa"
        Me.dtgPoljaStampa.ParentRowsVisible = False
        Me.dtgPoljaStampa.PreferredRowHeight = 20
        Me.dtgPoljaStampa.RowHeadersVisible = False
        Me.dtgPoljaStampa.RowHeaderWidth = 0
        Me.dtgPoljaStampa.Size = New System.Drawing.Size(770, 280)
        Me.dtgPoljaStampa.TabIndex = 3
        Me.dtgPoljaStampa.TabStop = False
        Me.TTip.SetToolTip(Me.dtgPoljaStampa, "Rubrike.")
        '
        'SplitterEx1
        '
        Me.SplitterEx1.BackgroundImage = CType(resources.GetObject("SplitterEx1.BackgroundImage"), System.Drawing.Image)
        Me.SplitterEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitterEx1.Location = New System.Drawing.Point(0, 96)
        Me.SplitterEx1.Name = "SplitterEx1"
        Me.SplitterEx1.Size = New System.Drawing.Size(772, 10)
        Me.SplitterEx1.TabIndex = 5
        Me.SplitterEx1.TabStop = False
        '
        'pnlGornji
        '
        Me.pnlGornji.Controls.Add(Me.hdrPodesavanja)
        Me.pnlGornji.Controls.Add(Me.dtgPodesavanja)
        Me.pnlGornji.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGornji.Location = New System.Drawing.Point(0, 0)
        Me.pnlGornji.Name = "pnlGornji"
        Me.pnlGornji.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlGornji.Size = New System.Drawing.Size(772, 96)
        Me.pnlGornji.TabIndex = 4
        '
        'hdrPodesavanja
        '
        Me.hdrPodesavanja.Dock = System.Windows.Forms.DockStyle.Top
        Me.hdrPodesavanja.EndColor = System.Drawing.Color.FromArgb(3, 56, 148)
        Me.hdrPodesavanja.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.hdrPodesavanja.Location = New System.Drawing.Point(1, 1)
        Me.hdrPodesavanja.Name = "hdrPodesavanja"
        Me.hdrPodesavanja.Size = New System.Drawing.Size(770, 21)
        Me.hdrPodesavanja.StartColor = System.Drawing.Color.FromArgb(89, 135, 214)
        Me.hdrPodesavanja.TabIndex = 4
        Me.hdrPodesavanja.Title = "PODEŠAVANJA ZA IZABRANI OBRAZAC"
        '
        'dtgPodesavanja
        '
        Me.dtgPodesavanja.AllowNavigation = False
        Me.dtgPodesavanja.AllowSorting = False
        Me.dtgPodesavanja.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgPodesavanja.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dtgPodesavanja.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgPodesavanja.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgPodesavanja.CaptionVisible = False
        Me.dtgPodesavanja.DataMember = ""
        Me.dtgPodesavanja.FlatMode = True
        Me.dtgPodesavanja.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgPodesavanja.ForeColor = System.Drawing.Color.Black
        Me.dtgPodesavanja.HeaderFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgPodesavanja.HeaderForeColor = System.Drawing.Color.Silver
        Me.dtgPodesavanja.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtgPodesavanja.LinkColor = System.Drawing.Color.White
        Me.dtgPodesavanja.Location = New System.Drawing.Point(1, 22)
        Me.dtgPodesavanja.Name = "dtgPodesavanja"
        Me.dtgPodesavanja.ParentRowsVisible = False
        Me.dtgPodesavanja.PreferredRowHeight = 20
        Me.dtgPodesavanja.RowHeadersVisible = False
        Me.dtgPodesavanja.RowHeaderWidth = 0
        Me.dtgPodesavanja.Size = New System.Drawing.Size(770, 74)
        Me.dtgPodesavanja.TabIndex = 3
        Me.dtgPodesavanja.TabStop = False
        Me.TTip.SetToolTip(Me.dtgPodesavanja, "Lista raspoloživih podešavanja za izabrani obrazac.")
        '
        'tpgVizuelnoPodesavanje
        '
        Me.tpgVizuelnoPodesavanje.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.tpgVizuelnoPodesavanje.Controls.Add(Me.pnlStatus)
        Me.tpgVizuelnoPodesavanje.Controls.Add(Me.pnlPodloga)
        Me.tpgVizuelnoPodesavanje.Controls.Add(Me.pnlRulerHorizontal)
        Me.tpgVizuelnoPodesavanje.Location = New System.Drawing.Point(4, 23)
        Me.tpgVizuelnoPodesavanje.Name = "tpgVizuelnoPodesavanje"
        Me.tpgVizuelnoPodesavanje.Size = New System.Drawing.Size(772, 409)
        Me.tpgVizuelnoPodesavanje.TabIndex = 1
        Me.tpgVizuelnoPodesavanje.Text = "VIZUELNI PRIKAZ"
        Me.tpgVizuelnoPodesavanje.ToolTipText = "Vizuelni prikaz rubrika obrasca."
        '
        'pnlStatus
        '
        Me.pnlStatus.Controls.Add(Me.lblNaziv)
        Me.pnlStatus.Controls.Add(Me.lblPozicija)
        Me.pnlStatus.Controls.Add(Me.LabelEx1)
        Me.pnlStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlStatus.Location = New System.Drawing.Point(0, 387)
        Me.pnlStatus.Name = "pnlStatus"
        Me.pnlStatus.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlStatus.Size = New System.Drawing.Size(772, 22)
        Me.pnlStatus.TabIndex = 4
        '
        'lblNaziv
        '
        Me.lblNaziv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNaziv.BackColor = System.Drawing.Color.Transparent
        Me.lblNaziv.BorderColor = System.Drawing.Color.SlateGray
        Me.lblNaziv.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNaziv.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblNaziv.Location = New System.Drawing.Point(749, 2)
        Me.lblNaziv.Name = "lblNaziv"
        Me.lblNaziv.Size = New System.Drawing.Size(60, 18)
        Me.lblNaziv.TabIndex = 4
        Me.lblNaziv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TTip.SetToolTip(Me.lblNaziv, "Naziv polja iznad koga ste postavili kursor.")
        '
        'lblPozicija
        '
        Me.lblPozicija.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPozicija.BackColor = System.Drawing.Color.Transparent
        Me.lblPozicija.BorderColor = System.Drawing.Color.SlateGray
        Me.lblPozicija.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPozicija.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblPozicija.Location = New System.Drawing.Point(362, 2)
        Me.lblPozicija.Name = "lblPozicija"
        Me.lblPozicija.Size = New System.Drawing.Size(385, 18)
        Me.lblPozicija.TabIndex = 3
        Me.lblPozicija.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TTip.SetToolTip(Me.lblPozicija, "Podaci označenom polju (pozicija, dimenzije...)")
        '
        'LabelEx1
        '
        Me.LabelEx1.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.LabelEx1.BorderColor = System.Drawing.Color.SlateGray
        Me.LabelEx1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelEx1.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabelEx1.Location = New System.Drawing.Point(2, 2)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(358, 18)
        Me.LabelEx1.TabIndex = 3
        Me.LabelEx1.Text = "Strelice - pomeranje polja  CTRL + Strelice - menjanje dimenzija polja"
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TTip.SetToolTip(Me.LabelEx1, "Kontrole za podešavanje dimenzija i pozicije polja.")
        '
        'pnlPodloga
        '
        Me.pnlPodloga.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlPodloga.AutoScroll = True
        Me.pnlPodloga.AutoScrollMargin = New System.Drawing.Size(0, 4)
        Me.pnlPodloga.BackColor = System.Drawing.Color.LightGray
        Me.pnlPodloga.Controls.Add(Me.pnlVerticalRuler)
        Me.pnlPodloga.Controls.Add(Me.editStampa)
        Me.pnlPodloga.Location = New System.Drawing.Point(0, 24)
        Me.pnlPodloga.Name = "pnlPodloga"
        Me.pnlPodloga.Size = New System.Drawing.Size(772, 359)
        Me.pnlPodloga.TabIndex = 1
        '
        'pnlVerticalRuler
        '
        Me.pnlVerticalRuler.BackColor = System.Drawing.Color.Lavender
        Me.pnlVerticalRuler.Controls.Add(Me.VRuler)
        Me.pnlVerticalRuler.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlVerticalRuler.ForeColor = System.Drawing.Color.DimGray
        Me.pnlVerticalRuler.Location = New System.Drawing.Point(0, 0)
        Me.pnlVerticalRuler.Name = "pnlVerticalRuler"
        Me.pnlVerticalRuler.Size = New System.Drawing.Size(24, 512)
        Me.pnlVerticalRuler.TabIndex = 2
        '
        'VRuler
        '
        Me.VRuler.BackColor = System.Drawing.Color.White
        Me.VRuler.ForeColor = System.Drawing.Color.DimGray
        Me.VRuler.Location = New System.Drawing.Point(2, 22)
        Me.VRuler.Name = "VRuler"
        Me.VRuler.Razmera = 0.9R
        Me.VRuler.Size = New System.Drawing.Size(20, 342)
        Me.VRuler.TabIndex = 1
        Me.VRuler.Text = "VerticalRuler1"
        '
        'editStampa
        '
        Me.editStampa.BackColor = System.Drawing.Color.White
        Me.editStampa.Location = New System.Drawing.Point(50, 32)
        Me.editStampa.Name = "editStampa"
        Me.editStampa.SelectedFieldInGroup = Nothing
        Me.editStampa.Size = New System.Drawing.Size(616, 476)
        Me.editStampa.TabIndex = 0
        '
        'pnlRulerHorizontal
        '
        Me.pnlRulerHorizontal.BackColor = System.Drawing.Color.Lavender
        Me.pnlRulerHorizontal.Controls.Add(Me.HRuler)
        Me.pnlRulerHorizontal.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRulerHorizontal.ForeColor = System.Drawing.Color.DimGray
        Me.pnlRulerHorizontal.Location = New System.Drawing.Point(0, 0)
        Me.pnlRulerHorizontal.Name = "pnlRulerHorizontal"
        Me.pnlRulerHorizontal.Size = New System.Drawing.Size(772, 24)
        Me.pnlRulerHorizontal.TabIndex = 1
        '
        'HRuler
        '
        Me.HRuler.BackColor = System.Drawing.Color.White
        Me.HRuler.ForeColor = System.Drawing.Color.DimGray
        Me.HRuler.Location = New System.Drawing.Point(50, 2)
        Me.HRuler.Name = "HRuler"
        Me.HRuler.Razmera = 0.9R
        Me.HRuler.Size = New System.Drawing.Size(616, 20)
        Me.HRuler.TabIndex = 2
        Me.HRuler.Text = "HorizontalRuler1"
        '
        'cboObrazac
        '
        Me.cboObrazac.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboObrazac.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboObrazac.Location = New System.Drawing.Point(570, 62)
        Me.cboObrazac.Name = "cboObrazac"
        Me.cboObrazac.Size = New System.Drawing.Size(208, 22)
        Me.cboObrazac.TabIndex = 15
        Me.TTip.SetToolTip(Me.cboObrazac, "Obrazac za koji podešavate štampu.")
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(514, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 22)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Obrazac:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line4
        '
        Me.Line4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line4.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.Line4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Line4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line4.Horizontalna = False
        Me.Line4.Location = New System.Drawing.Point(514, 62)
        Me.Line4.Name = "Line4"
        Me.Line4.Sirina = 1
        Me.Line4.Size = New System.Drawing.Size(1, 24)
        Me.Line4.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line4.TabIndex = 19
        Me.Line4.TabStop = False
        Me.Line4.Text = "Line4"
        '
        'Line3
        '
        Me.Line3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line3.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.Line3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Line3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(2, 88)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(778, 1)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line3.TabIndex = 17
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line3"
        '
        'cboStampac
        '
        Me.cboStampac.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboStampac.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStampac.Location = New System.Drawing.Point(258, 62)
        Me.cboStampac.Name = "cboStampac"
        Me.cboStampac.Size = New System.Drawing.Size(250, 22)
        Me.cboStampac.TabIndex = 15
        Me.TTip.SetToolTip(Me.cboStampac, "Obrazac za koji podešavate štampu.")
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(198, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 22)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Štampač:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmPodesavanjeStampe
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.ClientSize = New System.Drawing.Size(782, 526)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboObrazac)
        Me.Controls.Add(Me.tabPodesavanjeStampa)
        Me.Controls.Add(Me.tlbPodesavanjeStampe)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboStampac)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPodesavanjeStampe"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PODEŠAVANJE ŠTAMPE"
        Me.tlbPodesavanjeStampe.ResumeLayout(False)
        Me.tabPodesavanjeStampa.ResumeLayout(False)
        Me.tpgTabela.ResumeLayout(False)
        Me.pnlDonji.ResumeLayout(False)
        CType(Me.dtgPoljaStampa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGornji.ResumeLayout(False)
        CType(Me.dtgPodesavanja, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpgVizuelnoPodesavanje.ResumeLayout(False)
        Me.pnlStatus.ResumeLayout(False)
        Me.pnlPodloga.ResumeLayout(False)
        Me.pnlVerticalRuler.ResumeLayout(False)
        Me.pnlRulerHorizontal.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
