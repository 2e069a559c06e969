Partial Class frmInterniSifarnik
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tlbAdresar As Logistic.Controls.ToolBarEx
    Friend WithEvents cmdNovi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdIzmeni As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdBrisi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdIzbor As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents dtgInterniSifarnik As Logistic.Controls.DataGridEx
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents txtTarifnaOznaka As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNaimenovanje As Logistic.Controls.TextBoxEx
    Friend WithEvents txtTrgNaziv As Logistic.Controls.TextBoxEx
    Friend WithEvents TTip As System.Windows.Forms.ToolTip
    Friend WithEvents txtGrupaFilter As Logistic.Controls.TextBoxEx
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmInterniSifarnik))
        Me.tlbAdresar = New Logistic.Controls.ToolBarEx()
        Me.cmdNovi = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdIzmeni = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdBrisi = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator1 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdIzbor = New Logistic.Controls.ToolbarButtonEx()
        Me.dtgInterniSifarnik = New Logistic.Controls.DataGridEx()
        Me.Line3 = New Logistic.Controls.Line()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.Line1 = New Logistic.Controls.Line()
        Me.txtTarifnaOznaka = New Logistic.Controls.TextBoxEx()
        Me.txtNaimenovanje = New Logistic.Controls.TextBoxEx()
        Me.txtTrgNaziv = New Logistic.Controls.TextBoxEx()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtGrupaFilter = New Logistic.Controls.TextBoxEx()
        Me.tlbAdresar.SuspendLayout()
        CType(Me.dtgInterniSifarnik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.tlbAdresar.Size = New System.Drawing.Size(754, 58)
        Me.tlbAdresar.TabIndex = 26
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
        Me.cmdNovi.Style = Logistic.Controls.ButtonStyle.ImageMode
        Me.cmdNovi.TabIndex = 0
        Me.cmdNovi.TabStop = False
        Me.cmdNovi.Text = "Novi"
        Me.TTip.SetToolTip(Me.cmdNovi, "Unos novog zapisa u sifarnik.")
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
        Me.cmdIzmeni.Style = Logistic.Controls.ButtonStyle.TextAndImageMode
        Me.cmdIzmeni.TabIndex = 1
        Me.cmdIzmeni.TabStop = False
        Me.cmdIzmeni.Text = "Izmeni"
        Me.TTip.SetToolTip(Me.cmdIzmeni, "Izmena unetog zapisa.")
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
        Me.cmdBrisi.Style = Logistic.Controls.ButtonStyle.TextAndImageMode
        Me.cmdBrisi.TabIndex = 4
        Me.cmdBrisi.TabStop = False
        Me.cmdBrisi.Text = "Briši"
        Me.TTip.SetToolTip(Me.cmdBrisi, "Obriši označeni zapis.")
        '
        'Separator1
        '
        Me.Separator1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Separator1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Separator1.BorderColor = System.Drawing.Color.LightSlateGray
        Me.Separator1.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Separator1.Cursor = System.Windows.Forms.Cursors.Default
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
        Me.Separator1.Style = Logistic.Controls.ButtonStyle.SeparatorMode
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
        Me.cmdIzbor.Style = Logistic.Controls.ButtonStyle.TextAndImageMode
        Me.cmdIzbor.TabIndex = 7
        Me.cmdIzbor.TabStop = False
        Me.cmdIzbor.Text = "Izbor"
        Me.TTip.SetToolTip(Me.cmdIzbor, "Izaberi zapis.")
        '
        'dtgInterniSifarnik
        '
        Me.dtgInterniSifarnik.AllowNavigation = False
        Me.dtgInterniSifarnik.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgInterniSifarnik.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dtgInterniSifarnik.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgInterniSifarnik.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgInterniSifarnik.CaptionVisible = False
        Me.dtgInterniSifarnik.DataMember = ""
        Me.dtgInterniSifarnik.FlatMode = True
        Me.dtgInterniSifarnik.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgInterniSifarnik.ForeColor = System.Drawing.Color.Black
        Me.dtgInterniSifarnik.HeaderFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgInterniSifarnik.HeaderForeColor = System.Drawing.Color.Silver
        Me.dtgInterniSifarnik.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtgInterniSifarnik.LinkColor = System.Drawing.Color.White
        Me.dtgInterniSifarnik.Location = New System.Drawing.Point(2, 60)
        Me.dtgInterniSifarnik.Name = "dtgInterniSifarnik"
        Me.dtgInterniSifarnik.ParentRowsVisible = False
        Me.dtgInterniSifarnik.PreferredRowHeight = 20
        Me.dtgInterniSifarnik.ReadOnly = True
        Me.dtgInterniSifarnik.RowHeadersVisible = False
        Me.dtgInterniSifarnik.RowHeaderWidth = 0
        Me.dtgInterniSifarnik.Size = New System.Drawing.Size(750, 360)
        Me.dtgInterniSifarnik.TabIndex = 27
        Me.dtgInterniSifarnik.TabStop = False
        '
        'Line3
        '
        Me.Line3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line3.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 447)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 2
        Me.Line3.Size = New System.Drawing.Size(754, 2)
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
        Me.lblStatus.Location = New System.Drawing.Point(0, 449)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(754, 23)
        Me.lblStatus.TabIndex = 28
        Me.lblStatus.Text = "(F7) Novi    (F4) Izmeni    (Enter) Izbor    (Esc) Izlaz"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.SlateGray
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(0, 420)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(756, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 33
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'txtTarifnaOznaka
        '
        Me.txtTarifnaOznaka.AcceptsEnter = False
        Me.txtTarifnaOznaka.BackColor = System.Drawing.SystemColors.Window
        Me.txtTarifnaOznaka.Blokirano = False
        Me.txtTarifnaOznaka.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtTarifnaOznaka.BojaGreska = System.Drawing.Color.Red
        Me.txtTarifnaOznaka.BrojDecimala = 0
        Me.txtTarifnaOznaka.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtTarifnaOznaka.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTarifnaOznaka.Greska = False
        Me.txtTarifnaOznaka.Location = New System.Drawing.Point(104, 424)
        Me.txtTarifnaOznaka.Name = "txtTarifnaOznaka"
        Me.txtTarifnaOznaka.NumberOnly = False
        Me.txtTarifnaOznaka.SelectOnEnter = False
        Me.txtTarifnaOznaka.TabIndex = 2
        Me.txtTarifnaOznaka.Text = ""
        Me.TTip.SetToolTip(Me.txtTarifnaOznaka, "Unesite kriterijum za filtriranje po tarifnoj oznaci.")
        Me.txtTarifnaOznaka.TotalnoBlokirano = False
        Me.txtTarifnaOznaka.UseFocusColor = True
        '
        'txtNaimenovanje
        '
        Me.txtNaimenovanje.AcceptsEnter = False
        Me.txtNaimenovanje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNaimenovanje.BackColor = System.Drawing.SystemColors.Window
        Me.txtNaimenovanje.Blokirano = False
        Me.txtNaimenovanje.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNaimenovanje.BojaGreska = System.Drawing.Color.Red
        Me.txtNaimenovanje.BrojDecimala = 0
        Me.txtNaimenovanje.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtNaimenovanje.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNaimenovanje.Greska = False
        Me.txtNaimenovanje.Location = New System.Drawing.Point(206, 424)
        Me.txtNaimenovanje.Name = "txtNaimenovanje"
        Me.txtNaimenovanje.NumberOnly = False
        Me.txtNaimenovanje.SelectOnEnter = False
        Me.txtNaimenovanje.Size = New System.Drawing.Size(222, 22)
        Me.txtNaimenovanje.TabIndex = 3
        Me.txtNaimenovanje.Text = ""
        Me.TTip.SetToolTip(Me.txtNaimenovanje, "Unesite kreiterijum za filtriranje prema naimenovanju.")
        Me.txtNaimenovanje.TotalnoBlokirano = False
        Me.txtNaimenovanje.UseFocusColor = True
        '
        'txtTrgNaziv
        '
        Me.txtTrgNaziv.AcceptsEnter = False
        Me.txtTrgNaziv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTrgNaziv.BackColor = System.Drawing.SystemColors.Window
        Me.txtTrgNaziv.Blokirano = False
        Me.txtTrgNaziv.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtTrgNaziv.BojaGreska = System.Drawing.Color.Red
        Me.txtTrgNaziv.BrojDecimala = 0
        Me.txtTrgNaziv.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtTrgNaziv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTrgNaziv.Greska = False
        Me.txtTrgNaziv.Location = New System.Drawing.Point(430, 424)
        Me.txtTrgNaziv.Name = "txtTrgNaziv"
        Me.txtTrgNaziv.NumberOnly = False
        Me.txtTrgNaziv.SelectOnEnter = False
        Me.txtTrgNaziv.Size = New System.Drawing.Size(288, 22)
        Me.txtTrgNaziv.TabIndex = 4
        Me.txtTrgNaziv.Text = ""
        Me.TTip.SetToolTip(Me.txtTrgNaziv, "Unesite kriterijum za filtriranje po trgovačkom nazivu.")
        Me.txtTrgNaziv.TotalnoBlokirano = False
        Me.txtTrgNaziv.UseFocusColor = True
        '
        'txtGrupaFilter
        '
        Me.txtGrupaFilter.AcceptsEnter = False
        Me.txtGrupaFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtGrupaFilter.Blokirano = False
        Me.txtGrupaFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtGrupaFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtGrupaFilter.BrojDecimala = 0
        Me.txtGrupaFilter.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtGrupaFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGrupaFilter.Greska = False
        Me.txtGrupaFilter.Location = New System.Drawing.Point(2, 424)
        Me.txtGrupaFilter.Name = "txtGrupaFilter"
        Me.txtGrupaFilter.NumberOnly = False
        Me.txtGrupaFilter.SelectOnEnter = False
        Me.txtGrupaFilter.TabIndex = 1
        Me.txtGrupaFilter.Text = ""
        Me.TTip.SetToolTip(Me.txtGrupaFilter, "Unesite kriterijum za filtriranje po grupi.")
        Me.txtGrupaFilter.TotalnoBlokirano = False
        Me.txtGrupaFilter.UseFocusColor = True
        '
        'frmInterniSifarnik
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(754, 472)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.txtTarifnaOznaka)
        Me.Controls.Add(Me.txtNaimenovanje)
        Me.Controls.Add(Me.dtgInterniSifarnik)
        Me.Controls.Add(Me.txtTrgNaziv)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.tlbAdresar)
        Me.Controls.Add(Me.txtGrupaFilter)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInterniSifarnik"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "INTERNI ŠIFARNIK ROBA"
        Me.tlbAdresar.ResumeLayout(False)
        CType(Me.dtgInterniSifarnik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
