Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'R26P1
        '
        Me.R26P1.BojaGreska = System.Drawing.Color.Red
        Me.R26P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R26P1.BrojDecimala = 0
        Me.R26P1.FocusColor = System.Drawing.Color.Khaki
        Me.R26P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R26P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R26P1.Greska = False
        Me.R26P1.Location = New System.Drawing.Point(90, 424)
        Me.R26P1.MaxLength = 2
        Me.R26P1.Name = "R26P1"
        Me.R26P1.NumberOnly = False
        Me.R26P1.SelectOnEnter = True
        Me.R26P1.Size = New System.Drawing.Size(30, 18)
        Me.R26P1.TabIndex = 63
        Me.R26P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R26P1.TotalnoBlokirano = False
        Me.R26P1.UseFocusColor = True
        '
        'R25P1
        '
        Me.R25P1.AcceptsEnter = False
        Me.R25P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R25P1.Blokirano = False
        Me.R25P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R25P1.BojaGreska = System.Drawing.Color.Red
        Me.R25P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R25P1.BrojDecimala = 0
        Me.R25P1.FocusColor = System.Drawing.Color.Khaki
        Me.R25P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R25P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R25P1.Greska = False
        Me.R25P1.Location = New System.Drawing.Point(2, 424)
        Me.R25P1.MaxLength = 2
        Me.R25P1.Name = "R25P1"
        Me.R25P1.NumberOnly = False
        Me.R25P1.SelectOnEnter = True
        Me.R25P1.Size = New System.Drawing.Size(30, 18)
        Me.R25P1.TabIndex = 62
        Me.R25P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R25P1.TotalnoBlokirano = False
        Me.R25P1.UseFocusColor = True
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label85.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label85.Location = New System.Drawing.Point(34, 420)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(54, 12)
        Me.Label85.TabIndex = 373
        Me.Label85.Text = "na granici"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label86.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label86.Location = New System.Drawing.Point(120, 420)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(58, 12)
        Me.Label86.TabIndex = 372
        Me.Label86.Text = "saobraaja"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label28.Location = New System.Drawing.Point(4, 372)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(320, 12)
        Me.Label28.TabIndex = 369
        Me.Label28.Text = "21 Ident. i nac. aktivn. prevozn. sredstva koje prelazi granicu"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R21P3
        '
        Me.R21P3.AcceptsEnter = False
        Me.R21P3.BackColor = System.Drawing.Color.PowderBlue
        Me.R21P3.Blokirano = False
        Me.R21P3.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R21P3.BojaGreska = System.Drawing.Color.Red
        Me.R21P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R21P3.BrojDecimala = 0
        Me.R21P3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R21P3.FocusColor = System.Drawing.Color.Khaki
        Me.R21P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R21P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R21P3.Greska = False
        Me.R21P3.Location = New System.Drawing.Point(332, 386)
        Me.R21P3.MaxLength = 2
        Me.R21P3.Name = "R21P3"
        Me.R21P3.NumberOnly = False
        Me.R21P3.SelectOnEnter = True
        Me.R21P3.Size = New System.Drawing.Size(50, 18)
        Me.R21P3.TabIndex = 56
        Me.R21P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R21P3.TotalnoBlokirano = False
        Me.R21P3.UseFocusColor = True
        '
        'R21P1
        '
        Me.R21P1.AcceptsEnter = False
        Me.R21P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R21P1.Blokirano = False
        Me.R21P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R21P1.BojaGreska = System.Drawing.Color.Red
        Me.R21P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R21P1.BrojDecimala = 0
        Me.R21P1.FocusColor = System.Drawing.Color.Khaki
        Me.R21P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R21P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R21P1.Greska = False
        Me.R21P1.Location = New System.Drawing.Point(2, 386)
        Me.R21P1.MaxLength = 15
        Me.R21P1.Name = "R21P1"
        Me.R21P1.NumberOnly = False
        Me.R21P1.SelectOnEnter = True
        Me.R21P1.Size = New System.Drawing.Size(160, 18)
        Me.R21P1.TabIndex = 54
        Me.R21P1.TotalnoBlokirano = False
        Me.R21P1.UseFocusColor = True
        '
        'R21P2
        '
        Me.R21P2.AcceptsEnter = False
        Me.R21P2.BackColor = System.Drawing.Color.PowderBlue
        Me.R21P2.Blokirano = False
        Me.R21P2.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R21P2.BojaGreska = System.Drawing.Color.Red
        Me.R21P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R21P2.BrojDecimala = 0
        Me.R21P2.FocusColor = System.Drawing.Color.Khaki
        Me.R21P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R21P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R21P2.Greska = False
        Me.R21P2.Location = New System.Drawing.Point(164, 386)
        Me.R21P2.MaxLength = 15
        Me.R21P2.Name = "R21P2"
        Me.R21P2.NumberOnly = False
        Me.R21P2.SelectOnEnter = True
        Me.R21P2.Size = New System.Drawing.Size(166, 18)
        Me.R21P2.TabIndex = 55
        Me.R21P2.TotalnoBlokirano = False
        Me.R21P2.UseFocusColor = True
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label26.Location = New System.Drawing.Point(4, 332)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(246, 12)
        Me.Label26.TabIndex = 366
        Me.Label26.Text = "18 Ident. i nac. prevoznog sredstva u prispeu"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label31.Location = New System.Drawing.Point(332, 332)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(46, 14)
        Me.Label31.TabIndex = 363
        Me.Label31.Text = "19 Kont."
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R18P1
        '
        Me.R18P1.AcceptsEnter = False
        Me.R18P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R18P1.Blokirano = False
        Me.R18P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R18P1.BojaGreska = System.Drawing.Color.Red
        Me.R18P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R18P1.BrojDecimala = 0
        Me.R18P1.FocusColor = System.Drawing.Color.Khaki
        Me.R18P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R18P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R18P1.Greska = False
        Me.R18P1.Location = New System.Drawing.Point(26, 348)
        Me.R18P1.MaxLength = 15
        Me.R18P1.Name = "R18P1"
        Me.R18P1.NumberOnly = False
        Me.R18P1.SelectOnEnter = True
        Me.R18P1.Size = New System.Drawing.Size(122, 18)
        Me.R18P1.TabIndex = 47
        Me.R18P1.TotalnoBlokirano = False
        Me.R18P1.UseFocusColor = True
        '
        'R19P1
        '
        Me.R19P1.AcceptsEnter = False
        Me.R19P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R19P1.Blokirano = False
        Me.R19P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R19P1.BojaGreska = System.Drawing.Color.Red
        Me.R19P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R19P1.BrojDecimala = 0
        Me.R19P1.FocusColor = System.Drawing.Color.Khaki
        Me.R19P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R19P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R19P1.Greska = False
        Me.R19P1.Location = New System.Drawing.Point(332, 348)
        Me.R19P1.MaxLength = 1
        Me.R19P1.Name = "R19P1"
        Me.R19P1.NumberOnly = False
        Me.R19P1.SelectOnEnter = True
        Me.R19P1.Size = New System.Drawing.Size(50, 18)
        Me.R19P1.TabIndex = 50
        Me.R19P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R19P1.TotalnoBlokirano = False
        Me.R19P1.UseFocusColor = True
        '
        'R18P3
        '
        Me.R18P3.AcceptsEnter = False
        Me.R18P3.BackColor = System.Drawing.Color.PowderBlue
        Me.R18P3.Blokirano = False
        Me.R18P3.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R18P3.BojaGreska = System.Drawing.Color.Red
        Me.R18P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R18P3.BrojDecimala = 0
        Me.R18P3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R18P3.FocusColor = System.Drawing.Color.Khaki
        Me.R18P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R18P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R18P3.Greska = False
        Me.R18P3.Location = New System.Drawing.Point(280, 348)
        Me.R18P3.MaxLength = 2
        Me.R18P3.Name = "R18P3"
        Me.R18P3.NumberOnly = False
        Me.R18P3.SelectOnEnter = True
        Me.R18P3.Size = New System.Drawing.Size(50, 18)
        Me.R18P3.TabIndex = 49
        Me.R18P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R18P3.TotalnoBlokirano = False
        Me.R18P3.UseFocusColor = True
        '
        'R18P2
        '
        Me.R18P2.AcceptsEnter = False
        Me.R18P2.BackColor = System.Drawing.Color.PowderBlue
        Me.R18P2.Blokirano = False
        Me.R18P2.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R18P2.BojaGreska = System.Drawing.Color.Red
        Me.R18P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R18P2.BrojDecimala = 0
        Me.R18P2.FocusColor = System.Drawing.Color.Khaki
        Me.R18P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R18P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R18P2.Greska = False
        Me.R18P2.Location = New System.Drawing.Point(154, 348)
        Me.R18P2.MaxLength = 15
        Me.R18P2.Name = "R18P2"
        Me.R18P2.NumberOnly = False
        Me.R18P2.SelectOnEnter = True
        Me.R18P2.Size = New System.Drawing.Size(124, 18)
        Me.R18P2.TabIndex = 48
        Me.R18P2.TotalnoBlokirano = False
        Me.R18P2.UseFocusColor = True
        '
        'Line11
        '
        Me.Line11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line11.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line11.Horizontalna = True
        Me.Line11.Location = New System.Drawing.Point(0, 370)
        Me.Line11.Name = "Line11"
        Me.Line11.Sirina = 1
        Me.Line11.Size = New System.Drawing.Size(762, 1)
        Me.Line11.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line11.TabIndex = 356
        Me.Line11.TabStop = False
        Me.Line11.Text = "Line1"
        '
        'Line12
        '
        Me.Line12.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line12.Horizontalna = False
        Me.Line12.Location = New System.Drawing.Point(330, 328)
        Me.Line12.Name = "Line12"
        Me.Line12.Sirina = 1
        Me.Line12.Size = New System.Drawing.Size(1, 42)
        Me.Line12.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line12.TabIndex = 357
        Me.Line12.TabStop = False
        Me.Line12.Text = "Line1"
        '
        'Line14
        '
        Me.Line14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line14.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line14.Horizontalna = True
        Me.Line14.Location = New System.Drawing.Point(0, 446)
        Me.Line14.Name = "Line14"
        Me.Line14.Sirina = 1
        Me.Line14.Size = New System.Drawing.Size(382, 1)
        Me.Line14.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line14.TabIndex = 355
        Me.Line14.TabStop = False
        Me.Line14.Text = "Line1"
        '
        'Line15
        '
        Me.Line15.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line15.Horizontalna = False
        Me.Line15.Location = New System.Drawing.Point(330, 386)
        Me.Line15.Name = "Line15"
        Me.Line15.Sirina = 1
        Me.Line15.Size = New System.Drawing.Size(1, 22)
        Me.Line15.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line15.TabIndex = 360
        Me.Line15.TabStop = False
        Me.Line15.Text = "Line1"
        '
        'Line16
        '
        Me.Line16.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line16.Horizontalna = False
        Me.Line16.Location = New System.Drawing.Point(180, 408)
        Me.Line16.Name = "Line16"
        Me.Line16.Sirina = 1
        Me.Line16.Size = New System.Drawing.Size(1, 78)
        Me.Line16.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line16.TabIndex = 359
        Me.Line16.TabStop = False
        Me.Line16.Text = "Line1"
        '
        'Line17
        '
        Me.Line17.ForeColor = System.Drawing.Color.Teal
        Me.Line17.Horizontalna = False
        Me.Line17.Location = New System.Drawing.Point(88, 408)
        Me.Line17.Name = "Line17"
        Me.Line17.Sirina = 1
        Me.Line17.Size = New System.Drawing.Size(1, 38)
        Me.Line17.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line17.TabIndex = 358
        Me.Line17.TabStop = False
        Me.Line17.Text = "Line1"
        '
        'R35P1
        '
        Me.R35P1.AcceptsEnter = False
        Me.R35P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R35P1.Blokirano = False
        Me.R35P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R35P1.BojaGreska = System.Drawing.Color.Red
        Me.R35P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R35P1.BrojDecimala = 2
        Me.R35P1.FocusColor = System.Drawing.Color.Khaki
        Me.R35P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R35P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R35P1.Greska = False
        Me.R35P1.Location = New System.Drawing.Point(570, 548)
        Me.R35P1.MaxLength = 15
        Me.R35P1.Name = "R35P1"
        Me.R35P1.NumberOnly = True
        Me.R35P1.SelectOnEnter = True
        Me.R35P1.Size = New System.Drawing.Size(114, 18)
        Me.R35P1.TabIndex = 83
        Me.R35P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R35P1.TotalnoBlokirano = False
        Me.R35P1.UseFocusColor = True
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label65.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label65.Location = New System.Drawing.Point(574, 534)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(106, 12)
        Me.Label65.TabIndex = 350
        Me.Label65.Text = "35 Bruto masa u kg."
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label66.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label66.Location = New System.Drawing.Point(572, 572)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(106, 12)
        Me.Label66.TabIndex = 352
        Me.Label66.Text = "38 Neto masa u kg."
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R38P1
        '
        Me.R38P1.AcceptsEnter = False
        Me.R38P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R38P1.Blokirano = False
        Me.R38P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R38P1.BojaGreska = System.Drawing.Color.Red
        Me.R38P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R38P1.BrojDecimala = 2
        Me.R38P1.FocusColor = System.Drawing.Color.Khaki
        Me.R38P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R38P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R38P1.Greska = False
        Me.R38P1.Location = New System.Drawing.Point(570, 586)
        Me.R38P1.MaxLength = 15
        Me.R38P1.Name = "R38P1"
        Me.R38P1.NumberOnly = True
        Me.R38P1.SelectOnEnter = True
        Me.R38P1.Size = New System.Drawing.Size(114, 18)
        Me.R38P1.TabIndex = 88
        Me.R38P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R38P1.TotalnoBlokirano = False
        Me.R38P1.UseFocusColor = True
        '
        'R40P1
        '
        Me.R40P1.AcceptsEnter = False
        Me.R40P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R40P1.Blokirano = False
        Me.R40P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R40P1.BojaGreska = System.Drawing.Color.Red
        Me.R40P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R40P1.BrojDecimala = 0
        Me.R40P1.FocusColor = System.Drawing.Color.Khaki
        Me.R40P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R40P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R40P1.Greska = False
        Me.R40P1.Location = New System.Drawing.Point(506, 624)
        Me.R40P1.MaxLength = 5
        Me.R40P1.Name = "R40P1"
        Me.R40P1.NumberOnly = False
        Me.R40P1.SelectOnEnter = True
        Me.R40P1.Size = New System.Drawing.Size(52, 18)
        Me.R40P1.TabIndex = 93
        Me.R40P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R40P1.TotalnoBlokirano = False
        Me.R40P1.UseFocusColor = True
        '
        'R40P2
        '
        Me.R40P2.AcceptsEnter = False
        Me.R40P2.BackColor = System.Drawing.Color.PowderBlue
        Me.R40P2.Blokirano = False
        Me.R40P2.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R40P2.BojaGreska = System.Drawing.Color.Red
        Me.R40P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R40P2.BrojDecimala = 0
        Me.R40P2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R40P2.FocusColor = System.Drawing.Color.Khaki
        Me.R40P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R40P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R40P2.Greska = False
        Me.R40P2.Location = New System.Drawing.Point(564, 624)
        Me.R40P2.MaxLength = 5
        Me.R40P2.Name = "R40P2"
        Me.R40P2.NumberOnly = False
        Me.R40P2.SelectOnEnter = True
        Me.R40P2.Size = New System.Drawing.Size(28, 18)
        Me.R40P2.TabIndex = 94
        Me.R40P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R40P2.TotalnoBlokirano = False
        Me.R40P2.UseFocusColor = True
        '
        'R40P3
        '
        Me.R40P3.AcceptsEnter = False
        Me.R40P3.BackColor = System.Drawing.Color.PowderBlue
        Me.R40P3.Blokirano = False
        Me.R40P3.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R40P3.BojaGreska = System.Drawing.Color.Red
        Me.R40P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R40P3.BrojDecimala = 0
        Me.R40P3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R40P3.FocusColor = System.Drawing.Color.Khaki
        Me.R40P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R40P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R40P3.Greska = False
        Me.R40P3.Location = New System.Drawing.Point(598, 624)
        Me.R40P3.MaxLength = 10
        Me.R40P3.Name = "R40P3"
        Me.R40P3.NumberOnly = False
        Me.R40P3.SelectOnEnter = True
        Me.R40P3.Size = New System.Drawing.Size(70, 18)
        Me.R40P3.TabIndex = 95
        Me.R40P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R40P3.TotalnoBlokirano = False
        Me.R40P3.UseFocusColor = True
        '
        'R40P4
        '
        Me.R40P4.AcceptsEnter = False
        Me.R40P4.BackColor = System.Drawing.Color.PowderBlue
        Me.R40P4.Blokirano = False
        Me.R40P4.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R40P4.BojaGreska = System.Drawing.Color.Red
        Me.R40P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R40P4.BrojDecimala = 0
        Me.R40P4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R40P4.FocusColor = System.Drawing.Color.Khaki
        Me.R40P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R40P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R40P4.Greska = False
        Me.R40P4.Location = New System.Drawing.Point(674, 624)
        Me.R40P4.MaxLength = 4
        Me.R40P4.Name = "R40P4"
        Me.R40P4.NumberOnly = False
        Me.R40P4.SelectOnEnter = True
        Me.R40P4.Size = New System.Drawing.Size(48, 18)
        Me.R40P4.TabIndex = 96
        Me.R40P4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R40P4.TotalnoBlokirano = False
        Me.R40P4.UseFocusColor = True
        '
        'MRN
        '
        Me.MRN.AcceptsEnter = False
        Me.MRN.BackColor = System.Drawing.Color.PowderBlue
        Me.MRN.Blokirano = False
        Me.MRN.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.MRN.BojaGreska = System.Drawing.Color.Red
        Me.MRN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MRN.BrojDecimala = 0
        Me.MRN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MRN.FocusColor = System.Drawing.Color.Khaki
        Me.MRN.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.MRN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MRN.Greska = False
        Me.MRN.Location = New System.Drawing.Point(563, 648)
        Me.MRN.MaxLength = 18
        Me.MRN.Name = "MRN"
        Me.MRN.NumberOnly = False
        Me.MRN.SelectOnEnter = True
        Me.MRN.Size = New System.Drawing.Size(198, 18)
        Me.MRN.TabIndex = 98
        Me.MRN.TotalnoBlokirano = False
        Me.MRN.UseFocusColor = True
        '
        'R40P5
        '
        Me.R40P5.AcceptsEnter = False
        Me.R40P5.BackColor = System.Drawing.Color.PowderBlue
        Me.R40P5.Blokirano = False
        Me.R40P5.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R40P5.BojaGreska = System.Drawing.Color.Red
        Me.R40P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R40P5.BrojDecimala = 0
        Me.R40P5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R40P5.FocusColor = System.Drawing.Color.Khaki
        Me.R40P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R40P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R40P5.Greska = False
        Me.R40P5.Location = New System.Drawing.Point(728, 624)
        Me.R40P5.MaxLength = 2
        Me.R40P5.Name = "R40P5"
        Me.R40P5.NumberOnly = False
        Me.R40P5.SelectOnEnter = True
        Me.R40P5.Size = New System.Drawing.Size(34, 18)
        Me.R40P5.TabIndex = 97
        Me.R40P5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R40P5.TotalnoBlokirano = False
        Me.R40P5.UseFocusColor = True
        '
        'Label214
        '
        Me.Label214.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label214.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label214.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label214.Location = New System.Drawing.Point(496, 648)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(66, 17)
        Me.Label214.TabIndex = 349
        Me.Label214.Text = "MRN"
        Me.Label214.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label67.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label67.Location = New System.Drawing.Point(488, 610)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(230, 12)
        Me.Label67.TabIndex = 349
        Me.Label67.Text = "40 Sažeta deklaracija/prethodni dokument"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.White
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label41.Location = New System.Drawing.Point(482, 716)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(112, 12)
        Me.Label41.TabIndex = 337
        Me.Label41.Text = "45 Prilagođavanje"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.White
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label42.Location = New System.Drawing.Point(482, 758)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(130, 12)
        Me.Label42.TabIndex = 336
        Me.Label42.Text = "46 Statistička vrednost"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R45P1
        '
        Me.R45P1.AcceptsEnter = False
        Me.R45P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R45P1.Blokirano = False
        Me.R45P1.BojaBlokirano = System.Drawing.Color.White
        Me.R45P1.BojaGreska = System.Drawing.Color.Red
        Me.R45P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R45P1.BrojDecimala = 0
        Me.R45P1.FocusColor = System.Drawing.Color.Khaki
        Me.R45P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R45P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R45P1.Greska = False
        Me.R45P1.Location = New System.Drawing.Point(482, 732)
        Me.R45P1.MaxLength = 15
        Me.R45P1.Name = "R45P1"
        Me.R45P1.NumberOnly = False
        Me.R45P1.SelectOnEnter = True
        Me.R45P1.Size = New System.Drawing.Size(278, 18)
        Me.R45P1.TabIndex = 102
        Me.R45P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R45P1.TotalnoBlokirano = False
        Me.R45P1.UseFocusColor = True
        '
        'R46P1
        '
        Me.R46P1.AcceptsEnter = False
        Me.R46P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R46P1.Blokirano = False
        Me.R46P1.BojaBlokirano = System.Drawing.Color.White
        Me.R46P1.BojaGreska = System.Drawing.Color.Red
        Me.R46P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R46P1.BrojDecimala = 2
        Me.R46P1.FocusColor = System.Drawing.Color.Khaki
        Me.R46P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R46P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R46P1.Greska = False
        Me.R46P1.Location = New System.Drawing.Point(482, 776)
        Me.R46P1.MaxLength = 15
        Me.R46P1.Name = "R46P1"
        Me.R46P1.NumberOnly = True
        Me.R46P1.SelectOnEnter = True
        Me.R46P1.Size = New System.Drawing.Size(278, 18)
        Me.R46P1.TabIndex = 103
        Me.R46P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R46P1.TotalnoBlokirano = False
        Me.R46P1.UseFocusColor = True
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.White
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label38.Location = New System.Drawing.Point(482, 674)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(112, 12)
        Me.Label38.TabIndex = 332
        Me.Label38.Text = "41 Dopunska jedinica"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.White
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label39.Location = New System.Drawing.Point(600, 674)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(82, 12)
        Me.Label39.TabIndex = 331
        Me.Label39.Text = "42 Cena robe"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label40.Location = New System.Drawing.Point(718, 674)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(42, 12)
        Me.Label40.TabIndex = 330
        Me.Label40.Text = "43 M.V."
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R42P1
        '
        Me.R42P1.AcceptsEnter = False
        Me.R42P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R42P1.Blokirano = False
        Me.R42P1.BojaBlokirano = System.Drawing.Color.White
        Me.R42P1.BojaGreska = System.Drawing.Color.Red
        Me.R42P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R42P1.BrojDecimala = 2
        Me.R42P1.FocusColor = System.Drawing.Color.Khaki
        Me.R42P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R42P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R42P1.Greska = False
        Me.R42P1.Location = New System.Drawing.Point(596, 688)
        Me.R42P1.MaxLength = 15
        Me.R42P1.Name = "R42P1"
        Me.R42P1.NumberOnly = True
        Me.R42P1.SelectOnEnter = True
        Me.R42P1.Size = New System.Drawing.Size(118, 18)
        Me.R42P1.TabIndex = 99
        Me.R42P1.Tag = "(F2) - Kalkulator"
        Me.R42P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R42P1.TotalnoBlokirano = False
        Me.R42P1.UseFocusColor = True
        '
        'R41P1
        '
        Me.R41P1.AcceptsEnter = False
        Me.R41P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R41P1.Blokirano = False
        Me.R41P1.BojaBlokirano = System.Drawing.Color.White
        Me.R41P1.BojaGreska = System.Drawing.Color.Red
        Me.R41P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R41P1.BrojDecimala = 2
        Me.R41P1.FocusColor = System.Drawing.Color.Khaki
        Me.R41P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R41P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R41P1.Greska = False
        Me.R41P1.Location = New System.Drawing.Point(482, 688)
        Me.R41P1.MaxLength = 15
        Me.R41P1.Name = "R41P1"
        Me.R41P1.NumberOnly = True
        Me.R41P1.SelectOnEnter = True
        Me.R41P1.Size = New System.Drawing.Size(112, 18)
        Me.R41P1.TabIndex = 98
        Me.R41P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R41P1.TotalnoBlokirano = False
        Me.R41P1.UseFocusColor = True
        '
        'R43P1
        '
        Me.R43P1.AcceptsEnter = False
        Me.R43P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R43P1.Blokirano = False
        Me.R43P1.BojaBlokirano = System.Drawing.Color.White
        Me.R43P1.BojaGreska = System.Drawing.Color.Red
        Me.R43P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R43P1.BrojDecimala = 0
        Me.R43P1.FocusColor = System.Drawing.Color.Khaki
        Me.R43P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R43P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R43P1.Greska = False
        Me.R43P1.Location = New System.Drawing.Point(716, 688)
        Me.R43P1.MaxLength = 2
        Me.R43P1.Name = "R43P1"
        Me.R43P1.NumberOnly = True
        Me.R43P1.SelectOnEnter = True
        Me.R43P1.Size = New System.Drawing.Size(44, 18)
        Me.R43P1.TabIndex = 100
        Me.R43P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R43P1.TotalnoBlokirano = False
        Me.R43P1.UseFocusColor = True
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.White
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label35.Location = New System.Drawing.Point(482, 574)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(78, 10)
        Me.Label35.TabIndex = 324
        Me.Label35.Text = "37 POSTUPAK"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.White
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label37.Location = New System.Drawing.Point(686, 574)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(52, 10)
        Me.Label37.TabIndex = 323
        Me.Label37.Text = "39 Kvota"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R37P1
        '
        Me.R37P1.AcceptsEnter = False
        Me.R37P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R37P1.Blokirano = False
        Me.R37P1.BojaBlokirano = System.Drawing.Color.White
        Me.R37P1.BojaGreska = System.Drawing.Color.Red
        Me.R37P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R37P1.BrojDecimala = 0
        Me.R37P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R37P1.FocusColor = System.Drawing.Color.Khaki
        Me.R37P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R37P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R37P1.Greska = False
        Me.R37P1.Location = New System.Drawing.Point(482, 586)
        Me.R37P1.MaxLength = 2
        Me.R37P1.Name = "R37P1"
        Me.R37P1.NumberOnly = False
        Me.R37P1.SelectOnEnter = True
        Me.R37P1.Size = New System.Drawing.Size(22, 18)
        Me.R37P1.TabIndex = 85
        Me.R37P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R37P1.TotalnoBlokirano = False
        Me.R37P1.UseFocusColor = True
        '
        'R39P1
        '
        Me.R39P1.AcceptsEnter = False
        Me.R39P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R39P1.Blokirano = False
        Me.R39P1.BojaBlokirano = System.Drawing.Color.White
        Me.R39P1.BojaGreska = System.Drawing.Color.Red
        Me.R39P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R39P1.BrojDecimala = 0
        Me.R39P1.FocusColor = System.Drawing.Color.Khaki
        Me.R39P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R39P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R39P1.Greska = False
        Me.R39P1.Location = New System.Drawing.Point(686, 586)
        Me.R39P1.MaxLength = 12
        Me.R39P1.Name = "R39P1"
        Me.R39P1.NumberOnly = False
        Me.R39P1.SelectOnEnter = True
        Me.R39P1.Size = New System.Drawing.Size(40, 18)
        Me.R39P1.TabIndex = 89
        Me.R39P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R39P1.TotalnoBlokirano = False
        Me.R39P1.UseFocusColor = True
        '
        'R37P3
        '
        Me.R37P3.AcceptsEnter = False
        Me.R37P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R37P3.Blokirano = False
        Me.R37P3.BojaBlokirano = System.Drawing.Color.White
        Me.R37P3.BojaGreska = System.Drawing.Color.Red
        Me.R37P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R37P3.BrojDecimala = 0
        Me.R37P3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R37P3.FocusColor = System.Drawing.Color.Khaki
        Me.R37P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R37P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R37P3.Greska = False
        Me.R37P3.Location = New System.Drawing.Point(534, 586)
        Me.R37P3.MaxLength = 2
        Me.R37P3.Name = "R37P3"
        Me.R37P3.NumberOnly = False
        Me.R37P3.SelectOnEnter = True
        Me.R37P3.Size = New System.Drawing.Size(34, 18)
        Me.R37P3.TabIndex = 87
        Me.R37P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R37P3.TotalnoBlokirano = False
        Me.R37P3.UseFocusColor = True
        '
        'R37P2
        '
        Me.R37P2.AcceptsEnter = False
        Me.R37P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R37P2.Blokirano = False
        Me.R37P2.BojaBlokirano = System.Drawing.Color.White
        Me.R37P2.BojaGreska = System.Drawing.Color.Red
        Me.R37P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R37P2.BrojDecimala = 0
        Me.R37P2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R37P2.FocusColor = System.Drawing.Color.Khaki
        Me.R37P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R37P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R37P2.Greska = False
        Me.R37P2.Location = New System.Drawing.Point(506, 586)
        Me.R37P2.MaxLength = 2
        Me.R37P2.Name = "R37P2"
        Me.R37P2.NumberOnly = False
        Me.R37P2.SelectOnEnter = True
        Me.R37P2.Size = New System.Drawing.Size(24, 18)
        Me.R37P2.TabIndex = 86
        Me.R37P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R37P2.TotalnoBlokirano = False
        Me.R37P2.UseFocusColor = True
        '
        'Line38
        '
        Me.Line38.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line38.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line38.Horizontalna = True
        Me.Line38.Location = New System.Drawing.Point(480, 570)
        Me.Line38.Name = "Line38"
        Me.Line38.Sirina = 1
        Me.Line38.Size = New System.Drawing.Size(282, 1)
        Me.Line38.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line38.TabIndex = 297
        Me.Line38.TabStop = False
        Me.Line38.Text = "Line1"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.White
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label34.Location = New System.Drawing.Point(482, 534)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(84, 12)
        Me.Label34.TabIndex = 318
        Me.Label34.Text = "34 Šifra z.porek."
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label36.Location = New System.Drawing.Point(686, 534)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(70, 12)
        Me.Label36.TabIndex = 319
        Me.Label36.Text = "36 Povlastica"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R34P1
        '
        Me.R34P1.AcceptsEnter = False
        Me.R34P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R34P1.Blokirano = False
        Me.R34P1.BojaBlokirano = System.Drawing.Color.White
        Me.R34P1.BojaGreska = System.Drawing.Color.Red
        Me.R34P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R34P1.BrojDecimala = 0
        Me.R34P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R34P1.FocusColor = System.Drawing.Color.Khaki
        Me.R34P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R34P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R34P1.Greska = False
        Me.R34P1.Location = New System.Drawing.Point(492, 548)
        Me.R34P1.MaxLength = 2
        Me.R34P1.Name = "R34P1"
        Me.R34P1.NumberOnly = False
        Me.R34P1.SelectOnEnter = True
        Me.R34P1.Size = New System.Drawing.Size(38, 18)
        Me.R34P1.TabIndex = 81
        Me.R34P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R34P1.TotalnoBlokirano = False
        Me.R34P1.UseFocusColor = True
        '
        'R36P1
        '
        Me.R36P1.AcceptsEnter = False
        Me.R36P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R36P1.Blokirano = False
        Me.R36P1.BojaBlokirano = System.Drawing.Color.White
        Me.R36P1.BojaGreska = System.Drawing.Color.Red
        Me.R36P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R36P1.BrojDecimala = 0
        Me.R36P1.FocusColor = System.Drawing.Color.Khaki
        Me.R36P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R36P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R36P1.Greska = False
        Me.R36P1.Location = New System.Drawing.Point(686, 548)
        Me.R36P1.MaxLength = 5
        Me.R36P1.Name = "R36P1"
        Me.R36P1.NumberOnly = False
        Me.R36P1.SelectOnEnter = True
        Me.R36P1.Size = New System.Drawing.Size(74, 18)
        Me.R36P1.TabIndex = 84
        Me.R36P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R36P1.TotalnoBlokirano = False
        Me.R36P1.UseFocusColor = True
        '
        'R34P2
        '
        Me.R34P2.AcceptsEnter = False
        Me.R34P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R34P2.Blokirano = False
        Me.R34P2.BojaBlokirano = System.Drawing.Color.White
        Me.R34P2.BojaGreska = System.Drawing.Color.Red
        Me.R34P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R34P2.BrojDecimala = 0
        Me.R34P2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R34P2.FocusColor = System.Drawing.Color.Khaki
        Me.R34P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R34P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R34P2.Greska = False
        Me.R34P2.Location = New System.Drawing.Point(542, 548)
        Me.R34P2.MaxLength = 2
        Me.R34P2.Name = "R34P2"
        Me.R34P2.NumberOnly = False
        Me.R34P2.SelectOnEnter = True
        Me.R34P2.Size = New System.Drawing.Size(26, 18)
        Me.R34P2.TabIndex = 82
        Me.R34P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R34P2.TotalnoBlokirano = False
        Me.R34P2.UseFocusColor = True
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.White
        Me.Label87.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label87.Location = New System.Drawing.Point(480, 554)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(10, 12)
        Me.Label87.TabIndex = 317
        Me.Label87.Text = "a"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.White
        Me.Label88.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label88.Location = New System.Drawing.Point(532, 554)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(8, 12)
        Me.Label88.TabIndex = 316
        Me.Label88.Text = "b"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R33P2
        '
        Me.R33P2.AcceptsEnter = False
        Me.R33P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R33P2.Blokirano = False
        Me.R33P2.BojaBlokirano = System.Drawing.Color.White
        Me.R33P2.BojaGreska = System.Drawing.Color.Red
        Me.R33P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R33P2.BrojDecimala = 0
        Me.R33P2.FocusColor = System.Drawing.Color.Khaki
        Me.R33P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R33P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R33P2.Greska = False
        Me.R33P2.Location = New System.Drawing.Point(570, 508)
        Me.R33P2.MaxLength = 4
        Me.R33P2.Name = "R33P2"
        Me.R33P2.NumberOnly = True

    End Sub
End Class
