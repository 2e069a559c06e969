Imports Logistic.Controls
Imports System.ComponentModel
Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmJCI))
        '
        'RDP2
        '
        Me.RDP2.Location = New System.Drawing.Point(145, 1246)
        Me.RDP2.MaxLength = 10
        Me.RDP2.Name = "RDP2"
        Me.RDP2.NumberOnly = True
        Me.RDP2.SelectOnEnter = True
        Me.RDP2.Size = New System.Drawing.Size(54, 18)
        Me.RDP2.TabIndex = 187
        Me.RDP2.TotalnoBlokirano = False
        Me.RDP2.UseFocusColor = True
        '
        'RDP4
        '
        Me.RDP4.AcceptsEnter = False
        Me.RDP4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RDP4.Blokirano = False
        Me.RDP4.BojaBlokirano = System.Drawing.Color.White
        Me.RDP4.BojaGreska = System.Drawing.Color.Red
        Me.RDP4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RDP4.BrojDecimala = 0
        Me.RDP4.FocusColor = System.Drawing.Color.Khaki
        Me.RDP4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RDP4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RDP4.Greska = False
        Me.RDP4.Location = New System.Drawing.Point(145, 1286)
        Me.RDP4.MaxLength = 50
        Me.RDP4.Name = "RDP4"
        Me.RDP4.NumberOnly = False
        Me.RDP4.SelectOnEnter = True
        Me.RDP4.Size = New System.Drawing.Size(196, 18)
        Me.RDP4.TabIndex = 189
        Me.RDP4.TotalnoBlokirano = False
        Me.RDP4.UseFocusColor = True
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.White
        Me.Label58.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label58.Location = New System.Drawing.Point(493, 1206)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(176, 12)
        Me.Label58.TabIndex = 186
        Me.Label58.Text = "54 Mesto i datum"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.White
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label59.Location = New System.Drawing.Point(493, 1235)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(176, 12)
        Me.Label59.TabIndex = 185
        Me.Label59.Text = "Potpis i ime podnosioca isprave"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R54P1
        '
        Me.R54P1.AcceptsEnter = False
        Me.R54P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R54P1.Blokirano = False
        Me.R54P1.BojaBlokirano = System.Drawing.Color.White
        Me.R54P1.BojaGreska = System.Drawing.Color.Red
        Me.R54P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R54P1.BrojDecimala = 0
        Me.R54P1.FocusColor = System.Drawing.Color.Khaki
        Me.R54P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R54P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R54P1.Greska = False
        Me.R54P1.Location = New System.Drawing.Point(487, 1218)
        Me.R54P1.MaxLength = 30
        Me.R54P1.Name = "R54P1"
        Me.R54P1.NumberOnly = False
        Me.R54P1.SelectOnEnter = True
        Me.R54P1.Size = New System.Drawing.Size(172, 18)
        Me.R54P1.TabIndex = 181
        Me.R54P1.TotalnoBlokirano = False
        Me.R54P1.UseFocusColor = True
        '
        'R54P3
        '
        Me.R54P3.AcceptsEnter = False
        Me.R54P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R54P3.Blokirano = False
        Me.R54P3.BojaBlokirano = System.Drawing.Color.White
        Me.R54P3.BojaGreska = System.Drawing.Color.Red
        Me.R54P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R54P3.BrojDecimala = 0
        Me.R54P3.FocusColor = System.Drawing.Color.Khaki
        Me.R54P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R54P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R54P3.Greska = False
        Me.R54P3.Location = New System.Drawing.Point(487, 1250)
        Me.R54P3.MaxLength = 30
        Me.R54P3.Name = "R54P3"
        Me.R54P3.NumberOnly = False
        Me.R54P3.SelectOnEnter = True
        Me.R54P3.Size = New System.Drawing.Size(274, 18)
        Me.R54P3.TabIndex = 183
        Me.R54P3.TotalnoBlokirano = False
        Me.R54P3.UseFocusColor = True
        '
        'R54P4
        '
        Me.R54P4.AcceptsEnter = False
        Me.R54P4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R54P4.Blokirano = False
        Me.R54P4.BojaBlokirano = System.Drawing.Color.White
        Me.R54P4.BojaGreska = System.Drawing.Color.Red
        Me.R54P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R54P4.BrojDecimala = 0
        Me.R54P4.FocusColor = System.Drawing.Color.Khaki
        Me.R54P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R54P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R54P4.Greska = False
        Me.R54P4.Location = New System.Drawing.Point(487, 1270)
        Me.R54P4.MaxLength = 30
        Me.R54P4.Name = "R54P4"
        Me.R54P4.NumberOnly = False
        Me.R54P4.ReadOnly = True
        Me.R54P4.SelectOnEnter = True
        Me.R54P4.Size = New System.Drawing.Size(274, 18)
        Me.R54P4.TabIndex = 184
        Me.R54P4.TotalnoBlokirano = True
        Me.R54P4.UseFocusColor = True
        '
        'R54P5
        '
        Me.R54P5.AcceptsEnter = False
        Me.R54P5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R54P5.Blokirano = False
        Me.R54P5.BojaBlokirano = System.Drawing.Color.White
        Me.R54P5.BojaGreska = System.Drawing.Color.Red
        Me.R54P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R54P5.BrojDecimala = 0
        Me.R54P5.FocusColor = System.Drawing.Color.Khaki
        Me.R54P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R54P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R54P5.Greska = False
        Me.R54P5.Location = New System.Drawing.Point(487, 1290)
        Me.R54P5.MaxLength = 30
        Me.R54P5.Name = "R54P5"
        Me.R54P5.NumberOnly = False
        Me.R54P5.SelectOnEnter = True
        Me.R54P5.Size = New System.Drawing.Size(274, 18)
        Me.R54P5.TabIndex = 185
        Me.R54P5.TotalnoBlokirano = False
        Me.R54P5.UseFocusColor = True
        '
        'R54P2
        '
        Me.R54P2.AcceptsEnter = False
        Me.R54P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R54P2.Blokirano = False
        Me.R54P2.BojaBlokirano = System.Drawing.Color.White
        Me.R54P2.BojaGreska = System.Drawing.Color.Red
        Me.R54P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R54P2.BrojDecimala = 0
        Me.R54P2.FocusColor = System.Drawing.Color.Khaki
        Me.R54P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R54P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R54P2.Greska = False
        Me.R54P2.Location = New System.Drawing.Point(661, 1218)
        Me.R54P2.MaxLength = 15
        Me.R54P2.Name = "R54P2"
        Me.R54P2.NumberOnly = False
        Me.R54P2.SelectOnEnter = True
        Me.R54P2.Size = New System.Drawing.Size(100, 18)
        Me.R54P2.TabIndex = 182
        Me.R54P2.TotalnoBlokirano = False
        Me.R54P2.UseFocusColor = True
        '
        'R8P5
        '
        Me.R8P5.AcceptsEnter = False
        Me.R8P5.BackColor = System.Drawing.Color.PowderBlue
        Me.R8P5.Blokirano = False
        Me.R8P5.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R8P5.BojaGreska = System.Drawing.Color.Red
        Me.R8P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R8P5.BrojDecimala = 0
        Me.R8P5.FocusColor = System.Drawing.Color.Khaki
        Me.R8P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R8P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R8P5.Greska = False
        Me.R8P5.Location = New System.Drawing.Point(2, 198)
        Me.R8P5.MaxLength = 100
        Me.R8P5.Name = "R8P5"
        Me.R8P5.NumberOnly = False
        Me.R8P5.SelectOnEnter = True
        Me.R8P5.Size = New System.Drawing.Size(378, 18)
        Me.R8P5.TabIndex = 24
        Me.R8P5.TotalnoBlokirano = False
        Me.R8P5.UseFocusColor = True
        '
        'R8P4
        '
        Me.R8P4.AcceptsEnter = False
        Me.R8P4.BackColor = System.Drawing.Color.PowderBlue
        Me.R8P4.Blokirano = False
        Me.R8P4.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R8P4.BojaGreska = System.Drawing.Color.Red
        Me.R8P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R8P4.BrojDecimala = 0
        Me.R8P4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R8P4.FocusColor = System.Drawing.Color.Khaki
        Me.R8P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R8P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R8P4.Greska = False
        Me.R8P4.Location = New System.Drawing.Point(326, 176)
        Me.R8P4.MaxLength = 2
        Me.R8P4.Name = "R8P4"
        Me.R8P4.NumberOnly = False
        Me.R8P4.SelectOnEnter = True
        Me.R8P4.Size = New System.Drawing.Size(54, 18)
        Me.R8P4.TabIndex = 23
        Me.R8P4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R8P4.TotalnoBlokirano = False
        Me.R8P4.UseFocusColor = True
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label32.Location = New System.Drawing.Point(170, 136)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(30, 14)
        Me.Label32.TabIndex = 24
        Me.Label32.Text = "B.R."
        '
        'R2P3
        '
        Me.R2P3.AcceptsEnter = False
        Me.R2P3.BackColor = System.Drawing.Color.PowderBlue
        Me.R2P3.Blokirano = False
        Me.R2P3.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R2P3.BojaGreska = System.Drawing.Color.Red
        Me.R2P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R2P3.BrojDecimala = 0
        Me.R2P3.FocusColor = System.Drawing.Color.Khaki
        Me.R2P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R2P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R2P3.Greska = False
        Me.R2P3.Location = New System.Drawing.Point(2, 80)
        Me.R2P3.MaxLength = 80
        Me.R2P3.Name = "R2P3"
        Me.R2P3.NumberOnly = False
        Me.R2P3.SelectOnEnter = True
        Me.R2P3.Size = New System.Drawing.Size(318, 18)
        Me.R2P3.TabIndex = 7
        Me.R2P3.TotalnoBlokirano = False
        Me.R2P3.UseFocusColor = True
        '
        'R2P2
        '
        Me.R2P2.AcceptsEnter = False
        Me.R2P2.BackColor = System.Drawing.Color.PowderBlue
        Me.R2P2.Blokirano = False
        Me.R2P2.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R2P2.BojaGreska = System.Drawing.Color.Red
        Me.R2P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R2P2.BrojDecimala = 0
        Me.R2P2.FocusColor = System.Drawing.Color.Khaki
        Me.R2P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R2P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R2P2.Greska = False
        Me.R2P2.Location = New System.Drawing.Point(2, 58)
        Me.R2P2.MaxLength = 80
        Me.R2P2.Name = "R2P2"
        Me.R2P2.NumberOnly = False
        Me.R2P2.SelectOnEnter = True
        Me.R2P2.Size = New System.Drawing.Size(378, 18)
        Me.R2P2.TabIndex = 6
        Me.R2P2.TotalnoBlokirano = False
        Me.R2P2.UseFocusColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label1.Location = New System.Drawing.Point(6, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 14)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "2 Pošiljalac/Izvoznik"
        '
        'R2P1
        '
        Me.R2P1.AcceptsEnter = False
        Me.R2P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R2P1.Blokirano = False
        Me.R2P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R2P1.BojaGreska = System.Drawing.Color.Red
        Me.R2P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R2P1.BrojDecimala = 0
        Me.R2P1.FocusColor = System.Drawing.Color.Khaki
        Me.R2P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R2P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R2P1.Greska = False
        Me.R2P1.Location = New System.Drawing.Point(206, 36)
        Me.R2P1.MaxLength = 15
        Me.R2P1.Name = "R2P1"
        Me.R2P1.NumberOnly = False
        Me.R2P1.SelectOnEnter = True
        Me.R2P1.Size = New System.Drawing.Size(174, 18)
        Me.R2P1.TabIndex = 5
        Me.R2P1.TotalnoBlokirano = False
        Me.R2P1.UseFocusColor = True
        '
        'R2P5
        '
        Me.R2P5.AcceptsEnter = False
        Me.R2P5.BackColor = System.Drawing.Color.PowderBlue
        Me.R2P5.Blokirano = False
        Me.R2P5.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R2P5.BojaGreska = System.Drawing.Color.Red
        Me.R2P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R2P5.BrojDecimala = 0
        Me.R2P5.FocusColor = System.Drawing.Color.Khaki
        Me.R2P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R2P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R2P5.Greska = False
        Me.R2P5.Location = New System.Drawing.Point(2, 102)
        Me.R2P5.Name = "R2P5"
        Me.R2P5.NumberOnly = False
        Me.R2P5.SelectOnEnter = True
        Me.R2P5.Size = New System.Drawing.Size(378, 18)
        Me.R2P5.TabIndex = 9
        Me.R2P5.TotalnoBlokirano = False
        Me.R2P5.UseFocusColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label8.Location = New System.Drawing.Point(170, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 14)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "B.R."
        '
        'R2P4
        '
        Me.R2P4.AcceptsEnter = False
        Me.R2P4.BackColor = System.Drawing.Color.PowderBlue
        Me.R2P4.Blokirano = False
        Me.R2P4.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R2P4.BojaGreska = System.Drawing.Color.Red
        Me.R2P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R2P4.BrojDecimala = 0
        Me.R2P4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R2P4.FocusColor = System.Drawing.Color.Khaki
        Me.R2P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R2P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R2P4.Greska = False
        Me.R2P4.Location = New System.Drawing.Point(326, 80)
        Me.R2P4.MaxLength = 2
        Me.R2P4.Name = "R2P4"
        Me.R2P4.NumberOnly = False
        Me.R2P4.SelectOnEnter = True
        Me.R2P4.Size = New System.Drawing.Size(54, 18)
        Me.R2P4.TabIndex = 8
        Me.R2P4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R2P4.TotalnoBlokirano = False
        Me.R2P4.UseFocusColor = True
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(0, 128)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(762, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line1.TabIndex = 2
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label3.Location = New System.Drawing.Point(6, 134)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 14)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "8 Primalac"
        '
        'R8P3
        '
        Me.R8P3.AcceptsEnter = False
        Me.R8P3.BackColor = System.Drawing.Color.PowderBlue
        Me.R8P3.Blokirano = False
        Me.R8P3.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R8P3.BojaGreska = System.Drawing.Color.Red
        Me.R8P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R8P3.BrojDecimala = 0
        Me.R8P3.FocusColor = System.Drawing.Color.Khaki
        Me.R8P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R8P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R8P3.Greska = False
        Me.R8P3.Location = New System.Drawing.Point(2, 176)
        Me.R8P3.MaxLength = 80
        Me.R8P3.Name = "R8P3"
        Me.R8P3.NumberOnly = False
        Me.R8P3.SelectOnEnter = True
        Me.R8P3.Size = New System.Drawing.Size(318, 18)
        Me.R8P3.TabIndex = 22
        Me.R8P3.TotalnoBlokirano = False
        Me.R8P3.UseFocusColor = True
        '
        'R8P2
        '
        Me.R8P2.AcceptsEnter = False
        Me.R8P2.BackColor = System.Drawing.Color.PowderBlue
        Me.R8P2.Blokirano = False
        Me.R8P2.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R8P2.BojaGreska = System.Drawing.Color.Red
        Me.R8P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R8P2.BrojDecimala = 0
        Me.R8P2.FocusColor = System.Drawing.Color.Khaki
        Me.R8P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R8P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R8P2.Greska = False
        Me.R8P2.Location = New System.Drawing.Point(2, 154)
        Me.R8P2.MaxLength = 80
        Me.R8P2.Name = "R8P2"
        Me.R8P2.NumberOnly = False
        Me.R8P2.SelectOnEnter = True
        Me.R8P2.Size = New System.Drawing.Size(378, 18)
        Me.R8P2.TabIndex = 21
        Me.R8P2.TotalnoBlokirano = False
        Me.R8P2.UseFocusColor = True
        '
        'R8P1
        '
        Me.R8P1.AcceptsEnter = False
        Me.R8P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R8P1.Blokirano = False
        Me.R8P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R8P1.BojaGreska = System.Drawing.Color.Red
        Me.R8P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R8P1.BrojDecimala = 0
        Me.R8P1.FocusColor = System.Drawing.Color.Khaki
        Me.R8P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R8P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R8P1.Greska = False
        Me.R8P1.Location = New System.Drawing.Point(206, 132)
        Me.R8P1.MaxLength = 15
        Me.R8P1.Name = "R8P1"
        Me.R8P1.NumberOnly = False
        Me.R8P1.SelectOnEnter = True
        Me.R8P1.Size = New System.Drawing.Size(174, 18)
        Me.R8P1.TabIndex = 20
        Me.R8P1.TotalnoBlokirano = False
        Me.R8P1.UseFocusColor = True
        '
        'R39P2
        '
        Me.R39P2.AcceptsEnter = False
        Me.R39P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R39P2.Blokirano = False
        Me.R39P2.BojaBlokirano = System.Drawing.Color.White
        Me.R39P2.BojaGreska = System.Drawing.Color.Red
        Me.R39P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R39P2.BrojDecimala = 0
        Me.R39P2.FocusColor = System.Drawing.Color.Khaki
        Me.R39P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R39P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R39P2.Greska = False
        Me.R39P2.Location = New System.Drawing.Point(728, 586)
        Me.R39P2.MaxLength = 12
        Me.R39P2.Name = "R39P2"
        Me.R39P2.NumberOnly = False
        Me.R39P2.SelectOnEnter = True
        Me.R39P2.Size = New System.Drawing.Size(32, 18)
        Me.R39P2.TabIndex = 90
        Me.R39P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R39P2.TotalnoBlokirano = False
        Me.R39P2.UseFocusColor = True
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.White
        Me.Label91.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label91.Location = New System.Drawing.Point(414, 304)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(6, 20)
        Me.Label91.TabIndex = 257
        Me.Label91.Text = "/"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label92.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label92.Location = New System.Drawing.Point(558, 624)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(6, 20)
        Me.Label92.TabIndex = 257
        Me.Label92.Text = "/"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label93.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label93.Location = New System.Drawing.Point(592, 624)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(6, 20)
        Me.Label93.TabIndex = 257
        Me.Label93.Text = "/"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label94.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label94.Location = New System.Drawing.Point(668, 624)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(6, 20)
        Me.Label94.TabIndex = 257
        Me.Label94.Text = "/"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label95.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label95.Location = New System.Drawing.Point(722, 624)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(6, 20)
        Me.Label95.TabIndex = 257
        Me.Label95.Text = "/"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label117.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label117.Location = New System.Drawing.Point(320, 80)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(6, 20)
        Me.Label117.TabIndex = 257
        Me.Label117.Text = "/"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label118.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label118.Location = New System.Drawing.Point(320, 176)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(6, 20)
        Me.Label118.TabIndex = 257
        Me.Label118.Text = "/"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line160
        '
        Me.Line160.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line160.Horizontalna = False
        Me.Line160.Location = New System.Drawing.Point(627, 824)
        Me.Line160.Name = "Line160"
        Me.Line160.Sirina = 1
        Me.Line160.Size = New System.Drawing.Size(1, 20)
        Me.Line160.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line160.TabIndex = 295
        Me.Line160.TabStop = False
        Me.Line160.Text = "Line1"
        '
        'Line161
        '
        Me.Line161.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line161.Horizontalna = False
        Me.Line161.Location = New System.Drawing.Point(661, 824)
        Me.Line161.Name = "Line161"
        Me.Line161.Sirina = 1
        Me.Line161.Size = New System.Drawing.Size(1, 20)
        Me.Line161.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line161.TabIndex = 295
        Me.Line161.TabStop = False
        Me.Line161.Text = "Line1"
        '
        'Line162
        '
        Me.Line162.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line162.Horizontalna = False
        Me.Line162.Location = New System.Drawing.Point(697, 824)
        Me.Line162.Name = "Line162"
        Me.Line162.Sirina = 1
        Me.Line162.Size = New System.Drawing.Size(1, 20)
        Me.Line162.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line162.TabIndex = 295
        Me.Line162.TabStop = False
        Me.Line162.Text = "Line1"
        '
        'Label164
        '
        Me.Label164.BackColor = System.Drawing.Color.White
        Me.Label164.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label164.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label164.Location = New System.Drawing.Point(728, 508)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(6, 20)
        Me.Label164.TabIndex = 257
        Me.Label164.Text = "/"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line93
        '
        Me.Line93.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line93.Horizontalna = False
        Me.Line93.Location = New System.Drawing.Point(420, 66)
        Me.Line93.Name = "Line93"
        Me.Line93.Sirina = 1
        Me.Line93.Size = New System.Drawing.Size(1, 22)
        Me.Line93.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line93.TabIndex = 276
        Me.Line93.TabStop = False
        Me.Line93.Text = "Line1"
        '
        'Line94
        '
        Me.Line94.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line94.Horizontalna = False
        Me.Line94.Location = New System.Drawing.Point(449, 1180)
        Me.Line94.Name = "Line94"
        Me.Line94.Sirina = 1
        Me.Line94.Size = New System.Drawing.Size(1, 24)
        Me.Line94.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line94.TabIndex = 422
        Me.Line94.TabStop = False
        Me.Line94.Text = "Line1"
        '
        'cmdSpecifikacijaIsprava
        '
        Me.cmdSpecifikacijaIsprava.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdSpecifikacijaIsprava.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdSpecifikacijaIsprava.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdSpecifikacijaIsprava.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdSpecifikacijaIsprava.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdSpecifikacijaIsprava.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdSpecifikacijaIsprava.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSpecifikacijaIsprava.Curvature = 4
        Me.cmdSpecifikacijaIsprava.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdSpecifikacijaIsprava.DropDownMenu = Nothing
        Me.cmdSpecifikacijaIsprava.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdSpecifikacijaIsprava.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdSpecifikacijaIsprava.Icon = CType(resources.GetObject("cmdSpecifikacijaIsprava.Icon"), System.Drawing.Icon)
        Me.cmdSpecifikacijaIsprava.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdSpecifikacijaIsprava.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdSpecifikacijaIsprava.Location = New System.Drawing.Point(482, 624)
        Me.cmdSpecifikacijaIsprava.Name = "cmdSpecifikacijaIsprava"
        Me.cmdSpecifikacijaIsprava.Size = New System.Drawing.Size(22, 20)
        Me.cmdSpecifikacijaIsprava.TabIndex = 92
        Me.cmdSpecifikacijaIsprava.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tTipJCI.SetToolTip(Me.cmdSpecifikacijaIsprava, "Unos specifikacije prethodnih dokumenata.")
        '
        'R47P12
        '
        Me.R47P12.AcceptsEnter = False
        Me.R47P12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P12.Blokirano = False
        Me.R47P12.BojaBlokirano = System.Drawing.Color.White
        Me.R47P12.BojaGreska = System.Drawing.Color.Red
        Me.R47P12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P12.BrojDecimala = 2
        Me.R47P12.FocusColor = System.Drawing.Color.Khaki
        Me.R47P12.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P12.Greska = False
        Me.R47P12.Location = New System.Drawing.Point(95, 858)
        Me.R47P12.MaxLength = 15
        Me.R47P12.Name = "R47P12"
        Me.R47P12.NumberOnly = True
        Me.R47P12.SelectOnEnter = True
        Me.R47P12.Size = New System.Drawing.Size(106, 18)
        Me.R47P12.TabIndex = 115
        Me.R47P12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P12.TotalnoBlokirano = False
        Me.R47P12.UseFocusColor = True
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.White
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label64.Location = New System.Drawing.Point(-2, 488)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(54, 48)
        Me.Label64.TabIndex = 7
        Me.Label64.Text = "31 Pakov. i naimen. robe"
        '
        'Line47
        '
        Me.Line47.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line47.Horizontalna = False
        Me.Line47.Location = New System.Drawing.Point(413, 824)
        Me.Line47.Name = "Line47"
        Me.Line47.Sirina = 1
        Me.Line47.Size = New System.Drawing.Size(1, 20)
        Me.Line47.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line47.TabIndex = 295
        Me.Line47.TabStop = False
        Me.Line47.Text = "Line1"
        '
        'Line48
        '
        Me.Line48.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line48.Horizontalna = False
        Me.Line48.Location = New System.Drawing.Point(485, 824)
        Me.Line48.Name = "Line48"
        Me.Line48.Sirina = 1
        Me.Line48.Size = New System.Drawing.Size(1, 20)
        Me.Line48.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line48.TabIndex = 295
        Me.Line48.TabStop = False
        Me.Line48.Text = "Line1"
        '
        'Line49
        '
        Me.Line49.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line49.Horizontalna = False
        Me.Line49.Location = New System.Drawing.Point(525, 824)
        Me.Line49.Name = "Line49"
        Me.Line49.Sirina = 1
        Me.Line49.Size = New System.Drawing.Size(1, 20)
        Me.Line49.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line49.TabIndex = 295
        Me.Line49.TabStop = False
        Me.Line49.Text = "Line1"
        '
        'Line50
        '
        Me.Line50.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line50.Horizontalna = False
        Me.Line50.Location = New System.Drawing.Point(559, 824)
        Me.Line50.Name = "Line50"
        Me.Line50.Sirina = 1
        Me.Line50.Size = New System.Drawing.Size(1, 20)
        Me.Line50.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line50.TabIndex = 295
        Me.Line50.TabStop = False
        Me.Line50.Text = "Line1"
        '
        'Label205
        '
        Me.Label205.BackColor = System.Drawing.Color.White
        Me.Label205.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label205.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label205.Location = New System.Drawing.Point(-1, 804)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(50, 70)
        Me.Label205.TabIndex = 8
        Me.Label205.Text = "47 Obračun dažbina"
        '
        'Label206
        '
        Me.Label206.BackColor = System.Drawing.Color.Transparent
        Me.Label206.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label206.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label206.Location = New System.Drawing.Point(2, 448)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(156, 12)
        Me.Label206.TabIndex = 261
        Me.Label206.Text = "29 Carinska ispostava ulaza"
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label25.Location = New System.Drawing.Point(110, 508)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(6, 20)
        Me.Label25.TabIndex = 257
        Me.Label25.Text = "/"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label210
        '
        Me.Label210.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label210.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label210.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label210.Location = New System.Drawing.Point(148, 348)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(6, 20)
        Me.Label210.TabIndex = 257
        Me.Label210.Text = "/"
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ilstJCI
        '
        Me.ilstJCI.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilstJCI.ImageSize = New System.Drawing.Size(24, 24)
        Me.ilstJCI.TransparentColor = System.Drawing.Color.Transparent
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Panel7.Controls.Add(Me.cmdProveriTekst)
        Me.Panel7.Controls.Add(Me.lblDuzinaTeksta)
        Me.Panel7.Controls.Add(Me.lblStatusSnimanja)
        Me.Panel7.Controls.Add(Me.cmdPrethodni)
        Me.Panel7.Controls.Add(Me.cmdSledeci)
        Me.Panel7.Controls.Add(Me.txtBrojBIS)
        Me.Panel7.Controls.Add(Me.cmdDodaj)
        Me.Panel7.Controls.Add(Me.cmdOduzmi)
        Me.Panel7.Controls.Add(Me.cmdPoslednji)
        Me.Panel7.Controls.Add(Me.cmdPrvi)
        Me.Panel7.Controls.Add(Me.lblStatusnaPoruka)
        Me.Panel7.Controls.Add(Me.lblOznakaRubrike)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 534)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(784, 24)
        Me.Panel7.TabIndex = 8
        '
        'cmdProveriTekst
        '
        Me.cmdProveriTekst.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdProveriTekst.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdProveriTekst.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdProveriTekst.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdProveriTekst.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdProveriTekst.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdProveriTekst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdProveriTekst.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdProveriTekst.Curvature = 2
        Me.cmdProveriTekst.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdProveriTekst.DropDownMenu = Nothing
        Me.cmdProveriTekst.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdProveriTekst.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdProveriTekst.ForeColorOvr = System.Drawing.SystemColors.ControlText
        Me.cmdProveriTekst.Icon = CType(resources.GetObject("cmdProveriTekst.Icon"), System.Drawing.Icon)
        Me.cmdProveriTekst.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdProveriTekst.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdProveriTekst.Location = New System.Drawing.Point(757, 2)
        Me.cmdProveriTekst.Name = "cmdProveriTekst"
        Me.cmdProveriTekst.Size = New System.Drawing.Size(24, 20)
        Me.cmdProveriTekst.TabIndex = 536
        Me.cmdProveriTekst.TabStop = False
        Me.cmdProveriTekst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tTipJCI.SetToolTip(Me.cmdProveriTekst, "Proveri ispravnost teksta unetog u polja deklaracije.")
        '
        'lblDuzinaTeksta
        '
        Me.lblDuzinaTeksta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDuzinaTeksta.BorderColor = System.Drawing.Color.DarkGray
        Me.lblDuzinaTeksta.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblDuzinaTeksta.Location = New System.Drawing.Point(480, 2)
        Me.lblDuzinaTeksta.Name = "lblDuzinaTeksta"
        Me.lblDuzinaTeksta.Size = New System.Drawing.Size(44, 21)
        Me.lblDuzinaTeksta.TabIndex = 535
        Me.lblDuzinaTeksta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tTipJCI.SetToolTip(Me.lblDuzinaTeksta, "Ukupan broj karaktera unetih u polje.")
        '
        'lblStatusSnimanja
        '
        Me.lblStatusSnimanja.BorderColor = System.Drawing.Color.DarkGray
        Me.lblStatusSnimanja.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatusSnimanja.Location = New System.Drawing.Point(2, 2)
        Me.lblStatusSnimanja.Name = "lblStatusSnimanja"
        Me.lblStatusSnimanja.Size = New System.Drawing.Size(24, 21)
        Me.lblStatusSnimanja.TabIndex = 6
        Me.lblStatusSnimanja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tTipJCI.SetToolTip(Me.lblStatusSnimanja, "Indikator snimanja obrasca.")
        '
        'cmdPrethodni
        '
        Me.cmdPrethodni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrethodni.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdPrethodni.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdPrethodni.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdPrethodni.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdPrethodni.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdPrethodni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdPrethodni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPrethodni.Curvature = 2
        Me.cmdPrethodni.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdPrethodni.DropDownMenu = Nothing
        Me.cmdPrethodni.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPrethodni.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdPrethodni.ForeColorOvr = System.Drawing.SystemColors.ControlText
        Me.cmdPrethodni.Icon = CType(resources.GetObject("cmdPrethodni.Icon"), System.Drawing.Icon)
        Me.cmdPrethodni.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdPrethodni.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPrethodni.Location = New System.Drawing.Point(552, 2)
        Me.cmdPrethodni.Name = "cmdPrethodni"
        Me.cmdPrethodni.Size = New System.Drawing.Size(24, 20)
        Me.cmdPrethodni.TabIndex = 5
        Me.cmdPrethodni.TabStop = False
        Me.cmdPrethodni.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tTipJCI.SetToolTip(Me.cmdPrethodni, "Idi na prethodni BIS.")
        '
        'cmdSledeci
        '
        Me.cmdSledeci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSledeci.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdSledeci.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdSledeci.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdSledeci.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdSledeci.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdSledeci.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdSledeci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSledeci.Curvature = 2
        Me.cmdSledeci.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdSledeci.DropDownMenu = Nothing
        Me.cmdSledeci.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdSledeci.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdSledeci.ForeColorOvr = System.Drawing.SystemColors.ControlText
        Me.cmdSledeci.Icon = CType(resources.GetObject("cmdSledeci.Icon"), System.Drawing.Icon)
        Me.cmdSledeci.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdSledeci.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdSledeci.Location = New System.Drawing.Point(652, 2)
        Me.cmdSledeci.Name = "cmdSledeci"
        Me.cmdSledeci.Size = New System.Drawing.Size(24, 20)
        Me.cmdSledeci.TabIndex = 4
        Me.cmdSledeci.TabStop = False
        Me.cmdSledeci.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tTipJCI.SetToolTip(Me.cmdSledeci, "Idi na sledei BIS.")
        '
        'txtBrojBIS
        '
        Me.txtBrojBIS.AcceptsEnter = False
        Me.txtBrojBIS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBrojBIS.BackColor = System.Drawing.Color.White
        Me.txtBrojBIS.Blokirano = False
        Me.txtBrojBIS.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtBrojBIS.BojaGreska = System.Drawing.Color.Red
        Me.txtBrojBIS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrojBIS.BrojDecimala = 0
        Me.txtBrojBIS.FocusColor = System.Drawing.Color.Khaki
        Me.txtBrojBIS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojBIS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBrojBIS.Greska = False
        Me.txtBrojBIS.Location = New System.Drawing.Point(580, 4)
        Me.txtBrojBIS.MaxLength = 15
        Me.txtBrojBIS.Name = "txtBrojBIS"
        Me.txtBrojBIS.NumberOnly = False
        Me.txtBrojBIS.SelectOnEnter = True
        Me.txtBrojBIS.Size = New System.Drawing.Size(70, 15)
        Me.txtBrojBIS.TabIndex = 534
        Me.txtBrojBIS.TabStop = False
        Me.txtBrojBIS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tTipJCI.SetToolTip(Me.txtBrojBIS, "Broj BIS obrasca koji je prikazan (0 predstavlja JCI).")
        Me.txtBrojBIS.TotalnoBlokirano = False
        Me.txtBrojBIS.UseFocusColor = True
        '
        'cmdDodaj
        '
        Me.cmdDodaj.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDodaj.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdDodaj.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdDodaj.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdDodaj.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdDodaj.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdDodaj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdDodaj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDodaj.Curvature = 2
        Me.cmdDodaj.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdDodaj.DropDownMenu = Nothing
        Me.cmdDodaj.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdDodaj.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdDodaj.ForeColorOvr = System.Drawing.SystemColors.ControlText
        Me.cmdDodaj.Icon = CType(resources.GetObject("cmdDodaj.Icon"), System.Drawing.Icon)
        Me.cmdDodaj.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdDodaj.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdDodaj.Location = New System.Drawing.Point(704, 2)
        Me.cmdDodaj.Name = "cmdDodaj"
        Me.cmdDodaj.Size = New System.Drawing.Size(24, 20)
        Me.cmdDodaj.TabIndex = 4
        Me.cmdDodaj.TabStop = False
        Me.cmdDodaj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tTipJCI.SetToolTip(Me.cmdDodaj, "Dodaj naimenovanje na kraj obrasca.")
        '
        'cmdOduzmi
        '
        Me.cmdOduzmi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOduzmi.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdOduzmi.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdOduzmi.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdOduzmi.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdOduzmi.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdOduzmi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdOduzmi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOduzmi.Curvature = 2
        Me.cmdOduzmi.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdOduzmi.DropDownMenu = Nothing
        Me.cmdOduzmi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdOduzmi.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdOduzmi.ForeColorOvr = System.Drawing.SystemColors.ControlText
        Me.cmdOduzmi.Icon = CType(resources.GetObject("cmdOduzmi.Icon"), System.Drawing.Icon)
        Me.cmdOduzmi.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdOduzmi.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOduzmi.Location = New System.Drawing.Point(730, 2)
        Me.cmdOduzmi.Name = "cmdOduzmi"
        Me.cmdOduzmi.Size = New System.Drawing.Size(24, 20)
        Me.cmdOduzmi.TabIndex = 4
        Me.cmdOduzmi.TabStop = False
        Me.cmdOduzmi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tTipJCI.SetToolTip(Me.cmdOduzmi, "Obriši poslednje naimenovanje.")
        '
        'cmdPoslednji
        '
        Me.cmdPoslednji.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPoslednji.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdPoslednji.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdPoslednji.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdPoslednji.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdPoslednji.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdPoslednji.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdPoslednji.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPoslednji.Curvature = 2
    End Sub
End Class
