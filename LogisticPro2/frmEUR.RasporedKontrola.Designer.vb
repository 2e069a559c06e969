Partial Class frmEUR
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEUR))
        Me.tlbDeklaracija = New Logistic.Controls.ToolBarEx()
        Me.cmdSnimi = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdKopiraj = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator1 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdStampaj = New Logistic.Controls.ToolbarButtonEx()
        Me.ToolbarButtonEx1 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdNapomena = New Logistic.Controls.ToolbarButtonEx()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.cmdDodaj = New Logistic.Controls.ButtonEx()
        Me.cmdPrethodni = New Logistic.Controls.ButtonEx()
        Me.cmdSledeci = New Logistic.Controls.ButtonEx()
        Me.txtBrojBIS = New Logistic.Controls.TextBoxEx()
        Me.lblDuzinaTeksta = New Logistic.Controls.LabelEx()
        Me.lblStatusSnimanja = New Logistic.Controls.LabelEx()
        Me.lblStatusnaPoruka = New Logistic.Controls.LabelEx()
        Me.lblOznakaRubrike = New Logistic.Controls.LabelEx()
        Me.LabelEx1 = New Logistic.Controls.LabelEx()
        Me.pnlOsnova = New System.Windows.Forms.Panel()
        Me.pnlEURDrugaStrana = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Line30 = New Logistic.Controls.Line()
        Me.RB2P6 = New Logistic.Controls.TextBoxEx()
        Me.Line19 = New Logistic.Controls.Line()
        Me.Line21 = New Logistic.Controls.Line()
        Me.Line22 = New Logistic.Controls.Line()
        Me.Line23 = New Logistic.Controls.Line()
        Me.Line29 = New Logistic.Controls.Line()
        Me.RB2P5 = New Logistic.Controls.TextBoxEx()
        Me.RB2P4 = New Logistic.Controls.TextBoxEx()
        Me.RB2P3 = New Logistic.Controls.TextBoxEx()
        Me.RB2P2 = New Logistic.Controls.TextBoxEx()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.RB2P1 = New Logistic.Controls.TextBoxEx()
        Me.Line18 = New Logistic.Controls.Line()
        Me.Line17 = New Logistic.Controls.Line()
        Me.Line15 = New Logistic.Controls.Line()
        Me.Line13 = New Logistic.Controls.Line()
        Me.Line12 = New Logistic.Controls.Line()
        Me.RB1P5 = New Logistic.Controls.TextBoxEx()
        Me.RB1P4 = New Logistic.Controls.TextBoxEx()
        Me.RB1P3 = New Logistic.Controls.TextBoxEx()
        Me.RB1P2 = New Logistic.Controls.TextBoxEx()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.RBSIG1 = New Logistic.Controls.TextBoxEx()
        Me.RBSIG2 = New Logistic.Controls.TextBoxEx()
        Me.RB1P1 = New Logistic.Controls.TextBoxEx()
        Me.Line27 = New Logistic.Controls.Line()
        Me.Line28 = New Logistic.Controls.Line()
        Me.pnlEUR = New System.Windows.Forms.Panel()
        Me.R11P1 = New Logistic.Controls.TextBoxEx()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.R1P1 = New Logistic.Controls.TextBoxEx()
        Me.Line10 = New Logistic.Controls.Line()
        Me.Line1 = New Logistic.Controls.Line()
        Me.Line2 = New Logistic.Controls.Line()
        Me.Line7 = New Logistic.Controls.Line()
        Me.Line8 = New Logistic.Controls.Line()
        Me.R1P2 = New Logistic.Controls.TextBoxEx()
        Me.R1P3 = New Logistic.Controls.TextBoxEx()
        Me.R1P4 = New Logistic.Controls.TextBoxEx()
        Me.R2P1 = New Logistic.Controls.TextBoxEx()
        Me.R2P2 = New Logistic.Controls.TextBoxEx()
        Me.R2P3 = New Logistic.Controls.TextBoxEx()
        Me.R2P4 = New Logistic.Controls.TextBoxEx()
        Me.R6P1 = New Logistic.Controls.TextBoxEx()
        Me.R6P2 = New Logistic.Controls.TextBoxEx()
        Me.R6P3 = New Logistic.Controls.TextBoxEx()
        Me.R6P4 = New Logistic.Controls.TextBoxEx()
        Me.R8P1 = New Logistic.Controls.TextBoxEx()
        Me.Line14 = New Logistic.Controls.Line()
        Me.Line20 = New Logistic.Controls.Line()
        Me.R9P1 = New Logistic.Controls.TextBoxEx()
        Me.R10P1 = New Logistic.Controls.TextBoxEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Line24 = New Logistic.Controls.Line()
        Me.Line25 = New Logistic.Controls.Line()
        Me.R2P5 = New Logistic.Controls.TextBoxEx()
        Me.R6P5 = New Logistic.Controls.TextBoxEx()
        Me.R6P6 = New Logistic.Controls.TextBoxEx()
        Me.Line4 = New Logistic.Controls.Line()
        Me.Line3 = New Logistic.Controls.Line()
        Me.R7P1 = New Logistic.Controls.TextBoxEx()
        Me.R7P2 = New Logistic.Controls.TextBoxEx()
        Me.R7P3 = New Logistic.Controls.TextBoxEx()
        Me.R7P4 = New Logistic.Controls.TextBoxEx()
        Me.R7P5 = New Logistic.Controls.TextBoxEx()
        Me.R7P6 = New Logistic.Controls.TextBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.R4P1 = New Logistic.Controls.TextBoxEx()
        Me.R5P1 = New Logistic.Controls.TextBoxEx()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.R3P1 = New Logistic.Controls.TextBoxEx()
        Me.R3P2 = New Logistic.Controls.TextBoxEx()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.R11P2 = New Logistic.Controls.TextBoxEx()
        Me.R11P3 = New Logistic.Controls.TextBoxEx()
        Me.R11P4 = New Logistic.Controls.TextBoxEx()
        Me.R11P5 = New Logistic.Controls.TextBoxEx()
        Me.R11P6 = New Logistic.Controls.TextBoxEx()
        Me.R11P7 = New Logistic.Controls.TextBoxEx()
        Me.R12P1 = New Logistic.Controls.TextBoxEx()
        Me.R12P2 = New Logistic.Controls.TextBoxEx()
        Me.R12P3 = New Logistic.Controls.TextBoxEx()
        Me.R12P4 = New Logistic.Controls.TextBoxEx()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Line5 = New Logistic.Controls.Line()
        Me.Line6 = New Logistic.Controls.Line()
        Me.Line9 = New Logistic.Controls.Line()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Line11 = New Logistic.Controls.Line()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tlbDeklaracija.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlOsnova.SuspendLayout()
        Me.pnlEURDrugaStrana.SuspendLayout()
        Me.pnlEUR.SuspendLayout()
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
        Me.Panel7.Controls.Add(Me.cmdDodaj)
        Me.Panel7.Controls.Add(Me.cmdPrethodni)
        Me.Panel7.Controls.Add(Me.cmdSledeci)
        Me.Panel7.Controls.Add(Me.txtBrojBIS)
        Me.Panel7.Controls.Add(Me.lblDuzinaTeksta)
        Me.Panel7.Controls.Add(Me.lblStatusSnimanja)
        Me.Panel7.Controls.Add(Me.lblStatusnaPoruka)
        Me.Panel7.Controls.Add(Me.lblOznakaRubrike)
        Me.Panel7.Controls.Add(Me.LabelEx1)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 706)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(784, 24)
        Me.Panel7.TabIndex = 15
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
        Me.cmdDodaj.Location = New System.Drawing.Point(760, 1)
        Me.cmdDodaj.Name = "cmdDodaj"
        Me.cmdDodaj.Size = New System.Drawing.Size(24, 20)
        Me.cmdDodaj.TabIndex = 546
        Me.cmdDodaj.TabStop = False
        Me.cmdDodaj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.cmdPrethodni.Location = New System.Drawing.Point(637, 1)
        Me.cmdPrethodni.Name = "cmdPrethodni"
        Me.cmdPrethodni.Size = New System.Drawing.Size(24, 20)
        Me.cmdPrethodni.TabIndex = 544
        Me.cmdPrethodni.TabStop = False
        Me.cmdPrethodni.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.cmdSledeci.Location = New System.Drawing.Point(735, 1)
        Me.cmdSledeci.Name = "cmdSledeci"
        Me.cmdSledeci.Size = New System.Drawing.Size(24, 20)
        Me.cmdSledeci.TabIndex = 543
        Me.cmdSledeci.TabStop = False
        Me.cmdSledeci.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.txtBrojBIS.Location = New System.Drawing.Point(663, 3)
        Me.txtBrojBIS.MaxLength = 15
        Me.txtBrojBIS.Name = "txtBrojBIS"
        Me.txtBrojBIS.NumberOnly = False
        Me.txtBrojBIS.SelectOnEnter = True
        Me.txtBrojBIS.Size = New System.Drawing.Size(70, 15)
        Me.txtBrojBIS.TabIndex = 545
        Me.txtBrojBIS.TabStop = False
        Me.txtBrojBIS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBrojBIS.TotalnoBlokirano = False
        Me.txtBrojBIS.UseFocusColor = True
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
        Me.pnlOsnova.Controls.Add(Me.pnlEUR)
        Me.pnlOsnova.Controls.Add(Me.pnlEURDrugaStrana)
        Me.pnlOsnova.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOsnova.Location = New System.Drawing.Point(0, 58)
        Me.pnlOsnova.Name = "pnlOsnova"
        Me.pnlOsnova.Size = New System.Drawing.Size(784, 648)
        Me.pnlOsnova.TabIndex = 16
        '
        'pnlEURDrugaStrana
        '
        Me.pnlEURDrugaStrana.BackColor = System.Drawing.Color.LightYellow
        Me.pnlEURDrugaStrana.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlEURDrugaStrana.Controls.Add(Me.Label40)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Label38)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Label36)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Label37)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Label33)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Label35)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Line30)
        Me.pnlEURDrugaStrana.Controls.Add(Me.RB2P6)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Line19)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Line21)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Line22)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Line23)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Line29)
        Me.pnlEURDrugaStrana.Controls.Add(Me.RB2P5)
        Me.pnlEURDrugaStrana.Controls.Add(Me.RB2P4)
        Me.pnlEURDrugaStrana.Controls.Add(Me.RB2P3)
        Me.pnlEURDrugaStrana.Controls.Add(Me.RB2P2)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Label29)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Label34)
        Me.pnlEURDrugaStrana.Controls.Add(Me.RB2P1)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Line18)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Line17)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Line15)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Line13)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Line12)
        Me.pnlEURDrugaStrana.Controls.Add(Me.RB1P5)
        Me.pnlEURDrugaStrana.Controls.Add(Me.RB1P4)
        Me.pnlEURDrugaStrana.Controls.Add(Me.RB1P3)
        Me.pnlEURDrugaStrana.Controls.Add(Me.RB1P2)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Label27)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Label28)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Label30)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Label31)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Label32)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Label39)
        Me.pnlEURDrugaStrana.Controls.Add(Me.RBSIG1)
        Me.pnlEURDrugaStrana.Controls.Add(Me.RBSIG2)
        Me.pnlEURDrugaStrana.Controls.Add(Me.RB1P1)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Line27)
        Me.pnlEURDrugaStrana.Controls.Add(Me.Line28)
        Me.pnlEURDrugaStrana.Location = New System.Drawing.Point(1, 0)
        Me.pnlEURDrugaStrana.Name = "pnlEURDrugaStrana"
        Me.pnlEURDrugaStrana.Size = New System.Drawing.Size(764, 1150)
        Me.pnlEURDrugaStrana.TabIndex = 233
        Me.pnlEURDrugaStrana.Visible = False
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(379, 918)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(360, 16)
        Me.Label40.TabIndex = 262
        Me.Label40.Text = "(Signature)"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(376, 833)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(360, 16)
        Me.Label38.TabIndex = 261
        Me.Label38.Text = "(Place and date)"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(93, 608)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(658, 16)
        Me.Label36.TabIndex = 260
        Me.Label36.Text = "the issue of the attached certificate for these goods."
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(36, 608)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(94, 16)
        Me.Label37.TabIndex = 259
        Me.Label37.Text = "SPECIFY"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(93, 540)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(643, 68)
        Me.Label33.TabIndex = 258
        Me.Label33.Text = resources.GetString("Label33.Text")
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(15, 540)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(120, 16)
        Me.Label35.TabIndex = 257
        Me.Label35.Text = "UNDRETAKE"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line30
        '
        Me.Line30.ForeColor = System.Drawing.Color.DimGray
        Me.Line30.Horizontalna = True
        Me.Line30.Location = New System.Drawing.Point(96, 507)
        Me.Line30.Name = "Line30"
        Me.Line30.Sirina = 1
        Me.Line30.Size = New System.Drawing.Size(640, 1)
        Me.Line30.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line30.TabIndex = 256
        Me.Line30.TabStop = False
        Me.Line30.Text = "Line1"
        '
        'RB2P6
        '
        Me.RB2P6.AcceptsEnter = False
        Me.RB2P6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB2P6.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RB2P6.Blokirano = False
        Me.RB2P6.BojaBlokirano = System.Drawing.Color.White
        Me.RB2P6.BojaGreska = System.Drawing.Color.Red
        Me.RB2P6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RB2P6.BrojDecimala = 0
        Me.RB2P6.FocusColor = System.Drawing.Color.Khaki
        Me.RB2P6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RB2P6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RB2P6.Greska = False
        Me.RB2P6.Location = New System.Drawing.Point(96, 490)
        Me.RB2P6.MaxLength = 200
        Me.RB2P6.Name = "RB2P6"
        Me.RB2P6.NumberOnly = False
        Me.RB2P6.SelectOnEnter = True
        Me.RB2P6.Size = New System.Drawing.Size(640, 18)
        Me.RB2P6.TabIndex = 10
        Me.RB2P6.TotalnoBlokirano = False
        Me.RB2P6.UseFocusColor = True
        '
        'Line19
        '
        Me.Line19.ForeColor = System.Drawing.Color.DimGray
        Me.Line19.Horizontalna = True
        Me.Line19.Location = New System.Drawing.Point(96, 483)
        Me.Line19.Name = "Line19"
        Me.Line19.Sirina = 1
        Me.Line19.Size = New System.Drawing.Size(640, 1)
        Me.Line19.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line19.TabIndex = 254
        Me.Line19.TabStop = False
        Me.Line19.Text = "Line1"
        '
        'Line21
        '
        Me.Line21.ForeColor = System.Drawing.Color.DimGray
        Me.Line21.Horizontalna = True
        Me.Line21.Location = New System.Drawing.Point(96, 458)
        Me.Line21.Name = "Line21"
        Me.Line21.Sirina = 1
        Me.Line21.Size = New System.Drawing.Size(640, 1)
        Me.Line21.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line21.TabIndex = 253
        Me.Line21.TabStop = False
        Me.Line21.Text = "Line1"
        '
        'Line22
        '
        Me.Line22.ForeColor = System.Drawing.Color.DimGray
        Me.Line22.Horizontalna = True
        Me.Line22.Location = New System.Drawing.Point(96, 434)
        Me.Line22.Name = "Line22"
        Me.Line22.Sirina = 1
        Me.Line22.Size = New System.Drawing.Size(640, 1)
        Me.Line22.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line22.TabIndex = 252
        Me.Line22.TabStop = False
        Me.Line22.Text = "Line1"
        '
        'Line23
        '
        Me.Line23.ForeColor = System.Drawing.Color.DimGray
        Me.Line23.Horizontalna = True
        Me.Line23.Location = New System.Drawing.Point(96, 410)
        Me.Line23.Name = "Line23"
        Me.Line23.Sirina = 1
        Me.Line23.Size = New System.Drawing.Size(640, 1)
        Me.Line23.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line23.TabIndex = 251
        Me.Line23.TabStop = False
        Me.Line23.Text = "Line1"
        '
        'Line29
        '
        Me.Line29.ForeColor = System.Drawing.Color.DimGray
        Me.Line29.Horizontalna = True
        Me.Line29.Location = New System.Drawing.Point(96, 387)
        Me.Line29.Name = "Line29"
        Me.Line29.Sirina = 1
        Me.Line29.Size = New System.Drawing.Size(640, 1)
        Me.Line29.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line29.TabIndex = 250
        Me.Line29.TabStop = False
        Me.Line29.Text = "Line1"
        '
        'RB2P5
        '
        Me.RB2P5.AcceptsEnter = False
        Me.RB2P5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB2P5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RB2P5.Blokirano = False
        Me.RB2P5.BojaBlokirano = System.Drawing.Color.White
        Me.RB2P5.BojaGreska = System.Drawing.Color.Red
        Me.RB2P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RB2P5.BrojDecimala = 0
        Me.RB2P5.FocusColor = System.Drawing.Color.Khaki
        Me.RB2P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RB2P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RB2P5.Greska = False
        Me.RB2P5.Location = New System.Drawing.Point(96, 466)
        Me.RB2P5.MaxLength = 200
        Me.RB2P5.Name = "RB2P5"
        Me.RB2P5.NumberOnly = False
        Me.RB2P5.SelectOnEnter = True
        Me.RB2P5.Size = New System.Drawing.Size(640, 18)
        Me.RB2P5.TabIndex = 9
        Me.RB2P5.TotalnoBlokirano = False
        Me.RB2P5.UseFocusColor = True
        '
        'RB2P4
        '
        Me.RB2P4.AcceptsEnter = False
        Me.RB2P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB2P4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RB2P4.Blokirano = False
        Me.RB2P4.BojaBlokirano = System.Drawing.Color.White
        Me.RB2P4.BojaGreska = System.Drawing.Color.Red
        Me.RB2P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RB2P4.BrojDecimala = 0
        Me.RB2P4.FocusColor = System.Drawing.Color.Khaki
        Me.RB2P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RB2P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RB2P4.Greska = False
        Me.RB2P4.Location = New System.Drawing.Point(96, 441)
        Me.RB2P4.MaxLength = 200
        Me.RB2P4.Name = "RB2P4"
        Me.RB2P4.NumberOnly = False
        Me.RB2P4.SelectOnEnter = True
        Me.RB2P4.Size = New System.Drawing.Size(640, 18)
        Me.RB2P4.TabIndex = 8
        Me.RB2P4.TotalnoBlokirano = False
        Me.RB2P4.UseFocusColor = True
        '
        'RB2P3
        '
        Me.RB2P3.AcceptsEnter = False
        Me.RB2P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB2P3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RB2P3.Blokirano = False
        Me.RB2P3.BojaBlokirano = System.Drawing.Color.White
        Me.RB2P3.BojaGreska = System.Drawing.Color.Red
        Me.RB2P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RB2P3.BrojDecimala = 0
        Me.RB2P3.FocusColor = System.Drawing.Color.Khaki
        Me.RB2P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RB2P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RB2P3.Greska = False
        Me.RB2P3.Location = New System.Drawing.Point(96, 417)
        Me.RB2P3.MaxLength = 200
        Me.RB2P3.Name = "RB2P3"
        Me.RB2P3.NumberOnly = False
        Me.RB2P3.SelectOnEnter = True
        Me.RB2P3.Size = New System.Drawing.Size(640, 18)
        Me.RB2P3.TabIndex = 7
        Me.RB2P3.TotalnoBlokirano = False
        Me.RB2P3.UseFocusColor = True
        '
        'RB2P2
        '
        Me.RB2P2.AcceptsEnter = False
        Me.RB2P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB2P2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RB2P2.Blokirano = False
        Me.RB2P2.BojaBlokirano = System.Drawing.Color.White
        Me.RB2P2.BojaGreska = System.Drawing.Color.Red
        Me.RB2P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RB2P2.BrojDecimala = 0
        Me.RB2P2.FocusColor = System.Drawing.Color.Khaki
        Me.RB2P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RB2P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RB2P2.Greska = False
        Me.RB2P2.Location = New System.Drawing.Point(96, 393)
        Me.RB2P2.MaxLength = 200
        Me.RB2P2.Name = "RB2P2"
        Me.RB2P2.NumberOnly = False
        Me.RB2P2.SelectOnEnter = True
        Me.RB2P2.Size = New System.Drawing.Size(640, 18)
        Me.RB2P2.TabIndex = 6
        Me.RB2P2.TotalnoBlokirano = False
        Me.RB2P2.UseFocusColor = True
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(93, 342)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(658, 16)
        Me.Label29.TabIndex = 245
        Me.Label29.Text = "as follows the circumstances which have enabled these goods to meet the above con" & _
            "gitions:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(36, 342)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(94, 16)
        Me.Label34.TabIndex = 244
        Me.Label34.Text = "SPECIFY"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RB2P1
        '
        Me.RB2P1.AcceptsEnter = False
        Me.RB2P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB2P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RB2P1.Blokirano = False
        Me.RB2P1.BojaBlokirano = System.Drawing.Color.White
        Me.RB2P1.BojaGreska = System.Drawing.Color.Red
        Me.RB2P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RB2P1.BrojDecimala = 0
        Me.RB2P1.FocusColor = System.Drawing.Color.Khaki
        Me.RB2P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RB2P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RB2P1.Greska = False
        Me.RB2P1.Location = New System.Drawing.Point(96, 368)
        Me.RB2P1.MaxLength = 200
        Me.RB2P1.Name = "RB2P1"
        Me.RB2P1.NumberOnly = False
        Me.RB2P1.SelectOnEnter = True
        Me.RB2P1.Size = New System.Drawing.Size(640, 18)
        Me.RB2P1.TabIndex = 5
        Me.RB2P1.TotalnoBlokirano = False
        Me.RB2P1.UseFocusColor = True
        '
        'Line18
        '
        Me.Line18.ForeColor = System.Drawing.Color.DimGray
        Me.Line18.Horizontalna = True
        Me.Line18.Location = New System.Drawing.Point(96, 309)
        Me.Line18.Name = "Line18"
        Me.Line18.Sirina = 1
        Me.Line18.Size = New System.Drawing.Size(640, 1)
        Me.Line18.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line18.TabIndex = 242
        Me.Line18.TabStop = False
        Me.Line18.Text = "Line1"
        '
        'Line17
        '
        Me.Line17.ForeColor = System.Drawing.Color.DimGray
        Me.Line17.Horizontalna = True
        Me.Line17.Location = New System.Drawing.Point(96, 284)
        Me.Line17.Name = "Line17"
        Me.Line17.Sirina = 1
        Me.Line17.Size = New System.Drawing.Size(640, 1)
        Me.Line17.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line17.TabIndex = 241
        Me.Line17.TabStop = False
        Me.Line17.Text = "Line1"
        '
        'Line15
        '
        Me.Line15.ForeColor = System.Drawing.Color.DimGray
        Me.Line15.Horizontalna = True
        Me.Line15.Location = New System.Drawing.Point(96, 260)
        Me.Line15.Name = "Line15"
        Me.Line15.Sirina = 1
        Me.Line15.Size = New System.Drawing.Size(640, 1)
        Me.Line15.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line15.TabIndex = 240
        Me.Line15.TabStop = False
        Me.Line15.Text = "Line1"
        '
        'Line13
        '
        Me.Line13.ForeColor = System.Drawing.Color.DimGray
        Me.Line13.Horizontalna = True
        Me.Line13.Location = New System.Drawing.Point(96, 236)
        Me.Line13.Name = "Line13"
        Me.Line13.Sirina = 1
        Me.Line13.Size = New System.Drawing.Size(640, 1)
        Me.Line13.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line13.TabIndex = 239
        Me.Line13.TabStop = False
        Me.Line13.Text = "Line1"
        '
        'Line12
        '
        Me.Line12.ForeColor = System.Drawing.Color.DimGray
        Me.Line12.Horizontalna = True
        Me.Line12.Location = New System.Drawing.Point(96, 213)
        Me.Line12.Name = "Line12"
        Me.Line12.Sirina = 1
        Me.Line12.Size = New System.Drawing.Size(640, 1)
        Me.Line12.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line12.TabIndex = 238
        Me.Line12.TabStop = False
        Me.Line12.Text = "Line1"
        '
        'RB1P5
        '
        Me.RB1P5.AcceptsEnter = False
        Me.RB1P5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB1P5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RB1P5.Blokirano = False
        Me.RB1P5.BojaBlokirano = System.Drawing.Color.White
        Me.RB1P5.BojaGreska = System.Drawing.Color.Red
        Me.RB1P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RB1P5.BrojDecimala = 0
        Me.RB1P5.FocusColor = System.Drawing.Color.Khaki
        Me.RB1P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RB1P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RB1P5.Greska = False
        Me.RB1P5.Location = New System.Drawing.Point(96, 292)
        Me.RB1P5.MaxLength = 200
        Me.RB1P5.Name = "RB1P5"
        Me.RB1P5.NumberOnly = False
        Me.RB1P5.SelectOnEnter = True
        Me.RB1P5.Size = New System.Drawing.Size(640, 18)
        Me.RB1P5.TabIndex = 4
        Me.RB1P5.Tag = "RB1P5"
        Me.RB1P5.TotalnoBlokirano = False
        Me.RB1P5.UseFocusColor = True
        '
        'RB1P4
        '
        Me.RB1P4.AcceptsEnter = False
        Me.RB1P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB1P4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RB1P4.Blokirano = False
        Me.RB1P4.BojaBlokirano = System.Drawing.Color.White
        Me.RB1P4.BojaGreska = System.Drawing.Color.Red
        Me.RB1P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RB1P4.BrojDecimala = 0
        Me.RB1P4.FocusColor = System.Drawing.Color.Khaki
        Me.RB1P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RB1P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RB1P4.Greska = False
        Me.RB1P4.Location = New System.Drawing.Point(96, 267)
        Me.RB1P4.MaxLength = 200
        Me.RB1P4.Name = "RB1P4"
        Me.RB1P4.NumberOnly = False
        Me.RB1P4.SelectOnEnter = True
        Me.RB1P4.Size = New System.Drawing.Size(640, 18)
        Me.RB1P4.TabIndex = 3
        Me.RB1P4.Tag = "RB1P4"
        Me.RB1P4.TotalnoBlokirano = False
        Me.RB1P4.UseFocusColor = True
        '
        'RB1P3
        '
        Me.RB1P3.AcceptsEnter = False
        Me.RB1P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB1P3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RB1P3.Blokirano = False
        Me.RB1P3.BojaBlokirano = System.Drawing.Color.White
        Me.RB1P3.BojaGreska = System.Drawing.Color.Red
        Me.RB1P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RB1P3.BrojDecimala = 0
        Me.RB1P3.FocusColor = System.Drawing.Color.Khaki
        Me.RB1P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RB1P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RB1P3.Greska = False
        Me.RB1P3.Location = New System.Drawing.Point(96, 243)
        Me.RB1P3.MaxLength = 200
        Me.RB1P3.Name = "RB1P3"
        Me.RB1P3.NumberOnly = False
        Me.RB1P3.SelectOnEnter = True
        Me.RB1P3.Size = New System.Drawing.Size(640, 18)
        Me.RB1P3.TabIndex = 2
        Me.RB1P3.Tag = "RB1P3"
        Me.RB1P3.TotalnoBlokirano = False
        Me.RB1P3.UseFocusColor = True
        '
        'RB1P2
        '
        Me.RB1P2.AcceptsEnter = False
        Me.RB1P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB1P2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RB1P2.Blokirano = False
        Me.RB1P2.BojaBlokirano = System.Drawing.Color.White
        Me.RB1P2.BojaGreska = System.Drawing.Color.Red
        Me.RB1P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RB1P2.BrojDecimala = 0
        Me.RB1P2.FocusColor = System.Drawing.Color.Khaki
        Me.RB1P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RB1P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RB1P2.Greska = False
        Me.RB1P2.Location = New System.Drawing.Point(96, 219)
        Me.RB1P2.MaxLength = 200
        Me.RB1P2.Name = "RB1P2"
        Me.RB1P2.NumberOnly = False
        Me.RB1P2.SelectOnEnter = True
        Me.RB1P2.Size = New System.Drawing.Size(640, 18)
        Me.RB1P2.TabIndex = 1
        Me.RB1P2.Tag = "RB1P2"
        Me.RB1P2.TotalnoBlokirano = False
        Me.RB1P2.UseFocusColor = True
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(93, 168)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(658, 16)
        Me.Label27.TabIndex = 233
        Me.Label27.Text = "as follows the circumstances which have enabled these goods to meet the above con" & _
            "gitions:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(36, 168)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(94, 16)
        Me.Label28.TabIndex = 232
        Me.Label28.Text = "SPECIFY"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(2, 7)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(756, 16)
        Me.Label30.TabIndex = 231
        Me.Label30.Text = "DECLARATION BY EXPORTER"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(99, 100)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(652, 16)
        Me.Label31.TabIndex = 231
        Me.Label31.Text = "that the goods meet the conditions required for the issue of the attached certifi" & _
            "cate;"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(36, 100)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(94, 16)
        Me.Label32.TabIndex = 231
        Me.Label32.Text = "DECLARE"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(36, 66)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(376, 16)
        Me.Label39.TabIndex = 231
        Me.Label39.Text = "I, the undersigned, exporter of the goods described overleaf."
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RBSIG1
        '
        Me.RBSIG1.AcceptsEnter = False
        Me.RBSIG1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBSIG1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RBSIG1.Blokirano = False
        Me.RBSIG1.BojaBlokirano = System.Drawing.Color.White
        Me.RBSIG1.BojaGreska = System.Drawing.Color.Red
        Me.RBSIG1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RBSIG1.BrojDecimala = 0
        Me.RBSIG1.FocusColor = System.Drawing.Color.Khaki
        Me.RBSIG1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RBSIG1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RBSIG1.Greska = False
        Me.RBSIG1.Location = New System.Drawing.Point(379, 809)
        Me.RBSIG1.MaxLength = 200
        Me.RBSIG1.Name = "RBSIG1"
        Me.RBSIG1.NumberOnly = False
        Me.RBSIG1.SelectOnEnter = True
        Me.RBSIG1.Size = New System.Drawing.Size(357, 18)
        Me.RBSIG1.TabIndex = 11
        Me.RBSIG1.TotalnoBlokirano = False
        Me.RBSIG1.UseFocusColor = True
        '
        'RBSIG2
        '
        Me.RBSIG2.AcceptsEnter = False
        Me.RBSIG2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBSIG2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RBSIG2.Blokirano = False
        Me.RBSIG2.BojaBlokirano = System.Drawing.Color.White
        Me.RBSIG2.BojaGreska = System.Drawing.Color.Red
        Me.RBSIG2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RBSIG2.BrojDecimala = 0
        Me.RBSIG2.FocusColor = System.Drawing.Color.Khaki
        Me.RBSIG2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RBSIG2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RBSIG2.Greska = False
        Me.RBSIG2.Location = New System.Drawing.Point(379, 894)
        Me.RBSIG2.MaxLength = 200
        Me.RBSIG2.Name = "RBSIG2"
        Me.RBSIG2.NumberOnly = False
        Me.RBSIG2.SelectOnEnter = True
        Me.RBSIG2.Size = New System.Drawing.Size(357, 18)
        Me.RBSIG2.TabIndex = 12
        Me.RBSIG2.TotalnoBlokirano = False
        Me.RBSIG2.UseFocusColor = True
        '
        'RB1P1
        '
        Me.RB1P1.AcceptsEnter = False
        Me.RB1P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB1P1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.RB1P1.Blokirano = False
        Me.RB1P1.BojaBlokirano = System.Drawing.Color.White
        Me.RB1P1.BojaGreska = System.Drawing.Color.Red
        Me.RB1P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RB1P1.BrojDecimala = 0
        Me.RB1P1.FocusColor = System.Drawing.Color.Khaki
        Me.RB1P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RB1P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RB1P1.Greska = False
        Me.RB1P1.Location = New System.Drawing.Point(96, 194)
        Me.RB1P1.MaxLength = 200
        Me.RB1P1.Name = "RB1P1"
        Me.RB1P1.NumberOnly = False
        Me.RB1P1.SelectOnEnter = True
        Me.RB1P1.Size = New System.Drawing.Size(640, 18)
        Me.RB1P1.TabIndex = 0
        Me.RB1P1.Tag = "RB1P1"
        Me.RB1P1.TotalnoBlokirano = False
        Me.RB1P1.UseFocusColor = True
        '
        'Line27
        '
        Me.Line27.ForeColor = System.Drawing.Color.DimGray
        Me.Line27.Horizontalna = True
        Me.Line27.Location = New System.Drawing.Point(385, 829)
        Me.Line27.Name = "Line27"
        Me.Line27.Sirina = 1
        Me.Line27.Size = New System.Drawing.Size(347, 1)
        Me.Line27.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line27.TabIndex = 229
        Me.Line27.TabStop = False
        Me.Line27.Text = "Line1"
        '
        'Line28
        '
        Me.Line28.ForeColor = System.Drawing.Color.DimGray
        Me.Line28.Horizontalna = True
        Me.Line28.Location = New System.Drawing.Point(385, 914)
        Me.Line28.Name = "Line28"
        Me.Line28.Sirina = 1
        Me.Line28.Size = New System.Drawing.Size(347, 1)
        Me.Line28.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line28.TabIndex = 229
        Me.Line28.TabStop = False
        Me.Line28.Text = "Line1"
        '
        'pnlEUR
        '
        Me.pnlEUR.BackColor = System.Drawing.Color.LightYellow
        Me.pnlEUR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlEUR.Controls.Add(Me.R11P1)
        Me.pnlEUR.Controls.Add(Me.Label14)
        Me.pnlEUR.Controls.Add(Me.R1P1)
        Me.pnlEUR.Controls.Add(Me.Line10)
        Me.pnlEUR.Controls.Add(Me.Line1)
        Me.pnlEUR.Controls.Add(Me.Line2)
        Me.pnlEUR.Controls.Add(Me.Line7)
        Me.pnlEUR.Controls.Add(Me.Line8)
        Me.pnlEUR.Controls.Add(Me.R1P2)
        Me.pnlEUR.Controls.Add(Me.R1P3)
        Me.pnlEUR.Controls.Add(Me.R1P4)
        Me.pnlEUR.Controls.Add(Me.R2P1)
        Me.pnlEUR.Controls.Add(Me.R2P2)
        Me.pnlEUR.Controls.Add(Me.R2P3)
        Me.pnlEUR.Controls.Add(Me.R2P4)
        Me.pnlEUR.Controls.Add(Me.R6P1)
        Me.pnlEUR.Controls.Add(Me.R6P2)
        Me.pnlEUR.Controls.Add(Me.R6P3)
        Me.pnlEUR.Controls.Add(Me.R6P4)
        Me.pnlEUR.Controls.Add(Me.R8P1)
        Me.pnlEUR.Controls.Add(Me.Line14)
        Me.pnlEUR.Controls.Add(Me.Line20)
        Me.pnlEUR.Controls.Add(Me.R9P1)
        Me.pnlEUR.Controls.Add(Me.R10P1)
        Me.pnlEUR.Controls.Add(Me.Label3)
        Me.pnlEUR.Controls.Add(Me.Label5)
        Me.pnlEUR.Controls.Add(Me.Label6)
        Me.pnlEUR.Controls.Add(Me.Label19)
        Me.pnlEUR.Controls.Add(Me.Label24)
        Me.pnlEUR.Controls.Add(Me.Label25)
        Me.pnlEUR.Controls.Add(Me.Line24)
        Me.pnlEUR.Controls.Add(Me.Line25)
        Me.pnlEUR.Controls.Add(Me.R2P5)
        Me.pnlEUR.Controls.Add(Me.R6P5)
        Me.pnlEUR.Controls.Add(Me.R6P6)
        Me.pnlEUR.Controls.Add(Me.Line4)
        Me.pnlEUR.Controls.Add(Me.Line3)
        Me.pnlEUR.Controls.Add(Me.R7P1)
        Me.pnlEUR.Controls.Add(Me.R7P2)
        Me.pnlEUR.Controls.Add(Me.R7P3)
        Me.pnlEUR.Controls.Add(Me.R7P4)
        Me.pnlEUR.Controls.Add(Me.R7P5)
        Me.pnlEUR.Controls.Add(Me.R7P6)
        Me.pnlEUR.Controls.Add(Me.Label1)
        Me.pnlEUR.Controls.Add(Me.R4P1)
        Me.pnlEUR.Controls.Add(Me.R5P1)
        Me.pnlEUR.Controls.Add(Me.Label2)
        Me.pnlEUR.Controls.Add(Me.Label4)
        Me.pnlEUR.Controls.Add(Me.Label7)
        Me.pnlEUR.Controls.Add(Me.Label8)
        Me.pnlEUR.Controls.Add(Me.Label9)
        Me.pnlEUR.Controls.Add(Me.R3P1)
        Me.pnlEUR.Controls.Add(Me.R3P2)
        Me.pnlEUR.Controls.Add(Me.Label10)
        Me.pnlEUR.Controls.Add(Me.Label11)
        Me.pnlEUR.Controls.Add(Me.Label12)
        Me.pnlEUR.Controls.Add(Me.Label13)
        Me.pnlEUR.Controls.Add(Me.Label15)
        Me.pnlEUR.Controls.Add(Me.Label16)
        Me.pnlEUR.Controls.Add(Me.Label17)
        Me.pnlEUR.Controls.Add(Me.Label18)
        Me.pnlEUR.Controls.Add(Me.R11P2)
        Me.pnlEUR.Controls.Add(Me.R11P3)
        Me.pnlEUR.Controls.Add(Me.R11P4)
        Me.pnlEUR.Controls.Add(Me.R11P5)
        Me.pnlEUR.Controls.Add(Me.R11P6)
        Me.pnlEUR.Controls.Add(Me.R11P7)
        Me.pnlEUR.Controls.Add(Me.R12P1)
        Me.pnlEUR.Controls.Add(Me.R12P2)
        Me.pnlEUR.Controls.Add(Me.R12P3)
        Me.pnlEUR.Controls.Add(Me.R12P4)
        Me.pnlEUR.Controls.Add(Me.Label20)
        Me.pnlEUR.Controls.Add(Me.Label21)
        Me.pnlEUR.Controls.Add(Me.Label22)
        Me.pnlEUR.Controls.Add(Me.Line5)
        Me.pnlEUR.Controls.Add(Me.Line6)
        Me.pnlEUR.Controls.Add(Me.Line9)
        Me.pnlEUR.Controls.Add(Me.Label23)
        Me.pnlEUR.Controls.Add(Me.Line11)
        Me.pnlEUR.Controls.Add(Me.Label26)
        Me.pnlEUR.Location = New System.Drawing.Point(1, 0)
        Me.pnlEUR.Name = "pnlEUR"
        Me.pnlEUR.Size = New System.Drawing.Size(764, 1150)
        Me.pnlEUR.TabIndex = 0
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
        Me.R11P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R11P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R11P1.Greska = False
        Me.R11P1.Location = New System.Drawing.Point(78, 988)
        Me.R11P1.MaxLength = 5
        Me.R11P1.Name = "R11P1"
        Me.R11P1.NumberOnly = False
        Me.R11P1.SelectOnEnter = True
        Me.R11P1.Size = New System.Drawing.Size(128, 18)
        Me.R11P1.TabIndex = 41
        Me.R11P1.TotalnoBlokirano = False
        Me.R11P1.UseFocusColor = True
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(0, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(188, 16)
        Me.Label14.TabIndex = 231
        Me.Label14.Text = "1. Izvoznik"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.R1P1.Location = New System.Drawing.Point(2, 26)
        Me.R1P1.MaxLength = 5
        Me.R1P1.Name = "R1P1"
        Me.R1P1.NumberOnly = False
        Me.R1P1.SelectOnEnter = True
        Me.R1P1.Size = New System.Drawing.Size(370, 18)
        Me.R1P1.TabIndex = 2
        Me.R1P1.TotalnoBlokirano = False
        Me.R1P1.UseFocusColor = True
        '
        'Line10
        '
        Me.Line10.ForeColor = System.Drawing.Color.DimGray
        Me.Line10.Horizontalna = False
        Me.Line10.Location = New System.Drawing.Point(374, 0)
        Me.Line10.Name = "Line10"
        Me.Line10.Sirina = 1
        Me.Line10.Size = New System.Drawing.Size(1, 404)
        Me.Line10.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line10.TabIndex = 228
        Me.Line10.TabStop = False
        Me.Line10.Text = "Line1"
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.DimGray
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(0, 114)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(374, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line1.TabIndex = 229
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Line2
        '
        Me.Line2.ForeColor = System.Drawing.Color.DimGray
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 250)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(762, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 229
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Line7
        '
        Me.Line7.ForeColor = System.Drawing.Color.DimGray
        Me.Line7.Horizontalna = True
        Me.Line7.Location = New System.Drawing.Point(0, 904)
        Me.Line7.Name = "Line7"
        Me.Line7.Sirina = 1
        Me.Line7.Size = New System.Drawing.Size(762, 1)
        Me.Line7.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line7.TabIndex = 229
        Me.Line7.TabStop = False
        Me.Line7.Text = "Line1"
        '
        'Line8
        '
        Me.Line8.ForeColor = System.Drawing.Color.DimGray
        Me.Line8.Horizontalna = False
        Me.Line8.Location = New System.Drawing.Point(566, 148)
        Me.Line8.Name = "Line8"
        Me.Line8.Sirina = 1
        Me.Line8.Size = New System.Drawing.Size(1, 102)
        Me.Line8.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line8.TabIndex = 228
        Me.Line8.TabStop = False
        Me.Line8.Text = "Line1"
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
        Me.R1P2.Location = New System.Drawing.Point(2, 48)
        Me.R1P2.MaxLength = 5
        Me.R1P2.Name = "R1P2"
        Me.R1P2.NumberOnly = False
        Me.R1P2.SelectOnEnter = True
        Me.R1P2.Size = New System.Drawing.Size(370, 18)
        Me.R1P2.TabIndex = 3
        Me.R1P2.TotalnoBlokirano = False
        Me.R1P2.UseFocusColor = True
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
        Me.R1P3.Location = New System.Drawing.Point(2, 70)
        Me.R1P3.MaxLength = 5
        Me.R1P3.Name = "R1P3"
        Me.R1P3.NumberOnly = False
        Me.R1P3.SelectOnEnter = True
        Me.R1P3.Size = New System.Drawing.Size(370, 18)
        Me.R1P3.TabIndex = 4
        Me.R1P3.TotalnoBlokirano = False
        Me.R1P3.UseFocusColor = True
        '
        'R1P4
        '
        Me.R1P4.AcceptsEnter = False
        Me.R1P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R1P4.Blokirano = False
        Me.R1P4.BojaBlokirano = System.Drawing.Color.White
        Me.R1P4.BojaGreska = System.Drawing.Color.Red
        Me.R1P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R1P4.BrojDecimala = 0
        Me.R1P4.FocusColor = System.Drawing.Color.Khaki
        Me.R1P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R1P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R1P4.Greska = False
        Me.R1P4.Location = New System.Drawing.Point(2, 92)
        Me.R1P4.MaxLength = 5
        Me.R1P4.Name = "R1P4"
        Me.R1P4.NumberOnly = False
        Me.R1P4.SelectOnEnter = True
        Me.R1P4.Size = New System.Drawing.Size(370, 18)
        Me.R1P4.TabIndex = 5
        Me.R1P4.TotalnoBlokirano = False
        Me.R1P4.UseFocusColor = True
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
        Me.R2P1.Location = New System.Drawing.Point(2, 140)
        Me.R2P1.MaxLength = 5
        Me.R2P1.Name = "R2P1"
        Me.R2P1.NumberOnly = False
        Me.R2P1.SelectOnEnter = True
        Me.R2P1.Size = New System.Drawing.Size(370, 18)
        Me.R2P1.TabIndex = 9
        Me.R2P1.TotalnoBlokirano = False
        Me.R2P1.UseFocusColor = True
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
        Me.R2P2.Location = New System.Drawing.Point(2, 162)
        Me.R2P2.MaxLength = 5
        Me.R2P2.Name = "R2P2"
        Me.R2P2.NumberOnly = False
        Me.R2P2.SelectOnEnter = True
        Me.R2P2.Size = New System.Drawing.Size(370, 18)
        Me.R2P2.TabIndex = 10
        Me.R2P2.TotalnoBlokirano = False
        Me.R2P2.UseFocusColor = True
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
        Me.R2P3.Location = New System.Drawing.Point(2, 184)
        Me.R2P3.MaxLength = 5
        Me.R2P3.Name = "R2P3"
        Me.R2P3.NumberOnly = False
        Me.R2P3.SelectOnEnter = True
        Me.R2P3.Size = New System.Drawing.Size(370, 18)
        Me.R2P3.TabIndex = 11
        Me.R2P3.TotalnoBlokirano = False
        Me.R2P3.UseFocusColor = True
        '
        'R2P4
        '
        Me.R2P4.AcceptsEnter = False
        Me.R2P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R2P4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R2P4.Blokirano = False
        Me.R2P4.BojaBlokirano = System.Drawing.Color.White
        Me.R2P4.BojaGreska = System.Drawing.Color.Red
        Me.R2P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R2P4.BrojDecimala = 0
        Me.R2P4.FocusColor = System.Drawing.Color.Khaki
        Me.R2P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R2P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R2P4.Greska = False
        Me.R2P4.Location = New System.Drawing.Point(2, 206)
        Me.R2P4.MaxLength = 5
        Me.R2P4.Name = "R2P4"
        Me.R2P4.NumberOnly = False
        Me.R2P4.SelectOnEnter = True
        Me.R2P4.Size = New System.Drawing.Size(370, 18)
        Me.R2P4.TabIndex = 12
        Me.R2P4.TotalnoBlokirano = False
        Me.R2P4.UseFocusColor = True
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
        Me.R6P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R6P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R6P1.Greska = False
        Me.R6P1.Location = New System.Drawing.Point(2, 272)
        Me.R6P1.MaxLength = 5
        Me.R6P1.Name = "R6P1"
        Me.R6P1.NumberOnly = False
        Me.R6P1.SelectOnEnter = True
        Me.R6P1.Size = New System.Drawing.Size(370, 18)
        Me.R6P1.TabIndex = 19
        Me.R6P1.TotalnoBlokirano = False
        Me.R6P1.UseFocusColor = True
        '
        'R6P2
        '
        Me.R6P2.AcceptsEnter = False
        Me.R6P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R6P2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R6P2.Blokirano = False
        Me.R6P2.BojaBlokirano = System.Drawing.Color.White
        Me.R6P2.BojaGreska = System.Drawing.Color.Red
        Me.R6P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R6P2.BrojDecimala = 0
        Me.R6P2.FocusColor = System.Drawing.Color.Khaki
        Me.R6P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R6P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R6P2.Greska = False
        Me.R6P2.Location = New System.Drawing.Point(2, 294)
        Me.R6P2.MaxLength = 5
        Me.R6P2.Name = "R6P2"
        Me.R6P2.NumberOnly = False
        Me.R6P2.SelectOnEnter = True
        Me.R6P2.Size = New System.Drawing.Size(370, 18)
        Me.R6P2.TabIndex = 20
        Me.R6P2.TotalnoBlokirano = False
        Me.R6P2.UseFocusColor = True
        '
        'R6P3
        '
        Me.R6P3.AcceptsEnter = False
        Me.R6P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R6P3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R6P3.Blokirano = False
        Me.R6P3.BojaBlokirano = System.Drawing.Color.White
        Me.R6P3.BojaGreska = System.Drawing.Color.Red
        Me.R6P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R6P3.BrojDecimala = 0
        Me.R6P3.FocusColor = System.Drawing.Color.Khaki
        Me.R6P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R6P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R6P3.Greska = False
        Me.R6P3.Location = New System.Drawing.Point(2, 316)
        Me.R6P3.MaxLength = 5
        Me.R6P3.Name = "R6P3"
        Me.R6P3.NumberOnly = False
        Me.R6P3.SelectOnEnter = True
        Me.R6P3.Size = New System.Drawing.Size(370, 18)
        Me.R6P3.TabIndex = 21
        Me.R6P3.TotalnoBlokirano = False
        Me.R6P3.UseFocusColor = True
        '
        'R6P4
        '
        Me.R6P4.AcceptsEnter = False
        Me.R6P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R6P4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R6P4.Blokirano = False
        Me.R6P4.BojaBlokirano = System.Drawing.Color.White
        Me.R6P4.BojaGreska = System.Drawing.Color.Red
        Me.R6P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R6P4.BrojDecimala = 0
        Me.R6P4.FocusColor = System.Drawing.Color.Khaki
        Me.R6P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R6P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R6P4.Greska = False
        Me.R6P4.Location = New System.Drawing.Point(2, 338)
        Me.R6P4.MaxLength = 5
        Me.R6P4.Name = "R6P4"
        Me.R6P4.NumberOnly = False
        Me.R6P4.SelectOnEnter = True
        Me.R6P4.Size = New System.Drawing.Size(370, 18)
        Me.R6P4.TabIndex = 22
        Me.R6P4.TotalnoBlokirano = False
        Me.R6P4.UseFocusColor = True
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
        Me.R8P1.FocusColor = System.Drawing.Color.Khaki
        Me.R8P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R8P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R8P1.Greska = False
        Me.R8P1.Location = New System.Drawing.Point(2, 426)
        Me.R8P1.MaxLength = 5
        Me.R8P1.Multiline = True
        Me.R8P1.Name = "R8P1"
        Me.R8P1.NumberOnly = False
        Me.R8P1.SelectOnEnter = True
        Me.R8P1.Size = New System.Drawing.Size(560, 476)
        Me.R8P1.TabIndex = 34
        Me.R8P1.TotalnoBlokirano = False
        Me.R8P1.UseFocusColor = True
        '
        'Line14
        '
        Me.Line14.ForeColor = System.Drawing.Color.DimGray
        Me.Line14.Horizontalna = False
        Me.Line14.Location = New System.Drawing.Point(564, 404)
        Me.Line14.Name = "Line14"
        Me.Line14.Sirina = 1
        Me.Line14.Size = New System.Drawing.Size(1, 500)
        Me.Line14.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line14.TabIndex = 228
        Me.Line14.TabStop = False
        Me.Line14.Text = "Line1"
        '
        'Line20
        '
        Me.Line20.ForeColor = System.Drawing.Color.DimGray
        Me.Line20.Horizontalna = False
        Me.Line20.Location = New System.Drawing.Point(668, 404)
        Me.Line20.Name = "Line20"
        Me.Line20.Sirina = 1
        Me.Line20.Size = New System.Drawing.Size(1, 500)
        Me.Line20.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line20.TabIndex = 228
        Me.Line20.TabStop = False
        Me.Line20.Text = "Line1"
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
        Me.R9P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R9P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R9P1.Greska = False
        Me.R9P1.Location = New System.Drawing.Point(566, 426)
        Me.R9P1.MaxLength = 5
        Me.R9P1.Multiline = True
        Me.R9P1.Name = "R9P1"
        Me.R9P1.NumberOnly = False
        Me.R9P1.SelectOnEnter = True
        Me.R9P1.Size = New System.Drawing.Size(100, 476)
        Me.R9P1.TabIndex = 39
        Me.R9P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R9P1.TotalnoBlokirano = False
        Me.R9P1.UseFocusColor = True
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
        Me.R10P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R10P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R10P1.Greska = False
        Me.R10P1.Location = New System.Drawing.Point(670, 426)
        Me.R10P1.MaxLength = 5
        Me.R10P1.Multiline = True
        Me.R10P1.Name = "R10P1"
        Me.R10P1.NumberOnly = False
        Me.R10P1.SelectOnEnter = True
        Me.R10P1.Size = New System.Drawing.Size(90, 476)
        Me.R10P1.TabIndex = 40
        Me.R10P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R10P1.TotalnoBlokirano = False
        Me.R10P1.UseFocusColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(0, 116)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(188, 16)
        Me.Label3.TabIndex = 231
        Me.Label3.Text = "2. Primalac"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(0, 254)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(244, 16)
        Me.Label5.TabIndex = 231
        Me.Label5.Text = "6. Informacije u vezi sa prevozom"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(378, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(328, 16)
        Me.Label6.TabIndex = 231
        Me.Label6.Text = "EUR 1"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(2, 408)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(420, 16)
        Me.Label19.TabIndex = 231
        Me.Label19.Text = "8. Redni broj, oznake, brojevi i vrsta koleta; naziv proizvoda"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(566, 408)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(94, 16)
        Me.Label24.TabIndex = 231
        Me.Label24.Text = "9. Bruto masa"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(668, 408)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(90, 16)
        Me.Label25.TabIndex = 231
        Me.Label25.Text = "10. Fakture"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line24
        '
        Me.Line24.ForeColor = System.Drawing.Color.DimGray
        Me.Line24.Horizontalna = True
        Me.Line24.Location = New System.Drawing.Point(374, 48)
        Me.Line24.Name = "Line24"
        Me.Line24.Sirina = 1
        Me.Line24.Size = New System.Drawing.Size(388, 1)
        Me.Line24.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line24.TabIndex = 229
        Me.Line24.TabStop = False
        Me.Line24.Text = "Line1"
        '
        'Line25
        '
        Me.Line25.ForeColor = System.Drawing.Color.DimGray
        Me.Line25.Horizontalna = True
        Me.Line25.Location = New System.Drawing.Point(374, 148)
        Me.Line25.Name = "Line25"
        Me.Line25.Sirina = 1
        Me.Line25.Size = New System.Drawing.Size(388, 1)
        Me.Line25.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line25.TabIndex = 229
        Me.Line25.TabStop = False
        Me.Line25.Text = "Line1"
        '
        'R2P5
        '
        Me.R2P5.AcceptsEnter = False
        Me.R2P5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R2P5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R2P5.Blokirano = False
        Me.R2P5.BojaBlokirano = System.Drawing.Color.White
        Me.R2P5.BojaGreska = System.Drawing.Color.Red
        Me.R2P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R2P5.BrojDecimala = 0
        Me.R2P5.FocusColor = System.Drawing.Color.Khaki
        Me.R2P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R2P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R2P5.Greska = False
        Me.R2P5.Location = New System.Drawing.Point(2, 228)
        Me.R2P5.MaxLength = 5
        Me.R2P5.Name = "R2P5"
        Me.R2P5.NumberOnly = False
        Me.R2P5.SelectOnEnter = True
        Me.R2P5.Size = New System.Drawing.Size(370, 18)
        Me.R2P5.TabIndex = 13
        Me.R2P5.TotalnoBlokirano = False
        Me.R2P5.UseFocusColor = True
        '
        'R6P5
        '
        Me.R6P5.AcceptsEnter = False
        Me.R6P5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R6P5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R6P5.Blokirano = False
        Me.R6P5.BojaBlokirano = System.Drawing.Color.White
        Me.R6P5.BojaGreska = System.Drawing.Color.Red
        Me.R6P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R6P5.BrojDecimala = 0
        Me.R6P5.FocusColor = System.Drawing.Color.Khaki
        Me.R6P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R6P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R6P5.Greska = False
        Me.R6P5.Location = New System.Drawing.Point(2, 360)
        Me.R6P5.MaxLength = 5
        Me.R6P5.Name = "R6P5"
        Me.R6P5.NumberOnly = False
        Me.R6P5.SelectOnEnter = True
        Me.R6P5.Size = New System.Drawing.Size(370, 18)
        Me.R6P5.TabIndex = 23
        Me.R6P5.TotalnoBlokirano = False
        Me.R6P5.UseFocusColor = True
        '
        'R6P6
        '
        Me.R6P6.AcceptsEnter = False
        Me.R6P6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R6P6.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R6P6.Blokirano = False
        Me.R6P6.BojaBlokirano = System.Drawing.Color.White
        Me.R6P6.BojaGreska = System.Drawing.Color.Red
        Me.R6P6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R6P6.BrojDecimala = 0
        Me.R6P6.FocusColor = System.Drawing.Color.Khaki
        Me.R6P6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R6P6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R6P6.Greska = False
        Me.R6P6.Location = New System.Drawing.Point(2, 382)
        Me.R6P6.MaxLength = 5
        Me.R6P6.Name = "R6P6"
        Me.R6P6.NumberOnly = False
        Me.R6P6.SelectOnEnter = True
        Me.R6P6.Size = New System.Drawing.Size(370, 18)
        Me.R6P6.TabIndex = 24
        Me.R6P6.TotalnoBlokirano = False
        Me.R6P6.UseFocusColor = True
        '
        'Line4
        '
        Me.Line4.ForeColor = System.Drawing.Color.DimGray
        Me.Line4.Horizontalna = True
        Me.Line4.Location = New System.Drawing.Point(0, 404)
        Me.Line4.Name = "Line4"
        Me.Line4.Sirina = 1
        Me.Line4.Size = New System.Drawing.Size(762, 1)
        Me.Line4.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line4.TabIndex = 229
        Me.Line4.TabStop = False
        Me.Line4.Text = "Line1"
        '
        'Line3
        '
        Me.Line3.ForeColor = System.Drawing.Color.DimGray
        Me.Line3.Horizontalna = False
        Me.Line3.Location = New System.Drawing.Point(442, 904)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(1, 244)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 228
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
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
        Me.R7P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.R7P1.BrojDecimala = 0
        Me.R7P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R7P1.FocusColor = System.Drawing.Color.Khaki
        Me.R7P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R7P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R7P1.Greska = False
        Me.R7P1.Location = New System.Drawing.Point(386, 272)
        Me.R7P1.MaxLength = 1
        Me.R7P1.Name = "R7P1"
        Me.R7P1.NumberOnly = False
        Me.R7P1.SelectOnEnter = True
        Me.R7P1.Size = New System.Drawing.Size(20, 25)
        Me.R7P1.TabIndex = 25
        Me.R7P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R7P1.TotalnoBlokirano = False
        Me.R7P1.UseFocusColor = True
        Me.R7P1.Visible = False
        '
        'R7P2
        '
        Me.R7P2.AcceptsEnter = False
        Me.R7P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R7P2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R7P2.Blokirano = False
        Me.R7P2.BojaBlokirano = System.Drawing.Color.White
        Me.R7P2.BojaGreska = System.Drawing.Color.Red
        Me.R7P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R7P2.BrojDecimala = 0
        Me.R7P2.FocusColor = System.Drawing.Color.Khaki
        Me.R7P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R7P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R7P2.Greska = False
        Me.R7P2.Location = New System.Drawing.Point(376, 274)
        Me.R7P2.MaxLength = 5
        Me.R7P2.Name = "R7P2"
        Me.R7P2.NumberOnly = False
        Me.R7P2.SelectOnEnter = True
        Me.R7P2.Size = New System.Drawing.Size(382, 18)
        Me.R7P2.TabIndex = 26
        Me.R7P2.TotalnoBlokirano = False
        Me.R7P2.UseFocusColor = True
        '
        'R7P3
        '
        Me.R7P3.AcceptsEnter = False
        Me.R7P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R7P3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R7P3.Blokirano = False
        Me.R7P3.BojaBlokirano = System.Drawing.Color.White
        Me.R7P3.BojaGreska = System.Drawing.Color.Red
        Me.R7P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R7P3.BrojDecimala = 0
        Me.R7P3.FocusColor = System.Drawing.Color.Khaki
        Me.R7P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R7P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R7P3.Greska = False
        Me.R7P3.Location = New System.Drawing.Point(376, 302)
        Me.R7P3.MaxLength = 5
        Me.R7P3.Name = "R7P3"
        Me.R7P3.NumberOnly = False
        Me.R7P3.SelectOnEnter = True
        Me.R7P3.Size = New System.Drawing.Size(382, 18)
        Me.R7P3.TabIndex = 27
        Me.R7P3.TotalnoBlokirano = False
        Me.R7P3.UseFocusColor = True
        '
        'R7P4
        '
        Me.R7P4.AcceptsEnter = False
        Me.R7P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R7P4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R7P4.Blokirano = False
        Me.R7P4.BojaBlokirano = System.Drawing.Color.White
        Me.R7P4.BojaGreska = System.Drawing.Color.Red
        Me.R7P4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.R7P4.BrojDecimala = 0
        Me.R7P4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R7P4.FocusColor = System.Drawing.Color.Khaki
        Me.R7P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R7P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R7P4.Greska = False
        Me.R7P4.Location = New System.Drawing.Point(386, 336)
        Me.R7P4.MaxLength = 1
        Me.R7P4.Name = "R7P4"
        Me.R7P4.NumberOnly = False
        Me.R7P4.SelectOnEnter = True
        Me.R7P4.Size = New System.Drawing.Size(20, 25)
        Me.R7P4.TabIndex = 28
        Me.R7P4.TotalnoBlokirano = False
        Me.R7P4.UseFocusColor = True
        Me.R7P4.Visible = False
        '
        'R7P5
        '
        Me.R7P5.AcceptsEnter = False
        Me.R7P5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R7P5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R7P5.Blokirano = False
        Me.R7P5.BojaBlokirano = System.Drawing.Color.White
        Me.R7P5.BojaGreska = System.Drawing.Color.Red
        Me.R7P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R7P5.BrojDecimala = 0
        Me.R7P5.FocusColor = System.Drawing.Color.Khaki
        Me.R7P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R7P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R7P5.Greska = False
        Me.R7P5.Location = New System.Drawing.Point(376, 360)
        Me.R7P5.MaxLength = 5
        Me.R7P5.Name = "R7P5"
        Me.R7P5.NumberOnly = False
        Me.R7P5.SelectOnEnter = True
        Me.R7P5.Size = New System.Drawing.Size(384, 18)
        Me.R7P5.TabIndex = 29
        Me.R7P5.TotalnoBlokirano = False
        Me.R7P5.UseFocusColor = True
        Me.R7P5.Visible = False
        '
        'R7P6
        '
        Me.R7P6.AcceptsEnter = False
        Me.R7P6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R7P6.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R7P6.Blokirano = False
        Me.R7P6.BojaBlokirano = System.Drawing.Color.White
        Me.R7P6.BojaGreska = System.Drawing.Color.Red
        Me.R7P6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R7P6.BrojDecimala = 0
        Me.R7P6.FocusColor = System.Drawing.Color.Khaki
        Me.R7P6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R7P6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R7P6.Greska = False
        Me.R7P6.Location = New System.Drawing.Point(376, 382)
        Me.R7P6.MaxLength = 5
        Me.R7P6.Name = "R7P6"
        Me.R7P6.NumberOnly = False
        Me.R7P6.SelectOnEnter = True
        Me.R7P6.Size = New System.Drawing.Size(384, 18)
        Me.R7P6.TabIndex = 30
        Me.R7P6.TotalnoBlokirano = False
        Me.R7P6.UseFocusColor = True
        Me.R7P6.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(376, 254)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(244, 16)
        Me.Label1.TabIndex = 231
        Me.Label1.Text = "7. Napomena"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.R4P1.Location = New System.Drawing.Point(376, 228)
        Me.R4P1.MaxLength = 5
        Me.R4P1.Name = "R4P1"
        Me.R4P1.NumberOnly = False
        Me.R4P1.SelectOnEnter = True
        Me.R4P1.Size = New System.Drawing.Size(190, 18)
        Me.R4P1.TabIndex = 16
        Me.R4P1.TotalnoBlokirano = False
        Me.R4P1.UseFocusColor = True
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
        Me.R5P1.Location = New System.Drawing.Point(568, 228)
        Me.R5P1.MaxLength = 5
        Me.R5P1.Name = "R5P1"
        Me.R5P1.NumberOnly = False
        Me.R5P1.SelectOnEnter = True
        Me.R5P1.Size = New System.Drawing.Size(194, 18)
        Me.R5P1.TabIndex = 17
        Me.R5P1.TotalnoBlokirano = False
        Me.R5P1.UseFocusColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(378, 152)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 16)
        Me.Label2.TabIndex = 231
        Me.Label2.Text = "4."
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(396, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 74)
        Me.Label4.TabIndex = 231
        Me.Label4.Text = "Zemlja, grupa zemalja ili teritorija čiji se proizvodi smatraju proizvodima koji z" & _
            "adovoljavaju kriterijum o poreklu"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(586, 152)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 74)
        Me.Label7.TabIndex = 231
        Me.Label7.Text = "Zemlja, grupa zemalja ili teritorija u koju se upu?uje roba"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(568, 152)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 16)
        Me.Label8.TabIndex = 231
        Me.Label8.Text = "5."
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(378, 50)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(376, 16)
        Me.Label9.TabIndex = 231
        Me.Label9.Text = "3. Uverenje e koristi u preferencijalnoj razmeni između"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.R3P1.Location = New System.Drawing.Point(376, 70)
        Me.R3P1.MaxLength = 5
        Me.R3P1.Name = "R3P1"
        Me.R3P1.NumberOnly = False
        Me.R3P1.SelectOnEnter = True
        Me.R3P1.Size = New System.Drawing.Size(384, 18)
        Me.R3P1.TabIndex = 14
        Me.R3P1.TotalnoBlokirano = False
        Me.R3P1.UseFocusColor = True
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
        Me.R3P2.Location = New System.Drawing.Point(376, 114)
        Me.R3P2.MaxLength = 5
        Me.R3P2.Name = "R3P2"
        Me.R3P2.NumberOnly = False
        Me.R3P2.SelectOnEnter = True
        Me.R3P2.Size = New System.Drawing.Size(384, 18)
        Me.R3P2.TabIndex = 15
        Me.R3P2.TotalnoBlokirano = False
        Me.R3P2.UseFocusColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(570, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(10, 16)
        Me.Label10.TabIndex = 231
        Me.Label10.Text = "i"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(2, 908)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(430, 16)
        Me.Label11.TabIndex = 231
        Me.Label11.Text = "11. Overa carinskog organa"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(6, 938)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(186, 16)
        Me.Label12.TabIndex = 231
        Me.Label12.Text = "Overa deklaracije"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(6, 960)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(186, 16)
        Me.Label13.TabIndex = 231
        Me.Label13.Text = "Dokument o izvozu"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(6, 990)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 16)
        Me.Label15.TabIndex = 231
        Me.Label15.Text = "Obrazac"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(6, 1014)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 16)
        Me.Label16.TabIndex = 231
        Me.Label16.Text = "Carinarnica"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(6, 1036)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(234, 16)
        Me.Label17.TabIndex = 231
        Me.Label17.Text = "Zemlja ili teritorija izdavanja"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(6, 1100)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 16)
        Me.Label18.TabIndex = 231
        Me.Label18.Text = "Datum"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R11P2
        '
        Me.R11P2.AcceptsEnter = False
        Me.R11P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R11P2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R11P2.Blokirano = False
        Me.R11P2.BojaBlokirano = System.Drawing.Color.White
        Me.R11P2.BojaGreska = System.Drawing.Color.Red
        Me.R11P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R11P2.BrojDecimala = 0
        Me.R11P2.FocusColor = System.Drawing.Color.Khaki
        Me.R11P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R11P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R11P2.Greska = False
        Me.R11P2.Location = New System.Drawing.Point(234, 988)
        Me.R11P2.MaxLength = 5
        Me.R11P2.Name = "R11P2"
        Me.R11P2.NumberOnly = False
        Me.R11P2.SelectOnEnter = True
        Me.R11P2.Size = New System.Drawing.Size(92, 18)
        Me.R11P2.TabIndex = 43
        Me.R11P2.TotalnoBlokirano = False
        Me.R11P2.UseFocusColor = True
        '
        'R11P3
        '
        Me.R11P3.AcceptsEnter = False
        Me.R11P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R11P3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R11P3.Blokirano = False
        Me.R11P3.BojaBlokirano = System.Drawing.Color.White
        Me.R11P3.BojaGreska = System.Drawing.Color.Red
        Me.R11P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R11P3.BrojDecimala = 0
        Me.R11P3.FocusColor = System.Drawing.Color.Khaki
        Me.R11P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R11P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R11P3.Greska = False
        Me.R11P3.Location = New System.Drawing.Point(78, 1010)
        Me.R11P3.MaxLength = 5
        Me.R11P3.Name = "R11P3"
        Me.R11P3.NumberOnly = False
        Me.R11P3.SelectOnEnter = True
        Me.R11P3.Size = New System.Drawing.Size(248, 18)
        Me.R11P3.TabIndex = 44
        Me.R11P3.TotalnoBlokirano = False
        Me.R11P3.UseFocusColor = True
        '
        'R11P4
        '
        Me.R11P4.AcceptsEnter = False
        Me.R11P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R11P4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R11P4.Blokirano = False
        Me.R11P4.BojaBlokirano = System.Drawing.Color.White
        Me.R11P4.BojaGreska = System.Drawing.Color.Red
        Me.R11P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R11P4.BrojDecimala = 0
        Me.R11P4.FocusColor = System.Drawing.Color.Khaki
        Me.R11P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R11P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R11P4.Greska = False
        Me.R11P4.Location = New System.Drawing.Point(4, 1054)
        Me.R11P4.MaxLength = 5
        Me.R11P4.Name = "R11P4"
        Me.R11P4.NumberOnly = False
        Me.R11P4.SelectOnEnter = True
        Me.R11P4.Size = New System.Drawing.Size(322, 18)
        Me.R11P4.TabIndex = 46
        Me.R11P4.TotalnoBlokirano = False
        Me.R11P4.UseFocusColor = True
        '
        'R11P5
        '
        Me.R11P5.AcceptsEnter = False
        Me.R11P5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R11P5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R11P5.Blokirano = False
        Me.R11P5.BojaBlokirano = System.Drawing.Color.White
        Me.R11P5.BojaGreska = System.Drawing.Color.Red
        Me.R11P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R11P5.BrojDecimala = 0
        Me.R11P5.FocusColor = System.Drawing.Color.Khaki
        Me.R11P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R11P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R11P5.Greska = False
        Me.R11P5.Location = New System.Drawing.Point(4, 1076)
        Me.R11P5.MaxLength = 5
        Me.R11P5.Name = "R11P5"
        Me.R11P5.NumberOnly = False
        Me.R11P5.SelectOnEnter = True
        Me.R11P5.Size = New System.Drawing.Size(322, 18)
        Me.R11P5.TabIndex = 47
        Me.R11P5.TotalnoBlokirano = False
        Me.R11P5.UseFocusColor = True
        '
        'R11P6
        '
        Me.R11P6.AcceptsEnter = False
        Me.R11P6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R11P6.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R11P6.Blokirano = False
        Me.R11P6.BojaBlokirano = System.Drawing.Color.White
        Me.R11P6.BojaGreska = System.Drawing.Color.Red
        Me.R11P6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R11P6.BrojDecimala = 0
        Me.R11P6.FocusColor = System.Drawing.Color.Khaki
        Me.R11P6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R11P6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R11P6.Greska = False
        Me.R11P6.Location = New System.Drawing.Point(78, 1098)
        Me.R11P6.MaxLength = 5
        Me.R11P6.Name = "R11P6"
        Me.R11P6.NumberOnly = False
        Me.R11P6.SelectOnEnter = True
        Me.R11P6.Size = New System.Drawing.Size(248, 18)
        Me.R11P6.TabIndex = 48
        Me.R11P6.TotalnoBlokirano = False
        Me.R11P6.UseFocusColor = True
        '
        'R11P7
        '
        Me.R11P7.AcceptsEnter = False
        Me.R11P7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R11P7.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R11P7.Blokirano = False
        Me.R11P7.BojaBlokirano = System.Drawing.Color.White
        Me.R11P7.BojaGreska = System.Drawing.Color.Red
        Me.R11P7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R11P7.BrojDecimala = 0
        Me.R11P7.FocusColor = System.Drawing.Color.Khaki
        Me.R11P7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R11P7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R11P7.Greska = False
        Me.R11P7.Location = New System.Drawing.Point(4, 1120)
        Me.R11P7.MaxLength = 5
        Me.R11P7.Name = "R11P7"
        Me.R11P7.NumberOnly = False
        Me.R11P7.SelectOnEnter = True
        Me.R11P7.Size = New System.Drawing.Size(322, 18)
        Me.R11P7.TabIndex = 49
        Me.R11P7.TotalnoBlokirano = False
        Me.R11P7.UseFocusColor = True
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
        Me.R12P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R12P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R12P1.Greska = False
        Me.R12P1.Location = New System.Drawing.Point(444, 1032)
        Me.R12P1.MaxLength = 5
        Me.R12P1.Name = "R12P1"
        Me.R12P1.NumberOnly = False
        Me.R12P1.SelectOnEnter = True
        Me.R12P1.Size = New System.Drawing.Size(316, 18)
        Me.R12P1.TabIndex = 55
        Me.R12P1.TotalnoBlokirano = False
        Me.R12P1.UseFocusColor = True
        '
        'R12P2
        '
        Me.R12P2.AcceptsEnter = False
        Me.R12P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R12P2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R12P2.Blokirano = False
        Me.R12P2.BojaBlokirano = System.Drawing.Color.White
        Me.R12P2.BojaGreska = System.Drawing.Color.Red
        Me.R12P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R12P2.BrojDecimala = 0
        Me.R12P2.FocusColor = System.Drawing.Color.Khaki
        Me.R12P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R12P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R12P2.Greska = False
        Me.R12P2.Location = New System.Drawing.Point(542, 1054)
        Me.R12P2.MaxLength = 5
        Me.R12P2.Name = "R12P2"
        Me.R12P2.NumberOnly = False
        Me.R12P2.SelectOnEnter = True
        Me.R12P2.Size = New System.Drawing.Size(218, 18)
        Me.R12P2.TabIndex = 56
        Me.R12P2.TotalnoBlokirano = False
        Me.R12P2.UseFocusColor = True
        '
        'R12P3
        '
        Me.R12P3.AcceptsEnter = False
        Me.R12P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R12P3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R12P3.Blokirano = False
        Me.R12P3.BojaBlokirano = System.Drawing.Color.White
        Me.R12P3.BojaGreska = System.Drawing.Color.Red
        Me.R12P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R12P3.BrojDecimala = 0
        Me.R12P3.FocusColor = System.Drawing.Color.Khaki
        Me.R12P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R12P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R12P3.Greska = False
        Me.R12P3.Location = New System.Drawing.Point(444, 1076)
        Me.R12P3.MaxLength = 5
        Me.R12P3.Name = "R12P3"
        Me.R12P3.NumberOnly = False
        Me.R12P3.SelectOnEnter = True
        Me.R12P3.Size = New System.Drawing.Size(316, 18)
        Me.R12P3.TabIndex = 57
        Me.R12P3.TotalnoBlokirano = False
        Me.R12P3.UseFocusColor = True
        '
        'R12P4
        '
        Me.R12P4.AcceptsEnter = False
        Me.R12P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R12P4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.R12P4.Blokirano = False
        Me.R12P4.BojaBlokirano = System.Drawing.Color.White
        Me.R12P4.BojaGreska = System.Drawing.Color.Red
        Me.R12P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R12P4.BrojDecimala = 0
        Me.R12P4.FocusColor = System.Drawing.Color.Khaki
        Me.R12P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R12P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R12P4.Greska = False
        Me.R12P4.Location = New System.Drawing.Point(444, 1120)
        Me.R12P4.MaxLength = 5
        Me.R12P4.Name = "R12P4"
        Me.R12P4.NumberOnly = False
        Me.R12P4.SelectOnEnter = True
        Me.R12P4.Size = New System.Drawing.Size(316, 18)
        Me.R12P4.TabIndex = 58
        Me.R12P4.TotalnoBlokirano = False
        Me.R12P4.UseFocusColor = True
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(444, 908)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(316, 16)
        Me.Label20.TabIndex = 231
        Me.Label20.Text = "12. Deklaracija izvoznika"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(210, 990)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(22, 16)
        Me.Label21.TabIndex = 231
        Me.Label21.Text = "Br."
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(444, 1056)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(124, 16)
        Me.Label22.TabIndex = 231
        Me.Label22.Text = "Mesto i datum"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line5
        '
        Me.Line5.ForeColor = System.Drawing.Color.DimGray
        Me.Line5.Horizontalna = True
        Me.Line5.Location = New System.Drawing.Point(382, 92)
        Me.Line5.Name = "Line5"
        Me.Line5.Sirina = 1
        Me.Line5.Size = New System.Drawing.Size(374, 1)
        Me.Line5.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line5.TabIndex = 229
        Me.Line5.TabStop = False
        Me.Line5.Text = "Line1"
        '
        'Line6
        '
        Me.Line6.ForeColor = System.Drawing.Color.DimGray
        Me.Line6.Horizontalna = True
        Me.Line6.Location = New System.Drawing.Point(382, 136)
        Me.Line6.Name = "Line6"
        Me.Line6.Sirina = 1
        Me.Line6.Size = New System.Drawing.Size(374, 1)
        Me.Line6.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line6.TabIndex = 229
        Me.Line6.TabStop = False
        Me.Line6.Text = "Line1"
        '
        'Line9
        '
        Me.Line9.ForeColor = System.Drawing.Color.DimGray
        Me.Line9.Horizontalna = True
        Me.Line9.Location = New System.Drawing.Point(381, 296)
        Me.Line9.Name = "Line9"
        Me.Line9.Sirina = 1
        Me.Line9.Size = New System.Drawing.Size(377, 1)
        Me.Line9.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line9.TabIndex = 229
        Me.Line9.TabStop = False
        Me.Line9.Text = "Line1"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(410, 280)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(160, 16)
        Me.Label23.TabIndex = 231
        Me.Label23.Text = "Cumulation applied with"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label23.Visible = False
        '
        'Line11
        '
        Me.Line11.ForeColor = System.Drawing.Color.DimGray
        Me.Line11.Horizontalna = True
        Me.Line11.Location = New System.Drawing.Point(378, 322)
        Me.Line11.Name = "Line11"
        Me.Line11.Sirina = 1
        Me.Line11.Size = New System.Drawing.Size(380, 1)
        Me.Line11.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line11.TabIndex = 229
        Me.Line11.TabStop = False
        Me.Line11.Text = "Line1"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(410, 342)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(186, 16)
        Me.Label26.TabIndex = 231
        Me.Label26.Text = "No cumulation applied"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label26.Visible = False
        '
        'frmEUR
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(784, 730)
        Me.Controls.Add(Me.pnlOsnova)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.tlbDeklaracija)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmEUR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "EUR"
        Me.tlbDeklaracija.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.pnlOsnova.ResumeLayout(False)
        Me.pnlEURDrugaStrana.ResumeLayout(False)
        Me.pnlEURDrugaStrana.PerformLayout()
        Me.pnlEUR.ResumeLayout(False)
        Me.pnlEUR.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
