Partial Class frmCIM
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'Line67
        '
        Me.Line67.Horizontalna = False
        Me.Line67.Location = New System.Drawing.Point(688, 668)
        Me.Line67.Name = "Line67"
        Me.Line67.Sirina = 1
        Me.Line67.Size = New System.Drawing.Size(1, 28)
        Me.Line67.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line67.TabIndex = 232
        Me.Line67.TabStop = False
        Me.Line67.Text = "Line1"
        '
        'Line68
        '
        Me.Line68.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line68.Horizontalna = False
        Me.Line68.Location = New System.Drawing.Point(654, 682)
        Me.Line68.Name = "Line68"
        Me.Line68.Sirina = 1
        Me.Line68.Size = New System.Drawing.Size(1, 14)
        Me.Line68.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line68.TabIndex = 232
        Me.Line68.TabStop = False
        Me.Line68.Text = "Line1"
        '
        'Line69
        '
        Me.Line69.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line69.Horizontalna = False
        Me.Line69.Location = New System.Drawing.Point(670, 682)
        Me.Line69.Name = "Line69"
        Me.Line69.Sirina = 1
        Me.Line69.Size = New System.Drawing.Size(1, 14)
        Me.Line69.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line69.TabIndex = 232
        Me.Line69.TabStop = False
        Me.Line69.Text = "Line1"
        '
        'Line70
        '
        Me.Line70.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line70.Horizontalna = False
        Me.Line70.Location = New System.Drawing.Point(688, 614)
        Me.Line70.Name = "Line70"
        Me.Line70.Sirina = 1
        Me.Line70.Size = New System.Drawing.Size(1, 28)
        Me.Line70.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line70.TabIndex = 232
        Me.Line70.TabStop = False
        Me.Line70.Text = "Line1"
        '
        'Line71
        '
        Me.Line71.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line71.Horizontalna = False
        Me.Line71.Location = New System.Drawing.Point(688, 562)
        Me.Line71.Name = "Line71"
        Me.Line71.Sirina = 1
        Me.Line71.Size = New System.Drawing.Size(1, 28)
        Me.Line71.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line71.TabIndex = 232
        Me.Line71.TabStop = False
        Me.Line71.Text = "Line1"
        '
        'Line72
        '
        Me.Line72.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line72.Horizontalna = True
        Me.Line72.Location = New System.Drawing.Point(636, 614)
        Me.Line72.Name = "Line72"
        Me.Line72.Sirina = 1
        Me.Line72.Size = New System.Drawing.Size(52, 1)
        Me.Line72.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line72.TabIndex = 230
        Me.Line72.TabStop = False
        Me.Line72.Text = "Line1"
        '
        'Line73
        '
        Me.Line73.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line73.Horizontalna = True
        Me.Line73.Location = New System.Drawing.Point(636, 562)
        Me.Line73.Name = "Line73"
        Me.Line73.Sirina = 1
        Me.Line73.Size = New System.Drawing.Size(52, 1)
        Me.Line73.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line73.TabIndex = 230
        Me.Line73.TabStop = False
        Me.Line73.Text = "Line1"
        '
        'Line74
        '
        Me.Line74.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line74.Horizontalna = False
        Me.Line74.Location = New System.Drawing.Point(670, 628)
        Me.Line74.Name = "Line74"
        Me.Line74.Sirina = 1
        Me.Line74.Size = New System.Drawing.Size(1, 14)
        Me.Line74.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line74.TabIndex = 232
        Me.Line74.TabStop = False
        Me.Line74.Text = "Line1"
        '
        'Line75
        '
        Me.Line75.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line75.Horizontalna = False
        Me.Line75.Location = New System.Drawing.Point(654, 628)
        Me.Line75.Name = "Line75"
        Me.Line75.Sirina = 1
        Me.Line75.Size = New System.Drawing.Size(1, 14)
        Me.Line75.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line75.TabIndex = 232
        Me.Line75.TabStop = False
        Me.Line75.Text = "Line1"
        '
        'Line76
        '
        Me.Line76.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line76.Horizontalna = False
        Me.Line76.Location = New System.Drawing.Point(670, 576)
        Me.Line76.Name = "Line76"
        Me.Line76.Sirina = 1
        Me.Line76.Size = New System.Drawing.Size(1, 14)
        Me.Line76.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line76.TabIndex = 232
        Me.Line76.TabStop = False
        Me.Line76.Text = "Line1"
        '
        'Line77
        '
        Me.Line77.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line77.Horizontalna = False
        Me.Line77.Location = New System.Drawing.Point(654, 576)
        Me.Line77.Name = "Line77"
        Me.Line77.Sirina = 1
        Me.Line77.Size = New System.Drawing.Size(1, 14)
        Me.Line77.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line77.TabIndex = 232
        Me.Line77.TabStop = False
        Me.Line77.Text = "Line1"
        '
        'R26P1
        '
        Me.R26P1.AcceptsEnter = False
        Me.R26P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R26P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R26P1.Blokirano = False
        Me.R26P1.BojaBlokirano = System.Drawing.Color.White
        Me.R26P1.BojaGreska = System.Drawing.Color.Red
        Me.R26P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R26P1.BrojDecimala = 0
        Me.R26P1.FocusColor = System.Drawing.Color.Khaki
        Me.R26P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R26P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R26P1.Greska = False
        Me.R26P1.Location = New System.Drawing.Point(638, 572)
        Me.R26P1.MaxLength = 1
        Me.R26P1.Name = "R26P1"
        Me.R26P1.NumberOnly = False
        Me.R26P1.SelectOnEnter = True
        Me.R26P1.Size = New System.Drawing.Size(16, 18)
        Me.R26P1.TabIndex = 104
        Me.R26P1.TotalnoBlokirano = False
        Me.R26P1.UseFocusColor = True
        '
        'R26P2
        '
        Me.R26P2.AcceptsEnter = False
        Me.R26P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R26P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R26P2.Blokirano = False
        Me.R26P2.BojaBlokirano = System.Drawing.Color.White
        Me.R26P2.BojaGreska = System.Drawing.Color.Red
        Me.R26P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R26P2.BrojDecimala = 0
        Me.R26P2.FocusColor = System.Drawing.Color.Khaki
        Me.R26P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R26P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R26P2.Greska = False
        Me.R26P2.Location = New System.Drawing.Point(656, 572)
        Me.R26P2.MaxLength = 1
        Me.R26P2.Name = "R26P2"
        Me.R26P2.NumberOnly = False
        Me.R26P2.SelectOnEnter = True
        Me.R26P2.Size = New System.Drawing.Size(14, 18)
        Me.R26P2.TabIndex = 105
        Me.R26P2.TotalnoBlokirano = False
        Me.R26P2.UseFocusColor = True
        '
        'R26P3
        '
        Me.R26P3.AcceptsEnter = False
        Me.R26P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R26P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R26P3.Blokirano = False
        Me.R26P3.BojaBlokirano = System.Drawing.Color.White
        Me.R26P3.BojaGreska = System.Drawing.Color.Red
        Me.R26P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R26P3.BrojDecimala = 0
        Me.R26P3.FocusColor = System.Drawing.Color.Khaki
        Me.R26P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R26P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R26P3.Greska = False
        Me.R26P3.Location = New System.Drawing.Point(672, 572)
        Me.R26P3.MaxLength = 1
        Me.R26P3.Name = "R26P3"
        Me.R26P3.NumberOnly = False
        Me.R26P3.SelectOnEnter = True
        Me.R26P3.Size = New System.Drawing.Size(14, 18)
        Me.R26P3.TabIndex = 106
        Me.R26P3.TotalnoBlokirano = False
        Me.R26P3.UseFocusColor = True
        '
        'R27P2
        '
        Me.R27P2.AcceptsEnter = False
        Me.R27P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R27P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R27P2.Blokirano = False
        Me.R27P2.BojaBlokirano = System.Drawing.Color.White
        Me.R27P2.BojaGreska = System.Drawing.Color.Red
        Me.R27P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R27P2.BrojDecimala = 0
        Me.R27P2.FocusColor = System.Drawing.Color.Khaki
        Me.R27P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R27P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R27P2.Greska = False
        Me.R27P2.Location = New System.Drawing.Point(656, 622)
        Me.R27P2.MaxLength = 1
        Me.R27P2.Name = "R27P2"
        Me.R27P2.NumberOnly = False
        Me.R27P2.SelectOnEnter = True
        Me.R27P2.Size = New System.Drawing.Size(14, 20)
        Me.R27P2.TabIndex = 109
        Me.R27P2.TotalnoBlokirano = False
        Me.R27P2.UseFocusColor = True
        '
        'R27P1
        '
        Me.R27P1.AcceptsEnter = False
        Me.R27P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R27P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R27P1.Blokirano = False
        Me.R27P1.BojaBlokirano = System.Drawing.Color.White
        Me.R27P1.BojaGreska = System.Drawing.Color.Red
        Me.R27P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R27P1.BrojDecimala = 0
        Me.R27P1.FocusColor = System.Drawing.Color.Khaki
        Me.R27P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R27P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R27P1.Greska = False
        Me.R27P1.Location = New System.Drawing.Point(638, 622)
        Me.R27P1.MaxLength = 1
        Me.R27P1.Name = "R27P1"
        Me.R27P1.NumberOnly = False
        Me.R27P1.SelectOnEnter = True
        Me.R27P1.Size = New System.Drawing.Size(16, 20)
        Me.R27P1.TabIndex = 108
        Me.R27P1.TotalnoBlokirano = False
        Me.R27P1.UseFocusColor = True
        '
        'R27P3
        '
        Me.R27P3.AcceptsEnter = False
        Me.R27P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R27P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R27P3.Blokirano = False
        Me.R27P3.BojaBlokirano = System.Drawing.Color.White
        Me.R27P3.BojaGreska = System.Drawing.Color.Red
        Me.R27P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R27P3.BrojDecimala = 0
        Me.R27P3.FocusColor = System.Drawing.Color.Khaki
        Me.R27P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R27P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R27P3.Greska = False
        Me.R27P3.Location = New System.Drawing.Point(672, 622)
        Me.R27P3.MaxLength = 1
        Me.R27P3.Name = "R27P3"
        Me.R27P3.NumberOnly = False
        Me.R27P3.SelectOnEnter = True
        Me.R27P3.Size = New System.Drawing.Size(14, 20)
        Me.R27P3.TabIndex = 110
        Me.R27P3.TotalnoBlokirano = False
        Me.R27P3.UseFocusColor = True
        '
        'R28P3
        '
        Me.R28P3.AcceptsEnter = False
        Me.R28P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R28P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R28P3.Blokirano = False
        Me.R28P3.BojaBlokirano = System.Drawing.Color.White
        Me.R28P3.BojaGreska = System.Drawing.Color.Red
        Me.R28P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R28P3.BrojDecimala = 0
        Me.R28P3.FocusColor = System.Drawing.Color.Khaki
        Me.R28P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R28P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R28P3.Greska = False
        Me.R28P3.Location = New System.Drawing.Point(672, 678)
        Me.R28P3.MaxLength = 1
        Me.R28P3.Name = "R28P3"
        Me.R28P3.NumberOnly = False
        Me.R28P3.SelectOnEnter = True
        Me.R28P3.Size = New System.Drawing.Size(14, 18)
        Me.R28P3.TabIndex = 114
        Me.R28P3.TotalnoBlokirano = False
        Me.R28P3.UseFocusColor = True
        '
        'R28P1
        '
        Me.R28P1.AcceptsEnter = False
        Me.R28P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R28P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R28P1.Blokirano = False
        Me.R28P1.BojaBlokirano = System.Drawing.Color.White
        Me.R28P1.BojaGreska = System.Drawing.Color.Red
        Me.R28P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R28P1.BrojDecimala = 0
        Me.R28P1.FocusColor = System.Drawing.Color.Khaki
        Me.R28P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R28P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R28P1.Greska = False
        Me.R28P1.Location = New System.Drawing.Point(638, 678)
        Me.R28P1.MaxLength = 1
        Me.R28P1.Name = "R28P1"
        Me.R28P1.NumberOnly = False
        Me.R28P1.SelectOnEnter = True
        Me.R28P1.Size = New System.Drawing.Size(16, 18)
        Me.R28P1.TabIndex = 112
        Me.R28P1.TotalnoBlokirano = False
        Me.R28P1.UseFocusColor = True
        '
        'R28P2
        '
        Me.R28P2.AcceptsEnter = False
        Me.R28P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R28P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R28P2.Blokirano = False
        Me.R28P2.BojaBlokirano = System.Drawing.Color.White
        Me.R28P2.BojaGreska = System.Drawing.Color.Red
        Me.R28P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R28P2.BrojDecimala = 0
        Me.R28P2.FocusColor = System.Drawing.Color.Khaki
        Me.R28P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R28P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R28P2.Greska = False
        Me.R28P2.Location = New System.Drawing.Point(656, 678)
        Me.R28P2.MaxLength = 1
        Me.R28P2.Name = "R28P2"
        Me.R28P2.NumberOnly = False
        Me.R28P2.SelectOnEnter = True
        Me.R28P2.Size = New System.Drawing.Size(14, 18)
        Me.R28P2.TabIndex = 113
        Me.R28P2.TotalnoBlokirano = False
        Me.R28P2.UseFocusColor = True
        '
        'Line78
        '
        Me.Line78.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line78.Horizontalna = False
        Me.Line78.Location = New System.Drawing.Point(544, 540)
        Me.Line78.Name = "Line78"
        Me.Line78.Sirina = 1
        Me.Line78.Size = New System.Drawing.Size(1, 128)
        Me.Line78.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line78.TabIndex = 232
        Me.Line78.TabStop = False
        Me.Line78.Text = "Line1"
        '
        'R26P4
        '
        Me.R26P4.AcceptsEnter = False
        Me.R26P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R26P4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R26P4.Blokirano = False
        Me.R26P4.BojaBlokirano = System.Drawing.Color.White
        Me.R26P4.BojaGreska = System.Drawing.Color.Red
        Me.R26P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R26P4.BrojDecimala = 0
        Me.R26P4.FocusColor = System.Drawing.Color.Khaki
        Me.R26P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R26P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R26P4.Greska = False
        Me.R26P4.Location = New System.Drawing.Point(690, 572)
        Me.R26P4.MaxLength = 15
        Me.R26P4.Name = "R26P4"
        Me.R26P4.NumberOnly = True
        Me.R26P4.SelectOnEnter = True
        Me.R26P4.Size = New System.Drawing.Size(72, 18)
        Me.R26P4.TabIndex = 107
        Me.R26P4.TotalnoBlokirano = False
        Me.R26P4.UseFocusColor = True
        '
        'R27P4
        '
        Me.R27P4.AcceptsEnter = False
        Me.R27P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R27P4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R27P4.Blokirano = False
        Me.R27P4.BojaBlokirano = System.Drawing.Color.White
        Me.R27P4.BojaGreska = System.Drawing.Color.Red
        Me.R27P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R27P4.BrojDecimala = 0
        Me.R27P4.FocusColor = System.Drawing.Color.Khaki
        Me.R27P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R27P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R27P4.Greska = False
        Me.R27P4.Location = New System.Drawing.Point(690, 622)
        Me.R27P4.MaxLength = 15
        Me.R27P4.Name = "R27P4"
        Me.R27P4.NumberOnly = True
        Me.R27P4.SelectOnEnter = True
        Me.R27P4.Size = New System.Drawing.Size(72, 20)
        Me.R27P4.TabIndex = 111
        Me.R27P4.TotalnoBlokirano = False
        Me.R27P4.UseFocusColor = True
        '
        'R28P4
        '
        Me.R28P4.AcceptsEnter = False
        Me.R28P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R28P4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R28P4.Blokirano = False
        Me.R28P4.BojaBlokirano = System.Drawing.Color.White
        Me.R28P4.BojaGreska = System.Drawing.Color.Red
        Me.R28P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R28P4.BrojDecimala = 0
        Me.R28P4.FocusColor = System.Drawing.Color.Khaki
        Me.R28P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R28P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R28P4.Greska = False
        Me.R28P4.Location = New System.Drawing.Point(690, 678)
        Me.R28P4.MaxLength = 15
        Me.R28P4.Name = "R28P4"
        Me.R28P4.NumberOnly = True
        Me.R28P4.SelectOnEnter = True
        Me.R28P4.Size = New System.Drawing.Size(72, 18)
        Me.R28P4.TabIndex = 115
        Me.R28P4.TotalnoBlokirano = False
        Me.R28P4.UseFocusColor = True
        '
        'R21P1
        '
        Me.R21P1.AcceptsEnter = False
        Me.R21P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R21P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R21P1.Blokirano = False
        Me.R21P1.BojaBlokirano = System.Drawing.Color.White
        Me.R21P1.BojaGreska = System.Drawing.Color.Red
        Me.R21P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R21P1.BrojDecimala = 0
        Me.R21P1.FocusColor = System.Drawing.Color.Khaki
        Me.R21P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R21P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R21P1.Greska = False
        Me.R21P1.Location = New System.Drawing.Point(2, 572)
        Me.R21P1.MaxLength = 500
        Me.R21P1.Multiline = True
        Me.R21P1.Name = "R21P1"
        Me.R21P1.NumberOnly = False
        Me.R21P1.SelectOnEnter = True
        Me.R21P1.Size = New System.Drawing.Size(442, 222)
        Me.R21P1.TabIndex = 93
        Me.R21P1.TotalnoBlokirano = False
        Me.R21P1.UseFocusColor = True
        '
        'R50P1
        '
        Me.R50P1.AcceptsEnter = False
        Me.R50P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R50P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R50P1.Blokirano = False
        Me.R50P1.BojaBlokirano = System.Drawing.Color.White
        Me.R50P1.BojaGreska = System.Drawing.Color.Red
        Me.R50P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R50P1.BrojDecimala = 0
        Me.R50P1.FocusColor = System.Drawing.Color.Khaki
        Me.R50P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R50P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R50P1.Greska = False
        Me.R50P1.Location = New System.Drawing.Point(406, 846)
        Me.R50P1.MaxLength = 150
        Me.R50P1.Multiline = True
        Me.R50P1.Name = "R50P1"
        Me.R50P1.NumberOnly = False
        Me.R50P1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.R50P1.SelectOnEnter = True
        Me.R50P1.Size = New System.Drawing.Size(354, 34)
        Me.R50P1.TabIndex = 120
        Me.R50P1.TotalnoBlokirano = False
        Me.R50P1.UseFocusColor = True
        '
        'R51P1
        '
        Me.R51P1.AcceptsEnter = False
        Me.R51P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R51P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R51P1.Blokirano = False
        Me.R51P1.BojaBlokirano = System.Drawing.Color.White
        Me.R51P1.BojaGreska = System.Drawing.Color.Red
        Me.R51P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R51P1.BrojDecimala = 0
        Me.R51P1.FocusColor = System.Drawing.Color.Khaki
        Me.R51P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R51P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R51P1.Greska = False
        Me.R51P1.Location = New System.Drawing.Point(404, 896)
        Me.R51P1.MaxLength = 80
        Me.R51P1.Name = "R51P1"
        Me.R51P1.NumberOnly = False
        Me.R51P1.SelectOnEnter = True
        Me.R51P1.Size = New System.Drawing.Size(218, 20)
        Me.R51P1.TabIndex = 121
        Me.R51P1.TotalnoBlokirano = False
        Me.R51P1.UseFocusColor = True
        '
        'Line79
        '
        Me.Line79.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line79.Horizontalna = False
        Me.Line79.Location = New System.Drawing.Point(638, 902)
        Me.Line79.Name = "Line79"
        Me.Line79.Sirina = 1
        Me.Line79.Size = New System.Drawing.Size(1, 14)
        Me.Line79.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line79.TabIndex = 232
        Me.Line79.TabStop = False
        Me.Line79.Text = "Line1"
        '
        'Line80
        '
        Me.Line80.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line80.Horizontalna = False
        Me.Line80.Location = New System.Drawing.Point(622, 882)
        Me.Line80.Name = "Line80"
        Me.Line80.Sirina = 1
        Me.Line80.Size = New System.Drawing.Size(1, 34)
        Me.Line80.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line80.TabIndex = 232
        Me.Line80.TabStop = False
        Me.Line80.Text = "Line1"
        '
        'R51P2
        '
        Me.R51P2.AcceptsEnter = False
        Me.R51P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R51P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R51P2.Blokirano = False
        Me.R51P2.BojaBlokirano = System.Drawing.Color.White
        Me.R51P2.BojaGreska = System.Drawing.Color.Red
        Me.R51P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R51P2.BrojDecimala = 0
        Me.R51P2.FocusColor = System.Drawing.Color.Khaki
        Me.R51P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R51P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R51P2.Greska = False
        Me.R51P2.Location = New System.Drawing.Point(624, 896)
        Me.R51P2.MaxLength = 1
        Me.R51P2.Name = "R51P2"
        Me.R51P2.NumberOnly = False
        Me.R51P2.SelectOnEnter = True
        Me.R51P2.Size = New System.Drawing.Size(14, 20)
        Me.R51P2.TabIndex = 122
        Me.R51P2.TotalnoBlokirano = False
        Me.R51P2.UseFocusColor = True
        '
        'Line81
        '
        Me.Line81.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line81.Horizontalna = False
        Me.Line81.Location = New System.Drawing.Point(212, 1048)
        Me.Line81.Name = "Line81"
        Me.Line81.Sirina = 1
        Me.Line81.Size = New System.Drawing.Size(1, 250)
        Me.Line81.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line81.TabIndex = 232
        Me.Line81.TabStop = False
        Me.Line81.Text = "Line1"
        '
        'Line82
        '
        Me.Line82.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line82.Horizontalna = False
        Me.Line82.Location = New System.Drawing.Point(404, 1160)
        Me.Line82.Name = "Line82"
        Me.Line82.Sirina = 1
        Me.Line82.Size = New System.Drawing.Size(1, 138)
        Me.Line82.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line82.TabIndex = 232
        Me.Line82.TabStop = False
        Me.Line82.Text = "Line1"
        '
        'Line83
        '
        Me.Line83.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line83.Horizontalna = False
        Me.Line83.Location = New System.Drawing.Point(456, 1048)
        Me.Line83.Name = "Line83"
        Me.Line83.Sirina = 1
        Me.Line83.Size = New System.Drawing.Size(1, 112)
        Me.Line83.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line83.TabIndex = 232
        Me.Line83.TabStop = False
        Me.Line83.Text = "Line1"
        '
        'Line84
        '
        Me.Line84.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line84.Horizontalna = False
        Me.Line84.Location = New System.Drawing.Point(690, 1048)
        Me.Line84.Name = "Line84"
        Me.Line84.Sirina = 1
        Me.Line84.Size = New System.Drawing.Size(1, 112)
        Me.Line84.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line84.TabIndex = 232
        Me.Line84.TabStop = False
        Me.Line84.Text = "Line1"
        '
        'Line85
        '
        Me.Line85.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line85.Horizontalna = False
        Me.Line85.Location = New System.Drawing.Point(566, 1160)
        Me.Line85.Name = "Line85"
        Me.Line85.Sirina = 1
        Me.Line85.Size = New System.Drawing.Size(1, 138)
        Me.Line85.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line85.TabIndex = 232
        Me.Line85.TabStop = False
        Me.Line85.Text = "Line1"
        '
        'Line86
        '
        Me.Line86.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line86.Horizontalna = True
        Me.Line86.Location = New System.Drawing.Point(0, 1254)
        Me.Line86.Name = "Line86"
        Me.Line86.Sirina = 1
        Me.Line86.Size = New System.Drawing.Size(404, 1)
        Me.Line86.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line86.TabIndex = 230
        Me.Line86.TabStop = False
        Me.Line86.Text = "Line1"
        '
        'Line87
        '
        Me.Line87.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line87.Horizontalna = True
        Me.Line87.Location = New System.Drawing.Point(404, 1200)
        Me.Line87.Name = "Line87"
        Me.Line87.Sirina = 1
        Me.Line87.Size = New System.Drawing.Size(162, 1)
        Me.Line87.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line87.TabIndex = 230
        Me.Line87.TabStop = False
        Me.Line87.Text = "Line1"
        '
        'Line88
        '
        Me.Line88.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line88.Horizontalna = True
        Me.Line88.Location = New System.Drawing.Point(566, 1254)
        Me.Line88.Name = "Line88"
        Me.Line88.Sirina = 1
        Me.Line88.Size = New System.Drawing.Size(198, 1)
        Me.Line88.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line88.TabIndex = 230
        Me.Line88.TabStop = False
        Me.Line88.Text = "Line1"
        '
        'Line89
        '
        Me.Line89.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line89.Horizontalna = False
        Me.Line89.Location = New System.Drawing.Point(334, 796)
        Me.Line89.Name = "Line89"
        Me.Line89.Sirina = 1
        Me.Line89.Size = New System.Drawing.Size(1, 252)
        Me.Line89.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line89.TabIndex = 232
        Me.Line89.TabStop = False
        Me.Line89.Text = "Line1"
        '
        'Line90
        '
        Me.Line90.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line90.Horizontalna = False
        Me.Line90.Location = New System.Drawing.Point(294, 796)
        Me.Line90.Name = "Line90"
        Me.Line90.Sirina = 1
        Me.Line90.Size = New System.Drawing.Size(1, 252)
        Me.Line90.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line90.TabIndex = 232
        Me.Line90.TabStop = False
        Me.Line90.Text = "Line1"
        '
        'Line91
        '
        Me.Line91.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line91.Horizontalna = False
        Me.Line91.Location = New System.Drawing.Point(14, 796)
        Me.Line91.Name = "Line91"
        Me.Line91.Sirina = 1
        Me.Line91.Size = New System.Drawing.Size(1, 252)
        Me.Line91.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line91.TabIndex = 232
        Me.Line91.TabStop = False
        Me.Line91.Text = "Line1"
        '
        'R56P1
        '
        Me.R56P1.AcceptsEnter = False
        Me.R56P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R56P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R56P1.Blokirano = False
        Me.R56P1.BojaBlokirano = System.Drawing.Color.White
        Me.R56P1.BojaGreska = System.Drawing.Color.Red
        Me.R56P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R56P1.BrojDecimala = 0
        Me.R56P1.FocusColor = System.Drawing.Color.Khaki
        Me.R56P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R56P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R56P1.Greska = False
        Me.R56P1.Location = New System.Drawing.Point(2, 1066)
        Me.R56P1.MaxLength = 100
        Me.R56P1.Multiline = True
        Me.R56P1.Name = "R56P1"
        Me.R56P1.NumberOnly = False
        Me.R56P1.SelectOnEnter = True
        Me.R56P1.Size = New System.Drawing.Size(210, 92)
        Me.R56P1.TabIndex = 130
        Me.R56P1.TotalnoBlokirano = False
        Me.R56P1.UseFocusColor = True
        '
        'R57P1
        '
        Me.R57P1.AcceptsEnter = False
        Me.R57P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R57P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R57P1.Blokirano = False
        Me.R57P1.BojaBlokirano = System.Drawing.Color.White
        Me.R57P1.BojaGreska = System.Drawing.Color.Red
        Me.R57P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R57P1.BrojDecimala = 0
        Me.R57P1.FocusColor = System.Drawing.Color.Khaki
        Me.R57P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R57P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R57P1.Greska = False
        Me.R57P1.Location = New System.Drawing.Point(214, 1080)
        Me.R57P1.MaxLength = 100
        Me.R57P1.Multiline = True
        Me.R57P1.Name = "R57P1"
        Me.R57P1.NumberOnly = False
        Me.R57P1.SelectOnEnter = True
        Me.R57P1.Size = New System.Drawing.Size(240, 78)
        Me.R57P1.TabIndex = 131
        Me.R57P1.TotalnoBlokirano = False
        Me.R57P1.UseFocusColor = True
        '
        'R57P2
        '
        Me.R57P2.AcceptsEnter = False
        Me.R57P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R57P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R57P2.Blokirano = False
        Me.R57P2.BojaBlokirano = System.Drawing.Color.White
        Me.R57P2.BojaGreska = System.Drawing.Color.Red
        Me.R57P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R57P2.BrojDecimala = 0
        Me.R57P2.FocusColor = System.Drawing.Color.Khaki
        Me.R57P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R57P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R57P2.Greska = False
        Me.R57P2.Location = New System.Drawing.Point(458, 1080)
        Me.R57P2.MaxLength = 100
        Me.R57P2.Multiline = True
        Me.R57P2.Name = "R57P2"
        Me.R57P2.NumberOnly = False
        Me.R57P2.SelectOnEnter = True
        Me.R57P2.Size = New System.Drawing.Size(232, 78)
        Me.R57P2.TabIndex = 231
        Me.R57P2.TotalnoBlokirano = False
        Me.R57P2.UseFocusColor = True
        '
        'R58P1
        '
        Me.R58P1.AcceptsEnter = False
        Me.R58P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R58P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R58P1.Blokirano = False
        Me.R58P1.BojaBlokirano = System.Drawing.Color.White
        Me.R58P1.BojaGreska = System.Drawing.Color.Red
        Me.R58P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R58P1.BrojDecimala = 0
        Me.R58P1.FocusColor = System.Drawing.Color.Khaki
        Me.R58P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R58P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R58P1.Greska = False
        Me.R58P1.Location = New System.Drawing.Point(2, 1180)
        Me.R58P1.MaxLength = 100
        Me.R58P1.Multiline = True
        Me.R58P1.Name = "R58P1"
        Me.R58P1.NumberOnly = False
        Me.R58P1.SelectOnEnter = True
        Me.R58P1.Size = New System.Drawing.Size(210, 62)
        Me.R58P1.TabIndex = 234
        Me.R58P1.TotalnoBlokirano = False
        Me.R58P1.UseFocusColor = True
        '
        'R59P1
        '
        Me.R59P1.AcceptsEnter = False
        Me.R59P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R59P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R59P1.Blokirano = False
        Me.R59P1.BojaBlokirano = System.Drawing.Color.White
        Me.R59P1.BojaGreska = System.Drawing.Color.Red
        Me.R59P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R59P1.BrojDecimala = 0
        Me.R59P1.FocusColor = System.Drawing.Color.Khaki
        Me.R59P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R59P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R59P1.Greska = False
        Me.R59P1.Location = New System.Drawing.Point(214, 1180)
        Me.R59P1.MaxLength = 100
        Me.R59P1.Multiline = True
        Me.R59P1.Name = "R59P1"
        Me.R59P1.NumberOnly = False
        Me.R59P1.SelectOnEnter = True
        Me.R59P1.Size = New System.Drawing.Size(190, 62)
        Me.R59P1.TabIndex = 236
        Me.R59P1.TotalnoBlokirano = False
        Me.R59P1.UseFocusColor = True
        '
        'R29P1
        '
        Me.R29P1.AcceptsEnter = False
        Me.R29P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R29P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R29P1.Blokirano = False
        Me.R29P1.BojaBlokirano = System.Drawing.Color.White
        Me.R29P1.BojaGreska = System.Drawing.Color.Red
        Me.R29P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R29P1.BrojDecimala = 0
        Me.R29P1.FocusColor = System.Drawing.Color.Khaki
        Me.R29P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R29P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R29P1.Greska = False
        Me.R29P1.Location = New System.Drawing.Point(568, 1276)
        Me.R29P1.MaxLength = 50
        Me.R29P1.Name = "R29P1"
        Me.R29P1.NumberOnly = False
        Me.R29P1.SelectOnEnter = True
        Me.R29P1.Size = New System.Drawing.Size(194, 20)
        Me.R29P1.TabIndex = 240
        Me.R29P1.TotalnoBlokirano = False
        Me.R29P1.UseFocusColor = True
        '
        'R20P1
        '
        Me.R20P1.AcceptsEnter = False
        Me.R20P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R20P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R20P1.Blokirano = False
        Me.R20P1.BojaBlokirano = System.Drawing.Color.White
        Me.R20P1.BojaGreska = System.Drawing.Color.Red
        Me.R20P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.R20P1.BrojDecimala = 0
        Me.R20P1.FocusColor = System.Drawing.Color.Khaki
        Me.R20P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R20P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R20P1.Greska = False
        Me.R20P1.Location = New System.Drawing.Point(408, 492)
        Me.R20P1.MaxLength = 1
        Me.R20P1.Name = "R20P1"
        Me.R20P1.NumberOnly = False
        Me.R20P1.SelectOnEnter = True
        Me.R20P1.Size = New System.Drawing.Size(18, 22)
        Me.R20P1.TabIndex = 79
        Me.R20P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R20P1.TotalnoBlokirano = False
        Me.R20P1.UseFocusColor = True
        '
        'R20P2
        '
        Me.R20P2.AcceptsEnter = False
        Me.R20P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R20P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R20P2.Blokirano = False
        Me.R20P2.BojaBlokirano = System.Drawing.Color.White
        Me.R20P2.BojaGreska = System.Drawing.Color.Red
        Me.R20P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.R20P2.BrojDecimala = 0
        Me.R20P2.FocusColor = System.Drawing.Color.Khaki
        Me.R20P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R20P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R20P2.Greska = False
        Me.R20P2.Location = New System.Drawing.Point(408, 516)
        Me.R20P2.MaxLength = 1
        Me.R20P2.Name = "R20P2"
        Me.R20P2.NumberOnly = False
        Me.R20P2.SelectOnEnter = True
        Me.R20P2.Size = New System.Drawing.Size(18, 22)
        Me.R20P2.TabIndex = 80
        Me.R20P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R20P2.TotalnoBlokirano = False
        Me.R20P2.UseFocusColor = True
        '
        'Line92
        '
        Me.Line92.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line92.Horizontalna = True
        Me.Line92.Location = New System.Drawing.Point(494, 516)
        Me.Line92.Name = "Line92"
        Me.Line92.Sirina = 1
        Me.Line92.Size = New System.Drawing.Size(270, 1)
        Me.Line92.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line92.TabIndex = 230
        Me.Line92.TabStop = False
        Me.Line92.Text = "Line1"
        '
        'Line93
        '
        Me.Line93.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line93.Horizontalna = False
        Me.Line93.Location = New System.Drawing.Point(494, 516)
        Me.Line93.Name = "Line93"
        Me.Line93.Sirina = 1
        Me.Line93.Size = New System.Drawing.Size(1, 24)
        Me.Line93.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line93.TabIndex = 232
        Me.Line93.TabStop = False
        Me.Line93.Text = "Line1"
        '
        'Line94
        '
        Me.Line94.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line94.Horizontalna = False
        Me.Line94.Location = New System.Drawing.Point(510, 516)
        Me.Line94.Name = "Line94"
        Me.Line94.Sirina = 1
        Me.Line94.Size = New System.Drawing.Size(1, 24)
        Me.Line94.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line94.TabIndex = 232
        Me.Line94.TabStop = False
        Me.Line94.Text = "Line1"
        '
        'Line95
        '
        Me.Line95.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line95.Horizontalna = False
        Me.Line95.Location = New System.Drawing.Point(526, 516)
        Me.Line95.Name = "Line95"
        Me.Line95.Sirina = 1
        Me.Line95.Size = New System.Drawing.Size(1, 24)
        Me.Line95.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line95.TabIndex = 232
        Me.Line95.TabStop = False
        Me.Line95.Text = "Line1"
        '
        'Line96
        '
        Me.Line96.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line96.Horizontalna = False
        Me.Line96.Location = New System.Drawing.Point(544, 516)
        Me.Line96.Name = "Line96"
        Me.Line96.Sirina = 1
        Me.Line96.Size = New System.Drawing.Size(1, 24)
        Me.Line96.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line96.TabIndex = 232
        Me.Line96.TabStop = False
        Me.Line96.Text = "Line1"
        '
        'R20P5
        '
        Me.R20P5.AcceptsEnter = False
        Me.R20P5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R20P5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R20P5.Blokirano = False
        Me.R20P5.BojaBlokirano = System.Drawing.Color.White
        Me.R20P5.BojaGreska = System.Drawing.Color.Red
        Me.R20P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R20P5.BrojDecimala = 0
        Me.R20P5.FocusColor = System.Drawing.Color.Khaki
        Me.R20P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R20P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R20P5.Greska = False
        Me.R20P5.Location = New System.Drawing.Point(496, 520)
        Me.R20P5.MaxLength = 1
        Me.R20P5.Name = "R20P5"
        Me.R20P5.NumberOnly = False
        Me.R20P5.SelectOnEnter = True
        Me.R20P5.Size = New System.Drawing.Size(14, 20)
        Me.R20P5.TabIndex = 84
        Me.R20P5.TotalnoBlokirano = False
        Me.R20P5.UseFocusColor = True
        '
        'R20P6
        '
        Me.R20P6.AcceptsEnter = False
        Me.R20P6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R20P6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R20P6.Blokirano = False
        Me.R20P6.BojaBlokirano = System.Drawing.Color.White
        Me.R20P6.BojaGreska = System.Drawing.Color.Red
        Me.R20P6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R20P6.BrojDecimala = 0
        Me.R20P6.FocusColor = System.Drawing.Color.Khaki
        Me.R20P6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R20P6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R20P6.Greska = False
        Me.R20P6.Location = New System.Drawing.Point(512, 520)
        Me.R20P6.MaxLength = 1
        Me.R20P6.Name = "R20P6"
        Me.R20P6.NumberOnly = False
        Me.R20P6.SelectOnEnter = True
        Me.R20P6.Size = New System.Drawing.Size(14, 20)
        Me.R20P6.TabIndex = 85
        Me.R20P6.TotalnoBlokirano = False
        Me.R20P6.UseFocusColor = True
        '
        'R20P7
        '
        Me.R20P7.AcceptsEnter = False
        Me.R20P7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R20P7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R20P7.Blokirano = False
        Me.R20P7.BojaBlokirano = System.Drawing.Color.White
        Me.R20P7.BojaGreska = System.Drawing.Color.Red
        Me.R20P7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R20P7.BrojDecimala = 0
        Me.R20P7.FocusColor = System.Drawing.Color.Khaki
    End Sub
End Class
