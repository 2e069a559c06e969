<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrgJedinice
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrgJedinice))
        Me.tlbOrgJed = New Logistic.Controls.ToolBarEx()
        Me.cmdNovi = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdIzmeni = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator1 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdSnimi = New Logistic.Controls.ToolbarButtonEx()
        Me.Line3 = New Logistic.Controls.Line()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.dtgOrgJedinice = New Logistic.Controls.DataGridEx()
        Me.txtSifraFilter = New Logistic.Controls.TextBoxEx()
        Me.txtNazivFilter = New Logistic.Controls.TextBoxEx()
        Me.Line2 = New Logistic.Controls.Line()
        Me.Line1 = New Logistic.Controls.Line()
        Me.txtMestoOJ = New Logistic.Controls.TextBoxEx()
        Me.txtNazivOJ = New Logistic.Controls.TextBoxEx()
        Me.txtSifraOJ = New Logistic.Controls.TextBoxEx()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.chkLokalna = New System.Windows.Forms.CheckBox()
        Me.txtOJNAPID = New Logistic.Controls.TextBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdGUID = New Logistic.Controls.ButtonEx()
        Me.tlbOrgJed.SuspendLayout()
        CType(Me.dtgOrgJedinice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlbOrgJed
        '
        Me.tlbOrgJed.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbOrgJed.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.tlbOrgJed.Buttons.Add(Me.cmdNovi)
        Me.tlbOrgJed.Buttons.Add(Me.cmdIzmeni)
        Me.tlbOrgJed.Buttons.Add(Me.Separator1)
        Me.tlbOrgJed.Buttons.Add(Me.cmdSnimi)
        Me.tlbOrgJed.ButtonSize = New System.Drawing.Size(52, 50)
        Me.tlbOrgJed.Controls.Add(Me.cmdNovi)
        Me.tlbOrgJed.Controls.Add(Me.cmdIzmeni)
        Me.tlbOrgJed.Controls.Add(Me.Separator1)
        Me.tlbOrgJed.Controls.Add(Me.cmdSnimi)
        Me.tlbOrgJed.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbOrgJed.Image = Nothing
        Me.tlbOrgJed.LineColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbOrgJed.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbOrgJed.Location = New System.Drawing.Point(0, 0)
        Me.tlbOrgJed.Name = "tlbOrgJed"
        Me.tlbOrgJed.Size = New System.Drawing.Size(488, 52)
        Me.tlbOrgJed.TabIndex = 26
        '
        'cmdNovi
        '
        Me.cmdNovi.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdNovi.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdNovi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdNovi.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdNovi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdNovi.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdNovi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdNovi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdNovi.ForeColor2 = System.Drawing.Color.White
        Me.cmdNovi.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdNovi.Icon = CType(resources.GetObject("cmdNovi.Icon"), System.Drawing.Icon)
        Me.cmdNovi.IconSize = New System.Drawing.Size(24, 24)
        Me.cmdNovi.Image = Nothing
        Me.cmdNovi.Location = New System.Drawing.Point(0, 0)
        Me.cmdNovi.Name = "cmdNovi"
        Me.cmdNovi.Pushed = False
        Me.cmdNovi.Size = New System.Drawing.Size(52, 50)
        Me.cmdNovi.Style = Logistic.Controls.ButtonStyle.SimpleWithText
        Me.cmdNovi.TabIndex = 0
        Me.cmdNovi.TabStop = False
        Me.cmdNovi.Text = "Novi"
        '
        'cmdIzmeni
        '
        Me.cmdIzmeni.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdIzmeni.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdIzmeni.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdIzmeni.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdIzmeni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdIzmeni.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdIzmeni.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdIzmeni.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdIzmeni.ForeColor2 = System.Drawing.Color.White
        Me.cmdIzmeni.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdIzmeni.Icon = Nothing
        Me.cmdIzmeni.IconSize = New System.Drawing.Size(24, 24)
        Me.cmdIzmeni.Image = Nothing
        Me.cmdIzmeni.Location = New System.Drawing.Point(52, 0)
        Me.cmdIzmeni.Name = "cmdIzmeni"
        Me.cmdIzmeni.Pushed = False
        Me.cmdIzmeni.Size = New System.Drawing.Size(52, 50)
        Me.cmdIzmeni.Style = Logistic.Controls.ButtonStyle.SimpleWithText
        Me.cmdIzmeni.TabIndex = 1
        Me.cmdIzmeni.TabStop = False
        Me.cmdIzmeni.Text = "Izmeni"
        '
        'Separator1
        '
        Me.Separator1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Separator1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Separator1.BorderColor = System.Drawing.Color.LightSlateGray
        Me.Separator1.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Separator1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Separator1.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Separator1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Separator1.ForeColor2 = System.Drawing.Color.White
        Me.Separator1.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.Separator1.Icon = Nothing
        Me.Separator1.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator1.Image = Nothing
        Me.Separator1.Location = New System.Drawing.Point(104, 0)
        Me.Separator1.Name = "Separator1"
        Me.Separator1.Pushed = False
        Me.Separator1.Size = New System.Drawing.Size(4, 50)
        Me.Separator1.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator1.TabIndex = 2
        Me.Separator1.TabStop = False
        Me.Separator1.Text = "ToolbarButtonEx1"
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
        Me.cmdSnimi.IconSize = New System.Drawing.Size(24, 24)
        Me.cmdSnimi.Image = Nothing
        Me.cmdSnimi.Location = New System.Drawing.Point(108, 0)
        Me.cmdSnimi.Name = "cmdSnimi"
        Me.cmdSnimi.Pushed = False
        Me.cmdSnimi.Size = New System.Drawing.Size(52, 50)
        Me.cmdSnimi.TabIndex = 3
        Me.cmdSnimi.TabStop = False
        Me.cmdSnimi.Text = "Snimi"
        '
        'Line3
        '
        Me.Line3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line3.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 400)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 2
        Me.Line3.Size = New System.Drawing.Size(488, 2)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 29
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatus.Location = New System.Drawing.Point(0, 402)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(488, 20)
        Me.lblStatus.TabIndex = 28
        Me.lblStatus.Text = "(F2) Novi    (F4) Izmeni    (Esc) Izlaz"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtgOrgJedinice
        '
        Me.dtgOrgJedinice.AllowNavigation = False
        Me.dtgOrgJedinice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dtgOrgJedinice.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dtgOrgJedinice.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgOrgJedinice.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgOrgJedinice.CaptionVisible = False
        Me.dtgOrgJedinice.DataMember = ""
        Me.dtgOrgJedinice.FlatMode = True
        Me.dtgOrgJedinice.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgOrgJedinice.ForeColor = System.Drawing.Color.Black
        Me.dtgOrgJedinice.HeaderFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgOrgJedinice.HeaderForeColor = System.Drawing.Color.Silver
        Me.dtgOrgJedinice.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtgOrgJedinice.LinkColor = System.Drawing.Color.White
        Me.dtgOrgJedinice.Location = New System.Drawing.Point(2, 52)
        Me.dtgOrgJedinice.Name = "dtgOrgJedinice"
        Me.dtgOrgJedinice.ParentRowsVisible = False
        Me.dtgOrgJedinice.PreferredRowHeight = 20
        Me.dtgOrgJedinice.ReadOnly = True
        Me.dtgOrgJedinice.RowHeadersVisible = False
        Me.dtgOrgJedinice.RowHeaderWidth = 0
        Me.dtgOrgJedinice.Size = New System.Drawing.Size(484, 197)
        Me.dtgOrgJedinice.TabIndex = 30
        Me.dtgOrgJedinice.TabStop = False
        '
        'txtSifraFilter
        '
        Me.txtSifraFilter.AcceptsEnter = False
        Me.txtSifraFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtSifraFilter.Blokirano = False
        Me.txtSifraFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtSifraFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtSifraFilter.BrojDecimala = 0
        Me.txtSifraFilter.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtSifraFilter.Greska = False
        Me.txtSifraFilter.Location = New System.Drawing.Point(2, 250)
        Me.txtSifraFilter.Name = "txtSifraFilter"
        Me.txtSifraFilter.NumberOnly = False
        Me.txtSifraFilter.SelectOnEnter = False
        Me.txtSifraFilter.Size = New System.Drawing.Size(100, 22)
        Me.txtSifraFilter.TabIndex = 31
        Me.txtSifraFilter.TotalnoBlokirano = False
        Me.txtSifraFilter.UseFocusColor = True
        '
        'txtNazivFilter
        '
        Me.txtNazivFilter.AcceptsEnter = False
        Me.txtNazivFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNazivFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazivFilter.Blokirano = False
        Me.txtNazivFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNazivFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtNazivFilter.BrojDecimala = 0
        Me.txtNazivFilter.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtNazivFilter.Greska = False
        Me.txtNazivFilter.Location = New System.Drawing.Point(104, 250)
        Me.txtNazivFilter.Name = "txtNazivFilter"
        Me.txtNazivFilter.NumberOnly = False
        Me.txtNazivFilter.SelectOnEnter = False
        Me.txtNazivFilter.Size = New System.Drawing.Size(358, 22)
        Me.txtNazivFilter.TabIndex = 32
        Me.txtNazivFilter.TotalnoBlokirano = False
        Me.txtNazivFilter.UseFocusColor = True
        '
        'Line2
        '
        Me.Line2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line2.ForeColor = System.Drawing.Color.SlateGray
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(2, 274)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(484, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 33
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.SlateGray
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 248)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(484, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 34
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'txtMestoOJ
        '
        Me.txtMestoOJ.AcceptsEnter = False
        Me.txtMestoOJ.BackColor = System.Drawing.SystemColors.Window
        Me.txtMestoOJ.Blokirano = False
        Me.txtMestoOJ.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtMestoOJ.BojaGreska = System.Drawing.Color.Red
        Me.txtMestoOJ.BrojDecimala = 0
        Me.txtMestoOJ.FocusColor = System.Drawing.Color.Khaki
        Me.txtMestoOJ.Greska = False
        Me.txtMestoOJ.Location = New System.Drawing.Point(104, 326)
        Me.txtMestoOJ.MaxLength = 100
        Me.txtMestoOJ.Name = "txtMestoOJ"
        Me.txtMestoOJ.NumberOnly = False
        Me.txtMestoOJ.SelectOnEnter = True
        Me.txtMestoOJ.Size = New System.Drawing.Size(310, 22)
        Me.txtMestoOJ.TabIndex = 168
        Me.txtMestoOJ.TotalnoBlokirano = False
        Me.txtMestoOJ.UseFocusColor = True
        '
        'txtNazivOJ
        '
        Me.txtNazivOJ.AcceptsEnter = False
        Me.txtNazivOJ.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazivOJ.Blokirano = False
        Me.txtNazivOJ.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNazivOJ.BojaGreska = System.Drawing.Color.Red
        Me.txtNazivOJ.BrojDecimala = 0
        Me.txtNazivOJ.FocusColor = System.Drawing.Color.Khaki
        Me.txtNazivOJ.Greska = False
        Me.txtNazivOJ.Location = New System.Drawing.Point(104, 302)
        Me.txtNazivOJ.MaxLength = 100
        Me.txtNazivOJ.Name = "txtNazivOJ"
        Me.txtNazivOJ.NumberOnly = False
        Me.txtNazivOJ.SelectOnEnter = True
        Me.txtNazivOJ.Size = New System.Drawing.Size(310, 22)
        Me.txtNazivOJ.TabIndex = 167
        Me.txtNazivOJ.TotalnoBlokirano = False
        Me.txtNazivOJ.UseFocusColor = True
        '
        'txtSifraOJ
        '
        Me.txtSifraOJ.AcceptsEnter = False
        Me.txtSifraOJ.BackColor = System.Drawing.SystemColors.Window
        Me.txtSifraOJ.Blokirano = False
        Me.txtSifraOJ.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtSifraOJ.BojaGreska = System.Drawing.Color.Red
        Me.txtSifraOJ.BrojDecimala = 0
        Me.txtSifraOJ.FocusColor = System.Drawing.Color.Khaki
        Me.txtSifraOJ.Greska = False
        Me.txtSifraOJ.Location = New System.Drawing.Point(104, 278)
        Me.txtSifraOJ.MaxLength = 3
        Me.txtSifraOJ.Name = "txtSifraOJ"
        Me.txtSifraOJ.NumberOnly = False
        Me.txtSifraOJ.SelectOnEnter = True
        Me.txtSifraOJ.Size = New System.Drawing.Size(66, 22)
        Me.txtSifraOJ.TabIndex = 166
        Me.txtSifraOJ.TotalnoBlokirano = False
        Me.txtSifraOJ.UseFocusColor = True
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label13.Location = New System.Drawing.Point(32, 302)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 22)
        Me.Label13.TabIndex = 171
        Me.Label13.Text = "Naziv:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label14.Location = New System.Drawing.Point(32, 326)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 22)
        Me.Label14.TabIndex = 172
        Me.Label14.Text = "Mesto:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label15.Location = New System.Drawing.Point(32, 278)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 22)
        Me.Label15.TabIndex = 169
        Me.Label15.Text = "Šifra:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label18.Location = New System.Drawing.Point(172, 278)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 22)
        Me.Label18.TabIndex = 170
        Me.Label18.Text = "*(obavezno dužine 3)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkLokalna
        '
        Me.chkLokalna.Enabled = False
        Me.chkLokalna.ForeColor = System.Drawing.Color.MediumBlue
        Me.chkLokalna.Location = New System.Drawing.Point(104, 375)
        Me.chkLokalna.Name = "chkLokalna"
        Me.chkLokalna.Size = New System.Drawing.Size(162, 24)
        Me.chkLokalna.TabIndex = 173
        Me.chkLokalna.Text = "Lokalna"
        '
        'txtOJNAPID
        '
        Me.txtOJNAPID.AcceptsEnter = False
        Me.txtOJNAPID.BackColor = System.Drawing.SystemColors.Window
        Me.txtOJNAPID.Blokirano = False
        Me.txtOJNAPID.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtOJNAPID.BojaGreska = System.Drawing.Color.Red
        Me.txtOJNAPID.BrojDecimala = 0
        Me.txtOJNAPID.FocusColor = System.Drawing.Color.Khaki
        Me.txtOJNAPID.Greska = False
        Me.txtOJNAPID.Location = New System.Drawing.Point(104, 351)
        Me.txtOJNAPID.MaxLength = 100
        Me.txtOJNAPID.Name = "txtOJNAPID"
        Me.txtOJNAPID.NumberOnly = False
        Me.txtOJNAPID.SelectOnEnter = True
        Me.txtOJNAPID.Size = New System.Drawing.Size(310, 22)
        Me.txtOJNAPID.TabIndex = 174
        Me.txtOJNAPID.TotalnoBlokirano = False
        Me.txtOJNAPID.UseFocusColor = True
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(32, 351)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 22)
        Me.Label1.TabIndex = 175
        Me.Label1.Text = "APP ID:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdGUID
        '
        Me.cmdGUID.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdGUID.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdGUID.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdGUID.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdGUID.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdGUID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdGUID.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdGUID.Curvature = 4
        Me.cmdGUID.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdGUID.DropDownMenu = Nothing
        Me.cmdGUID.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdGUID.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdGUID.Icon = Nothing
        Me.cmdGUID.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdGUID.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdGUID.Location = New System.Drawing.Point(420, 351)
        Me.cmdGUID.Name = "cmdGUID"
        Me.cmdGUID.Size = New System.Drawing.Size(66, 24)
        Me.cmdGUID.TabIndex = 176
        Me.cmdGUID.Text = "GUID"
        Me.cmdGUID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmOrgJedinice
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(488, 422)
        Me.Controls.Add(Me.cmdGUID)
        Me.Controls.Add(Me.txtOJNAPID)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkLokalna)
        Me.Controls.Add(Me.txtMestoOJ)
        Me.Controls.Add(Me.txtNazivOJ)
        Me.Controls.Add(Me.txtSifraOJ)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.txtSifraFilter)
        Me.Controls.Add(Me.txtNazivFilter)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.dtgOrgJedinice)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.tlbOrgJed)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOrgJedinice"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ORGANIZACIONE JEDINICE"
        Me.tlbOrgJed.ResumeLayout(False)
        CType(Me.dtgOrgJedinice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

    Friend WithEvents cmdNovi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdIzmeni As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents txtNazivFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents txtMestoOJ As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNazivOJ As Logistic.Controls.TextBoxEx
    Friend WithEvents txtSifraOJ As Logistic.Controls.TextBoxEx
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tlbOrgJed As Logistic.Controls.ToolBarEx
    Friend WithEvents dtgOrgJedinice As Logistic.Controls.DataGridEx
    Friend WithEvents txtSifraFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtOJNAPID As Logistic.Controls.TextBoxEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdGUID As Logistic.Controls.ButtonEx
    Friend WithEvents chkLokalna As System.Windows.Forms.CheckBox
End Class
