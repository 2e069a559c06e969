Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJCI))
        Me.pnlJCI.Controls.Add(Me.Line16)
        Me.pnlJCI.Controls.Add(Me.Line17)
        Me.pnlJCI.Controls.Add(Me.R35P1)
        Me.pnlJCI.Controls.Add(Me.Label65)
        Me.pnlJCI.Controls.Add(Me.Label66)
        Me.pnlJCI.Controls.Add(Me.R38P1)
        Me.pnlJCI.Controls.Add(Me.R40P1)
        Me.pnlJCI.Controls.Add(Me.R40P2)
        Me.pnlJCI.Controls.Add(Me.R40P3)
        Me.pnlJCI.Controls.Add(Me.R40P4)
        Me.pnlJCI.Controls.Add(Me.MRN)
        Me.pnlJCI.Controls.Add(Me.R40P5)
        Me.pnlJCI.Controls.Add(Me.Label214)
        Me.pnlJCI.Controls.Add(Me.Label67)
        Me.pnlJCI.Controls.Add(Me.Label41)
        Me.pnlJCI.Controls.Add(Me.Label42)
        Me.pnlJCI.Controls.Add(Me.R45P1)
        Me.pnlJCI.Controls.Add(Me.R46P1)
        Me.pnlJCI.Controls.Add(Me.Label38)
        Me.pnlJCI.Controls.Add(Me.Label39)
        Me.pnlJCI.Controls.Add(Me.Label40)
        Me.pnlJCI.Controls.Add(Me.R42P1)
        Me.pnlJCI.Controls.Add(Me.R41P1)
        Me.pnlJCI.Controls.Add(Me.R43P1)
        Me.pnlJCI.Controls.Add(Me.Label35)
        Me.pnlJCI.Controls.Add(Me.Label37)
        Me.pnlJCI.Controls.Add(Me.R37P1)
        Me.pnlJCI.Controls.Add(Me.R39P1)
        Me.pnlJCI.Controls.Add(Me.R37P3)
        Me.pnlJCI.Controls.Add(Me.R37P2)
        Me.pnlJCI.Controls.Add(Me.Line38)
        Me.pnlJCI.Controls.Add(Me.Label34)
        Me.pnlJCI.Controls.Add(Me.Label36)
        Me.pnlJCI.Controls.Add(Me.R34P1)
        Me.pnlJCI.Controls.Add(Me.R36P1)
        Me.pnlJCI.Controls.Add(Me.R34P2)
        Me.pnlJCI.Controls.Add(Me.Label87)
        Me.pnlJCI.Controls.Add(Me.Label88)
        Me.pnlJCI.Controls.Add(Me.R33P2)
        Me.pnlJCI.Controls.Add(Me.R33P3)
        Me.pnlJCI.Controls.Add(Me.R33P4I)
        Me.pnlJCI.Controls.Add(Me.R33P5I)
        Me.pnlJCI.Controls.Add(Me.R33P4II)
        Me.pnlJCI.Controls.Add(Me.R33P5II)
        Me.pnlJCI.Controls.Add(Me.R33P1)
        Me.pnlJCI.Controls.Add(Me.Label62)
        Me.pnlJCI.Controls.Add(Me.Line37)
        Me.pnlJCI.Controls.Add(Me.Line39)
        Me.pnlJCI.Controls.Add(Me.Line40)
        Me.pnlJCI.Controls.Add(Me.Line41)
        Me.pnlJCI.Controls.Add(Me.Line42)
        Me.pnlJCI.Controls.Add(Me.Line44)
        Me.pnlJCI.Controls.Add(Me.Line45)
        Me.pnlJCI.Controls.Add(Me.Line46)
        Me.pnlJCI.Controls.Add(Me.Line51)
        Me.pnlJCI.Controls.Add(Me.Line52)
        Me.pnlJCI.Controls.Add(Me.Line53)
        Me.pnlJCI.Controls.Add(Me.Label16)
        Me.pnlJCI.Controls.Add(Me.R17P3)
        Me.pnlJCI.Controls.Add(Me.Label6)
        Me.pnlJCI.Controls.Add(Me.R15P1)
        Me.pnlJCI.Controls.Add(Me.Label7)
        Me.pnlJCI.Controls.Add(Me.R3P1)
        Me.pnlJCI.Controls.Add(Me.R5P1)
        Me.pnlJCI.Controls.Add(Me.R6P1)
        Me.pnlJCI.Controls.Add(Me.R4P1)
        Me.pnlJCI.Controls.Add(Me.R3P2)
        Me.pnlJCI.Controls.Add(Me.Label33)
        Me.pnlJCI.Controls.Add(Me.Label60)
        Me.pnlJCI.Controls.Add(Me.Label61)
        Me.pnlJCI.Controls.Add(Me.R1P3)
        Me.pnlJCI.Controls.Add(Me.R1P2)
        Me.pnlJCI.Controls.Add(Me.R1P1)
        Me.pnlJCI.Controls.Add(Me.R1P4)
        Me.pnlJCI.Controls.Add(Me.Line6)
        Me.pnlJCI.Controls.Add(Me.Line7)
        Me.pnlJCI.Controls.Add(Me.Line8)
        Me.pnlJCI.Controls.Add(Me.Line79)
        Me.pnlJCI.Controls.Add(Me.Label70)
        Me.pnlJCI.Controls.Add(Me.R7P1)
        Me.pnlJCI.Controls.Add(Me.R7P2)
        Me.pnlJCI.Controls.Add(Me.Label23)
        Me.pnlJCI.Controls.Add(Me.R28P2)
        Me.pnlJCI.Controls.Add(Me.R28P1)
        Me.pnlJCI.Controls.Add(Me.Label21)
        Me.pnlJCI.Controls.Add(Me.Label22)
        Me.pnlJCI.Controls.Add(Me.R24P1)
        Me.pnlJCI.Controls.Add(Me.R24P2)
        Me.pnlJCI.Controls.Add(Me.R22P2)
        Me.pnlJCI.Controls.Add(Me.R22P1)
        Me.pnlJCI.Controls.Add(Me.Label77)
        Me.pnlJCI.Controls.Add(Me.R23P1)
        Me.pnlJCI.Controls.Add(Me.Label84)
        Me.pnlJCI.Controls.Add(Me.R20P3)
        Me.pnlJCI.Controls.Add(Me.Label20)
        Me.pnlJCI.Controls.Add(Me.R20P2)
        Me.pnlJCI.Controls.Add(Me.R20P1)
        Me.pnlJCI.Controls.Add(Me.Line28)
        Me.pnlJCI.Controls.Add(Me.Label19)
        Me.pnlJCI.Controls.Add(Me.R16P2)
        Me.pnlJCI.Controls.Add(Me.R16P1)
        Me.pnlJCI.Controls.Add(Me.Label17)
        Me.pnlJCI.Controls.Add(Me.Label18)
        Me.pnlJCI.Controls.Add(Me.R15P2)
        Me.pnlJCI.Controls.Add(Me.R17P1)
        Me.pnlJCI.Controls.Add(Me.R15P3)
        Me.pnlJCI.Controls.Add(Me.Label80)
        Me.pnlJCI.Controls.Add(Me.Label81)
        Me.pnlJCI.Controls.Add(Me.R17P2)
        Me.pnlJCI.Controls.Add(Me.Label82)
        Me.pnlJCI.Controls.Add(Me.Label83)
        Me.pnlJCI.Controls.Add(Me.Label10)
        Me.pnlJCI.Controls.Add(Me.Label11)
        Me.pnlJCI.Controls.Add(Me.Label12)
        Me.pnlJCI.Controls.Add(Me.Label13)
        Me.pnlJCI.Controls.Add(Me.R11P1)
        Me.pnlJCI.Controls.Add(Me.R12P1)
        Me.pnlJCI.Controls.Add(Me.R10P1)
        Me.pnlJCI.Controls.Add(Me.R13P1)
        Me.pnlJCI.Controls.Add(Me.Label79)
        Me.pnlJCI.Controls.Add(Me.R10P2)
        Me.pnlJCI.Controls.Add(Me.Label9)
        Me.pnlJCI.Controls.Add(Me.R9P2)
        Me.pnlJCI.Controls.Add(Me.R9P3)
        Me.pnlJCI.Controls.Add(Me.R9P1)
        Me.pnlJCI.Controls.Add(Me.RAP2)
        Me.pnlJCI.Controls.Add(Me.RAP1)
        Me.pnlJCI.Controls.Add(Me.RAP3)
        Me.pnlJCI.Controls.Add(Me.Label5)
        Me.pnlJCI.Controls.Add(Me.Line18)
        Me.pnlJCI.Controls.Add(Me.Line21)
        Me.pnlJCI.Controls.Add(Me.Line22)
        Me.pnlJCI.Controls.Add(Me.Line24)
        Me.pnlJCI.Controls.Add(Me.Line25)
        Me.pnlJCI.Controls.Add(Me.Line26)
        Me.pnlJCI.Controls.Add(Me.Line27)
        Me.pnlJCI.Controls.Add(Me.Line29)
        Me.pnlJCI.Controls.Add(Me.Line30)
        Me.pnlJCI.Controls.Add(Me.Line31)
        Me.pnlJCI.Controls.Add(Me.Line32)
        Me.pnlJCI.Controls.Add(Me.Line54)
        Me.pnlJCI.Controls.Add(Me.Label2)
        Me.pnlJCI.Controls.Add(Me.Label74)
        Me.pnlJCI.Controls.Add(Me.Line9)
        Me.pnlJCI.Controls.Add(Me.Label4)
        Me.pnlJCI.Controls.Add(Me.Line2)
        Me.pnlJCI.Controls.Add(Me.Line4)
        Me.pnlJCI.Controls.Add(Me.Line10)
        Me.pnlJCI.Controls.Add(Me.Line35)
        Me.pnlJCI.Controls.Add(Me.Line36)
        Me.pnlJCI.Controls.Add(Me.Line55)
        Me.pnlJCI.Controls.Add(Me.Line64)
        Me.pnlJCI.Controls.Add(Me.Line62)
        Me.pnlJCI.Controls.Add(Me.Label68)
        Me.pnlJCI.Controls.Add(Me.Label71)
        Me.pnlJCI.Controls.Add(Me.Line70)
        Me.pnlJCI.Controls.Add(Me.Label53)
        Me.pnlJCI.Controls.Add(Me.Label54)
        Me.pnlJCI.Controls.Add(Me.Label55)
        Me.pnlJCI.Controls.Add(Me.Label56)
        Me.pnlJCI.Controls.Add(Me.Label57)
        Me.pnlJCI.Controls.Add(Me.RDP1)
        Me.pnlJCI.Controls.Add(Me.RDP3)
        Me.pnlJCI.Controls.Add(Me.RDP2)
        Me.pnlJCI.Controls.Add(Me.RDP4)
        Me.pnlJCI.Controls.Add(Me.Label58)
        Me.pnlJCI.Controls.Add(Me.Label59)
        Me.pnlJCI.Controls.Add(Me.R54P1)
        Me.pnlJCI.Controls.Add(Me.R54P3)
        Me.pnlJCI.Controls.Add(Me.R54P4)
        Me.pnlJCI.Controls.Add(Me.R54P5)
        Me.pnlJCI.Controls.Add(Me.R54P2)
        Me.pnlJCI.Controls.Add(Me.R8P5)
        Me.pnlJCI.Controls.Add(Me.R8P4)
        Me.pnlJCI.Controls.Add(Me.Label32)
        Me.pnlJCI.Controls.Add(Me.R2P3)
        Me.pnlJCI.Controls.Add(Me.R2P2)
        Me.pnlJCI.Controls.Add(Me.Label1)
        Me.pnlJCI.Controls.Add(Me.R2P1)
        Me.pnlJCI.Controls.Add(Me.R2P5)
        Me.pnlJCI.Controls.Add(Me.Label8)
        Me.pnlJCI.Controls.Add(Me.R2P4)
        Me.pnlJCI.Controls.Add(Me.Line1)
        Me.pnlJCI.Controls.Add(Me.Label3)
        Me.pnlJCI.Controls.Add(Me.R8P3)
        Me.pnlJCI.Controls.Add(Me.R8P2)
        Me.pnlJCI.Controls.Add(Me.R8P1)
        Me.pnlJCI.Controls.Add(Me.R39P2)
        Me.pnlJCI.Controls.Add(Me.Label91)
        Me.pnlJCI.Controls.Add(Me.Label92)
        Me.pnlJCI.Controls.Add(Me.Label93)
        Me.pnlJCI.Controls.Add(Me.Label94)
        Me.pnlJCI.Controls.Add(Me.Label95)
        Me.pnlJCI.Controls.Add(Me.Label117)
        Me.pnlJCI.Controls.Add(Me.Label118)
        Me.pnlJCI.Controls.Add(Me.Line160)
        Me.pnlJCI.Controls.Add(Me.Line161)
        Me.pnlJCI.Controls.Add(Me.Line162)
        Me.pnlJCI.Controls.Add(Me.Label164)
        Me.pnlJCI.Controls.Add(Me.Line93)
        Me.pnlJCI.Controls.Add(Me.Line94)
        Me.pnlJCI.Controls.Add(Me.cmdSpecifikacijaIsprava)
        Me.pnlJCI.Controls.Add(Me.R47P12)
        Me.pnlJCI.Controls.Add(Me.Label64)
        Me.pnlJCI.Controls.Add(Me.Line47)
        Me.pnlJCI.Controls.Add(Me.Line48)
        Me.pnlJCI.Controls.Add(Me.Line49)
        Me.pnlJCI.Controls.Add(Me.Line50)
        Me.pnlJCI.Controls.Add(Me.Label205)
        Me.pnlJCI.Controls.Add(Me.Label206)
        Me.pnlJCI.Controls.Add(Me.Label25)
        Me.pnlJCI.Controls.Add(Me.Label210)
        Me.pnlJCI.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.pnlJCI.ForeColor = System.Drawing.Color.White
        Me.pnlJCI.Location = New System.Drawing.Point(2, 1)
        Me.pnlJCI.Name = "pnlJCI"
        Me.pnlJCI.Size = New System.Drawing.Size(764, 1330)
        Me.pnlJCI.TabIndex = 0
        Me.pnlJCI.Visible = False
        '
        'R54P6
        '
        Me.R54P6.AcceptsEnter = False
        Me.R54P6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R54P6.Blokirano = False
        Me.R54P6.BojaBlokirano = System.Drawing.Color.White
        Me.R54P6.BojaGreska = System.Drawing.Color.Red
        Me.R54P6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R54P6.BrojDecimala = 0
        Me.R54P6.FocusColor = System.Drawing.Color.Khaki
        Me.R54P6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R54P6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R54P6.Greska = False
        Me.R54P6.Location = New System.Drawing.Point(486, 1310)
        Me.R54P6.MaxLength = 30
        Me.R54P6.Name = "R54P6"
        Me.R54P6.NumberOnly = False
        Me.R54P6.SelectOnEnter = True
        Me.R54P6.Size = New System.Drawing.Size(274, 18)
        Me.R54P6.TabIndex = 185
        Me.R54P6.TotalnoBlokirano = False
        Me.R54P6.UseFocusColor = True
        '
        'Label163
        '
        Me.Label163.BackColor = System.Drawing.Color.White
        Me.Label163.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label163.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label163.Location = New System.Drawing.Point(658, 508)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(6, 20)
        Me.Label163.TabIndex = 257
        Me.Label163.Text = "/"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'R48P3
        '
        Me.R48P3.AcceptsEnter = False
        Me.R48P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R48P3.Blokirano = False
        Me.R48P3.BojaBlokirano = System.Drawing.Color.White
        Me.R48P3.BojaGreska = System.Drawing.Color.Red
        Me.R48P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R48P3.BrojDecimala = 0
        Me.R48P3.FocusColor = System.Drawing.Color.Khaki
        Me.R48P3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R48P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R48P3.Greska = False
        Me.R48P3.Location = New System.Drawing.Point(487, 824)
        Me.R48P3.MaxLength = 5
        Me.R48P3.Name = "R48P3"
        Me.R48P3.NumberOnly = False
        Me.R48P3.SelectOnEnter = True
        Me.R48P3.Size = New System.Drawing.Size(38, 15)
        Me.R48P3.TabIndex = 152
        Me.R48P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R48P3.TotalnoBlokirano = False
        Me.R48P3.UseFocusColor = True
        '
        'cmdInsert
        '
        Me.cmdInsert.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdInsert.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdInsert.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdInsert.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdInsert.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdInsert.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdInsert.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdInsert.Curvature = 4
        Me.cmdInsert.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdInsert.DropDownMenu = Nothing
        Me.cmdInsert.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdInsert.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdInsert.Icon = CType(resources.GetObject("cmdInsert.Icon"), System.Drawing.Icon)
        Me.cmdInsert.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdInsert.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdInsert.Location = New System.Drawing.Point(24, 536)
        Me.cmdInsert.Name = "cmdInsert"
        Me.cmdInsert.Size = New System.Drawing.Size(24, 24)
        Me.cmdInsert.TabIndex = 664
        Me.cmdInsert.TabStop = False
        Me.cmdInsert.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tTipJCI.SetToolTip(Me.cmdInsert, "Insertuj naimenovanje.")
        '
        'cmdPaste
        '
        Me.cmdPaste.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdPaste.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdPaste.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdPaste.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdPaste.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdPaste.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdPaste.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPaste.Curvature = 4
        Me.cmdPaste.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdPaste.DropDownMenu = Nothing
        Me.cmdPaste.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdPaste.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdPaste.Icon = CType(resources.GetObject("cmdPaste.Icon"), System.Drawing.Icon)
        Me.cmdPaste.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdPaste.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPaste.Location = New System.Drawing.Point(24, 648)
        Me.cmdPaste.Name = "cmdPaste"
        Me.cmdPaste.Size = New System.Drawing.Size(24, 24)
        Me.cmdPaste.TabIndex = 665
        Me.cmdPaste.TabStop = False
        Me.cmdPaste.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tTipJCI.SetToolTip(Me.cmdPaste, "Prenesi kopirane podatke u naimenovanje.")
        '
        'cmdCopy
        '
        Me.cmdCopy.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdCopy.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdCopy.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdCopy.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdCopy.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdCopy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdCopy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdCopy.Curvature = 4
        Me.cmdCopy.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdCopy.DropDownMenu = Nothing
        Me.cmdCopy.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdCopy.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdCopy.Icon = CType(resources.GetObject("cmdCopy.Icon"), System.Drawing.Icon)
        Me.cmdCopy.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdCopy.Location = New System.Drawing.Point(24, 622)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.Size = New System.Drawing.Size(24, 24)
        Me.cmdCopy.TabIndex = 662
        Me.cmdCopy.TabStop = False
        Me.cmdCopy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tTipJCI.SetToolTip(Me.cmdCopy, "Kopiraj podatke iz naimenovanja.")
        '
        'cmdDel
        '
        Me.cmdDel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdDel.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdDel.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdDel.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdDel.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdDel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDel.Curvature = 4
        Me.cmdDel.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdDel.DropDownMenu = Nothing
        Me.cmdDel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdDel.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdDel.Icon = CType(resources.GetObject("cmdDel.Icon"), System.Drawing.Icon)
        Me.cmdDel.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdDel.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdDel.Location = New System.Drawing.Point(24, 562)
        Me.cmdDel.Name = "cmdDel"
        Me.cmdDel.Size = New System.Drawing.Size(24, 24)
        Me.cmdDel.TabIndex = 663
        Me.cmdDel.TabStop = False
        Me.cmdDel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tTipJCI.SetToolTip(Me.cmdDel, "Briši naimenovanje.")
        '
        'cmdSpecifikacijaVozila
        '
        Me.cmdSpecifikacijaVozila.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdSpecifikacijaVozila.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdSpecifikacijaVozila.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdSpecifikacijaVozila.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdSpecifikacijaVozila.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdSpecifikacijaVozila.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdSpecifikacijaVozila.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSpecifikacijaVozila.Curvature = 4
        Me.cmdSpecifikacijaVozila.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdSpecifikacijaVozila.DropDownMenu = Nothing
        Me.cmdSpecifikacijaVozila.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdSpecifikacijaVozila.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdSpecifikacijaVozila.Icon = CType(resources.GetObject("cmdSpecifikacijaVozila.Icon"), System.Drawing.Icon)
        Me.cmdSpecifikacijaVozila.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdSpecifikacijaVozila.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdSpecifikacijaVozila.Location = New System.Drawing.Point(2, 346)
        Me.cmdSpecifikacijaVozila.Name = "cmdSpecifikacijaVozila"
        Me.cmdSpecifikacijaVozila.Size = New System.Drawing.Size(22, 22)
        Me.cmdSpecifikacijaVozila.TabIndex = 47
        Me.cmdSpecifikacijaVozila.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tTipJCI.SetToolTip(Me.cmdSpecifikacijaVozila, "Unos specifikacije vozila.")
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label14.Location = New System.Drawing.Point(4, 240)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(114, 12)
        Me.Label14.TabIndex = 509
        Me.Label14.Text = "14 Podnosilac isprave"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R14P1
        '
        Me.R14P1.AcceptsEnter = False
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
        Me.R14P1.Location = New System.Drawing.Point(234, 238)
        Me.R14P1.MaxLength = 15
        Me.R14P1.Name = "R14P1"
        Me.R14P1.NumberOnly = False
        Me.R14P1.SelectOnEnter = True
        Me.R14P1.Size = New System.Drawing.Size(146, 18)
        Me.R14P1.TabIndex = 34
        Me.R14P1.TotalnoBlokirano = False
        Me.R14P1.UseFocusColor = True
        '
        'R14P2
        '
        Me.R14P2.AcceptsEnter = False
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
        Me.R14P2.Location = New System.Drawing.Point(2, 260)
        Me.R14P2.MaxLength = 80
        Me.R14P2.Name = "R14P2"
        Me.R14P2.NumberOnly = False
        Me.R14P2.SelectOnEnter = True
        Me.R14P2.Size = New System.Drawing.Size(378, 18)
        Me.R14P2.TabIndex = 35
        Me.R14P2.TotalnoBlokirano = False
        Me.R14P2.UseFocusColor = True
        '
        'R14P3
        '
        Me.R14P3.AcceptsEnter = False
        Me.R14P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R14P3.Blokirano = False
        Me.R14P3.BojaBlokirano = System.Drawing.Color.White
        Me.R14P3.BojaGreska = System.Drawing.Color.Red
        Me.R14P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R14P3.BrojDecimala = 0
        Me.R14P3.FocusColor = System.Drawing.Color.Khaki
        Me.R14P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R14P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R14P3.Greska = False
        Me.R14P3.Location = New System.Drawing.Point(2, 282)
        Me.R14P3.MaxLength = 80
        Me.R14P3.Name = "R14P3"
        Me.R14P3.NumberOnly = False
        Me.R14P3.SelectOnEnter = True
        Me.R14P3.Size = New System.Drawing.Size(378, 18)
        Me.R14P3.TabIndex = 36
        Me.R14P3.TotalnoBlokirano = False
        Me.R14P3.UseFocusColor = True
        '
        'R14P4_2
        '
        Me.R14P4_2.AcceptsEnter = False
        Me.R14P4_2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R14P4_2.Blokirano = False
        Me.R14P4_2.BojaBlokirano = System.Drawing.Color.White
        Me.R14P4_2.BojaGreska = System.Drawing.Color.Red
        Me.R14P4_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R14P4_2.BrojDecimala = 0
        Me.R14P4_2.FocusColor = System.Drawing.Color.Khaki
        Me.R14P4_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R14P4_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R14P4_2.Greska = False
        Me.R14P4_2.Location = New System.Drawing.Point(100, 304)
        Me.R14P4_2.MaxLength = 80
        Me.R14P4_2.Name = "R14P4_2"
        Me.R14P4_2.NumberOnly = False
        Me.R14P4_2.SelectOnEnter = True
        Me.R14P4_2.Size = New System.Drawing.Size(280, 15)
        Me.R14P4_2.TabIndex = 38
        Me.R14P4_2.TotalnoBlokirano = False
        Me.R14P4_2.UseFocusColor = True
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.White
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label78.Location = New System.Drawing.Point(168, 240)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(30, 12)
        Me.Label78.TabIndex = 508
        Me.Label78.Text = "B.R."
        '
        'R14P4_1
        '
        Me.R14P4_1.AcceptsEnter = False
        Me.R14P4_1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R14P4_1.Blokirano = False
        Me.R14P4_1.BojaBlokirano = System.Drawing.Color.White
        Me.R14P4_1.BojaGreska = System.Drawing.Color.Red
        Me.R14P4_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R14P4_1.BrojDecimala = 0
        Me.R14P4_1.FocusColor = System.Drawing.Color.Khaki
        Me.R14P4_1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R14P4_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R14P4_1.Greska = False
        Me.R14P4_1.Location = New System.Drawing.Point(2, 304)
        Me.R14P4_1.MaxLength = 80
        Me.R14P4_1.Name = "R14P4_1"
        Me.R14P4_1.NumberOnly = False
        Me.R14P4_1.SelectOnEnter = True
        Me.R14P4_1.Size = New System.Drawing.Size(96, 18)
        Me.R14P4_1.TabIndex = 37
        Me.R14P4_1.TotalnoBlokirano = False
        Me.R14P4_1.UseFocusColor = True
        '
        'R14PP
        '
        Me.R14PP.AcceptsEnter = False
        Me.R14PP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R14PP.Blokirano = False
        Me.R14PP.BojaBlokirano = System.Drawing.Color.White
        Me.R14PP.BojaGreska = System.Drawing.Color.Red
        Me.R14PP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R14PP.BrojDecimala = 0
        Me.R14PP.FocusColor = System.Drawing.Color.Khaki
        Me.R14PP.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R14PP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R14PP.Greska = False
        Me.R14PP.Location = New System.Drawing.Point(204, 238)
        Me.R14PP.MaxLength = 1
        Me.R14PP.Name = "R14PP"
        Me.R14PP.NumberOnly = False
        Me.R14PP.SelectOnEnter = True
        Me.R14PP.Size = New System.Drawing.Size(28, 18)
        Me.R14PP.TabIndex = 33
        Me.R14PP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R14PP.TotalnoBlokirano = False
        Me.R14PP.UseFocusColor = True
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.White
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label50.Location = New System.Drawing.Point(401, 848)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(210, 12)
        Me.Label50.TabIndex = 500
        Me.Label50.Text = "B DETALJI OBRAČUNA"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RBP1
        '
        Me.RBP1.AcceptsEnter = False
        Me.RBP1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RBP1.Blokirano = False
        Me.RBP1.BojaBlokirano = System.Drawing.Color.White
        Me.RBP1.BojaGreska = System.Drawing.Color.Red
        Me.RBP1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RBP1.BrojDecimala = 0
        Me.RBP1.FocusColor = System.Drawing.Color.Khaki
        Me.RBP1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RBP1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RBP1.Greska = False
        Me.RBP1.Location = New System.Drawing.Point(401, 862)
        Me.RBP1.MaxLength = 300
        Me.RBP1.Multiline = True
        Me.RBP1.Name = "RBP1"
        Me.RBP1.NumberOnly = False
        Me.RBP1.SelectOnEnter = True
        Me.RBP1.Size = New System.Drawing.Size(358, 146)
        Me.RBP1.TabIndex = 159
        Me.RBP1.TotalnoBlokirano = False
        Me.RBP1.UseFocusColor = True
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.White
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label43.Location = New System.Drawing.Point(401, 808)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(114, 12)
        Me.Label43.TabIndex = 490
        Me.Label43.Text = "48 Odloženo plaanje"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.White
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label44.Location = New System.Drawing.Point(593, 808)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(132, 12)
        Me.Label44.TabIndex = 489
        Me.Label44.Text = "49 Identifikacija skladišta"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R48P1
        '
        Me.R48P1.AcceptsEnter = False
        Me.R48P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R48P1.Blokirano = False
        Me.R48P1.BojaBlokirano = System.Drawing.Color.White
        Me.R48P1.BojaGreska = System.Drawing.Color.Red
        Me.R48P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R48P1.BrojDecimala = 0
        Me.R48P1.FocusColor = System.Drawing.Color.Khaki
        Me.R48P1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R48P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R48P1.Greska = False
        Me.R48P1.Location = New System.Drawing.Point(401, 824)
        Me.R48P1.MaxLength = 1
        Me.R48P1.Name = "R48P1"
        Me.R48P1.NumberOnly = False
        Me.R48P1.SelectOnEnter = True
        Me.R48P1.Size = New System.Drawing.Size(12, 15)
        Me.R48P1.TabIndex = 150
        Me.R48P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R48P1.TotalnoBlokirano = False
        Me.R48P1.UseFocusColor = True
        '
        'R49P1
        '
        Me.R49P1.AcceptsEnter = False
        Me.R49P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R49P1.Blokirano = False
        Me.R49P1.BojaBlokirano = System.Drawing.Color.White
        Me.R49P1.BojaGreska = System.Drawing.Color.Red
        Me.R49P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R49P1.BrojDecimala = 0
        Me.R49P1.FocusColor = System.Drawing.Color.Khaki
        Me.R49P1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R49P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R49P1.Greska = False
        Me.R49P1.Location = New System.Drawing.Point(593, 824)
        Me.R49P1.MaxLength = 5
        Me.R49P1.Name = "R49P1"
        Me.R49P1.NumberOnly = False
        Me.R49P1.SelectOnEnter = True
        Me.R49P1.Size = New System.Drawing.Size(34, 15)
        Me.R49P1.TabIndex = 155
        Me.R49P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R49P1.TotalnoBlokirano = False
        Me.R49P1.UseFocusColor = True
        '
        'R48P2
        '
        Me.R48P2.AcceptsEnter = False
        Me.R48P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R48P2.Blokirano = False
        Me.R48P2.BojaBlokirano = System.Drawing.Color.White
        Me.R48P2.BojaGreska = System.Drawing.Color.Red
        Me.R48P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R48P2.BrojDecimala = 0
        Me.R48P2.FocusColor = System.Drawing.Color.Khaki
        Me.R48P2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R48P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R48P2.Greska = False
        Me.R48P2.Location = New System.Drawing.Point(414, 824)
        Me.R48P2.MaxLength = 13
        Me.R48P2.Name = "R48P2"
        Me.R48P2.NumberOnly = False
        Me.R48P2.SelectOnEnter = True
        Me.R48P2.Size = New System.Drawing.Size(71, 15)
        Me.R48P2.TabIndex = 151
        Me.R48P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R48P2.TotalnoBlokirano = False
        Me.R48P2.UseFocusColor = True
        '
        'R48P4
        '
        Me.R48P4.AcceptsEnter = False
        Me.R48P4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R48P4.Blokirano = False
        Me.R48P4.BojaBlokirano = System.Drawing.Color.White
        Me.R48P4.BojaGreska = System.Drawing.Color.Red
        Me.R48P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R48P4.BrojDecimala = 0
        Me.R48P4.FocusColor = System.Drawing.Color.Khaki
        Me.R48P4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R48P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R48P4.Greska = False
        Me.R48P4.Location = New System.Drawing.Point(527, 824)
        Me.R48P4.MaxLength = 4
        Me.R48P4.Name = "R48P4"
        Me.R48P4.NumberOnly = False
        Me.R48P4.SelectOnEnter = True
        Me.R48P4.Size = New System.Drawing.Size(32, 15)
        Me.R48P4.TabIndex = 153
        Me.R48P4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R48P4.TotalnoBlokirano = False
        Me.R48P4.UseFocusColor = True
        '
        'R48P5
        '
        Me.R48P5.AcceptsEnter = False
        Me.R48P5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R48P5.Blokirano = False
        Me.R48P5.BojaBlokirano = System.Drawing.Color.White
        Me.R48P5.BojaGreska = System.Drawing.Color.Red
        Me.R48P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R48P5.BrojDecimala = 0
        Me.R48P5.FocusColor = System.Drawing.Color.Khaki
        Me.R48P5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R48P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R48P5.Greska = False
        Me.R48P5.Location = New System.Drawing.Point(561, 824)
        Me.R48P5.MaxLength = 4
        Me.R48P5.Name = "R48P5"
        Me.R48P5.NumberOnly = False
        Me.R48P5.SelectOnEnter = True
        Me.R48P5.Size = New System.Drawing.Size(30, 15)
        Me.R48P5.TabIndex = 154
        Me.R48P5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R48P5.TotalnoBlokirano = False
        Me.R48P5.UseFocusColor = True
        '
        'R49P2
        '
        Me.R49P2.AcceptsEnter = False
        Me.R49P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R49P2.Blokirano = False
        Me.R49P2.BojaBlokirano = System.Drawing.Color.White
        Me.R49P2.BojaGreska = System.Drawing.Color.Red
        Me.R49P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R49P2.BrojDecimala = 0
        Me.R49P2.FocusColor = System.Drawing.Color.Khaki
        Me.R49P2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R49P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R49P2.Greska = False
        Me.R49P2.Location = New System.Drawing.Point(629, 824)
        Me.R49P2.MaxLength = 5
        Me.R49P2.Name = "R49P2"
        Me.R49P2.NumberOnly = False
        Me.R49P2.SelectOnEnter = True
        Me.R49P2.Size = New System.Drawing.Size(32, 15)
        Me.R49P2.TabIndex = 156
        Me.R49P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R49P2.TotalnoBlokirano = False
        Me.R49P2.UseFocusColor = True
        '
        'R49P3
        '
        Me.R49P3.AcceptsEnter = False
        Me.R49P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R49P3.Blokirano = False
        Me.R49P3.BojaBlokirano = System.Drawing.Color.White
        Me.R49P3.BojaGreska = System.Drawing.Color.Red
        Me.R49P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R49P3.BrojDecimala = 0
        Me.R49P3.FocusColor = System.Drawing.Color.Khaki
        Me.R49P3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R49P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R49P3.Greska = False
        Me.R49P3.Location = New System.Drawing.Point(663, 824)
        Me.R49P3.MaxLength = 5
        Me.R49P3.Name = "R49P3"
        Me.R49P3.NumberOnly = False
        Me.R49P3.SelectOnEnter = True
        Me.R49P3.Size = New System.Drawing.Size(34, 15)
        Me.R49P3.TabIndex = 157
        Me.R49P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R49P3.TotalnoBlokirano = False
        Me.R49P3.UseFocusColor = True
        '
        'R49P4
        '
        Me.R49P4.AcceptsEnter = False
        Me.R49P4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R49P4.Blokirano = False
        Me.R49P4.BojaBlokirano = System.Drawing.Color.White
        Me.R49P4.BojaGreska = System.Drawing.Color.Red
        Me.R49P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R49P4.BrojDecimala = 0
        Me.R49P4.FocusColor = System.Drawing.Color.Khaki
        Me.R49P4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R49P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R49P4.Greska = False
        Me.R49P4.Location = New System.Drawing.Point(699, 824)
        Me.R49P4.MaxLength = 10
        Me.R49P4.Name = "R49P4"
        Me.R49P4.NumberOnly = False
        Me.R49P4.SelectOnEnter = True
        Me.R49P4.Size = New System.Drawing.Size(62, 15)
        Me.R49P4.TabIndex = 158
        Me.R49P4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R49P4.TotalnoBlokirano = False
        Me.R49P4.UseFocusColor = True
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.White
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label45.Location = New System.Drawing.Point(59, 805)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(34, 12)
        Me.Label45.TabIndex = 440
        Me.Label45.Text = "Vrsta"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.White
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label46.Location = New System.Drawing.Point(95, 805)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(104, 12)
        Me.Label46.TabIndex = 441
        Me.Label46.Text = "Osnovica"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.White
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label47.Location = New System.Drawing.Point(203, 805)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(62, 12)
        Me.Label47.TabIndex = 442
        Me.Label47.Text = "Stopa"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.White
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label48.Location = New System.Drawing.Point(267, 805)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(112, 12)
        Me.Label48.TabIndex = 437
        Me.Label48.Text = "Iznos"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.White
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label49.Location = New System.Drawing.Point(381, 805)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(18, 12)
        Me.Label49.TabIndex = 438
        Me.Label49.Text = "NP"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.White
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label51.Location = New System.Drawing.Point(237, 992)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(48, 12)
        Me.Label51.TabIndex = 439
        Me.Label51.Text = "Ukupno:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R47P2
        '
        Me.R47P2.AcceptsEnter = False
        Me.R47P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P2.Blokirano = False
        Me.R47P2.BojaBlokirano = System.Drawing.Color.White
        Me.R47P2.BojaGreska = System.Drawing.Color.Red
        Me.R47P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P2.BrojDecimala = 2
        Me.R47P2.FocusColor = System.Drawing.Color.Khaki
        Me.R47P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P2.Greska = False
        Me.R47P2.Location = New System.Drawing.Point(95, 822)
        Me.R47P2.MaxLength = 15
        Me.R47P2.Name = "R47P2"
        Me.R47P2.NumberOnly = True
        Me.R47P2.SelectOnEnter = True
        Me.R47P2.Size = New System.Drawing.Size(106, 18)
        Me.R47P2.TabIndex = 105
        Me.R47P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P2.TotalnoBlokirano = False
        Me.R47P2.UseFocusColor = True
        '
        'R47P7
        '
        Me.R47P7.AcceptsEnter = False
        Me.R47P7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P7.Blokirano = False
        Me.R47P7.BojaBlokirano = System.Drawing.Color.White
        Me.R47P7.BojaGreska = System.Drawing.Color.Red
        Me.R47P7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P7.BrojDecimala = 2
        Me.R47P7.FocusColor = System.Drawing.Color.Khaki
        Me.R47P7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P7.Greska = False
        Me.R47P7.Location = New System.Drawing.Point(95, 840)
        Me.R47P7.MaxLength = 15
        Me.R47P7.Name = "R47P7"
        Me.R47P7.NumberOnly = True
        Me.R47P7.SelectOnEnter = True
        Me.R47P7.Size = New System.Drawing.Size(106, 18)
        Me.R47P7.TabIndex = 110
        Me.R47P7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P7.TotalnoBlokirano = False
        Me.R47P7.UseFocusColor = True
        '
        'R47P17
        '
        Me.R47P17.AcceptsEnter = False
        Me.R47P17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P17.Blokirano = False
        Me.R47P17.BojaBlokirano = System.Drawing.Color.White
        Me.R47P17.BojaGreska = System.Drawing.Color.Red
        Me.R47P17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P17.BrojDecimala = 2
        Me.R47P17.FocusColor = System.Drawing.Color.Khaki
        Me.R47P17.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P17.Greska = False
        Me.R47P17.Location = New System.Drawing.Point(95, 876)
        Me.R47P17.MaxLength = 15
        Me.R47P17.Name = "R47P17"
        Me.R47P17.NumberOnly = True
        Me.R47P17.SelectOnEnter = True
        Me.R47P17.Size = New System.Drawing.Size(106, 18)
        Me.R47P17.TabIndex = 120
        Me.R47P17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P17.TotalnoBlokirano = False
        Me.R47P17.UseFocusColor = True
        '
        'R47P22
        '
        Me.R47P22.AcceptsEnter = False
        Me.R47P22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P22.Blokirano = False
        Me.R47P22.BojaBlokirano = System.Drawing.Color.White
        Me.R47P22.BojaGreska = System.Drawing.Color.Red
        Me.R47P22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P22.BrojDecimala = 2
        Me.R47P22.FocusColor = System.Drawing.Color.Khaki
        Me.R47P22.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P22.Greska = False
        Me.R47P22.Location = New System.Drawing.Point(95, 894)
        Me.R47P22.MaxLength = 15
        Me.R47P22.Name = "R47P22"
        Me.R47P22.NumberOnly = True
        Me.R47P22.SelectOnEnter = True
        Me.R47P22.Size = New System.Drawing.Size(106, 18)
        Me.R47P22.TabIndex = 125
        Me.R47P22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P22.TotalnoBlokirano = False
        Me.R47P22.UseFocusColor = True
        '
        'R47P27
        '
        Me.R47P27.AcceptsEnter = False
    End Sub

End Class
