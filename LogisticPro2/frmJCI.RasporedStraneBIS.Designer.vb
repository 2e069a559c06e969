Partial Class frmJCI
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJCI))
        Me.cmdPoslednji.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdPoslednji.DropDownMenu = Nothing
        Me.cmdPoslednji.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPoslednji.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdPoslednji.ForeColorOvr = System.Drawing.SystemColors.ControlText
        Me.cmdPoslednji.Icon = CType(resources.GetObject("cmdPoslednji.Icon"), System.Drawing.Icon)
        Me.cmdPoslednji.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdPoslednji.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPoslednji.Location = New System.Drawing.Point(678, 2)
        Me.cmdPoslednji.Name = "cmdPoslednji"
        Me.cmdPoslednji.Size = New System.Drawing.Size(24, 20)
        Me.cmdPoslednji.TabIndex = 4
        Me.cmdPoslednji.TabStop = False
        Me.cmdPoslednji.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tTipJCI.SetToolTip(Me.cmdPoslednji, "Idi na poslednji BIS.")
        Me.cmdPrvi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrvi.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdPrvi.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdPrvi.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdPrvi.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdPrvi.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdPrvi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdPrvi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPrvi.Curvature = 2
        Me.cmdPrvi.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdPrvi.DropDownMenu = Nothing
        Me.cmdPrvi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPrvi.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdPrvi.ForeColorOvr = System.Drawing.SystemColors.ControlText
        Me.cmdPrvi.Icon = CType(resources.GetObject("cmdPrvi.Icon"), System.Drawing.Icon)
        Me.cmdPrvi.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdPrvi.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPrvi.Location = New System.Drawing.Point(526, 2)
        Me.cmdPrvi.Name = "cmdPrvi"
        Me.cmdPrvi.Size = New System.Drawing.Size(24, 20)
        Me.cmdPrvi.TabIndex = 5
        Me.cmdPrvi.TabStop = False
        Me.cmdPrvi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tTipJCI.SetToolTip(Me.cmdPrvi, "Idi na prvo naimenovanje.")
        Me.lblStatusnaPoruka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatusnaPoruka.BorderColor = System.Drawing.Color.DarkGray
        Me.lblStatusnaPoruka.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatusnaPoruka.Location = New System.Drawing.Point(28, 2)
        Me.lblStatusnaPoruka.Name = "lblStatusnaPoruka"
        Me.lblStatusnaPoruka.Size = New System.Drawing.Size(390, 21)
        Me.lblStatusnaPoruka.TabIndex = 6
        Me.lblStatusnaPoruka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tTipJCI.SetToolTip(Me.lblStatusnaPoruka, "Ponuđena pomo pri popunjvanju rubrike.")
        Me.lblOznakaRubrike.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOznakaRubrike.BorderColor = System.Drawing.Color.DarkGray
        Me.lblOznakaRubrike.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblOznakaRubrike.Location = New System.Drawing.Point(420, 2)
        Me.lblOznakaRubrike.Name = "lblOznakaRubrike"
        Me.lblOznakaRubrike.Size = New System.Drawing.Size(58, 21)
        Me.lblOznakaRubrike.TabIndex = 535
        Me.lblOznakaRubrike.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tTipJCI.SetToolTip(Me.lblOznakaRubrike, "Oznaka polja koje je trenutno u fokusu.")
        Me.pnlBIS.BackColor = System.Drawing.Color.White
        Me.pnlBIS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBIS.Controls.Add(Me.Line111)
        Me.pnlBIS.Controls.Add(Me.Line33)
        Me.pnlBIS.Controls.Add(Me.Line20)
        Me.pnlBIS.Controls.Add(Me.R146P1)
        Me.pnlBIS.Controls.Add(Me.R340P1)
        Me.pnlBIS.Controls.Add(Me.R240P1)
        Me.pnlBIS.Controls.Add(Me.R140P1)
        Me.pnlBIS.Controls.Add(Me.cmdInsertN3)
        Me.pnlBIS.Controls.Add(Me.cmdDelN3)
        Me.pnlBIS.Controls.Add(Me.cmdInsertN2)
        Me.pnlBIS.Controls.Add(Me.cmdDelN2)
        Me.pnlBIS.Controls.Add(Me.cmdInsertN1)
        Me.pnlBIS.Controls.Add(Me.cmdPasteN1)
        Me.pnlBIS.Controls.Add(Me.cmdCopyN1)
        Me.pnlBIS.Controls.Add(Me.cmdPrethodnaB3)
        Me.pnlBIS.Controls.Add(Me.cmdPrethodnaB2)
        Me.pnlBIS.Controls.Add(Me.cmdPrethodnaB1)
        Me.pnlBIS.Controls.Add(Me.Label134)
        Me.pnlBIS.Controls.Add(Me.Label135)
        Me.pnlBIS.Controls.Add(Me.Label136)
        Me.pnlBIS.Controls.Add(Me.Label144)
        Me.pnlBIS.Controls.Add(Me.Label112)
        Me.pnlBIS.Controls.Add(Me.Label115)
        Me.pnlBIS.Controls.Add(Me.Label116)
        Me.pnlBIS.Controls.Add(Me.Label133)
        Me.pnlBIS.Controls.Add(Me.Label96)
        Me.pnlBIS.Controls.Add(Me.Label97)
        Me.pnlBIS.Controls.Add(Me.Label98)
        Me.pnlBIS.Controls.Add(Me.Label99)
        Me.pnlBIS.Controls.Add(Me.Label172)
        Me.pnlBIS.Controls.Add(Me.Label127)
        Me.pnlBIS.Controls.Add(Me.Label128)
        Me.pnlBIS.Controls.Add(Me.Label149)
        Me.pnlBIS.Controls.Add(Me.Label150)
        Me.pnlBIS.Controls.Add(Me.Label158)
        Me.pnlBIS.Controls.Add(Me.R333P1)
        Me.pnlBIS.Controls.Add(Me.R333P5II)
        Me.pnlBIS.Controls.Add(Me.R333P4II)
        Me.pnlBIS.Controls.Add(Me.R333P5I)
        Me.pnlBIS.Controls.Add(Me.R333P4I)
        Me.pnlBIS.Controls.Add(Me.R333P3)
        Me.pnlBIS.Controls.Add(Me.R333P2)
        Me.pnlBIS.Controls.Add(Me.Label145)
        Me.pnlBIS.Controls.Add(Me.Label146)
        Me.pnlBIS.Controls.Add(Me.R334P2)
        Me.pnlBIS.Controls.Add(Me.R337P3)
        Me.pnlBIS.Controls.Add(Me.R336P1)
        Me.pnlBIS.Controls.Add(Me.R339P1)
        Me.pnlBIS.Controls.Add(Me.R334P1)
        Me.pnlBIS.Controls.Add(Me.Label148)
        Me.pnlBIS.Controls.Add(Me.Label153)
        Me.pnlBIS.Controls.Add(Me.Label154)
        Me.pnlBIS.Controls.Add(Me.Label155)
        Me.pnlBIS.Controls.Add(Me.Label156)
        Me.pnlBIS.Controls.Add(Me.Label162)
        Me.pnlBIS.Controls.Add(Me.R335P1)
        Me.pnlBIS.Controls.Add(Me.R338P1)
        Me.pnlBIS.Controls.Add(Me.R337P2)
        Me.pnlBIS.Controls.Add(Me.R337P1)
        Me.pnlBIS.Controls.Add(Me.Label126)
        Me.pnlBIS.Controls.Add(Me.R246P1)
        Me.pnlBIS.Controls.Add(Me.R242P1)
        Me.pnlBIS.Controls.Add(Me.R241P1)
        Me.pnlBIS.Controls.Add(Me.R243P1)
        Me.pnlBIS.Controls.Add(Me.Label138)
        Me.pnlBIS.Controls.Add(Me.Label139)
        Me.pnlBIS.Controls.Add(Me.Label140)
        Me.pnlBIS.Controls.Add(Me.Label130)
        Me.pnlBIS.Controls.Add(Me.R240P2)
        Me.pnlBIS.Controls.Add(Me.R240P3)
        Me.pnlBIS.Controls.Add(Me.R240P4)
        Me.pnlBIS.Controls.Add(Me.MRN2)
        Me.pnlBIS.Controls.Add(Me.R240P5)
        Me.pnlBIS.Controls.Add(Me.R346P1)
        Me.pnlBIS.Controls.Add(Me.Label151)
        Me.pnlBIS.Controls.Add(Me.Label152)
        Me.pnlBIS.Controls.Add(Me.MRN3)
        Me.pnlBIS.Controls.Add(Me.R340P5)
        Me.pnlBIS.Controls.Add(Me.R340P4)
        Me.pnlBIS.Controls.Add(Me.R340P3)
        Me.pnlBIS.Controls.Add(Me.R340P2)
        Me.pnlBIS.Controls.Add(Me.R343P1)
        Me.pnlBIS.Controls.Add(Me.R341P1)
        Me.pnlBIS.Controls.Add(Me.R342P1)
        Me.pnlBIS.Controls.Add(Me.Label147)
        Me.pnlBIS.Controls.Add(Me.Label159)
        Me.pnlBIS.Controls.Add(Me.Label160)
        Me.pnlBIS.Controls.Add(Me.Label161)
        Me.pnlBIS.Controls.Add(Me.R232P1)
        Me.pnlBIS.Controls.Add(Me.Label90)
        Me.pnlBIS.Controls.Add(Me.R237P1)
        Me.pnlBIS.Controls.Add(Me.R237P2)
        Me.pnlBIS.Controls.Add(Me.R233P1)
        Me.pnlBIS.Controls.Add(Me.Label122)
        Me.pnlBIS.Controls.Add(Me.Label123)
        Me.pnlBIS.Controls.Add(Me.Label124)
        Me.pnlBIS.Controls.Add(Me.Label129)
        Me.pnlBIS.Controls.Add(Me.R234P1)
        Me.pnlBIS.Controls.Add(Me.R239P1)
        Me.pnlBIS.Controls.Add(Me.R236P1)
        Me.pnlBIS.Controls.Add(Me.R237P3)
        Me.pnlBIS.Controls.Add(Me.R234P2)
        Me.pnlBIS.Controls.Add(Me.Label131)
        Me.pnlBIS.Controls.Add(Me.Label132)
        Me.pnlBIS.Controls.Add(Me.R233P2)
        Me.pnlBIS.Controls.Add(Me.R233P3)
        Me.pnlBIS.Controls.Add(Me.R238P1)
        Me.pnlBIS.Controls.Add(Me.R235P1)
        Me.pnlBIS.Controls.Add(Me.Label137)
        Me.pnlBIS.Controls.Add(Me.Label141)
        Me.pnlBIS.Controls.Add(Me.R233P4I)
        Me.pnlBIS.Controls.Add(Me.R233P5I)
        Me.pnlBIS.Controls.Add(Me.R233P4II)
        Me.pnlBIS.Controls.Add(Me.R233P5II)
        Me.pnlBIS.Controls.Add(Me.Label143)
        Me.pnlBIS.Controls.Add(Me.Label170)
        Me.pnlBIS.Controls.Add(Me.R147P10)
        Me.pnlBIS.Controls.Add(Me.R147P35)
        Me.pnlBIS.Controls.Add(Me.R147P30)
        Me.pnlBIS.Controls.Add(Me.R147P40)
        Me.pnlBIS.Controls.Add(Me.R147P15)
        Me.pnlBIS.Controls.Add(Me.R147P25)
        Me.pnlBIS.Controls.Add(Me.R147P20)
        Me.pnlBIS.Controls.Add(Me.R147P5)
        Me.pnlBIS.Controls.Add(Me.R147P45)
        Me.pnlBIS.Controls.Add(Me.Label182)
        Me.pnlBIS.Controls.Add(Me.R347P10)
        Me.pnlBIS.Controls.Add(Me.R347P35)
        Me.pnlBIS.Controls.Add(Me.R347P30)
        Me.pnlBIS.Controls.Add(Me.R347P40)
        Me.pnlBIS.Controls.Add(Me.R347P15)
        Me.pnlBIS.Controls.Add(Me.R347P25)
        Me.pnlBIS.Controls.Add(Me.R347P20)
        Me.pnlBIS.Controls.Add(Me.R347P5)
        Me.pnlBIS.Controls.Add(Me.R347P45)
        Me.pnlBIS.Controls.Add(Me.BRCP1)
        Me.pnlBIS.Controls.Add(Me.BRCP3)
        Me.pnlBIS.Controls.Add(Me.Label189)
        Me.pnlBIS.Controls.Add(Me.BRCP2)
        Me.pnlBIS.Controls.Add(Me.R247P27)
        Me.pnlBIS.Controls.Add(Me.R247P32)
        Me.pnlBIS.Controls.Add(Me.R247P37)
        Me.pnlBIS.Controls.Add(Me.R247P42)
        Me.pnlBIS.Controls.Add(Me.R247P43)
        Me.pnlBIS.Controls.Add(Me.R247P18)
        Me.pnlBIS.Controls.Add(Me.R247P3)
        Me.pnlBIS.Controls.Add(Me.R247P38)
        Me.pnlBIS.Controls.Add(Me.R247P13)
        Me.pnlBIS.Controls.Add(Me.R247P46)
        Me.pnlBIS.Controls.Add(Me.R247P45)
        Me.pnlBIS.Controls.Add(Me.R247P5)
        Me.pnlBIS.Controls.Add(Me.R247P20)
        Me.pnlBIS.Controls.Add(Me.R247P25)
        Me.pnlBIS.Controls.Add(Me.R247P15)
        Me.pnlBIS.Controls.Add(Me.R247P40)
        Me.pnlBIS.Controls.Add(Me.R247P30)
        Me.pnlBIS.Controls.Add(Me.R247P35)
        Me.pnlBIS.Controls.Add(Me.R247P10)
        Me.pnlBIS.Controls.Add(Me.R247P41)
        Me.pnlBIS.Controls.Add(Me.R247P36)
        Me.pnlBIS.Controls.Add(Me.R247P31)
        Me.pnlBIS.Controls.Add(Me.R247P26)
        Me.pnlBIS.Controls.Add(Me.R247P21)
        Me.pnlBIS.Controls.Add(Me.R247P16)
        Me.pnlBIS.Controls.Add(Me.R247P11)
        Me.pnlBIS.Controls.Add(Me.R247P6)
        Me.pnlBIS.Controls.Add(Me.R247P1)
        Me.pnlBIS.Controls.Add(Me.R247P44)
        Me.pnlBIS.Controls.Add(Me.R247P4)
        Me.pnlBIS.Controls.Add(Me.R247P19)
        Me.pnlBIS.Controls.Add(Me.R247P24)
        Me.pnlBIS.Controls.Add(Me.R247P14)
        Me.pnlBIS.Controls.Add(Me.R247P39)
        Me.pnlBIS.Controls.Add(Me.R247P29)
        Me.pnlBIS.Controls.Add(Me.R247P34)
        Me.pnlBIS.Controls.Add(Me.R247P9)
        Me.pnlBIS.Controls.Add(Me.R247P28)
        Me.pnlBIS.Controls.Add(Me.R247P33)
        Me.pnlBIS.Controls.Add(Me.R247P8)
        Me.pnlBIS.Controls.Add(Me.R247P23)
        Me.pnlBIS.Controls.Add(Me.Label173)
        Me.pnlBIS.Controls.Add(Me.Label174)
        Me.pnlBIS.Controls.Add(Me.Label175)
        Me.pnlBIS.Controls.Add(Me.Label176)
        Me.pnlBIS.Controls.Add(Me.Label177)
        Me.pnlBIS.Controls.Add(Me.Label178)
        Me.pnlBIS.Controls.Add(Me.R247P2)
        Me.pnlBIS.Controls.Add(Me.R247P7)
        Me.pnlBIS.Controls.Add(Me.R247P12)
        Me.pnlBIS.Controls.Add(Me.R247P17)
        Me.pnlBIS.Controls.Add(Me.R247P22)
        Me.pnlBIS.Controls.Add(Me.Label179)
        Me.pnlBIS.Controls.Add(Me.Label180)
        Me.pnlBIS.Controls.Add(Me.R447P5)
        Me.pnlBIS.Controls.Add(Me.R447P20)
        Me.pnlBIS.Controls.Add(Me.R447P17)
        Me.pnlBIS.Controls.Add(Me.R447P23)
        Me.pnlBIS.Controls.Add(Me.R447P8)
        Me.pnlBIS.Controls.Add(Me.R447P14)
        Me.pnlBIS.Controls.Add(Me.R447P11)
        Me.pnlBIS.Controls.Add(Me.R447P2)
        Me.pnlBIS.Controls.Add(Me.R447P26)
        Me.pnlBIS.Controls.Add(Me.R447P6)
        Me.pnlBIS.Controls.Add(Me.R447P21)
        Me.pnlBIS.Controls.Add(Me.R447P18)
        Me.pnlBIS.Controls.Add(Me.R447P24)
        Me.pnlBIS.Controls.Add(Me.R447P9)
        Me.pnlBIS.Controls.Add(Me.R447P15)
        Me.pnlBIS.Controls.Add(Me.R447P12)
        Me.pnlBIS.Controls.Add(Me.R447P3)
        Me.pnlBIS.Controls.Add(Me.R447P27)
        Me.pnlBIS.Controls.Add(Me.Label187)
        Me.pnlBIS.Controls.Add(Me.R447P1)
        Me.pnlBIS.Controls.Add(Me.R447P4)
        Me.pnlBIS.Controls.Add(Me.R447P7)
        Me.pnlBIS.Controls.Add(Me.R447P10)
        Me.pnlBIS.Controls.Add(Me.R447P13)
        Me.pnlBIS.Controls.Add(Me.R447P16)
        Me.pnlBIS.Controls.Add(Me.R447P19)
        Me.pnlBIS.Controls.Add(Me.R447P22)
        Me.pnlBIS.Controls.Add(Me.R447P25)
        Me.pnlBIS.Controls.Add(Me.Label188)
        Me.pnlBIS.Controls.Add(Me.R447P28)
        Me.pnlBIS.Controls.Add(Me.Label166)
        Me.pnlBIS.Controls.Add(Me.Label167)
        Me.pnlBIS.Controls.Add(Me.Label168)
        Me.pnlBIS.Controls.Add(Me.Label169)
        Me.pnlBIS.Controls.Add(Me.Label171)
        Me.pnlBIS.Controls.Add(Me.R147P2)
        Me.pnlBIS.Controls.Add(Me.R147P7)
        Me.pnlBIS.Controls.Add(Me.R147P12)
        Me.pnlBIS.Controls.Add(Me.R147P17)
        Me.pnlBIS.Controls.Add(Me.R147P22)
        Me.pnlBIS.Controls.Add(Me.R147P27)
        Me.pnlBIS.Controls.Add(Me.R147P32)
        Me.pnlBIS.Controls.Add(Me.R147P37)
        Me.pnlBIS.Controls.Add(Me.R147P42)
        Me.pnlBIS.Controls.Add(Me.R147P43)
        Me.pnlBIS.Controls.Add(Me.R147P18)
        Me.pnlBIS.Controls.Add(Me.R147P3)
        Me.pnlBIS.Controls.Add(Me.R147P38)
        Me.pnlBIS.Controls.Add(Me.R147P13)
        Me.pnlBIS.Controls.Add(Me.R147P23)
        Me.pnlBIS.Controls.Add(Me.R147P8)
        Me.pnlBIS.Controls.Add(Me.R147P33)
        Me.pnlBIS.Controls.Add(Me.R147P28)
        Me.pnlBIS.Controls.Add(Me.R147P9)
        Me.pnlBIS.Controls.Add(Me.R147P34)
        Me.pnlBIS.Controls.Add(Me.R147P29)
        Me.pnlBIS.Controls.Add(Me.R147P39)
        Me.pnlBIS.Controls.Add(Me.R147P14)
        Me.pnlBIS.Controls.Add(Me.R147P24)
        Me.pnlBIS.Controls.Add(Me.R147P19)
        Me.pnlBIS.Controls.Add(Me.R147P4)
        Me.pnlBIS.Controls.Add(Me.R147P44)
        Me.pnlBIS.Controls.Add(Me.R147P1)
        Me.pnlBIS.Controls.Add(Me.R147P6)
        Me.pnlBIS.Controls.Add(Me.R147P11)
        Me.pnlBIS.Controls.Add(Me.R147P16)
        Me.pnlBIS.Controls.Add(Me.R147P21)
        Me.pnlBIS.Controls.Add(Me.R147P26)
        Me.pnlBIS.Controls.Add(Me.R147P31)
        Me.pnlBIS.Controls.Add(Me.R147P36)
        Me.pnlBIS.Controls.Add(Me.R147P41)
        Me.pnlBIS.Controls.Add(Me.R147P46)
        Me.pnlBIS.Controls.Add(Me.R347P22)
        Me.pnlBIS.Controls.Add(Me.R347P17)
        Me.pnlBIS.Controls.Add(Me.R347P12)
        Me.pnlBIS.Controls.Add(Me.R347P7)
        Me.pnlBIS.Controls.Add(Me.R347P2)
        Me.pnlBIS.Controls.Add(Me.Label181)
        Me.pnlBIS.Controls.Add(Me.Label183)
        Me.pnlBIS.Controls.Add(Me.Label184)
        Me.pnlBIS.Controls.Add(Me.Label185)
        Me.pnlBIS.Controls.Add(Me.Label186)
        Me.pnlBIS.Controls.Add(Me.R347P23)
        Me.pnlBIS.Controls.Add(Me.R347P33)
        Me.pnlBIS.Controls.Add(Me.R347P28)
        Me.pnlBIS.Controls.Add(Me.R347P9)
        Me.pnlBIS.Controls.Add(Me.R347P34)
        Me.pnlBIS.Controls.Add(Me.R347P29)
        Me.pnlBIS.Controls.Add(Me.R347P39)
        Me.pnlBIS.Controls.Add(Me.R347P14)
        Me.pnlBIS.Controls.Add(Me.R347P24)
        Me.pnlBIS.Controls.Add(Me.R347P19)
        Me.pnlBIS.Controls.Add(Me.R347P4)
        Me.pnlBIS.Controls.Add(Me.R347P44)
        Me.pnlBIS.Controls.Add(Me.R347P1)
        Me.pnlBIS.Controls.Add(Me.R347P6)
        Me.pnlBIS.Controls.Add(Me.R347P11)
        Me.pnlBIS.Controls.Add(Me.R347P16)
        Me.pnlBIS.Controls.Add(Me.R347P21)
        Me.pnlBIS.Controls.Add(Me.R347P26)
        Me.pnlBIS.Controls.Add(Me.R347P31)
        Me.pnlBIS.Controls.Add(Me.R347P36)
        Me.pnlBIS.Controls.Add(Me.R347P41)
        Me.pnlBIS.Controls.Add(Me.R347P46)
        Me.pnlBIS.Controls.Add(Me.R347P13)
        Me.pnlBIS.Controls.Add(Me.R347P38)
        Me.pnlBIS.Controls.Add(Me.R347P3)
        Me.pnlBIS.Controls.Add(Me.R347P18)
        Me.pnlBIS.Controls.Add(Me.R347P43)
        Me.pnlBIS.Controls.Add(Me.R347P42)
        Me.pnlBIS.Controls.Add(Me.R347P37)
        Me.pnlBIS.Controls.Add(Me.R347P32)
        Me.pnlBIS.Controls.Add(Me.R347P27)
        Me.pnlBIS.Controls.Add(Me.R344P1)
        Me.pnlBIS.Controls.Add(Me.R331P4)
        Me.pnlBIS.Controls.Add(Me.R331P2)
        Me.pnlBIS.Controls.Add(Me.R331P1)
        Me.pnlBIS.Controls.Add(Me.R332P1)
        Me.pnlBIS.Controls.Add(Me.Label157)
        Me.pnlBIS.Controls.Add(Me.Label200)
        Me.pnlBIS.Controls.Add(Me.R331P3)
        Me.pnlBIS.Controls.Add(Me.R244P1)
        Me.pnlBIS.Controls.Add(Me.R231P1)
        Me.pnlBIS.Controls.Add(Me.R231P2)
        Me.pnlBIS.Controls.Add(Me.R231P4)
        Me.pnlBIS.Controls.Add(Me.Label142)
        Me.pnlBIS.Controls.Add(Me.R231P3)
        Me.pnlBIS.Controls.Add(Me.Label121)
        Me.pnlBIS.Controls.Add(Me.R144P1)
        Me.pnlBIS.Controls.Add(Me.Label104)
        Me.pnlBIS.Controls.Add(Me.Label105)
        Me.pnlBIS.Controls.Add(Me.Label106)
        Me.pnlBIS.Controls.Add(Me.R142P1)
        Me.pnlBIS.Controls.Add(Me.R141P1)
        Me.pnlBIS.Controls.Add(Me.R143P1)
        Me.pnlBIS.Controls.Add(Me.R140P2)
        Me.pnlBIS.Controls.Add(Me.R140P3)
        Me.pnlBIS.Controls.Add(Me.R140P4)
        Me.pnlBIS.Controls.Add(Me.MRN1)
        Me.pnlBIS.Controls.Add(Me.R140P5)
        Me.pnlBIS.Controls.Add(Me.Label100)
        Me.pnlBIS.Controls.Add(Me.Label101)
        Me.pnlBIS.Controls.Add(Me.Label102)
        Me.pnlBIS.Controls.Add(Me.Label103)
        Me.pnlBIS.Controls.Add(Me.Label110)
        Me.pnlBIS.Controls.Add(Me.Label111)
        Me.pnlBIS.Controls.Add(Me.R135P1)
        Me.pnlBIS.Controls.Add(Me.R138P1)
        Me.pnlBIS.Controls.Add(Me.R134P1)
        Me.pnlBIS.Controls.Add(Me.R137P1)
        Me.pnlBIS.Controls.Add(Me.R139P1)
        Me.pnlBIS.Controls.Add(Me.R136P1)
        Me.pnlBIS.Controls.Add(Me.R137P3)
        Me.pnlBIS.Controls.Add(Me.R134P2)
        Me.pnlBIS.Controls.Add(Me.Label113)
        Me.pnlBIS.Controls.Add(Me.Label114)
        Me.pnlBIS.Controls.Add(Me.R137P2)
        Me.pnlBIS.Controls.Add(Me.Label107)
        Me.pnlBIS.Controls.Add(Me.R132P1)
        Me.pnlBIS.Controls.Add(Me.R133P1)
        Me.pnlBIS.Controls.Add(Me.R133P2)
        Me.pnlBIS.Controls.Add(Me.R133P3)
        Me.pnlBIS.Controls.Add(Me.R133P4I)
        Me.pnlBIS.Controls.Add(Me.R133P5I)
        Me.pnlBIS.Controls.Add(Me.R133P4II)
        Me.pnlBIS.Controls.Add(Me.R133P5II)
        Me.pnlBIS.Controls.Add(Me.Label198)
        Me.pnlBIS.Controls.Add(Me.Label109)
        Me.pnlBIS.Controls.Add(Me.R131P3)
        Me.pnlBIS.Controls.Add(Me.R131P1)
        Me.pnlBIS.Controls.Add(Me.R131P2)
        Me.pnlBIS.Controls.Add(Me.R131P4)
        Me.pnlBIS.Controls.Add(Me.Label108)
        Me.pnlBIS.Controls.Add(Me.Label193)
        Me.pnlBIS.Controls.Add(Me.BRAP2)
        Me.pnlBIS.Controls.Add(Me.BRAP1)
        Me.pnlBIS.Controls.Add(Me.BRAP3)
        Me.pnlBIS.Controls.Add(Me.Label195)
        Me.pnlBIS.Controls.Add(Me.Label197)
        Me.pnlBIS.Controls.Add(Me.BR1P1)
        Me.pnlBIS.Controls.Add(Me.BR1P3)
        Me.pnlBIS.Controls.Add(Me.BR1P2)
        Me.pnlBIS.Controls.Add(Me.BR3P1)
        Me.pnlBIS.Controls.Add(Me.BR3P2)
        Me.pnlBIS.Controls.Add(Me.Label194)
        Me.pnlBIS.Controls.Add(Me.Label192)
        Me.pnlBIS.Controls.Add(Me.BR8P3)
        Me.pnlBIS.Controls.Add(Me.BR8P2)
        Me.pnlBIS.Controls.Add(Me.Label190)
        Me.pnlBIS.Controls.Add(Me.BR8P1)
        Me.pnlBIS.Controls.Add(Me.Label191)
        Me.pnlBIS.Controls.Add(Me.Line3)
        Me.pnlBIS.Controls.Add(Me.Line5)
        Me.pnlBIS.Controls.Add(Me.Line13)
        Me.pnlBIS.Controls.Add(Me.Line23)
        Me.pnlBIS.Controls.Add(Me.Line71)
        Me.pnlBIS.Controls.Add(Me.Line72)
        Me.pnlBIS.Controls.Add(Me.Line73)
        Me.pnlBIS.Controls.Add(Me.BR1P4)
        Me.pnlBIS.Controls.Add(Me.Line80)
        Me.pnlBIS.Controls.Add(Me.Line81)
        Me.pnlBIS.Controls.Add(Me.Line82)
        Me.pnlBIS.Controls.Add(Me.Line83)
        Me.pnlBIS.Controls.Add(Me.Line85)
        Me.pnlBIS.Controls.Add(Me.Line43)
        Me.pnlBIS.Controls.Add(Me.Line84)
        Me.pnlBIS.Controls.Add(Me.Line19)
        Me.pnlBIS.Controls.Add(Me.Line86)
        Me.pnlBIS.Controls.Add(Me.Line87)
        Me.pnlBIS.Controls.Add(Me.Line88)
        Me.pnlBIS.Controls.Add(Me.Line89)
        Me.pnlBIS.Controls.Add(Me.Label212)
        Me.pnlBIS.Controls.Add(Me.Label211)
        Me.pnlBIS.Controls.Add(Me.Label213)
        Me.pnlBIS.Controls.Add(Me.Label89)
        Me.pnlBIS.Controls.Add(Me.Line90)
        Me.pnlBIS.Controls.Add(Me.Line95)
        Me.pnlBIS.Controls.Add(Me.Line96)
        Me.pnlBIS.Controls.Add(Me.Line97)
        Me.pnlBIS.Controls.Add(Me.Line98)
        Me.pnlBIS.Controls.Add(Me.Line99)
        Me.pnlBIS.Controls.Add(Me.Line100)
        Me.pnlBIS.Controls.Add(Me.Line101)
        Me.pnlBIS.Controls.Add(Me.Line102)
        Me.pnlBIS.Controls.Add(Me.Line103)
        Me.pnlBIS.Controls.Add(Me.Line104)
        Me.pnlBIS.Controls.Add(Me.Line105)
        Me.pnlBIS.Controls.Add(Me.Line106)
        Me.pnlBIS.Controls.Add(Me.Line108)
        Me.pnlBIS.Controls.Add(Me.Line109)
        Me.pnlBIS.Controls.Add(Me.Line110)
        Me.pnlBIS.Controls.Add(Me.Line113)
        Me.pnlBIS.Controls.Add(Me.Line114)
        Me.pnlBIS.Controls.Add(Me.Line115)
        Me.pnlBIS.Controls.Add(Me.Line116)
        Me.pnlBIS.Controls.Add(Me.Line117)
        Me.pnlBIS.Controls.Add(Me.Line118)
        Me.pnlBIS.Controls.Add(Me.Line119)
        Me.pnlBIS.Controls.Add(Me.Line120)
        Me.pnlBIS.Controls.Add(Me.Line121)
        Me.pnlBIS.Controls.Add(Me.Line122)
        Me.pnlBIS.Controls.Add(Me.Line123)
        Me.pnlBIS.Controls.Add(Me.Line124)
        Me.pnlBIS.Controls.Add(Me.Line125)
        Me.pnlBIS.Controls.Add(Me.Line129)
        Me.pnlBIS.Controls.Add(Me.Line132)
        Me.pnlBIS.Controls.Add(Me.Line133)
        Me.pnlBIS.Controls.Add(Me.Line135)
        Me.pnlBIS.Controls.Add(Me.Line136)
        Me.pnlBIS.Controls.Add(Me.Line137)
        Me.pnlBIS.Controls.Add(Me.Line138)
        Me.pnlBIS.Controls.Add(Me.Line139)
        Me.pnlBIS.Controls.Add(Me.Line140)
        Me.pnlBIS.Controls.Add(Me.Line141)
        Me.pnlBIS.Controls.Add(Me.Line142)
        Me.pnlBIS.Controls.Add(Me.Line144)
        Me.pnlBIS.Controls.Add(Me.Line145)
        Me.pnlBIS.Controls.Add(Me.Line146)
        Me.pnlBIS.Controls.Add(Me.Line147)
        Me.pnlBIS.Controls.Add(Me.Line148)
        Me.pnlBIS.Controls.Add(Me.Line149)
        Me.pnlBIS.Controls.Add(Me.Line150)
        Me.pnlBIS.Controls.Add(Me.Line152)
        Me.pnlBIS.Controls.Add(Me.Line153)
        Me.pnlBIS.Controls.Add(Me.Line154)
        Me.pnlBIS.Controls.Add(Me.Line155)
        Me.pnlBIS.Controls.Add(Me.Line143)
        Me.pnlBIS.Controls.Add(Me.Line151)
        Me.pnlBIS.Controls.Add(Me.Line156)
        Me.pnlBIS.Controls.Add(Me.Line157)
        Me.pnlBIS.Controls.Add(Me.R347P8)
        Me.pnlBIS.Controls.Add(Me.R139P2)
        Me.pnlBIS.Controls.Add(Me.R239P2)
        Me.pnlBIS.Controls.Add(Me.R339P2)
        Me.pnlBIS.Controls.Add(Me.Line91)
        Me.pnlBIS.Controls.Add(Me.Label165)
        Me.pnlBIS.Controls.Add(Me.Label199)
        Me.pnlBIS.Controls.Add(Me.Label201)
        Me.pnlBIS.Controls.Add(Me.Label202)
        Me.pnlBIS.Controls.Add(Me.Label203)
        Me.pnlBIS.Controls.Add(Me.Label204)
        Me.pnlBIS.Controls.Add(Me.cmdPasteN2)
        Me.pnlBIS.Controls.Add(Me.cmdCopyN2)
        Me.pnlBIS.Controls.Add(Me.cmdCopyN3)
        Me.pnlBIS.Controls.Add(Me.cmdPasteN3)
        Me.pnlBIS.Controls.Add(Me.cmdDelN1)
        Me.pnlBIS.Controls.Add(Me.Label207)
        Me.pnlBIS.Controls.Add(Me.Label208)
        Me.pnlBIS.Controls.Add(Me.Label209)
        Me.pnlBIS.Controls.Add(Me.Label120)
        Me.pnlBIS.Controls.Add(Me.R345P1)
        Me.pnlBIS.Controls.Add(Me.Label125)
        Me.pnlBIS.Controls.Add(Me.R245P1)
        Me.pnlBIS.Controls.Add(Me.Label119)
        Me.pnlBIS.Controls.Add(Me.R145P1)
        Me.pnlBIS.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.pnlBIS.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.pnlBIS.Location = New System.Drawing.Point(2, 1)
        Me.pnlBIS.Name = "pnlBIS"
        Me.pnlBIS.Size = New System.Drawing.Size(764, 1300)
        Me.pnlBIS.TabIndex = 1
        Me.Line111.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line111.Horizontalna = True
        Me.Line111.Location = New System.Drawing.Point(0, 831)
        Me.Line111.Name = "Line111"
        Me.Line111.Sirina = 1
        Me.Line111.Size = New System.Drawing.Size(762, 1)
        Me.Line111.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line111.TabIndex = 2
        Me.Line111.TabStop = False
        Me.Line111.Text = "Line1"
        Me.Line33.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line33.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line33.Horizontalna = True
        Me.Line33.Location = New System.Drawing.Point(483, 798)
        Me.Line33.Name = "Line33"
        Me.Line33.Sirina = 1
        Me.Line33.Size = New System.Drawing.Size(279, 1)
        Me.Line33.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line33.TabIndex = 666
        Me.Line33.TabStop = False
        Me.Line33.Text = "Line1"
        Me.Line20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line20.ForeColor = System.Drawing.Color.CadetBlue
        Me.Line20.Horizontalna = True
        Me.Line20.Location = New System.Drawing.Point(482, 533)
        Me.Line20.Name = "Line20"
        Me.Line20.Sirina = 1
        Me.Line20.Size = New System.Drawing.Size(282, 1)
        Me.Line20.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line20.TabIndex = 294
        Me.Line20.TabStop = False
        Me.Line20.Text = "Line1"
        Me.R146P1.AcceptsEnter = False
        Me.R146P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R146P1.Blokirano = False
        Me.R146P1.BojaBlokirano = System.Drawing.Color.White
        Me.R146P1.BojaGreska = System.Drawing.Color.Red
        Me.R146P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R146P1.BrojDecimala = 2
        Me.R146P1.FocusColor = System.Drawing.Color.Khaki
        Me.R146P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R146P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R146P1.Greska = False
        Me.R146P1.Location = New System.Drawing.Point(484, 358)
        Me.R146P1.MaxLength = 15
        Me.R146P1.Name = "R146P1"
        Me.R146P1.NumberOnly = True
        Me.R146P1.SelectOnEnter = True
        Me.R146P1.Size = New System.Drawing.Size(278, 18)
        Me.R146P1.TabIndex = 46
        Me.R146P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R146P1.TotalnoBlokirano = False
        Me.R146P1.UseFocusColor = True
        Me.R340P1.AcceptsEnter = False
        Me.R340P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R340P1.Blokirano = False
        Me.R340P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R340P1.BojaGreska = System.Drawing.Color.Red
        Me.R340P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R340P1.BrojDecimala = 0
        Me.R340P1.FocusColor = System.Drawing.Color.Khaki
        Me.R340P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R340P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R340P1.Greska = False
        Me.R340P1.Location = New System.Drawing.Point(510, 759)
        Me.R340P1.MaxLength = 5
        Me.R340P1.Name = "R340P1"
        Me.R340P1.NumberOnly = False
        Me.R340P1.SelectOnEnter = True
        Me.R340P1.Size = New System.Drawing.Size(48, 18)
        Me.R340P1.TabIndex = 104
        Me.R340P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R340P1.TotalnoBlokirano = False
        Me.R340P1.UseFocusColor = True
        Me.R240P1.AcceptsEnter = False
        Me.R240P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R240P1.Blokirano = False
        Me.R240P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R240P1.BojaGreska = System.Drawing.Color.Red
        Me.R240P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R240P1.BrojDecimala = 0
        Me.R240P1.FocusColor = System.Drawing.Color.Khaki
        Me.R240P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R240P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R240P1.Greska = False
        Me.R240P1.Location = New System.Drawing.Point(510, 495)
        Me.R240P1.MaxLength = 5
        Me.R240P1.Name = "R240P1"
        Me.R240P1.NumberOnly = False
        Me.R240P1.SelectOnEnter = True
        Me.R240P1.Size = New System.Drawing.Size(48, 18)
        Me.R240P1.TabIndex = 70
        Me.R240P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R240P1.TotalnoBlokirano = False
        Me.R240P1.UseFocusColor = True
        Me.R140P1.AcceptsEnter = False
        Me.R140P1.BackColor = System.Drawing.Color.PowderBlue
        Me.R140P1.Blokirano = False
        Me.R140P1.BojaBlokirano = System.Drawing.Color.PaleTurquoise
        Me.R140P1.BojaGreska = System.Drawing.Color.Red
        Me.R140P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R140P1.BrojDecimala = 0
        Me.R140P1.FocusColor = System.Drawing.Color.Khaki
        Me.R140P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R140P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R140P1.Greska = False
        Me.R140P1.Location = New System.Drawing.Point(510, 235)
        Me.R140P1.MaxLength = 5
        Me.R140P1.Name = "R140P1"
        Me.R140P1.NumberOnly = False
        Me.R140P1.SelectOnEnter = True
        Me.R140P1.Size = New System.Drawing.Size(48, 18)
        Me.R140P1.TabIndex = 36
        Me.R140P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R140P1.TotalnoBlokirano = False
        Me.R140P1.UseFocusColor = True
        Me.cmdInsertN3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdInsertN3.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdInsertN3.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdInsertN3.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdInsertN3.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdInsertN3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdInsertN3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdInsertN3.Curvature = 4
        Me.cmdInsertN3.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdInsertN3.DropDownMenu = Nothing
        Me.cmdInsertN3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdInsertN3.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdInsertN3.Icon = CType(resources.GetObject("cmdInsertN3.Icon"), System.Drawing.Icon)
        Me.cmdInsertN3.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdInsertN3.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdInsertN3.Location = New System.Drawing.Point(30, 682)
        Me.cmdInsertN3.Name = "cmdInsertN3"
        Me.cmdInsertN3.Size = New System.Drawing.Size(24, 24)
        Me.cmdInsertN3.TabIndex = 665
        Me.cmdInsertN3.TabStop = False
        Me.cmdInsertN3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tTipJCI.SetToolTip(Me.cmdInsertN3, "Insertuj namenovanje na datu poziciju.")
        Me.cmdDelN3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdDelN3.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdDelN3.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdDelN3.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdDelN3.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdDelN3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdDelN3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDelN3.Curvature = 4
        Me.cmdDelN3.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdDelN3.DropDownMenu = Nothing
        Me.cmdDelN3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdDelN3.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdDelN3.Icon = CType(resources.GetObject("cmdDelN3.Icon"), System.Drawing.Icon)
        Me.cmdDelN3.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdDelN3.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdDelN3.Location = New System.Drawing.Point(30, 708)
        Me.cmdDelN3.Name = "cmdDelN3"
        Me.cmdDelN3.Size = New System.Drawing.Size(24, 24)
        Me.cmdDelN3.TabIndex = 664
        Me.cmdDelN3.TabStop = False
        Me.cmdDelN3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tTipJCI.SetToolTip(Me.cmdDelN3, "Obriši naimenovanje sa date pozicije.")
        Me.cmdInsertN2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdInsertN2.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdInsertN2.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdInsertN2.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdInsertN2.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdInsertN2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdInsertN2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdInsertN2.Curvature = 4
        Me.cmdInsertN2.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdInsertN2.DropDownMenu = Nothing
        Me.cmdInsertN2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdInsertN2.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdInsertN2.Icon = CType(resources.GetObject("cmdInsertN2.Icon"), System.Drawing.Icon)
        Me.cmdInsertN2.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdInsertN2.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdInsertN2.Location = New System.Drawing.Point(30, 420)
        Me.cmdInsertN2.Name = "cmdInsertN2"
        Me.cmdInsertN2.Size = New System.Drawing.Size(24, 24)
        Me.cmdInsertN2.TabIndex = 663
        Me.cmdInsertN2.TabStop = False
        Me.cmdInsertN2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tTipJCI.SetToolTip(Me.cmdInsertN2, "Insertuj namenovanje na datu poziciju.")
        Me.cmdDelN2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdDelN2.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdDelN2.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdDelN2.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdDelN2.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdDelN2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdDelN2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDelN2.Curvature = 4
        Me.cmdDelN2.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdDelN2.DropDownMenu = Nothing
        Me.cmdDelN2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdDelN2.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdDelN2.Icon = CType(resources.GetObject("cmdDelN2.Icon"), System.Drawing.Icon)
        Me.cmdDelN2.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdDelN2.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdDelN2.Location = New System.Drawing.Point(30, 446)
        Me.cmdDelN2.Name = "cmdDelN2"
        Me.cmdDelN2.Size = New System.Drawing.Size(24, 24)
        Me.cmdDelN2.TabIndex = 662
        Me.cmdDelN2.TabStop = False
        Me.cmdDelN2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tTipJCI.SetToolTip(Me.cmdDelN2, "Obriši naimenovanje sa date pozicije.")
        Me.cmdInsertN1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdInsertN1.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdInsertN1.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdInsertN1.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdInsertN1.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdInsertN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdInsertN1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdInsertN1.Curvature = 4
        Me.cmdInsertN1.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdInsertN1.DropDownMenu = Nothing
        Me.cmdInsertN1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdInsertN1.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdInsertN1.Icon = CType(resources.GetObject("cmdInsertN1.Icon"), System.Drawing.Icon)
        Me.cmdInsertN1.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdInsertN1.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdInsertN1.Location = New System.Drawing.Point(30, 158)
        Me.cmdInsertN1.Name = "cmdInsertN1"
        Me.cmdInsertN1.Size = New System.Drawing.Size(24, 24)
        Me.cmdInsertN1.TabIndex = 661
        Me.cmdInsertN1.TabStop = False
        Me.cmdInsertN1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tTipJCI.SetToolTip(Me.cmdInsertN1, "Insertuj namenovanje na datu poziciju.")
        Me.cmdPasteN1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdPasteN1.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdPasteN1.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdPasteN1.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdPasteN1.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdPasteN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdPasteN1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPasteN1.Curvature = 4
        Me.cmdPasteN1.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdPasteN1.DropDownMenu = Nothing
        Me.cmdPasteN1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdPasteN1.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdPasteN1.Icon = CType(resources.GetObject("cmdPasteN1.Icon"), System.Drawing.Icon)
        Me.cmdPasteN1.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdPasteN1.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPasteN1.Location = New System.Drawing.Point(30, 238)
        Me.cmdPasteN1.Name = "cmdPasteN1"
        Me.cmdPasteN1.Size = New System.Drawing.Size(24, 24)
        Me.cmdPasteN1.TabIndex = 661
        Me.cmdPasteN1.TabStop = False
        Me.cmdPasteN1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tTipJCI.SetToolTip(Me.cmdPasteN1, "Prenesi iskopirane podake u naimenovanje.")
        Me.cmdCopyN1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdCopyN1.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdCopyN1.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdCopyN1.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdCopyN1.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdCopyN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdCopyN1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdCopyN1.Curvature = 4
        Me.cmdCopyN1.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdCopyN1.DropDownMenu = Nothing
        Me.cmdCopyN1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdCopyN1.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdCopyN1.Icon = CType(resources.GetObject("cmdCopyN1.Icon"), System.Drawing.Icon)
        Me.cmdCopyN1.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdCopyN1.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdCopyN1.Location = New System.Drawing.Point(2, 238)
        Me.cmdCopyN1.Name = "cmdCopyN1"
    End Sub

End Class
