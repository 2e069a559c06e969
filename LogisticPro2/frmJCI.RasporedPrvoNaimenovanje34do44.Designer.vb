Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()
        Me.R347P13.FocusColor = System.Drawing.Color.Khaki
        Me.R347P13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P13.Greska = False
        Me.R347P13.Location = New System.Drawing.Point(208, 1152)
        Me.R347P13.MaxLength = 15
        Me.R347P13.Name = "R347P13"
        Me.R347P13.NumberOnly = True
        Me.R347P13.SelectOnEnter = True
        Me.R347P13.Size = New System.Drawing.Size(62, 15)
        Me.R347P13.TabIndex = 423
        Me.R347P13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P13.TotalnoBlokirano = False
        Me.R347P13.UseFocusColor = True
        '
        'R347P38
        '
        Me.R347P38.AcceptsEnter = False
        Me.R347P38.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P38.Blokirano = False
        Me.R347P38.BojaBlokirano = System.Drawing.Color.White
        Me.R347P38.BojaGreska = System.Drawing.Color.Red
        Me.R347P38.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P38.BrojDecimala = 2
        Me.R347P38.FocusColor = System.Drawing.Color.Khaki
        Me.R347P38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P38.Greska = False
        Me.R347P38.Location = New System.Drawing.Point(208, 1242)
        Me.R347P38.MaxLength = 15
        Me.R347P38.Name = "R347P38"
        Me.R347P38.NumberOnly = True
        Me.R347P38.SelectOnEnter = True
        Me.R347P38.Size = New System.Drawing.Size(62, 15)
        Me.R347P38.TabIndex = 443
        Me.R347P38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P38.TotalnoBlokirano = False
        Me.R347P38.UseFocusColor = True
        '
        'R347P3
        '
        Me.R347P3.AcceptsEnter = False
        Me.R347P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P3.Blokirano = False
        Me.R347P3.BojaBlokirano = System.Drawing.Color.White
        Me.R347P3.BojaGreska = System.Drawing.Color.Red
        Me.R347P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P3.BrojDecimala = 2
        Me.R347P3.FocusColor = System.Drawing.Color.Khaki
        Me.R347P3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P3.Greska = False
        Me.R347P3.Location = New System.Drawing.Point(208, 1116)
        Me.R347P3.MaxLength = 15
        Me.R347P3.Name = "R347P3"
        Me.R347P3.NumberOnly = True
        Me.R347P3.SelectOnEnter = True
        Me.R347P3.Size = New System.Drawing.Size(62, 15)
        Me.R347P3.TabIndex = 415
        Me.R347P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P3.TotalnoBlokirano = False
        Me.R347P3.UseFocusColor = True
        '
        'R347P18
        '
        Me.R347P18.AcceptsEnter = False
        Me.R347P18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P18.Blokirano = False
        Me.R347P18.BojaBlokirano = System.Drawing.Color.White
        Me.R347P18.BojaGreska = System.Drawing.Color.Red
        Me.R347P18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P18.BrojDecimala = 2
        Me.R347P18.FocusColor = System.Drawing.Color.Khaki
        Me.R347P18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P18.Greska = False
        Me.R347P18.Location = New System.Drawing.Point(208, 1170)
        Me.R347P18.MaxLength = 15
        Me.R347P18.Name = "R347P18"
        Me.R347P18.NumberOnly = True
        Me.R347P18.SelectOnEnter = True
        Me.R347P18.Size = New System.Drawing.Size(62, 15)
        Me.R347P18.TabIndex = 427
        Me.R347P18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P18.TotalnoBlokirano = False
        Me.R347P18.UseFocusColor = True
        '
        'R347P43
        '
        Me.R347P43.AcceptsEnter = False
        Me.R347P43.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P43.Blokirano = False
        Me.R347P43.BojaBlokirano = System.Drawing.Color.White
        Me.R347P43.BojaGreska = System.Drawing.Color.Red
        Me.R347P43.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P43.BrojDecimala = 2
        Me.R347P43.FocusColor = System.Drawing.Color.Khaki
        Me.R347P43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P43.Greska = False
        Me.R347P43.Location = New System.Drawing.Point(208, 1260)
        Me.R347P43.MaxLength = 15
        Me.R347P43.Name = "R347P43"
        Me.R347P43.NumberOnly = True
        Me.R347P43.SelectOnEnter = True
        Me.R347P43.Size = New System.Drawing.Size(62, 15)
        Me.R347P43.TabIndex = 447
        Me.R347P43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P43.TotalnoBlokirano = False
        Me.R347P43.UseFocusColor = True
        '
        'R347P42
        '
        Me.R347P42.AcceptsEnter = False
        Me.R347P42.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P42.Blokirano = False
        Me.R347P42.BojaBlokirano = System.Drawing.Color.White
        Me.R347P42.BojaGreska = System.Drawing.Color.Red
        Me.R347P42.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P42.BrojDecimala = 2
        Me.R347P42.FocusColor = System.Drawing.Color.Khaki
        Me.R347P42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P42.Greska = False
        Me.R347P42.Location = New System.Drawing.Point(92, 1260)
        Me.R347P42.MaxLength = 15
        Me.R347P42.Name = "R347P42"
        Me.R347P42.NumberOnly = True
        Me.R347P42.SelectOnEnter = True
        Me.R347P42.Size = New System.Drawing.Size(114, 15)
        Me.R347P42.TabIndex = 446
        Me.R347P42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P42.TotalnoBlokirano = False
        Me.R347P42.UseFocusColor = True
        '
        'R347P37
        '
        Me.R347P37.AcceptsEnter = False
        Me.R347P37.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P37.Blokirano = False
        Me.R347P37.BojaBlokirano = System.Drawing.Color.White
        Me.R347P37.BojaGreska = System.Drawing.Color.Red
        Me.R347P37.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P37.BrojDecimala = 2
        Me.R347P37.FocusColor = System.Drawing.Color.Khaki
        Me.R347P37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P37.Greska = False
        Me.R347P37.Location = New System.Drawing.Point(92, 1242)
        Me.R347P37.MaxLength = 15
        Me.R347P37.Name = "R347P37"
        Me.R347P37.NumberOnly = True
        Me.R347P37.SelectOnEnter = True
        Me.R347P37.Size = New System.Drawing.Size(114, 15)
        Me.R347P37.TabIndex = 442
        Me.R347P37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P37.TotalnoBlokirano = False
        Me.R347P37.UseFocusColor = True
        '
        'R347P32
        '
        Me.R347P32.AcceptsEnter = False
        Me.R347P32.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P32.Blokirano = False
        Me.R347P32.BojaBlokirano = System.Drawing.Color.White
        Me.R347P32.BojaGreska = System.Drawing.Color.Red
        Me.R347P32.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P32.BrojDecimala = 2
        Me.R347P32.FocusColor = System.Drawing.Color.Khaki
        Me.R347P32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P32.Greska = False
        Me.R347P32.Location = New System.Drawing.Point(92, 1224)
        Me.R347P32.MaxLength = 15
        Me.R347P32.Name = "R347P32"
        Me.R347P32.NumberOnly = True
        Me.R347P32.SelectOnEnter = True
        Me.R347P32.Size = New System.Drawing.Size(114, 15)
        Me.R347P32.TabIndex = 438
        Me.R347P32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P32.TotalnoBlokirano = False
        Me.R347P32.UseFocusColor = True
        '
        'R347P27
        '
        Me.R347P27.AcceptsEnter = False
        Me.R347P27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P27.Blokirano = False
        Me.R347P27.BojaBlokirano = System.Drawing.Color.White
        Me.R347P27.BojaGreska = System.Drawing.Color.Red
        Me.R347P27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P27.BrojDecimala = 2
        Me.R347P27.FocusColor = System.Drawing.Color.Khaki
        Me.R347P27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P27.Greska = False
        Me.R347P27.Location = New System.Drawing.Point(92, 1206)
        Me.R347P27.MaxLength = 15
        Me.R347P27.Name = "R347P27"
        Me.R347P27.NumberOnly = True
        Me.R347P27.SelectOnEnter = True
        Me.R347P27.Size = New System.Drawing.Size(114, 15)
        Me.R347P27.TabIndex = 434
        Me.R347P27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P27.TotalnoBlokirano = False
        Me.R347P27.UseFocusColor = True
        '
        'R344P1
        '
        Me.R344P1.AcceptsEnter = False
        Me.R344P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R344P1.Blokirano = False
        Me.R344P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R344P1.BojaGreska = System.Drawing.Color.Red
        Me.R344P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R344P1.BrojDecimala = 0
        Me.R344P1.FocusColor = System.Drawing.Color.Khaki
        Me.R344P1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R344P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R344P1.Greska = False
        Me.R344P1.Location = New System.Drawing.Point(58, 833)
        Me.R344P1.Multiline = True
        Me.R344P1.Name = "R344P1"
        Me.R344P1.NumberOnly = False
        Me.R344P1.ReadOnly = True
        Me.R344P1.SelectOnEnter = False
        Me.R344P1.Size = New System.Drawing.Size(422, 67)
        Me.R344P1.TabIndex = 112
        Me.R344P1.TotalnoBlokirano = True
        Me.R344P1.UseFocusColor = True
        '
        'R331P4
        '
        Me.R331P4.AcceptsEnter = False
        Me.R331P4.BackColor = System.Drawing.Color.PowderBlue
        Me.R331P4.Blokirano = False
        Me.R331P4.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R331P4.BojaGreska = System.Drawing.Color.Red
        Me.R331P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R331P4.BrojDecimala = 0
        Me.R331P4.FocusColor = System.Drawing.Color.Khaki
        Me.R331P4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R331P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R331P4.Greska = False
        Me.R331P4.Location = New System.Drawing.Point(58, 754)
        Me.R331P4.Multiline = True
        Me.R331P4.Name = "R331P4"
        Me.R331P4.NumberOnly = False
        Me.R331P4.SelectOnEnter = True
        Me.R331P4.Size = New System.Drawing.Size(422, 76)
        Me.R331P4.TabIndex = 84
        Me.R331P4.TotalnoBlokirano = False
        Me.R331P4.UseFocusColor = True
        '
        'R331P2
        '
        Me.R331P2.AcceptsEnter = False
        Me.R331P2.BackColor = System.Drawing.Color.PowderBlue
        Me.R331P2.Blokirano = False
        Me.R331P2.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R331P2.BojaGreska = System.Drawing.Color.Red
        Me.R331P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R331P2.BrojDecimala = 0
        Me.R331P2.FocusColor = System.Drawing.Color.Khaki
        Me.R331P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R331P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R331P2.Greska = False
        Me.R331P2.Location = New System.Drawing.Point(120, 656)
        Me.R331P2.MaxLength = 30
        Me.R331P2.Name = "R331P2"
        Me.R331P2.NumberOnly = False
        Me.R331P2.SelectOnEnter = True
        Me.R331P2.Size = New System.Drawing.Size(294, 18)
        Me.R331P2.TabIndex = 82
        Me.R331P2.TotalnoBlokirano = False
        Me.R331P2.UseFocusColor = True
        '
        'R331P1
        '
        Me.R331P1.AcceptsEnter = False
        Me.R331P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R331P1.Blokirano = False
        Me.R331P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R331P1.BojaGreska = System.Drawing.Color.Red
        Me.R331P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R331P1.BrojDecimala = 0
        Me.R331P1.FocusColor = System.Drawing.Color.Khaki
        Me.R331P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R331P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R331P1.Greska = False
        Me.R331P1.Location = New System.Drawing.Point(58, 656)
        Me.R331P1.MaxLength = 10
        Me.R331P1.Name = "R331P1"
        Me.R331P1.NumberOnly = True
        Me.R331P1.SelectOnEnter = True
        Me.R331P1.Size = New System.Drawing.Size(56, 18)
        Me.R331P1.TabIndex = 81
        Me.R331P1.TotalnoBlokirano = False
        Me.R331P1.UseFocusColor = True
        '
        'R332P1
        '
        Me.R332P1.AcceptsEnter = False
        Me.R332P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R332P1.Blokirano = False
        Me.R332P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R332P1.BojaGreska = System.Drawing.Color.Red
        Me.R332P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R332P1.BrojDecimala = 0
        Me.R332P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R332P1.FocusColor = System.Drawing.Color.Khaki
        Me.R332P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R332P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R332P1.Greska = False
        Me.R332P1.Location = New System.Drawing.Point(416, 656)
        Me.R332P1.MaxLength = 3
        Me.R332P1.Name = "R332P1"
        Me.R332P1.NumberOnly = False
        Me.R332P1.ReadOnly = True
        Me.R332P1.SelectOnEnter = True
        Me.R332P1.Size = New System.Drawing.Size(64, 18)
        Me.R332P1.TabIndex = 85
        Me.R332P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R332P1.TotalnoBlokirano = False
        Me.R332P1.UseFocusColor = True
        '
        'Label157
        '
        Me.Label157.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label157.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label157.Location = New System.Drawing.Point(60, 642)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(342, 12)
        Me.Label157.TabIndex = 358
        Me.Label157.Text = "Oznake i brojevi - kontejner broj. - broj i vrsta"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label200
        '
        Me.Label200.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label200.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label200.Location = New System.Drawing.Point(416, 642)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(62, 12)
        Me.Label200.TabIndex = 359
        Me.Label200.Text = "32 Naimen."
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R331P3
        '
        Me.R331P3.AcceptsEnter = False
        Me.R331P3.BackColor = System.Drawing.Color.PowderBlue
        Me.R331P3.Blokirano = False
        Me.R331P3.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R331P3.BojaGreska = System.Drawing.Color.Red
        Me.R331P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R331P3.BrojDecimala = 0
        Me.R331P3.FocusColor = System.Drawing.Color.Khaki
        Me.R331P3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R331P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R331P3.Greska = False
        Me.R331P3.Location = New System.Drawing.Point(58, 678)
        Me.R331P3.Multiline = True
        Me.R331P3.Name = "R331P3"
        Me.R331P3.NumberOnly = False
        Me.R331P3.SelectOnEnter = True
        Me.R331P3.Size = New System.Drawing.Size(422, 74)
        Me.R331P3.TabIndex = 83
        Me.R331P3.TotalnoBlokirano = False
        Me.R331P3.UseFocusColor = True
        '
        'R244P1
        '
        Me.R244P1.AcceptsEnter = False
        Me.R244P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R244P1.Blokirano = False
        Me.R244P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R244P1.BojaGreska = System.Drawing.Color.Red
        Me.R244P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R244P1.BrojDecimala = 0
        Me.R244P1.FocusColor = System.Drawing.Color.Khaki
        Me.R244P1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R244P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R244P1.Greska = False
        Me.R244P1.Location = New System.Drawing.Point(58, 568)
        Me.R244P1.Multiline = True
        Me.R244P1.Name = "R244P1"
        Me.R244P1.NumberOnly = False
        Me.R244P1.ReadOnly = True
        Me.R244P1.SelectOnEnter = True
        Me.R244P1.Size = New System.Drawing.Size(422, 70)
        Me.R244P1.TabIndex = 78
        Me.R244P1.TotalnoBlokirano = True
        Me.R244P1.UseFocusColor = True
        '
        'R231P1
        '
        Me.R231P1.AcceptsEnter = False
        Me.R231P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R231P1.Blokirano = False
        Me.R231P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R231P1.BojaGreska = System.Drawing.Color.Red
        Me.R231P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R231P1.BrojDecimala = 0
        Me.R231P1.FocusColor = System.Drawing.Color.Khaki
        Me.R231P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R231P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R231P1.Greska = False
        Me.R231P1.Location = New System.Drawing.Point(58, 394)
        Me.R231P1.MaxLength = 10
        Me.R231P1.Name = "R231P1"
        Me.R231P1.NumberOnly = True
        Me.R231P1.SelectOnEnter = True
        Me.R231P1.Size = New System.Drawing.Size(56, 18)
        Me.R231P1.TabIndex = 47
        Me.R231P1.TotalnoBlokirano = False
        Me.R231P1.UseFocusColor = True
        '
        'R231P2
        '
        Me.R231P2.AcceptsEnter = False
        Me.R231P2.BackColor = System.Drawing.Color.PowderBlue
        Me.R231P2.Blokirano = False
        Me.R231P2.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R231P2.BojaGreska = System.Drawing.Color.Red
        Me.R231P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R231P2.BrojDecimala = 0
        Me.R231P2.FocusColor = System.Drawing.Color.Khaki
        Me.R231P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R231P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R231P2.Greska = False
        Me.R231P2.Location = New System.Drawing.Point(120, 394)
        Me.R231P2.MaxLength = 30
        Me.R231P2.Name = "R231P2"
        Me.R231P2.NumberOnly = False
        Me.R231P2.SelectOnEnter = True
        Me.R231P2.Size = New System.Drawing.Size(294, 18)
        Me.R231P2.TabIndex = 48
        Me.R231P2.TotalnoBlokirano = False
        Me.R231P2.UseFocusColor = True
        '
        'R231P4
        '
        Me.R231P4.AcceptsEnter = False
        Me.R231P4.BackColor = System.Drawing.Color.PowderBlue
        Me.R231P4.Blokirano = False
        Me.R231P4.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R231P4.BojaGreska = System.Drawing.Color.Red
        Me.R231P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R231P4.BrojDecimala = 0
        Me.R231P4.FocusColor = System.Drawing.Color.Khaki
        Me.R231P4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R231P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R231P4.Greska = False
        Me.R231P4.Location = New System.Drawing.Point(58, 492)
        Me.R231P4.Multiline = True
        Me.R231P4.Name = "R231P4"
        Me.R231P4.NumberOnly = False
        Me.R231P4.ReadOnly = True
        Me.R231P4.SelectOnEnter = True
        Me.R231P4.Size = New System.Drawing.Size(422, 74)
        Me.R231P4.TabIndex = 50
        Me.R231P4.TotalnoBlokirano = False
        Me.R231P4.UseFocusColor = True
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label142.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label142.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label142.Location = New System.Drawing.Point(58, 380)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(342, 12)
        Me.Label142.TabIndex = 352
        Me.Label142.Text = "Oznake i brojevi - kontejner broj. - broj i vrsta"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R231P3
        '
        Me.R231P3.AcceptsEnter = False
        Me.R231P3.BackColor = System.Drawing.Color.PowderBlue
        Me.R231P3.Blokirano = False
        Me.R231P3.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R231P3.BojaGreska = System.Drawing.Color.Red
        Me.R231P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R231P3.BrojDecimala = 0
        Me.R231P3.FocusColor = System.Drawing.Color.Khaki
        Me.R231P3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R231P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R231P3.Greska = False
        Me.R231P3.Location = New System.Drawing.Point(58, 416)
        Me.R231P3.Multiline = True
        Me.R231P3.Name = "R231P3"
        Me.R231P3.NumberOnly = False
        Me.R231P3.SelectOnEnter = True
        Me.R231P3.Size = New System.Drawing.Size(422, 74)
        Me.R231P3.TabIndex = 49
        Me.R231P3.TotalnoBlokirano = False
        Me.R231P3.UseFocusColor = True
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.Color.White
        Me.Label121.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label121.Location = New System.Drawing.Point(2, 308)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(50, 66)
        Me.Label121.TabIndex = 351
        Me.Label121.Text = "44 Prilož. isprave i dodatne informacije"
        '
        'R144P1
        '
        Me.R144P1.AcceptsEnter = False
        Me.R144P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R144P1.Blokirano = False
        Me.R144P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R144P1.BojaGreska = System.Drawing.Color.Red
        Me.R144P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R144P1.BrojDecimala = 0
        Me.R144P1.FocusColor = System.Drawing.Color.Khaki
        Me.R144P1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R144P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R144P1.Greska = False
        Me.R144P1.Location = New System.Drawing.Point(58, 308)
        Me.R144P1.Multiline = True
        Me.R144P1.Name = "R144P1"
        Me.R144P1.NumberOnly = False
        Me.R144P1.ReadOnly = True
        Me.R144P1.SelectOnEnter = True
        Me.R144P1.Size = New System.Drawing.Size(422, 68)
        Me.R144P1.TabIndex = 44
        Me.R144P1.TotalnoBlokirano = True
        Me.R144P1.UseFocusColor = True
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.Color.White
        Me.Label104.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label104.Location = New System.Drawing.Point(484, 273)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(112, 12)
        Me.Label104.TabIndex = 309
        Me.Label104.Text = "41 Dopunska jedinica"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label105
        '
        Me.Label105.BackColor = System.Drawing.Color.White
        Me.Label105.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label105.Location = New System.Drawing.Point(598, 273)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(82, 12)
        Me.Label105.TabIndex = 310
        Me.Label105.Text = "42 Cena robe"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.White
        Me.Label106.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label106.Location = New System.Drawing.Point(716, 273)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(40, 12)
        Me.Label106.TabIndex = 308
        Me.Label106.Text = "43 M.V."
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R142P1
        '
        Me.R142P1.AcceptsEnter = False
        Me.R142P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R142P1.Blokirano = False
        Me.R142P1.BojaBlokirano = System.Drawing.Color.White
        Me.R142P1.BojaGreska = System.Drawing.Color.Red
        Me.R142P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R142P1.BrojDecimala = 2
        Me.R142P1.FocusColor = System.Drawing.Color.Khaki
        Me.R142P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R142P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R142P1.Greska = False
        Me.R142P1.Location = New System.Drawing.Point(598, 287)
        Me.R142P1.MaxLength = 15
        Me.R142P1.Name = "R142P1"
        Me.R142P1.NumberOnly = True
        Me.R142P1.SelectOnEnter = True
        Me.R142P1.Size = New System.Drawing.Size(116, 18)
        Me.R142P1.TabIndex = 42
        Me.R142P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R142P1.TotalnoBlokirano = False
        Me.R142P1.UseFocusColor = True
        '
        'R141P1
        '
        Me.R141P1.AcceptsEnter = False
        Me.R141P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R141P1.Blokirano = False
        Me.R141P1.BojaBlokirano = System.Drawing.Color.White
        Me.R141P1.BojaGreska = System.Drawing.Color.Red
        Me.R141P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R141P1.BrojDecimala = 2
        Me.R141P1.FocusColor = System.Drawing.Color.Khaki
        Me.R141P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R141P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R141P1.Greska = False
        Me.R141P1.Location = New System.Drawing.Point(484, 287)
        Me.R141P1.MaxLength = 15
        Me.R141P1.Name = "R141P1"
        Me.R141P1.NumberOnly = True
        Me.R141P1.SelectOnEnter = True
        Me.R141P1.Size = New System.Drawing.Size(112, 18)
        Me.R141P1.TabIndex = 41
        Me.R141P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R141P1.TotalnoBlokirano = False
        Me.R141P1.UseFocusColor = True
        '
        'R143P1
        '
        Me.R143P1.AcceptsEnter = False
        Me.R143P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R143P1.Blokirano = False
        Me.R143P1.BojaBlokirano = System.Drawing.Color.White
        Me.R143P1.BojaGreska = System.Drawing.Color.Red
        Me.R143P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R143P1.BrojDecimala = 0
        Me.R143P1.FocusColor = System.Drawing.Color.Khaki
        Me.R143P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R143P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R143P1.Greska = False
        Me.R143P1.Location = New System.Drawing.Point(716, 287)
        Me.R143P1.MaxLength = 5
        Me.R143P1.Name = "R143P1"
        Me.R143P1.NumberOnly = True
        Me.R143P1.SelectOnEnter = True
        Me.R143P1.Size = New System.Drawing.Size(44, 18)
        Me.R143P1.TabIndex = 43
        Me.R143P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R143P1.TotalnoBlokirano = False
        Me.R143P1.UseFocusColor = True
        '
        'R140P2
        '
        Me.R140P2.AcceptsEnter = False
        Me.R140P2.BackColor = System.Drawing.Color.PowderBlue
        Me.R140P2.Blokirano = False
        Me.R140P2.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R140P2.BojaGreska = System.Drawing.Color.Red
        Me.R140P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R140P2.BrojDecimala = 0
        Me.R140P2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R140P2.FocusColor = System.Drawing.Color.Khaki
        Me.R140P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R140P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R140P2.Greska = False
        Me.R140P2.Location = New System.Drawing.Point(564, 235)
        Me.R140P2.MaxLength = 2
        Me.R140P2.Name = "R140P2"
        Me.R140P2.NumberOnly = False
        Me.R140P2.SelectOnEnter = True
        Me.R140P2.Size = New System.Drawing.Size(28, 18)
        Me.R140P2.TabIndex = 37
        Me.R140P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R140P2.TotalnoBlokirano = False
        Me.R140P2.UseFocusColor = True
        '
        'R140P3
        '
        Me.R140P3.AcceptsEnter = False
        Me.R140P3.BackColor = System.Drawing.Color.PowderBlue
        Me.R140P3.Blokirano = False
        Me.R140P3.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R140P3.BojaGreska = System.Drawing.Color.Red
        Me.R140P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R140P3.BrojDecimala = 0
        Me.R140P3.FocusColor = System.Drawing.Color.Khaki
        Me.R140P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R140P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R140P3.Greska = False
        Me.R140P3.Location = New System.Drawing.Point(598, 235)
        Me.R140P3.MaxLength = 10
        Me.R140P3.Name = "R140P3"
        Me.R140P3.NumberOnly = False
        Me.R140P3.SelectOnEnter = True
        Me.R140P3.Size = New System.Drawing.Size(70, 18)
        Me.R140P3.TabIndex = 38
        Me.R140P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R140P3.TotalnoBlokirano = False
        Me.R140P3.UseFocusColor = True
        '
        'R140P4
        '
        Me.R140P4.AcceptsEnter = False
        Me.R140P4.BackColor = System.Drawing.Color.PowderBlue
        Me.R140P4.Blokirano = False
        Me.R140P4.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R140P4.BojaGreska = System.Drawing.Color.Red
        Me.R140P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R140P4.BrojDecimala = 0
        Me.R140P4.FocusColor = System.Drawing.Color.Khaki
        Me.R140P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R140P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R140P4.Greska = False
        Me.R140P4.Location = New System.Drawing.Point(674, 235)
        Me.R140P4.MaxLength = 4
        Me.R140P4.Name = "R140P4"
        Me.R140P4.NumberOnly = False
        Me.R140P4.SelectOnEnter = True
        Me.R140P4.Size = New System.Drawing.Size(48, 18)
        Me.R140P4.TabIndex = 39
        Me.R140P4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R140P4.TotalnoBlokirano = False
        Me.R140P4.UseFocusColor = True
        '
        'MRN1
        '
        Me.MRN1.AcceptsEnter = False
        Me.MRN1.BackColor = System.Drawing.Color.PowderBlue
        Me.MRN1.Blokirano = False
        Me.MRN1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.MRN1.BojaGreska = System.Drawing.Color.Red
        Me.MRN1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MRN1.BrojDecimala = 0
        Me.MRN1.FocusColor = System.Drawing.Color.Khaki
        Me.MRN1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.MRN1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MRN1.Greska = False
        Me.MRN1.Location = New System.Drawing.Point(563, 254)
        Me.MRN1.MaxLength = 18
        Me.MRN1.Name = "MRN1"
        Me.MRN1.NumberOnly = False
        Me.MRN1.SelectOnEnter = True
        Me.MRN1.Size = New System.Drawing.Size(199, 18)
        Me.MRN1.TabIndex = 40
        Me.MRN1.TotalnoBlokirano = False
        Me.MRN1.UseFocusColor = True
        '
        'R140P5
        '
        Me.R140P5.AcceptsEnter = False
        Me.R140P5.BackColor = System.Drawing.Color.PowderBlue
        Me.R140P5.Blokirano = False
        Me.R140P5.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R140P5.BojaGreska = System.Drawing.Color.Red
        Me.R140P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R140P5.BrojDecimala = 0
        Me.R140P5.FocusColor = System.Drawing.Color.Khaki
        Me.R140P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R140P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R140P5.Greska = False
        Me.R140P5.Location = New System.Drawing.Point(728, 235)
        Me.R140P5.MaxLength = 3
        Me.R140P5.Name = "R140P5"
        Me.R140P5.NumberOnly = False
        Me.R140P5.SelectOnEnter = True
        Me.R140P5.Size = New System.Drawing.Size(34, 18)
        Me.R140P5.TabIndex = 39
        Me.R140P5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R140P5.TotalnoBlokirano = False
        Me.R140P5.UseFocusColor = True
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.Color.White
        Me.Label100.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label100.Location = New System.Drawing.Point(484, 156)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(84, 12)
        Me.Label100.TabIndex = 167
        Me.Label100.Text = "34 Šifra z.porek."
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.White
        Me.Label101.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label101.Location = New System.Drawing.Point(486, 189)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(78, 10)
        Me.Label101.TabIndex = 165
        Me.Label101.Text = "37 POSTUPAK"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.White
        Me.Label102.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label102.Location = New System.Drawing.Point(690, 156)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(72, 12)
        Me.Label102.TabIndex = 166
        Me.Label102.Text = "36 Povlastica"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.White
        Me.Label103.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label103.Location = New System.Drawing.Point(690, 189)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(52, 10)
        Me.Label103.TabIndex = 168
        Me.Label103.Text = "39 Kvota"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label110.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label110.Location = New System.Drawing.Point(576, 156)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(106, 12)
        Me.Label110.TabIndex = 161
        Me.Label110.Text = "35 Bruto masa u kg."
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label111.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label111.Location = New System.Drawing.Point(576, 188)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(106, 12)
        Me.Label111.TabIndex = 162
        Me.Label111.Text = "38 Neto masa u kg."
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R135P1
        '
        Me.R135P1.AcceptsEnter = False
        Me.R135P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R135P1.Blokirano = False
        Me.R135P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R135P1.BojaGreska = System.Drawing.Color.Red
        Me.R135P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R135P1.BrojDecimala = 2
        Me.R135P1.FocusColor = System.Drawing.Color.Khaki
        Me.R135P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R135P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R135P1.Greska = False
        Me.R135P1.Location = New System.Drawing.Point(574, 168)
        Me.R135P1.MaxLength = 15
        Me.R135P1.Name = "R135P1"
        Me.R135P1.NumberOnly = True
        Me.R135P1.SelectOnEnter = True
        Me.R135P1.Size = New System.Drawing.Size(114, 18)
        Me.R135P1.TabIndex = 27
        Me.R135P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R135P1.TotalnoBlokirano = False
        Me.R135P1.UseFocusColor = True
        '
        'R138P1
        '
        Me.R138P1.AcceptsEnter = False
        Me.R138P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R138P1.Blokirano = False
        Me.R138P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R138P1.BojaGreska = System.Drawing.Color.Red
        Me.R138P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R138P1.BrojDecimala = 2
        Me.R138P1.FocusColor = System.Drawing.Color.Khaki
        Me.R138P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R138P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R138P1.Greska = False
        Me.R138P1.Location = New System.Drawing.Point(574, 202)
        Me.R138P1.MaxLength = 15
        Me.R138P1.Name = "R138P1"
        Me.R138P1.NumberOnly = True
        Me.R138P1.SelectOnEnter = True
        Me.R138P1.Size = New System.Drawing.Size(114, 18)
        Me.R138P1.TabIndex = 32
        Me.R138P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R138P1.TotalnoBlokirano = False
        Me.R138P1.UseFocusColor = True
        '
        'R134P1
        '
        Me.R134P1.AcceptsEnter = False
        Me.R134P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R134P1.Blokirano = False
        Me.R134P1.BojaBlokirano = System.Drawing.Color.White
        Me.R134P1.BojaGreska = System.Drawing.Color.Red
        Me.R134P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R134P1.BrojDecimala = 0
        Me.R134P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R134P1.FocusColor = System.Drawing.Color.Khaki
        Me.R134P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R134P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R134P1.Greska = False
        Me.R134P1.Location = New System.Drawing.Point(496, 168)
        Me.R134P1.MaxLength = 2
        Me.R134P1.Name = "R134P1"
        Me.R134P1.NumberOnly = False
        Me.R134P1.SelectOnEnter = True
        Me.R134P1.Size = New System.Drawing.Size(38, 18)
        Me.R134P1.TabIndex = 25
        Me.R134P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R134P1.TotalnoBlokirano = False
        Me.R134P1.UseFocusColor = True
        '
        'R137P1
        '
        Me.R137P1.AcceptsEnter = False
        Me.R137P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R137P1.Blokirano = False
        Me.R137P1.BojaBlokirano = System.Drawing.Color.White
        Me.R137P1.BojaGreska = System.Drawing.Color.Red
        Me.R137P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R137P1.BrojDecimala = 0
        Me.R137P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R137P1.FocusColor = System.Drawing.Color.Khaki
        Me.R137P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R137P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R137P1.Greska = False
        Me.R137P1.Location = New System.Drawing.Point(484, 202)
        Me.R137P1.MaxLength = 2
        Me.R137P1.Name = "R137P1"
        Me.R137P1.NumberOnly = False
        Me.R137P1.SelectOnEnter = True
        Me.R137P1.Size = New System.Drawing.Size(22, 18)
        Me.R137P1.TabIndex = 29
        Me.R137P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R137P1.TotalnoBlokirano = False
        Me.R137P1.UseFocusColor = True
        '
        'R139P1
        '
        Me.R139P1.AcceptsEnter = False
        Me.R139P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R139P1.Blokirano = False
        Me.R139P1.BojaBlokirano = System.Drawing.Color.White
        Me.R139P1.BojaGreska = System.Drawing.Color.Red
        Me.R139P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R139P1.BrojDecimala = 0
        Me.R139P1.FocusColor = System.Drawing.Color.Khaki
        Me.R139P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R139P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R139P1.Greska = False
        Me.R139P1.Location = New System.Drawing.Point(690, 202)
        Me.R139P1.MaxLength = 10
        Me.R139P1.Name = "R139P1"
        Me.R139P1.NumberOnly = False
        Me.R139P1.SelectOnEnter = True
        Me.R139P1.Size = New System.Drawing.Size(36, 18)
        Me.R139P1.TabIndex = 33
        Me.R139P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R139P1.TotalnoBlokirano = False
        Me.R139P1.UseFocusColor = True
        '
        'R136P1
        '
        Me.R136P1.AcceptsEnter = False
        Me.R136P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R136P1.Blokirano = False
        Me.R136P1.BojaBlokirano = System.Drawing.Color.White
        Me.R136P1.BojaGreska = System.Drawing.Color.Red
        Me.R136P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R136P1.BrojDecimala = 0
        Me.R136P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R136P1.FocusColor = System.Drawing.Color.Khaki
        Me.R136P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R136P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R136P1.Greska = False
        Me.R136P1.Location = New System.Drawing.Point(690, 168)
        Me.R136P1.MaxLength = 5
        Me.R136P1.Name = "R136P1"
        Me.R136P1.NumberOnly = False
        Me.R136P1.SelectOnEnter = True
        Me.R136P1.Size = New System.Drawing.Size(70, 18)
        Me.R136P1.TabIndex = 28
        Me.R136P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R136P1.TotalnoBlokirano = False
        Me.R136P1.UseFocusColor = True
        '
        'R137P3
        '
        Me.R137P3.AcceptsEnter = False
        Me.R137P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R137P3.Blokirano = False
        Me.R137P3.BojaBlokirano = System.Drawing.Color.White
        Me.R137P3.BojaGreska = System.Drawing.Color.Red
        Me.R137P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R137P3.BrojDecimala = 0
        Me.R137P3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R137P3.FocusColor = System.Drawing.Color.Khaki
        Me.R137P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R137P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R137P3.Greska = False
        Me.R137P3.Location = New System.Drawing.Point(536, 202)
        Me.R137P3.MaxLength = 2
        Me.R137P3.Name = "R137P3"
        Me.R137P3.NumberOnly = False
        Me.R137P3.SelectOnEnter = True
        Me.R137P3.Size = New System.Drawing.Size(34, 18)
        Me.R137P3.TabIndex = 31
        Me.R137P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R137P3.TotalnoBlokirano = False
        Me.R137P3.UseFocusColor = True
        '
        'R134P2
        '
        Me.R134P2.AcceptsEnter = False
        Me.R134P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R134P2.Blokirano = False
        Me.R134P2.BojaBlokirano = System.Drawing.Color.White
        Me.R134P2.BojaGreska = System.Drawing.Color.Red
        Me.R134P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R134P2.BrojDecimala = 0
        Me.R134P2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R134P2.FocusColor = System.Drawing.Color.Khaki
        Me.R134P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R134P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R134P2.Greska = False
        Me.R134P2.Location = New System.Drawing.Point(546, 168)
        Me.R134P2.MaxLength = 2
    End Sub

End Class
