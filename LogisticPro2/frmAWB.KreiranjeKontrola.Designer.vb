Partial Class frmAWB
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAWB))
        Me.tlbDeklaracija = New Logistic.Controls.ToolBarEx()
        Me.cmdSnimi = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdKopiraj = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator1 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdStampaj = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator2 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdNapomena = New Logistic.Controls.ToolbarButtonEx()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.lblDuzinaTeksta = New Logistic.Controls.LabelEx()
        Me.lblStatusSnimanja = New Logistic.Controls.LabelEx()
        Me.lblStatusnaPoruka = New Logistic.Controls.LabelEx()
        Me.lblOznakaRubrike = New Logistic.Controls.LabelEx()
        Me.LabelEx1 = New Logistic.Controls.LabelEx()
        Me.pnlOsnova = New System.Windows.Forms.Panel()
        Me.pnlAWB = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.DodatniTekst = New Logistic.Controls.TextBoxEx()
        Me.Line51 = New Logistic.Controls.Line()
        Me.IssuedBy = New Logistic.Controls.TextBoxEx()
        Me.Line50 = New Logistic.Controls.Line()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.AWBNum1 = New Logistic.Controls.TextBoxEx()
        Me.AWBNum2 = New Logistic.Controls.TextBoxEx()
        Me.ShipperR1 = New Logistic.Controls.TextBoxEx()
        Me.Line10 = New Logistic.Controls.Line()
        Me.Line1 = New Logistic.Controls.Line()
        Me.Line2 = New Logistic.Controls.Line()
        Me.ShipperR2 = New Logistic.Controls.TextBoxEx()
        Me.ShipperR3 = New Logistic.Controls.TextBoxEx()
        Me.ShipperR5 = New Logistic.Controls.TextBoxEx()
        Me.ShipperR6 = New Logistic.Controls.TextBoxEx()
        Me.ShipperR4 = New Logistic.Controls.TextBoxEx()
        Me.ConsigneeR5 = New Logistic.Controls.TextBoxEx()
        Me.ConsigneeR2 = New Logistic.Controls.TextBoxEx()
        Me.ConsigneeR3 = New Logistic.Controls.TextBoxEx()
        Me.ConsigneeR6 = New Logistic.Controls.TextBoxEx()
        Me.ConsigneeR4 = New Logistic.Controls.TextBoxEx()
        Me.ConsigneeR1 = New Logistic.Controls.TextBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Line3 = New Logistic.Controls.Line()
        Me.IssuingAgentR2 = New Logistic.Controls.TextBoxEx()
        Me.IATAR1 = New Logistic.Controls.TextBoxEx()
        Me.IssuingAgentR1 = New Logistic.Controls.TextBoxEx()
        Me.Line4 = New Logistic.Controls.Line()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Line5 = New Logistic.Controls.Line()
        Me.AccountNoR1 = New Logistic.Controls.TextBoxEx()
        Me.Line6 = New Logistic.Controls.Line()
        Me.Line7 = New Logistic.Controls.Line()
        Me.Line8 = New Logistic.Controls.Line()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Line9 = New Logistic.Controls.Line()
        Me.AirportR1 = New Logistic.Controls.TextBoxEx()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Line11 = New Logistic.Controls.Line()
        Me.Line12 = New Logistic.Controls.Line()
        Me.Line13 = New Logistic.Controls.Line()
        Me.Line14 = New Logistic.Controls.Line()
        Me.Line15 = New Logistic.Controls.Line()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ToR2 = New Logistic.Controls.TextBoxEx()
        Me.ByR2 = New Logistic.Controls.TextBoxEx()
        Me.ToR3 = New Logistic.Controls.TextBoxEx()
        Me.ByR3 = New Logistic.Controls.TextBoxEx()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Line16 = New Logistic.Controls.Line()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.FirstCarrierR1 = New Logistic.Controls.TextBoxEx()
        Me.ToR1 = New Logistic.Controls.TextBoxEx()
        Me.AirportDestR1 = New Logistic.Controls.TextBoxEx()
        Me.Line17 = New Logistic.Controls.Line()
        Me.ReqFlightR1 = New Logistic.Controls.TextBoxEx()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.AccountInfoR1 = New Logistic.Controls.TextBoxEx()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Line18 = New Logistic.Controls.Line()
        Me.Line19 = New Logistic.Controls.Line()
        Me.CHGSR1 = New Logistic.Controls.TextBoxEx()
        Me.Line20 = New Logistic.Controls.Line()
        Me.Line21 = New Logistic.Controls.Line()
        Me.Line22 = New Logistic.Controls.Line()
        Me.Line23 = New Logistic.Controls.Line()
        Me.ValCarriageR1 = New Logistic.Controls.TextBoxEx()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PPDR1 = New Logistic.Controls.TextBoxEx()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Line24 = New Logistic.Controls.Line()
        Me.CollR1 = New Logistic.Controls.TextBoxEx()
        Me.PPDR2 = New Logistic.Controls.TextBoxEx()
        Me.COLLR2 = New Logistic.Controls.TextBoxEx()
        Me.Line25 = New Logistic.Controls.Line()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ValCustomsR1 = New Logistic.Controls.TextBoxEx()
        Me.CurrencyR1 = New Logistic.Controls.TextBoxEx()
        Me.Line26 = New Logistic.Controls.Line()
        Me.AmountInsurR1 = New Logistic.Controls.TextBoxEx()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.HandlInfoR1 = New Logistic.Controls.TextBoxEx()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Line27 = New Logistic.Controls.Line()
        Me.Line28 = New Logistic.Controls.Line()
        Me.Line29 = New Logistic.Controls.Line()
        Me.Line30 = New Logistic.Controls.Line()
        Me.Line31 = New Logistic.Controls.Line()
        Me.Line32 = New Logistic.Controls.Line()
        Me.Line33 = New Logistic.Controls.Line()
        Me.Line34 = New Logistic.Controls.Line()
        Me.Line35 = New Logistic.Controls.Line()
        Me.Line36 = New Logistic.Controls.Line()
        Me.Line37 = New Logistic.Controls.Line()
        Me.Line38 = New Logistic.Controls.Line()
        Me.KgLbR1 = New Logistic.Controls.TextBoxEx()
        Me.RateClassR1 = New Logistic.Controls.TextBoxEx()
        Me.RCPR1 = New Logistic.Controls.TextBoxEx()
        Me.GrossR1 = New Logistic.Controls.TextBoxEx()
        Me.CommodityR1 = New Logistic.Controls.TextBoxEx()
        Me.ChWeightR1 = New Logistic.Controls.TextBoxEx()
        Me.RateR1 = New Logistic.Controls.TextBoxEx()
        Me.TotalR1 = New Logistic.Controls.TextBoxEx()
        Me.NatQuanGoodsR1 = New Logistic.Controls.TextBoxEx()
        Me.Line39 = New Logistic.Controls.Line()
        Me.GrossR2 = New Logistic.Controls.TextBoxEx()
        Me.RCPR2 = New Logistic.Controls.TextBoxEx()
        Me.TotalR2 = New Logistic.Controls.TextBoxEx()
        Me.Line40 = New Logistic.Controls.Line()
        Me.Line41 = New Logistic.Controls.Line()
        Me.Line42 = New Logistic.Controls.Line()
        Me.Line43 = New Logistic.Controls.Line()
        Me.Line44 = New Logistic.Controls.Line()
        Me.Line45 = New Logistic.Controls.Line()
        Me.Line46 = New Logistic.Controls.Line()
        Me.PrepaidR1 = New Logistic.Controls.TextBoxEx()
        Me.CollectR1 = New Logistic.Controls.TextBoxEx()
        Me.OthChrAgentR2 = New Logistic.Controls.TextBoxEx()
        Me.OthChrAgentR1 = New Logistic.Controls.TextBoxEx()
        Me.OtherChrCarrierR2 = New Logistic.Controls.TextBoxEx()
        Me.OthChrCarrierR1 = New Logistic.Controls.TextBoxEx()
        Me.TotalCollectR1 = New Logistic.Controls.TextBoxEx()
        Me.TotalPrepaidR1 = New Logistic.Controls.TextBoxEx()
        Me.ExecDateR1 = New Logistic.Controls.TextBoxEx()
        Me.Line47 = New Logistic.Controls.Line()
        Me.ExecPlcR1 = New Logistic.Controls.TextBoxEx()
        Me.AWBNum3 = New Logistic.Controls.TextBoxEx()
        Me.SignatureR1 = New Logistic.Controls.TextBoxEx()
        Me.Line48 = New Logistic.Controls.Line()
        Me.SngShipperR1 = New Logistic.Controls.TextBoxEx()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Line49 = New Logistic.Controls.Line()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.OtherChrR1 = New Logistic.Controls.TextBoxEx()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.ReqFlightR2 = New Logistic.Controls.TextBoxEx()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tlbDeklaracija.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlOsnova.SuspendLayout()
        Me.pnlAWB.SuspendLayout()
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
        Me.tlbDeklaracija.Buttons.Add(Me.cmdNapomena)
        Me.tlbDeklaracija.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbDeklaracija.Controls.Add(Me.cmdSnimi)
        Me.tlbDeklaracija.Controls.Add(Me.cmdKopiraj)
        Me.tlbDeklaracija.Controls.Add(Me.Separator1)
        Me.tlbDeklaracija.Controls.Add(Me.cmdStampaj)
        Me.tlbDeklaracija.Controls.Add(Me.Separator2)
        Me.tlbDeklaracija.Controls.Add(Me.cmdNapomena)
        Me.tlbDeklaracija.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbDeklaracija.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tlbDeklaracija.Image = CType(resources.GetObject("tlbDeklaracija.Image"), System.Drawing.Image)
        Me.tlbDeklaracija.LineColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbDeklaracija.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbDeklaracija.Location = New System.Drawing.Point(0, 0)
        Me.tlbDeklaracija.Name = "tlbDeklaracija"
        Me.tlbDeklaracija.Size = New System.Drawing.Size(784, 58)
        Me.tlbDeklaracija.TabIndex = 11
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
        Me.Separator2.TabIndex = 5
        Me.Separator2.TabStop = False
        Me.Separator2.Text = "ToolbarButtonEx1"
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
        Me.cmdNapomena.TabIndex = 4
        Me.cmdNapomena.TabStop = False
        Me.cmdNapomena.Text = "Napom."
        Me.ToolTip1.SetToolTip(Me.cmdNapomena, "Napomena.")
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Panel7.Controls.Add(Me.lblDuzinaTeksta)
        Me.Panel7.Controls.Add(Me.lblStatusSnimanja)
        Me.Panel7.Controls.Add(Me.lblStatusnaPoruka)
        Me.Panel7.Controls.Add(Me.lblOznakaRubrike)
        Me.Panel7.Controls.Add(Me.LabelEx1)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 534)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(784, 24)
        Me.Panel7.TabIndex = 16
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
        Me.lblStatusnaPoruka.Size = New System.Drawing.Size(332, 21)
        Me.lblStatusnaPoruka.TabIndex = 6
        Me.lblStatusnaPoruka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblStatusnaPoruka, "Ponuđena pomo pri popunjvanju rubrike.")
        '
        'lblOznakaRubrike
        '
        Me.lblOznakaRubrike.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOznakaRubrike.BorderColor = System.Drawing.Color.DarkGray
        Me.lblOznakaRubrike.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblOznakaRubrike.Location = New System.Drawing.Point(362, 2)
        Me.lblOznakaRubrike.Name = "lblOznakaRubrike"
        Me.lblOznakaRubrike.Size = New System.Drawing.Size(138, 21)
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
        Me.pnlOsnova.Controls.Add(Me.pnlAWB)
        Me.pnlOsnova.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOsnova.Location = New System.Drawing.Point(0, 58)
        Me.pnlOsnova.Name = "pnlOsnova"
        Me.pnlOsnova.Size = New System.Drawing.Size(784, 476)
        Me.pnlOsnova.TabIndex = 17
        '
        'pnlAWB
        '
        Me.pnlAWB.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.pnlAWB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlAWB.Controls.Add(Me.Label51)
        Me.pnlAWB.Controls.Add(Me.DodatniTekst)
        Me.pnlAWB.Controls.Add(Me.Line51)
        Me.pnlAWB.Controls.Add(Me.IssuedBy)
        Me.pnlAWB.Controls.Add(Me.Line50)
        Me.pnlAWB.Controls.Add(Me.Label25)
        Me.pnlAWB.Controls.Add(Me.Label41)
        Me.pnlAWB.Controls.Add(Me.Label40)
        Me.pnlAWB.Controls.Add(Me.Label35)
        Me.pnlAWB.Controls.Add(Me.Label50)
        Me.pnlAWB.Controls.Add(Me.Label68)
        Me.pnlAWB.Controls.Add(Me.AWBNum1)
        Me.pnlAWB.Controls.Add(Me.AWBNum2)
        Me.pnlAWB.Controls.Add(Me.ShipperR1)
        Me.pnlAWB.Controls.Add(Me.Line10)
        Me.pnlAWB.Controls.Add(Me.Line1)
        Me.pnlAWB.Controls.Add(Me.Line2)
        Me.pnlAWB.Controls.Add(Me.ShipperR2)
        Me.pnlAWB.Controls.Add(Me.ShipperR3)
        Me.pnlAWB.Controls.Add(Me.ShipperR5)
        Me.pnlAWB.Controls.Add(Me.ShipperR6)
        Me.pnlAWB.Controls.Add(Me.ShipperR4)
        Me.pnlAWB.Controls.Add(Me.ConsigneeR5)
        Me.pnlAWB.Controls.Add(Me.ConsigneeR2)
        Me.pnlAWB.Controls.Add(Me.ConsigneeR3)
        Me.pnlAWB.Controls.Add(Me.ConsigneeR6)
        Me.pnlAWB.Controls.Add(Me.ConsigneeR4)
        Me.pnlAWB.Controls.Add(Me.ConsigneeR1)
        Me.pnlAWB.Controls.Add(Me.Label1)
        Me.pnlAWB.Controls.Add(Me.Line3)
        Me.pnlAWB.Controls.Add(Me.IssuingAgentR2)
        Me.pnlAWB.Controls.Add(Me.IATAR1)
        Me.pnlAWB.Controls.Add(Me.IssuingAgentR1)
        Me.pnlAWB.Controls.Add(Me.Line4)
        Me.pnlAWB.Controls.Add(Me.Label2)
        Me.pnlAWB.Controls.Add(Me.Label3)
        Me.pnlAWB.Controls.Add(Me.Line5)
        Me.pnlAWB.Controls.Add(Me.AccountNoR1)
        Me.pnlAWB.Controls.Add(Me.Line6)
        Me.pnlAWB.Controls.Add(Me.Line7)
        Me.pnlAWB.Controls.Add(Me.Line8)
        Me.pnlAWB.Controls.Add(Me.Label4)
        Me.pnlAWB.Controls.Add(Me.Line9)
        Me.pnlAWB.Controls.Add(Me.AirportR1)
        Me.pnlAWB.Controls.Add(Me.Label5)
        Me.pnlAWB.Controls.Add(Me.Line11)
        Me.pnlAWB.Controls.Add(Me.Line12)
        Me.pnlAWB.Controls.Add(Me.Line13)
        Me.pnlAWB.Controls.Add(Me.Line14)
        Me.pnlAWB.Controls.Add(Me.Line15)
        Me.pnlAWB.Controls.Add(Me.Label6)
        Me.pnlAWB.Controls.Add(Me.ToR2)
        Me.pnlAWB.Controls.Add(Me.ByR2)
        Me.pnlAWB.Controls.Add(Me.ToR3)
        Me.pnlAWB.Controls.Add(Me.ByR3)
        Me.pnlAWB.Controls.Add(Me.Label7)
        Me.pnlAWB.Controls.Add(Me.Label8)
        Me.pnlAWB.Controls.Add(Me.Label9)
        Me.pnlAWB.Controls.Add(Me.Line16)
        Me.pnlAWB.Controls.Add(Me.Label10)
        Me.pnlAWB.Controls.Add(Me.Label11)
        Me.pnlAWB.Controls.Add(Me.FirstCarrierR1)
        Me.pnlAWB.Controls.Add(Me.ToR1)
        Me.pnlAWB.Controls.Add(Me.AirportDestR1)
        Me.pnlAWB.Controls.Add(Me.Line17)
        Me.pnlAWB.Controls.Add(Me.ReqFlightR1)
        Me.pnlAWB.Controls.Add(Me.Label12)
        Me.pnlAWB.Controls.Add(Me.AccountInfoR1)
        Me.pnlAWB.Controls.Add(Me.Label13)
        Me.pnlAWB.Controls.Add(Me.Line18)
        Me.pnlAWB.Controls.Add(Me.Line19)
        Me.pnlAWB.Controls.Add(Me.CHGSR1)
        Me.pnlAWB.Controls.Add(Me.Line20)
        Me.pnlAWB.Controls.Add(Me.Line21)
        Me.pnlAWB.Controls.Add(Me.Line22)
        Me.pnlAWB.Controls.Add(Me.Line23)
        Me.pnlAWB.Controls.Add(Me.ValCarriageR1)
        Me.pnlAWB.Controls.Add(Me.Label15)
        Me.pnlAWB.Controls.Add(Me.PPDR1)
        Me.pnlAWB.Controls.Add(Me.Label17)
        Me.pnlAWB.Controls.Add(Me.Line24)
        Me.pnlAWB.Controls.Add(Me.CollR1)
        Me.pnlAWB.Controls.Add(Me.PPDR2)
        Me.pnlAWB.Controls.Add(Me.COLLR2)
        Me.pnlAWB.Controls.Add(Me.Line25)
        Me.pnlAWB.Controls.Add(Me.Label19)
        Me.pnlAWB.Controls.Add(Me.Label20)
        Me.pnlAWB.Controls.Add(Me.Label21)
        Me.pnlAWB.Controls.Add(Me.Label16)
        Me.pnlAWB.Controls.Add(Me.Label18)
        Me.pnlAWB.Controls.Add(Me.Label14)
        Me.pnlAWB.Controls.Add(Me.ValCustomsR1)
        Me.pnlAWB.Controls.Add(Me.CurrencyR1)
        Me.pnlAWB.Controls.Add(Me.Line26)
        Me.pnlAWB.Controls.Add(Me.AmountInsurR1)
        Me.pnlAWB.Controls.Add(Me.Label24)
        Me.pnlAWB.Controls.Add(Me.HandlInfoR1)
        Me.pnlAWB.Controls.Add(Me.Label26)
        Me.pnlAWB.Controls.Add(Me.Line27)
        Me.pnlAWB.Controls.Add(Me.Line28)
        Me.pnlAWB.Controls.Add(Me.Line29)
        Me.pnlAWB.Controls.Add(Me.Line30)
        Me.pnlAWB.Controls.Add(Me.Line31)
        Me.pnlAWB.Controls.Add(Me.Line32)
        Me.pnlAWB.Controls.Add(Me.Line33)
        Me.pnlAWB.Controls.Add(Me.Line34)
        Me.pnlAWB.Controls.Add(Me.Line35)
        Me.pnlAWB.Controls.Add(Me.Line36)
        Me.pnlAWB.Controls.Add(Me.Line37)
        Me.pnlAWB.Controls.Add(Me.Line38)
        Me.pnlAWB.Controls.Add(Me.KgLbR1)
        Me.pnlAWB.Controls.Add(Me.RateClassR1)
        Me.pnlAWB.Controls.Add(Me.RCPR1)
        Me.pnlAWB.Controls.Add(Me.GrossR1)
        Me.pnlAWB.Controls.Add(Me.CommodityR1)
        Me.pnlAWB.Controls.Add(Me.ChWeightR1)
        Me.pnlAWB.Controls.Add(Me.RateR1)
        Me.pnlAWB.Controls.Add(Me.TotalR1)
        Me.pnlAWB.Controls.Add(Me.NatQuanGoodsR1)
        Me.pnlAWB.Controls.Add(Me.Line39)
        Me.pnlAWB.Controls.Add(Me.GrossR2)
        Me.pnlAWB.Controls.Add(Me.RCPR2)
        Me.pnlAWB.Controls.Add(Me.TotalR2)
        Me.pnlAWB.Controls.Add(Me.Line40)
        Me.pnlAWB.Controls.Add(Me.Line41)
        Me.pnlAWB.Controls.Add(Me.Line42)
        Me.pnlAWB.Controls.Add(Me.Line43)
        Me.pnlAWB.Controls.Add(Me.Line44)
        Me.pnlAWB.Controls.Add(Me.Line45)
        Me.pnlAWB.Controls.Add(Me.Line46)
        Me.pnlAWB.Controls.Add(Me.PrepaidR1)
        Me.pnlAWB.Controls.Add(Me.CollectR1)
        Me.pnlAWB.Controls.Add(Me.OthChrAgentR2)
        Me.pnlAWB.Controls.Add(Me.OthChrAgentR1)
        Me.pnlAWB.Controls.Add(Me.OtherChrCarrierR2)
        Me.pnlAWB.Controls.Add(Me.OthChrCarrierR1)
        Me.pnlAWB.Controls.Add(Me.TotalCollectR1)
        Me.pnlAWB.Controls.Add(Me.TotalPrepaidR1)
        Me.pnlAWB.Controls.Add(Me.ExecDateR1)
        Me.pnlAWB.Controls.Add(Me.Line47)
        Me.pnlAWB.Controls.Add(Me.ExecPlcR1)
        Me.pnlAWB.Controls.Add(Me.AWBNum3)
        Me.pnlAWB.Controls.Add(Me.SignatureR1)
        Me.pnlAWB.Controls.Add(Me.Line48)
        Me.pnlAWB.Controls.Add(Me.SngShipperR1)
        Me.pnlAWB.Controls.Add(Me.Label27)
        Me.pnlAWB.Controls.Add(Me.Label28)
        Me.pnlAWB.Controls.Add(Me.Line49)
        Me.pnlAWB.Controls.Add(Me.Label29)
        Me.pnlAWB.Controls.Add(Me.Label30)
        Me.pnlAWB.Controls.Add(Me.Label31)
        Me.pnlAWB.Controls.Add(Me.Label32)
        Me.pnlAWB.Controls.Add(Me.Label33)
        Me.pnlAWB.Controls.Add(Me.Label34)
        Me.pnlAWB.Controls.Add(Me.Label36)
        Me.pnlAWB.Controls.Add(Me.Label37)
        Me.pnlAWB.Controls.Add(Me.Label38)
        Me.pnlAWB.Controls.Add(Me.Label39)
        Me.pnlAWB.Controls.Add(Me.Label42)
        Me.pnlAWB.Controls.Add(Me.Label43)
        Me.pnlAWB.Controls.Add(Me.Label44)
        Me.pnlAWB.Controls.Add(Me.Label45)
        Me.pnlAWB.Controls.Add(Me.Label46)
        Me.pnlAWB.Controls.Add(Me.Label47)
        Me.pnlAWB.Controls.Add(Me.OtherChrR1)
        Me.pnlAWB.Controls.Add(Me.Label48)
        Me.pnlAWB.Controls.Add(Me.Label22)
        Me.pnlAWB.Controls.Add(Me.Label23)
        Me.pnlAWB.Controls.Add(Me.Label49)
        Me.pnlAWB.Controls.Add(Me.ReqFlightR2)
        Me.pnlAWB.Location = New System.Drawing.Point(2, 2)
        Me.pnlAWB.Name = "pnlAWB"
        Me.pnlAWB.Size = New System.Drawing.Size(762, 1500)
        Me.pnlAWB.TabIndex = 0
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label51.Location = New System.Drawing.Point(3, 1026)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(192, 14)
        Me.Label51.TabIndex = 240
        Me.Label51.Text = "Dodatni tekst za opis robe:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DodatniTekst
        '
        Me.DodatniTekst.AcceptsEnter = False
        Me.DodatniTekst.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DodatniTekst.BackColor = System.Drawing.Color.PowderBlue
        Me.DodatniTekst.Blokirano = False
        Me.DodatniTekst.BojaBlokirano = System.Drawing.Color.White
        Me.DodatniTekst.BojaGreska = System.Drawing.Color.Red
        Me.DodatniTekst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DodatniTekst.BrojDecimala = 0
        Me.DodatniTekst.FocusColor = System.Drawing.Color.Khaki
        Me.DodatniTekst.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DodatniTekst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DodatniTekst.Greska = False
        Me.DodatniTekst.Location = New System.Drawing.Point(2, 1044)
        Me.DodatniTekst.MaxLength = 300
        Me.DodatniTekst.Multiline = True
        Me.DodatniTekst.Name = "DodatniTekst"
        Me.DodatniTekst.NumberOnly = False
        Me.DodatniTekst.SelectOnEnter = True
        Me.DodatniTekst.Size = New System.Drawing.Size(756, 140)
        Me.DodatniTekst.TabIndex = 60
        Me.DodatniTekst.TotalnoBlokirano = False
        Me.DodatniTekst.UseFocusColor = True
        '
        'Line51
        '
        Me.Line51.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line51.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line51.Horizontalna = True
        Me.Line51.Location = New System.Drawing.Point(0, 1185)
        Me.Line51.Name = "Line51"
        Me.Line51.Sirina = 1
        Me.Line51.Size = New System.Drawing.Size(762, 1)
        Me.Line51.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line51.TabIndex = 238
        Me.Line51.TabStop = False
        Me.Line51.Text = "Line1"
        '
        'IssuedBy
        '
        Me.IssuedBy.AcceptsEnter = False
        Me.IssuedBy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IssuedBy.BackColor = System.Drawing.Color.PowderBlue
        Me.IssuedBy.Blokirano = False
        Me.IssuedBy.BojaBlokirano = System.Drawing.Color.White
        Me.IssuedBy.BojaGreska = System.Drawing.Color.Red
        Me.IssuedBy.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IssuedBy.BrojDecimala = 0
        Me.IssuedBy.FocusColor = System.Drawing.Color.Khaki
        Me.IssuedBy.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.IssuedBy.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IssuedBy.Greska = False
        Me.IssuedBy.Location = New System.Drawing.Point(453, 122)
        Me.IssuedBy.MaxLength = 100
        Me.IssuedBy.Name = "IssuedBy"
        Me.IssuedBy.NumberOnly = False
        Me.IssuedBy.SelectOnEnter = True
        Me.IssuedBy.Size = New System.Drawing.Size(304, 18)
        Me.IssuedBy.TabIndex = 237
        Me.IssuedBy.TotalnoBlokirano = False
        Me.IssuedBy.UseFocusColor = True
        '
        'Line50
        '
        Me.Line50.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line50.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line50.Horizontalna = True
        Me.Line50.Location = New System.Drawing.Point(0, 35)
        Me.Line50.Name = "Line50"
        Me.Line50.Sirina = 1
        Me.Line50.Size = New System.Drawing.Size(762, 1)
        Me.Line50.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line50.TabIndex = 236
        Me.Line50.TabStop = False
        Me.Line50.Text = "Line50"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.Label25.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label25.Location = New System.Drawing.Point(232, 520)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(114, 16)
        Me.Label25.TabIndex = 235
        Me.Label25.Text = "Requested Flight/Date"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label41.Location = New System.Drawing.Point(43, 1324)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(220, 11)
        Me.Label41.TabIndex = 235
        Me.Label41.Text = "Total Other Charges Due Carrier"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label40.Location = New System.Drawing.Point(43, 1288)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(220, 11)
        Me.Label40.TabIndex = 235
        Me.Label40.Text = "Total Other Charges Due Agent"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label35.Location = New System.Drawing.Point(356, 652)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(14, 32)
        Me.Label35.TabIndex = 235
        Me.Label35.Text = "/"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label50.Location = New System.Drawing.Point(394, 122)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(67, 16)
        Me.Label50.TabIndex = 235
        Me.Label50.Text = "Issued by:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label68.Location = New System.Drawing.Point(2, 36)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(226, 16)
        Me.Label68.TabIndex = 235
        Me.Label68.Text = "Shipper's Name and Address"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AWBNum1
        '
        Me.AWBNum1.AcceptsEnter = False
        Me.AWBNum1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AWBNum1.BackColor = System.Drawing.Color.PowderBlue
        Me.AWBNum1.Blokirano = False
        Me.AWBNum1.BojaBlokirano = System.Drawing.Color.White
        Me.AWBNum1.BojaGreska = System.Drawing.Color.Red
        Me.AWBNum1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AWBNum1.BrojDecimala = 0
        Me.AWBNum1.FocusColor = System.Drawing.Color.Khaki
        Me.AWBNum1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AWBNum1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AWBNum1.Greska = False
        Me.AWBNum1.Location = New System.Drawing.Point(2, 13)
        Me.AWBNum1.MaxLength = 100
        Me.AWBNum1.Name = "AWBNum1"
        Me.AWBNum1.NumberOnly = False
        Me.AWBNum1.SelectOnEnter = True
        Me.AWBNum1.Size = New System.Drawing.Size(213, 18)
        Me.AWBNum1.TabIndex = 1
        Me.AWBNum1.TotalnoBlokirano = False
        Me.AWBNum1.UseFocusColor = True
        '
        'AWBNum2
        '
        Me.AWBNum2.AcceptsEnter = False
        Me.AWBNum2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AWBNum2.BackColor = System.Drawing.Color.PowderBlue
        Me.AWBNum2.Blokirano = False
        Me.AWBNum2.BojaBlokirano = System.Drawing.Color.White
        Me.AWBNum2.BojaGreska = System.Drawing.Color.Red
        Me.AWBNum2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AWBNum2.BrojDecimala = 0
        Me.AWBNum2.FocusColor = System.Drawing.Color.Khaki
        Me.AWBNum2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AWBNum2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AWBNum2.Greska = False
        Me.AWBNum2.Location = New System.Drawing.Point(589, 13)
        Me.AWBNum2.MaxLength = 100
        Me.AWBNum2.Name = "AWBNum2"
        Me.AWBNum2.NumberOnly = False
        Me.AWBNum2.SelectOnEnter = True
        Me.AWBNum2.Size = New System.Drawing.Size(168, 18)
        Me.AWBNum2.TabIndex = 1
        Me.AWBNum2.TotalnoBlokirano = False
        Me.AWBNum2.UseFocusColor = True
        '
        'ShipperR1
        '
        Me.ShipperR1.AcceptsEnter = False
        Me.ShipperR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShipperR1.BackColor = System.Drawing.Color.PowderBlue
        Me.ShipperR1.Blokirano = False
        Me.ShipperR1.BojaBlokirano = System.Drawing.Color.White
        Me.ShipperR1.BojaGreska = System.Drawing.Color.Red
        Me.ShipperR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ShipperR1.BrojDecimala = 0
        Me.ShipperR1.FocusColor = System.Drawing.Color.Khaki
        Me.ShipperR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ShipperR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ShipperR1.Greska = False
        Me.ShipperR1.Location = New System.Drawing.Point(2, 52)
        Me.ShipperR1.MaxLength = 100
        Me.ShipperR1.Name = "ShipperR1"
        Me.ShipperR1.NumberOnly = False
        Me.ShipperR1.SelectOnEnter = True
        Me.ShipperR1.Size = New System.Drawing.Size(380, 18)
        Me.ShipperR1.TabIndex = 1
        Me.ShipperR1.TotalnoBlokirano = False
        Me.ShipperR1.UseFocusColor = True
        '
        'Line10
        '
        Me.Line10.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line10.Horizontalna = False
        Me.Line10.Location = New System.Drawing.Point(386, 0)
        Me.Line10.Name = "Line10"
        Me.Line10.Sirina = 1
        Me.Line10.Size = New System.Drawing.Size(1, 559)
        Me.Line10.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line10.TabIndex = 233
        Me.Line10.TabStop = False
        Me.Line10.Text = "Line1"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(0, 184)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(762, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line1.TabIndex = 231
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 336)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(762, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 231
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'ShipperR2
        '
        Me.ShipperR2.AcceptsEnter = False
        Me.ShipperR2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShipperR2.BackColor = System.Drawing.Color.PowderBlue
        Me.ShipperR2.Blokirano = False
        Me.ShipperR2.BojaBlokirano = System.Drawing.Color.White
        Me.ShipperR2.BojaGreska = System.Drawing.Color.Red
        Me.ShipperR2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ShipperR2.BrojDecimala = 0
        Me.ShipperR2.FocusColor = System.Drawing.Color.Khaki
        Me.ShipperR2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ShipperR2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ShipperR2.Greska = False
        Me.ShipperR2.Location = New System.Drawing.Point(2, 74)
        Me.ShipperR2.MaxLength = 100
        Me.ShipperR2.Name = "ShipperR2"
        Me.ShipperR2.NumberOnly = False
        Me.ShipperR2.SelectOnEnter = True
        Me.ShipperR2.Size = New System.Drawing.Size(380, 18)
        Me.ShipperR2.TabIndex = 2
        Me.ShipperR2.TotalnoBlokirano = False
        Me.ShipperR2.UseFocusColor = True
        '
        'ShipperR3
        '
        Me.ShipperR3.AcceptsEnter = False
        Me.ShipperR3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShipperR3.BackColor = System.Drawing.Color.PowderBlue
        Me.ShipperR3.Blokirano = False
        Me.ShipperR3.BojaBlokirano = System.Drawing.Color.White
        Me.ShipperR3.BojaGreska = System.Drawing.Color.Red
        Me.ShipperR3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ShipperR3.BrojDecimala = 0
        Me.ShipperR3.FocusColor = System.Drawing.Color.Khaki
        Me.ShipperR3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ShipperR3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ShipperR3.Greska = False
        Me.ShipperR3.Location = New System.Drawing.Point(2, 96)
        Me.ShipperR3.MaxLength = 100
        Me.ShipperR3.Name = "ShipperR3"
        Me.ShipperR3.NumberOnly = False
        Me.ShipperR3.SelectOnEnter = True
        Me.ShipperR3.Size = New System.Drawing.Size(380, 18)
        Me.ShipperR3.TabIndex = 3
        Me.ShipperR3.TotalnoBlokirano = False
        Me.ShipperR3.UseFocusColor = True
        '
        'ShipperR5
        '
        Me.ShipperR5.AcceptsEnter = False
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub
End Class
