Partial Class frmSazetaDeklaracija
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSazetaDeklaracija))
        Me.tlbDeklaracija = New Logistic.Controls.ToolBarEx()
        Me.cmdSnimi = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdStampaj = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator1 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdKopiraj = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator2 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdNapomena = New Logistic.Controls.ToolbarButtonEx()
        Me.Line158 = New Logistic.Controls.Line()
        Me.Line159 = New Logistic.Controls.Line()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.lblDuzinaTeksta = New Logistic.Controls.LabelEx()
        Me.lblStatusSnimanja = New Logistic.Controls.LabelEx()
        Me.cmdPrethodni = New Logistic.Controls.ButtonEx()
        Me.cmdSledeci = New Logistic.Controls.ButtonEx()
        Me.txtBrojBIS = New Logistic.Controls.TextBoxEx()
        Me.cmdDodaj = New Logistic.Controls.ButtonEx()
        Me.cmdOduzmi = New Logistic.Controls.ButtonEx()
        Me.cmdPoslednji = New Logistic.Controls.ButtonEx()
        Me.cmdPrvi = New Logistic.Controls.ButtonEx()
        Me.lblStatusnaPoruka = New Logistic.Controls.LabelEx()
        Me.lblOznakaRubrike = New Logistic.Controls.LabelEx()
        Me.pnlOsnova = New System.Windows.Forms.Panel()
        Me.pnlSazeta = New System.Windows.Forms.Panel()
        Me.cmdSpecifikacijaVozila = New Logistic.Controls.ButtonEx()
        Me.Line27 = New Logistic.Controls.Line()
        Me.RAP2 = New Logistic.Controls.TextBoxEx()
        Me.RAP1 = New Logistic.Controls.TextBoxEx()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Line1 = New Logistic.Controls.Line()
        Me.Line2 = New Logistic.Controls.Line()
        Me.Line3 = New Logistic.Controls.Line()
        Me.R1P1 = New Logistic.Controls.TextBoxEx()
        Me.R1P2 = New Logistic.Controls.TextBoxEx()
        Me.R1P3 = New Logistic.Controls.TextBoxEx()
        Me.Line4 = New Logistic.Controls.Line()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.R7P1 = New Logistic.Controls.TextBoxEx()
        Me.R8P1 = New Logistic.Controls.TextBoxEx()
        Me.R9P1 = New Logistic.Controls.TextBoxEx()
        Me.R9P2 = New Logistic.Controls.TextBoxEx()
        Me.R11P1 = New Logistic.Controls.TextBoxEx()
        Me.R11P2 = New Logistic.Controls.TextBoxEx()
        Me.R11P3 = New Logistic.Controls.TextBoxEx()
        Me.R11P4 = New Logistic.Controls.TextBoxEx()
        Me.MRN = New Logistic.Controls.TextBoxEx()
        Me.R11P5 = New Logistic.Controls.TextBoxEx()
        Me.R9P3 = New Logistic.Controls.TextBoxEx()
        Me.R10P1 = New Logistic.Controls.TextBoxEx()
        Me.Line5 = New Logistic.Controls.Line()
        Me.Line6 = New Logistic.Controls.Line()
        Me.Line7 = New Logistic.Controls.Line()
        Me.Line8 = New Logistic.Controls.Line()
        Me.Line9 = New Logistic.Controls.Line()
        Me.R8P2 = New Logistic.Controls.TextBoxEx()
        Me.RBP1 = New Logistic.Controls.TextBoxEx()
        Me.Line10 = New Logistic.Controls.Line()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.R2P1 = New Logistic.Controls.TextBoxEx()
        Me.R2P2 = New Logistic.Controls.TextBoxEx()
        Me.R2P3 = New Logistic.Controls.TextBoxEx()
        Me.R2P4 = New Logistic.Controls.TextBoxEx()
        Me.R2P5 = New Logistic.Controls.TextBoxEx()
        Me.R2P6 = New Logistic.Controls.TextBoxEx()
        Me.Line11 = New Logistic.Controls.Line()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Line12 = New Logistic.Controls.Line()
        Me.Line13 = New Logistic.Controls.Line()
        Me.R5P2 = New Logistic.Controls.TextBoxEx()
        Me.R5P1 = New Logistic.Controls.TextBoxEx()
        Me.R3P1 = New Logistic.Controls.TextBoxEx()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.R4P1 = New Logistic.Controls.TextBoxEx()
        Me.R4P2 = New Logistic.Controls.TextBoxEx()
        Me.R6P5 = New Logistic.Controls.TextBoxEx()
        Me.R6P3 = New Logistic.Controls.TextBoxEx()
        Me.R6P2 = New Logistic.Controls.TextBoxEx()
        Me.R6P1 = New Logistic.Controls.TextBoxEx()
        Me.R6P4 = New Logistic.Controls.TextBoxEx()
        Me.Line14 = New Logistic.Controls.Line()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.RCP1 = New Logistic.Controls.TextBoxEx()
        Me.R12P1 = New Logistic.Controls.TextBoxEx()
        Me.R12P2 = New Logistic.Controls.TextBoxEx()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Line15 = New Logistic.Controls.Line()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.R12P3 = New Logistic.Controls.TextBoxEx()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.R3P2 = New Logistic.Controls.TextBoxEx()
        Me.R3P3 = New Logistic.Controls.TextBoxEx()
        Me.R12P4 = New Logistic.Controls.TextBoxEx()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Separator3 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdBarkod = New Logistic.Controls.ToolbarButtonEx()
        Me.tlbDeklaracija.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlOsnova.SuspendLayout()
        Me.pnlSazeta.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlbDeklaracija
        '
        Me.tlbDeklaracija.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbDeklaracija.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.tlbDeklaracija.BackgroundImage = CType(resources.GetObject("tlbDeklaracija.BackgroundImage"), System.Drawing.Image)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdSnimi)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdStampaj)
        Me.tlbDeklaracija.Buttons.Add(Me.Separator1)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdKopiraj)
        Me.tlbDeklaracija.Buttons.Add(Me.Separator2)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdNapomena)
        Me.tlbDeklaracija.Buttons.Add(Me.Separator3)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdBarkod)
        Me.tlbDeklaracija.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbDeklaracija.Controls.Add(Me.cmdSnimi)
        Me.tlbDeklaracija.Controls.Add(Me.cmdStampaj)
        Me.tlbDeklaracija.Controls.Add(Me.Separator1)
        Me.tlbDeklaracija.Controls.Add(Me.cmdKopiraj)
        Me.tlbDeklaracija.Controls.Add(Me.Separator2)
        Me.tlbDeklaracija.Controls.Add(Me.cmdNapomena)
        Me.tlbDeklaracija.Controls.Add(Me.Separator3)
        Me.tlbDeklaracija.Controls.Add(Me.cmdBarkod)
        Me.tlbDeklaracija.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbDeklaracija.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tlbDeklaracija.Image = CType(resources.GetObject("tlbDeklaracija.Image"), System.Drawing.Image)
        Me.tlbDeklaracija.LineColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbDeklaracija.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbDeklaracija.Location = New System.Drawing.Point(0, 0)
        Me.tlbDeklaracija.Name = "tlbDeklaracija"
        Me.tlbDeklaracija.Size = New System.Drawing.Size(784, 58)
        Me.tlbDeklaracija.TabIndex = 8
        '
        'cmdSnimi
        '
        Me.cmdSnimi.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdSnimi.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdSnimi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdSnimi.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdSnimi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSnimi.DefaulSize = New System.Drawing.Size(52, 56)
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
        Me.ToolTip1.SetToolTip(Me.cmdSnimi, "Snimi dokument.")
        '
        'cmdStampaj
        '
        Me.cmdStampaj.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdStampaj.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdStampaj.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdStampaj.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdStampaj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdStampaj.DefaulSize = New System.Drawing.Size(52, 56)
        Me.cmdStampaj.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdStampaj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdStampaj.ForeColor2 = System.Drawing.Color.White
        Me.cmdStampaj.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdStampaj.Icon = CType(resources.GetObject("cmdStampaj.Icon"), System.Drawing.Icon)
        Me.cmdStampaj.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdStampaj.Image = CType(resources.GetObject("cmdStampaj.Image"), System.Drawing.Image)
        Me.cmdStampaj.Location = New System.Drawing.Point(52, 0)
        Me.cmdStampaj.Name = "cmdStampaj"
        Me.cmdStampaj.Pushed = False
        Me.cmdStampaj.Size = New System.Drawing.Size(52, 56)
        Me.cmdStampaj.TabIndex = 1
        Me.cmdStampaj.TabStop = False
        Me.cmdStampaj.Text = "Štampaj"
        Me.ToolTip1.SetToolTip(Me.cmdStampaj, "Štampaj dokument.")
        '
        'Separator1
        '
        Me.Separator1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Separator1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Separator1.BorderColor = System.Drawing.Color.Empty
        Me.Separator1.ClickColor = System.Drawing.Color.Empty
        Me.Separator1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Separator1.DefaulSize = New System.Drawing.Size(52, 56)
        Me.Separator1.ForeColor2 = System.Drawing.Color.Empty
        Me.Separator1.HoverColor = System.Drawing.Color.Empty
        Me.Separator1.Icon = Nothing
        Me.Separator1.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator1.Image = Nothing
        Me.Separator1.Location = New System.Drawing.Point(104, 0)
        Me.Separator1.Name = "Separator1"
        Me.Separator1.Pushed = False
        Me.Separator1.Size = New System.Drawing.Size(4, 56)
        Me.Separator1.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator1.TabIndex = 2
        Me.Separator1.TabStop = False
        Me.Separator1.Text = "ToolbarButtonEx1"
        '
        'cmdKopiraj
        '
        Me.cmdKopiraj.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdKopiraj.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdKopiraj.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdKopiraj.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdKopiraj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdKopiraj.DefaulSize = New System.Drawing.Size(52, 56)
        Me.cmdKopiraj.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdKopiraj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdKopiraj.ForeColor2 = System.Drawing.Color.White
        Me.cmdKopiraj.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdKopiraj.Icon = CType(resources.GetObject("cmdKopiraj.Icon"), System.Drawing.Icon)
        Me.cmdKopiraj.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdKopiraj.Image = CType(resources.GetObject("cmdKopiraj.Image"), System.Drawing.Image)
        Me.cmdKopiraj.Location = New System.Drawing.Point(108, 0)
        Me.cmdKopiraj.Name = "cmdKopiraj"
        Me.cmdKopiraj.Pushed = False
        Me.cmdKopiraj.Size = New System.Drawing.Size(52, 56)
        Me.cmdKopiraj.TabIndex = 3
        Me.cmdKopiraj.TabStop = False
        Me.cmdKopiraj.Text = "Kopiraj"
        Me.ToolTip1.SetToolTip(Me.cmdKopiraj, "Kopiraj dokument.")
        '
        'Separator2
        '
        Me.Separator2.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Separator2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Separator2.BorderColor = System.Drawing.Color.Empty
        Me.Separator2.ClickColor = System.Drawing.Color.Empty
        Me.Separator2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Separator2.DefaulSize = New System.Drawing.Size(52, 56)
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
        Me.Separator2.Text = "ToolbarButtonEx1"
        '
        'cmdNapomena
        '
        Me.cmdNapomena.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdNapomena.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdNapomena.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdNapomena.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdNapomena.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdNapomena.DefaulSize = New System.Drawing.Size(52, 56)
        Me.cmdNapomena.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdNapomena.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdNapomena.ForeColor2 = System.Drawing.Color.White
        Me.cmdNapomena.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdNapomena.Icon = CType(resources.GetObject("cmdNapomena.Icon"), System.Drawing.Icon)
        Me.cmdNapomena.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdNapomena.Image = CType(resources.GetObject("cmdNapomena.Image"), System.Drawing.Image)
        Me.cmdNapomena.Location = New System.Drawing.Point(164, 0)
        Me.cmdNapomena.Name = "cmdNapomena"
        Me.cmdNapomena.Pushed = False
        Me.cmdNapomena.Size = New System.Drawing.Size(52, 56)
        Me.cmdNapomena.TabIndex = 5
        Me.cmdNapomena.TabStop = False
        Me.cmdNapomena.Text = "Napom."
        Me.ToolTip1.SetToolTip(Me.cmdNapomena, "Napomena.")
        '
        'Line158
        '
        Me.Line158.Dock = System.Windows.Forms.DockStyle.Top
        Me.Line158.ForeColor = System.Drawing.Color.DarkGray
        Me.Line158.Horizontalna = True
        Me.Line158.Location = New System.Drawing.Point(0, 58)
        Me.Line158.Name = "Line158"
        Me.Line158.Sirina = 1
        Me.Line158.Size = New System.Drawing.Size(784, 1)
        Me.Line158.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line158.TabIndex = 11
        Me.Line158.TabStop = False
        Me.Line158.Text = "Line158"
        '
        'Line159
        '
        Me.Line159.Dock = System.Windows.Forms.DockStyle.Top
        Me.Line159.ForeColor = System.Drawing.Color.White
        Me.Line159.Horizontalna = True
        Me.Line159.Location = New System.Drawing.Point(0, 59)
        Me.Line159.Name = "Line159"
        Me.Line159.Sirina = 1
        Me.Line159.Size = New System.Drawing.Size(784, 1)
        Me.Line159.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line159.TabIndex = 12
        Me.Line159.TabStop = False
        Me.Line159.Text = "Line159"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Panel7.Controls.Add(Me.lblDuzinaTeksta)
        Me.Panel7.Controls.Add(Me.lblStatusSnimanja)
        Me.Panel7.Controls.Add(Me.cmdPrethodni)
        Me.Panel7.Controls.Add(Me.cmdSledeci)
        Me.Panel7.Controls.Add(Me.txtBrojBIS)
        Me.Panel7.Controls.Add(Me.cmdDodaj)
        Me.Panel7.Controls.Add(Me.cmdOduzmi)
        Me.Panel7.Controls.Add(Me.cmdPoslednji)
        Me.Panel7.Controls.Add(Me.cmdPrvi)
        Me.Panel7.Controls.Add(Me.lblStatusnaPoruka)
        Me.Panel7.Controls.Add(Me.lblOznakaRubrike)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 689)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(784, 24)
        Me.Panel7.TabIndex = 13
        '
        'lblDuzinaTeksta
        '
        Me.lblDuzinaTeksta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDuzinaTeksta.BorderColor = System.Drawing.Color.DarkGray
        Me.lblDuzinaTeksta.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblDuzinaTeksta.Location = New System.Drawing.Point(502, 2)
        Me.lblDuzinaTeksta.Name = "lblDuzinaTeksta"
        Me.lblDuzinaTeksta.Size = New System.Drawing.Size(44, 21)
        Me.lblDuzinaTeksta.TabIndex = 535
        Me.lblDuzinaTeksta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDuzinaTeksta, "Ukupan broj karaktera unetih u polje.")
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
        Me.ToolTip1.SetToolTip(Me.lblStatusSnimanja, "Indikator snimanja.")
        '
        'cmdPrethodni
        '
        Me.cmdPrethodni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrethodni.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdPrethodni.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdPrethodni.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdPrethodni.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdPrethodni.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdPrethodni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdPrethodni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPrethodni.Curvature = 2
        Me.cmdPrethodni.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdPrethodni.DropDownMenu = Nothing
        Me.cmdPrethodni.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPrethodni.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdPrethodni.ForeColorOvr = System.Drawing.SystemColors.ControlText
        Me.cmdPrethodni.Icon = CType(resources.GetObject("cmdPrethodni.Icon"), System.Drawing.Icon)
        Me.cmdPrethodni.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdPrethodni.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPrethodni.Location = New System.Drawing.Point(574, 2)
        Me.cmdPrethodni.Name = "cmdPrethodni"
        Me.cmdPrethodni.Size = New System.Drawing.Size(24, 20)
        Me.cmdPrethodni.TabIndex = 5
        Me.cmdPrethodni.TabStop = False
        Me.cmdPrethodni.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.cmdPrethodni, "Prethodno naimenovanje.")
        '
        'cmdSledeci
        '
        Me.cmdSledeci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSledeci.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdSledeci.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdSledeci.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdSledeci.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdSledeci.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdSledeci.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdSledeci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSledeci.Curvature = 2
        Me.cmdSledeci.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdSledeci.DropDownMenu = Nothing
        Me.cmdSledeci.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdSledeci.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdSledeci.ForeColorOvr = System.Drawing.SystemColors.ControlText
        Me.cmdSledeci.Icon = CType(resources.GetObject("cmdSledeci.Icon"), System.Drawing.Icon)
        Me.cmdSledeci.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdSledeci.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdSledeci.Location = New System.Drawing.Point(678, 2)
        Me.cmdSledeci.Name = "cmdSledeci"
        Me.cmdSledeci.Size = New System.Drawing.Size(24, 20)
        Me.cmdSledeci.TabIndex = 4
        Me.cmdSledeci.TabStop = False
        Me.cmdSledeci.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.cmdSledeci, "Sledeće naimenovanje.")
        '
        'txtBrojBIS
        '
        Me.txtBrojBIS.AcceptsEnter = False
        Me.txtBrojBIS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBrojBIS.BackColor = System.Drawing.Color.White
        Me.txtBrojBIS.Blokirano = False
        Me.txtBrojBIS.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtBrojBIS.BojaGreska = System.Drawing.Color.Red
        Me.txtBrojBIS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrojBIS.BrojDecimala = 0
        Me.txtBrojBIS.FocusColor = System.Drawing.Color.Khaki
        Me.txtBrojBIS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojBIS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBrojBIS.Greska = False
        Me.txtBrojBIS.Location = New System.Drawing.Point(602, 4)
        Me.txtBrojBIS.MaxLength = 15
        Me.txtBrojBIS.Name = "txtBrojBIS"
        Me.txtBrojBIS.NumberOnly = False
        Me.txtBrojBIS.SelectOnEnter = True
        Me.txtBrojBIS.Size = New System.Drawing.Size(72, 15)
        Me.txtBrojBIS.TabIndex = 534
        Me.txtBrojBIS.TabStop = False
        Me.txtBrojBIS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBrojBIS.TotalnoBlokirano = False
        Me.txtBrojBIS.UseFocusColor = True
        '
        'cmdDodaj
        '
        Me.cmdDodaj.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDodaj.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdDodaj.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdDodaj.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdDodaj.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdDodaj.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdDodaj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdDodaj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDodaj.Curvature = 2
        Me.cmdDodaj.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdDodaj.DropDownMenu = Nothing
        Me.cmdDodaj.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdDodaj.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdDodaj.ForeColorOvr = System.Drawing.SystemColors.ControlText
        Me.cmdDodaj.Icon = CType(resources.GetObject("cmdDodaj.Icon"), System.Drawing.Icon)
        Me.cmdDodaj.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdDodaj.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdDodaj.Location = New System.Drawing.Point(730, 2)
        Me.cmdDodaj.Name = "cmdDodaj"
        Me.cmdDodaj.Size = New System.Drawing.Size(24, 20)
        Me.cmdDodaj.TabIndex = 4
        Me.cmdDodaj.TabStop = False
        Me.cmdDodaj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.cmdDodaj, "Dodaj naimenovanje.")
        '
        'cmdOduzmi
        '
        Me.cmdOduzmi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOduzmi.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdOduzmi.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdOduzmi.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdOduzmi.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdOduzmi.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdOduzmi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdOduzmi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOduzmi.Curvature = 2
        Me.cmdOduzmi.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdOduzmi.DropDownMenu = Nothing
        Me.cmdOduzmi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdOduzmi.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdOduzmi.ForeColorOvr = System.Drawing.SystemColors.ControlText
        Me.cmdOduzmi.Icon = CType(resources.GetObject("cmdOduzmi.Icon"), System.Drawing.Icon)
        Me.cmdOduzmi.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdOduzmi.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOduzmi.Location = New System.Drawing.Point(756, 2)
        Me.cmdOduzmi.Name = "cmdOduzmi"
        Me.cmdOduzmi.Size = New System.Drawing.Size(24, 20)
        Me.cmdOduzmi.TabIndex = 4
        Me.cmdOduzmi.TabStop = False
        Me.cmdOduzmi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.cmdOduzmi, "Obriši naimenovanje.")
        '
        'cmdPoslednji
        '
        Me.cmdPoslednji.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPoslednji.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdPoslednji.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdPoslednji.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdPoslednji.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdPoslednji.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdPoslednji.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdPoslednji.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPoslednji.Curvature = 2
        Me.cmdPoslednji.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdPoslednji.DropDownMenu = Nothing
        Me.cmdPoslednji.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPoslednji.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdPoslednji.ForeColorOvr = System.Drawing.SystemColors.ControlText
        Me.cmdPoslednji.Icon = CType(resources.GetObject("cmdPoslednji.Icon"), System.Drawing.Icon)
        Me.cmdPoslednji.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdPoslednji.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPoslednji.Location = New System.Drawing.Point(704, 2)
        Me.cmdPoslednji.Name = "cmdPoslednji"
        Me.cmdPoslednji.Size = New System.Drawing.Size(24, 20)
        Me.cmdPoslednji.TabIndex = 4
        Me.cmdPoslednji.TabStop = False
        Me.cmdPoslednji.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.cmdPoslednji, "Poslednje naimenovanje.")
        '
        'cmdPrvi
        '
        Me.cmdPrvi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrvi.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdPrvi.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdPrvi.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdPrvi.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdPrvi.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdPrvi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdPrvi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPrvi.Curvature = 2
        Me.cmdPrvi.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdPrvi.DropDownMenu = Nothing
        Me.cmdPrvi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPrvi.ForeColor = System.Drawing.Color.SlateGray
        Me.cmdPrvi.ForeColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdPrvi.Icon = CType(resources.GetObject("cmdPrvi.Icon"), System.Drawing.Icon)
        Me.cmdPrvi.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdPrvi.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPrvi.Location = New System.Drawing.Point(548, 2)
        Me.cmdPrvi.Name = "cmdPrvi"
        Me.cmdPrvi.Size = New System.Drawing.Size(24, 20)
        Me.cmdPrvi.TabIndex = 5
        Me.cmdPrvi.TabStop = False
        Me.cmdPrvi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.cmdPrvi, "Prvo naimenovanje.")
        '
        'lblStatusnaPoruka
        '
        Me.lblStatusnaPoruka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatusnaPoruka.BorderColor = System.Drawing.Color.DarkGray
        Me.lblStatusnaPoruka.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatusnaPoruka.Location = New System.Drawing.Point(28, 2)
        Me.lblStatusnaPoruka.Name = "lblStatusnaPoruka"
        Me.lblStatusnaPoruka.Size = New System.Drawing.Size(412, 21)
        Me.lblStatusnaPoruka.TabIndex = 6
        Me.lblStatusnaPoruka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblStatusnaPoruka, "Ponuđena pomo? pri popunjvanju rubrike.")
        '
        'lblOznakaRubrike
        '
        Me.lblOznakaRubrike.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOznakaRubrike.BorderColor = System.Drawing.Color.DarkGray
        Me.lblOznakaRubrike.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblOznakaRubrike.Location = New System.Drawing.Point(442, 2)
        Me.lblOznakaRubrike.Name = "lblOznakaRubrike"
        Me.lblOznakaRubrike.Size = New System.Drawing.Size(58, 21)
        Me.lblOznakaRubrike.TabIndex = 535
        Me.lblOznakaRubrike.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblOznakaRubrike, "Oznaka polja koje je trenutno u fokusu.")
        '
        'pnlOsnova
        '
        Me.pnlOsnova.AutoScroll = True
        Me.pnlOsnova.AutoScrollMargin = New System.Drawing.Size(0, 4)
        Me.pnlOsnova.Controls.Add(Me.pnlSazeta)
        Me.pnlOsnova.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOsnova.Location = New System.Drawing.Point(0, 60)
        Me.pnlOsnova.Name = "pnlOsnova"
        Me.pnlOsnova.Size = New System.Drawing.Size(784, 629)
        Me.pnlOsnova.TabIndex = 14
        '
        'pnlSazeta
        '
        Me.pnlSazeta.BackColor = System.Drawing.Color.White
        Me.pnlSazeta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSazeta.Controls.Add(Me.cmdSpecifikacijaVozila)
        Me.pnlSazeta.Controls.Add(Me.Line27)
        Me.pnlSazeta.Controls.Add(Me.RAP2)
        Me.pnlSazeta.Controls.Add(Me.RAP1)
        Me.pnlSazeta.Controls.Add(Me.Label5)
        Me.pnlSazeta.Controls.Add(Me.Line1)
        Me.pnlSazeta.Controls.Add(Me.Line2)
        Me.pnlSazeta.Controls.Add(Me.Line3)
        Me.pnlSazeta.Controls.Add(Me.R1P1)
        Me.pnlSazeta.Controls.Add(Me.R1P2)
        Me.pnlSazeta.Controls.Add(Me.R1P3)
        Me.pnlSazeta.Controls.Add(Me.Line4)
        Me.pnlSazeta.Controls.Add(Me.Label1)
        Me.pnlSazeta.Controls.Add(Me.R7P1)
        Me.pnlSazeta.Controls.Add(Me.R8P1)
        Me.pnlSazeta.Controls.Add(Me.R9P1)
        Me.pnlSazeta.Controls.Add(Me.R9P2)
        Me.pnlSazeta.Controls.Add(Me.R11P1)
        Me.pnlSazeta.Controls.Add(Me.R11P2)
        Me.pnlSazeta.Controls.Add(Me.R11P3)
        Me.pnlSazeta.Controls.Add(Me.R11P4)
        Me.pnlSazeta.Controls.Add(Me.MRN)
        Me.pnlSazeta.Controls.Add(Me.R11P5)
        Me.pnlSazeta.Controls.Add(Me.R9P3)
        Me.pnlSazeta.Controls.Add(Me.R10P1)
        Me.pnlSazeta.Controls.Add(Me.Line5)
        Me.pnlSazeta.Controls.Add(Me.Line6)
        Me.pnlSazeta.Controls.Add(Me.Line7)
        Me.pnlSazeta.Controls.Add(Me.Line8)
        Me.pnlSazeta.Controls.Add(Me.Line9)
        Me.pnlSazeta.Controls.Add(Me.R8P2)
        Me.pnlSazeta.Controls.Add(Me.RBP1)
        Me.pnlSazeta.Controls.Add(Me.Line10)
        Me.pnlSazeta.Controls.Add(Me.Label2)
        Me.pnlSazeta.Controls.Add(Me.Label3)
        Me.pnlSazeta.Controls.Add(Me.Label4)
        Me.pnlSazeta.Controls.Add(Me.Label6)
        Me.pnlSazeta.Controls.Add(Me.Label8)
        Me.pnlSazeta.Controls.Add(Me.Label9)
        Me.pnlSazeta.Controls.Add(Me.R2P1)
        Me.pnlSazeta.Controls.Add(Me.R2P2)
        Me.pnlSazeta.Controls.Add(Me.R2P3)
        Me.pnlSazeta.Controls.Add(Me.R2P4)
        Me.pnlSazeta.Controls.Add(Me.R2P5)
        Me.pnlSazeta.Controls.Add(Me.R2P6)
        Me.pnlSazeta.Controls.Add(Me.Line11)
        Me.pnlSazeta.Controls.Add(Me.Label10)
        Me.pnlSazeta.Controls.Add(Me.Label11)
        Me.pnlSazeta.Controls.Add(Me.Label23)
        Me.pnlSazeta.Controls.Add(Me.Label12)
        Me.pnlSazeta.Controls.Add(Me.Label13)
        Me.pnlSazeta.Controls.Add(Me.Line12)
        Me.pnlSazeta.Controls.Add(Me.Line13)
        Me.pnlSazeta.Controls.Add(Me.R5P2)
        Me.pnlSazeta.Controls.Add(Me.R5P1)
        Me.pnlSazeta.Controls.Add(Me.R3P1)
        Me.pnlSazeta.Controls.Add(Me.Label7)
        Me.pnlSazeta.Controls.Add(Me.Label14)
        Me.pnlSazeta.Controls.Add(Me.Label15)
        Me.pnlSazeta.Controls.Add(Me.Label16)
        Me.pnlSazeta.Controls.Add(Me.Label17)
        Me.pnlSazeta.Controls.Add(Me.Label18)
        Me.pnlSazeta.Controls.Add(Me.R4P1)
        Me.pnlSazeta.Controls.Add(Me.R4P2)
        Me.pnlSazeta.Controls.Add(Me.R6P5)
        Me.pnlSazeta.Controls.Add(Me.R6P3)
        Me.pnlSazeta.Controls.Add(Me.R6P2)
        Me.pnlSazeta.Controls.Add(Me.R6P1)
        Me.pnlSazeta.Controls.Add(Me.R6P4)
        Me.pnlSazeta.Controls.Add(Me.Line14)
        Me.pnlSazeta.Controls.Add(Me.Label19)
        Me.pnlSazeta.Controls.Add(Me.RCP1)
        Me.pnlSazeta.Controls.Add(Me.R12P1)
        Me.pnlSazeta.Controls.Add(Me.R12P2)
        Me.pnlSazeta.Controls.Add(Me.Label20)
        Me.pnlSazeta.Controls.Add(Me.Line15)
        Me.pnlSazeta.Controls.Add(Me.Label21)
        Me.pnlSazeta.Controls.Add(Me.R12P3)
        Me.pnlSazeta.Controls.Add(Me.Label22)
        Me.pnlSazeta.Controls.Add(Me.R3P2)
        Me.pnlSazeta.Controls.Add(Me.R3P3)
        Me.pnlSazeta.Controls.Add(Me.R12P4)
        Me.pnlSazeta.ForeColor = System.Drawing.Color.DimGray
        Me.pnlSazeta.Location = New System.Drawing.Point(2, 2)
        Me.pnlSazeta.Name = "pnlSazeta"
        Me.pnlSazeta.Size = New System.Drawing.Size(764, 623)
        Me.pnlSazeta.TabIndex = 0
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
        Me.cmdSpecifikacijaVozila.Location = New System.Drawing.Point(296, 106)
        Me.cmdSpecifikacijaVozila.Name = "cmdSpecifikacijaVozila"
        Me.cmdSpecifikacijaVozila.Size = New System.Drawing.Size(22, 22)
        Me.cmdSpecifikacijaVozila.TabIndex = 228
        Me.cmdSpecifikacijaVozila.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdSpecifikacijaVozila, "Unesite specifikaciju vozila.")
        '
        'Line27
        '
        Me.Line27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Line27.ForeColor = System.Drawing.Color.DimGray
        Me.Line27.Horizontalna = False
        Me.Line27.Location = New System.Drawing.Point(156, 196)
        Me.Line27.Name = "Line27"
        Me.Line27.Sirina = 1
        Me.Line27.Size = New System.Drawing.Size(1, 381)
        Me.Line27.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line27.TabIndex = 227
        Me.Line27.TabStop = False
        Me.Line27.Text = "Line1"
        '
        'RAP2
        '
        Me.RAP2.AcceptsEnter = False
        Me.RAP2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RAP2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RAP2.Blokirano = False
        Me.RAP2.BojaBlokirano = System.Drawing.Color.White
        Me.RAP2.BojaGreska = System.Drawing.Color.Red
        Me.RAP2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RAP2.BrojDecimala = 0
        Me.RAP2.FocusColor = System.Drawing.Color.Khaki
        Me.RAP2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RAP2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RAP2.Greska = False
        Me.RAP2.Location = New System.Drawing.Point(420, 68)
        Me.RAP2.MaxLength = 5
        Me.RAP2.Name = "RAP2"
        Me.RAP2.NumberOnly = False
        Me.RAP2.SelectOnEnter = True
        Me.RAP2.Size = New System.Drawing.Size(340, 18)
        Me.RAP2.TabIndex = 9
        Me.RAP2.TotalnoBlokirano = False
        Me.RAP2.UseFocusColor = True
        '
        'RAP1
        '
        Me.RAP1.AcceptsEnter = False
        Me.RAP1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RAP1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RAP1.Blokirano = False
        Me.RAP1.BojaBlokirano = System.Drawing.Color.White
        Me.RAP1.BojaGreska = System.Drawing.Color.Red
        Me.RAP1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RAP1.BrojDecimala = 0
        Me.RAP1.FocusColor = System.Drawing.Color.Khaki
        Me.RAP1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RAP1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RAP1.Greska = False
        Me.RAP1.Location = New System.Drawing.Point(420, 46)
        Me.RAP1.MaxLength = 20
        Me.RAP1.Name = "RAP1"
        Me.RAP1.NumberOnly = False
        Me.RAP1.SelectOnEnter = True
        Me.RAP1.Size = New System.Drawing.Size(340, 18)
        Me.RAP1.TabIndex = 8
        Me.RAP1.TotalnoBlokirano = False
        Me.RAP1.UseFocusColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(422, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(162, 18)
        Me.Label5.TabIndex = 226
        Me.Label5.Text = "A CARINARNICA ODREDIŠTA"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.DimGray
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(0, 90)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(778, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line1.TabIndex = 3
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Line2
        '
        Me.Line2.ForeColor = System.Drawing.Color.DimGray
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 150)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(778, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 3
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Line3
        '
        Me.Line3.ForeColor = System.Drawing.Color.DimGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 224)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(778, 1)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 3
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'R1P1
        '
        Me.R1P1.AcceptsEnter = False
        Me.R1P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R1P1.Blokirano = False
        Me.R1P1.BojaBlokirano = System.Drawing.Color.White
        Me.R1P1.BojaGreska = System.Drawing.Color.Red
        Me.R1P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R1P1.BrojDecimala = 0
        Me.R1P1.FocusColor = System.Drawing.Color.Khaki
        Me.R1P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R1P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R1P1.Greska = False
        Me.R1P1.Location = New System.Drawing.Point(166, 24)
        Me.R1P1.MaxLength = 5
        Me.R1P1.Name = "R1P1"
        Me.R1P1.NumberOnly = False
        Me.R1P1.SelectOnEnter = True
        Me.R1P1.Size = New System.Drawing.Size(250, 18)
        Me.R1P1.TabIndex = 5
        Me.R1P1.TotalnoBlokirano = False
        Me.R1P1.UseFocusColor = True
        '
        'R1P2
        '
        Me.R1P2.AcceptsEnter = False
        Me.R1P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R1P2.Blokirano = False
        Me.R1P2.BojaBlokirano = System.Drawing.Color.White
        Me.R1P2.BojaGreska = System.Drawing.Color.Red
        Me.R1P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R1P2.BrojDecimala = 0
        Me.R1P2.FocusColor = System.Drawing.Color.Khaki
        Me.R1P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R1P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R1P2.Greska = False
        Me.R1P2.Location = New System.Drawing.Point(2, 46)
        Me.R1P2.MaxLength = 5
        Me.R1P2.Name = "R1P2"
        Me.R1P2.NumberOnly = False
        Me.R1P2.SelectOnEnter = True
        Me.R1P2.Size = New System.Drawing.Size(414, 18)
        Me.R1P2.TabIndex = 6
        Me.R1P2.TotalnoBlokirano = False
        Me.R1P2.UseFocusColor = True
        '
        'R1P3
        '
        Me.R1P3.AcceptsEnter = False
        Me.R1P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R1P3.Blokirano = False
        Me.R1P3.BojaBlokirano = System.Drawing.Color.White
        Me.R1P3.BojaGreska = System.Drawing.Color.Red
        Me.R1P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R1P3.BrojDecimala = 0
        Me.R1P3.FocusColor = System.Drawing.Color.Khaki
        Me.R1P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R1P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R1P3.Greska = False
        Me.R1P3.Location = New System.Drawing.Point(2, 68)
        Me.R1P3.MaxLength = 5
        Me.R1P3.Name = "R1P3"
        Me.R1P3.NumberOnly = False
        Me.R1P3.SelectOnEnter = True
        Me.R1P3.Size = New System.Drawing.Size(414, 18)
        Me.R1P3.TabIndex = 7
        Me.R1P3.TotalnoBlokirano = False
        Me.R1P3.UseFocusColor = True
        '
        'Line4
        '
        Me.Line4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Line4.ForeColor = System.Drawing.Color.DimGray
        Me.Line4.Horizontalna = True
        Me.Line4.Location = New System.Drawing.Point(-8, 577)
        Me.Line4.Name = "Line4"
        Me.Line4.Sirina = 1
        Me.Line4.Size = New System.Drawing.Size(778, 1)
        Me.Line4.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line4.TabIndex = 3
        Me.Line4.TabStop = False
        Me.Line4.Text = "Line1"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(162, 18)
        Me.Label1.TabIndex = 226
        Me.Label1.Text = "1. Odgovorno lice"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R7P1
        '
        Me.R7P1.AcceptsEnter = False
        Me.R7P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R7P1.Blokirano = False
        Me.R7P1.BojaBlokirano = System.Drawing.Color.White
        Me.R7P1.BojaGreska = System.Drawing.Color.Red
        Me.R7P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R7P1.BrojDecimala = 0
        Me.R7P1.FocusColor = System.Drawing.Color.Khaki
        Me.R7P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R7P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R7P1.Greska = False
        Me.R7P1.Location = New System.Drawing.Point(1, 245)
        Me.R7P1.MaxLength = 20
        Me.R7P1.Name = "R7P1"
        Me.R7P1.NumberOnly = True
        Me.R7P1.SelectOnEnter = True
        Me.R7P1.Size = New System.Drawing.Size(19, 18)
        Me.R7P1.TabIndex = 35
        Me.R7P1.TotalnoBlokirano = False
        Me.R7P1.UseFocusColor = True
        '
        'R8P1
        '
        Me.R8P1.AcceptsEnter = False
        Me.R8P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R8P1.Blokirano = False
        Me.R8P1.BojaBlokirano = System.Drawing.Color.White
        Me.R8P1.BojaGreska = System.Drawing.Color.Red
        Me.R8P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R8P1.BrojDecimala = 0
        Me.R8P1.FocusColor = System.Drawing.Color.Khaki
        Me.R8P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R8P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R8P1.Greska = False
        Me.R8P1.Location = New System.Drawing.Point(22, 244)
        Me.R8P1.MaxLength = 20
        Me.R8P1.Name = "R8P1"
        Me.R8P1.NumberOnly = False
        Me.R8P1.SelectOnEnter = True
        Me.R8P1.Size = New System.Drawing.Size(32, 18)
        Me.R8P1.TabIndex = 36
        Me.R8P1.TotalnoBlokirano = False
        Me.R8P1.UseFocusColor = True
        '
        'R9P1
        '
        Me.R9P1.AcceptsEnter = False
        Me.R9P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R9P1.Blokirano = False
        Me.R9P1.BojaBlokirano = System.Drawing.Color.White
        Me.R9P1.BojaGreska = System.Drawing.Color.Red
        Me.R9P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R9P1.BrojDecimala = 0
        Me.R9P1.FocusColor = System.Drawing.Color.Khaki
        Me.R9P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R9P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R9P1.Greska = False
        Me.R9P1.Location = New System.Drawing.Point(158, 244)
        Me.R9P1.MaxLength = 20
        Me.R9P1.Name = "R9P1"
        Me.R9P1.NumberOnly = True
        Me.R9P1.SelectOnEnter = True
        Me.R9P1.Size = New System.Drawing.Size(46, 18)
        Me.R9P1.TabIndex = 45
        Me.R9P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R9P1.TotalnoBlokirano = False
        Me.R9P1.UseFocusColor = True
        '
        'R9P2
        '
        Me.R9P2.AcceptsEnter = False
        Me.R9P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R9P2.Blokirano = False
        Me.R9P2.BojaBlokirano = System.Drawing.Color.White
        Me.R9P2.BojaGreska = System.Drawing.Color.Red
        Me.R9P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R9P2.BrojDecimala = 0
        Me.R9P2.FocusColor = System.Drawing.Color.Khaki
        Me.R9P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R9P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R9P2.Greska = False
        Me.R9P2.Location = New System.Drawing.Point(206, 244)
        Me.R9P2.MaxLength = 20
        Me.R9P2.Name = "R9P2"
        Me.R9P2.NumberOnly = False
        Me.R9P2.SelectOnEnter = True
        Me.R9P2.Size = New System.Drawing.Size(174, 18)
        Me.R9P2.TabIndex = 46
        Me.R9P2.TotalnoBlokirano = False
        Me.R9P2.UseFocusColor = True
        '
        'R11P1
        '
        Me.R11P1.AcceptsEnter = False
        Me.R11P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R11P1.Blokirano = False
        Me.R11P1.BojaBlokirano = System.Drawing.Color.White
        Me.R11P1.BojaGreska = System.Drawing.Color.Red
        Me.R11P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R11P1.BrojDecimala = 0
        Me.R11P1.FocusColor = System.Drawing.Color.Khaki
        Me.R11P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R11P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R11P1.Greska = False
        Me.R11P1.Location = New System.Drawing.Point(478, 244)
        Me.R11P1.MaxLength = 20
        Me.R11P1.Name = "R11P1"
        Me.R11P1.NumberOnly = False
        Me.R11P1.SelectOnEnter = True
        Me.R11P1.Size = New System.Drawing.Size(46, 18)
        Me.R11P1.TabIndex = 49
        Me.R11P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R11P1.TotalnoBlokirano = False
        Me.R11P1.UseFocusColor = True
        '
        'R11P2
        '
        Me.R11P2.AcceptsEnter = False
        Me.R11P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R11P2.Blokirano = False
        Me.R11P2.BojaBlokirano = System.Drawing.Color.White
        Me.R11P2.BojaGreska = System.Drawing.Color.Red
        Me.R11P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R11P2.BrojDecimala = 0
        Me.R11P2.FocusColor = System.Drawing.Color.Khaki
        Me.R11P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R11P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R11P2.Greska = False
        Me.R11P2.Location = New System.Drawing.Point(526, 244)
        Me.R11P2.MaxLength = 20
        Me.R11P2.Name = "R11P2"
        Me.R11P2.NumberOnly = False
        Me.R11P2.SelectOnEnter = True
        Me.R11P2.Size = New System.Drawing.Size(30, 18)
        Me.R11P2.TabIndex = 50
        Me.R11P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R11P2.TotalnoBlokirano = False
        Me.R11P2.UseFocusColor = True
        '
        'R11P3
        '
        Me.R11P3.AcceptsEnter = False
        Me.R11P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R11P3.Blokirano = False
        Me.R11P3.BojaBlokirano = System.Drawing.Color.White
        Me.R11P3.BojaGreska = System.Drawing.Color.Red
        Me.R11P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R11P3.BrojDecimala = 0
        Me.R11P3.FocusColor = System.Drawing.Color.Khaki
        Me.R11P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R11P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R11P3.Greska = False
        Me.R11P3.Location = New System.Drawing.Point(558, 244)
        Me.R11P3.MaxLength = 20
        Me.R11P3.Name = "R11P3"
        Me.R11P3.NumberOnly = False
        Me.R11P3.SelectOnEnter = True
        Me.R11P3.Size = New System.Drawing.Size(36, 18)
        Me.R11P3.TabIndex = 51
        Me.R11P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R11P3.TotalnoBlokirano = False
        Me.R11P3.UseFocusColor = True
        '
        'R11P4
        '
        Me.R11P4.AcceptsEnter = False
        Me.R11P4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R11P4.Blokirano = False
        Me.R11P4.BojaBlokirano = System.Drawing.Color.White
        Me.R11P4.BojaGreska = System.Drawing.Color.Red
        Me.R11P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R11P4.BrojDecimala = 0
        Me.R11P4.FocusColor = System.Drawing.Color.Khaki
        Me.R11P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R11P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R11P4.Greska = False
        Me.R11P4.Location = New System.Drawing.Point(596, 244)
        Me.R11P4.MaxLength = 20
        Me.R11P4.Name = "R11P4"
        Me.R11P4.NumberOnly = False
        Me.R11P4.SelectOnEnter = True
        Me.R11P4.Size = New System.Drawing.Size(46, 18)
        Me.R11P4.TabIndex = 52
        Me.R11P4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R11P4.TotalnoBlokirano = False
        Me.R11P4.UseFocusColor = True
        '
        'MRN
        '
        Me.MRN.AcceptsEnter = False
        Me.MRN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MRN.Blokirano = False
        Me.MRN.BojaBlokirano = System.Drawing.Color.White
        Me.MRN.BojaGreska = System.Drawing.Color.Red
        Me.MRN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MRN.BrojDecimala = 0
        Me.MRN.FocusColor = System.Drawing.Color.Khaki
        Me.MRN.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.MRN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MRN.Greska = False
        Me.MRN.Location = New System.Drawing.Point(510, 265)
        Me.MRN.MaxLength = 20
        Me.MRN.Name = "MRN"
        Me.MRN.NumberOnly = False
        Me.MRN.SelectOnEnter = True
        Me.MRN.Size = New System.Drawing.Size(158, 18)
        Me.MRN.TabIndex = 53
        Me.MRN.TotalnoBlokirano = False
        Me.MRN.UseFocusColor = True
        '
        'R11P5
        '
        Me.R11P5.AcceptsEnter = False
        Me.R11P5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R11P5.Blokirano = False
        Me.R11P5.BojaBlokirano = System.Drawing.Color.White
        Me.R11P5.BojaGreska = System.Drawing.Color.Red
        Me.R11P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R11P5.BrojDecimala = 0
        Me.R11P5.FocusColor = System.Drawing.Color.Khaki
        Me.R11P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R11P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R11P5.Greska = False
        Me.R11P5.Location = New System.Drawing.Point(644, 244)
        Me.R11P5.MaxLength = 20
        Me.R11P5.Name = "R11P5"
        Me.R11P5.NumberOnly = False
        Me.R11P5.SelectOnEnter = True
        Me.R11P5.Size = New System.Drawing.Size(24, 18)
        Me.R11P5.TabIndex = 52
        Me.R11P5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R11P5.TotalnoBlokirano = False
        Me.R11P5.UseFocusColor = True
        '
        'R9P3
        '
        Me.R9P3.AcceptsEnter = False
        Me.R9P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.R9P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R9P3.Blokirano = False
        Me.R9P3.BojaBlokirano = System.Drawing.Color.White
        Me.R9P3.BojaGreska = System.Drawing.Color.Red
        Me.R9P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R9P3.BrojDecimala = 0
        Me.R9P3.FocusColor = System.Drawing.Color.Khaki
        Me.R9P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R9P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R9P3.Greska = False
        Me.R9P3.Location = New System.Drawing.Point(158, 265)
        Me.R9P3.MaxLength = 20
        Me.R9P3.Multiline = True
        Me.R9P3.Name = "R9P3"
        Me.R9P3.NumberOnly = False
        Me.R9P3.SelectOnEnter = True
        Me.R9P3.Size = New System.Drawing.Size(222, 310)
        Me.R9P3.TabIndex = 47
        Me.R9P3.TotalnoBlokirano = False
        Me.R9P3.UseFocusColor = True
        '
        'R10P1
        '
        Me.R10P1.AcceptsEnter = False
        Me.R10P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R10P1.Blokirano = False
        Me.R10P1.BojaBlokirano = System.Drawing.Color.White
        Me.R10P1.BojaGreska = System.Drawing.Color.Red
        Me.R10P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R10P1.BrojDecimala = 2
        Me.R10P1.FocusColor = System.Drawing.Color.Khaki
        Me.R10P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R10P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R10P1.Greska = False
        Me.R10P1.Location = New System.Drawing.Point(382, 244)
        Me.R10P1.MaxLength = 20
        Me.R10P1.Name = "R10P1"
        Me.R10P1.NumberOnly = True
        Me.R10P1.SelectOnEnter = True
        Me.R10P1.Size = New System.Drawing.Size(92, 18)
        Me.R10P1.TabIndex = 48
        Me.R10P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R10P1.TotalnoBlokirano = False
        Me.R10P1.UseFocusColor = True
        '
        'Line5
        '
        Me.Line5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Line5.ForeColor = System.Drawing.Color.DimGray
        Me.Line5.Horizontalna = False
        Me.Line5.Location = New System.Drawing.Point(20, 196)
        Me.Line5.Name = "Line5"
        Me.Line5.Sirina = 1
        Me.Line5.Size = New System.Drawing.Size(1, 381)
        Me.Line5.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line5.TabIndex = 227
        Me.Line5.TabStop = False
        Me.Line5.Text = "Line1"
        '
        'Line6
        '
        Me.Line6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Line6.ForeColor = System.Drawing.Color.DimGray
        Me.Line6.Horizontalna = False
        Me.Line6.Location = New System.Drawing.Point(380, 196)
        Me.Line6.Name = "Line6"
        Me.Line6.Sirina = 1
        Me.Line6.Size = New System.Drawing.Size(1, 425)
        Me.Line6.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line6.TabIndex = 227
        Me.Line6.TabStop = False
        Me.Line6.Text = "Line1"
        '
        'Line7
        '
        Me.Line7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Line7.ForeColor = System.Drawing.Color.DimGray
        Me.Line7.Horizontalna = False
        Me.Line7.Location = New System.Drawing.Point(476, 196)
        Me.Line7.Name = "Line7"
        Me.Line7.Sirina = 1
        Me.Line7.Size = New System.Drawing.Size(1, 381)
        Me.Line7.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line7.TabIndex = 227
        Me.Line7.TabStop = False
        Me.Line7.Text = "Line1"
        '
        'Line8
        '
        Me.Line8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Line8.ForeColor = System.Drawing.Color.DimGray
        Me.Line8.Horizontalna = False
        Me.Line8.Location = New System.Drawing.Point(670, 196)
        Me.Line8.Name = "Line8"
        Me.Line8.Sirina = 1
        Me.Line8.Size = New System.Drawing.Size(1, 381)
        Me.Line8.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line8.TabIndex = 227
        Me.Line8.TabStop = False
        Me.Line8.Text = "Line1"
        '
        'Line9
        '
        Me.Line9.ForeColor = System.Drawing.Color.DimGray
        Me.Line9.Horizontalna = True
        Me.Line9.Location = New System.Drawing.Point(0, 242)
        Me.Line9.Name = "Line9"
        Me.Line9.Sirina = 1
        Me.Line9.Size = New System.Drawing.Size(778, 1)
        Me.Line9.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line9.TabIndex = 3
        Me.Line9.TabStop = False
        Me.Line9.Text = "Line1"
        '
        'R8P2
        '
        Me.R8P2.AcceptsEnter = False
        Me.R8P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R8P2.Blokirano = False
        Me.R8P2.BojaBlokirano = System.Drawing.Color.White
        Me.R8P2.BojaGreska = System.Drawing.Color.Red
        Me.R8P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R8P2.BrojDecimala = 0
        Me.R8P2.FocusColor = System.Drawing.Color.Khaki
        Me.R8P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R8P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R8P2.Greska = False
        Me.R8P2.Location = New System.Drawing.Point(56, 244)
        Me.R8P2.MaxLength = 20
        Me.R8P2.Name = "R8P2"
        Me.R8P2.NumberOnly = False
        Me.R8P2.SelectOnEnter = True
        Me.R8P2.Size = New System.Drawing.Size(100, 18)
        Me.R8P2.TabIndex = 37
        Me.R8P2.TotalnoBlokirano = False
        Me.R8P2.UseFocusColor = True
        '
        'RBP1
        '
        Me.RBP1.AcceptsEnter = False
        Me.RBP1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.RBP1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RBP1.Blokirano = False
        Me.RBP1.BojaBlokirano = System.Drawing.Color.White
        Me.RBP1.BojaGreska = System.Drawing.Color.Red
        Me.RBP1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RBP1.BrojDecimala = 0
        Me.RBP1.FocusColor = System.Drawing.Color.Khaki
        Me.RBP1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RBP1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RBP1.Greska = False
        Me.RBP1.Location = New System.Drawing.Point(670, 244)
        Me.RBP1.MaxLength = 20
        Me.RBP1.Multiline = True
        Me.RBP1.Name = "RBP1"
        Me.RBP1.NumberOnly = False
        Me.RBP1.SelectOnEnter = True
        Me.RBP1.Size = New System.Drawing.Size(90, 333)
        Me.RBP1.TabIndex = 54
        Me.RBP1.TotalnoBlokirano = False
        Me.RBP1.UseFocusColor = True
        '
        'Line10
        '
        Me.Line10.ForeColor = System.Drawing.Color.DimGray
        Me.Line10.Horizontalna = False
        Me.Line10.Location = New System.Drawing.Point(418, 20)
        Me.Line10.Name = "Line10"
        Me.Line10.Sirina = 1
        Me.Line10.Size = New System.Drawing.Size(1, 130)
        Me.Line10.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line10.TabIndex = 227
        Me.Line10.TabStop = False
        Me.Line10.Text = "Line1"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(32, 224)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 18)
        Me.Label2.TabIndex = 226
        Me.Label2.Text = "8."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(166, 224)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(222, 18)
        Me.Label3.TabIndex = 226
        Me.Label3.Text = "9."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(390, 224)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 18)
        Me.Label4.TabIndex = 226
        Me.Label4.Text = "10."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(488, 224)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(186, 18)
        Me.Label6.TabIndex = 226
        Me.Label6.Text = "11."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(2, 224)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(20, 18)
        Me.Label8.TabIndex = 226
        Me.Label8.Text = "7."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 92)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(406, 14)
        Me.Label9.TabIndex = 226
        Me.Label9.Text = "2. Identitet, nacionalnost i vrsta prevoznog sredstva."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R2P1
        '
        Me.R2P1.AcceptsEnter = False
        Me.R2P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R2P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R2P1.Blokirano = False
        Me.R2P1.BojaBlokirano = System.Drawing.Color.White
        Me.R2P1.BojaGreska = System.Drawing.Color.Red
        Me.R2P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R2P1.BrojDecimala = 0
        Me.R2P1.FocusColor = System.Drawing.Color.Khaki
        Me.R2P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R2P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R2P1.Greska = False
        Me.R2P1.Location = New System.Drawing.Point(2, 108)
        Me.R2P1.MaxLength = 5
        Me.R2P1.Name = "R2P1"
        Me.R2P1.NumberOnly = False
        Me.R2P1.SelectOnEnter = True
        Me.R2P1.Size = New System.Drawing.Size(106, 18)
        Me.R2P1.TabIndex = 12
        Me.R2P1.TotalnoBlokirano = False
        Me.R2P1.UseFocusColor = True
        '
        'R2P2
        '
        Me.R2P2.AcceptsEnter = False
        Me.R2P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R2P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R2P2.Blokirano = False
        Me.R2P2.BojaBlokirano = System.Drawing.Color.White
        Me.R2P2.BojaGreska = System.Drawing.Color.Red
        Me.R2P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R2P2.BrojDecimala = 0
        Me.R2P2.FocusColor = System.Drawing.Color.Khaki
        Me.R2P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R2P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R2P2.Greska = False
        Me.R2P2.Location = New System.Drawing.Point(110, 108)
        Me.R2P2.MaxLength = 5
        Me.R2P2.Name = "R2P2"
        Me.R2P2.NumberOnly = False
        Me.R2P2.SelectOnEnter = True
        Me.R2P2.Size = New System.Drawing.Size(104, 18)
        Me.R2P2.TabIndex = 13
        Me.R2P2.TotalnoBlokirano = False
        Me.R2P2.UseFocusColor = True
        '
        'R2P3
        '
        Me.R2P3.AcceptsEnter = False
        Me.R2P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R2P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R2P3.Blokirano = False
        Me.R2P3.BojaBlokirano = System.Drawing.Color.White
        Me.R2P3.BojaGreska = System.Drawing.Color.Red
        Me.R2P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R2P3.BrojDecimala = 0
        Me.R2P3.FocusColor = System.Drawing.Color.Khaki
        Me.R2P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R2P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R2P3.Greska = False
        Me.R2P3.Location = New System.Drawing.Point(216, 108)
        Me.R2P3.MaxLength = 5
        Me.R2P3.Name = "R2P3"
        Me.R2P3.NumberOnly = False
        Me.R2P3.SelectOnEnter = True
        Me.R2P3.Size = New System.Drawing.Size(38, 18)
        Me.R2P3.TabIndex = 14
        Me.R2P3.TotalnoBlokirano = False
        Me.R2P3.UseFocusColor = True
        '
        'R2P4
        '
        Me.R2P4.AcceptsEnter = False
        Me.R2P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R2P4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R2P4.Blokirano = False
        Me.R2P4.BojaBlokirano = System.Drawing.Color.White
        Me.R2P4.BojaGreska = System.Drawing.Color.Red
        Me.R2P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R2P4.BrojDecimala = 0
        Me.R2P4.FocusColor = System.Drawing.Color.Khaki
        Me.R2P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R2P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R2P4.Greska = False
        Me.R2P4.Location = New System.Drawing.Point(256, 108)
        Me.R2P4.MaxLength = 5
        Me.R2P4.Name = "R2P4"
        Me.R2P4.NumberOnly = False
        Me.R2P4.SelectOnEnter = True
        Me.R2P4.Size = New System.Drawing.Size(38, 18)
        Me.R2P4.TabIndex = 15
        Me.R2P4.TotalnoBlokirano = False
        Me.R2P4.UseFocusColor = True
        '
        'R2P5
        '
        Me.R2P5.AcceptsEnter = False
        Me.R2P5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R2P5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R2P5.Blokirano = False
        Me.R2P5.BojaBlokirano = System.Drawing.Color.White
        Me.R2P5.BojaGreska = System.Drawing.Color.Red
        Me.R2P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R2P5.BrojDecimala = 0
        Me.R2P5.FocusColor = System.Drawing.Color.Khaki
        Me.R2P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R2P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R2P5.Greska = False
        Me.R2P5.Location = New System.Drawing.Point(2, 130)
        Me.R2P5.MaxLength = 5
        Me.R2P5.Name = "R2P5"
        Me.R2P5.NumberOnly = False
        Me.R2P5.SelectOnEnter = True
        Me.R2P5.Size = New System.Drawing.Size(292, 18)
        Me.R2P5.TabIndex = 16
        Me.R2P5.TotalnoBlokirano = False
        Me.R2P5.UseFocusColor = True
        '
        'R2P6
        '
        Me.R2P6.AcceptsEnter = False
        Me.R2P6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R2P6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R2P6.Blokirano = False
        Me.R2P6.BojaBlokirano = System.Drawing.Color.White
        Me.R2P6.BojaGreska = System.Drawing.Color.Red
        Me.R2P6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R2P6.BrojDecimala = 0
        Me.R2P6.FocusColor = System.Drawing.Color.Khaki
        Me.R2P6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R2P6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R2P6.Greska = False
        Me.R2P6.Location = New System.Drawing.Point(296, 130)
        Me.R2P6.MaxLength = 5
        Me.R2P6.Name = "R2P6"
        Me.R2P6.NumberOnly = False
        Me.R2P6.SelectOnEnter = True
        Me.R2P6.Size = New System.Drawing.Size(120, 18)
        Me.R2P6.TabIndex = 17
        Me.R2P6.TotalnoBlokirano = False
        Me.R2P6.UseFocusColor = True
        '
        'Line11
        '
        Me.Line11.ForeColor = System.Drawing.Color.DimGray
        Me.Line11.Horizontalna = True
        Me.Line11.Location = New System.Drawing.Point(0, 196)
        Me.Line11.Name = "Line11"
        Me.Line11.Sirina = 1
        Me.Line11.Size = New System.Drawing.Size(778, 1)
        Me.Line11.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line11.TabIndex = 3
        Me.Line11.TabStop = False
        Me.Line11.Text = "Line1"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(420, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(340, 14)
        Me.Label10.TabIndex = 226
        Me.Label10.Text = "3. Priložene isprave i dodatne informacije."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.Location = New System.Drawing.Point(2, 152)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(340, 14)
        Me.Label11.TabIndex = 226
        Me.Label11.Text = "4. Identifikacija prostora za privremeni smeštaj."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label23.Location = New System.Drawing.Point(473, 265)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(33, 18)
        Me.Label23.TabIndex = 226
        Me.Label23.Text = "MRN"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.Location = New System.Drawing.Point(356, 152)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(146, 14)
        Me.Label12.TabIndex = 226
        Me.Label12.Text = "5. Datum i vreme smeštaja."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.Location = New System.Drawing.Point(514, 152)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(132, 14)
        Me.Label13.TabIndex = 226
        Me.Label13.Text = "6. Obezbeđenje"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line12
        '
        Me.Line12.ForeColor = System.Drawing.Color.DimGray
        Me.Line12.Horizontalna = False
        Me.Line12.Location = New System.Drawing.Point(512, 150)
        Me.Line12.Name = "Line12"
        Me.Line12.Sirina = 1
        Me.Line12.Size = New System.Drawing.Size(1, 46)
        Me.Line12.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line12.TabIndex = 227
        Me.Line12.TabStop = False
        Me.Line12.Text = "Line1"
        '
        'Line13
        '
        Me.Line13.ForeColor = System.Drawing.Color.DimGray
        Me.Line13.Horizontalna = False
        Me.Line13.Location = New System.Drawing.Point(354, 150)
        Me.Line13.Name = "Line13"
        Me.Line13.Sirina = 1
        Me.Line13.Size = New System.Drawing.Size(1, 46)
        Me.Line13.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line13.TabIndex = 227
        Me.Line13.TabStop = False
        Me.Line13.Text = "Line1"
        '
        'R5P2
        '
        Me.R5P2.AcceptsEnter = False
        Me.R5P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R5P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R5P2.Blokirano = False
        Me.R5P2.BojaBlokirano = System.Drawing.Color.White
        Me.R5P2.BojaGreska = System.Drawing.Color.Red
        Me.R5P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R5P2.BrojDecimala = 0
        Me.R5P2.FocusColor = System.Drawing.Color.Khaki
        Me.R5P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R5P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R5P2.Greska = False
        Me.R5P2.Location = New System.Drawing.Point(434, 176)
        Me.R5P2.MaxLength = 5
        Me.R5P2.Name = "R5P2"
        Me.R5P2.NumberOnly = False
        Me.R5P2.SelectOnEnter = True
        Me.R5P2.Size = New System.Drawing.Size(77, 18)
        Me.R5P2.TabIndex = 28
        Me.R5P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R5P2.TotalnoBlokirano = False
        Me.R5P2.UseFocusColor = True
        '
        'R5P1
        '
        Me.R5P1.AcceptsEnter = False
        Me.R5P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R5P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R5P1.Blokirano = False
        Me.R5P1.BojaBlokirano = System.Drawing.Color.White
        Me.R5P1.BojaGreska = System.Drawing.Color.Red
        Me.R5P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R5P1.BrojDecimala = 0
        Me.R5P1.FocusColor = System.Drawing.Color.Khaki
        Me.R5P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R5P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R5P1.Greska = False
        Me.R5P1.Location = New System.Drawing.Point(354, 176)
        Me.R5P1.MaxLength = 5
        Me.R5P1.Name = "R5P1"
        Me.R5P1.NumberOnly = False
        Me.R5P1.SelectOnEnter = True
        Me.R5P1.Size = New System.Drawing.Size(77, 18)
        Me.R5P1.TabIndex = 27
        Me.R5P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R5P1.TotalnoBlokirano = False
        Me.R5P1.UseFocusColor = True
        '
        'R3P1
        '
        Me.R3P1.AcceptsEnter = False
        Me.R3P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R3P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R3P1.Blokirano = False
        Me.R3P1.BojaBlokirano = System.Drawing.Color.White
        Me.R3P1.BojaGreska = System.Drawing.Color.Red
        Me.R3P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R3P1.BrojDecimala = 0
        Me.R3P1.FocusColor = System.Drawing.Color.Khaki
        Me.R3P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R3P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R3P1.Greska = False
        Me.R3P1.Location = New System.Drawing.Point(420, 106)
        Me.R3P1.MaxLength = 5
        Me.R3P1.Name = "R3P1"
        Me.R3P1.NumberOnly = False
        Me.R3P1.SelectOnEnter = True
        Me.R3P1.Size = New System.Drawing.Size(57, 18)
        Me.R3P1.TabIndex = 18
        Me.R3P1.TotalnoBlokirano = False
        Me.R3P1.UseFocusColor = True
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(2, 198)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 22)
        Me.Label7.TabIndex = 226
        Me.Label7.Text = "RB"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.Location = New System.Drawing.Point(32, 198)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(130, 22)
        Me.Label14.TabIndex = 226
        Me.Label14.Text = "Broj prevozne isprave"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.Location = New System.Drawing.Point(166, 198)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(222, 24)
        Me.Label15.TabIndex = 226
        Me.Label15.Text = "Pakovanje i naimenovanje robe oznake i broj, kontejner broj, broj i vrsta."
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.Location = New System.Drawing.Point(390, 198)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(92, 22)
        Me.Label16.TabIndex = 226
        Me.Label16.Text = "Bruto masa u KG"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label17.Location = New System.Drawing.Point(488, 198)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(186, 22)
        Me.Label17.TabIndex = 226
        Me.Label17.Text = "Prethodna isprava"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.Location = New System.Drawing.Point(682, 198)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(78, 22)
        Me.Label18.TabIndex = 226
        Me.Label18.Text = "B NAPOMENA"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'R4P1
        '
        Me.R4P1.AcceptsEnter = False
        Me.R4P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R4P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R4P1.Blokirano = False
        Me.R4P1.BojaBlokirano = System.Drawing.Color.White
        Me.R4P1.BojaGreska = System.Drawing.Color.Red
        Me.R4P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R4P1.BrojDecimala = 0
        Me.R4P1.FocusColor = System.Drawing.Color.Khaki
        Me.R4P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R4P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R4P1.Greska = False
        Me.R4P1.Location = New System.Drawing.Point(2, 176)
        Me.R4P1.MaxLength = 5
        Me.R4P1.Name = "R4P1"
        Me.R4P1.NumberOnly = False
        Me.R4P1.SelectOnEnter = True
        Me.R4P1.Size = New System.Drawing.Size(162, 18)
        Me.R4P1.TabIndex = 25
        Me.R4P1.TotalnoBlokirano = False
        Me.R4P1.UseFocusColor = True
        '
        'R4P2
        '
        Me.R4P2.AcceptsEnter = False
        Me.R4P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R4P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R4P2.Blokirano = False
        Me.R4P2.BojaBlokirano = System.Drawing.Color.White
        Me.R4P2.BojaGreska = System.Drawing.Color.Red
        Me.R4P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R4P2.BrojDecimala = 0
        Me.R4P2.FocusColor = System.Drawing.Color.Khaki
        Me.R4P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R4P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R4P2.Greska = False
        Me.R4P2.Location = New System.Drawing.Point(166, 176)
        Me.R4P2.MaxLength = 5
        Me.R4P2.Name = "R4P2"
        Me.R4P2.NumberOnly = False
        Me.R4P2.SelectOnEnter = True
        Me.R4P2.Size = New System.Drawing.Size(186, 18)
        Me.R4P2.TabIndex = 26
        Me.R4P2.TotalnoBlokirano = False
        Me.R4P2.UseFocusColor = True
        '
        'R6P5
        '
        Me.R6P5.AcceptsEnter = False
        Me.R6P5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R6P5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R6P5.Blokirano = False
        Me.R6P5.BojaBlokirano = System.Drawing.Color.White
        Me.R6P5.BojaGreska = System.Drawing.Color.Red
        Me.R6P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R6P5.BrojDecimala = 0
        Me.R6P5.FocusColor = System.Drawing.Color.Khaki
        Me.R6P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R6P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R6P5.Greska = False
        Me.R6P5.Location = New System.Drawing.Point(692, 176)
        Me.R6P5.MaxLength = 20
        Me.R6P5.Name = "R6P5"
        Me.R6P5.NumberOnly = False
        Me.R6P5.SelectOnEnter = True
        Me.R6P5.Size = New System.Drawing.Size(68, 18)
        Me.R6P5.TabIndex = 33
        Me.R6P5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R6P5.TotalnoBlokirano = False
        Me.R6P5.UseFocusColor = True
        '
        'R6P3
        '
        Me.R6P3.AcceptsEnter = False
        Me.R6P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R6P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R6P3.Blokirano = False
        Me.R6P3.BojaBlokirano = System.Drawing.Color.White
        Me.R6P3.BojaGreska = System.Drawing.Color.Red
        Me.R6P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R6P3.BrojDecimala = 0
        Me.R6P3.FocusColor = System.Drawing.Color.Khaki
        Me.R6P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R6P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R6P3.Greska = False
        Me.R6P3.Location = New System.Drawing.Point(618, 176)
        Me.R6P3.MaxLength = 20
        Me.R6P3.Name = "R6P3"
        Me.R6P3.NumberOnly = False
        Me.R6P3.SelectOnEnter = True
        Me.R6P3.Size = New System.Drawing.Size(44, 18)
        Me.R6P3.TabIndex = 31
        Me.R6P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R6P3.TotalnoBlokirano = False
        Me.R6P3.UseFocusColor = True
        '
        'R6P2
        '
        Me.R6P2.AcceptsEnter = False
        Me.R6P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R6P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R6P2.Blokirano = False
        Me.R6P2.BojaBlokirano = System.Drawing.Color.White
        Me.R6P2.BojaGreska = System.Drawing.Color.Red
        Me.R6P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R6P2.BrojDecimala = 0
        Me.R6P2.FocusColor = System.Drawing.Color.Khaki
        Me.R6P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R6P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R6P2.Greska = False
        Me.R6P2.Location = New System.Drawing.Point(568, 176)
        Me.R6P2.MaxLength = 20
        Me.R6P2.Name = "R6P2"
        Me.R6P2.NumberOnly = False
        Me.R6P2.SelectOnEnter = True
        Me.R6P2.Size = New System.Drawing.Size(48, 18)
        Me.R6P2.TabIndex = 30
        Me.R6P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R6P2.TotalnoBlokirano = False
        Me.R6P2.UseFocusColor = True
        '
        'R6P1
        '
        Me.R6P1.AcceptsEnter = False
        Me.R6P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R6P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R6P1.Blokirano = False
        Me.R6P1.BojaBlokirano = System.Drawing.Color.White
        Me.R6P1.BojaGreska = System.Drawing.Color.Red
        Me.R6P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R6P1.BrojDecimala = 0
        Me.R6P1.FocusColor = System.Drawing.Color.Khaki
        Me.R6P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R6P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R6P1.Greska = False
        Me.R6P1.Location = New System.Drawing.Point(514, 176)
        Me.R6P1.MaxLength = 20
        Me.R6P1.Name = "R6P1"
        Me.R6P1.NumberOnly = False
        Me.R6P1.SelectOnEnter = True
        Me.R6P1.Size = New System.Drawing.Size(52, 18)
        Me.R6P1.TabIndex = 29
        Me.R6P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R6P1.TotalnoBlokirano = False
        Me.R6P1.UseFocusColor = True
        '
        'R6P4
        '
        Me.R6P4.AcceptsEnter = False
        Me.R6P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R6P4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R6P4.Blokirano = False
        Me.R6P4.BojaBlokirano = System.Drawing.Color.White
        Me.R6P4.BojaGreska = System.Drawing.Color.Red
        Me.R6P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R6P4.BrojDecimala = 0
        Me.R6P4.FocusColor = System.Drawing.Color.Khaki
        Me.R6P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R6P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R6P4.Greska = False
        Me.R6P4.Location = New System.Drawing.Point(664, 176)
        Me.R6P4.MaxLength = 20
        Me.R6P4.Name = "R6P4"
        Me.R6P4.NumberOnly = False
        Me.R6P4.SelectOnEnter = True
        Me.R6P4.Size = New System.Drawing.Size(26, 18)
        Me.R6P4.TabIndex = 32
        Me.R6P4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R6P4.TotalnoBlokirano = False
        Me.R6P4.UseFocusColor = True
        '
        'Line14
        '
        Me.Line14.ForeColor = System.Drawing.Color.DimGray
        Me.Line14.Horizontalna = True
        Me.Line14.Location = New System.Drawing.Point(0, 20)
        Me.Line14.Name = "Line14"
        Me.Line14.Sirina = 1
        Me.Line14.Size = New System.Drawing.Size(778, 1)
        Me.Line14.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line14.TabIndex = 3
        Me.Line14.TabStop = False
        Me.Line14.Text = "Line1"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.Location = New System.Drawing.Point(2, 2)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(770, 18)
        Me.Label19.TabIndex = 226
        Me.Label19.Text = "SAŽETA DEKLARACIJA"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RCP1
        '
        Me.RCP1.AcceptsEnter = False
        Me.RCP1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RCP1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RCP1.Blokirano = False
        Me.RCP1.BojaBlokirano = System.Drawing.Color.White
        Me.RCP1.BojaGreska = System.Drawing.Color.Red
        Me.RCP1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RCP1.BrojDecimala = 0
        Me.RCP1.FocusColor = System.Drawing.Color.Khaki
        Me.RCP1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RCP1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RCP1.Greska = False
        Me.RCP1.Location = New System.Drawing.Point(2, 595)
        Me.RCP1.MaxLength = 5
        Me.RCP1.Name = "RCP1"
        Me.RCP1.NumberOnly = False
        Me.RCP1.SelectOnEnter = True
        Me.RCP1.Size = New System.Drawing.Size(188, 18)
        Me.RCP1.TabIndex = 55
        Me.RCP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RCP1.TotalnoBlokirano = False
        Me.RCP1.UseFocusColor = True
        '
        'R12P1
        '
        Me.R12P1.AcceptsEnter = False
        Me.R12P1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R12P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R12P1.Blokirano = False
        Me.R12P1.BojaBlokirano = System.Drawing.Color.White
        Me.R12P1.BojaGreska = System.Drawing.Color.Red
        Me.R12P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R12P1.BrojDecimala = 0
        Me.R12P1.FocusColor = System.Drawing.Color.Khaki
        Me.R12P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R12P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R12P1.Greska = False
        Me.R12P1.Location = New System.Drawing.Point(382, 595)
        Me.R12P1.MaxLength = 5
        Me.R12P1.Name = "R12P1"
        Me.R12P1.NumberOnly = False
        Me.R12P1.SelectOnEnter = True
        Me.R12P1.Size = New System.Drawing.Size(114, 18)
        Me.R12P1.TabIndex = 56
        Me.R12P1.TotalnoBlokirano = False
        Me.R12P1.UseFocusColor = True
        '
        'R12P2
        '
        Me.R12P2.AcceptsEnter = False
        Me.R12P2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R12P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R12P2.Blokirano = False
        Me.R12P2.BojaBlokirano = System.Drawing.Color.White
        Me.R12P2.BojaGreska = System.Drawing.Color.Red
        Me.R12P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R12P2.BrojDecimala = 0
        Me.R12P2.FocusColor = System.Drawing.Color.Khaki
        Me.R12P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R12P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R12P2.Greska = False
        Me.R12P2.Location = New System.Drawing.Point(498, 595)
        Me.R12P2.MaxLength = 5
        Me.R12P2.Name = "R12P2"
        Me.R12P2.NumberOnly = False
        Me.R12P2.SelectOnEnter = True
        Me.R12P2.Size = New System.Drawing.Size(72, 18)
        Me.R12P2.TabIndex = 57
        Me.R12P2.TotalnoBlokirano = False
        Me.R12P2.UseFocusColor = True
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.Location = New System.Drawing.Point(0, 579)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(178, 14)
        Me.Label20.TabIndex = 226
        Me.Label20.Text = "C Rok podnošenja druge isprave."
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line15
        '
        Me.Line15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line15.ForeColor = System.Drawing.Color.DimGray
        Me.Line15.Horizontalna = False
        Me.Line15.Location = New System.Drawing.Point(570, 577)
        Me.Line15.Name = "Line15"
        Me.Line15.Sirina = 1
        Me.Line15.Size = New System.Drawing.Size(1, 44)
        Me.Line15.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line15.TabIndex = 227
        Me.Line15.TabStop = False
        Me.Line15.Text = "Line1"
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label21.Location = New System.Drawing.Point(586, 579)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(160, 14)
        Me.Label21.TabIndex = 226
        Me.Label21.Text = "Ime i prezime odgovornog lica."
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R12P3
        '
        Me.R12P3.AcceptsEnter = False
        Me.R12P3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R12P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R12P3.Blokirano = False
        Me.R12P3.BojaBlokirano = System.Drawing.Color.White
        Me.R12P3.BojaGreska = System.Drawing.Color.Red
        Me.R12P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R12P3.BrojDecimala = 0
        Me.R12P3.FocusColor = System.Drawing.Color.Khaki
        Me.R12P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R12P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R12P3.Greska = False
        Me.R12P3.Location = New System.Drawing.Point(572, 595)
        Me.R12P3.MaxLength = 5
        Me.R12P3.Name = "R12P3"
        Me.R12P3.NumberOnly = False
        Me.R12P3.SelectOnEnter = True
        Me.R12P3.Size = New System.Drawing.Size(134, 18)
        Me.R12P3.TabIndex = 58
        Me.R12P3.TotalnoBlokirano = False
        Me.R12P3.UseFocusColor = True
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.Location = New System.Drawing.Point(388, 579)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(184, 14)
        Me.Label22.TabIndex = 226
        Me.Label22.Text = "12. Mesto i datum."
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R3P2
        '
        Me.R3P2.AcceptsEnter = False
        Me.R3P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R3P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R3P2.Blokirano = False
        Me.R3P2.BojaBlokirano = System.Drawing.Color.White
        Me.R3P2.BojaGreska = System.Drawing.Color.Red
        Me.R3P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R3P2.BrojDecimala = 0
        Me.R3P2.FocusColor = System.Drawing.Color.Khaki
        Me.R3P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R3P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R3P2.Greska = False
        Me.R3P2.Location = New System.Drawing.Point(480, 106)
        Me.R3P2.MaxLength = 5
        Me.R3P2.Name = "R3P2"
        Me.R3P2.NumberOnly = False
        Me.R3P2.SelectOnEnter = True
        Me.R3P2.Size = New System.Drawing.Size(145, 18)
        Me.R3P2.TabIndex = 19
        Me.R3P2.TotalnoBlokirano = False
        Me.R3P2.UseFocusColor = True
        '
        'R3P3
        '
        Me.R3P3.AcceptsEnter = False
        Me.R3P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R3P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R3P3.Blokirano = False
        Me.R3P3.BojaBlokirano = System.Drawing.Color.White
        Me.R3P3.BojaGreska = System.Drawing.Color.Red
        Me.R3P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R3P3.BrojDecimala = 0
        Me.R3P3.FocusColor = System.Drawing.Color.Khaki
        Me.R3P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R3P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R3P3.Greska = False
        Me.R3P3.Location = New System.Drawing.Point(628, 106)
        Me.R3P3.MaxLength = 5
        Me.R3P3.Name = "R3P3"
        Me.R3P3.NumberOnly = False
        Me.R3P3.SelectOnEnter = True
        Me.R3P3.Size = New System.Drawing.Size(132, 18)
        Me.R3P3.TabIndex = 20
        Me.R3P3.TotalnoBlokirano = False
        Me.R3P3.UseFocusColor = True
        '
        'R12P4
        '
        Me.R12P4.AcceptsEnter = False
        Me.R12P4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R12P4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R12P4.Blokirano = False
        Me.R12P4.BojaBlokirano = System.Drawing.Color.White
        Me.R12P4.BojaGreska = System.Drawing.Color.Red
        Me.R12P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R12P4.BrojDecimala = 0
        Me.R12P4.FocusColor = System.Drawing.Color.Khaki
        Me.R12P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R12P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R12P4.Greska = False
        Me.R12P4.Location = New System.Drawing.Point(708, 595)
        Me.R12P4.MaxLength = 5
        Me.R12P4.Name = "R12P4"
        Me.R12P4.NumberOnly = False
        Me.R12P4.ReadOnly = True
        Me.R12P4.SelectOnEnter = True
        Me.R12P4.Size = New System.Drawing.Size(52, 18)
        Me.R12P4.TabIndex = 59
        Me.R12P4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R12P4.TotalnoBlokirano = True
        Me.R12P4.UseFocusColor = True
        '
        'Separator3
        '
        Me.Separator3.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Separator3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Separator3.BorderColor = System.Drawing.Color.Empty
        Me.Separator3.ClickColor = System.Drawing.Color.Empty
        Me.Separator3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Separator3.DefaulSize = New System.Drawing.Size(52, 56)
        Me.Separator3.ForeColor2 = System.Drawing.Color.Empty
        Me.Separator3.HoverColor = System.Drawing.Color.Empty
        Me.Separator3.Icon = Nothing
        Me.Separator3.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator3.Image = Nothing
        Me.Separator3.Location = New System.Drawing.Point(216, 0)
        Me.Separator3.Name = "Separator3"
        Me.Separator3.Pushed = False
        Me.Separator3.Size = New System.Drawing.Size(4, 56)
        Me.Separator3.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator3.TabIndex = 6
        Me.Separator3.TabStop = False
        Me.Separator3.Text = "ToolbarButtonEx1"
        '
        'cmdBarkod
        '
        Me.cmdBarkod.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdBarkod.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdBarkod.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdBarkod.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdBarkod.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBarkod.DefaulSize = New System.Drawing.Size(52, 56)
        Me.cmdBarkod.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmdBarkod.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdBarkod.ForeColor2 = System.Drawing.Color.White
        Me.cmdBarkod.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdBarkod.Icon = Nothing
        Me.cmdBarkod.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdBarkod.Image = CType(resources.GetObject("cmdBarkod.Image"), System.Drawing.Image)
        Me.cmdBarkod.Location = New System.Drawing.Point(220, 0)
        Me.cmdBarkod.Name = "cmdBarkod"
        Me.cmdBarkod.Pushed = False
        Me.cmdBarkod.Size = New System.Drawing.Size(52, 56)
        Me.cmdBarkod.TabIndex = 7
        Me.cmdBarkod.TabStop = False
        Me.cmdBarkod.Text = "Barkod"
        '
        'frmSazetaDeklaracija
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(784, 713)
        Me.Controls.Add(Me.pnlOsnova)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Line159)
        Me.Controls.Add(Me.Line158)
        Me.Controls.Add(Me.tlbDeklaracija)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmSazetaDeklaracija"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SAŽETA DEKLARACIJA"
        Me.tlbDeklaracija.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.pnlOsnova.ResumeLayout(False)
        Me.pnlSazeta.ResumeLayout(False)
        Me.pnlSazeta.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
