Partial Public Class frmJCI
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart11()
        Me.R346P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R346P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R346P1.Greska = False
        Me.R346P1.Location = New System.Drawing.Point(484, 878)
        Me.R346P1.MaxLength = 15
        Me.R346P1.Name = "R346P1"
        Me.R346P1.NumberOnly = True
        Me.R346P1.SelectOnEnter = True
        Me.R346P1.Size = New System.Drawing.Size(278, 18)
        Me.R346P1.TabIndex = 114
        Me.R346P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R346P1.TotalnoBlokirano = False
        Me.R346P1.UseFocusColor = True
        '
        'Label151
        '
        Me.Label151.BackColor = System.Drawing.Color.White
        Me.Label151.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label151.Location = New System.Drawing.Point(484, 866)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(146, 12)
        Me.Label151.TabIndex = 598
        Me.Label151.Text = "46 Statistička vrednost"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label152
        '
        Me.Label152.BackColor = System.Drawing.Color.White
        Me.Label152.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label152.Location = New System.Drawing.Point(483, 831)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(112, 12)
        Me.Label152.TabIndex = 597
        Me.Label152.Text = "45 Prilagođavanje"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label152.Visible = False
        '
        'MRN3
        '
        Me.MRN3.AcceptsEnter = False
        Me.MRN3.BackColor = System.Drawing.Color.PowderBlue
        Me.MRN3.Blokirano = False
        Me.MRN3.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.MRN3.BojaGreska = System.Drawing.Color.Red
        Me.MRN3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MRN3.BrojDecimala = 0
        Me.MRN3.FocusColor = System.Drawing.Color.Khaki
        Me.MRN3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.MRN3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MRN3.Greska = False
        Me.MRN3.Location = New System.Drawing.Point(565, 779)
        Me.MRN3.MaxLength = 18
        Me.MRN3.Name = "MRN3"
        Me.MRN3.NumberOnly = False
        Me.MRN3.SelectOnEnter = True
        Me.MRN3.Size = New System.Drawing.Size(198, 18)
        Me.MRN3.TabIndex = 109
        Me.MRN3.TotalnoBlokirano = False
        Me.MRN3.UseFocusColor = True
        '
        'R340P5
        '
        Me.R340P5.AcceptsEnter = False
        Me.R340P5.BackColor = System.Drawing.Color.PowderBlue
        Me.R340P5.Blokirano = False
        Me.R340P5.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R340P5.BojaGreska = System.Drawing.Color.Red
        Me.R340P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R340P5.BrojDecimala = 0
        Me.R340P5.FocusColor = System.Drawing.Color.Khaki
        Me.R340P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R340P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R340P5.Greska = False
        Me.R340P5.Location = New System.Drawing.Point(728, 759)
        Me.R340P5.MaxLength = 3
        Me.R340P5.Name = "R340P5"
        Me.R340P5.NumberOnly = False
        Me.R340P5.SelectOnEnter = True
        Me.R340P5.Size = New System.Drawing.Size(34, 18)
        Me.R340P5.TabIndex = 108
        Me.R340P5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R340P5.TotalnoBlokirano = False
        Me.R340P5.UseFocusColor = True
        '
        'R340P4
        '
        Me.R340P4.AcceptsEnter = False
        Me.R340P4.BackColor = System.Drawing.Color.PowderBlue
        Me.R340P4.Blokirano = False
        Me.R340P4.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R340P4.BojaGreska = System.Drawing.Color.Red
        Me.R340P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R340P4.BrojDecimala = 0
        Me.R340P4.FocusColor = System.Drawing.Color.Khaki
        Me.R340P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R340P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R340P4.Greska = False
        Me.R340P4.Location = New System.Drawing.Point(674, 759)
        Me.R340P4.MaxLength = 4
        Me.R340P4.Name = "R340P4"
        Me.R340P4.NumberOnly = False
        Me.R340P4.SelectOnEnter = True
        Me.R340P4.Size = New System.Drawing.Size(48, 18)
        Me.R340P4.TabIndex = 107
        Me.R340P4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R340P4.TotalnoBlokirano = False
        Me.R340P4.UseFocusColor = True
        '
        'R340P3
        '
        Me.R340P3.AcceptsEnter = False
        Me.R340P3.BackColor = System.Drawing.Color.PowderBlue
        Me.R340P3.Blokirano = False
        Me.R340P3.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R340P3.BojaGreska = System.Drawing.Color.Red
        Me.R340P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R340P3.BrojDecimala = 0
        Me.R340P3.FocusColor = System.Drawing.Color.Khaki
        Me.R340P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R340P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R340P3.Greska = False
        Me.R340P3.Location = New System.Drawing.Point(598, 759)
        Me.R340P3.MaxLength = 10
        Me.R340P3.Name = "R340P3"
        Me.R340P3.NumberOnly = False
        Me.R340P3.SelectOnEnter = True
        Me.R340P3.Size = New System.Drawing.Size(70, 18)
        Me.R340P3.TabIndex = 106
        Me.R340P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R340P3.TotalnoBlokirano = False
        Me.R340P3.UseFocusColor = True
        '
        'R340P2
        '
        Me.R340P2.AcceptsEnter = False
        Me.R340P2.BackColor = System.Drawing.Color.PowderBlue
        Me.R340P2.Blokirano = False
        Me.R340P2.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R340P2.BojaGreska = System.Drawing.Color.Red
        Me.R340P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R340P2.BrojDecimala = 0
        Me.R340P2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R340P2.FocusColor = System.Drawing.Color.Khaki
        Me.R340P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R340P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R340P2.Greska = False
        Me.R340P2.Location = New System.Drawing.Point(564, 759)
        Me.R340P2.MaxLength = 5
        Me.R340P2.Name = "R340P2"
        Me.R340P2.NumberOnly = False
        Me.R340P2.SelectOnEnter = True
        Me.R340P2.Size = New System.Drawing.Size(28, 18)
        Me.R340P2.TabIndex = 105
        Me.R340P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R340P2.TotalnoBlokirano = False
        Me.R340P2.UseFocusColor = True
        '
        'R343P1
        '
        Me.R343P1.AcceptsEnter = False
        Me.R343P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R343P1.Blokirano = False
        Me.R343P1.BojaBlokirano = System.Drawing.Color.White
        Me.R343P1.BojaGreska = System.Drawing.Color.Red
        Me.R343P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R343P1.BrojDecimala = 0
        Me.R343P1.FocusColor = System.Drawing.Color.Khaki
        Me.R343P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R343P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R343P1.Greska = False
        Me.R343P1.Location = New System.Drawing.Point(716, 813)
        Me.R343P1.MaxLength = 5
        Me.R343P1.Name = "R343P1"
        Me.R343P1.NumberOnly = True
        Me.R343P1.SelectOnEnter = True
        Me.R343P1.Size = New System.Drawing.Size(44, 18)
        Me.R343P1.TabIndex = 111
        Me.R343P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R343P1.TotalnoBlokirano = False
        Me.R343P1.UseFocusColor = True
        '
        'R341P1
        '
        Me.R341P1.AcceptsEnter = False
        Me.R341P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R341P1.Blokirano = False
        Me.R341P1.BojaBlokirano = System.Drawing.Color.White
        Me.R341P1.BojaGreska = System.Drawing.Color.Red
        Me.R341P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R341P1.BrojDecimala = 2
        Me.R341P1.FocusColor = System.Drawing.Color.Khaki
        Me.R341P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R341P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R341P1.Greska = False
        Me.R341P1.Location = New System.Drawing.Point(484, 813)
        Me.R341P1.MaxLength = 15
        Me.R341P1.Name = "R341P1"
        Me.R341P1.NumberOnly = True
        Me.R341P1.SelectOnEnter = True
        Me.R341P1.Size = New System.Drawing.Size(112, 18)
        Me.R341P1.TabIndex = 109
        Me.R341P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R341P1.TotalnoBlokirano = False
        Me.R341P1.UseFocusColor = True
        '
        'R342P1
        '
        Me.R342P1.AcceptsEnter = False
        Me.R342P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R342P1.Blokirano = False
        Me.R342P1.BojaBlokirano = System.Drawing.Color.White
        Me.R342P1.BojaGreska = System.Drawing.Color.Red
        Me.R342P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R342P1.BrojDecimala = 2
        Me.R342P1.FocusColor = System.Drawing.Color.Khaki
        Me.R342P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R342P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R342P1.Greska = False
        Me.R342P1.Location = New System.Drawing.Point(598, 813)
        Me.R342P1.MaxLength = 15
        Me.R342P1.Name = "R342P1"
        Me.R342P1.NumberOnly = True
        Me.R342P1.SelectOnEnter = True
        Me.R342P1.Size = New System.Drawing.Size(116, 18)
        Me.R342P1.TabIndex = 110
        Me.R342P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R342P1.TotalnoBlokirano = False
        Me.R342P1.UseFocusColor = True
        '
        'Label147
        '
        Me.Label147.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label147.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label147.Location = New System.Drawing.Point(484, 747)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(230, 12)
        Me.Label147.TabIndex = 585
        Me.Label147.Text = "40 Sažeta deklaracija/prethodni dokument"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label159
        '
        Me.Label159.BackColor = System.Drawing.Color.White
        Me.Label159.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label159.Location = New System.Drawing.Point(716, 799)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(40, 12)
        Me.Label159.TabIndex = 586
        Me.Label159.Text = "43 M.V."
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label160
        '
        Me.Label160.BackColor = System.Drawing.Color.White
        Me.Label160.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label160.Location = New System.Drawing.Point(598, 799)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(82, 12)
        Me.Label160.TabIndex = 588
        Me.Label160.Text = "42 Cena robe"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label161
        '
        Me.Label161.BackColor = System.Drawing.Color.White
        Me.Label161.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label161.Location = New System.Drawing.Point(483, 799)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(112, 12)
        Me.Label161.TabIndex = 587
        Me.Label161.Text = "41 Dopunska jedinica"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R232P1
        '
        Me.R232P1.AcceptsEnter = False
        Me.R232P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R232P1.Blokirano = False
        Me.R232P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R232P1.BojaGreska = System.Drawing.Color.Red
        Me.R232P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R232P1.BrojDecimala = 0
        Me.R232P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R232P1.FocusColor = System.Drawing.Color.Khaki
        Me.R232P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R232P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R232P1.Greska = False
        Me.R232P1.Location = New System.Drawing.Point(416, 394)
        Me.R232P1.MaxLength = 3
        Me.R232P1.Name = "R232P1"
        Me.R232P1.NumberOnly = False
        Me.R232P1.ReadOnly = True
        Me.R232P1.SelectOnEnter = True
        Me.R232P1.Size = New System.Drawing.Size(64, 18)
        Me.R232P1.TabIndex = 51
        Me.R232P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R232P1.TotalnoBlokirano = False
        Me.R232P1.UseFocusColor = True
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label90.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label90.Location = New System.Drawing.Point(416, 380)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(62, 12)
        Me.Label90.TabIndex = 583
        Me.Label90.Text = "32 Naimen."
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R237P1
        '
        Me.R237P1.AcceptsEnter = False
        Me.R237P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R237P1.Blokirano = False
        Me.R237P1.BojaBlokirano = System.Drawing.Color.White
        Me.R237P1.BojaGreska = System.Drawing.Color.Red
        Me.R237P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R237P1.BrojDecimala = 0
        Me.R237P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R237P1.FocusColor = System.Drawing.Color.Khaki
        Me.R237P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R237P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R237P1.Greska = False
        Me.R237P1.Location = New System.Drawing.Point(484, 461)
        Me.R237P1.Name = "R237P1"
        Me.R237P1.NumberOnly = False
        Me.R237P1.SelectOnEnter = True
        Me.R237P1.Size = New System.Drawing.Size(22, 18)
        Me.R237P1.TabIndex = 63
        Me.R237P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R237P1.TotalnoBlokirano = False
        Me.R237P1.UseFocusColor = True
        '
        'R237P2
        '
        Me.R237P2.AcceptsEnter = False
        Me.R237P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R237P2.Blokirano = False
        Me.R237P2.BojaBlokirano = System.Drawing.Color.White
        Me.R237P2.BojaGreska = System.Drawing.Color.Red
        Me.R237P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R237P2.BrojDecimala = 0
        Me.R237P2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R237P2.FocusColor = System.Drawing.Color.Khaki
        Me.R237P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R237P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R237P2.Greska = False
        Me.R237P2.Location = New System.Drawing.Point(508, 461)
        Me.R237P2.Name = "R237P2"
        Me.R237P2.NumberOnly = False
        Me.R237P2.SelectOnEnter = True
        Me.R237P2.Size = New System.Drawing.Size(24, 18)
        Me.R237P2.TabIndex = 64
        Me.R237P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R237P2.TotalnoBlokirano = False
        Me.R237P2.UseFocusColor = True
        '
        'R233P1
        '
        Me.R233P1.AcceptsEnter = False
        Me.R233P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R233P1.Blokirano = False
        Me.R233P1.BojaBlokirano = System.Drawing.Color.White
        Me.R233P1.BojaGreska = System.Drawing.Color.Red
        Me.R233P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R233P1.BrojDecimala = 0
        Me.R233P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R233P1.FocusColor = System.Drawing.Color.Khaki
        Me.R233P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R233P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R233P1.Greska = False
        Me.R233P1.Location = New System.Drawing.Point(486, 394)
        Me.R233P1.MaxLength = 8
        Me.R233P1.Name = "R233P1"
        Me.R233P1.NumberOnly = True
        Me.R233P1.SelectOnEnter = True
        Me.R233P1.Size = New System.Drawing.Size(84, 18)
        Me.R233P1.TabIndex = 52
        Me.R233P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R233P1.TotalnoBlokirano = False
        Me.R233P1.UseFocusColor = True
        '
        'Label122
        '
        Me.Label122.BackColor = System.Drawing.Color.White
        Me.Label122.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label122.Location = New System.Drawing.Point(486, 416)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(84, 12)
        Me.Label122.TabIndex = 564
        Me.Label122.Text = "34 Šifra z.porek."
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label123
        '
        Me.Label123.BackColor = System.Drawing.Color.White
        Me.Label123.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label123.Location = New System.Drawing.Point(486, 447)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(78, 10)
        Me.Label123.TabIndex = 562
        Me.Label123.Text = "37 POSTUPAK"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label124
        '
        Me.Label124.BackColor = System.Drawing.Color.White
        Me.Label124.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label124.Location = New System.Drawing.Point(690, 416)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(70, 12)
        Me.Label124.TabIndex = 563
        Me.Label124.Text = "36 Povlastica"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label129
        '
        Me.Label129.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label129.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label129.Location = New System.Drawing.Point(574, 447)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(106, 12)
        Me.Label129.TabIndex = 559
        Me.Label129.Text = "38 Neto masa u kg."
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R234P1
        '
        Me.R234P1.AcceptsEnter = False
        Me.R234P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R234P1.Blokirano = False
        Me.R234P1.BojaBlokirano = System.Drawing.Color.White
        Me.R234P1.BojaGreska = System.Drawing.Color.Red
        Me.R234P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R234P1.BrojDecimala = 0
        Me.R234P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R234P1.FocusColor = System.Drawing.Color.Khaki
        Me.R234P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R234P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R234P1.Greska = False
        Me.R234P1.Location = New System.Drawing.Point(496, 428)
        Me.R234P1.Name = "R234P1"
        Me.R234P1.NumberOnly = False
        Me.R234P1.SelectOnEnter = True
        Me.R234P1.Size = New System.Drawing.Size(36, 18)
        Me.R234P1.TabIndex = 59
        Me.R234P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R234P1.TotalnoBlokirano = False
        Me.R234P1.UseFocusColor = True
        '
        'R239P1
        '
        Me.R239P1.AcceptsEnter = False
        Me.R239P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R239P1.Blokirano = False
        Me.R239P1.BojaBlokirano = System.Drawing.Color.White
        Me.R239P1.BojaGreska = System.Drawing.Color.Red
        Me.R239P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R239P1.BrojDecimala = 0
        Me.R239P1.FocusColor = System.Drawing.Color.Khaki
        Me.R239P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R239P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R239P1.Greska = False
        Me.R239P1.Location = New System.Drawing.Point(690, 461)
        Me.R239P1.MaxLength = 10
        Me.R239P1.Name = "R239P1"
        Me.R239P1.NumberOnly = False
        Me.R239P1.SelectOnEnter = True
        Me.R239P1.Size = New System.Drawing.Size(36, 18)
        Me.R239P1.TabIndex = 67
        Me.R239P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R239P1.TotalnoBlokirano = False
        Me.R239P1.UseFocusColor = True
        '
        'R236P1
        '
        Me.R236P1.AcceptsEnter = False
        Me.R236P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R236P1.Blokirano = False
        Me.R236P1.BojaBlokirano = System.Drawing.Color.White
        Me.R236P1.BojaGreska = System.Drawing.Color.Red
        Me.R236P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R236P1.BrojDecimala = 0
        Me.R236P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R236P1.FocusColor = System.Drawing.Color.Khaki
        Me.R236P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R236P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R236P1.Greska = False
        Me.R236P1.Location = New System.Drawing.Point(690, 428)
        Me.R236P1.MaxLength = 5
        Me.R236P1.Name = "R236P1"
        Me.R236P1.NumberOnly = False
        Me.R236P1.SelectOnEnter = True
        Me.R236P1.Size = New System.Drawing.Size(70, 18)
        Me.R236P1.TabIndex = 62
        Me.R236P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R236P1.TotalnoBlokirano = False
        Me.R236P1.UseFocusColor = True
        '
        'R237P3
        '
        Me.R237P3.AcceptsEnter = False
        Me.R237P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R237P3.Blokirano = False
        Me.R237P3.BojaBlokirano = System.Drawing.Color.White
        Me.R237P3.BojaGreska = System.Drawing.Color.Red
        Me.R237P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R237P3.BrojDecimala = 0
        Me.R237P3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R237P3.FocusColor = System.Drawing.Color.Khaki
        Me.R237P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R237P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R237P3.Greska = False
        Me.R237P3.Location = New System.Drawing.Point(536, 461)
        Me.R237P3.Name = "R237P3"
        Me.R237P3.NumberOnly = False
        Me.R237P3.SelectOnEnter = True
        Me.R237P3.Size = New System.Drawing.Size(34, 18)
        Me.R237P3.TabIndex = 65
        Me.R237P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R237P3.TotalnoBlokirano = False
        Me.R237P3.UseFocusColor = True
        '
        'R234P2
        '
        Me.R234P2.AcceptsEnter = False
        Me.R234P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R234P2.Blokirano = False
        Me.R234P2.BojaBlokirano = System.Drawing.Color.White
        Me.R234P2.BojaGreska = System.Drawing.Color.Red
        Me.R234P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R234P2.BrojDecimala = 0
        Me.R234P2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R234P2.FocusColor = System.Drawing.Color.Khaki
        Me.R234P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R234P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R234P2.Greska = False
        Me.R234P2.Location = New System.Drawing.Point(546, 428)
        Me.R234P2.Name = "R234P2"
        Me.R234P2.NumberOnly = False
        Me.R234P2.SelectOnEnter = True
        Me.R234P2.Size = New System.Drawing.Size(24, 18)
        Me.R234P2.TabIndex = 60
        Me.R234P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R234P2.TotalnoBlokirano = False
        Me.R234P2.UseFocusColor = True
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.White
        Me.Label131.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label131.Location = New System.Drawing.Point(486, 434)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(10, 12)
        Me.Label131.TabIndex = 561
        Me.Label131.Text = "a"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label132
        '
        Me.Label132.BackColor = System.Drawing.Color.White
        Me.Label132.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label132.Location = New System.Drawing.Point(536, 434)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(8, 10)
        Me.Label132.TabIndex = 560
        Me.Label132.Text = "b"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R233P2
        '
        Me.R233P2.AcceptsEnter = False
        Me.R233P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R233P2.Blokirano = False
        Me.R233P2.BojaBlokirano = System.Drawing.Color.White
        Me.R233P2.BojaGreska = System.Drawing.Color.Red
        Me.R233P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R233P2.BrojDecimala = 0
        Me.R233P2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R233P2.FocusColor = System.Drawing.Color.Khaki
        Me.R233P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R233P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R233P2.Greska = False
        Me.R233P2.Location = New System.Drawing.Point(574, 394)
        Me.R233P2.MaxLength = 4
        Me.R233P2.Name = "R233P2"
        Me.R233P2.NumberOnly = True
        Me.R233P2.SelectOnEnter = True
        Me.R233P2.Size = New System.Drawing.Size(36, 18)
        Me.R233P2.TabIndex = 53
        Me.R233P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R233P2.TotalnoBlokirano = False
        Me.R233P2.UseFocusColor = True
        '
        'R233P3
        '
        Me.R233P3.AcceptsEnter = False
        Me.R233P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R233P3.Blokirano = False
        Me.R233P3.BojaBlokirano = System.Drawing.Color.White
        Me.R233P3.BojaGreska = System.Drawing.Color.Red
        Me.R233P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R233P3.BrojDecimala = 0
        Me.R233P3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R233P3.FocusColor = System.Drawing.Color.Khaki
        Me.R233P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R233P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R233P3.Greska = False
        Me.R233P3.Location = New System.Drawing.Point(612, 394)
        Me.R233P3.MaxLength = 2
        Me.R233P3.Name = "R233P3"
        Me.R233P3.NumberOnly = False
        Me.R233P3.SelectOnEnter = True
        Me.R233P3.Size = New System.Drawing.Size(24, 18)
        Me.R233P3.TabIndex = 54
        Me.R233P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R233P3.TotalnoBlokirano = False
        Me.R233P3.UseFocusColor = True
        '
        'R238P1
        '
        Me.R238P1.AcceptsEnter = False
        Me.R238P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R238P1.Blokirano = False
        Me.R238P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R238P1.BojaGreska = System.Drawing.Color.Red
        Me.R238P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R238P1.BrojDecimala = 2
        Me.R238P1.FocusColor = System.Drawing.Color.Khaki
        Me.R238P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R238P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R238P1.Greska = False
        Me.R238P1.Location = New System.Drawing.Point(574, 461)
        Me.R238P1.MaxLength = 15
        Me.R238P1.Name = "R238P1"
        Me.R238P1.NumberOnly = True
        Me.R238P1.SelectOnEnter = True
        Me.R238P1.Size = New System.Drawing.Size(114, 18)
        Me.R238P1.TabIndex = 66
        Me.R238P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R238P1.TotalnoBlokirano = False
        Me.R238P1.UseFocusColor = True
        '
        'R235P1
        '
        Me.R235P1.AcceptsEnter = False
        Me.R235P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R235P1.Blokirano = False
        Me.R235P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R235P1.BojaGreska = System.Drawing.Color.Red
        Me.R235P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R235P1.BrojDecimala = 2
        Me.R235P1.FocusColor = System.Drawing.Color.Khaki
        Me.R235P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R235P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R235P1.Greska = False
        Me.R235P1.Location = New System.Drawing.Point(574, 428)
        Me.R235P1.MaxLength = 15
        Me.R235P1.Name = "R235P1"
        Me.R235P1.NumberOnly = True
        Me.R235P1.SelectOnEnter = True
        Me.R235P1.Size = New System.Drawing.Size(114, 18)
        Me.R235P1.TabIndex = 61
        Me.R235P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R235P1.TotalnoBlokirano = False
        Me.R235P1.UseFocusColor = True
        '
        'Label137
        '
        Me.Label137.BackColor = System.Drawing.Color.White
        Me.Label137.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label137.Location = New System.Drawing.Point(690, 447)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(52, 13)
        Me.Label137.TabIndex = 565
        Me.Label137.Text = "39 Kvota"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label141
        '
        Me.Label141.BackColor = System.Drawing.Color.White
        Me.Label141.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label141.Location = New System.Drawing.Point(488, 380)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(80, 14)
        Me.Label141.TabIndex = 566
        Me.Label141.Text = "33 Šifra robe"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R233P4I
        '
        Me.R233P4I.AcceptsEnter = False
        Me.R233P4I.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R233P4I.Blokirano = False
        Me.R233P4I.BojaBlokirano = System.Drawing.Color.White
        Me.R233P4I.BojaGreska = System.Drawing.Color.Red
        Me.R233P4I.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R233P4I.BrojDecimala = 0
        Me.R233P4I.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R233P4I.FocusColor = System.Drawing.Color.Khaki
        Me.R233P4I.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R233P4I.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R233P4I.Greska = False
        Me.R233P4I.Location = New System.Drawing.Point(638, 394)
        Me.R233P4I.MaxLength = 2
        Me.R233P4I.Name = "R233P4I"
        Me.R233P4I.NumberOnly = False
        Me.R233P4I.SelectOnEnter = True
        Me.R233P4I.Size = New System.Drawing.Size(22, 18)
        Me.R233P4I.TabIndex = 55
        Me.R233P4I.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R233P4I.TotalnoBlokirano = False
        Me.R233P4I.UseFocusColor = True
        '
        'R233P5I
        '
        Me.R233P5I.AcceptsEnter = False
        Me.R233P5I.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R233P5I.Blokirano = False
        Me.R233P5I.BojaBlokirano = System.Drawing.Color.White
        Me.R233P5I.BojaGreska = System.Drawing.Color.Red
        Me.R233P5I.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R233P5I.BrojDecimala = 0
        Me.R233P5I.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R233P5I.FocusColor = System.Drawing.Color.Khaki
        Me.R233P5I.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R233P5I.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R233P5I.Greska = False
        Me.R233P5I.Location = New System.Drawing.Point(690, 394)
        Me.R233P5I.MaxLength = 4
        Me.R233P5I.Name = "R233P5I"
        Me.R233P5I.NumberOnly = False
        Me.R233P5I.SelectOnEnter = True
        Me.R233P5I.Size = New System.Drawing.Size(40, 18)
        Me.R233P5I.TabIndex = 57
        Me.R233P5I.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R233P5I.TotalnoBlokirano = False
        Me.R233P5I.UseFocusColor = True
        '
        'R233P4II
        '
        Me.R233P4II.AcceptsEnter = False
        Me.R233P4II.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R233P4II.Blokirano = False
        Me.R233P4II.BojaBlokirano = System.Drawing.Color.White
        Me.R233P4II.BojaGreska = System.Drawing.Color.Red
        Me.R233P4II.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R233P4II.BrojDecimala = 0
        Me.R233P4II.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R233P4II.FocusColor = System.Drawing.Color.Khaki
        Me.R233P4II.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R233P4II.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R233P4II.Greska = False
        Me.R233P4II.Location = New System.Drawing.Point(666, 394)
        Me.R233P4II.MaxLength = 2
        Me.R233P4II.Name = "R233P4II"
        Me.R233P4II.NumberOnly = False
        Me.R233P4II.SelectOnEnter = True
        Me.R233P4II.Size = New System.Drawing.Size(22, 18)
        Me.R233P4II.TabIndex = 56
        Me.R233P4II.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R233P4II.TotalnoBlokirano = False
        Me.R233P4II.UseFocusColor = True
        '
        'R233P5II
        '
        Me.R233P5II.AcceptsEnter = False
        Me.R233P5II.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R233P5II.Blokirano = False
        Me.R233P5II.BojaBlokirano = System.Drawing.Color.White
        Me.R233P5II.BojaGreska = System.Drawing.Color.Red
        Me.R233P5II.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R233P5II.BrojDecimala = 0
        Me.R233P5II.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R233P5II.FocusColor = System.Drawing.Color.Khaki
        Me.R233P5II.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R233P5II.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R233P5II.Greska = False
        Me.R233P5II.Location = New System.Drawing.Point(736, 394)
        Me.R233P5II.MaxLength = 1
        Me.R233P5II.Name = "R233P5II"
        Me.R233P5II.NumberOnly = False
        Me.R233P5II.SelectOnEnter = True
        Me.R233P5II.Size = New System.Drawing.Size(26, 18)
        Me.R233P5II.TabIndex = 58
        Me.R233P5II.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R233P5II.TotalnoBlokirano = False
        Me.R233P5II.UseFocusColor = True
        '
        'Label143
        '
        Me.Label143.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label143.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label143.Location = New System.Drawing.Point(574, 416)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(106, 12)
        Me.Label143.TabIndex = 558
        Me.Label143.Text = "35 Bruto masa u kg."
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label170
        '
        Me.Label170.BackColor = System.Drawing.Color.White
        Me.Label170.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label170.Location = New System.Drawing.Point(384, 904)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(18, 12)
        Me.Label170.TabIndex = 539
        Me.Label170.Text = "NP"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'R147P10
        '
        Me.R147P10.AcceptsEnter = False
        Me.R147P10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R147P10.Blokirano = False
        Me.R147P10.BojaBlokirano = System.Drawing.Color.White
        Me.R147P10.BojaGreska = System.Drawing.Color.Red
        Me.R147P10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R147P10.BrojDecimala = 0
        Me.R147P10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R147P10.FocusColor = System.Drawing.Color.Khaki
        Me.R147P10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R147P10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R147P10.Greska = False
        Me.R147P10.Location = New System.Drawing.Point(384, 938)
        Me.R147P10.MaxLength = 1
        Me.R147P10.Name = "R147P10"
        Me.R147P10.NumberOnly = False
        Me.R147P10.SelectOnEnter = True
        Me.R147P10.Size = New System.Drawing.Size(20, 15)
        Me.R147P10.TabIndex = 124
        Me.R147P10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R147P10.TotalnoBlokirano = False
        Me.R147P10.UseFocusColor = True
        '
        'R147P35
        '
        Me.R147P35.AcceptsEnter = False
        Me.R147P35.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R147P35.Blokirano = False
        Me.R147P35.BojaBlokirano = System.Drawing.Color.White
        Me.R147P35.BojaGreska = System.Drawing.Color.Red
        Me.R147P35.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R147P35.BrojDecimala = 0
        Me.R147P35.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R147P35.FocusColor = System.Drawing.Color.Khaki
        Me.R147P35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R147P35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R147P35.Greska = False
        Me.R147P35.Location = New System.Drawing.Point(384, 1028)
        Me.R147P35.MaxLength = 1
        Me.R147P35.Name = "R147P35"
        Me.R147P35.NumberOnly = False
        Me.R147P35.SelectOnEnter = True
        Me.R147P35.Size = New System.Drawing.Size(20, 15)
        Me.R147P35.TabIndex = 149
        Me.R147P35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R147P35.TotalnoBlokirano = False
        Me.R147P35.UseFocusColor = True
        '
        'R147P30
        '
        Me.R147P30.AcceptsEnter = False
        Me.R147P30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R147P30.Blokirano = False
        Me.R147P30.BojaBlokirano = System.Drawing.Color.White
        Me.R147P30.BojaGreska = System.Drawing.Color.Red
        Me.R147P30.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R147P30.BrojDecimala = 0
        Me.R147P30.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R147P30.FocusColor = System.Drawing.Color.Khaki
        Me.R147P30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R147P30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R147P30.Greska = False
        Me.R147P30.Location = New System.Drawing.Point(384, 1010)
        Me.R147P30.MaxLength = 1
        Me.R147P30.Name = "R147P30"
        Me.R147P30.NumberOnly = False
        Me.R147P30.SelectOnEnter = True
        Me.R147P30.Size = New System.Drawing.Size(20, 15)
        Me.R147P30.TabIndex = 144
        Me.R147P30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R147P30.TotalnoBlokirano = False
        Me.R147P30.UseFocusColor = True
        '
        'R147P40
        '
        Me.R147P40.AcceptsEnter = False
        Me.R147P40.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R147P40.Blokirano = False
        Me.R147P40.BojaBlokirano = System.Drawing.Color.White
        Me.R147P40.BojaGreska = System.Drawing.Color.Red
        Me.R147P40.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R147P40.BrojDecimala = 0
        Me.R147P40.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R147P40.FocusColor = System.Drawing.Color.Khaki
        Me.R147P40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R147P40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R147P40.Greska = False
        Me.R147P40.Location = New System.Drawing.Point(384, 1046)
        Me.R147P40.MaxLength = 1
        Me.R147P40.Name = "R147P40"
        Me.R147P40.NumberOnly = False
        Me.R147P40.SelectOnEnter = True
        Me.R147P40.Size = New System.Drawing.Size(20, 15)
        Me.R147P40.TabIndex = 154
        Me.R147P40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R147P40.TotalnoBlokirano = False
        Me.R147P40.UseFocusColor = True
        '
        'R147P15
        '
        Me.R147P15.AcceptsEnter = False
        Me.R147P15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R147P15.Blokirano = False
        Me.R147P15.BojaBlokirano = System.Drawing.Color.White
        Me.R147P15.BojaGreska = System.Drawing.Color.Red
        Me.R147P15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R147P15.BrojDecimala = 0
        Me.R147P15.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R147P15.FocusColor = System.Drawing.Color.Khaki
        Me.R147P15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R147P15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R147P15.Greska = False
        Me.R147P15.Location = New System.Drawing.Point(384, 956)
        Me.R147P15.MaxLength = 1
        Me.R147P15.Name = "R147P15"
        Me.R147P15.NumberOnly = False
        Me.R147P15.SelectOnEnter = True
        Me.R147P15.Size = New System.Drawing.Size(20, 15)
        Me.R147P15.TabIndex = 129
        Me.R147P15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R147P15.TotalnoBlokirano = False
        Me.R147P15.UseFocusColor = True
        '
        'R147P25
        '
        Me.R147P25.AcceptsEnter = False
        Me.R147P25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R147P25.Blokirano = False
        Me.R147P25.BojaBlokirano = System.Drawing.Color.White
        Me.R147P25.BojaGreska = System.Drawing.Color.Red
        Me.R147P25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R147P25.BrojDecimala = 0
        Me.R147P25.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R147P25.FocusColor = System.Drawing.Color.Khaki
        Me.R147P25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R147P25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R147P25.Greska = False
        Me.R147P25.Location = New System.Drawing.Point(384, 992)
        Me.R147P25.MaxLength = 1
        Me.R147P25.Name = "R147P25"
        Me.R147P25.NumberOnly = False
        Me.R147P25.SelectOnEnter = True
        Me.R147P25.Size = New System.Drawing.Size(20, 15)
        Me.R147P25.TabIndex = 139
        Me.R147P25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R147P25.TotalnoBlokirano = False
        Me.R147P25.UseFocusColor = True
        '
        'R147P20
        '
        Me.R147P20.AcceptsEnter = False
        Me.R147P20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R147P20.Blokirano = False
        Me.R147P20.BojaBlokirano = System.Drawing.Color.White
        Me.R147P20.BojaGreska = System.Drawing.Color.Red
        Me.R147P20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R147P20.BrojDecimala = 0
        Me.R147P20.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R147P20.FocusColor = System.Drawing.Color.Khaki
        Me.R147P20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R147P20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R147P20.Greska = False
        Me.R147P20.Location = New System.Drawing.Point(384, 974)
        Me.R147P20.MaxLength = 1
        Me.R147P20.Name = "R147P20"
        Me.R147P20.NumberOnly = False
        Me.R147P20.SelectOnEnter = True
        Me.R147P20.Size = New System.Drawing.Size(20, 15)
        Me.R147P20.TabIndex = 134
        Me.R147P20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R147P20.TotalnoBlokirano = False
        Me.R147P20.UseFocusColor = True
        '
        'R147P5
        '
        Me.R147P5.AcceptsEnter = False
        Me.R147P5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R147P5.Blokirano = False
        Me.R147P5.BojaBlokirano = System.Drawing.Color.White
        Me.R147P5.BojaGreska = System.Drawing.Color.Red
        Me.R147P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R147P5.BrojDecimala = 0
        Me.R147P5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R147P5.FocusColor = System.Drawing.Color.Khaki
        Me.R147P5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R147P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R147P5.Greska = False
        Me.R147P5.Location = New System.Drawing.Point(384, 920)
        Me.R147P5.MaxLength = 1
        Me.R147P5.Name = "R147P5"
        Me.R147P5.NumberOnly = False
        Me.R147P5.SelectOnEnter = True
        Me.R147P5.Size = New System.Drawing.Size(20, 15)
        Me.R147P5.TabIndex = 119
        Me.R147P5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R147P5.TotalnoBlokirano = False
    End Sub

#End Region

End Class
