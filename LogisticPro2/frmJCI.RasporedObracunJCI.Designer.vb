Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'R47P27
        '
        Me.R47P27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P27.Blokirano = False
        Me.R47P27.BojaBlokirano = System.Drawing.Color.White
        Me.R47P27.BojaGreska = System.Drawing.Color.Red
        Me.R47P27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P27.BrojDecimala = 2
        Me.R47P27.FocusColor = System.Drawing.Color.Khaki
        Me.R47P27.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P27.Greska = False
        Me.R47P27.Location = New System.Drawing.Point(95, 912)
        Me.R47P27.MaxLength = 15
        Me.R47P27.Name = "R47P27"
        Me.R47P27.NumberOnly = True
        Me.R47P27.SelectOnEnter = True
        Me.R47P27.Size = New System.Drawing.Size(106, 18)
        Me.R47P27.TabIndex = 130
        Me.R47P27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P27.TotalnoBlokirano = False
        Me.R47P27.UseFocusColor = True
        '
        'R47P32
        '
        Me.R47P32.AcceptsEnter = False
        Me.R47P32.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P32.Blokirano = False
        Me.R47P32.BojaBlokirano = System.Drawing.Color.White
        Me.R47P32.BojaGreska = System.Drawing.Color.Red
        Me.R47P32.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P32.BrojDecimala = 2
        Me.R47P32.FocusColor = System.Drawing.Color.Khaki
        Me.R47P32.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P32.Greska = False
        Me.R47P32.Location = New System.Drawing.Point(95, 930)
        Me.R47P32.MaxLength = 15
        Me.R47P32.Name = "R47P32"
        Me.R47P32.NumberOnly = True
        Me.R47P32.SelectOnEnter = True
        Me.R47P32.Size = New System.Drawing.Size(106, 18)
        Me.R47P32.TabIndex = 135
        Me.R47P32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P32.TotalnoBlokirano = False
        Me.R47P32.UseFocusColor = True
        '
        'R47P37
        '
        Me.R47P37.AcceptsEnter = False
        Me.R47P37.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P37.Blokirano = False
        Me.R47P37.BojaBlokirano = System.Drawing.Color.White
        Me.R47P37.BojaGreska = System.Drawing.Color.Red
        Me.R47P37.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P37.BrojDecimala = 2
        Me.R47P37.FocusColor = System.Drawing.Color.Khaki
        Me.R47P37.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P37.Greska = False
        Me.R47P37.Location = New System.Drawing.Point(95, 948)
        Me.R47P37.MaxLength = 15
        Me.R47P37.Name = "R47P37"
        Me.R47P37.NumberOnly = True
        Me.R47P37.SelectOnEnter = True
        Me.R47P37.Size = New System.Drawing.Size(106, 18)
        Me.R47P37.TabIndex = 140
        Me.R47P37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P37.TotalnoBlokirano = False
        Me.R47P37.UseFocusColor = True
        '
        'R47P42
        '
        Me.R47P42.AcceptsEnter = False
        Me.R47P42.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P42.Blokirano = False
        Me.R47P42.BojaBlokirano = System.Drawing.Color.White
        Me.R47P42.BojaGreska = System.Drawing.Color.Red
        Me.R47P42.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P42.BrojDecimala = 2
        Me.R47P42.FocusColor = System.Drawing.Color.Khaki
        Me.R47P42.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P42.Greska = False
        Me.R47P42.Location = New System.Drawing.Point(95, 966)
        Me.R47P42.MaxLength = 15
        Me.R47P42.Name = "R47P42"
        Me.R47P42.NumberOnly = True
        Me.R47P42.SelectOnEnter = True
        Me.R47P42.Size = New System.Drawing.Size(106, 18)
        Me.R47P42.TabIndex = 145
        Me.R47P42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P42.TotalnoBlokirano = False
        Me.R47P42.UseFocusColor = True
        '
        'R47P43
        '
        Me.R47P43.AcceptsEnter = False
        Me.R47P43.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P43.Blokirano = False
        Me.R47P43.BojaBlokirano = System.Drawing.Color.White
        Me.R47P43.BojaGreska = System.Drawing.Color.Red
        Me.R47P43.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P43.BrojDecimala = 2
        Me.R47P43.FocusColor = System.Drawing.Color.Khaki
        Me.R47P43.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P43.Greska = False
        Me.R47P43.Location = New System.Drawing.Point(203, 966)
        Me.R47P43.MaxLength = 15
        Me.R47P43.Name = "R47P43"
        Me.R47P43.NumberOnly = True
        Me.R47P43.SelectOnEnter = True
        Me.R47P43.Size = New System.Drawing.Size(62, 18)
        Me.R47P43.TabIndex = 146
        Me.R47P43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P43.TotalnoBlokirano = False
        Me.R47P43.UseFocusColor = True
        '
        'R47P18
        '
        Me.R47P18.AcceptsEnter = False
        Me.R47P18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P18.Blokirano = False
        Me.R47P18.BojaBlokirano = System.Drawing.Color.White
        Me.R47P18.BojaGreska = System.Drawing.Color.Red
        Me.R47P18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P18.BrojDecimala = 2
        Me.R47P18.FocusColor = System.Drawing.Color.Khaki
        Me.R47P18.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P18.Greska = False
        Me.R47P18.Location = New System.Drawing.Point(203, 876)
        Me.R47P18.MaxLength = 15
        Me.R47P18.Name = "R47P18"
        Me.R47P18.NumberOnly = True
        Me.R47P18.SelectOnEnter = True
        Me.R47P18.Size = New System.Drawing.Size(62, 18)
        Me.R47P18.TabIndex = 121
        Me.R47P18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P18.TotalnoBlokirano = False
        Me.R47P18.UseFocusColor = True
        '
        'R47P3
        '
        Me.R47P3.AcceptsEnter = False
        Me.R47P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P3.Blokirano = False
        Me.R47P3.BojaBlokirano = System.Drawing.Color.White
        Me.R47P3.BojaGreska = System.Drawing.Color.Red
        Me.R47P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P3.BrojDecimala = 2
        Me.R47P3.FocusColor = System.Drawing.Color.Khaki
        Me.R47P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P3.Greska = False
        Me.R47P3.Location = New System.Drawing.Point(203, 822)
        Me.R47P3.MaxLength = 15
        Me.R47P3.Name = "R47P3"
        Me.R47P3.NumberOnly = True
        Me.R47P3.SelectOnEnter = True
        Me.R47P3.Size = New System.Drawing.Size(62, 18)
        Me.R47P3.TabIndex = 106
        Me.R47P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P3.TotalnoBlokirano = False
        Me.R47P3.UseFocusColor = True
        '
        'R47P38
        '
        Me.R47P38.AcceptsEnter = False
        Me.R47P38.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P38.Blokirano = False
        Me.R47P38.BojaBlokirano = System.Drawing.Color.White
        Me.R47P38.BojaGreska = System.Drawing.Color.Red
        Me.R47P38.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P38.BrojDecimala = 2
        Me.R47P38.FocusColor = System.Drawing.Color.Khaki
        Me.R47P38.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P38.Greska = False
        Me.R47P38.Location = New System.Drawing.Point(203, 948)
        Me.R47P38.MaxLength = 15
        Me.R47P38.Name = "R47P38"
        Me.R47P38.NumberOnly = True
        Me.R47P38.SelectOnEnter = True
        Me.R47P38.Size = New System.Drawing.Size(62, 18)
        Me.R47P38.TabIndex = 141
        Me.R47P38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P38.TotalnoBlokirano = False
        Me.R47P38.UseFocusColor = True
        '
        'R47P13
        '
        Me.R47P13.AcceptsEnter = False
        Me.R47P13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P13.Blokirano = False
        Me.R47P13.BojaBlokirano = System.Drawing.Color.White
        Me.R47P13.BojaGreska = System.Drawing.Color.Red
        Me.R47P13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P13.BrojDecimala = 2
        Me.R47P13.FocusColor = System.Drawing.Color.Khaki
        Me.R47P13.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P13.Greska = False
        Me.R47P13.Location = New System.Drawing.Point(203, 858)
        Me.R47P13.MaxLength = 15
        Me.R47P13.Name = "R47P13"
        Me.R47P13.NumberOnly = True
        Me.R47P13.SelectOnEnter = True
        Me.R47P13.Size = New System.Drawing.Size(62, 18)
        Me.R47P13.TabIndex = 116
        Me.R47P13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P13.TotalnoBlokirano = False
        Me.R47P13.UseFocusColor = True
        '
        'R47P23
        '
        Me.R47P23.AcceptsEnter = False
        Me.R47P23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P23.Blokirano = False
        Me.R47P23.BojaBlokirano = System.Drawing.Color.White
        Me.R47P23.BojaGreska = System.Drawing.Color.Red
        Me.R47P23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P23.BrojDecimala = 2
        Me.R47P23.FocusColor = System.Drawing.Color.Khaki
        Me.R47P23.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P23.Greska = False
        Me.R47P23.Location = New System.Drawing.Point(203, 894)
        Me.R47P23.MaxLength = 15
        Me.R47P23.Name = "R47P23"
        Me.R47P23.NumberOnly = True
        Me.R47P23.SelectOnEnter = True
        Me.R47P23.Size = New System.Drawing.Size(62, 18)
        Me.R47P23.TabIndex = 126
        Me.R47P23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P23.TotalnoBlokirano = False
        Me.R47P23.UseFocusColor = True
        '
        'R47P8
        '
        Me.R47P8.AcceptsEnter = False
        Me.R47P8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P8.Blokirano = False
        Me.R47P8.BojaBlokirano = System.Drawing.Color.White
        Me.R47P8.BojaGreska = System.Drawing.Color.Red
        Me.R47P8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P8.BrojDecimala = 2
        Me.R47P8.FocusColor = System.Drawing.Color.Khaki
        Me.R47P8.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P8.Greska = False
        Me.R47P8.Location = New System.Drawing.Point(203, 840)
        Me.R47P8.MaxLength = 15
        Me.R47P8.Name = "R47P8"
        Me.R47P8.NumberOnly = True
        Me.R47P8.SelectOnEnter = True
        Me.R47P8.Size = New System.Drawing.Size(62, 18)
        Me.R47P8.TabIndex = 111
        Me.R47P8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P8.TotalnoBlokirano = False
        Me.R47P8.UseFocusColor = True
        '
        'R47P33
        '
        Me.R47P33.AcceptsEnter = False
        Me.R47P33.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P33.Blokirano = False
        Me.R47P33.BojaBlokirano = System.Drawing.Color.White
        Me.R47P33.BojaGreska = System.Drawing.Color.Red
        Me.R47P33.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P33.BrojDecimala = 2
        Me.R47P33.FocusColor = System.Drawing.Color.Khaki
        Me.R47P33.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P33.Greska = False
        Me.R47P33.Location = New System.Drawing.Point(203, 930)
        Me.R47P33.MaxLength = 15
        Me.R47P33.Name = "R47P33"
        Me.R47P33.NumberOnly = True
        Me.R47P33.SelectOnEnter = True
        Me.R47P33.Size = New System.Drawing.Size(62, 18)
        Me.R47P33.TabIndex = 136
        Me.R47P33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P33.TotalnoBlokirano = False
        Me.R47P33.UseFocusColor = True
        '
        'R47P28
        '
        Me.R47P28.AcceptsEnter = False
        Me.R47P28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P28.Blokirano = False
        Me.R47P28.BojaBlokirano = System.Drawing.Color.White
        Me.R47P28.BojaGreska = System.Drawing.Color.Red
        Me.R47P28.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P28.BrojDecimala = 2
        Me.R47P28.FocusColor = System.Drawing.Color.Khaki
        Me.R47P28.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P28.Greska = False
        Me.R47P28.Location = New System.Drawing.Point(203, 912)
        Me.R47P28.MaxLength = 15
        Me.R47P28.Name = "R47P28"
        Me.R47P28.NumberOnly = True
        Me.R47P28.SelectOnEnter = True
        Me.R47P28.Size = New System.Drawing.Size(62, 18)
        Me.R47P28.TabIndex = 131
        Me.R47P28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P28.TotalnoBlokirano = False
        Me.R47P28.UseFocusColor = True
        '
        'R47P9
        '
        Me.R47P9.AcceptsEnter = False
        Me.R47P9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P9.Blokirano = False
        Me.R47P9.BojaBlokirano = System.Drawing.Color.White
        Me.R47P9.BojaGreska = System.Drawing.Color.Red
        Me.R47P9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P9.BrojDecimala = 2
        Me.R47P9.FocusColor = System.Drawing.Color.Khaki
        Me.R47P9.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P9.Greska = False
        Me.R47P9.Location = New System.Drawing.Point(267, 840)
        Me.R47P9.MaxLength = 15
        Me.R47P9.Name = "R47P9"
        Me.R47P9.NumberOnly = True
        Me.R47P9.SelectOnEnter = True
        Me.R47P9.Size = New System.Drawing.Size(112, 18)
        Me.R47P9.TabIndex = 112
        Me.R47P9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P9.TotalnoBlokirano = False
        Me.R47P9.UseFocusColor = True
        '
        'R47P34
        '
        Me.R47P34.AcceptsEnter = False
        Me.R47P34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P34.Blokirano = False
        Me.R47P34.BojaBlokirano = System.Drawing.Color.White
        Me.R47P34.BojaGreska = System.Drawing.Color.Red
        Me.R47P34.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P34.BrojDecimala = 2
        Me.R47P34.FocusColor = System.Drawing.Color.Khaki
        Me.R47P34.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P34.Greska = False
        Me.R47P34.Location = New System.Drawing.Point(267, 930)
        Me.R47P34.MaxLength = 15
        Me.R47P34.Name = "R47P34"
        Me.R47P34.NumberOnly = True
        Me.R47P34.SelectOnEnter = True
        Me.R47P34.Size = New System.Drawing.Size(112, 18)
        Me.R47P34.TabIndex = 137
        Me.R47P34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P34.TotalnoBlokirano = False
        Me.R47P34.UseFocusColor = True
        '
        'R47P29
        '
        Me.R47P29.AcceptsEnter = False
        Me.R47P29.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P29.Blokirano = False
        Me.R47P29.BojaBlokirano = System.Drawing.Color.White
        Me.R47P29.BojaGreska = System.Drawing.Color.Red
        Me.R47P29.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P29.BrojDecimala = 2
        Me.R47P29.FocusColor = System.Drawing.Color.Khaki
        Me.R47P29.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P29.Greska = False
        Me.R47P29.Location = New System.Drawing.Point(267, 912)
        Me.R47P29.MaxLength = 15
        Me.R47P29.Name = "R47P29"
        Me.R47P29.NumberOnly = True
        Me.R47P29.SelectOnEnter = True
        Me.R47P29.Size = New System.Drawing.Size(112, 18)
        Me.R47P29.TabIndex = 132
        Me.R47P29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P29.TotalnoBlokirano = False
        Me.R47P29.UseFocusColor = True
        '
        'R47P39
        '
        Me.R47P39.AcceptsEnter = False
        Me.R47P39.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P39.Blokirano = False
        Me.R47P39.BojaBlokirano = System.Drawing.Color.White
        Me.R47P39.BojaGreska = System.Drawing.Color.Red
        Me.R47P39.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P39.BrojDecimala = 2
        Me.R47P39.FocusColor = System.Drawing.Color.Khaki
        Me.R47P39.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P39.Greska = False
        Me.R47P39.Location = New System.Drawing.Point(267, 948)
        Me.R47P39.MaxLength = 15
        Me.R47P39.Name = "R47P39"
        Me.R47P39.NumberOnly = True
        Me.R47P39.SelectOnEnter = True
        Me.R47P39.Size = New System.Drawing.Size(112, 18)
        Me.R47P39.TabIndex = 142
        Me.R47P39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P39.TotalnoBlokirano = False
        Me.R47P39.UseFocusColor = True
        '
        'R47P14
        '
        Me.R47P14.AcceptsEnter = False
        Me.R47P14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P14.Blokirano = False
        Me.R47P14.BojaBlokirano = System.Drawing.Color.White
        Me.R47P14.BojaGreska = System.Drawing.Color.Red
        Me.R47P14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P14.BrojDecimala = 2
        Me.R47P14.FocusColor = System.Drawing.Color.Khaki
        Me.R47P14.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P14.Greska = False
        Me.R47P14.Location = New System.Drawing.Point(267, 858)
        Me.R47P14.MaxLength = 15
        Me.R47P14.Name = "R47P14"
        Me.R47P14.NumberOnly = True
        Me.R47P14.SelectOnEnter = True
        Me.R47P14.Size = New System.Drawing.Size(112, 18)
        Me.R47P14.TabIndex = 117
        Me.R47P14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P14.TotalnoBlokirano = False
        Me.R47P14.UseFocusColor = True
        '
        'R47P24
        '
        Me.R47P24.AcceptsEnter = False
        Me.R47P24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P24.Blokirano = False
        Me.R47P24.BojaBlokirano = System.Drawing.Color.White
        Me.R47P24.BojaGreska = System.Drawing.Color.Red
        Me.R47P24.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P24.BrojDecimala = 2
        Me.R47P24.FocusColor = System.Drawing.Color.Khaki
        Me.R47P24.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P24.Greska = False
        Me.R47P24.Location = New System.Drawing.Point(267, 894)
        Me.R47P24.MaxLength = 15
        Me.R47P24.Name = "R47P24"
        Me.R47P24.NumberOnly = True
        Me.R47P24.SelectOnEnter = True
        Me.R47P24.Size = New System.Drawing.Size(112, 18)
        Me.R47P24.TabIndex = 127
        Me.R47P24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P24.TotalnoBlokirano = False
        Me.R47P24.UseFocusColor = True
        '
        'R47P19
        '
        Me.R47P19.AcceptsEnter = False
        Me.R47P19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P19.Blokirano = False
        Me.R47P19.BojaBlokirano = System.Drawing.Color.White
        Me.R47P19.BojaGreska = System.Drawing.Color.Red
        Me.R47P19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P19.BrojDecimala = 2
        Me.R47P19.FocusColor = System.Drawing.Color.Khaki
        Me.R47P19.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P19.Greska = False
        Me.R47P19.Location = New System.Drawing.Point(267, 876)
        Me.R47P19.MaxLength = 15
        Me.R47P19.Name = "R47P19"
        Me.R47P19.NumberOnly = True
        Me.R47P19.SelectOnEnter = True
        Me.R47P19.Size = New System.Drawing.Size(112, 18)
        Me.R47P19.TabIndex = 122
        Me.R47P19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P19.TotalnoBlokirano = False
        Me.R47P19.UseFocusColor = True
        '
        'R47P4
        '
        Me.R47P4.AcceptsEnter = False
        Me.R47P4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P4.Blokirano = False
        Me.R47P4.BojaBlokirano = System.Drawing.Color.White
        Me.R47P4.BojaGreska = System.Drawing.Color.Red
        Me.R47P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P4.BrojDecimala = 2
        Me.R47P4.FocusColor = System.Drawing.Color.Khaki
        Me.R47P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P4.Greska = False
        Me.R47P4.Location = New System.Drawing.Point(267, 822)
        Me.R47P4.MaxLength = 15
        Me.R47P4.Name = "R47P4"
        Me.R47P4.NumberOnly = True
        Me.R47P4.SelectOnEnter = True
        Me.R47P4.Size = New System.Drawing.Size(112, 18)
        Me.R47P4.TabIndex = 107
        Me.R47P4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P4.TotalnoBlokirano = False
        Me.R47P4.UseFocusColor = True
        '
        'R47P44
        '
        Me.R47P44.AcceptsEnter = False
        Me.R47P44.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P44.Blokirano = False
        Me.R47P44.BojaBlokirano = System.Drawing.Color.White
        Me.R47P44.BojaGreska = System.Drawing.Color.Red
        Me.R47P44.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P44.BrojDecimala = 2
        Me.R47P44.FocusColor = System.Drawing.Color.Khaki
        Me.R47P44.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P44.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P44.Greska = False
        Me.R47P44.Location = New System.Drawing.Point(267, 966)
        Me.R47P44.MaxLength = 15
        Me.R47P44.Name = "R47P44"
        Me.R47P44.NumberOnly = True
        Me.R47P44.SelectOnEnter = True
        Me.R47P44.Size = New System.Drawing.Size(112, 18)
        Me.R47P44.TabIndex = 147
        Me.R47P44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P44.TotalnoBlokirano = False
        Me.R47P44.UseFocusColor = True
        '
        'R47P1
        '
        Me.R47P1.AcceptsEnter = False
        Me.R47P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P1.Blokirano = False
        Me.R47P1.BojaBlokirano = System.Drawing.Color.White
        Me.R47P1.BojaGreska = System.Drawing.Color.Red
        Me.R47P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P1.BrojDecimala = 0
        Me.R47P1.FocusColor = System.Drawing.Color.Khaki
        Me.R47P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P1.Greska = False
        Me.R47P1.Location = New System.Drawing.Point(51, 822)
        Me.R47P1.MaxLength = 2
        Me.R47P1.Name = "R47P1"
        Me.R47P1.NumberOnly = False
        Me.R47P1.SelectOnEnter = True
        Me.R47P1.Size = New System.Drawing.Size(42, 18)
        Me.R47P1.TabIndex = 104
        Me.R47P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P1.TotalnoBlokirano = False
        Me.R47P1.UseFocusColor = True
        '
        'R47P6
        '
        Me.R47P6.AcceptsEnter = False
        Me.R47P6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P6.Blokirano = False
        Me.R47P6.BojaBlokirano = System.Drawing.Color.White
        Me.R47P6.BojaGreska = System.Drawing.Color.Red
        Me.R47P6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P6.BrojDecimala = 0
        Me.R47P6.FocusColor = System.Drawing.Color.Khaki
        Me.R47P6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P6.Greska = False
        Me.R47P6.Location = New System.Drawing.Point(51, 840)
        Me.R47P6.MaxLength = 2
        Me.R47P6.Name = "R47P6"
        Me.R47P6.NumberOnly = False
        Me.R47P6.SelectOnEnter = True
        Me.R47P6.Size = New System.Drawing.Size(42, 18)
        Me.R47P6.TabIndex = 109
        Me.R47P6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P6.TotalnoBlokirano = False
        Me.R47P6.UseFocusColor = True
        '
        'R47P11
        '
        Me.R47P11.AcceptsEnter = False
        Me.R47P11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P11.Blokirano = False
        Me.R47P11.BojaBlokirano = System.Drawing.Color.White
        Me.R47P11.BojaGreska = System.Drawing.Color.Red
        Me.R47P11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P11.BrojDecimala = 0
        Me.R47P11.FocusColor = System.Drawing.Color.Khaki
        Me.R47P11.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P11.Greska = False
        Me.R47P11.Location = New System.Drawing.Point(51, 858)
        Me.R47P11.MaxLength = 2
        Me.R47P11.Name = "R47P11"
        Me.R47P11.NumberOnly = False
        Me.R47P11.SelectOnEnter = True
        Me.R47P11.Size = New System.Drawing.Size(42, 18)
        Me.R47P11.TabIndex = 114
        Me.R47P11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P11.TotalnoBlokirano = False
        Me.R47P11.UseFocusColor = True
        '
        'R47P16
        '
        Me.R47P16.AcceptsEnter = False
        Me.R47P16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P16.Blokirano = False
        Me.R47P16.BojaBlokirano = System.Drawing.Color.White
        Me.R47P16.BojaGreska = System.Drawing.Color.Red
        Me.R47P16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P16.BrojDecimala = 0
        Me.R47P16.FocusColor = System.Drawing.Color.Khaki
        Me.R47P16.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P16.Greska = False
        Me.R47P16.Location = New System.Drawing.Point(51, 876)
        Me.R47P16.MaxLength = 2
        Me.R47P16.Name = "R47P16"
        Me.R47P16.NumberOnly = False
        Me.R47P16.SelectOnEnter = True
        Me.R47P16.Size = New System.Drawing.Size(42, 18)
        Me.R47P16.TabIndex = 119
        Me.R47P16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P16.TotalnoBlokirano = False
        Me.R47P16.UseFocusColor = True
        '
        'R47P21
        '
        Me.R47P21.AcceptsEnter = False
        Me.R47P21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P21.Blokirano = False
        Me.R47P21.BojaBlokirano = System.Drawing.Color.White
        Me.R47P21.BojaGreska = System.Drawing.Color.Red
        Me.R47P21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P21.BrojDecimala = 0
        Me.R47P21.FocusColor = System.Drawing.Color.Khaki
        Me.R47P21.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P21.Greska = False
        Me.R47P21.Location = New System.Drawing.Point(51, 894)
        Me.R47P21.MaxLength = 2
        Me.R47P21.Name = "R47P21"
        Me.R47P21.NumberOnly = False
        Me.R47P21.SelectOnEnter = True
        Me.R47P21.Size = New System.Drawing.Size(42, 18)
        Me.R47P21.TabIndex = 124
        Me.R47P21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P21.TotalnoBlokirano = False
        Me.R47P21.UseFocusColor = True
        '
        'R47P26
        '
        Me.R47P26.AcceptsEnter = False
        Me.R47P26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P26.Blokirano = False
        Me.R47P26.BojaBlokirano = System.Drawing.Color.White
        Me.R47P26.BojaGreska = System.Drawing.Color.Red
        Me.R47P26.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P26.BrojDecimala = 0
        Me.R47P26.FocusColor = System.Drawing.Color.Khaki
        Me.R47P26.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P26.Greska = False
        Me.R47P26.Location = New System.Drawing.Point(51, 912)
        Me.R47P26.MaxLength = 2
        Me.R47P26.Name = "R47P26"
        Me.R47P26.NumberOnly = False
        Me.R47P26.SelectOnEnter = True
        Me.R47P26.Size = New System.Drawing.Size(42, 18)
        Me.R47P26.TabIndex = 129
        Me.R47P26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P26.TotalnoBlokirano = False
        Me.R47P26.UseFocusColor = True
        '
        'R47P31
        '
        Me.R47P31.AcceptsEnter = False
        Me.R47P31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P31.Blokirano = False
        Me.R47P31.BojaBlokirano = System.Drawing.Color.White
        Me.R47P31.BojaGreska = System.Drawing.Color.Red
        Me.R47P31.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P31.BrojDecimala = 0
        Me.R47P31.FocusColor = System.Drawing.Color.Khaki
        Me.R47P31.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P31.Greska = False
        Me.R47P31.Location = New System.Drawing.Point(51, 930)
        Me.R47P31.MaxLength = 2
        Me.R47P31.Name = "R47P31"
        Me.R47P31.NumberOnly = False
        Me.R47P31.SelectOnEnter = True
        Me.R47P31.Size = New System.Drawing.Size(42, 18)
        Me.R47P31.TabIndex = 134
        Me.R47P31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P31.TotalnoBlokirano = False
        Me.R47P31.UseFocusColor = True
        '
        'R47P36
        '
        Me.R47P36.AcceptsEnter = False
        Me.R47P36.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P36.Blokirano = False
        Me.R47P36.BojaBlokirano = System.Drawing.Color.White
        Me.R47P36.BojaGreska = System.Drawing.Color.Red
        Me.R47P36.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P36.BrojDecimala = 0
        Me.R47P36.FocusColor = System.Drawing.Color.Khaki
        Me.R47P36.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P36.Greska = False
        Me.R47P36.Location = New System.Drawing.Point(51, 948)
        Me.R47P36.MaxLength = 2
        Me.R47P36.Name = "R47P36"
        Me.R47P36.NumberOnly = False
        Me.R47P36.SelectOnEnter = True
        Me.R47P36.Size = New System.Drawing.Size(42, 18)
        Me.R47P36.TabIndex = 139
        Me.R47P36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P36.TotalnoBlokirano = False
        Me.R47P36.UseFocusColor = True
        '
        'R47P41
        '
        Me.R47P41.AcceptsEnter = False
        Me.R47P41.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P41.Blokirano = False
        Me.R47P41.BojaBlokirano = System.Drawing.Color.White
        Me.R47P41.BojaGreska = System.Drawing.Color.Red
        Me.R47P41.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P41.BrojDecimala = 0
        Me.R47P41.FocusColor = System.Drawing.Color.Khaki
        Me.R47P41.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P41.Greska = False
        Me.R47P41.Location = New System.Drawing.Point(51, 966)
        Me.R47P41.MaxLength = 2
        Me.R47P41.Name = "R47P41"
        Me.R47P41.NumberOnly = False
        Me.R47P41.SelectOnEnter = True
        Me.R47P41.Size = New System.Drawing.Size(42, 18)
        Me.R47P41.TabIndex = 144
        Me.R47P41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P41.TotalnoBlokirano = False
        Me.R47P41.UseFocusColor = True
        '
        'R47P10
        '
        Me.R47P10.AcceptsEnter = False
        Me.R47P10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P10.Blokirano = False
        Me.R47P10.BojaBlokirano = System.Drawing.Color.White
        Me.R47P10.BojaGreska = System.Drawing.Color.Red
        Me.R47P10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P10.BrojDecimala = 0
        Me.R47P10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R47P10.FocusColor = System.Drawing.Color.Khaki
        Me.R47P10.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P10.Greska = False
        Me.R47P10.Location = New System.Drawing.Point(381, 840)
        Me.R47P10.MaxLength = 1
        Me.R47P10.Name = "R47P10"
        Me.R47P10.NumberOnly = False
        Me.R47P10.SelectOnEnter = True
        Me.R47P10.Size = New System.Drawing.Size(18, 18)
        Me.R47P10.TabIndex = 113
        Me.R47P10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P10.TotalnoBlokirano = False
        Me.R47P10.UseFocusColor = True
        '
        'R47P35
        '
        Me.R47P35.AcceptsEnter = False
        Me.R47P35.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P35.Blokirano = False
        Me.R47P35.BojaBlokirano = System.Drawing.Color.White
        Me.R47P35.BojaGreska = System.Drawing.Color.Red
        Me.R47P35.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P35.BrojDecimala = 0
        Me.R47P35.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R47P35.FocusColor = System.Drawing.Color.Khaki
        Me.R47P35.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P35.Greska = False
        Me.R47P35.Location = New System.Drawing.Point(381, 930)
        Me.R47P35.MaxLength = 1
        Me.R47P35.Name = "R47P35"
        Me.R47P35.NumberOnly = False
        Me.R47P35.SelectOnEnter = True
        Me.R47P35.Size = New System.Drawing.Size(18, 18)
        Me.R47P35.TabIndex = 138
        Me.R47P35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P35.TotalnoBlokirano = False
        Me.R47P35.UseFocusColor = True
        '
        'R47P30
        '
        Me.R47P30.AcceptsEnter = False
        Me.R47P30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P30.Blokirano = False
        Me.R47P30.BojaBlokirano = System.Drawing.Color.White
        Me.R47P30.BojaGreska = System.Drawing.Color.Red
        Me.R47P30.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P30.BrojDecimala = 0
        Me.R47P30.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R47P30.FocusColor = System.Drawing.Color.Khaki
        Me.R47P30.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P30.Greska = False
        Me.R47P30.Location = New System.Drawing.Point(381, 912)
        Me.R47P30.MaxLength = 1
        Me.R47P30.Name = "R47P30"
        Me.R47P30.NumberOnly = False
        Me.R47P30.SelectOnEnter = True
        Me.R47P30.Size = New System.Drawing.Size(18, 18)
        Me.R47P30.TabIndex = 133
        Me.R47P30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P30.TotalnoBlokirano = False
        Me.R47P30.UseFocusColor = True
        '
        'R47P40
        '
        Me.R47P40.AcceptsEnter = False
        Me.R47P40.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P40.Blokirano = False
        Me.R47P40.BojaBlokirano = System.Drawing.Color.White
        Me.R47P40.BojaGreska = System.Drawing.Color.Red
        Me.R47P40.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P40.BrojDecimala = 0
        Me.R47P40.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R47P40.FocusColor = System.Drawing.Color.Khaki
        Me.R47P40.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P40.Greska = False
        Me.R47P40.Location = New System.Drawing.Point(381, 948)
        Me.R47P40.MaxLength = 1
        Me.R47P40.Name = "R47P40"
        Me.R47P40.NumberOnly = False
        Me.R47P40.SelectOnEnter = True
        Me.R47P40.Size = New System.Drawing.Size(18, 18)
        Me.R47P40.TabIndex = 143
        Me.R47P40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P40.TotalnoBlokirano = False
        Me.R47P40.UseFocusColor = True
        '
        'R47P15
        '
        Me.R47P15.AcceptsEnter = False
        Me.R47P15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P15.Blokirano = False
        Me.R47P15.BojaBlokirano = System.Drawing.Color.White
        Me.R47P15.BojaGreska = System.Drawing.Color.Red
        Me.R47P15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P15.BrojDecimala = 0
        Me.R47P15.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R47P15.FocusColor = System.Drawing.Color.Khaki
        Me.R47P15.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P15.Greska = False
        Me.R47P15.Location = New System.Drawing.Point(381, 858)
        Me.R47P15.MaxLength = 1
        Me.R47P15.Name = "R47P15"
        Me.R47P15.NumberOnly = False
        Me.R47P15.SelectOnEnter = True
        Me.R47P15.Size = New System.Drawing.Size(18, 18)
        Me.R47P15.TabIndex = 118
        Me.R47P15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P15.TotalnoBlokirano = False
        Me.R47P15.UseFocusColor = True
        '
        'R47P25
        '
        Me.R47P25.AcceptsEnter = False
        Me.R47P25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P25.Blokirano = False
        Me.R47P25.BojaBlokirano = System.Drawing.Color.White
        Me.R47P25.BojaGreska = System.Drawing.Color.Red
        Me.R47P25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P25.BrojDecimala = 0
        Me.R47P25.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R47P25.FocusColor = System.Drawing.Color.Khaki
        Me.R47P25.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P25.Greska = False
        Me.R47P25.Location = New System.Drawing.Point(381, 894)
        Me.R47P25.MaxLength = 1
        Me.R47P25.Name = "R47P25"
        Me.R47P25.NumberOnly = False
        Me.R47P25.SelectOnEnter = True
        Me.R47P25.Size = New System.Drawing.Size(18, 18)
        Me.R47P25.TabIndex = 128
        Me.R47P25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P25.TotalnoBlokirano = False
        Me.R47P25.UseFocusColor = True
        '
        'R47P20
        '
        Me.R47P20.AcceptsEnter = False
        Me.R47P20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P20.Blokirano = False
        Me.R47P20.BojaBlokirano = System.Drawing.Color.White
        Me.R47P20.BojaGreska = System.Drawing.Color.Red
        Me.R47P20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P20.BrojDecimala = 0
        Me.R47P20.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R47P20.FocusColor = System.Drawing.Color.Khaki
        Me.R47P20.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P20.Greska = False
        Me.R47P20.Location = New System.Drawing.Point(381, 876)
        Me.R47P20.MaxLength = 1
        Me.R47P20.Name = "R47P20"
        Me.R47P20.NumberOnly = False
        Me.R47P20.SelectOnEnter = True
        Me.R47P20.Size = New System.Drawing.Size(18, 18)
        Me.R47P20.TabIndex = 123
        Me.R47P20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P20.TotalnoBlokirano = False
        Me.R47P20.UseFocusColor = True
        '
        'R47P5
        '
        Me.R47P5.AcceptsEnter = False
        Me.R47P5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P5.Blokirano = False
        Me.R47P5.BojaBlokirano = System.Drawing.Color.White
        Me.R47P5.BojaGreska = System.Drawing.Color.Red
        Me.R47P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P5.BrojDecimala = 0
        Me.R47P5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R47P5.FocusColor = System.Drawing.Color.Khaki
        Me.R47P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P5.Greska = False
        Me.R47P5.Location = New System.Drawing.Point(381, 822)
        Me.R47P5.MaxLength = 1
        Me.R47P5.Name = "R47P5"
        Me.R47P5.NumberOnly = False
        Me.R47P5.SelectOnEnter = True
        Me.R47P5.Size = New System.Drawing.Size(18, 18)
        Me.R47P5.TabIndex = 108
        Me.R47P5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P5.TotalnoBlokirano = False
        Me.R47P5.UseFocusColor = True
        '
        'R47P45
        '
        Me.R47P45.AcceptsEnter = False
        Me.R47P45.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P45.Blokirano = False
        Me.R47P45.BojaBlokirano = System.Drawing.Color.White
        Me.R47P45.BojaGreska = System.Drawing.Color.Red
        Me.R47P45.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P45.BrojDecimala = 0
        Me.R47P45.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R47P45.FocusColor = System.Drawing.Color.Khaki
        Me.R47P45.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P45.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P45.Greska = False
        Me.R47P45.Location = New System.Drawing.Point(381, 966)
        Me.R47P45.MaxLength = 1
        Me.R47P45.Name = "R47P45"
        Me.R47P45.NumberOnly = False
        Me.R47P45.SelectOnEnter = True
        Me.R47P45.Size = New System.Drawing.Size(18, 18)
        Me.R47P45.TabIndex = 148
        Me.R47P45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P45.TotalnoBlokirano = False
        Me.R47P45.UseFocusColor = True
        '
        'R47P46
        '
        Me.R47P46.AcceptsEnter = False
        Me.R47P46.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P46.Blokirano = False
        Me.R47P46.BojaBlokirano = System.Drawing.Color.White
        Me.R47P46.BojaGreska = System.Drawing.Color.Red
        Me.R47P46.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P46.BrojDecimala = 0
        Me.R47P46.FocusColor = System.Drawing.Color.Khaki
        Me.R47P46.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P46.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P46.Greska = False
        Me.R47P46.Location = New System.Drawing.Point(285, 986)
        Me.R47P46.MaxLength = 15
        Me.R47P46.Name = "R47P46"
        Me.R47P46.NumberOnly = False
        Me.R47P46.SelectOnEnter = True
        Me.R47P46.Size = New System.Drawing.Size(94, 18)
        Me.R47P46.TabIndex = 149
        Me.R47P46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P46.TotalnoBlokirano = False
        Me.R47P46.UseFocusColor = True
        '
        'Line56
        '
        Me.Line56.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line56.Horizontalna = False
        Me.Line56.Location = New System.Drawing.Point(399, 802)
        Me.Line56.Name = "Line56"
        Me.Line56.Sirina = 1
    End Sub

End Class
