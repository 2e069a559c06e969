Imports Logistic.Controls
Imports Logistic.General
Imports Logistic.User
Imports Logistic.Biznis
Imports Logistic.Documents
Imports System.Data.SqlClient
Imports LogisticPro2.R_Izvestaj_lista
Imports LogisticPro2.frmRobaJCI


Partial Public Class frmJCI
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart19()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJCI))
        '
        'Label120
        '
        Me.Label120.Location = New System.Drawing.Point(484, 342)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(278, 16)
        Me.Label120.TabIndex = 322
        Me.Label120.Text = "46 Statistička vrednost"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R345P1
        '
        Me.R345P1.AcceptsEnter = False
        Me.R345P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R345P1.Blokirano = False
        Me.R345P1.BojaBlokirano = System.Drawing.Color.White
        Me.R345P1.BojaGreska = System.Drawing.Color.Red
        Me.R345P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R345P1.BrojDecimala = 2
        Me.R345P1.FocusColor = System.Drawing.Color.Khaki
        Me.R345P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R345P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R345P1.Greska = False
        Me.R345P1.Location = New System.Drawing.Point(484, 844)
        Me.R345P1.MaxLength = 15
        Me.R345P1.Name = "R345P1"
        Me.R345P1.NumberOnly = True
        Me.R345P1.SelectOnEnter = True
        Me.R345P1.Size = New System.Drawing.Size(278, 18)
        Me.R345P1.TabIndex = 113
        Me.R345P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R345P1.TotalnoBlokirano = False
        Me.R345P1.UseFocusColor = True
        Me.R345P1.Visible = False
        '
        'Label125
        '
        Me.Label125.BackColor = System.Drawing.Color.White
        Me.Label125.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label125.Location = New System.Drawing.Point(484, 568)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(112, 12)
        Me.Label125.TabIndex = 613
        Me.Label125.Text = "45 Prilagođavanje"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R245P1
        '
        Me.R245P1.AcceptsEnter = False
        Me.R245P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R245P1.Blokirano = False
        Me.R245P1.BojaBlokirano = System.Drawing.Color.White
        Me.R245P1.BojaGreska = System.Drawing.Color.Red
        Me.R245P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R245P1.BrojDecimala = 2
        Me.R245P1.FocusColor = System.Drawing.Color.Khaki
        Me.R245P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R245P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R245P1.Greska = False
        Me.R245P1.Location = New System.Drawing.Point(484, 583)
        Me.R245P1.MaxLength = 15
        Me.R245P1.Name = "R245P1"
        Me.R245P1.NumberOnly = True
        Me.R245P1.SelectOnEnter = True
        Me.R245P1.Size = New System.Drawing.Size(278, 18)
        Me.R245P1.TabIndex = 79
        Me.R245P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R245P1.TotalnoBlokirano = False
        Me.R245P1.UseFocusColor = True
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.White
        Me.Label119.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label119.Location = New System.Drawing.Point(484, 307)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(112, 12)
        Me.Label119.TabIndex = 321
        Me.Label119.Text = "45 Prilagođavanje"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R145P1
        '
        Me.R145P1.AcceptsEnter = False
        Me.R145P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R145P1.Blokirano = False
        Me.R145P1.BojaBlokirano = System.Drawing.Color.White
        Me.R145P1.BojaGreska = System.Drawing.Color.Red
        Me.R145P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R145P1.BrojDecimala = 2
        Me.R145P1.FocusColor = System.Drawing.Color.Khaki
        Me.R145P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R145P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R145P1.Greska = False
        Me.R145P1.Location = New System.Drawing.Point(484, 322)
        Me.R145P1.MaxLength = 15
        Me.R145P1.Name = "R145P1"
        Me.R145P1.NumberOnly = True
        Me.R145P1.SelectOnEnter = True
        Me.R145P1.Size = New System.Drawing.Size(278, 18)
        Me.R145P1.TabIndex = 45
        Me.R145P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R145P1.TotalnoBlokirano = False
        Me.R145P1.UseFocusColor = True
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.Location = New System.Drawing.Point(4, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(142, 12)
        Me.Label15.TabIndex = 46
        Me.Label15.Text = "15 Zemlja otpreme/ izvoza"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlOsnova
        '
        Me.pnlOsnova.AutoScroll = True
        Me.pnlOsnova.AutoScrollMargin = New System.Drawing.Size(0, 2)
        Me.pnlOsnova.BackColor = System.Drawing.Color.White
        Me.pnlOsnova.Controls.Add(Me.pnlJCI)
        Me.pnlOsnova.Controls.Add(Me.pnlBIS)
        Me.pnlOsnova.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOsnova.Location = New System.Drawing.Point(0, 59)
        Me.pnlOsnova.Name = "pnlOsnova"
        Me.pnlOsnova.Size = New System.Drawing.Size(784, 475)
        Me.pnlOsnova.TabIndex = 12
        '
        'cmdSnimi
        '
        Me.cmdSnimi.BackColor = System.Drawing.Color.FromArgb(CType(130, Byte), CType(170, Byte), CType(225, Byte))
        Me.cmdSnimi.BackColor2 = System.Drawing.Color.FromArgb(CType(200, Byte), CType(220, Byte), CType(250, Byte))
        Me.cmdSnimi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdSnimi.ClickColor = System.Drawing.Color.Empty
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
        Me.tTipJCI.SetToolTip(Me.cmdSnimi, "Snimi deklaraciju.")
        '
        'cmdStampaj
        '
        Me.cmdStampaj.BackColor = System.Drawing.Color.FromArgb(CType(130, Byte), CType(170, Byte), CType(225, Byte))
        Me.cmdStampaj.BackColor2 = System.Drawing.Color.FromArgb(CType(200, Byte), CType(220, Byte), CType(250, Byte))
        Me.cmdStampaj.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdStampaj.ClickColor = System.Drawing.Color.Empty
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
        Me.tTipJCI.SetToolTip(Me.cmdStampaj, "Štampaj deklaraciju.")
        '
        'cmdKopiraj
        '
        Me.cmdKopiraj.BackColor = System.Drawing.Color.FromArgb(CType(130, Byte), CType(170, Byte), CType(225, Byte))
        Me.cmdKopiraj.BackColor2 = System.Drawing.Color.FromArgb(CType(200, Byte), CType(220, Byte), CType(250, Byte))
        Me.cmdKopiraj.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdKopiraj.ClickColor = System.Drawing.Color.Empty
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
        Me.tTipJCI.SetToolTip(Me.cmdKopiraj, "Kopiraj deklaraciju kao novu.")
        '
        'cmdNapomena
        '
        Me.cmdNapomena.BackColor = System.Drawing.Color.FromArgb(CType(130, Byte), CType(170, Byte), CType(225, Byte))
        Me.cmdNapomena.BackColor2 = System.Drawing.Color.FromArgb(CType(200, Byte), CType(220, Byte), CType(250, Byte))
        Me.cmdNapomena.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdNapomena.ClickColor = System.Drawing.Color.Empty
        Me.cmdNapomena.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdNapomena.DefaulSize = New System.Drawing.Size(52, 56)
        Me.cmdNapomena.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdNapomena.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdNapomena.ForeColor2 = System.Drawing.Color.White
        Me.cmdNapomena.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdNapomena.Icon = CType(resources.GetObject("cmdNapomena.Icon"), System.Drawing.Icon)
        Me.cmdNapomena.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdNapomena.Image = CType(resources.GetObject("cmdNapomena.Image"), System.Drawing.Image)
        Me.cmdNapomena.Location = New System.Drawing.Point(216, 0)
        Me.cmdNapomena.Name = "cmdNapomena"
        Me.cmdNapomena.Pushed = False
        Me.cmdNapomena.Size = New System.Drawing.Size(52, 56)
        Me.cmdNapomena.TabIndex = 5
        Me.cmdNapomena.TabStop = False
        Me.cmdNapomena.Text = "Napom."
        Me.tTipJCI.SetToolTip(Me.cmdNapomena, "Unesi napomenu uz deklaraciju.")
        '
        'cmdDCV
        '
        Me.cmdDCV.BackColor = System.Drawing.Color.FromArgb(CType(130, Byte), CType(170, Byte), CType(225, Byte))
        Me.cmdDCV.BackColor2 = System.Drawing.Color.FromArgb(CType(200, Byte), CType(220, Byte), CType(250, Byte))
        Me.cmdDCV.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdDCV.ClickColor = System.Drawing.Color.Empty
        Me.cmdDCV.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDCV.DefaulSize = New System.Drawing.Size(52, 56)
        Me.cmdDCV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdDCV.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdDCV.ForeColor2 = System.Drawing.Color.White
        Me.cmdDCV.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdDCV.Icon = CType(resources.GetObject("cmdDCV.Icon"), System.Drawing.Icon)
        Me.cmdDCV.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdDCV.Image = CType(resources.GetObject("cmdDCV.Image"), System.Drawing.Image)
        Me.cmdDCV.Location = New System.Drawing.Point(272, 0)
        Me.cmdDCV.Name = "cmdDCV"
        Me.cmdDCV.Pushed = False
        Me.cmdDCV.Size = New System.Drawing.Size(52, 56)
        Me.cmdDCV.TabIndex = 7
        Me.cmdDCV.TabStop = False
        Me.cmdDCV.Text = "DCV"
        Me.tTipJCI.SetToolTip(Me.cmdDCV, "Kreiraj DCV obrazac na osnovu podataka iz deklaracije.")
        '
        'cmdCMR
        '
        Me.cmdCMR.BackColor = System.Drawing.Color.FromArgb(CType(130, Byte), CType(170, Byte), CType(225, Byte))
        Me.cmdCMR.BackColor2 = System.Drawing.Color.FromArgb(CType(200, Byte), CType(220, Byte), CType(250, Byte))
        Me.cmdCMR.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdCMR.ClickColor = System.Drawing.Color.Empty
        Me.cmdCMR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdCMR.DefaulSize = New System.Drawing.Size(52, 56)
        Me.cmdCMR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdCMR.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdCMR.ForeColor2 = System.Drawing.Color.White
        Me.cmdCMR.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdCMR.Icon = CType(resources.GetObject("cmdCMR.Icon"), System.Drawing.Icon)
        Me.cmdCMR.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdCMR.Image = CType(resources.GetObject("cmdCMR.Image"), System.Drawing.Image)
        Me.cmdCMR.Location = New System.Drawing.Point(324, 0)
        Me.cmdCMR.Name = "cmdCMR"
        Me.cmdCMR.Pushed = False
        Me.cmdCMR.Size = New System.Drawing.Size(52, 56)
        Me.cmdCMR.TabIndex = 9
        Me.cmdCMR.TabStop = False
        Me.cmdCMR.Text = "CMR"
        Me.tTipJCI.SetToolTip(Me.cmdCMR, "Kreiraj CMR na osnovu podataka sa deklaracije.")
        '
        'cmdEUR
        '
        Me.cmdEUR.BackColor = System.Drawing.Color.FromArgb(CType(130, Byte), CType(170, Byte), CType(225, Byte))
        Me.cmdEUR.BackColor2 = System.Drawing.Color.FromArgb(CType(200, Byte), CType(220, Byte), CType(250, Byte))
        Me.cmdEUR.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdEUR.ClickColor = System.Drawing.Color.Empty
        Me.cmdEUR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdEUR.DefaulSize = New System.Drawing.Size(52, 56)
        Me.cmdEUR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdEUR.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdEUR.ForeColor2 = System.Drawing.Color.White
        Me.cmdEUR.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdEUR.Icon = CType(resources.GetObject("cmdEUR.Icon"), System.Drawing.Icon)
        Me.cmdEUR.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdEUR.Image = CType(resources.GetObject("cmdEUR.Image"), System.Drawing.Image)
        Me.cmdEUR.Location = New System.Drawing.Point(376, 0)
        Me.cmdEUR.Name = "cmdEUR"
        Me.cmdEUR.Pushed = False
        Me.cmdEUR.Size = New System.Drawing.Size(52, 56)
        Me.cmdEUR.TabIndex = 10
        Me.cmdEUR.TabStop = False
        Me.cmdEUR.Text = "EUR"
        Me.tTipJCI.SetToolTip(Me.cmdEUR, "Kreiraj EUR obrazac na osnovu podataka iz deklaracije.")
        '
        'cmdBarcode
        '
        Me.cmdBarcode.BackColor = System.Drawing.Color.FromArgb(CType(130, Byte), CType(170, Byte), CType(225, Byte))
        Me.cmdBarcode.BackColor2 = System.Drawing.Color.FromArgb(CType(200, Byte), CType(220, Byte), CType(250, Byte))
        Me.cmdBarcode.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdBarcode.ClickColor = System.Drawing.Color.Empty
        Me.cmdBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBarcode.DefaulSize = New System.Drawing.Size(52, 56)
        Me.cmdBarcode.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmdBarcode.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdBarcode.ForeColor2 = System.Drawing.Color.White
        Me.cmdBarcode.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdBarcode.Icon = Nothing
        Me.cmdBarcode.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdBarcode.Image = CType(resources.GetObject("cmdBarcode.Image"), System.Drawing.Image)
        Me.cmdBarcode.Location = New System.Drawing.Point(432, 0)
        Me.cmdBarcode.Name = "cmdBarcode"
        Me.cmdBarcode.Pushed = False
        Me.cmdBarcode.Size = New System.Drawing.Size(52, 56)
        Me.cmdBarcode.TabIndex = 14
        Me.cmdBarcode.TabStop = False
        Me.cmdBarcode.Text = "Barkod"
        Me.tTipJCI.SetToolTip(Me.cmdBarcode, "Štampaj barkod")
        '
        'Line159
        '
        Me.Line159.Dock = System.Windows.Forms.DockStyle.Top
        Me.Line159.ForeColor = System.Drawing.Color.White
        Me.Line159.Horizontalna = True
        Me.Line159.Location = New System.Drawing.Point(0, 58)
        Me.Line159.Name = "Line159"
        Me.Line159.Sirina = 1
        Me.Line159.Size = New System.Drawing.Size(784, 1)
        Me.Line159.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line159.TabIndex = 11
        Me.Line159.TabStop = False
        Me.Line159.Text = "Line159"
        '
        'tlbDeklaracija
        '
        Me.tlbDeklaracija.BackColor = System.Drawing.Color.FromArgb(CType(130, Byte), CType(170, Byte), CType(225, Byte))
        Me.tlbDeklaracija.BackColor2 = System.Drawing.Color.FromArgb(CType(200, Byte), CType(220, Byte), CType(250, Byte))
        Me.tlbDeklaracija.BackgroundImage = CType(resources.GetObject("tlbDeklaracija.BackgroundImage"), System.Drawing.Image)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdSnimi)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdStampaj)
        Me.tlbDeklaracija.Buttons.Add(Me.Separator1)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdKopiraj)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdNaimenovanja)
        Me.tlbDeklaracija.Buttons.Add(Me.Separator2)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdNapomena)
        Me.tlbDeklaracija.Buttons.Add(Me.Separator3)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdDCV)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdCMR)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdEUR)
        Me.tlbDeklaracija.Buttons.Add(Me.Separator4)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdBarcode)
        Me.tlbDeklaracija.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbDeklaracija.Controls.Add(Me.cmdSnimi)
        Me.tlbDeklaracija.Controls.Add(Me.cmdStampaj)
        Me.tlbDeklaracija.Controls.Add(Me.Separator1)
        Me.tlbDeklaracija.Controls.Add(Me.cmdKopiraj)
        Me.tlbDeklaracija.Controls.Add(Me.cmdNaimenovanja)
        Me.tlbDeklaracija.Controls.Add(Me.Separator2)
        Me.tlbDeklaracija.Controls.Add(Me.cmdNapomena)
        Me.tlbDeklaracija.Controls.Add(Me.Separator3)
        Me.tlbDeklaracija.Controls.Add(Me.cmdDCV)
        Me.tlbDeklaracija.Controls.Add(Me.cmdCMR)
        Me.tlbDeklaracija.Controls.Add(Me.cmdEUR)
        Me.tlbDeklaracija.Controls.Add(Me.Separator4)
        Me.tlbDeklaracija.Controls.Add(Me.cmdBarcode)
        Me.cmdSpisakPosiljke = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdSpisakPosiljke.Name = "cmdSpisakPosiljke"
        Me.cmdSpisakPosiljke.Size = New System.Drawing.Size(52, 56)
        Me.cmdSpisakPosiljke.Text = "Spisak"
        Me.tTipJCI.SetToolTip(Me.cmdSpisakPosiljke, "Spisak pošiljke za deklaraciju.")
        Me.cmdBrisiSP = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdBrisiSP.Name = "cmdBrisiSP"
        Me.cmdBrisiSP.Size = New System.Drawing.Size(52, 56)
        Me.cmdBrisiSP.Text = "Briši SP"
        Me.tTipJCI.SetToolTip(Me.cmdBrisiSP, "Obriši spisak pošiljke deklaracije.")
        Me.tlbDeklaracija.Buttons.Add(Me.cmdSpisakPosiljke)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdBrisiSP)
        Me.tlbDeklaracija.Controls.Add(Me.cmdSpisakPosiljke)
        Me.tlbDeklaracija.Controls.Add(Me.cmdBrisiSP)
        Me.tlbDeklaracija.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbDeklaracija.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tlbDeklaracija.Image = CType(resources.GetObject("tlbDeklaracija.Image"), System.Drawing.Image)
        Me.tlbDeklaracija.LineColor = System.Drawing.Color.FromArgb(CType(130, Byte), CType(170, Byte), CType(225, Byte))
        Me.tlbDeklaracija.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbDeklaracija.Location = New System.Drawing.Point(0, 0)
        Me.tlbDeklaracija.Name = "tlbDeklaracija"
        Me.tlbDeklaracija.Size = New System.Drawing.Size(784, 58)
        Me.tlbDeklaracija.TabIndex = 7
        '
        'Separator1
        '
        Me.Separator1.BackColor = System.Drawing.Color.FromArgb(CType(130, Byte), CType(170, Byte), CType(225, Byte))
        Me.Separator1.BackColor2 = System.Drawing.Color.FromArgb(CType(200, Byte), CType(220, Byte), CType(250, Byte))
        Me.Separator1.BorderColor = System.Drawing.Color.LightSlateGray
        Me.Separator1.ClickColor = System.Drawing.Color.Empty
        Me.Separator1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Separator1.DefaulSize = New System.Drawing.Size(52, 56)
        Me.Separator1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Separator1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Separator1.ForeColor2 = System.Drawing.Color.White
        Me.Separator1.HoverColor = System.Drawing.Color.SteelBlue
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
        'cmdNaimenovanja
        '
        Me.cmdNaimenovanja.BackColor = System.Drawing.Color.FromArgb(CType(130, Byte), CType(170, Byte), CType(225, Byte))
        Me.cmdNaimenovanja.BackColor2 = System.Drawing.Color.FromArgb(CType(200, Byte), CType(220, Byte), CType(250, Byte))
        Me.cmdNaimenovanja.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdNaimenovanja.ClickColor = System.Drawing.Color.Empty
        Me.cmdNaimenovanja.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdNaimenovanja.DefaulSize = New System.Drawing.Size(52, 56)
        Me.cmdNaimenovanja.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdNaimenovanja.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdNaimenovanja.ForeColor2 = System.Drawing.Color.White
        Me.cmdNaimenovanja.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdNaimenovanja.Icon = Nothing
        Me.cmdNaimenovanja.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdNaimenovanja.Image = CType(resources.GetObject("cmdNaimenovanja.Image"), System.Drawing.Image)
        Me.cmdNaimenovanja.Location = New System.Drawing.Point(160, 0)
        Me.cmdNaimenovanja.Name = "cmdNaimenovanja"
        Me.cmdNaimenovanja.Pushed = False
        Me.cmdNaimenovanja.Size = New System.Drawing.Size(52, 56)
        Me.cmdNaimenovanja.TabIndex = 12
        Me.cmdNaimenovanja.TabStop = False
        Me.cmdNaimenovanja.Text = "Nimen."
        '
        'Separator2
        '
        Me.Separator2.BackColor = System.Drawing.Color.FromArgb(CType(130, Byte), CType(170, Byte), CType(225, Byte))
        Me.Separator2.BackColor2 = System.Drawing.Color.FromArgb(CType(200, Byte), CType(220, Byte), CType(250, Byte))
        Me.Separator2.BorderColor = System.Drawing.Color.LightSlateGray
        Me.Separator2.ClickColor = System.Drawing.Color.Empty
        Me.Separator2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Separator2.DefaulSize = New System.Drawing.Size(52, 56)
        Me.Separator2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Separator2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Separator2.ForeColor2 = System.Drawing.Color.White
        Me.Separator2.HoverColor = System.Drawing.Color.SteelBlue
        Me.Separator2.Icon = Nothing
        Me.Separator2.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator2.Image = Nothing
        Me.Separator2.Location = New System.Drawing.Point(212, 0)
        Me.Separator2.Name = "Separator2"
        Me.Separator2.Pushed = False
        Me.Separator2.Size = New System.Drawing.Size(4, 56)
        Me.Separator2.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator2.TabIndex = 4
        Me.Separator2.TabStop = False
        '
        'Separator3
        '
        Me.Separator3.BackColor = System.Drawing.Color.FromArgb(CType(130, Byte), CType(170, Byte), CType(225, Byte))
        Me.Separator3.BackColor2 = System.Drawing.Color.FromArgb(CType(200, Byte), CType(220, Byte), CType(250, Byte))
        Me.Separator3.BorderColor = System.Drawing.Color.LightSlateGray
        Me.Separator3.ClickColor = System.Drawing.Color.Empty
        Me.Separator3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Separator3.DefaulSize = New System.Drawing.Size(52, 56)
        Me.Separator3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Separator3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Separator3.ForeColor2 = System.Drawing.Color.White
        Me.Separator3.HoverColor = System.Drawing.Color.SteelBlue
        Me.Separator3.Icon = Nothing
        Me.Separator3.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator3.Image = Nothing
        Me.Separator3.Location = New System.Drawing.Point(268, 0)
        Me.Separator3.Name = "Separator3"
        Me.Separator3.Pushed = False
        Me.Separator3.Size = New System.Drawing.Size(4, 56)
        Me.Separator3.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator3.TabIndex = 6
        Me.Separator3.TabStop = False
        Me.Separator3.Text = "ToolbarButtonEx1"
        '
        'Separator4
        '
        Me.Separator4.BackColor = System.Drawing.Color.FromArgb(CType(130, Byte), CType(170, Byte), CType(225, Byte))
        Me.Separator4.BackColor2 = System.Drawing.Color.FromArgb(CType(200, Byte), CType(220, Byte), CType(250, Byte))
        Me.Separator4.BorderColor = System.Drawing.Color.Empty
        Me.Separator4.ClickColor = System.Drawing.Color.Empty
        Me.Separator4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Separator4.DefaulSize = New System.Drawing.Size(52, 56)
        Me.Separator4.ForeColor2 = System.Drawing.Color.Empty
        Me.Separator4.HoverColor = System.Drawing.Color.Empty
        Me.Separator4.Icon = Nothing
        Me.Separator4.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator4.Image = Nothing
        Me.Separator4.Location = New System.Drawing.Point(428, 0)
        Me.Separator4.Name = "Separator4"
        Me.Separator4.Pushed = False
        Me.Separator4.Size = New System.Drawing.Size(4, 56)
        Me.Separator4.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator4.TabIndex = 13
        Me.Separator4.TabStop = False
        Me.Separator4.Text = "ToolbarButtonEx1"
        '
        'frmJCI
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.AutoScrollMargin = New System.Drawing.Size(0, 4)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(784, 558)
        Me.Controls.Add(Me.pnlOsnova)
        Me.Controls.Add(Me.Line159)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.tlbDeklaracija)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.CadetBlue
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmJCI"
        Me.Text = "JCI"
        Me.pnlJCI.ResumeLayout(False)
        Me.pnlJCI.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.pnlBIS.ResumeLayout(False)
        Me.pnlBIS.PerformLayout()
        Me.pnlOsnova.ResumeLayout(False)
        Me.tlbDeklaracija.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
