Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart17()
        Me.R134P2.Name = "R134P2"
        Me.R134P2.NumberOnly = False
        Me.R134P2.SelectOnEnter = True
        Me.R134P2.Size = New System.Drawing.Size(24, 18)
        Me.R134P2.TabIndex = 26
        Me.R134P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R134P2.TotalnoBlokirano = False
        Me.R134P2.UseFocusColor = True
        '
        'Label113
        '
        Me.Label113.BackColor = System.Drawing.Color.White
        Me.Label113.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label113.Location = New System.Drawing.Point(484, 174)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(10, 12)
        Me.Label113.TabIndex = 164
        Me.Label113.Text = "a"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label114
        '
        Me.Label114.BackColor = System.Drawing.Color.White
        Me.Label114.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label114.Location = New System.Drawing.Point(536, 175)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(8, 10)
        Me.Label114.TabIndex = 163
        Me.Label114.Text = "b"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R137P2
        '
        Me.R137P2.AcceptsEnter = False
        Me.R137P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R137P2.Blokirano = False
        Me.R137P2.BojaBlokirano = System.Drawing.Color.White
        Me.R137P2.BojaGreska = System.Drawing.Color.Red
        Me.R137P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R137P2.BrojDecimala = 0
        Me.R137P2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R137P2.FocusColor = System.Drawing.Color.Khaki
        Me.R137P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R137P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R137P2.Greska = False
        Me.R137P2.Location = New System.Drawing.Point(508, 202)
        Me.R137P2.MaxLength = 2
        Me.R137P2.Name = "R137P2"
        Me.R137P2.NumberOnly = False
        Me.R137P2.SelectOnEnter = True
        Me.R137P2.Size = New System.Drawing.Size(24, 18)
        Me.R137P2.TabIndex = 30
        Me.R137P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R137P2.TotalnoBlokirano = False
        Me.R137P2.UseFocusColor = True
        '
        'Label107
        '
        Me.Label107.BackColor = System.Drawing.Color.White
        Me.Label107.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label107.Location = New System.Drawing.Point(484, 118)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(78, 14)
        Me.Label107.TabIndex = 158
        Me.Label107.Text = "33 Šifra robe"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R132P1
        '
        Me.R132P1.AcceptsEnter = False
        Me.R132P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R132P1.Blokirano = False
        Me.R132P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R132P1.BojaGreska = System.Drawing.Color.Red
        Me.R132P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R132P1.BrojDecimala = 0
        Me.R132P1.FocusColor = System.Drawing.Color.Khaki
        Me.R132P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R132P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R132P1.Greska = False
        Me.R132P1.Location = New System.Drawing.Point(416, 132)
        Me.R132P1.MaxLength = 3
        Me.R132P1.Name = "R132P1"
        Me.R132P1.NumberOnly = False
        Me.R132P1.ReadOnly = True
        Me.R132P1.SelectOnEnter = True
        Me.R132P1.Size = New System.Drawing.Size(64, 18)
        Me.R132P1.TabIndex = 17
        Me.R132P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R132P1.TotalnoBlokirano = False
        Me.R132P1.UseFocusColor = True
        '
        'R133P1
        '
        Me.R133P1.AcceptsEnter = False
        Me.R133P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R133P1.Blokirano = False
        Me.R133P1.BojaBlokirano = System.Drawing.Color.White
        Me.R133P1.BojaGreska = System.Drawing.Color.Red
        Me.R133P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R133P1.BrojDecimala = 0
        Me.R133P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R133P1.FocusColor = System.Drawing.Color.Khaki
        Me.R133P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R133P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R133P1.Greska = False
        Me.R133P1.Location = New System.Drawing.Point(484, 132)
        Me.R133P1.MaxLength = 8
        Me.R133P1.Name = "R133P1"
        Me.R133P1.NumberOnly = True
        Me.R133P1.SelectOnEnter = True
        Me.R133P1.Size = New System.Drawing.Size(86, 18)
        Me.R133P1.TabIndex = 18
        Me.R133P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R133P1.TotalnoBlokirano = False
        Me.R133P1.UseFocusColor = True
        '
        'R133P2
        '
        Me.R133P2.AcceptsEnter = False
        Me.R133P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R133P2.Blokirano = False
        Me.R133P2.BojaBlokirano = System.Drawing.Color.White
        Me.R133P2.BojaGreska = System.Drawing.Color.Red
        Me.R133P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R133P2.BrojDecimala = 0
        Me.R133P2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R133P2.FocusColor = System.Drawing.Color.Khaki
        Me.R133P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R133P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R133P2.Greska = False
        Me.R133P2.Location = New System.Drawing.Point(574, 132)
        Me.R133P2.MaxLength = 4
        Me.R133P2.Name = "R133P2"
        Me.R133P2.NumberOnly = True
        Me.R133P2.SelectOnEnter = True
        Me.R133P2.Size = New System.Drawing.Size(36, 18)
        Me.R133P2.TabIndex = 19
        Me.R133P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R133P2.TotalnoBlokirano = False
        Me.R133P2.UseFocusColor = True
        '
        'R133P3
        '
        Me.R133P3.AcceptsEnter = False
        Me.R133P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R133P3.Blokirano = False
        Me.R133P3.BojaBlokirano = System.Drawing.Color.White
        Me.R133P3.BojaGreska = System.Drawing.Color.Red
        Me.R133P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R133P3.BrojDecimala = 0
        Me.R133P3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R133P3.FocusColor = System.Drawing.Color.Khaki
        Me.R133P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R133P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R133P3.Greska = False
        Me.R133P3.Location = New System.Drawing.Point(612, 132)
        Me.R133P3.MaxLength = 2
        Me.R133P3.Name = "R133P3"
        Me.R133P3.NumberOnly = False
        Me.R133P3.SelectOnEnter = True
        Me.R133P3.Size = New System.Drawing.Size(24, 18)
        Me.R133P3.TabIndex = 20
        Me.R133P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R133P3.TotalnoBlokirano = False
        Me.R133P3.UseFocusColor = True
        '
        'R133P4I
        '
        Me.R133P4I.AcceptsEnter = False
        Me.R133P4I.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R133P4I.Blokirano = False
        Me.R133P4I.BojaBlokirano = System.Drawing.Color.White
        Me.R133P4I.BojaGreska = System.Drawing.Color.Red
        Me.R133P4I.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R133P4I.BrojDecimala = 0
        Me.R133P4I.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R133P4I.FocusColor = System.Drawing.Color.Khaki
        Me.R133P4I.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R133P4I.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R133P4I.Greska = False
        Me.R133P4I.Location = New System.Drawing.Point(638, 132)
        Me.R133P4I.MaxLength = 2
        Me.R133P4I.Name = "R133P4I"
        Me.R133P4I.NumberOnly = False
        Me.R133P4I.SelectOnEnter = True
        Me.R133P4I.Size = New System.Drawing.Size(22, 18)
        Me.R133P4I.TabIndex = 21
        Me.R133P4I.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R133P4I.TotalnoBlokirano = False
        Me.R133P4I.UseFocusColor = True
        '
        'R133P5I
        '
        Me.R133P5I.AcceptsEnter = False
        Me.R133P5I.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R133P5I.Blokirano = False
        Me.R133P5I.BojaBlokirano = System.Drawing.Color.White
        Me.R133P5I.BojaGreska = System.Drawing.Color.Red
        Me.R133P5I.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R133P5I.BrojDecimala = 0
        Me.R133P5I.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R133P5I.FocusColor = System.Drawing.Color.Khaki
        Me.R133P5I.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R133P5I.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R133P5I.Greska = False
        Me.R133P5I.Location = New System.Drawing.Point(690, 132)
        Me.R133P5I.MaxLength = 4
        Me.R133P5I.Name = "R133P5I"
        Me.R133P5I.NumberOnly = False
        Me.R133P5I.SelectOnEnter = True
        Me.R133P5I.Size = New System.Drawing.Size(40, 18)
        Me.R133P5I.TabIndex = 23
        Me.R133P5I.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R133P5I.TotalnoBlokirano = False
        Me.R133P5I.UseFocusColor = True
        '
        'R133P4II
        '
        Me.R133P4II.AcceptsEnter = False
        Me.R133P4II.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R133P4II.Blokirano = False
        Me.R133P4II.BojaBlokirano = System.Drawing.Color.White
        Me.R133P4II.BojaGreska = System.Drawing.Color.Red
        Me.R133P4II.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R133P4II.BrojDecimala = 0
        Me.R133P4II.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R133P4II.FocusColor = System.Drawing.Color.Khaki
        Me.R133P4II.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R133P4II.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R133P4II.Greska = False
        Me.R133P4II.Location = New System.Drawing.Point(666, 132)
        Me.R133P4II.MaxLength = 2
        Me.R133P4II.Name = "R133P4II"
        Me.R133P4II.NumberOnly = False
        Me.R133P4II.SelectOnEnter = True
        Me.R133P4II.Size = New System.Drawing.Size(22, 18)
        Me.R133P4II.TabIndex = 22
        Me.R133P4II.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R133P4II.TotalnoBlokirano = False
        Me.R133P4II.UseFocusColor = True
        '
        'R133P5II
        '
        Me.R133P5II.AcceptsEnter = False
        Me.R133P5II.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R133P5II.Blokirano = False
        Me.R133P5II.BojaBlokirano = System.Drawing.Color.White
        Me.R133P5II.BojaGreska = System.Drawing.Color.Red
        Me.R133P5II.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R133P5II.BrojDecimala = 0
        Me.R133P5II.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R133P5II.FocusColor = System.Drawing.Color.Khaki
        Me.R133P5II.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R133P5II.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R133P5II.Greska = False
        Me.R133P5II.Location = New System.Drawing.Point(736, 132)
        Me.R133P5II.MaxLength = 1
        Me.R133P5II.Name = "R133P5II"
        Me.R133P5II.NumberOnly = False
        Me.R133P5II.SelectOnEnter = True
        Me.R133P5II.Size = New System.Drawing.Size(26, 18)
        Me.R133P5II.TabIndex = 24
        Me.R133P5II.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R133P5II.TotalnoBlokirano = False
        Me.R133P5II.UseFocusColor = True
        '
        'Label198
        '
        Me.Label198.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label198.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label198.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label198.Location = New System.Drawing.Point(416, 118)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(62, 12)
        Me.Label198.TabIndex = 157
        Me.Label198.Text = "32 Naimen."
        Me.Label198.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.Color.White
        Me.Label109.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label109.Location = New System.Drawing.Point(0, 116)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(56, 52)
        Me.Label109.TabIndex = 150
        Me.Label109.Text = "31 Pakov. i naimen. robe"
        '
        'R131P3
        '
        Me.R131P3.AcceptsEnter = False
        Me.R131P3.BackColor = System.Drawing.Color.PowderBlue
        Me.R131P3.Blokirano = False
        Me.R131P3.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R131P3.BojaGreska = System.Drawing.Color.Red
        Me.R131P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R131P3.BrojDecimala = 0
        Me.R131P3.FocusColor = System.Drawing.Color.Khaki
        Me.R131P3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R131P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R131P3.Greska = False
        Me.R131P3.Location = New System.Drawing.Point(58, 154)
        Me.R131P3.Multiline = True
        Me.R131P3.Name = "R131P3"
        Me.R131P3.NumberOnly = False
        Me.R131P3.SelectOnEnter = True
        Me.R131P3.Size = New System.Drawing.Size(422, 74)
        Me.R131P3.TabIndex = 15
        Me.R131P3.TotalnoBlokirano = False
        Me.R131P3.UseFocusColor = True
        '
        'R131P1
        '
        Me.R131P1.AcceptsEnter = False
        Me.R131P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R131P1.Blokirano = False
        Me.R131P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R131P1.BojaGreska = System.Drawing.Color.Red
        Me.R131P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R131P1.BrojDecimala = 0
        Me.R131P1.FocusColor = System.Drawing.Color.Khaki
        Me.R131P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R131P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R131P1.Greska = False
        Me.R131P1.Location = New System.Drawing.Point(58, 132)
        Me.R131P1.MaxLength = 10
        Me.R131P1.Name = "R131P1"
        Me.R131P1.NumberOnly = True
        Me.R131P1.SelectOnEnter = True
        Me.R131P1.Size = New System.Drawing.Size(56, 18)
        Me.R131P1.TabIndex = 13
        Me.R131P1.TotalnoBlokirano = False
        Me.R131P1.UseFocusColor = True
        '
        'R131P2
        '
        Me.R131P2.AcceptsEnter = False
        Me.R131P2.BackColor = System.Drawing.Color.PowderBlue
        Me.R131P2.Blokirano = False
        Me.R131P2.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R131P2.BojaGreska = System.Drawing.Color.Red
        Me.R131P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R131P2.BrojDecimala = 0
        Me.R131P2.FocusColor = System.Drawing.Color.Khaki
        Me.R131P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R131P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R131P2.Greska = False
        Me.R131P2.Location = New System.Drawing.Point(120, 132)
        Me.R131P2.MaxLength = 30
        Me.R131P2.Name = "R131P2"
        Me.R131P2.NumberOnly = False
        Me.R131P2.SelectOnEnter = True
        Me.R131P2.Size = New System.Drawing.Size(294, 18)
        Me.R131P2.TabIndex = 14
        Me.R131P2.TotalnoBlokirano = False
        Me.R131P2.UseFocusColor = True
        '
        'R131P4
        '
        Me.R131P4.AcceptsEnter = False
        Me.R131P4.BackColor = System.Drawing.Color.PowderBlue
        Me.R131P4.Blokirano = False
        Me.R131P4.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R131P4.BojaGreska = System.Drawing.Color.Red
        Me.R131P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R131P4.BrojDecimala = 0
        Me.R131P4.FocusColor = System.Drawing.Color.Khaki
        Me.R131P4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R131P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R131P4.Greska = False
        Me.R131P4.Location = New System.Drawing.Point(58, 230)
        Me.R131P4.Multiline = True
        Me.R131P4.Name = "R131P4"
        Me.R131P4.NumberOnly = False
        Me.R131P4.SelectOnEnter = True
        Me.R131P4.Size = New System.Drawing.Size(422, 76)
        Me.R131P4.TabIndex = 16
        Me.R131P4.TotalnoBlokirano = False
        Me.R131P4.UseFocusColor = True
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label108.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label108.Location = New System.Drawing.Point(58, 116)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(342, 12)
        Me.Label108.TabIndex = 149
        Me.Label108.Text = "Oznake i brojevi - kontejner broj. - broj i vrsta"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label193
        '
        Me.Label193.BackColor = System.Drawing.Color.White
        Me.Label193.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label193.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label193.Location = New System.Drawing.Point(538, 26)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(160, 14)
        Me.Label193.TabIndex = 144
        Me.Label193.Text = "A CARINARNICA ODREDIŠTA"
        Me.Label193.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BRAP2
        '
        Me.BRAP2.AcceptsEnter = False
        Me.BRAP2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BRAP2.Blokirano = False
        Me.BRAP2.BojaBlokirano = System.Drawing.Color.White
        Me.BRAP2.BojaGreska = System.Drawing.Color.Red
        Me.BRAP2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BRAP2.BrojDecimala = 0
        Me.BRAP2.FocusColor = System.Drawing.Color.Khaki
        Me.BRAP2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BRAP2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BRAP2.Greska = False
        Me.BRAP2.Location = New System.Drawing.Point(536, 68)
        Me.BRAP2.MaxLength = 5
        Me.BRAP2.Name = "BRAP2"
        Me.BRAP2.NumberOnly = False
        Me.BRAP2.ReadOnly = True
        Me.BRAP2.SelectOnEnter = True
        Me.BRAP2.Size = New System.Drawing.Size(228, 18)
        Me.BRAP2.TabIndex = 11
        Me.BRAP2.TotalnoBlokirano = False
        Me.BRAP2.UseFocusColor = True
        '
        'BRAP1
        '
        Me.BRAP1.AcceptsEnter = False
        Me.BRAP1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BRAP1.Blokirano = False
        Me.BRAP1.BojaBlokirano = System.Drawing.Color.White
        Me.BRAP1.BojaGreska = System.Drawing.Color.Red
        Me.BRAP1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BRAP1.BrojDecimala = 0
        Me.BRAP1.FocusColor = System.Drawing.Color.Khaki
        Me.BRAP1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BRAP1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BRAP1.Greska = False
        Me.BRAP1.Location = New System.Drawing.Point(536, 46)
        Me.BRAP1.MaxLength = 20
        Me.BRAP1.Name = "BRAP1"
        Me.BRAP1.NumberOnly = False
        Me.BRAP1.ReadOnly = True
        Me.BRAP1.SelectOnEnter = True
        Me.BRAP1.Size = New System.Drawing.Size(228, 18)
        Me.BRAP1.TabIndex = 10
        Me.BRAP1.TotalnoBlokirano = False
        Me.BRAP1.UseFocusColor = True
        '
        'BRAP3
        '
        Me.BRAP3.AcceptsEnter = False
        Me.BRAP3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BRAP3.Blokirano = False
        Me.BRAP3.BojaBlokirano = System.Drawing.Color.White
        Me.BRAP3.BojaGreska = System.Drawing.Color.Red
        Me.BRAP3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BRAP3.BrojDecimala = 0
        Me.BRAP3.FocusColor = System.Drawing.Color.Khaki
        Me.BRAP3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BRAP3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BRAP3.Greska = False
        Me.BRAP3.Location = New System.Drawing.Point(536, 90)
        Me.BRAP3.MaxLength = 30
        Me.BRAP3.Name = "BRAP3"
        Me.BRAP3.NumberOnly = False
        Me.BRAP3.ReadOnly = True
        Me.BRAP3.SelectOnEnter = True
        Me.BRAP3.Size = New System.Drawing.Size(228, 18)
        Me.BRAP3.TabIndex = 12
        Me.BRAP3.TotalnoBlokirano = False
        Me.BRAP3.UseFocusColor = True
        '
        'Label195
        '
        Me.Label195.BackColor = System.Drawing.Color.White
        Me.Label195.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label195.Location = New System.Drawing.Point(416, 16)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(106, 16)
        Me.Label195.TabIndex = 140
        Me.Label195.Text = "1 DEKLARACIJA"
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label197
        '
        Me.Label197.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label197.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label197.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label197.Location = New System.Drawing.Point(416, 74)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(52, 14)
        Me.Label197.TabIndex = 139
        Me.Label197.Text = "3 Obrasci"
        Me.Label197.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BR1P1
        '
        Me.BR1P1.AcceptsEnter = False
        Me.BR1P1.BackColor = System.Drawing.Color.PowderBlue
        Me.BR1P1.Blokirano = False
        Me.BR1P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.BR1P1.BojaGreska = System.Drawing.Color.Red
        Me.BR1P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BR1P1.BrojDecimala = 0
        Me.BR1P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.BR1P1.FocusColor = System.Drawing.Color.Khaki
        Me.BR1P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BR1P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BR1P1.Greska = False
        Me.BR1P1.Location = New System.Drawing.Point(416, 46)
        Me.BR1P1.MaxLength = 2
        Me.BR1P1.Name = "BR1P1"
        Me.BR1P1.NumberOnly = False
        Me.BR1P1.ReadOnly = True
        Me.BR1P1.SelectOnEnter = True
        Me.BR1P1.Size = New System.Drawing.Size(38, 18)
        Me.BR1P1.TabIndex = 1
        Me.BR1P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BR1P1.TotalnoBlokirano = False
        Me.BR1P1.UseFocusColor = True
        '
        'BR1P3
        '
        Me.BR1P3.AcceptsEnter = False
        Me.BR1P3.BackColor = System.Drawing.Color.PowderBlue
        Me.BR1P3.Blokirano = False
        Me.BR1P3.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.BR1P3.BojaGreska = System.Drawing.Color.Red
        Me.BR1P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BR1P3.BrojDecimala = 0
        Me.BR1P3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.BR1P3.FocusColor = System.Drawing.Color.Khaki
        Me.BR1P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BR1P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BR1P3.Greska = False
        Me.BR1P3.Location = New System.Drawing.Point(478, 46)
        Me.BR1P3.MaxLength = 2
        Me.BR1P3.Name = "BR1P3"
        Me.BR1P3.NumberOnly = False
        Me.BR1P3.ReadOnly = True
        Me.BR1P3.SelectOnEnter = True
        Me.BR1P3.Size = New System.Drawing.Size(26, 18)
        Me.BR1P3.TabIndex = 3
        Me.BR1P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BR1P3.TotalnoBlokirano = False
        Me.BR1P3.UseFocusColor = True
        '
        'BR1P2
        '
        Me.BR1P2.AcceptsEnter = False
        Me.BR1P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BR1P2.Blokirano = False
        Me.BR1P2.BojaBlokirano = System.Drawing.Color.White
        Me.BR1P2.BojaGreska = System.Drawing.Color.Red
        Me.BR1P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BR1P2.BrojDecimala = 0
        Me.BR1P2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.BR1P2.FocusColor = System.Drawing.Color.Khaki
        Me.BR1P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BR1P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BR1P2.Greska = False
        Me.BR1P2.Location = New System.Drawing.Point(456, 46)
        Me.BR1P2.MaxLength = 2
        Me.BR1P2.Name = "BR1P2"
        Me.BR1P2.NumberOnly = False
        Me.BR1P2.ReadOnly = True
        Me.BR1P2.SelectOnEnter = True
        Me.BR1P2.Size = New System.Drawing.Size(20, 18)
        Me.BR1P2.TabIndex = 2
        Me.BR1P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BR1P2.TotalnoBlokirano = False
        Me.BR1P2.UseFocusColor = True
        '
        'BR3P1
        '
        Me.BR3P1.AcceptsEnter = False
        Me.BR3P1.BackColor = System.Drawing.Color.PowderBlue
        Me.BR3P1.Blokirano = False
        Me.BR3P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.BR3P1.BojaGreska = System.Drawing.Color.Red
        Me.BR3P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BR3P1.BrojDecimala = 0
        Me.BR3P1.FocusColor = System.Drawing.Color.Khaki
        Me.BR3P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BR3P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BR3P1.Greska = False
        Me.BR3P1.Location = New System.Drawing.Point(416, 90)
        Me.BR3P1.Name = "BR3P1"
        Me.BR3P1.NumberOnly = True
        Me.BR3P1.ReadOnly = True
        Me.BR3P1.SelectOnEnter = True
        Me.BR3P1.Size = New System.Drawing.Size(24, 18)
        Me.BR3P1.TabIndex = 8
        Me.BR3P1.TotalnoBlokirano = True
        Me.BR3P1.UseFocusColor = True
        '
        'BR3P2
        '
        Me.BR3P2.AcceptsEnter = False
        Me.BR3P2.BackColor = System.Drawing.Color.PowderBlue
        Me.BR3P2.Blokirano = False
        Me.BR3P2.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.BR3P2.BojaGreska = System.Drawing.Color.Red
        Me.BR3P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BR3P2.BrojDecimala = 0
        Me.BR3P2.FocusColor = System.Drawing.Color.Khaki
        Me.BR3P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BR3P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BR3P2.Greska = False
        Me.BR3P2.Location = New System.Drawing.Point(442, 90)
        Me.BR3P2.Name = "BR3P2"
        Me.BR3P2.NumberOnly = True
        Me.BR3P2.ReadOnly = True
        Me.BR3P2.SelectOnEnter = True
        Me.BR3P2.Size = New System.Drawing.Size(32, 18)
        Me.BR3P2.TabIndex = 9
        Me.BR3P2.TotalnoBlokirano = True
        Me.BR3P2.UseFocusColor = True
        '
        'Label194
        '
        Me.Label194.BackColor = System.Drawing.Color.White
        Me.Label194.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label194.Location = New System.Drawing.Point(60, 12)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(338, 20)
        Me.Label194.TabIndex = 133
        Me.Label194.Text = "JEDINSTVENA CARINSKA ISPRAVA  BIS"
        '
        'Label192
        '
        Me.Label192.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label192.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label192.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label192.Location = New System.Drawing.Point(182, 46)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(66, 14)
        Me.Label192.TabIndex = 132
        Me.Label192.Text = "8 Primalac"
        '
        'BR8P3
        '
        Me.BR8P3.AcceptsEnter = False
        Me.BR8P3.BackColor = System.Drawing.Color.PowderBlue
        Me.BR8P3.Blokirano = False
        Me.BR8P3.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.BR8P3.BojaGreska = System.Drawing.Color.Red
        Me.BR8P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BR8P3.BrojDecimala = 0
        Me.BR8P3.FocusColor = System.Drawing.Color.Khaki
        Me.BR8P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BR8P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BR8P3.Greska = False
        Me.BR8P3.Location = New System.Drawing.Point(58, 90)
        Me.BR8P3.MaxLength = 80
        Me.BR8P3.Name = "BR8P3"
        Me.BR8P3.NumberOnly = False
        Me.BR8P3.ReadOnly = True
        Me.BR8P3.SelectOnEnter = True
        Me.BR8P3.Size = New System.Drawing.Size(356, 18)
        Me.BR8P3.TabIndex = 7
        Me.BR8P3.TotalnoBlokirano = False
        Me.BR8P3.UseFocusColor = True
        '
        'BR8P2
        '
        Me.BR8P2.AcceptsEnter = False
        Me.BR8P2.BackColor = System.Drawing.Color.PowderBlue
        Me.BR8P2.Blokirano = False
        Me.BR8P2.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.BR8P2.BojaGreska = System.Drawing.Color.Red
        Me.BR8P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BR8P2.BrojDecimala = 0
        Me.BR8P2.FocusColor = System.Drawing.Color.Khaki
        Me.BR8P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BR8P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BR8P2.Greska = False
        Me.BR8P2.Location = New System.Drawing.Point(58, 68)
        Me.BR8P2.MaxLength = 80
        Me.BR8P2.Name = "BR8P2"
        Me.BR8P2.NumberOnly = False
        Me.BR8P2.ReadOnly = True
        Me.BR8P2.SelectOnEnter = True
        Me.BR8P2.Size = New System.Drawing.Size(356, 18)
        Me.BR8P2.TabIndex = 6
        Me.BR8P2.TotalnoBlokirano = False
        Me.BR8P2.UseFocusColor = True
        '
        'Label190
        '
        Me.Label190.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label190.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label190.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label190.Location = New System.Drawing.Point(60, 46)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(120, 14)
        Me.Label190.TabIndex = 131
        Me.Label190.Text = "2 Pošiljalac/Izvoznik"
        '
        'BR8P1
        '
        Me.BR8P1.AcceptsEnter = False
        Me.BR8P1.BackColor = System.Drawing.Color.PowderBlue
        Me.BR8P1.Blokirano = False
        Me.BR8P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.BR8P1.BojaGreska = System.Drawing.Color.Red
        Me.BR8P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BR8P1.BrojDecimala = 0
        Me.BR8P1.FocusColor = System.Drawing.Color.Khaki
        Me.BR8P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BR8P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BR8P1.Greska = False
        Me.BR8P1.Location = New System.Drawing.Point(280, 46)
        Me.BR8P1.MaxLength = 15
        Me.BR8P1.Name = "BR8P1"
        Me.BR8P1.NumberOnly = False
        Me.BR8P1.ReadOnly = True
        Me.BR8P1.SelectOnEnter = True
        Me.BR8P1.Size = New System.Drawing.Size(134, 18)
        Me.BR8P1.TabIndex = 5
        Me.BR8P1.TotalnoBlokirano = False
        Me.BR8P1.UseFocusColor = True
        '
        'Label191
        '
        Me.Label191.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label191.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label191.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label191.Location = New System.Drawing.Point(248, 46)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(30, 14)
        Me.Label191.TabIndex = 130
        Me.Label191.Text = "B.R."
        '
        'Line3
        '
        Me.Line3.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 307)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = CType(1, Short)
        Me.Line3.Size = New System.Drawing.Size(762, 1)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 2
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'Line5
        '
        Me.Line5.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line5.Horizontalna = False
        Me.Line5.Location = New System.Drawing.Point(56, 0)
        Me.Line5.Name = "Line5"
        Me.Line5.Sirina = CType(1, Short)
        Me.Line5.Size = New System.Drawing.Size(1, 1300)
        Me.Line5.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line5.TabIndex = 2
        Me.Line5.TabStop = False
        Me.Line5.Text = "Line1"
        '
        'Line13
        '
        Me.Line13.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line13.Horizontalna = False
        Me.Line13.Location = New System.Drawing.Point(414, 0)
        Me.Line13.Name = "Line13"
        Me.Line13.Sirina = CType(1, Short)
        Me.Line13.Size = New System.Drawing.Size(1, 152)
        Me.Line13.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line13.TabIndex = 2
        Me.Line13.TabStop = False
        Me.Line13.Text = "Line1"
        '
        'Line23
        '
        Me.Line23.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line23.Horizontalna = False
        Me.Line23.Location = New System.Drawing.Point(534, 0)
        Me.Line23.Name = "Line23"
        Me.Line23.Sirina = CType(1, Short)
        Me.Line23.Size = New System.Drawing.Size(1, 114)
        Me.Line23.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line23.TabIndex = 2
        Me.Line23.TabStop = False
        Me.Line23.Text = "Line1"
        '
        'Line71
        '
        Me.Line71.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line71.Horizontalna = True
        Me.Line71.Location = New System.Drawing.Point(56, 36)
        Me.Line71.Name = "Line71"
        Me.Line71.Sirina = CType(1, Short)
        Me.Line71.Size = New System.Drawing.Size(478, 1)
        Me.Line71.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line71.TabIndex = 2
        Me.Line71.TabStop = False
        Me.Line71.Text = "Line1"
        '
        'Line72
        '
        Me.Line72.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line72.Horizontalna = True
        Me.Line72.Location = New System.Drawing.Point(414, 68)
        Me.Line72.Name = "Line72"
        Me.Line72.Sirina = CType(1, Short)
        Me.Line72.Size = New System.Drawing.Size(120, 1)
        Me.Line72.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line72.TabIndex = 2
        Me.Line72.TabStop = False
        Me.Line72.Text = "Line1"
        '
        'Line73
        '
        Me.Line73.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line73.Horizontalna = False
        Me.Line73.Location = New System.Drawing.Point(454, 46)
        Me.Line73.Name = "Line73"
        Me.Line73.Sirina = CType(1, Short)
        Me.Line73.Size = New System.Drawing.Size(1, 22)
        Me.Line73.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line73.TabIndex = 2
        Me.Line73.TabStop = False
        Me.Line73.Text = "Line1"
        '
        'BR1P4
        '
        Me.BR1P4.AcceptsEnter = False
        Me.BR1P4.BackColor = System.Drawing.Color.PowderBlue
        Me.BR1P4.Blokirano = False
        Me.BR1P4.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.BR1P4.BojaGreska = System.Drawing.Color.Red
        Me.BR1P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BR1P4.BrojDecimala = 0
        Me.BR1P4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.BR1P4.FocusColor = System.Drawing.Color.Khaki
        Me.BR1P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BR1P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BR1P4.Greska = False
        Me.BR1P4.Location = New System.Drawing.Point(506, 46)
        Me.BR1P4.MaxLength = 2
        Me.BR1P4.Name = "BR1P4"
        Me.BR1P4.NumberOnly = False
        Me.BR1P4.ReadOnly = True
        Me.BR1P4.SelectOnEnter = True
        Me.BR1P4.Size = New System.Drawing.Size(28, 18)
        Me.BR1P4.TabIndex = 4
        Me.BR1P4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BR1P4.TotalnoBlokirano = False
        Me.BR1P4.UseFocusColor = True
        '
        'Line80
        '
        Me.Line80.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line80.Horizontalna = False
        Me.Line80.Location = New System.Drawing.Point(476, 46)
        Me.Line80.Name = "Line80"
        Me.Line80.Sirina = CType(1, Short)
        Me.Line80.Size = New System.Drawing.Size(1, 68)
        Me.Line80.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line80.TabIndex = 2
        Me.Line80.TabStop = False
        Me.Line80.Text = "Line1"
        '
        'Line81
        '
        Me.Line81.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line81.Horizontalna = True
        Me.Line81.Location = New System.Drawing.Point(0, 114)
        Me.Line81.Name = "Line81"
        Me.Line81.Sirina = CType(1, Short)
        Me.Line81.Size = New System.Drawing.Size(762, 1)
        Me.Line81.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line81.TabIndex = 2
        Me.Line81.TabStop = False
        Me.Line81.Text = "Line1"
        '
        'Line82
        '
        Me.Line82.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line82.Horizontalna = True
        Me.Line82.Location = New System.Drawing.Point(414, 152)
        Me.Line82.Name = "Line82"
        Me.Line82.Sirina = CType(1, Short)
        Me.Line82.Size = New System.Drawing.Size(348, 1)
        Me.Line82.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line82.TabIndex = 2
        Me.Line82.TabStop = False
        Me.Line82.Text = "Line1"
        '
        'Line83
        '
        Me.Line83.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line83.Horizontalna = False
        Me.Line83.Location = New System.Drawing.Point(482, 114)
        Me.Line83.Name = "Line83"
        Me.Line83.Sirina = CType(1, Short)
        Me.Line83.Size = New System.Drawing.Size(1, 788)
        Me.Line83.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line83.TabIndex = 2
        Me.Line83.TabStop = False
        Me.Line83.Text = "Line1"
        '
        'Line85
        '
        Me.Line85.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line85.Horizontalna = True
        Me.Line85.Location = New System.Drawing.Point(482, 186)
        Me.Line85.Name = "Line85"
        Me.Line85.Sirina = CType(1, Short)
        Me.Line85.Size = New System.Drawing.Size(280, 1)
        Me.Line85.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line85.TabIndex = 2
        Me.Line85.TabStop = False
        Me.Line85.Text = "Line1"
        '
        'Line43
        '
        Me.Line43.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line43.Horizontalna = False
        Me.Line43.Location = New System.Drawing.Point(610, 132)
        Me.Line43.Name = "Line43"
        Me.Line43.Sirina = CType(1, Short)
        Me.Line43.Size = New System.Drawing.Size(1, 20)
        Me.Line43.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line43.TabIndex = 307
        Me.Line43.TabStop = False
        Me.Line43.Text = "Line1"
        '
        'Line84
        '
        Me.Line84.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line84.Horizontalna = False
        Me.Line84.Location = New System.Drawing.Point(636, 132)
        Me.Line84.Name = "Line84"
        Me.Line84.Sirina = CType(1, Short)
        Me.Line84.Size = New System.Drawing.Size(1, 20)
        Me.Line84.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line84.TabIndex = 307
        Me.Line84.TabStop = False
        Me.Line84.Text = "Line1"
        '
        'Line19
        '
        Me.Line19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line19.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line19.Horizontalna = True
        Me.Line19.Location = New System.Drawing.Point(482, 272)
        Me.Line19.Name = "Line19"
        Me.Line19.Sirina = CType(1, Short)
        Me.Line19.Size = New System.Drawing.Size(282, 1)
        Me.Line19.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line19.TabIndex = 294
        Me.Line19.TabStop = False
        Me.Line19.Text = "Line1"
        '
        'Line86
        '
        Me.Line86.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line86.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line86.Horizontalna = True
        Me.Line86.Location = New System.Drawing.Point(482, 221)
        Me.Line86.Name = "Line86"
        Me.Line86.Sirina = CType(1, Short)
        Me.Line86.Size = New System.Drawing.Size(282, 1)
        Me.Line86.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line86.TabIndex = 294
        Me.Line86.TabStop = False
        Me.Line86.Text = "Line1"
        '
        'Line87
        '
        Me.Line87.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line87.Horizontalna = False
        Me.Line87.Location = New System.Drawing.Point(572, 132)
        Me.Line87.Name = "Line87"
        Me.Line87.Sirina = CType(1, Short)
        Me.Line87.Size = New System.Drawing.Size(1, 90)
        Me.Line87.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line87.TabIndex = 293
        Me.Line87.TabStop = False
        Me.Line87.Text = "Line1"
        '
        'Line88
        '
        Me.Line88.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line88.Horizontalna = False
        Me.Line88.Location = New System.Drawing.Point(688, 132)
        Me.Line88.Name = "Line88"
        Me.Line88.Sirina = CType(1, Short)
        Me.Line88.Size = New System.Drawing.Size(1, 90)
        Me.Line88.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line88.TabIndex = 296
        Me.Line88.TabStop = False
        Me.Line88.Text = "Line1"
        '
        'Line89
        '
        Me.Line89.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line89.Horizontalna = False
        Me.Line89.Location = New System.Drawing.Point(534, 202)
        Me.Line89.Name = "Line89"
        Me.Line89.Sirina = CType(1, Short)
        Me.Line89.Size = New System.Drawing.Size(1, 20)
        Me.Line89.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line89.TabIndex = 295
        Me.Line89.TabStop = False
        Me.Line89.Text = "Line1"
        '
        'Label212
        '
        Me.Label212.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label212.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label212.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label212.Location = New System.Drawing.Point(510, 779)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(48, 19)
        Me.Label212.TabIndex = 349
        Me.Label212.Text = "MRN"
        Me.Label212.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label211
        '
        Me.Label211.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label211.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label211.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label211.Location = New System.Drawing.Point(510, 514)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(48, 19)
        Me.Label211.TabIndex = 349
        Me.Label211.Text = "MRN"
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label213
        '
        Me.Label213.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label213.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label213.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label213.Location = New System.Drawing.Point(510, 253)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(48, 19)
        Me.Label213.TabIndex = 349
        Me.Label213.Text = "MRN"
        Me.Label213.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label89.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label89.Location = New System.Drawing.Point(484, 222)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(230, 12)
        Me.Label89.TabIndex = 349
    End Sub

End Class
