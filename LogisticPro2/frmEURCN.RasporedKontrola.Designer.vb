Partial Class frmEURCN
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEURCN))
        Me.tlbDeklaracija = New Logistic.Controls.ToolBarEx
        Me.cmdSnimi = New Logistic.Controls.ToolbarButtonEx
        Me.cmdKopiraj = New Logistic.Controls.ToolbarButtonEx
        Me.Separator1 = New Logistic.Controls.ToolbarButtonEx
        Me.cmdStampaj = New Logistic.Controls.ToolbarButtonEx
        Me.ToolbarButtonEx1 = New Logistic.Controls.ToolbarButtonEx
        Me.cmdNapomena = New Logistic.Controls.ToolbarButtonEx
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.cmdPrethodni = New Logistic.Controls.ButtonEx
        Me.cmdSledeci = New Logistic.Controls.ButtonEx
        Me.txtBrojBIS = New Logistic.Controls.TextBoxEx
        Me.cmdDodaj = New Logistic.Controls.ButtonEx
        Me.cmdOduzmi = New Logistic.Controls.ButtonEx
        Me.cmdPoslednji = New Logistic.Controls.ButtonEx
        Me.cmdPrvi = New Logistic.Controls.ButtonEx
        Me.lblDuzinaTeksta = New Logistic.Controls.LabelEx
        Me.lblStatusSnimanja = New Logistic.Controls.LabelEx
        Me.lblStatusnaPoruka = New Logistic.Controls.LabelEx
        Me.lblOznakaRubrike = New Logistic.Controls.LabelEx
        Me.pnlOsnova = New System.Windows.Forms.Panel
        Me.pnlEURCN = New System.Windows.Forms.Panel
        Me.R4P4 = New Logistic.Controls.TextBoxEx
        Me.R3P1 = New Logistic.Controls.TextBoxEx
        Me.R3P15 = New Logistic.Controls.TextBoxEx
        Me.R3P14 = New Logistic.Controls.TextBoxEx
        Me.R3P13 = New Logistic.Controls.TextBoxEx
        Me.R3P12 = New Logistic.Controls.TextBoxEx
        Me.R3P11 = New Logistic.Controls.TextBoxEx
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.R3P5 = New Logistic.Controls.TextBoxEx
        Me.R3P4 = New Logistic.Controls.TextBoxEx
        Me.R3P3 = New Logistic.Controls.TextBoxEx
        Me.R3P2 = New Logistic.Controls.TextBoxEx
        Me.Line3 = New Logistic.Controls.Line
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Line13 = New Logistic.Controls.Line
        Me.R14P7 = New Logistic.Controls.TextBoxEx
        Me.R14P6 = New Logistic.Controls.TextBoxEx
        Me.R14P5 = New Logistic.Controls.TextBoxEx
        Me.R14P4 = New Logistic.Controls.TextBoxEx
        Me.R14P3 = New Logistic.Controls.TextBoxEx
        Me.R14P2 = New Logistic.Controls.TextBoxEx
        Me.R14P1 = New Logistic.Controls.TextBoxEx
        Me.Label22 = New System.Windows.Forms.Label
        Me.R11P1 = New Logistic.Controls.TextBoxEx
        Me.R10P1 = New Logistic.Controls.TextBoxEx
        Me.R9P1 = New Logistic.Controls.TextBoxEx
        Me.R7P1 = New Logistic.Controls.TextBoxEx
        Me.R6P1 = New Logistic.Controls.TextBoxEx
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Line24 = New Logistic.Controls.Line
        Me.Line11 = New Logistic.Controls.Line
        Me.Line12 = New Logistic.Controls.Line
        Me.Label1 = New System.Windows.Forms.Label
        Me.Line9 = New Logistic.Controls.Line
        Me.Line8 = New Logistic.Controls.Line
        Me.Line6 = New Logistic.Controls.Line
        Me.Line5 = New Logistic.Controls.Line
        Me.Line4 = New Logistic.Controls.Line
        Me.Line2 = New Logistic.Controls.Line
        Me.Label14 = New System.Windows.Forms.Label
        Me.R5P6 = New Logistic.Controls.TextBoxEx
        Me.R5P5 = New Logistic.Controls.TextBoxEx
        Me.R5P4 = New Logistic.Controls.TextBoxEx
        Me.R5P3 = New Logistic.Controls.TextBoxEx
        Me.R4P3 = New Logistic.Controls.TextBoxEx
        Me.R5P2 = New Logistic.Controls.TextBoxEx
        Me.R2P3 = New Logistic.Controls.TextBoxEx
        Me.R4P2 = New Logistic.Controls.TextBoxEx
        Me.R2P2 = New Logistic.Controls.TextBoxEx
        Me.R1P3 = New Logistic.Controls.TextBoxEx
        Me.R5P1 = New Logistic.Controls.TextBoxEx
        Me.R4P1 = New Logistic.Controls.TextBoxEx
        Me.R13P5 = New Logistic.Controls.TextBoxEx
        Me.R13P4 = New Logistic.Controls.TextBoxEx
        Me.R13P3 = New Logistic.Controls.TextBoxEx
        Me.R13P2 = New Logistic.Controls.TextBoxEx
        Me.R13P1 = New Logistic.Controls.TextBoxEx
        Me.R0P1 = New Logistic.Controls.TextBoxEx
        Me.R2P1 = New Logistic.Controls.TextBoxEx
        Me.R1P2 = New Logistic.Controls.TextBoxEx
        Me.R1P1 = New Logistic.Controls.TextBoxEx
        Me.Line10 = New Logistic.Controls.Line
        Me.Line1 = New Logistic.Controls.Line
        Me.Line7 = New Logistic.Controls.Line
        Me.Line20 = New Logistic.Controls.Line
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.R8P1 = New Logistic.Controls.TextBoxEx
        Me.pnlEURCNBis = New System.Windows.Forms.Panel
        Me.R113P5 = New Logistic.Controls.TextBoxEx
        Me.R113P4 = New Logistic.Controls.TextBoxEx
        Me.R112P7 = New Logistic.Controls.TextBoxEx
        Me.R112P6 = New Logistic.Controls.TextBoxEx
        Me.R113P3 = New Logistic.Controls.TextBoxEx
        Me.R112P5 = New Logistic.Controls.TextBoxEx
        Me.R112P4 = New Logistic.Controls.TextBoxEx
        Me.R112P3 = New Logistic.Controls.TextBoxEx
        Me.R112P2 = New Logistic.Controls.TextBoxEx
        Me.R112P1 = New Logistic.Controls.TextBoxEx
        Me.R113P2 = New Logistic.Controls.TextBoxEx
        Me.R113P1 = New Logistic.Controls.TextBoxEx
        Me.R111P1 = New Logistic.Controls.TextBoxEx
        Me.R110P1 = New Logistic.Controls.TextBoxEx
        Me.R19P1 = New Logistic.Controls.TextBoxEx
        Me.R17P1 = New Logistic.Controls.TextBoxEx
        Me.R16P1 = New Logistic.Controls.TextBoxEx
        Me.R18P1 = New Logistic.Controls.TextBoxEx
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Line14 = New Logistic.Controls.Line
        Me.Line15 = New Logistic.Controls.Line
        Me.Line16 = New Logistic.Controls.Line
        Me.Label42 = New System.Windows.Forms.Label
        Me.Line17 = New Logistic.Controls.Line
        Me.Line18 = New Logistic.Controls.Line
        Me.Line19 = New Logistic.Controls.Line
        Me.Line21 = New Logistic.Controls.Line
        Me.Line22 = New Logistic.Controls.Line
        Me.Line26 = New Logistic.Controls.Line
        Me.Line27 = New Logistic.Controls.Line
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Line28 = New Logistic.Controls.Line
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label48 = New System.Windows.Forms.Label
        Me.Line23 = New Logistic.Controls.Line
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.R12P1 = New Logistic.Controls.TextBoxEx
        Me.tlbDeklaracija.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlOsnova.SuspendLayout()
        Me.pnlEURCN.SuspendLayout()
        Me.pnlEURCNBis.SuspendLayout()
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
        Me.tlbDeklaracija.Buttons.Add(Me.ToolbarButtonEx1)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdNapomena)
        Me.tlbDeklaracija.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbDeklaracija.Controls.Add(Me.cmdSnimi)
        Me.tlbDeklaracija.Controls.Add(Me.cmdKopiraj)
        Me.tlbDeklaracija.Controls.Add(Me.Separator1)
        Me.tlbDeklaracija.Controls.Add(Me.cmdStampaj)
        Me.tlbDeklaracija.Controls.Add(Me.ToolbarButtonEx1)
        Me.tlbDeklaracija.Controls.Add(Me.cmdNapomena)
        Me.tlbDeklaracija.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbDeklaracija.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tlbDeklaracija.Image = CType(resources.GetObject("tlbDeklaracija.Image"), System.Drawing.Image)
        Me.tlbDeklaracija.LineColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbDeklaracija.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbDeklaracija.Location = New System.Drawing.Point(0, 0)
        Me.tlbDeklaracija.Name = "tlbDeklaracija"
        Me.tlbDeklaracija.Size = New System.Drawing.Size(784, 58)
        Me.tlbDeklaracija.TabIndex = 9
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
        Me.ToolTip1.SetToolTip(Me.cmdSnimi, "Snimi dokument.")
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
        Me.ToolTip1.SetToolTip(Me.cmdKopiraj, "Kopiraj dokument.")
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
        Me.ToolTip1.SetToolTip(Me.cmdStampaj, "Štampaj dokument.")
        '
        'ToolbarButtonEx1
        '
        Me.ToolbarButtonEx1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.ToolbarButtonEx1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ToolbarButtonEx1.BorderColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx1.ClickColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ToolbarButtonEx1.DefaulSize = New System.Drawing.Size(32, 32)
        Me.ToolbarButtonEx1.ForeColor2 = System.Drawing.Color.Empty
        Me.ToolbarButtonEx1.HoverColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx1.Icon = Nothing
        Me.ToolbarButtonEx1.IconSize = New System.Drawing.Size(32, 32)
        Me.ToolbarButtonEx1.Image = Nothing
        Me.ToolbarButtonEx1.Location = New System.Drawing.Point(160, 0)
        Me.ToolbarButtonEx1.Name = "ToolbarButtonEx1"
        Me.ToolbarButtonEx1.Pushed = False
        Me.ToolbarButtonEx1.Size = New System.Drawing.Size(4, 56)
        Me.ToolbarButtonEx1.Style = Logistic.Controls.ButtonStyle.Separator
        Me.ToolbarButtonEx1.TabIndex = 4
        Me.ToolbarButtonEx1.TabStop = False
        Me.ToolbarButtonEx1.Text = "Separator2"
        '
        'cmdNapomena
        '
        Me.cmdNapomena.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdNapomena.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdNapomena.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdNapomena.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdNapomena.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdNapomena.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdNapomena.DefaulSize = New System.Drawing.Size(32, 32)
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
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Panel7.Controls.Add(Me.cmdPrethodni)
        Me.Panel7.Controls.Add(Me.cmdSledeci)
        Me.Panel7.Controls.Add(Me.txtBrojBIS)
        Me.Panel7.Controls.Add(Me.cmdDodaj)
        Me.Panel7.Controls.Add(Me.cmdOduzmi)
        Me.Panel7.Controls.Add(Me.cmdPoslednji)
        Me.Panel7.Controls.Add(Me.cmdPrvi)
        Me.Panel7.Controls.Add(Me.lblDuzinaTeksta)
        Me.Panel7.Controls.Add(Me.lblStatusSnimanja)
        Me.Panel7.Controls.Add(Me.lblStatusnaPoruka)
        Me.Panel7.Controls.Add(Me.lblOznakaRubrike)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 534)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(784, 24)
        Me.Panel7.TabIndex = 15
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
        Me.cmdPrethodni.Location = New System.Drawing.Point(580, 2)
        Me.cmdPrethodni.Name = "cmdPrethodni"
        Me.cmdPrethodni.Size = New System.Drawing.Size(24, 20)
        Me.cmdPrethodni.TabIndex = 541
        Me.cmdPrethodni.TabStop = False
        Me.cmdPrethodni.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPrethodni.Visible = True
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
        Me.cmdSledeci.Location = New System.Drawing.Point(680, 2)
        Me.cmdSledeci.Name = "cmdSledeci"
        Me.cmdSledeci.Size = New System.Drawing.Size(24, 20)
        Me.cmdSledeci.TabIndex = 539
        Me.cmdSledeci.TabStop = False
        Me.cmdSledeci.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdSledeci.Visible = True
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
        Me.txtBrojBIS.Location = New System.Drawing.Point(608, 4)
        Me.txtBrojBIS.MaxLength = 15
        Me.txtBrojBIS.Name = "txtBrojBIS"
        Me.txtBrojBIS.NumberOnly = False
        Me.txtBrojBIS.SelectOnEnter = True
        Me.txtBrojBIS.Size = New System.Drawing.Size(70, 15)
        Me.txtBrojBIS.TabIndex = 542
        Me.txtBrojBIS.TabStop = False
        Me.txtBrojBIS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBrojBIS.TotalnoBlokirano = False
        Me.txtBrojBIS.UseFocusColor = True
        Me.txtBrojBIS.Visible = True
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
        Me.cmdDodaj.Location = New System.Drawing.Point(732, 2)
        Me.cmdDodaj.Name = "cmdDodaj"
        Me.cmdDodaj.Size = New System.Drawing.Size(24, 20)
        Me.cmdDodaj.TabIndex = 538
        Me.cmdDodaj.TabStop = False
        Me.cmdDodaj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdDodaj.Visible = True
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
        Me.cmdOduzmi.Location = New System.Drawing.Point(758, 2)
        Me.cmdOduzmi.Name = "cmdOduzmi"
        Me.cmdOduzmi.Size = New System.Drawing.Size(24, 20)
        Me.cmdOduzmi.TabIndex = 536
        Me.cmdOduzmi.TabStop = False
        Me.cmdOduzmi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOduzmi.Visible = True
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
        Me.cmdPoslednji.Location = New System.Drawing.Point(706, 2)
        Me.cmdPoslednji.Name = "cmdPoslednji"
        Me.cmdPoslednji.Size = New System.Drawing.Size(24, 20)
        Me.cmdPoslednji.TabIndex = 537
        Me.cmdPoslednji.TabStop = False
        Me.cmdPoslednji.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPoslednji.Visible = True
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
        Me.cmdPrvi.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdPrvi.ForeColorOvr = System.Drawing.SystemColors.ControlText
        Me.cmdPrvi.Icon = CType(resources.GetObject("cmdPrvi.Icon"), System.Drawing.Icon)
        Me.cmdPrvi.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdPrvi.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPrvi.Location = New System.Drawing.Point(554, 2)
        Me.cmdPrvi.Name = "cmdPrvi"
        Me.cmdPrvi.Size = New System.Drawing.Size(24, 20)
        Me.cmdPrvi.TabIndex = 540
        Me.cmdPrvi.TabStop = False
        Me.cmdPrvi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPrvi.Visible = True
        '
        'lblDuzinaTeksta
        '
        Me.lblDuzinaTeksta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDuzinaTeksta.BorderColor = System.Drawing.Color.DarkGray
        Me.lblDuzinaTeksta.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblDuzinaTeksta.Location = New System.Drawing.Point(502, 2)
        Me.lblDuzinaTeksta.Name = "lblDuzinaTeksta"
        Me.lblDuzinaTeksta.Size = New System.Drawing.Size(50, 21)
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
        Me.pnlOsnova.BackColor = System.Drawing.Color.White
        Me.pnlOsnova.Controls.Add(Me.pnlEURCN)
        Me.pnlOsnova.Controls.Add(Me.pnlEURCNBis)
        Me.pnlOsnova.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOsnova.Location = New System.Drawing.Point(0, 58)
        Me.pnlOsnova.Name = "pnlOsnova"
        Me.pnlOsnova.Size = New System.Drawing.Size(784, 476)
        Me.pnlOsnova.TabIndex = 16
        '
        'pnlEURCN
        '
        Me.pnlEURCN.BackColor = System.Drawing.Color.LightYellow
        Me.pnlEURCN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlEURCN.Controls.Add(Me.Line23)
        Me.pnlEURCN.Controls.Add(Me.R4P4)
        Me.pnlEURCN.Controls.Add(Me.R3P1)
        Me.pnlEURCN.Controls.Add(Me.R3P15)
        Me.pnlEURCN.Controls.Add(Me.R3P14)
        Me.pnlEURCN.Controls.Add(Me.R3P13)
        Me.pnlEURCN.Controls.Add(Me.R3P12)
        Me.pnlEURCN.Controls.Add(Me.R3P11)
        Me.pnlEURCN.Controls.Add(Me.Label7)
        Me.pnlEURCN.Controls.Add(Me.Label34)
        Me.pnlEURCN.Controls.Add(Me.Label47)
        Me.pnlEURCN.Controls.Add(Me.Label43)
        Me.pnlEURCN.Controls.Add(Me.Label33)
        Me.pnlEURCN.Controls.Add(Me.Label5)
        Me.pnlEURCN.Controls.Add(Me.R3P5)
        Me.pnlEURCN.Controls.Add(Me.R3P4)
        Me.pnlEURCN.Controls.Add(Me.R3P3)
        Me.pnlEURCN.Controls.Add(Me.R3P2)
        Me.pnlEURCN.Controls.Add(Me.Line3)
        Me.pnlEURCN.Controls.Add(Me.Label31)
        Me.pnlEURCN.Controls.Add(Me.Label30)
        Me.pnlEURCN.Controls.Add(Me.Label29)
        Me.pnlEURCN.Controls.Add(Me.Line13)
        Me.pnlEURCN.Controls.Add(Me.R14P7)
        Me.pnlEURCN.Controls.Add(Me.R14P6)
        Me.pnlEURCN.Controls.Add(Me.R14P5)
        Me.pnlEURCN.Controls.Add(Me.R14P4)
        Me.pnlEURCN.Controls.Add(Me.R14P3)
        Me.pnlEURCN.Controls.Add(Me.R14P2)
        Me.pnlEURCN.Controls.Add(Me.R14P1)
        Me.pnlEURCN.Controls.Add(Me.Label22)
        Me.pnlEURCN.Controls.Add(Me.R12P1)
        Me.pnlEURCN.Controls.Add(Me.R11P1)
        Me.pnlEURCN.Controls.Add(Me.R10P1)
        Me.pnlEURCN.Controls.Add(Me.R9P1)
        Me.pnlEURCN.Controls.Add(Me.R7P1)
        Me.pnlEURCN.Controls.Add(Me.R6P1)
        Me.pnlEURCN.Controls.Add(Me.Label8)
        Me.pnlEURCN.Controls.Add(Me.Label28)
        Me.pnlEURCN.Controls.Add(Me.Label27)
        Me.pnlEURCN.Controls.Add(Me.Label26)
        Me.pnlEURCN.Controls.Add(Me.Label32)
        Me.pnlEURCN.Controls.Add(Me.Label4)
        Me.pnlEURCN.Controls.Add(Me.Line24)
        Me.pnlEURCN.Controls.Add(Me.Line11)
        Me.pnlEURCN.Controls.Add(Me.Line12)
        Me.pnlEURCN.Controls.Add(Me.Label1)
        Me.pnlEURCN.Controls.Add(Me.Line9)
        Me.pnlEURCN.Controls.Add(Me.Line8)
        Me.pnlEURCN.Controls.Add(Me.Line6)
        Me.pnlEURCN.Controls.Add(Me.Line5)
        Me.pnlEURCN.Controls.Add(Me.Line4)
        Me.pnlEURCN.Controls.Add(Me.Line2)
        Me.pnlEURCN.Controls.Add(Me.Label14)
        Me.pnlEURCN.Controls.Add(Me.R5P6)
        Me.pnlEURCN.Controls.Add(Me.R5P5)
        Me.pnlEURCN.Controls.Add(Me.R5P4)
        Me.pnlEURCN.Controls.Add(Me.R5P3)
        Me.pnlEURCN.Controls.Add(Me.R4P3)
        Me.pnlEURCN.Controls.Add(Me.R5P2)
        Me.pnlEURCN.Controls.Add(Me.R2P3)
        Me.pnlEURCN.Controls.Add(Me.R4P2)
        Me.pnlEURCN.Controls.Add(Me.R2P2)
        Me.pnlEURCN.Controls.Add(Me.R1P3)
        Me.pnlEURCN.Controls.Add(Me.R5P1)
        Me.pnlEURCN.Controls.Add(Me.R4P1)
        Me.pnlEURCN.Controls.Add(Me.R13P5)
        Me.pnlEURCN.Controls.Add(Me.R13P4)
        Me.pnlEURCN.Controls.Add(Me.R13P3)
        Me.pnlEURCN.Controls.Add(Me.R13P2)
        Me.pnlEURCN.Controls.Add(Me.R13P1)
        Me.pnlEURCN.Controls.Add(Me.R0P1)
        Me.pnlEURCN.Controls.Add(Me.R2P1)
        Me.pnlEURCN.Controls.Add(Me.R1P2)
        Me.pnlEURCN.Controls.Add(Me.R1P1)
        Me.pnlEURCN.Controls.Add(Me.Line10)
        Me.pnlEURCN.Controls.Add(Me.Line1)
        Me.pnlEURCN.Controls.Add(Me.Line7)
        Me.pnlEURCN.Controls.Add(Me.Line20)
        Me.pnlEURCN.Controls.Add(Me.Label13)
        Me.pnlEURCN.Controls.Add(Me.Label15)
        Me.pnlEURCN.Controls.Add(Me.Label12)
        Me.pnlEURCN.Controls.Add(Me.Label10)
        Me.pnlEURCN.Controls.Add(Me.Label3)
        Me.pnlEURCN.Controls.Add(Me.Label6)
        Me.pnlEURCN.Controls.Add(Me.Label57)
        Me.pnlEURCN.Controls.Add(Me.Label19)
        Me.pnlEURCN.Controls.Add(Me.Label21)
        Me.pnlEURCN.Controls.Add(Me.Label56)
        Me.pnlEURCN.Controls.Add(Me.Label18)
        Me.pnlEURCN.Controls.Add(Me.Label48)
        Me.pnlEURCN.Controls.Add(Me.Label17)
        Me.pnlEURCN.Controls.Add(Me.Label25)
        Me.pnlEURCN.Controls.Add(Me.Label16)
        Me.pnlEURCN.Controls.Add(Me.Label9)
        Me.pnlEURCN.Controls.Add(Me.Label2)
        Me.pnlEURCN.Controls.Add(Me.Label23)
        Me.pnlEURCN.Controls.Add(Me.Label20)
        Me.pnlEURCN.Controls.Add(Me.Label24)
        Me.pnlEURCN.Controls.Add(Me.Label11)
        Me.pnlEURCN.Controls.Add(Me.R8P1)
        Me.pnlEURCN.Location = New System.Drawing.Point(1, 0)
        Me.pnlEURCN.Name = "pnlEURCN"
        Me.pnlEURCN.Size = New System.Drawing.Size(764, 1232)
        Me.pnlEURCN.TabIndex = 0
        '
        'R4P4
        '
        Me.R4P4.AcceptsEnter = False
        Me.R4P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R4P4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R4P4.Blokirano = False
        Me.R4P4.BojaBlokirano = System.Drawing.Color.White
        Me.R4P4.BojaGreska = System.Drawing.Color.Red
        Me.R4P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R4P4.BrojDecimala = 0
        Me.R4P4.FocusColor = System.Drawing.Color.Khaki
        Me.R4P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R4P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R4P4.Greska = False
        Me.R4P4.Location = New System.Drawing.Point(118, 405)
        Me.R4P4.MaxLength = 5
        Me.R4P4.Multiline = True
        Me.R4P4.Name = "R4P4"
        Me.R4P4.NumberOnly = False
        Me.R4P4.SelectOnEnter = True
        Me.R4P4.Size = New System.Drawing.Size(255, 36)
        Me.R4P4.TabIndex = 20
        Me.R4P4.TotalnoBlokirano = False
        Me.R4P4.UseFocusColor = True
        '
        'R3P1
        '
        Me.R3P1.AcceptsEnter = False
        Me.R3P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R3P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R3P1.Blokirano = False
        Me.R3P1.BojaBlokirano = System.Drawing.Color.White
        Me.R3P1.BojaGreska = System.Drawing.Color.Red
        Me.R3P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R3P1.BrojDecimala = 0
        Me.R3P1.FocusColor = System.Drawing.Color.Khaki
        Me.R3P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R3P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R3P1.Greska = False
        Me.R3P1.Location = New System.Drawing.Point(2, 197)
        Me.R3P1.MaxLength = 5
        Me.R3P1.Name = "R3P1"
        Me.R3P1.NumberOnly = False
        Me.R3P1.SelectOnEnter = True
        Me.R3P1.Size = New System.Drawing.Size(370, 18)
        Me.R3P1.TabIndex = 7
        Me.R3P1.TotalnoBlokirano = False
        Me.R3P1.UseFocusColor = True
        '
        'R3P15
        '
        Me.R3P15.AcceptsEnter = False
        Me.R3P15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R3P15.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R3P15.Blokirano = False
        Me.R3P15.BojaBlokirano = System.Drawing.Color.White
        Me.R3P15.BojaGreska = System.Drawing.Color.Red
        Me.R3P15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R3P15.BrojDecimala = 0
        Me.R3P15.FocusColor = System.Drawing.Color.Khaki
        Me.R3P15.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R3P15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R3P15.Greska = False
        Me.R3P15.Location = New System.Drawing.Point(377, 277)
        Me.R3P15.MaxLength = 5
        Me.R3P15.Name = "R3P15"
        Me.R3P15.NumberOnly = False
        Me.R3P15.SelectOnEnter = True
        Me.R3P15.Size = New System.Drawing.Size(382, 18)
        Me.R3P15.TabIndex = 16
        Me.R3P15.TotalnoBlokirano = False
        Me.R3P15.UseFocusColor = True
        '
        'R3P14
        '
        Me.R3P14.AcceptsEnter = False
        Me.R3P14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R3P14.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R3P14.Blokirano = False
        Me.R3P14.BojaBlokirano = System.Drawing.Color.White
        Me.R3P14.BojaGreska = System.Drawing.Color.Red
        Me.R3P14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R3P14.BrojDecimala = 0
        Me.R3P14.FocusColor = System.Drawing.Color.Khaki
        Me.R3P14.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R3P14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R3P14.Greska = False
        Me.R3P14.Location = New System.Drawing.Point(377, 257)
        Me.R3P14.MaxLength = 5
        Me.R3P14.Name = "R3P14"
        Me.R3P14.NumberOnly = False
        Me.R3P14.SelectOnEnter = True
        Me.R3P14.Size = New System.Drawing.Size(382, 18)
        Me.R3P14.TabIndex = 15
        Me.R3P14.TotalnoBlokirano = False
        Me.R3P14.UseFocusColor = True
        '
        'R3P13
        '
        Me.R3P13.AcceptsEnter = False
        Me.R3P13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R3P13.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R3P13.Blokirano = False
        Me.R3P13.BojaBlokirano = System.Drawing.Color.White
        Me.R3P13.BojaGreska = System.Drawing.Color.Red
        Me.R3P13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R3P13.BrojDecimala = 0
        Me.R3P13.FocusColor = System.Drawing.Color.Khaki
        Me.R3P13.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R3P13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R3P13.Greska = False
        Me.R3P13.Location = New System.Drawing.Point(377, 237)
        Me.R3P13.MaxLength = 5
        Me.R3P13.Name = "R3P13"
        Me.R3P13.NumberOnly = False
        Me.R3P13.SelectOnEnter = True
        Me.R3P13.Size = New System.Drawing.Size(382, 18)
        Me.R3P13.TabIndex = 14
        Me.R3P13.TotalnoBlokirano = False
        Me.R3P13.UseFocusColor = True
        '
        'R3P12
        '
        Me.R3P12.AcceptsEnter = False
        Me.R3P12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R3P12.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R3P12.Blokirano = False
        Me.R3P12.BojaBlokirano = System.Drawing.Color.White
        Me.R3P12.BojaGreska = System.Drawing.Color.Red
        Me.R3P12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R3P12.BrojDecimala = 0
        Me.R3P12.FocusColor = System.Drawing.Color.Khaki
        Me.R3P12.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R3P12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R3P12.Greska = False
        Me.R3P12.Location = New System.Drawing.Point(377, 217)
        Me.R3P12.MaxLength = 5
        Me.R3P12.Name = "R3P12"
        Me.R3P12.NumberOnly = False
        Me.R3P12.SelectOnEnter = True
        Me.R3P12.Size = New System.Drawing.Size(382, 18)
        Me.R3P12.TabIndex = 13
        Me.R3P12.TotalnoBlokirano = False
        Me.R3P12.UseFocusColor = True
        '
        'R3P11
        '
        Me.R3P11.AcceptsEnter = False
        Me.R3P11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R3P11.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R3P11.Blokirano = False
        Me.R3P11.BojaBlokirano = System.Drawing.Color.White
        Me.R3P11.BojaGreska = System.Drawing.Color.Red
        Me.R3P11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R3P11.BrojDecimala = 0
        Me.R3P11.FocusColor = System.Drawing.Color.Khaki
        Me.R3P11.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R3P11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R3P11.Greska = False
        Me.R3P11.Location = New System.Drawing.Point(377, 197)
        Me.R3P11.MaxLength = 5
        Me.R3P11.Name = "R3P11"
        Me.R3P11.NumberOnly = False
        Me.R3P11.SelectOnEnter = True
        Me.R3P11.Size = New System.Drawing.Size(382, 18)
        Me.R3P11.TabIndex = 12
        Me.R3P11.TotalnoBlokirano = False
        Me.R3P11.UseFocusColor = True
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(1, 170)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(272, 16)
        Me.Label7.TabIndex = 267
        Me.Label7.Text = "3. Importer's name, address and country:"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(10, 348)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(184, 16)
        Me.Label34.TabIndex = 267
        Me.Label34.Text = "Vessel/Flight/Train/Vehicle No.:"
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(10, 407)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(116, 16)
        Me.Label47.TabIndex = 267
        Me.Label47.Text = "Port of discharge:"
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(10, 374)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(102, 16)
        Me.Label43.TabIndex = 267
        Me.Label43.Text = "Port of loading:"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(10, 321)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(102, 16)
        Me.Label33.TabIndex = 267
        Me.Label33.Text = "Departure date:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(377, 170)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(138, 16)
        Me.Label5.TabIndex = 267
        Me.Label5.Text = "For official use only:"
        '
        'R3P5
        '
        Me.R3P5.AcceptsEnter = False
        Me.R3P5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R3P5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R3P5.Blokirano = False
        Me.R3P5.BojaBlokirano = System.Drawing.Color.White
        Me.R3P5.BojaGreska = System.Drawing.Color.Red
        Me.R3P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R3P5.BrojDecimala = 0
        Me.R3P5.FocusColor = System.Drawing.Color.Khaki
        Me.R3P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R3P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R3P5.Greska = False
        Me.R3P5.Location = New System.Drawing.Point(1, 277)
        Me.R3P5.MaxLength = 5
        Me.R3P5.Name = "R3P5"
        Me.R3P5.NumberOnly = False
        Me.R3P5.SelectOnEnter = True
        Me.R3P5.Size = New System.Drawing.Size(370, 18)
        Me.R3P5.TabIndex = 11
        Me.R3P5.TotalnoBlokirano = False
        Me.R3P5.UseFocusColor = True
        '
        'R3P4
        '
        Me.R3P4.AcceptsEnter = False
        Me.R3P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R3P4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R3P4.Blokirano = False
        Me.R3P4.BojaBlokirano = System.Drawing.Color.White
        Me.R3P4.BojaGreska = System.Drawing.Color.Red
        Me.R3P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R3P4.BrojDecimala = 0
        Me.R3P4.FocusColor = System.Drawing.Color.Khaki
        Me.R3P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R3P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R3P4.Greska = False
        Me.R3P4.Location = New System.Drawing.Point(1, 257)
        Me.R3P4.MaxLength = 5
        Me.R3P4.Name = "R3P4"
        Me.R3P4.NumberOnly = False
        Me.R3P4.SelectOnEnter = True
        Me.R3P4.Size = New System.Drawing.Size(370, 18)
        Me.R3P4.TabIndex = 10
        Me.R3P4.TotalnoBlokirano = False
        Me.R3P4.UseFocusColor = True
        '
        'R3P3
        '
        Me.R3P3.AcceptsEnter = False
        Me.R3P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R3P3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R3P3.Blokirano = False
        Me.R3P3.BojaBlokirano = System.Drawing.Color.White
        Me.R3P3.BojaGreska = System.Drawing.Color.Red
        Me.R3P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R3P3.BrojDecimala = 0
        Me.R3P3.FocusColor = System.Drawing.Color.Khaki
        Me.R3P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R3P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R3P3.Greska = False
        Me.R3P3.Location = New System.Drawing.Point(1, 237)
        Me.R3P3.MaxLength = 5
        Me.R3P3.Name = "R3P3"
        Me.R3P3.NumberOnly = False
        Me.R3P3.SelectOnEnter = True
        Me.R3P3.Size = New System.Drawing.Size(370, 18)
        Me.R3P3.TabIndex = 9
        Me.R3P3.TotalnoBlokirano = False
        Me.R3P3.UseFocusColor = True
        '
        'R3P2
        '
        Me.R3P2.AcceptsEnter = False
        Me.R3P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R3P2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R3P2.Blokirano = False
        Me.R3P2.BojaBlokirano = System.Drawing.Color.White
        Me.R3P2.BojaGreska = System.Drawing.Color.Red
        Me.R3P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R3P2.BrojDecimala = 0
        Me.R3P2.FocusColor = System.Drawing.Color.Khaki
        Me.R3P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R3P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R3P2.Greska = False
        Me.R3P2.Location = New System.Drawing.Point(1, 217)
        Me.R3P2.MaxLength = 5
        Me.R3P2.Name = "R3P2"
        Me.R3P2.NumberOnly = False
        Me.R3P2.SelectOnEnter = True
        Me.R3P2.Size = New System.Drawing.Size(370, 18)
        Me.R3P2.TabIndex = 8
        Me.R3P2.TotalnoBlokirano = False
        Me.R3P2.UseFocusColor = True
        '
        'Line3
        '
        Me.Line3.ForeColor = System.Drawing.Color.DimGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(-1, 298)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(764, 1)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 256
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line3"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(661, 1208)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(70, 20)
        Me.Label31.TabIndex = 253
        Me.Label31.Text = "Stamp"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(535, 1208)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(70, 20)
        Me.Label30.TabIndex = 254
        Me.Label30.Text = "Date"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(378, 1208)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(117, 20)
        Me.Label29.TabIndex = 255
        Me.Label29.Text = "Signature"
        '
        'Line13
        '
        Me.Line13.ForeColor = System.Drawing.Color.DimGray
        Me.Line13.Horizontalna = True
        Me.Line13.Location = New System.Drawing.Point(381, 1206)
        Me.Line13.Name = "Line13"
        Me.Line13.Sirina = 1
        Me.Line13.Size = New System.Drawing.Size(350, 1)
        Me.Line13.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line13.TabIndex = 252
        Me.Line13.TabStop = False
        Me.Line13.Text = "Line1"
        '
        'R14P7
        '
        Me.R14P7.AcceptsEnter = False
        Me.R14P7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R14P7.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R14P7.Blokirano = False
        Me.R14P7.BojaBlokirano = System.Drawing.Color.White
        Me.R14P7.BojaGreska = System.Drawing.Color.Red
        Me.R14P7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R14P7.BrojDecimala = 0
        Me.R14P7.FocusColor = System.Drawing.Color.Khaki
        Me.R14P7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R14P7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R14P7.Greska = False
        Me.R14P7.Location = New System.Drawing.Point(509, 1187)
        Me.R14P7.MaxLength = 5
        Me.R14P7.Name = "R14P7"
        Me.R14P7.NumberOnly = False
        Me.R14P7.SelectOnEnter = True
        Me.R14P7.Size = New System.Drawing.Size(106, 18)
        Me.R14P7.TabIndex = 45
        Me.R14P7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R14P7.TotalnoBlokirano = False
        Me.R14P7.UseFocusColor = True
        '
        'R14P6
        '
        Me.R14P6.AcceptsEnter = False
        Me.R14P6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R14P6.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R14P6.Blokirano = False
        Me.R14P6.BojaBlokirano = System.Drawing.Color.White
        Me.R14P6.BojaGreska = System.Drawing.Color.Red
        Me.R14P6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R14P6.BrojDecimala = 0
        Me.R14P6.FocusColor = System.Drawing.Color.Khaki
        Me.R14P6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R14P6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R14P6.Greska = False
        Me.R14P6.Location = New System.Drawing.Point(378, 1187)
        Me.R14P6.MaxLength = 5
        Me.R14P6.Name = "R14P6"
        Me.R14P6.NumberOnly = False
        Me.R14P6.SelectOnEnter = True
        Me.R14P6.Size = New System.Drawing.Size(128, 18)
        Me.R14P6.TabIndex = 44
        Me.R14P6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R14P6.TotalnoBlokirano = False
        Me.R14P6.UseFocusColor = True
        '
        'R14P5
        '
        Me.R14P5.AcceptsEnter = False
        Me.R14P5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R14P5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R14P5.Blokirano = False
        Me.R14P5.BojaBlokirano = System.Drawing.Color.White
        Me.R14P5.BojaGreska = System.Drawing.Color.Red
        Me.R14P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R14P5.BrojDecimala = 0
        Me.R14P5.FocusColor = System.Drawing.Color.Khaki
        Me.R14P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R14P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R14P5.Greska = False
        Me.R14P5.Location = New System.Drawing.Point(378, 1137)
        Me.R14P5.MaxLength = 5
        Me.R14P5.Name = "R14P5"
        Me.R14P5.NumberOnly = False
        Me.R14P5.SelectOnEnter = True
        Me.R14P5.Size = New System.Drawing.Size(381, 18)
        Me.R14P5.TabIndex = 43
        Me.R14P5.TotalnoBlokirano = False
        Me.R14P5.UseFocusColor = True
        '
        'R14P4
        '
        Me.R14P4.AcceptsEnter = False
        Me.R14P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R14P4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R14P4.Blokirano = False
        Me.R14P4.BojaBlokirano = System.Drawing.Color.White
        Me.R14P4.BojaGreska = System.Drawing.Color.Red
        Me.R14P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R14P4.BrojDecimala = 0
        Me.R14P4.FocusColor = System.Drawing.Color.Khaki
        Me.R14P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R14P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R14P4.Greska = False
        Me.R14P4.Location = New System.Drawing.Point(378, 1117)
        Me.R14P4.MaxLength = 5
        Me.R14P4.Name = "R14P4"
        Me.R14P4.NumberOnly = False
        Me.R14P4.SelectOnEnter = True
        Me.R14P4.Size = New System.Drawing.Size(381, 18)
        Me.R14P4.TabIndex = 42
        Me.R14P4.TotalnoBlokirano = False
        Me.R14P4.UseFocusColor = True
        '
        'R14P3
        '
        Me.R14P3.AcceptsEnter = False
        Me.R14P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R14P3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R14P3.Blokirano = False
        Me.R14P3.BojaBlokirano = System.Drawing.Color.White
        Me.R14P3.BojaGreska = System.Drawing.Color.Red
        Me.R14P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R14P3.BrojDecimala = 0
        Me.R14P3.FocusColor = System.Drawing.Color.Khaki
        Me.R14P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R14P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R14P3.Greska = False
        Me.R14P3.Location = New System.Drawing.Point(378, 1097)
        Me.R14P3.MaxLength = 5
        Me.R14P3.Name = "R14P3"
        Me.R14P3.NumberOnly = False
        Me.R14P3.SelectOnEnter = True
        Me.R14P3.Size = New System.Drawing.Size(381, 18)
        Me.R14P3.TabIndex = 41
        Me.R14P3.TotalnoBlokirano = False
        Me.R14P3.UseFocusColor = True
        '
        'R14P2
        '
        Me.R14P2.AcceptsEnter = False
        Me.R14P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R14P2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R14P2.Blokirano = False
        Me.R14P2.BojaBlokirano = System.Drawing.Color.White
        Me.R14P2.BojaGreska = System.Drawing.Color.Red
        Me.R14P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R14P2.BrojDecimala = 0
        Me.R14P2.FocusColor = System.Drawing.Color.Khaki
        Me.R14P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R14P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R14P2.Greska = False
        Me.R14P2.Location = New System.Drawing.Point(378, 1077)
        Me.R14P2.MaxLength = 5
        Me.R14P2.Name = "R14P2"
        Me.R14P2.NumberOnly = False
        Me.R14P2.SelectOnEnter = True
        Me.R14P2.Size = New System.Drawing.Size(381, 18)
        Me.R14P2.TabIndex = 40
        Me.R14P2.TotalnoBlokirano = False
        Me.R14P2.UseFocusColor = True
        '
        'R14P1
        '
        Me.R14P1.AcceptsEnter = False
        Me.R14P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R14P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R14P1.Blokirano = False
        Me.R14P1.BojaBlokirano = System.Drawing.Color.White
        Me.R14P1.BojaGreska = System.Drawing.Color.Red
        Me.R14P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R14P1.BrojDecimala = 0
        Me.R14P1.FocusColor = System.Drawing.Color.Khaki
        Me.R14P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R14P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R14P1.Greska = False
        Me.R14P1.Location = New System.Drawing.Point(378, 1057)
        Me.R14P1.MaxLength = 5
        Me.R14P1.Name = "R14P1"
        Me.R14P1.NumberOnly = False
        Me.R14P1.SelectOnEnter = True
        Me.R14P1.Size = New System.Drawing.Size(381, 18)
        Me.R14P1.TabIndex = 39
        Me.R14P1.TotalnoBlokirano = False
        Me.R14P1.UseFocusColor = True
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(392, 1005)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(326, 35)
        Me.Label22.TabIndex = 251
        Me.Label22.Text = "If is hereby certified, on the basis of control carried out, that the declaration " & _
            "by applicant is correct."
        '
        'R11P1
        '
        Me.R11P1.AcceptsEnter = False
        Me.R11P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R11P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R11P1.Blokirano = False
        Me.R11P1.BojaBlokirano = System.Drawing.Color.White
        Me.R11P1.BojaGreska = System.Drawing.Color.Red
        Me.R11P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R11P1.BrojDecimala = 0
        Me.R11P1.FocusColor = System.Drawing.Color.Khaki
        Me.R11P1.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold)
        Me.R11P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R11P1.Greska = False
        Me.R11P1.Location = New System.Drawing.Point(562, 527)
        Me.R11P1.MaxLength = 5
        Me.R11P1.Multiline = True
        Me.R11P1.Name = "R11P1"
        Me.R11P1.NumberOnly = False
        Me.R11P1.SelectOnEnter = True
        Me.R11P1.Size = New System.Drawing.Size(93, 458)
        Me.R11P1.TabIndex = 32
        Me.R11P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R11P1.TotalnoBlokirano = False
        Me.R11P1.UseFocusColor = True
        '
        'R10P1
        '
        Me.R10P1.AcceptsEnter = False
        Me.R10P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R10P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R10P1.Blokirano = False
        Me.R10P1.BojaBlokirano = System.Drawing.Color.White
        Me.R10P1.BojaGreska = System.Drawing.Color.Red
        Me.R10P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R10P1.BrojDecimala = 0
        Me.R10P1.FocusColor = System.Drawing.Color.Khaki
        Me.R10P1.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold)
        Me.R10P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R10P1.Greska = False
        Me.R10P1.Location = New System.Drawing.Point(471, 527)
        Me.R10P1.MaxLength = 5
        Me.R10P1.Multiline = True
        Me.R10P1.Name = "R10P1"
        Me.R10P1.NumberOnly = False
        Me.R10P1.SelectOnEnter = True
        Me.R10P1.Size = New System.Drawing.Size(90, 458)
        Me.R10P1.TabIndex = 31
        Me.R10P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R10P1.TotalnoBlokirano = False
        Me.R10P1.UseFocusColor = True
        '
        'R9P1
        '
        Me.R9P1.AcceptsEnter = False
        Me.R9P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R9P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R9P1.Blokirano = False
        Me.R9P1.BojaBlokirano = System.Drawing.Color.White
        Me.R9P1.BojaGreska = System.Drawing.Color.Red
        Me.R9P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R9P1.BrojDecimala = 0
        Me.R9P1.FocusColor = System.Drawing.Color.Khaki
        Me.R9P1.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold)
        Me.R9P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R9P1.Greska = False
        Me.R9P1.Location = New System.Drawing.Point(377, 527)
        Me.R9P1.MaxLength = 5
        Me.R9P1.Multiline = True
        Me.R9P1.Name = "R9P1"
        Me.R9P1.NumberOnly = False
        Me.R9P1.SelectOnEnter = True
        Me.R9P1.Size = New System.Drawing.Size(90, 458)
        Me.R9P1.TabIndex = 30
        Me.R9P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R9P1.TotalnoBlokirano = False
        Me.R9P1.UseFocusColor = True
        '
        'R7P1
        '
        Me.R7P1.AcceptsEnter = False
        Me.R7P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R7P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R7P1.Blokirano = False
        Me.R7P1.BojaBlokirano = System.Drawing.Color.White
        Me.R7P1.BojaGreska = System.Drawing.Color.Red
        Me.R7P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R7P1.BrojDecimala = 0
        Me.R7P1.FocusColor = System.Drawing.Color.Khaki
        Me.R7P1.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold)
        Me.R7P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R7P1.Greska = False
        Me.R7P1.Location = New System.Drawing.Point(40, 527)
        Me.R7P1.MaxLength = 5
        Me.R7P1.Multiline = True
        Me.R7P1.Name = "R7P1"
        Me.R7P1.NumberOnly = False
        Me.R7P1.SelectOnEnter = True
        Me.R7P1.Size = New System.Drawing.Size(93, 458)
        Me.R7P1.TabIndex = 28
        Me.R7P1.TotalnoBlokirano = False
        Me.R7P1.UseFocusColor = True
        '
        'R6P1
        '
        Me.R6P1.AcceptsEnter = False
        Me.R6P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R6P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R6P1.Blokirano = False
        Me.R6P1.BojaBlokirano = System.Drawing.Color.White
        Me.R6P1.BojaGreska = System.Drawing.Color.Red
        Me.R6P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R6P1.BrojDecimala = 0
        Me.R6P1.FocusColor = System.Drawing.Color.Khaki
        Me.R6P1.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold)
        Me.R6P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R6P1.Greska = False
        Me.R6P1.Location = New System.Drawing.Point(1, 527)
        Me.R6P1.MaxLength = 5
        Me.R6P1.Multiline = True
        Me.R6P1.Name = "R6P1"
        Me.R6P1.NumberOnly = False
        Me.R6P1.SelectOnEnter = True
        Me.R6P1.Size = New System.Drawing.Size(38, 458)
        Me.R6P1.TabIndex = 27
        Me.R6P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R6P1.TotalnoBlokirano = False
        Me.R6P1.UseFocusColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(381, 97)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(188, 16)
        Me.Label8.TabIndex = 243
        Me.Label8.Text = "Issues in"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(287, 1207)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(70, 20)
        Me.Label28.TabIndex = 241
        Me.Label28.Text = "Stamp"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(161, 1207)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(70, 20)
        Me.Label27.TabIndex = 241
        Me.Label27.Text = "Date"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(4, 1207)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(117, 20)
        Me.Label26.TabIndex = 241
        Me.Label26.Text = "Signature"
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(381, 141)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(378, 16)
        Me.Label32.TabIndex = 241
        Me.Label32.Text = "(country)"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(7, 1078)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(350, 16)
        Me.Label4.TabIndex = 241
        Me.Label4.Text = "(country)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line24
        '
        Me.Line24.ForeColor = System.Drawing.Color.DimGray
        Me.Line24.Horizontalna = True
        Me.Line24.Location = New System.Drawing.Point(381, 137)
        Me.Line24.Name = "Line24"
        Me.Line24.Sirina = 1
        Me.Line24.Size = New System.Drawing.Size(378, 1)
        Me.Line24.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line24.TabIndex = 240
        Me.Line24.TabStop = False
        Me.Line24.Text = "Line1"
        '
        'Line11
        '
        Me.Line11.ForeColor = System.Drawing.Color.DimGray
        Me.Line11.Horizontalna = True
        Me.Line11.Location = New System.Drawing.Point(7, 1074)
        Me.Line11.Name = "Line11"
        Me.Line11.Sirina = 1
        Me.Line11.Size = New System.Drawing.Size(350, 1)
        Me.Line11.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line11.TabIndex = 240
        Me.Line11.TabStop = False
        Me.Line11.Text = "Line1"
        '
        'Line12
        '
        Me.Line12.ForeColor = System.Drawing.Color.DimGray
        Me.Line12.Horizontalna = True
        Me.Line12.Location = New System.Drawing.Point(7, 1205)
        Me.Line12.Name = "Line12"
        Me.Line12.Sirina = 1
        Me.Line12.Size = New System.Drawing.Size(350, 1)
        Me.Line12.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line12.TabIndex = 239
        Me.Line12.TabStop = False
        Me.Line12.Text = "Line1"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(412, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(328, 16)
        Me.Label1.TabIndex = 238
        Me.Label1.Text = "CERTIFICATE OF ORIGIN"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line9
        '
        Me.Line9.ForeColor = System.Drawing.Color.DimGray
        Me.Line9.Horizontalna = False
        Me.Line9.Location = New System.Drawing.Point(133, 442)
        Me.Line9.Name = "Line9"
        Me.Line9.Sirina = 1
        Me.Line9.Size = New System.Drawing.Size(1, 543)
        Me.Line9.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line9.TabIndex = 237
        Me.Line9.TabStop = False
        Me.Line9.Text = "Line1"
        '
        'Line8
        '
        Me.Line8.ForeColor = System.Drawing.Color.DimGray
        Me.Line8.Horizontalna = False
        Me.Line8.Location = New System.Drawing.Point(39, 443)
        Me.Line8.Name = "Line8"
        Me.Line8.Sirina = 1
        Me.Line8.Size = New System.Drawing.Size(1, 542)
        Me.Line8.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line8.TabIndex = 236
        Me.Line8.TabStop = False
        Me.Line8.Text = "Line1"
        '
        'Line6
        '
        Me.Line6.ForeColor = System.Drawing.Color.DimGray
        Me.Line6.Horizontalna = False
        Me.Line6.Location = New System.Drawing.Point(468, 443)
        Me.Line6.Name = "Line6"
        Me.Line6.Sirina = 1
        Me.Line6.Size = New System.Drawing.Size(1, 542)
        Me.Line6.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line6.TabIndex = 235
        Me.Line6.TabStop = False
        Me.Line6.Text = "Line1"
        '
        'Line5
        '
        Me.Line5.ForeColor = System.Drawing.Color.DimGray
        Me.Line5.Horizontalna = False
        Me.Line5.Location = New System.Drawing.Point(561, 443)
        Me.Line5.Name = "Line5"
        Me.Line5.Sirina = 1
        Me.Line5.Size = New System.Drawing.Size(1, 542)
        Me.Line5.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line5.TabIndex = 234
        Me.Line5.TabStop = False
        Me.Line5.Text = "Line1"
        '
        'Line4
        '
        Me.Line4.ForeColor = System.Drawing.Color.DimGray
        Me.Line4.Horizontalna = True
        Me.Line4.Location = New System.Drawing.Point(-2, 441)
        Me.Line4.Name = "Line4"
        Me.Line4.Sirina = 1
        Me.Line4.Size = New System.Drawing.Size(764, 1)
        Me.Line4.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line4.TabIndex = 233
        Me.Line4.TabStop = False
        Me.Line4.Text = "Line4"
        '
        'Line2
        '
        Me.Line2.ForeColor = System.Drawing.Color.DimGray
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(-1, 166)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(764, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 232
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line2"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(0, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(308, 16)
        Me.Label14.TabIndex = 231
        Me.Label14.Text = "1. Consignor/exporter (name and address)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R5P6
        '
        Me.R5P6.AcceptsEnter = False
        Me.R5P6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R5P6.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R5P6.Blokirano = False
        Me.R5P6.BojaBlokirano = System.Drawing.Color.White
        Me.R5P6.BojaGreska = System.Drawing.Color.Red
        Me.R5P6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R5P6.BrojDecimala = 0
        Me.R5P6.FocusColor = System.Drawing.Color.Khaki
        Me.R5P6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R5P6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R5P6.Greska = False
        Me.R5P6.Location = New System.Drawing.Point(377, 419)
        Me.R5P6.MaxLength = 5
        Me.R5P6.Name = "R5P6"
        Me.R5P6.NumberOnly = False
        Me.R5P6.SelectOnEnter = True
        Me.R5P6.Size = New System.Drawing.Size(382, 18)
        Me.R5P6.TabIndex = 26
        Me.R5P6.TotalnoBlokirano = False
        Me.R5P6.UseFocusColor = True
        '
        'R5P5
        '
        Me.R5P5.AcceptsEnter = False
        Me.R5P5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R5P5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R5P5.Blokirano = False
        Me.R5P5.BojaBlokirano = System.Drawing.Color.White
        Me.R5P5.BojaGreska = System.Drawing.Color.Red
        Me.R5P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R5P5.BrojDecimala = 0
        Me.R5P5.FocusColor = System.Drawing.Color.Khaki
        Me.R5P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R5P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R5P5.Greska = False
        Me.R5P5.Location = New System.Drawing.Point(377, 399)
        Me.R5P5.MaxLength = 5
        Me.R5P5.Name = "R5P5"
        Me.R5P5.NumberOnly = False
        Me.R5P5.SelectOnEnter = True
        Me.R5P5.Size = New System.Drawing.Size(382, 18)
        Me.R5P5.TabIndex = 25
        Me.R5P5.TotalnoBlokirano = False
        Me.R5P5.UseFocusColor = True
        '
        'R5P4
        '
        Me.R5P4.AcceptsEnter = False
        Me.R5P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R5P4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R5P4.Blokirano = False
        Me.R5P4.BojaBlokirano = System.Drawing.Color.White
        Me.R5P4.BojaGreska = System.Drawing.Color.Red
        Me.R5P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R5P4.BrojDecimala = 0
        Me.R5P4.FocusColor = System.Drawing.Color.Khaki
        Me.R5P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R5P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R5P4.Greska = False
        Me.R5P4.Location = New System.Drawing.Point(377, 379)
        Me.R5P4.MaxLength = 5
        Me.R5P4.Name = "R5P4"
        Me.R5P4.NumberOnly = False
        Me.R5P4.SelectOnEnter = True
        Me.R5P4.Size = New System.Drawing.Size(382, 18)
        Me.R5P4.TabIndex = 24
        Me.R5P4.TotalnoBlokirano = False
        Me.R5P4.UseFocusColor = True
        '
        'R5P3
        '
        Me.R5P3.AcceptsEnter = False
        Me.R5P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R5P3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R5P3.Blokirano = False
        Me.R5P3.BojaBlokirano = System.Drawing.Color.White
        Me.R5P3.BojaGreska = System.Drawing.Color.Red
        Me.R5P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R5P3.BrojDecimala = 0
        Me.R5P3.FocusColor = System.Drawing.Color.Khaki
        Me.R5P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R5P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R5P3.Greska = False
        Me.R5P3.Location = New System.Drawing.Point(377, 359)
        Me.R5P3.MaxLength = 5
        Me.R5P3.Name = "R5P3"
        Me.R5P3.NumberOnly = False
        Me.R5P3.SelectOnEnter = True
        Me.R5P3.Size = New System.Drawing.Size(382, 18)
        Me.R5P3.TabIndex = 23
        Me.R5P3.TotalnoBlokirano = False
        Me.R5P3.UseFocusColor = True
        '
        'R4P3
        '
        Me.R4P3.AcceptsEnter = False
        Me.R4P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R4P3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R4P3.Blokirano = False
        Me.R4P3.BojaBlokirano = System.Drawing.Color.White
        Me.R4P3.BojaGreska = System.Drawing.Color.Red
        Me.R4P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R4P3.BrojDecimala = 0
        Me.R4P3.FocusColor = System.Drawing.Color.Khaki
        Me.R4P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R4P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R4P3.Greska = False
        Me.R4P3.Location = New System.Drawing.Point(118, 372)
        Me.R4P3.MaxLength = 5
        Me.R4P3.Multiline = True
        Me.R4P3.Name = "R4P3"
        Me.R4P3.NumberOnly = False
        Me.R4P3.SelectOnEnter = True
        Me.R4P3.Size = New System.Drawing.Size(255, 32)
        Me.R4P3.TabIndex = 19
        Me.R4P3.TotalnoBlokirano = False
        Me.R4P3.UseFocusColor = True
        '
        'R5P2
        '
        Me.R5P2.AcceptsEnter = False
        Me.R5P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R5P2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R5P2.Blokirano = False
        Me.R5P2.BojaBlokirano = System.Drawing.Color.White
        Me.R5P2.BojaGreska = System.Drawing.Color.Red
        Me.R5P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R5P2.BrojDecimala = 0
        Me.R5P2.FocusColor = System.Drawing.Color.Khaki
        Me.R5P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R5P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R5P2.Greska = False
        Me.R5P2.Location = New System.Drawing.Point(377, 339)
        Me.R5P2.MaxLength = 5
        Me.R5P2.Name = "R5P2"
        Me.R5P2.NumberOnly = False
        Me.R5P2.SelectOnEnter = True
        Me.R5P2.Size = New System.Drawing.Size(382, 18)
        Me.R5P2.TabIndex = 22
        Me.R5P2.TotalnoBlokirano = False
        Me.R5P2.UseFocusColor = True
        '
        'R2P3
        '
        Me.R2P3.AcceptsEnter = False
        Me.R2P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R2P3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R2P3.Blokirano = False
        Me.R2P3.BojaBlokirano = System.Drawing.Color.White
        Me.R2P3.BojaGreska = System.Drawing.Color.Red
        Me.R2P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R2P3.BrojDecimala = 0
        Me.R2P3.FocusColor = System.Drawing.Color.Khaki
        Me.R2P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R2P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R2P3.Greska = False
        Me.R2P3.Location = New System.Drawing.Point(3, 149)
        Me.R2P3.MaxLength = 5
        Me.R2P3.Name = "R2P3"
        Me.R2P3.NumberOnly = False
        Me.R2P3.SelectOnEnter = True
        Me.R2P3.Size = New System.Drawing.Size(370, 18)
        Me.R2P3.TabIndex = 5
        Me.R2P3.TotalnoBlokirano = False
        Me.R2P3.UseFocusColor = True
        '
        'R4P2
        '
        Me.R4P2.AcceptsEnter = False
        Me.R4P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R4P2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R4P2.Blokirano = False
        Me.R4P2.BojaBlokirano = System.Drawing.Color.White
        Me.R4P2.BojaGreska = System.Drawing.Color.Red
        Me.R4P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R4P2.BrojDecimala = 0
        Me.R4P2.FocusColor = System.Drawing.Color.Khaki
        Me.R4P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R4P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R4P2.Greska = False
        Me.R4P2.Location = New System.Drawing.Point(187, 345)
        Me.R4P2.MaxLength = 5
        Me.R4P2.Name = "R4P2"
        Me.R4P2.NumberOnly = False
        Me.R4P2.SelectOnEnter = True
        Me.R4P2.Size = New System.Drawing.Size(186, 18)
        Me.R4P2.TabIndex = 18
        Me.R4P2.TotalnoBlokirano = False
        Me.R4P2.UseFocusColor = True
        '
        'R2P2
        '
        Me.R2P2.AcceptsEnter = False
        Me.R2P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R2P2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R2P2.Blokirano = False
        Me.R2P2.BojaBlokirano = System.Drawing.Color.White
        Me.R2P2.BojaGreska = System.Drawing.Color.Red
        Me.R2P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R2P2.BrojDecimala = 0
        Me.R2P2.FocusColor = System.Drawing.Color.Khaki
        Me.R2P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R2P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R2P2.Greska = False
        Me.R2P2.Location = New System.Drawing.Point(3, 129)
        Me.R2P2.MaxLength = 5
        Me.R2P2.Name = "R2P2"
        Me.R2P2.NumberOnly = False
        Me.R2P2.SelectOnEnter = True
        Me.R2P2.Size = New System.Drawing.Size(370, 18)
        Me.R2P2.TabIndex = 4
        Me.R2P2.TotalnoBlokirano = False
        Me.R2P2.UseFocusColor = True
        '
        'R1P3
        '
        Me.R1P3.AcceptsEnter = False
        Me.R1P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R1P3.Blokirano = False
        Me.R1P3.BojaBlokirano = System.Drawing.Color.White
        Me.R1P3.BojaGreska = System.Drawing.Color.Red
        Me.R1P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R1P3.BrojDecimala = 0
        Me.R1P3.FocusColor = System.Drawing.Color.Khaki
        Me.R1P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R1P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R1P3.Greska = False
        Me.R1P3.Location = New System.Drawing.Point(3, 68)
        Me.R1P3.MaxLength = 5
        Me.R1P3.Name = "R1P3"
        Me.R1P3.NumberOnly = False
        Me.R1P3.SelectOnEnter = True
        Me.R1P3.Size = New System.Drawing.Size(370, 18)
        Me.R1P3.TabIndex = 2
        Me.R1P3.TotalnoBlokirano = False
        Me.R1P3.UseFocusColor = True
        '
        'R5P1
        '
        Me.R5P1.AcceptsEnter = False
        Me.R5P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R5P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R5P1.Blokirano = False
        Me.R5P1.BojaBlokirano = System.Drawing.Color.White
        Me.R5P1.BojaGreska = System.Drawing.Color.Red
        Me.R5P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R5P1.BrojDecimala = 0
        Me.R5P1.FocusColor = System.Drawing.Color.Khaki
        Me.R5P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R5P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R5P1.Greska = False
        Me.R5P1.Location = New System.Drawing.Point(377, 319)
        Me.R5P1.MaxLength = 5
        Me.R5P1.Name = "R5P1"
        Me.R5P1.NumberOnly = False
        Me.R5P1.SelectOnEnter = True
        Me.R5P1.Size = New System.Drawing.Size(382, 18)
        Me.R5P1.TabIndex = 21
        Me.R5P1.TotalnoBlokirano = False
        Me.R5P1.UseFocusColor = True
        '
        'R4P1
        '
        Me.R4P1.AcceptsEnter = False
        Me.R4P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R4P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R4P1.Blokirano = False
        Me.R4P1.BojaBlokirano = System.Drawing.Color.White
        Me.R4P1.BojaGreska = System.Drawing.Color.Red
        Me.R4P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R4P1.BrojDecimala = 0
        Me.R4P1.FocusColor = System.Drawing.Color.Khaki
        Me.R4P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R4P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R4P1.Greska = False
        Me.R4P1.Location = New System.Drawing.Point(118, 318)
        Me.R4P1.MaxLength = 5
        Me.R4P1.Name = "R4P1"
        Me.R4P1.NumberOnly = False
        Me.R4P1.SelectOnEnter = True
        Me.R4P1.Size = New System.Drawing.Size(255, 18)
        Me.R4P1.TabIndex = 17
        Me.R4P1.TotalnoBlokirano = False
        Me.R4P1.UseFocusColor = True
        '
        'R13P5
        '
        Me.R13P5.AcceptsEnter = False
        Me.R13P5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R13P5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R13P5.Blokirano = False
        Me.R13P5.BojaBlokirano = System.Drawing.Color.White
        Me.R13P5.BojaGreska = System.Drawing.Color.Red
        Me.R13P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R13P5.BrojDecimala = 0
        Me.R13P5.FocusColor = System.Drawing.Color.Khaki
        Me.R13P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R13P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R13P5.Greska = False
        Me.R13P5.Location = New System.Drawing.Point(233, 1187)
        Me.R13P5.MaxLength = 5
        Me.R13P5.Name = "R13P5"
        Me.R13P5.NumberOnly = False
        Me.R13P5.SelectOnEnter = True
        Me.R13P5.Size = New System.Drawing.Size(124, 18)
        Me.R13P5.TabIndex = 38
        Me.R13P5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R13P5.TotalnoBlokirano = False
        Me.R13P5.UseFocusColor = True
        '
        'R13P4
        '
        Me.R13P4.AcceptsEnter = False
        Me.R13P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R13P4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R13P4.Blokirano = False
        Me.R13P4.BojaBlokirano = System.Drawing.Color.White
        Me.R13P4.BojaGreska = System.Drawing.Color.Red
        Me.R13P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R13P4.BrojDecimala = 0
        Me.R13P4.FocusColor = System.Drawing.Color.Khaki
        Me.R13P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R13P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R13P4.Greska = False
        Me.R13P4.Location = New System.Drawing.Point(124, 1187)
        Me.R13P4.MaxLength = 5
        Me.R13P4.Name = "R13P4"
        Me.R13P4.NumberOnly = False
        Me.R13P4.SelectOnEnter = True
        Me.R13P4.Size = New System.Drawing.Size(106, 18)
        Me.R13P4.TabIndex = 37
        Me.R13P4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R13P4.TotalnoBlokirano = False
        Me.R13P4.UseFocusColor = True
        '
        'R13P3
        '
        Me.R13P3.AcceptsEnter = False
        Me.R13P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R13P3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R13P3.Blokirano = False
        Me.R13P3.BojaBlokirano = System.Drawing.Color.White
        Me.R13P3.BojaGreska = System.Drawing.Color.Red
        Me.R13P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R13P3.BrojDecimala = 0
        Me.R13P3.FocusColor = System.Drawing.Color.Khaki
        Me.R13P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R13P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R13P3.Greska = False
        Me.R13P3.Location = New System.Drawing.Point(6, 1187)
        Me.R13P3.MaxLength = 5
        Me.R13P3.Name = "R13P3"
        Me.R13P3.NumberOnly = False
        Me.R13P3.SelectOnEnter = True
        Me.R13P3.Size = New System.Drawing.Size(115, 18)
        Me.R13P3.TabIndex = 36
        Me.R13P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R13P3.TotalnoBlokirano = False
        Me.R13P3.UseFocusColor = True
        '
        'R13P2
        '
        Me.R13P2.AcceptsEnter = False
        Me.R13P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R13P2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R13P2.Blokirano = False
        Me.R13P2.BojaBlokirano = System.Drawing.Color.White
        Me.R13P2.BojaGreska = System.Drawing.Color.Red
        Me.R13P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R13P2.BrojDecimala = 0
        Me.R13P2.FocusColor = System.Drawing.Color.Khaki
        Me.R13P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R13P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R13P2.Greska = False
        Me.R13P2.Location = New System.Drawing.Point(6, 1168)
        Me.R13P2.MaxLength = 5
        Me.R13P2.Name = "R13P2"
        Me.R13P2.NumberOnly = False
        Me.R13P2.SelectOnEnter = True
        Me.R13P2.Size = New System.Drawing.Size(351, 18)
        Me.R13P2.TabIndex = 35
        Me.R13P2.TotalnoBlokirano = False
        Me.R13P2.UseFocusColor = True
        '
        'R13P1
        '
        Me.R13P1.AcceptsEnter = False
        Me.R13P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R13P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R13P1.Blokirano = False
        Me.R13P1.BojaBlokirano = System.Drawing.Color.White
        Me.R13P1.BojaGreska = System.Drawing.Color.Red
        Me.R13P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R13P1.BrojDecimala = 0
        Me.R13P1.FocusColor = System.Drawing.Color.Khaki
        Me.R13P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R13P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R13P1.Greska = False
        Me.R13P1.Location = New System.Drawing.Point(6, 1055)
        Me.R13P1.MaxLength = 5
        Me.R13P1.Name = "R13P1"
        Me.R13P1.NumberOnly = False
        Me.R13P1.SelectOnEnter = True
        Me.R13P1.Size = New System.Drawing.Size(351, 18)
        Me.R13P1.TabIndex = 34
        Me.R13P1.TotalnoBlokirano = False
        Me.R13P1.UseFocusColor = True
        '
        'R0P1
        '
        Me.R0P1.AcceptsEnter = False
        Me.R0P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R0P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R0P1.Blokirano = False
        Me.R0P1.BojaBlokirano = System.Drawing.Color.White
        Me.R0P1.BojaGreska = System.Drawing.Color.Red
        Me.R0P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R0P1.BrojDecimala = 0
        Me.R0P1.FocusColor = System.Drawing.Color.Khaki
        Me.R0P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R0P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R0P1.Greska = False
        Me.R0P1.Location = New System.Drawing.Point(381, 118)
        Me.R0P1.MaxLength = 5
        Me.R0P1.Name = "R0P1"
        Me.R0P1.NumberOnly = False
        Me.R0P1.SelectOnEnter = True
        Me.R0P1.Size = New System.Drawing.Size(378, 18)
        Me.R0P1.TabIndex = 6
        Me.R0P1.TotalnoBlokirano = False
        Me.R0P1.UseFocusColor = True
        '
        'R2P1
        '
        Me.R2P1.AcceptsEnter = False
        Me.R2P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R2P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R2P1.Blokirano = False
        Me.R2P1.BojaBlokirano = System.Drawing.Color.White
        Me.R2P1.BojaGreska = System.Drawing.Color.Red
        Me.R2P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R2P1.BrojDecimala = 0
        Me.R2P1.FocusColor = System.Drawing.Color.Khaki
        Me.R2P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R2P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R2P1.Greska = False
        Me.R2P1.Location = New System.Drawing.Point(3, 109)
        Me.R2P1.MaxLength = 5
        Me.R2P1.Name = "R2P1"
        Me.R2P1.NumberOnly = False
        Me.R2P1.SelectOnEnter = True
        Me.R2P1.Size = New System.Drawing.Size(370, 18)
        Me.R2P1.TabIndex = 3
        Me.R2P1.TotalnoBlokirano = False
        Me.R2P1.UseFocusColor = True
        '
        'R1P2
        '
        Me.R1P2.AcceptsEnter = False
        Me.R1P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R1P2.Blokirano = False
        Me.R1P2.BojaBlokirano = System.Drawing.Color.White
        Me.R1P2.BojaGreska = System.Drawing.Color.Red
        Me.R1P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R1P2.BrojDecimala = 0
        Me.R1P2.FocusColor = System.Drawing.Color.Khaki
        Me.R1P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R1P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R1P2.Greska = False
        Me.R1P2.Location = New System.Drawing.Point(3, 48)
        Me.R1P2.MaxLength = 5
        Me.R1P2.Name = "R1P2"
        Me.R1P2.NumberOnly = False
        Me.R1P2.SelectOnEnter = True
        Me.R1P2.Size = New System.Drawing.Size(370, 18)
        Me.R1P2.TabIndex = 1
        Me.R1P2.TotalnoBlokirano = False
        Me.R1P2.UseFocusColor = True
        '
        'R1P1
        '
        Me.R1P1.AcceptsEnter = False
        Me.R1P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R1P1.Blokirano = False
        Me.R1P1.BojaBlokirano = System.Drawing.Color.White
        Me.R1P1.BojaGreska = System.Drawing.Color.Red
        Me.R1P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R1P1.BrojDecimala = 0
        Me.R1P1.FocusColor = System.Drawing.Color.Khaki
        Me.R1P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R1P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R1P1.Greska = False
        Me.R1P1.Location = New System.Drawing.Point(3, 28)
        Me.R1P1.MaxLength = 5
        Me.R1P1.Name = "R1P1"
        Me.R1P1.NumberOnly = False
        Me.R1P1.SelectOnEnter = True
        Me.R1P1.Size = New System.Drawing.Size(370, 18)
        Me.R1P1.TabIndex = 0
        Me.R1P1.TotalnoBlokirano = False
        Me.R1P1.UseFocusColor = True
        '
        'Line10
        '
        Me.Line10.ForeColor = System.Drawing.Color.DimGray
        Me.Line10.Horizontalna = False
        Me.Line10.Location = New System.Drawing.Point(373, -1)
        Me.Line10.Name = "Line10"
        Me.Line10.Sirina = 1
        Me.Line10.Size = New System.Drawing.Size(1, 1244)
        Me.Line10.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line10.TabIndex = 228
        Me.Line10.TabStop = False
        Me.Line10.Text = "Line1"
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.DimGray
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(0, 88)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(374, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line1.TabIndex = 229
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Line7
        '
        Me.Line7.ForeColor = System.Drawing.Color.DimGray
        Me.Line7.Horizontalna = True
        Me.Line7.Location = New System.Drawing.Point(0, 985)
        Me.Line7.Name = "Line7"
        Me.Line7.Sirina = 1
        Me.Line7.Size = New System.Drawing.Size(762, 1)
        Me.Line7.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line7.TabIndex = 229
        Me.Line7.TabStop = False
        Me.Line7.Text = "Line1"
        '
        'Line20
        '
        Me.Line20.ForeColor = System.Drawing.Color.DimGray
        Me.Line20.Horizontalna = False
        Me.Line20.Location = New System.Drawing.Point(655, 443)
        Me.Line20.Name = "Line20"
        Me.Line20.Sirina = 1
        Me.Line20.Size = New System.Drawing.Size(1, 542)
        Me.Line20.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line20.TabIndex = 228
        Me.Line20.TabStop = False
        Me.Line20.Text = "Line1"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(59, 444)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 57)
        Me.Label13.TabIndex = 231
        Me.Label13.Text = "Marks and Numbers on packages"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(42, 444)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(39, 16)
        Me.Label15.TabIndex = 231
        Me.Label15.Text = "7."
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(1, 444)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 46)
        Me.Label12.TabIndex = 231
        Me.Label12.Text = "6. Item num-ber"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(0, 298)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(368, 16)
        Me.Label10.TabIndex = 231
        Me.Label10.Text = "4. Means of transport and route (if known)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(0, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(368, 16)
        Me.Label3.TabIndex = 231
        Me.Label3.Text = "2. Consignee/importer (name and address)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(412, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(328, 16)
        Me.Label6.TabIndex = 231
        Me.Label6.Text = "Form for Serbia-China Free Trade Agreement"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(578, 438)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(84, 76)
        Me.Label19.TabIndex = 231
        Me.Label19.Text = "Gross or net weight or other quantity (e.g. Quantity Unit, litres, m3.)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(485, 441)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(75, 33)
        Me.Label21.TabIndex = 231
        Me.Label21.Text = "Origin criterion"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(558, 443)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(25, 33)
        Me.Label18.TabIndex = 231
        Me.Label18.Text = "11."
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(379, 443)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(90, 17)
        Me.Label17.TabIndex = 231
        Me.Label17.Text = "9. HS code"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(467, 443)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(25, 16)
        Me.Label25.TabIndex = 231
        Me.Label25.Text = "10."
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(133, 443)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(242, 31)
        Me.Label16.TabIndex = 231
        Me.Label16.Text = "8. Number and kind of packages; description of goods"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(381, 299)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(138, 16)
        Me.Label9.TabIndex = 231
        Me.Label9.Text = "5. Remarks"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(381, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 231
        Me.Label2.Text = "Certificate No.:"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(1, 1003)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(365, 47)
        Me.Label23.TabIndex = 231
        Me.Label23.Text = "The undersigned hereby declares that above details are correct: that all the good" & _
            "s were produced or underwent sufficient processing in"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(377, 987)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(348, 16)
        Me.Label20.TabIndex = 231
        Me.Label20.Text = "14. Certification"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(19, 1101)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(346, 35)
        Me.Label24.TabIndex = 231
        Me.Label24.Text = "If is hereby certified, on the basis of control carried out, that the declaration " & _
            "by applicant is correct."
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(2, 988)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(371, 16)
        Me.Label11.TabIndex = 231
        Me.Label11.Text = "13. Declaration"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R8P1
        '
        Me.R8P1.AcceptsEnter = False
        Me.R8P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R8P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R8P1.Blokirano = False
        Me.R8P1.BojaBlokirano = System.Drawing.Color.White
        Me.R8P1.BojaGreska = System.Drawing.Color.Red
        Me.R8P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R8P1.BrojDecimala = 0
        Me.R8P1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.R8P1.FocusColor = System.Drawing.Color.Khaki
        Me.R8P1.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold)
        Me.R8P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R8P1.Greska = False
        Me.R8P1.Location = New System.Drawing.Point(134, 527)
        Me.R8P1.MaxLength = 5
        Me.R8P1.Multiline = True
        Me.R8P1.Name = "R8P1"
        Me.R8P1.NumberOnly = False
        Me.R8P1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.R8P1.SelectOnEnter = True
        Me.R8P1.Size = New System.Drawing.Size(241, 458)
        Me.R8P1.TabIndex = 29
        Me.R8P1.TotalnoBlokirano = False
        Me.R8P1.UseFocusColor = True
        Me.R8P1.WordWrap = False
        '
        'pnlEURCNBis
        '
        Me.pnlEURCNBis.BackColor = System.Drawing.Color.LightYellow
        Me.pnlEURCNBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlEURCNBis.Controls.Add(Me.R113P5)
        Me.pnlEURCNBis.Controls.Add(Me.R113P4)
        Me.pnlEURCNBis.Controls.Add(Me.R112P7)
        Me.pnlEURCNBis.Controls.Add(Me.R112P6)
        Me.pnlEURCNBis.Controls.Add(Me.R113P3)
        Me.pnlEURCNBis.Controls.Add(Me.R112P5)
        Me.pnlEURCNBis.Controls.Add(Me.R112P4)
        Me.pnlEURCNBis.Controls.Add(Me.R112P3)
        Me.pnlEURCNBis.Controls.Add(Me.R112P2)
        Me.pnlEURCNBis.Controls.Add(Me.R112P1)
        Me.pnlEURCNBis.Controls.Add(Me.R113P2)
        Me.pnlEURCNBis.Controls.Add(Me.R113P1)
        Me.pnlEURCNBis.Controls.Add(Me.R111P1)
        Me.pnlEURCNBis.Controls.Add(Me.R110P1)
        Me.pnlEURCNBis.Controls.Add(Me.R19P1)
        Me.pnlEURCNBis.Controls.Add(Me.R17P1)
        Me.pnlEURCNBis.Controls.Add(Me.R16P1)
        Me.pnlEURCNBis.Controls.Add(Me.R18P1)
        Me.pnlEURCNBis.Controls.Add(Me.Label35)
        Me.pnlEURCNBis.Controls.Add(Me.Label36)
        Me.pnlEURCNBis.Controls.Add(Me.Label37)
        Me.pnlEURCNBis.Controls.Add(Me.Label38)
        Me.pnlEURCNBis.Controls.Add(Me.Label39)
        Me.pnlEURCNBis.Controls.Add(Me.Label40)
        Me.pnlEURCNBis.Controls.Add(Me.Label41)
        Me.pnlEURCNBis.Controls.Add(Me.Line14)
        Me.pnlEURCNBis.Controls.Add(Me.Line15)
        Me.pnlEURCNBis.Controls.Add(Me.Line16)
        Me.pnlEURCNBis.Controls.Add(Me.Label42)
        Me.pnlEURCNBis.Controls.Add(Me.Line17)
        Me.pnlEURCNBis.Controls.Add(Me.Line18)
        Me.pnlEURCNBis.Controls.Add(Me.Line19)
        Me.pnlEURCNBis.Controls.Add(Me.Line21)
        Me.pnlEURCNBis.Controls.Add(Me.Line22)
        Me.pnlEURCNBis.Controls.Add(Me.Line26)
        Me.pnlEURCNBis.Controls.Add(Me.Line27)
        Me.pnlEURCNBis.Controls.Add(Me.Label44)
        Me.pnlEURCNBis.Controls.Add(Me.Label45)
        Me.pnlEURCNBis.Controls.Add(Me.Label46)
        Me.pnlEURCNBis.Controls.Add(Me.Label49)
        Me.pnlEURCNBis.Controls.Add(Me.Label50)
        Me.pnlEURCNBis.Controls.Add(Me.Label51)
        Me.pnlEURCNBis.Controls.Add(Me.Label52)
        Me.pnlEURCNBis.Controls.Add(Me.Label53)
        Me.pnlEURCNBis.Controls.Add(Me.Label54)
        Me.pnlEURCNBis.Controls.Add(Me.Line28)
        Me.pnlEURCNBis.Controls.Add(Me.Label55)
        Me.pnlEURCNBis.Controls.Add(Me.Label58)
        Me.pnlEURCNBis.Controls.Add(Me.Label59)
        Me.pnlEURCNBis.Controls.Add(Me.Label60)
        Me.pnlEURCNBis.Controls.Add(Me.Label61)
        Me.pnlEURCNBis.Controls.Add(Me.Label62)
        Me.pnlEURCNBis.Location = New System.Drawing.Point(1, 0)
        Me.pnlEURCNBis.Name = "pnlEURCNBis"
        Me.pnlEURCNBis.Size = New System.Drawing.Size(764, 1150)
        Me.pnlEURCNBis.TabIndex = 1
        '
        'R113P5
        '
        Me.R113P5.AcceptsEnter = False
        Me.R113P5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R113P5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R113P5.Blokirano = False
        Me.R113P5.BojaBlokirano = System.Drawing.Color.White
        Me.R113P5.BojaGreska = System.Drawing.Color.Red
        Me.R113P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R113P5.BrojDecimala = 0
        Me.R113P5.FocusColor = System.Drawing.Color.Khaki
        Me.R113P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R113P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R113P5.Greska = False
        Me.R113P5.Location = New System.Drawing.Point(631, 1106)
        Me.R113P5.MaxLength = 5
        Me.R113P5.Name = "R113P5"
        Me.R113P5.NumberOnly = False
        Me.R113P5.SelectOnEnter = True
        Me.R113P5.Size = New System.Drawing.Size(123, 18)
        Me.R113P5.TabIndex = 17
        Me.R113P5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R113P5.TotalnoBlokirano = False
        Me.R113P5.UseFocusColor = True
        '
        'R113P4
        '
        Me.R113P4.AcceptsEnter = False
        Me.R113P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R113P4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R113P4.Blokirano = False
        Me.R113P4.BojaBlokirano = System.Drawing.Color.White
        Me.R113P4.BojaGreska = System.Drawing.Color.Red
        Me.R113P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R113P4.BrojDecimala = 0
        Me.R113P4.FocusColor = System.Drawing.Color.Khaki
        Me.R113P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R113P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R113P4.Greska = False
        Me.R113P4.Location = New System.Drawing.Point(522, 1106)
        Me.R113P4.MaxLength = 5
        Me.R113P4.Name = "R113P4"
        Me.R113P4.NumberOnly = False
        Me.R113P4.SelectOnEnter = True
        Me.R113P4.Size = New System.Drawing.Size(106, 18)
        Me.R113P4.TabIndex = 16
        Me.R113P4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R113P4.TotalnoBlokirano = False
        Me.R113P4.UseFocusColor = True
        '
        'R112P7
        '
        Me.R112P7.AcceptsEnter = False
        Me.R112P7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R112P7.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R112P7.Blokirano = False
        Me.R112P7.BojaBlokirano = System.Drawing.Color.White
        Me.R112P7.BojaGreska = System.Drawing.Color.Red
        Me.R112P7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R112P7.BrojDecimala = 0
        Me.R112P7.FocusColor = System.Drawing.Color.Khaki
        Me.R112P7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R112P7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R112P7.Greska = False
        Me.R112P7.Location = New System.Drawing.Point(141, 1105)
        Me.R112P7.MaxLength = 5
        Me.R112P7.Name = "R112P7"
        Me.R112P7.NumberOnly = False
        Me.R112P7.SelectOnEnter = True
        Me.R112P7.Size = New System.Drawing.Size(106, 18)
        Me.R112P7.TabIndex = 12
        Me.R112P7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R112P7.TotalnoBlokirano = False
        Me.R112P7.UseFocusColor = True
        '
        'R112P6
        '
        Me.R112P6.AcceptsEnter = False
        Me.R112P6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R112P6.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R112P6.Blokirano = False
        Me.R112P6.BojaBlokirano = System.Drawing.Color.White
        Me.R112P6.BojaGreska = System.Drawing.Color.Red
        Me.R112P6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R112P6.BrojDecimala = 0
        Me.R112P6.FocusColor = System.Drawing.Color.Khaki
        Me.R112P6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R112P6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R112P6.Greska = False
        Me.R112P6.Location = New System.Drawing.Point(10, 1105)
        Me.R112P6.MaxLength = 5
        Me.R112P6.Name = "R112P6"
        Me.R112P6.NumberOnly = False
        Me.R112P6.SelectOnEnter = True
        Me.R112P6.Size = New System.Drawing.Size(128, 18)
        Me.R112P6.TabIndex = 11
        Me.R112P6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R112P6.TotalnoBlokirano = False
        Me.R112P6.UseFocusColor = True
        '
        'R113P3
        '
        Me.R113P3.AcceptsEnter = False
        Me.R113P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R113P3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R113P3.Blokirano = False
        Me.R113P3.BojaBlokirano = System.Drawing.Color.White
        Me.R113P3.BojaGreska = System.Drawing.Color.Red
        Me.R113P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R113P3.BrojDecimala = 0
        Me.R113P3.FocusColor = System.Drawing.Color.Khaki
        Me.R113P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R113P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R113P3.Greska = False
        Me.R113P3.Location = New System.Drawing.Point(404, 1106)
        Me.R113P3.MaxLength = 5
        Me.R113P3.Name = "R113P3"
        Me.R113P3.NumberOnly = False
        Me.R113P3.SelectOnEnter = True
        Me.R113P3.Size = New System.Drawing.Size(115, 18)
        Me.R113P3.TabIndex = 15
        Me.R113P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R113P3.TotalnoBlokirano = False
        Me.R113P3.UseFocusColor = True
        '
        'R112P5
        '
        Me.R112P5.AcceptsEnter = False
        Me.R112P5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R112P5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R112P5.Blokirano = False
        Me.R112P5.BojaBlokirano = System.Drawing.Color.White
        Me.R112P5.BojaGreska = System.Drawing.Color.Red
        Me.R112P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R112P5.BrojDecimala = 0
        Me.R112P5.FocusColor = System.Drawing.Color.Khaki
        Me.R112P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R112P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R112P5.Greska = False
        Me.R112P5.Location = New System.Drawing.Point(10, 1055)
        Me.R112P5.MaxLength = 5
        Me.R112P5.Name = "R112P5"
        Me.R112P5.NumberOnly = False
        Me.R112P5.SelectOnEnter = True
        Me.R112P5.Size = New System.Drawing.Size(358, 18)
        Me.R112P5.TabIndex = 10
        Me.R112P5.TotalnoBlokirano = False
        Me.R112P5.UseFocusColor = True
        '
        'R112P4
        '
        Me.R112P4.AcceptsEnter = False
        Me.R112P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R112P4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R112P4.Blokirano = False
        Me.R112P4.BojaBlokirano = System.Drawing.Color.White
        Me.R112P4.BojaGreska = System.Drawing.Color.Red
        Me.R112P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R112P4.BrojDecimala = 0
        Me.R112P4.FocusColor = System.Drawing.Color.Khaki
        Me.R112P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R112P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R112P4.Greska = False
        Me.R112P4.Location = New System.Drawing.Point(10, 1035)
        Me.R112P4.MaxLength = 5
        Me.R112P4.Name = "R112P4"
        Me.R112P4.NumberOnly = False
        Me.R112P4.SelectOnEnter = True
        Me.R112P4.Size = New System.Drawing.Size(358, 18)
        Me.R112P4.TabIndex = 9
        Me.R112P4.TotalnoBlokirano = False
        Me.R112P4.UseFocusColor = True
        '
        'R112P3
        '
        Me.R112P3.AcceptsEnter = False
        Me.R112P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R112P3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R112P3.Blokirano = False
        Me.R112P3.BojaBlokirano = System.Drawing.Color.White
        Me.R112P3.BojaGreska = System.Drawing.Color.Red
        Me.R112P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R112P3.BrojDecimala = 0
        Me.R112P3.FocusColor = System.Drawing.Color.Khaki
        Me.R112P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R112P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R112P3.Greska = False
        Me.R112P3.Location = New System.Drawing.Point(10, 1015)
        Me.R112P3.MaxLength = 5
        Me.R112P3.Name = "R112P3"
        Me.R112P3.NumberOnly = False
        Me.R112P3.SelectOnEnter = True
        Me.R112P3.Size = New System.Drawing.Size(358, 18)
        Me.R112P3.TabIndex = 8
        Me.R112P3.TotalnoBlokirano = False
        Me.R112P3.UseFocusColor = True
        '
        'R112P2
        '
        Me.R112P2.AcceptsEnter = False
        Me.R112P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R112P2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R112P2.Blokirano = False
        Me.R112P2.BojaBlokirano = System.Drawing.Color.White
        Me.R112P2.BojaGreska = System.Drawing.Color.Red
        Me.R112P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R112P2.BrojDecimala = 0
        Me.R112P2.FocusColor = System.Drawing.Color.Khaki
        Me.R112P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R112P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R112P2.Greska = False
        Me.R112P2.Location = New System.Drawing.Point(10, 995)
        Me.R112P2.MaxLength = 5
        Me.R112P2.Name = "R112P2"
        Me.R112P2.NumberOnly = False
        Me.R112P2.SelectOnEnter = True
        Me.R112P2.Size = New System.Drawing.Size(358, 18)
        Me.R112P2.TabIndex = 7
        Me.R112P2.TotalnoBlokirano = False
        Me.R112P2.UseFocusColor = True
        '
        'R112P1
        '
        Me.R112P1.AcceptsEnter = False
        Me.R112P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R112P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R112P1.Blokirano = False
        Me.R112P1.BojaBlokirano = System.Drawing.Color.White
        Me.R112P1.BojaGreska = System.Drawing.Color.Red
        Me.R112P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R112P1.BrojDecimala = 0
        Me.R112P1.FocusColor = System.Drawing.Color.Khaki
        Me.R112P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R112P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R112P1.Greska = False
        Me.R112P1.Location = New System.Drawing.Point(10, 975)
        Me.R112P1.MaxLength = 5
        Me.R112P1.Name = "R112P1"
        Me.R112P1.NumberOnly = False
        Me.R112P1.SelectOnEnter = True
        Me.R112P1.Size = New System.Drawing.Size(358, 18)
        Me.R112P1.TabIndex = 6
        Me.R112P1.TotalnoBlokirano = False
        Me.R112P1.UseFocusColor = True
        '
        'R113P2
        '
        Me.R113P2.AcceptsEnter = False
        Me.R113P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R113P2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R113P2.Blokirano = False
        Me.R113P2.BojaBlokirano = System.Drawing.Color.White
        Me.R113P2.BojaGreska = System.Drawing.Color.Red
        Me.R113P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R113P2.BrojDecimala = 0
        Me.R113P2.FocusColor = System.Drawing.Color.Khaki
        Me.R113P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R113P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R113P2.Greska = False
        Me.R113P2.Location = New System.Drawing.Point(403, 1086)
        Me.R113P2.MaxLength = 5
        Me.R113P2.Name = "R113P2"
        Me.R113P2.NumberOnly = False
        Me.R113P2.SelectOnEnter = True
        Me.R113P2.Size = New System.Drawing.Size(351, 18)
        Me.R113P2.TabIndex = 14
        Me.R113P2.TotalnoBlokirano = False
        Me.R113P2.UseFocusColor = True
        '
        'R113P1
        '
        Me.R113P1.AcceptsEnter = False
        Me.R113P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R113P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R113P1.Blokirano = False
        Me.R113P1.BojaBlokirano = System.Drawing.Color.White
        Me.R113P1.BojaGreska = System.Drawing.Color.Red
        Me.R113P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R113P1.BrojDecimala = 0
        Me.R113P1.FocusColor = System.Drawing.Color.Khaki
        Me.R113P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R113P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R113P1.Greska = False
        Me.R113P1.Location = New System.Drawing.Point(404, 974)
        Me.R113P1.MaxLength = 5
        Me.R113P1.Name = "R113P1"
        Me.R113P1.NumberOnly = False
        Me.R113P1.SelectOnEnter = True
        Me.R113P1.Size = New System.Drawing.Size(351, 18)
        Me.R113P1.TabIndex = 13
        Me.R113P1.TotalnoBlokirano = False
        Me.R113P1.UseFocusColor = True
        '
        'R111P1
        '
        Me.R111P1.AcceptsEnter = False
        Me.R111P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R111P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R111P1.Blokirano = False
        Me.R111P1.BojaBlokirano = System.Drawing.Color.White
        Me.R111P1.BojaGreska = System.Drawing.Color.Red
        Me.R111P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R111P1.BrojDecimala = 0
        Me.R111P1.FocusColor = System.Drawing.Color.Khaki
        Me.R111P1.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold)
        Me.R111P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R111P1.Greska = False
        Me.R111P1.Location = New System.Drawing.Point(669, 108)
        Me.R111P1.MaxLength = 5
        Me.R111P1.Multiline = True
        Me.R111P1.Name = "R111P1"
        Me.R111P1.NumberOnly = False
        Me.R111P1.SelectOnEnter = True
        Me.R111P1.Size = New System.Drawing.Size(93, 796)
        Me.R111P1.TabIndex = 5
        Me.R111P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R111P1.TotalnoBlokirano = False
        Me.R111P1.UseFocusColor = True
        '
        'R110P1
        '
        Me.R110P1.AcceptsEnter = False
        Me.R110P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R110P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R110P1.Blokirano = False
        Me.R110P1.BojaBlokirano = System.Drawing.Color.White
        Me.R110P1.BojaGreska = System.Drawing.Color.Red
        Me.R110P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R110P1.BrojDecimala = 0
        Me.R110P1.FocusColor = System.Drawing.Color.Khaki
        Me.R110P1.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold)
        Me.R110P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R110P1.Greska = False
        Me.R110P1.Location = New System.Drawing.Point(578, 108)
        Me.R110P1.MaxLength = 5
        Me.R110P1.Multiline = True
        Me.R110P1.Name = "R110P1"
        Me.R110P1.NumberOnly = False
        Me.R110P1.SelectOnEnter = True
        Me.R110P1.Size = New System.Drawing.Size(90, 796)
        Me.R110P1.TabIndex = 4
        Me.R110P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R110P1.TotalnoBlokirano = False
        Me.R110P1.UseFocusColor = True
        '
        'R19P1
        '
        Me.R19P1.AcceptsEnter = False
        Me.R19P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R19P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R19P1.Blokirano = False
        Me.R19P1.BojaBlokirano = System.Drawing.Color.White
        Me.R19P1.BojaGreska = System.Drawing.Color.Red
        Me.R19P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R19P1.BrojDecimala = 0
        Me.R19P1.FocusColor = System.Drawing.Color.Khaki
        Me.R19P1.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold)
        Me.R19P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R19P1.Greska = False
        Me.R19P1.Location = New System.Drawing.Point(484, 108)
        Me.R19P1.MaxLength = 5
        Me.R19P1.Multiline = True
        Me.R19P1.Name = "R19P1"
        Me.R19P1.NumberOnly = False
        Me.R19P1.SelectOnEnter = True
        Me.R19P1.Size = New System.Drawing.Size(90, 796)
        Me.R19P1.TabIndex = 3
        Me.R19P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R19P1.TotalnoBlokirano = False
        Me.R19P1.UseFocusColor = True
        '
        'R17P1
        '
        Me.R17P1.AcceptsEnter = False
        Me.R17P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R17P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R17P1.Blokirano = False
        Me.R17P1.BojaBlokirano = System.Drawing.Color.White
        Me.R17P1.BojaGreska = System.Drawing.Color.Red
        Me.R17P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R17P1.BrojDecimala = 0
        Me.R17P1.FocusColor = System.Drawing.Color.Khaki
        Me.R17P1.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold)
        Me.R17P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R17P1.Greska = False
        Me.R17P1.Location = New System.Drawing.Point(40, 108)
        Me.R17P1.MaxLength = 5
        Me.R17P1.Multiline = True
        Me.R17P1.Name = "R17P1"
        Me.R17P1.NumberOnly = False
        Me.R17P1.SelectOnEnter = True
        Me.R17P1.Size = New System.Drawing.Size(93, 796)
        Me.R17P1.TabIndex = 1
        Me.R17P1.TotalnoBlokirano = False
        Me.R17P1.UseFocusColor = True
        '
        'R16P1
        '
        Me.R16P1.AcceptsEnter = False
        Me.R16P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R16P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R16P1.Blokirano = False
        Me.R16P1.BojaBlokirano = System.Drawing.Color.White
        Me.R16P1.BojaGreska = System.Drawing.Color.Red
        Me.R16P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R16P1.BrojDecimala = 0
        Me.R16P1.FocusColor = System.Drawing.Color.Khaki
        Me.R16P1.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold)
        Me.R16P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R16P1.Greska = False
        Me.R16P1.Location = New System.Drawing.Point(1, 108)
        Me.R16P1.MaxLength = 5
        Me.R16P1.Multiline = True
        Me.R16P1.Name = "R16P1"
        Me.R16P1.NumberOnly = False
        Me.R16P1.SelectOnEnter = True
        Me.R16P1.Size = New System.Drawing.Size(38, 796)
        Me.R16P1.TabIndex = 0
        Me.R16P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R16P1.TotalnoBlokirano = False
        Me.R16P1.UseFocusColor = True
        '
        'R18P1
        '
        Me.R18P1.AcceptsEnter = False
        Me.R18P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R18P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R18P1.Blokirano = False
        Me.R18P1.BojaBlokirano = System.Drawing.Color.White
        Me.R18P1.BojaGreska = System.Drawing.Color.Red
        Me.R18P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R18P1.BrojDecimala = 0
        Me.R18P1.FocusColor = System.Drawing.Color.Khaki
        Me.R18P1.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold)
        Me.R18P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R18P1.Greska = False
        Me.R18P1.Location = New System.Drawing.Point(134, 108)
        Me.R18P1.MaxLength = 5
        Me.R18P1.Multiline = True
        Me.R18P1.Name = "R18P1"
        Me.R18P1.NumberOnly = False
        Me.R18P1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.R18P1.SelectOnEnter = True
        Me.R18P1.Size = New System.Drawing.Size(347, 796)
        Me.R18P1.TabIndex = 2
        Me.R18P1.TotalnoBlokirano = False
        Me.R18P1.UseFocusColor = True
        Me.R18P1.WordWrap = False
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(293, 1126)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(70, 20)
        Me.Label35.TabIndex = 241
        Me.Label35.Text = "Stamp"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(685, 1126)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(70, 20)
        Me.Label36.TabIndex = 241
        Me.Label36.Text = "Stamp"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(167, 1126)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(70, 20)
        Me.Label37.TabIndex = 241
        Me.Label37.Text = "Date"
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(559, 1126)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(70, 20)
        Me.Label38.TabIndex = 241
        Me.Label38.Text = "Date"
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(10, 1126)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(117, 20)
        Me.Label39.TabIndex = 241
        Me.Label39.Text = "Signature"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(402, 1126)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(117, 20)
        Me.Label40.TabIndex = 241
        Me.Label40.Text = "Signature"
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(405, 997)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(350, 16)
        Me.Label41.TabIndex = 241
        Me.Label41.Text = "(country)"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line14
        '
        Me.Line14.ForeColor = System.Drawing.Color.DimGray
        Me.Line14.Horizontalna = True
        Me.Line14.Location = New System.Drawing.Point(13, 1124)
        Me.Line14.Name = "Line14"
        Me.Line14.Sirina = 1
        Me.Line14.Size = New System.Drawing.Size(350, 1)
        Me.Line14.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line14.TabIndex = 239
        Me.Line14.TabStop = False
        Me.Line14.Text = "Line1"
        '
        'Line15
        '
        Me.Line15.ForeColor = System.Drawing.Color.DimGray
        Me.Line15.Horizontalna = True
        Me.Line15.Location = New System.Drawing.Point(405, 993)
        Me.Line15.Name = "Line15"
        Me.Line15.Sirina = 1
        Me.Line15.Size = New System.Drawing.Size(350, 1)
        Me.Line15.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line15.TabIndex = 240
        Me.Line15.TabStop = False
        Me.Line15.Text = "Line1"
        '
        'Line16
        '
        Me.Line16.ForeColor = System.Drawing.Color.DimGray
        Me.Line16.Horizontalna = True
        Me.Line16.Location = New System.Drawing.Point(405, 1124)
        Me.Line16.Name = "Line16"
        Me.Line16.Sirina = 1
        Me.Line16.Size = New System.Drawing.Size(350, 1)
        Me.Line16.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line16.TabIndex = 239
        Me.Line16.TabStop = False
        Me.Line16.Text = "Line1"
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(1, 28)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(761, 16)
        Me.Label42.TabIndex = 238
        Me.Label42.Text = "Form CT-2"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line17
        '
        Me.Line17.ForeColor = System.Drawing.Color.DimGray
        Me.Line17.Horizontalna = False
        Me.Line17.Location = New System.Drawing.Point(133, 61)
        Me.Line17.Name = "Line17"
        Me.Line17.Sirina = 1
        Me.Line17.Size = New System.Drawing.Size(1, 843)
        Me.Line17.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line17.TabIndex = 237
        Me.Line17.TabStop = False
        Me.Line17.Text = "Line1"
        '
        'Line18
        '
        Me.Line18.ForeColor = System.Drawing.Color.DimGray
        Me.Line18.Horizontalna = False
        Me.Line18.Location = New System.Drawing.Point(39, 59)
        Me.Line18.Name = "Line18"
        Me.Line18.Sirina = 1
        Me.Line18.Size = New System.Drawing.Size(1, 845)
        Me.Line18.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line18.TabIndex = 236
        Me.Line18.TabStop = False
        Me.Line18.Text = "Line1"
        '
        'Line19
        '
        Me.Line19.ForeColor = System.Drawing.Color.DimGray
        Me.Line19.Horizontalna = False
        Me.Line19.Location = New System.Drawing.Point(481, 60)
        Me.Line19.Name = "Line19"
        Me.Line19.Sirina = 1
        Me.Line19.Size = New System.Drawing.Size(1, 844)
        Me.Line19.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line19.TabIndex = 235
        Me.Line19.TabStop = False
        Me.Line19.Text = "Line1"
        '
        'Line21
        '
        Me.Line21.ForeColor = System.Drawing.Color.DimGray
        Me.Line21.Horizontalna = False
        Me.Line21.Location = New System.Drawing.Point(576, 59)
        Me.Line21.Name = "Line21"
        Me.Line21.Sirina = 1
        Me.Line21.Size = New System.Drawing.Size(1, 845)
        Me.Line21.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line21.TabIndex = 234
        Me.Line21.TabStop = False
        Me.Line21.Text = "Line1"
        '
        'Line22
        '
        Me.Line22.ForeColor = System.Drawing.Color.DimGray
        Me.Line22.Horizontalna = True
        Me.Line22.Location = New System.Drawing.Point(-1, 59)
        Me.Line22.Name = "Line22"
        Me.Line22.Sirina = 1
        Me.Line22.Size = New System.Drawing.Size(764, 1)
        Me.Line22.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line22.TabIndex = 233
        Me.Line22.TabStop = False
        Me.Line22.Text = "Line22"
        '
        'Line26
        '
        Me.Line26.ForeColor = System.Drawing.Color.DimGray
        Me.Line26.Horizontalna = True
        Me.Line26.Location = New System.Drawing.Point(0, 904)
        Me.Line26.Name = "Line26"
        Me.Line26.Sirina = 1
        Me.Line26.Size = New System.Drawing.Size(762, 1)
        Me.Line26.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line26.TabIndex = 229
        Me.Line26.TabStop = False
        Me.Line26.Text = "Line1"
        '
        'Line27
        '
        Me.Line27.ForeColor = System.Drawing.Color.DimGray
        Me.Line27.Horizontalna = False
        Me.Line27.Location = New System.Drawing.Point(668, 59)
        Me.Line27.Name = "Line27"
        Me.Line27.Sirina = 1
        Me.Line27.Size = New System.Drawing.Size(1, 845)
        Me.Line27.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line27.TabIndex = 228
        Me.Line27.TabStop = False
        Me.Line27.Text = "Line1"
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(51, 61)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(75, 57)
        Me.Label44.TabIndex = 231
        Me.Label44.Text = "Numbers and kinds of packages"
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(39, 60)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(39, 16)
        Me.Label45.TabIndex = 231
        Me.Label45.Text = "7."
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(-2, 61)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(39, 16)
        Me.Label46.TabIndex = 231
        Me.Label46.Text = "6. No"
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(-1, 5)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(520, 16)
        Me.Label49.TabIndex = 231
        Me.Label49.Text = "ADDITIONAL LIST OF CERTIFICATE OF ORIGIN No"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(689, 59)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(70, 48)
        Me.Label50.TabIndex = 231
        Me.Label50.Text = "Number and date of invoice"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(596, 58)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(73, 33)
        Me.Label51.TabIndex = 231
        Me.Label51.Text = "Quantity of goods"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(576, 60)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(25, 33)
        Me.Label52.TabIndex = 231
        Me.Label52.Text = "10."
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(489, 59)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(77, 16)
        Me.Label53.TabIndex = 231
        Me.Label53.Text = "9. Origin criterion"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(668, 60)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(25, 16)
        Me.Label54.TabIndex = 231
        Me.Label54.Text = "11."
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line28
        '
        Me.Line28.ForeColor = System.Drawing.Color.DimGray
        Me.Line28.Horizontalna = False
        Me.Line28.Location = New System.Drawing.Point(393, 905)
        Me.Line28.Name = "Line28"
        Me.Line28.Sirina = 1
        Me.Line28.Size = New System.Drawing.Size(1, 244)
        Me.Line28.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line28.TabIndex = 228
        Me.Line28.TabStop = False
        Me.Line28.Text = "Line1"
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(134, 60)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(322, 16)
        Me.Label55.TabIndex = 231
        Me.Label55.Text = "8. Description of goods"
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(417, 922)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(347, 47)
        Me.Label58.TabIndex = 231
        Me.Label58.Text = "The undersigned hereby declares that above details are correct: that all the good" & _
            "s were produced or underwent sufficient processing in"
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(397, 906)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(328, 16)
        Me.Label59.TabIndex = 231
        Me.Label59.Text = "13. Declaration by the applicant"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(417, 1020)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(346, 35)
        Me.Label60.TabIndex = 231
        Me.Label60.Text = "If is hereby certified, on the basis of control carried out, that the declaration " & _
            "by applicant is correct."
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(24, 923)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(326, 35)
        Me.Label61.TabIndex = 231
        Me.Label61.Text = "If is hereby certified, on the basis of control carried out, that the declaration " & _
            "by applicant is correct."
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(2, 907)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(430, 16)
        Me.Label62.TabIndex = 231
        Me.Label62.Text = "12. Certificarion"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(390, 460)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(85, 17)
        Me.Label48.TabIndex = 231
        Me.Label48.Text = "(6-digit code)"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line23
        '
        Me.Line23.ForeColor = System.Drawing.Color.DimGray
        Me.Line23.Horizontalna = True
        Me.Line23.Location = New System.Drawing.Point(-1, 524)
        Me.Line23.Name = "Line23"
        Me.Line23.Sirina = 1
        Me.Line23.Size = New System.Drawing.Size(764, 1)
        Me.Line23.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line23.TabIndex = 269
        Me.Line23.TabStop = False
        Me.Line23.Text = "Line23"
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(658, 444)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(25, 33)
        Me.Label56.TabIndex = 231
        Me.Label56.Text = "12."
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(684, 444)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(61, 76)
        Me.Label57.TabIndex = 231
        Me.Label57.Text = "Number and date of invoice"
        '
        'R12P1
        '
        Me.R12P1.AcceptsEnter = False
        Me.R12P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R12P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R12P1.Blokirano = False
        Me.R12P1.BojaBlokirano = System.Drawing.Color.White
        Me.R12P1.BojaGreska = System.Drawing.Color.Red
        Me.R12P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R12P1.BrojDecimala = 0
        Me.R12P1.FocusColor = System.Drawing.Color.Khaki
        Me.R12P1.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold)
        Me.R12P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R12P1.Greska = False
        Me.R12P1.Location = New System.Drawing.Point(657, 524)
        Me.R12P1.MaxLength = 5
        Me.R12P1.Multiline = True
        Me.R12P1.Name = "R12P1"
        Me.R12P1.NumberOnly = False
        Me.R12P1.SelectOnEnter = True
        Me.R12P1.Size = New System.Drawing.Size(102, 458)
        Me.R12P1.TabIndex = 33
        Me.R12P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R12P1.TotalnoBlokirano = False
        Me.R12P1.UseFocusColor = True
        '
        'frmEURCN
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(784, 558)
        Me.Controls.Add(Me.pnlOsnova)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.tlbDeklaracija)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmEURCN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "EUR - CN"
        Me.tlbDeklaracija.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.pnlOsnova.ResumeLayout(False)
        Me.pnlEURCN.ResumeLayout(False)
        Me.pnlEURCN.PerformLayout()
        Me.pnlEURCNBis.ResumeLayout(False)
        Me.pnlEURCNBis.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
