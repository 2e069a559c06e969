Partial Class frmAdresar
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtPIBFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNazivFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents dtgAdresar As Logistic.Controls.DataGridEx
    Friend WithEvents txtNaziv As Logistic.Controls.TextBoxEx
    Friend WithEvents txtAdresa As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPostBroj As Logistic.Controls.TextBoxEx
    Friend WithEvents txtMesto As Logistic.Controls.TextBoxEx
    Friend WithEvents txtEmail As Logistic.Controls.TextBoxEx
    Friend WithEvents txtTelefon As Logistic.Controls.TextBoxEx
    Friend WithEvents txtKontakt As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPIB As Logistic.Controls.TextBoxEx
    Friend WithEvents ilstAdresar As System.Windows.Forms.ImageList
    Friend WithEvents tlbAdresar As Logistic.Controls.ToolBarEx
    Friend WithEvents Line5 As Logistic.Controls.Line
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents cmdNovi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdIzmeni As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdBrisi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator2 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdStampaj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdIzbor As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Line3 As Logistic.Controls.Line
    Public WithEvents Ttip As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtZemlja As Logistic.Controls.TextBoxEx

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAdresar))
        Me.Line1 = New Logistic.Controls.Line
        Me.lblStatus = New System.Windows.Forms.Label
        Me.txtPIBFilter = New Logistic.Controls.TextBoxEx
        Me.dtgAdresar = New Logistic.Controls.DataGridEx
        Me.txtNazivFilter = New Logistic.Controls.TextBoxEx
        Me.Line2 = New Logistic.Controls.Line
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtNaziv = New Logistic.Controls.TextBoxEx
        Me.txtAdresa = New Logistic.Controls.TextBoxEx
        Me.txtPostBroj = New Logistic.Controls.TextBoxEx
        Me.txtMesto = New Logistic.Controls.TextBoxEx
        Me.txtEmail = New Logistic.Controls.TextBoxEx
        Me.txtTelefon = New Logistic.Controls.TextBoxEx
        Me.txtKontakt = New Logistic.Controls.TextBoxEx
        Me.txtPIB = New Logistic.Controls.TextBoxEx
        Me.ilstAdresar = New System.Windows.Forms.ImageList(Me.components)
        Me.tlbAdresar = New Logistic.Controls.ToolBarEx
        Me.cmdNovi = New Logistic.Controls.ToolbarButtonEx
        Me.cmdIzmeni = New Logistic.Controls.ToolbarButtonEx
        Me.Separator1 = New Logistic.Controls.ToolbarButtonEx
        Me.cmdSnimi = New Logistic.Controls.ToolbarButtonEx
        Me.cmdBrisi = New Logistic.Controls.ToolbarButtonEx
        Me.Separator2 = New Logistic.Controls.ToolbarButtonEx
        Me.cmdStampaj = New Logistic.Controls.ToolbarButtonEx
        Me.cmdIzbor = New Logistic.Controls.ToolbarButtonEx
        Me.Line5 = New Logistic.Controls.Line
        Me.Line3 = New Logistic.Controls.Line
        Me.Ttip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtZemlja = New Logistic.Controls.TextBoxEx
        CType(Me.dtgAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlbAdresar.SuspendLayout()
        Me.SuspendLayout()
        '
        'Line1
        '
        Me.Line1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Line1.ForeColor = System.Drawing.Color.SlateGray
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 268)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(530, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 10
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatus.Location = New System.Drawing.Point(0, 450)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(534, 20)
        Me.lblStatus.TabIndex = 8
        Me.lblStatus.Text = "(F2) Novi    (F4) Izmeni    (Enter) Prebaci    (Esc) Izlaz"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPIBFilter
        '
        Me.txtPIBFilter.AcceptsEnter = False
        Me.txtPIBFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtPIBFilter.Blokirano = False
        Me.txtPIBFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPIBFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtPIBFilter.BrojDecimala = 0
        Me.txtPIBFilter.FocusColor = System.Drawing.Color.FromArgb(255, 235, 156)
        Me.txtPIBFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPIBFilter.Greska = False
        Me.txtPIBFilter.Location = New System.Drawing.Point(432, 272)
        Me.txtPIBFilter.Name = "txtPIBFilter"
        Me.txtPIBFilter.NumberOnly = False
        Me.txtPIBFilter.SelectOnEnter = False
        Me.txtPIBFilter.TabIndex = 2
        Me.txtPIBFilter.Text = ""
        Me.Ttip.SetToolTip(Me.txtPIBFilter, "Unesi kriterijum za filtriranje prema PIB-u.")
        Me.txtPIBFilter.TotalnoBlokirano = False
        Me.txtPIBFilter.UseFocusColor = True
        '
        'dtgAdresar
        '
        Me.dtgAdresar.AllowNavigation = False
        Me.dtgAdresar.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.dtgAdresar.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dtgAdresar.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgAdresar.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgAdresar.CaptionVisible = False
        Me.dtgAdresar.DataMember = ""
        Me.dtgAdresar.FlatMode = True
        Me.dtgAdresar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgAdresar.ForeColor = System.Drawing.Color.Black
        Me.dtgAdresar.HeaderFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgAdresar.HeaderForeColor = System.Drawing.Color.Silver
        Me.dtgAdresar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtgAdresar.LinkColor = System.Drawing.Color.White
        Me.dtgAdresar.Location = New System.Drawing.Point(2, 58)
        Me.dtgAdresar.Name = "dtgAdresar"
        Me.dtgAdresar.ParentRowsVisible = False
        Me.dtgAdresar.PreferredRowHeight = 20
        Me.dtgAdresar.ReadOnly = True
        Me.dtgAdresar.RowHeadersVisible = False
        Me.dtgAdresar.RowHeaderWidth = 0
        Me.dtgAdresar.Size = New System.Drawing.Size(530, 210)
        Me.dtgAdresar.TabIndex = 5
        Me.dtgAdresar.TabStop = False
        '
        'txtNazivFilter
        '
        Me.txtNazivFilter.AcceptsEnter = False
        Me.txtNazivFilter.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtNazivFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazivFilter.Blokirano = False
        Me.txtNazivFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNazivFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtNazivFilter.BrojDecimala = 0
        Me.txtNazivFilter.FocusColor = System.Drawing.Color.FromArgb(255, 235, 156)
        Me.txtNazivFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNazivFilter.Greska = False
        Me.txtNazivFilter.Location = New System.Drawing.Point(2, 272)
        Me.txtNazivFilter.Name = "txtNazivFilter"
        Me.txtNazivFilter.NumberOnly = False
        Me.txtNazivFilter.SelectOnEnter = False
        Me.txtNazivFilter.Size = New System.Drawing.Size(428, 22)
        Me.txtNazivFilter.TabIndex = 1
        Me.txtNazivFilter.Text = ""
        Me.Ttip.SetToolTip(Me.txtNazivFilter, "Unesi kriterijum za filtriranje prema nazivu.")
        Me.txtNazivFilter.TotalnoBlokirano = False
        Me.txtNazivFilter.UseFocusColor = True
        '
        'Line2
        '
        Me.Line2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Line2.ForeColor = System.Drawing.Color.SlateGray
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(2, 296)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(530, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 9
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(6, 302)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 16)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Naziv:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label3.Location = New System.Drawing.Point(6, 328)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Adresa:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label4.Location = New System.Drawing.Point(6, 352)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Poštanski broj:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label5.Location = New System.Drawing.Point(204, 352)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 16)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Mesto:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label6.Location = New System.Drawing.Point(6, 376)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 16)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "E mail:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label7.Location = New System.Drawing.Point(316, 376)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 16)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Telefon:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label8.Location = New System.Drawing.Point(6, 400)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 16)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Kontakt:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label9.Location = New System.Drawing.Point(6, 424)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 16)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "PIB/JMBG:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNaziv
        '
        Me.txtNaziv.AcceptsEnter = False
        Me.txtNaziv.BackColor = System.Drawing.Color.White
        Me.txtNaziv.Blokirano = False
        Me.txtNaziv.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNaziv.BojaGreska = System.Drawing.Color.Red
        Me.txtNaziv.BrojDecimala = 0
        Me.txtNaziv.FocusColor = System.Drawing.Color.FromArgb(255, 235, 156)
        Me.txtNaziv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNaziv.Greska = False
        Me.txtNaziv.Location = New System.Drawing.Point(104, 300)
        Me.txtNaziv.MaxLength = 50
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.NumberOnly = False
        Me.txtNaziv.ReadOnly = True
        Me.txtNaziv.SelectOnEnter = False
        Me.txtNaziv.Size = New System.Drawing.Size(428, 22)
        Me.txtNaziv.TabIndex = 6
        Me.txtNaziv.Text = ""
        Me.Ttip.SetToolTip(Me.txtNaziv, "Naziv komintenta.")
        Me.txtNaziv.TotalnoBlokirano = False
        Me.txtNaziv.UseFocusColor = True
        '
        'txtAdresa
        '
        Me.txtAdresa.AcceptsEnter = False
        Me.txtAdresa.BackColor = System.Drawing.Color.White
        Me.txtAdresa.Blokirano = False
        Me.txtAdresa.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtAdresa.BojaGreska = System.Drawing.Color.Red
        Me.txtAdresa.BrojDecimala = 0
        Me.txtAdresa.FocusColor = System.Drawing.Color.FromArgb(255, 235, 156)
        Me.txtAdresa.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdresa.Greska = False
        Me.txtAdresa.Location = New System.Drawing.Point(104, 324)
        Me.txtAdresa.MaxLength = 50
        Me.txtAdresa.Name = "txtAdresa"
        Me.txtAdresa.NumberOnly = False
        Me.txtAdresa.ReadOnly = True
        Me.txtAdresa.SelectOnEnter = False
        Me.txtAdresa.Size = New System.Drawing.Size(428, 22)
        Me.txtAdresa.TabIndex = 7
        Me.txtAdresa.Text = ""
        Me.Ttip.SetToolTip(Me.txtAdresa, "Adresa.")
        Me.txtAdresa.TotalnoBlokirano = False
        Me.txtAdresa.UseFocusColor = True
        '
        'txtPostBroj
        '
        Me.txtPostBroj.AcceptsEnter = False
        Me.txtPostBroj.BackColor = System.Drawing.Color.White
        Me.txtPostBroj.Blokirano = False
        Me.txtPostBroj.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPostBroj.BojaGreska = System.Drawing.Color.Red
        Me.txtPostBroj.BrojDecimala = 0
        Me.txtPostBroj.FocusColor = System.Drawing.Color.FromArgb(255, 235, 156)
        Me.txtPostBroj.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPostBroj.Greska = False
        Me.txtPostBroj.Location = New System.Drawing.Point(104, 348)
        Me.txtPostBroj.MaxLength = 5
        Me.txtPostBroj.Name = "txtPostBroj"
        Me.txtPostBroj.NumberOnly = True
        Me.txtPostBroj.ReadOnly = True
        Me.txtPostBroj.SelectOnEnter = False
        Me.txtPostBroj.Size = New System.Drawing.Size(92, 22)
        Me.txtPostBroj.TabIndex = 8
        Me.txtPostBroj.Text = ""
        Me.Ttip.SetToolTip(Me.txtPostBroj, "Poštanski broj.")
        Me.txtPostBroj.TotalnoBlokirano = False
        Me.txtPostBroj.UseFocusColor = True
        '
        'txtMesto
        '
        Me.txtMesto.AcceptsEnter = False
        Me.txtMesto.BackColor = System.Drawing.Color.White
        Me.txtMesto.Blokirano = False
        Me.txtMesto.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtMesto.BojaGreska = System.Drawing.Color.Red
        Me.txtMesto.BrojDecimala = 0
        Me.txtMesto.FocusColor = System.Drawing.Color.FromArgb(255, 235, 156)
        Me.txtMesto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMesto.Greska = False
        Me.txtMesto.Location = New System.Drawing.Point(250, 348)
        Me.txtMesto.MaxLength = 50
        Me.txtMesto.Name = "txtMesto"
        Me.txtMesto.NumberOnly = False
        Me.txtMesto.ReadOnly = True
        Me.txtMesto.SelectOnEnter = False
        Me.txtMesto.Size = New System.Drawing.Size(200, 22)
        Me.txtMesto.TabIndex = 9
        Me.txtMesto.Text = ""
        Me.Ttip.SetToolTip(Me.txtMesto, "Mesto.")
        Me.txtMesto.TotalnoBlokirano = False
        Me.txtMesto.UseFocusColor = True
        '
        'txtEmail
        '
        Me.txtEmail.AcceptsEnter = False
        Me.txtEmail.BackColor = System.Drawing.Color.White
        Me.txtEmail.Blokirano = False
        Me.txtEmail.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtEmail.BojaGreska = System.Drawing.Color.Red
        Me.txtEmail.BrojDecimala = 0
        Me.txtEmail.FocusColor = System.Drawing.Color.FromArgb(255, 235, 156)
        Me.txtEmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmail.Greska = False
        Me.txtEmail.Location = New System.Drawing.Point(104, 372)
        Me.txtEmail.MaxLength = 30
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.NumberOnly = False
        Me.txtEmail.ReadOnly = True
        Me.txtEmail.SelectOnEnter = False
        Me.txtEmail.Size = New System.Drawing.Size(208, 22)
        Me.txtEmail.TabIndex = 12
        Me.txtEmail.Text = ""
        Me.Ttip.SetToolTip(Me.txtEmail, "e-mail.")
        Me.txtEmail.TotalnoBlokirano = False
        Me.txtEmail.UseFocusColor = True
        '
        'txtTelefon
        '
        Me.txtTelefon.AcceptsEnter = False
        Me.txtTelefon.BackColor = System.Drawing.Color.White
        Me.txtTelefon.Blokirano = False
        Me.txtTelefon.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtTelefon.BojaGreska = System.Drawing.Color.Red
        Me.txtTelefon.BrojDecimala = 0
        Me.txtTelefon.FocusColor = System.Drawing.Color.FromArgb(255, 235, 156)
        Me.txtTelefon.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTelefon.Greska = False
        Me.txtTelefon.Location = New System.Drawing.Point(374, 372)
        Me.txtTelefon.MaxLength = 20
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.NumberOnly = False
        Me.txtTelefon.ReadOnly = True
        Me.txtTelefon.SelectOnEnter = False
        Me.txtTelefon.Size = New System.Drawing.Size(158, 22)
        Me.txtTelefon.TabIndex = 13
        Me.txtTelefon.Text = ""
        Me.Ttip.SetToolTip(Me.txtTelefon, "Telefon.")
        Me.txtTelefon.TotalnoBlokirano = False
        Me.txtTelefon.UseFocusColor = True
        '
        'txtKontakt
        '
        Me.txtKontakt.AcceptsEnter = False
        Me.txtKontakt.BackColor = System.Drawing.Color.White
        Me.txtKontakt.Blokirano = False
        Me.txtKontakt.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtKontakt.BojaGreska = System.Drawing.Color.Red
        Me.txtKontakt.BrojDecimala = 0
        Me.txtKontakt.FocusColor = System.Drawing.Color.FromArgb(255, 235, 156)
        Me.txtKontakt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKontakt.Greska = False
        Me.txtKontakt.Location = New System.Drawing.Point(104, 396)
        Me.txtKontakt.MaxLength = 50
        Me.txtKontakt.Name = "txtKontakt"
        Me.txtKontakt.NumberOnly = False
        Me.txtKontakt.ReadOnly = True
        Me.txtKontakt.SelectOnEnter = False
        Me.txtKontakt.Size = New System.Drawing.Size(428, 22)
        Me.txtKontakt.TabIndex = 15
        Me.txtKontakt.Text = ""
        Me.Ttip.SetToolTip(Me.txtKontakt, "Kontakt osoba.")
        Me.txtKontakt.TotalnoBlokirano = False
        Me.txtKontakt.UseFocusColor = True
        '
        'txtPIB
        '
        Me.txtPIB.AcceptsEnter = False
        Me.txtPIB.BackColor = System.Drawing.Color.White
        Me.txtPIB.Blokirano = False
        Me.txtPIB.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPIB.BojaGreska = System.Drawing.Color.Red
        Me.txtPIB.BrojDecimala = 0
        Me.txtPIB.FocusColor = System.Drawing.Color.FromArgb(255, 235, 156)
        Me.txtPIB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPIB.Greska = False
        Me.txtPIB.Location = New System.Drawing.Point(104, 420)
        Me.txtPIB.MaxLength = 13
        Me.txtPIB.Name = "txtPIB"
        Me.txtPIB.NumberOnly = True
        Me.txtPIB.ReadOnly = True
        Me.txtPIB.SelectOnEnter = False
        Me.txtPIB.Size = New System.Drawing.Size(208, 22)
        Me.txtPIB.TabIndex = 16
        Me.txtPIB.Text = ""
        Me.Ttip.SetToolTip(Me.txtPIB, "PIB ili JMBG.")
        Me.txtPIB.TotalnoBlokirano = False
        Me.txtPIB.UseFocusColor = True
        '
        'ilstAdresar
        '
        Me.ilstAdresar.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilstAdresar.ImageSize = New System.Drawing.Size(24, 24)
        Me.ilstAdresar.TransparentColor = System.Drawing.Color.Transparent
        '
        'tlbAdresar
        '
        Me.tlbAdresar.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.tlbAdresar.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.tlbAdresar.Buttons.Add(Me.cmdNovi)
        Me.tlbAdresar.Buttons.Add(Me.cmdIzmeni)
        Me.tlbAdresar.Buttons.Add(Me.Separator1)
        Me.tlbAdresar.Buttons.Add(Me.cmdSnimi)
        Me.tlbAdresar.Buttons.Add(Me.cmdBrisi)
        Me.tlbAdresar.Buttons.Add(Me.Separator2)
        Me.tlbAdresar.Buttons.Add(Me.cmdStampaj)
        Me.tlbAdresar.Buttons.Add(Me.cmdIzbor)
        Me.tlbAdresar.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbAdresar.Controls.Add(Me.cmdNovi)
        Me.tlbAdresar.Controls.Add(Me.cmdIzmeni)
        Me.tlbAdresar.Controls.Add(Me.Separator1)
        Me.tlbAdresar.Controls.Add(Me.cmdSnimi)
        Me.tlbAdresar.Controls.Add(Me.cmdBrisi)
        Me.tlbAdresar.Controls.Add(Me.Separator2)
        Me.tlbAdresar.Controls.Add(Me.cmdStampaj)
        Me.tlbAdresar.Controls.Add(Me.cmdIzbor)
        Me.tlbAdresar.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbAdresar.Image = Nothing
        Me.tlbAdresar.LineColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.tlbAdresar.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbAdresar.Location = New System.Drawing.Point(0, 0)
        Me.tlbAdresar.Name = "tlbAdresar"
        Me.tlbAdresar.Size = New System.Drawing.Size(534, 58)
        Me.tlbAdresar.TabIndex = 25
        '
        'cmdNovi
        '
        Me.cmdNovi.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdNovi.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdNovi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdNovi.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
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
        Me.cmdNovi.Style = Logistic.Controls.ButtonStyle.ToggleButton
        Me.cmdNovi.TabIndex = 0
        Me.cmdNovi.TabStop = False
        Me.cmdNovi.Text = "Novi"
        Me.Ttip.SetToolTip(Me.cmdNovi, "Unos novog komintenta.")
        '
        'cmdIzmeni
        '
        Me.cmdIzmeni.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdIzmeni.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdIzmeni.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdIzmeni.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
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
        Me.cmdIzmeni.Style = Logistic.Controls.ButtonStyle.ToggleButton
        Me.cmdIzmeni.TabIndex = 1
        Me.cmdIzmeni.TabStop = False
        Me.cmdIzmeni.Text = "Izmeni"
        Me.Ttip.SetToolTip(Me.cmdIzmeni, "Izmeni podatke za komintenta.")
        '
        'Separator1
        '
        Me.Separator1.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.Separator1.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.Separator1.BorderColor = System.Drawing.Color.LightSlateGray
        Me.Separator1.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.Separator1.Cursor = System.Windows.Forms.Cursors.Default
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
        Me.Separator1.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator1.TabIndex = 2
        Me.Separator1.TabStop = False
        Me.Separator1.Text = "ToolbarButtonEx1"
        '
        'cmdSnimi
        '
        Me.cmdSnimi.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdSnimi.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdSnimi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdSnimi.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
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
        Me.cmdSnimi.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdSnimi.TabIndex = 3
        Me.cmdSnimi.TabStop = False
        Me.cmdSnimi.Text = "Snimi"
        Me.Ttip.SetToolTip(Me.cmdSnimi, "Snimi izmene podataka.")
        '
        'cmdBrisi
        '
        Me.cmdBrisi.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdBrisi.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdBrisi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdBrisi.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdBrisi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBrisi.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdBrisi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdBrisi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdBrisi.ForeColor2 = System.Drawing.Color.White
        Me.cmdBrisi.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdBrisi.Icon = CType(resources.GetObject("cmdBrisi.Icon"), System.Drawing.Icon)
        Me.cmdBrisi.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdBrisi.Image = CType(resources.GetObject("cmdBrisi.Image"), System.Drawing.Image)
        Me.cmdBrisi.Location = New System.Drawing.Point(160, 0)
        Me.cmdBrisi.Name = "cmdBrisi"
        Me.cmdBrisi.Pushed = False
        Me.cmdBrisi.Size = New System.Drawing.Size(52, 56)
        Me.cmdBrisi.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdBrisi.TabIndex = 4
        Me.cmdBrisi.TabStop = False
        Me.cmdBrisi.Text = "Briši"
        Me.Ttip.SetToolTip(Me.cmdBrisi, "Obriši komintenta.")
        '
        'Separator2
        '
        Me.Separator2.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.Separator2.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.Separator2.BorderColor = System.Drawing.Color.LightSlateGray
        Me.Separator2.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.Separator2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Separator2.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Separator2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Separator2.ForeColor2 = System.Drawing.Color.White
        Me.Separator2.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.Separator2.Icon = Nothing
        Me.Separator2.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator2.Image = Nothing
        Me.Separator2.Location = New System.Drawing.Point(212, 0)
        Me.Separator2.Name = "Separator2"
        Me.Separator2.Pushed = False
        Me.Separator2.Size = New System.Drawing.Size(4, 56)
        Me.Separator2.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator2.TabIndex = 5
        Me.Separator2.TabStop = False
        Me.Separator2.Text = "ToolbarButtonEx1"
        '
        'cmdStampaj
        '
        Me.cmdStampaj.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdStampaj.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdStampaj.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdStampaj.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdStampaj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdStampaj.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdStampaj.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdStampaj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdStampaj.ForeColor2 = System.Drawing.Color.White
        Me.cmdStampaj.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdStampaj.Icon = CType(resources.GetObject("cmdStampaj.Icon"), System.Drawing.Icon)
        Me.cmdStampaj.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdStampaj.Image = CType(resources.GetObject("cmdStampaj.Image"), System.Drawing.Image)
        Me.cmdStampaj.Location = New System.Drawing.Point(216, 0)
        Me.cmdStampaj.Name = "cmdStampaj"
        Me.cmdStampaj.Pushed = False
        Me.cmdStampaj.Size = New System.Drawing.Size(52, 56)
        Me.cmdStampaj.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdStampaj.TabIndex = 6
        Me.cmdStampaj.TabStop = False
        Me.cmdStampaj.Text = "Štampaj"
        Me.Ttip.SetToolTip(Me.cmdStampaj, "Štampaj komintenta.")
        '
        'cmdIzbor
        '
        Me.cmdIzbor.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdIzbor.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdIzbor.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdIzbor.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdIzbor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdIzbor.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdIzbor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdIzbor.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdIzbor.ForeColor2 = System.Drawing.Color.White
        Me.cmdIzbor.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdIzbor.Icon = CType(resources.GetObject("cmdIzbor.Icon"), System.Drawing.Icon)
        Me.cmdIzbor.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdIzbor.Image = CType(resources.GetObject("cmdIzbor.Image"), System.Drawing.Image)
        Me.cmdIzbor.Location = New System.Drawing.Point(268, 0)
        Me.cmdIzbor.Name = "cmdIzbor"
        Me.cmdIzbor.Pushed = False
        Me.cmdIzbor.Size = New System.Drawing.Size(52, 56)
        Me.cmdIzbor.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdIzbor.TabIndex = 7
        Me.cmdIzbor.TabStop = False
        Me.cmdIzbor.Text = "Izbor"
        Me.Ttip.SetToolTip(Me.cmdIzbor, "Izaberi komintenta.")
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.Color.White
        Me.Line5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Line5.ForeColor = System.Drawing.Color.White
        Me.Line5.Horizontalna = True
        Me.Line5.Location = New System.Drawing.Point(0, 58)
        Me.Line5.Name = "Line5"
        Me.Line5.Sirina = 1
        Me.Line5.Size = New System.Drawing.Size(534, 1)
        Me.Line5.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line5.TabIndex = 26
        Me.Line5.TabStop = False
        Me.Line5.Text = "Line5"
        '
        'Line3
        '
        Me.Line3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line3.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 448)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 2
        Me.Line3.Size = New System.Drawing.Size(534, 2)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 27
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(454, 352)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 16)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Zemlja:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtZemlja
        '
        Me.txtZemlja.AcceptsEnter = False
        Me.txtZemlja.BackColor = System.Drawing.Color.White
        Me.txtZemlja.Blokirano = False
        Me.txtZemlja.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtZemlja.BojaGreska = System.Drawing.Color.Red
        Me.txtZemlja.BrojDecimala = 0
        Me.txtZemlja.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtZemlja.FocusColor = System.Drawing.Color.FromArgb(255, 235, 156)
        Me.txtZemlja.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZemlja.Greska = False
        Me.txtZemlja.Location = New System.Drawing.Point(504, 348)
        Me.txtZemlja.MaxLength = 2
        Me.txtZemlja.Name = "txtZemlja"
        Me.txtZemlja.NumberOnly = False
        Me.txtZemlja.ReadOnly = True
        Me.txtZemlja.SelectOnEnter = False
        Me.txtZemlja.Size = New System.Drawing.Size(28, 22)
        Me.txtZemlja.TabIndex = 10
        Me.txtZemlja.Text = ""
        Me.txtZemlja.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ttip.SetToolTip(Me.txtZemlja, "Mesto.")
        Me.txtZemlja.TotalnoBlokirano = False
        Me.txtZemlja.UseFocusColor = True
        '
        'frmAdresar
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.ClientSize = New System.Drawing.Size(534, 470)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.tlbAdresar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.txtPIBFilter)
        Me.Controls.Add(Me.dtgAdresar)
        Me.Controls.Add(Me.txtNazivFilter)
        Me.Controls.Add(Me.txtNaziv)
        Me.Controls.Add(Me.txtAdresa)
        Me.Controls.Add(Me.txtPostBroj)
        Me.Controls.Add(Me.txtMesto)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.txtTelefon)
        Me.Controls.Add(Me.txtKontakt)
        Me.Controls.Add(Me.txtPIB)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtZemlja)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAdresar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ADRESAR"
        CType(Me.dtgAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlbAdresar.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
