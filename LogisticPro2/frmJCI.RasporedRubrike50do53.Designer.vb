Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'Line56
        '
        Me.Line56.Size = New System.Drawing.Size(1, 208)
        Me.Line56.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line56.TabIndex = 430
        Me.Line56.TabStop = False
        Me.Line56.Text = "Line1"
        '
        'Line57
        '
        Me.Line57.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line57.Horizontalna = False
        Me.Line57.Location = New System.Drawing.Point(379, 802)
        Me.Line57.Name = "Line57"
        Me.Line57.Sirina = 1
        Me.Line57.Size = New System.Drawing.Size(1, 182)
        Me.Line57.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line57.TabIndex = 431
        Me.Line57.TabStop = False
        Me.Line57.Text = "Line1"
        '
        'Line58
        '
        Me.Line58.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line58.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line58.Horizontalna = True
        Me.Line58.Location = New System.Drawing.Point(49, 984)
        Me.Line58.Name = "Line58"
        Me.Line58.Sirina = 1
        Me.Line58.Size = New System.Drawing.Size(350, 1)
        Me.Line58.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line58.TabIndex = 428
        Me.Line58.TabStop = False
        Me.Line58.Text = "Line1"
        '
        'Line59
        '
        Me.Line59.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line59.Horizontalna = False
        Me.Line59.Location = New System.Drawing.Point(265, 802)
        Me.Line59.Name = "Line59"
        Me.Line59.Sirina = 1
        Me.Line59.Size = New System.Drawing.Size(1, 182)
        Me.Line59.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line59.TabIndex = 429
        Me.Line59.TabStop = False
        Me.Line59.Text = "Line1"
        '
        'Line60
        '
        Me.Line60.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line60.Horizontalna = False
        Me.Line60.Location = New System.Drawing.Point(202, 802)
        Me.Line60.Name = "Line60"
        Me.Line60.Sirina = 1
        Me.Line60.Size = New System.Drawing.Size(1, 182)
        Me.Line60.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line60.TabIndex = 432
        Me.Line60.TabStop = False
        Me.Line60.Text = "Line1"
        '
        'Line61
        '
        Me.Line61.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line61.Horizontalna = False
        Me.Line61.Location = New System.Drawing.Point(93, 803)
        Me.Line61.Name = "Line61"
        Me.Line61.Sirina = 1
        Me.Line61.Size = New System.Drawing.Size(1, 182)
        Me.Line61.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line61.TabIndex = 435
        Me.Line61.TabStop = False
        Me.Line61.Text = "Line1"
        '
        'Line63
        '
        Me.Line63.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line63.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line63.Horizontalna = True
        Me.Line63.Location = New System.Drawing.Point(49, 820)
        Me.Line63.Name = "Line63"
        Me.Line63.Sirina = 1
        Me.Line63.Size = New System.Drawing.Size(350, 1)
        Me.Line63.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line63.TabIndex = 436
        Me.Line63.TabStop = False
        Me.Line63.Text = "Line1"
        '
        'Line65
        '
        Me.Line65.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line65.Horizontalna = False
        Me.Line65.Location = New System.Drawing.Point(591, 802)
        Me.Line65.Name = "Line65"
        Me.Line65.Sirina = 1
        Me.Line65.Size = New System.Drawing.Size(1, 42)
        Me.Line65.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line65.TabIndex = 433
        Me.Line65.TabStop = False
        Me.Line65.Text = "Line1"
        '
        'Line66
        '
        Me.Line66.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line66.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line66.Horizontalna = True
        Me.Line66.Location = New System.Drawing.Point(400, 844)
        Me.Line66.Name = "Line66"
        Me.Line66.Sirina = 1
        Me.Line66.Size = New System.Drawing.Size(362, 1)
        Me.Line66.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line66.TabIndex = 434
        Me.Line66.TabStop = False
        Me.Line66.Text = "Line1"
        '
        'RCP1
        '
        Me.RCP1.AcceptsEnter = False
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
        Me.RCP1.Location = New System.Drawing.Point(487, 1034)
        Me.RCP1.MaxLength = 20
        Me.RCP1.Name = "RCP1"
        Me.RCP1.NumberOnly = False
        Me.RCP1.SelectOnEnter = True
        Me.RCP1.Size = New System.Drawing.Size(272, 18)
        Me.RCP1.TabIndex = 166
        Me.RCP1.TotalnoBlokirano = False
        Me.RCP1.UseFocusColor = True
        '
        'RCP3
        '
        Me.RCP3.AcceptsEnter = False
        Me.RCP3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RCP3.Blokirano = False
        Me.RCP3.BojaBlokirano = System.Drawing.Color.White
        Me.RCP3.BojaGreska = System.Drawing.Color.Red
        Me.RCP3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RCP3.BrojDecimala = 0
        Me.RCP3.FocusColor = System.Drawing.Color.Khaki
        Me.RCP3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RCP3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RCP3.Greska = False
        Me.RCP3.Location = New System.Drawing.Point(487, 1078)
        Me.RCP3.MaxLength = 30
        Me.RCP3.Name = "RCP3"
        Me.RCP3.NumberOnly = False
        Me.RCP3.SelectOnEnter = True
        Me.RCP3.Size = New System.Drawing.Size(272, 18)
        Me.RCP3.TabIndex = 169
        Me.RCP3.TotalnoBlokirano = False
        Me.RCP3.UseFocusColor = True
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.White
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label52.Location = New System.Drawing.Point(489, 1014)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(176, 12)
        Me.Label52.TabIndex = 424
        Me.Label52.Text = "C POLAZNA CARINARNICA"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RCP2
        '
        Me.RCP2.AcceptsEnter = False
        Me.RCP2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RCP2.Blokirano = False
        Me.RCP2.BojaBlokirano = System.Drawing.Color.White
        Me.RCP2.BojaGreska = System.Drawing.Color.Red
        Me.RCP2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RCP2.BrojDecimala = 0
        Me.RCP2.FocusColor = System.Drawing.Color.Khaki
        Me.RCP2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RCP2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RCP2.Greska = False
        Me.RCP2.Location = New System.Drawing.Point(487, 1056)
        Me.RCP2.MaxLength = 5
        Me.RCP2.Name = "RCP2"
        Me.RCP2.NumberOnly = False
        Me.RCP2.SelectOnEnter = True
        Me.RCP2.Size = New System.Drawing.Size(272, 18)
        Me.RCP2.TabIndex = 168
        Me.RCP2.TotalnoBlokirano = False
        Me.RCP2.UseFocusColor = True
        '
        'Line75
        '
        Me.Line75.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line75.Horizontalna = False
        Me.Line75.Location = New System.Drawing.Point(387, 1130)
        Me.Line75.Name = "Line75"
        Me.Line75.Sirina = 1
        Me.Line75.Size = New System.Drawing.Size(1, 34)
        Me.Line75.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line75.TabIndex = 422
        Me.Line75.TabStop = False
        Me.Line75.Text = "Line1"
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label76.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label76.Location = New System.Drawing.Point(487, 1168)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(192, 12)
        Me.Label76.TabIndex = 418
        Me.Label76.Text = "53 Odredišna carinarnica (i zemlja)"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R53P1
        '
        Me.R53P1.AcceptsEnter = False
        Me.R53P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R53P1.Blokirano = False
        Me.R53P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R53P1.BojaGreska = System.Drawing.Color.Red
        Me.R53P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R53P1.BrojDecimala = 0
        Me.R53P1.FocusColor = System.Drawing.Color.Khaki
        Me.R53P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R53P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R53P1.Greska = False
        Me.R53P1.Location = New System.Drawing.Point(487, 1182)
        Me.R53P1.MaxLength = 5
        Me.R53P1.Name = "R53P1"
        Me.R53P1.NumberOnly = False
        Me.R53P1.SelectOnEnter = True
        Me.R53P1.Size = New System.Drawing.Size(274, 18)
        Me.R53P1.TabIndex = 180
        Me.R53P1.TotalnoBlokirano = False
        Me.R53P1.UseFocusColor = True
        '
        'R51P5
        '
        Me.R51P5.AcceptsEnter = False
        Me.R51P5.BackColor = System.Drawing.Color.PowderBlue
        Me.R51P5.Blokirano = False
        Me.R51P5.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R51P5.BojaGreska = System.Drawing.Color.Red
        Me.R51P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R51P5.BrojDecimala = 0
        Me.R51P5.FocusColor = System.Drawing.Color.Khaki
        Me.R51P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R51P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R51P5.Greska = False
        Me.R51P5.Location = New System.Drawing.Point(487, 1142)
        Me.R51P5.MaxLength = 15
        Me.R51P5.Name = "R51P5"
        Me.R51P5.NumberOnly = False
        Me.R51P5.SelectOnEnter = True
        Me.R51P5.Size = New System.Drawing.Size(130, 18)
        Me.R51P5.TabIndex = 174
        Me.R51P5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R51P5.TotalnoBlokirano = False
        Me.R51P5.UseFocusColor = True
        '
        'R51P6
        '
        Me.R51P6.AcceptsEnter = False
        Me.R51P6.BackColor = System.Drawing.Color.PowderBlue
        Me.R51P6.Blokirano = False
        Me.R51P6.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R51P6.BojaGreska = System.Drawing.Color.Red
        Me.R51P6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R51P6.BrojDecimala = 0
        Me.R51P6.FocusColor = System.Drawing.Color.Khaki
        Me.R51P6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R51P6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R51P6.Greska = False
        Me.R51P6.Location = New System.Drawing.Point(619, 1142)
        Me.R51P6.MaxLength = 15
        Me.R51P6.Name = "R51P6"
        Me.R51P6.NumberOnly = False
        Me.R51P6.SelectOnEnter = True
        Me.R51P6.Size = New System.Drawing.Size(144, 18)
        Me.R51P6.TabIndex = 175
        Me.R51P6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R51P6.TotalnoBlokirano = False
        Me.R51P6.UseFocusColor = True
        '
        'R52P4
        '
        Me.R52P4.AcceptsEnter = False
        Me.R52P4.BackColor = System.Drawing.Color.PowderBlue
        Me.R52P4.Blokirano = False
        Me.R52P4.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R52P4.BojaGreska = System.Drawing.Color.Red
        Me.R52P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R52P4.BrojDecimala = 0
        Me.R52P4.FocusColor = System.Drawing.Color.Khaki
        Me.R52P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R52P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R52P4.Greska = False
        Me.R52P4.Location = New System.Drawing.Point(451, 1182)
        Me.R52P4.MaxLength = 1
        Me.R52P4.Name = "R52P4"
        Me.R52P4.NumberOnly = False
        Me.R52P4.SelectOnEnter = True
        Me.R52P4.Size = New System.Drawing.Size(34, 18)
        Me.R52P4.TabIndex = 179
        Me.R52P4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R52P4.TotalnoBlokirano = False
        Me.R52P4.UseFocusColor = True
        '
        'R52P1
        '
        Me.R52P1.AcceptsEnter = False
        Me.R52P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R52P1.Blokirano = False
        Me.R52P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R52P1.BojaGreska = System.Drawing.Color.Red
        Me.R52P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R52P1.BrojDecimala = 0
        Me.R52P1.FocusColor = System.Drawing.Color.Khaki
        Me.R52P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R52P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R52P1.Greska = False
        Me.R52P1.Location = New System.Drawing.Point(51, 1182)
        Me.R52P1.MaxLength = 15
        Me.R52P1.Name = "R52P1"
        Me.R52P1.NumberOnly = False
        Me.R52P1.SelectOnEnter = True
        Me.R52P1.Size = New System.Drawing.Size(90, 18)
        Me.R52P1.TabIndex = 176
        Me.R52P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R52P1.TotalnoBlokirano = False
        Me.R52P1.UseFocusColor = True
        '
        'R52P2
        '
        Me.R52P2.AcceptsEnter = False
        Me.R52P2.BackColor = System.Drawing.Color.PowderBlue
        Me.R52P2.Blokirano = False
        Me.R52P2.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R52P2.BojaGreska = System.Drawing.Color.Red
        Me.R52P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R52P2.BrojDecimala = 0
        Me.R52P2.FocusColor = System.Drawing.Color.Khaki
        Me.R52P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R52P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R52P2.Greska = False
        Me.R52P2.Location = New System.Drawing.Point(143, 1182)
        Me.R52P2.MaxLength = 15
        Me.R52P2.Name = "R52P2"
        Me.R52P2.NumberOnly = False
        Me.R52P2.SelectOnEnter = True
        Me.R52P2.Size = New System.Drawing.Size(94, 18)
        Me.R52P2.TabIndex = 177
        Me.R52P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R52P2.TotalnoBlokirano = False
        Me.R52P2.UseFocusColor = True
        '
        'R52P3
        '
        Me.R52P3.AcceptsEnter = False
        Me.R52P3.BackColor = System.Drawing.Color.PowderBlue
        Me.R52P3.Blokirano = False
        Me.R52P3.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R52P3.BojaGreska = System.Drawing.Color.Red
        Me.R52P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R52P3.BrojDecimala = 0
        Me.R52P3.FocusColor = System.Drawing.Color.Khaki
        Me.R52P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R52P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R52P3.Greska = False
        Me.R52P3.Location = New System.Drawing.Point(239, 1182)
        Me.R52P3.MaxLength = 15
        Me.R52P3.Name = "R52P3"
        Me.R52P3.NumberOnly = False
        Me.R52P3.SelectOnEnter = True
        Me.R52P3.Size = New System.Drawing.Size(100, 18)
        Me.R52P3.TabIndex = 178
        Me.R52P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R52P3.TotalnoBlokirano = False
        Me.R52P3.UseFocusColor = True
        '
        'R51P1
        '
        Me.R51P1.AcceptsEnter = False
        Me.R51P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R51P1.Blokirano = False
        Me.R51P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R51P1.BojaGreska = System.Drawing.Color.Red
        Me.R51P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R51P1.BrojDecimala = 0
        Me.R51P1.FocusColor = System.Drawing.Color.Khaki
        Me.R51P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R51P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R51P1.Greska = False
        Me.R51P1.Location = New System.Drawing.Point(51, 1142)
        Me.R51P1.MaxLength = 15
        Me.R51P1.Name = "R51P1"
        Me.R51P1.NumberOnly = False
        Me.R51P1.SelectOnEnter = True
        Me.R51P1.Size = New System.Drawing.Size(114, 18)
        Me.R51P1.TabIndex = 170
        Me.R51P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R51P1.TotalnoBlokirano = False
        Me.R51P1.UseFocusColor = True
        '
        'R51P2
        '
        Me.R51P2.AcceptsEnter = False
        Me.R51P2.BackColor = System.Drawing.Color.PowderBlue
        Me.R51P2.Blokirano = False
        Me.R51P2.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R51P2.BojaGreska = System.Drawing.Color.Red
        Me.R51P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R51P2.BrojDecimala = 0
        Me.R51P2.FocusColor = System.Drawing.Color.Khaki
        Me.R51P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R51P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R51P2.Greska = False
        Me.R51P2.Location = New System.Drawing.Point(167, 1142)
        Me.R51P2.MaxLength = 15
        Me.R51P2.Name = "R51P2"
        Me.R51P2.NumberOnly = False
        Me.R51P2.SelectOnEnter = True
        Me.R51P2.Size = New System.Drawing.Size(108, 18)
        Me.R51P2.TabIndex = 171
        Me.R51P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R51P2.TotalnoBlokirano = False
        Me.R51P2.UseFocusColor = True
        '
        'R51P3
        '
        Me.R51P3.AcceptsEnter = False
        Me.R51P3.BackColor = System.Drawing.Color.PowderBlue
        Me.R51P3.Blokirano = False
        Me.R51P3.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R51P3.BojaGreska = System.Drawing.Color.Red
        Me.R51P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R51P3.BrojDecimala = 0
        Me.R51P3.FocusColor = System.Drawing.Color.Khaki
        Me.R51P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R51P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R51P3.Greska = False
        Me.R51P3.Location = New System.Drawing.Point(277, 1142)
        Me.R51P3.MaxLength = 15
        Me.R51P3.Name = "R51P3"
        Me.R51P3.NumberOnly = False
        Me.R51P3.SelectOnEnter = True
        Me.R51P3.Size = New System.Drawing.Size(110, 18)
        Me.R51P3.TabIndex = 172
        Me.R51P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R51P3.TotalnoBlokirano = False
        Me.R51P3.UseFocusColor = True
        '
        'R51P4
        '
        Me.R51P4.AcceptsEnter = False
        Me.R51P4.BackColor = System.Drawing.Color.PowderBlue
        Me.R51P4.Blokirano = False
        Me.R51P4.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R51P4.BojaGreska = System.Drawing.Color.Red
        Me.R51P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R51P4.BrojDecimala = 0
        Me.R51P4.FocusColor = System.Drawing.Color.Khaki
        Me.R51P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R51P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R51P4.Greska = False
        Me.R51P4.Location = New System.Drawing.Point(389, 1142)
        Me.R51P4.MaxLength = 15
        Me.R51P4.Name = "R51P4"
        Me.R51P4.NumberOnly = False
        Me.R51P4.SelectOnEnter = True
        Me.R51P4.Size = New System.Drawing.Size(94, 18)
        Me.R51P4.TabIndex = 173
        Me.R51P4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R51P4.TotalnoBlokirano = False
        Me.R51P4.UseFocusColor = True
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label69.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label69.Location = New System.Drawing.Point(51, 1022)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(102, 12)
        Me.Label69.TabIndex = 400
        Me.Label69.Text = "50 Glavni obveznik"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label72.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label72.Location = New System.Drawing.Point(51, 1088)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(112, 12)
        Me.Label72.TabIndex = 398
        Me.Label72.Text = "Zastupljen od strane:"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label73.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label73.Location = New System.Drawing.Point(51, 1110)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(90, 12)
        Me.Label73.TabIndex = 399
        Me.Label73.Text = "Mesto i datum:"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R50P2
        '
        Me.R50P2.AcceptsEnter = False
        Me.R50P2.BackColor = System.Drawing.Color.PowderBlue
        Me.R50P2.Blokirano = False
        Me.R50P2.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R50P2.BojaGreska = System.Drawing.Color.Red
        Me.R50P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R50P2.BrojDecimala = 0
        Me.R50P2.FocusColor = System.Drawing.Color.Khaki
        Me.R50P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R50P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R50P2.Greska = False
        Me.R50P2.Location = New System.Drawing.Point(51, 1040)
        Me.R50P2.MaxLength = 80
        Me.R50P2.Name = "R50P2"
        Me.R50P2.NumberOnly = False
        Me.R50P2.SelectOnEnter = True
        Me.R50P2.Size = New System.Drawing.Size(434, 18)
        Me.R50P2.TabIndex = 161
        Me.R50P2.TotalnoBlokirano = False
        Me.R50P2.UseFocusColor = True
        '
        'R50P3
        '
        Me.R50P3.AcceptsEnter = False
        Me.R50P3.BackColor = System.Drawing.Color.PowderBlue
        Me.R50P3.Blokirano = False
        Me.R50P3.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R50P3.BojaGreska = System.Drawing.Color.Red
        Me.R50P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R50P3.BrojDecimala = 0
        Me.R50P3.FocusColor = System.Drawing.Color.Khaki
        Me.R50P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R50P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R50P3.Greska = False
        Me.R50P3.Location = New System.Drawing.Point(51, 1062)
        Me.R50P3.MaxLength = 80
        Me.R50P3.Name = "R50P3"
        Me.R50P3.NumberOnly = False
        Me.R50P3.SelectOnEnter = True
        Me.R50P3.Size = New System.Drawing.Size(434, 18)
        Me.R50P3.TabIndex = 162
        Me.R50P3.TotalnoBlokirano = False
        Me.R50P3.UseFocusColor = True
        '
        'R50P1
        '
        Me.R50P1.AcceptsEnter = False
        Me.R50P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R50P1.Blokirano = False
        Me.R50P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R50P1.BojaGreska = System.Drawing.Color.Red
        Me.R50P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R50P1.BrojDecimala = 0
        Me.R50P1.FocusColor = System.Drawing.Color.Khaki
        Me.R50P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R50P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R50P1.Greska = False
        Me.R50P1.Location = New System.Drawing.Point(167, 1018)
        Me.R50P1.MaxLength = 15
        Me.R50P1.Name = "R50P1"
        Me.R50P1.NumberOnly = False
        Me.R50P1.SelectOnEnter = True
        Me.R50P1.Size = New System.Drawing.Size(210, 18)
        Me.R50P1.TabIndex = 160
        Me.R50P1.TotalnoBlokirano = False
        Me.R50P1.UseFocusColor = True
        '
        'R50P4
        '
        Me.R50P4.AcceptsEnter = False
        Me.R50P4.BackColor = System.Drawing.Color.PowderBlue
        Me.R50P4.Blokirano = False
        Me.R50P4.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R50P4.BojaGreska = System.Drawing.Color.Red
        Me.R50P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R50P4.BrojDecimala = 0
        Me.R50P4.FocusColor = System.Drawing.Color.Khaki
        Me.R50P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R50P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R50P4.Greska = False
        Me.R50P4.Location = New System.Drawing.Point(165, 1084)
        Me.R50P4.MaxLength = 80
        Me.R50P4.Name = "R50P4"
        Me.R50P4.NumberOnly = False
        Me.R50P4.SelectOnEnter = True
        Me.R50P4.Size = New System.Drawing.Size(320, 18)
        Me.R50P4.TabIndex = 163
        Me.R50P4.TotalnoBlokirano = False
        Me.R50P4.UseFocusColor = True
        '
        'R50P5
        '
        Me.R50P5.AcceptsEnter = False
        Me.R50P5.BackColor = System.Drawing.Color.PowderBlue
        Me.R50P5.Blokirano = False
        Me.R50P5.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R50P5.BojaGreska = System.Drawing.Color.Red
        Me.R50P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R50P5.BrojDecimala = 0
        Me.R50P5.FocusColor = System.Drawing.Color.Khaki
        Me.R50P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R50P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R50P5.Greska = False
        Me.R50P5.Location = New System.Drawing.Point(165, 1106)
        Me.R50P5.MaxLength = 80
        Me.R50P5.Name = "R50P5"
        Me.R50P5.NumberOnly = False
        Me.R50P5.SelectOnEnter = True
        Me.R50P5.Size = New System.Drawing.Size(202, 18)
        Me.R50P5.TabIndex = 164
        Me.R50P5.TotalnoBlokirano = False
        Me.R50P5.UseFocusColor = True
        '
        'R50P6
        '
        Me.R50P6.AcceptsEnter = False
        Me.R50P6.BackColor = System.Drawing.Color.PowderBlue
        Me.R50P6.Blokirano = False
        Me.R50P6.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R50P6.BojaGreska = System.Drawing.Color.Red
        Me.R50P6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R50P6.BrojDecimala = 0
        Me.R50P6.FocusColor = System.Drawing.Color.Khaki
        Me.R50P6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R50P6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R50P6.Greska = False
        Me.R50P6.Location = New System.Drawing.Point(369, 1106)
        Me.R50P6.MaxLength = 80
        Me.R50P6.Name = "R50P6"
        Me.R50P6.NumberOnly = False
        Me.R50P6.SelectOnEnter = True
        Me.R50P6.Size = New System.Drawing.Size(116, 18)
        Me.R50P6.TabIndex = 165
        Me.R50P6.TotalnoBlokirano = False
        Me.R50P6.UseFocusColor = True
        '
        'Line67
        '
        Me.Line67.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line67.Horizontalna = False
        Me.Line67.Location = New System.Drawing.Point(485, 1010)
        Me.Line67.Name = "Line67"
        Me.Line67.Sirina = 1
        Me.Line67.Size = New System.Drawing.Size(1, 318)
        Me.Line67.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line67.TabIndex = 394
        Me.Line67.TabStop = False
        Me.Line67.Text = "Line1"
        '
        'Line68
        '
        Me.Line68.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line68.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line68.Horizontalna = True
        Me.Line68.Location = New System.Drawing.Point(50, 1130)
        Me.Line68.Name = "Line68"
        Me.Line68.Sirina = 1
        Me.Line68.Size = New System.Drawing.Size(712, 1)
        Me.Line68.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line68.TabIndex = 395
        Me.Line68.TabStop = False
        Me.Line68.Text = "Line1"
        '
        'Line69
        '
        Me.Line69.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line69.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line69.Horizontalna = True
        Me.Line69.Location = New System.Drawing.Point(0, 1164)
        Me.Line69.Name = "Line69"
        Me.Line69.Sirina = 1
        Me.Line69.Size = New System.Drawing.Size(762, 1)
        Me.Line69.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line69.TabIndex = 396
        Me.Line69.TabStop = False
        Me.Line69.Text = "Line1"
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label75.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label75.Location = New System.Drawing.Point(451, 1166)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(34, 14)
        Me.Label75.TabIndex = 414
        Me.Label75.Text = "Šifra"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line76
        '
        Me.Line76.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line76.Horizontalna = False
        Me.Line76.Location = New System.Drawing.Point(275, 1130)
        Me.Line76.Name = "Line76"
        Me.Line76.Sirina = 1
        Me.Line76.Size = New System.Drawing.Size(1, 34)
        Me.Line76.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line76.TabIndex = 423
        Me.Line76.TabStop = False
        Me.Line76.Text = "Line1"
        '
        'Line77
        '
        Me.Line77.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line77.Horizontalna = False
        Me.Line77.Location = New System.Drawing.Point(165, 1130)
        Me.Line77.Name = "Line77"
        Me.Line77.Sirina = 1
        Me.Line77.Size = New System.Drawing.Size(1, 34)
        Me.Line77.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line77.TabIndex = 420
        Me.Line77.TabStop = False
        Me.Line77.Text = "Line1"
        '
        'Line78
        '
        Me.Line78.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line78.Horizontalna = False
        Me.Line78.Location = New System.Drawing.Point(617, 1130)
        Me.Line78.Name = "Line78"
        Me.Line78.Sirina = 1
        Me.Line78.Size = New System.Drawing.Size(1, 34)
        Me.Line78.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line78.TabIndex = 421
        Me.Line78.TabStop = False
        Me.Line78.Text = "Line1"
        '
        'R31P1
        '
        Me.R31P1.AcceptsEnter = False
        Me.R31P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R31P1.Blokirano = False
        Me.R31P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R31P1.BojaGreska = System.Drawing.Color.Red
        Me.R31P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R31P1.BrojDecimala = 0
        Me.R31P1.FocusColor = System.Drawing.Color.Khaki
        Me.R31P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R31P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R31P1.Greska = False
        Me.R31P1.Location = New System.Drawing.Point(52, 508)
        Me.R31P1.MaxLength = 10
        Me.R31P1.Name = "R31P1"
        Me.R31P1.NumberOnly = True
        Me.R31P1.SelectOnEnter = True
        Me.R31P1.Size = New System.Drawing.Size(58, 18)
        Me.R31P1.TabIndex = 69
        Me.R31P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R31P1.TotalnoBlokirano = False
        Me.R31P1.UseFocusColor = True
        '
        'R31P3
        '
        Me.R31P3.AcceptsEnter = False
        Me.R31P3.BackColor = System.Drawing.Color.PowderBlue
        Me.R31P3.Blokirano = False
        Me.R31P3.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R31P3.BojaGreska = System.Drawing.Color.Red
        Me.R31P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R31P3.BrojDecimala = 0
        Me.R31P3.FocusColor = System.Drawing.Color.Khaki
        Me.R31P3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R31P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R31P3.Greska = False
        Me.R31P3.Location = New System.Drawing.Point(52, 530)
        Me.R31P3.Multiline = True
        Me.R31P3.Name = "R31P3"
        Me.R31P3.NumberOnly = False
        Me.R31P3.SelectOnEnter = True
        Me.R31P3.Size = New System.Drawing.Size(426, 80)
        Me.R31P3.TabIndex = 71
        Me.R31P3.TotalnoBlokirano = False
        Me.R31P3.UseFocusColor = True
        '
        'R31P2
        '
        Me.R31P2.AcceptsEnter = False
        Me.R31P2.BackColor = System.Drawing.Color.PowderBlue
        Me.R31P2.Blokirano = False
        Me.R31P2.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R31P2.BojaGreska = System.Drawing.Color.Red
        Me.R31P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R31P2.BrojDecimala = 0
        Me.R31P2.FocusColor = System.Drawing.Color.Khaki
        Me.R31P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R31P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R31P2.Greska = False
        Me.R31P2.Location = New System.Drawing.Point(116, 508)
        Me.R31P2.Name = "R31P2"
        Me.R31P2.NumberOnly = False
        Me.R31P2.SelectOnEnter = True
        Me.R31P2.Size = New System.Drawing.Size(296, 18)
        Me.R31P2.TabIndex = 70
        Me.R31P2.TotalnoBlokirano = False
        Me.R31P2.UseFocusColor = True
        '
        'R31P4
        '
        Me.R31P4.AcceptsEnter = False
        Me.R31P4.BackColor = System.Drawing.Color.PowderBlue
        Me.R31P4.Blokirano = False
        Me.R31P4.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R31P4.BojaGreska = System.Drawing.Color.Red
        Me.R31P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R31P4.BrojDecimala = 0
        Me.R31P4.FocusColor = System.Drawing.Color.Khaki
        Me.R31P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R31P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R31P4.Greska = False
        Me.R31P4.Location = New System.Drawing.Point(52, 612)
        Me.R31P4.Multiline = True
        Me.R31P4.Name = "R31P4"
        Me.R31P4.NumberOnly = False
        Me.R31P4.SelectOnEnter = True
        Me.R31P4.Size = New System.Drawing.Size(426, 97)
        Me.R31P4.TabIndex = 72
        Me.R31P4.TotalnoBlokirano = False
        Me.R31P4.UseFocusColor = True
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label63.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label63.Location = New System.Drawing.Point(56, 492)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(342, 12)
        Me.Label63.TabIndex = 386
        Me.Label63.Text = "Oznake i brojevi - kontejner broj. - broj i vrsta"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line34
        '
        Me.Line34.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line34.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line34.Horizontalna = True
        Me.Line34.Location = New System.Drawing.Point(52, 710)
        Me.Line34.Name = "Line34"
        Me.Line34.Sirina = 1
        Me.Line34.Size = New System.Drawing.Size(710, 1)
        Me.Line34.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line34.TabIndex = 384
        Me.Line34.TabStop = False
        Me.Line34.Text = "Line1"
        '
        'Label196
        '
        Me.Label196.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label196.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label196.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label196.Location = New System.Drawing.Point(414, 490)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(62, 14)
        Me.Label196.TabIndex = 392
        Me.Label196.Text = "32 Naimen."
        Me.Label196.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R32P1
        '
        Me.R32P1.AcceptsEnter = False
        Me.R32P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R32P1.Blokirano = False
        Me.R32P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R32P1.BojaGreska = System.Drawing.Color.Red
        Me.R32P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R32P1.BrojDecimala = 0
        Me.R32P1.FocusColor = System.Drawing.Color.Khaki
        Me.R32P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R32P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R32P1.Greska = False
        Me.R32P1.Location = New System.Drawing.Point(414, 508)
        Me.R32P1.MaxLength = 3
        Me.R32P1.Name = "R32P1"
        Me.R32P1.NumberOnly = False
        Me.R32P1.ReadOnly = True
        Me.R32P1.SelectOnEnter = True
        Me.R32P1.Size = New System.Drawing.Size(64, 18)
        Me.R32P1.TabIndex = 73
        Me.R32P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R32P1.TotalnoBlokirano = False
        Me.R32P1.UseFocusColor = True
        '
        'R44P1
        '
        Me.R44P1.AcceptsEnter = False
        Me.R44P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R44P1.Blokirano = False
        Me.R44P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R44P1.BojaGreska = System.Drawing.Color.Red
        Me.R44P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R44P1.BrojDecimala = 0
        Me.R44P1.FocusColor = System.Drawing.Color.Khaki
        Me.R44P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R44P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R44P1.Greska = False
        Me.R44P1.Location = New System.Drawing.Point(52, 712)
        Me.R44P1.Multiline = True
        Me.R44P1.Name = "R44P1"
        Me.R44P1.NumberOnly = False
        Me.R44P1.ReadOnly = True
        Me.R44P1.SelectOnEnter = True
        Me.R44P1.Size = New System.Drawing.Size(426, 88)
        Me.R44P1.TabIndex = 101
        Me.R44P1.TotalnoBlokirano = True
        Me.R44P1.UseFocusColor = True
        '
        'Line74
        '
        Me.Line74.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line74.Horizontalna = False
        Me.Line74.Location = New System.Drawing.Point(412, 486)
        Me.Line74.Name = "Line74"
        Me.Line74.Sirina = 1
        Me.Line74.Size = New System.Drawing.Size(1, 42)
        Me.Line74.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line74.TabIndex = 385
        Me.Line74.TabStop = False
        Me.Line74.Text = "Line1"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.White
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label24.Location = New System.Drawing.Point(182, 448)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(138, 12)
        Me.Label24.TabIndex = 381
        Me.Label24.Text = "30 Mesto robe"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R30P1
        '
        Me.R30P1.AcceptsEnter = False
        Me.R30P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R30P1.Blokirano = False
        Me.R30P1.BojaBlokirano = System.Drawing.Color.White
        Me.R30P1.BojaGreska = System.Drawing.Color.Red
        Me.R30P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R30P1.BrojDecimala = 0
        Me.R30P1.FocusColor = System.Drawing.Color.Khaki
        Me.R30P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R30P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R30P1.Greska = False
        Me.R30P1.Location = New System.Drawing.Point(182, 464)
        Me.R30P1.MaxLength = 20
        Me.R30P1.Name = "R30P1"
        Me.R30P1.NumberOnly = False
        Me.R30P1.SelectOnEnter = True
        Me.R30P1.Size = New System.Drawing.Size(200, 18)
        Me.R30P1.TabIndex = 68
        Me.R30P1.TotalnoBlokirano = False
        Me.R30P1.UseFocusColor = True
        '
        'R29P1
        '
        Me.R29P1.AcceptsEnter = False
        Me.R29P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R29P1.Blokirano = False
        Me.R29P1.BojaBlokirano = System.Drawing.Color.White
        Me.R29P1.BojaGreska = System.Drawing.Color.Red
        Me.R29P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R29P1.BrojDecimala = 0
        Me.R29P1.FocusColor = System.Drawing.Color.Khaki
        Me.R29P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R29P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R29P1.Greska = False
        Me.R29P1.Location = New System.Drawing.Point(2, 464)
        Me.R29P1.MaxLength = 5
        Me.R29P1.Name = "R29P1"
        Me.R29P1.NumberOnly = False
        Me.R29P1.SelectOnEnter = True
        Me.R29P1.Size = New System.Drawing.Size(176, 18)
        Me.R29P1.TabIndex = 67
        Me.R29P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R29P1.TotalnoBlokirano = False
        Me.R29P1.UseFocusColor = True
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label27.Location = New System.Drawing.Point(4, 410)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(84, 12)
        Me.Label27.TabIndex = 375
        Me.Label27.Text = "25 Vrsta saobr."
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label29.Location = New System.Drawing.Point(92, 410)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(84, 12)
        Me.Label29.TabIndex = 376
        Me.Label29.Text = "26 Unutr. vrsta"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label30.Location = New System.Drawing.Point(182, 410)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(156, 12)
        Me.Label30.TabIndex = 374
        Me.Label30.Text = "27 Mesto istovara"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R27P1
        '
        Me.R27P1.AcceptsEnter = False
        Me.R27P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R27P1.Blokirano = False
        Me.R27P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R27P1.BojaGreska = System.Drawing.Color.Red
        Me.R27P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R27P1.BrojDecimala = 0
        Me.R27P1.FocusColor = System.Drawing.Color.Khaki
        Me.R27P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R27P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R27P1.Greska = False
        Me.R27P1.Location = New System.Drawing.Point(182, 424)
        Me.R27P1.MaxLength = 20
        Me.R27P1.Name = "R27P1"
        Me.R27P1.NumberOnly = False
        Me.R27P1.SelectOnEnter = True
        Me.R27P1.Size = New System.Drawing.Size(200, 18)
        Me.R27P1.TabIndex = 64
        Me.R27P1.TotalnoBlokirano = False
        Me.R27P1.UseFocusColor = True
        '
        'R26P1
        '
        Me.R26P1.AcceptsEnter = False
        Me.R26P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R26P1.Blokirano = False
        Me.R26P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
    End Sub
End Class
