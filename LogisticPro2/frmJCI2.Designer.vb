Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'R33P2
        '
        Me.R33P2.SelectOnEnter = True
        Me.R33P2.Size = New System.Drawing.Size(36, 18)
        Me.R33P2.TabIndex = 75
        Me.R33P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R33P2.TotalnoBlokirano = False
        Me.R33P2.UseFocusColor = True
        '
        'R33P3
        '
        Me.R33P3.AcceptsEnter = False
        Me.R33P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R33P3.Blokirano = False
        Me.R33P3.BojaBlokirano = System.Drawing.Color.White
        Me.R33P3.BojaGreska = System.Drawing.Color.Red
        Me.R33P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R33P3.BrojDecimala = 0
        Me.R33P3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R33P3.FocusColor = System.Drawing.Color.Khaki
        Me.R33P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R33P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R33P3.Greska = False
        Me.R33P3.Location = New System.Drawing.Point(608, 508)
        Me.R33P3.MaxLength = 2
        Me.R33P3.Name = "R33P3"
        Me.R33P3.NumberOnly = False
        Me.R33P3.SelectOnEnter = True
        Me.R33P3.Size = New System.Drawing.Size(24, 18)
        Me.R33P3.TabIndex = 76
        Me.R33P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R33P3.TotalnoBlokirano = False
        Me.R33P3.UseFocusColor = True
        '
        'R33P4I
        '
        Me.R33P4I.AcceptsEnter = False
        Me.R33P4I.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R33P4I.Blokirano = False
        Me.R33P4I.BojaBlokirano = System.Drawing.Color.White
        Me.R33P4I.BojaGreska = System.Drawing.Color.Red
        Me.R33P4I.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R33P4I.BrojDecimala = 0
        Me.R33P4I.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R33P4I.FocusColor = System.Drawing.Color.Khaki
        Me.R33P4I.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R33P4I.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R33P4I.Greska = False
        Me.R33P4I.Location = New System.Drawing.Point(634, 508)
        Me.R33P4I.MaxLength = 2
        Me.R33P4I.Name = "R33P4I"
        Me.R33P4I.NumberOnly = False
        Me.R33P4I.SelectOnEnter = True
        Me.R33P4I.Size = New System.Drawing.Size(24, 18)
        Me.R33P4I.TabIndex = 77
        Me.R33P4I.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R33P4I.TotalnoBlokirano = False
        Me.R33P4I.UseFocusColor = True
        '
        'R33P5I
        '
        Me.R33P5I.AcceptsEnter = False
        Me.R33P5I.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R33P5I.Blokirano = False
        Me.R33P5I.BojaBlokirano = System.Drawing.Color.White
        Me.R33P5I.BojaGreska = System.Drawing.Color.Red
        Me.R33P5I.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R33P5I.BrojDecimala = 0
        Me.R33P5I.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R33P5I.FocusColor = System.Drawing.Color.Khaki
        Me.R33P5I.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R33P5I.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R33P5I.Greska = False
        Me.R33P5I.Location = New System.Drawing.Point(686, 508)
        Me.R33P5I.MaxLength = 4
        Me.R33P5I.Name = "R33P5I"
        Me.R33P5I.NumberOnly = False
        Me.R33P5I.SelectOnEnter = True
        Me.R33P5I.Size = New System.Drawing.Size(42, 18)
        Me.R33P5I.TabIndex = 79
        Me.R33P5I.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R33P5I.TotalnoBlokirano = False
        Me.R33P5I.UseFocusColor = True
        '
        'R33P4II
        '
        Me.R33P4II.AcceptsEnter = False
        Me.R33P4II.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R33P4II.Blokirano = False
        Me.R33P4II.BojaBlokirano = System.Drawing.Color.White
        Me.R33P4II.BojaGreska = System.Drawing.Color.Red
        Me.R33P4II.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R33P4II.BrojDecimala = 0
        Me.R33P4II.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R33P4II.FocusColor = System.Drawing.Color.Khaki
        Me.R33P4II.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R33P4II.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R33P4II.Greska = False
        Me.R33P4II.Location = New System.Drawing.Point(662, 508)
        Me.R33P4II.MaxLength = 2
        Me.R33P4II.Name = "R33P4II"
        Me.R33P4II.NumberOnly = False
        Me.R33P4II.SelectOnEnter = True
        Me.R33P4II.Size = New System.Drawing.Size(22, 18)
        Me.R33P4II.TabIndex = 78
        Me.R33P4II.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R33P4II.TotalnoBlokirano = False
        Me.R33P4II.UseFocusColor = True
        '
        'R33P5II
        '
        Me.R33P5II.AcceptsEnter = False
        Me.R33P5II.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R33P5II.Blokirano = False
        Me.R33P5II.BojaBlokirano = System.Drawing.Color.White
        Me.R33P5II.BojaGreska = System.Drawing.Color.Red
        Me.R33P5II.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R33P5II.BrojDecimala = 0
        Me.R33P5II.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R33P5II.FocusColor = System.Drawing.Color.Khaki
        Me.R33P5II.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R33P5II.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R33P5II.Greska = False
        Me.R33P5II.Location = New System.Drawing.Point(734, 508)
        Me.R33P5II.MaxLength = 1
        Me.R33P5II.Name = "R33P5II"
        Me.R33P5II.NumberOnly = False
        Me.R33P5II.SelectOnEnter = True
        Me.R33P5II.Size = New System.Drawing.Size(26, 18)
        Me.R33P5II.TabIndex = 80
        Me.R33P5II.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R33P5II.TotalnoBlokirano = False
        Me.R33P5II.UseFocusColor = True
        '
        'R33P1
        '
        Me.R33P1.AcceptsEnter = False
        Me.R33P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R33P1.Blokirano = False
        Me.R33P1.BojaBlokirano = System.Drawing.Color.White
        Me.R33P1.BojaGreska = System.Drawing.Color.Red
        Me.R33P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R33P1.BrojDecimala = 0
        Me.R33P1.FocusColor = System.Drawing.Color.Khaki
        Me.R33P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R33P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R33P1.Greska = False
        Me.R33P1.Location = New System.Drawing.Point(482, 508)
        Me.R33P1.MaxLength = 8
        Me.R33P1.Name = "R33P1"
        Me.R33P1.NumberOnly = True
        Me.R33P1.SelectOnEnter = True
        Me.R33P1.Size = New System.Drawing.Size(86, 18)
        Me.R33P1.TabIndex = 74
        Me.R33P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R33P1.TotalnoBlokirano = False
        Me.R33P1.UseFocusColor = True
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.White
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label62.Location = New System.Drawing.Point(484, 490)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(72, 14)
        Me.Label62.TabIndex = 308
        Me.Label62.Text = "33 Šifra robe"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line37
        '
        Me.Line37.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line37.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line37.Horizontalna = True
        Me.Line37.Location = New System.Drawing.Point(412, 528)
        Me.Line37.Name = "Line37"
        Me.Line37.Sirina = 1
        Me.Line37.Size = New System.Drawing.Size(350, 1)
        Me.Line37.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line37.TabIndex = 298
        Me.Line37.TabStop = False
        Me.Line37.Text = "Line1"
        '
        'Line39
        '
        Me.Line39.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line39.Horizontalna = False
        Me.Line39.Location = New System.Drawing.Point(684, 508)
        Me.Line39.Name = "Line39"
        Me.Line39.Sirina = 1
        Me.Line39.Size = New System.Drawing.Size(1, 100)
        Me.Line39.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line39.TabIndex = 296
        Me.Line39.TabStop = False
        Me.Line39.Text = "Line1"
        '
        'Line40
        '
        Me.Line40.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line40.Horizontalna = False
        Me.Line40.Location = New System.Drawing.Point(568, 508)
        Me.Line40.Name = "Line40"
        Me.Line40.Sirina = 1
        Me.Line40.Size = New System.Drawing.Size(1, 100)
        Me.Line40.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line40.TabIndex = 293
        Me.Line40.TabStop = False
        Me.Line40.Text = "Line1"
        '
        'Line41
        '
        Me.Line41.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line41.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line41.Horizontalna = True
        Me.Line41.Location = New System.Drawing.Point(480, 608)
        Me.Line41.Name = "Line41"
        Me.Line41.Sirina = 1
        Me.Line41.Size = New System.Drawing.Size(282, 1)
        Me.Line41.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line41.TabIndex = 294
        Me.Line41.TabStop = False
        Me.Line41.Text = "Line1"
        '
        'Line42
        '
        Me.Line42.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line42.Horizontalna = False
        Me.Line42.Location = New System.Drawing.Point(532, 586)
        Me.Line42.Name = "Line42"
        Me.Line42.Sirina = 1
        Me.Line42.Size = New System.Drawing.Size(1, 22)
        Me.Line42.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line42.TabIndex = 295
        Me.Line42.TabStop = False
        Me.Line42.Text = "Line1"
        '
        'Line44
        '
        Me.Line44.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line44.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line44.Horizontalna = True
        Me.Line44.Location = New System.Drawing.Point(480, 672)
        Me.Line44.Name = "Line44"
        Me.Line44.Sirina = 1
        Me.Line44.Size = New System.Drawing.Size(282, 1)
        Me.Line44.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line44.TabIndex = 305
        Me.Line44.TabStop = False
        Me.Line44.Text = "Line1"
        '
        'Line45
        '
        Me.Line45.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line45.Horizontalna = False
        Me.Line45.Location = New System.Drawing.Point(606, 508)
        Me.Line45.Name = "Line45"
        Me.Line45.Sirina = 1
        Me.Line45.Size = New System.Drawing.Size(1, 20)
        Me.Line45.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line45.TabIndex = 307
        Me.Line45.TabStop = False
        Me.Line45.Text = "Line1"
        '
        'Line46
        '
        Me.Line46.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line46.Horizontalna = False
        Me.Line46.Location = New System.Drawing.Point(632, 508)
        Me.Line46.Name = "Line46"
        Me.Line46.Sirina = 1
        Me.Line46.Size = New System.Drawing.Size(1, 20)
        Me.Line46.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line46.TabIndex = 304
        Me.Line46.TabStop = False
        Me.Line46.Text = "Line1"
        '
        'Line51
        '
        Me.Line51.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line51.Horizontalna = False
        Me.Line51.Location = New System.Drawing.Point(594, 672)
        Me.Line51.Name = "Line51"
        Me.Line51.Sirina = 1
        Me.Line51.Size = New System.Drawing.Size(1, 38)
        Me.Line51.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line51.TabIndex = 301
        Me.Line51.TabStop = False
        Me.Line51.Text = "Line1"
        '
        'Line52
        '
        Me.Line52.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line52.Horizontalna = False
        Me.Line52.Location = New System.Drawing.Point(714, 672)
        Me.Line52.Name = "Line52"
        Me.Line52.Sirina = 1
        Me.Line52.Size = New System.Drawing.Size(1, 38)
        Me.Line52.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line52.TabIndex = 302
        Me.Line52.TabStop = False
        Me.Line52.Text = "Line1"
        '
        'Line53
        '
        Me.Line53.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line53.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line53.Horizontalna = True
        Me.Line53.Location = New System.Drawing.Point(480, 754)
        Me.Line53.Name = "Line53"
        Me.Line53.Sirina = 1
        Me.Line53.Size = New System.Drawing.Size(282, 1)
        Me.Line53.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line53.TabIndex = 303
        Me.Line53.TabStop = False
        Me.Line53.Text = "Line1"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label16.Location = New System.Drawing.Point(558, 286)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(116, 14)
        Me.Label16.TabIndex = 291
        Me.Label16.Text = "17 Zemlja odredišta"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R17P3
        '
        Me.R17P3.AcceptsEnter = False
        Me.R17P3.BackColor = System.Drawing.Color.PowderBlue
        Me.R17P3.Blokirano = False
        Me.R17P3.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R17P3.BojaGreska = System.Drawing.Color.Red
        Me.R17P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R17P3.BrojDecimala = 0
        Me.R17P3.FocusColor = System.Drawing.Color.Khaki
        Me.R17P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R17P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R17P3.Greska = False
        Me.R17P3.Location = New System.Drawing.Point(556, 304)
        Me.R17P3.MaxLength = 25
        Me.R17P3.Name = "R17P3"
        Me.R17P3.NumberOnly = False
        Me.R17P3.SelectOnEnter = True
        Me.R17P3.Size = New System.Drawing.Size(206, 18)
        Me.R17P3.TabIndex = 46
        Me.R17P3.TotalnoBlokirano = False
        Me.R17P3.UseFocusColor = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label6.Location = New System.Drawing.Point(386, 238)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(142, 12)
        Me.Label6.TabIndex = 290
        Me.Label6.Text = "15 Zemlja otpreme/ izvoza"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R15P1
        '
        Me.R15P1.AcceptsEnter = False
        Me.R15P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R15P1.Blokirano = False
        Me.R15P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R15P1.BojaGreska = System.Drawing.Color.Red
        Me.R15P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R15P1.BrojDecimala = 0
        Me.R15P1.FocusColor = System.Drawing.Color.Khaki
        Me.R15P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R15P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R15P1.Greska = False
        Me.R15P1.Location = New System.Drawing.Point(386, 260)
        Me.R15P1.MaxLength = 25
        Me.R15P1.Name = "R15P1"
        Me.R15P1.NumberOnly = False
        Me.R15P1.SelectOnEnter = True
        Me.R15P1.Size = New System.Drawing.Size(166, 18)
        Me.R15P1.TabIndex = 39
        Me.R15P1.TotalnoBlokirano = False
        Me.R15P1.UseFocusColor = True
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label7.Location = New System.Drawing.Point(462, 54)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 12)
        Me.Label7.TabIndex = 288
        Me.Label7.Text = "4 Tov. list"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R3P1
        '
        Me.R3P1.AcceptsEnter = False
        Me.R3P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R3P1.Blokirano = False
        Me.R3P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R3P1.BojaGreska = System.Drawing.Color.Red
        Me.R3P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R3P1.BrojDecimala = 0
        Me.R3P1.FocusColor = System.Drawing.Color.Khaki
        Me.R3P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R3P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R3P1.Greska = False
        Me.R3P1.Location = New System.Drawing.Point(384, 66)
        Me.R3P1.Name = "R3P1"
        Me.R3P1.NumberOnly = True
        Me.R3P1.ReadOnly = True
        Me.R3P1.SelectOnEnter = True
        Me.R3P1.Size = New System.Drawing.Size(36, 18)
        Me.R3P1.TabIndex = 10
        Me.R3P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R3P1.TotalnoBlokirano = True
        Me.R3P1.UseFocusColor = True
        '
        'R5P1
        '
        Me.R5P1.AcceptsEnter = False
        Me.R5P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R5P1.Blokirano = False
        Me.R5P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R5P1.BojaGreska = System.Drawing.Color.Red
        Me.R5P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R5P1.BrojDecimala = 0
        Me.R5P1.FocusColor = System.Drawing.Color.Khaki
        Me.R5P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R5P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R5P1.Greska = False
        Me.R5P1.Location = New System.Drawing.Point(384, 106)
        Me.R5P1.MaxLength = 3
        Me.R5P1.Name = "R5P1"
        Me.R5P1.NumberOnly = False
        Me.R5P1.SelectOnEnter = True
        Me.R5P1.Size = New System.Drawing.Size(76, 18)
        Me.R5P1.TabIndex = 16
        Me.R5P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R5P1.TotalnoBlokirano = False
        Me.R5P1.UseFocusColor = True
        '
        'R6P1
        '
        Me.R6P1.AcceptsEnter = False
        Me.R6P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R6P1.Blokirano = False
        Me.R6P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R6P1.BojaGreska = System.Drawing.Color.Red
        Me.R6P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R6P1.BrojDecimala = 0
        Me.R6P1.FocusColor = System.Drawing.Color.Khaki
        Me.R6P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R6P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R6P1.Greska = False
        Me.R6P1.Location = New System.Drawing.Point(462, 106)
        Me.R6P1.MaxLength = 10
        Me.R6P1.Name = "R6P1"
        Me.R6P1.NumberOnly = True
        Me.R6P1.SelectOnEnter = True
        Me.R6P1.Size = New System.Drawing.Size(86, 18)
        Me.R6P1.TabIndex = 17
        Me.R6P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R6P1.TotalnoBlokirano = False
        Me.R6P1.UseFocusColor = True
        '
        'R4P1
        '
        Me.R4P1.AcceptsEnter = False
        Me.R4P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R4P1.Blokirano = False
        Me.R4P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R4P1.BojaGreska = System.Drawing.Color.Red
        Me.R4P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R4P1.BrojDecimala = 0
        Me.R4P1.FocusColor = System.Drawing.Color.Khaki
        Me.R4P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R4P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R4P1.Greska = False
        Me.R4P1.Location = New System.Drawing.Point(462, 66)
        Me.R4P1.MaxLength = 10
        Me.R4P1.Name = "R4P1"
        Me.R4P1.NumberOnly = False
        Me.R4P1.SelectOnEnter = True
        Me.R4P1.Size = New System.Drawing.Size(86, 18)
        Me.R4P1.TabIndex = 12
        Me.R4P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R4P1.TotalnoBlokirano = False
        Me.R4P1.UseFocusColor = True
        '
        'R3P2
        '
        Me.R3P2.AcceptsEnter = False
        Me.R3P2.BackColor = System.Drawing.Color.PowderBlue
        Me.R3P2.Blokirano = False
        Me.R3P2.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R3P2.BojaGreska = System.Drawing.Color.Red
        Me.R3P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R3P2.BrojDecimala = 0
        Me.R3P2.FocusColor = System.Drawing.Color.Khaki
        Me.R3P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R3P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R3P2.Greska = False
        Me.R3P2.Location = New System.Drawing.Point(422, 66)
        Me.R3P2.Name = "R3P2"
        Me.R3P2.NumberOnly = True
        Me.R3P2.ReadOnly = True
        Me.R3P2.SelectOnEnter = True
        Me.R3P2.Size = New System.Drawing.Size(38, 18)
        Me.R3P2.TabIndex = 11
        Me.R3P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R3P2.TotalnoBlokirano = True
        Me.R3P2.UseFocusColor = True
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label33.Location = New System.Drawing.Point(386, 54)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(52, 12)
        Me.Label33.TabIndex = 286
        Me.Label33.Text = "3 Obrasci"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label60.Location = New System.Drawing.Point(386, 92)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(56, 12)
        Me.Label60.TabIndex = 287
        Me.Label60.Text = "5 Naimen."
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label61.Location = New System.Drawing.Point(464, 92)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(72, 12)
        Me.Label61.TabIndex = 285
        Me.Label61.Text = "6 Broj paketa"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R1P3
        '
        Me.R1P3.AcceptsEnter = False
        Me.R1P3.BackColor = System.Drawing.Color.PowderBlue
        Me.R1P3.Blokirano = False
        Me.R1P3.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R1P3.BojaGreska = System.Drawing.Color.Red
        Me.R1P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R1P3.BrojDecimala = 0
        Me.R1P3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R1P3.FocusColor = System.Drawing.Color.Khaki
        Me.R1P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R1P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R1P3.Greska = False
        Me.R1P3.Location = New System.Drawing.Point(462, 22)
        Me.R1P3.MaxLength = 2
        Me.R1P3.Name = "R1P3"
        Me.R1P3.NumberOnly = False
        Me.R1P3.SelectOnEnter = True
        Me.R1P3.Size = New System.Drawing.Size(44, 18)
        Me.R1P3.TabIndex = 3
        Me.R1P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R1P3.TotalnoBlokirano = False
        Me.R1P3.UseFocusColor = True
        '
        'R1P2
        '
        Me.R1P2.AcceptsEnter = False
        Me.R1P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R1P2.Blokirano = False
        Me.R1P2.BojaBlokirano = System.Drawing.Color.White
        Me.R1P2.BojaGreska = System.Drawing.Color.Red
        Me.R1P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R1P2.BrojDecimala = 0
        Me.R1P2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R1P2.FocusColor = System.Drawing.Color.Khaki
        Me.R1P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R1P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R1P2.Greska = False
        Me.R1P2.Location = New System.Drawing.Point(422, 22)
        Me.R1P2.MaxLength = 2
        Me.R1P2.Name = "R1P2"
        Me.R1P2.NumberOnly = False
        Me.R1P2.SelectOnEnter = True
        Me.R1P2.Size = New System.Drawing.Size(38, 18)
        Me.R1P2.TabIndex = 2
        Me.R1P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R1P2.TotalnoBlokirano = False
        Me.R1P2.UseFocusColor = True
        '
        'R1P1
        '
        Me.R1P1.AcceptsEnter = False
        Me.R1P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R1P1.Blokirano = False
        Me.R1P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R1P1.BojaGreska = System.Drawing.Color.Red
        Me.R1P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R1P1.BrojDecimala = 0
        Me.R1P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R1P1.FocusColor = System.Drawing.Color.Khaki
        Me.R1P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R1P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R1P1.Greska = False
        Me.R1P1.Location = New System.Drawing.Point(384, 22)
        Me.R1P1.MaxLength = 2
        Me.R1P1.Name = "R1P1"
        Me.R1P1.NumberOnly = False
        Me.R1P1.SelectOnEnter = True
        Me.R1P1.Size = New System.Drawing.Size(36, 18)
        Me.R1P1.TabIndex = 1
        Me.R1P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R1P1.TotalnoBlokirano = False
        Me.R1P1.UseFocusColor = True
        '
        'R1P4
        '
        Me.R1P4.AcceptsEnter = False
        Me.R1P4.BackColor = System.Drawing.Color.PowderBlue
        Me.R1P4.Blokirano = False
        Me.R1P4.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R1P4.BojaGreska = System.Drawing.Color.Red
        Me.R1P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R1P4.BrojDecimala = 0
        Me.R1P4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R1P4.FocusColor = System.Drawing.Color.Khaki
        Me.R1P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R1P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R1P4.Greska = False
        Me.R1P4.Location = New System.Drawing.Point(508, 22)
        Me.R1P4.MaxLength = 2
        Me.R1P4.Name = "R1P4"
        Me.R1P4.NumberOnly = False
        Me.R1P4.SelectOnEnter = True
        Me.R1P4.Size = New System.Drawing.Size(40, 18)
        Me.R1P4.TabIndex = 4
        Me.R1P4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R1P4.TotalnoBlokirano = False
        Me.R1P4.UseFocusColor = True
        '
        'Line6
        '
        Me.Line6.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line6.Horizontalna = True
        Me.Line6.Location = New System.Drawing.Point(382, 48)
        Me.Line6.Name = "Line6"
        Me.Line6.Sirina = 1
        Me.Line6.Size = New System.Drawing.Size(166, 1)
        Me.Line6.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line6.TabIndex = 275
        Me.Line6.TabStop = False
        Me.Line6.Text = "Line1"
        '
        'Line7
        '
        Me.Line7.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line7.Horizontalna = True
        Me.Line7.Location = New System.Drawing.Point(382, 88)
        Me.Line7.Name = "Line7"
        Me.Line7.Sirina = 1
        Me.Line7.Size = New System.Drawing.Size(380, 1)
        Me.Line7.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line7.TabIndex = 274
        Me.Line7.TabStop = False
        Me.Line7.Text = "Line1"
        '
        'Line8
        '
        Me.Line8.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line8.Horizontalna = False
        Me.Line8.Location = New System.Drawing.Point(460, 22)
        Me.Line8.Name = "Line8"
        Me.Line8.Sirina = 1
        Me.Line8.Size = New System.Drawing.Size(1, 106)
        Me.Line8.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line8.TabIndex = 273
        Me.Line8.TabStop = False
        Me.Line8.Text = "Line1"
        '
        'Line79
        '
        Me.Line79.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line79.Horizontalna = False
        Me.Line79.Location = New System.Drawing.Point(420, 22)
        Me.Line79.Name = "Line79"
        Me.Line79.Sirina = 1
        Me.Line79.Size = New System.Drawing.Size(1, 26)
        Me.Line79.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line79.TabIndex = 276
        Me.Line79.TabStop = False
        Me.Line79.Text = "Line1"
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.White
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label70.Location = New System.Drawing.Point(552, 92)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(100, 12)
        Me.Label70.TabIndex = 271
        Me.Label70.Text = "7 Referentni broj"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.R7P1.Location = New System.Drawing.Point(550, 106)
        Me.R7P1.MaxLength = 15
        Me.R7P1.Name = "R7P1"
        Me.R7P1.NumberOnly = False
        Me.R7P1.SelectOnEnter = True
        Me.R7P1.Size = New System.Drawing.Size(110, 18)
        Me.R7P1.TabIndex = 18
        Me.R7P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R7P1.TotalnoBlokirano = False
        Me.R7P1.UseFocusColor = True
        '
        'R7P2
        '
        Me.R7P2.AcceptsEnter = False
        Me.R7P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R7P2.Blokirano = False
        Me.R7P2.BojaBlokirano = System.Drawing.Color.White
        Me.R7P2.BojaGreska = System.Drawing.Color.Red
        Me.R7P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R7P2.BrojDecimala = 0
        Me.R7P2.FocusColor = System.Drawing.Color.Khaki
        Me.R7P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R7P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R7P2.Greska = False
        Me.R7P2.Location = New System.Drawing.Point(662, 106)
        Me.R7P2.MaxLength = 15
        Me.R7P2.Name = "R7P2"
        Me.R7P2.NumberOnly = False
        Me.R7P2.SelectOnEnter = True
        Me.R7P2.Size = New System.Drawing.Size(98, 18)
        Me.R7P2.TabIndex = 19
        Me.R7P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R7P2.TotalnoBlokirano = False
        Me.R7P2.UseFocusColor = True
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label23.Location = New System.Drawing.Point(388, 412)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(274, 12)
        Me.Label23.TabIndex = 268
        Me.Label23.Text = "28 Finansijski i bankarski podaci"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R28P2
        '
        Me.R28P2.AcceptsEnter = False
        Me.R28P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R28P2.Blokirano = False
        Me.R28P2.BojaBlokirano = System.Drawing.Color.White
        Me.R28P2.BojaGreska = System.Drawing.Color.Red
        Me.R28P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R28P2.BrojDecimala = 0
        Me.R28P2.FocusColor = System.Drawing.Color.Khaki
        Me.R28P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R28P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R28P2.Greska = False
        Me.R28P2.Location = New System.Drawing.Point(384, 448)
        Me.R28P2.MaxLength = 50
        Me.R28P2.Name = "R28P2"
        Me.R28P2.NumberOnly = False
        Me.R28P2.SelectOnEnter = True
        Me.R28P2.Size = New System.Drawing.Size(378, 18)
        Me.R28P2.TabIndex = 66
        Me.R28P2.TotalnoBlokirano = False
        Me.R28P2.UseFocusColor = True
        '
        'R28P1
        '
        Me.R28P1.AcceptsEnter = False
        Me.R28P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R28P1.Blokirano = False
        Me.R28P1.BojaBlokirano = System.Drawing.Color.White
        Me.R28P1.BojaGreska = System.Drawing.Color.Red
        Me.R28P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R28P1.BrojDecimala = 0
        Me.R28P1.FocusColor = System.Drawing.Color.Khaki
        Me.R28P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R28P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R28P1.Greska = False
        Me.R28P1.Location = New System.Drawing.Point(384, 426)
        Me.R28P1.MaxLength = 50
        Me.R28P1.Name = "R28P1"
        Me.R28P1.NumberOnly = False
        Me.R28P1.SelectOnEnter = True
        Me.R28P1.Size = New System.Drawing.Size(378, 18)
        Me.R28P1.TabIndex = 65
        Me.R28P1.TotalnoBlokirano = False
        Me.R28P1.UseFocusColor = True
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label21.Location = New System.Drawing.Point(388, 372)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(156, 12)
        Me.Label21.TabIndex = 261
        Me.Label21.Text = "22 Valuta i uk. iznos iz fakture"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label22.Location = New System.Drawing.Point(666, 372)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(92, 12)
        Me.Label22.TabIndex = 262
        Me.Label22.Text = "24 Vrsta spoljno"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R24P1
        '
        Me.R24P1.AcceptsEnter = False
        Me.R24P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R24P1.Blokirano = False
        Me.R24P1.BojaBlokirano = System.Drawing.Color.White
        Me.R24P1.BojaGreska = System.Drawing.Color.Red
        Me.R24P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R24P1.BrojDecimala = 0
        Me.R24P1.FocusColor = System.Drawing.Color.Khaki
        Me.R24P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R24P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R24P1.Greska = False
        Me.R24P1.Location = New System.Drawing.Point(660, 386)
        Me.R24P1.MaxLength = 1
        Me.R24P1.Name = "R24P1"
        Me.R24P1.NumberOnly = False
        Me.R24P1.SelectOnEnter = True
        Me.R24P1.Size = New System.Drawing.Size(18, 18)
        Me.R24P1.TabIndex = 60
        Me.R24P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R24P1.TotalnoBlokirano = False
        Me.R24P1.UseFocusColor = True
        '
        'R24P2
        '
        Me.R24P2.AcceptsEnter = False
        Me.R24P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R24P2.Blokirano = False
        Me.R24P2.BojaBlokirano = System.Drawing.Color.White
        Me.R24P2.BojaGreska = System.Drawing.Color.Red
        Me.R24P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R24P2.BrojDecimala = 0
        Me.R24P2.FocusColor = System.Drawing.Color.Khaki
        Me.R24P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R24P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R24P2.Greska = False
        Me.R24P2.Location = New System.Drawing.Point(680, 386)
        Me.R24P2.MaxLength = 1
        Me.R24P2.Name = "R24P2"
        Me.R24P2.NumberOnly = False
        Me.R24P2.SelectOnEnter = True
        Me.R24P2.Size = New System.Drawing.Size(20, 18)
        Me.R24P2.TabIndex = 61
        Me.R24P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R24P2.TotalnoBlokirano = False
        Me.R24P2.UseFocusColor = True
        '
        'R22P2
        '
        Me.R22P2.AcceptsEnter = False
        Me.R22P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R22P2.Blokirano = False
        Me.R22P2.BojaBlokirano = System.Drawing.Color.White
        Me.R22P2.BojaGreska = System.Drawing.Color.Red
        Me.R22P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R22P2.BrojDecimala = 2
        Me.R22P2.FocusColor = System.Drawing.Color.Khaki
        Me.R22P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R22P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R22P2.Greska = False
        Me.R22P2.Location = New System.Drawing.Point(422, 386)
        Me.R22P2.MaxLength = 14
        Me.R22P2.Name = "R22P2"
        Me.R22P2.NumberOnly = True
        Me.R22P2.SelectOnEnter = True
        Me.R22P2.Size = New System.Drawing.Size(130, 18)
        Me.R22P2.TabIndex = 58
        Me.R22P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R22P2.TotalnoBlokirano = False
        Me.R22P2.UseFocusColor = True
        '
        'R22P1
        '
        Me.R22P1.AcceptsEnter = False
        Me.R22P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R22P1.Blokirano = False
        Me.R22P1.BojaBlokirano = System.Drawing.Color.White
        Me.R22P1.BojaGreska = System.Drawing.Color.Red
        Me.R22P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R22P1.BrojDecimala = 0
        Me.R22P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R22P1.FocusColor = System.Drawing.Color.Khaki
        Me.R22P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R22P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R22P1.Greska = False
        Me.R22P1.Location = New System.Drawing.Point(386, 386)
        Me.R22P1.MaxLength = 3
        Me.R22P1.Name = "R22P1"
        Me.R22P1.NumberOnly = False
        Me.R22P1.SelectOnEnter = True
        Me.R22P1.Size = New System.Drawing.Size(34, 18)
        Me.R22P1.TabIndex = 57
        Me.R22P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R22P1.TotalnoBlokirano = False
        Me.R22P1.UseFocusColor = True
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.White
        Me.Label77.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label77.Location = New System.Drawing.Point(702, 386)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(56, 12)
        Me.Label77.TabIndex = 260
        Me.Label77.Text = " trg. posla"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R23P1
        '
        Me.R23P1.AcceptsEnter = False
        Me.R23P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R23P1.Blokirano = False
        Me.R23P1.BojaBlokirano = System.Drawing.Color.White
        Me.R23P1.BojaGreska = System.Drawing.Color.Red
        Me.R23P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R23P1.BrojDecimala = 6
        Me.R23P1.FocusColor = System.Drawing.Color.Khaki
        Me.R23P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R23P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R23P1.Greska = False
        Me.R23P1.Location = New System.Drawing.Point(556, 386)
        Me.R23P1.MaxLength = 12
        Me.R23P1.Name = "R23P1"
        Me.R23P1.NumberOnly = True
        Me.R23P1.SelectOnEnter = True
        Me.R23P1.Size = New System.Drawing.Size(102, 18)
        Me.R23P1.TabIndex = 59
        Me.R23P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R23P1.TotalnoBlokirano = False
        Me.R23P1.UseFocusColor = True
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.White
        Me.Label84.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label84.Location = New System.Drawing.Point(558, 372)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(90, 12)
        Me.Label84.TabIndex = 259
        Me.Label84.Text = "23 Kurs valute"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R20P3
        '
        Me.R20P3.AcceptsEnter = False
        Me.R20P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R20P3.Blokirano = False
        Me.R20P3.BojaBlokirano = System.Drawing.Color.White
        Me.R20P3.BojaGreska = System.Drawing.Color.Red
        Me.R20P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R20P3.BrojDecimala = 0
        Me.R20P3.FocusColor = System.Drawing.Color.Khaki
        Me.R20P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R20P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R20P3.Greska = False
        Me.R20P3.Location = New System.Drawing.Point(732, 348)
        Me.R20P3.MaxLength = 1
        Me.R20P3.Name = "R20P3"
        Me.R20P3.NumberOnly = False
        Me.R20P3.SelectOnEnter = True
        Me.R20P3.Size = New System.Drawing.Size(30, 18)
        Me.R20P3.TabIndex = 53
        Me.R20P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R20P3.TotalnoBlokirano = False
        Me.R20P3.UseFocusColor = True
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label20.Location = New System.Drawing.Point(390, 334)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(182, 10)
        Me.Label20.TabIndex = 258
        Me.Label20.Text = "20 Uslovi  isporuke"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R20P2
        '
        Me.R20P2.AcceptsEnter = False
        Me.R20P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R20P2.Blokirano = False
        Me.R20P2.BojaBlokirano = System.Drawing.Color.White
        Me.R20P2.BojaGreska = System.Drawing.Color.Red
        Me.R20P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R20P2.BrojDecimala = 0
        Me.R20P2.FocusColor = System.Drawing.Color.Khaki
        Me.R20P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R20P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R20P2.Greska = False
        Me.R20P2.Location = New System.Drawing.Point(434, 348)
        Me.R20P2.MaxLength = 30
        Me.R20P2.Name = "R20P2"
        Me.R20P2.NumberOnly = False
        Me.R20P2.SelectOnEnter = True
        Me.R20P2.Size = New System.Drawing.Size(296, 18)
        Me.R20P2.TabIndex = 52
        Me.R20P2.TotalnoBlokirano = False
        Me.R20P2.UseFocusColor = True
        '
        'R20P1
        '
        Me.R20P1.AcceptsEnter = False
        Me.R20P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R20P1.Blokirano = False
        Me.R20P1.BojaBlokirano = System.Drawing.Color.White
        Me.R20P1.BojaGreska = System.Drawing.Color.Red

    End Sub

End Class
