Partial Class frmAWB

    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()

        Me.Line23.TabStop = False
        Me.Line23.Text = "Line1"
        '
        'ValCarriageR1
        '
        Me.ValCarriageR1.AcceptsEnter = False
        Me.ValCarriageR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ValCarriageR1.BackColor = System.Drawing.Color.PowderBlue
        Me.ValCarriageR1.Blokirano = False
        Me.ValCarriageR1.BojaBlokirano = System.Drawing.Color.White
        Me.ValCarriageR1.BojaGreska = System.Drawing.Color.Red
        Me.ValCarriageR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValCarriageR1.BrojDecimala = 0
        Me.ValCarriageR1.FocusColor = System.Drawing.Color.Khaki
        Me.ValCarriageR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ValCarriageR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ValCarriageR1.Greska = False
        Me.ValCarriageR1.Location = New System.Drawing.Point(544, 497)
        Me.ValCarriageR1.MaxLength = 10
        Me.ValCarriageR1.Name = "ValCarriageR1"
        Me.ValCarriageR1.NumberOnly = False
        Me.ValCarriageR1.SelectOnEnter = True
        Me.ValCarriageR1.Size = New System.Drawing.Size(96, 18)
        Me.ValCarriageR1.TabIndex = 39
        Me.ValCarriageR1.TotalnoBlokirano = False
        Me.ValCarriageR1.UseFocusColor = True
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label15.Location = New System.Drawing.Point(450, 481)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(46, 8)
        Me.Label15.TabIndex = 235
        Me.Label15.Text = "WT/VAL"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PPDR1
        '
        Me.PPDR1.AcceptsEnter = False
        Me.PPDR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PPDR1.BackColor = System.Drawing.Color.PowderBlue
        Me.PPDR1.Blokirano = False
        Me.PPDR1.BojaBlokirano = System.Drawing.Color.White
        Me.PPDR1.BojaGreska = System.Drawing.Color.Red
        Me.PPDR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PPDR1.BrojDecimala = 0
        Me.PPDR1.FocusColor = System.Drawing.Color.Khaki
        Me.PPDR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.PPDR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PPDR1.Greska = False
        Me.PPDR1.Location = New System.Drawing.Point(452, 503)
        Me.PPDR1.MaxLength = 1
        Me.PPDR1.Name = "PPDR1"
        Me.PPDR1.NumberOnly = False
        Me.PPDR1.SelectOnEnter = True
        Me.PPDR1.Size = New System.Drawing.Size(16, 18)
        Me.PPDR1.TabIndex = 35
        Me.PPDR1.TotalnoBlokirano = False
        Me.PPDR1.UseFocusColor = True
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.Label17.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label17.Location = New System.Drawing.Point(496, 493)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(22, 8)
        Me.Label17.TabIndex = 235
        Me.Label17.Text = "PPD"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line24
        '
        Me.Line24.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line24.Horizontalna = False
        Me.Line24.Location = New System.Drawing.Point(472, 491)
        Me.Line24.Name = "Line24"
        Me.Line24.Sirina = 1
        Me.Line24.Size = New System.Drawing.Size(1, 28)
        Me.Line24.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line24.TabIndex = 233
        Me.Line24.TabStop = False
        Me.Line24.Text = "Line1"
        '
        'CollR1
        '
        Me.CollR1.AcceptsEnter = False
        Me.CollR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CollR1.BackColor = System.Drawing.Color.PowderBlue
        Me.CollR1.Blokirano = False
        Me.CollR1.BojaBlokirano = System.Drawing.Color.White
        Me.CollR1.BojaGreska = System.Drawing.Color.Red
        Me.CollR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CollR1.BrojDecimala = 0
        Me.CollR1.FocusColor = System.Drawing.Color.Khaki
        Me.CollR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CollR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CollR1.Greska = False
        Me.CollR1.Location = New System.Drawing.Point(474, 503)
        Me.CollR1.MaxLength = 1
        Me.CollR1.Name = "CollR1"
        Me.CollR1.NumberOnly = False
        Me.CollR1.SelectOnEnter = True
        Me.CollR1.Size = New System.Drawing.Size(18, 18)
        Me.CollR1.TabIndex = 36
        Me.CollR1.TotalnoBlokirano = False
        Me.CollR1.UseFocusColor = True
        '
        'PPDR2
        '
        Me.PPDR2.AcceptsEnter = False
        Me.PPDR2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PPDR2.BackColor = System.Drawing.Color.PowderBlue
        Me.PPDR2.Blokirano = False
        Me.PPDR2.BojaBlokirano = System.Drawing.Color.White
        Me.PPDR2.BojaGreska = System.Drawing.Color.Red
        Me.PPDR2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PPDR2.BrojDecimala = 0
        Me.PPDR2.FocusColor = System.Drawing.Color.Khaki
        Me.PPDR2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.PPDR2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PPDR2.Greska = False
        Me.PPDR2.Location = New System.Drawing.Point(496, 503)
        Me.PPDR2.MaxLength = 1
        Me.PPDR2.Name = "PPDR2"
        Me.PPDR2.NumberOnly = False
        Me.PPDR2.SelectOnEnter = True
        Me.PPDR2.Size = New System.Drawing.Size(20, 18)
        Me.PPDR2.TabIndex = 37
        Me.PPDR2.TotalnoBlokirano = False
        Me.PPDR2.UseFocusColor = True
        '
        'COLLR2
        '
        Me.COLLR2.AcceptsEnter = False
        Me.COLLR2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.COLLR2.BackColor = System.Drawing.Color.PowderBlue
        Me.COLLR2.Blokirano = False
        Me.COLLR2.BojaBlokirano = System.Drawing.Color.White
        Me.COLLR2.BojaGreska = System.Drawing.Color.Red
        Me.COLLR2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.COLLR2.BrojDecimala = 0
        Me.COLLR2.FocusColor = System.Drawing.Color.Khaki
        Me.COLLR2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.COLLR2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.COLLR2.Greska = False
        Me.COLLR2.Location = New System.Drawing.Point(520, 503)
        Me.COLLR2.MaxLength = 1
        Me.COLLR2.Name = "COLLR2"
        Me.COLLR2.NumberOnly = False
        Me.COLLR2.SelectOnEnter = True
        Me.COLLR2.Size = New System.Drawing.Size(20, 18)
        Me.COLLR2.TabIndex = 38
        Me.COLLR2.TotalnoBlokirano = False
        Me.COLLR2.UseFocusColor = True
        '
        'Line25
        '
        Me.Line25.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line25.Horizontalna = False
        Me.Line25.Location = New System.Drawing.Point(518, 491)
        Me.Line25.Name = "Line25"
        Me.Line25.Sirina = 1
        Me.Line25.Size = New System.Drawing.Size(1, 28)
        Me.Line25.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line25.TabIndex = 233
        Me.Line25.TabStop = False
        Me.Line25.Text = "Line1"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.Label19.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label19.Location = New System.Drawing.Point(518, 493)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(26, 8)
        Me.Label19.TabIndex = 235
        Me.Label19.Text = "COLL"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label20.Location = New System.Drawing.Point(496, 481)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 8)
        Me.Label20.TabIndex = 235
        Me.Label20.Text = "Other"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.Label21.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label21.Location = New System.Drawing.Point(424, 481)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(28, 20)
        Me.Label21.TabIndex = 235
        Me.Label21.Text = "CHGS Code"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.Label16.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label16.Location = New System.Drawing.Point(450, 493)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 8)
        Me.Label16.TabIndex = 235
        Me.Label16.Text = "PPD"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.Label18.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label18.Location = New System.Drawing.Point(472, 493)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(26, 8)
        Me.Label18.TabIndex = 235
        Me.Label18.Text = "COLL"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.Label14.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label14.Location = New System.Drawing.Point(386, 479)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 14)
        Me.Label14.TabIndex = 235
        Me.Label14.Text = "Currency"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ValCustomsR1
        '
        Me.ValCustomsR1.AcceptsEnter = False
        Me.ValCustomsR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ValCustomsR1.BackColor = System.Drawing.Color.PowderBlue
        Me.ValCustomsR1.Blokirano = False
        Me.ValCustomsR1.BojaBlokirano = System.Drawing.Color.White
        Me.ValCustomsR1.BojaGreska = System.Drawing.Color.Red
        Me.ValCustomsR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValCustomsR1.BrojDecimala = 0
        Me.ValCustomsR1.FocusColor = System.Drawing.Color.Khaki
        Me.ValCustomsR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ValCustomsR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ValCustomsR1.Greska = False
        Me.ValCustomsR1.Location = New System.Drawing.Point(646, 497)
        Me.ValCustomsR1.MaxLength = 10
        Me.ValCustomsR1.Name = "ValCustomsR1"
        Me.ValCustomsR1.NumberOnly = False
        Me.ValCustomsR1.SelectOnEnter = True
        Me.ValCustomsR1.Size = New System.Drawing.Size(112, 18)
        Me.ValCustomsR1.TabIndex = 40
        Me.ValCustomsR1.TotalnoBlokirano = False
        Me.ValCustomsR1.UseFocusColor = True
        '
        'CurrencyR1
        '
        Me.CurrencyR1.AcceptsEnter = False
        Me.CurrencyR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CurrencyR1.BackColor = System.Drawing.Color.PowderBlue
        Me.CurrencyR1.Blokirano = False
        Me.CurrencyR1.BojaBlokirano = System.Drawing.Color.White
        Me.CurrencyR1.BojaGreska = System.Drawing.Color.Red
        Me.CurrencyR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CurrencyR1.BrojDecimala = 0
        Me.CurrencyR1.FocusColor = System.Drawing.Color.Khaki
        Me.CurrencyR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CurrencyR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CurrencyR1.Greska = False
        Me.CurrencyR1.Location = New System.Drawing.Point(388, 497)
        Me.CurrencyR1.MaxLength = 3
        Me.CurrencyR1.Name = "CurrencyR1"
        Me.CurrencyR1.NumberOnly = False
        Me.CurrencyR1.SelectOnEnter = True
        Me.CurrencyR1.Size = New System.Drawing.Size(32, 18)
        Me.CurrencyR1.TabIndex = 33
        Me.CurrencyR1.TotalnoBlokirano = False
        Me.CurrencyR1.UseFocusColor = True
        '
        'Line26
        '
        Me.Line26.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line26.Horizontalna = False
        Me.Line26.Location = New System.Drawing.Point(508, 519)
        Me.Line26.Name = "Line26"
        Me.Line26.Sirina = 1
        Me.Line26.Size = New System.Drawing.Size(1, 40)
        Me.Line26.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line26.TabIndex = 233
        Me.Line26.TabStop = False
        Me.Line26.Text = "Line1"
        '
        'AmountInsurR1
        '
        Me.AmountInsurR1.AcceptsEnter = False
        Me.AmountInsurR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AmountInsurR1.BackColor = System.Drawing.Color.PowderBlue
        Me.AmountInsurR1.Blokirano = False
        Me.AmountInsurR1.BojaBlokirano = System.Drawing.Color.White
        Me.AmountInsurR1.BojaGreska = System.Drawing.Color.Red
        Me.AmountInsurR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AmountInsurR1.BrojDecimala = 0
        Me.AmountInsurR1.FocusColor = System.Drawing.Color.Khaki
        Me.AmountInsurR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AmountInsurR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AmountInsurR1.Greska = False
        Me.AmountInsurR1.Location = New System.Drawing.Point(388, 537)
        Me.AmountInsurR1.MaxLength = 30
        Me.AmountInsurR1.Name = "AmountInsurR1"
        Me.AmountInsurR1.NumberOnly = False
        Me.AmountInsurR1.SelectOnEnter = True
        Me.AmountInsurR1.Size = New System.Drawing.Size(116, 18)
        Me.AmountInsurR1.TabIndex = 45
        Me.AmountInsurR1.TotalnoBlokirano = False
        Me.AmountInsurR1.UseFocusColor = True
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label24.Location = New System.Drawing.Point(386, 521)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(122, 16)
        Me.Label24.TabIndex = 235
        Me.Label24.Text = "Amount od Insurance"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HandlInfoR1
        '
        Me.HandlInfoR1.AcceptsEnter = False
        Me.HandlInfoR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HandlInfoR1.BackColor = System.Drawing.Color.PowderBlue
        Me.HandlInfoR1.Blokirano = False
        Me.HandlInfoR1.BojaBlokirano = System.Drawing.Color.White
        Me.HandlInfoR1.BojaGreska = System.Drawing.Color.Red
        Me.HandlInfoR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HandlInfoR1.BrojDecimala = 0
        Me.HandlInfoR1.FocusColor = System.Drawing.Color.Khaki
        Me.HandlInfoR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.HandlInfoR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HandlInfoR1.Greska = False
        Me.HandlInfoR1.Location = New System.Drawing.Point(2, 579)
        Me.HandlInfoR1.MaxLength = 300
        Me.HandlInfoR1.Multiline = True
        Me.HandlInfoR1.Name = "HandlInfoR1"
        Me.HandlInfoR1.NumberOnly = False
        Me.HandlInfoR1.SelectOnEnter = True
        Me.HandlInfoR1.Size = New System.Drawing.Size(756, 64)
        Me.HandlInfoR1.TabIndex = 48
        Me.HandlInfoR1.TotalnoBlokirano = False
        Me.HandlInfoR1.UseFocusColor = True
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label26.Location = New System.Drawing.Point(0, 561)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(172, 16)
        Me.Label26.TabIndex = 235
        Me.Label26.Text = "Handling Information"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line27
        '
        Me.Line27.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line27.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line27.Horizontalna = True
        Me.Line27.Location = New System.Drawing.Point(0, 688)
        Me.Line27.Name = "Line27"
        Me.Line27.Sirina = 1
        Me.Line27.Size = New System.Drawing.Size(762, 1)
        Me.Line27.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line27.TabIndex = 231
        Me.Line27.TabStop = False
        Me.Line27.Text = "Line1"
        '
        'Line28
        '
        Me.Line28.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line28.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line28.Horizontalna = True
        Me.Line28.Location = New System.Drawing.Point(0, 1024)
        Me.Line28.Name = "Line28"
        Me.Line28.Sirina = 1
        Me.Line28.Size = New System.Drawing.Size(762, 1)
        Me.Line28.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line28.TabIndex = 231
        Me.Line28.TabStop = False
        Me.Line28.Text = "Line1"
        '
        'Line29
        '
        Me.Line29.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line29.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line29.Horizontalna = True
        Me.Line29.Location = New System.Drawing.Point(-1, 1287)
        Me.Line29.Name = "Line29"
        Me.Line29.Sirina = 1
        Me.Line29.Size = New System.Drawing.Size(762, 1)
        Me.Line29.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line29.TabIndex = 231
        Me.Line29.TabStop = False
        Me.Line29.Text = "Line1"
        '
        'Line30
        '
        Me.Line30.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line30.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line30.Horizontalna = True
        Me.Line30.Location = New System.Drawing.Point(-1, 1389)
        Me.Line30.Name = "Line30"
        Me.Line30.Sirina = 1
        Me.Line30.Size = New System.Drawing.Size(762, 1)
        Me.Line30.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line30.TabIndex = 231
        Me.Line30.TabStop = False
        Me.Line30.Text = "Line1"
        '
        'Line31
        '
        Me.Line31.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line31.Horizontalna = False
        Me.Line31.Location = New System.Drawing.Point(40, 646)
        Me.Line31.Name = "Line31"
        Me.Line31.Sirina = 1
        Me.Line31.Size = New System.Drawing.Size(1, 378)
        Me.Line31.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line31.TabIndex = 233
        Me.Line31.TabStop = False
        Me.Line31.Text = "Line1"
        '
        'Line32
        '
        Me.Line32.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line32.Horizontalna = False
        Me.Line32.Location = New System.Drawing.Point(118, 646)
        Me.Line32.Name = "Line32"
        Me.Line32.Sirina = 1
        Me.Line32.Size = New System.Drawing.Size(1, 378)
        Me.Line32.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line32.TabIndex = 233
        Me.Line32.TabStop = False
        Me.Line32.Text = "Line1"
        '
        'Line33
        '
        Me.Line33.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line33.Horizontalna = False
        Me.Line33.Location = New System.Drawing.Point(134, 646)
        Me.Line33.Name = "Line33"
        Me.Line33.Sirina = 1
        Me.Line33.Size = New System.Drawing.Size(1, 378)
        Me.Line33.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line33.TabIndex = 233
        Me.Line33.TabStop = False
        Me.Line33.Text = "Line1"
        '
        'Line34
        '
        Me.Line34.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line34.Horizontalna = False
        Me.Line34.Location = New System.Drawing.Point(149, 688)
        Me.Line34.Name = "Line34"
        Me.Line34.Sirina = 1
        Me.Line34.Size = New System.Drawing.Size(1, 336)
        Me.Line34.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line34.TabIndex = 233
        Me.Line34.TabStop = False
        Me.Line34.Text = "Line1"
        '
        'Line35
        '
        Me.Line35.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line35.Horizontalna = False
        Me.Line35.Location = New System.Drawing.Point(236, 646)
        Me.Line35.Name = "Line35"
        Me.Line35.Sirina = 1
        Me.Line35.Size = New System.Drawing.Size(1, 378)
        Me.Line35.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line35.TabIndex = 233
        Me.Line35.TabStop = False
        Me.Line35.Text = "Line1"
        '
        'Line36
        '
        Me.Line36.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line36.Horizontalna = False
        Me.Line36.Location = New System.Drawing.Point(320, 646)
        Me.Line36.Name = "Line36"
        Me.Line36.Sirina = 1
        Me.Line36.Size = New System.Drawing.Size(1, 378)
        Me.Line36.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line36.TabIndex = 233
        Me.Line36.TabStop = False
        Me.Line36.Text = "Line1"
        '
        'Line37
        '
        Me.Line37.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line37.Horizontalna = False
        Me.Line37.Location = New System.Drawing.Point(404, 646)
        Me.Line37.Name = "Line37"
        Me.Line37.Sirina = 1
        Me.Line37.Size = New System.Drawing.Size(1, 378)
        Me.Line37.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line37.TabIndex = 233
        Me.Line37.TabStop = False
        Me.Line37.Text = "Line1"
        '
        'Line38
        '
        Me.Line38.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line38.Horizontalna = False
        Me.Line38.Location = New System.Drawing.Point(560, 646)
        Me.Line38.Name = "Line38"
        Me.Line38.Sirina = 1
        Me.Line38.Size = New System.Drawing.Size(1, 378)
        Me.Line38.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line38.TabIndex = 233
        Me.Line38.TabStop = False
        Me.Line38.Text = "Line1"
        '
        'KgLbR1
        '
        Me.KgLbR1.AcceptsEnter = False
        Me.KgLbR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KgLbR1.BackColor = System.Drawing.Color.PowderBlue
        Me.KgLbR1.Blokirano = False
        Me.KgLbR1.BojaBlokirano = System.Drawing.Color.White
        Me.KgLbR1.BojaGreska = System.Drawing.Color.Red
        Me.KgLbR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.KgLbR1.BrojDecimala = 0
        Me.KgLbR1.FocusColor = System.Drawing.Color.Khaki
        Me.KgLbR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.KgLbR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.KgLbR1.Greska = False
        Me.KgLbR1.Location = New System.Drawing.Point(120, 690)
        Me.KgLbR1.MaxLength = 300
        Me.KgLbR1.Multiline = True
        Me.KgLbR1.Name = "KgLbR1"
        Me.KgLbR1.NumberOnly = False
        Me.KgLbR1.SelectOnEnter = True
        Me.KgLbR1.Size = New System.Drawing.Size(12, 334)
        Me.KgLbR1.TabIndex = 52
        Me.KgLbR1.TotalnoBlokirano = False
        Me.KgLbR1.UseFocusColor = True
        '
        'RateClassR1
        '
        Me.RateClassR1.AcceptsEnter = False
        Me.RateClassR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RateClassR1.BackColor = System.Drawing.Color.PowderBlue
        Me.RateClassR1.Blokirano = False
        Me.RateClassR1.BojaBlokirano = System.Drawing.Color.White
        Me.RateClassR1.BojaGreska = System.Drawing.Color.Red
        Me.RateClassR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RateClassR1.BrojDecimala = 0
        Me.RateClassR1.FocusColor = System.Drawing.Color.Khaki
        Me.RateClassR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RateClassR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RateClassR1.Greska = False
        Me.RateClassR1.Location = New System.Drawing.Point(136, 690)
        Me.RateClassR1.MaxLength = 300
        Me.RateClassR1.Multiline = True
        Me.RateClassR1.Name = "RateClassR1"
        Me.RateClassR1.NumberOnly = False
        Me.RateClassR1.SelectOnEnter = True
        Me.RateClassR1.Size = New System.Drawing.Size(12, 334)
        Me.RateClassR1.TabIndex = 53
        Me.RateClassR1.TotalnoBlokirano = False
        Me.RateClassR1.UseFocusColor = True
        '
        'RCPR1
        '
        Me.RCPR1.AcceptsEnter = False
        Me.RCPR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RCPR1.BackColor = System.Drawing.Color.PowderBlue
        Me.RCPR1.Blokirano = False
        Me.RCPR1.BojaBlokirano = System.Drawing.Color.White
        Me.RCPR1.BojaGreska = System.Drawing.Color.Red
        Me.RCPR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RCPR1.BrojDecimala = 0
        Me.RCPR1.FocusColor = System.Drawing.Color.Khaki
        Me.RCPR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RCPR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RCPR1.Greska = False
        Me.RCPR1.Location = New System.Drawing.Point(2, 690)
        Me.RCPR1.MaxLength = 300
        Me.RCPR1.Multiline = True
        Me.RCPR1.Name = "RCPR1"
        Me.RCPR1.NumberOnly = False
        Me.RCPR1.SelectOnEnter = True
        Me.RCPR1.Size = New System.Drawing.Size(34, 313)
        Me.RCPR1.TabIndex = 50
        Me.RCPR1.TotalnoBlokirano = False
        Me.RCPR1.UseFocusColor = True
        '
        'GrossR1
        '
        Me.GrossR1.AcceptsEnter = False
        Me.GrossR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrossR1.BackColor = System.Drawing.Color.PowderBlue
        Me.GrossR1.Blokirano = False
        Me.GrossR1.BojaBlokirano = System.Drawing.Color.White
        Me.GrossR1.BojaGreska = System.Drawing.Color.Red
        Me.GrossR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrossR1.BrojDecimala = 0
        Me.GrossR1.FocusColor = System.Drawing.Color.Khaki
        Me.GrossR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GrossR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GrossR1.Greska = False
        Me.GrossR1.Location = New System.Drawing.Point(42, 690)
        Me.GrossR1.MaxLength = 300
        Me.GrossR1.Multiline = True
        Me.GrossR1.Name = "GrossR1"
        Me.GrossR1.NumberOnly = False
        Me.GrossR1.SelectOnEnter = True
        Me.GrossR1.Size = New System.Drawing.Size(72, 313)
        Me.GrossR1.TabIndex = 51
        Me.GrossR1.TotalnoBlokirano = False
        Me.GrossR1.UseFocusColor = True
        '
        'CommodityR1
        '
        Me.CommodityR1.AcceptsEnter = False
        Me.CommodityR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CommodityR1.BackColor = System.Drawing.Color.PowderBlue
        Me.CommodityR1.Blokirano = False
        Me.CommodityR1.BojaBlokirano = System.Drawing.Color.White
        Me.CommodityR1.BojaGreska = System.Drawing.Color.Red
        Me.CommodityR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CommodityR1.BrojDecimala = 0
        Me.CommodityR1.FocusColor = System.Drawing.Color.Khaki
        Me.CommodityR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CommodityR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CommodityR1.Greska = False
        Me.CommodityR1.Location = New System.Drawing.Point(152, 690)
        Me.CommodityR1.MaxLength = 300
        Me.CommodityR1.Multiline = True
        Me.CommodityR1.Name = "CommodityR1"
        Me.CommodityR1.NumberOnly = False
        Me.CommodityR1.SelectOnEnter = True
        Me.CommodityR1.Size = New System.Drawing.Size(82, 334)
        Me.CommodityR1.TabIndex = 54
        Me.CommodityR1.TotalnoBlokirano = False
        Me.CommodityR1.UseFocusColor = True
        '
        'ChWeightR1
        '
        Me.ChWeightR1.AcceptsEnter = False
        Me.ChWeightR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChWeightR1.BackColor = System.Drawing.Color.PowderBlue
        Me.ChWeightR1.Blokirano = False
        Me.ChWeightR1.BojaBlokirano = System.Drawing.Color.White
        Me.ChWeightR1.BojaGreska = System.Drawing.Color.Red
        Me.ChWeightR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ChWeightR1.BrojDecimala = 0
        Me.ChWeightR1.FocusColor = System.Drawing.Color.Khaki
        Me.ChWeightR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ChWeightR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ChWeightR1.Greska = False
        Me.ChWeightR1.Location = New System.Drawing.Point(238, 690)
        Me.ChWeightR1.MaxLength = 300
        Me.ChWeightR1.Multiline = True
        Me.ChWeightR1.Name = "ChWeightR1"
        Me.ChWeightR1.NumberOnly = False
        Me.ChWeightR1.SelectOnEnter = True
        Me.ChWeightR1.Size = New System.Drawing.Size(78, 334)
        Me.ChWeightR1.TabIndex = 55
        Me.ChWeightR1.TotalnoBlokirano = False
        Me.ChWeightR1.UseFocusColor = True
        '
        'RateR1
        '
        Me.RateR1.AcceptsEnter = False
        Me.RateR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RateR1.BackColor = System.Drawing.Color.PowderBlue
        Me.RateR1.Blokirano = False
        Me.RateR1.BojaBlokirano = System.Drawing.Color.White
        Me.RateR1.BojaGreska = System.Drawing.Color.Red
        Me.RateR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RateR1.BrojDecimala = 0
        Me.RateR1.FocusColor = System.Drawing.Color.Khaki
        Me.RateR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RateR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RateR1.Greska = False
        Me.RateR1.Location = New System.Drawing.Point(322, 690)
        Me.RateR1.MaxLength = 300
        Me.RateR1.Multiline = True
        Me.RateR1.Name = "RateR1"
        Me.RateR1.NumberOnly = False
        Me.RateR1.SelectOnEnter = True
        Me.RateR1.Size = New System.Drawing.Size(78, 334)
        Me.RateR1.TabIndex = 56
        Me.RateR1.TotalnoBlokirano = False
        Me.RateR1.UseFocusColor = True
        '
        'TotalR1
        '
        Me.TotalR1.AcceptsEnter = False
        Me.TotalR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalR1.BackColor = System.Drawing.Color.PowderBlue
        Me.TotalR1.Blokirano = False
        Me.TotalR1.BojaBlokirano = System.Drawing.Color.White
        Me.TotalR1.BojaGreska = System.Drawing.Color.Red
        Me.TotalR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TotalR1.BrojDecimala = 0
        Me.TotalR1.FocusColor = System.Drawing.Color.Khaki
        Me.TotalR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TotalR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TotalR1.Greska = False
        Me.TotalR1.Location = New System.Drawing.Point(406, 688)
        Me.TotalR1.MaxLength = 300
        Me.TotalR1.Multiline = True
        Me.TotalR1.Name = "TotalR1"
        Me.TotalR1.NumberOnly = False
        Me.TotalR1.SelectOnEnter = True
        Me.TotalR1.Size = New System.Drawing.Size(152, 310)
        Me.TotalR1.TabIndex = 57
        Me.TotalR1.TotalnoBlokirano = False
        Me.TotalR1.UseFocusColor = True
        '
        'NatQuanGoodsR1
        '
        Me.NatQuanGoodsR1.AcceptsEnter = False
        Me.NatQuanGoodsR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NatQuanGoodsR1.BackColor = System.Drawing.Color.PowderBlue
        Me.NatQuanGoodsR1.Blokirano = False
        Me.NatQuanGoodsR1.BojaBlokirano = System.Drawing.Color.White
        Me.NatQuanGoodsR1.BojaGreska = System.Drawing.Color.Red
        Me.NatQuanGoodsR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NatQuanGoodsR1.BrojDecimala = 0
        Me.NatQuanGoodsR1.FocusColor = System.Drawing.Color.Khaki
        Me.NatQuanGoodsR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NatQuanGoodsR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NatQuanGoodsR1.Greska = False
        Me.NatQuanGoodsR1.Location = New System.Drawing.Point(562, 690)
        Me.NatQuanGoodsR1.MaxLength = 300
        Me.NatQuanGoodsR1.Multiline = True
        Me.NatQuanGoodsR1.Name = "NatQuanGoodsR1"
        Me.NatQuanGoodsR1.NumberOnly = False
        Me.NatQuanGoodsR1.SelectOnEnter = True
        Me.NatQuanGoodsR1.Size = New System.Drawing.Size(196, 334)
        Me.NatQuanGoodsR1.TabIndex = 59
        Me.NatQuanGoodsR1.TotalnoBlokirano = False
        Me.NatQuanGoodsR1.UseFocusColor = True
        '
        'Line39
        '
        Me.Line39.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line39.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line39.Horizontalna = True
        Me.Line39.Location = New System.Drawing.Point(-1, 1223)
        Me.Line39.Name = "Line39"
        Me.Line39.Sirina = 1
        Me.Line39.Size = New System.Drawing.Size(308, 1)
        Me.Line39.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line39.TabIndex = 231
        Me.Line39.TabStop = False
        Me.Line39.Text = "Line1"
        '
        'GrossR2
        '
        Me.GrossR2.AcceptsEnter = False
        Me.GrossR2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrossR2.BackColor = System.Drawing.Color.PowderBlue
        Me.GrossR2.Blokirano = False
        Me.GrossR2.BojaBlokirano = System.Drawing.Color.White
        Me.GrossR2.BojaGreska = System.Drawing.Color.Red
        Me.GrossR2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrossR2.BrojDecimala = 0
        Me.GrossR2.FocusColor = System.Drawing.Color.Khaki
        Me.GrossR2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GrossR2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GrossR2.Greska = False
        Me.GrossR2.Location = New System.Drawing.Point(40, 1005)
        Me.GrossR2.MaxLength = 100
        Me.GrossR2.Name = "GrossR2"
        Me.GrossR2.NumberOnly = False
        Me.GrossR2.SelectOnEnter = True
        Me.GrossR2.Size = New System.Drawing.Size(74, 18)
        Me.GrossR2.TabIndex = 51
        Me.GrossR2.TotalnoBlokirano = False
        Me.GrossR2.UseFocusColor = True
        '
        'RCPR2
        '
        Me.RCPR2.AcceptsEnter = False
        Me.RCPR2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RCPR2.BackColor = System.Drawing.Color.PowderBlue
        Me.RCPR2.Blokirano = False
        Me.RCPR2.BojaBlokirano = System.Drawing.Color.White
        Me.RCPR2.BojaGreska = System.Drawing.Color.Red
        Me.RCPR2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RCPR2.BrojDecimala = 0
        Me.RCPR2.FocusColor = System.Drawing.Color.Khaki
        Me.RCPR2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RCPR2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RCPR2.Greska = False
        Me.RCPR2.Location = New System.Drawing.Point(3, 1005)
        Me.RCPR2.MaxLength = 100
        Me.RCPR2.Name = "RCPR2"
        Me.RCPR2.NumberOnly = False
        Me.RCPR2.SelectOnEnter = True
        Me.RCPR2.Size = New System.Drawing.Size(33, 18)
        Me.RCPR2.TabIndex = 50
        Me.RCPR2.TotalnoBlokirano = False
        Me.RCPR2.UseFocusColor = True
        '
        'TotalR2
        '
        Me.TotalR2.AcceptsEnter = False
        Me.TotalR2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalR2.BackColor = System.Drawing.Color.PowderBlue
        Me.TotalR2.Blokirano = False
        Me.TotalR2.BojaBlokirano = System.Drawing.Color.White
        Me.TotalR2.BojaGreska = System.Drawing.Color.Red
        Me.TotalR2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TotalR2.BrojDecimala = 0
        Me.TotalR2.FocusColor = System.Drawing.Color.Khaki
        Me.TotalR2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TotalR2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TotalR2.Greska = False
        Me.TotalR2.Location = New System.Drawing.Point(406, 1002)
        Me.TotalR2.MaxLength = 100
        Me.TotalR2.Name = "TotalR2"
        Me.TotalR2.NumberOnly = False
        Me.TotalR2.SelectOnEnter = True
        Me.TotalR2.Size = New System.Drawing.Size(152, 18)
        Me.TotalR2.TabIndex = 58
        Me.TotalR2.TotalnoBlokirano = False
        Me.TotalR2.UseFocusColor = True
        '
        'Line40
        '
        Me.Line40.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line40.Horizontalna = False
        Me.Line40.Location = New System.Drawing.Point(307, 1185)
        Me.Line40.Name = "Line40"
        Me.Line40.Sirina = 1
        Me.Line40.Size = New System.Drawing.Size(1, 314)
        Me.Line40.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line40.TabIndex = 233
        Me.Line40.TabStop = False
        Me.Line40.Text = "Line1"
        '
        'Line41
        '
        Me.Line41.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line41.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line41.Horizontalna = True
        Me.Line41.Location = New System.Drawing.Point(-1, 1255)
        Me.Line41.Name = "Line41"
        Me.Line41.Sirina = 1
        Me.Line41.Size = New System.Drawing.Size(308, 1)
        Me.Line41.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line41.TabIndex = 231
        Me.Line41.TabStop = False
        Me.Line41.Text = "Line1"
        '
        'Line42
        '
        Me.Line42.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line42.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line42.Horizontalna = True
        Me.Line42.Location = New System.Drawing.Point(-1, 1359)
        Me.Line42.Name = "Line42"
        Me.Line42.Sirina = 1
        Me.Line42.Size = New System.Drawing.Size(308, 1)
        Me.Line42.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line42.TabIndex = 231
        Me.Line42.TabStop = False
        Me.Line42.Text = "Line1"
        '
        'Line43
        '
        Me.Line43.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line43.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line43.Horizontalna = True
        Me.Line43.Location = New System.Drawing.Point(-1, 1323)
        Me.Line43.Name = "Line43"
        Me.Line43.Sirina = 1
        Me.Line43.Size = New System.Drawing.Size(308, 1)
        Me.Line43.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line43.TabIndex = 231
        Me.Line43.TabStop = False
        Me.Line43.Text = "Line1"
        '
        'Line44
        '
        Me.Line44.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line44.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line44.Horizontalna = True
        Me.Line44.Location = New System.Drawing.Point(-1, 1461)
        Me.Line44.Name = "Line44"
        Me.Line44.Sirina = 1
        Me.Line44.Size = New System.Drawing.Size(762, 1)
        Me.Line44.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line44.TabIndex = 231
        Me.Line44.TabStop = False
        Me.Line44.Text = "Line1"
        '
        'Line45
        '
        Me.Line45.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line45.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line45.Horizontalna = True
        Me.Line45.Location = New System.Drawing.Point(-1, 1427)
        Me.Line45.Name = "Line45"
        Me.Line45.Sirina = 1
        Me.Line45.Size = New System.Drawing.Size(308, 1)
        Me.Line45.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line45.TabIndex = 231
        Me.Line45.TabStop = False
        Me.Line45.Text = "Line1"
        '
        'Line46
        '
        Me.Line46.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Line46.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Line46.Horizontalna = True
        Me.Line46.Location = New System.Drawing.Point(404, 998)
        Me.Line46.Name = "Line46"
        Me.Line46.Sirina = 1
        Me.Line46.Size = New System.Drawing.Size(156, 1)
        Me.Line46.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line46.TabIndex = 231
        Me.Line46.TabStop = False
        Me.Line46.Text = "Line1"
        '
        'PrepaidR1
        '
        Me.PrepaidR1.AcceptsEnter = False
        Me.PrepaidR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrepaidR1.BackColor = System.Drawing.Color.PowderBlue
        Me.PrepaidR1.Blokirano = False
        Me.PrepaidR1.BojaBlokirano = System.Drawing.Color.White
        Me.PrepaidR1.BojaGreska = System.Drawing.Color.Red
        Me.PrepaidR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PrepaidR1.BrojDecimala = 0
        Me.PrepaidR1.FocusColor = System.Drawing.Color.Khaki
        Me.PrepaidR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.PrepaidR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PrepaidR1.Greska = False
        Me.PrepaidR1.Location = New System.Drawing.Point(1, 1199)
        Me.PrepaidR1.MaxLength = 40
        Me.PrepaidR1.Name = "PrepaidR1"
        Me.PrepaidR1.NumberOnly = False
        Me.PrepaidR1.SelectOnEnter = True
        Me.PrepaidR1.Size = New System.Drawing.Size(146, 18)
        Me.PrepaidR1.TabIndex = 60
        Me.PrepaidR1.TotalnoBlokirano = False
        Me.PrepaidR1.UseFocusColor = True
        '
        'CollectR1
        '
        Me.CollectR1.AcceptsEnter = False
        Me.CollectR1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CollectR1.BackColor = System.Drawing.Color.PowderBlue
        Me.CollectR1.Blokirano = False
        Me.CollectR1.BojaBlokirano = System.Drawing.Color.White
        Me.CollectR1.BojaGreska = System.Drawing.Color.Red
        Me.CollectR1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CollectR1.BrojDecimala = 0
        Me.CollectR1.FocusColor = System.Drawing.Color.Khaki
        Me.CollectR1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CollectR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CollectR1.Greska = False
        Me.CollectR1.Location = New System.Drawing.Point(151, 1199)
        Me.CollectR1.MaxLength = 40
        Me.CollectR1.Name = "CollectR1"
        Me.CollectR1.NumberOnly = False
        Me.CollectR1.SelectOnEnter = True
        Me.CollectR1.Size = New System.Drawing.Size(154, 18)
        Me.CollectR1.TabIndex = 64
        Me.CollectR1.TotalnoBlokirano = False
        Me.CollectR1.UseFocusColor = True
        '
        'OthChrAgentR2
        '
        Me.OthChrAgentR2.AcceptsEnter = False
        Me.OthChrAgentR2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OthChrAgentR2.BackColor = System.Drawing.Color.PowderBlue
        Me.OthChrAgentR2.Blokirano = False
        Me.OthChrAgentR2.BojaBlokirano = System.Drawing.Color.White
        Me.OthChrAgentR2.BojaGreska = System.Drawing.Color.Red
        Me.OthChrAgentR2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.OthChrAgentR2.BrojDecimala = 0
        Me.OthChrAgentR2.FocusColor = System.Drawing.Color.Khaki

    End Sub


End Class
