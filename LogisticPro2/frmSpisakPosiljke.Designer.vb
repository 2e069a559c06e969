<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpisakPosiljke
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSpisakPosiljke))
        Me.tlbDeklaracija = New Logistic.Controls.ToolBarEx
        Me.cmdSnimi = New Logistic.Controls.ToolbarButtonEx
        Me.cmdStampaj = New Logistic.Controls.ToolbarButtonEx
        Me.ToolbarButtonEx1 = New Logistic.Controls.ToolbarButtonEx
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.lblDuzinaTeksta = New Logistic.Controls.LabelEx
        Me.lblStatusSnimanja = New Logistic.Controls.LabelEx
        Me.cmdPrethodni = New Logistic.Controls.ButtonEx
        Me.cmdSledeci = New Logistic.Controls.ButtonEx
        Me.txtBrojBIS = New Logistic.Controls.TextBoxEx
        Me.cmdDodaj = New Logistic.Controls.ButtonEx
        Me.cmdOduzmi = New Logistic.Controls.ButtonEx
        Me.cmdPoslednji = New Logistic.Controls.ButtonEx
        Me.cmdPrvi = New Logistic.Controls.ButtonEx
        Me.lblStatusnaPoruka = New Logistic.Controls.LabelEx
        Me.lblOznakaRubrike = New Logistic.Controls.LabelEx
        Me.pnlOsnova = New System.Windows.Forms.Panel
        Me.pnlSP = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.Line7 = New Logistic.Controls.Line
        Me.Line1 = New Logistic.Controls.Line
        Me.Line2 = New Logistic.Controls.Line
        Me.Line3 = New Logistic.Controls.Line
        Me.R1P1 = New Logistic.Controls.TextBoxEx
        Me.R1P2 = New Logistic.Controls.TextBoxEx
        Me.R1P3 = New Logistic.Controls.TextBoxEx
        Me.R1P4 = New Logistic.Controls.TextBoxEx
        Me.R1P5 = New Logistic.Controls.TextBoxEx
        Me.R1P6 = New Logistic.Controls.TextBoxEx
        Me.R1P7 = New Logistic.Controls.TextBoxEx
        Me.Line4 = New Logistic.Controls.Line
        Me.Line5 = New Logistic.Controls.Line
        Me.Line6 = New Logistic.Controls.Line
        Me.Line8 = New Logistic.Controls.Line
        Me.Line9 = New Logistic.Controls.Line
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.R7P1 = New Logistic.Controls.TextBoxEx
        Me.R7P2 = New Logistic.Controls.TextBoxEx
        Me.R2P1 = New Logistic.Controls.TextBoxEx
        Me.R3P1 = New Logistic.Controls.TextBoxEx
        Me.R4P1 = New Logistic.Controls.TextBoxEx
        Me.R5P1 = New Logistic.Controls.TextBoxEx
        Me.R6P1 = New Logistic.Controls.TextBoxEx
        Me.R7P3 = New Logistic.Controls.TextBoxEx
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tlbDeklaracija.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlOsnova.SuspendLayout()
        Me.pnlSP.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlbDeklaracija
        '
        Me.tlbDeklaracija.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbDeklaracija.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.tlbDeklaracija.BackgroundImage = CType(resources.GetObject("tlbDeklaracija.BackgroundImage"), System.Drawing.Image)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdSnimi)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdStampaj)
        Me.tlbDeklaracija.Buttons.Add(Me.ToolbarButtonEx1)
        Me.tlbDeklaracija.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbDeklaracija.Controls.Add(Me.cmdSnimi)
        Me.tlbDeklaracija.Controls.Add(Me.cmdStampaj)
        Me.tlbDeklaracija.Controls.Add(Me.ToolbarButtonEx1)
        Me.tlbDeklaracija.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbDeklaracija.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tlbDeklaracija.Image = CType(resources.GetObject("tlbDeklaracija.Image"), System.Drawing.Image)
        Me.tlbDeklaracija.LineColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbDeklaracija.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbDeklaracija.Location = New System.Drawing.Point(0, 0)
        Me.tlbDeklaracija.Name = "tlbDeklaracija"
        Me.tlbDeklaracija.Size = New System.Drawing.Size(784, 58)
        Me.tlbDeklaracija.TabIndex = 9
        '
        'cmdSnimi
        '
        Me.cmdSnimi.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdSnimi.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdSnimi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdSnimi.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdSnimi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSnimi.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdSnimi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdSnimi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdSnimi.ForeColor2 = System.Drawing.Color.White
        Me.cmdSnimi.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdSnimi.Icon = CType(resources.GetObject("cmdSnimi.Icon"), System.Drawing.Icon)
        Me.cmdSnimi.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdSnimi.Image = CType(resources.GetObject("cmdSnimi.Image"), System.Drawing.Image)
        Me.cmdSnimi.Location = New System.Drawing.Point(0, 0)
        Me.cmdSnimi.Name = "cmdSnimi"
        Me.cmdSnimi.Pushed = False
        Me.cmdSnimi.Size = New System.Drawing.Size(52, 56)
        Me.cmdSnimi.Style = Logistic.Controls.ButtonStyle.Standard
        Me.cmdSnimi.TabIndex = 0
        Me.cmdSnimi.TabStop = False
        Me.cmdSnimi.Text = "Snimi"
        Me.ToolTip1.SetToolTip(Me.cmdSnimi, "Snimi dokument.")
        '
        'cmdStampaj
        '
        Me.cmdStampaj.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdStampaj.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdStampaj.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdStampaj.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdStampaj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdStampaj.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdStampaj.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdStampaj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdStampaj.ForeColor2 = System.Drawing.Color.White
        Me.cmdStampaj.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdStampaj.Icon = CType(resources.GetObject("cmdStampaj.Icon"), System.Drawing.Icon)
        Me.cmdStampaj.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdStampaj.Image = CType(resources.GetObject("cmdStampaj.Image"), System.Drawing.Image)
        Me.cmdStampaj.Location = New System.Drawing.Point(52, 0)
        Me.cmdStampaj.Name = "cmdStampaj"
        Me.cmdStampaj.Pushed = False
        Me.cmdStampaj.Size = New System.Drawing.Size(52, 56)
        Me.cmdStampaj.Style = Logistic.Controls.ButtonStyle.Standard
        Me.cmdStampaj.TabIndex = 1
        Me.cmdStampaj.TabStop = False
        Me.cmdStampaj.Text = "Štampaj"
        Me.ToolTip1.SetToolTip(Me.cmdStampaj, "Štampaj dokument.")
        '
        'ToolbarButtonEx1
        '
        Me.ToolbarButtonEx1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.ToolbarButtonEx1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ToolbarButtonEx1.BorderColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx1.ClickColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ToolbarButtonEx1.DefaulSize = New System.Drawing.Size(32, 32)
        Me.ToolbarButtonEx1.ForeColor2 = System.Drawing.Color.Empty
        Me.ToolbarButtonEx1.HoverColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx1.Icon = Nothing
        Me.ToolbarButtonEx1.IconSize = New System.Drawing.Size(32, 32)
        Me.ToolbarButtonEx1.Image = Nothing
        Me.ToolbarButtonEx1.Location = New System.Drawing.Point(104, 0)
        Me.ToolbarButtonEx1.Name = "ToolbarButtonEx1"
        Me.ToolbarButtonEx1.Pushed = False
        Me.ToolbarButtonEx1.Size = New System.Drawing.Size(4, 56)
        Me.ToolbarButtonEx1.Style = Logistic.Controls.ButtonStyle.Divider
        Me.ToolbarButtonEx1.TabIndex = 2
        Me.ToolbarButtonEx1.TabStop = False
        Me.ToolbarButtonEx1.Text = "ToolbarButtonEx1"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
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
        Me.Panel7.TabIndex = 14
        '
        'lblDuzinaTeksta
        '
        Me.lblDuzinaTeksta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDuzinaTeksta.BorderColor = System.Drawing.Color.DarkGray
        Me.lblDuzinaTeksta.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblDuzinaTeksta.Location = New System.Drawing.Point(502, 2)
        Me.lblDuzinaTeksta.Name = "lblDuzinaTeksta"
        Me.lblDuzinaTeksta.Size = New System.Drawing.Size(44, 21)
        Me.lblDuzinaTeksta.TabIndex = 535
        Me.lblDuzinaTeksta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.cmdPrethodni.Location = New System.Drawing.Point(574, 2)
        Me.cmdPrethodni.Name = "cmdPrethodni"
        Me.cmdPrethodni.Size = New System.Drawing.Size(24, 20)
        Me.cmdPrethodni.Style = Logistic.Controls.ButtonStyle.Standard
        Me.cmdPrethodni.TabIndex = 5
        Me.cmdPrethodni.TabStop = False
        Me.cmdPrethodni.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.cmdPrethodni, "Prethodni obrazac.")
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
        Me.cmdSledeci.Location = New System.Drawing.Point(678, 2)
        Me.cmdSledeci.Name = "cmdSledeci"
        Me.cmdSledeci.Size = New System.Drawing.Size(24, 20)
        Me.cmdSledeci.Style = Logistic.Controls.ButtonStyle.Standard
        Me.cmdSledeci.TabIndex = 4
        Me.cmdSledeci.TabStop = False
        Me.cmdSledeci.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.cmdSledeci, "Sledeći obrazac.")
        '
        'txtBrojBIS
        '
        Me.txtBrojBIS.AcceptsEnter = False
        Me.txtBrojBIS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBrojBIS.AutoSize = False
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
        Me.txtBrojBIS.Location = New System.Drawing.Point(602, 4)
        Me.txtBrojBIS.MaxLength = 15
        Me.txtBrojBIS.Name = "txtBrojBIS"
        Me.txtBrojBIS.NumberOnly = False
        Me.txtBrojBIS.SelectOnEnter = True
        Me.txtBrojBIS.Size = New System.Drawing.Size(74, 18)
        Me.txtBrojBIS.TabIndex = 534
        Me.txtBrojBIS.TabStop = False
        Me.txtBrojBIS.Text = ""
        Me.txtBrojBIS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.cmdDodaj.Location = New System.Drawing.Point(730, 2)
        Me.cmdDodaj.Name = "cmdDodaj"
        Me.cmdDodaj.Size = New System.Drawing.Size(24, 20)
        Me.cmdDodaj.Style = Logistic.Controls.ButtonStyle.Standard
        Me.cmdDodaj.TabIndex = 4
        Me.cmdDodaj.TabStop = False
        Me.cmdDodaj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.cmdDodaj, "Dodaj obrazac.")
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
        Me.cmdOduzmi.Location = New System.Drawing.Point(756, 2)
        Me.cmdOduzmi.Name = "cmdOduzmi"
        Me.cmdOduzmi.Size = New System.Drawing.Size(24, 20)
        Me.cmdOduzmi.Style = Logistic.Controls.ButtonStyle.Standard
        Me.cmdOduzmi.TabIndex = 4
        Me.cmdOduzmi.TabStop = False
        Me.cmdOduzmi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.cmdOduzmi, "Obriši obrazac.")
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
        Me.cmdPoslednji.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdPoslednji.DropDownMenu = Nothing
        Me.cmdPoslednji.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPoslednji.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdPoslednji.ForeColorOvr = System.Drawing.SystemColors.ControlText
        Me.cmdPoslednji.Icon = CType(resources.GetObject("cmdPoslednji.Icon"), System.Drawing.Icon)
        Me.cmdPoslednji.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdPoslednji.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPoslednji.Location = New System.Drawing.Point(704, 2)
        Me.cmdPoslednji.Name = "cmdPoslednji"
        Me.cmdPoslednji.Size = New System.Drawing.Size(24, 20)
        Me.cmdPoslednji.Style = Logistic.Controls.ButtonStyle.Standard
        Me.cmdPoslednji.TabIndex = 4
        Me.cmdPoslednji.TabStop = False
        Me.cmdPoslednji.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.cmdPoslednji, "Poslednji obrazac.")
        '
        'cmdPrvi
        '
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
        Me.cmdPrvi.Location = New System.Drawing.Point(548, 2)
        Me.cmdPrvi.Name = "cmdPrvi"
        Me.cmdPrvi.Size = New System.Drawing.Size(24, 20)
        Me.cmdPrvi.Style = Logistic.Controls.ButtonStyle.Standard
        Me.cmdPrvi.TabIndex = 5
        Me.cmdPrvi.TabStop = False
        Me.cmdPrvi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.cmdPrvi, "Prvi obrazac.")
        '
        'lblStatusnaPoruka
        '
        Me.lblStatusnaPoruka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatusnaPoruka.BorderColor = System.Drawing.Color.DarkGray
        Me.lblStatusnaPoruka.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatusnaPoruka.Location = New System.Drawing.Point(28, 2)
        Me.lblStatusnaPoruka.Name = "lblStatusnaPoruka"
        Me.lblStatusnaPoruka.Size = New System.Drawing.Size(412, 21)
        Me.lblStatusnaPoruka.TabIndex = 6
        Me.lblStatusnaPoruka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOznakaRubrike
        '
        Me.lblOznakaRubrike.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOznakaRubrike.BorderColor = System.Drawing.Color.DarkGray
        Me.lblOznakaRubrike.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblOznakaRubrike.Location = New System.Drawing.Point(442, 2)
        Me.lblOznakaRubrike.Name = "lblOznakaRubrike"
        Me.lblOznakaRubrike.Size = New System.Drawing.Size(58, 21)
        Me.lblOznakaRubrike.TabIndex = 535
        Me.lblOznakaRubrike.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlOsnova
        '
        Me.pnlOsnova.AutoScroll = True
        Me.pnlOsnova.AutoScrollMargin = New System.Drawing.Size(0, 4)
        Me.pnlOsnova.Controls.Add(Me.pnlSP)
        Me.pnlOsnova.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOsnova.Location = New System.Drawing.Point(0, 58)
        Me.pnlOsnova.Name = "pnlOsnova"
        Me.pnlOsnova.Size = New System.Drawing.Size(784, 476)
        Me.pnlOsnova.TabIndex = 15
        '
        'pnlSP
        '
        Me.pnlSP.BackColor = System.Drawing.Color.White
        Me.pnlSP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSP.Controls.Add(Me.Label19)
        Me.pnlSP.Controls.Add(Me.Line7)
        Me.pnlSP.Controls.Add(Me.Line1)
        Me.pnlSP.Controls.Add(Me.Line2)
        Me.pnlSP.Controls.Add(Me.Line3)
        Me.pnlSP.Controls.Add(Me.R1P1)
        Me.pnlSP.Controls.Add(Me.R1P2)
        Me.pnlSP.Controls.Add(Me.R1P3)
        Me.pnlSP.Controls.Add(Me.R1P4)
        Me.pnlSP.Controls.Add(Me.R1P5)
        Me.pnlSP.Controls.Add(Me.R1P6)
        Me.pnlSP.Controls.Add(Me.R1P7)
        Me.pnlSP.Controls.Add(Me.Line4)
        Me.pnlSP.Controls.Add(Me.Line5)
        Me.pnlSP.Controls.Add(Me.Line6)
        Me.pnlSP.Controls.Add(Me.Line8)
        Me.pnlSP.Controls.Add(Me.Line9)
        Me.pnlSP.Controls.Add(Me.Label14)
        Me.pnlSP.Controls.Add(Me.Label1)
        Me.pnlSP.Controls.Add(Me.Label2)
        Me.pnlSP.Controls.Add(Me.Label3)
        Me.pnlSP.Controls.Add(Me.Label4)
        Me.pnlSP.Controls.Add(Me.Label5)
        Me.pnlSP.Controls.Add(Me.R7P1)
        Me.pnlSP.Controls.Add(Me.R7P2)
        Me.pnlSP.Controls.Add(Me.R2P1)
        Me.pnlSP.Controls.Add(Me.R3P1)
        Me.pnlSP.Controls.Add(Me.R4P1)
        Me.pnlSP.Controls.Add(Me.R5P1)
        Me.pnlSP.Controls.Add(Me.R6P1)
        Me.pnlSP.Controls.Add(Me.R7P3)
        Me.pnlSP.Location = New System.Drawing.Point(2, 2)
        Me.pnlSP.Name = "pnlSP"
        Me.pnlSP.Size = New System.Drawing.Size(764, 1300)
        Me.pnlSP.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(42, 62)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(302, 18)
        Me.Label19.TabIndex = 230
        Me.Label19.Text = "SPISAK POŠILJKE"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line7
        '
        Me.Line7.ForeColor = System.Drawing.Color.DimGray
        Me.Line7.Horizontalna = False
        Me.Line7.Location = New System.Drawing.Point(400, 0)
        Me.Line7.Name = "Line7"
        Me.Line7.Sirina = 1
        Me.Line7.Size = New System.Drawing.Size(1, 164)
        Me.Line7.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line7.TabIndex = 228
        Me.Line7.TabStop = False
        Me.Line7.Text = "Line1"
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.DimGray
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(400, 48)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(362, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line1.TabIndex = 4
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Line2
        '
        Me.Line2.ForeColor = System.Drawing.Color.DimGray
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 164)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(762, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 4
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Line3
        '
        Me.Line3.ForeColor = System.Drawing.Color.DimGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 202)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(762, 1)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 4
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'R1P1
        '
        Me.R1P1.AcceptsEnter = False
        Me.R1P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P1.AutoSize = False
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
        Me.R1P1.Location = New System.Drawing.Point(402, 4)
        Me.R1P1.MaxLength = 120
        Me.R1P1.Name = "R1P1"
        Me.R1P1.NumberOnly = False
        Me.R1P1.SelectOnEnter = True
        Me.R1P1.Size = New System.Drawing.Size(358, 20)
        Me.R1P1.TabIndex = 1
        Me.R1P1.Text = ""
        Me.R1P1.TotalnoBlokirano = False
        Me.R1P1.UseFocusColor = True
        '
        'R1P2
        '
        Me.R1P2.AcceptsEnter = False
        Me.R1P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P2.AutoSize = False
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
        Me.R1P2.Location = New System.Drawing.Point(402, 26)
        Me.R1P2.MaxLength = 120
        Me.R1P2.Name = "R1P2"
        Me.R1P2.NumberOnly = False
        Me.R1P2.SelectOnEnter = True
        Me.R1P2.Size = New System.Drawing.Size(358, 20)
        Me.R1P2.TabIndex = 2
        Me.R1P2.Text = ""
        Me.R1P2.TotalnoBlokirano = False
        Me.R1P2.UseFocusColor = True
        '
        'R1P3
        '
        Me.R1P3.AcceptsEnter = False
        Me.R1P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P3.AutoSize = False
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
        Me.R1P3.Location = New System.Drawing.Point(402, 52)
        Me.R1P3.MaxLength = 120
        Me.R1P3.Name = "R1P3"
        Me.R1P3.NumberOnly = False
        Me.R1P3.SelectOnEnter = True
        Me.R1P3.Size = New System.Drawing.Size(358, 20)
        Me.R1P3.TabIndex = 3
        Me.R1P3.Text = ""
        Me.R1P3.TotalnoBlokirano = False
        Me.R1P3.UseFocusColor = True
        '
        'R1P4
        '
        Me.R1P4.AcceptsEnter = False
        Me.R1P4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P4.AutoSize = False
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
        Me.R1P4.Location = New System.Drawing.Point(402, 74)
        Me.R1P4.MaxLength = 120
        Me.R1P4.Name = "R1P4"
        Me.R1P4.NumberOnly = False
        Me.R1P4.SelectOnEnter = True
        Me.R1P4.Size = New System.Drawing.Size(358, 20)
        Me.R1P4.TabIndex = 4
        Me.R1P4.Text = ""
        Me.R1P4.TotalnoBlokirano = False
        Me.R1P4.UseFocusColor = True
        '
        'R1P5
        '
        Me.R1P5.AcceptsEnter = False
        Me.R1P5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P5.AutoSize = False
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
        Me.R1P5.Location = New System.Drawing.Point(402, 96)
        Me.R1P5.MaxLength = 120
        Me.R1P5.Name = "R1P5"
        Me.R1P5.NumberOnly = False
        Me.R1P5.SelectOnEnter = True
        Me.R1P5.Size = New System.Drawing.Size(358, 20)
        Me.R1P5.TabIndex = 5
        Me.R1P5.Text = ""
        Me.R1P5.TotalnoBlokirano = False
        Me.R1P5.UseFocusColor = True
        '
        'R1P6
        '
        Me.R1P6.AcceptsEnter = False
        Me.R1P6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P6.AutoSize = False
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
        Me.R1P6.Location = New System.Drawing.Point(402, 118)
        Me.R1P6.MaxLength = 120
        Me.R1P6.Name = "R1P6"
        Me.R1P6.NumberOnly = False
        Me.R1P6.SelectOnEnter = True
        Me.R1P6.Size = New System.Drawing.Size(358, 20)
        Me.R1P6.TabIndex = 6
        Me.R1P6.Text = ""
        Me.R1P6.TotalnoBlokirano = False
        Me.R1P6.UseFocusColor = True
        '
        'R1P7
        '
        Me.R1P7.AcceptsEnter = False
        Me.R1P7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R1P7.AutoSize = False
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
        Me.R1P7.Location = New System.Drawing.Point(402, 140)
        Me.R1P7.MaxLength = 120
        Me.R1P7.Name = "R1P7"
        Me.R1P7.NumberOnly = False
        Me.R1P7.SelectOnEnter = True
        Me.R1P7.Size = New System.Drawing.Size(358, 20)
        Me.R1P7.TabIndex = 7
        Me.R1P7.Text = ""
        Me.R1P7.TotalnoBlokirano = False
        Me.R1P7.UseFocusColor = True
        '
        'Line4
        '
        Me.Line4.ForeColor = System.Drawing.Color.DimGray
        Me.Line4.Horizontalna = False
        Me.Line4.Location = New System.Drawing.Point(40, 164)
        Me.Line4.Name = "Line4"
        Me.Line4.Sirina = 1
        Me.Line4.Size = New System.Drawing.Size(1, 1034)
        Me.Line4.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line4.TabIndex = 228
        Me.Line4.TabStop = False
        Me.Line4.Text = "Line1"
        '
        'Line5
        '
        Me.Line5.ForeColor = System.Drawing.Color.DimGray
        Me.Line5.Horizontalna = False
        Me.Line5.Location = New System.Drawing.Point(380, 164)
        Me.Line5.Name = "Line5"
        Me.Line5.Sirina = 1
        Me.Line5.Size = New System.Drawing.Size(1, 1034)
        Me.Line5.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line5.TabIndex = 228
        Me.Line5.TabStop = False
        Me.Line5.Text = "Line1"
        '
        'Line6
        '
        Me.Line6.ForeColor = System.Drawing.Color.DimGray
        Me.Line6.Horizontalna = False
        Me.Line6.Location = New System.Drawing.Point(488, 164)
        Me.Line6.Name = "Line6"
        Me.Line6.Sirina = 1
        Me.Line6.Size = New System.Drawing.Size(1, 1034)
        Me.Line6.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line6.TabIndex = 228
        Me.Line6.TabStop = False
        Me.Line6.Text = "Line1"
        '
        'Line8
        '
        Me.Line8.ForeColor = System.Drawing.Color.DimGray
        Me.Line8.Horizontalna = False
        Me.Line8.Location = New System.Drawing.Point(600, 164)
        Me.Line8.Name = "Line8"
        Me.Line8.Sirina = 1
        Me.Line8.Size = New System.Drawing.Size(1, 1034)
        Me.Line8.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line8.TabIndex = 228
        Me.Line8.TabStop = False
        Me.Line8.Text = "Line1"
        '
        'Line9
        '
        Me.Line9.ForeColor = System.Drawing.Color.DimGray
        Me.Line9.Horizontalna = True
        Me.Line9.Location = New System.Drawing.Point(0, 1198)
        Me.Line9.Name = "Line9"
        Me.Line9.Sirina = 1
        Me.Line9.Size = New System.Drawing.Size(762, 1)
        Me.Line9.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line9.TabIndex = 4
        Me.Line9.TabStop = False
        Me.Line9.Text = "Line1"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(0, 168)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 28)
        Me.Label14.TabIndex = 232
        Me.Label14.Text = "Redni broj"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(84, 168)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(254, 28)
        Me.Label1.TabIndex = 232
        Me.Label1.Text = "Oznake, brojevi, količina i vrsta pakovanja;  Opis robe i primalac"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(384, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 28)
        Me.Label2.TabIndex = 232
        Me.Label2.Text = "Zemlja otpreme/ izvoza"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(490, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 28)
        Me.Label3.TabIndex = 232
        Me.Label3.Text = "Bruto masa u kg."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(602, 168)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(156, 28)
        Me.Label4.TabIndex = 232
        Me.Label4.Text = "Rezervisano za službenu upotrebu"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(546, 1204)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(156, 18)
        Me.Label5.TabIndex = 232
        Me.Label5.Text = "Potpis podnosioca"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R7P1
        '
        Me.R7P1.AcceptsEnter = False
        Me.R7P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R7P1.AutoSize = False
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
        Me.R7P1.Location = New System.Drawing.Point(548, 1222)
        Me.R7P1.MaxLength = 80
        Me.R7P1.Name = "R7P1"
        Me.R7P1.NumberOnly = False
        Me.R7P1.SelectOnEnter = True
        Me.R7P1.Size = New System.Drawing.Size(212, 20)
        Me.R7P1.TabIndex = 13
        Me.R7P1.Text = ""
        Me.R7P1.TotalnoBlokirano = False
        Me.R7P1.UseFocusColor = True
        '
        'R7P2
        '
        Me.R7P2.AcceptsEnter = False
        Me.R7P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R7P2.AutoSize = False
        Me.R7P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R7P2.Blokirano = False
        Me.R7P2.BojaBlokirano = System.Drawing.Color.White
        Me.R7P2.BojaGreska = System.Drawing.Color.Red
        Me.R7P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R7P2.BrojDecimala = 0
        Me.R7P2.FocusColor = System.Drawing.Color.Khaki
        Me.R7P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R7P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R7P2.Greska = False
        Me.R7P2.Location = New System.Drawing.Point(548, 1244)
        Me.R7P2.MaxLength = 80
        Me.R7P2.Name = "R7P2"
        Me.R7P2.NumberOnly = False
        Me.R7P2.SelectOnEnter = True
        Me.R7P2.Size = New System.Drawing.Size(212, 20)
        Me.R7P2.TabIndex = 14
        Me.R7P2.Text = ""
        Me.R7P2.TotalnoBlokirano = False
        Me.R7P2.UseFocusColor = True
        '
        'R2P1
        '
        Me.R2P1.AcceptsEnter = False
        Me.R2P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R2P1.AutoSize = False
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
        Me.R2P1.Location = New System.Drawing.Point(2, 204)
        Me.R2P1.MaxLength = 1500
        Me.R2P1.Multiline = True
        Me.R2P1.Name = "R2P1"
        Me.R2P1.NumberOnly = False
        Me.R2P1.SelectOnEnter = False
        Me.R2P1.Size = New System.Drawing.Size(36, 992)
        Me.R2P1.TabIndex = 8
        Me.R2P1.Text = ""
        Me.R2P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R2P1.TotalnoBlokirano = False
        Me.R2P1.UseFocusColor = True
        '
        'R3P1
        '
        Me.R3P1.AcceptsEnter = False
        Me.R3P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R3P1.AutoSize = False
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
        Me.R3P1.Location = New System.Drawing.Point(42, 204)
        Me.R3P1.MaxLength = 1500
        Me.R3P1.Multiline = True
        Me.R3P1.Name = "R3P1"
        Me.R3P1.NumberOnly = False
        Me.R3P1.SelectOnEnter = False
        Me.R3P1.Size = New System.Drawing.Size(336, 992)
        Me.R3P1.TabIndex = 9
        Me.R3P1.Text = ""
        Me.R3P1.TotalnoBlokirano = False
        Me.R3P1.UseFocusColor = True
        '
        'R4P1
        '
        Me.R4P1.AcceptsEnter = False
        Me.R4P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R4P1.AutoSize = False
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
        Me.R4P1.Location = New System.Drawing.Point(382, 204)
        Me.R4P1.MaxLength = 1500
        Me.R4P1.Multiline = True
        Me.R4P1.Name = "R4P1"
        Me.R4P1.NumberOnly = False
        Me.R4P1.SelectOnEnter = False
        Me.R4P1.Size = New System.Drawing.Size(104, 992)
        Me.R4P1.TabIndex = 10
        Me.R4P1.Text = ""
        Me.R4P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R4P1.TotalnoBlokirano = False
        Me.R4P1.UseFocusColor = True
        '
        'R5P1
        '
        Me.R5P1.AcceptsEnter = False
        Me.R5P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R5P1.AutoSize = False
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
        Me.R5P1.Location = New System.Drawing.Point(490, 204)
        Me.R5P1.MaxLength = 1500
        Me.R5P1.Multiline = True
        Me.R5P1.Name = "R5P1"
        Me.R5P1.NumberOnly = False
        Me.R5P1.SelectOnEnter = False
        Me.R5P1.Size = New System.Drawing.Size(108, 992)
        Me.R5P1.TabIndex = 11
        Me.R5P1.Text = ""
        Me.R5P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R5P1.TotalnoBlokirano = False
        Me.R5P1.UseFocusColor = True
        '
        'R6P1
        '
        Me.R6P1.AcceptsEnter = False
        Me.R6P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R6P1.AutoSize = False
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
        Me.R6P1.Location = New System.Drawing.Point(602, 204)
        Me.R6P1.MaxLength = 1500
        Me.R6P1.Multiline = True
        Me.R6P1.Name = "R6P1"
        Me.R6P1.NumberOnly = False
        Me.R6P1.SelectOnEnter = False
        Me.R6P1.Size = New System.Drawing.Size(158, 992)
        Me.R6P1.TabIndex = 12
        Me.R6P1.Text = ""
        Me.R6P1.TotalnoBlokirano = False
        Me.R6P1.UseFocusColor = True
        '
        'R7P3
        '
        Me.R7P3.AcceptsEnter = False
        Me.R7P3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.R7P3.AutoSize = False
        Me.R7P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R7P3.Blokirano = False
        Me.R7P3.BojaBlokirano = System.Drawing.Color.White
        Me.R7P3.BojaGreska = System.Drawing.Color.Red
        Me.R7P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R7P3.BrojDecimala = 0
        Me.R7P3.FocusColor = System.Drawing.Color.Khaki
        Me.R7P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R7P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R7P3.Greska = False
        Me.R7P3.Location = New System.Drawing.Point(548, 1266)
        Me.R7P3.MaxLength = 80
        Me.R7P3.Name = "R7P3"
        Me.R7P3.NumberOnly = False
        Me.R7P3.SelectOnEnter = True
        Me.R7P3.Size = New System.Drawing.Size(212, 20)
        Me.R7P3.TabIndex = 15
        Me.R7P3.Text = ""
        Me.R7P3.TotalnoBlokirano = False
        Me.R7P3.UseFocusColor = True
        '
        'frmSpisakPosiljke
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(784, 558)
        Me.Controls.Add(Me.pnlOsnova)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.tlbDeklaracija)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmSpisakPosiljke"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SPISAK POŠILJKE"
        Me.tlbDeklaracija.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.pnlOsnova.ResumeLayout(False)
        Me.pnlSP.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlbDeklaracija As Logistic.Controls.ToolBarEx
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lblDuzinaTeksta As Logistic.Controls.LabelEx
    Friend WithEvents lblStatusSnimanja As Logistic.Controls.LabelEx
    Friend WithEvents cmdPrethodni As Logistic.Controls.ButtonEx
    Friend WithEvents cmdSledeci As Logistic.Controls.ButtonEx
    Friend WithEvents txtBrojBIS As Logistic.Controls.TextBoxEx
    Friend WithEvents cmdDodaj As Logistic.Controls.ButtonEx
    Friend WithEvents cmdOduzmi As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPoslednji As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPrvi As Logistic.Controls.ButtonEx
    Friend WithEvents lblStatusnaPoruka As Logistic.Controls.LabelEx
    Friend WithEvents lblOznakaRubrike As Logistic.Controls.LabelEx
    Friend WithEvents pnlOsnova As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Line7 As Logistic.Controls.Line
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Line4 As Logistic.Controls.Line
    Friend WithEvents Line5 As Logistic.Controls.Line
    Friend WithEvents Line6 As Logistic.Controls.Line
    Friend WithEvents Line8 As Logistic.Controls.Line
    Friend WithEvents Line9 As Logistic.Controls.Line
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents R1P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P5 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P6 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P7 As Logistic.Controls.TextBoxEx
    Friend WithEvents R7P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R7P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R2P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R3P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R4P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R5P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R6P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R7P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents pnlSP As System.Windows.Forms.Panel
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdStampaj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents ToolbarButtonEx1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
