Partial Class frmCIM
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        'R51P8
        '
        Me.R51P8.Size = New System.Drawing.Size(16, 20)
        Me.R51P8.TabIndex = 128
        Me.R51P8.TotalnoBlokirano = False
        Me.R51P8.UseFocusColor = True
        '
        'Line10
        '
        Me.Line10.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line10.Horizontalna = False
        Me.Line10.Location = New System.Drawing.Point(404, 36)
        Me.Line10.Name = "Line10"
        Me.Line10.Sirina = 1
        Me.Line10.Size = New System.Drawing.Size(1, 504)
        Me.Line10.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line10.TabIndex = 232
        Me.Line10.TabStop = False
        Me.Line10.Text = "Line1"
        '
        'R1P1
        '
        Me.R1P1.AcceptsEnter = False
        Me.R1P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R1P1.Blokirano = False
        Me.R1P1.BojaBlokirano = System.Drawing.Color.White
        Me.R1P1.BojaGreska = System.Drawing.Color.Red
        Me.R1P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R1P1.BrojDecimala = 0
        Me.R1P1.FocusColor = System.Drawing.Color.Khaki
        Me.R1P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R1P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R1P1.Greska = False
        Me.R1P1.Location = New System.Drawing.Point(2, 56)
        Me.R1P1.MaxLength = 100
        Me.R1P1.Name = "R1P1"
        Me.R1P1.NumberOnly = False
        Me.R1P1.SelectOnEnter = True
        Me.R1P1.Size = New System.Drawing.Size(254, 20)
        Me.R1P1.TabIndex = 7
        Me.R1P1.TotalnoBlokirano = False
        Me.R1P1.UseFocusColor = True
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(0, 36)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(762, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line1.TabIndex = 230
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Line2
        '
        Me.Line2.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 188)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(762, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 230
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Line3
        '
        Me.Line3.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 340)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(762, 1)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 230
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'R1P2
        '
        Me.R1P2.AcceptsEnter = False
        Me.R1P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R1P2.Blokirano = False
        Me.R1P2.BojaBlokirano = System.Drawing.Color.White
        Me.R1P2.BojaGreska = System.Drawing.Color.Red
        Me.R1P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R1P2.BrojDecimala = 0
        Me.R1P2.FocusColor = System.Drawing.Color.Khaki
        Me.R1P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R1P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R1P2.Greska = False
        Me.R1P2.Location = New System.Drawing.Point(2, 78)
        Me.R1P2.MaxLength = 100
        Me.R1P2.Name = "R1P2"
        Me.R1P2.NumberOnly = False
        Me.R1P2.SelectOnEnter = True
        Me.R1P2.Size = New System.Drawing.Size(254, 20)
        Me.R1P2.TabIndex = 8
        Me.R1P2.TotalnoBlokirano = False
        Me.R1P2.UseFocusColor = True
        '
        'R1P5
        '
        Me.R1P5.AcceptsEnter = False
        Me.R1P5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R1P5.Blokirano = False
        Me.R1P5.BojaBlokirano = System.Drawing.Color.White
        Me.R1P5.BojaGreska = System.Drawing.Color.Red
        Me.R1P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R1P5.BrojDecimala = 0
        Me.R1P5.FocusColor = System.Drawing.Color.Khaki
        Me.R1P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R1P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R1P5.Greska = False
        Me.R1P5.Location = New System.Drawing.Point(58, 144)
        Me.R1P5.MaxLength = 80
        Me.R1P5.Name = "R1P5"
        Me.R1P5.NumberOnly = False
        Me.R1P5.SelectOnEnter = True
        Me.R1P5.Size = New System.Drawing.Size(198, 20)
        Me.R1P5.TabIndex = 11
        Me.R1P5.TotalnoBlokirano = False
        Me.R1P5.UseFocusColor = True
        '
        'R1P3
        '
        Me.R1P3.AcceptsEnter = False
        Me.R1P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R1P3.Blokirano = False
        Me.R1P3.BojaBlokirano = System.Drawing.Color.White
        Me.R1P3.BojaGreska = System.Drawing.Color.Red
        Me.R1P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R1P3.BrojDecimala = 0
        Me.R1P3.FocusColor = System.Drawing.Color.Khaki
        Me.R1P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R1P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R1P3.Greska = False
        Me.R1P3.Location = New System.Drawing.Point(2, 100)
        Me.R1P3.MaxLength = 100
        Me.R1P3.Name = "R1P3"
        Me.R1P3.NumberOnly = False
        Me.R1P3.SelectOnEnter = True
        Me.R1P3.Size = New System.Drawing.Size(254, 20)
        Me.R1P3.TabIndex = 9
        Me.R1P3.TotalnoBlokirano = False
        Me.R1P3.UseFocusColor = True
        '
        'R1P4
        '
        Me.R1P4.AcceptsEnter = False
        Me.R1P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R1P4.Blokirano = False
        Me.R1P4.BojaBlokirano = System.Drawing.Color.White
        Me.R1P4.BojaGreska = System.Drawing.Color.Red
        Me.R1P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R1P4.BrojDecimala = 0
        Me.R1P4.FocusColor = System.Drawing.Color.Khaki
        Me.R1P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R1P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R1P4.Greska = False
        Me.R1P4.Location = New System.Drawing.Point(2, 122)
        Me.R1P4.MaxLength = 100
        Me.R1P4.Name = "R1P4"
        Me.R1P4.NumberOnly = False
        Me.R1P4.SelectOnEnter = True
        Me.R1P4.Size = New System.Drawing.Size(254, 20)
        Me.R1P4.TabIndex = 10
        Me.R1P4.TotalnoBlokirano = False
        Me.R1P4.UseFocusColor = True
        '
        'R1P6
        '
        Me.R1P6.AcceptsEnter = False
        Me.R1P6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R1P6.Blokirano = False
        Me.R1P6.BojaBlokirano = System.Drawing.Color.White
        Me.R1P6.BojaGreska = System.Drawing.Color.Red
        Me.R1P6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R1P6.BrojDecimala = 0
        Me.R1P6.FocusColor = System.Drawing.Color.Khaki
        Me.R1P6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R1P6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R1P6.Greska = False
        Me.R1P6.Location = New System.Drawing.Point(58, 166)
        Me.R1P6.MaxLength = 80
        Me.R1P6.Name = "R1P6"
        Me.R1P6.NumberOnly = False
        Me.R1P6.SelectOnEnter = True
        Me.R1P6.Size = New System.Drawing.Size(198, 20)
        Me.R1P6.TabIndex = 12
        Me.R1P6.TotalnoBlokirano = False
        Me.R1P6.UseFocusColor = True
        '
        'R1P9
        '
        Me.R1P9.AcceptsEnter = False
        Me.R1P9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R1P9.Blokirano = False
        Me.R1P9.BojaBlokirano = System.Drawing.Color.White
        Me.R1P9.BojaGreska = System.Drawing.Color.Red
        Me.R1P9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R1P9.BrojDecimala = 0
        Me.R1P9.FocusColor = System.Drawing.Color.Khaki
        Me.R1P9.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R1P9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R1P9.Greska = False
        Me.R1P9.Location = New System.Drawing.Point(298, 166)
        Me.R1P9.MaxLength = 30
        Me.R1P9.Name = "R1P9"
        Me.R1P9.NumberOnly = False
        Me.R1P9.SelectOnEnter = True
        Me.R1P9.Size = New System.Drawing.Size(106, 20)
        Me.R1P9.TabIndex = 15
        Me.R1P9.TotalnoBlokirano = False
        Me.R1P9.UseFocusColor = True
        '
        'R1P8
        '
        Me.R1P8.AcceptsEnter = False
        Me.R1P8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R1P8.Blokirano = False
        Me.R1P8.BojaBlokirano = System.Drawing.Color.White
        Me.R1P8.BojaGreska = System.Drawing.Color.Red
        Me.R1P8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R1P8.BrojDecimala = 0
        Me.R1P8.FocusColor = System.Drawing.Color.Khaki
        Me.R1P8.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R1P8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R1P8.Greska = False
        Me.R1P8.Location = New System.Drawing.Point(298, 144)
        Me.R1P8.MaxLength = 30
        Me.R1P8.Name = "R1P8"
        Me.R1P8.NumberOnly = False
        Me.R1P8.SelectOnEnter = True
        Me.R1P8.Size = New System.Drawing.Size(106, 20)
        Me.R1P8.TabIndex = 14
        Me.R1P8.TotalnoBlokirano = False
        Me.R1P8.UseFocusColor = True
        '
        'R1P7
        '
        Me.R1P7.AcceptsEnter = False
        Me.R1P7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R1P7.Blokirano = False
        Me.R1P7.BojaBlokirano = System.Drawing.Color.White
        Me.R1P7.BojaGreska = System.Drawing.Color.Red
        Me.R1P7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R1P7.BrojDecimala = 0
        Me.R1P7.FocusColor = System.Drawing.Color.Khaki
        Me.R1P7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R1P7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R1P7.Greska = False
        Me.R1P7.Location = New System.Drawing.Point(298, 122)
        Me.R1P7.MaxLength = 30
        Me.R1P7.Name = "R1P7"
        Me.R1P7.NumberOnly = False
        Me.R1P7.SelectOnEnter = True
        Me.R1P7.Size = New System.Drawing.Size(106, 20)
        Me.R1P7.TabIndex = 13
        Me.R1P7.TotalnoBlokirano = False
        Me.R1P7.UseFocusColor = True
        '
        'R2P1
        '
        Me.R2P1.AcceptsEnter = False
        Me.R2P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R2P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R2P1.Blokirano = False
        Me.R2P1.BojaBlokirano = System.Drawing.Color.White
        Me.R2P1.BojaGreska = System.Drawing.Color.Red
        Me.R2P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R2P1.BrojDecimala = 0
        Me.R2P1.FocusColor = System.Drawing.Color.Khaki
        Me.R2P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R2P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R2P1.Greska = False
        Me.R2P1.Location = New System.Drawing.Point(272, 40)
        Me.R2P1.MaxLength = 30
        Me.R2P1.Name = "R2P1"
        Me.R2P1.NumberOnly = False
        Me.R2P1.SelectOnEnter = True
        Me.R2P1.Size = New System.Drawing.Size(132, 20)
        Me.R2P1.TabIndex = 16
        Me.R2P1.TotalnoBlokirano = False
        Me.R2P1.UseFocusColor = True
        '
        'R3P1
        '
        Me.R3P1.AcceptsEnter = False
        Me.R3P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R3P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R3P1.Blokirano = False
        Me.R3P1.BojaBlokirano = System.Drawing.Color.White
        Me.R3P1.BojaGreska = System.Drawing.Color.Red
        Me.R3P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R3P1.BrojDecimala = 0
        Me.R3P1.FocusColor = System.Drawing.Color.Khaki
        Me.R3P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R3P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R3P1.Greska = False
        Me.R3P1.Location = New System.Drawing.Point(272, 64)
        Me.R3P1.MaxLength = 30
        Me.R3P1.Name = "R3P1"
        Me.R3P1.NumberOnly = False
        Me.R3P1.SelectOnEnter = True
        Me.R3P1.Size = New System.Drawing.Size(132, 20)
        Me.R3P1.TabIndex = 17
        Me.R3P1.TotalnoBlokirano = False
        Me.R3P1.UseFocusColor = True
        '
        'R4P4
        '
        Me.R4P4.AcceptsEnter = False
        Me.R4P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R4P4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R4P4.Blokirano = False
        Me.R4P4.BojaBlokirano = System.Drawing.Color.White
        Me.R4P4.BojaGreska = System.Drawing.Color.Red
        Me.R4P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R4P4.BrojDecimala = 0
        Me.R4P4.FocusColor = System.Drawing.Color.Khaki
        Me.R4P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R4P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R4P4.Greska = False
        Me.R4P4.Location = New System.Drawing.Point(2, 274)
        Me.R4P4.MaxLength = 100
        Me.R4P4.Name = "R4P4"
        Me.R4P4.NumberOnly = False
        Me.R4P4.SelectOnEnter = True
        Me.R4P4.Size = New System.Drawing.Size(254, 20)
        Me.R4P4.TabIndex = 24
        Me.R4P4.TotalnoBlokirano = False
        Me.R4P4.UseFocusColor = True
        '
        'R5P1
        '
        Me.R5P1.AcceptsEnter = False
        Me.R5P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R5P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R5P1.Blokirano = False
        Me.R5P1.BojaBlokirano = System.Drawing.Color.White
        Me.R5P1.BojaGreska = System.Drawing.Color.Red
        Me.R5P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R5P1.BrojDecimala = 0
        Me.R5P1.FocusColor = System.Drawing.Color.Khaki
        Me.R5P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R5P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R5P1.Greska = False
        Me.R5P1.Location = New System.Drawing.Point(272, 192)
        Me.R5P1.MaxLength = 30
        Me.R5P1.Name = "R5P1"
        Me.R5P1.NumberOnly = False
        Me.R5P1.SelectOnEnter = True
        Me.R5P1.Size = New System.Drawing.Size(132, 20)
        Me.R5P1.TabIndex = 31
        Me.R5P1.TotalnoBlokirano = False
        Me.R5P1.UseFocusColor = True
        '
        'R4P6
        '
        Me.R4P6.AcceptsEnter = False
        Me.R4P6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R4P6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R4P6.Blokirano = False
        Me.R4P6.BojaBlokirano = System.Drawing.Color.White
        Me.R4P6.BojaGreska = System.Drawing.Color.Red
        Me.R4P6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R4P6.BrojDecimala = 0
        Me.R4P6.FocusColor = System.Drawing.Color.Khaki
        Me.R4P6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R4P6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R4P6.Greska = False
        Me.R4P6.Location = New System.Drawing.Point(58, 318)
        Me.R4P6.MaxLength = 80
        Me.R4P6.Name = "R4P6"
        Me.R4P6.NumberOnly = False
        Me.R4P6.SelectOnEnter = True
        Me.R4P6.Size = New System.Drawing.Size(198, 20)
        Me.R4P6.TabIndex = 26
        Me.R4P6.TotalnoBlokirano = False
        Me.R4P6.UseFocusColor = True
        '
        'R4P9
        '
        Me.R4P9.AcceptsEnter = False
        Me.R4P9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R4P9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R4P9.Blokirano = False
        Me.R4P9.BojaBlokirano = System.Drawing.Color.White
        Me.R4P9.BojaGreska = System.Drawing.Color.Red
        Me.R4P9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R4P9.BrojDecimala = 0
        Me.R4P9.FocusColor = System.Drawing.Color.Khaki
        Me.R4P9.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R4P9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R4P9.Greska = False
        Me.R4P9.Location = New System.Drawing.Point(298, 318)
        Me.R4P9.MaxLength = 30
        Me.R4P9.Name = "R4P9"
        Me.R4P9.NumberOnly = False
        Me.R4P9.SelectOnEnter = True
        Me.R4P9.Size = New System.Drawing.Size(106, 20)
        Me.R4P9.TabIndex = 29
        Me.R4P9.TotalnoBlokirano = False
        Me.R4P9.UseFocusColor = True
        '
        'R4P7
        '
        Me.R4P7.AcceptsEnter = False
        Me.R4P7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R4P7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R4P7.Blokirano = False
        Me.R4P7.BojaBlokirano = System.Drawing.Color.White
        Me.R4P7.BojaGreska = System.Drawing.Color.Red
        Me.R4P7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R4P7.BrojDecimala = 0
        Me.R4P7.FocusColor = System.Drawing.Color.Khaki
        Me.R4P7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R4P7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R4P7.Greska = False
        Me.R4P7.Location = New System.Drawing.Point(298, 274)
        Me.R4P7.MaxLength = 30
        Me.R4P7.Name = "R4P7"
        Me.R4P7.NumberOnly = False
        Me.R4P7.SelectOnEnter = True
        Me.R4P7.Size = New System.Drawing.Size(106, 20)
        Me.R4P7.TabIndex = 27
        Me.R4P7.TotalnoBlokirano = False
        Me.R4P7.UseFocusColor = True
        '
        'R4P3
        '
        Me.R4P3.AcceptsEnter = False
        Me.R4P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R4P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R4P3.Blokirano = False
        Me.R4P3.BojaBlokirano = System.Drawing.Color.White
        Me.R4P3.BojaGreska = System.Drawing.Color.Red
        Me.R4P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R4P3.BrojDecimala = 0
        Me.R4P3.FocusColor = System.Drawing.Color.Khaki
        Me.R4P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R4P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R4P3.Greska = False
        Me.R4P3.Location = New System.Drawing.Point(2, 252)
        Me.R4P3.MaxLength = 100
        Me.R4P3.Name = "R4P3"
        Me.R4P3.NumberOnly = False
        Me.R4P3.SelectOnEnter = True
        Me.R4P3.Size = New System.Drawing.Size(254, 20)
        Me.R4P3.TabIndex = 23
        Me.R4P3.TotalnoBlokirano = False
        Me.R4P3.UseFocusColor = True
        '
        'R4P5
        '
        Me.R4P5.AcceptsEnter = False
        Me.R4P5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R4P5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R4P5.Blokirano = False
        Me.R4P5.BojaBlokirano = System.Drawing.Color.White
        Me.R4P5.BojaGreska = System.Drawing.Color.Red
        Me.R4P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R4P5.BrojDecimala = 0
        Me.R4P5.FocusColor = System.Drawing.Color.Khaki
        Me.R4P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R4P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R4P5.Greska = False
        Me.R4P5.Location = New System.Drawing.Point(58, 296)
        Me.R4P5.MaxLength = 80
        Me.R4P5.Name = "R4P5"
        Me.R4P5.NumberOnly = False
        Me.R4P5.SelectOnEnter = True
        Me.R4P5.Size = New System.Drawing.Size(198, 20)
        Me.R4P5.TabIndex = 25
        Me.R4P5.TotalnoBlokirano = False
        Me.R4P5.UseFocusColor = True
        '
        'R4P2
        '
        Me.R4P2.AcceptsEnter = False
        Me.R4P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R4P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R4P2.Blokirano = False
        Me.R4P2.BojaBlokirano = System.Drawing.Color.White
        Me.R4P2.BojaGreska = System.Drawing.Color.Red
        Me.R4P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R4P2.BrojDecimala = 0
        Me.R4P2.FocusColor = System.Drawing.Color.Khaki
        Me.R4P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R4P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R4P2.Greska = False
        Me.R4P2.Location = New System.Drawing.Point(2, 230)
        Me.R4P2.MaxLength = 100
        Me.R4P2.Name = "R4P2"
        Me.R4P2.NumberOnly = False
        Me.R4P2.SelectOnEnter = True
        Me.R4P2.Size = New System.Drawing.Size(254, 20)
        Me.R4P2.TabIndex = 22
        Me.R4P2.TotalnoBlokirano = False
        Me.R4P2.UseFocusColor = True
        '
        'R6P1
        '
        Me.R6P1.AcceptsEnter = False
        Me.R6P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R6P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R6P1.Blokirano = False
        Me.R6P1.BojaBlokirano = System.Drawing.Color.White
        Me.R6P1.BojaGreska = System.Drawing.Color.Red
        Me.R6P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R6P1.BrojDecimala = 0
        Me.R6P1.FocusColor = System.Drawing.Color.Khaki
        Me.R6P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R6P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R6P1.Greska = False
        Me.R6P1.Location = New System.Drawing.Point(272, 216)
        Me.R6P1.MaxLength = 30
        Me.R6P1.Name = "R6P1"
        Me.R6P1.NumberOnly = False
        Me.R6P1.SelectOnEnter = True
        Me.R6P1.Size = New System.Drawing.Size(132, 20)
        Me.R6P1.TabIndex = 32
        Me.R6P1.TotalnoBlokirano = False
        Me.R6P1.UseFocusColor = True
        '
        'R4P1
        '
        Me.R4P1.AcceptsEnter = False
        Me.R4P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R4P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R4P1.Blokirano = False
        Me.R4P1.BojaBlokirano = System.Drawing.Color.White
        Me.R4P1.BojaGreska = System.Drawing.Color.Red
        Me.R4P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R4P1.BrojDecimala = 0
        Me.R4P1.FocusColor = System.Drawing.Color.Khaki
        Me.R4P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R4P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R4P1.Greska = False
        Me.R4P1.Location = New System.Drawing.Point(2, 208)
        Me.R4P1.MaxLength = 100
        Me.R4P1.Name = "R4P1"
        Me.R4P1.NumberOnly = False
        Me.R4P1.SelectOnEnter = True
        Me.R4P1.Size = New System.Drawing.Size(254, 20)
        Me.R4P1.TabIndex = 20
        Me.R4P1.TotalnoBlokirano = False
        Me.R4P1.UseFocusColor = True
        '
        'R4P8
        '
        Me.R4P8.AcceptsEnter = False
        Me.R4P8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R4P8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R4P8.Blokirano = False
        Me.R4P8.BojaBlokirano = System.Drawing.Color.White
        Me.R4P8.BojaGreska = System.Drawing.Color.Red
        Me.R4P8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R4P8.BrojDecimala = 0
        Me.R4P8.FocusColor = System.Drawing.Color.Khaki
        Me.R4P8.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R4P8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R4P8.Greska = False
        Me.R4P8.Location = New System.Drawing.Point(298, 296)
        Me.R4P8.MaxLength = 30
        Me.R4P8.Name = "R4P8"
        Me.R4P8.NumberOnly = False
        Me.R4P8.SelectOnEnter = True
        Me.R4P8.Size = New System.Drawing.Size(106, 20)
        Me.R4P8.TabIndex = 28
        Me.R4P8.TotalnoBlokirano = False
        Me.R4P8.UseFocusColor = True
        '
        'R11P1
        '
        Me.R11P1.AcceptsEnter = False
        Me.R11P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R11P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R11P1.Blokirano = False
        Me.R11P1.BojaBlokirano = System.Drawing.Color.White
        Me.R11P1.BojaGreska = System.Drawing.Color.Red
        Me.R11P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R11P1.BrojDecimala = 0
        Me.R11P1.FocusColor = System.Drawing.Color.Khaki
        Me.R11P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R11P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R11P1.Greska = False
        Me.R11P1.Location = New System.Drawing.Point(138, 344)
        Me.R11P1.MaxLength = 30
        Me.R11P1.Name = "R11P1"
        Me.R11P1.NumberOnly = False
        Me.R11P1.SelectOnEnter = True
        Me.R11P1.Size = New System.Drawing.Size(104, 20)
        Me.R11P1.TabIndex = 42
        Me.R11P1.TotalnoBlokirano = False
        Me.R11P1.UseFocusColor = True
        '
        'R10P1
        '
        Me.R10P1.AcceptsEnter = False
        Me.R10P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R10P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R10P1.Blokirano = False
        Me.R10P1.BojaBlokirano = System.Drawing.Color.White
        Me.R10P1.BojaGreska = System.Drawing.Color.Red
        Me.R10P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R10P1.BrojDecimala = 0
        Me.R10P1.FocusColor = System.Drawing.Color.Khaki
        Me.R10P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R10P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R10P1.Greska = False
        Me.R10P1.Location = New System.Drawing.Point(4, 366)
        Me.R10P1.MaxLength = 100
        Me.R10P1.Name = "R10P1"
        Me.R10P1.NumberOnly = False
        Me.R10P1.SelectOnEnter = True
        Me.R10P1.Size = New System.Drawing.Size(400, 20)
        Me.R10P1.TabIndex = 55
        Me.R10P1.TotalnoBlokirano = False
        Me.R10P1.UseFocusColor = True
        '
        'R10P3
        '
        Me.R10P3.AcceptsEnter = False
        Me.R10P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R10P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R10P3.Blokirano = False
        Me.R10P3.BojaBlokirano = System.Drawing.Color.White
        Me.R10P3.BojaGreska = System.Drawing.Color.Red
        Me.R10P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R10P3.BrojDecimala = 0
        Me.R10P3.FocusColor = System.Drawing.Color.Khaki
        Me.R10P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R10P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R10P3.Greska = False
        Me.R10P3.Location = New System.Drawing.Point(252, 388)
        Me.R10P3.MaxLength = 30
        Me.R10P3.Name = "R10P3"
        Me.R10P3.NumberOnly = False
        Me.R10P3.SelectOnEnter = True
        Me.R10P3.Size = New System.Drawing.Size(150, 20)
        Me.R10P3.TabIndex = 57
        Me.R10P3.TotalnoBlokirano = False
        Me.R10P3.UseFocusColor = True
        '
        'Line4
        '
        Me.Line4.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line4.Horizontalna = True
        Me.Line4.Location = New System.Drawing.Point(0, 408)
        Me.Line4.Name = "Line4"
        Me.Line4.Sirina = 1
        Me.Line4.Size = New System.Drawing.Size(404, 1)
        Me.Line4.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line4.TabIndex = 230
        Me.Line4.TabStop = False
        Me.Line4.Text = "Line1"
        '
        'Line5
        '
        Me.Line5.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line5.Horizontalna = True
        Me.Line5.Location = New System.Drawing.Point(0, 482)
        Me.Line5.Name = "Line5"
        Me.Line5.Sirina = 1
        Me.Line5.Size = New System.Drawing.Size(404, 1)
        Me.Line5.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line5.TabIndex = 230
        Me.Line5.TabStop = False
        Me.Line5.Text = "Line1"
        '
        'Line6
        '
        Me.Line6.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line6.Horizontalna = True
        Me.Line6.Location = New System.Drawing.Point(0, 540)
        Me.Line6.Name = "Line6"
        Me.Line6.Sirina = 1
        Me.Line6.Size = New System.Drawing.Size(762, 1)
        Me.Line6.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line6.TabIndex = 230
        Me.Line6.TabStop = False
        Me.Line6.Text = "Line1"
        '
        'Line7
        '
        Me.Line7.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line7.Horizontalna = True
        Me.Line7.Location = New System.Drawing.Point(0, 796)
        Me.Line7.Name = "Line7"
        Me.Line7.Sirina = 1
        Me.Line7.Size = New System.Drawing.Size(762, 1)
        Me.Line7.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line7.TabIndex = 230
        Me.Line7.TabStop = False
        Me.Line7.Text = "Line1"
        '
        'Line8
        '
        Me.Line8.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line8.Horizontalna = True
        Me.Line8.Location = New System.Drawing.Point(0, 1048)
        Me.Line8.Name = "Line8"
        Me.Line8.Sirina = 1
        Me.Line8.Size = New System.Drawing.Size(762, 1)
        Me.Line8.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line8.TabIndex = 230
        Me.Line8.TabStop = False
        Me.Line8.Text = "Line1"
        '
        'Line9
        '
        Me.Line9.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line9.Horizontalna = True
        Me.Line9.Location = New System.Drawing.Point(0, 1160)
        Me.Line9.Name = "Line9"
        Me.Line9.Sirina = 1
        Me.Line9.Size = New System.Drawing.Size(762, 1)
        Me.Line9.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line9.TabIndex = 230
        Me.Line9.TabStop = False
        Me.Line9.Text = "Line1"
        '
        'Line11
        '
        Me.Line11.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line11.Horizontalna = False
        Me.Line11.Location = New System.Drawing.Point(404, 796)
        Me.Line11.Name = "Line11"
        Me.Line11.Sirina = 1
        Me.Line11.Size = New System.Drawing.Size(1, 252)
        Me.Line11.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line11.TabIndex = 232
        Me.Line11.TabStop = False
        Me.Line11.Text = "Line1"
        '
        'Line12
        '
        Me.Line12.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line12.Horizontalna = False
        Me.Line12.Location = New System.Drawing.Point(636, 540)
        Me.Line12.Name = "Line12"
        Me.Line12.Sirina = 1
        Me.Line12.Size = New System.Drawing.Size(1, 256)
        Me.Line12.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line12.TabIndex = 232
        Me.Line12.TabStop = False
        Me.Line12.Text = "Line1"
        '
        'Line13
        '
        Me.Line13.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line13.Horizontalna = False
        Me.Line13.Location = New System.Drawing.Point(444, 540)
        Me.Line13.Name = "Line13"
        Me.Line13.Sirina = 1
        Me.Line13.Size = New System.Drawing.Size(1, 256)
        Me.Line13.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line13.TabIndex = 232
        Me.Line13.TabStop = False
        Me.Line13.Text = "Line1"
        '
        'Line14
        '
        Me.Line14.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line14.Horizontalna = True
        Me.Line14.Location = New System.Drawing.Point(14, 830)
        Me.Line14.Name = "Line14"
        Me.Line14.Sirina = 1
        Me.Line14.Size = New System.Drawing.Size(748, 1)
        Me.Line14.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line14.TabIndex = 230
        Me.Line14.TabStop = False
        Me.Line14.Text = "Line1"
        '
        'Line15
        '
        Me.Line15.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line15.Horizontalna = True
        Me.Line15.Location = New System.Drawing.Point(0, 882)
        Me.Line15.Name = "Line15"
        Me.Line15.Sirina = 1
        Me.Line15.Size = New System.Drawing.Size(762, 1)
        Me.Line15.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line15.TabIndex = 230
        Me.Line15.TabStop = False
        Me.Line15.Text = "Line1"
        '
        'Line16
        '
        Me.Line16.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line16.Horizontalna = True
        Me.Line16.Location = New System.Drawing.Point(14, 916)
        Me.Line16.Name = "Line16"
        Me.Line16.Sirina = 1
        Me.Line16.Size = New System.Drawing.Size(748, 1)
        Me.Line16.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line16.TabIndex = 230
        Me.Line16.TabStop = False
        Me.Line16.Text = "Line1"
        '
        'Line17
        '
        Me.Line17.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line17.Horizontalna = True
        Me.Line17.Location = New System.Drawing.Point(14, 942)
        Me.Line17.Name = "Line17"
        Me.Line17.Sirina = 1
        Me.Line17.Size = New System.Drawing.Size(748, 1)
        Me.Line17.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line17.TabIndex = 230
        Me.Line17.TabStop = False
        Me.Line17.Text = "Line1"
        '
        'Line18
        '
        Me.Line18.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line18.Horizontalna = True
        Me.Line18.Location = New System.Drawing.Point(0, 968)
        Me.Line18.Name = "Line18"
        Me.Line18.Sirina = 1
        Me.Line18.Size = New System.Drawing.Size(762, 1)
        Me.Line18.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line18.TabIndex = 230
        Me.Line18.TabStop = False
        Me.Line18.Text = "Line1"
        '
        'Line19
        '
        Me.Line19.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line19.Horizontalna = True
        Me.Line19.Location = New System.Drawing.Point(14, 996)
        Me.Line19.Name = "Line19"
        Me.Line19.Sirina = 1
        Me.Line19.Size = New System.Drawing.Size(748, 1)
        Me.Line19.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line19.TabIndex = 230
        Me.Line19.TabStop = False
        Me.Line19.Text = "Line1"
        '
        'Line20
        '
        Me.Line20.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line20.Horizontalna = True
        Me.Line20.Location = New System.Drawing.Point(14, 1022)
        Me.Line20.Name = "Line20"
        Me.Line20.Sirina = 1
        Me.Line20.Size = New System.Drawing.Size(390, 1)
        Me.Line20.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line20.TabIndex = 230
        Me.Line20.TabStop = False
        Me.Line20.Text = "Line1"
        '
        'Line21
        '
        Me.Line21.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line21.Horizontalna = True
        Me.Line21.Location = New System.Drawing.Point(14, 856)
        Me.Line21.Name = "Line21"
        Me.Line21.Sirina = 1
        Me.Line21.Size = New System.Drawing.Size(390, 1)
        Me.Line21.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line21.TabIndex = 230
        Me.Line21.TabStop = False
        Me.Line21.Text = "Line1"
        '
        'Line22
        '
        Me.Line22.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line22.Horizontalna = True
        Me.Line22.Location = New System.Drawing.Point(258, 60)
        Me.Line22.Name = "Line22"
        Me.Line22.Sirina = 1
        Me.Line22.Size = New System.Drawing.Size(146, 1)
        Me.Line22.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line22.TabIndex = 230
        Me.Line22.TabStop = False
        Me.Line22.Text = "Line1"
        '
        'Line23
        '
        Me.Line23.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line23.Horizontalna = False
        Me.Line23.Location = New System.Drawing.Point(540, 36)
        Me.Line23.Name = "Line23"
        Me.Line23.Sirina = 1
        Me.Line23.Size = New System.Drawing.Size(1, 38)
        Me.Line23.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line23.TabIndex = 232
        Me.Line23.TabStop = False
        Me.Line23.Text = "Line1"
        '
        'Line24
        '
        Me.Line24.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line24.Horizontalna = False
        Me.Line24.Location = New System.Drawing.Point(422, 0)
        Me.Line24.Name = "Line24"
        Me.Line24.Sirina = 1
        Me.Line24.Size = New System.Drawing.Size(1, 36)
        Me.Line24.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line24.TabIndex = 232
        Me.Line24.TabStop = False
        Me.Line24.Text = "Line1"
        '
        'Line25
        '
        Me.Line25.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line25.Horizontalna = False
        Me.Line25.Location = New System.Drawing.Point(510, 0)
        Me.Line25.Name = "Line25"
        Me.Line25.Sirina = 1
        Me.Line25.Size = New System.Drawing.Size(1, 36)
        Me.Line25.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line25.TabIndex = 232
        Me.Line25.TabStop = False
        Me.Line25.Text = "Line1"
        '
        'Line26
        '
        Me.Line26.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line26.Horizontalna = False
        Me.Line26.Location = New System.Drawing.Point(590, 0)
        Me.Line26.Name = "Line26"
        Me.Line26.Sirina = 1
        Me.Line26.Size = New System.Drawing.Size(1, 36)
        Me.Line26.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line26.TabIndex = 232
        Me.Line26.TabStop = False
        Me.Line26.Text = "Line1"
        '
        'Line27
        '
        Me.Line27.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line27.Horizontalna = False
        Me.Line27.Location = New System.Drawing.Point(668, 0)
        Me.Line27.Name = "Line27"
        Me.Line27.Sirina = 1
        Me.Line27.Size = New System.Drawing.Size(1, 36)
        Me.Line27.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line27.TabIndex = 232
        Me.Line27.TabStop = False
        Me.Line27.Text = "Line1"
        '
        'Line28
        '
        Me.Line28.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line28.Horizontalna = True
        Me.Line28.Location = New System.Drawing.Point(422, 18)
        Me.Line28.Name = "Line28"
        Me.Line28.Sirina = 1
        Me.Line28.Size = New System.Drawing.Size(340, 1)
        Me.Line28.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line28.TabIndex = 230
        Me.Line28.TabStop = False
        Me.Line28.Text = "Line1"
        '
        'Line29
        '
        Me.Line29.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line29.Horizontalna = True
        Me.Line29.Location = New System.Drawing.Point(540, 74)
        Me.Line29.Name = "Line29"
        Me.Line29.Sirina = 1
        Me.Line29.Size = New System.Drawing.Size(222, 1)
        Me.Line29.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line29.TabIndex = 230
        Me.Line29.TabStop = False
        Me.Line29.Text = "Line1"
        '
        'Line30
        '
        Me.Line30.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line30.Horizontalna = False
        Me.Line30.Location = New System.Drawing.Point(258, 36)
        Me.Line30.Name = "Line30"
        Me.Line30.Sirina = 1
        Me.Line30.Size = New System.Drawing.Size(1, 48)
        Me.Line30.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line30.TabIndex = 232
        Me.Line30.TabStop = False
        Me.Line30.Text = "Line1"
        '
        'Line31
        '
        Me.Line31.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line31.Horizontalna = True
        Me.Line31.Location = New System.Drawing.Point(258, 84)
        Me.Line31.Name = "Line31"
        Me.Line31.Sirina = 1
        Me.Line31.Size = New System.Drawing.Size(146, 1)
        Me.Line31.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line31.TabIndex = 230
        Me.Line31.TabStop = False
        Me.Line31.Text = "Line1"
        '
        'Line32
        '
        Me.Line32.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line32.Horizontalna = True
        Me.Line32.Location = New System.Drawing.Point(258, 212)
        Me.Line32.Name = "Line32"
        Me.Line32.Sirina = 1
        Me.Line32.Size = New System.Drawing.Size(146, 1)
        Me.Line32.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line32.TabIndex = 230
        Me.Line32.TabStop = False
        Me.Line32.Text = "Line1"
        '
        'Line33
        '
        Me.Line33.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line33.Horizontalna = True
        Me.Line33.Location = New System.Drawing.Point(258, 236)
        Me.Line33.Name = "Line33"
        Me.Line33.Sirina = 1
        Me.Line33.Size = New System.Drawing.Size(146, 1)
        Me.Line33.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line33.TabIndex = 230
        Me.Line33.TabStop = False
        Me.Line33.Text = "Line1"
        '
        'Line34
        '
        Me.Line34.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line34.Horizontalna = False
        Me.Line34.Location = New System.Drawing.Point(258, 188)
        Me.Line34.Name = "Line34"
        Me.Line34.Sirina = 1
        Me.Line34.Size = New System.Drawing.Size(1, 48)
        Me.Line34.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line34.TabIndex = 232
        Me.Line34.TabStop = False
        Me.Line34.Text = "Line1"
        '
        'Line35
        '
        Me.Line35.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line35.Horizontalna = True
        Me.Line35.Location = New System.Drawing.Point(122, 364)
        Me.Line35.Name = "Line35"
        Me.Line35.Sirina = 1
        Me.Line35.Size = New System.Drawing.Size(282, 1)
        Me.Line35.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line35.TabIndex = 230
        '
    End Sub

End Class
