Partial Class frmIzborGarancije
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmIzborGarancije))
        Me.Line3 = New Logistic.Controls.Line()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.tlbAdresar = New Logistic.Controls.ToolBarEx()
        Me.cmdNovi = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdIzmeni = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdBrisi = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator1 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdIzbor = New Logistic.Controls.ToolbarButtonEx()
        Me.dtgGarancije = New Logistic.Controls.DataGridEx()
        Me.TTipGarancija = New System.Windows.Forms.ToolTip(Me.components)
        Me.Line1 = New Logistic.Controls.Line()
        Me.txtPIBFilter = New Logistic.Controls.TextBoxEx()
        Me.txtCOFilter = New Logistic.Controls.TextBoxEx()
        Me.txtTipFilter = New Logistic.Controls.TextBoxEx()
        Me.txtGodinaFilter = New Logistic.Controls.TextBoxEx()
        Me.txtOpisFilter = New Logistic.Controls.TextBoxEx()
        Me.txtBrojFilter = New Logistic.Controls.TextBoxEx()
        Me.txtSvrhaFilter = New Logistic.Controls.TextBoxEx()
        Me.tlbAdresar.SuspendLayout()
        CType(Me.dtgGarancije, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Line3
        '
        Me.Line3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line3.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 331)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 2
        Me.Line3.Size = New System.Drawing.Size(710, 2)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 32
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatus.Location = New System.Drawing.Point(0, 333)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(710, 23)
        Me.lblStatus.TabIndex = 31
        Me.lblStatus.Text = "(F7) Novi    (F4) Izmeni    (Enter) Izbor    (Esc) Izlaz"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlbAdresar
        '
        Me.tlbAdresar.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbAdresar.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.tlbAdresar.Buttons.Add(Me.cmdNovi)
        Me.tlbAdresar.Buttons.Add(Me.cmdIzmeni)
        Me.tlbAdresar.Buttons.Add(Me.cmdBrisi)
        Me.tlbAdresar.Buttons.Add(Me.Separator1)
        Me.tlbAdresar.Buttons.Add(Me.cmdIzbor)
        Me.tlbAdresar.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbAdresar.Controls.Add(Me.cmdNovi)
        Me.tlbAdresar.Controls.Add(Me.cmdIzmeni)
        Me.tlbAdresar.Controls.Add(Me.cmdBrisi)
        Me.tlbAdresar.Controls.Add(Me.Separator1)
        Me.tlbAdresar.Controls.Add(Me.cmdIzbor)
        Me.tlbAdresar.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbAdresar.Image = Nothing
        Me.tlbAdresar.LineColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbAdresar.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbAdresar.Location = New System.Drawing.Point(0, 0)
        Me.tlbAdresar.Name = "tlbAdresar"
        Me.tlbAdresar.Size = New System.Drawing.Size(710, 58)
        Me.tlbAdresar.TabIndex = 30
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
        Me.cmdNovi.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdNovi.Image = CType(resources.GetObject("cmdNovi.Image"), System.Drawing.Image)
        Me.cmdNovi.Location = New System.Drawing.Point(0, 0)
        Me.cmdNovi.Name = "cmdNovi"
        Me.cmdNovi.Pushed = False
        Me.cmdNovi.Size = New System.Drawing.Size(52, 56)
        Me.cmdNovi.Style = Logistic.Controls.ButtonStyle.Both
        Me.cmdNovi.TabIndex = 0
        Me.cmdNovi.TabStop = False
        Me.cmdNovi.Text = "Novi"
        Me.TTipGarancija.SetToolTip(Me.cmdNovi, "Unos nove garancije.")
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
        Me.cmdIzmeni.Icon = CType(resources.GetObject("cmdIzmeni.Icon"), System.Drawing.Icon)
        Me.cmdIzmeni.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdIzmeni.Image = CType(resources.GetObject("cmdIzmeni.Image"), System.Drawing.Image)
        Me.cmdIzmeni.Location = New System.Drawing.Point(52, 0)
        Me.cmdIzmeni.Name = "cmdIzmeni"
        Me.cmdIzmeni.Pushed = False
        Me.cmdIzmeni.Size = New System.Drawing.Size(52, 56)
        Me.cmdIzmeni.Style = Logistic.Controls.ButtonStyle.TextOnly
        Me.cmdIzmeni.TabIndex = 1
        Me.cmdIzmeni.TabStop = False
        Me.cmdIzmeni.Text = "Izmeni"
        Me.TTipGarancija.SetToolTip(Me.cmdIzmeni, "Menjanje podataka za unetu garanciju.")
        '
        'cmdBrisi
        '
        Me.cmdBrisi.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdBrisi.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdBrisi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdBrisi.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdBrisi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBrisi.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdBrisi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdBrisi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdBrisi.ForeColor2 = System.Drawing.Color.White
        Me.cmdBrisi.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdBrisi.Icon = CType(resources.GetObject("cmdBrisi.Icon"), System.Drawing.Icon)
        Me.cmdBrisi.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdBrisi.Image = CType(resources.GetObject("cmdBrisi.Image"), System.Drawing.Image)
        Me.cmdBrisi.Location = New System.Drawing.Point(104, 0)
        Me.cmdBrisi.Name = "cmdBrisi"
        Me.cmdBrisi.Pushed = False
        Me.cmdBrisi.Size = New System.Drawing.Size(52, 56)
        Me.cmdBrisi.Style = Logistic.Controls.ButtonStyle.TextOnly
        Me.cmdBrisi.TabIndex = 4
        Me.cmdBrisi.TabStop = False
        Me.cmdBrisi.Text = "Briši"
        Me.TTipGarancija.SetToolTip(Me.cmdBrisi, "Obriši označenu garanciju.")
        '
        'Separator1
        '
        Me.Separator1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Separator1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Separator1.BorderColor = System.Drawing.Color.LightSlateGray
        Me.Separator1.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Separator1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Separator1.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Separator1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Separator1.ForeColor2 = System.Drawing.Color.White
        Me.Separator1.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.Separator1.Icon = Nothing
        Me.Separator1.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator1.Image = Nothing
        Me.Separator1.Location = New System.Drawing.Point(156, 0)
        Me.Separator1.Name = "Separator1"
        Me.Separator1.Pushed = False
        Me.Separator1.Size = New System.Drawing.Size(4, 56)
        Me.Separator1.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator1.TabIndex = 2
        Me.Separator1.TabStop = False
        Me.Separator1.Text = "ToolbarButtonEx1"
        '
        'cmdIzbor
        '
        Me.cmdIzbor.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdIzbor.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdIzbor.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdIzbor.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdIzbor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdIzbor.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdIzbor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdIzbor.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdIzbor.ForeColor2 = System.Drawing.Color.White
        Me.cmdIzbor.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdIzbor.Icon = CType(resources.GetObject("cmdIzbor.Icon"), System.Drawing.Icon)
        Me.cmdIzbor.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdIzbor.Image = CType(resources.GetObject("cmdIzbor.Image"), System.Drawing.Image)
        Me.cmdIzbor.Location = New System.Drawing.Point(160, 0)
        Me.cmdIzbor.Name = "cmdIzbor"
        Me.cmdIzbor.Pushed = False
        Me.cmdIzbor.Size = New System.Drawing.Size(52, 56)
        Me.cmdIzbor.Style = Logistic.Controls.ButtonStyle.TextOnly
        Me.cmdIzbor.TabIndex = 7
        Me.cmdIzbor.TabStop = False
        Me.cmdIzbor.Text = "Izbor"
        Me.TTipGarancija.SetToolTip(Me.cmdIzbor, "Izaberi garanciju.")
        '
        'dtgGarancije
        '
        Me.dtgGarancije.AllowNavigation = False
        Me.dtgGarancije.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgGarancije.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dtgGarancije.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgGarancije.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgGarancije.CaptionVisible = False
        Me.dtgGarancije.DataMember = ""
        Me.dtgGarancije.FlatMode = True
        Me.dtgGarancije.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgGarancije.ForeColor = System.Drawing.Color.Black
        Me.dtgGarancije.HeaderFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgGarancije.HeaderForeColor = System.Drawing.Color.Silver
        Me.dtgGarancije.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtgGarancije.LinkColor = System.Drawing.Color.White
        Me.dtgGarancije.Location = New System.Drawing.Point(2, 58)
        Me.dtgGarancije.Name = "dtgGarancije"
        Me.dtgGarancije.ParentRowsVisible = False
        Me.dtgGarancije.PreferredRowHeight = 20
        Me.dtgGarancije.ReadOnly = True
        Me.dtgGarancije.RowHeadersVisible = False
        Me.dtgGarancije.RowHeaderWidth = 0
        Me.dtgGarancije.Size = New System.Drawing.Size(706, 244)
        Me.dtgGarancije.TabIndex = 33
        Me.dtgGarancije.TabStop = False
        Me.TTipGarancija.SetToolTip(Me.dtgGarancije, "Lista garancija.")
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 302)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(706, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 39
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'txtPIBFilter
        '
        Me.txtPIBFilter.AcceptsEnter = True
        Me.txtPIBFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtPIBFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtPIBFilter.Blokirano = False
        Me.txtPIBFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPIBFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtPIBFilter.BrojDecimala = 0
        Me.txtPIBFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtPIBFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPIBFilter.Greska = False
        Me.txtPIBFilter.Location = New System.Drawing.Point(44, 306)
        Me.txtPIBFilter.Name = "txtPIBFilter"
        Me.txtPIBFilter.NumberOnly = False
        Me.txtPIBFilter.SelectOnEnter = False
        Me.txtPIBFilter.Size = New System.Drawing.Size(138, 22)
        Me.txtPIBFilter.TabIndex = 2
        Me.txtPIBFilter.Text = ""
        Me.txtPIBFilter.TotalnoBlokirano = False
        Me.txtPIBFilter.UseFocusColor = True
        '
        'txtCOFilter
        '
        Me.txtCOFilter.AcceptsEnter = True
        Me.txtCOFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtCOFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtCOFilter.Blokirano = False
        Me.txtCOFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtCOFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtCOFilter.BrojDecimala = 0
        Me.txtCOFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtCOFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCOFilter.Greska = False
        Me.txtCOFilter.Location = New System.Drawing.Point(184, 306)
        Me.txtCOFilter.Name = "txtCOFilter"
        Me.txtCOFilter.NumberOnly = False
        Me.txtCOFilter.SelectOnEnter = False
        Me.txtCOFilter.Size = New System.Drawing.Size(46, 22)
        Me.txtCOFilter.TabIndex = 3
        Me.txtCOFilter.Text = ""
        Me.txtCOFilter.TotalnoBlokirano = False
        Me.txtCOFilter.UseFocusColor = True
        '
        'txtTipFilter
        '
        Me.txtTipFilter.AcceptsEnter = True
        Me.txtTipFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTipFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtTipFilter.Blokirano = False
        Me.txtTipFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtTipFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtTipFilter.BrojDecimala = 0
        Me.txtTipFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtTipFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTipFilter.Greska = False
        Me.txtTipFilter.Location = New System.Drawing.Point(2, 306)
        Me.txtTipFilter.Name = "txtTipFilter"
        Me.txtTipFilter.NumberOnly = False
        Me.txtTipFilter.SelectOnEnter = False
        Me.txtTipFilter.Size = New System.Drawing.Size(40, 22)
        Me.txtTipFilter.TabIndex = 1
        Me.txtTipFilter.Text = ""
        Me.txtTipFilter.TotalnoBlokirano = False
        Me.txtTipFilter.UseFocusColor = True
        '
        'txtGodinaFilter
        '
        Me.txtGodinaFilter.AcceptsEnter = True
        Me.txtGodinaFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtGodinaFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtGodinaFilter.Blokirano = False
        Me.txtGodinaFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtGodinaFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtGodinaFilter.BrojDecimala = 0
        Me.txtGodinaFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtGodinaFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGodinaFilter.Greska = False
        Me.txtGodinaFilter.Location = New System.Drawing.Point(274, 306)
        Me.txtGodinaFilter.Name = "txtGodinaFilter"
        Me.txtGodinaFilter.NumberOnly = False
        Me.txtGodinaFilter.SelectOnEnter = False
        Me.txtGodinaFilter.Size = New System.Drawing.Size(138, 22)
        Me.txtGodinaFilter.TabIndex = 5
        Me.txtGodinaFilter.Text = ""
        Me.txtGodinaFilter.TotalnoBlokirano = False
        Me.txtGodinaFilter.UseFocusColor = True
        '
        'txtOpisFilter
        '
        Me.txtOpisFilter.AcceptsEnter = True
        Me.txtOpisFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtOpisFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtOpisFilter.Blokirano = False
        Me.txtOpisFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtOpisFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtOpisFilter.BrojDecimala = 0
        Me.txtOpisFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtOpisFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOpisFilter.Greska = False
        Me.txtOpisFilter.Location = New System.Drawing.Point(414, 306)
        Me.txtOpisFilter.Name = "txtOpisFilter"
        Me.txtOpisFilter.NumberOnly = False
        Me.txtOpisFilter.SelectOnEnter = False
        Me.txtOpisFilter.Size = New System.Drawing.Size(130, 22)
        Me.txtOpisFilter.TabIndex = 6
        Me.txtOpisFilter.Text = ""
        Me.txtOpisFilter.TotalnoBlokirano = False
        Me.txtOpisFilter.UseFocusColor = True
        '
        'txtBrojFilter
        '
        Me.txtBrojFilter.AcceptsEnter = True
        Me.txtBrojFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtBrojFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojFilter.Blokirano = False
        Me.txtBrojFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtBrojFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtBrojFilter.BrojDecimala = 0
        Me.txtBrojFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtBrojFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBrojFilter.Greska = False
        Me.txtBrojFilter.Location = New System.Drawing.Point(232, 306)
        Me.txtBrojFilter.Name = "txtBrojFilter"
        Me.txtBrojFilter.NumberOnly = False
        Me.txtBrojFilter.SelectOnEnter = False
        Me.txtBrojFilter.Size = New System.Drawing.Size(40, 22)
        Me.txtBrojFilter.TabIndex = 4
        Me.txtBrojFilter.Text = ""
        Me.txtBrojFilter.TotalnoBlokirano = False
        Me.txtBrojFilter.UseFocusColor = True
        '
        'txtSvrhaFilter
        '
        Me.txtSvrhaFilter.AcceptsEnter = True
        Me.txtSvrhaFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSvrhaFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtSvrhaFilter.Blokirano = False
        Me.txtSvrhaFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtSvrhaFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtSvrhaFilter.BrojDecimala = 0
        Me.txtSvrhaFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtSvrhaFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSvrhaFilter.Greska = False
        Me.txtSvrhaFilter.Location = New System.Drawing.Point(546, 306)
        Me.txtSvrhaFilter.Name = "txtSvrhaFilter"
        Me.txtSvrhaFilter.NumberOnly = False
        Me.txtSvrhaFilter.SelectOnEnter = False
        Me.txtSvrhaFilter.Size = New System.Drawing.Size(112, 22)
        Me.txtSvrhaFilter.TabIndex = 7
        Me.txtSvrhaFilter.Text = ""
        Me.txtSvrhaFilter.TotalnoBlokirano = False
        Me.txtSvrhaFilter.UseFocusColor = True
        '
        'frmIzborGarancije
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(710, 356)
        Me.Controls.Add(Me.txtPIBFilter)
        Me.Controls.Add(Me.txtCOFilter)
        Me.Controls.Add(Me.txtTipFilter)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.dtgGarancije)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.tlbAdresar)
        Me.Controls.Add(Me.txtGodinaFilter)
        Me.Controls.Add(Me.txtOpisFilter)
        Me.Controls.Add(Me.txtBrojFilter)
        Me.Controls.Add(Me.txtSvrhaFilter)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIzborGarancije"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "IZBOR GARANCIJE"
        Me.tlbAdresar.ResumeLayout(False)
        CType(Me.dtgGarancije, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents tlbAdresar As Logistic.Controls.ToolBarEx
    Friend WithEvents cmdNovi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdIzmeni As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdBrisi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdIzbor As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents dtgGarancije As Logistic.Controls.DataGridEx
    Friend WithEvents TTipGarancija As System.Windows.Forms.ToolTip
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents txtTipFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPIBFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtCOFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtGodinaFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtOpisFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtBrojFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtSvrhaFilter As Logistic.Controls.TextBoxEx
End Class
