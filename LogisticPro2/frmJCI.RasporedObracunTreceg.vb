Partial Public Class frmJCI

    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()
        Me.R147P44.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R147P44.BrojDecimala = 2
        Me.R147P44.FocusColor = System.Drawing.Color.Khaki
        Me.R147P44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R147P44.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R147P44.Greska = False
        Me.R147P44.Location = New System.Drawing.Point(272, 1064)
        Me.R147P44.MaxLength = 15
        Me.R147P44.Name = "R147P44"
        Me.R147P44.NumberOnly = True
        Me.R147P44.SelectOnEnter = True
        Me.R147P44.Size = New System.Drawing.Size(110, 15)
        Me.R147P44.TabIndex = 158
        Me.R147P44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R147P44.TotalnoBlokirano = False
        Me.R147P44.UseFocusColor = True
        '
        'R147P1
        '
        Me.R147P1.AcceptsEnter = False
        Me.R147P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R147P1.Blokirano = False
        Me.R147P1.BojaBlokirano = System.Drawing.Color.White
        Me.R147P1.BojaGreska = System.Drawing.Color.Red
        Me.R147P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R147P1.BrojDecimala = 0
        Me.R147P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R147P1.FocusColor = System.Drawing.Color.Khaki
        Me.R147P1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R147P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R147P1.Greska = False
        Me.R147P1.Location = New System.Drawing.Point(58, 920)
        Me.R147P1.MaxLength = 2
        Me.R147P1.Name = "R147P1"
        Me.R147P1.NumberOnly = False
        Me.R147P1.SelectOnEnter = True
        Me.R147P1.Size = New System.Drawing.Size(32, 15)
        Me.R147P1.TabIndex = 115
        Me.R147P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R147P1.TotalnoBlokirano = False
        Me.R147P1.UseFocusColor = True
        '
        'R147P6
        '
        Me.R147P6.AcceptsEnter = False
        Me.R147P6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R147P6.Blokirano = False
        Me.R147P6.BojaBlokirano = System.Drawing.Color.White
        Me.R147P6.BojaGreska = System.Drawing.Color.Red
        Me.R147P6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R147P6.BrojDecimala = 0
        Me.R147P6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R147P6.FocusColor = System.Drawing.Color.Khaki
        Me.R147P6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R147P6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R147P6.Greska = False
        Me.R147P6.Location = New System.Drawing.Point(58, 938)
        Me.R147P6.MaxLength = 2
        Me.R147P6.Name = "R147P6"
        Me.R147P6.NumberOnly = False
        Me.R147P6.SelectOnEnter = True
        Me.R147P6.Size = New System.Drawing.Size(32, 15)
        Me.R147P6.TabIndex = 120
        Me.R147P6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R147P6.TotalnoBlokirano = False
        Me.R147P6.UseFocusColor = True
        '
        'R147P11
        '
        Me.R147P11.AcceptsEnter = False
        Me.R147P11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R147P11.Blokirano = False
        Me.R147P11.BojaBlokirano = System.Drawing.Color.White
        Me.R147P11.BojaGreska = System.Drawing.Color.Red
        Me.R147P11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R147P11.BrojDecimala = 0
        Me.R147P11.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R147P11.FocusColor = System.Drawing.Color.Khaki
        Me.R147P11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R147P11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R147P11.Greska = False
        Me.R147P11.Location = New System.Drawing.Point(58, 956)
        Me.R147P11.MaxLength = 2
        Me.R147P11.Name = "R147P11"
        Me.R147P11.NumberOnly = False
        Me.R147P11.SelectOnEnter = True
        Me.R147P11.Size = New System.Drawing.Size(32, 15)
        Me.R147P11.TabIndex = 125
        Me.R147P11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R147P11.TotalnoBlokirano = False
        Me.R147P11.UseFocusColor = True
        '
        'R147P16
        '
        Me.R147P16.AcceptsEnter = False
        Me.R147P16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R147P16.Blokirano = False
        Me.R147P16.BojaBlokirano = System.Drawing.Color.White
        Me.R147P16.BojaGreska = System.Drawing.Color.Red
        Me.R147P16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R147P16.BrojDecimala = 0
        Me.R147P16.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R147P16.FocusColor = System.Drawing.Color.Khaki
        Me.R147P16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R147P16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R147P16.Greska = False
        Me.R147P16.Location = New System.Drawing.Point(58, 974)
        Me.R147P16.MaxLength = 2
        Me.R147P16.Name = "R147P16"
        Me.R147P16.NumberOnly = False
        Me.R147P16.SelectOnEnter = True
        Me.R147P16.Size = New System.Drawing.Size(32, 15)
        Me.R147P16.TabIndex = 130
        Me.R147P16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R147P16.TotalnoBlokirano = False
        Me.R147P16.UseFocusColor = True
        '
        'R147P21
        '
        Me.R147P21.AcceptsEnter = False
        Me.R147P21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R147P21.Blokirano = False
        Me.R147P21.BojaBlokirano = System.Drawing.Color.White
        Me.R147P21.BojaGreska = System.Drawing.Color.Red
        Me.R147P21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R147P21.BrojDecimala = 0
        Me.R147P21.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R147P21.FocusColor = System.Drawing.Color.Khaki
        Me.R147P21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R147P21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R147P21.Greska = False
        Me.R147P21.Location = New System.Drawing.Point(58, 992)
        Me.R147P21.MaxLength = 2
        Me.R147P21.Name = "R147P21"
        Me.R147P21.NumberOnly = False
        Me.R147P21.SelectOnEnter = True
        Me.R147P21.Size = New System.Drawing.Size(32, 15)
        Me.R147P21.TabIndex = 135
        Me.R147P21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R147P21.TotalnoBlokirano = False
        Me.R147P21.UseFocusColor = True
        '
        'R147P26
        '
        Me.R147P26.AcceptsEnter = False
        Me.R147P26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R147P26.Blokirano = False
        Me.R147P26.BojaBlokirano = System.Drawing.Color.White
        Me.R147P26.BojaGreska = System.Drawing.Color.Red
        Me.R147P26.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R147P26.BrojDecimala = 0
        Me.R147P26.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R147P26.FocusColor = System.Drawing.Color.Khaki
        Me.R147P26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R147P26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R147P26.Greska = False
        Me.R147P26.Location = New System.Drawing.Point(58, 1010)
        Me.R147P26.MaxLength = 2
        Me.R147P26.Name = "R147P26"
        Me.R147P26.NumberOnly = False
        Me.R147P26.SelectOnEnter = True
        Me.R147P26.Size = New System.Drawing.Size(32, 15)
        Me.R147P26.TabIndex = 140
        Me.R147P26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R147P26.TotalnoBlokirano = False
        Me.R147P26.UseFocusColor = True
        '
        'R147P31
        '
        Me.R147P31.AcceptsEnter = False
        Me.R147P31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R147P31.Blokirano = False
        Me.R147P31.BojaBlokirano = System.Drawing.Color.White
        Me.R147P31.BojaGreska = System.Drawing.Color.Red
        Me.R147P31.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R147P31.BrojDecimala = 0
        Me.R147P31.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R147P31.FocusColor = System.Drawing.Color.Khaki
        Me.R147P31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R147P31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R147P31.Greska = False
        Me.R147P31.Location = New System.Drawing.Point(58, 1028)
        Me.R147P31.MaxLength = 2
        Me.R147P31.Name = "R147P31"
        Me.R147P31.NumberOnly = False
        Me.R147P31.SelectOnEnter = True
        Me.R147P31.Size = New System.Drawing.Size(32, 15)
        Me.R147P31.TabIndex = 145
        Me.R147P31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R147P31.TotalnoBlokirano = False
        Me.R147P31.UseFocusColor = True
        '
        'R147P36
        '
        Me.R147P36.AcceptsEnter = False
        Me.R147P36.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R147P36.Blokirano = False
        Me.R147P36.BojaBlokirano = System.Drawing.Color.White
        Me.R147P36.BojaGreska = System.Drawing.Color.Red
        Me.R147P36.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R147P36.BrojDecimala = 0
        Me.R147P36.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R147P36.FocusColor = System.Drawing.Color.Khaki
        Me.R147P36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R147P36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R147P36.Greska = False
        Me.R147P36.Location = New System.Drawing.Point(58, 1046)
        Me.R147P36.MaxLength = 2
        Me.R147P36.Name = "R147P36"
        Me.R147P36.NumberOnly = False
        Me.R147P36.SelectOnEnter = True
        Me.R147P36.Size = New System.Drawing.Size(32, 15)
        Me.R147P36.TabIndex = 150
        Me.R147P36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R147P36.TotalnoBlokirano = False
        Me.R147P36.UseFocusColor = True
        '
        'R147P41
        '
        Me.R147P41.AcceptsEnter = False
        Me.R147P41.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R147P41.Blokirano = False
        Me.R147P41.BojaBlokirano = System.Drawing.Color.White
        Me.R147P41.BojaGreska = System.Drawing.Color.Red
        Me.R147P41.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R147P41.BrojDecimala = 0
        Me.R147P41.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R147P41.FocusColor = System.Drawing.Color.Khaki
        Me.R147P41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R147P41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R147P41.Greska = False
        Me.R147P41.Location = New System.Drawing.Point(58, 1064)
        Me.R147P41.MaxLength = 2
        Me.R147P41.Name = "R147P41"
        Me.R147P41.NumberOnly = False
        Me.R147P41.SelectOnEnter = True
        Me.R147P41.Size = New System.Drawing.Size(32, 15)
        Me.R147P41.TabIndex = 155
        Me.R147P41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R147P41.TotalnoBlokirano = False
        Me.R147P41.UseFocusColor = True
        '
        'R147P46
        '
        Me.R147P46.AcceptsEnter = False
        Me.R147P46.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R147P46.Blokirano = False
        Me.R147P46.BojaBlokirano = System.Drawing.Color.White
        Me.R147P46.BojaGreska = System.Drawing.Color.Red
        Me.R147P46.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R147P46.BrojDecimala = 0
        Me.R147P46.FocusColor = System.Drawing.Color.Khaki
        Me.R147P46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R147P46.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R147P46.Greska = False
        Me.R147P46.Location = New System.Drawing.Point(278, 1084)
        Me.R147P46.MaxLength = 15
        Me.R147P46.Name = "R147P46"
        Me.R147P46.NumberOnly = False
        Me.R147P46.SelectOnEnter = True
        Me.R147P46.Size = New System.Drawing.Size(104, 15)
        Me.R147P46.TabIndex = 160
        Me.R147P46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R147P46.TotalnoBlokirano = False
        Me.R147P46.UseFocusColor = True
        '
        'R347P22
        '
        Me.R347P22.AcceptsEnter = False
        Me.R347P22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P22.Blokirano = False
        Me.R347P22.BojaBlokirano = System.Drawing.Color.White
        Me.R347P22.BojaGreska = System.Drawing.Color.Red
        Me.R347P22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P22.BrojDecimala = 2
        Me.R347P22.FocusColor = System.Drawing.Color.Khaki
        Me.R347P22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P22.Greska = False
        Me.R347P22.Location = New System.Drawing.Point(92, 1188)
        Me.R347P22.MaxLength = 15
        Me.R347P22.Name = "R347P22"
        Me.R347P22.NumberOnly = True
        Me.R347P22.SelectOnEnter = True
        Me.R347P22.Size = New System.Drawing.Size(114, 15)
        Me.R347P22.TabIndex = 430
        Me.R347P22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P22.TotalnoBlokirano = False
        Me.R347P22.UseFocusColor = True
        '
        'R347P17
        '
        Me.R347P17.AcceptsEnter = False
        Me.R347P17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P17.Blokirano = False
        Me.R347P17.BojaBlokirano = System.Drawing.Color.White
        Me.R347P17.BojaGreska = System.Drawing.Color.Red
        Me.R347P17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P17.BrojDecimala = 2
        Me.R347P17.FocusColor = System.Drawing.Color.Khaki
        Me.R347P17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P17.Greska = False
        Me.R347P17.Location = New System.Drawing.Point(92, 1170)
        Me.R347P17.MaxLength = 15
        Me.R347P17.Name = "R347P17"
        Me.R347P17.NumberOnly = True
        Me.R347P17.SelectOnEnter = True
        Me.R347P17.Size = New System.Drawing.Size(114, 15)
        Me.R347P17.TabIndex = 426
        Me.R347P17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P17.TotalnoBlokirano = False
        Me.R347P17.UseFocusColor = True
        '
        'R347P12
        '
        Me.R347P12.AcceptsEnter = False
        Me.R347P12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P12.Blokirano = False
        Me.R347P12.BojaBlokirano = System.Drawing.Color.White
        Me.R347P12.BojaGreska = System.Drawing.Color.Red
        Me.R347P12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P12.BrojDecimala = 2
        Me.R347P12.FocusColor = System.Drawing.Color.Khaki
        Me.R347P12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P12.Greska = False
        Me.R347P12.Location = New System.Drawing.Point(92, 1152)
        Me.R347P12.MaxLength = 15
        Me.R347P12.Name = "R347P12"
        Me.R347P12.NumberOnly = True
        Me.R347P12.SelectOnEnter = True
        Me.R347P12.Size = New System.Drawing.Size(114, 15)
        Me.R347P12.TabIndex = 422
        Me.R347P12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P12.TotalnoBlokirano = False
        Me.R347P12.UseFocusColor = True
        '
        'R347P7
        '
        Me.R347P7.AcceptsEnter = False
        Me.R347P7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P7.Blokirano = False
        Me.R347P7.BojaBlokirano = System.Drawing.Color.White
        Me.R347P7.BojaGreska = System.Drawing.Color.Red
        Me.R347P7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P7.BrojDecimala = 2
        Me.R347P7.FocusColor = System.Drawing.Color.Khaki
        Me.R347P7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P7.Greska = False
        Me.R347P7.Location = New System.Drawing.Point(92, 1134)
        Me.R347P7.MaxLength = 15
        Me.R347P7.Name = "R347P7"
        Me.R347P7.NumberOnly = True
        Me.R347P7.SelectOnEnter = True
        Me.R347P7.Size = New System.Drawing.Size(114, 15)
        Me.R347P7.TabIndex = 418
        Me.R347P7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P7.TotalnoBlokirano = False
        Me.R347P7.UseFocusColor = True
        '
        'R347P2
        '
        Me.R347P2.AcceptsEnter = False
        Me.R347P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P2.Blokirano = False
        Me.R347P2.BojaBlokirano = System.Drawing.Color.White
        Me.R347P2.BojaGreska = System.Drawing.Color.Red
        Me.R347P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P2.BrojDecimala = 2
        Me.R347P2.FocusColor = System.Drawing.Color.Khaki
        Me.R347P2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P2.Greska = False
        Me.R347P2.Location = New System.Drawing.Point(92, 1116)
        Me.R347P2.MaxLength = 15
        Me.R347P2.Name = "R347P2"
        Me.R347P2.NumberOnly = True
        Me.R347P2.SelectOnEnter = True
        Me.R347P2.Size = New System.Drawing.Size(114, 15)
        Me.R347P2.TabIndex = 414
        Me.R347P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P2.TotalnoBlokirano = False
        Me.R347P2.UseFocusColor = True
        '
        'Label181
        '
        Me.Label181.BackColor = System.Drawing.Color.White
        Me.Label181.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label181.Location = New System.Drawing.Point(64, 1280)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(212, 12)
        Me.Label181.TabIndex = 367
        Me.Label181.Text = "Ukupno za tree naimenovanje:"
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label183
        '
        Me.Label183.BackColor = System.Drawing.Color.White
        Me.Label183.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label183.Location = New System.Drawing.Point(278, 1102)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(100, 12)
        Me.Label183.TabIndex = 368
        Me.Label183.Text = "Iznos"
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label184
        '
        Me.Label184.BackColor = System.Drawing.Color.White
        Me.Label184.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label184.Location = New System.Drawing.Point(208, 1102)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(62, 12)
        Me.Label184.TabIndex = 375
        Me.Label184.Text = "Stopa"
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label185
        '
        Me.Label185.BackColor = System.Drawing.Color.White
        Me.Label185.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label185.Location = New System.Drawing.Point(96, 1102)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(110, 12)
        Me.Label185.TabIndex = 372
        Me.Label185.Text = "Osnovica"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label186
        '
        Me.Label186.BackColor = System.Drawing.Color.White
        Me.Label186.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label186.Location = New System.Drawing.Point(58, 1102)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(32, 12)
        Me.Label186.TabIndex = 370
        Me.Label186.Text = "Vrsta"
        Me.Label186.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'R347P23
        '
        Me.R347P23.AcceptsEnter = False
        Me.R347P23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P23.Blokirano = False
        Me.R347P23.BojaBlokirano = System.Drawing.Color.White
        Me.R347P23.BojaGreska = System.Drawing.Color.Red
        Me.R347P23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P23.BrojDecimala = 2
        Me.R347P23.FocusColor = System.Drawing.Color.Khaki
        Me.R347P23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P23.Greska = False
        Me.R347P23.Location = New System.Drawing.Point(208, 1188)
        Me.R347P23.MaxLength = 15
        Me.R347P23.Name = "R347P23"
        Me.R347P23.NumberOnly = True
        Me.R347P23.SelectOnEnter = True
        Me.R347P23.Size = New System.Drawing.Size(62, 15)
        Me.R347P23.TabIndex = 431
        Me.R347P23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P23.TotalnoBlokirano = False
        Me.R347P23.UseFocusColor = True
        '
        'R347P33
        '
        Me.R347P33.AcceptsEnter = False
        Me.R347P33.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P33.Blokirano = False
        Me.R347P33.BojaBlokirano = System.Drawing.Color.White
        Me.R347P33.BojaGreska = System.Drawing.Color.Red
        Me.R347P33.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P33.BrojDecimala = 2
        Me.R347P33.FocusColor = System.Drawing.Color.Khaki
        Me.R347P33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P33.Greska = False
        Me.R347P33.Location = New System.Drawing.Point(208, 1224)
        Me.R347P33.MaxLength = 15
        Me.R347P33.Name = "R347P33"
        Me.R347P33.NumberOnly = True
        Me.R347P33.SelectOnEnter = True
        Me.R347P33.Size = New System.Drawing.Size(62, 15)
        Me.R347P33.TabIndex = 439
        Me.R347P33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P33.TotalnoBlokirano = False
        Me.R347P33.UseFocusColor = True
        '
        'R347P28
        '
        Me.R347P28.AcceptsEnter = False
        Me.R347P28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P28.Blokirano = False
        Me.R347P28.BojaBlokirano = System.Drawing.Color.White
        Me.R347P28.BojaGreska = System.Drawing.Color.Red
        Me.R347P28.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P28.BrojDecimala = 2
        Me.R347P28.FocusColor = System.Drawing.Color.Khaki
        Me.R347P28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P28.Greska = False
        Me.R347P28.Location = New System.Drawing.Point(208, 1206)
        Me.R347P28.MaxLength = 15
        Me.R347P28.Name = "R347P28"
        Me.R347P28.NumberOnly = True
        Me.R347P28.SelectOnEnter = True
        Me.R347P28.Size = New System.Drawing.Size(62, 15)
        Me.R347P28.TabIndex = 435
        Me.R347P28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P28.TotalnoBlokirano = False
        Me.R347P28.UseFocusColor = True
        '
        'R347P9
        '
        Me.R347P9.AcceptsEnter = False
        Me.R347P9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P9.Blokirano = False
        Me.R347P9.BojaBlokirano = System.Drawing.Color.White
        Me.R347P9.BojaGreska = System.Drawing.Color.Red
        Me.R347P9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P9.BrojDecimala = 2
        Me.R347P9.FocusColor = System.Drawing.Color.Khaki
        Me.R347P9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P9.Greska = False
        Me.R347P9.Location = New System.Drawing.Point(272, 1134)
        Me.R347P9.MaxLength = 15
        Me.R347P9.Name = "R347P9"
        Me.R347P9.NumberOnly = True
        Me.R347P9.SelectOnEnter = True
        Me.R347P9.Size = New System.Drawing.Size(110, 15)
        Me.R347P9.TabIndex = 420
        Me.R347P9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P9.TotalnoBlokirano = False
        Me.R347P9.UseFocusColor = True
        '
        'R347P34
        '
        Me.R347P34.AcceptsEnter = False
        Me.R347P34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P34.Blokirano = False
        Me.R347P34.BojaBlokirano = System.Drawing.Color.White
        Me.R347P34.BojaGreska = System.Drawing.Color.Red
        Me.R347P34.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P34.BrojDecimala = 2
        Me.R347P34.FocusColor = System.Drawing.Color.Khaki
        Me.R347P34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P34.Greska = False
        Me.R347P34.Location = New System.Drawing.Point(272, 1224)
        Me.R347P34.MaxLength = 15
        Me.R347P34.Name = "R347P34"
        Me.R347P34.NumberOnly = True
        Me.R347P34.SelectOnEnter = True
        Me.R347P34.Size = New System.Drawing.Size(110, 15)
        Me.R347P34.TabIndex = 440
        Me.R347P34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P34.TotalnoBlokirano = False
        Me.R347P34.UseFocusColor = True
        '
        'R347P29
        '
        Me.R347P29.AcceptsEnter = False
        Me.R347P29.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P29.Blokirano = False
        Me.R347P29.BojaBlokirano = System.Drawing.Color.White
        Me.R347P29.BojaGreska = System.Drawing.Color.Red
        Me.R347P29.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P29.BrojDecimala = 2
        Me.R347P29.FocusColor = System.Drawing.Color.Khaki
        Me.R347P29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P29.Greska = False
        Me.R347P29.Location = New System.Drawing.Point(272, 1206)
        Me.R347P29.MaxLength = 15
        Me.R347P29.Name = "R347P29"
        Me.R347P29.NumberOnly = True
        Me.R347P29.SelectOnEnter = True
        Me.R347P29.Size = New System.Drawing.Size(110, 15)
        Me.R347P29.TabIndex = 436
        Me.R347P29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P29.TotalnoBlokirano = False
        Me.R347P29.UseFocusColor = True
        '
        'R347P39
        '
        Me.R347P39.AcceptsEnter = False
        Me.R347P39.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P39.Blokirano = False
        Me.R347P39.BojaBlokirano = System.Drawing.Color.White
        Me.R347P39.BojaGreska = System.Drawing.Color.Red
        Me.R347P39.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P39.BrojDecimala = 2
        Me.R347P39.FocusColor = System.Drawing.Color.Khaki
        Me.R347P39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P39.Greska = False
        Me.R347P39.Location = New System.Drawing.Point(272, 1242)
        Me.R347P39.MaxLength = 15
        Me.R347P39.Name = "R347P39"
        Me.R347P39.NumberOnly = True
        Me.R347P39.SelectOnEnter = True
        Me.R347P39.Size = New System.Drawing.Size(110, 15)
        Me.R347P39.TabIndex = 444
        Me.R347P39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P39.TotalnoBlokirano = False
        Me.R347P39.UseFocusColor = True
        '
        'R347P14
        '
        Me.R347P14.AcceptsEnter = False
        Me.R347P14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P14.Blokirano = False
        Me.R347P14.BojaBlokirano = System.Drawing.Color.White
        Me.R347P14.BojaGreska = System.Drawing.Color.Red
        Me.R347P14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P14.BrojDecimala = 2
        Me.R347P14.FocusColor = System.Drawing.Color.Khaki
        Me.R347P14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P14.Greska = False
        Me.R347P14.Location = New System.Drawing.Point(272, 1152)
        Me.R347P14.MaxLength = 15
        Me.R347P14.Name = "R347P14"
        Me.R347P14.NumberOnly = True
        Me.R347P14.SelectOnEnter = True
        Me.R347P14.Size = New System.Drawing.Size(110, 15)
        Me.R347P14.TabIndex = 424
        Me.R347P14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P14.TotalnoBlokirano = False
        Me.R347P14.UseFocusColor = True
        '
        'R347P24
        '
        Me.R347P24.AcceptsEnter = False
        Me.R347P24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P24.Blokirano = False
        Me.R347P24.BojaBlokirano = System.Drawing.Color.White
        Me.R347P24.BojaGreska = System.Drawing.Color.Red
        Me.R347P24.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P24.BrojDecimala = 2
        Me.R347P24.FocusColor = System.Drawing.Color.Khaki
        Me.R347P24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P24.Greska = False
        Me.R347P24.Location = New System.Drawing.Point(272, 1188)
        Me.R347P24.MaxLength = 15
        Me.R347P24.Name = "R347P24"
        Me.R347P24.NumberOnly = True
        Me.R347P24.SelectOnEnter = True
        Me.R347P24.Size = New System.Drawing.Size(110, 15)
        Me.R347P24.TabIndex = 432
        Me.R347P24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P24.TotalnoBlokirano = False
        Me.R347P24.UseFocusColor = True
        '
        'R347P19
        '
        Me.R347P19.AcceptsEnter = False
        Me.R347P19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P19.Blokirano = False
        Me.R347P19.BojaBlokirano = System.Drawing.Color.White
        Me.R347P19.BojaGreska = System.Drawing.Color.Red
        Me.R347P19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P19.BrojDecimala = 2
        Me.R347P19.FocusColor = System.Drawing.Color.Khaki
        Me.R347P19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P19.Greska = False
        Me.R347P19.Location = New System.Drawing.Point(272, 1170)
        Me.R347P19.MaxLength = 15
        Me.R347P19.Name = "R347P19"
        Me.R347P19.NumberOnly = True
        Me.R347P19.SelectOnEnter = True
        Me.R347P19.Size = New System.Drawing.Size(110, 15)
        Me.R347P19.TabIndex = 428
        Me.R347P19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P19.TotalnoBlokirano = False
        Me.R347P19.UseFocusColor = True
        '
        'R347P4
        '
        Me.R347P4.AcceptsEnter = False
        Me.R347P4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P4.Blokirano = False
        Me.R347P4.BojaBlokirano = System.Drawing.Color.White
        Me.R347P4.BojaGreska = System.Drawing.Color.Red
        Me.R347P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P4.BrojDecimala = 2
        Me.R347P4.FocusColor = System.Drawing.Color.Khaki
        Me.R347P4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P4.Greska = False
        Me.R347P4.Location = New System.Drawing.Point(272, 1116)
        Me.R347P4.MaxLength = 15
        Me.R347P4.Name = "R347P4"
        Me.R347P4.NumberOnly = True
        Me.R347P4.SelectOnEnter = True
        Me.R347P4.Size = New System.Drawing.Size(110, 15)
        Me.R347P4.TabIndex = 416
        Me.R347P4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P4.TotalnoBlokirano = False
        Me.R347P4.UseFocusColor = True
        '
        'R347P44
        '
        Me.R347P44.AcceptsEnter = False
        Me.R347P44.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P44.Blokirano = False
        Me.R347P44.BojaBlokirano = System.Drawing.Color.White
        Me.R347P44.BojaGreska = System.Drawing.Color.Red
        Me.R347P44.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P44.BrojDecimala = 2
        Me.R347P44.FocusColor = System.Drawing.Color.Khaki
        Me.R347P44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P44.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P44.Greska = False
        Me.R347P44.Location = New System.Drawing.Point(272, 1260)
        Me.R347P44.MaxLength = 15
        Me.R347P44.Name = "R347P44"
        Me.R347P44.NumberOnly = True
        Me.R347P44.SelectOnEnter = True
        Me.R347P44.Size = New System.Drawing.Size(110, 15)
        Me.R347P44.TabIndex = 448
        Me.R347P44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P44.TotalnoBlokirano = False
        Me.R347P44.UseFocusColor = True
        '
        'R347P1
        '
        Me.R347P1.AcceptsEnter = False
        Me.R347P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P1.Blokirano = False
        Me.R347P1.BojaBlokirano = System.Drawing.Color.White
        Me.R347P1.BojaGreska = System.Drawing.Color.Red
        Me.R347P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P1.BrojDecimala = 0
        Me.R347P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R347P1.FocusColor = System.Drawing.Color.Khaki
        Me.R347P1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P1.Greska = False
        Me.R347P1.Location = New System.Drawing.Point(58, 1116)
        Me.R347P1.MaxLength = 2
        Me.R347P1.Name = "R347P1"
        Me.R347P1.NumberOnly = False
        Me.R347P1.SelectOnEnter = True
        Me.R347P1.Size = New System.Drawing.Size(32, 15)
        Me.R347P1.TabIndex = 413
        Me.R347P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R347P1.TotalnoBlokirano = False
        Me.R347P1.UseFocusColor = True
        '
        'R347P6
        '
        Me.R347P6.AcceptsEnter = False
        Me.R347P6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P6.Blokirano = False
        Me.R347P6.BojaBlokirano = System.Drawing.Color.White
        Me.R347P6.BojaGreska = System.Drawing.Color.Red
        Me.R347P6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P6.BrojDecimala = 0
        Me.R347P6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R347P6.FocusColor = System.Drawing.Color.Khaki
        Me.R347P6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P6.Greska = False
        Me.R347P6.Location = New System.Drawing.Point(58, 1134)
        Me.R347P6.MaxLength = 2
        Me.R347P6.Name = "R347P6"
        Me.R347P6.NumberOnly = False
        Me.R347P6.SelectOnEnter = True
        Me.R347P6.Size = New System.Drawing.Size(32, 15)
        Me.R347P6.TabIndex = 417
        Me.R347P6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R347P6.TotalnoBlokirano = False
        Me.R347P6.UseFocusColor = True
        '
        'R347P11
        '
        Me.R347P11.AcceptsEnter = False
        Me.R347P11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P11.Blokirano = False
        Me.R347P11.BojaBlokirano = System.Drawing.Color.White
        Me.R347P11.BojaGreska = System.Drawing.Color.Red
        Me.R347P11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P11.BrojDecimala = 0
        Me.R347P11.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R347P11.FocusColor = System.Drawing.Color.Khaki
        Me.R347P11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P11.Greska = False
        Me.R347P11.Location = New System.Drawing.Point(58, 1152)
        Me.R347P11.MaxLength = 2
        Me.R347P11.Name = "R347P11"
        Me.R347P11.NumberOnly = False
        Me.R347P11.SelectOnEnter = True
        Me.R347P11.Size = New System.Drawing.Size(32, 15)
        Me.R347P11.TabIndex = 421
        Me.R347P11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R347P11.TotalnoBlokirano = False
        Me.R347P11.UseFocusColor = True
        '
        'R347P16
        '
        Me.R347P16.AcceptsEnter = False
        Me.R347P16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P16.Blokirano = False
        Me.R347P16.BojaBlokirano = System.Drawing.Color.White
        Me.R347P16.BojaGreska = System.Drawing.Color.Red
        Me.R347P16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P16.BrojDecimala = 0
        Me.R347P16.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R347P16.FocusColor = System.Drawing.Color.Khaki
        Me.R347P16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P16.Greska = False
        Me.R347P16.Location = New System.Drawing.Point(58, 1170)
        Me.R347P16.MaxLength = 2
        Me.R347P16.Name = "R347P16"
        Me.R347P16.NumberOnly = False
        Me.R347P16.SelectOnEnter = True
        Me.R347P16.Size = New System.Drawing.Size(32, 15)
        Me.R347P16.TabIndex = 425
        Me.R347P16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R347P16.TotalnoBlokirano = False
        Me.R347P16.UseFocusColor = True
        '
        'R347P21
        '
        Me.R347P21.AcceptsEnter = False
        Me.R347P21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P21.Blokirano = False
        Me.R347P21.BojaBlokirano = System.Drawing.Color.White
        Me.R347P21.BojaGreska = System.Drawing.Color.Red
        Me.R347P21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P21.BrojDecimala = 0
        Me.R347P21.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R347P21.FocusColor = System.Drawing.Color.Khaki
        Me.R347P21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P21.Greska = False
        Me.R347P21.Location = New System.Drawing.Point(58, 1188)
        Me.R347P21.MaxLength = 2
        Me.R347P21.Name = "R347P21"
        Me.R347P21.NumberOnly = False
        Me.R347P21.SelectOnEnter = True
        Me.R347P21.Size = New System.Drawing.Size(32, 15)
        Me.R347P21.TabIndex = 429
        Me.R347P21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R347P21.TotalnoBlokirano = False
        Me.R347P21.UseFocusColor = True
        '
        'R347P26
        '
        Me.R347P26.AcceptsEnter = False
        Me.R347P26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P26.Blokirano = False
        Me.R347P26.BojaBlokirano = System.Drawing.Color.White
        Me.R347P26.BojaGreska = System.Drawing.Color.Red
        Me.R347P26.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P26.BrojDecimala = 0
        Me.R347P26.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R347P26.FocusColor = System.Drawing.Color.Khaki
        Me.R347P26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P26.Greska = False
        Me.R347P26.Location = New System.Drawing.Point(58, 1206)
        Me.R347P26.MaxLength = 2
        Me.R347P26.Name = "R347P26"
        Me.R347P26.NumberOnly = False
        Me.R347P26.SelectOnEnter = True
        Me.R347P26.Size = New System.Drawing.Size(32, 15)
        Me.R347P26.TabIndex = 433
        Me.R347P26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R347P26.TotalnoBlokirano = False
        Me.R347P26.UseFocusColor = True
        '
        'R347P31
        '
        Me.R347P31.AcceptsEnter = False
        Me.R347P31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P31.Blokirano = False
        Me.R347P31.BojaBlokirano = System.Drawing.Color.White
        Me.R347P31.BojaGreska = System.Drawing.Color.Red
        Me.R347P31.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P31.BrojDecimala = 0
        Me.R347P31.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R347P31.FocusColor = System.Drawing.Color.Khaki
        Me.R347P31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P31.Greska = False
        Me.R347P31.Location = New System.Drawing.Point(58, 1224)
        Me.R347P31.MaxLength = 2
        Me.R347P31.Name = "R347P31"
        Me.R347P31.NumberOnly = False
        Me.R347P31.SelectOnEnter = True
        Me.R347P31.Size = New System.Drawing.Size(32, 15)
        Me.R347P31.TabIndex = 437
        Me.R347P31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R347P31.TotalnoBlokirano = False
        Me.R347P31.UseFocusColor = True
        '
        'R347P36
        '
        Me.R347P36.AcceptsEnter = False
        Me.R347P36.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P36.Blokirano = False
        Me.R347P36.BojaBlokirano = System.Drawing.Color.White
        Me.R347P36.BojaGreska = System.Drawing.Color.Red
        Me.R347P36.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P36.BrojDecimala = 0
        Me.R347P36.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R347P36.FocusColor = System.Drawing.Color.Khaki
        Me.R347P36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P36.Greska = False
        Me.R347P36.Location = New System.Drawing.Point(58, 1242)
        Me.R347P36.MaxLength = 2
        Me.R347P36.Name = "R347P36"
        Me.R347P36.NumberOnly = False
        Me.R347P36.SelectOnEnter = True
        Me.R347P36.Size = New System.Drawing.Size(32, 15)
        Me.R347P36.TabIndex = 441
        Me.R347P36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R347P36.TotalnoBlokirano = False
        Me.R347P36.UseFocusColor = True
        '
        'R347P41
        '
        Me.R347P41.AcceptsEnter = False
        Me.R347P41.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P41.Blokirano = False
        Me.R347P41.BojaBlokirano = System.Drawing.Color.White
        Me.R347P41.BojaGreska = System.Drawing.Color.Red
        Me.R347P41.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P41.BrojDecimala = 0
        Me.R347P41.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R347P41.FocusColor = System.Drawing.Color.Khaki
        Me.R347P41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P41.Greska = False
        Me.R347P41.Location = New System.Drawing.Point(58, 1260)
        Me.R347P41.MaxLength = 2
        Me.R347P41.Name = "R347P41"
        Me.R347P41.NumberOnly = False
        Me.R347P41.SelectOnEnter = True
        Me.R347P41.Size = New System.Drawing.Size(32, 15)
        Me.R347P41.TabIndex = 445
        Me.R347P41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R347P41.TotalnoBlokirano = False
        Me.R347P41.UseFocusColor = True
        '
        'R347P46
        '
        Me.R347P46.AcceptsEnter = False
        Me.R347P46.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P46.Blokirano = False
        Me.R347P46.BojaBlokirano = System.Drawing.Color.White
        Me.R347P46.BojaGreska = System.Drawing.Color.Red
        Me.R347P46.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P46.BrojDecimala = 0
        Me.R347P46.FocusColor = System.Drawing.Color.Khaki
        Me.R347P46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P46.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P46.Greska = False
        Me.R347P46.Location = New System.Drawing.Point(278, 1278)
        Me.R347P46.MaxLength = 15
        Me.R347P46.Name = "R347P46"
        Me.R347P46.NumberOnly = False
        Me.R347P46.SelectOnEnter = True
        Me.R347P46.Size = New System.Drawing.Size(104, 15)
        Me.R347P46.TabIndex = 449
        Me.R347P46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R347P46.TotalnoBlokirano = False
        Me.R347P46.UseFocusColor = True
        '
        'R347P13
        '
        Me.R347P13.AcceptsEnter = False
        Me.R347P13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P13.Blokirano = False
        Me.R347P13.BojaBlokirano = System.Drawing.Color.White
        Me.R347P13.BojaGreska = System.Drawing.Color.Red
        Me.R347P13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P13.BrojDecimala = 2

    End Sub
End Class
