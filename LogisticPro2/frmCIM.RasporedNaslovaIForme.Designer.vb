Partial Class frmCIM
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCIM))
        '
        'Line108
        '
        Me.Line108.Horizontalna = False
        Me.Line108.Location = New System.Drawing.Point(672, 902)
        Me.Line108.Name = "Line108"
        Me.Line108.Sirina = &H1
        Me.Line108.Size = New System.Drawing.Size(1, 14)
        Me.Line108.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line108.TabIndex = 232
        Me.Line108.TabStop = False
        Me.Line108.Text = "Line1"
        '
        'Line109
        '
        Me.Line109.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line109.Horizontalna = False
        Me.Line109.Location = New System.Drawing.Point(572, 916)
        Me.Line109.Name = "Line109"
        Me.Line109.Sirina = &H1
        Me.Line109.Size = New System.Drawing.Size(1, 80)
        Me.Line109.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line109.TabIndex = 232
        Me.Line109.TabStop = False
        Me.Line109.Text = "Line1"
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label50.Location = New System.Drawing.Point(402, 916)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(20, 16)
        Me.Label50.TabIndex = 233
        Me.Label50.Text = "52"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label51.Location = New System.Drawing.Point(402, 968)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(20, 16)
        Me.Label51.TabIndex = 233
        Me.Label51.Text = "54"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label52.Location = New System.Drawing.Point(402, 942)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(20, 16)
        Me.Label52.TabIndex = 233
        Me.Label52.Text = "53"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label53.Location = New System.Drawing.Point(400, 996)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(24, 16)
        Me.Label53.TabIndex = 233
        Me.Label53.Text = "55"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label54.Location = New System.Drawing.Point(0, 1050)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(20, 16)
        Me.Label54.TabIndex = 233
        Me.Label54.Text = "56"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label55.Location = New System.Drawing.Point(214, 1050)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(20, 16)
        Me.Label55.TabIndex = 233
        Me.Label55.Text = "57"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label56.Location = New System.Drawing.Point(0, 1162)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(20, 16)
        Me.Label56.TabIndex = 233
        Me.Label56.Text = "58"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label57.Location = New System.Drawing.Point(214, 1162)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(20, 16)
        Me.Label57.TabIndex = 233
        Me.Label57.Text = "59"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label58.Location = New System.Drawing.Point(400, 1160)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(24, 16)
        Me.Label58.TabIndex = 233
        Me.Label58.Text = "60"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label59.Location = New System.Drawing.Point(400, 1200)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(24, 16)
        Me.Label59.TabIndex = 233
        Me.Label59.Text = "61"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label60.Location = New System.Drawing.Point(564, 1160)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(24, 16)
        Me.Label60.TabIndex = 233
        Me.Label60.Text = "62"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label61.Location = New System.Drawing.Point(566, 1254)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(20, 16)
        Me.Label61.TabIndex = 233
        Me.Label61.Text = "29"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label62.Location = New System.Drawing.Point(12, 190)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(226, 16)
        Me.Label62.TabIndex = 233
        Me.Label62.Text = "Primalac (ime ili naziv, adresa, zemlja)"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label63.Location = New System.Drawing.Point(258, 150)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(42, 16)
        Me.Label63.TabIndex = 233
        Me.Label63.Text = "Tel."
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label64.Location = New System.Drawing.Point(258, 170)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(42, 16)
        Me.Label64.TabIndex = 233
        Me.Label64.Text = "Fax"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label65.Location = New System.Drawing.Point(258, 278)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(42, 16)
        Me.Label65.TabIndex = 233
        Me.Label65.Text = "E-Mail"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label66.Location = New System.Drawing.Point(258, 320)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(42, 16)
        Me.Label66.TabIndex = 233
        Me.Label66.Text = "Fax"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label67.Location = New System.Drawing.Point(258, 300)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(42, 16)
        Me.Label67.TabIndex = 233
        Me.Label67.Text = "Tel."
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label68.Location = New System.Drawing.Point(12, 38)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(226, 16)
        Me.Label68.TabIndex = 233
        Me.Label68.Text = "Pošiljalac (ime ili naziv, adresa)"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label69.Location = New System.Drawing.Point(552, 36)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(204, 16)
        Me.Label69.TabIndex = 233
        Me.Label69.Text = "Obaveštenje pošiljaoca"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label70.Location = New System.Drawing.Point(420, 36)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(120, 16)
        Me.Label70.TabIndex = 233
        Me.Label70.Text = "Izjave pošiljaoca"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R15P1
        '
        Me.R15P1.AcceptsEnter = False
        Me.R15P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R15P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R15P1.Blokirano = False
        Me.R15P1.BojaBlokirano = System.Drawing.Color.White
        Me.R15P1.BojaGreska = System.Drawing.Color.Red
        Me.R15P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R15P1.BrojDecimala = 0
        Me.R15P1.FocusColor = System.Drawing.Color.Khaki
        Me.R15P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R15P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R15P1.Greska = False
        Me.R15P1.Location = New System.Drawing.Point(2, 500)
        Me.R15P1.MaxLength = 300
        Me.R15P1.Multiline = True
        Me.R15P1.Name = "R15P1"
        Me.R15P1.NumberOnly = False
        Me.R15P1.SelectOnEnter = True
        Me.R15P1.Size = New System.Drawing.Size(402, 40)
        Me.R15P1.TabIndex = 64
        Me.R15P1.TotalnoBlokirano = False
        Me.R15P1.UseFocusColor = True
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label71.Location = New System.Drawing.Point(20, 342)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(96, 16)
        Me.Label71.TabIndex = 233
        Me.Label71.Text = "Mesto izdavanja"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label72.Location = New System.Drawing.Point(18, 410)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(210, 16)
        Me.Label72.TabIndex = 233
        Me.Label72.Text = "Komercijalni uslovi"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label73.Location = New System.Drawing.Point(18, 484)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(254, 16)
        Me.Label73.TabIndex = 233
        Me.Label73.Text = "Obeveštenja primaocu"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label74.Location = New System.Drawing.Point(2, 390)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(72, 16)
        Me.Label74.TabIndex = 233
        Me.Label74.Text = "Stanica"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label75.Location = New System.Drawing.Point(202, 390)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(48, 16)
        Me.Label75.TabIndex = 233
        Me.Label75.Text = "Zemlja"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label78.Location = New System.Drawing.Point(2, 146)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(50, 16)
        Me.Label78.TabIndex = 233
        Me.Label78.Text = "Potpis"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label79.Location = New System.Drawing.Point(2, 170)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(52, 16)
        Me.Label79.TabIndex = 233
        Me.Label79.Text = "PDV broj"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label76.Location = New System.Drawing.Point(2, 322)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(52, 16)
        Me.Label76.TabIndex = 233
        Me.Label76.Text = "PDV broj"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label77.Location = New System.Drawing.Point(420, 190)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(120, 16)
        Me.Label77.TabIndex = 233
        Me.Label77.Text = "Prilozi"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label80.Location = New System.Drawing.Point(424, 340)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(108, 32)
        Me.Label80.TabIndex = 233
        Me.Label80.Text = "Preuzimanje na prevoz"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label81.Location = New System.Drawing.Point(424, 394)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(138, 16)
        Me.Label81.TabIndex = 233
        Me.Label81.Text = "Kola br."
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label82.Location = New System.Drawing.Point(634, 394)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(20, 16)
        Me.Label82.TabIndex = 233
        Me.Label82.Text = "19"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label83.Location = New System.Drawing.Point(652, 394)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(60, 16)
        Me.Label83.TabIndex = 233
        Me.Label83.Text = "Relacija"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label84.Location = New System.Drawing.Point(636, 696)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(20, 16)
        Me.Label84.TabIndex = 233
        Me.Label84.Text = "48"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label85.Location = New System.Drawing.Point(18, 542)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(174, 16)
        Me.Label85.TabIndex = 233
        Me.Label85.Text = "Naznačenje vrste robe"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label86.Location = New System.Drawing.Point(222, 542)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(96, 16)
        Me.Label86.TabIndex = 233
        Me.Label86.Text = "Naročita pošiljka"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label87.Location = New System.Drawing.Point(384, 546)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(26, 20)
        Me.Label87.TabIndex = 233
        Me.Label87.Text = "RID"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label88.Location = New System.Drawing.Point(328, 548)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(16, 20)
        Me.Label88.TabIndex = 233
        Me.Label88.Text = "da"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label89.Location = New System.Drawing.Point(408, 548)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(16, 20)
        Me.Label89.TabIndex = 233
        Me.Label89.Text = "da"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label90.Location = New System.Drawing.Point(464, 542)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(78, 16)
        Me.Label90.TabIndex = 233
        Me.Label90.Text = "Pozicija HXM"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label92.Location = New System.Drawing.Point(426, 498)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(104, 16)
        Me.Label92.TabIndex = 233
        Me.Label92.Text = "Franko prevoznina"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label93.Location = New System.Drawing.Point(426, 522)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(56, 16)
        Me.Label93.TabIndex = 233
        Me.Label93.Text = "Incoterms"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label94.Location = New System.Drawing.Point(524, 478)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(68, 16)
        Me.Label94.TabIndex = 233
        Me.Label94.Text = "Uključujući"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label95.Location = New System.Drawing.Point(634, 478)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(68, 16)
        Me.Label95.TabIndex = 233
        Me.Label95.Text = "Do"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R20P4
        '
        Me.R20P4.AcceptsEnter = False
        Me.R20P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R20P4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R20P4.Blokirano = False
        Me.R20P4.BojaBlokirano = System.Drawing.Color.White
        Me.R20P4.BojaGreska = System.Drawing.Color.Red
        Me.R20P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R20P4.BrojDecimala = 0
        Me.R20P4.FocusColor = System.Drawing.Color.Khaki
        Me.R20P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R20P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R20P4.Greska = False
        Me.R20P4.Location = New System.Drawing.Point(636, 494)
        Me.R20P4.MaxLength = 30
        Me.R20P4.Name = "R20P4"
        Me.R20P4.NumberOnly = False
        Me.R20P4.SelectOnEnter = True
        Me.R20P4.Size = New System.Drawing.Size(124, 20)
        Me.R20P4.TabIndex = 83
        Me.R20P4.TotalnoBlokirano = False
        Me.R20P4.UseFocusColor = True
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label96.Location = New System.Drawing.Point(656, 542)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(104, 16)
        Me.Label96.TabIndex = 233
        Me.Label96.Text = "Vrednost robe"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label97.Location = New System.Drawing.Point(656, 592)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(104, 22)
        Me.Label97.TabIndex = 233
        Me.Label97.Text = "Obezbeđenje uredne isporuke"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label98.Location = New System.Drawing.Point(654, 644)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(104, 16)
        Me.Label98.TabIndex = 233
        Me.Label98.Text = "Pouzeće"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label99.Location = New System.Drawing.Point(636, 666)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(44, 14)
        Me.Label99.TabIndex = 233
        Me.Label99.Text = "Valuta"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label100.Location = New System.Drawing.Point(636, 560)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(44, 14)
        Me.Label100.TabIndex = 233
        Me.Label100.Text = "Valuta"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line110
        '
        Me.Line110.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line110.Horizontalna = False
        Me.Line110.Location = New System.Drawing.Point(282, 796)
        Me.Line110.Name = "Line110"
        Me.Line110.Sirina = &H1
        Me.Line110.Size = New System.Drawing.Size(1, 252)
        Me.Line110.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line110.TabIndex = 232
        Me.Line110.TabStop = False
        Me.Line110.Text = "Line1"
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label44.Location = New System.Drawing.Point(278, 796)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(20, 16)
        Me.Label44.TabIndex = 233
        Me.Label44.Text = "79"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label45.Location = New System.Drawing.Point(278, 884)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(20, 16)
        Me.Label45.TabIndex = 233
        Me.Label45.Text = "79"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label46.Location = New System.Drawing.Point(278, 968)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(20, 16)
        Me.Label46.TabIndex = 233
        Me.Label46.Text = "79"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.Transparent
        Me.Label101.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label101.Location = New System.Drawing.Point(422, 830)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(308, 16)
        Me.Label101.TabIndex = 233
        Me.Label101.Text = "Prevozni put"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.Transparent
        Me.Label102.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label102.Location = New System.Drawing.Point(422, 882)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(196, 16)
        Me.Label102.TabIndex = 233
        Me.Label102.Text = "Carinjenje"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label103.Location = New System.Drawing.Point(18, 1050)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(196, 16)
        Me.Label103.TabIndex = 233
        Me.Label103.Text = "Izjave prevoznika"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Label104.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label104.Location = New System.Drawing.Point(234, 1050)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(196, 16)
        Me.Label104.TabIndex = 233
        Me.Label104.Text = "Ostali prevoznici"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label105
        '
        Me.Label105.BackColor = System.Drawing.Color.Transparent
        Me.Label105.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label105.Location = New System.Drawing.Point(234, 1162)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(164, 16)
        Me.Label105.TabIndex = 233
        Me.Label105.Text = "Datum prispeća"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.Transparent
        Me.Label106.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label106.Location = New System.Drawing.Point(20, 1162)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(164, 16)
        Me.Label106.TabIndex = 233
        Me.Label106.Text = "a) Ugovorni prevoznik"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label107
        '
        Me.Label107.BackColor = System.Drawing.Color.Transparent
        Me.Label107.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label107.Location = New System.Drawing.Point(214, 1264)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(164, 16)
        Me.Label107.TabIndex = 233
        Me.Label107.Text = "Original tovarnog lista"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.Color.Transparent
        Me.Label108.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label108.Location = New System.Drawing.Point(378, 1258)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(14, 38)
        Me.Label108.TabIndex = 233
        Me.Label108.Text = "1"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.Color.Transparent
        Me.Label109.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label109.Location = New System.Drawing.Point(584, 1254)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(176, 16)
        Me.Label109.TabIndex = 233
        Me.Label109.Text = "Mesto i datum ispostavljanja"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.Color.Transparent
        Me.Label110.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label110.Location = New System.Drawing.Point(346, 1048)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(104, 16)
        Me.Label110.TabIndex = 233
        Me.Label110.Text = "Pouzeće"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.Color.Transparent
        Me.Label111.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label111.Location = New System.Drawing.Point(212, 1066)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(198, 14)
        Me.Label111.TabIndex = 233
        Me.Label111.Text = "Naziv, adresa"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.Color.Transparent
        Me.Label112.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label112.Location = New System.Drawing.Point(458, 1066)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(198, 14)
        Me.Label112.TabIndex = 233
        Me.Label112.Text = "Relacija"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label113
        '
        Me.Label113.BackColor = System.Drawing.Color.Transparent
        Me.Label113.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label113.Location = New System.Drawing.Point(692, 1066)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(68, 14)
        Me.Label113.TabIndex = 233
        Me.Label113.Text = "Status"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R57P3
        '
        Me.R57P3.AcceptsEnter = False
        Me.R57P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R57P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R57P3.Blokirano = False
        Me.R57P3.BojaBlokirano = System.Drawing.Color.White
        Me.R57P3.BojaGreska = System.Drawing.Color.Red
        Me.R57P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R57P3.BrojDecimala = 0
        Me.R57P3.FocusColor = System.Drawing.Color.Khaki
        Me.R57P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R57P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R57P3.Greska = False
        Me.R57P3.Location = New System.Drawing.Point(692, 1080)
        Me.R57P3.MaxLength = 100
        Me.R57P3.Multiline = True
        Me.R57P3.Name = "R57P3"
        Me.R57P3.NumberOnly = False
        Me.R57P3.SelectOnEnter = True
        Me.R57P3.Size = New System.Drawing.Size(70, 78)
        Me.R57P3.TabIndex = 232
        Me.R57P3.TotalnoBlokirano = False
        Me.R57P3.UseFocusColor = True
        '
        'frmCIM
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(784, 558)
        Me.Controls.Add(Me.pnlOsnova)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.tlbDeklaracija)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmCIM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CIM"
        Me.tlbDeklaracija.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.pnlOsnova.ResumeLayout(False)
        Me.pnlCIM.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
