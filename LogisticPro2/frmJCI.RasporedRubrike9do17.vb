Imports Syncfusion.Windows.Forms.Tools
Imports Logistic.Procedures
Imports Logistic.OracleWrapper
Imports System.Xml.XPath
Partial Public Class frmJCI

    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()
        'R20P1
        Me.R20P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R20P1.BrojDecimala = 0
        Me.R20P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R20P1.FocusColor = System.Drawing.Color.Khaki
        Me.R20P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R20P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R20P1.Greska = False
        Me.R20P1.Location = New System.Drawing.Point(386, 348)
        Me.R20P1.MaxLength = 3
        Me.R20P1.Name = "R20P1"
        Me.R20P1.NumberOnly = False
        Me.R20P1.SelectOnEnter = True
        Me.R20P1.Size = New System.Drawing.Size(46, 18)
        Me.R20P1.TabIndex = 51
        Me.R20P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R20P1.TotalnoBlokirano = False
        Me.R20P1.UseFocusColor = True
        'Line28
        Me.Line28.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line28.Horizontalna = False
        Me.Line28.Location = New System.Drawing.Point(554, 232)
        Me.Line28.Name = "Line28"
        Me.Line28.Sirina = 1
        Me.Line28.Size = New System.Drawing.Size(1, 96)
        Me.Line28.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line28.TabIndex = 210
        Me.Line28.TabStop = False
        Me.Line28.Text = "Line1"
        'Label19
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label19.Location = New System.Drawing.Point(388, 288)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(138, 12)
        Me.Label19.TabIndex = 257
        Me.Label19.Text = "16 Zemlja porekla"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'R16P2
        Me.R16P2.AcceptsEnter = False
        Me.R16P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R16P2.Blokirano = False
        Me.R16P2.BojaBlokirano = System.Drawing.Color.White
        Me.R16P2.BojaGreska = System.Drawing.Color.Red
        Me.R16P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R16P2.BrojDecimala = 0
        Me.R16P2.FocusColor = System.Drawing.Color.Khaki
        Me.R16P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R16P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R16P2.Greska = False
        Me.R16P2.Location = New System.Drawing.Point(420, 304)
        Me.R16P2.MaxLength = 25
        Me.R16P2.Name = "R16P2"
        Me.R16P2.NumberOnly = False
        Me.R16P2.SelectOnEnter = True
        Me.R16P2.Size = New System.Drawing.Size(134, 18)
        Me.R16P2.TabIndex = 45
        Me.R16P2.TotalnoBlokirano = False
        Me.R16P2.UseFocusColor = True
        'R16P1
        Me.R16P1.AcceptsEnter = False
        Me.R16P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R16P1.Blokirano = False
        Me.R16P1.BojaBlokirano = System.Drawing.Color.White
        Me.R16P1.BojaGreska = System.Drawing.Color.Red
        Me.R16P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R16P1.BrojDecimala = 0
        Me.R16P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R16P1.FocusColor = System.Drawing.Color.Khaki
        Me.R16P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R16P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R16P1.Greska = False
        Me.R16P1.Location = New System.Drawing.Point(386, 304)
        Me.R16P1.MaxLength = 2
        Me.R16P1.Name = "R16P1"
        Me.R16P1.NumberOnly = False
        Me.R16P1.SelectOnEnter = True
        Me.R16P1.Size = New System.Drawing.Size(28, 18)
        Me.R16P1.TabIndex = 44
        Me.R16P1.TotalnoBlokirano = False
        Me.R16P1.UseFocusColor = True
        'Label17
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label17.Location = New System.Drawing.Point(556, 238)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(86, 12)
        Me.Label17.TabIndex = 252
        Me.Label17.Text = "15 Z.otp.izv./šif."
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label18
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label18.Location = New System.Drawing.Point(660, 238)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(84, 12)
        Me.Label18.TabIndex = 253
        Me.Label18.Text = "17 Zem.odr./šif."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'R15P2
        Me.R15P2.AcceptsEnter = False
        Me.R15P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R15P2.Blokirano = False
        Me.R15P2.BojaBlokirano = System.Drawing.Color.White
        Me.R15P2.BojaGreska = System.Drawing.Color.Red
        Me.R15P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R15P2.BrojDecimala = 0
        Me.R15P2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R15P2.FocusColor = System.Drawing.Color.Khaki
        Me.R15P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R15P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R15P2.Greska = False
        Me.R15P2.Location = New System.Drawing.Point(570, 260)
        Me.R15P2.MaxLength = 2
        Me.R15P2.Name = "R15P2"
        Me.R15P2.NumberOnly = False
        Me.R15P2.SelectOnEnter = True
        Me.R15P2.Size = New System.Drawing.Size(36, 18)
        Me.R15P2.TabIndex = 40
        Me.R15P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R15P2.TotalnoBlokirano = False
        Me.R15P2.UseFocusColor = True
        'R17P1
        Me.R17P1.AcceptsEnter = False
        Me.R17P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R17P1.Blokirano = False
        Me.R17P1.BojaBlokirano = System.Drawing.Color.White
        Me.R17P1.BojaGreska = System.Drawing.Color.Red
        Me.R17P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R17P1.BrojDecimala = 0
        Me.R17P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R17P1.FocusColor = System.Drawing.Color.Khaki
        Me.R17P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R17P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R17P1.Greska = False
        Me.R17P1.Location = New System.Drawing.Point(672, 260)
        Me.R17P1.MaxLength = 2
        Me.R17P1.Name = "R17P1"
        Me.R17P1.NumberOnly = False
        Me.R17P1.SelectOnEnter = True
        Me.R17P1.Size = New System.Drawing.Size(36, 18)
        Me.R17P1.TabIndex = 42
        Me.R17P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R17P1.TotalnoBlokirano = False
        Me.R17P1.UseFocusColor = True
        'R15P3
        Me.R15P3.AcceptsEnter = False
        Me.R15P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R15P3.Blokirano = False
        Me.R15P3.BojaBlokirano = System.Drawing.Color.White
        Me.R15P3.BojaGreska = System.Drawing.Color.Red
        Me.R15P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R15P3.BrojDecimala = 0
        Me.R15P3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R15P3.FocusColor = System.Drawing.Color.Khaki
        Me.R15P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R15P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R15P3.Greska = False
        Me.R15P3.Location = New System.Drawing.Point(618, 260)
        Me.R15P3.MaxLength = 2
        Me.R15P3.Name = "R15P3"
        Me.R15P3.NumberOnly = False
        Me.R15P3.SelectOnEnter = True
        Me.R15P3.Size = New System.Drawing.Size(36, 18)
        Me.R15P3.TabIndex = 41
        Me.R15P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R15P3.TotalnoBlokirano = False
        Me.R15P3.UseFocusColor = True
        'Label80
        Me.Label80.BackColor = System.Drawing.Color.White
        Me.Label80.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label80.Location = New System.Drawing.Point(556, 264)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(14, 12)
        Me.Label80.TabIndex = 248
        Me.Label80.Text = "a)"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label81
        Me.Label81.BackColor = System.Drawing.Color.White
        Me.Label81.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label81.Location = New System.Drawing.Point(604, 264)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(16, 12)
        Me.Label81.TabIndex = 247
        Me.Label81.Text = "b)"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'R17P2
        Me.R17P2.AcceptsEnter = False
        Me.R17P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R17P2.Blokirano = False
        Me.R17P2.BojaBlokirano = System.Drawing.Color.White
        Me.R17P2.BojaGreska = System.Drawing.Color.Red
        Me.R17P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R17P2.BrojDecimala = 0
        Me.R17P2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R17P2.FocusColor = System.Drawing.Color.Khaki
        Me.R17P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R17P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R17P2.Greska = False
        Me.R17P2.Location = New System.Drawing.Point(724, 260)
        Me.R17P2.MaxLength = 2
        Me.R17P2.Name = "R17P2"
        Me.R17P2.NumberOnly = False
        Me.R17P2.SelectOnEnter = True
        Me.R17P2.Size = New System.Drawing.Size(36, 18)
        Me.R17P2.TabIndex = 43
        Me.R17P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R17P2.TotalnoBlokirano = False
        Me.R17P2.UseFocusColor = True
        'Label82
        Me.Label82.BackColor = System.Drawing.Color.White
        Me.Label82.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label82.Location = New System.Drawing.Point(658, 264)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(14, 12)
        Me.Label82.TabIndex = 246
        Me.Label82.Text = "a)"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label83
        Me.Label83.BackColor = System.Drawing.Color.White
        Me.Label83.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label83.Location = New System.Drawing.Point(708, 264)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(16, 12)
        Me.Label83.TabIndex = 250
        Me.Label83.Text = "b)"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label10
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label10.Location = New System.Drawing.Point(388, 196)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 12)
        Me.Label10.TabIndex = 240
        Me.Label10.Text = "10 Z. sl/odr."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label11
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label11.Location = New System.Drawing.Point(456, 196)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 12)
        Me.Label11.TabIndex = 241
        Me.Label11.Text = "11 Z. trgov."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label12
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label12.Location = New System.Drawing.Point(526, 196)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(138, 12)
        Me.Label12.TabIndex = 239
        Me.Label12.Text = "12 Podaci o vrednosti"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label13
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label13.Location = New System.Drawing.Point(682, 196)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 12)
        Me.Label13.TabIndex = 237
        Me.Label13.Text = "13 ZPP"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'R11P1
        Me.R11P1.AcceptsEnter = False
        Me.R11P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R11P1.Blokirano = False
        Me.R11P1.BojaBlokirano = System.Drawing.Color.White
        Me.R11P1.BojaGreska = System.Drawing.Color.Red
        Me.R11P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R11P1.BrojDecimala = 0
        Me.R11P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R11P1.FocusColor = System.Drawing.Color.Khaki
        Me.R11P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R11P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R11P1.Greska = False
        Me.R11P1.Location = New System.Drawing.Point(456, 210)
        Me.R11P1.MaxLength = 2
        Me.R11P1.Name = "R11P1"
        Me.R11P1.NumberOnly = False
        Me.R11P1.SelectOnEnter = True
        Me.R11P1.Size = New System.Drawing.Size(30, 18)
        Me.R11P1.TabIndex = 30
        Me.R11P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R11P1.TotalnoBlokirano = False
        Me.R11P1.UseFocusColor = True
        'R12P1
        Me.R12P1.AcceptsEnter = False
        Me.R12P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R12P1.Blokirano = False
        Me.R12P1.BojaBlokirano = System.Drawing.Color.White
        Me.R12P1.BojaGreska = System.Drawing.Color.Red
        Me.R12P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R12P1.BrojDecimala = 0
        Me.R12P1.FocusColor = System.Drawing.Color.Khaki
        Me.R12P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R12P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R12P1.Greska = False
        Me.R12P1.Location = New System.Drawing.Point(524, 210)
        Me.R12P1.MaxLength = 15
        Me.R12P1.Name = "R12P1"
        Me.R12P1.NumberOnly = False
        Me.R12P1.SelectOnEnter = True
        Me.R12P1.Size = New System.Drawing.Size(154, 18)
        Me.R12P1.TabIndex = 31
        Me.R12P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R12P1.TotalnoBlokirano = False
        Me.R12P1.UseFocusColor = True
        'R10P1
        Me.R10P1.AcceptsEnter = False
        Me.R10P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R10P1.Blokirano = False
        Me.R10P1.BojaBlokirano = System.Drawing.Color.White
        Me.R10P1.BojaGreska = System.Drawing.Color.Red
        Me.R10P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R10P1.BrojDecimala = 0
        Me.R10P1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R10P1.FocusColor = System.Drawing.Color.Khaki
        Me.R10P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R10P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R10P1.Greska = False
        Me.R10P1.Location = New System.Drawing.Point(386, 210)
        Me.R10P1.MaxLength = 2
        Me.R10P1.Name = "R10P1"
        Me.R10P1.NumberOnly = False
        Me.R10P1.SelectOnEnter = True
        Me.R10P1.Size = New System.Drawing.Size(32, 18)
        Me.R10P1.TabIndex = 28
        Me.R10P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R10P1.TotalnoBlokirano = False
        Me.R10P1.UseFocusColor = True
        'R13P1
        Me.R13P1.AcceptsEnter = False
        Me.R13P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R13P1.Blokirano = False
        Me.R13P1.BojaBlokirano = System.Drawing.Color.White
        Me.R13P1.BojaGreska = System.Drawing.Color.Red
        Me.R13P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R13P1.BrojDecimala = 0
        Me.R13P1.FocusColor = System.Drawing.Color.Khaki
        Me.R13P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R13P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R13P1.Greska = False
        Me.R13P1.Location = New System.Drawing.Point(682, 210)
        Me.R13P1.MaxLength = 5
        Me.R13P1.Name = "R13P1"
        Me.R13P1.NumberOnly = False
        Me.R13P1.SelectOnEnter = True
        Me.R13P1.Size = New System.Drawing.Size(78, 18)
        Me.R13P1.TabIndex = 32
        Me.R13P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R13P1.TotalnoBlokirano = False
        Me.R13P1.UseFocusColor = True
        'Label79
        Me.Label79.BackColor = System.Drawing.Color.White
        Me.Label79.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label79.Location = New System.Drawing.Point(486, 210)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(36, 12)
        Me.Label79.TabIndex = 238
        Me.Label79.Text = "/proiz."
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'R10P2
        Me.R10P2.AcceptsEnter = False
        Me.R10P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R10P2.Blokirano = False
        Me.R10P2.BojaBlokirano = System.Drawing.Color.White
        Me.R10P2.BojaGreska = System.Drawing.Color.Red
        Me.R10P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R10P2.BrojDecimala = 0
        Me.R10P2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R10P2.FocusColor = System.Drawing.Color.Khaki
        Me.R10P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R10P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R10P2.Greska = False
        Me.R10P2.Location = New System.Drawing.Point(420, 210)
        Me.R10P2.MaxLength = 2
        Me.R10P2.Name = "R10P2"
        Me.R10P2.NumberOnly = False
        Me.R10P2.SelectOnEnter = True
        Me.R10P2.Size = New System.Drawing.Size(32, 18)
        Me.R10P2.TabIndex = 29
        Me.R10P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R10P2.TotalnoBlokirano = False
        Me.R10P2.UseFocusColor = True
        'Label9
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label9.Location = New System.Drawing.Point(386, 132)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(166, 20)
        Me.Label9.TabIndex = 233
        Me.Label9.Text = "9 Lice odg. za finan. poravnanje"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'R9P2
        Me.R9P2.AcceptsEnter = False
        Me.R9P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R9P2.Blokirano = False
        Me.R9P2.BojaBlokirano = System.Drawing.Color.White
        Me.R9P2.BojaGreska = System.Drawing.Color.Red
        Me.R9P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R9P2.BrojDecimala = 0
        Me.R9P2.FocusColor = System.Drawing.Color.Khaki
        Me.R9P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R9P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R9P2.Greska = False
        Me.R9P2.Location = New System.Drawing.Point(386, 154)
        Me.R9P2.MaxLength = 50
        Me.R9P2.Name = "R9P2"
        Me.R9P2.NumberOnly = False
        Me.R9P2.SelectOnEnter = True
        Me.R9P2.Size = New System.Drawing.Size(374, 18)
        Me.R9P2.TabIndex = 26
        Me.R9P2.TotalnoBlokirano = False
        Me.R9P2.UseFocusColor = True
        'R9P3
        Me.R9P3.AcceptsEnter = False
        Me.R9P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R9P3.Blokirano = False
        Me.R9P3.BojaBlokirano = System.Drawing.Color.White
        Me.R9P3.BojaGreska = System.Drawing.Color.Red
        Me.R9P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R9P3.BrojDecimala = 0
        Me.R9P3.FocusColor = System.Drawing.Color.Khaki
        Me.R9P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R9P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R9P3.Greska = False
        Me.R9P3.Location = New System.Drawing.Point(386, 174)
        Me.R9P3.MaxLength = 50
        Me.R9P3.Name = "R9P3"
        Me.R9P3.NumberOnly = False
        Me.R9P3.SelectOnEnter = True
        Me.R9P3.Size = New System.Drawing.Size(374, 18)
        Me.R9P3.TabIndex = 27
        Me.R9P3.TotalnoBlokirano = False
        Me.R9P3.UseFocusColor = True
        'R9P1
        Me.R9P1.AcceptsEnter = False
        Me.R9P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R9P1.Blokirano = False
        Me.R9P1.BojaBlokirano = System.Drawing.Color.White
        Me.R9P1.BojaGreska = System.Drawing.Color.Red
        Me.R9P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R9P1.BrojDecimala = 0
        Me.R9P1.FocusColor = System.Drawing.Color.Khaki
        Me.R9P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R9P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R9P1.Greska = False
        Me.R9P1.Location = New System.Drawing.Point(552, 134)
        Me.R9P1.MaxLength = 50
        Me.R9P1.Name = "R9P1"
        Me.R9P1.NumberOnly = False
        Me.R9P1.SelectOnEnter = True
        Me.R9P1.Size = New System.Drawing.Size(208, 18)
        Me.R9P1.TabIndex = 25
        Me.R9P1.TotalnoBlokirano = False
        Me.R9P1.UseFocusColor = True
        'RAP2
        Me.RAP2.AcceptsEnter = False
        Me.RAP2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RAP2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RAP2.Blokirano = False
        Me.RAP2.BojaBlokirano = System.Drawing.Color.White
        Me.RAP2.BojaGreska = System.Drawing.Color.Red
        Me.RAP2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RAP2.BrojDecimala = 0
        Me.RAP2.FocusColor = System.Drawing.Color.Khaki
        Me.RAP2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RAP2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RAP2.Greska = False
        Me.RAP2.Location = New System.Drawing.Point(550, 44)
        Me.RAP2.MaxLength = 5
        Me.RAP2.Name = "RAP2"
        Me.RAP2.NumberOnly = False
        Me.RAP2.SelectOnEnter = True
        Me.RAP2.Size = New System.Drawing.Size(210, 18)
        Me.RAP2.TabIndex = 14
        Me.RAP2.TotalnoBlokirano = False
        Me.RAP2.UseFocusColor = True
        'RAP1
        Me.RAP1.AcceptsEnter = False
        Me.RAP1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RAP1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RAP1.Blokirano = False
        Me.RAP1.BojaBlokirano = System.Drawing.Color.White
        Me.RAP1.BojaGreska = System.Drawing.Color.Red
        Me.RAP1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RAP1.BrojDecimala = 0
        Me.RAP1.FocusColor = System.Drawing.Color.Khaki
        Me.RAP1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RAP1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RAP1.Greska = False
        Me.RAP1.Location = New System.Drawing.Point(550, 22)
        Me.RAP1.MaxLength = 20
        Me.RAP1.Name = "RAP1"
        Me.RAP1.NumberOnly = False
        Me.RAP1.SelectOnEnter = True
        Me.RAP1.Size = New System.Drawing.Size(210, 18)
        Me.RAP1.TabIndex = 13
        Me.RAP1.TotalnoBlokirano = False
        Me.RAP1.UseFocusColor = True
        'RAP3
        Me.RAP3.AcceptsEnter = False
        Me.RAP3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RAP3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RAP3.Blokirano = False
        Me.RAP3.BojaBlokirano = System.Drawing.Color.White
        Me.RAP3.BojaGreska = System.Drawing.Color.Red
        Me.RAP3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RAP3.BrojDecimala = 0
        Me.RAP3.FocusColor = System.Drawing.Color.Khaki
        Me.RAP3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RAP3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RAP3.Greska = False
        Me.RAP3.Location = New System.Drawing.Point(550, 66)
        Me.RAP3.MaxLength = 30
        Me.RAP3.Name = "RAP3"
        Me.RAP3.NumberOnly = False
        Me.RAP3.SelectOnEnter = True
        Me.RAP3.Size = New System.Drawing.Size(210, 18)
        Me.RAP3.TabIndex = 15
        Me.RAP3.TotalnoBlokirano = False
        Me.RAP3.UseFocusColor = True
        'Label5
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label5.Location = New System.Drawing.Point(552, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(162, 18)
        Me.Label5.TabIndex = 222
        Me.Label5.Text = "A CARINARNICA ODREDIŠTA"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Line18
        Me.Line18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line18.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line18.Horizontalna = True
        Me.Line18.Location = New System.Drawing.Point(382, 194)
        Me.Line18.Name = "Line18"
        Me.Line18.Sirina = 1
        Me.Line18.Size = New System.Drawing.Size(380, 1)
        Me.Line18.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line18.TabIndex = 206
        Me.Line18.TabStop = False
        Me.Line18.Text = "Line1"
        'Line21
        Me.Line21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line21.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line21.Horizontalna = True
        Me.Line21.Location = New System.Drawing.Point(382, 282)
        Me.Line21.Name = "Line21"
        Me.Line21.Sirina = 1
        Me.Line21.Size = New System.Drawing.Size(380, 1)
        Me.Line21.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line21.TabIndex = 202
        Me.Line21.TabStop = False
        Me.Line21.Text = "Line1"
        'Line22
        Me.Line22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line22.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line22.Horizontalna = True
        Me.Line22.Location = New System.Drawing.Point(0, 408)
        Me.Line22.Name = "Line22"
        Me.Line22.Sirina = 1
        Me.Line22.Size = New System.Drawing.Size(762, 1)
        Me.Line22.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line22.TabIndex = 201
        Me.Line22.TabStop = False
        Me.Line22.Text = "Line1"
        'Line24
        Me.Line24.ForeColor = System.Drawing.Color.Teal
        Me.Line24.Horizontalna = False
        Me.Line24.Location = New System.Drawing.Point(680, 194)
        Me.Line24.Name = "Line24"
        Me.Line24.Sirina = 1
        Me.Line24.Size = New System.Drawing.Size(1, 38)
        Me.Line24.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line24.TabIndex = 205
        Me.Line24.TabStop = False
        Me.Line24.Text = "Line1"
        'Line25
        Me.Line25.ForeColor = System.Drawing.Color.Teal
        Me.Line25.Horizontalna = False
        Me.Line25.Location = New System.Drawing.Point(522, 194)
        Me.Line25.Name = "Line25"
        Me.Line25.Sirina = 1
        Me.Line25.Size = New System.Drawing.Size(1, 38)
        Me.Line25.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line25.TabIndex = 204
        Me.Line25.TabStop = False
        Me.Line25.Text = "Line1"
        'Line26
        Me.Line26.ForeColor = System.Drawing.Color.Teal
        Me.Line26.Horizontalna = False
        Me.Line26.Location = New System.Drawing.Point(454, 194)
        Me.Line26.Name = "Line26"
        Me.Line26.Sirina = 1
        Me.Line26.Size = New System.Drawing.Size(1, 38)
        Me.Line26.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line26.TabIndex = 203
        Me.Line26.TabStop = False
        Me.Line26.Text = "Line1"
        'Line27
        Me.Line27.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line27.Horizontalna = False
        Me.Line27.Location = New System.Drawing.Point(548, 22)
        Me.Line27.Name = "Line27"
        Me.Line27.Sirina = 1
        Me.Line27.Size = New System.Drawing.Size(1, 106)
        Me.Line27.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line27.TabIndex = 220
        Me.Line27.TabStop = False
        Me.Line27.Text = "Line1"
        'Line29
        Me.Line29.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line29.Horizontalna = False
        Me.Line29.Location = New System.Drawing.Point(656, 232)
        Me.Line29.Name = "Line29"
        Me.Line29.Sirina = 1
        Me.Line29.Size = New System.Drawing.Size(1, 50)
        Me.Line29.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line29.TabIndex = 219
        Me.Line29.TabStop = False
        Me.Line29.Text = "Line1"
        'Line30
        Me.Line30.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line30.Horizontalna = False
        Me.Line30.Location = New System.Drawing.Point(554, 370)
        Me.Line30.Name = "Line30"
        Me.Line30.Sirina = 1
        Me.Line30.Size = New System.Drawing.Size(1, 38)
        Me.Line30.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line30.TabIndex = 216
        Me.Line30.TabStop = False
        Me.Line30.Text = "Line1"
        'Line31
        Me.Line31.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line31.Horizontalna = False
        Me.Line31.Location = New System.Drawing.Point(678, 386)
        Me.Line31.Name = "Line31"
        Me.Line31.Sirina = 1
        Me.Line31.Size = New System.Drawing.Size(1, 22)
        Me.Line31.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line31.TabIndex = 213
        Me.Line31.TabStop = False
        Me.Line31.Text = "Line1"
        'Line32
        Me.Line32.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line32.Horizontalna = False
        Me.Line32.Location = New System.Drawing.Point(700, 386)
        Me.Line32.Name = "Line32"
        Me.Line32.Sirina = 1
        Me.Line32.Size = New System.Drawing.Size(1, 22)
        Me.Line32.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line32.TabIndex = 212
        Me.Line32.TabStop = False
        Me.Line32.Text = "Line1"
        'Line54
        Me.Line54.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line54.Horizontalna = False
        Me.Line54.Location = New System.Drawing.Point(658, 370)
        Me.Line54.Name = "Line54"
        Me.Line54.Sirina = 1
        Me.Line54.Size = New System.Drawing.Size(1, 38)
        Me.Line54.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line54.TabIndex = 215
        Me.Line54.TabStop = False
        Me.Line54.Text = "Line1"
        'Label2
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label2.Location = New System.Drawing.Point(390, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 16)
        Me.Label2.TabIndex = 221
        Me.Label2.Text = "1  D E K L A R A C I J A"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label74
        Me.Label74.BackColor = System.Drawing.Color.White
        Me.Label74.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label74.Location = New System.Drawing.Point(-1, 1166)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(48, 34)
        Me.Label74.TabIndex = 199
        Me.Label74.Text = "52 Garanc. koja ne važi za"
        'Line9
        Me.Line9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line9.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line9.Horizontalna = True
        Me.Line9.Location = New System.Drawing.Point(0, 486)
        Me.Line9.Name = "Line9"
        Me.Line9.Sirina = 1
        Me.Line9.Size = New System.Drawing.Size(762, 1)
        Me.Line9.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line9.TabIndex = 5
        Me.Line9.TabStop = False
        Me.Line9.Text = "Line1"
        'Label4
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label4.Location = New System.Drawing.Point(4, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(304, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "JEDINSTVENA CARINSKA ISPRAVA"
        'Line2
        Me.Line2.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 232)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(762, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 2
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        'Line4
        Me.Line4.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line4.Horizontalna = False
        Me.Line4.Location = New System.Drawing.Point(382, 0)
        Me.Line4.Name = "Line4"
        Me.Line4.Sirina = 1
        Me.Line4.Size = New System.Drawing.Size(1, 486)
        Me.Line4.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line4.TabIndex = 2
        Me.Line4.TabStop = False
        Me.Line4.Text = "Line1"
        'Line10
        Me.Line10.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line10.Horizontalna = True
        Me.Line10.Location = New System.Drawing.Point(0, 328)
        Me.Line10.Name = "Line10"
        Me.Line10.Sirina = 1
        Me.Line10.Size = New System.Drawing.Size(762, 1)
        Me.Line10.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line10.TabIndex = 2
        Me.Line10.TabStop = False
        Me.Line10.Text = "Line1"
        'Line35
        Me.Line35.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line35.ForeColor = System.Drawing.Color.Teal
        Me.Line35.Horizontalna = True
        Me.Line35.Location = New System.Drawing.Point(0, 710)
        Me.Line35.Name = "Line35"
        Me.Line35.Sirina = 1
        Me.Line35.Size = New System.Drawing.Size(52, 1)
        Me.Line35.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line35.TabIndex = 2
        Me.Line35.TabStop = False
        Me.Line35.Text = "Line1"
        'Line36
        Me.Line36.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line36.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line36.Horizontalna = True
        Me.Line36.Location = New System.Drawing.Point(0, 801)
        Me.Line36.Name = "Line36"
        Me.Line36.Sirina = 1
        Me.Line36.Size = New System.Drawing.Size(762, 1)
        Me.Line36.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line36.TabIndex = 5
        Me.Line36.TabStop = False
        Me.Line36.Text = "Line1"
        'Line55
        Me.Line55.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line55.Horizontalna = False
        Me.Line55.Location = New System.Drawing.Point(479, 486)
        Me.Line55.Name = "Line55"
        Me.Line55.Sirina = 1
        Me.Line55.Size = New System.Drawing.Size(1, 316)
        Me.Line55.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line55.TabIndex = 2
        Me.Line55.TabStop = False
        Me.Line55.Text = "Line1"
        'Line64
        Me.Line64.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line64.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line64.Horizontalna = True
        Me.Line64.Location = New System.Drawing.Point(0, 1010)
        Me.Line64.Name = "Line64"
        Me.Line64.Sirina = 1
        Me.Line64.Size = New System.Drawing.Size(762, 1)
        Me.Line64.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line64.TabIndex = 5
        Me.Line64.TabStop = False
        Me.Line64.Text = "Line1"
        'Line62
        Me.Line62.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line62.Horizontalna = False
        Me.Line62.Location = New System.Drawing.Point(49, 487)
        Me.Line62.Name = "Line62"
        Me.Line62.Sirina = 1
        Me.Line62.Size = New System.Drawing.Size(1, 717)
        Me.Line62.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line62.TabIndex = 2
        Me.Line62.TabStop = False
        Me.Line62.Text = "Line1"
        'Label68
        Me.Label68.BackColor = System.Drawing.Color.White
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label68.Location = New System.Drawing.Point(0, 714)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(50, 70)
        Me.Label68.TabIndex = 8
        Me.Label68.Text = "44 Prilož. isprave i dodatne informacije"
        'Label71
        Me.Label71.BackColor = System.Drawing.Color.White
        Me.Label71.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label71.Location = New System.Drawing.Point(-1, 1118)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(52, 42)
        Me.Label71.TabIndex = 166
        Me.Label71.Text = "51 Carin.  tranzita   (i zemlja)"
        'Line70
        Me.Line70.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line70.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line70.Horizontalna = True
        Me.Line70.Location = New System.Drawing.Point(0, 1204)
        Me.Line70.Name = "Line70"
        Me.Line70.Sirina = 1
        Me.Line70.Size = New System.Drawing.Size(762, 1)
        Me.Line70.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line70.TabIndex = 2
        Me.Line70.TabStop = False
        Me.Line70.Text = "Line1"
        'Label53
        Me.Label53.BackColor = System.Drawing.Color.White
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label53.Location = New System.Drawing.Point(3, 1206)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(344, 18)
        Me.Label53.TabIndex = 193
        Me.Label53.Text = "D/J KONTROLA POLAZNE I ODREDIŠNE CARINARNICE"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label54
        Me.Label54.BackColor = System.Drawing.Color.White
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label54.Location = New System.Drawing.Point(3, 1228)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(66, 12)
        Me.Label54.TabIndex = 194
        Me.Label54.Text = "Rezultat:"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label55
        Me.Label55.BackColor = System.Drawing.Color.White
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label55.Location = New System.Drawing.Point(3, 1248)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(126, 12)
        Me.Label55.TabIndex = 192
        Me.Label55.Text = "Stavljene plombe: Broj:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label56
        Me.Label56.BackColor = System.Drawing.Color.White
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label56.Location = New System.Drawing.Point(3, 1270)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(66, 12)
        Me.Label56.TabIndex = 190
        Me.Label56.Text = "Identitet:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label57
        Me.Label57.BackColor = System.Drawing.Color.White
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label57.Location = New System.Drawing.Point(3, 1290)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(76, 12)
        Me.Label57.TabIndex = 191
        Me.Label57.Text = "Rok (datum):"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'RDP1
        Me.RDP1.AcceptsEnter = False
        Me.RDP1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RDP1.Blokirano = False
        Me.RDP1.BojaBlokirano = System.Drawing.Color.White
        Me.RDP1.BojaGreska = System.Drawing.Color.Red
        Me.RDP1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RDP1.BrojDecimala = 0
        Me.RDP1.FocusColor = System.Drawing.Color.Khaki
        Me.RDP1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RDP1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RDP1.Greska = False
        Me.RDP1.Location = New System.Drawing.Point(145, 1226)
        Me.RDP1.MaxLength = 50
        Me.RDP1.Name = "RDP1"
        Me.RDP1.NumberOnly = False
        Me.RDP1.SelectOnEnter = True
        Me.RDP1.Size = New System.Drawing.Size(196, 18)
        Me.RDP1.TabIndex = 186
        Me.RDP1.TotalnoBlokirano = False
        Me.RDP1.UseFocusColor = True
        'RDP3
        Me.RDP3.AcceptsEnter = False
        Me.RDP3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RDP3.Blokirano = False
        Me.RDP3.BojaBlokirano = System.Drawing.Color.White
        Me.RDP3.BojaGreska = System.Drawing.Color.Red
        Me.RDP3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RDP3.BrojDecimala = 0
        Me.RDP3.FocusColor = System.Drawing.Color.Khaki
        Me.RDP3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RDP3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RDP3.Greska = False
        Me.RDP3.Location = New System.Drawing.Point(145, 1266)
        Me.RDP3.MaxLength = 50
        Me.RDP3.Name = "RDP3"
        Me.RDP3.NumberOnly = False
        Me.RDP3.SelectOnEnter = True
        Me.RDP3.Size = New System.Drawing.Size(196, 18)
        Me.RDP3.TabIndex = 188
        Me.RDP3.TotalnoBlokirano = False
        Me.RDP3.UseFocusColor = True
        'RDP2
        Me.RDP2.AcceptsEnter = False
        Me.RDP2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RDP2.Blokirano = False
        Me.RDP2.BojaBlokirano = System.Drawing.Color.White
        Me.RDP2.BojaGreska = System.Drawing.Color.Red
        Me.RDP2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RDP2.BrojDecimala = 0
        Me.RDP2.FocusColor = System.Drawing.Color.Khaki
        Me.RDP2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RDP2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RDP2.Greska = False

    End Sub

#End Region

End Class
