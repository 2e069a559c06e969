<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKorisnici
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
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents cmdNovi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdIzmeni As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents txtSifraFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNazivFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents txtJMBG As Logistic.Controls.TextBoxEx
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtUserName As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPass As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPassPotvrda As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPrezime As Logistic.Controls.TextBoxEx
    Friend WithEvents txtIme As Logistic.Controls.TextBoxEx
    Friend WithEvents tlbKorisnik As Logistic.Controls.ToolBarEx
    Friend WithEvents dtgKorisnik As Logistic.Controls.DataGridEx
    Friend WithEvents Line4 As Logistic.Controls.Line
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtBrojAgenta As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPristupniKod As Logistic.Controls.TextBoxEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSNSertifikat As Logistic.Controls.TextBoxEx
    Friend WithEvents cboUloga As System.Windows.Forms.ComboBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKorisnici))
        Me.Line3 = New Logistic.Controls.Line()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.tlbKorisnik = New Logistic.Controls.ToolBarEx()
        Me.cmdNovi = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdIzmeni = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator1 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdSnimi = New Logistic.Controls.ToolbarButtonEx()
        Me.dtgKorisnik = New Logistic.Controls.DataGridEx()
        Me.Line1 = New Logistic.Controls.Line()
        Me.txtSifraFilter = New Logistic.Controls.TextBoxEx()
        Me.txtNazivFilter = New Logistic.Controls.TextBoxEx()
        Me.Line2 = New Logistic.Controls.Line()
        Me.txtUserName = New Logistic.Controls.TextBoxEx()
        Me.txtPass = New Logistic.Controls.TextBoxEx()
        Me.txtPassPotvrda = New Logistic.Controls.TextBoxEx()
        Me.txtPrezime = New Logistic.Controls.TextBoxEx()
        Me.txtIme = New Logistic.Controls.TextBoxEx()
        Me.txtJMBG = New Logistic.Controls.TextBoxEx()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Line4 = New Logistic.Controls.Line()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboUloga = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtBrojAgenta = New Logistic.Controls.TextBoxEx()
        Me.txtPristupniKod = New Logistic.Controls.TextBoxEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSNSertifikat = New Logistic.Controls.TextBoxEx()
        Me.tlbKorisnik.SuspendLayout()
        CType(Me.dtgKorisnik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Line3
        '
        Me.Line3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line3.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 517)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 2
        Me.Line3.Size = New System.Drawing.Size(494, 2)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 31
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatus.Location = New System.Drawing.Point(0, 519)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(494, 20)
        Me.lblStatus.TabIndex = 30
        Me.lblStatus.Text = "(F2) Novi    (F4) Izmeni    (Esc) Izlaz"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlbKorisnik
        '
        Me.tlbKorisnik.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbKorisnik.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.tlbKorisnik.Buttons.Add(Me.cmdNovi)
        Me.tlbKorisnik.Buttons.Add(Me.cmdIzmeni)
        Me.tlbKorisnik.Buttons.Add(Me.Separator1)
        Me.tlbKorisnik.Buttons.Add(Me.cmdSnimi)
        Me.tlbKorisnik.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbKorisnik.Controls.Add(Me.cmdNovi)
        Me.tlbKorisnik.Controls.Add(Me.cmdIzmeni)
        Me.tlbKorisnik.Controls.Add(Me.Separator1)
        Me.tlbKorisnik.Controls.Add(Me.cmdSnimi)
        Me.tlbKorisnik.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbKorisnik.Image = Nothing
        Me.tlbKorisnik.LineColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbKorisnik.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbKorisnik.Location = New System.Drawing.Point(0, 0)
        Me.tlbKorisnik.Name = "tlbKorisnik"
        Me.tlbKorisnik.Size = New System.Drawing.Size(494, 58)
        Me.tlbKorisnik.TabIndex = 32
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
        Me.cmdNovi.Style = Logistic.Controls.ButtonStyle.Statičko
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
        Me.cmdIzmeni.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdIzmeni.Image = CType(resources.GetObject("cmdIzmeni.Image"), System.Drawing.Image)
        Me.cmdIzmeni.Location = New System.Drawing.Point(52, 0)
        Me.cmdIzmeni.Name = "cmdIzmeni"
        Me.cmdIzmeni.Pushed = False
        Me.cmdIzmeni.Size = New System.Drawing.Size(52, 56)
        Me.cmdIzmeni.Style = Logistic.Controls.ButtonStyle.Statičko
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
        Me.Separator1.Size = New System.Drawing.Size(4, 56)
        Me.Separator1.Style = Logistic.Controls.ButtonStyle.Razdvojnik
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
        Me.cmdSnimi.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdSnimi.Image = CType(resources.GetObject("cmdSnimi.Image"), System.Drawing.Image)
        Me.cmdSnimi.Location = New System.Drawing.Point(108, 0)
        Me.cmdSnimi.Name = "cmdSnimi"
        Me.cmdSnimi.Pushed = False
        Me.cmdSnimi.Size = New System.Drawing.Size(52, 56)
        Me.cmdSnimi.TabIndex = 3
        Me.cmdSnimi.TabStop = False
        Me.cmdSnimi.Text = "Snimi"
        '
        'dtgKorisnik
        '
        Me.dtgKorisnik.AllowNavigation = False
        Me.dtgKorisnik.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgKorisnik.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dtgKorisnik.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgKorisnik.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgKorisnik.CaptionVisible = False
        Me.dtgKorisnik.DataMember = ""
        Me.dtgKorisnik.FlatMode = True
        Me.dtgKorisnik.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgKorisnik.ForeColor = System.Drawing.Color.Black
        Me.dtgKorisnik.HeaderFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgKorisnik.HeaderForeColor = System.Drawing.Color.Silver
        Me.dtgKorisnik.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtgKorisnik.LinkColor = System.Drawing.Color.White
        Me.dtgKorisnik.Location = New System.Drawing.Point(2, 58)
        Me.dtgKorisnik.Name = "dtgKorisnik"
        Me.dtgKorisnik.ParentRowsVisible = False
        Me.dtgKorisnik.PreferredRowHeight = 20
        Me.dtgKorisnik.ReadOnly = True
        Me.dtgKorisnik.RowHeadersVisible = False
        Me.dtgKorisnik.RowHeaderWidth = 0
        Me.dtgKorisnik.Size = New System.Drawing.Size(490, 183)
        Me.dtgKorisnik.TabIndex = 33
        Me.dtgKorisnik.TabStop = False
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 240)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(490, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 38
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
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
        Me.txtSifraFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSifraFilter.Greska = False
        Me.txtSifraFilter.Location = New System.Drawing.Point(2, 242)
        Me.txtSifraFilter.Name = "txtSifraFilter"
        Me.txtSifraFilter.NumberOnly = False
        Me.txtSifraFilter.SelectOnEnter = False
        Me.txtSifraFilter.Size = New System.Drawing.Size(100, 22)
        Me.txtSifraFilter.TabIndex = 35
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
        Me.txtNazivFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNazivFilter.Greska = False
        Me.txtNazivFilter.Location = New System.Drawing.Point(104, 242)
        Me.txtNazivFilter.Name = "txtNazivFilter"
        Me.txtNazivFilter.NumberOnly = False
        Me.txtNazivFilter.SelectOnEnter = False
        Me.txtNazivFilter.Size = New System.Drawing.Size(358, 22)
        Me.txtNazivFilter.TabIndex = 36
        Me.txtNazivFilter.TotalnoBlokirano = False
        Me.txtNazivFilter.UseFocusColor = True
        '
        'Line2
        '
        Me.Line2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(2, 266)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(490, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 37
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'txtUserName
        '
        Me.txtUserName.AcceptsEnter = False
        Me.txtUserName.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserName.Blokirano = False
        Me.txtUserName.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtUserName.BojaGreska = System.Drawing.Color.Red
        Me.txtUserName.BrojDecimala = 0
        Me.txtUserName.FocusColor = System.Drawing.Color.Khaki
        Me.txtUserName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUserName.Greska = False
        Me.txtUserName.Location = New System.Drawing.Point(104, 342)
        Me.txtUserName.MaxLength = 20
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.NumberOnly = False
        Me.txtUserName.ReadOnly = True
        Me.txtUserName.SelectOnEnter = True
        Me.txtUserName.Size = New System.Drawing.Size(134, 22)
        Me.txtUserName.TabIndex = 48
        Me.txtUserName.TotalnoBlokirano = False
        Me.txtUserName.UseFocusColor = True
        '
        'txtPass
        '
        Me.txtPass.AcceptsEnter = False
        Me.txtPass.BackColor = System.Drawing.SystemColors.Window
        Me.txtPass.Blokirano = False
        Me.txtPass.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPass.BojaGreska = System.Drawing.Color.Red
        Me.txtPass.BrojDecimala = 0
        Me.txtPass.FocusColor = System.Drawing.Color.Khaki
        Me.txtPass.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPass.Greska = False
        Me.txtPass.Location = New System.Drawing.Point(104, 366)
        Me.txtPass.MaxLength = 20
        Me.txtPass.Name = "txtPass"
        Me.txtPass.NumberOnly = False
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.ReadOnly = True
        Me.txtPass.SelectOnEnter = True
        Me.txtPass.Size = New System.Drawing.Size(134, 22)
        Me.txtPass.TabIndex = 49
        Me.txtPass.TotalnoBlokirano = False
        Me.txtPass.UseFocusColor = True
        '
        'txtPassPotvrda
        '
        Me.txtPassPotvrda.AcceptsEnter = False
        Me.txtPassPotvrda.BackColor = System.Drawing.SystemColors.Window
        Me.txtPassPotvrda.Blokirano = False
        Me.txtPassPotvrda.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPassPotvrda.BojaGreska = System.Drawing.Color.Red
        Me.txtPassPotvrda.BrojDecimala = 0
        Me.txtPassPotvrda.FocusColor = System.Drawing.Color.Khaki
        Me.txtPassPotvrda.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPassPotvrda.Greska = False
        Me.txtPassPotvrda.Location = New System.Drawing.Point(104, 390)
        Me.txtPassPotvrda.MaxLength = 20
        Me.txtPassPotvrda.Name = "txtPassPotvrda"
        Me.txtPassPotvrda.NumberOnly = False
        Me.txtPassPotvrda.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassPotvrda.ReadOnly = True
        Me.txtPassPotvrda.SelectOnEnter = True
        Me.txtPassPotvrda.Size = New System.Drawing.Size(134, 22)
        Me.txtPassPotvrda.TabIndex = 50
        Me.txtPassPotvrda.TotalnoBlokirano = False
        Me.txtPassPotvrda.UseFocusColor = True
        '
        'txtPrezime
        '
        Me.txtPrezime.AcceptsEnter = False
        Me.txtPrezime.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrezime.Blokirano = False
        Me.txtPrezime.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPrezime.BojaGreska = System.Drawing.Color.Red
        Me.txtPrezime.BrojDecimala = 0
        Me.txtPrezime.FocusColor = System.Drawing.Color.Khaki
        Me.txtPrezime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrezime.Greska = False
        Me.txtPrezime.Location = New System.Drawing.Point(104, 318)
        Me.txtPrezime.MaxLength = 100
        Me.txtPrezime.Name = "txtPrezime"
        Me.txtPrezime.NumberOnly = False
        Me.txtPrezime.ReadOnly = True
        Me.txtPrezime.SelectOnEnter = True
        Me.txtPrezime.Size = New System.Drawing.Size(386, 22)
        Me.txtPrezime.TabIndex = 47
        Me.txtPrezime.TotalnoBlokirano = False
        Me.txtPrezime.UseFocusColor = True
        '
        'txtIme
        '
        Me.txtIme.AcceptsEnter = False
        Me.txtIme.BackColor = System.Drawing.SystemColors.Window
        Me.txtIme.Blokirano = False
        Me.txtIme.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtIme.BojaGreska = System.Drawing.Color.Red
        Me.txtIme.BrojDecimala = 0
        Me.txtIme.FocusColor = System.Drawing.Color.Khaki
        Me.txtIme.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIme.Greska = False
        Me.txtIme.Location = New System.Drawing.Point(104, 294)
        Me.txtIme.MaxLength = 100
        Me.txtIme.Name = "txtIme"
        Me.txtIme.NumberOnly = False
        Me.txtIme.ReadOnly = True
        Me.txtIme.SelectOnEnter = True
        Me.txtIme.Size = New System.Drawing.Size(386, 22)
        Me.txtIme.TabIndex = 46
        Me.txtIme.TotalnoBlokirano = False
        Me.txtIme.UseFocusColor = True
        '
        'txtJMBG
        '
        Me.txtJMBG.AcceptsEnter = False
        Me.txtJMBG.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMBG.Blokirano = False
        Me.txtJMBG.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtJMBG.BojaGreska = System.Drawing.Color.Red
        Me.txtJMBG.BrojDecimala = 0
        Me.txtJMBG.FocusColor = System.Drawing.Color.Khaki
        Me.txtJMBG.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMBG.Greska = False
        Me.txtJMBG.Location = New System.Drawing.Point(104, 270)
        Me.txtJMBG.MaxLength = 13
        Me.txtJMBG.Name = "txtJMBG"
        Me.txtJMBG.NumberOnly = False
        Me.txtJMBG.ReadOnly = True
        Me.txtJMBG.SelectOnEnter = True
        Me.txtJMBG.Size = New System.Drawing.Size(280, 22)
        Me.txtJMBG.TabIndex = 45
        Me.txtJMBG.TotalnoBlokirano = False
        Me.txtJMBG.UseFocusColor = True
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label7.Location = New System.Drawing.Point(2, 342)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 22)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "Korisničko ime:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label9.Location = New System.Drawing.Point(2, 366)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 22)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "Lozinka:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label10.Location = New System.Drawing.Point(2, 390)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 22)
        Me.Label10.TabIndex = 39
        Me.Label10.Text = "Potvrdi lozinku:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label11.Location = New System.Drawing.Point(2, 294)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(102, 22)
        Me.Label11.TabIndex = 44
        Me.Label11.Text = "Ime:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label12.Location = New System.Drawing.Point(2, 318)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(102, 22)
        Me.Label12.TabIndex = 43
        Me.Label12.Text = "Prezime:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label4.Location = New System.Drawing.Point(2, 270)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 22)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "JMBG:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line4
        '
        Me.Line4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line4.Horizontalna = True
        Me.Line4.Location = New System.Drawing.Point(0, 488)
        Me.Line4.Name = "Line4"
        Me.Line4.Sirina = 1
        Me.Line4.Size = New System.Drawing.Size(490, 1)
        Me.Line4.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line4.TabIndex = 38
        Me.Line4.TabStop = False
        Me.Line4.Text = "Line1"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(2, 490)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 22)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Uloga:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboUloga
        '
        Me.cboUloga.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUloga.Enabled = False
        Me.cboUloga.Location = New System.Drawing.Point(104, 491)
        Me.cboUloga.Name = "cboUloga"
        Me.cboUloga.Size = New System.Drawing.Size(152, 22)
        Me.cboUloga.TabIndex = 51
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(2, 414)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 22)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Broj car. agenta:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBrojAgenta
        '
        Me.txtBrojAgenta.AcceptsEnter = False
        Me.txtBrojAgenta.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojAgenta.Blokirano = False
        Me.txtBrojAgenta.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtBrojAgenta.BojaGreska = System.Drawing.Color.Red
        Me.txtBrojAgenta.BrojDecimala = 0
        Me.txtBrojAgenta.FocusColor = System.Drawing.Color.Khaki
        Me.txtBrojAgenta.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBrojAgenta.Greska = False
        Me.txtBrojAgenta.Location = New System.Drawing.Point(104, 414)
        Me.txtBrojAgenta.MaxLength = 20
        Me.txtBrojAgenta.Name = "txtBrojAgenta"
        Me.txtBrojAgenta.NumberOnly = False
        Me.txtBrojAgenta.ReadOnly = True
        Me.txtBrojAgenta.SelectOnEnter = True
        Me.txtBrojAgenta.Size = New System.Drawing.Size(134, 22)
        Me.txtBrojAgenta.TabIndex = 50
        Me.txtBrojAgenta.TotalnoBlokirano = False
        Me.txtBrojAgenta.UseFocusColor = True
        '
        'txtPristupniKod
        '
        Me.txtPristupniKod.AcceptsEnter = False
        Me.txtPristupniKod.BackColor = System.Drawing.SystemColors.Window
        Me.txtPristupniKod.Blokirano = False
        Me.txtPristupniKod.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPristupniKod.BojaGreska = System.Drawing.Color.Red
        Me.txtPristupniKod.BrojDecimala = 0
        Me.txtPristupniKod.FocusColor = System.Drawing.Color.Khaki
        Me.txtPristupniKod.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPristupniKod.Greska = False
        Me.txtPristupniKod.Location = New System.Drawing.Point(104, 438)
        Me.txtPristupniKod.MaxLength = 36
        Me.txtPristupniKod.Name = "txtPristupniKod"
        Me.txtPristupniKod.NumberOnly = False
        Me.txtPristupniKod.ReadOnly = True
        Me.txtPristupniKod.SelectOnEnter = True
        Me.txtPristupniKod.Size = New System.Drawing.Size(386, 22)
        Me.txtPristupniKod.TabIndex = 52
        Me.txtPristupniKod.TotalnoBlokirano = False
        Me.txtPristupniKod.UseFocusColor = True
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label3.Location = New System.Drawing.Point(0, 438)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 22)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "Pristupni kod:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label5.Location = New System.Drawing.Point(0, 463)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 22)
        Me.Label5.TabIndex = 55
        Me.Label5.Text = "SN sertifikata:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSNSertifikat
        '
        Me.txtSNSertifikat.AcceptsEnter = False
        Me.txtSNSertifikat.BackColor = System.Drawing.SystemColors.Window
        Me.txtSNSertifikat.Blokirano = False
        Me.txtSNSertifikat.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtSNSertifikat.BojaGreska = System.Drawing.Color.Red
        Me.txtSNSertifikat.BrojDecimala = 0
        Me.txtSNSertifikat.FocusColor = System.Drawing.Color.Khaki
        Me.txtSNSertifikat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSNSertifikat.Greska = False
        Me.txtSNSertifikat.Location = New System.Drawing.Point(104, 463)
        Me.txtSNSertifikat.MaxLength = 36
        Me.txtSNSertifikat.Name = "txtSNSertifikat"
        Me.txtSNSertifikat.NumberOnly = False
        Me.txtSNSertifikat.ReadOnly = True
        Me.txtSNSertifikat.SelectOnEnter = True
        Me.txtSNSertifikat.Size = New System.Drawing.Size(134, 22)
        Me.txtSNSertifikat.TabIndex = 54
        Me.txtSNSertifikat.TotalnoBlokirano = False
        Me.txtSNSertifikat.UseFocusColor = True
        '
        'frmKorisnici
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(494, 539)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtSNSertifikat)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPristupniKod)
        Me.Controls.Add(Me.cboUloga)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.txtPass)
        Me.Controls.Add(Me.txtBrojAgenta)
        Me.Controls.Add(Me.txtPassPotvrda)
        Me.Controls.Add(Me.txtPrezime)
        Me.Controls.Add(Me.txtIme)
        Me.Controls.Add(Me.txtJMBG)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.txtSifraFilter)
        Me.Controls.Add(Me.txtNazivFilter)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.dtgKorisnik)
        Me.Controls.Add(Me.tlbKorisnik)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKorisnici"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "KORISNIČKI NALOZI"
        Me.tlbKorisnik.ResumeLayout(False)
        CType(Me.dtgKorisnik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
