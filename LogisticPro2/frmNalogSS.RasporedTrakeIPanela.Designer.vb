Partial Class frmNalogSS
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNalogSS))
        Me.tlbDeklaracija = New Logistic.Controls.ToolBarEx()
        Me.cmdSnimi = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdKopiraj = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator1 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdStampaj = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator2 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdSpecifikacija = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdJCI = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator3 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdIzmeniOJ = New Logistic.Controls.ToolbarButtonEx()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.lblStatusSnimanja = New Logistic.Controls.LabelEx()
        Me.lblStatusnaPoruka = New Logistic.Controls.LabelEx()
        Me.LabelEx1 = New Logistic.Controls.LabelEx()
        Me.pnlOsnova = New System.Windows.Forms.Panel()
        Me.pnlNalog = New System.Windows.Forms.Panel()
        Me.txtNaTockovima = New Logistic.Controls.TextBoxEx()
        Me.txtBrojPrijave = New Logistic.Controls.TextBoxEx()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.cmdSpecifikacijaVozila = New Logistic.Controls.ButtonEx()
        Me.Line30 = New Logistic.Controls.Line()
        Me.Line29 = New Logistic.Controls.Line()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtKontrolnik = New Logistic.Controls.TextBoxEx()
        Me.Line14 = New Logistic.Controls.Line()
        Me.txtPozicija = New Logistic.Controls.TextBoxEx()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Line1 = New Logistic.Controls.Line()
        Me.Line2 = New Logistic.Controls.Line()
        Me.Line8 = New Logistic.Controls.Line()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Line24 = New Logistic.Controls.Line()
        Me.Line25 = New Logistic.Controls.Line()
        Me.txtOJNalogNaziv = New Logistic.Controls.TextBoxEx()
        Me.txtOJNalogSifra = New Logistic.Controls.TextBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtOJFilijalaNaziv = New Logistic.Controls.TextBoxEx()
        Me.txtOJFilijalaSifra = New Logistic.Controls.TextBoxEx()
        Me.Line5 = New Logistic.Controls.Line()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtOJIzvrsilacNaziv = New Logistic.Controls.TextBoxEx()
        Me.txtOJIzvrsilac = New Logistic.Controls.TextBoxEx()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Line6 = New Logistic.Controls.Line()
        Me.Line9 = New Logistic.Controls.Line()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtProdavacPIB = New Logistic.Controls.TextBoxEx()
        Me.txtProdavacNaziv = New Logistic.Controls.TextBoxEx()
        Me.txtProdavacAdresa = New Logistic.Controls.TextBoxEx()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Line3 = New Logistic.Controls.Line()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtKorisnikPIB = New Logistic.Controls.TextBoxEx()
        Me.txtUvoznikNaziv = New Logistic.Controls.TextBoxEx()
        Me.Line4 = New Logistic.Controls.Line()
        Me.Line7 = New Logistic.Controls.Line()
        Me.txtKorisnikAdresa = New Logistic.Controls.TextBoxEx()
        Me.txtUvoznikAdresa = New Logistic.Controls.TextBoxEx()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtUvoznikPIB = New Logistic.Controls.TextBoxEx()
        Me.txtKorisnikNaziv = New Logistic.Controls.TextBoxEx()
        Me.Line10 = New Logistic.Controls.Line()
        Me.Line11 = New Logistic.Controls.Line()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtKorisnikZemlja = New Logistic.Controls.TextBoxEx()
        Me.txtUvoznikZemlja = New Logistic.Controls.TextBoxEx()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtProdavacZemlja = New Logistic.Controls.TextBoxEx()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtVrtaRobe = New Logistic.Controls.TextBoxEx()
        Me.Line12 = New Logistic.Controls.Line()
        Me.Line13 = New Logistic.Controls.Line()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtValuta = New Logistic.Controls.TextBoxEx()
        Me.txtIznos = New Logistic.Controls.TextBoxEx()
        Me.txtBruto = New Logistic.Controls.TextBoxEx()
        Me.txtNeto = New Logistic.Controls.TextBoxEx()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtVrstaPakovanja = New Logistic.Controls.TextBoxEx()
        Me.txtBrojPakovanja = New Logistic.Controls.TextBoxEx()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Line16 = New Logistic.Controls.Line()
        Me.Line18 = New Logistic.Controls.Line()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtPostupak = New Logistic.Controls.TextBoxEx()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Line19 = New Logistic.Controls.Line()
        Me.txtPrikolica = New Logistic.Controls.TextBoxEx()
        Me.txtVrstaPrevSredstvo = New Logistic.Controls.TextBoxEx()
        Me.txtZemljaPrevSredstvo = New Logistic.Controls.TextBoxEx()
        Me.Line20 = New Logistic.Controls.Line()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtPrevSredstvo = New Logistic.Controls.TextBoxEx()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Line21 = New Logistic.Controls.Line()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Line22 = New Logistic.Controls.Line()
        Me.txtPrimedbaFilijala = New Logistic.Controls.TextBoxEx()
        Me.Line23 = New Logistic.Controls.Line()
        Me.txtPrethIsprava1 = New Logistic.Controls.TextBoxEx()
        Me.txtZP = New Logistic.Controls.TextBoxEx()
        Me.txtNazivZP = New Logistic.Controls.TextBoxEx()
        Me.txtZO = New Logistic.Controls.TextBoxEx()
        Me.txtZONaziv = New Logistic.Controls.TextBoxEx()
        Me.Line27 = New Logistic.Controls.Line()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Line28 = New Logistic.Controls.Line()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtPrimedbaIzvrsilac = New Logistic.Controls.TextBoxEx()
        Me.txtNapomena = New Logistic.Controls.TextBoxEx()
        Me.txtPrilozeneIsprave = New Logistic.Controls.TextBoxEx()
        Me.txtPostupakNaziv = New Logistic.Controls.TextBoxEx()
        Me.txtPrethIsprava2 = New Logistic.Controls.TextBoxEx()
        Me.txtPrethIsprava3 = New Logistic.Controls.TextBoxEx()
        Me.txtPrethIsprava4 = New Logistic.Controls.TextBoxEx()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Line26 = New Logistic.Controls.Line()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtBrojGarancije = New Logistic.Controls.TextBoxEx()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtSifraGarancije = New Logistic.Controls.TextBoxEx()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtPIBGarancija = New Logistic.Controls.TextBoxEx()
        Me.txtGodinaGarancije = New Logistic.Controls.TextBoxEx()
        Me.txtCIGarancija = New Logistic.Controls.TextBoxEx()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtPrethIsprava5 = New Logistic.Controls.TextBoxEx()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtTarifnaOznaka = New Logistic.Controls.TextBoxEx()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtNamenaUvoza = New Logistic.Controls.TextBoxEx()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtParitet = New Logistic.Controls.TextBoxEx()
        Me.txtParitetMesto = New Logistic.Controls.TextBoxEx()
        Me.Line17 = New Logistic.Controls.Line()
        Me.Line31 = New Logistic.Controls.Line()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Line32 = New Logistic.Controls.Line()
        Me.txtJedinicaMere = New Logistic.Controls.TextBoxEx()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtKolicina = New Logistic.Controls.TextBoxEx()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Line15 = New Logistic.Controls.Line()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtVrstaSTP = New Logistic.Controls.TextBoxEx()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtSkladiste2 = New Logistic.Controls.TextBoxEx()
        Me.txtSkladiste3 = New Logistic.Controls.TextBoxEx()
        Me.txtSkladiste4 = New Logistic.Controls.TextBoxEx()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtSkladiste1 = New Logistic.Controls.TextBoxEx()
        Me.Line33 = New Logistic.Controls.Line()
        Me.cmdSpecifikacijaIsprava = New Logistic.Controls.ButtonEx()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.tlbDeklaracija.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlOsnova.SuspendLayout()
        Me.pnlNalog.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlbDeklaracija
        '
        Me.tlbDeklaracija.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbDeklaracija.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.tlbDeklaracija.BackgroundImage = CType(resources.GetObject("tlbDeklaracija.BackgroundImage"), System.Drawing.Image)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdSnimi)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdKopiraj)
        Me.tlbDeklaracija.Buttons.Add(Me.Separator1)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdStampaj)
        Me.tlbDeklaracija.Buttons.Add(Me.Separator2)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdSpecifikacija)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdJCI)
        Me.tlbDeklaracija.Buttons.Add(Me.Separator3)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdIzmeniOJ)
        Me.tlbDeklaracija.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbDeklaracija.Controls.Add(Me.cmdSnimi)
        Me.tlbDeklaracija.Controls.Add(Me.cmdKopiraj)
        Me.tlbDeklaracija.Controls.Add(Me.Separator1)
        Me.tlbDeklaracija.Controls.Add(Me.cmdStampaj)
        Me.tlbDeklaracija.Controls.Add(Me.Separator2)
        Me.tlbDeklaracija.Controls.Add(Me.cmdSpecifikacija)
        Me.tlbDeklaracija.Controls.Add(Me.cmdJCI)
        Me.tlbDeklaracija.Controls.Add(Me.Separator3)
        Me.tlbDeklaracija.Controls.Add(Me.cmdIzmeniOJ)
        Me.tlbDeklaracija.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbDeklaracija.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tlbDeklaracija.Image = CType(resources.GetObject("tlbDeklaracija.Image"), System.Drawing.Image)
        Me.tlbDeklaracija.LineColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbDeklaracija.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbDeklaracija.Location = New System.Drawing.Point(0, 0)
        Me.tlbDeklaracija.Name = "tlbDeklaracija"
        Me.tlbDeklaracija.Size = New System.Drawing.Size(784, 58)
        Me.tlbDeklaracija.TabIndex = 10
        '
        'cmdSnimi
        '
        Me.cmdSnimi.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdSnimi.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdSnimi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdSnimi.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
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
        Me.cmdSnimi.Size = New System.Drawing.Size(52, 56)
        Me.cmdSnimi.TabIndex = 0
        Me.cmdSnimi.TabStop = False
        Me.cmdSnimi.Text = "Snimi"
        '
        'cmdKopiraj
        '
        Me.cmdKopiraj.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdKopiraj.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdKopiraj.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdKopiraj.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdKopiraj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdKopiraj.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdKopiraj.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdKopiraj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdKopiraj.ForeColor2 = System.Drawing.Color.White
        Me.cmdKopiraj.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdKopiraj.Icon = CType(resources.GetObject("cmdKopiraj.Icon"), System.Drawing.Icon)
        Me.cmdKopiraj.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdKopiraj.Image = CType(resources.GetObject("cmdKopiraj.Image"), System.Drawing.Image)
        Me.cmdKopiraj.Location = New System.Drawing.Point(52, 0)
        Me.cmdKopiraj.Name = "cmdKopiraj"
        Me.cmdKopiraj.Pushed = False
        Me.cmdKopiraj.Size = New System.Drawing.Size(52, 56)
        Me.cmdKopiraj.TabIndex = 1
        Me.cmdKopiraj.TabStop = False
        Me.cmdKopiraj.Text = "Kopiraj"
        '
        'Separator1
        '
        Me.Separator1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Separator1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Separator1.BorderColor = System.Drawing.Color.LightSlateGray
        Me.Separator1.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Separator1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Separator1.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Separator1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Separator1.ForeColor2 = System.Drawing.Color.White
        Me.Separator1.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.Separator1.Icon = Nothing
        Me.Separator1.IconSize = New System.Drawing.Size(24, 24)
        Me.Separator1.Image = Nothing
        Me.Separator1.Location = New System.Drawing.Point(104, 0)
        Me.Separator1.Name = "Separator1"
        Me.Separator1.Pushed = False
        Me.Separator1.Size = New System.Drawing.Size(4, 56)
        Me.Separator1.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator1.TabIndex = 2
        Me.Separator1.TabStop = False
        '
        'cmdStampaj
        '
        Me.cmdStampaj.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdStampaj.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdStampaj.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdStampaj.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdStampaj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdStampaj.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdStampaj.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdStampaj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdStampaj.ForeColor2 = System.Drawing.Color.White
        Me.cmdStampaj.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdStampaj.Icon = CType(resources.GetObject("cmdStampaj.Icon"), System.Drawing.Icon)
        Me.cmdStampaj.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdStampaj.Image = CType(resources.GetObject("cmdStampaj.Image"), System.Drawing.Image)
        Me.cmdStampaj.Location = New System.Drawing.Point(108, 0)
        Me.cmdStampaj.Name = "cmdStampaj"
        Me.cmdStampaj.Pushed = False
        Me.cmdStampaj.Size = New System.Drawing.Size(52, 56)
        Me.cmdStampaj.TabIndex = 3
        Me.cmdStampaj.TabStop = False
        Me.cmdStampaj.Text = "Štampaj"
        '
        'Separator2
        '
        Me.Separator2.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Separator2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Separator2.BorderColor = System.Drawing.Color.Empty
        Me.Separator2.ClickColor = System.Drawing.Color.Empty
        Me.Separator2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Separator2.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator2.ForeColor2 = System.Drawing.Color.Empty
        Me.Separator2.HoverColor = System.Drawing.Color.Empty
        Me.Separator2.Icon = Nothing
        Me.Separator2.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator2.Image = Nothing
        Me.Separator2.Location = New System.Drawing.Point(160, 0)
        Me.Separator2.Name = "Separator2"
        Me.Separator2.Pushed = False
        Me.Separator2.Size = New System.Drawing.Size(4, 56)
        Me.Separator2.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator2.TabIndex = 4
        Me.Separator2.TabStop = False
        Me.Separator2.Visible = False
        '
        'cmdSpecifikacija
        '
        Me.cmdSpecifikacija.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdSpecifikacija.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdSpecifikacija.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdSpecifikacija.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdSpecifikacija.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdSpecifikacija.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSpecifikacija.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdSpecifikacija.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdSpecifikacija.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdSpecifikacija.ForeColor2 = System.Drawing.Color.White
        Me.cmdSpecifikacija.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdSpecifikacija.Icon = CType(resources.GetObject("cmdSpecifikacija.Icon"), System.Drawing.Icon)
        Me.cmdSpecifikacija.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdSpecifikacija.Image = CType(resources.GetObject("cmdSpecifikacija.Image"), System.Drawing.Image)
        Me.cmdSpecifikacija.Location = New System.Drawing.Point(164, 0)
        Me.cmdSpecifikacija.Name = "cmdSpecifikacija"
        Me.cmdSpecifikacija.Pushed = False
        Me.cmdSpecifikacija.Size = New System.Drawing.Size(52, 56)
        Me.cmdSpecifikacija.TabIndex = 5
        Me.cmdSpecifikacija.TabStop = False
        Me.cmdSpecifikacija.Text = "Specifik."
        '
        'cmdJCI
        '
        Me.cmdJCI.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdJCI.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdJCI.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdJCI.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdJCI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdJCI.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdJCI.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdJCI.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdJCI.ForeColor2 = System.Drawing.Color.White
        Me.cmdJCI.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdJCI.Icon = Nothing
        Me.cmdJCI.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdJCI.Image = CType(resources.GetObject("cmdJCI.Image"), System.Drawing.Image)
        Me.cmdJCI.Location = New System.Drawing.Point(216, 0)
        Me.cmdJCI.Name = "cmdJCI"
        Me.cmdJCI.Pushed = False
        Me.cmdJCI.Size = New System.Drawing.Size(52, 56)
        Me.cmdJCI.TabIndex = 6
        Me.cmdJCI.TabStop = False
        Me.cmdJCI.Text = "JCI/SD"
        Me.tTip.SetToolTip(Me.cmdJCI, "Kreiraj JCI/SD iz naloga")
        '
        'Separator3
        '
        Me.Separator3.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Separator3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Separator3.BorderColor = System.Drawing.Color.Empty
        Me.Separator3.ClickColor = System.Drawing.Color.Empty
        Me.Separator3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Separator3.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator3.ForeColor2 = System.Drawing.Color.Empty
        Me.Separator3.HoverColor = System.Drawing.Color.Empty
        Me.Separator3.Icon = Nothing
        Me.Separator3.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator3.Image = Nothing
        Me.Separator3.Location = New System.Drawing.Point(268, 0)
        Me.Separator3.Name = "Separator3"
        Me.Separator3.Pushed = False
        Me.Separator3.Size = New System.Drawing.Size(4, 56)
        Me.Separator3.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator3.TabIndex = 7
        Me.Separator3.TabStop = False
        Me.Separator3.Text = "ToolbarButtonEx2"
        '
        'cmdIzmeniOJ
        '
        Me.cmdIzmeniOJ.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdIzmeniOJ.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdIzmeniOJ.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdIzmeniOJ.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdIzmeniOJ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdIzmeniOJ.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdIzmeniOJ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdIzmeniOJ.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdIzmeniOJ.ForeColor2 = System.Drawing.Color.White
        Me.cmdIzmeniOJ.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdIzmeniOJ.Icon = Nothing
        Me.cmdIzmeniOJ.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdIzmeniOJ.Image = CType(resources.GetObject("cmdIzmeniOJ.Image"), System.Drawing.Image)
        Me.cmdIzmeniOJ.Location = New System.Drawing.Point(272, 0)
        Me.cmdIzmeniOJ.Name = "cmdIzmeniOJ"
        Me.cmdIzmeniOJ.Pushed = False
        Me.cmdIzmeniOJ.Size = New System.Drawing.Size(52, 56)
        Me.cmdIzmeniOJ.TabIndex = 8
        Me.cmdIzmeniOJ.TabStop = False
        Me.cmdIzmeniOJ.Text = "Izmeni OJ"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Panel7.Controls.Add(Me.lblStatusSnimanja)
        Me.Panel7.Controls.Add(Me.lblStatusnaPoruka)
        Me.Panel7.Controls.Add(Me.LabelEx1)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 418)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(784, 24)
        Me.Panel7.TabIndex = 16
        '
        'lblStatusSnimanja
        '
        Me.lblStatusSnimanja.BorderColor = System.Drawing.Color.DarkGray
        Me.lblStatusSnimanja.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatusSnimanja.Location = New System.Drawing.Point(2, 2)
        Me.lblStatusSnimanja.Name = "lblStatusSnimanja"
        Me.lblStatusSnimanja.Size = New System.Drawing.Size(24, 21)
        Me.lblStatusSnimanja.TabIndex = 6
        Me.lblStatusSnimanja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStatusnaPoruka
        '
        Me.lblStatusnaPoruka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatusnaPoruka.BorderColor = System.Drawing.Color.DarkGray
        Me.lblStatusnaPoruka.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatusnaPoruka.Location = New System.Drawing.Point(28, 2)
        Me.lblStatusnaPoruka.Name = "lblStatusnaPoruka"
        Me.lblStatusnaPoruka.Size = New System.Drawing.Size(518, 21)
        Me.lblStatusnaPoruka.TabIndex = 6
        Me.lblStatusnaPoruka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEx1
        '
        Me.LabelEx1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelEx1.BorderColor = System.Drawing.Color.DarkGray
        Me.LabelEx1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelEx1.Location = New System.Drawing.Point(548, 2)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(234, 21)
        Me.LabelEx1.TabIndex = 535
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlOsnova
        '
        Me.pnlOsnova.AutoScroll = True
        Me.pnlOsnova.BackColor = System.Drawing.Color.White
        Me.pnlOsnova.Controls.Add(Me.pnlNalog)
        Me.pnlOsnova.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOsnova.Location = New System.Drawing.Point(0, 58)
        Me.pnlOsnova.Name = "pnlOsnova"
        Me.pnlOsnova.Size = New System.Drawing.Size(784, 360)
        Me.pnlOsnova.TabIndex = 17
        '
        'pnlNalog
        '
        Me.pnlNalog.BackColor = System.Drawing.Color.Lavender
        Me.pnlNalog.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlNalog.Controls.Add(Me.txtNaTockovima)
        Me.pnlNalog.Controls.Add(Me.txtBrojPrijave)
        Me.pnlNalog.Controls.Add(Me.Label66)
        Me.pnlNalog.Controls.Add(Me.cmdSpecifikacijaVozila)
        Me.pnlNalog.Controls.Add(Me.Line30)
        Me.pnlNalog.Controls.Add(Me.Line29)
        Me.pnlNalog.Controls.Add(Me.Label43)
        Me.pnlNalog.Controls.Add(Me.txtKontrolnik)
        Me.pnlNalog.Controls.Add(Me.Line14)
        Me.pnlNalog.Controls.Add(Me.txtPozicija)
        Me.pnlNalog.Controls.Add(Me.Label14)
        Me.pnlNalog.Controls.Add(Me.Line1)
        Me.pnlNalog.Controls.Add(Me.Line2)
        Me.pnlNalog.Controls.Add(Me.Line8)
        Me.pnlNalog.Controls.Add(Me.Label3)
        Me.pnlNalog.Controls.Add(Me.Label6)
        Me.pnlNalog.Controls.Add(Me.Line24)
        Me.pnlNalog.Controls.Add(Me.Line25)
        Me.pnlNalog.Controls.Add(Me.txtOJNalogNaziv)
        Me.pnlNalog.Controls.Add(Me.txtOJNalogSifra)
        Me.pnlNalog.Controls.Add(Me.Label1)
        Me.pnlNalog.Controls.Add(Me.txtOJFilijalaNaziv)
        Me.pnlNalog.Controls.Add(Me.txtOJFilijalaSifra)
        Me.pnlNalog.Controls.Add(Me.Line5)
        Me.pnlNalog.Controls.Add(Me.Label9)
        Me.pnlNalog.Controls.Add(Me.txtOJIzvrsilacNaziv)
        Me.pnlNalog.Controls.Add(Me.txtOJIzvrsilac)
        Me.pnlNalog.Controls.Add(Me.Label10)
        Me.pnlNalog.Controls.Add(Me.Label23)
        Me.pnlNalog.Controls.Add(Me.Line6)
        Me.pnlNalog.Controls.Add(Me.Line9)
        Me.pnlNalog.Controls.Add(Me.Label4)
        Me.pnlNalog.Controls.Add(Me.txtProdavacPIB)
        Me.pnlNalog.Controls.Add(Me.txtProdavacNaziv)
        Me.pnlNalog.Controls.Add(Me.txtProdavacAdresa)
        Me.pnlNalog.Controls.Add(Me.Label5)
        Me.pnlNalog.Controls.Add(Me.Label7)
        Me.pnlNalog.Controls.Add(Me.Label8)
        Me.pnlNalog.Controls.Add(Me.Line3)
        Me.pnlNalog.Controls.Add(Me.Label13)
        Me.pnlNalog.Controls.Add(Me.txtKorisnikPIB)
        Me.pnlNalog.Controls.Add(Me.txtUvoznikNaziv)
        Me.pnlNalog.Controls.Add(Me.Line4)
        Me.pnlNalog.Controls.Add(Me.Line7)
        Me.pnlNalog.Controls.Add(Me.txtKorisnikAdresa)
        Me.pnlNalog.Controls.Add(Me.txtUvoznikAdresa)
        Me.pnlNalog.Controls.Add(Me.Label16)
        Me.pnlNalog.Controls.Add(Me.Label18)
        Me.pnlNalog.Controls.Add(Me.txtUvoznikPIB)
        Me.pnlNalog.Controls.Add(Me.txtKorisnikNaziv)
        Me.pnlNalog.Controls.Add(Me.Line10)
        Me.pnlNalog.Controls.Add(Me.Line11)
        Me.pnlNalog.Controls.Add(Me.Label20)
        Me.pnlNalog.Controls.Add(Me.txtKorisnikZemlja)
        Me.pnlNalog.Controls.Add(Me.txtUvoznikZemlja)
        Me.pnlNalog.Controls.Add(Me.Label21)
        Me.pnlNalog.Controls.Add(Me.txtProdavacZemlja)
        Me.pnlNalog.Controls.Add(Me.Label22)
        Me.pnlNalog.Controls.Add(Me.txtVrtaRobe)
        Me.pnlNalog.Controls.Add(Me.Line12)
        Me.pnlNalog.Controls.Add(Me.Line13)
        Me.pnlNalog.Controls.Add(Me.Label24)
        Me.pnlNalog.Controls.Add(Me.txtValuta)
        Me.pnlNalog.Controls.Add(Me.txtIznos)
        Me.pnlNalog.Controls.Add(Me.txtBruto)
        Me.pnlNalog.Controls.Add(Me.txtNeto)
        Me.pnlNalog.Controls.Add(Me.Label29)
        Me.pnlNalog.Controls.Add(Me.Label30)
        Me.pnlNalog.Controls.Add(Me.Label31)
        Me.pnlNalog.Controls.Add(Me.Label32)
        Me.pnlNalog.Controls.Add(Me.txtVrstaPakovanja)
        Me.pnlNalog.Controls.Add(Me.txtBrojPakovanja)
        Me.pnlNalog.Controls.Add(Me.Label33)
        Me.pnlNalog.Controls.Add(Me.Label34)
        Me.pnlNalog.Controls.Add(Me.Label35)
        Me.pnlNalog.Controls.Add(Me.Line16)
        Me.pnlNalog.Controls.Add(Me.Line18)
        Me.pnlNalog.Controls.Add(Me.Label27)
        Me.pnlNalog.Controls.Add(Me.txtPostupak)
        Me.pnlNalog.Controls.Add(Me.Label28)
        Me.pnlNalog.Controls.Add(Me.Line19)
        Me.pnlNalog.Controls.Add(Me.txtPrikolica)
        Me.pnlNalog.Controls.Add(Me.txtVrstaPrevSredstvo)
        Me.pnlNalog.Controls.Add(Me.txtZemljaPrevSredstvo)
        Me.pnlNalog.Controls.Add(Me.Line20)
        Me.pnlNalog.Controls.Add(Me.Label39)
        Me.pnlNalog.Controls.Add(Me.Label40)
        Me.pnlNalog.Controls.Add(Me.Label41)
        Me.pnlNalog.Controls.Add(Me.txtPrevSredstvo)
        Me.pnlNalog.Controls.Add(Me.Label42)
        Me.pnlNalog.Controls.Add(Me.Label37)
        Me.pnlNalog.Controls.Add(Me.Label38)
        Me.pnlNalog.Controls.Add(Me.Label45)
        Me.pnlNalog.Controls.Add(Me.Line21)
        Me.pnlNalog.Controls.Add(Me.Label46)
        Me.pnlNalog.Controls.Add(Me.Line22)
        Me.pnlNalog.Controls.Add(Me.txtPrimedbaFilijala)
        Me.pnlNalog.Controls.Add(Me.Line23)
        Me.pnlNalog.Controls.Add(Me.txtPrethIsprava1)
        Me.pnlNalog.Controls.Add(Me.txtZP)
        Me.pnlNalog.Controls.Add(Me.txtNazivZP)
        Me.pnlNalog.Controls.Add(Me.txtZO)
        Me.pnlNalog.Controls.Add(Me.txtZONaziv)
        Me.pnlNalog.Controls.Add(Me.Line27)
        Me.pnlNalog.Controls.Add(Me.Label47)
        Me.pnlNalog.Controls.Add(Me.Line28)
        Me.pnlNalog.Controls.Add(Me.Label48)
        Me.pnlNalog.Controls.Add(Me.txtPrimedbaIzvrsilac)
        Me.pnlNalog.Controls.Add(Me.txtNapomena)
        Me.pnlNalog.Controls.Add(Me.txtPrilozeneIsprave)
        Me.pnlNalog.Controls.Add(Me.txtPostupakNaziv)
        Me.pnlNalog.Controls.Add(Me.txtPrethIsprava2)
        Me.pnlNalog.Controls.Add(Me.txtPrethIsprava3)
        Me.pnlNalog.Controls.Add(Me.txtPrethIsprava4)
        Me.pnlNalog.Controls.Add(Me.Label50)
        Me.pnlNalog.Controls.Add(Me.Label51)
        Me.pnlNalog.Controls.Add(Me.Label52)
        Me.pnlNalog.Controls.Add(Me.Label53)
        Me.pnlNalog.Controls.Add(Me.Line26)
        Me.pnlNalog.Controls.Add(Me.Label54)
        Me.pnlNalog.Controls.Add(Me.txtBrojGarancije)
        Me.pnlNalog.Controls.Add(Me.Label55)
        Me.pnlNalog.Controls.Add(Me.Label56)
        Me.pnlNalog.Controls.Add(Me.txtSifraGarancije)
        Me.pnlNalog.Controls.Add(Me.Label57)
        Me.pnlNalog.Controls.Add(Me.txtPIBGarancija)
        Me.pnlNalog.Controls.Add(Me.txtGodinaGarancije)
        Me.pnlNalog.Controls.Add(Me.txtCIGarancija)
        Me.pnlNalog.Controls.Add(Me.Label58)
        Me.pnlNalog.Controls.Add(Me.txtPrethIsprava5)
        Me.pnlNalog.Controls.Add(Me.Label44)
        Me.pnlNalog.Controls.Add(Me.txtTarifnaOznaka)
        Me.pnlNalog.Controls.Add(Me.Label59)
        Me.pnlNalog.Controls.Add(Me.txtNamenaUvoza)
        Me.pnlNalog.Controls.Add(Me.Label25)
        Me.pnlNalog.Controls.Add(Me.Label2)
        Me.pnlNalog.Controls.Add(Me.Label26)
        Me.pnlNalog.Controls.Add(Me.txtParitet)
        Me.pnlNalog.Controls.Add(Me.txtParitetMesto)
        Me.pnlNalog.Controls.Add(Me.Line17)
        Me.pnlNalog.Controls.Add(Me.Line31)
        Me.pnlNalog.Controls.Add(Me.Label60)
        Me.pnlNalog.Controls.Add(Me.Line32)
        Me.pnlNalog.Controls.Add(Me.txtJedinicaMere)
        Me.pnlNalog.Controls.Add(Me.Label49)
        Me.pnlNalog.Controls.Add(Me.Label61)
        Me.pnlNalog.Controls.Add(Me.txtKolicina)
        Me.pnlNalog.Controls.Add(Me.Label17)
        Me.pnlNalog.Controls.Add(Me.Label19)
        Me.pnlNalog.Controls.Add(Me.Line15)
        Me.pnlNalog.Controls.Add(Me.Label36)
        Me.pnlNalog.Controls.Add(Me.txtVrstaSTP)
        Me.pnlNalog.Controls.Add(Me.Label62)
        Me.pnlNalog.Controls.Add(Me.txtSkladiste2)
        Me.pnlNalog.Controls.Add(Me.txtSkladiste3)
        Me.pnlNalog.Controls.Add(Me.txtSkladiste4)
        Me.pnlNalog.Controls.Add(Me.Label63)
        Me.pnlNalog.Controls.Add(Me.Label64)
        Me.pnlNalog.Controls.Add(Me.Label65)
        Me.pnlNalog.Controls.Add(Me.txtSkladiste1)
        Me.pnlNalog.Controls.Add(Me.Line33)
        Me.pnlNalog.Controls.Add(Me.cmdSpecifikacijaIsprava)
        Me.pnlNalog.Controls.Add(Me.Label11)
        Me.pnlNalog.Controls.Add(Me.Label12)
        Me.pnlNalog.Controls.Add(Me.Label15)
        Me.pnlNalog.Location = New System.Drawing.Point(1, 1)
        Me.pnlNalog.Name = "pnlNalog"
        Me.pnlNalog.Size = New System.Drawing.Size(764, 1000)
        Me.pnlNalog.TabIndex = 0
        '
        'txtNaTockovima
        '
        Me.txtNaTockovima.AcceptsEnter = False
        Me.txtNaTockovima.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNaTockovima.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNaTockovima.Blokirano = False
        Me.txtNaTockovima.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtNaTockovima.BojaGreska = System.Drawing.Color.Red
        Me.txtNaTockovima.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNaTockovima.BrojDecimala = 0
        Me.txtNaTockovima.FocusColor = System.Drawing.Color.Khaki
        Me.txtNaTockovima.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNaTockovima.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNaTockovima.Greska = False
        Me.txtNaTockovima.Location = New System.Drawing.Point(181, 112)
        Me.txtNaTockovima.MaxLength = 5
        Me.txtNaTockovima.Name = "txtNaTockovima"
        Me.txtNaTockovima.NumberOnly = False
        Me.txtNaTockovima.ReadOnly = True
        Me.txtNaTockovima.SelectOnEnter = True
        Me.txtNaTockovima.Size = New System.Drawing.Size(39, 18)
        Me.txtNaTockovima.TabIndex = 234
        Me.txtNaTockovima.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtNaTockovima, "Šifra carinskog postupka koji se primenjuje")
        Me.txtNaTockovima.TotalnoBlokirano = True
        Me.txtNaTockovima.UseFocusColor = True
        '
        'txtBrojPrijave
        '
        Me.txtBrojPrijave.AcceptsEnter = False
        Me.txtBrojPrijave.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBrojPrijave.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBrojPrijave.Blokirano = False
        Me.txtBrojPrijave.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtBrojPrijave.BojaGreska = System.Drawing.Color.Red
        Me.txtBrojPrijave.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrojPrijave.BrojDecimala = 0
        Me.txtBrojPrijave.FocusColor = System.Drawing.Color.Khaki
        Me.txtBrojPrijave.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojPrijave.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBrojPrijave.Greska = False
        Me.txtBrojPrijave.Location = New System.Drawing.Point(222, 112)
        Me.txtBrojPrijave.MaxLength = 50
        Me.txtBrojPrijave.Name = "txtBrojPrijave"
        Me.txtBrojPrijave.NumberOnly = False
        Me.txtBrojPrijave.ReadOnly = True
        Me.txtBrojPrijave.SelectOnEnter = True
        Me.txtBrojPrijave.Size = New System.Drawing.Size(287, 18)
        Me.txtBrojPrijave.TabIndex = 233
        Me.tTip.SetToolTip(Me.txtBrojPrijave, "Naziv carinskog postupka")
        Me.txtBrojPrijave.TotalnoBlokirano = True
        Me.txtBrojPrijave.UseFocusColor = True
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.DimGray
        Me.Label66.Location = New System.Drawing.Point(0, 112)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(181, 20)
        Me.Label66.TabIndex = 232
        Me.Label66.Text = "Na to?kovima:"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdSpecifikacijaVozila
        '
        Me.cmdSpecifikacijaVozila.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdSpecifikacijaVozila.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdSpecifikacijaVozila.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdSpecifikacijaVozila.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdSpecifikacijaVozila.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdSpecifikacijaVozila.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdSpecifikacijaVozila.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSpecifikacijaVozila.Curvature = 4
        Me.cmdSpecifikacijaVozila.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdSpecifikacijaVozila.DropDownMenu = Nothing
        Me.cmdSpecifikacijaVozila.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdSpecifikacijaVozila.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdSpecifikacijaVozila.Icon = CType(resources.GetObject("cmdSpecifikacijaVozila.Icon"), System.Drawing.Icon)
        Me.cmdSpecifikacijaVozila.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdSpecifikacijaVozila.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdSpecifikacijaVozila.Location = New System.Drawing.Point(6, 434)
        Me.cmdSpecifikacijaVozila.Name = "cmdSpecifikacijaVozila"
        Me.cmdSpecifikacijaVozila.Size = New System.Drawing.Size(22, 20)
        Me.cmdSpecifikacijaVozila.TabIndex = 45
        Me.cmdSpecifikacijaVozila.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Line30
        '
        Me.Line30.ForeColor = System.Drawing.Color.DimGray
        Me.Line30.Horizontalna = True
        Me.Line30.Location = New System.Drawing.Point(-1, 883)
        Me.Line30.Name = "Line30"
        Me.Line30.Sirina = 1
        Me.Line30.Size = New System.Drawing.Size(764, 1)
        Me.Line30.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line30.TabIndex = 229
        Me.Line30.TabStop = False
        Me.Line30.Text = "Line1"
        '
        'Line29
        '
        Me.Line29.ForeColor = System.Drawing.Color.DimGray
        Me.Line29.Horizontalna = True
        Me.Line29.Location = New System.Drawing.Point(0, 749)
        Me.Line29.Name = "Line29"
        Me.Line29.Sirina = 1
        Me.Line29.Size = New System.Drawing.Size(764, 1)
        Me.Line29.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line29.TabIndex = 229
        Me.Line29.TabStop = False
        Me.Line29.Text = "Line1"
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.DimGray
        Me.Label43.Location = New System.Drawing.Point(118, 411)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(262, 16)
        Me.Label43.TabIndex = 231
        Me.Label43.Text = "(Reg.broj / Reg.broj prikol. / Vrsta / Zemlja)"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKontrolnik
        '
        Me.txtKontrolnik.AcceptsEnter = False
        Me.txtKontrolnik.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKontrolnik.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtKontrolnik.Blokirano = False
        Me.txtKontrolnik.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtKontrolnik.BojaGreska = System.Drawing.Color.Red
        Me.txtKontrolnik.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKontrolnik.BrojDecimala = 0
        Me.txtKontrolnik.FocusColor = System.Drawing.Color.Khaki
        Me.txtKontrolnik.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKontrolnik.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKontrolnik.Greska = False
        Me.txtKontrolnik.Location = New System.Drawing.Point(624, 91)
        Me.txtKontrolnik.MaxLength = 20
        Me.txtKontrolnik.Name = "txtKontrolnik"
        Me.txtKontrolnik.NumberOnly = False
        Me.txtKontrolnik.SelectOnEnter = True
        Me.txtKontrolnik.Size = New System.Drawing.Size(136, 18)
        Me.txtKontrolnik.TabIndex = 11
        Me.tTip.SetToolTip(Me.txtKontrolnik, "Broj iz evidencije zaključenih spoljnotrgovinskih ugovora")
        Me.txtKontrolnik.TotalnoBlokirano = False
        Me.txtKontrolnik.UseFocusColor = True
        '
        'Line14
        '
        Me.Line14.ForeColor = System.Drawing.Color.DimGray
        Me.Line14.Horizontalna = True
        Me.Line14.Location = New System.Drawing.Point(394, 312)
        Me.Line14.Name = "Line14"
        Me.Line14.Sirina = 1
        Me.Line14.Size = New System.Drawing.Size(369, 1)
        Me.Line14.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line14.TabIndex = 229
        Me.Line14.TabStop = False
        Me.Line14.Text = "Line1"
        '
        'txtPozicija
        '
        Me.txtPozicija.AcceptsEnter = False
        Me.txtPozicija.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPozicija.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPozicija.Blokirano = False
        Me.txtPozicija.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtPozicija.BojaGreska = System.Drawing.Color.Red
        Me.txtPozicija.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPozicija.BrojDecimala = 0
        Me.txtPozicija.FocusColor = System.Drawing.Color.Khaki
        Me.txtPozicija.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPozicija.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPozicija.Greska = False
        Me.txtPozicija.Location = New System.Drawing.Point(69, 3)
        Me.txtPozicija.MaxLength = 15
        Me.txtPozicija.Name = "txtPozicija"
        Me.txtPozicija.NumberOnly = False
        Me.txtPozicija.SelectOnEnter = True
        Me.txtPozicija.Size = New System.Drawing.Size(186, 19)
        Me.txtPozicija.TabIndex = 1
        Me.txtPozicija.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtPozicija, "Špediterska pozicija")
        Me.txtPozicija.TotalnoBlokirano = False
        Me.txtPozicija.UseFocusColor = True
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(0, 28)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(188, 16)
        Me.Label14.TabIndex = 231
        Me.Label14.Text = "Nalog izdaje (Šifra OJ/Naziv)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.DimGray
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(0, 66)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(762, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line1.TabIndex = 229
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Line2
        '
        Me.Line2.ForeColor = System.Drawing.Color.DimGray
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(-4, 233)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(397, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 229
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Line8
        '
        Me.Line8.ForeColor = System.Drawing.Color.DimGray
        Me.Line8.Horizontalna = False
        Me.Line8.Location = New System.Drawing.Point(256, 27)
        Me.Line8.Name = "Line8"
        Me.Line8.Sirina = 1
        Me.Line8.Size = New System.Drawing.Size(1, 40)
        Me.Line8.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line8.TabIndex = 228
        Me.Line8.TabStop = False
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()

    End Sub

End Class
