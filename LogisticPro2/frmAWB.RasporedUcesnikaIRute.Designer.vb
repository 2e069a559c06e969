Partial Public Class frmAWB
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        '
        'ShipperR5
        '
        Me.ShipperR5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShipperR5.BackColor = System.Drawing.Color.PowderBlue
        Me.ShipperR5.Blokirano = False
        Me.ShipperR5.BojaBlokirano = System.Drawing.Color.White
        Me.ShipperR5.BojaGreska = System.Drawing.Color.Red
        Me.ShipperR5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ShipperR5.BrojDecimala = 0
        Me.ShipperR5.FocusColor = System.Drawing.Color.Khaki
        Me.ShipperR5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ShipperR5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ShipperR5.Greska = False
        Me.ShipperR5.Location = New System.Drawing.Point(2, 140)
        Me.ShipperR5.MaxLength = 100
        Me.ShipperR5.Name = "ShipperR5"
        Me.ShipperR5.NumberOnly = False
        Me.ShipperR5.SelectOnEnter = True
        Me.ShipperR5.Size = New System.Drawing.Size(380, 18)
        Me.ShipperR5.TabIndex = 5
        Me.ShipperR5.TotalnoBlokirano = False
        Me.ShipperR5.UseFocusColor = True
        '
        'ShipperR6
        '
        Me.ShipperR6.AcceptsEnter = False
        Me.ShipperR6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShipperR6.BackColor = System.Drawing.Color.PowderBlue
        Me.ShipperR6.Blokirano = False
        Me.ShipperR6.BojaBlokirano = System.Drawing.Color.White
        Me.ShipperR6.BojaGreska = System.Drawing.Color.Red
        Me.ShipperR6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ShipperR6.BrojDecimala = 0
        Me.ShipperR6.FocusColor = System.Drawing.Color.Khaki
        Me.ShipperR6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ShipperR6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ShipperR6.Greska = False
        Me.ShipperR6.Location = New System.Drawing.Point(2, 162)
        Me.ShipperR6.MaxLength = 100
        Me.ShipperR6.Name = "ShipperR6"
        Me.ShipperR6.NumberOnly = False
        Me.ShipperR6.SelectOnEnter = True
        Me.ShipperR6.Size = New System.Drawing.Size(380, 18)
        Me.ShipperR6.TabIndex = 6
        Me.ShipperR6.TotalnoBlokirano = False
        Me.ShipperR6.UseFocusColor = True
        '
        'ShipperR4
        '
        Me.ShipperR4.AcceptsEnter = False
        Me.ShipperR4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShipperR4.BackColor = System.Drawing.Color.PowderBlue
        Me.ShipperR4.Blokirano = False
        Me.ShipperR4.BojaBlokirano = System.Drawing.Color.White
        Me.ShipperR4.BojaGreska = System.Drawing.Color.Red
        Me.ShipperR4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ShipperR4.BrojDecimala = 0
        Me.ShipperR4.FocusColor = System.Drawing.Color.Khaki
        Me.ShipperR4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ShipperR4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ShipperR4.Greska = False
        Me.ShipperR4.Location = New System.Drawing.Point(2, 118)
        Me.ShipperR4.MaxLength = 100
        Me.ShipperR4.Name = "ShipperR4"
        Me.ShipperR4.NumberOnly = False
        Me.ShipperR4.SelectOnEnter = True
        Me.ShipperR4.Size = New System.Drawing.Size(380, 18)
        Me.ShipperR4.TabIndex = 4
        Me.ShipperR4.TotalnoBlokirano = False
        Me.ShipperR4.UseFocusColor = True
        '
        'ConsigneeR5
        '
        Me.ConsigneeR5.AcceptsEnter = False
        Me.ConsigneeR5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConsigneeR5.BackColor = System.Drawing.Color.PowderBlue
        Me.ConsigneeR5.Blokirano = False
        Me.ConsigneeR5.BojaBlokirano = System.Drawing.Color.White
        Me.ConsigneeR5.BojaGreska = System.Drawing.Color.Red
        Me.ConsigneeR5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ConsigneeR5.BrojDecimala = 0
        Me.ConsigneeR5.FocusColor = System.Drawing.Color.Khaki
        Me.ConsigneeR5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ConsigneeR5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConsigneeR5.Greska = False
        Me.ConsigneeR5.Location = New System.Drawing.Point(2, 292)
        Me.ConsigneeR5.MaxLength = 100
        Me.ConsigneeR5.Name = "ConsigneeR5"
        Me.ConsigneeR5.NumberOnly = False
        Me.ConsigneeR5.SelectOnEnter = True
        Me.ConsigneeR5.Size = New System.Drawing.Size(380, 18)
        Me.ConsigneeR5.TabIndex = 13
        Me.ConsigneeR5.TotalnoBlokirano = False
        Me.ConsigneeR5.UseFocusColor = True
        '
        'ConsigneeR2
        '
        Me.ConsigneeR2.AcceptsEnter = False
        Me.ConsigneeR2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConsigneeR2.BackColor = System.Drawing.Color.PowderBlue
        Me.ConsigneeR2.Blokirano = False
        Me.ConsigneeR2.BojaBlokirano = System.Drawing.Color.White
        Me.ConsigneeR2.BojaGreska = System.Drawing.Color.Red
        Me.ConsigneeR2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ConsigneeR2.BrojDecimala = 0
        Me.ConsigneeR2.FocusColor = System.Drawing.Color.Khaki
        Me.ConsigneeR2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ConsigneeR2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConsigneeR2.Greska = False
        Me.ConsigneeR2.Location = New System.Drawing.Point(2, 226)
        Me.ConsigneeR2.MaxLength = 100
        Me.ConsigneeR2.Name = "ConsigneeR2"
        Me.ConsigneeR2.NumberOnly = False
        Me.ConsigneeR2.SelectOnEnter = True
        Me.ConsigneeR2.Size = New System.Drawing.Size(380, 18)
        Me.ConsigneeR2.TabIndex = 10
        Me.ConsigneeR2.TotalnoBlokirano = False
        Me.ConsigneeR2.UseFocusColor = True
        '
        'ConsigneeR3
        '
        Me.ConsigneeR3.AcceptsEnter = False
        Me.ConsigneeR3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConsigneeR3.BackColor = System.Drawing.Color.PowderBlue
        Me.ConsigneeR3.Blokirano = False
        Me.ConsigneeR3.BojaBlokirano = System.Drawing.Color.White
        Me.ConsigneeR3.BojaGreska = System.Drawing.Color.Red
        Me.ConsigneeR3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ConsigneeR3.BrojDecimala = 0
        Me.ConsigneeR3.FocusColor = System.Drawing.Color.Khaki
        Me.ConsigneeR3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ConsigneeR3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConsigneeR3.Greska = False
        Me.ConsigneeR3.Location = New System.Drawing.Point(2, 248)
        Me.ConsigneeR3.MaxLength = 100
        Me.ConsigneeR3.Name = "ConsigneeR3"
        Me.ConsigneeR3.NumberOnly = False
        Me.ConsigneeR3.SelectOnEnter = True
        Me.ConsigneeR3.Size = New System.Drawing.Size(380, 18)
        Me.ConsigneeR3.TabIndex = 11
        Me.ConsigneeR3.TotalnoBlokirano = False
        Me.ConsigneeR3.UseFocusColor = True
        '
        'ConsigneeR6
        '
        Me.ConsigneeR6.AcceptsEnter = False
        Me.ConsigneeR6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConsigneeR6.BackColor = System.Drawing.Color.PowderBlue
        Me.ConsigneeR6.Blokirano = False
        Me.ConsigneeR6.BojaBlokirano = System.Drawing.Color.White
        Me.ConsigneeR6.BojaGreska = System.Drawing.Color.Red
        Me.ConsigneeR6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ConsigneeR6.BrojDecimala = 0
        Me.ConsigneeR6.FocusColor = System.Drawing.Color.Khaki
        Me.ConsigneeR6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ConsigneeR6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConsigneeR6.Greska = False
        Me.ConsigneeR6.Location = New System.Drawing.Point(2, 314)
        Me.ConsigneeR6.MaxLength = 100
        Me.ConsigneeR6.Name = "ConsigneeR6"
        Me.ConsigneeR6.NumberOnly = False
        Me.ConsigneeR6.SelectOnEnter = True
        Me.ConsigneeR6.Size = New System.Drawing.Size(380, 18)
        Me.ConsigneeR6.TabIndex = 14
        Me.ConsigneeR6.TotalnoBlokirano = False
        Me.ConsigneeR6.UseFocusColor = True
        '
        'ConsigneeR4
        '
        Me.ConsigneeR4.AcceptsEnter = False
        Me.ConsigneeR4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConsigneeR4.BackColor = System.Drawing.Color.PowderBlue
        Me.ConsigneeR4.Blokirano = False
        Me.ConsigneeR4.BojaBlokirano = System.Drawing.Color.White
        Me.ConsigneeR4.BojaGreska = System.Drawing.Color.Red
        Me.ConsigneeR4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ConsigneeR4.BrojDecimala = 0
        Me.ConsigneeR4.FocusColor = System.Drawing.Color.Khaki
        Me.ConsigneeR4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ConsigneeR4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConsigneeR4.Greska = False
        Me.ConsigneeR4.Location = New System.Drawing.Point(2, 270)
        Me.ConsigneeR4.MaxLength = 100
        Me.ConsigneeR4.Name = "ConsigneeR4"
        Me.ConsigneeR4.NumberOnly = False
        Me.ConsigneeR4.SelectOnEnter = True
        Me.ConsigneeR4.Size = New System.Drawing.Size(380, 18)
        Me.ConsigneeR4.TabIndex = 12
        Me.ConsigneeR4.TotalnoBlokirano = False
        Me.ConsigneeR4.UseFocusColor = True
        '
        'ConsigneeR1
        '
        Me.ConsigneeR1.AcceptsEnter = False
        Me.ConsigneeR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConsigneeR1.BackColor = System.Drawing.Color.PowderBlue
        Me.ConsigneeR1.Blokirano = False
        Me.ConsigneeR1.BojaBlokirano = System.Drawing.Color.White
        Me.ConsigneeR1.BojaGreska = System.Drawing.Color.Red
        Me.ConsigneeR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ConsigneeR1.BrojDecimala = 0
        Me.ConsigneeR1.FocusColor = System.Drawing.Color.Khaki
        Me.ConsigneeR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ConsigneeR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConsigneeR1.Greska = False
        Me.ConsigneeR1.Location = New System.Drawing.Point(2, 204)
        Me.ConsigneeR1.MaxLength = 100
        Me.ConsigneeR1.Name = "ConsigneeR1"
        Me.ConsigneeR1.NumberOnly = False
        Me.ConsigneeR1.SelectOnEnter = True
        Me.ConsigneeR1.Size = New System.Drawing.Size(380, 18)
        Me.ConsigneeR1.TabIndex = 9
        Me.ConsigneeR1.TotalnoBlokirano = False
        Me.ConsigneeR1.UseFocusColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(2, 188)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(226, 16)
        Me.Label1.TabIndex = 235
        Me.Label1.Text = "Consignee's Name and Address"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 439)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(762, 1)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 231
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'IssuingAgentR2
        '
        Me.IssuingAgentR2.AcceptsEnter = False
        Me.IssuingAgentR2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IssuingAgentR2.BackColor = System.Drawing.Color.PowderBlue
        Me.IssuingAgentR2.Blokirano = False
        Me.IssuingAgentR2.BojaBlokirano = System.Drawing.Color.White
        Me.IssuingAgentR2.BojaGreska = System.Drawing.Color.Red
        Me.IssuingAgentR2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IssuingAgentR2.BrojDecimala = 0
        Me.IssuingAgentR2.FocusColor = System.Drawing.Color.Khaki
        Me.IssuingAgentR2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.IssuingAgentR2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IssuingAgentR2.Greska = False
        Me.IssuingAgentR2.Location = New System.Drawing.Point(2, 381)
        Me.IssuingAgentR2.MaxLength = 100
        Me.IssuingAgentR2.Name = "IssuingAgentR2"
        Me.IssuingAgentR2.NumberOnly = False
        Me.IssuingAgentR2.SelectOnEnter = True
        Me.IssuingAgentR2.Size = New System.Drawing.Size(380, 18)
        Me.IssuingAgentR2.TabIndex = 17
        Me.IssuingAgentR2.TotalnoBlokirano = False
        Me.IssuingAgentR2.UseFocusColor = True
        '
        'IATAR1
        '
        Me.IATAR1.AcceptsEnter = False
        Me.IATAR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IATAR1.BackColor = System.Drawing.Color.PowderBlue
        Me.IATAR1.Blokirano = False
        Me.IATAR1.BojaBlokirano = System.Drawing.Color.White
        Me.IATAR1.BojaGreska = System.Drawing.Color.Red
        Me.IATAR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IATAR1.BrojDecimala = 0
        Me.IATAR1.FocusColor = System.Drawing.Color.Khaki
        Me.IATAR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.IATAR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IATAR1.Greska = False
        Me.IATAR1.Location = New System.Drawing.Point(2, 417)
        Me.IATAR1.MaxLength = 60
        Me.IATAR1.Name = "IATAR1"
        Me.IATAR1.NumberOnly = False
        Me.IATAR1.SelectOnEnter = True
        Me.IATAR1.Size = New System.Drawing.Size(188, 18)
        Me.IATAR1.TabIndex = 19
        Me.IATAR1.TotalnoBlokirano = False
        Me.IATAR1.UseFocusColor = True
        '
        'IssuingAgentR1
        '
        Me.IssuingAgentR1.AcceptsEnter = False
        Me.IssuingAgentR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IssuingAgentR1.BackColor = System.Drawing.Color.PowderBlue
        Me.IssuingAgentR1.Blokirano = False
        Me.IssuingAgentR1.BojaBlokirano = System.Drawing.Color.White
        Me.IssuingAgentR1.BojaGreska = System.Drawing.Color.Red
        Me.IssuingAgentR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IssuingAgentR1.BrojDecimala = 0
        Me.IssuingAgentR1.FocusColor = System.Drawing.Color.Khaki
        Me.IssuingAgentR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.IssuingAgentR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IssuingAgentR1.Greska = False
        Me.IssuingAgentR1.Location = New System.Drawing.Point(2, 359)
        Me.IssuingAgentR1.MaxLength = 100
        Me.IssuingAgentR1.Name = "IssuingAgentR1"
        Me.IssuingAgentR1.NumberOnly = False
        Me.IssuingAgentR1.SelectOnEnter = True
        Me.IssuingAgentR1.Size = New System.Drawing.Size(380, 18)
        Me.IssuingAgentR1.TabIndex = 16
        Me.IssuingAgentR1.TotalnoBlokirano = False
        Me.IssuingAgentR1.UseFocusColor = True
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line4.Horizontalna = True
        Me.Line4.Location = New System.Drawing.Point(0, 401)
        Me.Line4.Name = "Line4"
        Me.Line4.Sirina = 1
        Me.Line4.Size = New System.Drawing.Size(386, 1)
        Me.Line4.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line4.TabIndex = 231
        Me.Line4.TabStop = False
        Me.Line4.Text = "Line1"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label2.Location = New System.Drawing.Point(2, 343)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(234, 16)
        Me.Label2.TabIndex = 235
        Me.Label2.Text = "Issuing Carrier's Agent Name and City"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label3.Location = New System.Drawing.Point(2, 403)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 16)
        Me.Label3.TabIndex = 235
        Me.Label3.Text = "Agent's IATA Code"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line5
        '
        Me.Line5.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line5.Horizontalna = False
        Me.Line5.Location = New System.Drawing.Point(194, 401)
        Me.Line5.Name = "Line5"
        Me.Line5.Sirina = 1
        Me.Line5.Size = New System.Drawing.Size(1, 38)
        Me.Line5.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line5.TabIndex = 233
        Me.Line5.TabStop = False
        Me.Line5.Text = "Line1"
        '
        'AccountNoR1
        '
        Me.AccountNoR1.AcceptsEnter = False
        Me.AccountNoR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AccountNoR1.BackColor = System.Drawing.Color.PowderBlue
        Me.AccountNoR1.Blokirano = False
        Me.AccountNoR1.BojaBlokirano = System.Drawing.Color.White
        Me.AccountNoR1.BojaGreska = System.Drawing.Color.Red
        Me.AccountNoR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AccountNoR1.BrojDecimala = 0
        Me.AccountNoR1.FocusColor = System.Drawing.Color.Khaki
        Me.AccountNoR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AccountNoR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AccountNoR1.Greska = False
        Me.AccountNoR1.Location = New System.Drawing.Point(196, 417)
        Me.AccountNoR1.MaxLength = 60
        Me.AccountNoR1.Name = "AccountNoR1"
        Me.AccountNoR1.NumberOnly = False
        Me.AccountNoR1.SelectOnEnter = True
        Me.AccountNoR1.Size = New System.Drawing.Size(186, 18)
        Me.AccountNoR1.TabIndex = 20
        Me.AccountNoR1.TotalnoBlokirano = False
        Me.AccountNoR1.UseFocusColor = True
        '
        'Line6
        '
        Me.Line6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line6.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line6.Horizontalna = True
        Me.Line6.Location = New System.Drawing.Point(0, 479)
        Me.Line6.Name = "Line6"
        Me.Line6.Sirina = 1
        Me.Line6.Size = New System.Drawing.Size(762, 1)
        Me.Line6.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line6.TabIndex = 231
        Me.Line6.TabStop = False
        Me.Line6.Text = "Line1"
        '
        'Line7
        '
        Me.Line7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line7.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line7.Horizontalna = True
        Me.Line7.Location = New System.Drawing.Point(0, 519)
        Me.Line7.Name = "Line7"
        Me.Line7.Sirina = 1
        Me.Line7.Size = New System.Drawing.Size(762, 1)
        Me.Line7.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line7.TabIndex = 231
        Me.Line7.TabStop = False
        Me.Line7.Text = "Line1"
        '
        'Line8
        '
        Me.Line8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line8.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line8.Horizontalna = True
        Me.Line8.Location = New System.Drawing.Point(0, 559)
        Me.Line8.Name = "Line8"
        Me.Line8.Sirina = 1
        Me.Line8.Size = New System.Drawing.Size(762, 1)
        Me.Line8.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line8.TabIndex = 231
        Me.Line8.TabStop = False
        Me.Line8.Text = "Line1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label4.Location = New System.Drawing.Point(196, 403)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(126, 16)
        Me.Label4.TabIndex = 235
        Me.Label4.Text = "Account No."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line9
        '
        Me.Line9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line9.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line9.Horizontalna = True
        Me.Line9.Location = New System.Drawing.Point(0, 645)
        Me.Line9.Name = "Line9"
        Me.Line9.Sirina = 1
        Me.Line9.Size = New System.Drawing.Size(762, 1)
        Me.Line9.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line9.TabIndex = 231
        Me.Line9.TabStop = False
        Me.Line9.Text = "Line1"
        '
        'AirportR1
        '
        Me.AirportR1.AcceptsEnter = False
        Me.AirportR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AirportR1.BackColor = System.Drawing.Color.PowderBlue
        Me.AirportR1.Blokirano = False
        Me.AirportR1.BojaBlokirano = System.Drawing.Color.White
        Me.AirportR1.BojaGreska = System.Drawing.Color.Red
        Me.AirportR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AirportR1.BrojDecimala = 0
        Me.AirportR1.FocusColor = System.Drawing.Color.Khaki
        Me.AirportR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AirportR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AirportR1.Greska = False
        Me.AirportR1.Location = New System.Drawing.Point(2, 457)
        Me.AirportR1.MaxLength = 100
        Me.AirportR1.Name = "AirportR1"
        Me.AirportR1.NumberOnly = False
        Me.AirportR1.SelectOnEnter = True
        Me.AirportR1.Size = New System.Drawing.Size(380, 18)
        Me.AirportR1.TabIndex = 24
        Me.AirportR1.TotalnoBlokirano = False
        Me.AirportR1.UseFocusColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label5.Location = New System.Drawing.Point(2, 441)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(352, 16)
        Me.Label5.TabIndex = 235
        Me.Label5.Text = "Airport of Departure (Addr. of First Carrier) and Requested Routing"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line11
        '
        Me.Line11.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line11.Horizontalna = False
        Me.Line11.Location = New System.Drawing.Point(266, 479)
        Me.Line11.Name = "Line11"
        Me.Line11.Sirina = 1
        Me.Line11.Size = New System.Drawing.Size(1, 40)
        Me.Line11.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line11.TabIndex = 233
        Me.Line11.TabStop = False
        Me.Line11.Text = "Line1"
        '
        'Line12
        '
        Me.Line12.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line12.Horizontalna = False
        Me.Line12.Location = New System.Drawing.Point(306, 479)
        Me.Line12.Name = "Line12"
        Me.Line12.Sirina = 1
        Me.Line12.Size = New System.Drawing.Size(1, 40)
        Me.Line12.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line12.TabIndex = 233
        Me.Line12.TabStop = False
        Me.Line12.Text = "Line1"
        '
        'Line13
        '
        Me.Line13.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line13.Horizontalna = False
        Me.Line13.Location = New System.Drawing.Point(346, 479)
        Me.Line13.Name = "Line13"
        Me.Line13.Sirina = 1
        Me.Line13.Size = New System.Drawing.Size(1, 40)
        Me.Line13.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line13.TabIndex = 233
        Me.Line13.TabStop = False
        Me.Line13.Text = "Line1"
        '
        'Line14
        '
        Me.Line14.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line14.Horizontalna = False
        Me.Line14.Location = New System.Drawing.Point(226, 479)
        Me.Line14.Name = "Line14"
        Me.Line14.Sirina = 1
        Me.Line14.Size = New System.Drawing.Size(1, 40)
        Me.Line14.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line14.TabIndex = 233
        Me.Line14.TabStop = False
        Me.Line14.Text = "Line1"
        '
        'Line15
        '
        Me.Line15.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line15.Horizontalna = False
        Me.Line15.Location = New System.Drawing.Point(190, 519)
        Me.Line15.Name = "Line15"
        Me.Line15.Sirina = 1
        Me.Line15.Size = New System.Drawing.Size(1, 40)
        Me.Line15.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line15.TabIndex = 233
        Me.Line15.TabStop = False
        Me.Line15.Text = "Line1"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label6.Location = New System.Drawing.Point(226, 481)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 14)
        Me.Label6.TabIndex = 235
        Me.Label6.Text = "To"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToR2
        '
        Me.ToR2.AcceptsEnter = False
        Me.ToR2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToR2.BackColor = System.Drawing.Color.PowderBlue
        Me.ToR2.Blokirano = False
        Me.ToR2.BojaBlokirano = System.Drawing.Color.White
        Me.ToR2.BojaGreska = System.Drawing.Color.Red
        Me.ToR2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ToR2.BrojDecimala = 0
        Me.ToR2.FocusColor = System.Drawing.Color.Khaki
        Me.ToR2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToR2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ToR2.Greska = False
        Me.ToR2.Location = New System.Drawing.Point(228, 497)
        Me.ToR2.MaxLength = 3
        Me.ToR2.Name = "ToR2"
        Me.ToR2.NumberOnly = False
        Me.ToR2.SelectOnEnter = True
        Me.ToR2.Size = New System.Drawing.Size(34, 18)
        Me.ToR2.TabIndex = 29
        Me.ToR2.TotalnoBlokirano = False
        Me.ToR2.UseFocusColor = True
        '
        'ByR2
        '
        Me.ByR2.AcceptsEnter = False
        Me.ByR2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ByR2.BackColor = System.Drawing.Color.PowderBlue
        Me.ByR2.Blokirano = False
        Me.ByR2.BojaBlokirano = System.Drawing.Color.White
        Me.ByR2.BojaGreska = System.Drawing.Color.Red
        Me.ByR2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ByR2.BrojDecimala = 0
        Me.ByR2.FocusColor = System.Drawing.Color.Khaki
        Me.ByR2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ByR2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ByR2.Greska = False
        Me.ByR2.Location = New System.Drawing.Point(268, 497)
        Me.ByR2.MaxLength = 5
        Me.ByR2.Name = "ByR2"
        Me.ByR2.NumberOnly = False
        Me.ByR2.SelectOnEnter = True
        Me.ByR2.Size = New System.Drawing.Size(34, 18)
        Me.ByR2.TabIndex = 30
        Me.ByR2.TotalnoBlokirano = False
        Me.ByR2.UseFocusColor = True
        '
        'ToR3
        '
        Me.ToR3.AcceptsEnter = False
        Me.ToR3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToR3.BackColor = System.Drawing.Color.PowderBlue
        Me.ToR3.Blokirano = False
        Me.ToR3.BojaBlokirano = System.Drawing.Color.White
        Me.ToR3.BojaGreska = System.Drawing.Color.Red
        Me.ToR3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ToR3.BrojDecimala = 0
        Me.ToR3.FocusColor = System.Drawing.Color.Khaki
        Me.ToR3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToR3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ToR3.Greska = False
        Me.ToR3.Location = New System.Drawing.Point(308, 497)
        Me.ToR3.MaxLength = 3
        Me.ToR3.Name = "ToR3"
        Me.ToR3.NumberOnly = False
        Me.ToR3.SelectOnEnter = True
        Me.ToR3.Size = New System.Drawing.Size(34, 18)
        Me.ToR3.TabIndex = 31
        Me.ToR3.TotalnoBlokirano = False
        Me.ToR3.UseFocusColor = True
        '
        'ByR3
        '
        Me.ByR3.AcceptsEnter = False
        Me.ByR3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ByR3.BackColor = System.Drawing.Color.PowderBlue
        Me.ByR3.Blokirano = False
        Me.ByR3.BojaBlokirano = System.Drawing.Color.White
        Me.ByR3.BojaGreska = System.Drawing.Color.Red
        Me.ByR3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ByR3.BrojDecimala = 0
        Me.ByR3.FocusColor = System.Drawing.Color.Khaki
        Me.ByR3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ByR3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ByR3.Greska = False
        Me.ByR3.Location = New System.Drawing.Point(348, 497)
        Me.ByR3.MaxLength = 5
        Me.ByR3.Name = "ByR3"
        Me.ByR3.NumberOnly = False
        Me.ByR3.SelectOnEnter = True
        Me.ByR3.Size = New System.Drawing.Size(34, 18)
        Me.ByR3.TabIndex = 32
        Me.ByR3.TotalnoBlokirano = False
        Me.ByR3.UseFocusColor = True
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label7.Location = New System.Drawing.Point(268, 481)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 14)
        Me.Label7.TabIndex = 235
        Me.Label7.Text = "By"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label8.Location = New System.Drawing.Point(308, 481)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 14)
        Me.Label8.TabIndex = 235
        Me.Label8.Text = "To"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label9.Location = New System.Drawing.Point(348, 481)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 14)
        Me.Label9.TabIndex = 235
        Me.Label9.Text = "By"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line16
        '
        Me.Line16.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line16.Horizontalna = False
        Me.Line16.Location = New System.Drawing.Point(40, 479)
        Me.Line16.Name = "Line16"
        Me.Line16.Sirina = 1
        Me.Line16.Size = New System.Drawing.Size(1, 40)
        Me.Line16.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line16.TabIndex = 233
        Me.Line16.TabStop = False
        Me.Line16.Text = "Line1"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label10.Location = New System.Drawing.Point(0, 481)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 14)
        Me.Label10.TabIndex = 235
        Me.Label10.Text = "To"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label11.Location = New System.Drawing.Point(42, 481)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(126, 16)
        Me.Label11.TabIndex = 235
        Me.Label11.Text = "By First Carrier"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FirstCarrierR1
        '
        Me.FirstCarrierR1.AcceptsEnter = False
        Me.FirstCarrierR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FirstCarrierR1.BackColor = System.Drawing.Color.PowderBlue
        Me.FirstCarrierR1.Blokirano = False
        Me.FirstCarrierR1.BojaBlokirano = System.Drawing.Color.White
        Me.FirstCarrierR1.BojaGreska = System.Drawing.Color.Red
        Me.FirstCarrierR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FirstCarrierR1.BrojDecimala = 0
        Me.FirstCarrierR1.FocusColor = System.Drawing.Color.Khaki
        Me.FirstCarrierR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FirstCarrierR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FirstCarrierR1.Greska = False
        Me.FirstCarrierR1.Location = New System.Drawing.Point(40, 497)
        Me.FirstCarrierR1.MaxLength = 40
        Me.FirstCarrierR1.Name = "FirstCarrierR1"
        Me.FirstCarrierR1.NumberOnly = False
        Me.FirstCarrierR1.SelectOnEnter = True
        Me.FirstCarrierR1.Size = New System.Drawing.Size(182, 18)
        Me.FirstCarrierR1.TabIndex = 28
        Me.FirstCarrierR1.TotalnoBlokirano = False
        Me.FirstCarrierR1.UseFocusColor = True
        '
        'ToR1
        '
        Me.ToR1.AcceptsEnter = False
        Me.ToR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToR1.BackColor = System.Drawing.Color.PowderBlue
        Me.ToR1.Blokirano = False
        Me.ToR1.BojaBlokirano = System.Drawing.Color.White
        Me.ToR1.BojaGreska = System.Drawing.Color.Red
        Me.ToR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ToR1.BrojDecimala = 0
        Me.ToR1.FocusColor = System.Drawing.Color.Khaki
        Me.ToR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ToR1.Greska = False
        Me.ToR1.Location = New System.Drawing.Point(2, 497)
        Me.ToR1.MaxLength = 3
        Me.ToR1.Name = "ToR1"
        Me.ToR1.NumberOnly = False
        Me.ToR1.SelectOnEnter = True
        Me.ToR1.Size = New System.Drawing.Size(34, 18)
        Me.ToR1.TabIndex = 27
        Me.ToR1.TotalnoBlokirano = False
        Me.ToR1.UseFocusColor = True
        '
        'AirportDestR1
        '
        Me.AirportDestR1.AcceptsEnter = False
        Me.AirportDestR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AirportDestR1.BackColor = System.Drawing.Color.PowderBlue
        Me.AirportDestR1.Blokirano = False
        Me.AirportDestR1.BojaBlokirano = System.Drawing.Color.White
        Me.AirportDestR1.BojaGreska = System.Drawing.Color.Red
        Me.AirportDestR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AirportDestR1.BrojDecimala = 0
        Me.AirportDestR1.FocusColor = System.Drawing.Color.Khaki
        Me.AirportDestR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AirportDestR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AirportDestR1.Greska = False
        Me.AirportDestR1.Location = New System.Drawing.Point(2, 537)
        Me.AirportDestR1.MaxLength = 50
        Me.AirportDestR1.Name = "AirportDestR1"
        Me.AirportDestR1.NumberOnly = False
        Me.AirportDestR1.SelectOnEnter = True
        Me.AirportDestR1.Size = New System.Drawing.Size(184, 18)
        Me.AirportDestR1.TabIndex = 41
        Me.AirportDestR1.TotalnoBlokirano = False
        Me.AirportDestR1.UseFocusColor = True
        '
        'Line17
        '
        Me.Line17.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line17.Horizontalna = False
        Me.Line17.Location = New System.Drawing.Point(284, 519)
        Me.Line17.Name = "Line17"
        Me.Line17.Sirina = 1
        Me.Line17.Size = New System.Drawing.Size(1, 40)
        Me.Line17.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line17.TabIndex = 233
        Me.Line17.TabStop = False
        Me.Line17.Text = "Line1"
        '
        'ReqFlightR1
        '
        Me.ReqFlightR1.AcceptsEnter = False
        Me.ReqFlightR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReqFlightR1.BackColor = System.Drawing.Color.PowderBlue
        Me.ReqFlightR1.Blokirano = False
        Me.ReqFlightR1.BojaBlokirano = System.Drawing.Color.White
        Me.ReqFlightR1.BojaGreska = System.Drawing.Color.Red
        Me.ReqFlightR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReqFlightR1.BrojDecimala = 0
        Me.ReqFlightR1.FocusColor = System.Drawing.Color.Khaki
        Me.ReqFlightR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ReqFlightR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ReqFlightR1.Greska = False
        Me.ReqFlightR1.Location = New System.Drawing.Point(192, 537)
        Me.ReqFlightR1.MaxLength = 30
        Me.ReqFlightR1.Name = "ReqFlightR1"
        Me.ReqFlightR1.NumberOnly = False
        Me.ReqFlightR1.SelectOnEnter = True
        Me.ReqFlightR1.Size = New System.Drawing.Size(90, 18)
        Me.ReqFlightR1.TabIndex = 43
        Me.ReqFlightR1.TotalnoBlokirano = False
        Me.ReqFlightR1.UseFocusColor = True
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label12.Location = New System.Drawing.Point(0, 521)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(190, 16)
        Me.Label12.TabIndex = 235
        Me.Label12.Text = "Airport of Destination"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AccountInfoR1
        '
        Me.AccountInfoR1.AcceptsEnter = False
        Me.AccountInfoR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AccountInfoR1.BackColor = System.Drawing.Color.PowderBlue
        Me.AccountInfoR1.Blokirano = False
        Me.AccountInfoR1.BojaBlokirano = System.Drawing.Color.White
        Me.AccountInfoR1.BojaGreska = System.Drawing.Color.Red
        Me.AccountInfoR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AccountInfoR1.BrojDecimala = 0
        Me.AccountInfoR1.FocusColor = System.Drawing.Color.Khaki
        Me.AccountInfoR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AccountInfoR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AccountInfoR1.Greska = False
        Me.AccountInfoR1.Location = New System.Drawing.Point(388, 359)
        Me.AccountInfoR1.MaxLength = 200
        Me.AccountInfoR1.Multiline = True
        Me.AccountInfoR1.Name = "AccountInfoR1"
        Me.AccountInfoR1.NumberOnly = False
        Me.AccountInfoR1.SelectOnEnter = True
        Me.AccountInfoR1.Size = New System.Drawing.Size(370, 78)
        Me.AccountInfoR1.TabIndex = 22
        Me.AccountInfoR1.TotalnoBlokirano = False
        Me.AccountInfoR1.UseFocusColor = True
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label13.Location = New System.Drawing.Point(388, 343)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(144, 16)
        Me.Label13.TabIndex = 235
        Me.Label13.Text = "Accounting Information"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line18
        '
        Me.Line18.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line18.Horizontalna = False
        Me.Line18.Location = New System.Drawing.Point(542, 439)
        Me.Line18.Name = "Line18"
        Me.Line18.Sirina = 1
        Me.Line18.Size = New System.Drawing.Size(1, 80)
        Me.Line18.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line18.TabIndex = 233
        Me.Line18.TabStop = False
        Me.Line18.Text = "Line1"
        '
        'Line19
        '
        Me.Line19.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line19.Horizontalna = False
        Me.Line19.Location = New System.Drawing.Point(644, 439)
        Me.Line19.Name = "Line19"
        Me.Line19.Sirina = 1
        Me.Line19.Size = New System.Drawing.Size(1, 80)
        Me.Line19.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line19.TabIndex = 233
        Me.Line19.TabStop = False
        Me.Line19.Text = "Line1"
        '
        'CHGSR1
        '
        Me.CHGSR1.AcceptsEnter = False
        Me.CHGSR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CHGSR1.BackColor = System.Drawing.Color.PowderBlue
        Me.CHGSR1.Blokirano = False
        Me.CHGSR1.BojaBlokirano = System.Drawing.Color.White
        Me.CHGSR1.BojaGreska = System.Drawing.Color.Red
        Me.CHGSR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CHGSR1.BrojDecimala = 0
        Me.CHGSR1.FocusColor = System.Drawing.Color.Khaki
        Me.CHGSR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CHGSR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CHGSR1.Greska = False
        Me.CHGSR1.Location = New System.Drawing.Point(426, 503)
        Me.CHGSR1.MaxLength = 1
        Me.CHGSR1.Name = "CHGSR1"
        Me.CHGSR1.NumberOnly = False
        Me.CHGSR1.SelectOnEnter = True
        Me.CHGSR1.Size = New System.Drawing.Size(20, 18)
        Me.CHGSR1.TabIndex = 34
        Me.CHGSR1.TotalnoBlokirano = False
        Me.CHGSR1.UseFocusColor = True
        '
        'Line20
        '
        Me.Line20.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line20.Horizontalna = False
        Me.Line20.Location = New System.Drawing.Point(496, 479)
        Me.Line20.Name = "Line20"
        Me.Line20.Sirina = 1
        Me.Line20.Size = New System.Drawing.Size(1, 40)
        Me.Line20.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line20.TabIndex = 233
        Me.Line20.TabStop = False
        Me.Line20.Text = "Line1"
        '
        'Line21
        '
        Me.Line21.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line21.Horizontalna = False
        Me.Line21.Location = New System.Drawing.Point(450, 479)
        Me.Line21.Name = "Line21"
        Me.Line21.Sirina = 1
        Me.Line21.Size = New System.Drawing.Size(1, 40)
        Me.Line21.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line21.TabIndex = 233
        Me.Line21.TabStop = False
        Me.Line21.Text = "Line1"
        '
        'Line22
        '
        Me.Line22.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line22.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line22.Horizontalna = True
        Me.Line22.Location = New System.Drawing.Point(450, 491)
        Me.Line22.Name = "Line22"
        Me.Line22.Sirina = 1
        Me.Line22.Size = New System.Drawing.Size(92, 1)
        Me.Line22.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line22.TabIndex = 231
        Me.Line22.TabStop = False
        Me.Line22.Text = "Line1"
        '
        'Line23
        '
        Me.Line23.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line23.Horizontalna = False
        Me.Line23.Location = New System.Drawing.Point(424, 479)
        Me.Line23.Name = "Line23"
        Me.Line23.Sirina = 1
        Me.Line23.Size = New System.Drawing.Size(1, 40)
        Me.Line23.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line23.TabIndex = 233

    End Sub

End Class
