Partial Class frmCIM
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Line35
        '
        Me.Line35.TabStop = False
        Me.Line35.Text = "Line1"
        '
        'Line36
        '
        Me.Line36.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line36.Horizontalna = False
        Me.Line36.Location = New System.Drawing.Point(122, 340)
        Me.Line36.Name = "Line36"
        Me.Line36.Sirina = 1
        Me.Line36.Size = New System.Drawing.Size(1, 24)
        Me.Line36.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line36.TabIndex = 232
        Me.Line36.TabStop = False
        Me.Line36.Text = "Line1"
        '
        'Line37
        '
        Me.Line37.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line37.Horizontalna = False
        Me.Line37.Location = New System.Drawing.Point(242, 340)
        Me.Line37.Name = "Line37"
        Me.Line37.Sirina = 1
        Me.Line37.Size = New System.Drawing.Size(1, 24)
        Me.Line37.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line37.TabIndex = 232
        Me.Line37.TabStop = False
        Me.Line37.Text = "Line1"
        '
        'Line38
        '
        Me.Line38.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line38.Horizontalna = False
        Me.Line38.Location = New System.Drawing.Point(294, 340)
        Me.Line38.Name = "Line38"
        Me.Line38.Sirina = 1
        Me.Line38.Size = New System.Drawing.Size(1, 24)
        Me.Line38.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line38.TabIndex = 232
        Me.Line38.TabStop = False
        Me.Line38.Text = "Line1"
        '
        'Line39
        '
        Me.Line39.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line39.Horizontalna = False
        Me.Line39.Location = New System.Drawing.Point(276, 350)
        Me.Line39.Name = "Line39"
        Me.Line39.Sirina = 1
        Me.Line39.Size = New System.Drawing.Size(1, 14)
        Me.Line39.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line39.TabIndex = 232
        Me.Line39.TabStop = False
        Me.Line39.Text = "Line1"
        '
        'Line40
        '
        Me.Line40.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line40.Horizontalna = False
        Me.Line40.Location = New System.Drawing.Point(312, 350)
        Me.Line40.Name = "Line40"
        Me.Line40.Sirina = 1
        Me.Line40.Size = New System.Drawing.Size(1, 14)
        Me.Line40.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line40.TabIndex = 232
        Me.Line40.TabStop = False
        Me.Line40.Text = "Line1"
        '
        'Line41
        '
        Me.Line41.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line41.Horizontalna = False
        Me.Line41.Location = New System.Drawing.Point(330, 350)
        Me.Line41.Name = "Line41"
        Me.Line41.Sirina = 1
        Me.Line41.Size = New System.Drawing.Size(1, 14)
        Me.Line41.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line41.TabIndex = 232
        Me.Line41.TabStop = False
        Me.Line41.Text = "Line1"
        '
        'Line42
        '
        Me.Line42.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line42.Horizontalna = False
        Me.Line42.Location = New System.Drawing.Point(348, 350)
        Me.Line42.Name = "Line42"
        Me.Line42.Sirina = 1
        Me.Line42.Size = New System.Drawing.Size(1, 14)
        Me.Line42.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line42.TabIndex = 232
        Me.Line42.TabStop = False
        Me.Line42.Text = "Line1"
        '
        'Line43
        '
        Me.Line43.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line43.Horizontalna = False
        Me.Line43.Location = New System.Drawing.Point(366, 350)
        Me.Line43.Name = "Line43"
        Me.Line43.Sirina = 1
        Me.Line43.Size = New System.Drawing.Size(1, 14)
        Me.Line43.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line43.TabIndex = 232
        Me.Line43.TabStop = False
        Me.Line43.Text = "Line1"
        '
        'Line44
        '
        Me.Line44.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line44.Horizontalna = False
        Me.Line44.Location = New System.Drawing.Point(384, 350)
        Me.Line44.Name = "Line44"
        Me.Line44.Sirina = 1
        Me.Line44.Size = New System.Drawing.Size(1, 14)
        Me.Line44.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line44.TabIndex = 232
        Me.Line44.TabStop = False
        Me.Line44.Text = "Line1"
        '
        'Line45
        '
        Me.Line45.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line45.Horizontalna = True
        Me.Line45.Location = New System.Drawing.Point(404, 392)
        Me.Line45.Name = "Line45"
        Me.Line45.Sirina = 1
        Me.Line45.Size = New System.Drawing.Size(358, 1)
        Me.Line45.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line45.TabIndex = 230
        Me.Line45.TabStop = False
        Me.Line45.Text = "Line1"
        '
        'Line46
        '
        Me.Line46.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line46.Horizontalna = True
        Me.Line46.Location = New System.Drawing.Point(536, 364)
        Me.Line46.Name = "Line46"
        Me.Line46.Sirina = 1
        Me.Line46.Size = New System.Drawing.Size(226, 1)
        Me.Line46.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line46.TabIndex = 230
        Me.Line46.TabStop = False
        Me.Line46.Text = "Line1"
        '
        'Line47
        '
        Me.Line47.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line47.Horizontalna = False
        Me.Line47.Location = New System.Drawing.Point(536, 340)
        Me.Line47.Name = "Line47"
        Me.Line47.Sirina = 1
        Me.Line47.Size = New System.Drawing.Size(1, 24)
        Me.Line47.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line47.TabIndex = 232
        Me.Line47.TabStop = False
        Me.Line47.Text = "Line1"
        '
        'Line48
        '
        Me.Line48.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line48.Horizontalna = False
        Me.Line48.Location = New System.Drawing.Point(726, 902)
        Me.Line48.Name = "Line48"
        Me.Line48.Sirina = 1
        Me.Line48.Size = New System.Drawing.Size(1, 14)
        Me.Line48.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line48.TabIndex = 232
        Me.Line48.TabStop = False
        Me.Line48.Text = "Line1"
        '
        'Line49
        '
        Me.Line49.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line49.Horizontalna = False
        Me.Line49.Location = New System.Drawing.Point(690, 902)
        Me.Line49.Name = "Line49"
        Me.Line49.Sirina = 1
        Me.Line49.Size = New System.Drawing.Size(1, 94)
        Me.Line49.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line49.TabIndex = 232
        Me.Line49.TabStop = False
        Me.Line49.Text = "Line1"
        '
        'Line50
        '
        Me.Line50.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line50.Horizontalna = False
        Me.Line50.Location = New System.Drawing.Point(744, 902)
        Me.Line50.Name = "Line50"
        Me.Line50.Sirina = 1
        Me.Line50.Size = New System.Drawing.Size(1, 14)
        Me.Line50.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line50.TabIndex = 232
        Me.Line50.TabStop = False
        Me.Line50.Text = "Line1"
        '
        'Line51
        '
        Me.Line51.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line51.Horizontalna = False
        Me.Line51.Location = New System.Drawing.Point(654, 882)
        Me.Line51.Name = "Line51"
        Me.Line51.Sirina = 1
        Me.Line51.Size = New System.Drawing.Size(1, 34)
        Me.Line51.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line51.TabIndex = 232
        Me.Line51.TabStop = False
        Me.Line51.Text = "Line1"
        '
        'Line52
        '
        Me.Line52.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line52.Horizontalna = False
        Me.Line52.Location = New System.Drawing.Point(708, 902)
        Me.Line52.Name = "Line52"
        Me.Line52.Sirina = 1
        Me.Line52.Size = New System.Drawing.Size(1, 14)
        Me.Line52.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line52.TabIndex = 232
        Me.Line52.TabStop = False
        Me.Line52.Text = "Line1"
        '
        'Line53
        '
        Me.Line53.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line53.Horizontalna = False
        Me.Line53.Location = New System.Drawing.Point(636, 340)
        Me.Line53.Name = "Line53"
        Me.Line53.Sirina = 1
        Me.Line53.Size = New System.Drawing.Size(1, 24)
        Me.Line53.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line53.TabIndex = 232
        Me.Line53.TabStop = False
        Me.Line53.Text = "Line1"
        '
        'Line54
        '
        Me.Line54.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line54.Horizontalna = True
        Me.Line54.Location = New System.Drawing.Point(404, 464)
        Me.Line54.Name = "Line54"
        Me.Line54.Sirina = 1
        Me.Line54.Size = New System.Drawing.Size(358, 1)
        Me.Line54.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line54.TabIndex = 230
        Me.Line54.TabStop = False
        Me.Line54.Text = "Line1"
        '
        'R16P7
        '
        Me.R16P7.AcceptsEnter = False
        Me.R16P7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R16P7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R16P7.Blokirano = False
        Me.R16P7.BojaBlokirano = System.Drawing.Color.White
        Me.R16P7.BojaGreska = System.Drawing.Color.Red
        Me.R16P7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R16P7.BrojDecimala = 0
        Me.R16P7.FocusColor = System.Drawing.Color.Khaki
        Me.R16P7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R16P7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R16P7.Greska = False
        Me.R16P7.Location = New System.Drawing.Point(470, 372)
        Me.R16P7.MaxLength = 90
        Me.R16P7.Name = "R16P7"
        Me.R16P7.NumberOnly = False
        Me.R16P7.SelectOnEnter = True
        Me.R16P7.Size = New System.Drawing.Size(292, 20)
        Me.R16P7.TabIndex = 74
        Me.R16P7.TotalnoBlokirano = False
        Me.R16P7.UseFocusColor = True
        '
        'R17P1
        '
        Me.R17P1.AcceptsEnter = False
        Me.R17P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R17P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R17P1.Blokirano = False
        Me.R17P1.BojaBlokirano = System.Drawing.Color.White
        Me.R17P1.BojaGreska = System.Drawing.Color.Red
        Me.R17P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R17P1.BrojDecimala = 0
        Me.R17P1.FocusColor = System.Drawing.Color.Khaki
        Me.R17P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R17P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R17P1.Greska = False
        Me.R17P1.Location = New System.Drawing.Point(654, 344)
        Me.R17P1.MaxLength = 30
        Me.R17P1.Name = "R17P1"
        Me.R17P1.NumberOnly = False
        Me.R17P1.SelectOnEnter = True
        Me.R17P1.Size = New System.Drawing.Size(108, 20)
        Me.R17P1.TabIndex = 72
        Me.R17P1.TotalnoBlokirano = False
        Me.R17P1.UseFocusColor = True
        '
        'R51P3
        '
        Me.R51P3.AcceptsEnter = False
        Me.R51P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R51P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R51P3.Blokirano = False
        Me.R51P3.BojaBlokirano = System.Drawing.Color.White
        Me.R51P3.BojaGreska = System.Drawing.Color.Red
        Me.R51P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R51P3.BrojDecimala = 0
        Me.R51P3.FocusColor = System.Drawing.Color.Khaki
        Me.R51P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R51P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R51P3.Greska = False
        Me.R51P3.Location = New System.Drawing.Point(640, 896)
        Me.R51P3.MaxLength = 1
        Me.R51P3.Name = "R51P3"
        Me.R51P3.NumberOnly = False
        Me.R51P3.SelectOnEnter = True
        Me.R51P3.Size = New System.Drawing.Size(14, 20)
        Me.R51P3.TabIndex = 123
        Me.R51P3.TotalnoBlokirano = False
        Me.R51P3.UseFocusColor = True
        '
        'R51P4
        '
        Me.R51P4.AcceptsEnter = False
        Me.R51P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R51P4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R51P4.Blokirano = False
        Me.R51P4.BojaBlokirano = System.Drawing.Color.White
        Me.R51P4.BojaGreska = System.Drawing.Color.Red
        Me.R51P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R51P4.BrojDecimala = 0
        Me.R51P4.FocusColor = System.Drawing.Color.Khaki
        Me.R51P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R51P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R51P4.Greska = False
        Me.R51P4.Location = New System.Drawing.Point(656, 896)
        Me.R51P4.MaxLength = 1
        Me.R51P4.Name = "R51P4"
        Me.R51P4.NumberOnly = False
        Me.R51P4.SelectOnEnter = True
        Me.R51P4.Size = New System.Drawing.Size(16, 20)
        Me.R51P4.TabIndex = 124
        Me.R51P4.TotalnoBlokirano = False
        Me.R51P4.UseFocusColor = True
        '
        'R51P6
        '
        Me.R51P6.AcceptsEnter = False
        Me.R51P6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R51P6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R51P6.Blokirano = False
        Me.R51P6.BojaBlokirano = System.Drawing.Color.White
        Me.R51P6.BojaGreska = System.Drawing.Color.Red
        Me.R51P6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R51P6.BrojDecimala = 0
        Me.R51P6.FocusColor = System.Drawing.Color.Khaki
        Me.R51P6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R51P6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R51P6.Greska = False
        Me.R51P6.Location = New System.Drawing.Point(692, 896)
        Me.R51P6.MaxLength = 1
        Me.R51P6.Name = "R51P6"
        Me.R51P6.NumberOnly = False
        Me.R51P6.SelectOnEnter = True
        Me.R51P6.Size = New System.Drawing.Size(16, 20)
        Me.R51P6.TabIndex = 126
        Me.R51P6.TotalnoBlokirano = False
        Me.R51P6.UseFocusColor = True
        '
        'R51P7
        '
        Me.R51P7.AcceptsEnter = False
        Me.R51P7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R51P7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R51P7.Blokirano = False
        Me.R51P7.BojaBlokirano = System.Drawing.Color.White
        Me.R51P7.BojaGreska = System.Drawing.Color.Red
        Me.R51P7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R51P7.BrojDecimala = 0
        Me.R51P7.FocusColor = System.Drawing.Color.Khaki
        Me.R51P7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R51P7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R51P7.Greska = False
        Me.R51P7.Location = New System.Drawing.Point(710, 896)
        Me.R51P7.MaxLength = 1
        Me.R51P7.Name = "R51P7"
        Me.R51P7.NumberOnly = False
        Me.R51P7.SelectOnEnter = True
        Me.R51P7.Size = New System.Drawing.Size(16, 20)
        Me.R51P7.TabIndex = 127
        Me.R51P7.TotalnoBlokirano = False
        Me.R51P7.UseFocusColor = True
        '
        'R51P9
        '
        Me.R51P9.AcceptsEnter = False
        Me.R51P9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R51P9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R51P9.Blokirano = False
        Me.R51P9.BojaBlokirano = System.Drawing.Color.White
        Me.R51P9.BojaGreska = System.Drawing.Color.Red
        Me.R51P9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R51P9.BrojDecimala = 0
        Me.R51P9.FocusColor = System.Drawing.Color.Khaki
        Me.R51P9.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R51P9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R51P9.Greska = False
        Me.R51P9.Location = New System.Drawing.Point(746, 896)
        Me.R51P9.MaxLength = 1
        Me.R51P9.Name = "R51P9"
        Me.R51P9.NumberOnly = False
        Me.R51P9.SelectOnEnter = True
        Me.R51P9.Size = New System.Drawing.Size(16, 20)
        Me.R51P9.TabIndex = 129
        Me.R51P9.TotalnoBlokirano = False
        Me.R51P9.UseFocusColor = True
        '
        'R12P8
        '
        Me.R12P8.AcceptsEnter = False
        Me.R12P8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R12P8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R12P8.Blokirano = False
        Me.R12P8.BojaBlokirano = System.Drawing.Color.White
        Me.R12P8.BojaGreska = System.Drawing.Color.Red
        Me.R12P8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R12P8.BrojDecimala = 0
        Me.R12P8.FocusColor = System.Drawing.Color.Khaki
        Me.R12P8.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R12P8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R12P8.Greska = False
        Me.R12P8.Location = New System.Drawing.Point(386, 344)
        Me.R12P8.MaxLength = 1
        Me.R12P8.Name = "R12P8"
        Me.R12P8.NumberOnly = False
        Me.R12P8.SelectOnEnter = True
        Me.R12P8.Size = New System.Drawing.Size(16, 20)
        Me.R12P8.TabIndex = 51
        Me.R12P8.TotalnoBlokirano = False
        Me.R12P8.UseFocusColor = True
        '
        'R12P7
        '
        Me.R12P7.AcceptsEnter = False
        Me.R12P7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R12P7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R12P7.Blokirano = False
        Me.R12P7.BojaBlokirano = System.Drawing.Color.White
        Me.R12P7.BojaGreska = System.Drawing.Color.Red
        Me.R12P7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R12P7.BrojDecimala = 0
        Me.R12P7.FocusColor = System.Drawing.Color.Khaki
        Me.R12P7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R12P7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R12P7.Greska = False
        Me.R12P7.Location = New System.Drawing.Point(368, 344)
        Me.R12P7.MaxLength = 1
        Me.R12P7.Name = "R12P7"
        Me.R12P7.NumberOnly = False
        Me.R12P7.SelectOnEnter = True
        Me.R12P7.Size = New System.Drawing.Size(16, 20)
        Me.R12P7.TabIndex = 50
        Me.R12P7.TotalnoBlokirano = False
        Me.R12P7.UseFocusColor = True
        '
        'R12P6
        '
        Me.R12P6.AcceptsEnter = False
        Me.R12P6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R12P6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R12P6.Blokirano = False
        Me.R12P6.BojaBlokirano = System.Drawing.Color.White
        Me.R12P6.BojaGreska = System.Drawing.Color.Red
        Me.R12P6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R12P6.BrojDecimala = 0
        Me.R12P6.FocusColor = System.Drawing.Color.Khaki
        Me.R12P6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R12P6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R12P6.Greska = False
        Me.R12P6.Location = New System.Drawing.Point(350, 344)
        Me.R12P6.MaxLength = 1
        Me.R12P6.Name = "R12P6"
        Me.R12P6.NumberOnly = False
        Me.R12P6.SelectOnEnter = True
        Me.R12P6.Size = New System.Drawing.Size(16, 20)
        Me.R12P6.TabIndex = 49
        Me.R12P6.TotalnoBlokirano = False
        Me.R12P6.UseFocusColor = True
        '
        'R12P5
        '
        Me.R12P5.AcceptsEnter = False
        Me.R12P5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R12P5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R12P5.Blokirano = False
        Me.R12P5.BojaBlokirano = System.Drawing.Color.White
        Me.R12P5.BojaGreska = System.Drawing.Color.Red
        Me.R12P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R12P5.BrojDecimala = 0
        Me.R12P5.FocusColor = System.Drawing.Color.Khaki
        Me.R12P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R12P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R12P5.Greska = False
        Me.R12P5.Location = New System.Drawing.Point(332, 344)
        Me.R12P5.MaxLength = 1
        Me.R12P5.Name = "R12P5"
        Me.R12P5.NumberOnly = False
        Me.R12P5.SelectOnEnter = True
        Me.R12P5.Size = New System.Drawing.Size(16, 20)
        Me.R12P5.TabIndex = 48
        Me.R12P5.TotalnoBlokirano = False
        Me.R12P5.UseFocusColor = True
        '
        'R12P4
        '
        Me.R12P4.AcceptsEnter = False
        Me.R12P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R12P4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R12P4.Blokirano = False
        Me.R12P4.BojaBlokirano = System.Drawing.Color.White
        Me.R12P4.BojaGreska = System.Drawing.Color.Red
        Me.R12P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R12P4.BrojDecimala = 0
        Me.R12P4.FocusColor = System.Drawing.Color.Khaki
        Me.R12P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R12P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R12P4.Greska = False
        Me.R12P4.Location = New System.Drawing.Point(314, 344)
        Me.R12P4.MaxLength = 1
        Me.R12P4.Name = "R12P4"
        Me.R12P4.NumberOnly = False
        Me.R12P4.SelectOnEnter = True
        Me.R12P4.Size = New System.Drawing.Size(16, 20)
        Me.R12P4.TabIndex = 47
        Me.R12P4.TotalnoBlokirano = False
        Me.R12P4.UseFocusColor = True
        '
        'R12P3
        '
        Me.R12P3.AcceptsEnter = False
        Me.R12P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R12P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R12P3.Blokirano = False
        Me.R12P3.BojaBlokirano = System.Drawing.Color.White
        Me.R12P3.BojaGreska = System.Drawing.Color.Red
        Me.R12P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R12P3.BrojDecimala = 0
        Me.R12P3.FocusColor = System.Drawing.Color.Khaki
        Me.R12P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R12P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R12P3.Greska = False
        Me.R12P3.Location = New System.Drawing.Point(296, 344)
        Me.R12P3.MaxLength = 1
        Me.R12P3.Name = "R12P3"
        Me.R12P3.NumberOnly = False
        Me.R12P3.SelectOnEnter = True
        Me.R12P3.Size = New System.Drawing.Size(16, 20)
        Me.R12P3.TabIndex = 46
        Me.R12P3.TotalnoBlokirano = False
        Me.R12P3.UseFocusColor = True
        '
        'R12P2
        '
        Me.R12P2.AcceptsEnter = False
        Me.R12P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R12P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R12P2.Blokirano = False
        Me.R12P2.BojaBlokirano = System.Drawing.Color.White
        Me.R12P2.BojaGreska = System.Drawing.Color.Red
        Me.R12P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R12P2.BrojDecimala = 0
        Me.R12P2.FocusColor = System.Drawing.Color.Khaki
        Me.R12P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R12P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R12P2.Greska = False
        Me.R12P2.Location = New System.Drawing.Point(278, 344)
        Me.R12P2.MaxLength = 1
        Me.R12P2.Name = "R12P2"
        Me.R12P2.NumberOnly = False
        Me.R12P2.SelectOnEnter = True
        Me.R12P2.Size = New System.Drawing.Size(16, 20)
        Me.R12P2.TabIndex = 45
        Me.R12P2.TotalnoBlokirano = False
        Me.R12P2.UseFocusColor = True
        '
        'R12P1
        '
        Me.R12P1.AcceptsEnter = False
        Me.R12P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.R12P1.Location = New System.Drawing.Point(260, 344)
        Me.R12P1.MaxLength = 1
        Me.R12P1.Name = "R12P1"
        Me.R12P1.NumberOnly = False
        Me.R12P1.SelectOnEnter = True
        Me.R12P1.Size = New System.Drawing.Size(16, 20)
        Me.R12P1.TabIndex = 44
        Me.R12P1.TotalnoBlokirano = False
        Me.R12P1.UseFocusColor = True
        '
        'Line55
        '
        Me.Line55.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line55.Horizontalna = False
        Me.Line55.Location = New System.Drawing.Point(634, 392)
        Me.Line55.Name = "Line55"
        Me.Line55.Sirina = 1
        Me.Line55.Size = New System.Drawing.Size(1, 72)
        Me.Line55.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line55.TabIndex = 232
        Me.Line55.TabStop = False
        Me.Line55.Text = "Line1"
        '
        'Line56
        '
        Me.Line56.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line56.Horizontalna = False
        Me.Line56.Location = New System.Drawing.Point(698, 392)
        Me.Line56.Name = "Line56"
        Me.Line56.Sirina = 1
        Me.Line56.Size = New System.Drawing.Size(1, 72)
        Me.Line56.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line56.TabIndex = 232
        Me.Line56.TabStop = False
        Me.Line56.Text = "Line1"
        '
        'R18P1
        '
        Me.R18P1.AcceptsEnter = False
        Me.R18P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R18P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R18P1.Blokirano = False
        Me.R18P1.BojaBlokirano = System.Drawing.Color.White
        Me.R18P1.BojaGreska = System.Drawing.Color.Red
        Me.R18P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R18P1.BrojDecimala = 0
        Me.R18P1.FocusColor = System.Drawing.Color.Khaki
        Me.R18P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R18P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R18P1.Greska = False
        Me.R18P1.Location = New System.Drawing.Point(404, 414)
        Me.R18P1.MaxLength = 300
        Me.R18P1.Multiline = True
        Me.R18P1.Name = "R18P1"
        Me.R18P1.NumberOnly = False
        Me.R18P1.SelectOnEnter = True
        Me.R18P1.Size = New System.Drawing.Size(230, 50)
        Me.R18P1.TabIndex = 76
        Me.R18P1.TotalnoBlokirano = False
        Me.R18P1.UseFocusColor = True
        '
        'Line57
        '
        Me.Line57.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line57.Horizontalna = False
        Me.Line57.Location = New System.Drawing.Point(234, 408)
        Me.Line57.Name = "Line57"
        Me.Line57.Sirina = 1
        Me.Line57.Size = New System.Drawing.Size(1, 28)
        Me.Line57.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line57.TabIndex = 232
        Me.Line57.TabStop = False
        Me.Line57.Text = "Line1"
        '
        'Line58
        '
        Me.Line58.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line58.Horizontalna = True
        Me.Line58.Location = New System.Drawing.Point(234, 436)
        Me.Line58.Name = "Line58"
        Me.Line58.Sirina = 1
        Me.Line58.Size = New System.Drawing.Size(170, 1)
        Me.Line58.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line58.TabIndex = 230
        Me.Line58.TabStop = False
        Me.Line58.Text = "Line1"
        '
        'Line59
        '
        Me.Line59.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line59.Horizontalna = False
        Me.Line59.Location = New System.Drawing.Point(276, 408)
        Me.Line59.Name = "Line59"
        Me.Line59.Sirina = 1
        Me.Line59.Size = New System.Drawing.Size(1, 28)
        Me.Line59.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line59.TabIndex = 232
        Me.Line59.TabStop = False
        Me.Line59.Text = "Line1"
        '
        'R10P2
        '
        Me.R10P2.AcceptsEnter = False
        Me.R10P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R10P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R10P2.Blokirano = False
        Me.R10P2.BojaBlokirano = System.Drawing.Color.White
        Me.R10P2.BojaGreska = System.Drawing.Color.Red
        Me.R10P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R10P2.BrojDecimala = 0
        Me.R10P2.FocusColor = System.Drawing.Color.Khaki
        Me.R10P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R10P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R10P2.Greska = False
        Me.R10P2.Location = New System.Drawing.Point(76, 388)
        Me.R10P2.MaxLength = 30
        Me.R10P2.Name = "R10P2"
        Me.R10P2.NumberOnly = False
        Me.R10P2.SelectOnEnter = True
        Me.R10P2.Size = New System.Drawing.Size(120, 20)
        Me.R10P2.TabIndex = 56
        Me.R10P2.TotalnoBlokirano = False
        Me.R10P2.UseFocusColor = True
        '
        'R14P2
        '
        Me.R14P2.AcceptsEnter = False
        Me.R14P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R14P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R14P2.Blokirano = False
        Me.R14P2.BojaBlokirano = System.Drawing.Color.White
        Me.R14P2.BojaGreska = System.Drawing.Color.Red
        Me.R14P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R14P2.BrojDecimala = 0
        Me.R14P2.FocusColor = System.Drawing.Color.Khaki
        Me.R14P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R14P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R14P2.Greska = False
        Me.R14P2.Location = New System.Drawing.Point(278, 414)
        Me.R14P2.MaxLength = 30
        Me.R14P2.Name = "R14P2"
        Me.R14P2.NumberOnly = False
        Me.R14P2.SelectOnEnter = True
        Me.R14P2.Size = New System.Drawing.Size(126, 20)
        Me.R14P2.TabIndex = 60
        Me.R14P2.TotalnoBlokirano = False
        Me.R14P2.UseFocusColor = True
        '
        'R14P1
        '
        Me.R14P1.AcceptsEnter = False
        Me.R14P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R14P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R14P1.Blokirano = False
        Me.R14P1.BojaBlokirano = System.Drawing.Color.White
        Me.R14P1.BojaGreska = System.Drawing.Color.Red
        Me.R14P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R14P1.BrojDecimala = 0
        Me.R14P1.FocusColor = System.Drawing.Color.Khaki
        Me.R14P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R14P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R14P1.Greska = False
        Me.R14P1.Location = New System.Drawing.Point(250, 414)
        Me.R14P1.MaxLength = 5
        Me.R14P1.Name = "R14P1"
        Me.R14P1.NumberOnly = False
        Me.R14P1.SelectOnEnter = True
        Me.R14P1.Size = New System.Drawing.Size(26, 20)
        Me.R14P1.TabIndex = 59
        Me.R14P1.TotalnoBlokirano = False
        Me.R14P1.UseFocusColor = True
        '
        'R13P1
        '
        Me.R13P1.AcceptsEnter = False
        Me.R13P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.R13P1.Location = New System.Drawing.Point(2, 438)
        Me.R13P1.MaxLength = 300
        Me.R13P1.Multiline = True
        Me.R13P1.Name = "R13P1"
        Me.R13P1.NumberOnly = False
        Me.R13P1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.R13P1.SelectOnEnter = True
        Me.R13P1.Size = New System.Drawing.Size(402, 44)
        Me.R13P1.TabIndex = 62
        Me.R13P1.TotalnoBlokirano = False
        Me.R13P1.UseFocusColor = True
        '
        'R7P1
        '
        Me.R7P1.AcceptsEnter = False
        Me.R7P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.R7P1.Location = New System.Drawing.Point(406, 78)
        Me.R7P1.MaxLength = 500
        Me.R7P1.Multiline = True
        Me.R7P1.Name = "R7P1"
        Me.R7P1.NumberOnly = False
        Me.R7P1.SelectOnEnter = True
        Me.R7P1.Size = New System.Drawing.Size(354, 108)
        Me.R7P1.TabIndex = 39
        Me.R7P1.TotalnoBlokirano = False
        Me.R7P1.UseFocusColor = True
        '
        'R9P1
        '
        Me.R9P1.AcceptsEnter = False
        Me.R9P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.R9P1.Location = New System.Drawing.Point(406, 216)
        Me.R9P1.MaxLength = 500
        Me.R9P1.Multiline = True
        Me.R9P1.Name = "R9P1"
        Me.R9P1.NumberOnly = False
        Me.R9P1.SelectOnEnter = True
        Me.R9P1.Size = New System.Drawing.Size(354, 124)
        Me.R9P1.TabIndex = 40
        Me.R9P1.TotalnoBlokirano = False
        Me.R9P1.UseFocusColor = True
        '
        'R20P3
        '
        Me.R20P3.AcceptsEnter = False
        Me.R20P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.R20P3.Location = New System.Drawing.Point(526, 494)
        Me.R20P3.MaxLength = 30
        Me.R20P3.Name = "R20P3"
        Me.R20P3.NumberOnly = False
        Me.R20P3.SelectOnEnter = True
        Me.R20P3.Size = New System.Drawing.Size(108, 20)
        Me.R20P3.TabIndex = 82
        Me.R20P3.TotalnoBlokirano = False
        Me.R20P3.UseFocusColor = True
        '
        'R20P8
        '
        Me.R20P8.AcceptsEnter = False
        Me.R20P8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R20P8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R20P8.Blokirano = False
        Me.R20P8.BojaBlokirano = System.Drawing.Color.White
        Me.R20P8.BojaGreska = System.Drawing.Color.Red
        Me.R20P8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R20P8.BrojDecimala = 0
        Me.R20P8.FocusColor = System.Drawing.Color.Khaki
        Me.R20P8.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R20P8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R20P8.Greska = False
        Me.R20P8.Location = New System.Drawing.Point(546, 520)
        Me.R20P8.MaxLength = 50
        Me.R20P8.Name = "R20P8"
        Me.R20P8.NumberOnly = False
        Me.R20P8.SelectOnEnter = True
        Me.R20P8.Size = New System.Drawing.Size(216, 20)
        Me.R20P8.TabIndex = 88
        Me.R20P8.TotalnoBlokirano = False
        Me.R20P8.UseFocusColor = True
        '
        'Line60
        '
        Me.Line60.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line60.Horizontalna = True
        Me.Line60.Location = New System.Drawing.Point(202, 568)
        Me.Line60.Name = "Line60"
        Me.Line60.Sirina = 1
        Me.Line60.Size = New System.Drawing.Size(242, 1)
        Me.Line60.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line60.TabIndex = 230
        Me.Line60.TabStop = False
        Me.Line60.Text = "Line1"
        '
        'Line61
        '
        Me.Line61.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line61.Horizontalna = False
        Me.Line61.Location = New System.Drawing.Point(202, 540)
        Me.Line61.Name = "Line61"
        Me.Line61.Sirina = 1
        Me.Line61.Size = New System.Drawing.Size(1, 28)
        Me.Line61.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line61.TabIndex = 232
        Me.Line61.TabStop = False
        Me.Line61.Text = "Line1"
        '
        'Line62
        '
        Me.Line62.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line62.Horizontalna = False
        Me.Line62.Location = New System.Drawing.Point(364, 540)
        Me.Line62.Name = "Line62"
        Me.Line62.Sirina = 1
        Me.Line62.Size = New System.Drawing.Size(1, 28)
        Me.Line62.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line62.TabIndex = 232
        Me.Line62.TabStop = False
        Me.Line62.Text = "Line1"
        '
        'R22P1
        '
        Me.R22P1.AcceptsEnter = False
        Me.R22P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R22P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R22P1.Blokirano = False
        Me.R22P1.BojaBlokirano = System.Drawing.Color.White
        Me.R22P1.BojaGreska = System.Drawing.Color.Red
        Me.R22P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.R22P1.BrojDecimala = 0
        Me.R22P1.FocusColor = System.Drawing.Color.Khaki
        Me.R22P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R22P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R22P1.Greska = False
        Me.R22P1.Location = New System.Drawing.Point(344, 544)
        Me.R22P1.MaxLength = 1
        Me.R22P1.Name = "R22P1"
        Me.R22P1.NumberOnly = False
        Me.R22P1.SelectOnEnter = True
        Me.R22P1.Size = New System.Drawing.Size(18, 22)
        Me.R22P1.TabIndex = 90
        Me.R22P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R22P1.TotalnoBlokirano = False
        Me.R22P1.UseFocusColor = True
        '
        'R23P1
        '
        Me.R23P1.AcceptsEnter = False
        Me.R23P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R23P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R23P1.Blokirano = False
        Me.R23P1.BojaBlokirano = System.Drawing.Color.White
        Me.R23P1.BojaGreska = System.Drawing.Color.Red
        Me.R23P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.R23P1.BrojDecimala = 0
        Me.R23P1.FocusColor = System.Drawing.Color.Khaki
        Me.R23P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R23P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R23P1.Greska = False
        Me.R23P1.Location = New System.Drawing.Point(424, 544)
        Me.R23P1.MaxLength = 1
        Me.R23P1.Name = "R23P1"
        Me.R23P1.NumberOnly = False
        Me.R23P1.SelectOnEnter = True
        Me.R23P1.Size = New System.Drawing.Size(18, 22)
        Me.R23P1.TabIndex = 91
        Me.R23P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R23P1.TotalnoBlokirano = False
        Me.R23P1.UseFocusColor = True
        '
        'Line63
        '
        Me.Line63.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line63.Horizontalna = True
        Me.Line63.Location = New System.Drawing.Point(636, 590)
        Me.Line63.Name = "Line63"
        Me.Line63.Sirina = 1
        Me.Line63.Size = New System.Drawing.Size(126, 1)
        Me.Line63.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line63.TabIndex = 230
        Me.Line63.TabStop = False
        Me.Line63.Text = "Line1"
        '
        'Line64
        '
        Me.Line64.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line64.Horizontalna = True
        Me.Line64.Location = New System.Drawing.Point(636, 642)
        Me.Line64.Name = "Line64"
        Me.Line64.Sirina = 1
        Me.Line64.Size = New System.Drawing.Size(126, 1)
        Me.Line64.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line64.TabIndex = 230
        Me.Line64.TabStop = False
        Me.Line64.Text = "Line1"
        '
        'Line65
        '
        Me.Line65.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line65.Horizontalna = True
        Me.Line65.Location = New System.Drawing.Point(636, 696)
        Me.Line65.Name = "Line65"
        Me.Line65.Sirina = 1
        Me.Line65.Size = New System.Drawing.Size(126, 1)
        Me.Line65.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line65.TabIndex = 230
        Me.Line65.TabStop = False
        Me.Line65.Text = "Line1"
        '
        'Line66
        '
        Me.Line66.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line66.Horizontalna = True
        Me.Line66.Location = New System.Drawing.Point(444, 668)
        Me.Line66.Name = "Line66"
        Me.Line66.Sirina = 1
        Me.Line66.Size = New System.Drawing.Size(244, 1)
        Me.Line66.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line66.TabIndex = 230
        Me.Line66.TabStop = False
        Me.Line66.Text = "Line1"
        '
        'Line67
        '
        Me.Line67.ForeColor = System.Drawing.Color.LightSlateGray
    End Sub

End Class
