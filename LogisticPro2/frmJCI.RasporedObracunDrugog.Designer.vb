Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Me.R147P5.UseFocusColor = True
        Me.R147P45.AcceptsEnter = False
        Me.R147P45.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R147P45.Blokirano = False
        Me.R147P45.BojaBlokirano = System.Drawing.Color.White
        Me.R147P45.BojaGreska = System.Drawing.Color.Red
        Me.R147P45.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R147P45.BrojDecimala = 0
        Me.R147P45.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R147P45.FocusColor = System.Drawing.Color.Khaki
        Me.R147P45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R147P45.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R147P45.Greska = False
        Me.R147P45.Location = New System.Drawing.Point(384, 1064)
        Me.R147P45.MaxLength = 1
        Me.R147P45.Name = "R147P45"
        Me.R147P45.NumberOnly = False
        Me.R147P45.SelectOnEnter = True
        Me.R147P45.Size = New System.Drawing.Size(20, 15)
        Me.R147P45.TabIndex = 159
        Me.R147P45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R147P45.TotalnoBlokirano = False
        Me.R147P45.UseFocusColor = True
        '
        'Label182
        '
        Me.Label182.BackColor = System.Drawing.Color.White
        Me.Label182.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label182.Location = New System.Drawing.Point(386, 1102)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(18, 12)
        Me.Label182.TabIndex = 538
        Me.Label182.Text = "NP"
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'R347P10
        '
        Me.R347P10.AcceptsEnter = False
        Me.R347P10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P10.Blokirano = False
        Me.R347P10.BojaBlokirano = System.Drawing.Color.White
        Me.R347P10.BojaGreska = System.Drawing.Color.Red
        Me.R347P10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P10.BrojDecimala = 0
        Me.R347P10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R347P10.FocusColor = System.Drawing.Color.Khaki
        Me.R347P10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P10.Greska = False
        Me.R347P10.Location = New System.Drawing.Point(384, 1134)
        Me.R347P10.MaxLength = 1
        Me.R347P10.Name = "R347P10"
        Me.R347P10.NumberOnly = False
        Me.R347P10.SelectOnEnter = True
        Me.R347P10.Size = New System.Drawing.Size(20, 15)
        Me.R347P10.TabIndex = 550
        Me.R347P10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R347P10.TotalnoBlokirano = False
        Me.R347P10.UseFocusColor = True
        '
        'R347P35
        '
        Me.R347P35.AcceptsEnter = False
        Me.R347P35.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P35.Blokirano = False
        Me.R347P35.BojaBlokirano = System.Drawing.Color.White
        Me.R347P35.BojaGreska = System.Drawing.Color.Red
        Me.R347P35.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P35.BrojDecimala = 0
        Me.R347P35.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R347P35.FocusColor = System.Drawing.Color.Khaki
        Me.R347P35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P35.Greska = False
        Me.R347P35.Location = New System.Drawing.Point(384, 1224)
        Me.R347P35.MaxLength = 1
        Me.R347P35.Name = "R347P35"
        Me.R347P35.NumberOnly = False
        Me.R347P35.SelectOnEnter = True
        Me.R347P35.Size = New System.Drawing.Size(20, 15)
        Me.R347P35.TabIndex = 555
        Me.R347P35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R347P35.TotalnoBlokirano = False
        Me.R347P35.UseFocusColor = True
        '
        'R347P30
        '
        Me.R347P30.AcceptsEnter = False
        Me.R347P30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P30.Blokirano = False
        Me.R347P30.BojaBlokirano = System.Drawing.Color.White
        Me.R347P30.BojaGreska = System.Drawing.Color.Red
        Me.R347P30.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P30.BrojDecimala = 0
        Me.R347P30.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R347P30.FocusColor = System.Drawing.Color.Khaki
        Me.R347P30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P30.Greska = False
        Me.R347P30.Location = New System.Drawing.Point(384, 1206)
        Me.R347P30.MaxLength = 1
        Me.R347P30.Name = "R347P30"
        Me.R347P30.NumberOnly = False
        Me.R347P30.SelectOnEnter = True
        Me.R347P30.Size = New System.Drawing.Size(20, 15)
        Me.R347P30.TabIndex = 554
        Me.R347P30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R347P30.TotalnoBlokirano = False
        Me.R347P30.UseFocusColor = True
        '
        'R347P40
        '
        Me.R347P40.AcceptsEnter = False
        Me.R347P40.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P40.Blokirano = False
        Me.R347P40.BojaBlokirano = System.Drawing.Color.White
        Me.R347P40.BojaGreska = System.Drawing.Color.Red
        Me.R347P40.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P40.BrojDecimala = 0
        Me.R347P40.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R347P40.FocusColor = System.Drawing.Color.Khaki
        Me.R347P40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P40.Greska = False
        Me.R347P40.Location = New System.Drawing.Point(384, 1242)
        Me.R347P40.MaxLength = 1
        Me.R347P40.Name = "R347P40"
        Me.R347P40.NumberOnly = False
        Me.R347P40.SelectOnEnter = True
        Me.R347P40.Size = New System.Drawing.Size(20, 15)
        Me.R347P40.TabIndex = 556
        Me.R347P40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R347P40.TotalnoBlokirano = False
        Me.R347P40.UseFocusColor = True
        '
        'R347P15
        '
        Me.R347P15.AcceptsEnter = False
        Me.R347P15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P15.Blokirano = False
        Me.R347P15.BojaBlokirano = System.Drawing.Color.White
        Me.R347P15.BojaGreska = System.Drawing.Color.Red
        Me.R347P15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P15.BrojDecimala = 0
        Me.R347P15.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R347P15.FocusColor = System.Drawing.Color.Khaki
        Me.R347P15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P15.Greska = False
        Me.R347P15.Location = New System.Drawing.Point(384, 1152)
        Me.R347P15.MaxLength = 1
        Me.R347P15.Name = "R347P15"
        Me.R347P15.NumberOnly = False
        Me.R347P15.SelectOnEnter = True
        Me.R347P15.Size = New System.Drawing.Size(20, 15)
        Me.R347P15.TabIndex = 551
        Me.R347P15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R347P15.TotalnoBlokirano = False
        Me.R347P15.UseFocusColor = True
        '
        'R347P25
        '
        Me.R347P25.AcceptsEnter = False
        Me.R347P25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P25.Blokirano = False
        Me.R347P25.BojaBlokirano = System.Drawing.Color.White
        Me.R347P25.BojaGreska = System.Drawing.Color.Red
        Me.R347P25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P25.BrojDecimala = 0
        Me.R347P25.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R347P25.FocusColor = System.Drawing.Color.Khaki
        Me.R347P25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P25.Greska = False
        Me.R347P25.Location = New System.Drawing.Point(384, 1188)
        Me.R347P25.MaxLength = 1
        Me.R347P25.Name = "R347P25"
        Me.R347P25.NumberOnly = False
        Me.R347P25.SelectOnEnter = True
        Me.R347P25.Size = New System.Drawing.Size(20, 15)
        Me.R347P25.TabIndex = 553
        Me.R347P25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R347P25.TotalnoBlokirano = False
        Me.R347P25.UseFocusColor = True
        '
        'R347P20
        '
        Me.R347P20.AcceptsEnter = False
        Me.R347P20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P20.Blokirano = False
        Me.R347P20.BojaBlokirano = System.Drawing.Color.White
        Me.R347P20.BojaGreska = System.Drawing.Color.Red
        Me.R347P20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P20.BrojDecimala = 0
        Me.R347P20.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R347P20.FocusColor = System.Drawing.Color.Khaki
        Me.R347P20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P20.Greska = False
        Me.R347P20.Location = New System.Drawing.Point(384, 1170)
        Me.R347P20.MaxLength = 1
        Me.R347P20.Name = "R347P20"
        Me.R347P20.NumberOnly = False
        Me.R347P20.SelectOnEnter = True
        Me.R347P20.Size = New System.Drawing.Size(20, 15)
        Me.R347P20.TabIndex = 552
        Me.R347P20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R347P20.TotalnoBlokirano = False
        Me.R347P20.UseFocusColor = True
        '
        'R347P5
        '
        Me.R347P5.AcceptsEnter = False
        Me.R347P5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P5.Blokirano = False
        Me.R347P5.BojaBlokirano = System.Drawing.Color.White
        Me.R347P5.BojaGreska = System.Drawing.Color.Red
        Me.R347P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P5.BrojDecimala = 0
        Me.R347P5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R347P5.FocusColor = System.Drawing.Color.Khaki
        Me.R347P5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P5.Greska = False
        Me.R347P5.Location = New System.Drawing.Point(384, 1116)
        Me.R347P5.MaxLength = 1
        Me.R347P5.Name = "R347P5"
        Me.R347P5.NumberOnly = False
        Me.R347P5.SelectOnEnter = True
        Me.R347P5.Size = New System.Drawing.Size(20, 15)
        Me.R347P5.TabIndex = 549
        Me.R347P5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R347P5.TotalnoBlokirano = False
        Me.R347P5.UseFocusColor = True
        '
        'R347P45
        '
        Me.R347P45.AcceptsEnter = False
        Me.R347P45.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R347P45.Blokirano = False
        Me.R347P45.BojaBlokirano = System.Drawing.Color.White
        Me.R347P45.BojaGreska = System.Drawing.Color.Red
        Me.R347P45.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R347P45.BrojDecimala = 0
        Me.R347P45.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R347P45.FocusColor = System.Drawing.Color.Khaki
        Me.R347P45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R347P45.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R347P45.Greska = False
        Me.R347P45.Location = New System.Drawing.Point(384, 1260)
        Me.R347P45.MaxLength = 1
        Me.R347P45.Name = "R347P45"
        Me.R347P45.NumberOnly = False
        Me.R347P45.SelectOnEnter = True
        Me.R347P45.Size = New System.Drawing.Size(20, 15)
        Me.R347P45.TabIndex = 557
        Me.R347P45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R347P45.TotalnoBlokirano = False
        Me.R347P45.UseFocusColor = True
        '
        'BRCP1
        '
        Me.BRCP1.AcceptsEnter = False
        Me.BRCP1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BRCP1.Blokirano = False
        Me.BRCP1.BojaBlokirano = System.Drawing.Color.White
        Me.BRCP1.BojaGreska = System.Drawing.Color.Red
        Me.BRCP1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BRCP1.BrojDecimala = 0
        Me.BRCP1.FocusColor = System.Drawing.Color.Khaki
        Me.BRCP1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BRCP1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BRCP1.Greska = False
        Me.BRCP1.Location = New System.Drawing.Point(570, 1168)
        Me.BRCP1.MaxLength = 20
        Me.BRCP1.Name = "BRCP1"
        Me.BRCP1.NumberOnly = False
        Me.BRCP1.SelectOnEnter = True
        Me.BRCP1.Size = New System.Drawing.Size(190, 18)
        Me.BRCP1.TabIndex = 535
        Me.BRCP1.TotalnoBlokirano = False
        Me.BRCP1.UseFocusColor = True
        '
        'BRCP3
        '
        Me.BRCP3.AcceptsEnter = False
        Me.BRCP3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BRCP3.Blokirano = False
        Me.BRCP3.BojaBlokirano = System.Drawing.Color.White
        Me.BRCP3.BojaGreska = System.Drawing.Color.Red
        Me.BRCP3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BRCP3.BrojDecimala = 0
        Me.BRCP3.FocusColor = System.Drawing.Color.Khaki
        Me.BRCP3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BRCP3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BRCP3.Greska = False
        Me.BRCP3.Location = New System.Drawing.Point(570, 1212)
        Me.BRCP3.MaxLength = 30
        Me.BRCP3.Name = "BRCP3"
        Me.BRCP3.NumberOnly = False
        Me.BRCP3.SelectOnEnter = True
        Me.BRCP3.Size = New System.Drawing.Size(190, 18)
        Me.BRCP3.TabIndex = 537
        Me.BRCP3.TotalnoBlokirano = False
        Me.BRCP3.UseFocusColor = True
        '
        'Label189
        '
        Me.Label189.BackColor = System.Drawing.Color.White
        Me.Label189.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label189.Location = New System.Drawing.Point(572, 1154)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(146, 12)
        Me.Label189.TabIndex = 460
        Me.Label189.Text = "C POLAZNA CARINARNICA"
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BRCP2
        '
        Me.BRCP2.AcceptsEnter = False
        Me.BRCP2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BRCP2.Blokirano = False
        Me.BRCP2.BojaBlokirano = System.Drawing.Color.White
        Me.BRCP2.BojaGreska = System.Drawing.Color.Red
        Me.BRCP2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BRCP2.BrojDecimala = 0
        Me.BRCP2.FocusColor = System.Drawing.Color.Khaki
        Me.BRCP2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BRCP2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BRCP2.Greska = False
        Me.BRCP2.Location = New System.Drawing.Point(570, 1190)
        Me.BRCP2.MaxLength = 5
        Me.BRCP2.Name = "BRCP2"
        Me.BRCP2.NumberOnly = False
        Me.BRCP2.SelectOnEnter = True
        Me.BRCP2.Size = New System.Drawing.Size(190, 18)
        Me.BRCP2.TabIndex = 536
        Me.BRCP2.TotalnoBlokirano = False
        Me.BRCP2.UseFocusColor = True
        '
        'R247P27
        '
        Me.R247P27.AcceptsEnter = False
        Me.R247P27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P27.Blokirano = False
        Me.R247P27.BojaBlokirano = System.Drawing.Color.White
        Me.R247P27.BojaGreska = System.Drawing.Color.Red
        Me.R247P27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P27.BrojDecimala = 2
        Me.R247P27.FocusColor = System.Drawing.Color.Khaki
        Me.R247P27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P27.Greska = False
        Me.R247P27.Location = New System.Drawing.Point(450, 1010)
        Me.R247P27.MaxLength = 15
        Me.R247P27.Name = "R247P27"
        Me.R247P27.NumberOnly = True
        Me.R247P27.SelectOnEnter = True
        Me.R247P27.Size = New System.Drawing.Size(114, 15)
        Me.R247P27.TabIndex = 187
        Me.R247P27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R247P27.TotalnoBlokirano = False
        Me.R247P27.UseFocusColor = True
        '
        'R247P32
        '
        Me.R247P32.AcceptsEnter = False
        Me.R247P32.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P32.Blokirano = False
        Me.R247P32.BojaBlokirano = System.Drawing.Color.White
        Me.R247P32.BojaGreska = System.Drawing.Color.Red
        Me.R247P32.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P32.BrojDecimala = 2
        Me.R247P32.FocusColor = System.Drawing.Color.Khaki
        Me.R247P32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P32.Greska = False
        Me.R247P32.Location = New System.Drawing.Point(450, 1028)
        Me.R247P32.MaxLength = 15
        Me.R247P32.Name = "R247P32"
        Me.R247P32.NumberOnly = True
        Me.R247P32.SelectOnEnter = True
        Me.R247P32.Size = New System.Drawing.Size(114, 15)
        Me.R247P32.TabIndex = 192
        Me.R247P32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R247P32.TotalnoBlokirano = False
        Me.R247P32.UseFocusColor = True
        '
        'R247P37
        '
        Me.R247P37.AcceptsEnter = False
        Me.R247P37.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P37.Blokirano = False
        Me.R247P37.BojaBlokirano = System.Drawing.Color.White
        Me.R247P37.BojaGreska = System.Drawing.Color.Red
        Me.R247P37.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P37.BrojDecimala = 2
        Me.R247P37.FocusColor = System.Drawing.Color.Khaki
        Me.R247P37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P37.Greska = False
        Me.R247P37.Location = New System.Drawing.Point(450, 1046)
        Me.R247P37.MaxLength = 15
        Me.R247P37.Name = "R247P37"
        Me.R247P37.NumberOnly = True
        Me.R247P37.SelectOnEnter = True
        Me.R247P37.Size = New System.Drawing.Size(114, 15)
        Me.R247P37.TabIndex = 197
        Me.R247P37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R247P37.TotalnoBlokirano = False
        Me.R247P37.UseFocusColor = True
        '
        'R247P42
        '
        Me.R247P42.AcceptsEnter = False
        Me.R247P42.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P42.Blokirano = False
        Me.R247P42.BojaBlokirano = System.Drawing.Color.White
        Me.R247P42.BojaGreska = System.Drawing.Color.Red
        Me.R247P42.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P42.BrojDecimala = 2
        Me.R247P42.FocusColor = System.Drawing.Color.Khaki
        Me.R247P42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P42.Greska = False
        Me.R247P42.Location = New System.Drawing.Point(450, 1064)
        Me.R247P42.MaxLength = 15
        Me.R247P42.Name = "R247P42"
        Me.R247P42.NumberOnly = True
        Me.R247P42.SelectOnEnter = True
        Me.R247P42.Size = New System.Drawing.Size(114, 15)
        Me.R247P42.TabIndex = 202
        Me.R247P42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R247P42.TotalnoBlokirano = False
        Me.R247P42.UseFocusColor = True
        '
        'R247P43
        '
        Me.R247P43.AcceptsEnter = False
        Me.R247P43.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P43.Blokirano = False
        Me.R247P43.BojaBlokirano = System.Drawing.Color.White
        Me.R247P43.BojaGreska = System.Drawing.Color.Red
        Me.R247P43.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P43.BrojDecimala = 2
        Me.R247P43.FocusColor = System.Drawing.Color.Khaki
        Me.R247P43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P43.Greska = False
        Me.R247P43.Location = New System.Drawing.Point(566, 1064)
        Me.R247P43.MaxLength = 15
        Me.R247P43.Name = "R247P43"
        Me.R247P43.NumberOnly = True
        Me.R247P43.SelectOnEnter = True
        Me.R247P43.Size = New System.Drawing.Size(62, 15)
        Me.R247P43.TabIndex = 203
        Me.R247P43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R247P43.TotalnoBlokirano = False
        Me.R247P43.UseFocusColor = True
        '
        'R247P18
        '
        Me.R247P18.AcceptsEnter = False
        Me.R247P18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P18.Blokirano = False
        Me.R247P18.BojaBlokirano = System.Drawing.Color.White
        Me.R247P18.BojaGreska = System.Drawing.Color.Red
        Me.R247P18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P18.BrojDecimala = 2
        Me.R247P18.FocusColor = System.Drawing.Color.Khaki
        Me.R247P18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P18.Greska = False
        Me.R247P18.Location = New System.Drawing.Point(566, 974)
        Me.R247P18.MaxLength = 15
        Me.R247P18.Name = "R247P18"
        Me.R247P18.NumberOnly = True
        Me.R247P18.SelectOnEnter = True
        Me.R247P18.Size = New System.Drawing.Size(62, 15)
        Me.R247P18.TabIndex = 178
        Me.R247P18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R247P18.TotalnoBlokirano = False
        Me.R247P18.UseFocusColor = True
        '
        'R247P3
        '
        Me.R247P3.AcceptsEnter = False
        Me.R247P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P3.Blokirano = False
        Me.R247P3.BojaBlokirano = System.Drawing.Color.White
        Me.R247P3.BojaGreska = System.Drawing.Color.Red
        Me.R247P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P3.BrojDecimala = 2
        Me.R247P3.FocusColor = System.Drawing.Color.Khaki
        Me.R247P3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P3.Greska = False
        Me.R247P3.Location = New System.Drawing.Point(566, 920)
        Me.R247P3.MaxLength = 15
        Me.R247P3.Name = "R247P3"
        Me.R247P3.NumberOnly = True
        Me.R247P3.SelectOnEnter = True
        Me.R247P3.Size = New System.Drawing.Size(62, 15)
        Me.R247P3.TabIndex = 163
        Me.R247P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R247P3.TotalnoBlokirano = False
        Me.R247P3.UseFocusColor = True
        '
        'R247P38
        '
        Me.R247P38.AcceptsEnter = False
        Me.R247P38.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P38.Blokirano = False
        Me.R247P38.BojaBlokirano = System.Drawing.Color.White
        Me.R247P38.BojaGreska = System.Drawing.Color.Red
        Me.R247P38.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P38.BrojDecimala = 2
        Me.R247P38.FocusColor = System.Drawing.Color.Khaki
        Me.R247P38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P38.Greska = False
        Me.R247P38.Location = New System.Drawing.Point(566, 1046)
        Me.R247P38.MaxLength = 15
        Me.R247P38.Name = "R247P38"
        Me.R247P38.NumberOnly = True
        Me.R247P38.SelectOnEnter = True
        Me.R247P38.Size = New System.Drawing.Size(62, 15)
        Me.R247P38.TabIndex = 198
        Me.R247P38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R247P38.TotalnoBlokirano = False
        Me.R247P38.UseFocusColor = True
        '
        'R247P13
        '
        Me.R247P13.AcceptsEnter = False
        Me.R247P13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P13.Blokirano = False
        Me.R247P13.BojaBlokirano = System.Drawing.Color.White
        Me.R247P13.BojaGreska = System.Drawing.Color.Red
        Me.R247P13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P13.BrojDecimala = 2
        Me.R247P13.FocusColor = System.Drawing.Color.Khaki
        Me.R247P13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P13.Greska = False
        Me.R247P13.Location = New System.Drawing.Point(566, 956)
        Me.R247P13.MaxLength = 15
        Me.R247P13.Name = "R247P13"
        Me.R247P13.NumberOnly = True
        Me.R247P13.SelectOnEnter = True
        Me.R247P13.Size = New System.Drawing.Size(62, 15)
        Me.R247P13.TabIndex = 173
        Me.R247P13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R247P13.TotalnoBlokirano = False
        Me.R247P13.UseFocusColor = True
        '
        'R247P46
        '
        Me.R247P46.AcceptsEnter = False
        Me.R247P46.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P46.Blokirano = False
        Me.R247P46.BojaBlokirano = System.Drawing.Color.White
        Me.R247P46.BojaGreska = System.Drawing.Color.Red
        Me.R247P46.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P46.BrojDecimala = 0
        Me.R247P46.FocusColor = System.Drawing.Color.Khaki
        Me.R247P46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P46.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P46.Greska = False
        Me.R247P46.Location = New System.Drawing.Point(634, 1084)
        Me.R247P46.MaxLength = 15
        Me.R247P46.Name = "R247P46"
        Me.R247P46.NumberOnly = False
        Me.R247P46.SelectOnEnter = True
        Me.R247P46.Size = New System.Drawing.Size(104, 15)
        Me.R247P46.TabIndex = 206
        Me.R247P46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R247P46.TotalnoBlokirano = False
        Me.R247P46.UseFocusColor = True
        '
        'R247P45
        '
        Me.R247P45.AcceptsEnter = False
        Me.R247P45.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P45.Blokirano = False
        Me.R247P45.BojaBlokirano = System.Drawing.Color.White
        Me.R247P45.BojaGreska = System.Drawing.Color.Red
        Me.R247P45.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P45.BrojDecimala = 0
        Me.R247P45.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R247P45.FocusColor = System.Drawing.Color.Khaki
        Me.R247P45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P45.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P45.Greska = False
        Me.R247P45.Location = New System.Drawing.Point(740, 1064)
        Me.R247P45.MaxLength = 1
        Me.R247P45.Name = "R247P45"
        Me.R247P45.NumberOnly = False
        Me.R247P45.SelectOnEnter = True
        Me.R247P45.Size = New System.Drawing.Size(20, 15)
        Me.R247P45.TabIndex = 205
        Me.R247P45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R247P45.TotalnoBlokirano = False
        Me.R247P45.UseFocusColor = True
        '
        'R247P5
        '
        Me.R247P5.AcceptsEnter = False
        Me.R247P5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P5.Blokirano = False
        Me.R247P5.BojaBlokirano = System.Drawing.Color.White
        Me.R247P5.BojaGreska = System.Drawing.Color.Red
        Me.R247P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P5.BrojDecimala = 0
        Me.R247P5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R247P5.FocusColor = System.Drawing.Color.Khaki
        Me.R247P5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P5.Greska = False
        Me.R247P5.Location = New System.Drawing.Point(740, 920)
        Me.R247P5.MaxLength = 1
        Me.R247P5.Name = "R247P5"
        Me.R247P5.NumberOnly = False
        Me.R247P5.SelectOnEnter = True
        Me.R247P5.Size = New System.Drawing.Size(20, 15)
        Me.R247P5.TabIndex = 165
        Me.R247P5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R247P5.TotalnoBlokirano = False
        Me.R247P5.UseFocusColor = True
        '
        'R247P20
        '
        Me.R247P20.AcceptsEnter = False
        Me.R247P20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P20.Blokirano = False
        Me.R247P20.BojaBlokirano = System.Drawing.Color.White
        Me.R247P20.BojaGreska = System.Drawing.Color.Red
        Me.R247P20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P20.BrojDecimala = 0
        Me.R247P20.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R247P20.FocusColor = System.Drawing.Color.Khaki
        Me.R247P20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P20.Greska = False
        Me.R247P20.Location = New System.Drawing.Point(740, 974)
        Me.R247P20.MaxLength = 1
        Me.R247P20.Name = "R247P20"
        Me.R247P20.NumberOnly = False
        Me.R247P20.SelectOnEnter = True
        Me.R247P20.Size = New System.Drawing.Size(20, 15)
        Me.R247P20.TabIndex = 180
        Me.R247P20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R247P20.TotalnoBlokirano = False
        Me.R247P20.UseFocusColor = True
        '
        'R247P25
        '
        Me.R247P25.AcceptsEnter = False
        Me.R247P25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P25.Blokirano = False
        Me.R247P25.BojaBlokirano = System.Drawing.Color.White
        Me.R247P25.BojaGreska = System.Drawing.Color.Red
        Me.R247P25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P25.BrojDecimala = 0
        Me.R247P25.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R247P25.FocusColor = System.Drawing.Color.Khaki
        Me.R247P25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P25.Greska = False
        Me.R247P25.Location = New System.Drawing.Point(740, 992)
        Me.R247P25.MaxLength = 1
        Me.R247P25.Name = "R247P25"
        Me.R247P25.NumberOnly = False
        Me.R247P25.SelectOnEnter = True
        Me.R247P25.Size = New System.Drawing.Size(20, 15)
        Me.R247P25.TabIndex = 185
        Me.R247P25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R247P25.TotalnoBlokirano = False
        Me.R247P25.UseFocusColor = True
        '
        'R247P15
        '
        Me.R247P15.AcceptsEnter = False
        Me.R247P15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P15.Blokirano = False
        Me.R247P15.BojaBlokirano = System.Drawing.Color.White
        Me.R247P15.BojaGreska = System.Drawing.Color.Red
        Me.R247P15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P15.BrojDecimala = 0
        Me.R247P15.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R247P15.FocusColor = System.Drawing.Color.Khaki
        Me.R247P15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P15.Greska = False
        Me.R247P15.Location = New System.Drawing.Point(740, 956)
        Me.R247P15.MaxLength = 1
        Me.R247P15.Name = "R247P15"
        Me.R247P15.NumberOnly = False
        Me.R247P15.SelectOnEnter = True
        Me.R247P15.Size = New System.Drawing.Size(20, 15)
        Me.R247P15.TabIndex = 175
        Me.R247P15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R247P15.TotalnoBlokirano = False
        Me.R247P15.UseFocusColor = True
        '
        'R247P40
        '
        Me.R247P40.AcceptsEnter = False
        Me.R247P40.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P40.Blokirano = False
        Me.R247P40.BojaBlokirano = System.Drawing.Color.White
        Me.R247P40.BojaGreska = System.Drawing.Color.Red
        Me.R247P40.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P40.BrojDecimala = 0
        Me.R247P40.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R247P40.FocusColor = System.Drawing.Color.Khaki
        Me.R247P40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P40.Greska = False
        Me.R247P40.Location = New System.Drawing.Point(740, 1046)
        Me.R247P40.MaxLength = 1
        Me.R247P40.Name = "R247P40"
        Me.R247P40.NumberOnly = False
        Me.R247P40.SelectOnEnter = True
        Me.R247P40.Size = New System.Drawing.Size(20, 15)
        Me.R247P40.TabIndex = 200
        Me.R247P40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R247P40.TotalnoBlokirano = False
        Me.R247P40.UseFocusColor = True
        '
        'R247P30
        '
        Me.R247P30.AcceptsEnter = False
        Me.R247P30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P30.Blokirano = False
        Me.R247P30.BojaBlokirano = System.Drawing.Color.White
        Me.R247P30.BojaGreska = System.Drawing.Color.Red
        Me.R247P30.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P30.BrojDecimala = 0
        Me.R247P30.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R247P30.FocusColor = System.Drawing.Color.Khaki
        Me.R247P30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P30.Greska = False
        Me.R247P30.Location = New System.Drawing.Point(740, 1010)
        Me.R247P30.MaxLength = 1
        Me.R247P30.Name = "R247P30"
        Me.R247P30.NumberOnly = False
        Me.R247P30.SelectOnEnter = True
        Me.R247P30.Size = New System.Drawing.Size(20, 15)
        Me.R247P30.TabIndex = 190
        Me.R247P30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R247P30.TotalnoBlokirano = False
        Me.R247P30.UseFocusColor = True
        '
        'R247P35
        '
        Me.R247P35.AcceptsEnter = False
        Me.R247P35.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P35.Blokirano = False
        Me.R247P35.BojaBlokirano = System.Drawing.Color.White
        Me.R247P35.BojaGreska = System.Drawing.Color.Red
        Me.R247P35.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P35.BrojDecimala = 0
        Me.R247P35.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R247P35.FocusColor = System.Drawing.Color.Khaki
        Me.R247P35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P35.Greska = False
        Me.R247P35.Location = New System.Drawing.Point(740, 1028)
        Me.R247P35.MaxLength = 1
        Me.R247P35.Name = "R247P35"
        Me.R247P35.NumberOnly = False
        Me.R247P35.SelectOnEnter = True
        Me.R247P35.Size = New System.Drawing.Size(20, 15)
        Me.R247P35.TabIndex = 195
        Me.R247P35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R247P35.TotalnoBlokirano = False
        Me.R247P35.UseFocusColor = True
        '
        'R247P10
        '
        Me.R247P10.AcceptsEnter = False
        Me.R247P10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P10.Blokirano = False
        Me.R247P10.BojaBlokirano = System.Drawing.Color.White
        Me.R247P10.BojaGreska = System.Drawing.Color.Red
        Me.R247P10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P10.BrojDecimala = 0
        Me.R247P10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R247P10.FocusColor = System.Drawing.Color.Khaki
        Me.R247P10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P10.Greska = False
        Me.R247P10.Location = New System.Drawing.Point(740, 938)
        Me.R247P10.MaxLength = 1
        Me.R247P10.Name = "R247P10"
        Me.R247P10.NumberOnly = False
        Me.R247P10.SelectOnEnter = True
        Me.R247P10.Size = New System.Drawing.Size(20, 15)
        Me.R247P10.TabIndex = 170
        Me.R247P10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R247P10.TotalnoBlokirano = False
        Me.R247P10.UseFocusColor = True
        '
        'R247P41
        '
        Me.R247P41.AcceptsEnter = False
        Me.R247P41.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P41.Blokirano = False
        Me.R247P41.BojaBlokirano = System.Drawing.Color.White
        Me.R247P41.BojaGreska = System.Drawing.Color.Red
        Me.R247P41.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P41.BrojDecimala = 0
        Me.R247P41.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R247P41.FocusColor = System.Drawing.Color.Khaki
        Me.R247P41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P41.Greska = False
        Me.R247P41.Location = New System.Drawing.Point(406, 1064)
        Me.R247P41.MaxLength = 2
        Me.R247P41.Name = "R247P41"
        Me.R247P41.NumberOnly = False
        Me.R247P41.SelectOnEnter = True
        Me.R247P41.Size = New System.Drawing.Size(42, 15)
        Me.R247P41.TabIndex = 201
        Me.R247P41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R247P41.TotalnoBlokirano = False
        Me.R247P41.UseFocusColor = True
        '
        'R247P36
        '
        Me.R247P36.AcceptsEnter = False
        Me.R247P36.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P36.Blokirano = False
        Me.R247P36.BojaBlokirano = System.Drawing.Color.White
        Me.R247P36.BojaGreska = System.Drawing.Color.Red
        Me.R247P36.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P36.BrojDecimala = 0
        Me.R247P36.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R247P36.FocusColor = System.Drawing.Color.Khaki
        Me.R247P36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P36.Greska = False
        Me.R247P36.Location = New System.Drawing.Point(406, 1046)
        Me.R247P36.MaxLength = 2
        Me.R247P36.Name = "R247P36"
        Me.R247P36.NumberOnly = False
        Me.R247P36.SelectOnEnter = True
        Me.R247P36.Size = New System.Drawing.Size(42, 15)
        Me.R247P36.TabIndex = 196
        Me.R247P36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R247P36.TotalnoBlokirano = False
        Me.R247P36.UseFocusColor = True
        '
        'R247P31
        '
        Me.R247P31.AcceptsEnter = False
        Me.R247P31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P31.Blokirano = False
        Me.R247P31.BojaBlokirano = System.Drawing.Color.White
        Me.R247P31.BojaGreska = System.Drawing.Color.Red
        Me.R247P31.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P31.BrojDecimala = 0
        Me.R247P31.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R247P31.FocusColor = System.Drawing.Color.Khaki
        Me.R247P31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P31.Greska = False
        Me.R247P31.Location = New System.Drawing.Point(406, 1028)
        Me.R247P31.MaxLength = 2
        Me.R247P31.Name = "R247P31"
        Me.R247P31.NumberOnly = False
        Me.R247P31.SelectOnEnter = True
        Me.R247P31.Size = New System.Drawing.Size(42, 15)
        Me.R247P31.TabIndex = 191
        Me.R247P31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R247P31.TotalnoBlokirano = False
        Me.R247P31.UseFocusColor = True
        '
        'R247P26
        '
        Me.R247P26.AcceptsEnter = False
        Me.R247P26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P26.Blokirano = False
        Me.R247P26.BojaBlokirano = System.Drawing.Color.White
        Me.R247P26.BojaGreska = System.Drawing.Color.Red
        Me.R247P26.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P26.BrojDecimala = 0
        Me.R247P26.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R247P26.FocusColor = System.Drawing.Color.Khaki
        Me.R247P26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P26.Greska = False
        Me.R247P26.Location = New System.Drawing.Point(406, 1010)
        Me.R247P26.MaxLength = 2
        Me.R247P26.Name = "R247P26"
        Me.R247P26.NumberOnly = False
        Me.R247P26.SelectOnEnter = True
        Me.R247P26.Size = New System.Drawing.Size(42, 15)
        Me.R247P26.TabIndex = 186
        Me.R247P26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R247P26.TotalnoBlokirano = False
        Me.R247P26.UseFocusColor = True
        '
        'R247P21
        '
        Me.R247P21.AcceptsEnter = False
        Me.R247P21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P21.Blokirano = False
        Me.R247P21.BojaBlokirano = System.Drawing.Color.White
        Me.R247P21.BojaGreska = System.Drawing.Color.Red
        Me.R247P21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P21.BrojDecimala = 0
        Me.R247P21.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R247P21.FocusColor = System.Drawing.Color.Khaki
        Me.R247P21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P21.Greska = False
        Me.R247P21.Location = New System.Drawing.Point(406, 992)
        Me.R247P21.MaxLength = 2
        Me.R247P21.Name = "R247P21"
        Me.R247P21.NumberOnly = False
        Me.R247P21.SelectOnEnter = True
        Me.R247P21.Size = New System.Drawing.Size(42, 15)
        Me.R247P21.TabIndex = 181
        Me.R247P21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R247P21.TotalnoBlokirano = False
        Me.R247P21.UseFocusColor = True
        '
        'R247P16
        '
        Me.R247P16.AcceptsEnter = False
        Me.R247P16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P16.Blokirano = False
        Me.R247P16.BojaBlokirano = System.Drawing.Color.White
        Me.R247P16.BojaGreska = System.Drawing.Color.Red
        Me.R247P16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P16.BrojDecimala = 0
        Me.R247P16.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R247P16.FocusColor = System.Drawing.Color.Khaki
        Me.R247P16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P16.Greska = False
        Me.R247P16.Location = New System.Drawing.Point(406, 974)
        Me.R247P16.MaxLength = 2
        Me.R247P16.Name = "R247P16"
        Me.R247P16.NumberOnly = False
        Me.R247P16.SelectOnEnter = True
        Me.R247P16.Size = New System.Drawing.Size(42, 15)
        Me.R247P16.TabIndex = 176
        Me.R247P16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R247P16.TotalnoBlokirano = False
        Me.R247P16.UseFocusColor = True
        '
        'R247P11
        '
        Me.R247P11.AcceptsEnter = False
        Me.R247P11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R247P11.Blokirano = False
        Me.R247P11.BojaBlokirano = System.Drawing.Color.White
        Me.R247P11.BojaGreska = System.Drawing.Color.Red
        Me.R247P11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R247P11.BrojDecimala = 0
        Me.R247P11.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R247P11.FocusColor = System.Drawing.Color.Khaki
        Me.R247P11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R247P11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R247P11.Greska = False
        Me.R247P11.Location = New System.Drawing.Point(406, 956)
        Me.R247P11.MaxLength = 2
        Me.R247P11.Name = "R247P11"
        Me.R247P11.NumberOnly = False
        Me.R247P11.SelectOnEnter = True
    End Sub

End Class
